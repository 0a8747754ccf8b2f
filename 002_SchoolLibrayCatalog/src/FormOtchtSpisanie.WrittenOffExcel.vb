' Builds a report of written-off textbooks in a ReoGrid worksheet. Both report paths fill the
' shared 10-column array SpisDataRows row by row. SpisRowsIndexExcel points at the next free row,
' and the value 1 marks year title rows in SpisRowsIndexPool10 and total rows in
' SpisRowsIndexPool05. The automatic button queries the database one calendar year at a time, then
' clicks the grid button with Avtoformat set so that it only copies the ready array; without that
' flag the grid button builds a one-year report from DGV_Spisany itself. Either way the array is
' written to the sheet and ExcelFormatSpisanye merges and styles rows from the flag arrays, so the
' arrays and index must be complete before it runs.
Imports System.Data.OleDb
Imports unvell.ReoGrid.DataFormat
Imports unvell.ReoGrid

Partial Public Class FormOtchtSpisanie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Multi-year report with one block per year, from the start-year spinner through the current
    ''' year; each block opens with a title row and closes with a total row or a placeholder row.
    ''' </summary>
    Private Sub BttSpisanyAutoCreate_Click(sender As System.Object, e As System.EventArgs) Handles BttSpisanyAutoCreate.Click
        ' Tells BttSpisanyGoToExcel_Click, fired at the end of this handler, to copy the prepared
        ' array rather than rebuild it from the grid view.
        Avtoformat = True
        SpisRowsIndexExcel = 0
        ' Capacity is the view's row count plus 9, plus two rows per year (one for the title, one
        ' for the total or placeholder); with a start year four years back, five years are looped
        ' and ten rows are added. ReDim also clears every flag to 0.
        ReDim SpisRowsIndexPool10(DGV_Spisany.RowCount + 9 + (Year(Today) - NmUDSpisStartYear.Value + 1) * 2)
        ReDim SpisRowsIndexPool05(DGV_Spisany.RowCount + 9 + (Year(Today) - NmUDSpisStartYear.Value + 1) * 2)
        ReDim SpisDataRows(DGV_Spisany.RowCount + 9 + (Year(Today) - NmUDSpisStartYear.Value + 1) * 2, 9)
        ProcExcelHdrCreate()
        ' Leaves one row after the header so the first year title is separated from it.
        SpisRowsIndexExcel += 1
        Dim StartYearIter As Integer = NmUDSpisStartYear.Value
        Dim CurrentYear As Integer = Year(Today)
        Dim CurrentStartYearIter, ITEMISSH, ITEMEXEMPL As Integer, ITEMSUMMA As Decimal
        For CurrentStartYearIter = StartYearIter To CurrentYear
            DT_Spisano.Clear()
            ' The year window excludes the last day of the previous year and includes the last day
            ' of the current one. Rows come ordered by date, class, then title, and the ten
            ' selected columns map one to one onto array columns 0 to 9.
            Req_Spisano = New OleDbCommand("SELECT [FPU].[title],[FPU].[klass],[FPU].[autor],[Schoolbook].[kuplen],[Schoolbook].[registration],[Spisanie].[kolvo],[Schoolbook].[kolvo],[Spisanie].[summ],[Spisanie].[trashdate],[Spisanie].[reason] FROM (([Spisanie] INNER JOIN [Schoolbook] ON [Schoolbook].[id]=[Spisanie].[schoolboockid]) INNER JOIN [FPU] ON [FPU].[id]=[Spisanie].[fpuid]) WHERE ([trashdate]>#31/12/" & CurrentStartYearIter - 1 & "# AND [trashdate]<=#31/12/" & CurrentStartYearIter & "#) ORDER BY [Spisanie].[trashdate],[FPU].[klass],[FPU].[title]", LclConStr)
            DA_Spisano = New OleDbDataAdapter(Req_Spisano)
            DT_Spisano = New DataTable
            DA_Spisano.Fill(DT_Spisano)
            ' Flagging the title row in Pool10 makes the formatter merge it across all ten columns
            ' and shade it.
            SpisDataRows(SpisRowsIndexExcel, 0) = "Учебники, списанные в " & CurrentStartYearIter & " году"
            SpisRowsIndexPool10(SpisRowsIndexExcel) = 1
            SpisRowsIndexExcel += 1
            ' A year without write-offs shows a message box and writes a row of dashes in every
            ' column instead of a total row, so that row gets no Pool05 flag.
            If DT_Spisano.Rows.Count = 0 Then
                MsgBox("В " & CurrentStartYearIter & "-м году с баланса библиотеки учебники не списывались.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                For ITEMISSH = 0 To 9
                    SpisDataRows(SpisRowsIndexExcel, ITEMISSH) = "---"
                Next ITEMISSH : SpisRowsIndexExcel += 1
            End If
            If DT_Spisano.Rows.Count > 0 Then
                Dim ROWITER, ROWITERINDEX As Integer

                ' ROWITERINDEX walks the query table while ROWITER walks array rows from the
                ' current free row; the copy count and sum restart at zero for each year.
                ROWITERINDEX = 0
                ITEMEXEMPL = 0
                ITEMSUMMA = 0
                For ROWITER = SpisRowsIndexExcel To SpisRowsIndexExcel + DT_Spisano.Rows.Count - 1
                    SpisDataRows(ROWITER, 0) = DT_Spisano(ROWITERINDEX).Item(0)
                    SpisDataRows(ROWITER, 1) = DT_Spisano(ROWITERINDEX).Item(1)
                    SpisDataRows(ROWITER, 2) = DT_Spisano(ROWITERINDEX).Item(2)
                    SpisDataRows(ROWITER, 3) = DT_Spisano(ROWITERINDEX).Item(3)
                    SpisDataRows(ROWITER, 4) = DT_Spisano(ROWITERINDEX).Item(4)
                    SpisDataRows(ROWITER, 5) = DT_Spisano(ROWITERINDEX).Item(5)
                    ' Copies written off (column 5) and the sum (column 7) are accumulated for the
                    ' total row; column 6 comes from Schoolbook.kolvo and is not summed.
                    ITEMEXEMPL += DT_Spisano(ROWITERINDEX).Item(5)
                    SpisDataRows(ROWITER, 6) = DT_Spisano(ROWITERINDEX).Item(6)
                    SpisDataRows(ROWITER, 7) = DT_Spisano(ROWITERINDEX).Item(7)
                    ITEMSUMMA += DT_Spisano(ROWITERINDEX).Item(7)
                    SpisDataRows(ROWITER, 8) = DT_Spisano(ROWITERINDEX).Item(8)
                    SpisDataRows(ROWITER, 9) = DT_Spisano(ROWITERINDEX).Item(9)
                    ' Advancing the shared index inside the loop leaves it on the row right after
                    ' the last copied record, which is where the total row goes.
                    SpisRowsIndexExcel += 1 : ROWITERINDEX += 1
                Next ROWITER
                ' Total row layout: label in column 0, count in 5, text in 6, sum in 7, currency
                ' text in 8. The Pool05 flag makes the formatter merge columns 0 to 4 and bold it.
                SpisDataRows(SpisRowsIndexExcel, 0) = "Итого в " & CurrentStartYearIter & " году списано:"
                SpisDataRows(SpisRowsIndexExcel, 5) = ITEMEXEMPL
                SpisDataRows(SpisRowsIndexExcel, 6) = "экз. " & " на"
                SpisDataRows(SpisRowsIndexExcel, 7) = ITEMSUMMA
                SpisDataRows(SpisRowsIndexExcel, 8) = "руб."
                SpisRowsIndexPool05(SpisRowsIndexExcel) = 1
                SpisRowsIndexExcel += 1
            End If
        Next CurrentStartYearIter
        ' Swaps the buttons so only the grid button is usable.
        BttSpisanyAutoCreate.Enabled = False : BttSpisanyAutoCreate.Visible = False
        BttSpisanyGoToExcel.Enabled = True : BttSpisanyGoToExcel.Visible = True
        ' Lets the button changes paint before the click runs the grid fill.
        Application.DoEvents()
        ' PerformClick runs BttSpisanyGoToExcel_Click right away while Avtoformat is still True;
        ' the flag is cleared only after that handler returns.
        BttSpisanyGoToExcel.PerformClick()
        Avtoformat = False
    End Sub

    ''' <summary>
    ''' Writes the report array into the worksheet, either as prepared by the automatic button or as
    ''' built here from DGV_Spisany for YearSelect, then formats it and shows the third tab.
    ''' </summary>
    Private Sub BttSpisanyGoToExcel_Click(sender As System.Object, e As System.EventArgs) Handles BttSpisanyGoToExcel.Click
        ' Reset clears the previous report's cells, merges and styles before anything is written.
        RGrid.Reset()
        RGrid.CurrentWorksheet.Name = "Лист1"
        Dim IndexITER As Integer

        If Avtoformat = True Then
            ' All cells get text format so values appear as written.
            RGrid.CurrentWorksheet.SetRangeDataFormat(RangePosition.EntireRange, CellDataFormatFlag.Text, Nothing)
            ' The inclusive bound also copies the row at SpisRowsIndexExcel, one past the last
            ' filled row.
            For IndexITER = 0 To SpisRowsIndexExcel
                ' Each row from index 200 up first gets one appended row, and text format is
                ' reapplied to the whole range so the new row is covered.
                If IndexITER > 199 Then
                    RGrid.CurrentWorksheet.AppendRows(1)
                    RGrid.CurrentWorksheet.SetRangeDataFormat(RangePosition.EntireRange, CellDataFormatFlag.Text, Nothing)
                End If
                RGrid.CurrentWorksheet.Item(IndexITER, 0) = SpisDataRows(IndexITER, 0)
                RGrid.CurrentWorksheet.Item(IndexITER, 1) = SpisDataRows(IndexITER, 1)
                RGrid.CurrentWorksheet.Item(IndexITER, 2) = SpisDataRows(IndexITER, 2)
                RGrid.CurrentWorksheet.Item(IndexITER, 3) = SpisDataRows(IndexITER, 3)
                RGrid.CurrentWorksheet.Item(IndexITER, 4) = SpisDataRows(IndexITER, 4)
                RGrid.CurrentWorksheet.Item(IndexITER, 5) = SpisDataRows(IndexITER, 5)
                RGrid.CurrentWorksheet.Item(IndexITER, 6) = SpisDataRows(IndexITER, 6)
                RGrid.CurrentWorksheet.Item(IndexITER, 7) = SpisDataRows(IndexITER, 7)
                RGrid.CurrentWorksheet.Item(IndexITER, 8) = SpisDataRows(IndexITER, 8)
                RGrid.CurrentWorksheet.Item(IndexITER, 9) = SpisDataRows(IndexITER, 9)
            Next IndexITER
            ' After an automatic report the grid button hides and the auto button stays visible
            ' but disabled; vOpenFileExcel is set and the save and close menu items on FormGeneral
            ' are enabled.
            BttSpisanyGoToExcel.Enabled = False : BttSpisanyGoToExcel.Visible = False
            BttSpisanyAutoCreate.Visible = True : BttSpisanyAutoCreate.Enabled = False
            vOpenFileExcel = True
            FormGeneral.mnuCloseFileExcel.Enabled = True
            FormGeneral.mnuSaveFileExcel.Enabled = True
        Else
            ' Manual path for one year from DGV_Spisany: capacity is only the view's row count
            ' plus 11, and ReDim clears the flags.
            SpisRowsIndexExcel = 0
            ReDim SpisRowsIndexPool10(DGV_Spisany.RowCount + 11), SpisRowsIndexPool05(DGV_Spisany.RowCount + 11)
            ReDim SpisDataRows(DGV_Spisany.RowCount + 11, 9)
            ProcExcelHdrCreate()

            SpisRowsIndexExcel += 1
            ' YearSelect is used only in the title and total texts; the rows themselves are taken
            ' from the view as shown.
            SpisDataRows(SpisRowsIndexExcel, 0) = "Учебники, списанные в " & YearSelect & "-м году"
            SpisRowsIndexPool10(SpisRowsIndexExcel) = 1
            SpisRowsIndexExcel += 1
            Dim SPISROWITERPOOL As Integer
            Dim ITEMEXEMPL As Integer = 0
            Dim ITEMSUMMA As Decimal = 0
            For SPISROWITERPOOL = SpisRowsIndexExcel To SpisRowsIndexExcel + DGV_Spisany.RowCount - 1
                ' IndexITER is still 0 at this point in this branch, so it serves as the source
                ' row in the view while SPISROWITERPOOL is the target array row.
                SpisDataRows(SPISROWITERPOOL, 0) = DGV_Spisany.Item(0, IndexITER).Value
                SpisDataRows(SPISROWITERPOOL, 1) = DGV_Spisany.Item(1, IndexITER).Value
                SpisDataRows(SPISROWITERPOOL, 2) = DGV_Spisany.Item(2, IndexITER).Value
                SpisDataRows(SPISROWITERPOOL, 3) = DGV_Spisany.Item(3, IndexITER).Value
                SpisDataRows(SPISROWITERPOOL, 4) = DGV_Spisany.Item(4, IndexITER).Value
                SpisDataRows(SPISROWITERPOOL, 5) = DGV_Spisany.Item(5, IndexITER).Value : ITEMEXEMPL += DGV_Spisany.Item(5, IndexITER).Value
                SpisDataRows(SPISROWITERPOOL, 6) = DGV_Spisany.Item(6, IndexITER).Value
                SpisDataRows(SPISROWITERPOOL, 7) = DGV_Spisany.Item(7, IndexITER).Value : ITEMSUMMA += DGV_Spisany.Item(7, IndexITER).Value
                SpisDataRows(SPISROWITERPOOL, 8) = DGV_Spisany.Item(8, IndexITER).Value
                SpisDataRows(SPISROWITERPOOL, 9) = DGV_Spisany.Item(9, IndexITER).Value
                SpisRowsIndexExcel += 1 : IndexITER += 1
            Next SPISROWITERPOOL
            ' Same total layout and Pool05 flag as the automatic path, so ExcelFormatSpisanye
            ' treats both reports alike.
            SpisDataRows(SpisRowsIndexExcel, 0) = "Итого в " & YearSelect & " году" & " списано:"
            SpisDataRows(SpisRowsIndexExcel, 5) = ITEMEXEMPL
            SpisDataRows(SpisRowsIndexExcel, 6) = "экз. " & " на"
            SpisDataRows(SpisRowsIndexExcel, 7) = ITEMSUMMA
            SpisDataRows(SpisRowsIndexExcel, 8) = "руб."
            SpisRowsIndexPool05(SpisRowsIndexExcel) = 1
            SpisRowsIndexExcel += 1
            ' Same copy as the automatic branch, including the inclusive bound and the rows
            ' appended past index 199. This branch leaves the buttons and FormGeneral menus
            ' unchanged.
            RGrid.CurrentWorksheet.SetRangeDataFormat(RangePosition.EntireRange, CellDataFormatFlag.Text, Nothing)
            For IndexITER = 0 To SpisRowsIndexExcel
                If IndexITER > 199 Then
                    RGrid.CurrentWorksheet.AppendRows(1)
                    RGrid.CurrentWorksheet.SetRangeDataFormat(RangePosition.EntireRange, CellDataFormatFlag.Text, Nothing)
                End If
                RGrid.CurrentWorksheet.Item(IndexITER, 0) = SpisDataRows(IndexITER, 0)
                RGrid.CurrentWorksheet.Item(IndexITER, 1) = SpisDataRows(IndexITER, 1)
                RGrid.CurrentWorksheet.Item(IndexITER, 2) = SpisDataRows(IndexITER, 2)
                RGrid.CurrentWorksheet.Item(IndexITER, 3) = SpisDataRows(IndexITER, 3)
                RGrid.CurrentWorksheet.Item(IndexITER, 4) = SpisDataRows(IndexITER, 4)
                RGrid.CurrentWorksheet.Item(IndexITER, 5) = SpisDataRows(IndexITER, 5)
                RGrid.CurrentWorksheet.Item(IndexITER, 6) = SpisDataRows(IndexITER, 6)
                RGrid.CurrentWorksheet.Item(IndexITER, 7) = SpisDataRows(IndexITER, 7)
                RGrid.CurrentWorksheet.Item(IndexITER, 8) = SpisDataRows(IndexITER, 8)
                RGrid.CurrentWorksheet.Item(IndexITER, 9) = SpisDataRows(IndexITER, 9)
            Next IndexITER
        End If


        ' Formatting reads SpisRowsIndexExcel and both flag arrays, which both paths have just
        ' filled; tab index 2 then shows the sheet.
        ExcelFormatSpisanye()
        TabControl1.SelectedIndex = 2
    End Sub

    ''' <summary>
    ''' Applies merges, alignment, widths and fonts, driven by the flag arrays and fixed header
    ''' rows.
    ''' </summary>
    Private Sub ExcelFormatSpisanye()
        Dim IndexITER, ColumnHTDR, RowsCount As Integer

        ' Over the filled rows, title rows merge across columns 0 to 9. Rows with neither flag,
        ' header rows included, get columns 1, 3, 5, 6 and 8 centered and the sum column 7
        ' right-aligned.
        For IndexITER = 0 To SpisRowsIndexExcel - 1
            If SpisRowsIndexPool10(IndexITER) = 1 Then
                RGrid.CurrentWorksheet.MergeRange(New RangePosition(IndexITER, 0, 1, 10))
            ElseIf SpisRowsIndexPool10(IndexITER) <> 1 And SpisRowsIndexPool05(IndexITER) <> 1 Then
                RGrid.CurrentWorksheet.Cells(IndexITER, 1).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(IndexITER, 3).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(IndexITER, 5).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(IndexITER, 6).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(IndexITER, 7).Style.HAlign = ReoGridHorAlign.Right
                RGrid.CurrentWorksheet.Cells(IndexITER, 8).Style.HAlign = ReoGridHorAlign.Center
            End If
        Next IndexITER
        ' Total rows merge only columns 0 to 4, so the label spans the text columns while the
        ' count and sum in columns 5 and 7 stay separate.
        For IndexITER = 0 To SpisRowsIndexExcel - 1
            If SpisRowsIndexPool05(IndexITER) = 1 Then
                RGrid.CurrentWorksheet.MergeRange(New RangePosition(IndexITER, 0, 1, 5))
            End If
        Next IndexITER
        ' Fixed widths for the ten report columns, widest for columns 0, 2, 4 and 9.
        RGrid.CurrentWorksheet.ColumnHeaders(0).Width = 250
        RGrid.CurrentWorksheet.ColumnHeaders(1).Width = 70
        RGrid.CurrentWorksheet.ColumnHeaders(2).Width = 250
        RGrid.CurrentWorksheet.ColumnHeaders(3).Width = 90
        RGrid.CurrentWorksheet.ColumnHeaders(4).Width = 200
        RGrid.CurrentWorksheet.ColumnHeaders(5).Width = 70
        RGrid.CurrentWorksheet.ColumnHeaders(6).Width = 70
        RGrid.CurrentWorksheet.ColumnHeaders(7).Width = 100
        RGrid.CurrentWorksheet.ColumnHeaders(8).Width = 90
        RGrid.CurrentWorksheet.ColumnHeaders(9).Width = 200

        ' These styles target fixed rows 0, 2 and 6 whatever they hold, so any change to the
        ' header layout must move these indices too.
        RGrid.CurrentWorksheet.Cells(0, 0).Style.FontName = "Arial"
        RGrid.CurrentWorksheet.Cells(0, 0).Style.Bold = True
        RGrid.CurrentWorksheet.Cells(0, 0).Style.FontSize = 14
        RGrid.CurrentWorksheet.Cells(2, 0).Style.Bold = True
        RGrid.CurrentWorksheet.Cells(2, 0).Style.BackColor = Color.LightGray

        For ColumnHTDR = 0 To 9
            RGrid.CurrentWorksheet.Cells(6, ColumnHTDR).Style.Bold = True
            RGrid.CurrentWorksheet.Cells(6, ColumnHTDR).Style.HAlign = ReoGridHorAlign.Center
        Next ColumnHTDR

        ' Starts at row 3 to skip the top header rows; year title rows get Calibri bold on grey.
        For RowsCount = 3 To SpisRowsIndexPool10.Count - 1
            If SpisRowsIndexPool10(RowsCount) = 1 Then
                RGrid.CurrentWorksheet.Cells(RowsCount, 0).Style.FontName = "Calibri"
                RGrid.CurrentWorksheet.Cells(RowsCount, 0).Style.Bold = True
                RGrid.CurrentWorksheet.Cells(RowsCount, 0).Style.BackColor = Color.LightGray
                ' Called again for each title row with the same value.
                RGrid.CurrentWorksheet.SetSettings(WorksheetSettings.Edit_AllowAdjustRowHeight, True)
            End If
        Next RowsCount

        ' Scans the whole flag array, not just the filled rows. Total rows get a right-aligned
        ' bold label, a centered count and text, a right-aligned sum and bold currency text.
        For IndexITER = 0 To SpisRowsIndexPool05.Count - 1
            If SpisRowsIndexPool05(IndexITER) = 1 Then
                RGrid.CurrentWorksheet.Cells(IndexITER, 0).Style.HAlign = ReoGridHorAlign.Right
                RGrid.CurrentWorksheet.Cells(IndexITER, 5).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(IndexITER, 6).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(IndexITER, 7).Style.HAlign = ReoGridHorAlign.Right

                RGrid.CurrentWorksheet.Cells(IndexITER, 0).Style.Bold = True
                RGrid.CurrentWorksheet.Cells(IndexITER, 5).Style.Bold = True
                RGrid.CurrentWorksheet.Cells(IndexITER, 6).Style.Bold = True
                RGrid.CurrentWorksheet.Cells(IndexITER, 7).Style.Bold = True
                RGrid.CurrentWorksheet.Cells(IndexITER, 8).Style.Bold = True
            End If
        Next IndexITER
    End Sub

End Class
