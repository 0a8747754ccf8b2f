' Designer half of a Windows Forms report form, declaring its labels, a start-year NumericUpDown,
' a DataGridView with a copy/exit context menu, and the state shared with the form's other code.
' That state holds row-index arrays and ten-column string tables for two data sets, contact
' strings, and two OleDb command/adapter/DataTable groups. The constructor builds the controls
' before any of this state is used.
Imports unvell.ReoGrid
Imports unvell.ReoGrid.Data
Imports unvell.ReoGrid.Utility
Imports unvell.ReoGrid.IO

Imports System.Net.Mail
Imports System.Management


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormOtchtSpisanie
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelPostInfo3 As System.Windows.Forms.Label
    Friend WithEvents NmUDSpisStartYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelPostStartYear As System.Windows.Forms.Label
    Friend WithEvents LabelPostInfo2 As System.Windows.Forms.Label
    Friend WithEvents LabelPostInfo1 As System.Windows.Forms.Label
    Friend WithEvents DGV_Starye As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStripSpisanie As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CntxtMenuCopyRows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtMenuCopyRowsAndHdr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtMenuExit As System.Windows.Forms.ToolStripMenuItem

    Dim ExelFlPthSaved As String

    Dim SpisRowsIndexExcel As Integer
    ''' <summary>
    ''' An upper bound of 0 gives one element, so these arrays are never Nothing and index 0 is
    ''' always valid.
    ''' </summary>
    Dim SpisRowsIndexPool10() As Integer = New Integer(0) {}
    Dim SpisRowsIndexPool05() As Integer = New Integer(0) {}
    ''' <summary>
    ''' Bounds (0, 9) give one row of ten columns, numbered 0 to 9.
    ''' </summary>
    Dim SpisDataRows(,) As String = New String(0, 9) {}

    Dim StarRowsIndexExcel As Integer
    Dim StarRowsIndexPool09() As Integer = New Integer(0) {}
    Dim StarRowsIndexPool06() As Integer = New Integer(0) {}
    Dim StarDataRows(,) As String = New String(0, 9) {}

    Dim vPhoneSecretar As String
    Dim vEmailOU As String
    Dim vBossFIO As String
    Dim vBiblioZavFIO As String
    Dim vBiblioZavEmail As String
    Dim vBiblioZavPhone As String

    ''' <summary>
    ''' Each group pairs a command and adapter with two DataTables, one for each data set.
    ''' </summary>
    Dim Req_Prosrocheno As OleDb.OleDbCommand
    Dim DA_Prosrocheno As OleDb.OleDbDataAdapter
    Dim DT_Prosrocheno As DataTable
    Dim DT_ProsrochenoPrnt As DataTable

    Dim Req_Spisano As OleDb.OleDbCommand
    Dim DA_Spisano As OleDb.OleDbDataAdapter
    Dim DT_Spisano As DataTable
    Dim DT_SpisanoPrnt As DataTable


    ''' <summary>
    ''' Starts True, so code that tests it can tell the first load from later ones.
    ''' </summary>
    Dim LoadFirst As Boolean = True
    Dim MinMax As Boolean
    Dim Avtoformat As Boolean = False
    ''' <summary>
    ''' Default year used until another value is chosen.
    ''' </summary>
    Dim YearSelect As Integer = 2010

    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if components.Dispose throws.
        Try
            ' Components are released only on an explicit Dispose, not from a finalizer, and only
            ' if the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
