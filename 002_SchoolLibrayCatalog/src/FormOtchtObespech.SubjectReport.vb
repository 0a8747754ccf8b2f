Imports System.IO
Imports System.Text
Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports unvell.ReoGrid
Imports unvell.ReoGrid.Graphics

Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the supply report. Each report row is first laid out in StrExlInfo2 as (row, column)
    ''' text. IndxRowPool18 gets one style flag per row: 1 merges the row across the full width, 2
    ''' paints it gray, and any other value marks a data row. Everything is then copied into the
    ''' ReoGrid sheet.
    ''' </summary>
    Private Sub BttCreateReport_Click(sender As System.Object, e As System.EventArgs) Handles BttCreateReport.Click
        ' IndxOfString1 ends up holding the StrExlInfo2 row where the cabinet section header was
        ' written. Both styling loops compare every row index against it. It keeps its default of
        ' 0 when no header row is produced, because it is only assigned in the header branches of
        ' the two output loops.
        Dim IndxOfString1 As Integer

        ' The button is disabled before the work starts because the DoEvents calls below process
        ' user input mid-run. Nothing in this method enables it again.
        BttCreateReport.Enabled = False
        ' WiteAction1 is set to True here, and no line of this method sets it back. Whatever reads
        ' it elsewhere in the class sees True for as long as this report is on screen.
        WiteAction1 = True

        ' StrExlInfo2 and IndxRowPool18 are class-level arrays. This method only writes cells into
        ' them and clears neither one, so any cell it does not write keeps whatever value it
        ' already had. Row 0 carries text only in column 0. Flag 1 merges that row later, so the
        ' title spans the whole sheet width.
        StrExlInfo2(0, 0) = "Обеспеченность учебниками (в %)"
        ' Rows 0..2 are merged full-width title lines.
        IndxRowPool18(0) = 1
        ' Row 1 gets no text. With flag 1 it becomes one merged blank band, and the styling step
        ' later sets its height to 10. That leaves a thin gap between the title and the school
        ' name.
        IndxRowPool18(1) = 1

        ' When the school name in settings is still the exact placeholder message, a warning is
        ' put into title row 2 instead of a name.
        If vNameOU = "Наименование ОУ не указано в настройках" Then StrExlInfo2(2, 0) = "НАИМЕНОВАНИЕ ОУ НЕ УКАЗАНО. ВОСПОЛЬЗУЙТЕСЬ НАСТРОЙКАМИ ПРОГРАММЫ ДЛЯ УКАЗАНИЯ ДАННЫХ О ВАШЕМ ОУ" Else StrExlInfo2(2, 0) = vNameOU
        ' Row 2 holds either the school name or the warning text. Because of flag 1 it is merged
        ' across the width, and the styling step gives cell (2, 0) a 16-point Calibri font on a
        ' light gray background.
        IndxRowPool18(2) = 1
        ' The first branch produces the wide layout: grades plus stage subtotals in columns 6
        ' (0-4), 12 (5-9) and 16 (10-12), and ИТОГО in column 17. The other branch lists grades
        ' only, with grade g in column g + 1.
        Select Case vModeSelect
            ' These four mode values are tested again in two later Select Case statements: one for
            ' the class-existence labels and one for the sheet styling. A mode meant to use the
            ' wide header has to appear in all three lists. The data columns, however, follow
            ' ChkBoxSelectMode23 and not vModeSelect. The wide header only lines up with the
            ' subtotal columns when that box is checked.
            Case 43, 64, 65, 86
                ' The contact fields sit at columns 0, 8 and 13 here, and at 0, 4 and 9 in the
                ' narrow layout, so that they spread across each layout's width.
                StrExlInfo2(3, 0) = "Директор:              " & vBossFIO
                ' The director's phone goes into column 8, and the e-mail on the next line goes
                ' into column 13. Row 3 is not merged (its flag is 2), so each field stays in its
                ' own cell, and the gray band covers columns 0 through 17.
                StrExlInfo2(3, 8) = "Телефон: " & vPhoneSecretar
                StrExlInfo2(3, 13) = "e-mail: " & vEmailOU
                ' Flag 2 paints row 3 gray without merging it. Merging would collapse the three
                ' contact cells into the one in column 0.
                IndxRowPool18(3) = 2
                ' Row 4 repeats the layout of row 3 for the head of the library: name in column 0,
                ' phone in column 8, e-mail in column 13.
                StrExlInfo2(4, 0) = "Зав.библиотеки: " & vBiblioZavFIO
                StrExlInfo2(4, 8) = "Телефон: " & vBiblioZavPhone
                StrExlInfo2(4, 13) = "e-mail: " & vBiblioZavEmail
                IndxRowPool18(4) = 2
                ' Row 5 has no text and flag 1, so it becomes one merged empty band between the
                ' contacts and the column header.
                IndxRowPool18(5) = 1
                ' Row 6 is the column header. Each label sits in the column its values will later
                ' occupy. Grades 0–4 go in columns 1–5, grades 5–9 in columns 7–11 and grades
                ' 10–12 in columns 13–15, while columns 6, 12, 16 and 17 hold the totals.
                StrExlInfo2(6, 0) = "ПРЕДМЕТЫ"
                StrExlInfo2(6, 1) = "0 кл."
                StrExlInfo2(6, 2) = "1 кл."
                StrExlInfo2(6, 3) = "2 кл."
                StrExlInfo2(6, 4) = "3 кл."
                StrExlInfo2(6, 5) = "4 кл."
                StrExlInfo2(6, 6) = "Ит. 0-4"
                StrExlInfo2(6, 7) = "5 кл."
                StrExlInfo2(6, 8) = "6 кл."
                StrExlInfo2(6, 9) = "7 кл."
                StrExlInfo2(6, 10) = "8 кл."
                StrExlInfo2(6, 11) = "9 кл."
                StrExlInfo2(6, 12) = "Ит. 5-9"
                StrExlInfo2(6, 13) = "10 кл."
                StrExlInfo2(6, 14) = "11 кл."
                StrExlInfo2(6, 15) = "12 кл."
                StrExlInfo2(6, 16) = "Ит. 10-12"
                StrExlInfo2(6, 17) = "ИТОГО"

            ' In a Case clause, comma-separated items are alternatives. "Is <> 43" on its own
            ' therefore matches every value except 43, and 43 is already handled by the branch
            ' above. In practice every vModeSelect value not caught by the first branch ends up
            ' here.
            Case Is <> 43, 64, 65, 86, 12, 13, 14, 15
                ' The narrow layout places the contact fields at columns 0, 4 and 9, which spreads
                ' them over its 14 columns (0–13).
                StrExlInfo2(3, 0) = "Директор:              " & vBossFIO
                StrExlInfo2(3, 4) = "Телефон: " & vPhoneSecretar
                StrExlInfo2(3, 9) = "e-mail: " & vEmailOU
                IndxRowPool18(3) = 2
                StrExlInfo2(4, 0) = "Зав.библиотеки: " & vBiblioZavFIO
                StrExlInfo2(4, 4) = "Телефон: " & vBiblioZavPhone
                StrExlInfo2(4, 9) = "e-mail: " & vBiblioZavEmail
                IndxRowPool18(4) = 2
                IndxRowPool18(5) = 1
                ' In the narrow header, grade g sits in column g + 1. That is exactly where the
                ' narrow output loop copies grid cell g + 1, so the header and the values match
                ' one to one.
                StrExlInfo2(6, 0) = "ПРЕДМЕТЫ"
                StrExlInfo2(6, 1) = "0 кл."
                StrExlInfo2(6, 2) = "1 кл."
                StrExlInfo2(6, 3) = "2 кл."
                StrExlInfo2(6, 4) = "3 кл."
                StrExlInfo2(6, 5) = "4 кл."
                StrExlInfo2(6, 6) = "5 кл."
                StrExlInfo2(6, 7) = "6 кл."
                StrExlInfo2(6, 8) = "7 кл."
                StrExlInfo2(6, 9) = "8 кл."
                StrExlInfo2(6, 10) = "9 кл."
                StrExlInfo2(6, 11) = "10 кл."
                StrExlInfo2(6, 12) = "11 кл."
                StrExlInfo2(6, 13) = "12 кл."
        End Select
        ' Row 6 is gray in both layouts. It is set after the Select Case, so it applies to any
        ' mode.
        IndxRowPool18(6) = 2
        ' Row 6 is the column header, so data rows start at row 7. vStrIndxObespProm keeps the
        ' index of that first data row.
        StrExlIndx2 = 7
        ' vStrIndxObespProm is set to 7 here and is not read again in this method.
        vStrIndxObespProm = StrExlIndx2
        ' i is the DGVEndData row index shared by the ordinary-subject section and the cabinet
        ' section. Each Rows.Add is followed by writes to Rows(i) and then by i = i + 1. The
        ' output loops later reuse i as their own loop variable.
        Dim i As Integer = 0
        ' ChisloIntermed1 is a Single that receives a grid cell value through implicit conversion
        ' before rounding. A ratio such as 0.8333 is therefore held with Single precision before
        ' Math.Round turns it into 0.83.
        Dim ChisloIntermed1 As Single
        ' When ChkBoxSelectMode02 is unchecked, no ordinary subject rows are added. The grid then
        ' receives only the cabinet section, and only in the modes listed further down. If neither
        ' part adds a row, the method exits early at the CurrentRow check.
        If ChkBoxSelectMode02.Checked = True Then
            ' TablePredm supplies two things: the subject-name order that decides the order rows
            ' are emitted in, and the id-to-name mapping that turns PredmtArryInt's subject ids
            ' into display names.
            Dim TablePredm As New DataTable
            ' Modes 41, 63, 64 and 86 read the subject list through TmpPrdStr; the rest read it
            ' through LclConStr. The query is the same, and later code reads its columns by
            ' position: 0 is the id, 1 is the name.
            If vModeSelect = 41 Or vModeSelect = 63 Or vModeSelect = 64 Or vModeSelect = 86 Then
                ' An OleDbDataAdapter opens a closed connection for Fill and returns it to its
                ' prior state afterwards. The method therefore does not need to open TmpPrdStr or
                ' LclConStr itself.
                Dim PrdSel As New OleDbCommand("SELECT [UchPredmet].[id],[UchPredmet].[predmet] FROM [UchPredmet] ORDER BY [UchPredmet].[predmet]", TmpPrdStr)
                Dim DAPrdJrl As New OleDbDataAdapter(PrdSel)
                DAPrdJrl.Fill(TablePredm)
            Else
                Dim PrdSel As New OleDbCommand("SELECT [UchPredmet].[id],[UchPredmet].[predmet] FROM [UchPredmet] ORDER BY [UchPredmet].[predmet]", LclConStr)
                Dim DAPrdJrl As New OleDbDataAdapter(PrdSel)
                DAPrdJrl.Fill(TablePredm)
            End If

            ' PredmNumerator and PredmDenominator are Integers copied from PredmtArryInt. The "/"
            ' operator on two Integers yields a Double, which is then converted into the Decimal
            ' PredmNumer.
            Dim qq, PredmIndx, PredmNumerator, PredmDenominator As Integer
            Dim PredmName As String
            Dim PredmNumer As Decimal
            Dim Strok, zz As Integer
            ' Rows of PredmtArryInt hold: column 0 the grade, 1 the numerator, 2 the denominator,
            ' 3 the subject id. All rows of one subject are collapsed into a single DGVEndData
            ' row, in the subject-name order of TablePredm. The scan over all Iteration rows is
            ' repeated for every subject.
            For qq = 0 To TablePredm.Rows.Count - 1
                ' The subject id of the current TablePredm row is what each PredmtArryInt row is
                ' matched against in column 3.
                PredmIndx = TablePredm(qq)(0)
                ' Only the first Iteration rows of PredmtArryInt are examined, so Iteration must
                ' equal the number of filled rows. A subject that has no matching row in that
                ' range produces no grid row at all.
                For Strok = 0 To Iteration - 1
                    If PredmtArryInt(Strok, 3) = PredmIndx Then
                        PredmNumerator = PredmtArryInt(Strok, 1)
                        PredmDenominator = PredmtArryInt(Strok, 2)
                        PredmName = TablePredm(qq)(1)
                        ' A zero denominator gives a ratio of 1 (100%), so a zero requirement
                        ' reads as fully supplied instead of dividing by zero.
                        If PredmDenominator = 0 Then
                            PredmNumerator = 1
                            PredmDenominator = 1
                        End If
                        ' For example, 20 books for 25 required gives 20 / 25 = 0.8. After the cap
                        ' below, 0.8 is stored in the grade's cell and later shown as 80.
                        PredmNumer = PredmNumerator / PredmDenominator
                        ' The ratio is capped at 1 so that oversupply never shows above 100%. For
                        ' example, 30 / 25 = 1.2 is stored as 1.
                        If PredmNumer > 1 Then PredmNumer = 1
                        ' Rows.Add with a single value puts the subject name into cell 0. The
                        ' other cells are filled just below, through Rows(i), which relies on i
                        ' being the index of this new row.
                        DGVEndData.Rows.Add(PredmName)
                        ' Grade cells without data hold "-". Every IsNumeric check further down
                        ' skips them, so they take no part in the stage subtotals.
                        For zzz = 1 To 13
                            DGVEndData.Rows(i).Cells(zzz).Value = "-"
                        Next
                        ' Grade g goes into cell g + 1, because cell 0 holds the subject name.
                        ' Grade 0 therefore lands in cell 1 and grade 12 in cell 13.
                        DGVEndData.Rows(i).Cells(PredmtArryInt(Strok, 0) + 1).Value = PredmNumer
                        ' Cell 14 carries the subject id. It is copied into column 18 of
                        ' StrExlInfo2 in the subtotal layout and is never written to the sheet.
                        DGVEndData.Rows(i).Cells(14).Value = PredmIndx
                        ' The inner scan only looks forward from the first matching row. Earlier
                        ' rows of the same subject cannot exist unconsumed, because the first
                        ' match for a subject is always the row that starts its summary row.
                        For zz = Strok + 1 To Iteration - 1
                            ' Later rows of the same subject fill their own grade cell when that
                            ' cell still holds "-". When it already holds a value, the new ratio is
                            ' averaged with that value: 0.8 then 0.6 gives 0.7,
                            ' and a third entry of 0.9 then gives (0.7 + 0.9) / 2 = 0.8.
                            If PredmtArryInt(zz, 3) = PredmIndx AndAlso DGVEndData.Rows(i).Cells(PredmtArryInt(zz, 0) + 1).Value.ToString = "-" Then
                                PredmNumerator = PredmtArryInt(zz, 1)
                                PredmDenominator = PredmtArryInt(zz, 2)
                                If PredmDenominator = 0 Then
                                    PredmNumerator = 1
                                    PredmDenominator = 1
                                End If
                                PredmNumer = PredmNumerator / PredmDenominator
                                If PredmNumer > 1 Then PredmNumer = 1
                                DGVEndData.Rows(i).Cells(PredmtArryInt(zz, 0) + 1).Value = PredmNumer
                                ' A consumed row gets 999 in all four columns, so its subject id
                                ' no longer matches any real id and the outer scan does not emit
                                ' it again as a separate row.
                                PredmtArryInt(zz, 0) = 999
                                PredmtArryInt(zz, 1) = 999
                                PredmtArryInt(zz, 2) = 999
                                PredmtArryInt(zz, 3) = 999
                                Strok = Strok + 1
                            ElseIf PredmtArryInt(zz, 3) = PredmIndx Then
                                PredmNumerator = PredmtArryInt(zz, 1)
                                PredmDenominator = PredmtArryInt(zz, 2)
                                If PredmDenominator = 0 Then
                                    PredmNumerator = 1
                                    PredmDenominator = 1
                                End If
                                ' The value already in the grade cell is read back as a Decimal,
                                ' so the average is computed in Decimal arithmetic, with the new
                                ' ratio converted from Double.
                                Dim PredmNumerPoPool As Decimal = CDec(DGVEndData.Rows(i).Cells(PredmtArryInt(zz, 0) + 1).Value)
                                PredmNumer = (PredmNumerPoPool + (PredmNumerator / PredmDenominator)) / 2
                                If PredmNumer > 1 Then PredmNumer = 1
                                DGVEndData.Rows(i).Cells(PredmtArryInt(zz, 0) + 1).Value = PredmNumer
                                PredmtArryInt(zz, 0) = 999
                                PredmtArryInt(zz, 1) = 999
                                PredmtArryInt(zz, 2) = 999
                                PredmtArryInt(zz, 3) = 999
                                Strok = Strok + 1
                            End If
                        Next
                        ' i must always equal the index of the row last added. This holds only if
                        ' DGVEndData is empty when the method starts.
                        i = i + 1
                    End If
                Next
            Next
        End If

        ' Modes 42, 63, 65 and 86 append the section of cabinet sets: a header row, then one row
        ' for each checked subject.
        If vModeSelect = 42 Or vModeSelect = 63 Or vModeSelect = 65 Or vModeSelect = 86 Then
            ' The prefix "яя-" sorts after ordinary subject names and before the "яяя " rows of
            ' the cabinet subjects, so the Sort below puts this header directly above its own
            ' subjects at the end of the list. The prefixes are stripped before output.
            DGVEndData.Rows.Add("яя- Комплекты 'на кабинет'")
            ' The header row has "-" in every column, including the subject id column, which ends
            ' up as "-" in column 18 of StrExlInfo2.
            For IZO01 = 1 To DGVEndData.ColumnCount - 1
                ' The loop covers columns 1 through ColumnCount - 1, so every non-name cell of the
                ' header row holds "-". All IsNumeric checks in the output loops then skip it, and
                ' its subtotal cells come out empty.
                DGVEndData.Rows(i).Cells(IZO01).Value = "-"
            Next
            ' i is advanced after the header row so that the first cabinet subject row is written
            ' into Rows(i) correctly.
            i = i + 1


            ' Each of the four cabinet subjects (art, music, technology, physical education) is
            ' included only when its check box is ticked. Each one adds exactly one summary row,
            ' whatever the number of source rows in its own grid.
            If ChkBoxIZO.Checked = True Then
                Dim ObespIZOPredmId As Integer
                ' The subject id is looked up by its exact name in the local database, even in
                ' modes that read the subject list through TmpPrdStr.
                Dim PredmSelectPrfl As New OleDbCommand("SELECT [UchPredmet].[id] FROM [UchPredmet] WHERE [UchPredmet].[predmet]='Изобразительное искусство'", LclConStr)
                Dim DAPrfSelectPrfl As New OleDbDataAdapter(PredmSelectPrfl)
                Dim TablePrfPredmObes As New DataTable
                Try
                    ' Any failure falls back to a fixed id, including a query that returns no row,
                    ' where reading row 0 throws. The connection is closed if it was left open.
                    DAPrfSelectPrfl.Fill(TablePrfPredmObes)
                    ' The first column of the first result row is taken as the id and converted to
                    ' Integer. Several rows with the same name would still give just one id, the
                    ' one from row 0.
                    ObespIZOPredmId = TablePrfPredmObes(0)(0)
                Catch ex As Exception
                    If LclConStr.State = ConnectionState.Open Then
                        LclConStr.Close()
                    End If
                    ObespIZOPredmId = 10        ' Значение 10 это ид учебника Изобразительное искусство
                    ' The log entry is appended to the file at VariablesKit.LogFilePth in UTF-8,
                    ' with the TimeString time as a prefix. Using closes the writer even if
                    ' WriteLine throws.
                    If VariablesKit.LogEnabled = True Then
                        Using sw As New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                            ' Only the first 200 characters of the exception text are logged, and
                            ' only when logging is enabled.
                            sw.WriteLine(TimeString & "  Не удалось выяснить идэшник предмета ИЗО в локальной базе. Установили значение в ручную..." & vbNewLine & Strings.Left(ex.ToString, 200))
                        End Using
                    End If
                End Try

                ' StrArry31: index 0 is the label, 1..13 are the grade cells (grade g at index g +
                ' 1), and 14 is the subject id, matching the 15 columns read from DGVEndData. In
                ' NumArry31, slot 0 holds the current row's ratio, slots 1..30 hold ratios of
                ' later rows with the same grade label, and 999.99 marks an unused slot.
                Dim StrArry31(14) As String
                Dim NumArry31(30) As Decimal
                ' The label carries the four-character prefix "яяя ". Both output paths recognise
                ' it with Left(…, 4) and remove it with Right(…, Len - 4). Changing the prefix
                ' length would break that stripping.
                StrArry31(0) = "яяя Изобразительное искусство"
                For IZO01 = 1 To 13
                    StrArry31(IZO01) = "-"
                Next
                ' The Integer id is stored as text in slot 14. It is copied into the grid's
                ' subject-id cell and, in the wide layout, ends up in column 18 of StrExlInfo2.
                StrArry31(14) = ObespIZOPredmId
                ' DGVIZO rows are read in their current display order. That order decides which
                ' row becomes the base for a grade label and which row's average is written last
                ' when labels overlap.
                For Strok = 0 To DGVIZO.Rows.Count - 1
                    ' DGVIZO columns: 2 is the grade label, 3 the numerator, 4 the denominator.
                    ' Rows with a denominator of zero or less are skipped, and this is also how
                    ' rows already merged into an earlier row are skipped.
                    If DGVIZO.Rows(Strok).Cells(4).Value > 0 Then
                        For Stlb = 0 To 30
                            ' All 31 slots are reset to the 999.99 marker for every base row.
                            ' Without this, ratios collected for an earlier label would be counted
                            ' again in the next average.
                            NumArry31(Stlb) = 999.99
                        Next
                        ' The cell values are divided through late binding. A capped ratio above 1
                        ' cannot occur here, because of the next line: 30 / 25 = 1.2 becomes 1.
                        NumArry31(0) = DGVIZO.Rows(Strok).Cells(3).Value / DGVIZO.Rows(Strok).Cells(4).Value
                        If NumArry31(0) > 1 Then NumArry31(0) = 1
                        ' For the last row there are no later rows to merge, so the inner scan is
                        ' skipped and only slot 0 is averaged, which gives the ratio itself.
                        If Strok < DGVIZO.Rows.Count - 1 Then
                            ' IndxMassiv31Znam is the next free slot in NumArry31. It starts at 1
                            ' because slot 0 already holds the base row's ratio.
                            Dim IndxMassiv31Znam As Integer = 1
                            For Zz = Strok + 1 To DGVIZO.Rows.Count - 1
                                ' A row merges when its grade label in cell 2 equals the base
                                ' row's label and its denominator is still positive. VB's And
                                ' evaluates both comparisons; it does not short-circuit.
                                If DGVIZO.Rows(Zz).Cells(2).Value = DGVIZO.Rows(Strok).Cells(2).Value And DGVIZO.Rows(Zz).Cells(4).Value > 0 Then
                                    NumArry31(IndxMassiv31Znam) = DGVIZO.Rows(Zz).Cells(3).Value / DGVIZO.Rows(Zz).Cells(4).Value
                                    If NumArry31(IndxMassiv31Znam) > 1 Then NumArry31(IndxMassiv31Znam) = 1
                                    ' Zeroing the denominator marks the row as merged so that the
                                    ' outer loop skips it. This writes into DGVIZO itself, so
                                    ' those rows stay zeroed after the report is built.
                                    DGVIZO.Rows(Zz).Cells(4).Value = 0
                                    ' Each merged row takes the next slot. Two later rows with the
                                    ' same label fill slots 1 and 2, and the rest keep the marker.
                                    IndxMassiv31Znam += 1
                                End If
                            Next
                        End If
                        ' The counter starts at 1 to count slot 0. For example, ratios 0.9 and 0.6
                        ' for the same label give (0.9 + 0.6) / 2 = 0.75.
                        Dim IndxMassiv31Chisl As Integer = 1
                        For Stlbc = 1 To 30
                            ' Slots still holding 999.99 are unused and skipped, so only real
                            ' ratios enter the sum. For example, slots 0.9, 0.6, 999.99… give a
                            ' sum of 1.5 and a count of 2.
                            If Convert.ToDouble(NumArry31(Stlbc)) <> 999.99 Then
                                NumArry31(0) = NumArry31(0) + NumArry31(Stlbc)
                                IndxMassiv31Chisl += 1
                            End If
                        Next
                        ' The base row's own ratio and every merged ratio carry equal weight. This
                        ' is unlike the ordinary-subject section, where a third entry is averaged
                        ' pairwise with the running value.
                        NumArry31(0) = NumArry31(0) / IndxMassiv31Chisl

                        ' The grade label selects the grade cells to fill. A range such as
                        ' "1-2-3-4" writes the same average into cells 2..5. A label not listed
                        ' here leaves the cells at "-". When labels overlap, the row processed
                        ' last overwrites the cells it shares with earlier rows.
                        Select Case DGVIZO.Rows(Strok).Cells(2).Value.ToString
                            Case "0"
                                ' StrArry31 is a String array, so the Decimal is stored as text in
                                ' the current culture's format. IsNumeric and CSng later read it
                                ' back under the same culture.
                                StrArry31(1) = NumArry31(0)
                            Case "1"
                                StrArry31(2) = NumArry31(0)
                            Case "1-2"
                                StrArry31(2) = NumArry31(0)
                                StrArry31(3) = NumArry31(0)
                            Case "1-2-3-4"
                                StrArry31(2) = NumArry31(0)
                                StrArry31(3) = NumArry31(0)
                                StrArry31(4) = NumArry31(0)
                                StrArry31(5) = NumArry31(0)
                            Case "2"
                                StrArry31(3) = NumArry31(0)
                            Case "3"
                                StrArry31(4) = NumArry31(0)
                            Case "3-4"
                                StrArry31(4) = NumArry31(0)
                                StrArry31(5) = NumArry31(0)
                            Case "4"
                                StrArry31(5) = NumArry31(0)
                            Case "4-5"
                                StrArry31(5) = NumArry31(0)
                                StrArry31(6) = NumArry31(0)
                            Case "5"
                                StrArry31(6) = NumArry31(0)
                            Case "5-6"
                                StrArry31(6) = NumArry31(0)
                                StrArry31(7) = NumArry31(0)
                            Case "5-6-7"
                                StrArry31(6) = NumArry31(0)
                                StrArry31(7) = NumArry31(0)
                                StrArry31(8) = NumArry31(0)
                            Case "5-6-7-8-9"
                                StrArry31(6) = NumArry31(0)
                                StrArry31(7) = NumArry31(0)
                                StrArry31(8) = NumArry31(0)
                                StrArry31(9) = NumArry31(0)
                                StrArry31(10) = NumArry31(0)
                            Case "6"
                                StrArry31(7) = NumArry31(0)
                            Case "6-7"
                                StrArry31(7) = NumArry31(0)
                                StrArry31(8) = NumArry31(0)
                            Case "7"
                                StrArry31(8) = NumArry31(0)
                            Case "7-8"
                                StrArry31(8) = NumArry31(0)
                                StrArry31(9) = NumArry31(0)
                            Case "7-8-9"
                                StrArry31(8) = NumArry31(0)
                                StrArry31(9) = NumArry31(0)
                                StrArry31(10) = NumArry31(0)
                            Case "8"
                                StrArry31(9) = NumArry31(0)
                            Case "8-9"
                                StrArry31(9) = NumArry31(0)
                                StrArry31(10) = NumArry31(0)
                            Case "9"
                                StrArry31(10) = NumArry31(0)
                            Case "10"
                                StrArry31(11) = NumArry31(0)
                            Case "10-11"
                                StrArry31(11) = NumArry31(0)
                                StrArry31(12) = NumArry31(0)
                            Case "11"
                                StrArry31(12) = NumArry31(0)
                            Case "12"
                                StrArry31(13) = NumArry31(0)
                        End Select
                    End If
                Next
                ' One summary row per cabinet subject. Grades with no usable rows keep "-".
                DGVEndData.Rows.Add(StrArry31(0))
                ' The copy runs over columns 1 through ColumnCount - 1 and reads StrArry31 by the
                ' same index. It assumes the grid has no more than 15 columns (indices 0–14), the
                ' size of StrArry31.
                For IZO01 = 1 To DGVEndData.ColumnCount - 1
                    DGVEndData.Rows(i).Cells(IZO01).Value = StrArry31(IZO01)
                Next
                i = i + 1

            End If

            ' Music follows the same merging and averaging as the art block, using DGVMUSIC and
            ' its own fallback id.
            If ChkBoxMusic.Checked = True Then
                Dim ObespMusicPredmId As Integer
                ' The music id is looked up by its exact stored name through LclConStr, as in the
                ' art block, and ends up in slot 14 of StrArry32.
                Dim PredmSelect31 As New OleDbCommand("SELECT [UchPredmet].[id] FROM [UchPredmet] WHERE [UchPredmet].[predmet]='Музыка'", LclConStr)
                Dim ObespSprav31 As New OleDbDataAdapter(PredmSelect31)
                Dim VivodObesp31 As New DataTable
                Try
                    ObespSprav31.Fill(VivodObesp31)
                    ObespMusicPredmId = VivodObesp31(0)(0)
                Catch ex As Exception
                    If LclConStr.State = ConnectionState.Open Then
                        LclConStr.Close()
                    End If
                    ObespMusicPredmId = 21 ' Значение 21 это ид учебника Музыка
                    If VariablesKit.LogEnabled = True Then
                        Using sw As New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Не удалось выяснить идэшник предмета Музыка в локальной базе. Установили значение в ручную..." & vbNewLine & Strings.Left(ex.ToString, 200))
                        End Using
                    End If
                End Try
                ' Fresh arrays are declared for this block, so no values carry over from the art
                ' block even when both check boxes are ticked.
                Dim StrArry32(14) As String
                Dim NumArry32(30) As Decimal
                ' The "яяя " prefix places the music row among the other cabinet rows after
                ' sorting, in alphabetical order of the remaining name.
                StrArry32(0) = "яяя Музыка"
                For Music1 = 1 To 13
                    StrArry32(Music1) = "-"
                Next
                StrArry32(14) = ObespMusicPredmId
                For Strok = 0 To DGVMUSIC.Rows.Count - 1
                    ' Rows whose denominator is zero, negative, or was zeroed by an earlier merge
                    ' in this loop are skipped entirely and add nothing to any grade.
                    If DGVMUSIC.Rows(Strok).Cells(4).Value > 0 Then
                        For Stlb = 0 To 30
                            NumArry32(Stlb) = 999.99
                        Next
                        ' The base ratio is capped at 1 on the next line, exactly as in the art
                        ' block.
                        NumArry32(0) = DGVMUSIC.Rows(Strok).Cells(3).Value / DGVMUSIC.Rows(Strok).Cells(4).Value
                        If NumArry32(0) > 1 Then NumArry32(0) = 1
                        If Strok < DGVMUSIC.Rows.Count - 1 Then
                            Dim IndxMassiv32Znam As Integer = 1
                            For Zz = Strok + 1 To DGVMUSIC.Rows.Count - 1
                                If DGVMUSIC.Rows(Zz).Cells(2).Value = DGVMUSIC.Rows(Strok).Cells(2).Value And DGVMUSIC.Rows(Zz).Cells(4).Value > 0 Then
                                    NumArry32(IndxMassiv32Znam) = DGVMUSIC.Rows(Zz).Cells(3).Value / DGVMUSIC.Rows(Zz).Cells(4).Value
                                    If NumArry32(IndxMassiv32Znam) > 1 Then NumArry32(IndxMassiv32Znam) = 1
                                    ' Zeroing the denominator in DGVMUSIC both marks the row as
                                    ' merged for this loop and leaves the grid changed after the
                                    ' report is built. A second run of this method over the same
                                    ' grid would treat those rows as empty.
                                    DGVMUSIC.Rows(Zz).Cells(4).Value = 0
                                    IndxMassiv32Znam += 1
                                End If
                            Next
                        End If
                        ' The count starts at 1 for the base ratio in slot 0 and grows by one for
                        ' each non-marker slot found among slots 1 to 30.
                        Dim IndxMassiv32Chisl As Integer = 1
                        For Stlbc = 1 To 30
                            If Convert.ToDouble(NumArry32(Stlbc)) <> 999.99 Then
                                NumArry32(0) = NumArry32(0) + NumArry32(Stlbc)
                                IndxMassiv32Chisl += 1
                            End If
                        Next
                        NumArry32(0) = NumArry32(0) / IndxMassiv32Chisl

                        ' The same grade-label table as in the art block maps labels to StrArry32
                        ' indices, grade g at index g + 1.
                        Select Case DGVMUSIC.Rows(Strok).Cells(2).Value.ToString
                            Case "0"
                                StrArry32(1) = NumArry32(0)
                            Case "1"
                                StrArry32(2) = NumArry32(0)
                            Case "1-2"
                                StrArry32(2) = NumArry32(0)
                                StrArry32(3) = NumArry32(0)
                            Case "1-2-3-4"
                                StrArry32(2) = NumArry32(0)
                                StrArry32(3) = NumArry32(0)
                                StrArry32(4) = NumArry32(0)
                                StrArry32(5) = NumArry32(0)
                            Case "2"
                                StrArry32(3) = NumArry32(0)
                            Case "3"
                                StrArry32(4) = NumArry32(0)
                            Case "3-4"
                                StrArry32(4) = NumArry32(0)
                                StrArry32(5) = NumArry32(0)
                            Case "4"
                                StrArry32(5) = NumArry32(0)
                            Case "4-5"
                                StrArry32(5) = NumArry32(0)
                                StrArry32(6) = NumArry32(0)
                            Case "5"
                                StrArry32(6) = NumArry32(0)
                            Case "5-6"
                                StrArry32(6) = NumArry32(0)
                                StrArry32(7) = NumArry32(0)
                            Case "5-6-7"
                                StrArry32(6) = NumArry32(0)
                                StrArry32(7) = NumArry32(0)
                                StrArry32(8) = NumArry32(0)
                            Case "5-6-7-8-9"
                                StrArry32(6) = NumArry32(0)
                                StrArry32(7) = NumArry32(0)
                                StrArry32(8) = NumArry32(0)
                                StrArry32(9) = NumArry32(0)
                                StrArry32(10) = NumArry32(0)
                            Case "6"
                                StrArry32(7) = NumArry32(0)
                            Case "6-7"
                                StrArry32(7) = NumArry32(0)
                                StrArry32(8) = NumArry32(0)
                            Case "7"
                                StrArry32(8) = NumArry32(0)
                            Case "7-8"
                                StrArry32(8) = NumArry32(0)
                                StrArry32(9) = NumArry32(0)
                            Case "7-8-9"
                                StrArry32(8) = NumArry32(0)
                                StrArry32(9) = NumArry32(0)
                                StrArry32(10) = NumArry32(0)
                            Case "8"
                                StrArry32(9) = NumArry32(0)
                            Case "8-9"
                                StrArry32(9) = NumArry32(0)
                                StrArry32(10) = NumArry32(0)
                            Case "9"
                                StrArry32(10) = NumArry32(0)
                            Case "10"
                                StrArry32(11) = NumArry32(0)
                            Case "10-11"
                                StrArry32(11) = NumArry32(0)
                                StrArry32(12) = NumArry32(0)
                            Case "11"
                                StrArry32(12) = NumArry32(0)
                            Case "12"
                                StrArry32(13) = NumArry32(0)
                        End Select
                    End If
                Next
                ' One summary row is added for music and filled from StrArry32 over the same
                ' column range as the art row.
                DGVEndData.Rows.Add(StrArry32(0))
                For Vivod3102 = 1 To DGVEndData.ColumnCount - 1
                    DGVEndData.Rows(i).Cells(Vivod3102).Value = StrArry32(Vivod3102)
                Next
                i = i + 1
            End If

            ' Technology follows the same merging and averaging as the art block, using DGVTECHNO
            ' and its own fallback id.
            If ChkBoxTechno.Checked = True Then
                Dim ObespTehnPredmId As Integer
                ' The technology id is resolved by its exact stored name through LclConStr. When
                ' the query fails or returns no row, the fixed value in the Catch is used instead.
                Dim PredmSelect33 As New OleDbCommand("SELECT [UchPredmet].[id] FROM [UchPredmet] WHERE [UchPredmet].[predmet]='Технология'", LclConStr)
                Dim ObespSprav33 As New OleDbDataAdapter(PredmSelect33)
                Dim VivodObesp33 As New DataTable
                Try
                    ObespSprav33.Fill(VivodObesp33)
                    ObespTehnPredmId = VivodObesp33(0)(0)
                Catch ex As Exception
                    If LclConStr.State = ConnectionState.Open Then
                        LclConStr.Close()
                    End If
                    ObespTehnPredmId = 34 ' Значение 34 это ид учебника Технология
                    If VariablesKit.LogEnabled = True Then
                        Using sw As New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Не удалось выяснить идэшник предмета Технология в локальной базе. Установили значение в ручную..." & vbNewLine & Strings.Left(ex.ToString, 200))
                        End Using
                    End If
                End Try
                ' StrArry33 and NumArry33 follow the same index layout as the art arrays: label,
                ' grade cells 1–13, id at 14, and a base ratio plus 30 merge slots.
                Dim StrArry33(14) As String
                Dim NumArry33(30) As Decimal
                StrArry33(0) = "яяя Технология"
                For Teh1 = 1 To 13
                    StrArry33(Teh1) = "-"
                Next
                StrArry33(14) = ObespTehnPredmId
                ' DGVTECHNO is processed in row order. A row is the base for its label only if no
                ' earlier row with the same label has already merged and zeroed it.
                For Strok = 0 To DGVTECHNO.Rows.Count - 1
                    If DGVTECHNO.Rows(Strok).Cells(4).Value > 0 Then
                        For Stlb = 0 To 30
                            NumArry33(Stlb) = 999.99
                        Next
                        NumArry33(0) = DGVTECHNO.Rows(Strok).Cells(3).Value / DGVTECHNO.Rows(Strok).Cells(4).Value
                        If NumArry33(0) > 1 Then NumArry33(0) = 1
                        If Strok < DGVTECHNO.Rows.Count - 1 Then
                            Dim IndxMassiv33Znam As Integer = 1
                            For Zz = Strok + 1 To DGVTECHNO.Rows.Count - 1
                                If DGVTECHNO.Rows(Zz).Cells(2).Value = DGVTECHNO.Rows(Strok).Cells(2).Value And DGVTECHNO.Rows(Zz).Cells(4).Value > 0 Then
                                    NumArry33(IndxMassiv33Znam) = DGVTECHNO.Rows(Zz).Cells(3).Value / DGVTECHNO.Rows(Zz).Cells(4).Value
                                    If NumArry33(IndxMassiv33Znam) > 1 Then NumArry33(IndxMassiv33Znam) = 1
                                    ' Merged rows in DGVTECHNO have their denominator cell set to
                                    ' 0, which also changes what the grid shows afterwards.
                                    DGVTECHNO.Rows(Zz).Cells(4).Value = 0
                                    IndxMassiv33Znam += 1
                                End If
                            Next
                        End If
                        Dim IndxMassiv33Chisl As Integer = 1
                        For Stlbc = 1 To 30
                            If Convert.ToDouble(NumArry33(Stlbc)) <> 999.99 Then
                                NumArry33(0) = NumArry33(0) + NumArry33(Stlbc)
                                IndxMassiv33Chisl += 1
                            End If
                        Next
                        ' For example, a base ratio of 1 and one merged ratio of 0.5 give (1 +
                        ' 0.5) / 2 = 0.75 for that label's grades.
                        NumArry33(0) = NumArry33(0) / IndxMassiv33Chisl

                        Select Case DGVTECHNO.Rows(Strok).Cells(2).Value.ToString
                            Case "0"
                                StrArry33(1) = NumArry33(0)
                            Case "1"
                                StrArry33(2) = NumArry33(0)
                            Case "1-2"
                                StrArry33(2) = NumArry33(0)
                                StrArry33(3) = NumArry33(0)
                            Case "1-2-3-4"
                                StrArry33(2) = NumArry33(0)
                                StrArry33(3) = NumArry33(0)
                                StrArry33(4) = NumArry33(0)
                                StrArry33(5) = NumArry33(0)
                            Case "2"
                                StrArry33(3) = NumArry33(0)
                            Case "3"
                                StrArry33(4) = NumArry33(0)
                            Case "3-4"
                                StrArry33(4) = NumArry33(0)
                                StrArry33(5) = NumArry33(0)
                            Case "4"
                                StrArry33(5) = NumArry33(0)
                            Case "4-5"
                                StrArry33(5) = NumArry33(0)
                                StrArry33(6) = NumArry33(0)
                            Case "5"
                                StrArry33(6) = NumArry33(0)
                            Case "5-6"
                                StrArry33(6) = NumArry33(0)
                                StrArry33(7) = NumArry33(0)
                            Case "5-6-7"
                                StrArry33(6) = NumArry33(0)
                                StrArry33(7) = NumArry33(0)
                                StrArry33(8) = NumArry33(0)
                            Case "5-6-7-8-9"
                                StrArry33(6) = NumArry33(0)
                                StrArry33(7) = NumArry33(0)
                                StrArry33(8) = NumArry33(0)
                                StrArry33(9) = NumArry33(0)
                                StrArry33(10) = NumArry33(0)
                            Case "6"
                                StrArry33(7) = NumArry33(0)
                            Case "6-7"
                                StrArry33(7) = NumArry33(0)
                                StrArry33(8) = NumArry33(0)
                            Case "7"
                                StrArry33(8) = NumArry33(0)
                            Case "7-8"
                                StrArry33(8) = NumArry33(0)
                                StrArry33(9) = NumArry33(0)
                            Case "7-8-9"
                                StrArry33(8) = NumArry33(0)
                                StrArry33(9) = NumArry33(0)
                                StrArry33(10) = NumArry33(0)
                            Case "8"
                                StrArry33(9) = NumArry33(0)
                            Case "8-9"
                                StrArry33(9) = NumArry33(0)
                                StrArry33(10) = NumArry33(0)
                            Case "9"
                                StrArry33(10) = NumArry33(0)
                            Case "10"
                                StrArry33(11) = NumArry33(0)
                            Case "10-11"
                                StrArry33(11) = NumArry33(0)
                                StrArry33(12) = NumArry33(0)
                            Case "11"
                                StrArry33(12) = NumArry33(0)
                            Case "12"
                                StrArry33(13) = NumArry33(0)
                        End Select
                    End If
                Next
                ' The technology summary row is added after the music row, if any. The final order
                ' is decided by the sort, not by this order of insertion.
                DGVEndData.Rows.Add(StrArry33(0))
                For Vivod330 = 1 To DGVEndData.ColumnCount - 1
                    DGVEndData.Rows(i).Cells(Vivod330).Value = StrArry33(Vivod330)
                Next
                i = i + 1
            End If

            ' Physical education follows the same merging and averaging as the art block, using
            ' DGVFIZRA and its own fallback id.
            If ChkBoxFizra.Checked = True Then
                Dim ObespFizraPredmId As Integer
                ' The physical education id is looked up by its exact stored name, with the fixed
                ' fallback in the Catch when that fails.
                Dim PredmSelect36 As New OleDbCommand("SELECT [UchPredmet].[id] FROM [UchPredmet] WHERE [UchPredmet].[predmet]='Физическая культура'", LclConStr)
                Dim ObespSprav36 As New OleDbDataAdapter(PredmSelect36)
                Dim VivodObesp36 As New DataTable
                Try
                    ObespSprav36.Fill(VivodObesp36)
                    ObespFizraPredmId = VivodObesp36(0)(0)
                Catch ex As Exception
                    If LclConStr.State = ConnectionState.Open Then
                        LclConStr.Close()
                    End If
                    ObespFizraPredmId = 36 ' Значение 36 это ид учебника Физическая культура
                    If VariablesKit.LogEnabled = True Then
                        Using sw As New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Не удалось выяснить идэшник предмета Физическая культура в локальной базе. Установили значение в ручную..." & vbNewLine & Strings.Left(ex.ToString, 200))
                        End Using
                    End If
                End Try
                Dim StrArry36(14) As String
                Dim NumArry36(30) As Decimal
                ' After the prefix is stripped, this row displays as "Физическая культура" under
                ' the cabinet section header.
                StrArry36(0) = "яяя Физическая культура"
                For Fizra01 = 1 To 13
                    StrArry36(Fizra01) = "-"
                Next
                StrArry36(14) = ObespFizraPredmId
                For Strok = 0 To DGVFIZRA.Rows.Count - 1
                    ' Only rows with a positive denominator contribute, so a label whose rows all
                    ' have zero requirement leaves its grade cells at "-".
                    If DGVFIZRA.Rows(Strok).Cells(4).Value > 0 Then
                        For Stlb = 0 To 30
                            NumArry36(Stlb) = 999.99
                        Next
                        NumArry36(0) = DGVFIZRA.Rows(Strok).Cells(3).Value / DGVFIZRA.Rows(Strok).Cells(4).Value
                        If NumArry36(0) > 1 Then NumArry36(0) = 1
                        If Strok < DGVFIZRA.Rows.Count - 1 Then
                            Dim IndxMassiv36Znam As Integer = 1
                            For Zz = Strok + 1 To DGVFIZRA.Rows.Count - 1
                                If DGVFIZRA.Rows(Zz).Cells(2).Value = DGVFIZRA.Rows(Strok).Cells(2).Value And DGVFIZRA.Rows(Zz).Cells(4).Value > 0 Then
                                    NumArry36(IndxMassiv36Znam) = DGVFIZRA.Rows(Zz).Cells(3).Value / DGVFIZRA.Rows(Zz).Cells(4).Value
                                    If NumArry36(IndxMassiv36Znam) > 1 Then NumArry36(IndxMassiv36Znam) = 1
                                    ' The zeroed denominator keeps the outer loop from starting a
                                    ' new average at this row.
                                    DGVFIZRA.Rows(Zz).Cells(4).Value = 0
                                    IndxMassiv36Znam += 1
                                End If
                            Next
                        End If
                        Dim IndxMassiv36Chisl As Integer = 1
                        For Stlbc = 1 To 30
                            If Convert.ToDouble(NumArry36(Stlbc)) <> 999.99 Then
                                NumArry36(0) = NumArry36(0) + NumArry36(Stlbc)
                                IndxMassiv36Chisl += 1
                            End If
                        Next
                        ' The averaged ratio is then written to every grade cell that the row's
                        ' label covers.
                        NumArry36(0) = NumArry36(0) / IndxMassiv36Chisl

                        Select Case DGVFIZRA.Rows(Strok).Cells(2).Value.ToString
                            Case "0"
                                StrArry36(1) = NumArry36(0)
                            Case "1"
                                StrArry36(2) = NumArry36(0)
                            Case "1-2"
                                StrArry36(2) = NumArry36(0)
                                StrArry36(3) = NumArry36(0)
                            Case "1-2-3-4"
                                StrArry36(2) = NumArry36(0)
                                StrArry36(3) = NumArry36(0)
                                StrArry36(4) = NumArry36(0)
                                StrArry36(5) = NumArry36(0)
                            Case "2"
                                StrArry36(3) = NumArry36(0)
                            Case "3"
                                StrArry36(4) = NumArry36(0)
                            Case "3-4"
                                StrArry36(4) = NumArry36(0)
                                StrArry36(5) = NumArry36(0)
                            Case "4"
                                StrArry36(5) = NumArry36(0)
                            Case "4-5"
                                StrArry36(5) = NumArry36(0)
                                StrArry36(6) = NumArry36(0)
                            Case "5"
                                StrArry36(6) = NumArry36(0)
                            Case "5-6"
                                StrArry36(6) = NumArry36(0)
                                StrArry36(7) = NumArry36(0)
                            Case "5-6-7"
                                StrArry36(6) = NumArry36(0)
                                StrArry36(7) = NumArry36(0)
                                StrArry36(8) = NumArry36(0)
                            Case "5-6-7-8-9"
                                StrArry36(6) = NumArry36(0)
                                StrArry36(7) = NumArry36(0)
                                StrArry36(8) = NumArry36(0)
                                StrArry36(9) = NumArry36(0)
                                StrArry36(10) = NumArry36(0)
                            Case "6"
                                StrArry36(7) = NumArry36(0)
                            Case "6-7"
                                StrArry36(7) = NumArry36(0)
                                StrArry36(8) = NumArry36(0)
                            Case "7"
                                StrArry36(8) = NumArry36(0)
                            Case "7-8"
                                StrArry36(8) = NumArry36(0)
                                StrArry36(9) = NumArry36(0)
                            Case "7-8-9"
                                StrArry36(8) = NumArry36(0)
                                StrArry36(9) = NumArry36(0)
                                StrArry36(10) = NumArry36(0)
                            Case "8"
                                StrArry36(9) = NumArry36(0)
                            Case "8-9"
                                StrArry36(9) = NumArry36(0)
                                StrArry36(10) = NumArry36(0)
                            Case "9"
                                StrArry36(10) = NumArry36(0)
                            Case "10"
                                StrArry36(11) = NumArry36(0)
                            Case "10-11"
                                StrArry36(11) = NumArry36(0)
                                StrArry36(12) = NumArry36(0)
                            Case "11"
                                StrArry36(12) = NumArry36(0)
                            Case "12"
                                StrArry36(13) = NumArry36(0)
                        End Select
                    End If
                Next
                ' The last cabinet summary row closes the section. i is advanced after it, like
                ' after every other row.
                DGVEndData.Rows.Add(StrArry36(0))
                For VivodFizra3604 = 1 To DGVEndData.ColumnCount - 1
                    DGVEndData.Rows(i).Cells(VivodFizra3604).Value = StrArry36(VivodFizra3604)
                Next
                i = i + 1
            End If

        End If

        ' When rows exist but none is current, the first cell is made current. With no rows at all
        ' the method leaves here, so nothing is written to the sheet and the panels are not
        ' switched.
        If DGVEndData.CurrentRow Is Nothing Then
            If DGVEndData.Rows.Count > 0 Then
                ' Setting CurrentCell makes a current row exist before Sort is called on the grid.
                DGVEndData.CurrentCell = DGVEndData(0, 0)
            Else
                Exit Sub
            End If
        End If
        ' The ascending sort on the name column restores name order and keeps the "яя-" and "яяя "
        ' prefixed rows at the end.
        DGVEndData.Sort(DGVEndData.Columns(0), ListSortDirection.Ascending)

        ' This layout adds stage subtotals. Grid cells 1..5 map to columns 1..5, cells 6..10 to
        ' 7..11, and cells 11..13 to 13..15, because columns 6, 12, 16 and 17 hold totals.
        If ChkBoxSelectMode23.Checked = True Then
            ' This loop rewrites column 0 of the grid itself. After it runs, the grid shows the
            ' names without "яя-" and "яяя ", and the wide output loop compares against the plain
            ' header title.
            For ObespComplekt = 0 To DGVEndData.RowCount - 1
                ' The prefixes are stripped in the grid itself before copying, so the comparison
                ' below matches the plain section title.
                If DGVEndData.Rows(ObespComplekt).Cells(0).Value.ToString = "яя- Комплекты 'на кабинет'" Then
                    DGVEndData.Rows(ObespComplekt).Cells(0).Value = "Комплекты 'на кабинет'"
                ElseIf Microsoft.VisualBasic.Left(DGVEndData.Rows(ObespComplekt).Cells(0).Value.ToString, 4) = "яяя " Then
                    ' Right with the length minus 4 keeps everything after the first four
                    ' characters, which removes exactly "яяя " from the start.
                    DGVEndData.Rows(ObespComplekt).Cells(0).Value = Microsoft.VisualBasic.Right(DGVEndData.Rows(ObespComplekt).Cells(0).Value, Len(DGVEndData.Rows(ObespComplekt).Cells(0).Value) - 4)
                End If
            Next
            ' ItogoKolv counts the numeric cells that enter a subtotal, and ItogoSumma adds their
            ' percents. Both are reset before each of the four totals.
            Dim ItogoKolv As Integer
            Dim ItogoSumma As Single
            ' Each grid row becomes one StrExlInfo2 row at StrExlIndx2, starting at 7. The index
            ' only moves forward: one step per grid row, plus one extra step before the section
            ' header.
            For i = 0 To DGVEndData.RowCount - 1
                ' The section header leaves one empty row before it, by advancing StrExlIndx2 an
                ' extra step. It gets the gray flag, and IndxOfString1 records its row so its
                ' label is bolded later.
                If DGVEndData.Rows(i).Cells(0).Value.ToString = "Комплекты 'на кабинет'" Then
                    StrExlIndx2 = StrExlIndx2 + 1
                    IndxRowPool18(StrExlIndx2) = 1
                    IndxRowPool18(StrExlIndx2) = 2
                    IndxOfString1 = StrExlIndx2
                Else
                    StrExlInfo2(StrExlIndx2, 0) = DGVEndData.Rows(i).Cells(0).Value
                End If
                ' This assignment runs for every row, the header included. The header row
                ' therefore also gets its plain title in column 0 of its own StrExlInfo2 row.
                StrExlInfo2(StrExlIndx2, 0) = DGVEndData.Rows(i).Cells(0).Value
                ' A ratio becomes a whole percent by rounding to two decimals and then multiplying
                ' by 100. For example, 0.8333 becomes 0.83 and then 83.
                If IsNumeric(DGVEndData.Rows(i).Cells(1).Value.ToString) Then
                    ' Implicit conversion turns the cell value into a Single. Math.Round then
                    ' works on it as a Double and, by default, rounds a midpoint to the even
                    ' digit: 0.125 becomes 0.12 and not 0.13.
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(1).Value
                    ' The percent is a Double converted to text when stored in the String array,
                    ' so a value of 1 becomes "100".
                    StrExlInfo2(StrExlIndx2, 1) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(2).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(2).Value
                    StrExlInfo2(StrExlIndx2, 2) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(3).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(3).Value
                    StrExlInfo2(StrExlIndx2, 3) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(4).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(4).Value
                    StrExlInfo2(StrExlIndx2, 4) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(5).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(5).Value
                    StrExlInfo2(StrExlIndx2, 5) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                ' The 0-4 subtotal is the mean of the numeric percents in grid cells 1..5. For
                ' example, 80 and 90 with three dashes gives 85. With no numeric cell it is an
                ' empty string.
                ItogoKolv = 0
                ItogoSumma = 0
                ' These checks test the cell value directly, while the copy checks above test its
                ' ToString. For the "-" cells and the numbers stored here both give the same
                ' result.
                If IsNumeric(DGVEndData.Rows(i).Cells(1).Value) Then
                    ' Each cell is rounded and scaled again here, so each subtotal averages
                    ' exactly the whole percents that appear in the grade columns: 0.83 and 0.9
                    ' give (83 + 90) / 2 = 86.5.
                    ItogoSumma = ItogoSumma + (Math.Round(CSng(DGVEndData.Rows(i).Cells(1).Value), 2) * 100)
                    ItogoKolv = ItogoKolv + 1
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(2).Value) Then
                    ItogoSumma = ItogoSumma + (Math.Round(CSng(DGVEndData.Rows(i).Cells(2).Value), 2) * 100)
                    ItogoKolv = ItogoKolv + 1
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(3).Value) Then
                    ItogoSumma = ItogoSumma + (Math.Round(CSng(DGVEndData.Rows(i).Cells(3).Value), 2) * 100)
                    ItogoKolv = ItogoKolv + 1
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(4).Value) Then
                    ItogoSumma = ItogoSumma + (Math.Round(CSng(DGVEndData.Rows(i).Cells(4).Value), 2) * 100)
                    ItogoKolv = ItogoKolv + 1
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(5).Value) Then
                    ItogoSumma = ItogoSumma + (Math.Round(CSng(DGVEndData.Rows(i).Cells(5).Value), 2) * 100)
                    ItogoKolv = ItogoKolv + 1
                End If
                If ItogoKolv <> 0 Then
                    ' ItogoSumma / ItogoKolv is a Single. It is rounded to two decimals and stored
                    ' as text, so 86.5 stays "86.5" and 250 / 3 becomes "83.33".
                    StrExlInfo2(StrExlIndx2, 6) = Math.Round(ItogoSumma / ItogoKolv, 2).ToString
                Else
                    ' An empty string keeps the subtotal cell blank on the sheet and makes
                    ' IsNumeric false when the ИТОГО step reads it back.
                    StrExlInfo2(StrExlIndx2, 6) = ""
                End If

                ' Grid cells 6 to 10 hold grades 5 to 9 and land in sheet columns 7 to 11, one
                ' column further right than their cell index.
                If IsNumeric(DGVEndData.Rows(i).Cells(6).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(6).Value
                    StrExlInfo2(StrExlIndx2, 7) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(7).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(7).Value
                    StrExlInfo2(StrExlIndx2, 8) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(8).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(8).Value
                    StrExlInfo2(StrExlIndx2, 9) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(9).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(9).Value
                    StrExlInfo2(StrExlIndx2, 10) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(10).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(10).Value
                    StrExlInfo2(StrExlIndx2, 11) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                ' The 5-9 subtotal is built the same way from grid cells 6..10 and goes into
                ' column 12.
                ItogoKolv = 0
                ItogoSumma = 0
                If IsNumeric(DGVEndData.Rows(i).Cells(6).Value) Then
                    ItogoSumma = ItogoSumma + (Math.Round(CSng(DGVEndData.Rows(i).Cells(6).Value), 2) * 100)
                    ItogoKolv = ItogoKolv + 1
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(7).Value) Then
                    ItogoSumma = ItogoSumma + (Math.Round(CSng(DGVEndData.Rows(i).Cells(7).Value), 2) * 100)
                    ItogoKolv = ItogoKolv + 1
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(8).Value) Then
                    ItogoSumma = ItogoSumma + (Math.Round(CSng(DGVEndData.Rows(i).Cells(8).Value), 2) * 100)
                    ItogoKolv = ItogoKolv + 1
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(9).Value) Then
                    ItogoSumma = ItogoSumma + (Math.Round(CSng(DGVEndData.Rows(i).Cells(9).Value), 2) * 100)
                    ItogoKolv = ItogoKolv + 1
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(10).Value) Then
                    ItogoSumma = ItogoSumma + (Math.Round(CSng(DGVEndData.Rows(i).Cells(10).Value), 2) * 100)
                    ItogoKolv = ItogoKolv + 1
                End If
                If ItogoKolv <> 0 Then
                    StrExlInfo2(StrExlIndx2, 12) = Math.Round(ItogoSumma / ItogoKolv, 2).ToString
                Else
                    StrExlInfo2(StrExlIndx2, 12) = ""
                End If
                ' Grid cells 11 to 13 hold grades 10 to 12 and land in columns 13 to 15, leaving
                ' column 12 for the 5–9 subtotal.
                If IsNumeric(DGVEndData.Rows(i).Cells(11).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(11).Value
                    StrExlInfo2(StrExlIndx2, 13) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(12).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(12).Value
                    StrExlInfo2(StrExlIndx2, 14) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(13).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(13).Value
                    StrExlInfo2(StrExlIndx2, 15) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                ' The 10-12 subtotal is built the same way from grid cells 11..13 and goes into
                ' column 16.
                ItogoKolv = 0
                ItogoSumma = 0
                If IsNumeric(DGVEndData.Rows(i).Cells(11).Value) Then
                    ItogoSumma = ItogoSumma + (Math.Round(CSng(DGVEndData.Rows(i).Cells(11).Value), 2) * 100)
                    ItogoKolv = ItogoKolv + 1
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(12).Value) Then
                    ItogoSumma = ItogoSumma + (Math.Round(CSng(DGVEndData.Rows(i).Cells(12).Value), 2) * 100)
                    ItogoKolv = ItogoKolv + 1
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(13).Value) Then
                    ItogoSumma = ItogoSumma + (Math.Round(CSng(DGVEndData.Rows(i).Cells(13).Value), 2) * 100)
                    ItogoKolv = ItogoKolv + 1
                End If
                If ItogoKolv <> 0 Then
                    StrExlInfo2(StrExlIndx2, 16) = Math.Round(ItogoSumma / ItogoKolv, 2).ToString
                Else
                    StrExlInfo2(StrExlIndx2, 16) = ""
                End If
                ' The overall ИТОГО is the mean of the stage subtotals that are numeric, not the
                ' mean of all grades. With stage 0-4 at 100 from one grade, stage 5-9 at 60 from
                ' five grades and stage 10-12 empty, this gives (100 + 60) / 2 = 80, while the
                ' mean over all six grades would be 66.67.
                ItogoKolv = 0
                ItogoSumma = 0
                ' The subtotals are read back from StrExlInfo2 as text. IsNumeric and CSng both
                ' parse them under the current culture, the same culture that formatted them.
                If IsNumeric(StrExlInfo2(StrExlIndx2, 6)) Then
                    ItogoSumma = ItogoSumma + Math.Round(CSng(StrExlInfo2(StrExlIndx2, 6)), 2)
                    ItogoKolv = ItogoKolv + 1
                End If
                If IsNumeric(StrExlInfo2(StrExlIndx2, 12)) Then
                    ItogoSumma = ItogoSumma + Math.Round(CSng(StrExlInfo2(StrExlIndx2, 12)), 2)
                    ItogoKolv = ItogoKolv + 1
                End If
                If IsNumeric(StrExlInfo2(StrExlIndx2, 16)) Then
                    ItogoSumma = ItogoSumma + Math.Round(CSng(StrExlInfo2(StrExlIndx2, 16)), 2)
                    ItogoKolv = ItogoKolv + 1
                End If
                If ItogoKolv <> 0 Then
                    ' For example, subtotals "85" and "70" with an empty third one give (85 + 70)
                    ' / 2 = 77.5, stored as "77.5" in column 17.
                    StrExlInfo2(StrExlIndx2, 17) = Math.Round(ItogoSumma / ItogoKolv, 2).ToString
                Else
                    StrExlInfo2(StrExlIndx2, 17) = ""
                End If
                ' Column 18 holds the subject id. The sheet loops below copy only columns 0..17,
                ' so it never appears on the sheet.
                StrExlInfo2(StrExlIndx2, 18) = DGVEndData.Rows(i).Cells(14).Value.ToString
                ' After the last grid row, StrExlIndx2 points one row past the last row written,
                ' and the sheet and styling loops run up to and including that index.
                StrExlIndx2 = StrExlIndx2 + 1
                ' DoEvents lets the form repaint and process input between rows. Because the
                ' button was disabled at the start, a second click cannot restart the method while
                ' it runs.
                Application.DoEvents()
            Next
        Else
            ' Narrow layout: grid cell k goes straight to column k, with no subtotals, and column
            ' 18 is not filled.
            For i = 0 To DGVEndData.RowCount - 1
                ' As in the wide layout, the section header is placed after one blank row and gets
                ' the gray flag.
                If DGVEndData.Rows(i).Cells(0).Value.ToString = "яя- Комплекты 'на кабинет'" Then
                    ' This branch compares against the prefixed name, because in the narrow layout
                    ' the grid names are not stripped beforehand; the label is cleaned only as it
                    ' is copied.
                    StrExlIndx2 = StrExlIndx2 + 1
                    IndxRowPool18(StrExlIndx2) = 1
                    StrExlInfo2(StrExlIndx2, 0) = "Комплекты 'на кабинет'"
                    IndxRowPool18(StrExlIndx2) = 2
                    IndxOfString1 = StrExlIndx2
                ElseIf Microsoft.VisualBasic.Left(DGVEndData.Rows(i).Cells(0).Value.ToString, 4) = "яяя " Then
                    ' Right(…, Len - 4) removes the "яяя " prefix as the name is copied, so the
                    ' grid itself keeps the prefixed name.
                    StrExlInfo2(StrExlIndx2, 0) = Microsoft.VisualBasic.Right(DGVEndData.Rows(i).Cells(0).Value, Len(DGVEndData.Rows(i).Cells(0).Value) - 4)
                Else
                    StrExlInfo2(StrExlIndx2, 0) = DGVEndData.Rows(i).Cells(0).Value
                End If

                ' Grid cell k goes to column k: cell 1 (grade 0) lands in column 1, cell 13 (grade
                ' 12) in column 13, matching the narrow header labels.
                If IsNumeric(DGVEndData.Rows(i).Cells(1).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(1).Value
                    StrExlInfo2(StrExlIndx2, 1) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(2).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(2).Value
                    StrExlInfo2(StrExlIndx2, 2) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(3).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(3).Value
                    StrExlInfo2(StrExlIndx2, 3) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(4).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(4).Value
                    StrExlInfo2(StrExlIndx2, 4) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(5).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(5).Value
                    StrExlInfo2(StrExlIndx2, 5) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(6).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(6).Value
                    StrExlInfo2(StrExlIndx2, 6) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(7).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(7).Value
                    StrExlInfo2(StrExlIndx2, 7) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(8).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(8).Value
                    StrExlInfo2(StrExlIndx2, 8) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(9).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(9).Value
                    StrExlInfo2(StrExlIndx2, 9) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(10).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(10).Value
                    StrExlInfo2(StrExlIndx2, 10) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(11).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(11).Value
                    StrExlInfo2(StrExlIndx2, 11) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(12).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(12).Value
                    StrExlInfo2(StrExlIndx2, 12) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                If IsNumeric(DGVEndData.Rows(i).Cells(13).Value.ToString) Then
                    ChisloIntermed1 = DGVEndData.Rows(i).Cells(13).Value
                    StrExlInfo2(StrExlIndx2, 13) = Math.Round(ChisloIntermed1, 2) * 100
                End If
                ' The narrow loop advances StrExlIndx2 the same way as the wide one, so the same
                ' one-past-the-end rule applies to the copy and styling loops.
                StrExlIndx2 = StrExlIndx2 + 1
                Application.DoEvents()
            Next
        End If

        ' Reset clears the previous report. The whole sheet is set to Text first so that header
        ' labels such as "0 кл." and the contact lines are kept as typed.
        RGrd.Reset()
        ' The worksheet is named "Лист1" after Reset.
        RGrd.CurrentWorksheet.Name = "Лист1"
        RGrd.CurrentWorksheet.SetRangeDataFormat(RangePosition.EntireRange, DataFormat.CellDataFormatFlag.Text)
        Select Case vModeSelect
            Case 43, 64, 65, 86
                ' Settings without grade 0 or grade 12 only blank the header label. The data
                ' columns stay in place.
                If VariablesKit.Kl00YesNo = "Klass0ExistsNo" Then StrExlInfo2(6, 1) = ""
                If VariablesKit.Kl12YesNo = "Klass12ExistsNo" Then
                    StrExlInfo2(6, 15) = ""
                    ' When grade 12 does not exist, the 10–12 subtotal header is relabelled
                    ' "Ит.10-11". Its values are unchanged, because with no grade 12 data cell 13
                    ' stays "-" and is skipped.
                    StrExlInfo2(6, 16) = "Ит.10-11"
                End If
            Case Is <> 43, 64, 65, 86
                ' In the narrow layout the grade 12 label sits in column 13, so that column's
                ' header is the one blanked.
                If VariablesKit.Kl00YesNo = "Klass0ExistsNo" Then StrExlInfo2(6, 1) = ""
                If VariablesKit.Kl12YesNo = "Klass12ExistsNo" Then StrExlInfo2(6, 13) = ""
        End Select
        ' Rows 0..7 are copied here and keep the Text format.
        For II = 0 To 7
            ' Each cell is assigned the raw string from StrExlInfo2. An unset entry is Nothing and
            ' leaves the cell empty; in the narrow layout this is the case for columns 14 to 17.
            RGrd.CurrentWorksheet(II, 0) = StrExlInfo2(II, 0)
            RGrd.CurrentWorksheet(II, 1) = StrExlInfo2(II, 1)
            RGrd.CurrentWorksheet(II, 2) = StrExlInfo2(II, 2)
            RGrd.CurrentWorksheet(II, 3) = StrExlInfo2(II, 3)
            RGrd.CurrentWorksheet(II, 4) = StrExlInfo2(II, 4)
            RGrd.CurrentWorksheet(II, 5) = StrExlInfo2(II, 5)
            RGrd.CurrentWorksheet(II, 6) = StrExlInfo2(II, 6)
            RGrd.CurrentWorksheet(II, 7) = StrExlInfo2(II, 7)
            RGrd.CurrentWorksheet(II, 8) = StrExlInfo2(II, 8)
            RGrd.CurrentWorksheet(II, 9) = StrExlInfo2(II, 9)
            RGrd.CurrentWorksheet(II, 10) = StrExlInfo2(II, 10)
            RGrd.CurrentWorksheet(II, 11) = StrExlInfo2(II, 11)
            RGrd.CurrentWorksheet(II, 12) = StrExlInfo2(II, 12)
            RGrd.CurrentWorksheet(II, 13) = StrExlInfo2(II, 13)
            RGrd.CurrentWorksheet(II, 14) = StrExlInfo2(II, 14)
            RGrd.CurrentWorksheet(II, 15) = StrExlInfo2(II, 15)
            RGrd.CurrentWorksheet(II, 16) = StrExlInfo2(II, 16)
            RGrd.CurrentWorksheet(II, 17) = StrExlInfo2(II, 17)
        Next
        '---------------------------------------------------------------------
        For IndxStr = 8 To StrExlIndx2
            ' From row 8 on, each row is switched to General so that the percent strings can
            ' display as numbers.
            RGrd.CurrentWorksheet.SetRangeDataFormat(New RangePosition(IndxStr, 0, 1, 18), DataFormat.CellDataFormatFlag.General)
            ' Data rows are copied column by column, 0 to 17. The subject id in column 18 is
            ' outside this range.
            RGrd.CurrentWorksheet(IndxStr, 0) = StrExlInfo2(IndxStr, 0)
            RGrd.CurrentWorksheet(IndxStr, 1) = StrExlInfo2(IndxStr, 1)
            RGrd.CurrentWorksheet(IndxStr, 2) = StrExlInfo2(IndxStr, 2)
            RGrd.CurrentWorksheet(IndxStr, 3) = StrExlInfo2(IndxStr, 3)
            RGrd.CurrentWorksheet(IndxStr, 4) = StrExlInfo2(IndxStr, 4)
            RGrd.CurrentWorksheet(IndxStr, 5) = StrExlInfo2(IndxStr, 5)
            RGrd.CurrentWorksheet(IndxStr, 6) = StrExlInfo2(IndxStr, 6)
            RGrd.CurrentWorksheet(IndxStr, 7) = StrExlInfo2(IndxStr, 7)
            RGrd.CurrentWorksheet(IndxStr, 8) = StrExlInfo2(IndxStr, 8)
            RGrd.CurrentWorksheet(IndxStr, 9) = StrExlInfo2(IndxStr, 9)
            RGrd.CurrentWorksheet(IndxStr, 10) = StrExlInfo2(IndxStr, 10)
            RGrd.CurrentWorksheet(IndxStr, 11) = StrExlInfo2(IndxStr, 11)
            RGrd.CurrentWorksheet(IndxStr, 12) = StrExlInfo2(IndxStr, 12)
            RGrd.CurrentWorksheet(IndxStr, 13) = StrExlInfo2(IndxStr, 13)
            RGrd.CurrentWorksheet(IndxStr, 14) = StrExlInfo2(IndxStr, 14)
            RGrd.CurrentWorksheet(IndxStr, 15) = StrExlInfo2(IndxStr, 15)
            RGrd.CurrentWorksheet(IndxStr, 16) = StrExlInfo2(IndxStr, 16)
            RGrd.CurrentWorksheet(IndxStr, 17) = StrExlInfo2(IndxStr, 17)
        Next

        '---------------------------------------------------------------------
        For CellZapis = 1 To 18
            ' CellZapis runs from 1 to 18, so header cells 1 to 18 are right-aligned and, through
            ' CellZapis - 1, cells 0 to 17 are bolded.
            RGrd.CurrentWorksheet.Cells(6, CellZapis).Style.HAlign = ReoGridHorAlign.Right
            RGrd.CurrentWorksheet.Cells(6, CellZapis - 1).Style.Bold = True
        Next

        Select Case vModeSelect
            Case 43, 64, 65, 86
                ' The subtotal columns 6, 12, 16 and 17 are wider than the single-grade columns.
                RGrd.CurrentWorksheet.ColumnHeaders(0).Width = 170
                RGrd.CurrentWorksheet.ColumnHeaders(1).Width = 44
                RGrd.CurrentWorksheet.ColumnHeaders(2).Width = 44
                RGrd.CurrentWorksheet.ColumnHeaders(3).Width = 44
                RGrd.CurrentWorksheet.ColumnHeaders(4).Width = 44
                RGrd.CurrentWorksheet.ColumnHeaders(5).Width = 44
                RGrd.CurrentWorksheet.ColumnHeaders(6).Width = 60
                RGrd.CurrentWorksheet.ColumnHeaders(7).Width = 44
                RGrd.CurrentWorksheet.ColumnHeaders(8).Width = 44
                RGrd.CurrentWorksheet.ColumnHeaders(9).Width = 44
                RGrd.CurrentWorksheet.ColumnHeaders(10).Width = 44
                RGrd.CurrentWorksheet.ColumnHeaders(11).Width = 44
                RGrd.CurrentWorksheet.ColumnHeaders(12).Width = 60
                RGrd.CurrentWorksheet.ColumnHeaders(13).Width = 44
                RGrd.CurrentWorksheet.ColumnHeaders(14).Width = 44
                RGrd.CurrentWorksheet.ColumnHeaders(15).Width = 44
                RGrd.CurrentWorksheet.ColumnHeaders(16).Width = 65
                RGrd.CurrentWorksheet.ColumnHeaders(17).Width = 60
                ' Rows are styled by their IndxRowPool18 flag. When no section header was written,
                ' IndxOfString1 stays 0, so only the title cell is bolded, and it is bolded below
                ' anyway.
                For IndxStrStyle = 0 To StrExlIndx2
                    ' The bold here applies only to column 0 of the recorded header row, so the
                    ' section title stands out while the rest of its gray band stays plain.
                    If IndxStrStyle = IndxOfString1 Then
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 0).Style.Bold = True
                    End If
                    ' Flag 1 merges the row across all 18 columns of the wide layout, as for the
                    ' title rows and blank row 5.
                    If IndxRowPool18(IndxStrStyle) = 1 Then
                        RGrd.CurrentWorksheet.MergeRange(New RangePosition(IndxStrStyle, 0, 1, 18))
                    ElseIf IndxRowPool18(IndxStrStyle) = 2 Then
                        For szadnzv = 0 To 17
                            ' Gainsboro fills columns 0 to 17 of every flag-2 row: the contact
                            ' rows, the column header and the cabinet section header.
                            RGrd.CurrentWorksheet.Cells(IndxStrStyle, szadnzv).Style.BackColor = Color.Gainsboro
                        Next
                    ElseIf IndxRowPool18(IndxStrStyle) <> 1 And IndxRowPool18(IndxStrStyle) <> 2 Then
                        ' Rows with any other flag are data rows: names aligned left and all 17
                        ' value columns aligned right, so percents line up by their last digit.
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 0).Style.HAlign = ReoGridHorAlign.Left
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 1).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 2).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 3).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 4).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 5).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 6).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 7).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 8).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 9).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 10).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 11).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 12).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 13).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 14).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 15).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 16).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 17).Style.HAlign = ReoGridHorAlign.Right
                    End If
                Next
                ' DoEvents lets the sheet repaint after the row styling, before the title
                ' formatting that follows.
                Application.DoEvents()
                ' The title row is 35 high with an 18-point bold Calibri font, and row 1 is
                ' squeezed to 10 to act as a spacer.
                RGrd.CurrentWorksheet.RowHeaders(0).Height = 35
                RGrd.CurrentWorksheet.Cells(0, 0).Style.FontName = "Calibri"
                RGrd.CurrentWorksheet.Cells(0, 0).Style.Bold = True
                RGrd.CurrentWorksheet.Cells(0, 0).Style.FontSize = 18
                RGrd.CurrentWorksheet.RowHeaders(1).Height = 10
                RGrd.CurrentWorksheet.RowHeaders(2).Height = 30
                RGrd.CurrentWorksheet.Cells(2, 0).Style.FontName = "Calibri"
                RGrd.CurrentWorksheet.Cells(2, 0).Style.FontSize = 16

                RGrd.CurrentWorksheet.Cells(6, 0).Style.Bold = True
                ' The three stage subtotal headers and the ИТОГО header are bolded explicitly in
                ' the wide layout.
                RGrd.CurrentWorksheet.Cells(6, 6).Style.Bold = True
                RGrd.CurrentWorksheet.Cells(6, 12).Style.Bold = True
                RGrd.CurrentWorksheet.Cells(6, 16).Style.Bold = True
                RGrd.CurrentWorksheet.Cells(6, 17).Style.Bold = True
                ' Only cell (2, 0) is colored light gray. Because row 2 is merged from column 0,
                ' the color shows across the whole merged school-name band.
                RGrd.CurrentWorksheet.Cells(2, 0).Style.BackColor = Color.LightGray


            ' The narrow layout has 14 columns, so merges and gray bands stop at column 13.
            Case Is <> 43, 64, 65, 86
                ' With no subtotal columns, column 0 gets a width of 285 and every grade column
                ' the same 55.
                RGrd.CurrentWorksheet.ColumnHeaders(0).Width = 285
                RGrd.CurrentWorksheet.ColumnHeaders(1).Width = 55
                RGrd.CurrentWorksheet.ColumnHeaders(2).Width = 55
                RGrd.CurrentWorksheet.ColumnHeaders(3).Width = 55
                RGrd.CurrentWorksheet.ColumnHeaders(4).Width = 55
                RGrd.CurrentWorksheet.ColumnHeaders(5).Width = 55
                RGrd.CurrentWorksheet.ColumnHeaders(6).Width = 55
                RGrd.CurrentWorksheet.ColumnHeaders(7).Width = 55
                RGrd.CurrentWorksheet.ColumnHeaders(8).Width = 55
                RGrd.CurrentWorksheet.ColumnHeaders(9).Width = 55
                RGrd.CurrentWorksheet.ColumnHeaders(10).Width = 55
                RGrd.CurrentWorksheet.ColumnHeaders(11).Width = 55
                RGrd.CurrentWorksheet.ColumnHeaders(12).Width = 55
                RGrd.CurrentWorksheet.ColumnHeaders(13).Width = 55
                For IndxStrStyle = 0 To StrExlIndx2
                    If IndxStrStyle = IndxOfString1 Then
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 0).Style.Bold = True
                    End If
                    If IndxRowPool18(IndxStrStyle) = 1 Then
                        ' Flag-1 rows are merged over columns 0 to 13, the 14 columns of the
                        ' narrow layout.
                        RGrd.CurrentWorksheet.MergeRange(New RangePosition(IndxStrStyle, 0, 1, 14))
                    ElseIf IndxRowPool18(IndxStrStyle) = 2 Then
                        For szadnzv = 0 To 13
                            RGrd.CurrentWorksheet.Cells(IndxStrStyle, szadnzv).Style.BackColor = Color.Gainsboro
                        Next
                    ElseIf IndxRowPool18(IndxStrStyle) <> 1 And IndxRowPool18(IndxStrStyle) <> 2 Then
                        ' Data rows in the narrow layout align the name left and grade columns 1
                        ' to 13 right.
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 0).Style.HAlign = ReoGridHorAlign.Left
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 1).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 2).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 3).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 4).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 5).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 6).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 7).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 8).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 9).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 10).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 11).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 12).Style.HAlign = ReoGridHorAlign.Right
                        RGrd.CurrentWorksheet.Cells(IndxStrStyle, 13).Style.HAlign = ReoGridHorAlign.Right
                    End If
                Next
                ' The title and school-name formatting repeats the wide layout's settings, so both
                ' layouts share the same top rows.
                RGrd.CurrentWorksheet.RowHeaders(0).Height = 35
                RGrd.CurrentWorksheet.Cells(0, 0).Style.FontName = "Calibri"
                RGrd.CurrentWorksheet.Cells(0, 0).Style.Bold = True
                RGrd.CurrentWorksheet.Cells(0, 0).Style.FontSize = 18
                RGrd.CurrentWorksheet.RowHeaders(1).Height = 10
                RGrd.CurrentWorksheet.RowHeaders(2).Height = 30
                RGrd.CurrentWorksheet.Cells(2, 0).Style.FontName = "Calibri"
                RGrd.CurrentWorksheet.Cells(2, 0).Style.FontSize = 16
                RGrd.CurrentWorksheet.Cells(2, 0).Style.BackColor = Color.LightGray
        End Select
        '----------------------------------------------------------------------------------
        PanKlassesSelect.Visible = False
        PanGrid.Visible = True
        PanGrid.Enabled = True
        ' vOpenFileExcel and the two FormGeneral menu items are set so the main form treats the
        ' sheet as an open document that can be saved or closed.
        VariablesKit.vOpenFileExcel = True
        FormGeneral.mnuCloseFileExcel.Enabled = True
        FormGeneral.mnuSaveFileExcel.Enabled = True
        '----------------------------------------------------------------------------------
        If VariablesKit.SrvConnect = True And VariablesKit.SessionOk = True And ChkBoxSelectMode22.Checked = True And ChkBoxSelectMode23.Checked = True Then BttDataSrvGo.Enabled = True
    End Sub

End Class
