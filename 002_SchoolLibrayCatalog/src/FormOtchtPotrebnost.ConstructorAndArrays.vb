' Declares the form's constructor, its Dispose override and its private working storage:
' fixed-size arrays plus one DataTable. Field initializers allocate every array and the DataTable
' with the form, before the constructor body runs. The constructor only builds the designer
' controls.
Partial Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    'Объявление переменных
#Region " Объявление переменных "


    Public Sub New()

        ' Этот вызов является обязательным для конструктора форм Windows.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' VB bounds are upper indices, so (13) gives 14 slots, 0 through 13; the same holds for every
    ''' array below.
    ''' </summary>
    Private PrlUchnkKlv(13) As Integer
    Private KlassInParallel(13) As Integer
    ''' <summary>
    ''' Holds 501 rows by 10 columns of strings, each starting as Nothing.
    ''' </summary>
    Private StrExlInfoParll(500, 9) As String
    Private IdRowPool9Parll(500) As Integer
    Private IdRowPool4Parll(500) As Integer
    Private StrExlInfoPrdmt(300, 17) As String
    Private IdRowPool17Prdmt(50) As Integer

    ''' <summary>
    ''' Typed Object, so its 301 by 3 cells can hold values of mixed types.
    ''' </summary>
    Private PrdmData(300, 2) As Object

    ''' <summary>
    ''' These four share one shape, 17 rows by 2 columns, all starting at 0.0.
    ''' </summary>
    Private IzoKabnt(16, 1) As Double
    Private MusKabnt(16, 1) As Double
    Private TehKabnt(16, 1) As Double
    Private FizKabnt(16, 1) As Double

    Private BlockParll(13) As Boolean

    ''' <summary>
    ''' The ID_, Kolvo_, ObmenKolvo_ and ObmenUse_ groups use the same twelve suffixes with matching
    ''' bounds, so one index lines up across all four arrays of a suffix.
    ''' </summary>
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

    ''' <summary>
    ''' Created empty here with no columns, so code that reads it expects columns to be added later.
    ''' </summary>
    Private DT_UchPrdmt As New DataTable

#End Region

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are released only on an explicit dispose, and only when the designer
            ' created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms

End Class
