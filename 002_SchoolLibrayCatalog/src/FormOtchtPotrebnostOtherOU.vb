Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports unvell.ReoGrid
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormOtchtPotrebnostOtherOU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because the WithEvents fields
    ''' stay Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects must
            ' not be touched. The components field stays Nothing if no components were added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This must run last, after the components have been released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RGrid As unvell.ReoGrid.ReoGridControl
    Friend WithEvents BttExclSheetPaste As System.Windows.Forms.Button
    Friend WithEvents BttExclSheetCopy As System.Windows.Forms.Button
    Friend WithEvents BttExclSheetCut As System.Windows.Forms.Button
    Friend WithEvents BttClearBookExcel As System.Windows.Forms.Button
    Friend WithEvents BttClearSheetExcel As System.Windows.Forms.Button
    Friend WithEvents BttOtchetSaveAs As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents BttGoToExcl As System.Windows.Forms.Button
    Friend WithEvents PanHlpIhfo As System.Windows.Forms.Panel
    Friend WithEvents LblHlpInfoHdr As System.Windows.Forms.Label
    Friend WithEvents DGV_BiblioCard As System.Windows.Forms.DataGridView

    Private MinMax As Boolean 'состояние формы (мах=false и min=true)
    'DataTables для вывода данных на экран
    Private DT_BiblioCard, DT_PotrebParallelOne, DT_PotrebPredmtOne, DT_PotrebParallelAll, DT_PotrebPredmtAll As DataTable
    'DataTables  для хранения данных печати
    Private DT_BiblioCardPrnt, DT_PotrebParallelOnePrn As DataTable
    Private DT_PotrebPredmtOnePrn, DT_PotrebParallelAllPrn As DataTable
    Private DT_PotrebPredmtAllPrn As DataTable
    Private SearchOld As MySqlCommand
    'cсылки
    Private ReqTimeInterval As String
    Private vMonthSelect As String
    Private SetTimeStop As Boolean = False
    ''' <summary>
    ''' This starts as Nothing, while TypeOtcheta starts as an empty string. String methods called
    ''' on this field before it is set throw.
    ''' </summary>
    Private TipOtcheta As String
    Private AllOrOneOU As String
    ''' <summary>
    ''' This is True only until it is changed, so the first search can be told apart from later
    ''' ones.
    ''' </summary>
    Private FirstSearch As Boolean = True
    Private vCardID As Integer
    ''' <summary>
    ''' This stays Nothing until it is assigned, so Length or indexing before that throws.
    ''' </summary>
    Private ArrCardID() As Integer
    ''' <summary>
    ''' This is also Nothing until assigned.
    ''' </summary>
    Private ArrNameOU() As String
    Private TypeOtcheta As String = ""

    Private ExelFlPthSaved As String 'строка пути с именем файла
    Private ParallRowsIndexExcel As Integer 'Индекс номера строки в Excel Паралели
    ''' <summary>
    ''' VB array bounds are inclusive upper bounds, so (0, 4) gives one row of 5 columns. ReDim
    ''' Preserve can only change the last bound, so the row count cannot be raised in place while
    ''' keeping the data.
    ''' </summary>
    Private ParallDataRows(0, 4) As String 'Данные Параллели для записи в Excel
    Private PredmtRowsIndexExcel As Integer 'Индекс номера строки в Excel Предмета
    ''' <summary>
    ''' The bounds (0, 13) give one row of 14 columns, under the same ReDim Preserve rule.
    ''' </summary>
    Private PredmtDataRows(0, 13) As String 'Данные Предмета для записи в Excel
End Class
