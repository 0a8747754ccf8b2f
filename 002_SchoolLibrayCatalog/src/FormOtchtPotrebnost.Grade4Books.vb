' Builds the grade-4 textbook need report when RBttKlassSelect4 is checked. Only the grade-4 group
' box is shown. The Tr_04 scratch table on TmpConStr is cleared and refilled from a SchoolBook/FPU
' join read over LclConStr, then bound to DGV_Klass04, where rows are dropped, summed into the
' IzoKabnt/MusKabnt/TehKabnt/FizKabnt arrays, or merged per subject. ReqType picks the fill: 0
' copies each query row as is, and 1 merges identical books and, with AutoCreateFill, shares
' copies of multi-grade titles through the form-level *_4x5, Kolvo_3x4 and Kolvo_1x2x3x4 arrays.
' The where-fragments, PrlUchnkKlv and Kolvo_3x4/Kolvo_1x2x3x4 are read here but not written, so
' they must already hold values when this runs.
Imports System.Data.OleDb
Partial Public Class FormOtchtPotrebnost
    Inherits Form


    ''' <summary>
    ''' Does work only when the button becomes checked. The CheckedChanged event that fires when it
    ''' is unchecked, because another grade was picked, falls past the If and leaves the grid and
    ''' state untouched.
    ''' </summary>
    Private Sub RBttKlassSelect4_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect4.CheckedChanged
        If RBttKlassSelect4.Checked = True Then
            ' The wait picture stays up for the whole rebuild. It is hidden again both at the end
            ' and on each early exit for an empty query.
            PicBoxWait.Visible = True
            ' Automatic creation and both export buttons stay disabled while a single parallel is
            ' shown. Adding selected books is allowed.
            BttAutoCreate.Enabled = False
            BttAddBookSelected.Enabled = True
            BttMoveToExlParll.Enabled = False
            BttMoveToExlPrdmt.Enabled = False
            ' Exactly one grade group box, 04, is enabled and visible. Every other box from 00 to
            ' 12 is disabled and hidden, so a handler for another grade never shares the screen
            ' with this one.
            GrBoxKlss04.Enabled = True
            GrBoxKlss04.Visible = True
            GrBoxKlss00.Enabled = False
            GrBoxKlss00.Visible = False
            GrBoxKlss01.Enabled = False
            GrBoxKlss01.Visible = False
            GrBoxKlss02.Enabled = False
            GrBoxKlss02.Visible = False
            GrBoxKlss03.Enabled = False
            GrBoxKlss03.Visible = False
            GrBoxKlss05.Enabled = False
            GrBoxKlss05.Visible = False
            GrBoxKlss06.Enabled = False
            GrBoxKlss06.Visible = False
            GrBoxKlss07.Enabled = False
            GrBoxKlss07.Visible = False
            GrBoxKlss08.Enabled = False
            GrBoxKlss08.Visible = False
            GrBoxKlss09.Enabled = False
            GrBoxKlss09.Visible = False
            GrBoxKlss10.Enabled = False
            GrBoxKlss10.Visible = False
            GrBoxKlss11.Enabled = False
            GrBoxKlss11.Visible = False
            GrBoxKlss12.Enabled = False
            GrBoxKlss12.Visible = False
            ' Records which parallel is currently selected, so code outside this handler can tell
            ' that grade 4 is active.
            vParallelPotrebSelect = 4
            ' PrlUchnkKlv(4) is the same figure used below as the per-title threshold when shared
            ' "4-5" copies are split, so the label shows the number the report is measured
            ' against.
            LblPrllUchnKlvVal.Text = PrlUchnkKlv(4)
            ' Lets the form repaint, so the label and wait picture appear before the database work
            ' blocks the UI thread.
            Application.DoEvents()
            ' The three walk counters restart at zero on every selection. In the ReqType 1 branch
            ' each shared-range title takes the next slot of its array in turn, so a stale index
            ' would misalign every slot.
            Indx_1x2x3x4 = 0
            Indx_3x4 = 0
            Indx_4x5 = 0
            ID_4x5 = Nothing
            ' Each array has 11 slots (0 to 10) and is recreated on every selection. The report
            ' grows them when more shared "4-5" titles can be found.
            ID_4x5 = New Integer(10) {}
            Kolvo_4x5 = Nothing
            Kolvo_4x5 = New String(10) {}
            ObmenKolvo_4x5 = Nothing
            ObmenKolvo_4x5 = New Integer(10) {}
            ObmenUse_4x5 = Nothing
            ObmenUse_4x5 = New Boolean(10) {}
            ' FPU.klass is compared as exact text. A book counts for grade 4 only when its klass
            ' is "4" or one of the three listed ranges that contain 4. A range written any other
            ' way, for example "4-5-6", would not be selected.
            WhereKlass = "([FPU].[klass]='4' Or [FPU].[klass]='3-4' Or [FPU].[klass]='4-5' Or [FPU].[klass]='1-2-3-4')"
            ' ReqType 0 copies every matching row into Tr_04 unchanged. ReqType 1 merges
            ' duplicates first and applies the shared-title allocation. Any other value skips both
            ' branches and goes straight to the sort.
            Select Case ReqType
                Case 0
                    ' Each counter marks whether its subject has already matched in this run. This
                    ' lets the matching UpDown value be added only once, however many rows match.
                    Dim Cnt00, Cnt01, Cnt02, Cnt03 As Integer
                    ' Tr_04 is emptied first so rows from an earlier selection or fill mode never
                    ' mix with this one.
                    Dim DltCmnd0 As New OleDbCommand("DELETE * FROM [Tr_04]", TmpConStr)
                    ' The connection is opened just for this command and closed right after. The
                    ' same pattern is used for every insert below, so TmpConStr is never left open
                    ' between statements.
                    TmpConStr.Open()
                    DltCmnd0.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()
                    ' WhereKlass, WhereObmen, WhereOlded and WhereSpisn2 are joined with no
                    ' separator, so each fragment must carry its own leading space and operator or
                    ' be empty. The insert below reads result columns by position: 1 title, 2
                    ' author, 3 klass, 4 count, 5 to 7 the remaining fields.
                    Dim CmndLnk1 As OleDbCommand = New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim DataAdptr1 As New OleDbDataAdapter(CmndLnk1)
                    Dim DataTbl1 As New DataTable
                    DataAdptr1.Fill(DataTbl1)
                    ' With no matching books the message is shown, BttDataNewReading is disabled,
                    ' the grid is unbound and the handler returns. The sort and final button
                    ' updates at the end are then skipped.
                    If DataTbl1.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 4-х классов." & vbNewLine & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        BttDataNewReading.Enabled = False
                        DGV_Klass04.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    End If
                    ' Each result row becomes one Tr_04 row through its own parameterised command.
                    ' Positional "?" markers mean the AddWithValue calls must stay in column-list
                    ' order.
                    For index As Integer = 0 To DataTbl1.Rows.Count - 1
                        Dim InsCmnd1 As New OleDbCommand("INSERT INTO [Tr_04] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,?,?,?)", TmpConStr)
                        ' Columns 1 to 3 are converted to strings. Columns 4 to 7 are passed as
                        ' they came from the query, so their types follow the source table.
                        InsCmnd1.Parameters.AddWithValue("@title", DataTbl1.AsEnumerable.ElementAtOrDefault(index)(1).ToString())
                        InsCmnd1.Parameters.AddWithValue("@autor", DataTbl1.AsEnumerable.ElementAtOrDefault(index)(2).ToString())
                        InsCmnd1.Parameters.AddWithValue("@klass", DataTbl1.AsEnumerable.ElementAtOrDefault(index)(3).ToString())
                        InsCmnd1.Parameters.AddWithValue("@kolvo", DataTbl1.AsEnumerable.ElementAtOrDefault(index)(4))
                        InsCmnd1.Parameters.AddWithValue("@obmnexp", DataTbl1.AsEnumerable.ElementAtOrDefault(index)(5))
                        InsCmnd1.Parameters.AddWithValue("@spisano", DataTbl1.AsEnumerable.ElementAtOrDefault(index)(6))
                        InsCmnd1.Parameters.AddWithValue("@predmtid", DataTbl1.AsEnumerable.ElementAtOrDefault(index)(7))
                        TmpConStr.Open()
                        InsCmnd1.ExecuteNonQuery()
                        TmpConStr.Close()
                    Next
                    Application.DoEvents()
                    ' The grid is bound to a fresh read of Tr_04 rather than to DataTbl1. From
                    ' here on, cells are addressed by Tr_04's column order: 1 title, 2 author, 3
                    ' klass, 4 count, 7 subject id. Column 0 is always hidden.
                    Dim CmndLnk2 As OleDbCommand = New OleDbCommand("SELECT * FROM [Tr_04]", TmpConStr)
                    Dim DataAdptr2 As New OleDbDataAdapter(CmndLnk2)
                    Dim DataTbl2 As New DataTable
                    DataAdptr2.Fill(DataTbl2)
                    Application.DoEvents()
                    DGV_Klass04.DataSource = DataTbl2
                    ' Each RbttNo* option removes every row whose subject id in cell 7 equals the
                    ' listed value. Every removal loop runs from the last row down, so RemoveAt
                    ' never shifts a row that has not been checked yet.
                    If RbttNoIzo.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 10 Then
                                DGV_Klass04.Rows.RemoveAt(i)
                            End If
                        Next
                    End If
                    If RbttNoMus.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 21 Then
                                DGV_Klass04.Rows.RemoveAt(i)
                            End If
                        Next
                    End If
                    If RbttNoTech.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 34 Then
                                DGV_Klass04.Rows.RemoveAt(i)
                            End If
                        Next
                    End If
                    If RbttNoFiz.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 36 Then
                                DGV_Klass04.Rows.RemoveAt(i)
                            End If
                        Next
                    End If
                    ' Each RbttKlv* option removes only rows whose klass is exactly "4"; range
                    ' rows such as "4-5" stay. The counts go into row 4 of the subject's array.
                    ' Example: two matching rows with counts 15 and 10 and UpDwnKlvIzo at 20 give
                    ' IzoKabnt(4,0) += 25 and IzoKabnt(4,1) += 20. The values are added with +=,
                    ' and nothing in this handler clears them.
                    If RbttKlvIzo.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 10 And DGV_Klass04.Rows(i).Cells(3).Value = "4" Then
                                IzoKabnt(4, 0) += DGV_Klass04.Rows(i).Cells(4).Value
                                If Cnt01 = 0 Then IzoKabnt(4, 1) += UpDwnKlvIzo.Value
                                DGV_Klass04.Rows.RemoveAt(i)
                                Cnt01 += 1
                            Else
                            End If
                        Next
                    End If
                    If RbttKlvMus.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 21 And DGV_Klass04.Rows(i).Cells(3).Value = "4" Then
                                MusKabnt(4, 0) += DGV_Klass04.Rows(i).Cells(4).Value
                                If Cnt00 = 0 Then MusKabnt(4, 1) += UpDwnKlvMusic.Value
                                DGV_Klass04.Rows.RemoveAt(i)
                                Cnt00 += 1
                            Else
                            End If
                        Next
                    End If
                    If RbttKlvTech.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 34 And DGV_Klass04.Rows(i).Cells(3).Value = "4" Then
                                TehKabnt(4, 0) += DGV_Klass04.Rows(i).Cells(4).Value
                                If Cnt02 = 0 Then TehKabnt(4, 1) += UpDwnKlvTechno.Value
                                DGV_Klass04.Rows.RemoveAt(i)
                                Cnt02 += 1
                            Else
                            End If
                        Next
                    End If
                    If RbttKlvFiz.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 36 And DGV_Klass04.Rows(i).Cells(3).Value = "4" Then
                                FizKabnt(4, 0) += DGV_Klass04.Rows(i).Cells(4).Value
                                If Cnt03 = 0 Then FizKabnt(4, 1) += UpDwnKlvFizra.Value
                                DGV_Klass04.Rows.RemoveAt(i)
                                Cnt03 += 1
                            Else
                            End If
                        Next
                    End If
                    ' With ChkBoxJoinUchbPrdm checked, the grid shows one row per subject id with
                    ' the summed count. Column 1 is relabelled and later overwritten with the
                    ' subject name.
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass04.ColumnHeadersHeight = 35
                        DGV_Klass04.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass04.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass04.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass04.Columns(4).HeaderText = "Количество"
                        DGV_Klass04.Columns(0).Visible = False
                        DGV_Klass04.Columns(1).Visible = True
                        DGV_Klass04.Columns(2).Visible = False
                        DGV_Klass04.Columns(3).Visible = False
                        DGV_Klass04.Columns(4).Visible = True
                        DGV_Klass04.Columns(5).Visible = False
                        DGV_Klass04.Columns(6).Visible = False
                        DGV_Klass04.Columns(7).Visible = False
                        DGV_Klass04.Columns(1).Width = 500
                        DGV_Klass04.Columns(4).Width = 200
                        ' A VB For bound is evaluated only once, so the outer loop checks i
                        ' against the shrinking Col04 itself. Trace: ids [5,3,5] with counts
                        ' [2,4,6]. At i=0, j=2 matches, row 0 becomes 8, row 2 is removed and
                        ' Col04 becomes 1. j=1 does not match. At i=1 the loop exits, leaving 5:8
                        ' and 3:4.
                        Dim Col04 As Integer = DGV_Klass04.RowCount - 1
                        For i As Integer = 0 To Col04
                            If i = Col04 Then Exit For
                            ' j starts at the current last index and moves down. Removing row j
                            ' therefore only shifts rows that were already compared, and the rows
                            ' still to be visited keep their indexes.
                            For j As Integer = Col04 To i + 1 Step -1
                                If DGV_Klass04.Rows(i).Cells(7).Value = DGV_Klass04.Rows(j).Cells(7).Value Then
                                    DGV_Klass04.Rows(i).Cells(4).Value += DGV_Klass04.Rows(j).Cells(4).Value
                                    DGV_Klass04.Rows.RemoveAt(j)
                                    Col04 = Col04 - 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next
                        For i As Integer = 0 To DGV_Klass04.RowCount - 1
                            ' The subject name is read from DT_UchPrdmt at row position id minus
                            ' 1, column 1. For example, id 10 reads row index 9, so DT_UchPrdmt's
                            ' row order must match the subject ids. The change goes only to the
                            ' bound DataTable; no update is sent back to Tr_04.
                            DGV_Klass04.Rows(i).Cells(1).Value = DT_UchPrdmt.AsEnumerable.ElementAtOrDefault(DGV_Klass04.Rows(i).Cells(7).Value - 1)(1)
                        Next
                    Else

                        ' Without merging, every book row stays, showing title, author and count.
                        DGV_Klass04.ColumnHeadersHeight = 35
                        DGV_Klass04.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass04.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass04.Columns(1).HeaderText = "Наименование"
                        DGV_Klass04.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass04.Columns(4).HeaderText = "Колво"
                        DGV_Klass04.Columns(0).Visible = False
                        DGV_Klass04.Columns(1).Visible = True
                        DGV_Klass04.Columns(2).Visible = True
                        DGV_Klass04.Columns(3).Visible = False
                        DGV_Klass04.Columns(4).Visible = True
                        DGV_Klass04.Columns(5).Visible = False
                        DGV_Klass04.Columns(6).Visible = False
                        DGV_Klass04.Columns(7).Visible = False
                        DGV_Klass04.Columns(1).Width = 300
                        DGV_Klass04.Columns(2).Width = 300
                        DGV_Klass04.Columns(4).Width = 100
                    End If
                ' This branch uses the same query as ReqType 0. Rows are first collapsed by title,
                ' klass and author, and each surviving row is inserted once, with its count
                ' possibly adjusted by the shared-title allocation.
                Case 1
                    Dim Cnt00, Cnt01, Cnt02, Cnt03 As Integer
                    Dim DltCmnd0 As New OleDbCommand("DELETE * FROM [Tr_04]", TmpConStr)
                    TmpConStr.Open()
                    DltCmnd0.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()
                    Dim CmndLnk12 As OleDbCommand = New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim DataAdptr12 As New OleDbDataAdapter(CmndLnk12)
                    Dim DataTbl12 As New DataTable
                    DataAdptr12.Fill(DataTbl12)
                    Application.DoEvents()
                    If DataTbl12.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 4-х классов." & vbNewLine & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        BttDataNewReading.Enabled = False
                        DGV_Klass04.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    End If
                    ' Indx_4x5 grows at most once per query row, so growing the four "4-5" arrays
                    ' to the row count keeps every slot in range. Math.Max keeps the 11-slot
                    ' minimum. For example, 25 rows give an upper bound of 24 and 6 rows keep 10.
                    ' Preserve keeps the zeroed values created above.
                    ReDim Preserve ID_4x5(Math.Max(10, DataTbl12.Rows.Count - 1))
                    ReDim Preserve Kolvo_4x5(Math.Max(10, DataTbl12.Rows.Count - 1))
                    ReDim Preserve ObmenKolvo_4x5(Math.Max(10, DataTbl12.Rows.Count - 1))
                    ReDim Preserve ObmenUse_4x5(Math.Max(10, DataTbl12.Rows.Count - 1))
                    ' Parallel per-row copies of the query columns. Only TitleUch is changed
                    ' later, to mark rows already merged.
                    Dim TitleUch(DataTbl12.Rows.Count - 1) As String
                    Dim KlassUch(DataTbl12.Rows.Count - 1) As String
                    Dim AutorUch(DataTbl12.Rows.Count - 1) As String
                    Dim Kolvo(DataTbl12.Rows.Count - 1) As Integer
                    Dim BookID(DataTbl12.Rows.Count - 1) As Integer
                    ' Ends equal to the row count, which bounds both merge loops.
                    Dim otchtCntr As Integer = 0
                    Dim DataRowArr(DataTbl12.Rows.Count - 1) As DataRow
                    Dim IDPrmt(DataTbl12.Rows.Count - 1) As String
                    For i As Integer = 0 To DataTbl12.Rows.Count - 1
                        otchtCntr = otchtCntr + 1
                        BookID(i) = DataTbl12.AsEnumerable.ElementAtOrDefault(i)(0)
                        TitleUch(i) = DataTbl12.AsEnumerable.ElementAtOrDefault(i)(1)
                        AutorUch(i) = DataTbl12.AsEnumerable.ElementAtOrDefault(i)(2)
                        KlassUch(i) = DataTbl12.AsEnumerable.ElementAtOrDefault(i)(3)
                        Kolvo(i) = DataTbl12.AsEnumerable.ElementAtOrDefault(i)(4)
                        IDPrmt(i) = DataTbl12.AsEnumerable.ElementAtOrDefault(i)(7)
                    Next
                    ' Duplicates are found by joining columns 1, 3 and 2. Each later match adds
                    ' its count to KNum and has its TitleUch blanked, so it is skipped when the outer
                    ' loop reaches it. A row whose column 1 is already empty is never written to
                    ' Tr_04.
                    For index1 As Integer = 0 To otchtCntr - 1
                        If TitleUch(index1) <> "" Then
                            ' KNum starts from this row's own count and collects the counts of
                            ' later identical rows.
                            Dim KNum As Integer = DataTbl12.AsEnumerable.ElementAtOrDefault(index1)(4)
                            Dim strUch As String = TitleUch(index1) + KlassUch(index1) + AutorUch(index1)
                            Dim SklTitle As String = TitleUch(index1)
                            Dim SklKlass As String = KlassUch(index1)
                            Dim SklAutor As String = AutorUch(index1)
                            Dim SklPrmtID As Integer = IDPrmt(index1)
                            For index2 As Integer = index1 + 1 To otchtCntr - 1
                                Dim strUch1 As String = TitleUch(index2) + KlassUch(index2) + AutorUch(index2)
                                If strUch = strUch1 Then
                                    KNum = KNum + Kolvo(index2)
                                    TitleUch(index2) = ""
                                End If
                            Next
                            ' With AutoCreateFill, a "4-5" title keeps at most PrlUchnkKlv(4)
                            ' copies for grade 4 and records the surplus in its Kolvo_4x5 slot.
                            ' Example: 30 copies for 25 pupils give slot value 5 and KNum 25. Each
                            ' "4-5" title advances Indx_4x5 exactly once, whichever path it takes.
                            If AutoCreateFill = True Then
                                If SklKlass = "4-5" Then
                                    If KNum >= PrlUchnkKlv(4) Then
                                        ID_4x5(Indx_4x5) = DataTbl12.AsEnumerable.ElementAtOrDefault(index1)(0)
                                        Kolvo_4x5(Indx_4x5) = KNum - PrlUchnkKlv(4)
                                        KNum = PrlUchnkKlv(4)
                                        Indx_4x5 = Indx_4x5 + 1
                                    ElseIf KNum < PrlUchnkKlv(4) Then
                                        ' When ReqObmen is set, the slot's ObmenKolvo_4x5 amount
                                        ' is added before the shortage is tested again, and the
                                        ' slot is marked as used in ObmenUse_4x5.
                                        If ReqObmen = True Then
                                            KNum = KNum + ObmenKolvo_4x5(Indx_4x5)
                                            ObmenUse_4x5(Indx_4x5) = True
                                        End If
                                        ' If the title is still short, grade 4 keeps all of its
                                        ' copies and the slot records a surplus of 0. Otherwise
                                        ' the surplus is recorded and KNum is capped, the same as
                                        ' above.
                                        If KNum < PrlUchnkKlv(4) Then
                                            Kolvo_4x5(Indx_4x5) = 0
                                            ID_4x5(Indx_4x5) = DataTbl12.AsEnumerable.ElementAtOrDefault(index1)(0)
                                            Indx_4x5 = Indx_4x5 + 1
                                        ElseIf KNum >= PrlUchnkKlv(4) Then
                                            ID_4x5(Indx_4x5) = DataTbl12.AsEnumerable.ElementAtOrDefault(index1)(0)
                                            Kolvo_4x5(Indx_4x5) = KNum - PrlUchnkKlv(4)
                                            KNum = PrlUchnkKlv(4)
                                            Indx_4x5 = Indx_4x5 + 1
                                        End If
                                    End If
                                ElseIf SklKlass = "3-4" Then
                                    ' For "3-4" and "1-2-3-4" titles, the merged count is replaced
                                    ' by the next value in Kolvo_3x4 or Kolvo_1x2x3x4. The k-th
                                    ' such title visited here gets slot k, so the values line up
                                    ' only if the titles come in the same order as their slots
                                    ' were written.
                                    KNum = Kolvo_3x4(Indx_3x4)
                                    Indx_3x4 = Indx_3x4 + 1
                                ElseIf SklKlass = "1-2-3-4" Then
                                    KNum = Kolvo_1x2x3x4(Indx_1x2x3x4)
                                    Indx_1x2x3x4 = Indx_1x2x3x4 + 1
                                End If
                            End If
                            ' obmnexp and spisano are written as literal zeros. Only the five "?"
                            ' markers take parameters, in the order they are added.
                            Dim InsCmnd2 As New OleDbCommand("INSERT INTO [Tr_04] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,0,0,?)", TmpConStr)
                            InsCmnd2.Parameters.AddWithValue("@title", SklTitle)
                            InsCmnd2.Parameters.AddWithValue("@autor", SklAutor)
                            InsCmnd2.Parameters.AddWithValue("@klass", SklKlass)
                            InsCmnd2.Parameters.AddWithValue("@kolvo", KNum)
                            InsCmnd2.Parameters.AddWithValue("@predmtid", SklPrmtID)
                            TmpConStr.Open()
                            InsCmnd2.ExecuteNonQuery()
                            TmpConStr.Close()
                            Application.DoEvents()
                        End If
                    Next
                    ' From here the grid is bound, filtered and laid out exactly as in the ReqType
                    ' 0 branch, but over the merged and allocated rows in Tr_04.
                    Dim CmndLnk3 As OleDbCommand = New OleDbCommand("SELECT * FROM [Tr_04]", TmpConStr)
                    Dim DataAdptr3 As New OleDbDataAdapter(CmndLnk3)
                    Dim DataTbl3 As New DataTable
                    DataAdptr3.Fill(DataTbl3)
                    Application.DoEvents()
                    DGV_Klass04.DataSource = DataTbl3
                    If RbttNoIzo.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 10 Then
                                DGV_Klass04.Rows.RemoveAt(i)
                            End If
                        Next
                    End If
                    If RbttNoMus.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 21 Then
                                DGV_Klass04.Rows.RemoveAt(i)
                            End If
                        Next
                    End If
                    If RbttNoTech.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 34 Then
                                DGV_Klass04.Rows.RemoveAt(i)
                            End If
                        Next
                    End If
                    If RbttNoFiz.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 36 Then
                                DGV_Klass04.Rows.RemoveAt(i)
                            End If
                        Next
                    End If
                    ' In both branches the Kabnt sums use the klass "4" rows. Here their counts
                    ' are the merged totals, not the single-row counts.
                    If RbttKlvIzo.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 10 And DGV_Klass04.Rows(i).Cells(3).Value = "4" Then
                                IzoKabnt(4, 0) += DGV_Klass04.Rows(i).Cells(4).Value
                                If Cnt01 = 0 Then IzoKabnt(4, 1) += UpDwnKlvIzo.Value
                                DGV_Klass04.Rows.RemoveAt(i)
                                Cnt01 += 1
                            Else
                            End If
                        Next
                    End If
                    If RbttKlvMus.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 21 And DGV_Klass04.Rows(i).Cells(3).Value = "4" Then
                                MusKabnt(4, 0) += DGV_Klass04.Rows(i).Cells(4).Value
                                If Cnt00 = 0 Then MusKabnt(4, 1) += UpDwnKlvMusic.Value
                                DGV_Klass04.Rows.RemoveAt(i)
                                Cnt00 += 1
                            Else
                            End If
                        Next
                    End If
                    If RbttKlvTech.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 34 And DGV_Klass04.Rows(i).Cells(3).Value = "4" Then
                                TehKabnt(4, 0) += DGV_Klass04.Rows(i).Cells(4).Value
                                If Cnt02 = 0 Then TehKabnt(4, 1) += UpDwnKlvTechno.Value
                                DGV_Klass04.Rows.RemoveAt(i)
                                Cnt02 += 1
                            Else
                            End If
                        Next
                    End If
                    If RbttKlvFiz.Checked = True Then
                        For i As Integer = DGV_Klass04.RowCount - 1 To 0 Step -1
                            If DGV_Klass04.Rows(i).Cells(7).Value = 36 And DGV_Klass04.Rows(i).Cells(3).Value = "4" Then
                                FizKabnt(4, 0) += DGV_Klass04.Rows(i).Cells(4).Value
                                If Cnt03 = 0 Then FizKabnt(4, 1) += UpDwnKlvFizra.Value
                                DGV_Klass04.Rows.RemoveAt(i)
                                Cnt03 += 1
                            Else
                            End If
                        Next
                    End If
                    ' The per-subject merge runs after the allocation, so shared-range titles
                    ' enter each subject total with their adjusted counts.
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass04.ColumnHeadersHeight = 35
                        DGV_Klass04.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass04.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass04.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass04.Columns(4).HeaderText = "Количество"
                        DGV_Klass04.Columns(0).Visible = False
                        DGV_Klass04.Columns(1).Visible = True
                        DGV_Klass04.Columns(2).Visible = False
                        DGV_Klass04.Columns(3).Visible = False
                        DGV_Klass04.Columns(4).Visible = True
                        DGV_Klass04.Columns(5).Visible = False
                        DGV_Klass04.Columns(6).Visible = False
                        DGV_Klass04.Columns(7).Visible = False
                        DGV_Klass04.Columns(1).Width = 500
                        DGV_Klass04.Columns(4).Width = 200
                        Dim Col04 As Integer = DGV_Klass04.RowCount - 1
                        For i As Integer = 0 To Col04
                            If i = Col04 Then Exit For
                            For j As Integer = Col04 To i + 1 Step -1
                                If DGV_Klass04.Rows(i).Cells(7).Value = DGV_Klass04.Rows(j).Cells(7).Value Then
                                    DGV_Klass04.Rows(i).Cells(4).Value += DGV_Klass04.Rows(j).Cells(4).Value
                                    DGV_Klass04.Rows.RemoveAt(j)
                                    Col04 = Col04 - 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next
                        For i As Integer = 0 To DGV_Klass04.RowCount - 1
                            DGV_Klass04.Rows(i).Cells(1).Value = DT_UchPrdmt.AsEnumerable.ElementAtOrDefault(DGV_Klass04.Rows(i).Cells(7).Value - 1)(1)
                        Next
                    Else
                        DGV_Klass04.ColumnHeadersHeight = 35
                        DGV_Klass04.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass04.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass04.Columns(1).HeaderText = "Наименование"
                        DGV_Klass04.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass04.Columns(4).HeaderText = "Колво"
                        DGV_Klass04.Columns(0).Visible = False
                        DGV_Klass04.Columns(1).Visible = True
                        DGV_Klass04.Columns(2).Visible = True
                        DGV_Klass04.Columns(3).Visible = False
                        DGV_Klass04.Columns(4).Visible = True
                        DGV_Klass04.Columns(5).Visible = False
                        DGV_Klass04.Columns(6).Visible = False
                        DGV_Klass04.Columns(7).Visible = False
                        DGV_Klass04.Columns(1).Width = 300
                        DGV_Klass04.Columns(2).Width = 300
                        DGV_Klass04.Columns(4).Width = 100
                    End If
            End Select
            ' Column 1 holds the title or the subject name, depending on ChkBoxJoinUchbPrdm, so
            ' the grid is ordered alphabetically by whichever one is shown.
            DGV_Klass04.Sort(DGV_Klass04.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            ' BttDataNewReading stays disabled after a successful rebuild, just as on the
            ' empty-result exits.
            BttDataNewReading.Enabled = False
            PicBoxWait.Visible = False
        End If
    End Sub


End Class
