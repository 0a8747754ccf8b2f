' Builds the grade-6 part of a textbook need report when RBttKlassSelect6 is checked. It shows
' only the grade-6 group box and resets the shared-parallel counters. It then loads textbooks for
' grade 6 and for the mixed parallels 5-6, 5-6-7, 5-6-7-8-9 and 6-7 into the scratch table Tr_06
' through TmpConStr, and binds Tr_06 to DGV_Klass06. ReqType picks how rows are loaded: 0 copies
' the joined SchoolBook/FPU rows one to one, while 1 merges rows with equal title, class and
' author and, when AutoCreateFill is set, caps counts at the grade's student count and keeps
' leftovers in form-level Indx_/ID_/Kolvo_/ObmenKolvo_/ObmenUse_ arrays. After binding, radio
' buttons drop chosen subjects or move them into the IzoKabnt, MusKabnt, TehKabnt and FizKabnt
' totals, and ChkBoxJoinUchbPrdm switches between one row per subject and one row per title.
Partial Public Class FormOtchtPotrebnost
    Inherits Form

    ''' <summary>
    ''' CheckedChanged fires both when the button is checked and when it is unchecked, so all the
    ''' work sits inside the Checked test and unchecking does nothing.
    ''' </summary>
    Private Sub RBttKlassSelect6_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect6.CheckedChanged
        If RBttKlassSelect6.Checked = True Then
            ' The wait picture is shown first. The two empty-result exits and the end of the
            ' handler hide it again, and the Application.DoEvents calls below let it paint while
            ' the queries run.
            PicBoxWait.Visible = True
            ' BttAutoCreate, BttMoveToExlParll and BttMoveToExlPrdmt are disabled and
            ' BttAddBookSelected is enabled. The empty-result exits leave the buttons in this
            ' state.
            BttAutoCreate.Enabled = False
            BttAddBookSelected.Enabled = True
            BttMoveToExlParll.Enabled = False
            BttMoveToExlPrdmt.Enabled = False

            ' Only GrBoxKlss06 stays enabled and visible. The twelve other group boxes, 00 to 12
            ' without 06, are disabled and hidden, so just one grade panel is on screen.
            GrBoxKlss06.Enabled = True
            GrBoxKlss06.Visible = True
            GrBoxKlss00.Enabled = False
            GrBoxKlss00.Visible = False
            GrBoxKlss01.Enabled = False
            GrBoxKlss01.Visible = False
            GrBoxKlss02.Enabled = False
            GrBoxKlss02.Visible = False
            GrBoxKlss03.Enabled = False
            GrBoxKlss03.Visible = False
            GrBoxKlss04.Enabled = False
            GrBoxKlss04.Visible = False
            GrBoxKlss05.Enabled = False
            GrBoxKlss05.Visible = False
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

            ' vParallelPotrebSelect records 6 as the chosen grade. The label shows PrlUchnkKlv(6),
            ' which is the same value the auto-fill code below compares book counts against.
            ' DoEvents repaints the label before the slow work starts.
            vParallelPotrebSelect = 6
            LblPrllUchnKlvVal.Text = PrlUchnkKlv(6)
            Application.DoEvents()

            ' Every shared-parallel index restarts at slot 0, because the ReqType 1 auto-fill
            ' walks these slots forward one title at a time. Without the reset, a second click
            ' would continue from where the previous run stopped.
            Indx_5x6 = 0 'ОбСЩИЕ ПАРАЛЛЕЛ
            Indx_5x6x7 = 0 'ОбСЩИЕ ПАРАЛЛЕЛИ
            Indx_5x6x7x8x9 = 0 'Обсщие Параллели
            Indx_6x7 = 0 'Общие Параллели

            ID_6x7 = Nothing
            ' Each array gets six fresh, zeroed slots (indices 0 to 5), one per shared 6-7
            ' title (grown later when more titles appear), so values from a previous run do
            ' not carry over.
            ID_6x7 = New Integer(5) {}
            Kolvo_6x7 = Nothing
            Kolvo_6x7 = New String(5) {}

            ObmenKolvo_6x7 = Nothing
            ObmenKolvo_6x7 = New Integer(5) {}
            ObmenUse_6x7 = Nothing
            ObmenUse_6x7 = New Boolean(5) {}

            ' Grade 6 plus each mixed parallel that contains 6. This text is spliced in after
            ' WHERE, and WhereObmen, WhereOlded and WhereSpisn2 are appended straight after its
            ' closing parenthesis.
            WhereKlass = "([FPU].[klass]='6' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7')"

            ' ReqType 0 copies matching rows unchanged, and ReqType 1 merges duplicates and may
            ' apply auto-fill. Any other value loads nothing and goes straight to the sort at the
            ' end.
            Select Case ReqType
                Case 0
                    ' Tr_06 is emptied before the query so that rows from an earlier run do not
                    ' mix with this one. Because this happens before the empty-result check, an
                    ' empty query also leaves Tr_06 empty.
                    Dim DeleteTrShbl As New OleDb.OleDbCommand("DELETE * FROM [Tr_06]", TmpConStr)
                    TmpConStr.Open()
                    DeleteTrShbl.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()

                    ' WhereSpisn is the column list and is joined directly to "FROM", so it must
                    ' end with a space. The result is read by position: column 0 is taken as the
                    ' id in ReqType 1, and columns 1 to 7 feed the title, autor, klass, kolvo,
                    ' obmnexp, spisano and predmtid values in that order.
                    Dim SQL06 As New OleDb.OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim DA06 As New OleDb.OleDbDataAdapter(SQL06)
                    Dim DT06 As New DataTable
                    DA06.Fill(DT06)
                    ' With no matching textbooks, a message is shown, the grid is unbound and the
                    ' handler returns before the final sort.
                    If DT06.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 6-х классов." & vbNewLine & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        DGV_Klass06.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    End If
                    For a As Integer = 0 To DT06.Rows.Count - 1
                        ' One insert runs per query row, and the connection is opened and closed
                        ' around each one. OleDb binds the ? markers by position, so the order of
                        ' the AddWithValue calls decides which column receives which value; the @
                        ' names do not.
                        Dim InsrtTr06 As New OleDb.OleDbCommand("INSERT INTO [Tr_06] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,?,?,?)", TmpConStr)
                        InsrtTr06.Parameters.AddWithValue("@title", DT06(a)(1))
                        InsrtTr06.Parameters.AddWithValue("@autor", DT06(a)(2))
                        InsrtTr06.Parameters.AddWithValue("@klass", DT06(a)(3))
                        InsrtTr06.Parameters.AddWithValue("@kolvo", DT06(a)(4))
                        InsrtTr06.Parameters.AddWithValue("@obmnexp", DT06(a)(5))
                        InsrtTr06.Parameters.AddWithValue("@spisano", DT06(a)(6))
                        InsrtTr06.Parameters.AddWithValue("@predmtid", DT06(a)(7))
                        TmpConStr.Open()
                        InsrtTr06.ExecuteNonQuery()
                        TmpConStr.Close()
                    Next
                    Application.DoEvents()

                    ' The grid is bound to Tr_06 as read back, not to DT06. The code below treats
                    ' grid column 3 as klass, 4 as kolvo and 7 as predmtid, so Tr_06 must keep
                    ' those positions.
                    Dim SQL_Klass06 As New OleDb.OleDbCommand("SELECT * FROM [Tr_06]", TmpConStr)
                    Dim DA_Klass06 As New OleDb.OleDbDataAdapter(SQL_Klass06)
                    Dim DT_Klass06 As New DataTable
                    DA_Klass06.Fill(DT_Klass06)
                    Application.DoEvents()

                    DGV_Klass06.DataSource = DT_Klass06

                    ' Each of these four filters removes rows whose column 7 equals the number
                    ' tied to its radio button. The loops run from the last row to the first, so
                    ' RemoveAt never shifts a row that is still to be visited.
                    If RbttNoIzo.Checked = True Then
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 10 Then DGV_Klass06.Rows.RemoveAt(d)
                        Next
                    End If
                    If RbttNoMus.Checked = True Then
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 21 Then DGV_Klass06.Rows.RemoveAt(d)
                        Next
                    End If
                    If RbttNoTech.Checked = True Then
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 34 Then DGV_Klass06.Rows.RemoveAt(d)
                        Next
                    End If
                    If RbttNoFiz.Checked = True Then
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 36 Then DGV_Klass06.Rows.RemoveAt(d)
                        Next
                    End If

                    ' The Klv options move a subject out of the grid and into a totals array. Rows
                    ' with klass "6" feed slot 7 of the first index. Second index 0 sums the book
                    ' counts, and second index 1 receives UpDwnKlvIzo.Value once. Example: grade-6
                    ' rows with kolvo 12 and 8 add 20 to IzoKabnt(7, 0) but only one UpDown value
                    ' to IzoKabnt(7, 1).
                    If RbttKlvIzo.Checked = True Then
                        ' These counters start at 0 on each run and count matches separately for
                        ' "6" and "6-7". After the first match of each kind, the UpDown value is
                        ' no longer added.
                        Dim CntrIzoKlv06 As Integer
                        Dim CntrIzoKlv0607 As Integer
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 10 And DGV_Klass06.Rows(d).Cells(3).Value = "6" Then
                                IzoKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value
                                If CntrIzoKlv06 = 0 Then IzoKabnt(7, 1) += UpDwnKlvIzo.Value
                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrIzoKlv06 += 1
                            ElseIf DGV_Klass06.Rows(d).Cells(7).Value = 10 And DGV_Klass06.Rows(d).Cells(3).Value = "6-7" Then
                                ' A "6-7" row is split evenly between slots 7 and 8. For example,
                                ' kolvo 30 adds 15 to each slot, and an UpDown value of 4 adds 2
                                ' to each, once per run. The / operator is used, so an odd count
                                ' such as 31 gives 15.5 to each half.
                                IzoKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrIzoKlv0607 = 0 Then IzoKabnt(7, 1) += UpDwnKlvIzo.Value / 2

                                IzoKabnt(8, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrIzoKlv0607 = 0 Then IzoKabnt(8, 1) += UpDwnKlvIzo.Value / 2

                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrIzoKlv0607 += 1
                            End If
                        Next
                    End If
                    ' MusKabnt is filled by the same rule, using UpDwnKlvMusic for the per-class
                    ' addition.
                    If RbttKlvMus.Checked = True Then
                        Dim CntrMusKlv06 As Integer
                        Dim CntrMusKlv0607 As Integer
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 21 And DGV_Klass06.Rows(d).Cells(3).Value = "6" Then
                                MusKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value
                                If CntrMusKlv06 = 0 Then MusKabnt(7, 1) += UpDwnKlvMusic.Value
                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrMusKlv06 += 1
                            ElseIf DGV_Klass06.Rows(d).Cells(7).Value = 21 And DGV_Klass06.Rows(d).Cells(3).Value = "6-7" Then
                                MusKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrMusKlv0607 = 0 Then MusKabnt(7, 1) += UpDwnKlvMusic.Value / 2

                                MusKabnt(8, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrMusKlv0607 = 0 Then MusKabnt(8, 1) += UpDwnKlvMusic.Value / 2

                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrMusKlv0607 += 1
                            End If
                        Next
                    End If
                    ' TehKabnt follows the same rule, except that a checked ChkBoxTehnoX2 adds the
                    ' UpDwnKlvTechno value twice. With a value of 3, TehKabnt(7, 1) gains 6 for
                    ' grade "6" rows, and slots 7 and 8 each gain 3 (1.5 + 1.5) for "6-7" rows.
                    If RbttKlvTech.Checked = True Then
                        Dim CntrTehnoKlv06 As Integer
                        Dim CntrTehnoKlv0607 As Integer
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 34 And DGV_Klass06.Rows(d).Cells(3).Value = "6" Then
                                TehKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value
                                If CntrTehnoKlv06 = 0 Then
                                    TehKabnt(7, 1) += UpDwnKlvTechno.Value
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(7, 1) += UpDwnKlvTechno.Value
                                End If
                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrTehnoKlv06 += 1
                            ElseIf DGV_Klass06.Rows(d).Cells(7).Value = 34 And DGV_Klass06.Rows(d).Cells(3).Value = "6-7" Then
                                TehKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrTehnoKlv0607 = 0 Then
                                    TehKabnt(7, 1) += UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(7, 1) += UpDwnKlvTechno.Value / 2
                                End If

                                TehKabnt(8, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrTehnoKlv0607 = 0 Then
                                    TehKabnt(8, 1) += UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(8, 1) += UpDwnKlvTechno.Value / 2
                                End If

                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrTehnoKlv0607 += 1
                            End If
                        Next
                    End If
                    ' FizKabnt is filled by the same rule, using UpDwnKlvFizra.
                    If RbttKlvFiz.Checked = True Then
                        Dim CntrFizraKlv06 As Integer
                        Dim CntrFizraKlv0607 As Integer
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 36 And DGV_Klass06.Rows(d).Cells(3).Value = "6" Then
                                FizKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value
                                If CntrFizraKlv06 = 0 Then FizKabnt(7, 1) += UpDwnKlvFizra.Value
                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrFizraKlv06 += 1
                            ElseIf DGV_Klass06.Rows(d).Cells(7).Value = 36 And DGV_Klass06.Rows(d).Cells(3).Value = "6-7" Then
                                FizKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrFizraKlv0607 = 0 Then FizKabnt(7, 1) += UpDwnKlvFizra.Value / 2

                                FizKabnt(8, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrFizraKlv0607 = 0 Then FizKabnt(8, 1) += UpDwnKlvFizra.Value / 2

                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrFizraKlv0607 += 1
                            End If
                        Next
                    End If
                    ' In subject mode, rows are about to be merged per predmtid, which keeps only
                    ' the first row's title and author. For that reason only column 1, soon to
                    ' hold the subject name, and the summed column 4 stay visible.
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass06.ColumnHeadersHeight = 35
                        DGV_Klass06.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass06.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass06.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass06.Columns(4).HeaderText = "Количество"

                        DGV_Klass06.Columns(0).Visible = False
                        DGV_Klass06.Columns(1).Visible = True
                        DGV_Klass06.Columns(2).Visible = False
                        DGV_Klass06.Columns(3).Visible = False
                        DGV_Klass06.Columns(4).Visible = True
                        DGV_Klass06.Columns(5).Visible = False
                        DGV_Klass06.Columns(6).Visible = False
                        DGV_Klass06.Columns(7).Visible = False

                        DGV_Klass06.Columns(1).Width = 500
                        DGV_Klass06.Columns(4).Width = 200

                        ' Rows that share a predmtid are merged into the earliest one. VB
                        ' evaluates a For loop's upper bound only once, so lowering Stop_par_1
                        ' does not shorten the outer loop; the Exit For test compares against the
                        ' lowered value instead. Example: predmtid 5, 3, 5 with counts 10, 4, 6.
                        ' At a=0, row 2 matches, row 0 becomes 16, row 2 is removed and Stop_par_1
                        ' drops to 1. At a=1 the loop exits, leaving 16 and 4.
                        Dim Stop_par_1 As Integer = DGV_Klass06.RowCount - 1
                        For a As Integer = 0 To Stop_par_1
                            If a = Stop_par_1 Then Exit For
                            For b As Integer = Stop_par_1 To a + 1 Step -1
                                If DGV_Klass06.Rows(a).Cells(7).Value = DGV_Klass06.Rows(b).Cells(7).Value Then
                                    DGV_Klass06.Rows(a).Cells(4).Value += DGV_Klass06.Rows(b).Cells(4).Value
                                    DGV_Klass06.Rows.RemoveAt(b)
                                    Stop_par_1 -= 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next

                        ' Column 1 is overwritten with the subject name from DT_UchPrdmt, row
                        ' predmtid − 1, column 1. This relies on subject id n sitting at row n −
                        ' 1: id 1 reads row 0, and an id of 0 or one past the last row fails.
                        For f As Integer = 0 To DGV_Klass06.RowCount - 1
                            DGV_Klass06.Rows(f).Cells(1).Value = DT_UchPrdmt(DGV_Klass06.Rows(f).Cells(7).Value - 1)(1)
                        Next
                    Else
                        ' Title mode shows title, author and count. Columns 0, 3, 5, 6 and 7 stay
                        ' hidden but are still present for the filters above.
                        DGV_Klass06.ColumnHeadersHeight = 35
                        DGV_Klass06.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass06.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass06.Columns(1).HeaderText = "Наименование"
                        DGV_Klass06.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass06.Columns(4).HeaderText = "Колво"

                        DGV_Klass06.Columns(0).Visible = False
                        DGV_Klass06.Columns(1).Visible = True
                        DGV_Klass06.Columns(2).Visible = True
                        DGV_Klass06.Columns(3).Visible = False
                        DGV_Klass06.Columns(4).Visible = True
                        DGV_Klass06.Columns(5).Visible = False
                        DGV_Klass06.Columns(6).Visible = False
                        DGV_Klass06.Columns(7).Visible = False

                        DGV_Klass06.Columns(1).Width = 300
                        DGV_Klass06.Columns(2).Width = 300
                        DGV_Klass06.Columns(4).Width = 100
                    End If
                ' ReqType 1 empties Tr_06 and runs the same query, but it gathers the rows into
                ' arrays first so that duplicates can be merged before anything is written.
                Case 1
                    Dim DeleteTrShbl As New OleDb.OleDbCommand("DELETE * FROM [Tr_06]", TmpConStr)
                    TmpConStr.Open()
                    DeleteTrShbl.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()

                    Dim SQL06 As New OleDb.OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim DA06 As New OleDb.OleDbDataAdapter(SQL06)
                    Dim DT06 As New DataTable
                    DA06.Fill(DT06)
                    Application.DoEvents()
                    If DT06.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 6-х классов." & vbNewLine & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        DGV_Klass06.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    End If

                    ' Each of these arrays holds one query row at the same index. After the fill
                    ' loop below, AktivCntr equals DT06.Rows.Count.
                    Dim AktivTitle As String() = New String(DT06.Rows.Count - 1) {}
                    Dim AktivKlass As String() = New String(DT06.Rows.Count - 1) {}
                    Dim AktivAutor As String() = New String(DT06.Rows.Count - 1) {}
                    Dim AktivKolvo As Integer() = New Integer(DT06.Rows.Count - 1) {}
                    Dim AktivID As Integer() = New Integer(DT06.Rows.Count - 1) {}

                    Dim AktivCntr As Integer = 0
                    Dim AktivRows() As DataRow = New DataRow(DT06.Rows.Count - 1) {}
                    Dim AktivPrdmt As String() = New String(DT06.Rows.Count - 1) {}
                    For b As Integer = 0 To DT06.Rows.Count - 1
                        AktivCntr += 1
                        AktivID(b) = DT06(b)(0)
                        AktivTitle(b) = DT06(b)(1)
                        AktivAutor(b) = DT06(b)(2)
                        AktivKlass(b) = DT06(b)(3)
                        AktivKolvo(b) = DT06(b)(4)
                        AktivPrdmt(b) = DT06(b)(7)
                    Next

                    ' A title blanked by an earlier merge pass is skipped here. A row whose title
                    ' is already "" is skipped the same way and is never inserted.
                    For c As Integer = 0 To AktivCntr - 1
                        If AktivTitle(c) <> "" Then
                            ' Titl holds column 1, Autr holds column 2 and Klass holds column
                            ' 3, the same order ReqType 0 inserts.
                            Dim Klva As Integer = DT06(c)(4)
                            ' The key joins title, class and author. Each later row with the same
                            ' key adds its count to Klva, which starts from the same kolvo as
                            ' AktivKolvo(c), and has its title blanked. Example: titles A, B, A
                            ' with counts 5, 3, 4 insert A with 9 and B with 3.
                            Dim Key As String = AktivTitle(c) + AktivKlass(c) + AktivAutor(c)
                            Dim Titl As String = AktivTitle(c)
                            Dim Klass As String = AktivKlass(c)
                            Dim Autr As String = AktivAutor(c)
                            Dim Prdm As Integer = AktivPrdmt(c)

                            For d As Integer = c + 1 To AktivCntr - 1
                                Dim Key2 As String = AktivTitle(d) + AktivKlass(d) + AktivAutor(d)
                                If Key = Key2 Then
                                    Klva += AktivKolvo(d)
                                    AktivTitle(d) = ""
                                End If
                            Next

                            ' Auto-fill runs only when AutoCreateFill is True. Rows of klass "6"
                            ' match none of the branches and keep their merged count.
                            If AutoCreateFill = True Then
                                ' For "6-7", the title's ID goes into the next slot. A count at or
                                ' above PrlUchnkKlv(6) is capped there, and the surplus becomes
                                ' the slot's leftover. Example: 25 students and 30 books give
                                ' leftover 5 and Klva 25, then the index advances.
                                If Klass = "6-7" Then
                                    ' The four 6-7 arrays grow together so that Indx_6x7 becomes
                                    ' their last index, and existing values are kept. For example,
                                    ' the seventh shared title (index 6) grows the arrays from six
                                    ' slots to seven.
                                    If Indx_6x7 > UBound(ID_6x7) Then
                                        ReDim Preserve ID_6x7(Indx_6x7)
                                        ReDim Preserve Kolvo_6x7(Indx_6x7)
                                        ReDim Preserve ObmenKolvo_6x7(Indx_6x7)
                                        ReDim Preserve ObmenUse_6x7(Indx_6x7)
                                    End If
                                    Select Case Klva
                                        Case Is >= PrlUchnkKlv(6)
                                            ID_6x7(Indx_6x7) = DT06(c)(0)
                                            Kolvo_6x7(Indx_6x7) = Klva - PrlUchnkKlv(6)

                                            Klva = PrlUchnkKlv(6)
                                            Indx_6x7 += 1
                                        ' When the count is short, ReqObmen adds this slot's
                                        ' ObmenKolvo_6x7 and marks the slot used. If the sum is
                                        ' still short, the leftover is 0 and Klva keeps the sum.
                                        ' If it now reaches the student count, capping works as
                                        ' above: 20 + 6 against 25 gives leftover 1 and Klva 25.
                                        Case Is < PrlUchnkKlv(6)
                                            If ReqObmen = True Then Klva += ObmenKolvo_6x7(Indx_6x7) : ObmenUse_6x7(Indx_6x7) = True
                                            If Klva < PrlUchnkKlv(6) Then
                                                Kolvo_6x7(Indx_6x7) = 0
                                                ID_6x7(Indx_6x7) = DT06(c)(0)
                                                Indx_6x7 += 1
                                            ElseIf Klva >= PrlUchnkKlv(6) Then
                                                ID_6x7(Indx_6x7) = DT06(c)(0)
                                                Kolvo_6x7(Indx_6x7) = Klva - PrlUchnkKlv(6)

                                                Klva = PrlUchnkKlv(6)
                                                Indx_6x7 += 1
                                            End If
                                    End Select
                                ElseIf Klass = "5-6-7" Then
                                    ' For "5-6-7", the count comes from Kolvo_5x6x7 at the current
                                    ' index, not from the merged query count. This handler resets
                                    ' Indx_5x6x7 but leaves Kolvo_5x6x7, ID_5x6x7 and the exchange
                                    ' arrays as they were, and these arrays are never grown here,
                                    ' so a slot must already exist for each such title.
                                    Klva = Kolvo_5x6x7(Indx_5x6x7)
                                    Select Case Klva
                                        Case Is >= PrlUchnkKlv(6)
                                            ID_5x6x7(Indx_5x6x7) = DT06(c)(0)
                                            Kolvo_5x6x7(Indx_5x6x7) = Klva - PrlUchnkKlv(6)

                                            Klva = PrlUchnkKlv(6)
                                            Indx_5x6x7 += 1
                                        Case Is < PrlUchnkKlv(6)
                                            ' Unlike the 6-7 branch, the exchange count is added
                                            ' only while the slot's ObmenUse_5x6x7 flag is False,
                                            ' and the flag is then set. Since the flag is not
                                            ' reset in this handler, a slot's exchange copies are
                                            ' counted at most once across runs.
                                            If ReqObmen = True And ObmenUse_5x6x7(Indx_5x6x7) = False Then Klva += ObmenKolvo_5x6x7(Indx_5x6x7) : ObmenUse_5x6x7(Indx_5x6x7) = True
                                            If Klva < PrlUchnkKlv(6) Then
                                                Kolvo_5x6x7(Indx_5x6x7) = 0
                                                ID_5x6x7(Indx_5x6x7) = DT06(c)(0)
                                                Indx_5x6x7 += 1
                                            ElseIf Klva >= PrlUchnkKlv(6) Then
                                                ID_5x6x7(Indx_5x6x7) = DT06(c)(0)
                                                Kolvo_5x6x7(Indx_5x6x7) = Klva - PrlUchnkKlv(6)

                                                Klva = PrlUchnkKlv(6)
                                                Indx_5x6x7 += 1
                                            End If
                                    End Select
                                ElseIf Klass = "5-6-7-8-9" Then
                                    ' "5-6-7-8-9" titles follow the same steps as "5-6-7", using
                                    ' their own index, arrays and exchange flag, and compared
                                    ' against the same grade-6 student count.
                                    Klva = Kolvo_5x6x7x8x9(Indx_5x6x7x8x9)
                                    Select Case Klva
                                        Case Is >= PrlUchnkKlv(6)
                                            ID_5x6x7x8x9(Indx_5x6x7x8x9) = DT06(c)(0)
                                            Kolvo_5x6x7x8x9(Indx_5x6x7x8x9) = Klva - PrlUchnkKlv(6)

                                            Klva = PrlUchnkKlv(6)
                                            Indx_5x6x7x8x9 += 1
                                        Case Is < PrlUchnkKlv(6)
                                            If ReqObmen = True And ObmenUse_5x6x7x8x9(Indx_5x6x7x8x9) = False Then Klva += ObmenKolvo_5x6x7x8x9(Indx_5x6x7x8x9) : ObmenUse_5x6x7x8x9(Indx_5x6x7x8x9) = True
                                            If Klva < PrlUchnkKlv(6) Then
                                                Kolvo_5x6x7x8x9(Indx_5x6x7x8x9) = 0
                                                ID_5x6x7x8x9(Indx_5x6x7x8x9) = DT06(c)(0)
                                                Indx_5x6x7x8x9 += 1
                                            ElseIf Klva >= PrlUchnkKlv(6) Then
                                                ID_5x6x7x8x9(Indx_5x6x7x8x9) = DT06(c)(0)
                                                Kolvo_5x6x7x8x9(Indx_5x6x7x8x9) = Klva - PrlUchnkKlv(6)

                                                Klva = PrlUchnkKlv(6)
                                                Indx_5x6x7x8x9 += 1
                                            End If
                                    End Select
                                ElseIf Klass = "5-6" Then
                                    ' "5-6" titles take the stored Kolvo_5x6 value unchanged, with
                                    ' no comparison and no write-back. The index just advances one
                                    ' slot per title.
                                    Klva = Kolvo_5x6(Indx_5x6)
                                    Indx_5x6 += 1
                                End If
                            End If

                            ' Unlike ReqType 0, obmnexp and spisano are written as literal 0, and
                            ' kolvo is the merged count, possibly replaced or capped by the
                            ' auto-fill above.
                            Dim InsrtTr06 As New OleDb.OleDbCommand("INSERT INTO [Tr_06] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,0,0,?)", TmpConStr)
                            InsrtTr06.Parameters.AddWithValue("@title", Titl)
                            InsrtTr06.Parameters.AddWithValue("@autor", Autr)
                            InsrtTr06.Parameters.AddWithValue("@klass", Klass)
                            InsrtTr06.Parameters.AddWithValue("@kolvo", Klva)
                            InsrtTr06.Parameters.AddWithValue("@predmtid", Prdm)
                            TmpConStr.Open()
                            InsrtTr06.ExecuteNonQuery()
                            TmpConStr.Close()
                            Application.DoEvents()
                        End If
                    Next

                    ' From here on, the grid steps repeat those of ReqType 0, but they act on the
                    ' merged and possibly capped rows that were just written.
                    Dim SQL_Klass06 As New OleDb.OleDbCommand("SELECT * FROM [Tr_06]", TmpConStr)
                    Dim DA_Klass06 As New OleDb.OleDbDataAdapter(SQL_Klass06)
                    Dim DT_Klass06 As New DataTable
                    DA_Klass06.Fill(DT_Klass06)
                    Application.DoEvents()

                    DGV_Klass06.DataSource = DT_Klass06

                    ' These filters drop rows by their column 7 value, walking backwards so that
                    ' removals do not skip rows.
                    If RbttNoIzo.Checked = True Then
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 10 Then DGV_Klass06.Rows.RemoveAt(d)
                        Next
                    End If
                    If RbttNoMus.Checked = True Then
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 21 Then DGV_Klass06.Rows.RemoveAt(d)
                        Next
                    End If
                    If RbttNoTech.Checked = True Then
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 34 Then DGV_Klass06.Rows.RemoveAt(d)
                        Next
                    End If
                    If RbttNoFiz.Checked = True Then
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 36 Then DGV_Klass06.Rows.RemoveAt(d)
                        Next
                    End If

                    ' The totals built here use the post-merge counts, so a capped "6-7" title
                    ' contributes its capped value split in half to slots 7 and 8.
                    If RbttKlvIzo.Checked = True Then
                        Dim CntrIzoKlv06 As Integer
                        Dim CntrIzoKlv0607 As Integer
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 10 And DGV_Klass06.Rows(d).Cells(3).Value = "6" Then
                                IzoKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value
                                If CntrIzoKlv06 = 0 Then IzoKabnt(7, 1) += UpDwnKlvIzo.Value
                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrIzoKlv06 += 1
                            ElseIf DGV_Klass06.Rows(d).Cells(7).Value = 10 And DGV_Klass06.Rows(d).Cells(3).Value = "6-7" Then
                                IzoKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrIzoKlv0607 = 0 Then IzoKabnt(7, 1) += UpDwnKlvIzo.Value / 2

                                IzoKabnt(8, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrIzoKlv0607 = 0 Then IzoKabnt(8, 1) += UpDwnKlvIzo.Value / 2

                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrIzoKlv0607 += 1
                            End If
                        Next
                    End If
                    ' The counters in this block are new block-scoped locals. Although they share
                    ' names with the Izo block's counters, they start at 0 and carry nothing over
                    ' from it.
                    If RbttKlvMus.Checked = True Then
                        Dim CntrIzoKlv06 As Integer
                        Dim CntrIzoKlv0607 As Integer
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 21 And DGV_Klass06.Rows(d).Cells(3).Value = "6" Then
                                MusKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value
                                If CntrIzoKlv06 = 0 Then MusKabnt(7, 1) += UpDwnKlvMusic.Value
                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrIzoKlv06 += 1
                            ElseIf DGV_Klass06.Rows(d).Cells(7).Value = 21 And DGV_Klass06.Rows(d).Cells(3).Value = "6-7" Then
                                MusKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrIzoKlv0607 = 0 Then MusKabnt(7, 1) += UpDwnKlvMusic.Value / 2

                                MusKabnt(8, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrIzoKlv0607 = 0 Then MusKabnt(8, 1) += UpDwnKlvMusic.Value / 2

                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrIzoKlv0607 += 1
                            End If
                        Next
                    End If
                    ' This block uses the same doubling rule with ChkBoxTehnoX2 as in ReqType 0.
                    If RbttKlvTech.Checked = True Then
                        Dim CntrIzoKlv06 As Integer
                        Dim CntrIzoKlv0607 As Integer
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 34 And DGV_Klass06.Rows(d).Cells(3).Value = "6" Then
                                TehKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value
                                If CntrIzoKlv06 = 0 Then
                                    TehKabnt(7, 1) += UpDwnKlvTechno.Value
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(7, 1) += UpDwnKlvTechno.Value
                                End If
                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrIzoKlv06 += 1
                            ElseIf DGV_Klass06.Rows(d).Cells(7).Value = 34 And DGV_Klass06.Rows(d).Cells(3).Value = "6-7" Then
                                TehKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrIzoKlv0607 = 0 Then
                                    TehKabnt(7, 1) += UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(7, 1) += UpDwnKlvTechno.Value / 2
                                End If

                                TehKabnt(8, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrIzoKlv0607 = 0 Then
                                    TehKabnt(8, 1) += UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(8, 1) += UpDwnKlvTechno.Value / 2
                                End If

                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrIzoKlv0607 += 1
                            End If
                        Next
                    End If
                    ' FizKabnt is filled from the merged rows by the same split rule.
                    If RbttKlvFiz.Checked = True Then
                        Dim CntrIzoKlv06 As Integer
                        Dim CntrIzoKlv0607 As Integer
                        For d As Integer = DGV_Klass06.RowCount - 1 To 0 Step -1
                            If DGV_Klass06.Rows(d).Cells(7).Value = 36 And DGV_Klass06.Rows(d).Cells(3).Value = "6" Then
                                FizKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value
                                If CntrIzoKlv06 = 0 Then FizKabnt(7, 1) += UpDwnKlvFizra.Value
                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrIzoKlv06 += 1
                            ElseIf DGV_Klass06.Rows(d).Cells(7).Value = 36 And DGV_Klass06.Rows(d).Cells(3).Value = "6-7" Then
                                FizKabnt(7, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrIzoKlv0607 = 0 Then FizKabnt(7, 1) += UpDwnKlvFizra.Value / 2

                                FizKabnt(8, 0) += DGV_Klass06.Rows(d).Cells(4).Value / 2
                                If CntrIzoKlv0607 = 0 Then FizKabnt(8, 1) += UpDwnKlvFizra.Value / 2

                                DGV_Klass06.Rows.RemoveAt(d)
                                CntrIzoKlv0607 += 1
                            End If
                        Next
                    End If
                    ' In subject mode, the merged title rows are merged again, this time per
                    ' predmtid.
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass06.ColumnHeadersHeight = 35
                        DGV_Klass06.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass06.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass06.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass06.Columns(4).HeaderText = "Количество"

                        DGV_Klass06.Columns(0).Visible = False
                        DGV_Klass06.Columns(1).Visible = True
                        DGV_Klass06.Columns(2).Visible = False
                        DGV_Klass06.Columns(3).Visible = False
                        DGV_Klass06.Columns(4).Visible = True
                        DGV_Klass06.Columns(5).Visible = False
                        DGV_Klass06.Columns(6).Visible = False
                        DGV_Klass06.Columns(7).Visible = False

                        DGV_Klass06.Columns(1).Width = 500
                        DGV_Klass06.Columns(4).Width = 200

                        ' Stop_par_1 is lowered on each removal, and the Exit For test guards
                        ' against the outer loop's fixed upper bound.
                        Dim Stop_par_1 As Integer = DGV_Klass06.RowCount - 1
                        For a As Integer = 0 To Stop_par_1
                            If a = Stop_par_1 Then Exit For
                            For b As Integer = Stop_par_1 To a + 1 Step -1
                                If DGV_Klass06.Rows(a).Cells(7).Value = DGV_Klass06.Rows(b).Cells(7).Value Then
                                    DGV_Klass06.Rows(a).Cells(4).Value += DGV_Klass06.Rows(b).Cells(4).Value
                                    DGV_Klass06.Rows.RemoveAt(b)
                                    Stop_par_1 -= 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next

                        ' The subject name comes from DT_UchPrdmt at row predmtid − 1, the same
                        ' mapping as above.
                        For f As Integer = 0 To DGV_Klass06.RowCount - 1
                            DGV_Klass06.Rows(f).Cells(1).Value = DT_UchPrdmt(DGV_Klass06.Rows(f).Cells(7).Value - 1)(1)
                        Next
                    Else
                        ' Title layout, the same as in ReqType 0.
                        DGV_Klass06.ColumnHeadersHeight = 35
                        DGV_Klass06.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass06.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass06.Columns(1).HeaderText = "Наименование"
                        DGV_Klass06.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass06.Columns(4).HeaderText = "Колво"

                        DGV_Klass06.Columns(0).Visible = False
                        DGV_Klass06.Columns(1).Visible = True
                        DGV_Klass06.Columns(2).Visible = True
                        DGV_Klass06.Columns(3).Visible = False
                        DGV_Klass06.Columns(4).Visible = True
                        DGV_Klass06.Columns(5).Visible = False
                        DGV_Klass06.Columns(6).Visible = False
                        DGV_Klass06.Columns(7).Visible = False

                        DGV_Klass06.Columns(1).Width = 300
                        DGV_Klass06.Columns(2).Width = 300
                        DGV_Klass06.Columns(4).Width = 100
                    End If
            End Select

            ' The sort runs for both load types and orders by column 1. In subject mode that
            ' column holds subject names, so the order is by subject; otherwise it is by title.
            ' BttDataNewReading is disabled and the wait picture hidden only on this normal
            ' completion path.
            DGV_Klass06.Sort(DGV_Klass06.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            BttDataNewReading.Enabled = False
            PicBoxWait.Visible = False
        End If
    End Sub

End Class
