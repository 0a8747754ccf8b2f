Option Strict Off

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    'Требуется для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TxtBxLitMnl09s10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl09s09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl09s08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl09s07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl09s06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl09s05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl09s04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl09s03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl09s02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl09s01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl10s10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl10s09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl10s08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl10s07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl10s06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl10s05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl10s04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl10s03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl10s02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl10s01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl11s10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl11s09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl11s08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl11s07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl11s06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl11s05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl11s04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl11s03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl11s02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl11s01 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' PanHelp01 and PanHelp02 each have their own LblHlpMemoryTag label, 01 and 02, so each panel
    ''' can be shown or hidden without touching the other.
    ''' </summary>
    Friend WithEvents PanHelp01 As System.Windows.Forms.Panel
    Friend WithEvents LblHlpMemoryTag01 As System.Windows.Forms.Label
    Friend WithEvents LblHlp19 As System.Windows.Forms.Label
    Friend WithEvents LblHlp18 As System.Windows.Forms.Label
    Friend WithEvents LblHelpCreateUchGod As System.Windows.Forms.Label
    Friend WithEvents LblHlp21 As System.Windows.Forms.Label
    Friend WithEvents LblHlp20 As System.Windows.Forms.Label

    ' переменные для создания нового учебного года.
    Dim UchGodHand As Integer           ' ручной выбор НГ для его создания
    ''' <summary>
    ''' UchGodAuto and UchGodAccept are strings, while UchGodHand, StartUchGod and EndUchGod are
    ''' integers. With Option Strict Off, assigning between them compiles and converts at run time.
    ''' A string that is not a number throws InvalidCastException when put into an Integer field.
    ''' </summary>
    Dim UchGodAuto As String            ' автоматический расчет наступления НГ 
    Dim UchGodAccept As String          ' выбранное НГ на экране 
    Dim StartUchGod As Integer          ' месяц отсчета НГ 
    Dim EndUchGod As Integer            ' месяц окончания НГ 
    ''' <summary>
    ''' mes and god are 0 until assigned, so code that reads them earlier sees 0 and not a month or
    ''' year.
    ''' </summary>
    Dim mes As Integer                  ' текущий месяц
    Dim god As Integer                  ' текущий год 
    ''' <summary>
    ''' KlassLiteral, vKlass and vPrepod are Nothing until first assigned. Joining them with &amp;
    ''' treats Nothing as an empty string, but calling a method on them throws
    ''' NullReferenceException.
    ''' </summary>
    Dim KlassLiteral As String          ' обозначение литеры класса 
    Dim vKlass As String                ' рабочая переменная класса 
    Dim vPrepod As String               ' рабочая переменная фио преподавателя 

    ' введение структуры для хранения ФИО Преподователей и Литеры классов 
    Dim FirstOpenMe As Integer
    ''' <summary>
    ''' Class0 to Class12 are thirteen separate fields, numbered 0 to 12 like the tab pages, and all
    ''' are 0 when the form is created. Because they are separate fields rather than an array, they
    ''' cannot be reached by index, and each one needs its own code.
    ''' </summary>
    Dim Class0 As Integer
    Dim Class1 As Integer
    Dim Class2 As Integer
    Dim Class3 As Integer
    Dim Class4 As Integer
    Dim Class5 As Integer
    Dim Class6 As Integer
    Dim Class7 As Integer
    Dim Class8 As Integer
    Dim Class9 As Integer
    Dim Class10 As Integer
    Dim Class11 As Integer
    Dim Class12 As Integer

    ' рабочая переменная количество учеников, указан в ComboBox 
    Dim vKolvoUchenikov As Integer

    ' рабочая переменная кода литер 
    Dim LiterValue As Byte

    ' рабочая переменная для полной очистки (Literal) 
    Dim FirstSelect As Boolean

    ' массив для делевой литеры 

    ' переменная номер панели помощи 

End Class
