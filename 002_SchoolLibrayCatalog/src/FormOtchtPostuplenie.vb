' Holds the state of a Windows Forms form: the controls it exposes for event handling, an OleDb
' command and adapter with two data tables, and plain fields for file paths, an Excel row buffer,
' year values, contact strings and flags. The constructor only calls InitializeComponent, and
' Dispose frees the component container before the base form cleans up.
Imports System.Runtime.InteropServices.Marshal

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormOtchtPostuplenie
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is disposed only on explicit disposal, and the null check covers a
            ' form that never created one.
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
    ''' WithEvents lets methods bind to these controls with Handles clauses.
    ''' </summary>
    Friend WithEvents PanBttPrint As System.Windows.Forms.Panel
    Friend WithEvents BttPrint As System.Windows.Forms.Button
    Friend WithEvents RBttPost2023 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttPost2022 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttPost2021 As System.Windows.Forms.RadioButton
    Friend WithEvents DGV_Postulenie As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStripPostUcbnk As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CntxtMenuCopyRows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtMenuCopyRowsAndHdr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtMenuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelPostInfo4 As System.Windows.Forms.Label
    Friend WithEvents LabelPostInfo3 As System.Windows.Forms.Label

    Private Req_Postuplenie As System.Data.OleDb.OleDbCommand
    Private DA_Postuplenie As System.Data.OleDb.OleDbDataAdapter
    Private DT_Postuplenie As DataTable
    Private DT_PostupleniePrnt As System.Data.DataTable

    Dim ExelFlPthSelected As String
    Dim ExelFlPthSaved As String
    Dim StringExcelIndex As Integer
    ''' <summary>
    ''' Bounds are inclusive upper bounds, so this is one row of eight columns (0 to 7). ReDim
    ''' Preserve can change only the last dimension.
    ''' </summary>
    Dim StringExcelInfo(0, 7) As String
    ''' <summary>
    ''' Both pools start as one-element arrays holding index 0, not empty.
    ''' </summary>
    Dim PostRowsIndexPool8(0) As Integer
    Dim PostRowsIndexPool4(0) As Integer

    Dim RealTimeGod As Integer

    Dim vPhoneSecretar As String
    Dim vEmailOU As String
    Dim vBossFIO As String
    Dim vBiblioZavFIO As String
    Dim vBiblioZavEmail As String
    Dim vBiblioZavPhone As String

    ''' <summary>
    ''' YearSelect starts at 2010, and MinMax defaults to False.
    ''' </summary>
    Dim LoadFirst As Boolean = True
    Dim Avtoformat As Boolean = False
    Dim YearSelect As Integer = 2010

    Dim MinMax As Boolean
    '--------------------------------end of declare module
End Class
