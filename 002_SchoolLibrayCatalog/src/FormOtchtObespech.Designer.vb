Partial Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Private ParallelUchKolvo(13) As Integer
    Private KlassInParallel(13) As Integer
    Private StrExlInfo1(0, 7) As String
    Private IndxRowPool7(0) As Integer
    Private StrExlInfo2(100, 18) As String
    Private IndxRowPool18(100) As Integer
    Private ParallelSelectedBlock(13) As Boolean

    Private ID_1x2(10) As Integer
    Private ID_1x2x3x4(5) As Integer
    Private ID_3x4(10) As Integer
    Private ID_4x5(10) As Integer
    Private ID_5x6(20) As Integer
    Private ID_5x6x7(5) As Integer
    Private ID_5x6x7x8x9(5) As Integer
    Private ID_6x7(5) As Integer
    Private ID_7x8(10) As Integer
    Private ID_7x8x9(5) As Integer
    Private ID_8x9(10) As Integer
    Private ID_10x11(40) As Integer

    Private Kolvo_1x2(10) As String
    Private Kolvo_1x2x3x4(5) As String
    Private Kolvo_3x4(10) As String
    Private Kolvo_4x5(10) As String
    Private Kolvo_5x6(20) As String
    Private Kolvo_5x6x7(5) As String
    Private Kolvo_5x6x7x8x9(5) As String
    Private Kolvo_6x7(5) As String
    Private Kolvo_7x8(10) As String
    Private Kolvo_7x8x9(5) As String
    Private Kolvo_8x9(10) As String
    Private Kolvo_10x11(40) As String

    Private ObmenKolvo_1x2(10) As Integer
    Private ObmenKolvo_1x2x3x4(5) As Integer
    Private ObmenKolvo_3x4(10) As Integer
    Private ObmenKolvo_4x5(10) As Integer
    Private ObmenKolvo_5x6(20) As Integer
    Private ObmenKolvo_5x6x7(5) As Integer
    Private ObmenKolvo_5x6x7x8x9(5) As Integer
    Private ObmenKolvo_6x7(5) As Integer
    Private ObmenKolvo_7x8(10) As Integer
    Private ObmenKolvo_7x8x9(5) As Integer
    Private ObmenKolvo_8x9(10) As Integer
    Private ObmenKolvo_10x11(40) As Integer

    Private ObmenUse_1x2(10) As Boolean
    Private ObmenUse_1x2x3x4(5) As Boolean
    Private ObmenUse_3x4(10) As Boolean
    Private ObmenUse_4x5(10) As Boolean
    Private ObmenUse_5x6(20) As Boolean
    Private ObmenUse_5x6x7(5) As Boolean
    Private ObmenUse_5x6x7x8x9(5) As Boolean
    Private ObmenUse_6x7(5) As Boolean
    Private ObmenUse_7x8(10) As Boolean
    Private ObmenUse_7x8x9(5) As Boolean
    Private ObmenUse_8x9(10) As Boolean
    Private ObmenUse_10x11(40) As Boolean

    Private UchbMultArr(300) As String
    Private UchbMultKlvo(300) As Integer
    Private UchnMultKlvo(300) As Integer

    Private KlassUchnkKolvo(12, 9) As Integer

    Private PredmtArryInt(20, 3) As Integer
    Private PredmtArryTxt(20, 2) As String

    Private vModeSelect As Integer = 0
    Private vAutoModeUMK As Integer = 0
    Private NextBookHands As Boolean = False
End Class
