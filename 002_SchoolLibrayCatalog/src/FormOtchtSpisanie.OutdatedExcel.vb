' Builds an outdated-textbooks report in the ReoGrid worksheet RGrid from the rows of DGV_Starye.
' The click handler first stages all cell values in the form-level array StarDataRows, using
' StarRowsIndexExcel as the shared write cursor, which is reset to zero before ProcExcelHdrCreate
' is called. While staging, it flags section-title rows in StarRowsIndexPool09 and total rows in
' StarRowsIndexPool06. Only after staging does it copy the array into the sheet and use the two
' flag arrays to choose merges, alignment and bold styling. It then sets column widths and
' switches to the tab that shows the sheet.
Imports unvell.ReoGrid

Partial Public Class FormOtchtSpisanie
    Inherits System.Windows.Forms.Form

    '---старые---

#Region "ЭКСПОРТ ВЫГРУЗКИ В EXCEL"
    Private Sub BttStaryeGoToExcel_Click(sender As Object, e As EventArgs) Handles BttStaryeGoToExcel.Click

        RGrid.CurrentWorksheet.Name = "Лист1"
        StarRowsIndexExcel = 0
        ' ReDim runs on each export, so flags and values from a previous export are cleared. VB
        ' bounds are inclusive, so each array holds RowCount+12 slots: room for the data rows plus
        ' header, title and total rows. The second dimension gives columns 0..9.
        ReDim StarRowsIndexPool09(DGV_Starye.RowCount + 11)
        ReDim StarRowsIndexPool06(DGV_Starye.RowCount + 11)
        ReDim StarDataRows(DGV_Starye.RowCount + 11, 9)
        ProcExcelHdrCreate()

        StarRowsIndexExcel += 1

        ' The title row's text depends on which date radio button is checked, and flag 1 marks it
        ' for merging below.
        StarDataRows(StarRowsIndexExcel, 0) = If(RBttDataIzdaniya.Checked, "Устаревшие учебники (с момента издания)", "Устаревшие учебники (с момента приобретения)")
        StarRowsIndexPool09(StarRowsIndexExcel) = 1
        StarRowsIndexExcel += 1

        Dim IndexStarStart As Integer = 0
        Dim SumRestStarGrid As Decimal = 0
        Dim SumExemplStarGrid As Integer = 0

        ' For example, if the cursor is 7 here and the grid has 3 rows, data goes to rows 7..9,
        ' the total lands on row 10, and the cursor ends at 11.
        For i = StarRowsIndexExcel To StarRowsIndexExcel + DGV_Starye.RowCount - 1
            StarDataRows(i, 0) = DGV_Starye.Rows(IndexStarStart).Cells(0).Value
            StarDataRows(i, 1) = DGV_Starye.Rows(IndexStarStart).Cells(1).Value
            StarDataRows(i, 2) = DGV_Starye.Rows(IndexStarStart).Cells(2).Value
            StarDataRows(i, 3) = DGV_Starye.Rows(IndexStarStart).Cells(3).Value
            StarDataRows(i, 4) = DGV_Starye.Rows(IndexStarStart).Cells(4).Value
            StarDataRows(i, 5) = DGV_Starye.Rows(IndexStarStart).Cells(5).Value
            StarDataRows(i, 6) = DGV_Starye.Rows(IndexStarStart).Cells(6).Value
            ' Column 6 is summed as a whole-number copy count and column 7 as a Decimal amount.
            ' The total row labels that amount with the currency text.
            SumExemplStarGrid += DGV_Starye.Rows(IndexStarStart).Cells(6).Value
            StarDataRows(i, 7) = DGV_Starye.Rows(IndexStarStart).Cells(7).Value
            SumRestStarGrid += DGV_Starye.Rows(IndexStarStart).Cells(7).Value
            StarDataRows(i, 8) = DGV_Starye.Rows(IndexStarStart).Cells(8).Value
            StarRowsIndexExcel += 1
            IndexStarStart += 1
        Next

        StarDataRows(StarRowsIndexExcel, 0) = "Итого устаревших учебников:"
        StarDataRows(StarRowsIndexExcel, 6) = SumExemplStarGrid
        StarDataRows(StarRowsIndexExcel, 7) = SumRestStarGrid
        StarDataRows(StarRowsIndexExcel, 8) = "руб."
        StarRowsIndexPool06(StarRowsIndexExcel) = 1
        StarRowsIndexExcel += 1

        ' Formatting every cell as text stores the staged values as given, without the sheet
        ' reinterpreting them.
        RGrid.CurrentWorksheet.SetRangeDataFormat(unvell.ReoGrid.RangePosition.EntireRange, unvell.ReoGrid.DataFormat.CellDataFormatFlag.Text)

        For indexStr1 = 0 To StarRowsIndexExcel
            ' The code treats rows 0..199 as already present on the sheet. Each later row is
            ' appended one at a time, and the text format is reapplied so that the new row gets it
            ' too.
            If indexStr1 > 199 Then
                RGrid.CurrentWorksheet.AppendRows(1)
                RGrid.CurrentWorksheet.SetRangeDataFormat(unvell.ReoGrid.RangePosition.EntireRange, unvell.ReoGrid.DataFormat.CellDataFormatFlag.Text)
            End If
            RGrid.CurrentWorksheet(indexStr1, 0) = StarDataRows(indexStr1, 0)
            RGrid.CurrentWorksheet(indexStr1, 1) = StarDataRows(indexStr1, 1)
            RGrid.CurrentWorksheet(indexStr1, 2) = StarDataRows(indexStr1, 2)
            RGrid.CurrentWorksheet(indexStr1, 3) = StarDataRows(indexStr1, 3)
            RGrid.CurrentWorksheet(indexStr1, 4) = StarDataRows(indexStr1, 4)
            RGrid.CurrentWorksheet(indexStr1, 5) = StarDataRows(indexStr1, 5)
            RGrid.CurrentWorksheet(indexStr1, 6) = StarDataRows(indexStr1, 6)
            RGrid.CurrentWorksheet(indexStr1, 7) = StarDataRows(indexStr1, 7)
            RGrid.CurrentWorksheet(indexStr1, 8) = StarDataRows(indexStr1, 8)
        Next

        'объединение ячеек
        For iu = 0 To StarRowsIndexExcel - 1
            ' RangePosition takes row, column, row count and column count, so a title row merges
            ' into one cell over columns 0..7. Rows carrying neither flag get data-row alignment;
            ' total rows are handled in the next loop.
            If StarRowsIndexPool09(iu) = 1 Then
                RGrid.CurrentWorksheet.MergeRange(New unvell.ReoGrid.RangePosition(iu, 0, 1, 8))
            ElseIf StarRowsIndexPool09(iu) <> 1 And StarRowsIndexPool06(iu) <> 1 Then
                RGrid.CurrentWorksheet.Cells(iu, 1).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(iu, 4).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(iu, 5).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(iu, 6).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(iu, 7).Style.HAlign = ReoGridHorAlign.Right
                RGrid.CurrentWorksheet.Cells(iu, 8).Style.HAlign = ReoGridHorAlign.Center
            End If
        Next

        For iu = 0 To StarRowsIndexExcel - 1
            If StarRowsIndexPool06(iu) = 1 Then
                ' A total row merges columns 0..5 so the right-aligned label spans them, leaving
                ' columns 6, 7 and 8 for the count, the amount and the unit.
                RGrid.CurrentWorksheet.MergeRange(New unvell.ReoGrid.RangePosition(iu, 0, 1, 6))
                RGrid.CurrentWorksheet.Cells(iu, 0).Style.HAlign = ReoGridHorAlign.Right
                RGrid.CurrentWorksheet.Cells(iu, 5).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(iu, 6).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(iu, 7).Style.HAlign = ReoGridHorAlign.Right
                RGrid.CurrentWorksheet.Cells(iu, 0).Style.Bold = True
                RGrid.CurrentWorksheet.Cells(iu, 5).Style.Bold = True
                RGrid.CurrentWorksheet.Cells(iu, 6).Style.Bold = True
                RGrid.CurrentWorksheet.Cells(iu, 7).Style.Bold = True
                RGrid.CurrentWorksheet.Cells(iu, 8).Style.Bold = True
            End If
        Next

        'ширина столбцов
        RGrid.CurrentWorksheet.ColumnHeaders(0).Width = 250
        RGrid.CurrentWorksheet.ColumnHeaders(1).Width = 70
        RGrid.CurrentWorksheet.ColumnHeaders(2).Width = 250
        RGrid.CurrentWorksheet.ColumnHeaders(3).Width = 150
        RGrid.CurrentWorksheet.ColumnHeaders(4).Width = 70
        RGrid.CurrentWorksheet.ColumnHeaders(5).Width = 90
        RGrid.CurrentWorksheet.ColumnHeaders(6).Width = 70
        RGrid.CurrentWorksheet.ColumnHeaders(7).Width = 100
        RGrid.CurrentWorksheet.ColumnHeaders(8).Width = 70

        ' Row 0 gets title styling, and row 2 is bolded on a grey background.
        RGrid.CurrentWorksheet.Cells(0, 0).Style.FontName = "Arial"
        RGrid.CurrentWorksheet.Cells(0, 0).Style.Bold = True
        RGrid.CurrentWorksheet.Cells(0, 0).Style.FontSize = 14
        RGrid.CurrentWorksheet.Cells(2, 0).Style.Bold = True
        RGrid.CurrentWorksheet.Cells(2, 0).Style.BackColor = Drawing.Color.LightGray


        ' Row 6 is a fixed position, independent of the cursor, and is bolded and centred across
        ' all nine columns.
        For ex8 = 0 To 8
            RGrid.CurrentWorksheet.Cells(6, ex8).Style.Bold = True
            RGrid.CurrentWorksheet.Cells(6, ex8).Style.HAlign = ReoGridHorAlign.Center
        Next

        ' The loop starts at 3 so the top rows keep their styling from above. Unused slots hold 0
        ' and are skipped.
        For iu = 3 To StarRowsIndexPool09.Count - 1
            If StarRowsIndexPool09(iu) = 1 Then
                RGrid.CurrentWorksheet.Cells(iu, 0).Style.FontName = "Calibri"
                RGrid.CurrentWorksheet.Cells(iu, 0).Style.Bold = True
                RGrid.CurrentWorksheet.Cells(iu, 0).Style.BackColor = Drawing.Color.LightGray
                RGrid.CurrentWorksheet.SetSettings(unvell.ReoGrid.WorksheetSettings.Edit_AllowAdjustRowHeight, True)
            End If
        Next

        ' Switching to tab index 2 displays the finished sheet.
        TabControl1.SelectedIndex = 2
    End Sub
#End Region


End Class
