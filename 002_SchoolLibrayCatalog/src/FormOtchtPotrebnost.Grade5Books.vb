' Builds the grade-5 textbook list in DGV_Klass05 each time the grade-5 option is chosen. Books
' for grade 5, and for the mixed-grade sets that include it, are read from the main database
' through LclConStr. They are copied into the scratch table Tr_05 through TmpConStr, then read
' back and bound to the grid. ReqType selects one of two copies: a plain copy (0), or a copy (1)
' that merges duplicate titles and measures multi-grade sets against PrlUchnkKlv(5), recording any
' surplus in form-level slot arrays. Option buttons then drop some subjects or move them into the
' IzoKabnt, MusKabnt, TehKabnt and FizKabnt accumulators. A checkbox can fold the remaining rows
' into one line per subject.
Imports unvell.ReoGrid

Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only on the change to checked; the same event raised on uncheck falls through and does
    ''' nothing. Every path through the table-building code hides PicBoxWait again. The empty-result
    ''' exits leave BttDataNewReading as it was and keep the button states set just below.
    ''' </summary>
    Private Sub RBttKlassSelect5_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttKlassSelect5.CheckedChanged
        If RBttKlassSelect5.Checked = True Then
            ' Automatic creation and both spreadsheet export buttons stay disabled after this
            ' handler, whichever branch runs, while adding a selected book is enabled.
            PicBoxWait.Visible = True
            BttAutoCreate.Enabled = False
            BttAddBookSelected.Enabled = True
            BttMoveToExlParll.Enabled = False
            BttMoveToExlPrdmt.Enabled = False

            ' Only grade 5's group box is left visible and enabled; every other GrBoxKlss panel
            ' from 00 to 12 is hidden and disabled, so only grade 5's controls accept input.
            GrBoxKlss05.Enabled = True : GrBoxKlss05.Visible = True
            GrBoxKlss00.Enabled = False : GrBoxKlss00.Visible = False
            GrBoxKlss01.Enabled = False : GrBoxKlss01.Visible = False
            GrBoxKlss02.Enabled = False : GrBoxKlss02.Visible = False
            GrBoxKlss03.Enabled = False : GrBoxKlss03.Visible = False
            GrBoxKlss04.Enabled = False : GrBoxKlss04.Visible = False
            GrBoxKlss06.Enabled = False : GrBoxKlss06.Visible = False
            GrBoxKlss07.Enabled = False : GrBoxKlss07.Visible = False
            GrBoxKlss08.Enabled = False : GrBoxKlss08.Visible = False
            GrBoxKlss09.Enabled = False : GrBoxKlss09.Visible = False
            GrBoxKlss10.Enabled = False : GrBoxKlss10.Visible = False
            GrBoxKlss11.Enabled = False : GrBoxKlss11.Visible = False
            GrBoxKlss12.Enabled = False : GrBoxKlss12.Visible = False

            ' vParallelPotrebSelect records the chosen grade for the rest of the form. The label
            ' shows PrlUchnkKlv(5), the same count that Case 1 later compares each merged quantity
            ' with.
            vParallelPotrebSelect = 5
            LblPrllUchnKlvVal.Text = PrlUchnkKlv(5)
            ' DoEvents processes pending window messages so the wait picture and the label repaint
            ' before the blocking database calls below.
            Application.DoEvents()

            ' The slot indices restart at 0 so Case 1 fills the slot arrays from their first
            ' element on every selection.
            Indx_4x5 = 0
            Indx_5x6 = 0
            Indx_5x6x7 = 0
            Indx_5x6x7x8x9 = 0

            ' Reallocating gives fresh arrays of zeros, False or Nothing. The 5-6 arrays get 21
            ' slots (0 to 20); the 5-6-7 and 5-6-7-8-9 arrays get 6 slots (0 to 5). Case 1 grows
            ' them with ReDim Preserve when the query returns more rows, and Case 0 never writes
            ' to them, so after a Case 0 run they stay empty.
            ID_5x6 = Nothing
            ID_5x6 = New Integer(20) {}
            ID_5x6x7 = Nothing
            ID_5x6x7 = New Integer(5) {}
            ID_5x6x7x8x9 = Nothing
            ID_5x6x7x8x9 = New Integer(5) {}

            ' Kolvo_* are String arrays. Case 1 assigns integer surpluses into them, which VB
            ' converts to text, so a surplus of 7 is stored as "7".
            Kolvo_5x6 = Nothing
            Kolvo_5x6 = New String(20) {}
            Kolvo_5x6x7 = Nothing
            Kolvo_5x6x7 = New String(5) {}
            Kolvo_5x6x7x8x9 = Nothing
            Kolvo_5x6x7x8x9 = New String(5) {}

            ' ObmenKolvo_* and ObmenUse_* are read and marked per slot in Case 1 only when
            ' ReqObmen is on. Here every slot starts at 0 and False.
            ObmenKolvo_5x6 = Nothing
            ObmenKolvo_5x6 = New Integer(20) {}
            ObmenKolvo_5x6x7 = Nothing
            ObmenKolvo_5x6x7 = New Integer(5) {}
            ObmenKolvo_5x6x7x8x9 = Nothing
            ObmenKolvo_5x6x7x8x9 = New Integer(5) {}

            ObmenUse_5x6 = Nothing
            ObmenUse_5x6 = New Boolean(20) {}
            ObmenUse_5x6x7 = Nothing
            ObmenUse_5x6x7 = New Boolean(5) {}
            ObmenUse_5x6x7x8x9 = Nothing
            ObmenUse_5x6x7x8x9 = New Boolean(5) {}

            ' Matches grade 5 alone plus each combined set containing it. The parentheses matter
            ' because further filter fragments are appended directly after this text; without them
            ' an appended And would bind only to the last Or term.
            WhereKlass = "([FPU].[klass]='5' Or [FPU].[klass]='4-5' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9')"

            ' ReqType 0 copies rows one to one; 1 merges duplicates and applies the surplus rules.
            ' Any other value skips table building entirely, yet the final sort and button update
            ' at the end still run.
            Select Case ReqType
                Case 0
                    'Автоматически формируется перечень книг на параллели в таблице [Tr_05]. Для дефицита нужен сам перечень только, без дополнительных колонок дисциплина и профиль.
                    Dim IzoX1Kabnt_05, IzoX2Kabnt_05, IzoX3Kabnt_05 As Integer
                    ' Together with the Izo counters above, these count how many rows of each
                    ' class variant have been moved into a subject's accumulator: X2 for "5", X1
                    ' for "5-6", X3 for "5-6-7". Only the zero test matters, so the up-down count
                    ' is added once per variant. They are local to this Case, so that once-only
                    ' rule holds per run of the handler.
                    Dim MuzX1Kabnt_05, MuzX2Kabnt_05, MuzX3Kabnt_05 As Integer
                    Dim TehX1Kabnt_05, TehX2Kabnt_05, TehX3Kabnt_05 As Integer
                    Dim FizX1Kabnt_05, FizX2Kabnt_05, FizX3Kabnt_05 As Integer

                    ' Tr_05 is emptied first so the grid shows only this run's rows; the scratch
                    ' connection is opened just around the single command.
                    Dim CmdDelTmp_05 As New OleDb.OleDbCommand("DELETE * FROM [Tr_05]", TmpConStr)
                    TmpConStr.Open()
                    CmdDelTmp_05.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()

                    ' WhereSpisn supplies the column list and must end with a space before FROM.
                    ' Result columns are read by position: 0 row id, 1 title, 2 author, 3 class, 4
                    ' quantity, 5 and 6 copied through, 7 subject id. WhereObmen, WhereOlded and
                    ' WhereSpisn2 are concatenated with no separator, so each must be empty or
                    ' start with its own connector.
                    Dim CmdReadBook_05 As New OleDb.OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim AdapRead_05 As New OleDb.OleDbDataAdapter(CmdReadBook_05)
                    Dim DtblBook_05 As New DataTable
                    AdapRead_05.Fill(DtblBook_05)

                    ' With no books found, the user is told, the grid is cleared and the handler
                    ' leaves.
                    If DtblBook_05.Rows.Count = 0 Then MsgBox("Нет учебников на параллели 5-х классов." & vbCrLf & "Выявить дефицит, либо профицит невозможно.", vbInformation, "Школьная БИБЛИОТЕКА") : DGV_Klass05.DataSource = Nothing : PicBoxWait.Visible = False : Exit Sub
                    ' Each source row becomes exactly one Tr_05 row, with no merging in this case.
                    ' OleDb binds the "?" placeholders by position, so the seven AddWithValue
                    ' calls must stay in the order of the column list. The connection is opened
                    ' and closed once per row.
                    For i As Integer = 0 To DtblBook_05.Rows.Count - 1
                        Dim CmdInToTmp_05 As New OleDb.OleDbCommand("INSERT INTO [Tr_05] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,?,?,?)", TmpConStr)
                        CmdInToTmp_05.Parameters.AddWithValue("?", DtblBook_05(i)(1))
                        CmdInToTmp_05.Parameters.AddWithValue("?", DtblBook_05(i)(2))
                        CmdInToTmp_05.Parameters.AddWithValue("?", DtblBook_05(i)(3))
                        CmdInToTmp_05.Parameters.AddWithValue("?", DtblBook_05(i)(4))
                        CmdInToTmp_05.Parameters.AddWithValue("?", DtblBook_05(i)(5))
                        CmdInToTmp_05.Parameters.AddWithValue("?", DtblBook_05(i)(6))
                        CmdInToTmp_05.Parameters.AddWithValue("?", DtblBook_05(i)(7))
                        TmpConStr.Open()
                        CmdInToTmp_05.ExecuteNonQuery()
                        TmpConStr.Close()
                    Next
                    Application.DoEvents()

                    ' The grid is bound to the rows read back from Tr_05, not to DtblBook_05.
                    ' Later code treats cell 3 as the class text, cell 4 as the quantity and cell
                    ' 7 as the subject id. That requires Tr_05 to return one leading column
                    ' followed by the seven inserted ones in this order.
                    Dim CmdRead_05 As New OleDb.OleDbCommand("SELECT * FROM [Tr_05]", TmpConStr)
                    Dim AdapRead_0_5 As New OleDb.OleDbDataAdapter(CmdRead_05)
                    Dim DT_0_5 As New DataTable
                    AdapRead_0_5.Fill(DT_0_5)
                    Application.DoEvents()

                    ' From here on, grid rows are edited and removed in place. Those changes reach
                    ' the bound DT_0_5 only; nothing in this handler writes them back to Tr_05.
                    DGV_Klass05.DataSource = DT_0_5

                    ' Each "No" option removes every row whose subject id in cell 7 equals its
                    ' value: 10, 21, 34 or 36. The loop runs from the last row to the first
                    ' because RemoveAt shifts the following rows up; counting upward would skip
                    ' the row after each removal.
                    If RbttNoIzo.Checked = True Then
                        For i As Integer = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 10 Then DGV_Klass05.Rows.RemoveAt(i)
                        Next
                    End If
                    If RbttNoMus.Checked = True Then
                        For i As Integer = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 21 Then DGV_Klass05.Rows.RemoveAt(i)
                        Next
                    End If
                    If RbttNoTech.Checked = True Then
                        For i As Integer = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 34 Then DGV_Klass05.Rows.RemoveAt(i)
                        Next
                    End If
                    If RbttNoFiz.Checked = True Then
                        For i As Integer = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 36 Then DGV_Klass05.Rows.RemoveAt(i)
                        Next
                    End If
                    ' Rows of subject 10 are taken out of the list and added to IzoKabnt: column 0
                    ' gets book quantities, column 1 gets the UpDwnKlvIzo count. A "5" row puts
                    ' its whole quantity on row 6. A "5-6" row splits it evenly over rows 6 and 7,
                    ' and a "5-6-7" row over rows 6, 7 and 8. For example, 30 copies of a "5-6-7"
                    ' set add 10 each to (6,0), (7,0) and (8,0). Rows with any other class text
                    ' stay in the list. IzoKabnt is only added to here, never reset.
                    If RbttKlvIzo.Checked = True Then
                        For i As Integer = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 10 And DGV_Klass05.Rows(i).Cells(3).Value = "5" Then
                                IzoKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value
                                ' The up-down count is added only for the first "5" row met, which
                                ' is the lowest in the grid because the loop runs backward. Later
                                ' "5" rows add their books but not the count again.
                                If IzoX2Kabnt_05 = 0 Then IzoKabnt(6, 1) += UpDwnKlvIzo.Value

                                DGV_Klass05.Rows.RemoveAt(i)
                                IzoX2Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 10 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6" Then
                                ' VB's / always divides in floating point, so an odd quantity
                                ' yields halves. For example, 7 copies of a "5-6" set add 3.5 to
                                ' each of rows 6 and 7; what is kept depends on IzoKabnt's element
                                ' type.
                                IzoKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If IzoX1Kabnt_05 = 0 Then IzoKabnt(6, 1) += UpDwnKlvIzo.Value / 2

                                IzoKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If IzoX1Kabnt_05 = 0 Then IzoKabnt(7, 1) += UpDwnKlvIzo.Value / 2

                                DGV_Klass05.Rows.RemoveAt(i)
                                IzoX1Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 10 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6-7" Then
                                IzoKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                ' Thirds are added once for the first "5-6-7" row, so rows 6, 7
                                ' and 8 together receive exactly one UpDwnKlvIzo count, e.g. 9
                                ' becomes 3 + 3 + 3.
                                If IzoX3Kabnt_05 = 0 Then IzoKabnt(6, 1) += UpDwnKlvIzo.Value / 3

                                IzoKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If IzoX3Kabnt_05 = 0 Then IzoKabnt(7, 1) += UpDwnKlvIzo.Value / 3

                                IzoKabnt(8, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If IzoX3Kabnt_05 = 0 Then IzoKabnt(8, 1) += UpDwnKlvIzo.Value / 3

                                DGV_Klass05.Rows.RemoveAt(i)
                                IzoX3Kabnt_05 += 1

                            Else
                                'Дисциплина 5+6+7+8+9 не имеется.

                            End If
                        Next
                    End If
                    ' Same scheme for subject 21 into MusKabnt, using UpDwnKlvMusic. Rows of other
                    ' class texts are left in the list.
                    If RbttKlvMus.Checked = True Then
                        For i As Integer = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 21 And DGV_Klass05.Rows(i).Cells(3).Value = "5" Then
                                MusKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value
                                If MuzX2Kabnt_05 = 0 Then MusKabnt(6, 1) += UpDwnKlvMusic.Value

                                DGV_Klass05.Rows.RemoveAt(i)
                                MuzX2Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 21 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6" Then
                                MusKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If MuzX1Kabnt_05 = 0 Then MusKabnt(6, 1) += UpDwnKlvMusic.Value / 2

                                MusKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If MuzX1Kabnt_05 = 0 Then MusKabnt(7, 1) += UpDwnKlvMusic.Value / 2

                                DGV_Klass05.Rows.RemoveAt(i)
                                MuzX1Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 21 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6-7" Then
                                MusKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If MuzX3Kabnt_05 = 0 Then MusKabnt(6, 1) += UpDwnKlvMusic.Value / 3

                                MusKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If MuzX3Kabnt_05 = 0 Then MusKabnt(7, 1) += UpDwnKlvMusic.Value / 3

                                MusKabnt(8, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If MuzX3Kabnt_05 = 0 Then MusKabnt(8, 1) += UpDwnKlvMusic.Value / 3

                                DGV_Klass05.Rows.RemoveAt(i)
                                MuzX3Kabnt_05 += 1
                            Else

                            End If
                        Next
                    End If
                    ' Same scheme for subject 34 into TehKabnt, except that a ticked ChkBoxTehnoX2
                    ' adds the up-down count twice. For example, with UpDwnKlvTechno at 12, the
                    ' box ticked and one "5-6" row, (6,1) and (7,1) each gain 6 + 6 = 12.
                    If RbttKlvTech.Checked = True Then
                        For i As Integer = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 34 And DGV_Klass05.Rows(i).Cells(3).Value = "5" Then
                                TehKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value
                                If TehX2Kabnt_05 = 0 Then
                                    TehKabnt(6, 1) += UpDwnKlvTechno.Value
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(6, 1) += UpDwnKlvTechno.Value
                                End If

                                DGV_Klass05.Rows.RemoveAt(i)
                                TehX2Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 34 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6" Then
                                TehKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If TehX1Kabnt_05 = 0 Then
                                    TehKabnt(6, 1) += UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(6, 1) += UpDwnKlvTechno.Value / 2
                                End If

                                TehKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If TehX1Kabnt_05 = 0 Then
                                    TehKabnt(7, 1) += UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(7, 1) += UpDwnKlvTechno.Value / 2
                                End If

                                DGV_Klass05.Rows.RemoveAt(i)
                                TehX1Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 34 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6-7" Then
                                TehKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If TehX3Kabnt_05 = 0 Then
                                    TehKabnt(6, 1) += UpDwnKlvTechno.Value / 3
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(6, 1) += UpDwnKlvTechno.Value / 3
                                End If

                                TehKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If TehX3Kabnt_05 = 0 Then
                                    TehKabnt(7, 1) += UpDwnKlvTechno.Value / 3
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(7, 1) += UpDwnKlvTechno.Value / 3
                                End If

                                TehKabnt(8, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If TehX3Kabnt_05 = 0 Then
                                    TehKabnt(8, 1) += UpDwnKlvTechno.Value / 3
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(8, 1) += UpDwnKlvTechno.Value / 3
                                End If

                                DGV_Klass05.Rows.RemoveAt(i)
                                TehX3Kabnt_05 += 1

                            Else
                                'Технология 5+6+7+8+9 не имеется.

                            End If
                        Next
                    End If
                    ' Same scheme for subject 36 into FizKabnt, using UpDwnKlvFizra.
                    If RbttKlvFiz.Checked = True Then
                        For i As Integer = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 36 And DGV_Klass05.Rows(i).Cells(3).Value = "5" Then
                                FizKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value
                                If FizX2Kabnt_05 = 0 Then FizKabnt(6, 1) += UpDwnKlvFizra.Value

                                DGV_Klass05.Rows.RemoveAt(i)
                                FizX2Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 36 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6" Then
                                FizKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If FizX1Kabnt_05 = 0 Then FizKabnt(6, 1) += UpDwnKlvFizra.Value / 2

                                FizKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If FizX1Kabnt_05 = 0 Then FizKabnt(7, 1) += UpDwnKlvFizra.Value / 2

                                DGV_Klass05.Rows.RemoveAt(i)
                                FizX1Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 36 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6-7" Then
                                FizKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If FizX3Kabnt_05 = 0 Then FizKabnt(6, 1) += UpDwnKlvFizra.Value / 3

                                FizKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If FizX3Kabnt_05 = 0 Then FizKabnt(7, 1) += UpDwnKlvFizra.Value / 3

                                FizKabnt(8, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If FizX3Kabnt_05 = 0 Then FizKabnt(8, 1) += UpDwnKlvFizra.Value / 3

                                DGV_Klass05.Rows.RemoveAt(i)
                                FizX3Kabnt_05 += 1

                            Else
                                'Физкультура 5+6+7+8+9 не имеется.

                            End If
                        Next
                    End If

                    ' Grouped view: only the subject name (column 1) and the quantity (column 4)
                    ' are shown, and the rows are folded into one per subject id.
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass05.ColumnHeadersHeight = 35
                        DGV_Klass05.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass05.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

                        DGV_Klass05.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass05.Columns(4).HeaderText = "Количество"

                        DGV_Klass05.Columns(0).Visible = False
                        DGV_Klass05.Columns(1).Visible = True
                        DGV_Klass05.Columns(2).Visible = False
                        DGV_Klass05.Columns(3).Visible = False
                        DGV_Klass05.Columns(4).Visible = True
                        DGV_Klass05.Columns(5).Visible = False
                        DGV_Klass05.Columns(6).Visible = False
                        DGV_Klass05.Columns(7).Visible = False

                        DGV_Klass05.Columns(1).Width = 500
                        DGV_Klass05.Columns(4).Width = 200

                        ' Folds rows with the same subject id into the first of them, adding up
                        ' the quantities. The For bound is evaluated once at entry while RwValod
                        ' shrinks with each removal, so the Exit For test is what stops the loop
                        ' at the real last row. Example: ids 5,7,5,5 with 2,3,4,1 copies: row 0
                        ' absorbs rows 3 and 2 to reach 7, leaving 5:7 and 7:3, and the next pass
                        ' exits.
                        Dim RwValod As Integer = DGV_Klass05.RowCount - 1
                        For RwValo As Integer = 0 To RwValod
                            If RwValo = RwValod Then Exit For
                            ' The inner loop walks from the current last row down to the row after
                            ' RwValo, so removing row RwValu only shifts rows that have already
                            ' been compared.
                            For RwValu As Integer = RwValod To RwValo + 1 Step -1
                                If DGV_Klass05.Rows(RwValo).Cells(7).Value = DGV_Klass05.Rows(RwValu).Cells(7).Value Then
                                    DGV_Klass05.Rows(RwValo).Cells(4).Value += DGV_Klass05.Rows(RwValu).Cells(4).Value
                                    DGV_Klass05.Rows.RemoveAt(RwValu)
                                    RwValod -= 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next

                        ' Column 1 is overwritten with the subject name taken from row (id − 1),
                        ' column 1 of DT_UchPrdmt. This relies on row n − 1 of DT_UchPrdmt holding
                        ' subject n.
                        For RwValo As Integer = 0 To DGV_Klass05.RowCount - 1
                            DGV_Klass05.Rows(RwValo).Cells(1).Value = DT_UchPrdmt(DGV_Klass05.Rows(RwValo).Cells(7).Value - 1)(1)
                        Next

                    Else
                        ' Detail view: title, author and quantity, one line per Tr_05 record that
                        ' survived the filters above.
                        DGV_Klass05.ColumnHeadersHeight = 35
                        DGV_Klass05.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass05.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

                        DGV_Klass05.Columns(1).HeaderText = "Наименование"
                        DGV_Klass05.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass05.Columns(4).HeaderText = "Колво"

                        DGV_Klass05.Columns(0).Visible = False
                        DGV_Klass05.Columns(1).Visible = True
                        DGV_Klass05.Columns(2).Visible = True
                        DGV_Klass05.Columns(3).Visible = False
                        DGV_Klass05.Columns(4).Visible = True
                        DGV_Klass05.Columns(5).Visible = False
                        DGV_Klass05.Columns(6).Visible = False
                        DGV_Klass05.Columns(7).Visible = False

                        DGV_Klass05.Columns(1).Width = 300
                        DGV_Klass05.Columns(2).Width = 300
                        DGV_Klass05.Columns(4).Width = 100
                    End If

                ' Merges rows that share title, class and author into one Tr_05 row with the
                ' summed quantity. With AutoCreateFill on, multi-grade sets are also capped at
                ' PrlUchnkKlv(5), and the surplus is recorded in the slot arrays.
                Case 1
                    'Автоматически формируется перечень книг на параллели в таблице [Tr_05]. Для обеспеченности нужен полный перечень, дисциплина, профиль, по этому всё ОСТАВИТЬ.
                    Dim IzoX1Kabnt_05, IzoX2Kabnt_05, IzoX3Kabnt_05 As Integer
                    Dim MuzX1Kabnt_05, MuzX2Kabnt_05, MuzX3Kabnt_05 As Integer
                    Dim TehX1Kabnt_05, TehX2Kabnt_05, TehX3Kabnt_05 As Integer
                    Dim FizX1Kabnt_05, FizX2Kabnt_05, FizX3Kabnt_05 As Integer

                    ' As in Case 0, Tr_05 is cleared before refilling.
                    Dim CmdDelTmp_05 As New OleDb.OleDbCommand("DELETE * FROM [Tr_05]", TmpConStr)
                    TmpConStr.Open()
                    CmdDelTmp_05.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()

                    ' Same query as Case 0, so the positional column layout read below is the
                    ' same.
                    Dim CmdReadBook_05 As New OleDb.OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim AdapRead_05 As New OleDb.OleDbDataAdapter(CmdReadBook_05)
                    Dim DtblBook_05 As New DataTable
                    AdapRead_05.Fill(DtblBook_05)
                    Application.DoEvents()
                    If DtblBook_05.Rows.Count = 0 Then MsgBox("Нет учебников на параллели 5-х классов." & vbCrLf & "Выявить дефицит, либо профицит невозможно.", vbInformation, "Школьная БИБЛИОТЕКА") : DGV_Klass05.DataSource = Nothing : PicBoxWait.Visible = False : Exit Sub

                    Dim AllUchbStrg_05 As String
                    Dim AllUchbKolvo_05 As Integer
                    ' Each slot array grows to at least one slot per result row, keeping its 21 or
                    ' 6 default size when fewer rows came back; Preserve keeps the zeros set
                    ' above. With 40 rows, for example, ID_5x6 becomes 0 to 39 and the 5-6-7
                    ' arrays grow from 0–5 to 0–39. No set can then use more slots than there are
                    ' rows.
                    ReDim Preserve ID_5x6(Math.Max(20, DtblBook_05.Rows.Count - 1)), Kolvo_5x6(Math.Max(20, DtblBook_05.Rows.Count - 1)), ObmenKolvo_5x6(Math.Max(20, DtblBook_05.Rows.Count - 1)), ObmenUse_5x6(Math.Max(20, DtblBook_05.Rows.Count - 1))
                    ReDim Preserve ID_5x6x7(Math.Max(5, DtblBook_05.Rows.Count - 1)), Kolvo_5x6x7(Math.Max(5, DtblBook_05.Rows.Count - 1)), ObmenKolvo_5x6x7(Math.Max(5, DtblBook_05.Rows.Count - 1)), ObmenUse_5x6x7(Math.Max(5, DtblBook_05.Rows.Count - 1))
                    ReDim Preserve ID_5x6x7x8x9(Math.Max(5, DtblBook_05.Rows.Count - 1)), Kolvo_5x6x7x8x9(Math.Max(5, DtblBook_05.Rows.Count - 1)), ObmenKolvo_5x6x7x8x9(Math.Max(5, DtblBook_05.Rows.Count - 1)), ObmenUse_5x6x7x8x9(Math.Max(5, DtblBook_05.Rows.Count - 1))
                    ' Per-row copies of the result columns. The title array also serves as the
                    ' merged marker: a duplicate's title is set to empty once its quantity has
                    ' been added to an earlier row.
                    Dim AllUchbId_05(DtblBook_05.Rows.Count - 1) As Integer

                    Dim AllUchbTitle_05(DtblBook_05.Rows.Count - 1) As String
                    Dim AllUchbAutor_05(DtblBook_05.Rows.Count - 1) As String
                    Dim AllUchbKlas_05(DtblBook_05.Rows.Count - 1) As String
                    Dim AllUchbKolvo_Spsn_05(DtblBook_05.Rows.Count - 1) As Integer

                    Dim AllUchbPrdmid_05(DtblBook_05.Rows.Count - 1) As String

                    Dim DtblIndx_05 As Integer = 0
                    Dim i As Integer
                    Dim i1 As Integer
                    Dim i2 As Integer
                    Dim Klv As Integer
                    Dim AllUchb_05 As String
                    Dim AllUchbKlss_05 As String
                    Dim AllUchbAutr_05 As String
                    Dim AllUchbPrd As Integer
                    Dim AllUchbDoBl As String
                    '------------------------------------
                    'Переносим все записи в массив, строку, все значения в которых должны быть уникальными
                    For i = 0 To DtblBook_05.Rows.Count - 1
                        ' DtblIndx_05 ends equal to the row count and bounds both merge loops
                        ' below.
                        DtblIndx_05 += 1
                        AllUchbId_05(i) = DtblBook_05(i)(0)
                        AllUchbTitle_05(i) = DtblBook_05(i)(1)
                        AllUchbAutor_05(i) = DtblBook_05(i)(2)
                        AllUchbKlas_05(i) = DtblBook_05(i)(3)
                        AllUchbKolvo_Spsn_05(i) = DtblBook_05(i)(4)
                        AllUchbPrdmid_05(i) = DtblBook_05(i)(7)
                    Next
                    For i1 = 0 To DtblIndx_05 - 1
                        ' Rows with an empty title are skipped. This covers duplicates already
                        ' merged into an earlier row, and also any book whose title arrives empty
                        ' from the database.
                        If AllUchbTitle_05(i1) <> "" Then
                            'Суммарное Кол-во На Класс
                            'С Излишками Из Обменного Фонда(если таковой есть)
                            AllUchbKolvo_05 = DtblBook_05(i1)(4)
                            ' The duplicate key is title, class and author joined into one string,
                            ' compared as a whole. Class, author and subject id are taken from
                            ' this first occurrence.
                            AllUchbStrg_05 = AllUchbTitle_05(i1) & AllUchbKlas_05(i1) & AllUchbAutor_05(i1)

                            AllUchb_05 = AllUchbTitle_05(i1)
                            AllUchbKlss_05 = AllUchbKlas_05(i1)
                            AllUchbAutr_05 = AllUchbAutor_05(i1)

                            AllUchbPrd = AllUchbPrdmid_05(i1)
                            ' Every later row with the same key adds its quantity here and is
                            ' blanked so the outer loop skips it. Example: three rows of one book
                            ' with 10, 5 and 4 copies become a single entry of 19.
                            For i2 = i1 + 1 To DtblIndx_05 - 1
                                AllUchbDoBl = AllUchbTitle_05(i2) & AllUchbKlas_05(i2) & AllUchbAutor_05(i2)
                                If AllUchbStrg_05 = AllUchbDoBl Then AllUchbKolvo_05 += AllUchbKolvo_Spsn_05(i2) : AllUchbTitle_05(i2) = ""
                            Next
                            ' Without AutoCreateFill the summed quantity is inserted unchanged,
                            ' with no cap and no slot entries.
                            If AutoCreateFill = True Then
                                ' Indx_5x6 advances exactly once per merged "5-6" title, whichever
                                ' branch runs. This keeps ID_5x6, Kolvo_5x6, ObmenKolvo_5x6 and
                                ' ObmenUse_5x6 aligned entry by entry. The arrays were grown to the
                                ' row count, so every such title has a slot.
                                If AllUchbKlss_05 = "5-6" Then
                                    Klv = AllUchbKolvo_05
                                    ' If the merged quantity reaches the grade-5 count, the excess
                                    ' goes to Kolvo_5x6 and the row keeps exactly the count. With
                                    ' a count of 25 and 32 copies, for example, the slot gets "7"
                                    ' and the Tr_05 row gets 25.
                                    If Klv >= PrlUchnkKlv(5) Then
                                        ID_5x6(Indx_5x6) = DtblBook_05(i1)(0)
                                        Kolvo_5x6(Indx_5x6) = AllUchbKolvo_05 - PrlUchnkKlv(5)

                                        AllUchbKolvo_05 = PrlUchnkKlv(5)
                                        Indx_5x6 += 1
                                    ElseIf Klv < PrlUchnkKlv(5) Then
                                        ' Below the count, with ReqObmen on, the slot's
                                        ' ObmenKolvo_5x6 amount is added and the slot marked as
                                        ' used, whether or not the top-up is enough.
                                        If ReqObmen = True Then
                                            AllUchbKolvo_05 += ObmenKolvo_5x6(Indx_5x6)
                                            ObmenUse_5x6(Indx_5x6) = True
                                        End If
                                        ' Still short: the surplus is 0 and the row keeps its
                                        ' uncapped quantity, so 20 against 25 stays 20. Now
                                        ' enough: the excess is recorded and the quantity capped,
                                        ' as above.
                                        If AllUchbKolvo_05 < PrlUchnkKlv(5) Then
                                            Kolvo_5x6(Indx_5x6) = 0
                                            ID_5x6(Indx_5x6) = DtblBook_05(i1)(0)
                                            Indx_5x6 += 1
                                        ElseIf AllUchbKolvo_05 >= PrlUchnkKlv(5) Then
                                            ID_5x6(Indx_5x6) = DtblBook_05(i1)(0)
                                            Kolvo_5x6(Indx_5x6) = AllUchbKolvo_05 - PrlUchnkKlv(5)
                                            AllUchbKolvo_05 = PrlUchnkKlv(5)
                                            Indx_5x6 += 1
                                        End If
                                    End If

                                ElseIf AllUchbKlss_05 = "5-6-7" Then
                                    ' The 5-6-7 set follows the same rules with its own index and
                                    ' arrays, compared with the same grade-5 count.
                                    Klv = AllUchbKolvo_05
                                    If Klv >= PrlUchnkKlv(5) Then
                                        ID_5x6x7(Indx_5x6x7) = DtblBook_05(i1)(0)
                                        Kolvo_5x6x7(Indx_5x6x7) = AllUchbKolvo_05 - PrlUchnkKlv(5)

                                        AllUchbKolvo_05 = PrlUchnkKlv(5)
                                        Indx_5x6x7 += 1
                                    ElseIf Klv < PrlUchnkKlv(5) Then
                                        If ReqObmen = True Then
                                            AllUchbKolvo_05 += ObmenKolvo_5x6x7(Indx_5x6x7)
                                            ObmenUse_5x6x7(Indx_5x6x7) = True
                                        End If
                                        If AllUchbKolvo_05 < PrlUchnkKlv(5) Then
                                            Kolvo_5x6x7(Indx_5x6x7) = 0
                                            ID_5x6x7(Indx_5x6x7) = DtblBook_05(i1)(0)
                                            Indx_5x6x7 += 1
                                        ElseIf AllUchbKolvo_05 >= PrlUchnkKlv(5) Then
                                            ID_5x6x7(Indx_5x6x7) = DtblBook_05(i1)(0)
                                            Kolvo_5x6x7(Indx_5x6x7) = AllUchbKolvo_05 - PrlUchnkKlv(5)
                                            AllUchbKolvo_05 = PrlUchnkKlv(5)
                                            Indx_5x6x7 += 1
                                        End If
                                    End If

                                ElseIf AllUchbKlss_05 = "5-6-7-8-9" Then
                                    ' The 5-6-7-8-9 set follows the same rules again with its own
                                    ' index and arrays.
                                    Klv = AllUchbKolvo_05
                                    If Klv >= PrlUchnkKlv(5) Then
                                        ID_5x6x7x8x9(Indx_5x6x7x8x9) = DtblBook_05(i1)(0)
                                        Kolvo_5x6x7x8x9(Indx_5x6x7x8x9) = AllUchbKolvo_05 - PrlUchnkKlv(5)

                                        AllUchbKolvo_05 = PrlUchnkKlv(5)
                                        Indx_5x6x7x8x9 += 1
                                    ElseIf Klv < PrlUchnkKlv(5) Then
                                        If ReqObmen = True Then
                                            AllUchbKolvo_05 += ObmenKolvo_5x6x7x8x9(Indx_5x6x7x8x9)
                                            ObmenUse_5x6x7x8x9(Indx_5x6x7x8x9) = True
                                        End If
                                        If AllUchbKolvo_05 < PrlUchnkKlv(5) Then
                                            Kolvo_5x6x7x8x9(Indx_5x6x7x8x9) = 0
                                            ID_5x6x7x8x9(Indx_5x6x7x8x9) = DtblBook_05(i1)(0)
                                            Indx_5x6x7x8x9 += 1
                                        ElseIf AllUchbKolvo_05 >= PrlUchnkKlv(5) Then
                                            ID_5x6x7x8x9(Indx_5x6x7x8x9) = DtblBook_05(i1)(0)
                                            Kolvo_5x6x7x8x9(Indx_5x6x7x8x9) = AllUchbKolvo_05 - PrlUchnkKlv(5)
                                            AllUchbKolvo_05 = PrlUchnkKlv(5)
                                            Indx_5x6x7x8x9 += 1
                                        End If
                                    End If

                                ElseIf AllUchbKlss_05 = "4-5" Then ' <-- На будущее. Задел на будущее, если для 5-х классов потребуется подготовительная к 5-му классу литература. 

                                    ' A "4-5" title takes its quantity from the next Kolvo_4x5
                                    ' slot instead of its summed copies, reading slots from 0 in
                                    ' the order such titles appear here. Titles of class "5" match
                                    ' no branch and keep their full summed quantity.
                                    AllUchbKolvo_05 = Kolvo_4x5(Indx_4x5)
                                    Indx_4x5 += 1
                                End If
                            End If

                            ' obmnexp and spisano are written as literal 0, so only five
                            ' parameters are bound, in the order of the remaining placeholders.
                            Dim CmdInToTmp_05 As New OleDb.OleDbCommand("INSERT INTO [Tr_05] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,0,0,?)", TmpConStr)
                            CmdInToTmp_05.Parameters.AddWithValue("?", AllUchb_05)
                            CmdInToTmp_05.Parameters.AddWithValue("?", AllUchbAutr_05)
                            CmdInToTmp_05.Parameters.AddWithValue("?", AllUchbKlss_05)
                            CmdInToTmp_05.Parameters.AddWithValue("?", AllUchbKolvo_05)
                            CmdInToTmp_05.Parameters.AddWithValue("?", AllUchbPrd)
                            TmpConStr.Open()
                            CmdInToTmp_05.ExecuteNonQuery()
                            TmpConStr.Close()
                            Application.DoEvents()
                        End If
                    Next

                    ' From here the display steps repeat those of Case 0: read back, filter, move
                    ' subjects into the accumulators, then choose the grouped or detail layout.
                    Dim CmdRead_05 As New OleDb.OleDbCommand("SELECT * FROM [Tr_05]", TmpConStr)
                    Dim AdapRead_0_5 As New OleDb.OleDbDataAdapter(CmdRead_05)
                    Dim DT_0_5 As New DataTable
                    AdapRead_0_5.Fill(DT_0_5)
                    Application.DoEvents()

                    DGV_Klass05.DataSource = DT_0_5

                    ' Subject removal works as in Case 0, but now on merged and possibly capped
                    ' quantities.
                    If RbttNoIzo.Checked = True Then
                        For i = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 10 Then DGV_Klass05.Rows.RemoveAt(i)
                        Next
                    End If
                    If RbttNoMus.Checked = True Then
                        For i = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 21 Then DGV_Klass05.Rows.RemoveAt(i)
                        Next
                    End If
                    If RbttNoTech.Checked = True Then
                        For i = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 34 Then DGV_Klass05.Rows.RemoveAt(i)
                        Next
                    End If
                    If RbttNoFiz.Checked = True Then
                        For i = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 36 Then DGV_Klass05.Rows.RemoveAt(i)
                        Next
                    End If
                    ' The accumulators keep growing across runs and across both ReqType cases.
                    ' Moving a capped row here adds the capped value, not the surplus held in the
                    ' slot arrays.
                    If RbttKlvIzo.Checked = True Then
                        For i = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 10 And DGV_Klass05.Rows(i).Cells(3).Value = "5" Then
                                IzoKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value
                                If IzoX2Kabnt_05 = 0 Then IzoKabnt(6, 1) += UpDwnKlvIzo.Value

                                DGV_Klass05.Rows.RemoveAt(i)
                                IzoX2Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 10 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6" Then
                                IzoKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If IzoX1Kabnt_05 = 0 Then IzoKabnt(6, 1) += UpDwnKlvIzo.Value / 2

                                IzoKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If IzoX1Kabnt_05 = 0 Then IzoKabnt(7, 1) += UpDwnKlvIzo.Value / 2

                                DGV_Klass05.Rows.RemoveAt(i)
                                IzoX1Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 10 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6-7" Then
                                IzoKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If IzoX3Kabnt_05 = 0 Then IzoKabnt(6, 1) += UpDwnKlvIzo.Value / 3

                                IzoKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If IzoX3Kabnt_05 = 0 Then IzoKabnt(7, 1) += UpDwnKlvIzo.Value / 3

                                IzoKabnt(8, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If IzoX3Kabnt_05 = 0 Then IzoKabnt(8, 1) += UpDwnKlvIzo.Value / 3

                                DGV_Klass05.Rows.RemoveAt(i)
                                IzoX3Kabnt_05 += 1

                            Else
                                'Дисциплина 5+6+7+8+9 не имеется.

                            End If
                        Next
                    End If
                    If RbttKlvMus.Checked = True Then
                        For i = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 21 And DGV_Klass05.Rows(i).Cells(3).Value = "5" Then
                                MusKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value
                                If MuzX2Kabnt_05 = 0 Then MusKabnt(6, 1) += UpDwnKlvMusic.Value

                                DGV_Klass05.Rows.RemoveAt(i)
                                MuzX2Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 21 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6" Then
                                MusKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If MuzX1Kabnt_05 = 0 Then MusKabnt(6, 1) += UpDwnKlvMusic.Value / 2

                                MusKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If MuzX1Kabnt_05 = 0 Then MusKabnt(7, 1) += UpDwnKlvMusic.Value / 2

                                DGV_Klass05.Rows.RemoveAt(i)
                                MuzX1Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 21 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6-7" Then
                                MusKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If MuzX3Kabnt_05 = 0 Then MusKabnt(6, 1) += UpDwnKlvMusic.Value / 3

                                MusKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If MuzX3Kabnt_05 = 0 Then MusKabnt(7, 1) += UpDwnKlvMusic.Value / 3

                                MusKabnt(8, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If MuzX3Kabnt_05 = 0 Then MusKabnt(8, 1) += UpDwnKlvMusic.Value / 3

                                DGV_Klass05.Rows.RemoveAt(i)
                                MuzX3Kabnt_05 += 1
                            Else

                            End If
                        Next
                    End If
                    ' The doubling from ChkBoxTehnoX2 applies here as in Case 0, once per class
                    ' variant.
                    If RbttKlvTech.Checked = True Then
                        For i = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 34 And DGV_Klass05.Rows(i).Cells(3).Value = "5" Then
                                TehKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value
                                If TehX2Kabnt_05 = 0 Then
                                    TehKabnt(6, 1) += UpDwnKlvTechno.Value
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(6, 1) += UpDwnKlvTechno.Value

                                End If

                                DGV_Klass05.Rows.RemoveAt(i)
                                TehX2Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 34 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6" Then
                                TehKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If TehX1Kabnt_05 = 0 Then
                                    TehKabnt(6, 1) += UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(6, 1) += UpDwnKlvTechno.Value / 2
                                End If

                                TehKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If TehX1Kabnt_05 = 0 Then
                                    TehKabnt(7, 1) += UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(7, 1) += UpDwnKlvTechno.Value / 2
                                End If

                                DGV_Klass05.Rows.RemoveAt(i)
                                TehX1Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 34 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6-7" Then
                                TehKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If TehX3Kabnt_05 = 0 Then
                                    TehKabnt(6, 1) += UpDwnKlvTechno.Value / 3
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(6, 1) += UpDwnKlvTechno.Value / 3
                                End If

                                TehKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If TehX3Kabnt_05 = 0 Then
                                    TehKabnt(7, 1) += UpDwnKlvTechno.Value / 3
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(7, 1) += UpDwnKlvTechno.Value / 3
                                End If

                                TehKabnt(8, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If TehX3Kabnt_05 = 0 Then
                                    TehKabnt(8, 1) += UpDwnKlvTechno.Value / 3
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(8, 1) += UpDwnKlvTechno.Value / 3
                                End If

                                DGV_Klass05.Rows.RemoveAt(i)
                                TehX3Kabnt_05 += 1

                            Else
                                'Технология 5+6+7+8+9 не имеется.

                            End If
                        Next
                    End If
                    If RbttKlvFiz.Checked = True Then
                        For i = DGV_Klass05.RowCount - 1 To 0 Step -1
                            If DGV_Klass05.Rows(i).Cells(7).Value = 36 And DGV_Klass05.Rows(i).Cells(3).Value = "5" Then
                                FizKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value
                                If FizX2Kabnt_05 = 0 Then FizKabnt(6, 1) += UpDwnKlvFizra.Value

                                DGV_Klass05.Rows.RemoveAt(i)
                                FizX2Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 36 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6" Then
                                FizKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If FizX1Kabnt_05 = 0 Then FizKabnt(6, 1) += UpDwnKlvFizra.Value / 2

                                FizKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 2
                                If FizX1Kabnt_05 = 0 Then FizKabnt(7, 1) += UpDwnKlvFizra.Value / 2

                                DGV_Klass05.Rows.RemoveAt(i)
                                FizX1Kabnt_05 += 1
                            ElseIf DGV_Klass05.Rows(i).Cells(7).Value = 36 And DGV_Klass05.Rows(i).Cells(3).Value = "5-6-7" Then
                                FizKabnt(6, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If FizX3Kabnt_05 = 0 Then FizKabnt(6, 1) += UpDwnKlvFizra.Value / 3

                                FizKabnt(7, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If FizX3Kabnt_05 = 0 Then FizKabnt(7, 1) += UpDwnKlvFizra.Value / 3

                                FizKabnt(8, 0) += DGV_Klass05.Rows(i).Cells(4).Value / 3
                                If FizX3Kabnt_05 = 0 Then FizKabnt(8, 1) += UpDwnKlvFizra.Value / 3

                                DGV_Klass05.Rows.RemoveAt(i)
                                FizX3Kabnt_05 += 1

                            Else
                                'Физкультура 5+6+7+8+9 не имеется.

                            End If
                        Next
                    End If

                    ' Grouping works as in Case 0. Quantities of multi-grade sets may already be
                    ' capped at the grade-5 count before they are summed per subject.
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass05.ColumnHeadersHeight = 35
                        DGV_Klass05.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass05.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

                        DGV_Klass05.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass05.Columns(4).HeaderText = "Количество"

                        DGV_Klass05.Columns(0).Visible = False
                        DGV_Klass05.Columns(1).Visible = True
                        DGV_Klass05.Columns(2).Visible = False
                        DGV_Klass05.Columns(3).Visible = False
                        DGV_Klass05.Columns(4).Visible = True
                        DGV_Klass05.Columns(5).Visible = False
                        DGV_Klass05.Columns(6).Visible = False
                        DGV_Klass05.Columns(7).Visible = False

                        DGV_Klass05.Columns(1).Width = 500
                        DGV_Klass05.Columns(4).Width = 200

                        Dim RwValod As Integer = DGV_Klass05.RowCount - 1
                        ' The Exit For test is needed for the same reason as in Case 0: the loop
                        ' bound was fixed at entry while RwValod shrinks.
                        For RwValo = 0 To RwValod
                            If RwValo = RwValod Then Exit For
                            For RwValu = RwValod To RwValo + 1 Step -1
                                If DGV_Klass05.Rows(RwValo).Cells(7).Value = DGV_Klass05.Rows(RwValu).Cells(7).Value Then
                                    DGV_Klass05.Rows(RwValo).Cells(4).Value += DGV_Klass05.Rows(RwValu).Cells(4).Value
                                    DGV_Klass05.Rows.RemoveAt(RwValu)
                                    RwValod = RwValod - 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next

                        ' The subject names are looked up in DT_UchPrdmt with the same id − 1 rule
                        ' as in Case 0.
                        For RwValo = 0 To DGV_Klass05.RowCount - 1
                            DGV_Klass05.Rows(RwValo).Cells(1).Value = DT_UchPrdmt(DGV_Klass05.Rows(RwValo).Cells(7).Value - 1)(1)
                        Next
                    Else
                        DGV_Klass05.ColumnHeadersHeight = 35
                        DGV_Klass05.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass05.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

                        DGV_Klass05.Columns(1).HeaderText = "Наименование"
                        DGV_Klass05.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass05.Columns(4).HeaderText = "Колво"

                        DGV_Klass05.Columns(0).Visible = False
                        DGV_Klass05.Columns(1).Visible = True
                        DGV_Klass05.Columns(2).Visible = True
                        DGV_Klass05.Columns(3).Visible = False
                        DGV_Klass05.Columns(4).Visible = True
                        DGV_Klass05.Columns(5).Visible = False
                        DGV_Klass05.Columns(6).Visible = False
                        DGV_Klass05.Columns(7).Visible = False

                        DGV_Klass05.Columns(1).Width = 300
                        DGV_Klass05.Columns(2).Width = 300
                        DGV_Klass05.Columns(4).Width = 100
                    End If

            End Select
            ' Sorting by column 1 orders the list by title in the detail view and by subject name
            ' in the grouped view. It runs whatever ReqType was, after the rows were filtered.
            DGV_Klass05.Sort(DGV_Klass05.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            ' BttDataNewReading is disabled only on this normal path; the empty-result exits skip
            ' it.
            BttDataNewReading.Enabled = False
            PicBoxWait.Visible = False
        End If
    End Sub

End Class
