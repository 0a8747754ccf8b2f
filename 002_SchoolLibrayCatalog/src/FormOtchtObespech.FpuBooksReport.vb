' Builds a textbook-provision report in percent and shows it on the first sheet of the RGrd
' spreadsheet control. For every row of DGVUchbFPUProm it queries the SchoolBook table through OLE
' DB for the copies held under that row's fpuid and sums them. It divides that sum by the pupil
' count for the row's parallel, which ProcUchnKlvParll leaves in the shared vKolvoUchn. Header and
' result rows are staged in the form-level arrays StrExlInfo1 (cell text) and IndxRowPool7 (row
' style code). Data rows are then written to the sheet grouped by parallel label in a fixed
' sequence of passes, and the form's panels, buttons and menus are switched to show the finished
' grid.
Imports System.IO
Imports System.Text
Imports unvell.ReoGrid
Imports unvell.ReoGrid.Formula

Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs entirely on the UI thread and uses Application.DoEvents to keep the form painting. Its
    ''' inputs are the rows already loaded into DGVUchbFPUProm, the three filter check boxes, the
    ''' school contact variables and the connection string LclConStr. Its outputs are StrExlInfo1,
    ''' IndxRowPool7, StrExlIndx1 and the contents of RGrd.
    ''' </summary>
    Friend Sub ProcSumMode14_15()
        ' The Close button stays disabled until the very end. DoEvents lets the form handle clicks
        ' while this method is still filling the arrays and the grid.
        BttClose.Enabled = False
        PrBarAutoJob.Value = 0
        ' The maximum equals the number of progress steps the method takes. There is one step per
        ' grid row in the query loop, then exactly 30 fixed steps: 3 before the grouping passes, 1
        ' after each of the 25 passes, and 2 during final styling. For 40 grid rows the bar ends
        ' at 70 of 70, so adding or removing a step means changing the 30 as well.
        PrBarAutoJob.Maximum = DGVUchbFPUProm.Rows.Count + 30
        PrBarAutoJob.Visible = True
        PrBarAutoJob.Enabled = True
        ' dt7 is recreated inside the loop for each query. If a query fails, the summing loop
        ' below reads whatever table dt7 holds at that point.
        Dim dt7 As New DataTable
        Dim fltrSpis As String
        Dim fltrVyvedn As String
        Dim fltrObmn As String
        fltrSpis = ""
        fltrVyvedn = ""
        fltrObmn = ""

        ' Rows 0 to 6 of StrExlInfo1 hold the header and data starts at row 7. With N grid rows
        ' the last data row is 6+N, well inside the upper bound N+20. The second dimension has 8
        ' slots, of which columns 0 to 6 are filled and 0 to 5 are shown. IndxRowPool7 gets one
        ' style code per staged row; data rows keep the default 0.
        ReDim StrExlInfo1(DGVUchbFPUProm.Rows.Count + 20, 7)
        ReDim IndxRowPool7(DGVUchbFPUProm.Rows.Count + 20)


        ' Style code 1 in IndxRowPool7 makes the styling loop at the end merge that row across
        ' columns 0 to 5. Code 2 gives columns 0 to 5 a gray background. Rows 1 and 5 stay empty
        ' and are merged as spacers.
        StrExlInfo1(0, 0) = "Обеспеченность учебниками (в %)"   '0
        IndxRowPool7(0) = 1
        IndxRowPool7(1) = 1

        ' When the settings still hold the placeholder text, row 2 shows a warning in capitals
        ' instead of the school name. This is an exact string match, so any change to the
        ' placeholder elsewhere must be mirrored here.
        If vNameOU = "Наименование ОУ не указано в настройках" Then
            StrExlInfo1(2, 0) = "НАИМЕНОВАНИЕ ОУ НЕ УКАЗАНО. ВОСПОЛЬЗУЙТЕСЬ НАСТРОЙКАМИ ПРОГРАММЫ ДЛЯ УКАЗАНИЯ ДАННЫХ О ВАШЕМ ОУ"  '2
        Else
            StrExlInfo1(2, 0) = vNameOU  '2
        End If
        IndxRowPool7(2) = 1

        ' Contact lines use columns 0, 1 and 3, and column 2 stays empty. Rows 3 and 4 are style
        ' code 2, so they come out gray rather than merged.
        StrExlInfo1(3, 0) = "Директор: " & vBossFIO
        StrExlInfo1(3, 1) = "Телефон: " & vPhoneSecretar
        StrExlInfo1(3, 3) = "e-mail: " & vEmailOU
        IndxRowPool7(3) = 2
        StrExlInfo1(4, 0) = "Зав.библиотеки: " & vBiblioZavFIO
        StrExlInfo1(4, 1) = "Телефон: " & vBiblioZavPhone
        StrExlInfo1(4, 3) = "e-mail: " & vBiblioZavEmail
        IndxRowPool7(4) = 2
        IndxRowPool7(5) = 1
        ' These column headings in row 6 line up with data columns 0 to 5. They are the name,
        ' authors, parallel, pupils, textbooks and percent. Row 6 is bolded and partly
        ' right-aligned during final styling.
        StrExlInfo1(6, 0) = "УЧЕБНИК"
        StrExlInfo1(6, 1) = "АВТОР(Ы)"
        StrExlInfo1(6, 2) = "ПАРЛЛ"
        StrExlInfo1(6, 3) = "УЧНК"
        StrExlInfo1(6, 4) = "УЧБН"
        StrExlInfo1(6, 5) = "ОБЕСПЧ"
        IndxRowPool7(6) = 2

        ' StrExlIndx1 is the next free staged row. After the loop it equals 7 plus the number of
        ' grid rows, one past the last data row.
        StrExlIndx1 = 7

        ' When write-offs are excluded, the selected value is kolvo minus spisano, still aliased
        ' as kolvo. Either way the query returns a single column, which the summing loop reads as
        ' Item(0).
        If ChkBoxUchbFpuSpisNo.Checked Then
            fltrSpis = " [SchoolBook].[kolvo]-[SchoolBook].[spisano] as [kolvo]"
        Else
            fltrSpis = " [SchoolBook].[kolvo]"
        End If
        ' The expiry filter keeps a record only if kuplen plus actual*365 days lies after Access's
        ' Date(), the current date. The closing parenthesis of the WHERE clause belongs to
        ' whichever fragment comes last. So this fragment closes it itself only when the exchange
        ' filter is not appended after it.
        If ChkBoxUchbFpuOldNo.Checked Then
            If ChkBoxUchbFpuObmnNo.Checked Then
                fltrVyvedn = " And (([SchoolBook].[kuplen]+[SchoolBook].[actual]*365)>Date())"
            Else
                fltrVyvedn = " And (([SchoolBook].[kuplen]+[SchoolBook].[actual]*365)>Date()))"
            End If
        Else
            fltrVyvedn = ""
        End If
        ' This fragment always ends with the parenthesis that closes the WHERE clause. It must
        ' stay the last fragment appended in the query text below.
        If ChkBoxUchbFpuObmnNo.Checked Then
            fltrObmn = " And [SchoolBook].[obmen]=FALSE)"
        Else
            fltrObmn = ""
        End If

        ' One query runs per grid row, and each fills one staged data row in the same order as the
        ' grid rows. Cells 0 to 4 of each grid row are read as fpuid, name, authors, parallel
        ' label and a count stored in staged column 6.
        For i = 0 To DGVUchbFPUProm.Rows.Count - 1
            Dim fltr_i As String
            ' The WHERE clause is left open whenever a filter fragment follows. Traced cases: with
            ' no filters it reads "WHERE ([SchoolBook].[fpuid]=?)". With only expiry it reads
            ' "WHERE ([SchoolBook].[fpuid]=? And ((...)>Date()))". With only exchange it reads
            ' "WHERE ([SchoolBook].[fpuid]=? And [SchoolBook].[obmen]=FALSE)". With both, expiry
            ' contributes no closing parenthesis and the exchange fragment closes the clause.
            If fltrVyvedn = "" And fltrObmn = "" Then
                fltr_i = "WHERE ([SchoolBook].[fpuid]=?)"
            Else
                fltr_i = "WHERE ([SchoolBook].[fpuid]=?"
            End If

            Try
                Dim Cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT" & fltrSpis & " FROM [SchoolBook] " & fltr_i & fltrVyvedn & fltrObmn, LclConStr)
                ' OLE DB parameters are positional, so the "?" name carries no meaning. The single
                ' value fills the one placeholder in the fpuid comparison.
                Cmd.Parameters.AddWithValue("?", DGVUchbFPUProm.Rows(i).Cells(0).Value)
                Dim DTAdapt1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(Cmd)
                dt7 = New DataTable
                DTAdapt1.Fill(dt7)
            Catch ex As Exception
                ' A failed query is reported to the user and, if logging is on, appended to the
                ' log file in UTF-8. The exception text is cut to its first 150 characters for the
                ' message box and 300 for the log. The loop then goes on to the next statements
                ' instead of aborting the report.
                MsgBox("Произошел сбой при выяснении количества учебников состоящих на подотчете ОУ." & vbNewLine & Microsoft.VisualBasic.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                If VariablesKit.LogEnabled Then
                    Using writer As New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        writer.WriteLine(TimeString & "  Произошел сбой при выяснении количества учебников состоящих на подотчете ОУ." & vbNewLine & Microsoft.VisualBasic.Left(ex.ToString, 300))
                    End Using
                End If
            End Try

            ' Each returned row contributes its first column, so with expiry or exchange filters
            ' only the matching records are counted. For example, query rows holding 20 and 15
            ' give intKolvoFpu = 35. An empty result gives 0.
            Dim intKolvoFpu As Integer = 0
            For j = 0 To dt7.Rows.Count - 1
                intKolvoFpu = intKolvoFpu + dt7.Rows(j).Item(0)
            Next
            Dim txLclUchbName As String = DGVUchbFPUProm.Rows(i).Cells(1).Value
            Dim txLclUchbAuthor As String = DGVUchbFPUProm.Rows(i).Cells(2).Value
            ' vParllUchb and vKolvoUchn are shared fields. The parallel label is stored and
            ' vKolvoUchn reset to 0 before ProcUchnKlvParll is called, and vKolvoUchn is read
            ' right after the call. Reordering these three statements would pair a book count with
            ' the wrong pupil count.
            vParllUchb = DGVUchbFPUProm.Rows(i).Cells(3).Value
            Dim intKolvoSpisUchb As Integer = DGVUchbFPUProm.Rows(i).Cells(4).Value
            vKolvoUchn = 0
            ' The starting value 1 is always replaced by one of the two branches below.
            Dim intProcentObespch As Integer = 1
            ProcUchnKlvParll()

            ' With no pupils counted, provision is reported as 100 rather than dividing by zero.
            If vKolvoUchn = 0 Then
                intProcentObespch = 100
            Else
                ' The ratio is scaled to percent and rounded by CInt, which rounds halves to the
                ' even integer. 45 books for 60 pupils gives 75. 25 books for 200 pupils gives
                ' 12.5, which becomes 12. 70 books for 60 pupils gives 116.67, which becomes 117
                ' and is then capped at 100 below.
                intProcentObespch = CInt((intKolvoFpu / vKolvoUchn) * 100)
                If intProcentObespch > 100 Then
                    intProcentObespch = 100
                End If
            End If

            ' Staged columns 0 to 5 match the headings in row 6 and are the ones copied to the
            ' sheet. All values are stored as strings, including the numbers converted with CStr.
            StrExlInfo1(StrExlIndx1, 0) = txLclUchbName  '0
            StrExlInfo1(StrExlIndx1, 1) = txLclUchbAuthor  '1
            StrExlInfo1(StrExlIndx1, 2) = vParllUchb  '2
            StrExlInfo1(StrExlIndx1, 3) = CStr(vKolvoUchn)  '3
            StrExlInfo1(StrExlIndx1, 4) = CStr(intKolvoFpu)  '4
            StrExlInfo1(StrExlIndx1, 5) = CStr(intProcentObespch)  '5
            ' Column 6 holds grid cell 4 of the row. The write passes below copy only columns 0 to
            ' 5, so this value stays in the array and is not shown on the sheet.
            StrExlInfo1(StrExlIndx1, 6) = CStr(intKolvoSpisUchb)  '6

            ' Advancing the index after each row keeps staged rows contiguous from row 7 in grid
            ' order. The grouping passes later rely on this when they scan from 7 to StrExlIndx1.
            StrExlIndx1 += 1

            PrBarAutoJob.Value += 1
            Application.DoEvents()
        Next

        PrBarAutoJob.Value += 1
        Application.DoEvents()

        ' Resetting the control clears the previous report, so each run writes into a fresh
        ' workbook before renaming and formatting its first sheet.
        RGrd.Reset()

        PrBarAutoJob.Value += 1
        Application.DoEvents()

        RGrd.Worksheets(0).Name = "УЧБН.ЛИН."
        ' Every cell starts in text format. Data rows then get their own mix of General and Text,
        ' while header rows 0 to 6 stay text.
        RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.EntireRange, DataFormat.CellDataFormatFlag.Text)

        ' Header rows 0 to 6 are copied cell for cell into the same sheet positions. Data rows are
        ' not copied in array order but placed by the grouping passes that follow.
        For j7 As Integer = 0 To 6
            RGrd.Worksheets(0)(j7, 0) = StrExlInfo1(j7, 0)  '0
            RGrd.Worksheets(0)(j7, 1) = StrExlInfo1(j7, 1)  '1
            RGrd.Worksheets(0)(j7, 2) = StrExlInfo1(j7, 2)  '2
            RGrd.Worksheets(0)(j7, 3) = StrExlInfo1(j7, 3)  '3
            RGrd.Worksheets(0)(j7, 4) = StrExlInfo1(j7, 4)  '4
            RGrd.Worksheets(0)(j7, 5) = StrExlInfo1(j7, 5)  '5
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()
        ' indxCurRow is the next sheet row to write and is shared by all grouping passes. Each
        ' pass continues where the previous one stopped, so the sheet lists parallels in the order
        ' the passes run, not in grid order.
        Dim indxCurRow As Integer = 7
        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Подготовительные классы"

        ' Every pass scans the whole data range from 7 to StrExlIndx1 and writes only rows whose
        ' parallel label matches its own string exactly. The last index checked is the slot just
        ' after the last data row. That slot was never assigned, so it matches no label. Rows
        ' whose label is none of the 25 strings used by the passes do not reach the sheet.
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "0" Then ' Подготовительный класс
                ' FromCellPosition(row, 0, 1, 5) covers one row and columns 0 to 4, which are set
                ' to General. The next call puts columns 2 and 3 back to Text. That leaves columns
                ' 0, 1 and 4 General, and columns 2, 3 and 5 still Text from the whole-sheet
                ' setting.
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1

                ' The code treats rows up to 199 as already present. Once the write position
                ' passes 199, each further written row appends one row to the sheet so the next
                ' write has a row to land in.
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()
        ' The passes run in a fixed label order: 0, 1, 1-2, 1-2-3-4, 2, 3, 3-4, 4, 4-5, 5, 5-6,
        ' 5-6-7, 5-6-7-8-9, 6, 6-7, 7, 7-8, 7-8-9, 8, 8-9, 9, 10, 10-11, 11 and 12. A combined
        ' label such as 1-2 is placed after the single-year labels that start it. Adding a new
        ' label means adding a pass and raising the progress bar's fixed step count.
        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 1"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "1" Then ' класс-1
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 1-2"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "1-2" Then ' класс-1-2
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 1-2-3-4"
        For m7 As Integer = 7 To StrExlIndx1
            ' The comparison is on the whole string, so "1-2-3-4" is matched only here and never
            ' by the "1" or "1-2" passes.
            If StrExlInfo1(m7, 2) = "1-2-3-4" Then ' класс-1-2-3-4
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 2"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "2" Then ' класс-2
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 3"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "3" Then ' класс-3
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 3-4"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "3-4" Then ' класс-3-4
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 4"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "4" Then ' класс-4
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 4-5"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "4-5" Then ' класс-4-5
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 5"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "5" Then ' класс-5
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 5-6"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "5-6" Then ' класс-5-6
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 5-6-7"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "5-6-7" Then ' класс-5-6-7
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 5-6-7-8-9"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "5-6-7-8-9" Then ' класс-5-6-7-8-9
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 6"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "6" Then ' класс-6
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 6-7"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "6-7" Then ' класс-6-7
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 7"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "7" Then ' класс-7
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 7-8"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "7-8" Then ' класс-7-8
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 7-8-9"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "7-8-9" Then ' класс-7-8-9
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 8"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "8" Then ' класс-8
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 8-9"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "8-9" Then ' класс-8-9
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 9"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "9" Then ' класс-9
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 10"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "10" Then ' класс-10
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.CurrentWorksheet.AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 10-11"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "10-11" Then ' класс-10-11
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    ' From this pass on, the extra row is appended through Worksheets(0). The
                    ' earlier passes appended through CurrentWorksheet, while all cell writes here
                    ' target Worksheets(0).
                    RGrd.Worksheets(0).AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 11"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "11" Then ' класс-11
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.Worksheets(0).AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        LblProcessingAutoHdr.Text = "Приводим в порядок выходные данные отчета" & vbNewLine & "Классы - 12"
        For m7 As Integer = 7 To StrExlIndx1
            If StrExlInfo1(m7, 2) = "12" Then ' класс-12
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 0, 1, 5), DataFormat.CellDataFormatFlag.General)
                RGrd.Worksheets(0).SetRangeDataFormat(RangePosition.FromCellPosition(indxCurRow, 2, 1, 2), DataFormat.CellDataFormatFlag.Text)
                RGrd.Worksheets(0)(indxCurRow, 0) = StrExlInfo1(m7, 0)  '0
                RGrd.Worksheets(0)(indxCurRow, 1) = StrExlInfo1(m7, 1)  '1
                RGrd.Worksheets(0)(indxCurRow, 2) = StrExlInfo1(m7, 2)  '2
                RGrd.Worksheets(0)(indxCurRow, 3) = StrExlInfo1(m7, 3)  '3
                RGrd.Worksheets(0)(indxCurRow, 4) = StrExlInfo1(m7, 4)  '4
                RGrd.Worksheets(0)(indxCurRow, 5) = StrExlInfo1(m7, 5)  '5
                indxCurRow += 1
                If indxCurRow > 199 Then
                    RGrd.Worksheets(0).AppendRows(1)
                End If
            End If
        Next
        PrBarAutoJob.Value += 1
        Application.DoEvents()

        ' Heading cells for the numeric columns are right-aligned to match the data alignment set
        ' in the style loop below.
        For i = 2 To 6
            RGrd.Worksheets(0).Cells(6, i).Style.HAlign = ReoGridHorAlign.Right
        Next

        For i = 0 To 6
            RGrd.CurrentWorksheet.Cells(6, i).Style.Bold = True
        Next

        ' Widths are in pixels for columns 0 to 5: wide columns for the title and authors, and
        ' equal narrow ones for the four numeric columns.
        RGrd.Worksheets(0).ColumnHeaders(0).Width = 340  '0
        RGrd.Worksheets(0).ColumnHeaders(1).Width = 240  '1
        RGrd.Worksheets(0).ColumnHeaders(2).Width = 85  '2
        RGrd.Worksheets(0).ColumnHeaders(3).Width = 85  '3
        RGrd.Worksheets(0).ColumnHeaders(4).Width = 85  '4
        RGrd.Worksheets(0).ColumnHeaders(5).Width = 85  '5

        PrBarAutoJob.Value += 1
        Application.DoEvents()

        ' This loop walks staged row indices 0 to StrExlIndx1-1 and applies the style codes to the
        ' sheet row with the same number. After grouping, a sheet row below 7 can hold a different
        ' textbook than the staged row with that index. Only the header rows' codes differ from
        ' the default.
        Dim iColumn As Integer = 0
        For i = 0 To StrExlIndx1 - 1
            ' Code 1 merges columns 0 to 5 of the row, which lets the long title, school name and
            ' spacer rows span the full table width.
            If IndxRowPool7(i) = 1 Then
                RGrd.CurrentWorksheet.MergeRange(New RangePosition(i, 0, 1, 6))
            ElseIf IndxRowPool7(i) = 2 Then
                For iColumn = 0 To 5
                    RGrd.Worksheets(0).Cells(i, iColumn).Style.BackColor = Drawing.Color.Gainsboro
                Next
            ElseIf IndxRowPool7(i) <> 1 And IndxRowPool7(i) <> 2 Then
                RGrd.Worksheets(0).Cells(i, 0).Style.HAlign = ReoGridHorAlign.Left
                RGrd.Worksheets(0).Cells(i, 1).Style.HAlign = ReoGridHorAlign.Left
                RGrd.Worksheets(0).Cells(i, 2).Style.HAlign = ReoGridHorAlign.Right
                RGrd.Worksheets(0).Cells(i, 3).Style.HAlign = ReoGridHorAlign.Right
                RGrd.Worksheets(0).Cells(i, 4).Style.HAlign = ReoGridHorAlign.Right
                RGrd.Worksheets(0).Cells(i, 5).Style.HAlign = ReoGridHorAlign.Right
            End If
        Next

        PrBarAutoJob.Value += 1
        Application.DoEvents()

        ' Row 0 gets the large bold title font, and row 1 is narrowed to a 10-pixel spacer. Row 2
        ' holds the school name or the missing-name warning in a larger font.
        RGrd.Worksheets(0).RowHeaders.Item(0).Height = 35
        RGrd.Worksheets(0).Cells(0, 0).Style.FontName = "Calibri"
        RGrd.Worksheets(0).Cells(0, 0).Style.Bold = True
        RGrd.Worksheets(0).Cells(0, 0).Style.FontSize = 18
        RGrd.Worksheets(0).RowHeaders.Item(1).Height = 10
        RGrd.Worksheets(0).RowHeaders.Item(2).Height = 30
        RGrd.Worksheets(0).Cells(2, 0).Style.FontName = "Calibri"
        RGrd.Worksheets(0).Cells(2, 0).Style.FontSize = 16
        RGrd.Worksheets(0).Cells(6, 0).Style.Bold = True
        RGrd.Worksheets(0).Cells(6, 6).Style.Bold = True
        RGrd.Worksheets(0).Cells(6, 12).Style.Bold = True
        RGrd.Worksheets(0).Cells(6, 16).Style.Bold = True
        RGrd.Worksheets(0).Cells(6, 17).Style.Bold = True

        ' Cell (2,0) was merged across the row, so shading it colors the whole school-name band.
        RGrd.Worksheets(0).Cells(2, 0).Style.BackColor = Drawing.Color.LightGray

        ' The final UI switch hides the progress bar and the background panel, shows the grid
        ' panel and re-enables Close.
        PrBarAutoJob.Enabled = False
        PrBarAutoJob.Visible = False
        BttClose.Enabled = True
        PanBackGround.Enabled = False
        PanBackGround.Visible = False
        PanGrid.Visible = True
        PanGrid.Enabled = True
        ' The server button is enabled only while SrvConnect is set. Otherwise it keeps its
        ' current state.
        If SrvConnect Then
            BttDataSrvGo.Enabled = True
        End If
        ' vOpenFileExcel marks that a report is now loaded in the grid. The main form's close and
        ' save menu items are enabled so it can be saved or discarded from there.
        vOpenFileExcel = True
        FormGeneral.mnuCloseFileExcel.Enabled = True
        FormGeneral.mnuSaveFileExcel.Enabled = True
    End Sub

End Class
