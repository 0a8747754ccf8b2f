Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormOtchtObespechOtherOU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every control field is Nothing until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose runs even if disposing the components throws.
        Try
            ' components stays Nothing when the designer adds no components. When disposing is
            ' False the call comes from finalization, and managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanExcel As System.Windows.Forms.Panel
    Friend WithEvents BttExclSheetPaste As System.Windows.Forms.Button
    Friend WithEvents BttExclSheetCopy As System.Windows.Forms.Button
    Friend WithEvents BttExclSheetCut As System.Windows.Forms.Button
    Friend WithEvents BttClearBookExcel As System.Windows.Forms.Button
    Friend WithEvents BttClearSheetExcel As System.Windows.Forms.Button
    Friend WithEvents BttOtchetSaveAs As System.Windows.Forms.Button
    Friend WithEvents RGrid As unvell.ReoGrid.ReoGridControl
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents LblPeriodSelected As System.Windows.Forms.Label
    Friend WithEvents LblOuKolvo As System.Windows.Forms.Label
    Friend WithEvents DGV_OneOuLine As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Starts False, as Boolean fields do by default.
    ''' </summary>
    Dim MinMax As Boolean
    Dim DT_BiblioCard As DataTable                   ' Таблица выборки из Библиотечной карточки
    Dim DT_ObespechLineOne As DataTable              ' Таблица выборки обеспеченности по строкам УЧЕБН в одном ОУ
    Dim DT_ObespechPredmtOne As DataTable            ' Таблица выборки обеспеченности по предметам УЧЕБН в одном ОU
    Dim DT_ObespechLineAll As DataTable              ' Таблица выборки обеспеченности по строкам УЧЕБН во всех ОU
    Dim DT_ObespechPredmtAll As DataTable            ' Таблица выборки обеспеченности по предметам УЧЕБН во всех ОU
    Dim DT_BiblioCardPrnt As DataTable               ' Таблица выборки <DT_BiblioCard> , в которую записан DataSource таблицы DGV_BiblioCard для печати
    Dim DT_ObespechLineOnePrn As DataTable           ' Таблица выборки <DT_ObespechLineOne> , в которую записан DataSource таблицы для печати DGV_OneOuLine
    Dim DT_ObespechPredmtOnePrn As DataTable         ' Таблица выборки <DT_ObespechPredmtOne>, в которую записан DataSource таблицы для печати DGV_OneOUPredmet
    Dim DT_ObespechLineAllPrn As DataTable           ' Таблица выборки <DT_ObespechLineAll>  , в которую записан DataSource таблицы для печати DGV_AllOuLine
    Dim DT_ObespechPredmtAllPrn As DataTable         ' Таблица выборки <DT_ObespechPredmtAll>, в которую записан DataSource таблицы для печати DGV_AllOUpredmet

    Dim SearchOld As MySqlCommand
    Dim ReqTimeInterval As String                    ' Запрос к базе при выбранном интервале времени
    Dim vMonthSelect As String
    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Dim SetTimeStop As Boolean = False
    Dim TipOtcheta As String                         ' Тип выбранного отчета (если one - отчет по одному ОU, если all - отчет по всем ОU)
    Dim AllOrOneOU As String
    ''' <summary>
    ''' Starts True, unlike the other Boolean flags here.
    ''' </summary>
    Dim FirstSearch As Boolean = True                ' Признак первого поиска
    Dim vCardID As Integer                           ' CardID выбранного ОU
    ''' <summary>
    ''' Nothing until assigned, so check it before reading Length or an index.
    ''' </summary>
    Dim ArrCardID() As Integer                       ' Массив CardID всех ОU, выбранных для проведения выборки
    ''' <summary>
    ''' Nothing until assigned, like ArrCardID.
    ''' </summary>
    Dim ArrNameOU() As String                        ' Массив наименований ОУ, выбранных для проведения выборки
    ''' <summary>
    ''' Starts as an empty string, so its members can be used before any report is chosen.
    ''' TipOtcheta instead starts as Nothing.
    ''' </summary>
    Dim TypeOtcheta As String = ""                   ' Тип отчета (One - отчет по одному ОU; All - отчет по всем ОU)
    Dim ExelFlPthSaved As String                     ' Вектор-переменная выбранного пользователем места сохранения файла отчета в формате Exel 


    ''' <summary>
    ''' Starts at 0 like any Integer field.
    ''' </summary>
    Dim LineBookRowsIndexExcel As Integer            ' Счетчик строк LineBook в файле Exel
    ''' <summary>
    ''' VB array bounds are upper limits, so this starts as one row by six columns. ReDim Preserve
    ''' can resize only the last dimension, so the first dimension cannot grow without losing the
    ''' data.
    ''' </summary>
    Dim LineBookDataRows(,) As String = New String(0, 5) {}

    ''' <summary>
    ''' Starts at 0 like any Integer field.
    ''' </summary>
    Dim PredmtRowsIndexExcel As Integer
    ''' <summary>
    ''' Starts as one row by fourteen columns (bounds 0 to 0 and 0 to 13). The same ReDim Preserve
    ''' rule applies: only the second dimension can change while keeping values.
    ''' </summary>
    Dim PredmtDataRows(,) As String = New String(0, 13) {}

End Class
