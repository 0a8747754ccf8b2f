' Turns the report shown in one of the form's grids into a formatted ReoGrid worksheet when the
' user moves to the spreadsheet view. The click handler hides the report buttons and panels and
' shows the spreadsheet panel. It then branches on the AllOrOneOU and TipOtcheta fields. For a
' single-OU report by parallel or by subject, it copies the grid into a two-dimensional buffer
' placed after header rows built by ProcExcelHdrCreate, writes that buffer cell by cell into the
' current worksheet, and then applies alignment, merges, widths and fonts. The row counters and
' buffers are form fields shared with ProcExcelHdrCreate, so each counter is zeroed before that
' call. Every path ends by setting the whole sheet to text format.
Imports unvell.ReoGrid
Imports System.ComponentModel.Design

Partial Public Class FormOtchtPotrebnostOtherOU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides every report button and report panel, this button included, so the spreadsheet panel
    ''' is the only one left active. The panels are disabled as well as hidden, so they stop taking
    ''' input.
    ''' </summary>
    Private Sub BttGoToExcl_Click(sender As System.Object, e As System.EventArgs) Handles BttGoToExcl.Click
        'Переключение видимости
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
        ' The sheet is renamed before any branch runs, so it keeps this name even when no branch
        ' matches.
        RGrid.CurrentWorksheet.Name = "Лист1"


        '=================================================================================
        '================================1 Отчет по потребности 

        If AllOrOneOU = "OneOuOtchet" And TipOtcheta = "parallel" Then
            ' The counter is zeroed before ProcExcelHdrCreate so the header starts at row 0. The
            ' increment after that call moves the counter one past the index the header left it
            ' at, which is where the first data row goes.
            ParallRowsIndexExcel = 0
            ' Buffer rows are the grid row count plus 12 extra slots, which hold the header rows
            ' and the extra row that the write loop also copies. The five columns match the five
            ' grid cells read below. For example, 10 grid rows give buffer indices 0 to 21.
            ReDim ParallDataRows(0 To DGV_OneOuParallel.RowCount + 11, 0 To 4)

            ProcExcelHdrCreate()
            ParallRowsIndexExcel = ParallRowsIndexExcel + 1

            Dim RowParall As Int32 = 0
            ' RowParall reads grid rows from 0 while dgv_I walks the buffer from the first data
            ' row. If the header left the counter at 7, then 10 grid rows land in buffer rows 8 to
            ' 17 and the counter ends at 18.
            For dgv_I = ParallRowsIndexExcel To ParallRowsIndexExcel + DGV_OneOuParallel.RowCount - 1
                ParallDataRows(dgv_I, 0) = DGV_OneOuParallel.Rows(RowParall).Cells(0).Value
                ParallDataRows(dgv_I, 1) = DGV_OneOuParallel.Rows(RowParall).Cells(1).Value
                ParallDataRows(dgv_I, 2) = DGV_OneOuParallel.Rows(RowParall).Cells(2).Value
                ParallDataRows(dgv_I, 3) = DGV_OneOuParallel.Rows(RowParall).Cells(3).Value
                ParallDataRows(dgv_I, 4) = DGV_OneOuParallel.Rows(RowParall).Cells(4).Value
                ParallRowsIndexExcel = ParallRowsIndexExcel + 1
                RowParall += 1
            Next

            '------------------------------------
            For P_I = 0 To ParallRowsIndexExcel
                If P_I > 199 Then
                    RGrid.CurrentWorksheet.AppendRows(1)
                    RGrid.CurrentWorksheet.SetRangeDataFormat(RangePosition.EntireRange, DataFormat.CellDataFormatFlag.Text)
                End If
                '------------
                RGrid.CurrentWorksheet(P_I, 0) = ParallDataRows(P_I, 0)
                RGrid.CurrentWorksheet(P_I, 1) = ParallDataRows(P_I, 1)
                RGrid.CurrentWorksheet(P_I, 2) = ParallDataRows(P_I, 2)
                RGrid.CurrentWorksheet(P_I, 3) = ParallDataRows(P_I, 3)
                RGrid.CurrentWorksheet(P_I, 4) = ParallDataRows(P_I, 4)
            Next

            '-------------------------------------------
            '=================================================
            '------------------------------------
            For D_I = 0 To ParallRowsIndexExcel - 1
                RGrid.CurrentWorksheet.Cells(D_I, 0).Style.HAlign = ReoGridHorAlign.Left
                RGrid.CurrentWorksheet.Cells(D_I, 1).Style.HAlign = ReoGridHorAlign.Left
                RGrid.CurrentWorksheet.Cells(D_I, 2).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(D_I, 3).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(D_I, 4).Style.HAlign = ReoGridHorAlign.Center
            Next
            ' Each RangePosition is start row, start column, row count, column count. Rows 0 to 5
            ' and row 7 therefore each become one cell across all five columns. Row 6 stays
            ' unmerged because its five cells are styled individually below.
            RGrid.CurrentWorksheet.MergeRange(New RangePosition(0, 0, 1, 5))
            RGrid.CurrentWorksheet.MergeRange(New RangePosition(1, 0, 1, 5))
            RGrid.CurrentWorksheet.MergeRange(New RangePosition(2, 0, 1, 5))
            RGrid.CurrentWorksheet.MergeRange(New RangePosition(3, 0, 1, 5))
            RGrid.CurrentWorksheet.MergeRange(New RangePosition(4, 0, 1, 5))
            RGrid.CurrentWorksheet.MergeRange(New RangePosition(5, 0, 1, 5))
            RGrid.CurrentWorksheet.MergeRange(New RangePosition(7, 0, 1, 5))

            RGrid.CurrentWorksheet.ColumnHeaders(0).Width = 50
            RGrid.CurrentWorksheet.ColumnHeaders(1).Width = 250
            RGrid.CurrentWorksheet.ColumnHeaders(2).Width = 90
            RGrid.CurrentWorksheet.ColumnHeaders(3).Width = 90
            RGrid.CurrentWorksheet.ColumnHeaders(4).Width = 90


            ' The merged row-0 cell gets the largest, bold Arial text on the sheet, and row 2 is
            ' bolded on a grey fill.
            RGrid.CurrentWorksheet.Cells(0, 0).Style.FontName = "Arial"
            RGrid.CurrentWorksheet.Cells(0, 0).Style.Bold = True
            RGrid.CurrentWorksheet.Cells(0, 0).Style.FontSize = 14

            '------------
            RGrid.CurrentWorksheet.Cells(2, 0).Style.Bold = True
            RGrid.CurrentWorksheet.Cells(2, 0).Style.BackColor = Color.LightGray
            '------------
            For P_I = 0 To 4
                RGrid.CurrentWorksheet.Cells(6, P_I).Style.Bold = True
                RGrid.CurrentWorksheet.Cells(6, P_I).Style.HAlign = ReoGridHorAlign.Center
            Next
            '-------------------------------------------
            TypeOtcheta = "Потребность (прлл)"
            '-------------------------------------------
        End If
        '=================================================================================
        '=================================================================================
        '================================2 Отчет по потребности 


        If AllOrOneOU = "OneOuOtchet" And TipOtcheta = "predmety" Then
            ' Follows the same sequence as the parallel branch but over the per-subject grid with
            ' 14 columns. The buffer's second dimension is therefore 0 to 13, and each merge below
            ' spans 14 columns.
            PredmtRowsIndexExcel = 0
            ReDim PredmtDataRows(0 To DGV_OneOuPredmet.RowCount + 11, 0 To 13)

            ProcExcelHdrCreate()
            PredmtRowsIndexExcel = PredmtRowsIndexExcel + 1

            Dim RowPredmt As Int32 = 0
            For dgv_I = PredmtRowsIndexExcel To PredmtRowsIndexExcel + DGV_OneOuPredmet.RowCount - 1
                PredmtDataRows(dgv_I, 0) = DGV_OneOuPredmet.Rows(RowPredmt).Cells(0).Value
                PredmtDataRows(dgv_I, 1) = DGV_OneOuPredmet.Rows(RowPredmt).Cells(1).Value
                PredmtDataRows(dgv_I, 2) = DGV_OneOuPredmet.Rows(RowPredmt).Cells(2).Value
                PredmtDataRows(dgv_I, 3) = DGV_OneOuPredmet.Rows(RowPredmt).Cells(3).Value
                PredmtDataRows(dgv_I, 4) = DGV_OneOuPredmet.Rows(RowPredmt).Cells(4).Value
                PredmtDataRows(dgv_I, 5) = DGV_OneOuPredmet.Rows(RowPredmt).Cells(5).Value
                PredmtDataRows(dgv_I, 6) = DGV_OneOuPredmet.Rows(RowPredmt).Cells(6).Value
                PredmtDataRows(dgv_I, 7) = DGV_OneOuPredmet.Rows(RowPredmt).Cells(7).Value
                PredmtDataRows(dgv_I, 8) = DGV_OneOuPredmet.Rows(RowPredmt).Cells(8).Value
                PredmtDataRows(dgv_I, 9) = DGV_OneOuPredmet.Rows(RowPredmt).Cells(9).Value
                PredmtDataRows(dgv_I, 10) = DGV_OneOuPredmet.Rows(RowPredmt).Cells(10).Value
                PredmtDataRows(dgv_I, 11) = DGV_OneOuPredmet.Rows(RowPredmt).Cells(11).Value
                PredmtDataRows(dgv_I, 12) = DGV_OneOuPredmet.Rows(RowPredmt).Cells(12).Value
                PredmtDataRows(dgv_I, 13) = DGV_OneOuPredmet.Rows(RowPredmt).Cells(13).Value

                PredmtRowsIndexExcel = PredmtRowsIndexExcel + 1
                RowPredmt += 1
            Next

            '------------------------------------
            For Pr_I = 0 To PredmtRowsIndexExcel
                If Pr_I > 199 Then
                    RGrid.CurrentWorksheet.AppendRows(1)
                    RGrid.CurrentWorksheet.SetRangeDataFormat(RangePosition.EntireRange, DataFormat.CellDataFormatFlag.Text)
                End If
                '------------
                RGrid.CurrentWorksheet(Pr_I, 0) = PredmtDataRows(Pr_I, 0)
                RGrid.CurrentWorksheet(Pr_I, 1) = PredmtDataRows(Pr_I, 1)
                RGrid.CurrentWorksheet(Pr_I, 2) = PredmtDataRows(Pr_I, 2)
                RGrid.CurrentWorksheet(Pr_I, 3) = PredmtDataRows(Pr_I, 3)
                RGrid.CurrentWorksheet(Pr_I, 4) = PredmtDataRows(Pr_I, 4)
                RGrid.CurrentWorksheet(Pr_I, 5) = PredmtDataRows(Pr_I, 5)
                RGrid.CurrentWorksheet(Pr_I, 6) = PredmtDataRows(Pr_I, 6)
                RGrid.CurrentWorksheet(Pr_I, 7) = PredmtDataRows(Pr_I, 7)
                RGrid.CurrentWorksheet(Pr_I, 8) = PredmtDataRows(Pr_I, 8)
                RGrid.CurrentWorksheet(Pr_I, 9) = PredmtDataRows(Pr_I, 9)
                RGrid.CurrentWorksheet(Pr_I, 10) = PredmtDataRows(Pr_I, 10)
                RGrid.CurrentWorksheet(Pr_I, 11) = PredmtDataRows(Pr_I, 11)
                RGrid.CurrentWorksheet(Pr_I, 12) = PredmtDataRows(Pr_I, 12)
                RGrid.CurrentWorksheet(Pr_I, 13) = PredmtDataRows(Pr_I, 13)
            Next

            '-------------------------------------------
            '=================================================
            '------------------------------------
            For Pdmt_I = 0 To PredmtRowsIndexExcel - 1
                RGrid.CurrentWorksheet.Cells(Pdmt_I, 1).Style.HAlign = ReoGridHorAlign.Left
                RGrid.CurrentWorksheet.Cells(Pdmt_I, 2).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(Pdmt_I, 3).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(Pdmt_I, 4).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(Pdmt_I, 5).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(Pdmt_I, 6).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(Pdmt_I, 7).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(Pdmt_I, 8).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(Pdmt_I, 9).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(Pdmt_I, 10).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(Pdmt_I, 11).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(Pdmt_I, 12).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(Pdmt_I, 13).Style.HAlign = ReoGridHorAlign.Center
            Next

            RGrid.CurrentWorksheet.MergeRange(New RangePosition(0, 0, 1, 14))
            RGrid.CurrentWorksheet.MergeRange(New RangePosition(1, 0, 1, 14))
            RGrid.CurrentWorksheet.MergeRange(New RangePosition(2, 0, 1, 14))
            RGrid.CurrentWorksheet.MergeRange(New RangePosition(3, 0, 1, 14))
            RGrid.CurrentWorksheet.MergeRange(New RangePosition(4, 0, 1, 14))
            RGrid.CurrentWorksheet.MergeRange(New RangePosition(5, 0, 1, 14))
            RGrid.CurrentWorksheet.MergeRange(New RangePosition(7, 0, 1, 14))

            ' Column 0 gets the wide 250 setting and the thirteen columns after it get 50 each,
            ' whereas the parallel layout gives the 250 width to column 1.
            RGrid.CurrentWorksheet.ColumnHeaders(0).Width = 250
            RGrid.CurrentWorksheet.ColumnHeaders(1).Width = 50
            RGrid.CurrentWorksheet.ColumnHeaders(2).Width = 50
            RGrid.CurrentWorksheet.ColumnHeaders(3).Width = 50
            RGrid.CurrentWorksheet.ColumnHeaders(4).Width = 50
            RGrid.CurrentWorksheet.ColumnHeaders(5).Width = 50
            RGrid.CurrentWorksheet.ColumnHeaders(6).Width = 50
            RGrid.CurrentWorksheet.ColumnHeaders(7).Width = 50
            RGrid.CurrentWorksheet.ColumnHeaders(8).Width = 50
            RGrid.CurrentWorksheet.ColumnHeaders(9).Width = 50
            RGrid.CurrentWorksheet.ColumnHeaders(10).Width = 50
            RGrid.CurrentWorksheet.ColumnHeaders(11).Width = 50
            RGrid.CurrentWorksheet.ColumnHeaders(12).Width = 50
            RGrid.CurrentWorksheet.ColumnHeaders(13).Width = 50

            RGrid.CurrentWorksheet.Cells(0, 0).Style.FontName = "Arial"
            RGrid.CurrentWorksheet.Cells(0, 0).Style.Bold = True
            RGrid.CurrentWorksheet.Cells(0, 0).Style.FontSize = 14
            RGrid.CurrentWorksheet.Cells(2, 0).Style.Bold = True
            RGrid.CurrentWorksheet.Cells(2, 0).Style.BackColor = Color.LightGray
            '------------
            For P_I = 0 To 13
                RGrid.CurrentWorksheet.Cells(6, P_I).Style.Bold = True
                RGrid.CurrentWorksheet.Cells(6, P_I).Style.HAlign = ReoGridHorAlign.Center
            Next
            '-------------------------------------------
            TypeOtcheta = "Потребность (прдмт)"
            '-------------------------------------------
        End If



        '=================================================================================
        '=================================================================================
        '================================3 Отчет всем  мун  OU

        If AllOrOneOU = "AllOuOtchet" And TipOtcheta = "parallel" Then
            '-------------------------------------------




        End If
        '=================================================================================
        '=================================================================================
        '================================ 4 Отчет всем мун  OU
        If AllOrOneOU = "AllOuOtchet" And TipOtcheta = "predmety" Then


            ' This branch only resets the counter and reallocates the subject buffer, sized from
            ' the single-OU subject grid. It writes nothing to the sheet.
            PredmtRowsIndexExcel = 0
            ReDim PredmtDataRows(0 To DGV_OneOuPredmet.RowCount + 11, 0 To 13)


        End If
        ' Runs after whichever branch matched, or none, so every cell on the sheet, including any
        ' rows appended above, ends in the text data format.
        RGrid.CurrentWorksheet.SetRangeDataFormat(RangePosition.EntireRange, DataFormat.CellDataFormatFlag.Text)
    End Sub
End Class
