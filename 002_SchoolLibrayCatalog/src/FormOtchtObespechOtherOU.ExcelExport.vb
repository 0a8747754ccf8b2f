' Copies a report already shown in a DataGridView into the ReoGrid sheet RGrid so it can be worked
' with as a spreadsheet. When the export button is clicked, the report buttons and panels are
' hidden and only PanExcel is shown. For the single-OU reports, the grid rows go into a form-level
' buffer array after the header rows built by ProcExcelHdrCreate. The buffer is then written cell
' by cell to the current worksheet, aligned, merged and sized, and TypeOtcheta is set. Branches
' are chosen by the form fields AllOrOneOU and TipOtcheta.
Imports unvell.ReoGrid

Partial Public Class FormOtchtObespechOtherOU
    Inherits System.Windows.Forms.Form

    'ОТЧЕТЫ
    Private Sub BttGoToExcl_Click(sender As System.Object, e As System.EventArgs) Handles BttGoToExcl.Click
        ' Every selection button and report panel is hidden and disabled, so the export button
        ' cannot be pressed again while PanExcel is open.
        BttOtchetOneOU.Visible = False
        BttOtchetOneOU.Enabled = False
        BttOtchetAllOu.Visible = False
        BttOtchetAllOu.Enabled = False
        BttDateIntervalSelect.Visible = False
        BttDateIntervalSelect.Enabled = False
        BttGoToExcl.Visible = False
        BttGoToExcl.Enabled = False
        PanBiblioCard.Visible = False
        PanBiblioCard.Enabled = False
        PanOtchetOneOu.Visible = False
        PanOtchetOneOu.Enabled = False
        PanOtchetAllOU.Visible = False
        PanOtchetAllOU.Enabled = False
        PanExcel.Visible = True
        PanExcel.Enabled = True
        ' The sheet is renamed before anything else, so every branch below writes into a sheet
        ' with this name.
        Me.RGrid.CurrentWorksheet.Name = "Лист1"
        ' AllOrOneOU and TipOtcheta are compared by exact string, and each If is checked on its
        ' own rather than as ElseIf. A pair that matches no branch still reaches the final
        ' text-format step.
        If AllOrOneOU = "OneOuOtchet" And TipOtcheta = "linebook" Then
            LineBookRowsIndexExcel = 0
            ' The buffer holds six columns and DGV_OneOuLine.RowCount + 12 rows. Data rows begin
            ' one past the index left by ProcExcelHdrCreate, call it h. The write loop later reads
            ' row h + 1 + RowCount, so h must be at most 10 to stay inside the array.
            ReDim LineBookDataRows(DGV_OneOuLine.RowCount + 11, 5)
            ' The index is reset to 0 first, and ProcExcelHdrCreate is called with it and the
            ' freshly ReDim'd buffer in place. The increment after the call moves past whatever
            ' header index it leaves.
            ProcExcelHdrCreate()
            LineBookRowsIndexExcel = LineBookRowsIndexExcel + 1
            Dim rowLnBk As Integer = 0
            ' Grid row rowLnBk maps to buffer row rowExcel. For example, with h = 8 and 20 grid
            ' rows, data fills buffer rows 9 to 28 and the index ends at 29. Cell values are
            ' copied as they are, so an empty cell stays Nothing.
            For rowExcel As Integer = LineBookRowsIndexExcel To LineBookRowsIndexExcel + DGV_OneOuLine.RowCount - 1
                LineBookDataRows(rowExcel, 0) = DGV_OneOuLine.Rows(rowLnBk).Cells(0).Value
                LineBookDataRows(rowExcel, 1) = DGV_OneOuLine.Rows(rowLnBk).Cells(1).Value
                LineBookDataRows(rowExcel, 2) = DGV_OneOuLine.Rows(rowLnBk).Cells(2).Value
                LineBookDataRows(rowExcel, 3) = DGV_OneOuLine.Rows(rowLnBk).Cells(3).Value
                LineBookDataRows(rowExcel, 4) = DGV_OneOuLine.Rows(rowLnBk).Cells(4).Value
                LineBookDataRows(rowExcel, 5) = DGV_OneOuLine.Rows(rowLnBk).Cells(5).Value
                LineBookRowsIndexExcel = LineBookRowsIndexExcel + 1
                rowLnBk = rowLnBk + 1
            Next
            ' The upper bound is inclusive, so one row past the last data row is written as well.
            ' In the h = 8 example that is buffer row 29, which the copy loop never filled.
            For row As Integer = 0 To LineBookRowsIndexExcel
                ' Each row past index 199 first appends one sheet row. The whole sheet is then set
                ' back to text format so the new row matches the rest.
                If row > 199 Then
                    Me.RGrid.CurrentWorksheet.AppendRows(1)
                    Me.RGrid.CurrentWorksheet.SetRangeDataFormat(RangePosition.EntireRange, DataFormat.CellDataFormatFlag.Text)
                End If
                Me.RGrid.CurrentWorksheet(row, 0) = LineBookDataRows(row, 0)
                Me.RGrid.CurrentWorksheet(row, 1) = LineBookDataRows(row, 1)
                Me.RGrid.CurrentWorksheet(row, 2) = LineBookDataRows(row, 2)
                Me.RGrid.CurrentWorksheet(row, 3) = LineBookDataRows(row, 3)
                Me.RGrid.CurrentWorksheet(row, 4) = LineBookDataRows(row, 4)
                Me.RGrid.CurrentWorksheet(row, 5) = LineBookDataRows(row, 5)
            Next
            ' Unlike the write loop, this stops at index - 1, so it covers only the header and
            ' data rows. Text columns go left and the last three go centre.
            For row As Integer = 0 To LineBookRowsIndexExcel - 1
                Me.RGrid.CurrentWorksheet.Cells(row, 0).Style.HAlign = ReoGridHorAlign.Left
                Me.RGrid.CurrentWorksheet.Cells(row, 1).Style.HAlign = ReoGridHorAlign.Left
                Me.RGrid.CurrentWorksheet.Cells(row, 2).Style.HAlign = ReoGridHorAlign.Left
                Me.RGrid.CurrentWorksheet.Cells(row, 3).Style.HAlign = ReoGridHorAlign.Center
                Me.RGrid.CurrentWorksheet.Cells(row, 4).Style.HAlign = ReoGridHorAlign.Center
                Me.RGrid.CurrentWorksheet.Cells(row, 5).Style.HAlign = ReoGridHorAlign.Center
            Next
            ' Each RangePosition is row, column, row count, column count. Rows 0 to 5 and row 7
            ' become one cell six columns wide. Row 6 is left unmerged and is styled per column
            ' below.
            Me.RGrid.CurrentWorksheet.MergeRange(New RangePosition(0, 0, 1, 6))
            Me.RGrid.CurrentWorksheet.MergeRange(New RangePosition(1, 0, 1, 6))
            Me.RGrid.CurrentWorksheet.MergeRange(New RangePosition(2, 0, 1, 6))
            Me.RGrid.CurrentWorksheet.MergeRange(New RangePosition(3, 0, 1, 6))
            Me.RGrid.CurrentWorksheet.MergeRange(New RangePosition(4, 0, 1, 6))
            Me.RGrid.CurrentWorksheet.MergeRange(New RangePosition(5, 0, 1, 6))
            Me.RGrid.CurrentWorksheet.MergeRange(New RangePosition(7, 0, 1, 6))

            ' The widths are in pixels and apply only to the six columns the line-book report
            ' uses.
            Me.RGrid.CurrentWorksheet.ColumnHeaders(0).Width = 100
            Me.RGrid.CurrentWorksheet.ColumnHeaders(1).Width = 200
            Me.RGrid.CurrentWorksheet.ColumnHeaders(2).Width = 300
            Me.RGrid.CurrentWorksheet.ColumnHeaders(3).Width = 90
            Me.RGrid.CurrentWorksheet.ColumnHeaders(4).Width = 90
            Me.RGrid.CurrentWorksheet.ColumnHeaders(5).Width = 90

            ' Only the first cell of a merged row gets the style, which is enough because the
            ' merge shows that cell across the full width.
            Me.RGrid.CurrentWorksheet.Cells(0, 0).Style.FontName = "Arial"
            Me.RGrid.CurrentWorksheet.Cells(0, 0).Style.Bold = True
            Me.RGrid.CurrentWorksheet.Cells(0, 0).Style.FontSize = 14
            Me.RGrid.CurrentWorksheet.Cells(2, 0).Style.Bold = True
            Me.RGrid.CurrentWorksheet.Cells(2, 0).Style.BackColor = Color.LightGray

            ' The variable named row walks columns 0 to 5 of sheet row 6, making each of those
            ' cells bold and centred.
            For row As Integer = 0 To 5
                Me.RGrid.CurrentWorksheet.Cells(6, row).Style.Bold = True
                Me.RGrid.CurrentWorksheet.Cells(6, row).Style.HAlign = ReoGridHorAlign.Center
            Next
            ' TypeOtcheta holds the report label for this export.
            TypeOtcheta = "Обеспеченность (линейный)"
        End If
        ' The subject report follows the same steps as the line-book branch, with fourteen columns
        ' instead of six.
        If AllOrOneOU = "OneOuOtchet" And TipOtcheta = "predmety" Then
            PredmtRowsIndexExcel = 0
            ' The buffer holds 14 columns and RowCount + 12 rows. The same limit of at most 10
            ' header rows applies, because the write loop again reads one row past the data.
            ReDim PredmtDataRows(DGV_OneOuPredmet.RowCount + 11, 13)
            ProcExcelHdrCreate()
            PredmtRowsIndexExcel = PredmtRowsIndexExcel + 1
            Dim rowPrdmt As Integer = 0
            For rowExcel As Integer = PredmtRowsIndexExcel To PredmtRowsIndexExcel + DGV_OneOuPredmet.RowCount - 1
                ' Unlike the line-book branch, each value is converted with ToString. Every cell
                ' in columns 0 to 13 must therefore hold a value, since ToString on Nothing throws
                ' a NullReferenceException.
                PredmtDataRows(rowExcel, 0) = DGV_OneOuPredmet.Rows(rowPrdmt).Cells(0).Value.ToString
                PredmtDataRows(rowExcel, 1) = DGV_OneOuPredmet.Rows(rowPrdmt).Cells(1).Value.ToString
                PredmtDataRows(rowExcel, 2) = DGV_OneOuPredmet.Rows(rowPrdmt).Cells(2).Value.ToString
                PredmtDataRows(rowExcel, 3) = DGV_OneOuPredmet.Rows(rowPrdmt).Cells(3).Value.ToString
                PredmtDataRows(rowExcel, 4) = DGV_OneOuPredmet.Rows(rowPrdmt).Cells(4).Value.ToString
                PredmtDataRows(rowExcel, 5) = DGV_OneOuPredmet.Rows(rowPrdmt).Cells(5).Value.ToString
                PredmtDataRows(rowExcel, 6) = DGV_OneOuPredmet.Rows(rowPrdmt).Cells(6).Value.ToString
                PredmtDataRows(rowExcel, 7) = DGV_OneOuPredmet.Rows(rowPrdmt).Cells(7).Value.ToString
                PredmtDataRows(rowExcel, 8) = DGV_OneOuPredmet.Rows(rowPrdmt).Cells(8).Value.ToString
                PredmtDataRows(rowExcel, 9) = DGV_OneOuPredmet.Rows(rowPrdmt).Cells(9).Value.ToString
                PredmtDataRows(rowExcel, 10) = DGV_OneOuPredmet.Rows(rowPrdmt).Cells(10).Value.ToString
                PredmtDataRows(rowExcel, 11) = DGV_OneOuPredmet.Rows(rowPrdmt).Cells(11).Value.ToString
                PredmtDataRows(rowExcel, 12) = DGV_OneOuPredmet.Rows(rowPrdmt).Cells(12).Value.ToString
                PredmtDataRows(rowExcel, 13) = DGV_OneOuPredmet.Rows(rowPrdmt).Cells(13).Value.ToString

                PredmtRowsIndexExcel = PredmtRowsIndexExcel + 1
                rowPrdmt = rowPrdmt + 1
            Next
            ' The write loop is inclusive of PredmtRowsIndexExcel and appends rows past index 199,
            ' just as in the line-book branch.
            For row As Integer = 0 To PredmtRowsIndexExcel
                If row > 199 Then
                    Me.RGrid.CurrentWorksheet.AppendRows(1)
                    Me.RGrid.CurrentWorksheet.SetRangeDataFormat(RangePosition.EntireRange, DataFormat.CellDataFormatFlag.Text)
                End If
                Me.RGrid.CurrentWorksheet(row, 0) = PredmtDataRows(row, 0)
                Me.RGrid.CurrentWorksheet(row, 1) = PredmtDataRows(row, 1)
                Me.RGrid.CurrentWorksheet(row, 2) = PredmtDataRows(row, 2)
                Me.RGrid.CurrentWorksheet(row, 3) = PredmtDataRows(row, 3)
                Me.RGrid.CurrentWorksheet(row, 4) = PredmtDataRows(row, 4)
                Me.RGrid.CurrentWorksheet(row, 5) = PredmtDataRows(row, 5)
                Me.RGrid.CurrentWorksheet(row, 6) = PredmtDataRows(row, 6)
                Me.RGrid.CurrentWorksheet(row, 7) = PredmtDataRows(row, 7)
                Me.RGrid.CurrentWorksheet(row, 8) = PredmtDataRows(row, 8)
                Me.RGrid.CurrentWorksheet(row, 9) = PredmtDataRows(row, 9)
                Me.RGrid.CurrentWorksheet(row, 10) = PredmtDataRows(row, 10)
                Me.RGrid.CurrentWorksheet(row, 11) = PredmtDataRows(row, 11)
                Me.RGrid.CurrentWorksheet(row, 12) = PredmtDataRows(row, 12)
                Me.RGrid.CurrentWorksheet(row, 13) = PredmtDataRows(row, 13)
            Next
            ' Column 0 is not given an alignment here and keeps its default. Columns 2 to 13 are
            ' centred.
            For row As Integer = 0 To PredmtRowsIndexExcel - 1
                Me.RGrid.CurrentWorksheet.Cells(row, 1).Style.HAlign = ReoGridHorAlign.Left
                Me.RGrid.CurrentWorksheet.Cells(row, 2).Style.HAlign = ReoGridHorAlign.Center
                Me.RGrid.CurrentWorksheet.Cells(row, 3).Style.HAlign = ReoGridHorAlign.Center
                Me.RGrid.CurrentWorksheet.Cells(row, 4).Style.HAlign = ReoGridHorAlign.Center
                Me.RGrid.CurrentWorksheet.Cells(row, 5).Style.HAlign = ReoGridHorAlign.Center
                Me.RGrid.CurrentWorksheet.Cells(row, 6).Style.HAlign = ReoGridHorAlign.Center
                Me.RGrid.CurrentWorksheet.Cells(row, 7).Style.HAlign = ReoGridHorAlign.Center
                Me.RGrid.CurrentWorksheet.Cells(row, 8).Style.HAlign = ReoGridHorAlign.Center
                Me.RGrid.CurrentWorksheet.Cells(row, 9).Style.HAlign = ReoGridHorAlign.Center
                Me.RGrid.CurrentWorksheet.Cells(row, 10).Style.HAlign = ReoGridHorAlign.Center
                Me.RGrid.CurrentWorksheet.Cells(row, 11).Style.HAlign = ReoGridHorAlign.Center
                Me.RGrid.CurrentWorksheet.Cells(row, 12).Style.HAlign = ReoGridHorAlign.Center
                Me.RGrid.CurrentWorksheet.Cells(row, 13).Style.HAlign = ReoGridHorAlign.Center
            Next
            ' The header rows 0 to 5 and row 7 are merged across all fourteen columns, leaving row
            ' 6 as separate cells.
            Me.RGrid.CurrentWorksheet.MergeRange(New RangePosition(0, 0, 1, 14))
            Me.RGrid.CurrentWorksheet.MergeRange(New RangePosition(1, 0, 1, 14))
            Me.RGrid.CurrentWorksheet.MergeRange(New RangePosition(2, 0, 1, 14))
            Me.RGrid.CurrentWorksheet.MergeRange(New RangePosition(3, 0, 1, 14))
            Me.RGrid.CurrentWorksheet.MergeRange(New RangePosition(4, 0, 1, 14))
            Me.RGrid.CurrentWorksheet.MergeRange(New RangePosition(5, 0, 1, 14))
            Me.RGrid.CurrentWorksheet.MergeRange(New RangePosition(7, 0, 1, 14))

            ' One wide name column is followed by thirteen narrow 50-pixel columns.
            Me.RGrid.CurrentWorksheet.ColumnHeaders(0).Width = 250
            Me.RGrid.CurrentWorksheet.ColumnHeaders(1).Width = 50
            Me.RGrid.CurrentWorksheet.ColumnHeaders(2).Width = 50
            Me.RGrid.CurrentWorksheet.ColumnHeaders(3).Width = 50
            Me.RGrid.CurrentWorksheet.ColumnHeaders(4).Width = 50
            Me.RGrid.CurrentWorksheet.ColumnHeaders(5).Width = 50
            Me.RGrid.CurrentWorksheet.ColumnHeaders(6).Width = 50
            Me.RGrid.CurrentWorksheet.ColumnHeaders(7).Width = 50
            Me.RGrid.CurrentWorksheet.ColumnHeaders(8).Width = 50
            Me.RGrid.CurrentWorksheet.ColumnHeaders(9).Width = 50
            Me.RGrid.CurrentWorksheet.ColumnHeaders(10).Width = 50
            Me.RGrid.CurrentWorksheet.ColumnHeaders(11).Width = 50
            Me.RGrid.CurrentWorksheet.ColumnHeaders(12).Width = 50
            Me.RGrid.CurrentWorksheet.ColumnHeaders(13).Width = 50

            Me.RGrid.CurrentWorksheet.Cells(0, 0).Style.FontName = "Arial"
            Me.RGrid.CurrentWorksheet.Cells(0, 0).Style.Bold = True
            Me.RGrid.CurrentWorksheet.Cells(0, 0).Style.FontSize = 14
            Me.RGrid.CurrentWorksheet.Cells(2, 0).Style.Bold = True
            Me.RGrid.CurrentWorksheet.Cells(2, 0).Style.BackColor = Color.LightGray

            For row As Integer = 0 To 13
                Me.RGrid.CurrentWorksheet.Cells(6, row).Style.Bold = True
                Me.RGrid.CurrentWorksheet.Cells(6, row).Style.HAlign = ReoGridHorAlign.Center
            Next
            ' This label differs from the line-book one, so code reading TypeOtcheta can tell the
            ' two exports apart.
            TypeOtcheta = "Обеспеченность (линейный вывод)"

        End If
        If AllOrOneOU = "AllOuOtchet" And TipOtcheta = "linebook" Then

        End If
        ' This branch only resets the index and resizes the buffer from DGV_OneOuPredmet. It
        ' writes nothing to the sheet.
        If AllOrOneOU = "AllOuOtchet" And TipOtcheta = "predmety" Then
            PredmtRowsIndexExcel = 0
            ReDim PredmtDataRows(DGV_OneOuPredmet.RowCount + 11, 13)
        End If
        ' This runs after whichever branches matched, so every cell, including any appended rows,
        ' ends up in text format.
        Me.RGrid.CurrentWorksheet.SetRangeDataFormat(RangePosition.EntireRange, DataFormat.CellDataFormatFlag.Text)

    End Sub
End Class
