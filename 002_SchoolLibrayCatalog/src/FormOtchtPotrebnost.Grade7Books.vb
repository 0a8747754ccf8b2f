Partial Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler acts only when the button becomes checked; unchecking it does nothing.
    ''' </summary>
    Private Sub RBttKlassSelect7_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect7.CheckedChanged
        ' Everything below, including both database passes, sits inside this test, so clearing
        ' RBttKlassSelect7 leaves the panels, the grid and the shared counters untouched.
        If RBttKlassSelect7.Checked = True Then
            ' PicBoxWait is hidden again only where the handler finishes normally: at the
            ' empty-result exit in each branch and on the last line of this block.
            PicBoxWait.Visible = True
            ' The four button states are set before any query runs, so they stay as set here even
            ' when the handler leaves early because no books match.
            BttAutoCreate.Enabled = False
            BttAddBookSelected.Enabled = True
            BttMoveToExlParll.Enabled = False
            BttMoveToExlPrdmt.Enabled = False
            ' Only GrBoxKlss07 ends up both visible and enabled. Each of the twelve other panels,
            ' GrBoxKlss00 to GrBoxKlss12 without 07, is hidden and disabled, so the order of these
            ' lines does not matter.
            GrBoxKlss07.Enabled = True
            GrBoxKlss07.Visible = True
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
            GrBoxKlss06.Enabled = False
            GrBoxKlss06.Visible = False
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
            ' Records 7 as the selected grade and shows its pupil count.
            vParallelPotrebSelect = 7
            ' PrlUchnkKlv(7) is the same value that ReqType 1 compares every balanced total
            ' against, so the label shows the threshold used below. Assigning it to Text relies on
            ' implicit conversion to a string.
            LblPrllUchnKlvVal.Text = PrlUchnkKlv(7)
            ' DoEvents lets the wait picture and the label paint before the long queries run.
            Application.DoEvents()
            ' Only the index counters and the 7-8 and 7-8-9 arrays are reset here.
            ' Kolvo_5x6x7x8x9, Kolvo_5x6x7, Kolvo_6x7 and ObmenUse_5x6x7x8x9 are read later with
            ' whatever values they already hold.
            Indx_5x6x7 = 0
            Indx_5x6x7x8x9 = 0
            Indx_6x7 = 0
            Indx_7x8 = 0
            Indx_7x8x9 = 0
            ID_7x8 = Nothing
            ' New Integer(10) gives 11 slots, indices 0 to 10; the 7-8-9 arrays get 6 slots, 0 to
            ' 5.
            ID_7x8 = New Integer(10) {}
            ' Each array is replaced by a fresh one rather than cleared. The new Integer slots
            ' start at 0, String slots at Nothing and Boolean slots at False, so nothing from an
            ' earlier grade-7 run is kept.
            ID_7x8x9 = Nothing
            ID_7x8x9 = New Integer(5) {}
            Kolvo_7x8 = Nothing
            Kolvo_7x8 = New String(10) {}
            Kolvo_7x8x9 = Nothing
            Kolvo_7x8x9 = New String(5) {}
            ' When ReqObmen is set, ReqType 1 adds whatever ObmenKolvo_7x8 or ObmenKolvo_7x8x9
            ' holds at the current slot to a short total, so the values these arrays hold at that
            ' point are what gets added.
            ObmenKolvo_7x8 = Nothing
            ObmenKolvo_7x8 = New Integer(10) {}
            ObmenKolvo_7x8x9 = Nothing
            ObmenKolvo_7x8x9 = New Integer(5) {}
            ' The ObmenUse flags for the 7-8 and 7-8-9 sets restart at False. ReqType 1 sets a
            ' flag to True at a slot whenever exchange copies are added there.
            ObmenUse_7x8 = Nothing
            ObmenUse_7x8 = New Boolean(10) {}
            ObmenUse_7x8x9 = Nothing
            ObmenUse_7x8x9 = New Boolean(5) {}
            ' klass is compared as exact text, so only the listed combinations that include grade
            ' 7 are picked.
            WhereKlass = "([FPU].[klass]='7' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7' Or [FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9')"

            ' ReqType 0 copies query rows unchanged. ReqType 1 merges duplicates and, when
            ' AutoCreateFill is set, balances shared sets.
            Select Case ReqType
                ' Case 0 builds the grade-7 list straight from the query: one Tr_07 row per source
                ' row, with no merging and no balancing of shared sets.
                Case 0
                    ' Tr_07 is emptied first so that a rerun does not add to earlier results. The
                    ' connection is opened and closed around each command.
                    Dim CmdClosePoter07 As New OleDb.OleDbCommand("DELETE * FROM [Tr_07]", TmpConStr)
                    ' TmpConStr is opened for this one command and closed right after, so it is
                    ' closed again when the inserts and the read-back below use it.
                    TmpConStr.Open()
                    ' The row count returned by ExecuteNonQuery is not used. An already empty
                    ' Tr_07 simply deletes nothing.
                    CmdClosePoter07.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()
                    ' No separator is inserted between the fragments. WhereSpisn must therefore
                    ' end with whitespace before FROM, and the filters after WhereKlass must bring
                    ' their own leading operator.
                    Dim SqlCommand07 As New OleDb.OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    ' The source query runs on LclConStr while the copies go through TmpConStr, so
                    ' data is read over one connection and written over another.
                    Dim SqlDatAdapt07 As New OleDb.OleDbDataAdapter(SqlCommand07)
                    Dim SqlDatTabl07 As New DataTable
                    ' Fill opens LclConStr when it is closed and closes it again when done, which
                    ' is why no Open and Close surround this call.
                    SqlDatAdapt07.Fill(SqlDatTabl07)
                    ' Exit Sub skips the sort and the final lines, so the grid is cleared and the
                    ' wait picture hidden first; BttDataNewReading keeps its state.
                    If SqlDatTabl07.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 7-х классов." & vbNewLine & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        ' Setting DataSource to Nothing drops the rows bound by an earlier run, so
                        ' the grid does not keep showing stale results after the message.
                        DGV_Klass07.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    Else
                        For indx = 0 To SqlDatTabl07.Rows.Count - 1
                            ' Items 1 to 7 fill the listed columns in order, so the column order
                            ' of WhereSpisn must match this insert.
                            Dim InsertPotrebnost As New OleDb.OleDbCommand("INSERT INTO [Tr_07] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,?,?,?)", TmpConStr)
                            ' OleDb binds ? placeholders by position, not by name, so the @ names
                            ' are only labels. The seven AddWithValue calls must stay in the same
                            ' order as the column list.
                            InsertPotrebnost.Parameters.AddWithValue("@title", SqlDatTabl07(indx).Item(1))
                            InsertPotrebnost.Parameters.AddWithValue("@autor", SqlDatTabl07(indx).Item(2))
                            InsertPotrebnost.Parameters.AddWithValue("@klass", SqlDatTabl07(indx).Item(3))
                            ' Item(4) goes to kolvo unchanged. No merging happens in this branch,
                            ' so two source rows for the same book become two Tr_07 rows.
                            InsertPotrebnost.Parameters.AddWithValue("@kolvo", SqlDatTabl07(indx).Item(4))
                            InsertPotrebnost.Parameters.AddWithValue("@obmnexp", SqlDatTabl07(indx).Item(5))
                            InsertPotrebnost.Parameters.AddWithValue("@spisano", SqlDatTabl07(indx).Item(6))
                            InsertPotrebnost.Parameters.AddWithValue("@predmtid", SqlDatTabl07(indx).Item(7))
                            ' The connection is opened and closed once per inserted row, so N
                            ' query rows mean N separate open and close pairs on TmpConStr.
                            TmpConStr.Open()
                            InsertPotrebnost.ExecuteNonQuery()
                            TmpConStr.Close()
                        Next
                    End If
                    Application.DoEvents()
                    ' Tr_07 is read back in full instead of binding SqlDatTabl07. The grid's
                    ' columns therefore follow Tr_07's own layout, which every numeric column
                    ' index below depends on.
                    Dim SqlCommandTr07 As New OleDb.OleDbCommand("SELECT * FROM [Tr_07]", TmpConStr)
                    Dim SqlDatAdaptTr07 As New OleDb.OleDbDataAdapter(SqlCommandTr07)
                    Dim SqlDatTablTr07 As New DataTable
                    SqlDatAdaptTr07.Fill(SqlDatTablTr07)
                    Application.DoEvents()
                    ' From here on, rows removed from the grid leave only the bound DataTable. No
                    ' update is sent back, so Tr_07 keeps them.
                    DGV_Klass07.DataSource = SqlDatTablTr07

                    ' Each of the four exclusion filters removes every row whose predmtid equals
                    ' its own number (10, 21, 34 or 36), whatever the row's klass. The filters run
                    ' independently, so several can apply in one pass.
                    If RbttNoIzo.Checked = True Then
                        ' The loop walks backwards so that RemoveAt never shifts a row still to be
                        ' visited.
                        For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                            ' Column indexes follow Tr_07's layout: 1 title, 2 autor, 3 klass, 4
                            ' kolvo, 7 predmtid.
                            If DGV_Klass07.Rows(indx07).Cells(7).Value = 10 Then DGV_Klass07.Rows.RemoveAt(indx07)
                        Next
                    End If
                    ' Same removal for predmtid 21 when RbttNoMus is checked.
                    If RbttNoMus.Checked = True Then
                        For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                            If DGV_Klass07.Rows(indx07).Cells(7).Value = 21 Then DGV_Klass07.Rows.RemoveAt(indx07)
                        Next
                    End If
                    ' Same removal for predmtid 34 when RbttNoTech is checked.
                    If RbttNoTech.Checked = True Then
                        For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                            If DGV_Klass07.Rows(indx07).Cells(7).Value = 34 Then DGV_Klass07.Rows.RemoveAt(indx07)
                        Next
                    End If
                    ' Same removal for predmtid 36 when RbttNoFiz is checked.
                    If RbttNoFiz.Checked = True Then
                        For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                            If DGV_Klass07.Rows(indx07).Cells(7).Value = 36 Then DGV_Klass07.Rows.RemoveAt(indx07)
                        Next
                    End If

                    ' These counters only make sure the spinner value is added once per kind of
                    ' row.
                    Dim IzoCnt7, IzoCnt78, MusCnt7, MusCnt78, TehCnt7, TehCnt78, FizCnt7, FizCnt78 As Integer

                    ' Rows with predmtid 10 leave the grid and go into IzoKabnt. "7" rows add
                    ' their copies to row 8, and "7-8" rows split them half to row 8 and half to
                    ' row 9. The UpDwnKlvIzo value is added only for the first row of each kind.
                    ' Other shared classes, such as "7-8-9", stay in the grid.
                    If RbttKlvIzo.Checked = True Then
                        ' The exclusion filters above run first. If RbttNoIzo already removed the
                        ' predmtid 10 rows, this transfer finds nothing to move.
                        For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                            ' VB's And evaluates both comparisons, so the klass cell is read for
                            ' every row even when predmtid differs. The klass test is exact text,
                            ' so "7 " or "07" would not match.
                            If DGV_Klass07.Rows(indx07).Cells(7).Value = 10 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7" Then
                                ' IzoKabnt, MusKabnt, TehKabnt and FizKabnt are not reset in this
                                ' handler, so each run adds to what they already hold.
                                IzoKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value
                                ' Column 1 of row 8 receives the spinner value once per run for
                                ' "7" rows. IzoCnt7 is 0 only for the first match, and because the
                                ' loop runs backwards that is the last such row in grid order.
                                If IzoCnt7 = 0 Then IzoKabnt(8, 1) += UpDwnKlvIzo.Value
                                ' RemoveAt comes after both cell reads, because the row's values
                                ' are no longer in the grid once it is removed.
                                DGV_Klass07.Rows.RemoveAt(indx07)
                                ' Counting every match, not only the first, leaves IzoCnt7 nonzero
                                ' for the rest of the loop, which is all the first-row test needs.
                                IzoCnt7 += 1
                            ElseIf DGV_Klass07.Rows(indx07).Cells(7).Value = 10 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7-8" Then
                                ' "/" is floating division. Example: 30 copies and a spinner value
                                ' of 24 add 15 and 12 to both row 8 and row 9.
                                IzoKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                If IzoCnt78 = 0 Then IzoKabnt(8, 1) += UpDwnKlvIzo.Value / 2
                                IzoKabnt(9, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                If IzoCnt78 = 0 Then IzoKabnt(9, 1) += UpDwnKlvIzo.Value / 2
                                ' The split row is removed too, so a "7-8" predmtid 10 row appears
                                ' neither in the grid nor in the later merge by subject.
                                DGV_Klass07.Rows.RemoveAt(indx07)
                                IzoCnt78 += 1
                            Else

                            End If
                        Next
                    End If

                    ' Same transfer as for predmtid 10, but for predmtid 21 into MusKabnt with
                    ' UpDwnKlvMusic, again only for klass "7" and "7-8".
                    If RbttKlvMus.Checked = True Then
                        For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                            If DGV_Klass07.Rows(indx07).Cells(7).Value = 21 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7" Then
                                ' Example: two "7" rows of 20 and 15 copies add 35 to MusKabnt(8,
                                ' 0), while MusKabnt(8, 1) receives UpDwnKlvMusic.Value only once.
                                MusKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value
                                If MusCnt7 = 0 Then MusKabnt(8, 1) += UpDwnKlvMusic.Value
                                DGV_Klass07.Rows.RemoveAt(indx07)
                                MusCnt7 += 1
                            ElseIf DGV_Klass07.Rows(indx07).Cells(7).Value = 21 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7-8" Then
                                MusKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                If MusCnt78 = 0 Then MusKabnt(8, 1) += UpDwnKlvMusic.Value / 2
                                MusKabnt(9, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                If MusCnt78 = 0 Then MusKabnt(9, 1) += UpDwnKlvMusic.Value / 2
                                DGV_Klass07.Rows.RemoveAt(indx07)
                                MusCnt78 += 1
                            Else

                            End If
                        Next
                    End If

                    ' Same transfer for predmtid 34 into TehKabnt, except that ChkBoxTehnoX2 can
                    ' double the spinner value added to column 1.
                    If RbttKlvTech.Checked = True Then
                        For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                            If DGV_Klass07.Rows(indx07).Cells(7).Value = 34 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7" Then
                                TehKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value
                                ' The doubling check sits inside the first-row test. With
                                ' ChkBoxTehnoX2 checked the spinner value is added twice, but
                                ' still only for the first "7" row.
                                If TehCnt7 = 0 Then
                                    TehKabnt(8, 1) += UpDwnKlvTechno.Value
                                    ' When ChkBoxTehnoX2 is checked, the spinner value counts
                                    ' twice. Example: 25 gives 50 for a "7" row, or 25 to each of
                                    ' rows 8 and 9 for a "7-8" row.
                                    If ChkBoxTehnoX2.Checked = True Then
                                        TehKabnt(8, 1) += UpDwnKlvTechno.Value
                                    End If
                                End If
                                DGV_Klass07.Rows.RemoveAt(indx07)
                                TehCnt7 += 1
                            ElseIf DGV_Klass07.Rows(indx07).Cells(7).Value = 34 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7-8" Then
                                ' Copies of a "7-8" row are always split evenly between rows 8 and
                                ' 9. Only the spinner part depends on ChkBoxTehnoX2.
                                TehKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                If TehCnt78 = 0 Then
                                    TehKabnt(8, 1) += UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then
                                        TehKabnt(8, 1) += UpDwnKlvTechno.Value / 2
                                    End If
                                End If
                                TehKabnt(9, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                If TehCnt78 = 0 Then
                                    TehKabnt(9, 1) += UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then
                                        TehKabnt(9, 1) += UpDwnKlvTechno.Value / 2
                                    End If
                                End If
                                DGV_Klass07.Rows.RemoveAt(indx07)
                                TehCnt78 += 1
                            Else

                            End If
                        Next
                    End If

                    ' Same transfer for predmtid 36 into FizKabnt with UpDwnKlvFizra. This kind
                    ' has no doubling option.
                    If RbttKlvFiz.Checked = True Then
                        For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                            If DGV_Klass07.Rows(indx07).Cells(7).Value = 36 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7" Then
                                FizKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value
                                If FizCnt7 = 0 Then FizKabnt(8, 1) += UpDwnKlvFizra.Value
                                DGV_Klass07.Rows.RemoveAt(indx07)
                                FizCnt7 += 1
                            ElseIf DGV_Klass07.Rows(indx07).Cells(7).Value = 36 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7-8" Then
                                ' Example: a "7-8" row of 21 copies adds 10.5 to FizKabnt(8, 0)
                                ' and to FizKabnt(9, 0), because "/" does not truncate.
                                FizKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                If FizCnt78 = 0 Then FizKabnt(8, 1) += UpDwnKlvFizra.Value / 2
                                FizKabnt(9, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                If FizCnt78 = 0 Then FizKabnt(9, 1) += UpDwnKlvFizra.Value / 2
                                DGV_Klass07.Rows.RemoveAt(indx07)
                                FizCnt78 += 1
                            Else

                            End If
                        Next
                    End If

                    ' Merging by subject reuses column 1 for the subject name and hides the author
                    ' and class columns.
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        ' Header height, colour and font are set the same way in both views. Only
                        ' the header texts, visible columns and widths differ.
                        DGV_Klass07.ColumnHeadersHeight = 35
                        DGV_Klass07.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass07.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass07.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass07.Columns(4).HeaderText = "Количество"
                        ' Only columns 1 and 4 stay visible here, so the grid shows just the
                        ' subject name and the summed quantity.
                        DGV_Klass07.Columns(0).Visible = False
                        DGV_Klass07.Columns(1).Visible = True
                        DGV_Klass07.Columns(2).Visible = False
                        DGV_Klass07.Columns(3).Visible = False
                        DGV_Klass07.Columns(4).Visible = True
                        DGV_Klass07.Columns(5).Visible = False
                        DGV_Klass07.Columns(6).Visible = False
                        DGV_Klass07.Columns(7).Visible = False
                        DGV_Klass07.Columns(1).Width = 500
                        DGV_Klass07.Columns(4).Width = 200
                        Dim currentRow As Integer
                        Dim nextRow As Integer
                        ' currentRow starts at the last row index and drops by one for each merged
                        ' row, so it keeps pointing at the last row still in the grid.
                        currentRow = DGV_Klass07.RowCount - 1
                        ' The For bound is read only once, so shrinking currentRow does not
                        ' shorten the loop. The Exit For ends it when indx reaches the last
                        ' remaining row. With no rows, currentRow is -1 and nothing runs.
                        For indx = 0 To currentRow
                            If indx = currentRow Then
                                Exit For
                            End If
                            nextRow = currentRow
                            ' The inner scan runs from the end down to indx + 1, so each RemoveAt
                            ' only shifts rows that were already checked. The quantity of every
                            ' later row with the same predmtid is added to the first such row.
                            While nextRow >= indx + 1
                                ' Rows that share a predmtid merge regardless of title, author or
                                ' klass. Example: three rows with predmtid 5 holding 20, 30 and 10
                                ' end as one row of 60.
                                If DGV_Klass07.Rows(indx).Cells(7).Value = DGV_Klass07.Rows(nextRow).Cells(7).Value Then
                                    ' The += on a cell value is late-bound. It adds the two kolvo
                                    ' values and writes the sum into the bound DataTable row.
                                    DGV_Klass07.Rows(indx).Cells(4).Value += DGV_Klass07.Rows(nextRow).Cells(4).Value
                                    DGV_Klass07.Rows.RemoveAt(nextRow)
                                    currentRow -= 1
                                    ' DoEvents after each removal keeps the form repainting during
                                    ' a long merge. It also lets other queued events run while the
                                    ' grid is part-way through merging.
                                    Application.DoEvents()
                                End If
                                nextRow -= 1
                            End While
                        Next
                        ' After merging, each predmtid appears once, so this pass writes one
                        ' subject name per row into column 1, replacing the title there.
                        For indx = 0 To DGV_Klass07.RowCount - 1
                            ' Subject names are looked up in DT_UchPrdmt by position. predmtid
                            ' must be 1-based and follow that table's row order, so predmtid 5
                            ' reads row 4.
                            DGV_Klass07.Rows(indx).Cells(1).Value = DT_UchPrdmt(DGV_Klass07.Rows(indx).Cells(7).Value - 1).Item(1)
                        Next
                    Else
                        ' Book view: title and author are visible and wide, the quantity column is
                        ' narrower, and klass and the other columns are hidden.
                        DGV_Klass07.ColumnHeadersHeight = 35
                        DGV_Klass07.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass07.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass07.Columns(1).HeaderText = "Наименование"
                        DGV_Klass07.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass07.Columns(4).HeaderText = "Колво"
                        DGV_Klass07.Columns(0).Visible = False
                        DGV_Klass07.Columns(1).Visible = True
                        DGV_Klass07.Columns(2).Visible = True
                        DGV_Klass07.Columns(3).Visible = False
                        DGV_Klass07.Columns(4).Visible = True
                        DGV_Klass07.Columns(5).Visible = False
                        DGV_Klass07.Columns(6).Visible = False
                        DGV_Klass07.Columns(7).Visible = False
                        DGV_Klass07.Columns(1).Width = 300
                        DGV_Klass07.Columns(2).Width = 300
                        DGV_Klass07.Columns(4).Width = 100
                    End If
                ' Case 1 merges rows with the same title, klass and author into one Tr_07 row.
                ' When AutoCreateFill is set, it also caps shared-set totals and records the
                ' surplus in the shared arrays.
                Case 1
                    Dim CmdClosePoter07 As New OleDb.OleDbCommand("DELETE * FROM [Tr_07]", TmpConStr)
                    TmpConStr.Open()
                    CmdClosePoter07.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()
                    ' The query text is built exactly as in Case 0, so both branches start from
                    ' the same source rows.
                    Dim SqlCommand07 As New OleDb.OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim SqlDatAdapt07 As New OleDb.OleDbDataAdapter(SqlCommand07)
                    Dim SqlDatTabl07 As New DataTable
                    SqlDatAdapt07.Fill(SqlDatTabl07)
                    Application.DoEvents()
                    If SqlDatTabl07.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 7-х классов." & vbNewLine & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        DGV_Klass07.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    Else
                        ' These parallel arrays hold one entry per query row at the same index, so
                        ' index idc in each of them describes row idc of SqlDatTabl07.
                        Dim MtrxName07(SqlDatTabl07.Rows.Count - 1) As String
                        Dim MtrxAvtor07(SqlDatTabl07.Rows.Count - 1) As String
                        Dim MtrxKlass07(SqlDatTabl07.Rows.Count - 1) As String
                        Dim MtrxKolv07(SqlDatTabl07.Rows.Count - 1) As Integer
                        Dim MtrxID07(SqlDatTabl07.Rows.Count - 1) As Integer
                        ' ArrayOver07 goes up once per row in the loop below, so it ends equal to
                        ' Rows.Count and bounds both merge loops.
                        Dim ArrayOver07 As Integer = 0
                        Dim SqlDtRow07(SqlDatTabl07.Rows.Count - 1) As DataRow
                        Dim MtrxPred07(SqlDatTabl07.Rows.Count - 1) As String
                        ' Ub78 keeps the reset size as a minimum and grows to one slot per query
                        ' row when there are more rows. Example: 25 rows give an upper bound of
                        ' 24, while 4 rows keep 10.
                        Dim Ub78 As Integer = Math.Max(10, SqlDatTabl07.Rows.Count - 1)
                        Dim Ub789 As Integer = Math.Max(5, SqlDatTabl07.Rows.Count - 1)
                        ' Indx_7x8 and Indx_7x8x9 start at 0 and rise at most once per query row,
                        ' so they never pass Rows.Count - 1, which these bounds always cover.
                        ' Preserve keeps the default values just set.
                        ReDim Preserve ID_7x8(Ub78), Kolvo_7x8(Ub78), ObmenKolvo_7x8(Ub78), ObmenUse_7x8(Ub78)
                        ReDim Preserve ID_7x8x9(Ub789), Kolvo_7x8x9(Ub789), ObmenKolvo_7x8x9(Ub789), ObmenUse_7x8x9(Ub789)
                        For indx As Integer = 0 To SqlDatTabl07.Rows.Count - 1
                            ArrayOver07 += 1
                            MtrxID07(indx) = SqlDatTabl07(indx).Item(0)
                            ' Item(1) lands in MtrxName07 and Item(2) in MtrxAvtor07. The insert
                            ' then sends MtrxName07 to title and MtrxAvtor07 to autor, so title
                            ' still receives Item(1), as in the raw branch.
                            MtrxName07(indx) = SqlDatTabl07(indx).Item(1)
                            MtrxAvtor07(indx) = SqlDatTabl07(indx).Item(2)
                            MtrxKlass07(indx) = SqlDatTabl07(indx).Item(3)
                            ' Item(4) is converted to Integer when it is stored, so MtrxKolv07
                            ' holds whole-number counts for the merge sums.
                            MtrxKolv07(indx) = SqlDatTabl07(indx).Item(4)
                            ' predmtid is kept as a String here and converted back to Integer when
                            ' it is copied into UchkPredmto07.
                            MtrxPred07(indx) = SqlDatTabl07(indx).Item(7)
                        Next
                        ' A row whose first text field was emptied has already been merged into an
                        ' earlier row and is skipped. A row whose Item(1) is empty from the start
                        ' is skipped too, and never reaches Tr_07.
                        For idc As Integer = 0 To ArrayOver07 - 1
                            If Not MtrxName07(idc) = "" Then

                                ' The running total starts from this row's own quantity, read from
                                ' the table rather than from MtrxKolv07; both hold Item(4) of the
                                ' same row.
                                Dim SummaKolvo As Integer = SqlDatTabl07(idc).Item(4)
                                ' The merge key joins Item(1), klass and Item(2), so the same
                                ' title under "7" and under "7-8" stays as two rows. Example: two
                                ' rows of 25 and 15 with equal keys give one row of 40.
                                Dim TmpSumm07 As String = MtrxName07(idc) & MtrxKlass07(idc) & MtrxAvtor07(idc)
                                Dim SravnKniga07 As String = MtrxName07(idc)
                                Dim SravnKlass07 As String = MtrxKlass07(idc)
                                Dim SravnAvtor07 As String = MtrxAvtor07(idc)
                                Dim UchkPredmto07 As Integer = MtrxPred07(idc)
                                ' Only rows after idc are scanned, so each group's total collects
                                ' on its first row in query order. With n rows this makes up to n
                                ' times (n - 1) / 2 key comparisons.
                                For idsmm07 As Integer = idc + 1 To ArrayOver07 - 1
                                    Dim TmpSumm01 As String = MtrxName07(idsmm07) & MtrxKlass07(idsmm07) & MtrxAvtor07(idsmm07)
                                    If TmpSumm07 = TmpSumm01 Then
                                        SummaKolvo = SummaKolvo + MtrxKolv07(idsmm07)
                                        ' Blanking the name stops the outer loop from inserting
                                        ' this row again and from starting a second sum for the
                                        ' same key.
                                        MtrxName07(idsmm07) = ""
                                    End If
                                Next

                                ' When AutoCreateFill is False, SummaKolvo stays the merged total,
                                ' and the shared-set arrays are neither read nor written.
                                If AutoCreateFill = True Then

                                    ' klass is matched as exact text. A plain "7" row takes none
                                    ' of these branches and keeps its merged total.
                                    If SravnKlass07 = "7-8" Then
                                        ' Balancing for "7-8" sets: copies above the grade-7 pupil
                                        ' count PrlUchnkKlv(7) go into Kolvo_7x8 and the row is
                                        ' capped at that count. Example: 130 copies for 110 pupils
                                        ' stores 20 and shows 110.
                                        Select Case SummaKolvo
                                            ' A total exactly equal to the pupil count takes this
                                            ' case and stores a surplus of 0.
                                            Case Is >= PrlUchnkKlv(7)
                                                ' Each balanced title takes one slot, in query row
                                                ' order, so ID_7x8 and Kolvo_7x8 at the same index
                                                ' describe the same title. Kolvo_7x8 holds strings,
                                                ' so the surplus is stored as text.
                                                ID_7x8(Indx_7x8) = SqlDatTabl07(idc).Item(0)
                                                Kolvo_7x8(Indx_7x8) = SummaKolvo - PrlUchnkKlv(7)
                                                SummaKolvo = PrlUchnkKlv(7)
                                                Indx_7x8 += 1
                                            ' Below the pupil count, exchange copies at the same
                                            ' slot are added only when ReqObmen is set. If the
                                            ' total still falls short, the slot gets 0 and the row
                                            ' keeps the short total.
                                            Case Is < PrlUchnkKlv(7)
                                                ' ReqObmen decides whether the exchange count at
                                                ' this slot is added and the slot's ObmenUse flag
                                                ' set. Unlike the 5-6-7-8-9 branch, the flag is not
                                                ' checked first.
                                                If ReqObmen = True Then
                                                    SummaKolvo = SummaKolvo + ObmenKolvo_7x8(Indx_7x8)
                                                    ObmenUse_7x8(Indx_7x8) = True
                                                End If
                                                ' Every path writes the row's ID and advances
                                                ' Indx_7x8, so each "7-8" title takes exactly one
                                                ' slot whichever path it follows.
                                                If SummaKolvo < PrlUchnkKlv(7) Then
                                                    ' Example: with no exchange copies added, 90 copies
                                                    ' for 110 pupils store 0 at the slot, and the row
                                                    ' keeps its 90.
                                                    Kolvo_7x8(Indx_7x8) = 0
                                                    ID_7x8(Indx_7x8) = SqlDatTabl07(idc).Item(0)
                                                    Indx_7x8 += 1
                                                ElseIf SummaKolvo >= PrlUchnkKlv(7) Then
                                                    ID_7x8(Indx_7x8) = SqlDatTabl07(idc).Item(0)
                                                    Kolvo_7x8(Indx_7x8) = SummaKolvo - PrlUchnkKlv(7)
                                                    SummaKolvo = PrlUchnkKlv(7)
                                                    Indx_7x8 += 1
                                                End If
                                        End Select
                                    ElseIf SravnKlass07 = "7-8-9" Then
                                        ' Same rules as the "7-8" branch, using the 7-8-9 arrays
                                        ' and index.
                                        Select Case SummaKolvo
                                            ' Example: 60 copies of a "7-8-9" title for 45 pupils
                                            ' store 15 in Kolvo_7x8x9 and show 45.
                                            Case Is >= PrlUchnkKlv(7)
                                                ID_7x8x9(Indx_7x8x9) = SqlDatTabl07(idc).Item(0)
                                                Kolvo_7x8x9(Indx_7x8x9) = SummaKolvo - PrlUchnkKlv(7)
                                                SummaKolvo = PrlUchnkKlv(7)
                                                Indx_7x8x9 += 1
                                            ' Together with the case above, this covers every
                                            ' value, so each "7-8-9" title reaches exactly one of
                                            ' the two cases.
                                            Case Is < PrlUchnkKlv(7)
                                                If ReqObmen = True Then
                                                    SummaKolvo = SummaKolvo + ObmenKolvo_7x8x9(Indx_7x8x9)
                                                    ObmenUse_7x8x9(Indx_7x8x9) = True
                                                End If
                                                ' As in the 7-8 branch, a total that is still short
                                                ' records a surplus of 0 and leaves the row showing
                                                ' the short count.
                                                If SummaKolvo < PrlUchnkKlv(7) Then
                                                    Kolvo_7x8x9(Indx_7x8x9) = 0
                                                    ID_7x8x9(Indx_7x8x9) = SqlDatTabl07(idc).Item(0)
                                                    Indx_7x8x9 += 1
                                                ElseIf SummaKolvo >= PrlUchnkKlv(7) Then
                                                    ID_7x8x9(Indx_7x8x9) = SqlDatTabl07(idc).Item(0)
                                                    Kolvo_7x8x9(Indx_7x8x9) = SummaKolvo - PrlUchnkKlv(7)
                                                    SummaKolvo = PrlUchnkKlv(7)
                                                    Indx_7x8x9 += 1
                                                End If
                                        End Select
                                    ElseIf SravnKlass07 = "5-6-7-8-9" Then
                                        ' For sets shared with grades 5 through 9, the starting
                                        ' count is the leftover already held in Kolvo_5x6x7x8x9 at
                                        ' the current slot, not this row's own total, so grade 7
                                        ' only sees what remains. Example: a leftover of 40
                                        ' against 35 pupils stores 5 back in the slot and shows 35
                                        ' here.
                                        SummaKolvo = Kolvo_5x6x7x8x9(Indx_5x6x7x8x9)
                                        Select Case SummaKolvo
                                            ' A slot still holding 0 lands in the short case
                                            ' unless PrlUchnkKlv(7) is also 0.
                                            Case Is >= PrlUchnkKlv(7)
                                                ' The slot's ID is overwritten with this row's
                                                ' Item(0).
                                                ID_5x6x7x8x9(Indx_5x6x7x8x9) = SqlDatTabl07(idc).Item(0)
                                                Kolvo_5x6x7x8x9(Indx_5x6x7x8x9) = SummaKolvo - PrlUchnkKlv(7)
                                                SummaKolvo = PrlUchnkKlv(7)
                                                Indx_5x6x7x8x9 += 1
                                            Case Is < PrlUchnkKlv(7)
                                                ' Exchange copies for a shared slot are added at
                                                ' most once across grades, because
                                                ' ObmenUse_5x6x7x8x9 is checked before adding and
                                                ' set right after.
                                                If ReqObmen = True And ObmenUse_5x6x7x8x9(Indx_5x6x7x8x9) = False Then
                                                    SummaKolvo = SummaKolvo + ObmenKolvo_5x6x7x8x9(Indx_5x6x7x8x9)
                                                    ObmenUse_5x6x7x8x9(Indx_5x6x7x8x9) = True
                                                End If
                                                If SummaKolvo < PrlUchnkKlv(7) Then
                                                    ' When the leftover plus any exchange copies still
                                                    ' falls short, the slot is set to 0, so nothing
                                                    ' remains there for a later read, and this row shows
                                                    ' the short count.
                                                    Kolvo_5x6x7x8x9(Indx_5x6x7x8x9) = 0
                                                    ID_5x6x7x8x9(Indx_5x6x7x8x9) = SqlDatTabl07(idc).Item(0)
                                                    Indx_5x6x7x8x9 += 1
                                                ElseIf SummaKolvo >= PrlUchnkKlv(7) Then
                                                    ID_5x6x7x8x9(Indx_5x6x7x8x9) = SqlDatTabl07(idc).Item(0)
                                                    Kolvo_5x6x7x8x9(Indx_5x6x7x8x9) = SummaKolvo - PrlUchnkKlv(7)
                                                    SummaKolvo = PrlUchnkKlv(7)
                                                    Indx_5x6x7x8x9 += 1
                                                End If
                                        End Select
                                    ElseIf SravnKlass07 = "5-6-7" Then
                                        ' Sets shared with grades 5 to 7 show the carried count as
                                        ' it stands, with no cap and nothing written back; only
                                        ' the slot index moves on.
                                        SummaKolvo = Kolvo_5x6x7(Indx_5x6x7)
                                        ' Indx_5x6x7 was reset to 0 at the top, so the nth "5-6-7"
                                        ' row in query order reads slot n - 1.
                                        Indx_5x6x7 += 1
                                    ElseIf SravnKlass07 = "6-7" Then
                                        ' Same handling as the 5-6-7 sets, using the 6-7 count.
                                        SummaKolvo = Kolvo_6x7(Indx_6x7)
                                        ' The nth "6-7" row likewise reads slot n - 1 of
                                        ' Kolvo_6x7.
                                        Indx_6x7 += 1
                                    End If

                                End If
                                ' For merged rows, obmnexp and spisano are always written as 0;
                                ' the raw branch copies them from the query.
                                Dim InsertPotrebnost07 As New OleDb.OleDbCommand("INSERT INTO [Tr_07] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,0,0,?)", TmpConStr)
                                ' Binding is again by position: title, autor, klass, kolvo and
                                ' predmtid fill the five ? marks in order.
                                InsertPotrebnost07.Parameters.AddWithValue("@title", SravnKniga07)
                                InsertPotrebnost07.Parameters.AddWithValue("@autor", SravnAvtor07)
                                InsertPotrebnost07.Parameters.AddWithValue("@klass", SravnKlass07)
                                ' SummaKolvo is either the merged total, or, after balancing, at
                                ' most PrlUchnkKlv(7) when there was enough, or the carried count
                                ' for "5-6-7" and "6-7" rows.
                                InsertPotrebnost07.Parameters.AddWithValue("@kolvo", SummaKolvo)
                                InsertPotrebnost07.Parameters.AddWithValue("@predmtid", UchkPredmto07)
                                ' As in Case 0, the connection is opened and closed once per
                                ' inserted row.
                                TmpConStr.Open()
                                InsertPotrebnost07.ExecuteNonQuery()
                                TmpConStr.Close()
                                Application.DoEvents()

                            End If
                        Next
                        ' Tr_07 now holds one row per distinct title, klass and author. It is read
                        ' back and bound to the grid in the same way as in Case 0.
                        Dim SqlCommandTr07 As New OleDb.OleDbCommand("SELECT * FROM [Tr_07]", TmpConStr)
                        Dim SqlDatAdaptTr07 As New OleDb.OleDbDataAdapter(SqlCommandTr07)
                        Dim SqlDatTablTr07 As New DataTable
                        SqlDatAdaptTr07.Fill(SqlDatTablTr07)
                        Application.DoEvents()
                        DGV_Klass07.DataSource = SqlDatTablTr07

                        ' Same filtering and table transfers as in the raw branch, now applied to
                        ' merged rows.
                        If RbttNoIzo.Checked = True Then
                            For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                                If DGV_Klass07.Rows(indx07).Cells(7).Value = 10 Then DGV_Klass07.Rows.RemoveAt(indx07)
                            Next
                        End If
                        If RbttNoMus.Checked = True Then
                            For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                                If DGV_Klass07.Rows(indx07).Cells(7).Value = 21 Then DGV_Klass07.Rows.RemoveAt(indx07)
                            Next
                        End If
                        If RbttNoTech.Checked = True Then
                            For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                                If DGV_Klass07.Rows(indx07).Cells(7).Value = 34 Then DGV_Klass07.Rows.RemoveAt(indx07)
                            Next
                        End If
                        If RbttNoFiz.Checked = True Then
                            For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                                If DGV_Klass07.Rows(indx07).Cells(7).Value = 36 Then DGV_Klass07.Rows.RemoveAt(indx07)
                            Next
                        End If

                        ' These are fresh counters for this branch, so each spinner value is again
                        ' added at most once per kind of row in this run.
                        Dim IzoCnt7, IzoCnt78, MusCnt7, MusCnt78, TehCnt7, TehCnt78, FizCnt7, FizCnt78 As Integer

                        ' Rows were merged before this point, so a single "7" row here may already
                        ' carry the copies of several source rows.
                        If RbttKlvIzo.Checked = True Then
                            For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                                If DGV_Klass07.Rows(indx07).Cells(7).Value = 10 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7" Then
                                    IzoKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value
                                    If IzoCnt7 = 0 Then IzoKabnt(8, 1) += UpDwnKlvIzo.Value
                                    DGV_Klass07.Rows.RemoveAt(indx07)
                                    IzoCnt7 += 1
                                ElseIf DGV_Klass07.Rows(indx07).Cells(7).Value = 10 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7-8" Then
                                    IzoKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                    If IzoCnt78 = 0 Then IzoKabnt(8, 1) += UpDwnKlvIzo.Value / 2
                                    IzoKabnt(9, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                    If IzoCnt78 = 0 Then IzoKabnt(9, 1) += UpDwnKlvIzo.Value / 2
                                    DGV_Klass07.Rows.RemoveAt(indx07)
                                    IzoCnt78 += 1
                                Else

                                End If
                            Next
                        End If

                        If RbttKlvMus.Checked = True Then
                            For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                                If DGV_Klass07.Rows(indx07).Cells(7).Value = 21 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7" Then
                                    MusKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value
                                    If MusCnt7 = 0 Then MusKabnt(8, 1) += UpDwnKlvMusic.Value
                                    DGV_Klass07.Rows.RemoveAt(indx07)
                                    MusCnt7 += 1
                                ElseIf DGV_Klass07.Rows(indx07).Cells(7).Value = 21 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7-8" Then
                                    MusKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                    If MusCnt78 = 0 Then MusKabnt(8, 1) += UpDwnKlvMusic.Value / 2
                                    MusKabnt(9, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                    If MusCnt78 = 0 Then MusKabnt(9, 1) += UpDwnKlvMusic.Value / 2
                                    DGV_Klass07.Rows.RemoveAt(indx07)
                                    MusCnt78 += 1
                                Else

                                End If
                            Next
                        End If

                        ' Doubling with ChkBoxTehnoX2 works as in Case 0.
                        If RbttKlvTech.Checked = True Then
                            For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                                If DGV_Klass07.Rows(indx07).Cells(7).Value = 34 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7" Then
                                    TehKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value
                                    If TehCnt7 = 0 Then
                                        TehKabnt(8, 1) += UpDwnKlvTechno.Value
                                        If ChkBoxTehnoX2.Checked = True Then
                                            TehKabnt(8, 1) += UpDwnKlvTechno.Value
                                        End If
                                    End If
                                    DGV_Klass07.Rows.RemoveAt(indx07)
                                    TehCnt7 += 1
                                ElseIf DGV_Klass07.Rows(indx07).Cells(7).Value = 34 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7-8" Then
                                    TehKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                    If TehCnt78 = 0 Then
                                        TehKabnt(8, 1) += UpDwnKlvTechno.Value / 2
                                        If ChkBoxTehnoX2.Checked = True Then
                                            TehKabnt(8, 1) += UpDwnKlvTechno.Value / 2
                                        End If
                                    End If
                                    TehKabnt(9, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                    If TehCnt78 = 0 Then
                                        TehKabnt(9, 1) += UpDwnKlvTechno.Value / 2
                                        If ChkBoxTehnoX2.Checked = True Then
                                            TehKabnt(9, 1) += UpDwnKlvTechno.Value / 2
                                        End If
                                    End If
                                    DGV_Klass07.Rows.RemoveAt(indx07)
                                    TehCnt78 += 1
                                Else

                                End If
                            Next
                        End If

                        If RbttKlvFiz.Checked = True Then
                            For indx07 As Integer = DGV_Klass07.RowCount - 1 To 0 Step -1
                                If DGV_Klass07.Rows(indx07).Cells(7).Value = 36 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7" Then
                                    FizKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value
                                    If FizCnt7 = 0 Then FizKabnt(8, 1) += UpDwnKlvFizra.Value
                                    DGV_Klass07.Rows.RemoveAt(indx07)
                                    FizCnt7 += 1
                                ElseIf DGV_Klass07.Rows(indx07).Cells(7).Value = 36 And DGV_Klass07.Rows(indx07).Cells(3).Value = "7-8" Then
                                    FizKabnt(8, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                    If FizCnt78 = 0 Then FizKabnt(8, 1) += UpDwnKlvFizra.Value / 2
                                    FizKabnt(9, 0) += DGV_Klass07.Rows(indx07).Cells(4).Value / 2
                                    If FizCnt78 = 0 Then FizKabnt(9, 1) += UpDwnKlvFizra.Value / 2
                                    DGV_Klass07.Rows.RemoveAt(indx07)
                                    FizCnt78 += 1
                                Else

                                End If
                            Next
                        End If

                        ' Merging by subject now adds together title rows that were already merged
                        ' and share a predmtid.
                        If ChkBoxJoinUchbPrdm.Checked = True Then
                            DGV_Klass07.ColumnHeadersHeight = 35
                            DGV_Klass07.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                            DGV_Klass07.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                            DGV_Klass07.Columns(1).HeaderText = "Учебный предмет"
                            DGV_Klass07.Columns(4).HeaderText = "Количество"
                            DGV_Klass07.Columns(0).Visible = False
                            DGV_Klass07.Columns(1).Visible = True
                            DGV_Klass07.Columns(2).Visible = False
                            DGV_Klass07.Columns(3).Visible = False
                            DGV_Klass07.Columns(4).Visible = True
                            DGV_Klass07.Columns(5).Visible = False
                            DGV_Klass07.Columns(6).Visible = False
                            DGV_Klass07.Columns(7).Visible = False
                            DGV_Klass07.Columns(1).Width = 500
                            DGV_Klass07.Columns(4).Width = 200
                            Dim currentRow As Integer
                            Dim nextRow As Integer
                            currentRow = DGV_Klass07.RowCount - 1
                            For indx = 0 To currentRow
                                If indx = currentRow Then
                                    Exit For
                                End If
                                nextRow = currentRow
                                While nextRow >= indx + 1
                                    If DGV_Klass07.Rows(indx).Cells(7).Value = DGV_Klass07.Rows(nextRow).Cells(7).Value Then
                                        DGV_Klass07.Rows(indx).Cells(4).Value += DGV_Klass07.Rows(nextRow).Cells(4).Value
                                        DGV_Klass07.Rows.RemoveAt(nextRow)
                                        currentRow -= 1
                                        Application.DoEvents()
                                    End If
                                    nextRow -= 1
                                End While
                            Next
                            ' Subject names come from DT_UchPrdmt by position, as in Case 0.
                            For indx = 0 To DGV_Klass07.RowCount - 1
                                DGV_Klass07.Rows(indx).Cells(1).Value = DT_UchPrdmt(DGV_Klass07.Rows(indx).Cells(7).Value - 1).Item(1)
                            Next
                        Else
                            ' Same book-view layout as in Case 0.
                            DGV_Klass07.ColumnHeadersHeight = 35
                            DGV_Klass07.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                            DGV_Klass07.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                            DGV_Klass07.Columns(1).HeaderText = "Наименование"
                            DGV_Klass07.Columns(2).HeaderText = "Автор(ы)"
                            DGV_Klass07.Columns(4).HeaderText = "Колво"
                            DGV_Klass07.Columns(0).Visible = False
                            DGV_Klass07.Columns(1).Visible = True
                            DGV_Klass07.Columns(2).Visible = True
                            DGV_Klass07.Columns(3).Visible = False
                            DGV_Klass07.Columns(4).Visible = True
                            DGV_Klass07.Columns(5).Visible = False
                            DGV_Klass07.Columns(6).Visible = False
                            DGV_Klass07.Columns(7).Visible = False
                            DGV_Klass07.Columns(1).Width = 300
                            DGV_Klass07.Columns(2).Width = 300
                            DGV_Klass07.Columns(4).Width = 100
                        End If

                    End If

            End Select

            ' Sorts by column 1, which holds the title, or the subject name after merging by
            ' subject.
            DGV_Klass07.Sort(DGV_Klass07.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            ' Reached only when no early exit happened, so BttDataNewReading stays enabled after a
            ' "no books" message.
            BttDataNewReading.Enabled = False
            ' The wait picture is hidden last, after sorting, so it stays up for the whole load.
            PicBoxWait.Visible = False
        End If
    End Sub

End Class
