' Stand-in for unvell.ReoGrid.IO (the spreadsheet control's file formats): the workbook is written to
' and read from an Excel 2007 file (.xlsx) through the ClosedXML package. Values, data formats, the
' styles the catalog sets, merged ranges, column widths and row heights go both ways.
Imports ClosedXML.Excel
Imports unvell.ReoGrid.DataFormat

Namespace unvell.ReoGrid.IO

    ''' <summary>
    ''' Only Excel2007 is defined here, unlike ReoGrid's own FileFormat, which also offers CSV and
    ''' the native ReoGrid format.
    ''' </summary>
    Public Enum FileFormat
        Excel2007
    End Enum

    Friend Module XlsxFile
        Private Const PxPerChar As Double = 7, PtPerPx As Double = 0.75

        Friend Sub Save(sheets As List(Of Worksheet), path As String)
            Using wb As New XLWorkbook()
                For Each sh In sheets
                    Dim ws = wb.Worksheets.Add(sh.Name)
                    ws.ColumnWidth = Worksheet.DefaultColWidth / PxPerChar
                    ws.RowHeight = Worksheet.DefaultRowHeight * PtPerPx
                    For c = 0 To sh.ColumnCount - 1
                        If sh.ColWidths(c) <> Worksheet.DefaultColWidth Then ws.Column(c + 1).Width = sh.ColWidths(c) / PxPerChar
                    Next
                    For r = 0 To sh.RowCount - 1
                        If sh.RowHeights(r) <> Worksheet.DefaultRowHeight Then ws.Row(r + 1).Height = sh.RowHeights(r) * PtPerPx
                    Next
                    For Each cell In sh.CellMap.Values
                        WriteCell(cell, ws.Cell(cell.Row + 1, cell.Col + 1))
                    Next
                    For Each m In sh.Merges
                        ws.Range(m.Row + 1, m.Col + 1, m.Row + m.Rows, m.Col + m.Cols).Merge()
                    Next
                Next
                ' Written through a stream: the file gets the Excel 2007 format whatever its extension.
                Using fs = System.IO.File.Create(path)
                    wb.SaveAs(fs)
                End Using
            End Using
        End Sub

        Private Sub WriteCell(cell As Cell, xc As IXLCell)
            Dim v = cell.TypedValue, st = cell.Style, xs = xc.Style
            If TypeOf v Is String Then
                If CStr(v) <> "" Then xc.SetValue(CStr(v)) : xc.DataType = XLDataType.Text
            ElseIf v IsNot Nothing Then
                xc.Value = If(Cell.IsNumber(v), CDbl(v), v)
            End If
            Select Case cell.DataFormat
                Case CellDataFormatFlag.Text : xs.NumberFormat.Format = "@"
                Case CellDataFormatFlag.Number : xs.NumberFormat.Format = "0" & If(cell.Decimals > 0, "." & New String("0"c, cell.Decimals), "")
                Case CellDataFormatFlag.Currency : xs.NumberFormat.Format = "#,##0.00"
                Case CellDataFormatFlag.DateTime : xs.NumberFormat.Format = "dd.mm.yyyy"
            End Select
            ' Of the font styles only bold goes to the file and back here, while ReoGrid's own
            ' Excel writer also keeps italic, underline and cell borders.
            If st.Bold Then xs.Font.Bold = True
            If st.FontName IsNot Nothing Then xs.Font.FontName = st.FontName
            If st.FontSize > 0 Then xs.Font.FontSize = st.FontSize
            If Not st.BackColor.IsEmpty Then xs.Fill.BackgroundColor = XLColor.FromArgb(st.BackColor.ToArgb())
            Select Case st.HAlign
                Case ReoGridHorAlign.Left : xs.Alignment.Horizontal = XLAlignmentHorizontalValues.Left
                Case ReoGridHorAlign.Center : xs.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                Case ReoGridHorAlign.Right : xs.Alignment.Horizontal = XLAlignmentHorizontalValues.Right
            End Select
            Select Case st.VAlign
                Case ReoGridVerAlign.Top : xs.Alignment.Vertical = XLAlignmentVerticalValues.Top
                Case ReoGridVerAlign.Middle : xs.Alignment.Vertical = XLAlignmentVerticalValues.Center
            End Select
            If st.TextWrap = TextWrapMode.WordBreak Then xs.Alignment.WrapText = True
        End Sub

        Friend Function Load(path As String) As List(Of Worksheet)
            Dim result As New List(Of Worksheet)
            Using fs = System.IO.File.OpenRead(path), wb As New XLWorkbook(fs)
                For Each ws In wb.Worksheets
                    Dim sh As New Worksheet(ws.Name)
                    Dim last = ws.LastCellUsed(XLCellsUsedOptions.All)
                    If last IsNot Nothing Then sh.Grow(last.Address.RowNumber, last.Address.ColumnNumber)
                    For c = 0 To sh.ColumnCount - 1
                        sh.ColWidths(c) = CInt(ws.Column(c + 1).Width * PxPerChar)
                    Next
                    For r = 0 To sh.RowCount - 1
                        sh.RowHeights(r) = CInt(ws.Row(r + 1).Height / PtPerPx)
                    Next
                    For Each xc In ws.CellsUsed(XLCellsUsedOptions.All)
                        ReadCell(xc, sh.Cells(xc.Address.RowNumber - 1, xc.Address.ColumnNumber - 1))
                    Next
                    For Each m In ws.MergedRanges
                        Dim a = m.RangeAddress.FirstAddress
                        sh.MergeRange(New RangePosition(a.RowNumber - 1, a.ColumnNumber - 1, m.RowCount(), m.ColumnCount()))
                    Next
                    result.Add(sh)
                Next
            End Using
            Return result
        End Function

        Private Sub ReadCell(xc As IXLCell, cell As Cell)
            Dim xs = xc.Style, fmt = xs.NumberFormat.Format
            ' A formula cell keeps only its cached result here, so the formula is dropped on load,
            ' unlike ReoGrid, which reads the formula text from the file.
            cell.Data = If(xc.HasFormula, xc.CachedValue, xc.Value)
            If TypeOf cell.Data Is String AndAlso CStr(cell.Data) = "" Then cell.Data = Nothing
            If xc.DataType = XLDataType.Text AndAlso fmt = "@" Then
                cell.DataFormat = CellDataFormatFlag.Text
            ElseIf xc.DataType = XLDataType.DateTime Then
                cell.DataFormat = CellDataFormatFlag.DateTime
            ElseIf fmt = "#,##0.00" Then
                cell.DataFormat = CellDataFormatFlag.Currency
            ElseIf fmt = "0" OrElse fmt.StartsWith("0.") Then
                cell.DataFormat = CellDataFormatFlag.Number
                cell.FormatArgs = New NumberDataFormatter.NumberFormatArgs() With {.DecimalPlaces = CShort(Math.Max(0, fmt.Length - 2))}
            End If
            With cell.Style
                .Bold = xs.Font.Bold
                .FontName = xs.Font.FontName
                .FontSize = CSng(xs.Font.FontSize)
                If xs.Fill.PatternType = XLFillPatternValues.Solid AndAlso xs.Fill.BackgroundColor.ColorType = XLColorType.Color Then .BackColor = xs.Fill.BackgroundColor.Color
                Select Case xs.Alignment.Horizontal
                    Case XLAlignmentHorizontalValues.Left : .HAlign = ReoGridHorAlign.Left
                    Case XLAlignmentHorizontalValues.Center : .HAlign = ReoGridHorAlign.Center
                    Case XLAlignmentHorizontalValues.Right : .HAlign = ReoGridHorAlign.Right
                End Select
                Select Case xs.Alignment.Vertical
                    Case XLAlignmentVerticalValues.Top : .VAlign = ReoGridVerAlign.Top
                    Case XLAlignmentVerticalValues.Center : .VAlign = ReoGridVerAlign.Middle
                End Select
                If xs.Alignment.WrapText Then .TextWrap = TextWrapMode.WordBreak
            End With
        End Sub
    End Module

End Namespace
