' Holds the state of a partial Windows Forms form: WithEvents control fields, private values,
' DataTables and OleDb adapters, plus a constructor that builds the controls and a Dispose
' override that releases the components container.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormBooksGranted
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and assigning a new control to a
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents BttKolvoObmen05 As Button
    Friend WithEvents LbllIzdatelObmen As Label
    Friend WithEvents PicBoxCOVERminObmen As PictureBox
    Friend WithEvents LblSKLADHeaderObmen As Label
    Friend WithEvents LblIzdatelHeaderObmen As Label
    Friend WithEvents LblIzdanHeaderObmen As Label
    Friend WithEvents BttObmennikOFF As Button
    Friend WithEvents GrBoxGRANTs As Panel
    Friend WithEvents GrBoxGrantObmen As Panel
    Friend WithEvents PanBttWinState As Panel
    Friend WithEvents BttWinState As Button
    Friend WithEvents PanBttClose As Panel
    Friend WithEvents BttClose As Button
    Friend WithEvents LblNameForm As Label
    Friend WithEvents GrBoxKlassSelect As Panel
    Friend WithEvents LabelKTLGHeader As Label
    Friend WithEvents LabelKTLG As Label

    ''' <summary>
    ''' These fields start at type defaults: Nothing for strings and tables, 0 for numbers, False
    ''' for Booleans.
    ''' </summary>
    Private UchDefitsitPredmet As String
    Private UchDefitsitKlass As String
    Private vUchGodGrand As String
    Private vKlassGrand As String
    Private vIDprepodaGrand As Integer
    Private vIDuchebnikaGrand As Integer
    Private vKolvoGrand As Integer
    Private vKlassRequest As String             '        УчебникОбмен_Клас классы в которых обмен
    Private vKlassRequestProm As String
    Private vObmenStatus As Boolean
    ''' <summary>
    ''' Being a Byte, this holds only 0 to 255, and assigning an out-of-range value raises
    ''' OverflowException under VB's default overflow checks.
    ''' </summary>
    Private UchKolvoKlassCount As Byte
    Private UchKolvoKlass As Integer
    Private vDataVydachi As Date                '    Дата выдачи
    '    Таблица выбора классов
    Private DT_KlassSelect As DataTable
    Private DT_SeeSvoi As DataTable
    Private DT_SeeObmn As DataTable
    Private DA_SeeSvoi As OleDbDataAdapter
    Private DA_SeeObmn As OleDbDataAdapter
    Private MinMax As Boolean
    Private DgvKlassSetting As Boolean

    ''' <summary>
    ''' InitializeComponent runs before anything else, so the controls exist once construction
    ''' finishes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Form disposal run even if disposing the container throws.
        Try
            ' When disposing is False, as on the finalizer path, the managed container is left
            ' untouched and only base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
