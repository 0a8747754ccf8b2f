' Fills two ReoGrid worksheets from form-level arrays and grids, formats them as report tables,
' and saves, clears or rebuilds the workbook. RgList01 gets the rows of StrExlInfoParll. RgList02
' gets a seven-row header from StrExlInfoPrdmt, then the rows of DgvPrdmtAll17 or DgvPrdmtAll13,
' as ChkBoxItog selects. In both sheets, per-row flag arrays decide which rows are merged, shaded
' or bold. ExlParallel and ExlPredmet record which sheet has been filled, and the clear handlers
' reset them; clearing the book also reallocates the shared arrays and recreates both sheets. The
' other handlers drive the clipboard, window and extra-settings controls.
Imports unvell
Imports unvell.ReoGrid
Imports unvell.ReoGrid.Data
Imports unvell.ReoGrid.Editor
Imports System.Text
Imports System.IO


Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the subject report into RgList02 and styles it. Both branches follow the same steps:
    ''' 18 columns (0 to 17) from DgvPrdmtAll17 when ChkBoxItog is checked, otherwise 14 columns (0
    ''' to 13) from DgvPrdmtAll13. Sheet rows 0 to 6 always come from StrExlInfoPrdmt, and grid rows
    ''' are written from sheet row 7 down. It sets ExlPredmet, disables its own button and enables
    ''' BttMsgSrvData; the clear handlers set the flag and BttMsgSrvData back.
    ''' </summary>
    Private Sub BttMoveToExlPrdmt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMoveToExlPrdmt.Click
        'Создаём переменную-счётчик
        Dim CntrItogo As Integer
        ' CntrBold, CntrMarginVerb and CntrMarginObjct only index columns in the header styling
        ' loops, while CntrMerge is reused for the copy, merge and alignment loops.
        Dim CntrBold As Integer
        Dim CntrMarginVerb As Integer
        Dim CntrMarginObjct As Integer
        Dim CntrMerge As Integer

        'Делаем переменную истинной
        ExlPredmet = True
        'Deactivate the button
        BttMoveToExlPrdmt.Enabled = False
        'Activate the button
        BttMsgSrvData.Enabled = True
        'Set All Cells in the Sheet to display numbers with 0 decimal places.
        Dim NmbrArgs = New DataFormat.NumberDataFormatter.NumberFormatArgs()
        ' The number format is applied to the whole sheet before any of the copy loops run.
        NmbrArgs.DecimalPlaces = 0
        RgList02.SetRangeDataFormat(RangePosition.EntireRange, DataFormat.CellDataFormatFlag.Number, NmbrArgs)
        'If ChkBoxItog.Checked = True Then begin
        If ChkBoxItog.Checked = True Then
            'Begin "FOR" loop
            For CntrItogo = 0 To 6 Step 1
                'Копируем текст в нужные ячейки
                RgList02.Item(CntrItogo, 0) = StrExlInfoPrdmt(CntrItogo, 0)
                ' Row CntrItogo of StrExlInfoPrdmt maps straight onto sheet row CntrItogo, column
                ' for column. StrExlInfoPrdmt therefore needs at least 7 rows and 18 columns,
                ' which the 51 by 18 allocation in BttClearBookExcel_Click provides.
                RgList02.Item(CntrItogo, 1) = StrExlInfoPrdmt(CntrItogo, 1)
                RgList02.Item(CntrItogo, 2) = StrExlInfoPrdmt(CntrItogo, 2)
                RgList02.Item(CntrItogo, 3) = StrExlInfoPrdmt(CntrItogo, 3)
                RgList02.Item(CntrItogo, 4) = StrExlInfoPrdmt(CntrItogo, 4)
                RgList02.Item(CntrItogo, 5) = StrExlInfoPrdmt(CntrItogo, 5)
                RgList02.Item(CntrItogo, 6) = StrExlInfoPrdmt(CntrItogo, 6)
                RgList02.Item(CntrItogo, 7) = StrExlInfoPrdmt(CntrItogo, 7)
                RgList02.Item(CntrItogo, 8) = StrExlInfoPrdmt(CntrItogo, 8)
                RgList02.Item(CntrItogo, 9) = StrExlInfoPrdmt(CntrItogo, 9)
                RgList02.Item(CntrItogo, 10) = StrExlInfoPrdmt(CntrItogo, 10)
                RgList02.Item(CntrItogo, 11) = StrExlInfoPrdmt(CntrItogo, 11)
                RgList02.Item(CntrItogo, 12) = StrExlInfoPrdmt(CntrItogo, 12)
                RgList02.Item(CntrItogo, 13) = StrExlInfoPrdmt(CntrItogo, 13)
                RgList02.Item(CntrItogo, 14) = StrExlInfoPrdmt(CntrItogo, 14)
                RgList02.Item(CntrItogo, 15) = StrExlInfoPrdmt(CntrItogo, 15)
                RgList02.Item(CntrItogo, 16) = StrExlInfoPrdmt(CntrItogo, 16)
                RgList02.Item(CntrItogo, 17) = StrExlInfoPrdmt(CntrItogo, 17)
            Next CntrItogo
            'Begin "FOR" loop:
            For CntrMerge = 0 To DgvPrdmtAll17.Rows.Count - 1 Step 1
                ' Grid row CntrMerge lands on sheet row CntrMerge + 7, below the seven header
                ' rows; for example, grid row 0 goes to sheet row 7 and grid row 10 to sheet row
                ' 17. An empty grid skips this loop and leaves only the header.
                RgList02.Item(CntrMerge + 7, 0) = DgvPrdmtAll17.Rows(CntrMerge).Cells(0).Value
                RgList02.Item(CntrMerge + 7, 1) = DgvPrdmtAll17.Rows(CntrMerge).Cells(1).Value
                RgList02.Item(CntrMerge + 7, 2) = DgvPrdmtAll17.Rows(CntrMerge).Cells(2).Value
                RgList02.Item(CntrMerge + 7, 3) = DgvPrdmtAll17.Rows(CntrMerge).Cells(3).Value
                RgList02.Item(CntrMerge + 7, 4) = DgvPrdmtAll17.Rows(CntrMerge).Cells(4).Value
                RgList02.Item(CntrMerge + 7, 5) = DgvPrdmtAll17.Rows(CntrMerge).Cells(5).Value
                RgList02.Item(CntrMerge + 7, 6) = DgvPrdmtAll17.Rows(CntrMerge).Cells(6).Value
                RgList02.Item(CntrMerge + 7, 7) = DgvPrdmtAll17.Rows(CntrMerge).Cells(7).Value
                RgList02.Item(CntrMerge + 7, 8) = DgvPrdmtAll17.Rows(CntrMerge).Cells(8).Value
                RgList02.Item(CntrMerge + 7, 9) = DgvPrdmtAll17.Rows(CntrMerge).Cells(9).Value
                RgList02.Item(CntrMerge + 7, 10) = DgvPrdmtAll17.Rows(CntrMerge).Cells(10).Value
                RgList02.Item(CntrMerge + 7, 11) = DgvPrdmtAll17.Rows(CntrMerge).Cells(11).Value
                RgList02.Item(CntrMerge + 7, 12) = DgvPrdmtAll17.Rows(CntrMerge).Cells(12).Value
                RgList02.Item(CntrMerge + 7, 13) = DgvPrdmtAll17.Rows(CntrMerge).Cells(13).Value
                RgList02.Item(CntrMerge + 7, 14) = DgvPrdmtAll17.Rows(CntrMerge).Cells(14).Value
                RgList02.Item(CntrMerge + 7, 15) = DgvPrdmtAll17.Rows(CntrMerge).Cells(15).Value
                RgList02.Item(CntrMerge + 7, 16) = DgvPrdmtAll17.Rows(CntrMerge).Cells(16).Value
                RgList02.Item(CntrMerge + 7, 17) = DgvPrdmtAll17.Rows(CntrMerge).Cells(17).Value
            Next CntrMerge
            'End "NEXT" loop
            'Set the width of Columns.
            RgList02.ColumnHeaders(0).Width = 250
            ' Column 0 holds the row captions and is the widest at 250. Columns 6, 12, 16 and 17
            ' are 75 wide and are right-aligned further down; every other column is 50.
            RgList02.ColumnHeaders(1).Width = 50
            RgList02.ColumnHeaders(2).Width = 50
            RgList02.ColumnHeaders(3).Width = 50
            RgList02.ColumnHeaders(4).Width = 50
            RgList02.ColumnHeaders(5).Width = 50
            RgList02.ColumnHeaders(6).Width = 75
            RgList02.ColumnHeaders(7).Width = 50
            RgList02.ColumnHeaders(8).Width = 50
            RgList02.ColumnHeaders(9).Width = 50
            RgList02.ColumnHeaders(10).Width = 50
            RgList02.ColumnHeaders(11).Width = 50
            RgList02.ColumnHeaders(12).Width = 75
            RgList02.ColumnHeaders(13).Width = 50
            RgList02.ColumnHeaders(14).Width = 50
            RgList02.ColumnHeaders(15).Width = 50
            RgList02.ColumnHeaders(16).Width = 75
            RgList02.ColumnHeaders(17).Width = 75
            'Begin "FOR" loop:
            For CntrMerge = 0 To 6 Step 1
                ' IdRowPool17Prdmt shares its index space with the sheet: entries 0 to 6 flag
                ' header rows and entries from 7 on flag grid rows, so a flag of 1 at index r
                ' merges sheet row r. RangePosition(row, 0, 1, 18) spans one row across all 18
                ' columns, so the heading reads across the whole table.
                If IdRowPool17Prdmt(CntrMerge) = 1 Then
                    RgList02.MergeRange(New RangePosition(CntrMerge, 0, 1, 18))
                End If
            Next CntrMerge
            'Begin "FOR" loop
            For CntrMerge = 0 To DgvPrdmtAll17.Rows.Count - 1 Step 1
                ' The flag array is read at CntrMerge + 7, so it needs an entry for every grid row
                ' plus 7. After BttClearBookExcel_Click it has indices 0 to 50, which covers up to
                ' 44 grid rows. Flagged rows become merged headings shaded grey; all other rows
                ' get their value columns aligned.
                If IdRowPool17Prdmt(CntrMerge + 7) = 1 Then
                    RgList02.MergeRange(New RangePosition(CntrMerge + 7, 0, 1, 18))
                    RgList02.Cells(CntrMerge + 7, 0).Style.BackColor = Color.LightGray
                Else
                    ' Column 0 keeps its default alignment. The 75-wide columns 6, 12, 16 and 17
                    ' are right-aligned and the rest are centred.
                    RgList02.Cells(CntrMerge + 7, 1).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 2).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 3).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 4).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 5).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 6).Style.HAlign = ReoGridHorAlign.Right
                    RgList02.Cells(CntrMerge + 7, 7).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 8).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 9).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 10).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 11).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 12).Style.HAlign = ReoGridHorAlign.Right
                    RgList02.Cells(CntrMerge + 7, 13).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 14).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 15).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 16).Style.HAlign = ReoGridHorAlign.Right
                    RgList02.Cells(CntrMerge + 7, 17).Style.HAlign = ReoGridHorAlign.Right
                End If
            Next CntrMerge
            'End "FOR" loop:
            RgList02.Cells(0, 0).Style.FontName = "Times New Roman"
            RgList02.Cells(0, 0).Style.Bold = True
            RgList02.Cells(0, 0).Style.FontSize = 14
            For CntrBold = 0 To 17 Step 1
                RgList02.Cells(2, CntrBold).Style.BackColor = Color.LightGray
                RgList02.Cells(3, CntrBold).Style.BackColor = Color.LightGray
                RgList02.Cells(4, CntrBold).Style.BackColor = Color.LightGray
            Next CntrBold
            For CntrMarginVerb = 0 To 17 Step 1
                RgList02.Cells(6, CntrMarginVerb).Style.TextWrap = TextWrapMode.WordBreak
                RgList02.Cells(6, CntrMarginVerb).Style.VAlign = ReoGridVerAlign.Top
                RgList02.Cells(6, CntrMarginVerb).Style.HAlign = ReoGridHorAlign.Right
                RgList02.Cells(6, CntrMarginVerb).Style.Bold = True
            Next CntrMarginVerb
            For CntrMarginObjct = 1 To 17 Step 1
                RgList02.Cells(6, CntrMarginObjct).Style.HAlign = ReoGridHorAlign.Right
            Next CntrMarginObjct
            'Run the procedure for doing events of the all window commands
            Application.DoEvents()
            'If No SuperBig ChkBox is checked - begin.
        ElseIf ChkBoxItog.Checked = False Then
            ' Same steps as the checked branch, narrowed to 14 columns. Because Checked is
            ' Boolean, this ElseIf covers every case the first If does not.
            For CntrItogo = 0 To 6 Step 1
                'Копируем текст в нужные ячейки
                RgList02.Item(CntrItogo, 0) = StrExlInfoPrdmt(CntrItogo, 0)
                RgList02.Item(CntrItogo, 1) = StrExlInfoPrdmt(CntrItogo, 1)
                RgList02.Item(CntrItogo, 2) = StrExlInfoPrdmt(CntrItogo, 2)
                RgList02.Item(CntrItogo, 3) = StrExlInfoPrdmt(CntrItogo, 3)
                RgList02.Item(CntrItogo, 4) = StrExlInfoPrdmt(CntrItogo, 4)
                RgList02.Item(CntrItogo, 5) = StrExlInfoPrdmt(CntrItogo, 5)
                RgList02.Item(CntrItogo, 6) = StrExlInfoPrdmt(CntrItogo, 6)
                RgList02.Item(CntrItogo, 7) = StrExlInfoPrdmt(CntrItogo, 7)
                RgList02.Item(CntrItogo, 8) = StrExlInfoPrdmt(CntrItogo, 8)
                RgList02.Item(CntrItogo, 9) = StrExlInfoPrdmt(CntrItogo, 9)
                RgList02.Item(CntrItogo, 10) = StrExlInfoPrdmt(CntrItogo, 10)
                RgList02.Item(CntrItogo, 11) = StrExlInfoPrdmt(CntrItogo, 11)
                RgList02.Item(CntrItogo, 12) = StrExlInfoPrdmt(CntrItogo, 12)
                RgList02.Item(CntrItogo, 13) = StrExlInfoPrdmt(CntrItogo, 13)
            Next CntrItogo
            'Begin "FOR" loop:
            For CntrMerge = 0 To DgvPrdmtAll13.Rows.Count - 1 Step 1
                RgList02.Item(CntrMerge + 7, 0) = DgvPrdmtAll13.Rows(CntrMerge).Cells(0).Value
                RgList02.Item(CntrMerge + 7, 1) = DgvPrdmtAll13.Rows(CntrMerge).Cells(1).Value
                RgList02.Item(CntrMerge + 7, 2) = DgvPrdmtAll13.Rows(CntrMerge).Cells(2).Value
                RgList02.Item(CntrMerge + 7, 3) = DgvPrdmtAll13.Rows(CntrMerge).Cells(3).Value
                RgList02.Item(CntrMerge + 7, 4) = DgvPrdmtAll13.Rows(CntrMerge).Cells(4).Value
                RgList02.Item(CntrMerge + 7, 5) = DgvPrdmtAll13.Rows(CntrMerge).Cells(5).Value
                RgList02.Item(CntrMerge + 7, 6) = DgvPrdmtAll13.Rows(CntrMerge).Cells(6).Value
                RgList02.Item(CntrMerge + 7, 7) = DgvPrdmtAll13.Rows(CntrMerge).Cells(7).Value
                RgList02.Item(CntrMerge + 7, 8) = DgvPrdmtAll13.Rows(CntrMerge).Cells(8).Value
                RgList02.Item(CntrMerge + 7, 9) = DgvPrdmtAll13.Rows(CntrMerge).Cells(9).Value
                RgList02.Item(CntrMerge + 7, 10) = DgvPrdmtAll13.Rows(CntrMerge).Cells(10).Value
                RgList02.Item(CntrMerge + 7, 11) = DgvPrdmtAll13.Rows(CntrMerge).Cells(11).Value
                RgList02.Item(CntrMerge + 7, 12) = DgvPrdmtAll13.Rows(CntrMerge).Cells(12).Value
                RgList02.Item(CntrMerge + 7, 13) = DgvPrdmtAll13.Rows(CntrMerge).Cells(13).Value
            Next CntrMerge
            'End "NEXT" loop
            'Set the width of Columns.
            RgList02.ColumnHeaders(0).Width = 300
            ' Column 0 is 300 here, which is 50 wider than in the 18-column layout; all other
            ' columns are 50.
            RgList02.ColumnHeaders(1).Width = 50
            RgList02.ColumnHeaders(2).Width = 50
            RgList02.ColumnHeaders(3).Width = 50
            RgList02.ColumnHeaders(4).Width = 50
            RgList02.ColumnHeaders(5).Width = 50
            RgList02.ColumnHeaders(6).Width = 50
            RgList02.ColumnHeaders(7).Width = 50
            RgList02.ColumnHeaders(8).Width = 50
            RgList02.ColumnHeaders(9).Width = 50
            RgList02.ColumnHeaders(10).Width = 50
            RgList02.ColumnHeaders(11).Width = 50
            RgList02.ColumnHeaders(12).Width = 50
            RgList02.ColumnHeaders(13).Width = 50
            'Begin "FOR" loop:
            For CntrMerge = 0 To 6 Step 1
                ' Header merges span 14 columns here, but the flags still come from
                ' IdRowPool17Prdmt, the same array the 18-column branch reads.
                If IdRowPool17Prdmt(CntrMerge) = 1 Then
                    RgList02.MergeRange(New RangePosition(CntrMerge, 0, 1, 14))
                End If
            Next CntrMerge
            'Begin "FOR" loop
            For CntrMerge = 0 To DgvPrdmtAll13.Rows.Count - 1 Step 1
                ' Flagged grid rows become grey merged headings. All other rows have columns 1 to
                ' 13 centred, while column 0 keeps its default alignment.
                If IdRowPool17Prdmt(CntrMerge + 7) = 1 Then
                    RgList02.MergeRange(New RangePosition(CntrMerge + 7, 0, 1, 14))
                    RgList02.Cells(CntrMerge + 7, 0).Style.BackColor = Color.LightGray
                Else
                    RgList02.Cells(CntrMerge + 7, 1).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 2).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 3).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 4).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 5).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 6).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 7).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 8).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 9).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 10).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 11).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 12).Style.HAlign = ReoGridHorAlign.Center
                    RgList02.Cells(CntrMerge + 7, 13).Style.HAlign = ReoGridHorAlign.Center
                End If
            Next CntrMerge
            'End "FOR" loop:
            RgList02.Cells(0, 0).Style.FontName = "Times New Roman"
            RgList02.Cells(0, 0).Style.Bold = True
            RgList02.Cells(0, 0).Style.FontSize = 14
            For CntrBold = 0 To 13 Step 1
                RgList02.Cells(2, CntrBold).Style.BackColor = Color.LightGray
                RgList02.Cells(3, CntrBold).Style.BackColor = Color.LightGray
                RgList02.Cells(4, CntrBold).Style.BackColor = Color.LightGray
            Next CntrBold
            'Begin "FOR" loop
            For CntrMarginVerb = 0 To 13 Step 1
                RgList02.Cells(6, CntrMarginVerb).Style.TextWrap = TextWrapMode.WordBreak
                RgList02.Cells(6, CntrMarginVerb).Style.VAlign = ReoGridVerAlign.Top
                RgList02.Cells(6, CntrMarginVerb).Style.HAlign = ReoGridHorAlign.Right
                RgList02.Cells(6, CntrMarginVerb).Style.Bold = True
            Next CntrMarginVerb
            'Begin "FOR" loop
            For CntrMarginObjct = 1 To 13 Step 1
                RgList02.Cells(6, CntrMarginObjct).Style.HAlign = ReoGridHorAlign.Right
            Next CntrMarginObjct
            'Run the procedure for doing events of the all window commands
            Application.DoEvents()
        End If
        'Change Tab focus on the DataGridView sheet
        Me.TabControl1.SelectedIndex = 3
        ' Tab index 3 is the fourth tab. Making RgList02 the current worksheet shows the sheet
        ' just filled instead of whichever sheet was active before.
        RGrd.CurrentWorksheet = RgList02
    End Sub

    ''' <summary>
    ''' Writes the grade sheet RgList01 from StrExlInfoParll, rows 0 to StrExlIdParll - 1, in its 10
    ''' columns: rows flagged 1 in IdRowPool9Parll (headings and separators) are merged across the
    ''' table, totals rows flagged in IdRowPool4Parll are bold. It sets ExlParallel to True.
    ''' </summary>
    Private Sub BttMoveToExlParll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMoveToExlParll.Click
        Dim CntrRow, CntrCol As Integer
        ' In this file, only BttClearSheetExcel_Click and BttClearBookExcel_Click set ExlParallel
        ' back to False. Neither of them re-enables this button.
        ExlParallel = True
        BttMoveToExlParll.Enabled = False
        Dim NmbrArgs = New DataFormat.NumberDataFormatter.NumberFormatArgs()
        NmbrArgs.DecimalPlaces = 0
        RgList01.SetRangeDataFormat(RangePosition.EntireRange, DataFormat.CellDataFormatFlag.Number, NmbrArgs)
        ' If StrExlIdParll is 0, this loop runs no times and only the widths and header styles
        ' below are applied. Every row up to StrExlIdParll - 1 must fit the 501 rows that
        ' BttClearBookExcel_Click allocates for StrExlInfoParll and both flag arrays.
        For CntrRow = 0 To StrExlIdParll - 1
            For CntrCol = 0 To 9
                RgList01.Item(CntrRow, CntrCol) = StrExlInfoParll(CntrRow, CntrCol)
            Next CntrCol
            ' Rows 0 to 7 count as header rows: a flag there merges the row across all 10 columns
            ' but skips the grey fill and the alignment. For example, a flagged row 5 is merged
            ' but unshaded, while a flagged row 12 is merged and grey.
            If IdRowPool9Parll(CntrRow) = 1 Then
                RgList01.MergeRange(New RangePosition(CntrRow, 0, 1, 10))
                If CntrRow > 7 Then RgList01.Cells(CntrRow, 0).Style.BackColor = Color.LightGray
            ElseIf CntrRow > 7 Then
                ' Columns 4 to 9 hold the counts and are centred. Bold is assigned whether or not
                ' IdRowPool4Parll is 1, so each of these cells gets an explicit bold or non-bold
                ' style.
                For CntrCol = 4 To 9
                    RgList01.Cells(CntrRow, CntrCol).Style.HAlign = ReoGridHorAlign.Center
                    RgList01.Cells(CntrRow, CntrCol).Style.Bold = (IdRowPool4Parll(CntrRow) = 1)
                Next CntrCol
                RgList01.Cells(CntrRow, 0).Style.Bold = (IdRowPool4Parll(CntrRow) = 1)
            End If
        Next CntrRow
        ' Columns 0 and 1 are 75, column 2 is 250, column 3 is 200 and columns 4 to 9 are 90 each,
        ' so the table is 1140 wide in total.
        RgList01.ColumnHeaders(0).Width = 75
        RgList01.ColumnHeaders(1).Width = 75
        RgList01.ColumnHeaders(2).Width = 250
        RgList01.ColumnHeaders(3).Width = 200
        For CntrCol = 4 To 9
            RgList01.ColumnHeaders(CntrCol).Width = 90
        Next CntrCol
        RgList01.Cells(0, 0).Style.FontName = "Times New Roman"
        RgList01.Cells(0, 0).Style.Bold = True
        RgList01.Cells(0, 0).Style.FontSize = 14
        ' A single pass over columns 0 to 9 shades rows 2 to 4 and styles row 6 as the caption
        ' row. Unlike in RgList02, row 6 here keeps its default horizontal alignment.
        For CntrCol = 0 To 9
            For CntrRow = 2 To 4
                RgList01.Cells(CntrRow, CntrCol).Style.BackColor = Color.LightGray
            Next CntrRow
            RgList01.Cells(6, CntrCol).Style.TextWrap = TextWrapMode.WordBreak
            RgList01.Cells(6, CntrCol).Style.VAlign = ReoGridVerAlign.Top
            RgList01.Cells(6, CntrCol).Style.Bold = True
        Next CntrCol
        ' DoEvents lets pending paint and input messages run before the view switches to the
        ' fourth tab with RgList01 shown.
        Application.DoEvents()
        Me.TabControl1.SelectedIndex = 3
        RGrd.CurrentWorksheet = RgList01
    End Sub

    ''' <summary>
    ''' Saves the whole workbook, meaning both report sheets and any added ones, as an Excel 2007
    ''' file at the chosen path. Cancelling the dialog saves nothing and leaves ExelFlPthSaved
    ''' unchanged.
    ''' </summary>
    Private Sub BttOtchetSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttOtchetSaveAs.Click
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then
            ' Set the save target path
            ExelFlPthSaved = SaveFileDialog.FileName
            'Save the options file
            RGrd.Save(ExelFlPthSaved, unvell.ReoGrid.IO.FileFormat.Excel2007, System.Text.Encoding.UTF8)
        End If
    End Sub
    ''' <summary>
    ''' Empties only the active sheet and clears the fill flag that belongs to it. A sheet named
    ''' "Лист2-Предметы", as set in BttClearBookExcel_Click, clears ExlPredmet; any other name,
    ''' including sheets added with "+", clears ExlParallel. The Excel save and close items on
    ''' FormGeneral are disabled in both cases.
    ''' </summary>
    Private Sub BttClearSheetExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClearSheetExcel.Click
        'Очищаем лист
        Me.RGrd.CurrentWorksheet.Reset()
        'Проверяем выбранный в ReoGrid лист
        If RGrd.CurrentWorksheet.Name = "Лист2-Предметы" Then
            'Деактивируем кнопку "В заголовок"
            BttMsgSrvData.Enabled = False
            'Делаем переменную ложной
            ExlPredmet = False
        Else
            ExlParallel = False
        End If
        'Делаем переменную ложной
        vOpenFileExcel = False
        'Деактивируем элементы меню
        FormGeneral.mnuCloseFileExcel.Enabled = False
        FormGeneral.mnuSaveFileExcel.Enabled = False
        FormGeneral.BttMnuSaveFile32.Enabled = False
    End Sub

    ''' <summary>
    ''' Rebuilds the workbook from scratch. The data arrays are reallocated empty, the correction
    ''' grids are refreshed through ProcPotrebView, and the two report sheets are recreated and
    ''' renamed. Both fill flags end up False and the Excel menu items disabled.
    ''' </summary>
    Private Sub BttClearBookExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClearBookExcel.Click
        'Очищаем книгу
        Me.RGrd.Reset()
        '---------------------------------------------------------------------------------------
        'Очищаем массивы hрoнения данных по параллелям, предметам  и дадва дополнительны
        'массива относительно IdPrdPrll - список учитываемых предметов и id Уч. учебного
        'контента


        StrExlInfoParll = Nothing
        IdRowPool9Parll = Nothing
        IdRowPool4Parll = Nothing
        StrExlInfoPrdmt = Nothing
        IdRowPool17Prdmt = Nothing
        PrdmData = Nothing

        ' The new sizes bound the fill loops. StrExlInfoParll is 501 by 10, matching the 10
        ' columns BttMoveToExlParll_Click reads, and StrExlInfoPrdmt is 51 by 18, matching the
        ' 18-column subject layout. The two row-flag arrays for RgList01 have 501 entries,
        ' IdRowPool17Prdmt has 51, and PrdmData holds 301 rows of 3 objects.
        StrExlInfoParll = New String(500, 9) {}
        IdRowPool9Parll = New Integer(500) {}
        IdRowPool4Parll = New Integer(500) {}
        StrExlInfoPrdmt = New String(50, 17) {}
        IdRowPool17Prdmt = New Integer(50) {}
        PrdmData = New Object(300, 2) {}

        '-----------------------------------------------------------------------------------------
        'Очищаем DataGrid-и на форме для коррекции для  коррекции
        Call ProcPotrebView()
        '---------------------------------------------------------------------------------------------
        'Начинаем работы по удаению листов и созданию двух листов для импорта даных в ReoGrid
        Me.RGrd.RemoveWorksheet(0)
        '---------------------------------------------------------------------------------------------------
        'Создаём лист
        RgList01 = RGrd.CreateWorksheet("list01")
        'Добавляем лист в workbook
        RGrd.AddWorksheet(RgList01)
        'Вставляем название на лист для понимания что за данные на этом листе
        RgList01.Name = "Лист1-Параллели"
        'Создаём лист
        RgList02 = RGrd.CreateWorksheet("list02")
        'Добавляем лист в workbook
        RGrd.AddWorksheet(RgList02)
        'Вставляем название на лист для понимания что за данные на этом листе
        RgList02.Name = "Лист2-Предметы"
        'Указываем что при работе с ReoGrid по умолчанию будем работать вначале сэтим листом
        Me.RGrd.CurrentWorksheet = RgList01
        'Обнуляем переменные
        ExlPredmet = False
        ' Both flags drop to False because both sheets are new and empty. The names set just above
        ' are the ones BttClearSheetExcel_Click compares against, and they are assigned after
        ' AddWorksheet, so they replace any name given while a sheet was being added.
        ExlParallel = False
        'Обнуляем переменные
        vOpenFileExcel = False
        'Деактивируем элементы меню
        FormGeneral.mnuCloseFileExcel.Enabled = False
        FormGeneral.mnuSaveFileExcel.Enabled = False
        FormGeneral.BttMnuSaveFile32.Enabled = False
        'Деактивируем кнопку "В заголовок"
        BttMsgSrvData.Enabled = False
    End Sub

    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    '1. Операции с элементами StripMenu с целью обновления окна ReoGrid, для форматированного импорта в него сохр/откр. в Excel-файлов
    '1.1. Обработка событий по нажатию кнопок кнопок "Вырезать","Копировать","Вставить","Очистить содержимое таблицы" в StripMemu
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub BttExclSheetCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttExclSheetCut.Click
        'Do cut button operations
        If (Me.RGrd.CurrentWorksheet.CanCut()) Then
            ' CanCut guards the call, so the button does nothing when the current selection cannot
            ' be cut.
            Me.RGrd.CurrentWorksheet.Cut()
        End If
    End Sub

    ''' <summary>
    ''' Copies the active sheet's selection to the clipboard, but only when CanCopy allows it.
    ''' </summary>
    Private Sub BttExclSheetCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttExclSheetCopy.Click
        'Do copy button operations
        If (Me.RGrd.CurrentWorksheet.CanCopy()) Then
            Me.RGrd.CurrentWorksheet.Copy()
        End If
    End Sub

    ''' <summary>
    ''' Pastes the clipboard into whatever sheet RGrd shows at the moment, if CanPaste allows it.
    ''' </summary>
    Private Sub BttExclSheetPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttExclSheetPaste.Click
        'Do paste button operations
        If (Me.RGrd.CurrentWorksheet.CanPaste()) Then
            Me.RGrd.CurrentWorksheet.Paste()
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'Обработка событий по наведению мыши на RGrd
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub RGrd_MouseEnter(sender As Object, e As EventArgs) Handles RGrd.MouseEnter
        ' Giving the grid focus when the pointer enters lets wheel and key input reach the sheet
        ' without a click first.
        Me.RGrd.Focus()
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'Обработка событий по наведению мыши на кнопки (подсвечиватетьм цветом)
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------

    Private Sub BttExclSheetCut_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles BttExclSheetCut.MouseLeave
        ' Hover highlight: LightBlue on enter and the system control colour on leave. The copy and
        ' paste buttons below follow the same pattern.
        BttExclSheetCut.BackColor = System.Drawing.SystemColors.Control
    End Sub

    Private Sub BttExclSheetCut_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BttExclSheetCut.MouseEnter
        BttExclSheetCut.BackColor = System.Drawing.Color.LightBlue
    End Sub

    Private Sub BttExclSheetCopy_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles BttExclSheetCopy.MouseLeave
        BttExclSheetCopy.BackColor = System.Drawing.SystemColors.Control
    End Sub

    Private Sub BttExclSheetCopy_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BttExclSheetCopy.MouseEnter
        BttExclSheetCopy.BackColor = System.Drawing.Color.LightBlue
    End Sub

    Private Sub BttExclSheetPaste_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles BttExclSheetPaste.MouseLeave
        BttExclSheetPaste.BackColor = System.Drawing.SystemColors.Control
    End Sub

    Private Sub BttExclSheetPaste_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BttExclSheetPaste.MouseEnter
        BttExclSheetPaste.BackColor = System.Drawing.Color.LightBlue
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'Обработка события вставки нового листа по "+" при работе с книгой
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub RGrd_WorksheetInserted(sender As Object, e As Events.WorksheetInsertedEventArgs) Handles RGrd.WorksheetInserted
        Dim StrShetName As String
        Dim IntShetCntr As Integer

        ' Names the last sheet "Лист" followed by the sheet count; for example, the third sheet
        ' becomes "Лист3". It renames the last sheet in the collection, which is not necessarily
        ' the one just inserted.
        IntShetCntr = RGrd.Worksheets.Count
        StrShetName = "Лист" & IntShetCntr
        RGrd.Worksheets(IntShetCntr - 1).Name = StrShetName
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'Процессы передвижения формы на рабочем поле FormGeneral -  Minimize, Maximize, Close
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub BttWinState_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttWinState.Click
        ' MinMax holds the state this button last set. When it is False, a click maximises the
        ' window and makes column 0 of both subject grids fill the spare width; when it is True,
        ' the window returns to normal size and only the flag changes.
        If MinMax = False Then
            'Maximize the window
            Me.WindowState = FormWindowState.Maximized
            'Expand columns in DataGridViews
            DgvPrdmtAll17.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DgvPrdmtAll13.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            MinMax = True
        Else
            'Decreases the Window to Normal Size
            Me.WindowState = FormWindowState.Normal
            MinMax = False
        End If
    End Sub

    Private Sub BttWinState_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BttWinState.MouseEnter
        ' On hover the caption changes from "//" to "| |", and PanBttWinState is brought in front
        ' of overlapping controls.
        BttWinState.Text = "| |"
        PanBttWinState.BringToFront()
    End Sub

    Private Sub BttWinState_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub

    Private Sub BttClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub

    Private Sub BttClose_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BttClose.MouseEnter
        ' Brings PanBttClose to the front while the pointer is over the close button.
        PanBttClose.BringToFront()
    End Sub

    ''' <summary>
    ''' Shows the extra-settings panel and disables TabControl1, so the tabs take no input until
    ''' BttUchbnExclusionClose or BttUchbnExclAccpt hides the panel.
    ''' </summary>
    Private Sub BttUchbnExclusion_Click(sender As Object, e As EventArgs) Handles BttDopSet.Click
        Me.TabControl1.Enabled = False
        PanDopSet.Visible = True
        PanDopSet.Enabled = True
    End Sub

    ''' <summary>
    ''' Hides the panel without writing the settings file. Changed controls keep their new values;
    ''' this handler does not revert them.
    ''' </summary>
    Private Sub BttUchbnExclusionClose_Click(sender As Object, e As EventArgs) Handles BttUchbnExclusionClose.Click
        Me.TabControl1.Enabled = True
        PanDopSet.Visible = False
        PanDopSet.Enabled = False
    End Sub

    Private Sub BttUchbnExclAccpt_Click(sender As Object, e As EventArgs) Handles BttUchbnExclAccpt.Click
        ' Overwrites the file (append is False) with 19 lines in a fixed order: four RbttNo flags,
        ' four RbttGnrlMetod flags, four RbttKlv flags, four UpDwnKlv counts, then ChkBoxItog,
        ' ChkBoxAzbukaType and ChkBoxTehnoX2. Booleans are written as True or False text, so a
        ' reader must parse them in this same order. SetFilePth is joined without a separator, so
        ' it must end with one.
        Using SwSettings As New StreamWriter(SetFilePth & "slf21.slf", False, System.Text.Encoding.UTF8)
            SwSettings.WriteLine(Me.RbttNoIzo.Checked)
            SwSettings.WriteLine(Me.RbttNoMus.Checked)
            SwSettings.WriteLine(Me.RbttNoTech.Checked)
            SwSettings.WriteLine(Me.RbttNoFiz.Checked)


            SwSettings.WriteLine(Me.RbttGnrlMetodIZO.Checked)
            SwSettings.WriteLine(Me.RbttGnrlMetodMus.Checked)
            SwSettings.WriteLine(Me.RbttGnrlMetodTech.Checked)
            SwSettings.WriteLine(Me.RbttGnrlMetodFiz.Checked)


            SwSettings.WriteLine(Me.RbttKlvIzo.Checked)
            SwSettings.WriteLine(Me.RbttKlvMus.Checked)
            SwSettings.WriteLine(Me.RbttKlvTech.Checked)
            SwSettings.WriteLine(Me.RbttKlvFiz.Checked)

            ' NumericUpDown.Value is a Decimal, so these four counts are written as numbers in the
            ' current culture's format.
            SwSettings.WriteLine(Me.UpDwnKlvIzo.Value)
            SwSettings.WriteLine(Me.UpDwnKlvMusic.Value)
            SwSettings.WriteLine(Me.UpDwnKlvTechno.Value)
            SwSettings.WriteLine(Me.UpDwnKlvFizra.Value)

            SwSettings.WriteLine(Me.ChkBoxItog.Checked)


            SwSettings.WriteLine(Me.ChkBoxAzbukaType.Checked)
            SwSettings.WriteLine(Me.ChkBoxTehnoX2.Checked)

            SwSettings.Close()
        End Using

        ' The panel closes only after the file is written; if the write throws, TabControl1 stays
        ' disabled.
        Me.TabControl1.Enabled = True
        PanDopSet.Visible = False
        PanDopSet.Enabled = False
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so UpDwnKlvIzo is enabled exactly
    ''' while RbttKlvIzo is checked. The handlers below apply the same rule to RbttKlvMus,
    ''' RbttKlvTech and RbttKlvFiz and their up-down controls.
    ''' </summary>
    Private Sub RbttKlvIzo_CheckedChanged(sender As Object, e As EventArgs) Handles RbttKlvIzo.CheckedChanged
        If Me.RbttKlvIzo.Checked Then
            Me.UpDwnKlvIzo.Enabled = True
        Else
            Me.UpDwnKlvIzo.Enabled = False
        End If
    End Sub

    Private Sub RbttKlvMus_CheckedChanged(sender As Object, e As EventArgs) Handles RbttKlvMus.CheckedChanged
        If Me.RbttKlvMus.Checked Then
            Me.UpDwnKlvMusic.Enabled = True
        Else
            Me.UpDwnKlvMusic.Enabled = False
        End If
    End Sub

    Private Sub RbttKlvTech_CheckedChanged(sender As Object, e As EventArgs) Handles RbttKlvTech.CheckedChanged
        If Me.RbttKlvTech.Checked Then
            Me.UpDwnKlvTechno.Enabled = True
        Else
            Me.UpDwnKlvTechno.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This is the last of the four pairs. The value of UpDwnKlvFizra is still saved by
    ''' BttUchbnExclAccpt_Click while this control is disabled.
    ''' </summary>
    Private Sub RbttKlvFiz_CheckedChanged(sender As Object, e As EventArgs) Handles RbttKlvFiz.CheckedChanged
        If Me.RbttKlvFiz.Checked Then
            Me.UpDwnKlvFizra.Enabled = True
        Else
            Me.UpDwnKlvFizra.Enabled = False
        End If
    End Sub

End Class
