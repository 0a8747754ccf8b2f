' Holds the field declarations of the main form's partial class: designer-generated controls for
' menus, a barcode panel and scanner menu items, plus private state such as start times, worker
' threads, data tables and a registry key. The controls are declared WithEvents so that handlers
' can bind to them through Handles clauses.
Imports System.Net.Sockets
Imports System.Threading
Imports System.IO.File
Imports Microsoft.Win32
Imports MySql.Data.MySqlClient
Imports SchoolLibrayCatalog.My.Resources
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormGeneral
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Reassigning any WithEvents field detaches handlers from the old control and attaches them to
    ''' the new one automatically.
    ''' </summary>
    Friend WithEvents MnuModeProgCenter As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents LblIndicationMode As Label
    Friend WithEvents mnuObespechOtherOU As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents mnuPotrebnostOtherOU As ToolStripMenuItem
    Friend WithEvents mnuSeeServFilePotrbnst As ToolStripMenuItem
    Friend WithEvents mnuSeeServFileObspchnst As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents mnuOpenShortDB As ToolStripMenuItem
    Friend WithEvents mnuOpenExistDB As ToolStripMenuItem
    Friend WithEvents mnuHandsCreateCardBook As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As ToolStripSeparator
    Friend WithEvents PanBarCode As Panel
    Friend WithEvents TxBoxBarCodeCmd As TextBox
    ''' <summary>
    ''' These Cyrillic identifiers must stay exactly as written, because Handles clauses and
    ''' designer code refer to the fields by name.
    ''' </summary>
    Friend WithEvents СканерToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents НастройкаСканераToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ТестСканераToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents РаботатьСоСканеромToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents РаботатьБезСканераToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents Label1 As Label

    'Таймер пересчета запуска программы
    'позиция локаций панели быстрой подсказки
    Private InfoPanLocateX, InfoPanLocateY As Integer
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is allocated.
    ''' </summary>
    Private WebBttName() As String
    ''' <summary>
    ''' DateTime fields start at DateTime.MinValue, so any time measured from them before assignment
    ''' spans from year 1.
    ''' </summary>
    Private TimrMsgProgStrt As DateTime
    Private TimrMsgCityStrt As DateTime
    Private TimrMyNotesStrt As DateTime
    ''' <summary>
    ''' Thread fields stay Nothing until a thread is created.
    ''' </summary>
    Private th_MsgProg As Thread
    Private th_MsgCity As Thread
    Private DT_DolgKlss As DataTable
    Private DT_DolgAbnmPrpd As DataTable
    Private DT_DolgAbnmUch As DataTable
    Private StartPoint As Point
    Private vMbSrl As String
    Private vPicuk As String
    Private vUseData As String
    Private decident As String
    Private Compared As String
    ''' <summary>
    ''' A RegistryKey holds an open handle until it is closed or disposed.
    ''' </summary>
    Private Regkey As RegistryKey
    Private MySlcAappName As String
    Private FindAppkey As String
    Private LvLWbBrwsr As Integer
    Private LvLWbBrwsr16 As String
    Private WbBrRestrt As Boolean
    Private ImgPanStrt As Boolean
End Class
