Imports MySql.Data.MySqlClient
Imports System.Security

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormAbnmntUchn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because every WithEvents
    ''' field below stays Nothing until it is assigned there.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form still releases its window handle even if
        ' disposing the component container throws.
        Try
            ' components stays Nothing when the form owns no container-managed components, so it
            ' is checked first. When disposing is False, the call comes from the finalizer and
            ' managed objects are not touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanHelp As System.Windows.Forms.Panel
    Friend WithEvents LblHlp05 As System.Windows.Forms.Label
    Friend WithEvents LblHlp06 As System.Windows.Forms.Label
    Friend WithEvents LblHlp04 As System.Windows.Forms.Label
    Friend WithEvents LblHlp03 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblHlpMemoryTag As System.Windows.Forms.Label
    Friend WithEvents LblHlp01 As System.Windows.Forms.Label
    Friend WithEvents PanBttHlp As System.Windows.Forms.Panel
    Friend WithEvents BttHelp As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents PanBakGround As System.Windows.Forms.Panel
    Friend WithEvents LblHlp02 As System.Windows.Forms.Label
    Friend WithEvents LblHlp07 As System.Windows.Forms.Label
    Friend WithEvents LblHlp09 As System.Windows.Forms.Label
    Friend WithEvents LblHlp08 As System.Windows.Forms.Label
    Friend WithEvents BttHlp04 As System.Windows.Forms.Button
    Friend WithEvents BttHlp01 As System.Windows.Forms.Button
    Friend WithEvents BttHlp03 As System.Windows.Forms.Button
    Friend WithEvents BttHlp02 As System.Windows.Forms.Button
    Friend WithEvents LblHlp10 As System.Windows.Forms.Label
    Friend WithEvents BttGoNextKlass As System.Windows.Forms.Button
    Friend WithEvents LblHlp11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' Each form instance has its own copies of these fields, and every DataTable is Nothing until
    ''' it is assigned, so a table must be checked before it is read.
    ''' </summary>
    Private DT_Ucheniki As DataTable            'Таблица учебного фонда
    Private DT_UchnikAbntUchbnk As DataTable    'Таблица информации при абонирвании учебника
    ''' <summary>
    ''' These Integer fields start at 0 until assigned, so 0 cannot be told apart from an unset
    ''' value.
    ''' </summary>
    Private vUchenikID As Integer               'Вспомогательная переменная для хранения Idученика
    Private vUchebID As Integer                 'Вспомогательная переменная для хранения IDучебника
    Private vKolvoVydachi As Integer            'Вспомогательная переменная для хранения количества выдач
    Private vUchebVydano As Integer             'Вспомогательная переменная для хранения количества выданного учебника
    Private vUchebSklad As Integer              'Вспомогательная переменная для хранения количества учебников в складе
    ''' <summary>
    ''' Until assigned, a Date field holds the default value 1 January 0001 at midnight rather than
    ''' an empty value.
    ''' </summary>
    Private vDataVydachi As Date
    Private vDataReturn As Date
    ''' <summary>
    ''' An unassigned String here is Nothing, not an empty string, and comparisons must allow for
    ''' that.
    ''' </summary>
    Private vNewUchenik As String               'Вспомогательная переменная для проверки на наличие ученика в базе(при ручном вводе ученика)
    Private vKlassNewUchenik As String          'Вспомогательная переменная для сохранения Класса при добавлении нового ученика

    ''' <summary>
    ''' These Boolean fields all start as False when the form is created.
    ''' </summary>
    Private PanelPersonalClose As Boolean       'панель закрытия панели личной карточки
    Private MinMax As Boolean
    Private MinMaxPersonalCard As Boolean
    Private MinMaxUchbnk As Boolean
    Private UpdteNewAdd As Boolean              'Переменная для обновления таблицы учащихся при добавлении в базу нового ученика

    ''' <summary>
    ''' This table stays Nothing until it is assigned and is independent of the other tables above.
    ''' </summary>
    Private DT_UchnkPrsnlCard As DataTable      'Таблица личной карточки учащегося
    Private DT_PrintCard As DataTable           'Таблица для печати

End Class
