' Builds a textbook-provision report on the form's ReoGrid control RGrd from the rows of
' DGVUchbSchoolProm. Rows sharing the column-1 id become one title whose copy counts are summed,
' and each title gets a percentage of copies per pupil. Header lines, data rows and a per-row
' layout marker are collected first in the shared arrays StrExlInfo1 and IndxRowPool7. The sheet
' is then rebuilt from those arrays, with data rows grouped by grade string in a fixed order. The
' grid is emptied as it is read, so it must be filled before this runs, and the progress bar and
' panels are switched back to show the grid at the end.
Imports System.Data.OleDb 'Работаем с Access 
Imports System.Threading 'Работаем в потоком
Imports unvell.ReoGrid
Imports unvell.ReoGrid.Formula
Imports unvell.ReoGrid.IO
Imports unvell.ReoGrid.DataFormat
Imports unvell.ReoGrid.DataFormat.FormatSettings

Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the UI thread and calls Application.DoEvents after each progress step so the form
    ''' can repaint the bar. The steps run from 0 to 136 against a Maximum of 150, and the bar is
    ''' hidden before it would reach the end. Global state read here includes the school contact
    ''' fields (vNameOU, vBossFIO and the others). Global state written includes StrExlInfo1,
    ''' IndxRowPool7, StrExlIndx1, vParllUchb, vKolvoUchn and vOpenFileExcel.
    ''' </summary>
    Friend Sub ProcSumMode12_13()
        PrBarAutoJob.Maximum = 150
        PrBarAutoJob.Value = 0
        PrBarAutoJob.Visible = True
        PrBarAutoJob.Enabled = True
        Application.DoEvents()

        ' Sized from the grid's row count plus 20. Seven header rows plus at most one report row
        ' per grid row always fit, because each title consumes at least one grid row. The eighth
        ' column (index 7) holds the title id, which is kept in the array but never written to the
        ' sheet.
        ReDim StrExlInfo1(DGVUchbSchoolProm.Rows.Count + 20, 7)
        ' IndxRowPool7 is indexed by row and drives the final formatting pass. A value of 1 merges
        ' the row across six columns, and 2 gives it a grey background. Any other value, including
        ' the default 0 that every data row keeps after ReDim, gives left- or right-aligned cells.
        ReDim IndxRowPool7(DGVUchbSchoolProm.Rows.Count + 20)
        PrBarAutoJob.Value = 4 : Application.DoEvents()
        StrExlInfo1(0, 0) = "Обеспеченность учебниками (в %)"
        IndxRowPool7(0) = 1
        IndxRowPool7(1) = 1

        ' vNameOU is compared with the exact placeholder text. When the school name has not been
        ' configured, row 2 shows an instruction to set it instead of the placeholder itself.
        If vNameOU = "Наименование ОУ не указано в настройках" Then
            StrExlInfo1(2, 0) = "НАИМЕНОВАНИЕ ОУ НЕ УКАЗАНО. ВОСПОЛЬЗУЙТЕСЬ НАСТРОЙКАМИ ПРОГРАММЫ ДЛЯ УКАЗАНИЯ ДАННЫХ О ВАШЕМ ОУ"
        Else
            StrExlInfo1(2, 0) = vNameOU
        End If
        ' Row 2 is flagged 1, so the school name is merged across all six columns. Row 1 is also
        ' flagged 1 but is left empty and later set to a height of 10, acting as a spacer under
        ' the title.
        IndxRowPool7(2) = 1

        StrExlInfo1(3, 0) = "Директор: " & vBossFIO
        StrExlInfo1(3, 1) = "Телефон: " & vPhoneSecretar
        StrExlInfo1(3, 3) = "e-mail: " & vEmailOU
        ' Contact rows 3 and 4 put name, phone and e-mail in columns 0, 1 and 3, and are flagged 2
        ' for a grey background instead of being merged.
        IndxRowPool7(3) = 2

        StrExlInfo1(4, 0) = "Зав.библиотеки: " & vBiblioZavFIO
        StrExlInfo1(4, 1) = "Телефон: " & vBiblioZavPhone
        StrExlInfo1(4, 3) = "e-mail: " & vBiblioZavEmail
        IndxRowPool7(4) = 2

        'ШАПКА.
        IndxRowPool7(5) = 1
        StrExlInfo1(6, 0) = "УЧЕБНИК"
        StrExlInfo1(6, 1) = "АВТОР(Ы)"
        StrExlInfo1(6, 2) = "ПАРЛЛ"
        StrExlInfo1(6, 3) = "УЧНК"
        StrExlInfo1(6, 4) = "УЧБН"
        StrExlInfo1(6, 5) = "ОБЕСПЧ"
        ' The column-heading row 6 is flagged 2 (grey). Its texts are abbreviations for title,
        ' authors, grade, pupils, copies and provision. Row 5 above it is an empty merged spacer.
        IndxRowPool7(6) = 2

        ' StrExlIndx1 is the next free row in StrExlInfo1. It starts right after the seven header
        ' rows, and after the loop it is one past the last title row.
        StrExlIndx1 = 7
        PrBarAutoJob.Value = 8 : Application.DoEvents()
        ' This bound is evaluated once. The loop body removes grid rows as it goes, so the bound
        ' counts original rows, not titles.
        Dim CountSumDGV As Integer = DGVUchbSchoolProm.Rows.Count - 1

        Dim i As Integer
        Dim i1 As Integer
        Dim txLclUchbAuthor As String
        Dim intFpuId As Integer
        Dim intKolvoUchb As Integer
        Dim i2 As Integer
        Dim txLclUchbName As String
        For i = 0 To CountSumDGV
            ' The current title is always taken from row 0, because the row just handled is
            ' removed at the end of each pass and the next unprocessed row moves up to index 0.
            i1 = DGVUchbSchoolProm.Rows(0).Cells(0).Value
            intFpuId = DGVUchbSchoolProm.Rows(0).Cells(1).Value
            txLclUchbName = DGVUchbSchoolProm.Rows(0).Cells(2).Value
            txLclUchbAuthor = DGVUchbSchoolProm.Rows(0).Cells(3).Value
            vParllUchb = DGVUchbSchoolProm.Rows(0).Cells(4).Value
            intKolvoUchb = DGVUchbSchoolProm.Rows(0).Cells(5).Value
            i2 = DGVUchbSchoolProm.Rows(0).Cells(6).Value

            ' vKolvoUchn is zeroed before each call to ProcUchnKlvParll, so a title for which the
            ' call leaves it untouched is treated as having no pupils. The initial value 1 of
            ' intProcentObespch is always overwritten below.
            vKolvoUchn = 0 : Dim intProcentObespch As Integer = 1

            ' Walks from the bottom up so removing a row does not shift the rows still to be
            ' checked. Row 0 is the current title and is skipped. The copies (column 5) of every
            ' duplicate are added to intKolvoUchb, while title, authors, grade and column 6 come from the
            ' first row only.
            For r As Integer = DGVUchbSchoolProm.Rows.Count - 1 To 1 Step -1
                If DGVUchbSchoolProm.Rows(r).Cells(1).Value = intFpuId Then
                    intKolvoUchb = intKolvoUchb + DGVUchbSchoolProm.Rows(r).Cells(5).Value
                    DGVUchbSchoolProm.Rows.RemoveAt(r)
                    ' Each removed duplicate advances the outer counter as well, so the outer loop
                    ' runs once per distinct id and not once per grid row. Example: 5 rows where
                    ' two share an id take 4 outer passes, with i stepping 0, then 2, 3 and 4.
                    i = i + 1
                End If
            Next

            ' Called after vParllUchb holds this title's grade string. The value it leaves in
            ' vKolvoUchn is used as the pupil count in the percentage and in column 3.
            Call ProcUchnKlvParll()
            If vKolvoUchn = 0 Then
                ' No pupils counted for the grade is reported as full provision rather than
                ' dividing by zero.
                intProcentObespch = 100
            Else
                ' The division is floating point, and the result is rounded when stored in the
                ' Integer intProcentObespch, then capped at 100. Example: 45 copies for 60 pupils give 75, 2 for
                ' 3 give 66.67 stored as 67, and 70 for 60 give 116.67 shown as 100.
                intProcentObespch = (intKolvoUchb / vKolvoUchn) * 100
                If intProcentObespch > 100 Then : intProcentObespch = 100 : End If
            End If

            ' Columns 0 to 5 are the visible report cells. Column 6 (i2) and column 7 (the id) are
            ' stored for the title but are not written to the sheet by the loops below.
            StrExlInfo1(StrExlIndx1, 0) = txLclUchbName
            StrExlInfo1(StrExlIndx1, 1) = txLclUchbAuthor
            StrExlInfo1(StrExlIndx1, 2) = vParllUchb
            StrExlInfo1(StrExlIndx1, 3) = vKolvoUchn
            StrExlInfo1(StrExlIndx1, 4) = intKolvoUchb
            StrExlInfo1(StrExlIndx1, 5) = intProcentObespch
            StrExlInfo1(StrExlIndx1, 6) = i2
            StrExlInfo1(StrExlIndx1, 7) = intFpuId

            StrExlIndx1 = StrExlIndx1 + 1
            ' Removing row 0 last leaves the grid holding only rows not yet handled. Once every
            ' title has been taken, the grid is empty.
            DGVUchbSchoolProm.Rows.RemoveAt(0)
        Next

        PrBarAutoJob.Value = 16 : Application.DoEvents()

        '1.Создаем новый лист в книге RGrd.
        RGrd.Reset()

        PrBarAutoJob.Value = 20 : Application.DoEvents()

        RGrd.Worksheets(0).Name = "УЧБН.ЛИН."
        ' The whole sheet defaults to Text format, so header strings and contact values are shown
        ' as entered and not parsed as numbers or dates.
        RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.EntireRange, CellDataFormatFlag.Text)
        ' Header rows 0 to 6 are copied directly. Rows 0 to 6 of the sheet therefore match rows 0
        ' to 6 of StrExlInfo1 and of IndxRowPool7.
        For rowN As Integer = 0 To 6
            For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(rowN, cellN) = StrExlInfo1(rowN, cellN) : Next cellN
        Next rowN
        PrBarAutoJob.Value = 24 : Application.DoEvents()

        'Сначала 0, потом 1, потом 1-2,1-2-3-4,2,3,3-4,4,4-5,5,5-6,5-6-7,5-6-7-8-9,с 6 25, 6-7,7,7-8,7-8-9,8,8-9,9,10,10-11,11,12
        Dim indxCurRow As Integer = 7
        ' The first of a series of passes, each scanning every title row and copying those whose
        ' grade string in column 2 equals one exact value. Grades then appear in the order 0, 1,
        ' 1-2, 1-2-3-4, 2, 3, 3-4, 4, 4-5, 5, 5-6, 5-6-7, 5-6-7-8-9, 6, 6-7, 7, 7-8, 7-8-9, 8,
        ' 8-9, 9, 10, 10-11, 11, 12. Titles keep their original order within a grade, and a grade
        ' string matching none of these values never reaches the sheet. The scan runs up to and
        ' including StrExlIndx1, whose row is still unfilled and so never matches.
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "0" Then
                ' Each copied row is switched to General format before its values are written, so
                ' the numeric counts and percentage are no longer held under the sheet-wide Text
                ' format. The second call then sets the range starting at the grade column back to
                ' Text, so a value such as 1-2 stays a literal string.
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                ' Once indxCurRow passes 199, one row is appended per written row, keeping the sheet's
                ' row count ahead of the next write position.
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 28 : Application.DoEvents()
        ' Same pattern as the first pass, for titles whose grade is exactly 1. The progress value
        ' rises by 4 before each pass.
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "1" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 32 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "1-2" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 36 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "1-2-3-4" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 40 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "2" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 44 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "3" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 48 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "3-4" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 52 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "4" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 56 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "4-5" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 60 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "5" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 64 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "5-6" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 68 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "5-6-7" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 72 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            ' Only the exact string 5-6-7-8-9 matches here. A title with grades 5-6-7-8 would be
            ' skipped by every pass.
            If StrExlInfo1(irxcd, 2) = "5-6-7-8-9" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 76 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "6" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 80 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "6-7" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 84 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "7" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 88 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "7-8" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 92 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "7-8-9" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 96 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "8" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 100 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "8-9" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 104 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "9" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 108 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            ' Grade 10 is compared as a string, so it is matched only here and never by the 1
            ' pass.
            If StrExlInfo1(irxcd, 2) = "10" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.CurrentWorksheet.AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 112 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "10-11" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                ' From this pass on, rows are appended on Worksheets(0) directly instead of
                ' CurrentWorksheet. After Reset both refer to the single sheet the report is built
                ' on.
                If indxCurRow > 199 Then : RGrd.Worksheets(0).AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 116 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "11" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.Worksheets(0).AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 120 : Application.DoEvents()
        For irxcd As Integer = 7 To StrExlIndx1
            If StrExlInfo1(irxcd, 2) = "12" Then
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), CellDataFormatFlag.Text)
                For cellN As Integer = 0 To 5 : RGrd.Worksheets(0)(indxCurRow, cellN) = StrExlInfo1(irxcd, cellN) : Next cellN
                indxCurRow += 1
                If indxCurRow > 199 Then : RGrd.Worksheets(0).AppendRows(1) : End If
            End If
        Next irxcd

        PrBarAutoJob.Value = 124 : Application.DoEvents()

        ' The heading cells of the grade and numeric columns are right-aligned to sit over
        ' right-aligned numbers, and the whole heading row is made bold.
        For red As Integer = 2 To 6
            RGrd.Worksheets(0).Cells(6, red).Style.HAlign = ReoGridHorAlign.Right
        Next red
        For red As Integer = 0 To 6
            RGrd.CurrentWorksheet.Cells(6, red).Style.Bold = True
        Next red

        ' Widths are in pixels. Title and authors get wide columns, and the four short grade and
        ' number columns share one narrow width.
        RGrd.Worksheets(0).ColumnHeaders.Item(0).Width = 340
        RGrd.Worksheets(0).ColumnHeaders.Item(1).Width = 240
        RGrd.Worksheets(0).ColumnHeaders.Item(2).Width = 85
        RGrd.Worksheets(0).ColumnHeaders.Item(3).Width = 85
        RGrd.Worksheets(0).ColumnHeaders.Item(4).Width = 85
        RGrd.Worksheets(0).ColumnHeaders.Item(5).Width = 85

        PrBarAutoJob.Value = 128 : Application.DoEvents()
        ' Formatting follows the row flags. The range 0 to StrExlIndx1 - 1 covers the seven header
        ' rows plus one row per title collected, whether or not that title matched a grade pass.
        ' Data rows keep flag 0 and fall into the alignment branch, which is why reordering them
        ' by grade does not matter here.
        For irxcd As Integer = 0 To StrExlIndx1 - 1
            If IndxRowPool7(irxcd) = 1 Then
                ' Rows flagged 1 (the title, spacer, school name and spacer above the headings)
                ' are merged into one cell six columns wide, so their long text is not clipped by
                ' column 0.
                RGrd.CurrentWorksheet.MergeRange(New RangePosition(irxcd, 0, 1, 6))
            ElseIf IndxRowPool7(irxcd) = 2 Then
                For cellN As Integer = 0 To 5
                    RGrd.CurrentWorksheet.Cells(irxcd, cellN).Style.BackColor = Color.Gainsboro
                Next cellN
            ElseIf IndxRowPool7(irxcd) <> 1 And IndxRowPool7(irxcd) <> 2 Then
                RGrd.Worksheets(0).Cells(irxcd, 0).Style.HAlign = ReoGridHorAlign.Left
                RGrd.Worksheets(0).Cells(irxcd, 1).Style.HAlign = ReoGridHorAlign.Left
                RGrd.Worksheets(0).Cells(irxcd, 2).Style.HAlign = ReoGridHorAlign.Right
                RGrd.Worksheets(0).Cells(irxcd, 3).Style.HAlign = ReoGridHorAlign.Right
                RGrd.Worksheets(0).Cells(irxcd, 4).Style.HAlign = ReoGridHorAlign.Right
                RGrd.Worksheets(0).Cells(irxcd, 5).Style.HAlign = ReoGridHorAlign.Right
            End If
        Next irxcd

        PrBarAutoJob.Value = 132 : Application.DoEvents()
        ' The title row is enlarged to 18-point bold and the school-name row to 16 point with a
        ' light grey fill. Row 1 is shrunk to 10 so it reads as a gap between them.
        RGrd.Worksheets(0).RowHeaders(0).Height = 35
        RGrd.Worksheets(0).Cells(0, 0).Style.FontName = "Calibri"
        RGrd.Worksheets(0).Cells(0, 0).Style.Bold = True
        RGrd.Worksheets(0).Cells(0, 0).Style.FontSize = 18
        RGrd.Worksheets(0).RowHeaders(1).Height = 10
        RGrd.Worksheets(0).RowHeaders(2).Height = 30
        RGrd.Worksheets(0).Cells(2, 0).Style.FontName = "Calibri"
        RGrd.Worksheets(0).Cells(2, 0).Style.FontSize = 16
        RGrd.Worksheets(0).Cells(6, 0).Style.Bold = True
        RGrd.Worksheets(0).Cells(6, 6).Style.Bold = True
        RGrd.Worksheets(0).Cells(6, 12).Style.Bold = True
        RGrd.Worksheets(0).Cells(6, 16).Style.Bold = True
        RGrd.Worksheets(0).Cells(6, 17).Style.Bold = True
        RGrd.Worksheets(0).Cells(2, 0).Style.BackColor = Color.LightGray
        PrBarAutoJob.Value = 136 : Application.DoEvents()

        ' Processing is finished, so the progress bar and background panel are hidden and the grid
        ' panel holding RGrd is shown and enabled.
        PrBarAutoJob.Enabled = False
        PrBarAutoJob.Visible = False
        PanBackGround.Enabled = False
        PanBackGround.Visible = False
        PanGrid.Visible = True
        PanGrid.Enabled = True
        ' The server-send button is enabled only when SrvConnect is True. Otherwise it keeps
        ' whatever state it had before.
        If SrvConnect = True Then : BttDataSrvGo.Enabled = True : End If
        ' Marks that a report is open, and enables FormGeneral's close and save menu items so the
        ' built sheet can be closed or saved.
        vOpenFileExcel = True
        FormGeneral.mnuCloseFileExcel.Enabled = True
        FormGeneral.mnuSaveFileExcel.Enabled = True

    End Sub


End Class
