''' <summary>
''' Draws one text block across the span from xL to xR starting at startY and returns the Y where
''' the next block should begin. Empty text draws nothing and returns startY unchanged, while a
''' single space draws nothing and returns startY plus 5 as a spacer. Otherwise the text is measured
''' wrapped to the span width, a background of that height is filled with rectBrush, and the text is
''' drawn with HAlignment and txtBrush. It then returns startY plus the measured height plus 5.
''' </summary>
Public Class txtBlock
    ' Вспомогательный класс txtBlock для печати текстовой информации:   
    Public Property text As String
    Public Property txtFont As Font = New Font(FontFamily.GenericSerif, 10, FontStyle.Regular, GraphicsUnit.Point)
    Public Property HAlignment As StringAlignment = StringAlignment.Near
    Public Property rectBrush As Brush = Brushes.White
    Public Property txtBrush As Brush = Brushes.Black

    Sub New()
        ' здесь ничего не надо
    End Sub

    Sub New(txt As String)
        text = txt
    End Sub

    Public Function printBlock(gr As Graphics, xL As Single, xR As Single, startY As Single) As Single
        If _text.Length = 0 Then Return startY
        If _text = " " Then
            Return startY + 5
        End If

        Dim fmtTxt As StringFormat
        fmtTxt = _
         New StringFormat( _
         StringFormatFlags.FitBlackBox Or StringFormatFlags.LineLimit Or _
         StringFormatFlags.NoClip)
        fmtTxt.LineAlignment = StringAlignment.Center
        fmtTxt.Alignment = HAlignment
        fmtTxt.Trimming = StringTrimming.EllipsisCharacter

        Dim ht As Single = _txtFont.GetHeight(gr)

        Dim tszF As New SizeF
        tszF = gr.MeasureString(text, _txtFont, CInt(xR - xL), fmtTxt)

        Dim rF As New RectangleF(xL, startY, xR - xL, tszF.Height)
        gr.FillRectangle(_rectBrush, rF)
        gr.DrawString(_text, _txtFont, _txtBrush, rF, fmtTxt)
        fmtTxt.Dispose()
        Return startY + tszF.Height + 5
    End Function

End Class
