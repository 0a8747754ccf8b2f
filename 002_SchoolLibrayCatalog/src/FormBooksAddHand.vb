' Designer-side half of a Windows Forms form: the constructor builds the form through
' InitializeComponent, and Dispose releases the component container before handing off to the base
' form. The class also declares the form's text boxes, labels, panel and button as WithEvents
' fields, plus a few private flags, integer IDs and strings.
Imports System.Diagnostics
Imports MySql.Data.MySqlClient

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormBooksAddHand
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Construction does nothing beyond calling InitializeComponent.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws, so the base
        ' form is still released.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True), not on
            ' the finalizer path, and only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning a new control to a field
    ''' moves those handlers onto it.
    ''' </summary>
    Friend WithEvents TxBoxUchbnkTitle As System.Windows.Forms.TextBox
    Friend WithEvents LblSearchResultInfo As System.Windows.Forms.Label
    Friend WithEvents PanBookAdd As System.Windows.Forms.Panel
    Friend WithEvents LblPanBookAddtInfo As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents LblPanBookAddName As System.Windows.Forms.Label
    Friend WithEvents BttBookAdd As System.Windows.Forms.Button
    Friend WithEvents LblNewBookInfoTitleHdr As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoISBNHdr As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoNoteHdr As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoOblastHdr As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoIzdatHdr As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoKlassHdr As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoWWWHdr As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoAutorHdr As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoPrdmtHdr As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoAutor As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoPrdmt As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoTitle As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoISBN As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoNote As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoOblast As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoIzdat As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoKlass As System.Windows.Forms.Label
    Friend WithEvents LblNewBookInfoWWW As System.Windows.Forms.Label

    ''' <summary>
    ''' These per-form values start as False, 0 and Nothing until code sets them.
    ''' </summary>
    Private AutoAdd As Boolean
    Private OpenFPU As Boolean
    Private CoverSelected As Boolean
    Private vUchStupen As Integer
    Private vOblstID As Integer
    Private vPrdmtID As Integer
    Private UchStupen As String
    Private vNumFPU As String

End Class
