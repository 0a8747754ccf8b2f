' Holds the form's state (four 13-by-11 grids, a letter list and a counter starting at 1) along
' with its construction and disposal.
Imports MySql.Data.MySqlClient
Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms

    Dim FioComboText(12, 10) As String
    ''' <summary>
    ''' VB bounds are upper indices, so each grid has rows 0–12 and columns 0–10.
    ''' </summary>
    Dim FioComboText2(12, 10) As String
    Dim LiterComboText(12, 10) As String
    Dim KolvoUchenikovComboText(12, 10) As Integer

    Dim KlsLitera() As Char = "АБВГДЕЖЗИКЛМНОПРСТУФХЦЧШЩЭЮЯ".ToCharArray()

    Dim NumPanHlp As Integer = 1

    Public Sub New()
        InitializeComponent()
    End Sub

    'Удаляет испольуземые ресурсы.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if components.Dispose throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
