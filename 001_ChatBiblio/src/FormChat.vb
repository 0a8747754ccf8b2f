Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices
Imports System.Security.AccessControl


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormChat
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabPageWhoIsOnLine As System.Windows.Forms.TabPage
    Friend WithEvents BttESC As System.Windows.Forms.Button
    Friend WithEvents ChkBoxRunModeSetTrayMinimize As CheckBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents LblMssgInboxModeSet As Label
    Friend WithEvents ChkBoxInboxAudioPlay As CheckBox
    Friend WithEvents ChkBoxInboxTrayOpen As CheckBox
    Friend WithEvents ChkBoxInboxTrayBlink As CheckBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents RBttListColorSelect07 As RadioButton
    Friend WithEvents ChkBoxRunModeSetAuto As CheckBox
    Friend WithEvents BttWindowWitdh As Button
    Friend WithEvents BttFontSizeNormalOpnDlg As Button
    Friend WithEvents BttFontSizeUpOpnDlg As Button
    Friend WithEvents BttFontSizeDownOpnDlg As Button
    Friend WithEvents BttPrivateWindowWitdh As Button
    Friend WithEvents BttFontSizeNormalPrivateDlg As Button
    Friend WithEvents BttFontSizeUpPrivateDlg As Button
    Friend WithEvents BttFontSizeDownPrivateDlg As Button
    Friend WithEvents TxtBoxWhoIsOnLine As TextBox
    Friend WithEvents BttWindowWitdhWhoIs As Button
    Friend WithEvents BttFontSizeNormalWhoIs As Button
    Friend WithEvents BttFontSizeUpWhoIs As Button
    Friend WithEvents BttFontSizeDownWhoIs As Button
    Friend WithEvents BttWhoIsOnLine As Button
    Friend WithEvents TimerBlinkIncoming As Timer

#Region "Opiger Ident & Var"

    Dim vNameOU As String
    Dim vAutor As String
    Dim vBody As String
    Dim RunMode As Boolean        ' Ождание Отмечено - Png Выключено - Avi
    Dim RunTrayMin As Boolean
    Dim InboxTrayOpen As Boolean  ' Открытие Окна по Новому Сообщению в Трей
    Dim InboxAudioPlay As Boolean ' Включение Аудио при Получении Нового Сообщения
    Dim InboxTrayBlink As Boolean ' Включение Мерцание по Нового Сообщения
    Dim StopTrayMin As Boolean    ' при Закрытии Окна Сворачивать в Трей
    Dim SeeDate As Boolean        ' Отображение Даты в Лоссе Сообщения
    Dim SeeTime As Boolean        ' Отображение Время в Лоссе Сообщения
    Dim SeeOU As Boolean          ' Отображение ОУ в Лоссе Сообщения
    Dim SeeAutor As Boolean       ' Отображение Автора в Лоссе Сообщения
    Dim FrmGnrSizX As Integer     ' Ширина Окна при Открыти
    Dim FrmGnrSizY As Integer     ' Длинна Окна при Открыти
    Dim intervalBttGOenable As Integer
    Dim SeeMsgKolvo As Integer    ' Количество Сообщения для Загрузки с Сервера(БД)
    Dim TxtColor As Integer       ' Цвет Текста
    Dim SrvMsgNum As Integer      ' Кол-во Сообщений на Сервере(БД)
    Dim StrDbConnect As String    ' Строка подключения к БД Mysqls
    Dim SqlConnect As MySqlConnection
    Dim AutoReadAllMsg As Integer ' Счетчик Автозагрузки Сообщений Открытие
    Dim AutoReadPrvMsg As Integer ' Счетчик Автозагрузки Сообщений Приватного Чата
    Dim MsgAllOldId As Integer    ' ID Прошлого Сообщения в Общем Чате
    Dim MsgAllNewId As Integer    ' ID Последнего Сообщения в Общем Чате
    Dim MsgPrvOldId As Integer    ' ID Прошлого Сообщения в Приватном Чате
    Dim MsgPrvNewId As Integer    ' ID Последнего Сообщения в Приватном Чате
    Dim ReadAllListOneChek As Boolean
    Dim ReadPrvListOneChek As Boolean
    Dim IncominNewAllMsg As Boolean ' Сообщения Новое Сообщения в Общий Чат
    Dim IncominNewPrvMsg As Boolean ' Сообщения Новое Сообщения в Приватный Чат
    ''' <summary>
    ''' These three counters start at zero explicitly. The other Integer fields get the same zero by
    ''' default.
    ''' </summary>
    Dim TimerBlinkCounter As Integer = 0
    Dim TimerAudioCounter As Integer = 0
    Dim StringLen As Integer = 0
    Dim ErrorMsgRead As Boolean
    Dim WinStat As Boolean
    Dim NoteMsgGo As Boolean      ' Включение\Блокировка Кнопки Отправки Сообщения
    Dim vAudioPlay As Boolean     ' Включение\Блокировка Воспроизведения по Сообщению
    Dim NewMsgAllLenght As Integer
    Dim NewMsgPrvLenght As Integer
    ''' <summary>
    ''' Starts at zero, which means no time shift until another value is assigned.
    ''' </summary>
    Dim SpanMoskva As Integer = 0 ' Коррекция Времени по Москвы
    Dim SettingGo As Boolean      ' Включение\Блокировка Кнопки Настройки
#End Region

    ''' <summary>
    ''' InitializeComponent must run before any control field is used. The WithEvents fields are
    ''' declared without New, so they stay Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' MyBase.Dispose sits in Finally so the form's own window and controls are still released
        ' even if disposing the components throws.
        Try
            ' disposing is False when Dispose is called from the finalizer, and other managed
            ' objects may already be finalized by then, so components is only disposed on True.
            ' The Nothing check covers a form whose components container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
