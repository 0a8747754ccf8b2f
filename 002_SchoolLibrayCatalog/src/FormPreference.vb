' Windows Forms preferences dialog, in its designer half: it declares the dialog's controls as
' WithEvents fields and keeps private working fields for its state. The constructor runs
' InitializeComponent before anything else. Dispose releases the components container before
' handing off to the base form. The text boxes and radio buttons are Friend, so other code in the
' same assembly can reach them directly.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormPreference
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures MyBase.Dispose still runs even if disposing the container throws.
        Try
            ' Components are released only on an explicit Dispose call, not from a finalizer. The
            ' null check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

#Region "собъітий нет"
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Radio buttons are mutually exclusive
    ''' only within the same parent container.
    ''' </summary>
    Friend WithEvents RBttTimNoteAlarm1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttTimNoteAlarm3 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttTimNoteAlarm5 As System.Windows.Forms.RadioButton
    Friend WithEvents GrBoxLiteryKlassov As System.Windows.Forms.GroupBox
    Friend WithEvents RBttLiteryNoLine As System.Windows.Forms.RadioButton
    Friend WithEvents RBttLiteryLine As System.Windows.Forms.RadioButton
    Friend WithEvents LblBlitsLiterInfo01 As System.Windows.Forms.Label
    Friend WithEvents LblBlitsLiterInfo02 As System.Windows.Forms.Label
    Friend WithEvents GrBoxKorpusKolvo As System.Windows.Forms.GroupBox
    Friend WithEvents RBttKrpsKlv01 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKrpsKlv04 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKrpsKlv03 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKrpsKlv02 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend access lets other forms in the assembly read these text values.
    ''' </summary>
    Friend WithEvents TxBoxKorpKlv01 As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxKorpKlv04 As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxKorpKlv03 As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxKorpKlv02 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GrBoxSrvCnnct As System.Windows.Forms.GroupBox
    Friend WithEvents RBttSrvCnctNo As System.Windows.Forms.RadioButton
    Friend WithEvents RBttSrvCnctYes As System.Windows.Forms.RadioButton
#End Region

#Region "Для перетаскивания формы конфигурации"
    ''' <summary>
    ''' Starts as False, so no drag is in progress until something sets it.
    ''' </summary>
    Private MoveGrupBox As Boolean
#End Region
#Region "Глобальные переменные"
#Region "собъітий нет"
    ''' <summary>
    ''' A class-level Dim is Private. Booleans start False and strings start as Nothing.
    ''' </summary>
    Dim DefaultButtonStatus As Boolean
    ''' <summary>
    ''' Int16 holds only -32768 to 32767, so larger values overflow.
    ''' </summary>
    Dim PromValue As Int16 'промежуточная переменная со значением
    Dim FullNameOU As String
    Dim ShortNameOU As String
    Dim PhoneSecretar As String
    Dim EmailOU As String
    Dim SiteOU As String
    Dim BossFIO As String
    Dim BossDolgnost As String
    Dim BossKontakty As String
    Dim BiblioZavFIO As String
    Dim BiblioZavEmail As String
    Dim BiblioZavPhone As String
    '
    Dim FilePathMoveStart As String
    Dim FilePathMoveEnd As String
    Dim vPrepodPhotoIMG As String
    Dim FIO As String
    Dim Kabinet As String
    Dim BttBiblioCardEditAccept As Boolean
    Dim TxBoxsForReady As Boolean
    Dim BttDefltAccept As Boolean
    ''' <summary>
    ''' Byte holds 0 to 255 and starts at 0.
    ''' </summary>
    Dim SetDfltValOld As Byte
#End Region
#End Region
End Class
