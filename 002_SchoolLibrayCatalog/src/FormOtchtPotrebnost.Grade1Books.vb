Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Data.OleDb
Imports System.ComponentModel
Imports Word = Microsoft.Office.Interop.Word
Imports Excel = Microsoft.Office.Interop.Excel
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports unvell.ReoGrid
Imports unvell.ReoGrid.Editor
Imports unvell.ReoGrid.IO


Partial Public Class FormOtchtPotrebnost
    Inherits Form


    ''' <summary>
    ''' Rebuilds the grade-1 needs grid from stock: copies matching books into Tr_01 and binds the
    ''' grid to it. It then applies the Азбука, removal, classroom and subject-join options in that
    ''' order.
    ''' </summary>
    Private Sub RBttKlassSelect1_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect1.CheckedChanged
        ' CheckedChanged also fires when the button is cleared, so work is done only when it is
        ' checked.
        If RBttKlassSelect1.Checked = True Then
            PicBoxWait.Visible = True
            ' A single-parallel view turns off auto-create and both Excel export buttons and turns
            ' on adding a selected book. RBttKlassSelectAll_CheckedChanged sets these buttons the
            ' other way when the all-grades view is chosen.
            BttAutoCreate.Enabled = False
            BttAddBookSelected.Enabled = True
            BttMoveToExlParll.Enabled = False
            BttMoveToExlPrdmt.Enabled = False
            ' Only the grade-1 group box is shown and enabled; every other grade's box is hidden.
            GrBoxKlss01.Enabled = True
            GrBoxKlss01.Visible = True
            GrBoxKlss00.Enabled = False
            GrBoxKlss00.Visible = False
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

            ' The PrlUchnkKlv(1) value shown here is the cap used for multi-grade titles in
            ' ReqType 1.
            vParallelPotrebSelect = 1
            ' PrlUchnkKlv is indexed by the same number stored in vParallelPotrebSelect: 1 here,
            ' 12 and 13 in the other two handlers.
            LblPrllUchnKlvVal.Text = PrlUchnkKlv(1)
            ' This lets the wait picture and label repaint before the queries block the UI thread.
            ' The DoEvents calls below also let other events run while the grid is being changed.
            Application.DoEvents()

            ' kw and kp are declared once for the whole handler. The reset loops below and the
            ' later Азбука and subject-join loops reuse them as counters, since those For
            ' statements name them without declaring new variables.
            Dim kw As Integer
            Dim kp As Integer
            ' These are per-run surplus stores: eleven slots (0 to 10) for "1-2" titles and six (0
            ' to 5) for "1-2-3-4" titles, grown by ReqType 1 to its row count. All are reset to zero
            ' and filled from index 0 by ReqType 1.
            Indx_1x2 = 0
            Indx_1x2x3x4 = 0
            ' A freshly created eleven-element array replaces any larger array that an earlier
            ' ReqType 1 run grew with ReDim Preserve. No surplus slot from that run carries into
            ' this one.
            ID_1x2 = Nothing
            ID_1x2 = New Integer(10) {}
            ID_1x2x3x4 = Nothing
            ID_1x2x3x4 = New Integer(5) {}

            ' Kolvo_1x2 holds the surplus copies per "1-2" slot. ReqType 1 writes it together with
            ' ID_1x2 at the same index.
            Kolvo_1x2 = Nothing
            Kolvo_1x2 = New String(10) {}
            Kolvo_1x2x3x4 = Nothing
            Kolvo_1x2x3x4 = New String(5) {}

            ' In this handler ObmenKolvo_1x2 is only zeroed here and read by the exchange step of
            ' ReqType 1. That step adds whatever the current slot holds to a title that falls
            ' short of the cap.
            ObmenKolvo_1x2 = Nothing
            ObmenKolvo_1x2 = New Integer(10) {}
            ObmenKolvo_1x2x3x4 = Nothing
            ObmenKolvo_1x2x3x4 = New Integer(5) {}

            ' ObmenUse_1x2 marks each slot whose exchange amount was added in ReqType 1. A slot is
            ' marked even when that amount is 0.
            ObmenUse_1x2 = Nothing
            ObmenUse_1x2 = New Boolean(10) {}
            ObmenUse_1x2x3x4 = Nothing
            ObmenUse_1x2x3x4 = New Boolean(5) {}
            ' The Integer and Boolean arrays already start at 0 and False. Kolvo_1x2 is a String
            ' array and starts with Nothing in every slot, so this loop is what gives each of its
            ' eleven slots a value.
            For kp = 0 To 10

                ID_1x2(kp) = 0
                Kolvo_1x2(kp) = 0
                ObmenKolvo_1x2(kp) = 0
                ObmenUse_1x2(kp) = False
            Next
            ' The same reset runs for the six "1-2-3-4" slots, indexes 0 to 5.
            For kw = 0 To 5
                ID_1x2x3x4(kw) = 0
                Kolvo_1x2x3x4(kw) = 0
                ObmenKolvo_1x2x3x4(kw) = 0
                ObmenUse_1x2x3x4(kw) = False
            Next

            ' Grade 1 also takes books listed for the ranges "1-2" and "1-2-3-4". These are later
            ' split or capped for grade 1.
            WhereKlass = "([FPU].[klass]='1' Or [FPU].[klass]='1-2' Or [FPU].[klass]='1-2-3-4')"
            ' ReqType 0 copies the query rows as they are. ReqType 1 merges identical titles first
            ' and may record multi-grade surpluses. Any other value loads nothing, but the grid is
            ' still sorted below.
            Select Case ReqType
                ' With no merging, each query row becomes one Tr_01 row. Two stock entries of the
                ' same title therefore stay as two grid rows unless the subject join later folds
                ' them by subject id.
                Case 0
                    ' Tr_01 is emptied first so the grid shows only this run's rows. On the
                    ' empty-result exit below, it stays empty.
                    Dim TmpTableCmd As New OleDbCommand("DELETE * FROM [Tr_01]", TmpConStr)
                    ' TmpConStr is opened and closed around each single command, so it is closed
                    ' whenever an adapter fills from it. OleDbDataAdapter.Fill opens a closed
                    ' connection itself and closes it again afterwards.
                    TmpConStr.Open()
                    TmpTableCmd.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()

                    ' The select list comes from WhereSpisn, which must end with a space because
                    ' "FROM" follows directly. The other filters are appended after WhereKlass in
                    ' this order. The code below relies on fixed column positions: 1 title, 2
                    ' author, 3 grade, 4 count, 5 and 6 copied to obmnexp and spisano, 7 subject
                    ' id.
                    Dim SelectSpisok As New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim SelectSpisokAdapt As New OleDbDataAdapter(SelectSpisok)
                    Dim DTSelectSpisok As New DataTable
                    ' In this branch only a SELECT is sent through LclConStr. Every write goes to
                    ' Tr_01 through TmpConStr.
                    SelectSpisokAdapt.Fill(DTSelectSpisok)
                    ' With no matching books, the handler stops here after the message. The button
                    ' and group-box states set above remain, and the grid is neither rebound nor
                    ' sorted.
                    If DTSelectSpisok.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 1-х классов." & vbCrLf & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        ' Unbinding the grid keeps rows from an earlier run off the screen,
                        ' matching the emptied Tr_01.
                        DGV_Klass01.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    Else
                        ' Each row gets its own command and its own open and close of TmpConStr,
                        ' so n query rows cost n separate inserts.
                        For k06 = 0 To DTSelectSpisok.Rows.Count - 1 '1
                            ' OleDb binds ? placeholders by position and ignores the parameter
                            ' names, so the AddWithValue calls must follow the column list.
                            Dim InsertQueryText As New OleDbCommand("INSERT INTO [Tr_01] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,?,?,?)", TmpConStr)
                            InsertQueryText.Parameters.AddWithValue("@title", DTSelectSpisok(k06).Item(1))
                            InsertQueryText.Parameters.AddWithValue("@autor", DTSelectSpisok(k06).Item(2))
                            InsertQueryText.Parameters.AddWithValue("@klass", DTSelectSpisok(k06).Item(3))
                            InsertQueryText.Parameters.AddWithValue("@kolvo", DTSelectSpisok(k06).Item(4))
                            InsertQueryText.Parameters.AddWithValue("@obmnexp", DTSelectSpisok(k06).Item(5))
                            InsertQueryText.Parameters.AddWithValue("@spisano", DTSelectSpisok(k06).Item(6))
                            ' Item 7 becomes predmtid, the subject id that every later removal,
                            ' classroom split and subject join tests through cell 7.
                            InsertQueryText.Parameters.AddWithValue("@predmtid", DTSelectSpisok(k06).Item(7))
                            TmpConStr.Open()
                            InsertQueryText.ExecuteNonQuery()
                            TmpConStr.Close()
                        Next
                        Application.DoEvents()

                        ' The grid is bound to Tr_01, not to the query result, so its cells follow
                        ' Tr_01's layout: cell 1 title, 3 grade, 4 count, 7 subject id.
                        Dim RdngTable As New OleDbCommand("SELECT * FROM [Tr_01]", TmpConStr)
                        Dim DataAdptr As New OleDbDataAdapter(RdngTable)
                        Dim DataTbl As New DataTable
                        DataAdptr.Fill(DataTbl)
                        Application.DoEvents()

                        ' From here DGV_Klass01 shows Tr_01 rows in the order the SELECT returned
                        ' them. Row order matters only until the final sort.
                        DGV_Klass01.DataSource = DataTbl

                        ' These edits and the row removals below change only the grid's DataTbl.
                        ' Nothing here writes them back to Tr_01.
                        If ChkBoxAzbukaType.Checked = True Then
                            Dim AzbukaFound As Boolean = False
                            For kp = 0 To DGV_Klass01.Rows.Count - 1
                                ' This matches titles that start or end with "Азбука", with either
                                ' case of the first letter. Left and Right also cover a title that
                                ' is exactly the word.
                                If Strings.Right(DGV_Klass01.Rows(kp).Cells(1).Value, 6) = "Азбука" Or Strings.Right(DGV_Klass01.Rows(kp).Cells(1).Value, 6) = "азбука" Or Strings.Left(DGV_Klass01.Rows(kp).Cells(1).Value, 6) = "Азбука" Or Strings.Left(DGV_Klass01.Rows(kp).Cells(1).Value, 6) = "азбука" Or DGV_Klass01.Rows(kp).Cells(1).Value = "Азбука" Or DGV_Klass01.Rows(kp).Cells(1).Value = "азбука" Then
                                    ' Rewriting the title to the bare word also makes every
                                    ' alphabet-book row sort together under one name in the title
                                    ' view.
                                    DGV_Klass01.Rows(kp).Cells(1).Value = "Азбука"
                                    ' The new subject id is Rows.Count + 1, taken before the row
                                    ' is added below. Every matching row in this pass gets the
                                    ' same id, and that id lands at position id - 1, which the
                                    ' subject-join lookup relies on.
                                    DGV_Klass01.Rows(kp).Cells(7).Value = DT_UchPrdmt.Rows.Count + 1
                                    AzbukaFound = True
                                End If
                            Next
                            ' One DT_UchPrdmt row is added per run that finds a match. DT_UchPrdmt
                            ' is not cleared here, so a later run numbers its row from the grown
                            ' table.
                            If AzbukaFound = True Then
                                ' NewRow takes DT_UchPrdmt's schema, so that table must have
                                ' columns named id and predmet. The row is added only after the
                                ' loop, so its id equals the value written into cell 7. Example:
                                ' with 40 subjects the rows get 41, and the new row at index 40 is
                                ' what the lookup reads for 41 - 1.
                                Dim RowDT As DataRow = DT_UchPrdmt.NewRow()
                                RowDT.Item("id") = DT_UchPrdmt.Rows.Count + 1
                                RowDT.Item("predmet") = "Азбука"
                                DT_UchPrdmt.Rows.Add(RowDT)
                            End If
                        End If


                        ' These four removals run after the Азбука renumbering, so a renamed book
                        ' is judged by its new id, not by its original subject.
                        If RbttNoIzo.Checked = True Then
                            ' The loop goes backwards so RemoveAt does not shift the rows still to
                            ' be checked.
                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 10 Then
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                End If
                            Next
                        End If

                        ' Subject id 21 rows leave the grid when RbttNoMus is checked. The loop
                        ' walks backward for the same reason as above.
                        If RbttNoMus.Checked = True Then
                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 21 Then
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                End If
                            Next
                        End If

                        ' Subject id 34 rows are dropped when RbttNoTech is checked.
                        If RbttNoTech.Checked = True Then
                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 34 Then
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                End If
                            Next
                        End If

                        ' Subject id 36 rows are dropped when RbttNoFiz is checked.
                        If RbttNoFiz.Checked = True Then
                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 36 Then
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                End If
                            Next
                        End If

                        '1-х классов
                        If RbttKlvIzo.Checked = True Then
                            ' Rows moved here leave the grid, and only rows whose grade cell is
                            ' exactly "1", "1-2" or "1-2-3-4" are counted. Column 0 of IzoKabnt
                            ' collects copies per grade, and column 1 collects the classroom
                            ' quantity. Nothing in this handler clears IzoKabnt, MusKabnt,
                            ' TehKabnt or FizKabnt, so the totals add to what they already hold.
                            Dim Kolvo As Integer
                            ' Kolvo05 and Kolvo06 count the "1-2" and "1-2-3-4" rows moved.
                            ' Because they are declared inside this block and the block runs once
                            ' per call, each run starts them at 0.
                            Dim Kolvo05 As Integer
                            Dim Kolvo06 As Integer
                            ' The loop goes backwards so RemoveAt does not shift the rows still to
                            ' be checked.
                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                ' The grade cell is compared as exact text. A "1-2" row never
                                ' takes the "1" branch, and a grade such as "1-4" matches no
                                ' branch and stays in the grid.
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 10 And DGV_Klass01.Rows(k06).Cells(3).Value = "1" Then
                                    ' The first index of IzoKabnt is the grade number and the
                                    ' second picks copies (0) or classroom quantity (1). Grade 1
                                    ' therefore writes row 1, and row 0 is never touched here.
                                    IzoKabnt(1, 0) = IzoKabnt(1, 0) + DGV_Klass01.Rows(k06).Cells(4).Value
                                    ' Kolvo counts the grade "1" rows moved so far. The
                                    ' UpDwnKlvIzo quantity is added only for the first one, so
                                    ' several titles of the same kind add it once per run.
                                    If Kolvo = 0 Then
                                        IzoKabnt(1, 1) = IzoKabnt(1, 1) + UpDwnKlvIzo.Value

                                    End If
                                    ' The row is removed only after all its cells are read. After
                                    ' RemoveAt, index k06 refers to the row that used to follow
                                    ' it.
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo += 1

                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 10 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2" Then

                                    ' A "1-2" title is shared evenly by grades 1 and 2. The /
                                    ' operator yields a fractional result: 30 copies add 15 to
                                    ' each grade, and 25 copies add 12.5 before any conversion the
                                    ' array's type applies.
                                    IzoKabnt(1, 0) = IzoKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        ' Kolvo05 plays the same role for "1-2" rows, so the
                                        ' quantity is split only for the first such row. Example:
                                        ' a quantity of 20 with one "1-2" and one "1-2-3-4" title
                                        ' adds 10 + 5 = 15 to grades 1 and 2, and 5 to grades 3
                                        ' and 4.
                                        IzoKabnt(1, 1) = IzoKabnt(1, 1) + (UpDwnKlvIzo.Value / 2)

                                    End If
                                    ' Grade 2 gets the other half here, so IzoKabnt row 2 changes
                                    ' even though only grade 1 is selected.
                                    IzoKabnt(2, 0) = IzoKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        IzoKabnt(2, 1) = IzoKabnt(2, 1) + (UpDwnKlvIzo.Value / 2)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo05 += 1

                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 10 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2-3-4" Then

                                    ' A "1-2-3-4" title is split into quarters over grades 1 to 4,
                                    ' so 40 copies add 10 to each.
                                    IzoKabnt(1, 0) = IzoKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        IzoKabnt(1, 1) = IzoKabnt(1, 1) + (UpDwnKlvIzo.Value / 4)

                                    End If
                                    IzoKabnt(2, 0) = IzoKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        IzoKabnt(2, 1) = IzoKabnt(2, 1) + (UpDwnKlvIzo.Value / 4)

                                    End If
                                    ' Grades 3 and 4 also receive their quarters from the grade-1
                                    ' view. Example: 42 copies add 10.5 to each of rows 1 to 4
                                    ' before any conversion the array's type applies.
                                    IzoKabnt(3, 0) = IzoKabnt(3, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        IzoKabnt(3, 1) = IzoKabnt(3, 1) + (UpDwnKlvIzo.Value / 4)

                                    End If
                                    IzoKabnt(4, 0) = IzoKabnt(4, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        IzoKabnt(4, 1) = IzoKabnt(4, 1) + (UpDwnKlvIzo.Value / 4)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo06 += 1

                                End If
                            Next

                        End If
                        ' This is the same split as above, with MusKabnt, UpDwnKlvMusic and
                        ' subject id 21.
                        If RbttKlvMus.Checked = True Then
                            Dim Kolvo As Integer
                            Dim Kolvo05 As Integer
                            Dim Kolvo06 As Integer
                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 21 And DGV_Klass01.Rows(k06).Cells(3).Value = "1" Then
                                    ' Example: two grade "1" music titles with 12 and 8 copies and
                                    ' UpDwnKlvMusic at 3 add 20 to MusKabnt(1, 0). They add 3 only
                                    ' once to MusKabnt(1, 1), because Kolvo is 1 when the second
                                    ' title is met.
                                    MusKabnt(1, 0) = MusKabnt(1, 0) + DGV_Klass01.Rows(k06).Cells(4).Value
                                    If Kolvo = 0 Then
                                        MusKabnt(1, 1) = MusKabnt(1, 1) + UpDwnKlvMusic.Value

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo += 1
                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 21 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2" Then

                                    ' Example: a "1-2" music title with 26 copies adds 13 to
                                    ' MusKabnt rows 1 and 2 for copies.
                                    MusKabnt(1, 0) = MusKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        MusKabnt(1, 1) = MusKabnt(1, 1) + (UpDwnKlvMusic.Value / 2)

                                    End If
                                    MusKabnt(2, 0) = MusKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        MusKabnt(2, 1) = MusKabnt(2, 1) + (UpDwnKlvMusic.Value / 2)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo05 += 1
                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 21 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2-3-4" Then

                                    ' A "1-2-3-4" music title spreads copies and, for the first
                                    ' such title only, the classroom quantity over MusKabnt rows 1
                                    ' to 4.
                                    MusKabnt(1, 0) = MusKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        MusKabnt(1, 1) = MusKabnt(1, 1) + (UpDwnKlvMusic.Value / 4)

                                    End If
                                    MusKabnt(2, 0) = MusKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        MusKabnt(2, 1) = MusKabnt(2, 1) + (UpDwnKlvMusic.Value / 4)

                                    End If
                                    MusKabnt(3, 0) = MusKabnt(3, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        MusKabnt(3, 1) = MusKabnt(3, 1) + (UpDwnKlvMusic.Value / 4)

                                    End If
                                    MusKabnt(4, 0) = MusKabnt(4, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        MusKabnt(4, 1) = MusKabnt(4, 1) + (UpDwnKlvMusic.Value / 4)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo06 += 1

                                End If
                            Next

                        End If
                        ' This is the same split, with TehKabnt, UpDwnKlvTechno and subject id 34.
                        If RbttKlvTech.Checked = True Then
                            Dim Kolvo As Integer
                            Dim Kolvo05 As Integer
                            Dim Kolvo06 As Integer

                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 34 And DGV_Klass01.Rows(k06).Cells(3).Value = "1" Then
                                    ' Grade "1" technology rows add their full count to TehKabnt
                                    ' row 1. The UpDwnKlvTechno quantity is added once per run.
                                    TehKabnt(1, 0) = TehKabnt(1, 0) + DGV_Klass01.Rows(k06).Cells(4).Value
                                    If Kolvo = 0 Then
                                        TehKabnt(1, 1) = TehKabnt(1, 1) + UpDwnKlvTechno.Value

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo += 1
                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 34 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2" Then

                                    ' Example: 18 "1-2" technology copies give 9 to TehKabnt rows
                                    ' 1 and 2, and UpDwnKlvTechno at 4 adds 2 to each classroom
                                    ' entry.
                                    TehKabnt(1, 0) = TehKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        TehKabnt(1, 1) = TehKabnt(1, 1) + (UpDwnKlvTechno.Value / 2)

                                    End If
                                    TehKabnt(2, 0) = TehKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        TehKabnt(2, 1) = TehKabnt(2, 1) + (UpDwnKlvTechno.Value / 2)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo05 += 1
                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 34 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2-3-4" Then

                                    ' Example: 20 "1-2-3-4" technology copies add 5 to TehKabnt
                                    ' rows 1 to 4.
                                    TehKabnt(1, 0) = TehKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        TehKabnt(1, 1) = TehKabnt(1, 1) + (UpDwnKlvTechno.Value / 4)

                                    End If
                                    TehKabnt(2, 0) = TehKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        TehKabnt(2, 1) = TehKabnt(2, 1) + (UpDwnKlvTechno.Value / 4)

                                    End If
                                    TehKabnt(3, 0) = TehKabnt(3, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        TehKabnt(3, 1) = TehKabnt(3, 1) + (UpDwnKlvTechno.Value / 4)

                                    End If
                                    TehKabnt(4, 0) = TehKabnt(4, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        TehKabnt(4, 1) = TehKabnt(4, 1) + (UpDwnKlvTechno.Value / 4)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo06 += 1

                                End If
                            Next

                        End If
                        ' This is the same split, with FizKabnt, UpDwnKlvFizra and subject id 36.
                        If RbttKlvFiz.Checked = True Then
                            Dim Kolvo As Integer
                            Dim Kolvo05 As Integer
                            Dim Kolvo06 As Integer
                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 36 And DGV_Klass01.Rows(k06).Cells(3).Value = "1" Then
                                    ' Grade "1" physical-education rows add their full count to
                                    ' FizKabnt row 1. The UpDwnKlvFizra quantity is added only for
                                    ' the first such row.
                                    FizKabnt(1, 0) = FizKabnt(1, 0) + DGV_Klass01.Rows(k06).Cells(4).Value
                                    If Kolvo = 0 Then
                                        FizKabnt(1, 1) = FizKabnt(1, 1) + UpDwnKlvFizra.Value
                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo += 1
                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 36 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2" Then

                                    ' "1-2" physical-education rows split copies and classroom
                                    ' quantity evenly between FizKabnt rows 1 and 2.
                                    FizKabnt(1, 0) = FizKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        FizKabnt(1, 1) = FizKabnt(1, 1) + (UpDwnKlvFizra.Value / 2)

                                    End If
                                    FizKabnt(2, 0) = FizKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        FizKabnt(2, 1) = FizKabnt(2, 1) + (UpDwnKlvFizra.Value / 2)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo05 += 1

                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 36 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2-3-4" Then

                                    ' "1-2-3-4" physical-education rows split into quarters over
                                    ' FizKabnt rows 1 to 4.
                                    FizKabnt(1, 0) = FizKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        FizKabnt(1, 1) = FizKabnt(1, 1) + (UpDwnKlvFizra.Value / 4)

                                    End If
                                    FizKabnt(2, 0) = FizKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        FizKabnt(2, 1) = FizKabnt(2, 1) + (UpDwnKlvFizra.Value / 4)

                                    End If
                                    FizKabnt(3, 0) = FizKabnt(3, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        FizKabnt(3, 1) = FizKabnt(3, 1) + (UpDwnKlvFizra.Value / 4)

                                    End If
                                    FizKabnt(4, 0) = FizKabnt(4, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        FizKabnt(4, 1) = FizKabnt(4, 1) + (UpDwnKlvFizra.Value / 4)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo06 += 1

                                End If
                            Next

                        End If

                        ' In the subject view, only the name and count columns stay visible.
                        If ChkBoxJoinUchbPrdm.Checked = True Then
                            ' Column indexes are Tr_01 positions. Column 1 receives the subject
                            ' name after the merge and column 4 the summed count. The grade and
                            ' subject-id columns are hidden but are still read by the merge and
                            ' the lookup.
                            DGV_Klass01.ColumnHeadersHeight = 35
                            DGV_Klass01.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                            DGV_Klass01.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                            DGV_Klass01.Columns(1).HeaderText = "Учебный предмет"
                            DGV_Klass01.Columns(4).HeaderText = "Количество"
                            DGV_Klass01.Columns(0).Visible = False
                            DGV_Klass01.Columns(1).Visible = True
                            DGV_Klass01.Columns(2).Visible = False
                            DGV_Klass01.Columns(3).Visible = False
                            DGV_Klass01.Columns(4).Visible = True
                            DGV_Klass01.Columns(5).Visible = False
                            DGV_Klass01.Columns(6).Visible = False
                            DGV_Klass01.Columns(7).Visible = False
                            DGV_Klass01.Columns(1).Width = 500
                            DGV_Klass01.Columns(4).Width = 200
                            ' Rows with the same subject id (cell 7) are folded into the first of
                            ' them, and their cell 4 counts are summed. Example: subject ids 5, 7,
                            ' 5 with counts 3, 2, 4 leave two rows, 5 with 7 copies and 7 with 2.
                            ' RwCntTec tracks the last index as rows are removed.
                            Dim RwCntTec As Integer = DGV_Klass01.RowCount - 1
                            For kp = 0 To RwCntTec
                                ' A VB For loop evaluates its upper bound only once, so kp would
                                ' run past the shrunken table after removals. This check ends the
                                ' outer loop when kp reaches the current last row.
                                If kp = RwCntTec Then
                                    Exit For
                                Else
                                    ' This walks from the end down to kp + 1, so removing row kw
                                    ' only shifts rows already visited.
                                    For kw = RwCntTec To kp + 1 Step -1
                                        If DGV_Klass01.Rows(kp).Cells(7).Value = DGV_Klass01.Rows(kw).Cells(7).Value Then
                                            DGV_Klass01.Rows(kp).Cells(4).Value += DGV_Klass01.Rows(kw).Cells(4).Value
                                            DGV_Klass01.Rows.RemoveAt(kw)
                                            ' Lowering RwCntTec lets the outer check stop at the
                                            ' new last row. The inner loop's start was fixed when
                                            ' that loop began, so the next pass starts from the
                                            ' lowered value.
                                            RwCntTec -= 1
                                            ' This lets the grid repaint between removals during a
                                            ' long merge.
                                            Application.DoEvents()
                                        End If
                                    Next
                                End If
                            Next

                            For kp = 0 To DGV_Klass01.RowCount - 1
                                ' The subject name is looked up by position, not by id, so row id
                                ' - 1 of DT_UchPrdmt must hold that id. An id with no row at that
                                ' position gives Nothing, and the .Item call then throws. Renaming
                                ' comes after the merge so each subject is looked up once. It
                                ' comes before the final sort so the joined view sorts by subject
                                ' name.
                                DGV_Klass01.Rows(kp).Cells(1).Value = DT_UchPrdmt(DGV_Klass01.Rows(kp).Cells(7).Value - 1).Item(1)
                            Next

                        Else
                            ' In the title view, the title, authors and count columns are visible.
                            DGV_Klass01.ColumnHeadersHeight = 35
                            DGV_Klass01.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                            DGV_Klass01.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                            ' The title view shows the name, the authors and the count. Grade,
                            ' subject id and the copied obmnexp and spisano values stay hidden.
                            DGV_Klass01.Columns(1).HeaderText = "Наименование"
                            DGV_Klass01.Columns(2).HeaderText = "Автор(ы)"
                            DGV_Klass01.Columns(4).HeaderText = "Колво"
                            DGV_Klass01.Columns(0).Visible = False
                            DGV_Klass01.Columns(1).Visible = True
                            DGV_Klass01.Columns(2).Visible = True
                            DGV_Klass01.Columns(3).Visible = False
                            DGV_Klass01.Columns(4).Visible = True
                            DGV_Klass01.Columns(5).Visible = False
                            DGV_Klass01.Columns(6).Visible = False
                            DGV_Klass01.Columns(7).Visible = False
                            DGV_Klass01.Columns(1).Width = 300
                            DGV_Klass01.Columns(2).Width = 300
                            DGV_Klass01.Columns(4).Width = 100
                        End If

                    End If

                ' ReqType 1 merges rows with the same title, grade and author before inserting.
                ' When AutoCreateFill is set, it also caps "1-2" and "1-2-3-4" counts at
                ' PrlUchnkKlv(1) and records the excess per title in the slot arrays.
                Case 1
                    ' Tr_01 is emptied first, as in ReqType 0, so only merged rows from this run
                    ' are read back.
                    Dim TmpTableCmd As New OleDbCommand("DELETE * FROM [Tr_01]", TmpConStr)
                    TmpConStr.Open()
                    TmpTableCmd.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()

                    ' This is the same query as in ReqType 0. Here item 0 is also read and stored
                    ' as the id of multi-grade rows.
                    Dim SelectSpisok As New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim SelectSpisokAdapt As New OleDbDataAdapter(SelectSpisok)
                    Dim DTSelectSpisok As New DataTable
                    SelectSpisokAdapt.Fill(DTSelectSpisok)
                    Application.DoEvents()

                    ' On this exit the slot arrays keep the reset state from above: eleven and six
                    ' zeroed slots, both indexes at 0.
                    If DTSelectSpisok.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 1-х классов." & vbCrLf & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        DGV_Klass01.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    Else
                        ' Slots grow to at least one per query row but never below the eleven
                        ' created above, and Preserve keeps the values already written. Example:
                        ' 25 rows give ID_1x2 indexes 0 to 24, while 4 rows leave 0 to 10.
                        ReDim Preserve ID_1x2(Math.Max(10, DTSelectSpisok.Rows.Count - 1)), Kolvo_1x2(Math.Max(10, DTSelectSpisok.Rows.Count - 1)), ObmenKolvo_1x2(Math.Max(10, DTSelectSpisok.Rows.Count - 1)), ObmenUse_1x2(Math.Max(10, DTSelectSpisok.Rows.Count - 1))
                        ' The "1-2-3-4" arrays grow the same way from their six-slot minimum.
                        ' Example: 3 rows keep indexes 0 to 5, and 12 rows give 0 to 11.
                        ReDim Preserve ID_1x2x3x4(Math.Max(5, DTSelectSpisok.Rows.Count - 1)), Kolvo_1x2x3x4(Math.Max(5, DTSelectSpisok.Rows.Count - 1)), ObmenKolvo_1x2x3x4(Math.Max(5, DTSelectSpisok.Rows.Count - 1)), ObmenUse_1x2x3x4(Math.Max(5, DTSelectSpisok.Rows.Count - 1))
                        Dim CntStrArr0x As Integer
                        Dim TitleStrArr0x As String()
                        Dim AutorStrArr0x As String()
                        Dim KlassStrArr0x As String()
                        Dim KolvoStrArr0x As Integer()
                        Dim IDStrArr0x As Integer()
                        Dim PrdmtStrArr0x As String()
                        ' The working arrays hold exactly one element per query row, in query
                        ' order, so index i always describes row i of DTSelectSpisok.
                        TitleStrArr0x = New String(DTSelectSpisok.Rows.Count - 1) {}
                        KlassStrArr0x = New String(DTSelectSpisok.Rows.Count - 1) {}
                        AutorStrArr0x = New String(DTSelectSpisok.Rows.Count - 1) {}
                        KolvoStrArr0x = New Integer(DTSelectSpisok.Rows.Count - 1) {}
                        IDStrArr0x = New Integer(DTSelectSpisok.Rows.Count - 1) {}
                        CntStrArr0x = 0
                        Dim DRM0x As DataRow() = New DataRow(DTSelectSpisok.Rows.Count - 1) {}
                        PrdmtStrArr0x = New String(DTSelectSpisok.Rows.Count - 1) {}
                        ' CntStrArr0x ends equal to the row count and bounds the merge loop below.
                        For i0x = 0 To DTSelectSpisok.Rows.Count - 1
                            CntStrArr0x = CntStrArr0x + 1
                            IDStrArr0x(i0x) = DTSelectSpisok(i0x).Item(0)
                            TitleStrArr0x(i0x) = DTSelectSpisok(i0x).Item(1)
                            AutorStrArr0x(i0x) = DTSelectSpisok(i0x).Item(2)
                            KlassStrArr0x(i0x) = DTSelectSpisok(i0x).Item(3)
                            KolvoStrArr0x(i0x) = DTSelectSpisok(i0x).Item(4)
                            PrdmtStrArr0x(i0x) = DTSelectSpisok(i0x).Item(7)
                        Next


                        ' These hold the first row of the current group while later rows are
                        ' compared. They are reassigned for each title that is not blank.
                        Dim StrTitlAutr As String
                        Dim TitleStr01 As String
                        Dim AutorStr01 As String
                        Dim KlassStr01 As String
                        Dim KolvoStr01 As Integer
                        Dim PrdmtStr01 As Integer
                        Dim StrTitlAutr05 As String
                        ' Rows whose title, grade and author concatenate to the same key are
                        ' merged, and their counts are summed into the first occurrence. Later
                        ' duplicates get a blank title, so the check below skips them. Example:
                        ' three rows with one title, grade "1" and author, holding 10, 5 and 3
                        ' copies, become one row of 18. A row whose title is already empty is
                        ' skipped and never inserted.
                        For i1x1 = 0 To CntStrArr0x - 1 '1
                            If TitleStrArr0x(i1x1) <> "" Then '2
                                ' The first row's count is read from the query table, while
                                ' duplicates add from KolvoStrArr0x. Both hold item 4 of their
                                ' rows, so the sum is the same either way.
                                KolvoStr01 = DTSelectSpisok(i1x1).Item(4)
                                StrTitlAutr = TitleStrArr0x(i1x1) & KlassStrArr0x(i1x1) & AutorStrArr0x(i1x1)
                                TitleStr01 = TitleStrArr0x(i1x1)
                                KlassStr01 = KlassStrArr0x(i1x1)
                                AutorStr01 = AutorStrArr0x(i1x1)
                                PrdmtStr01 = PrdmtStrArr0x(i1x1)
                                ' Only rows after i1x1 are scanned, so each group is summed once
                                ' by its first row. Blanked rows are skipped when the outer loop
                                ' reaches them.
                                For i1x2 = i1x1 + 1 To CntStrArr0x - 1 '3
                                    StrTitlAutr05 = TitleStrArr0x(i1x2) & KlassStrArr0x(i1x2) & AutorStrArr0x(i1x2)
                                    If StrTitlAutr = StrTitlAutr05 Then '4
                                        KolvoStr01 += KolvoStrArr0x(i1x2)
                                        ' The duplicate's title is blanked rather than its element
                                        ' removed, which keeps every array index matched to its
                                        ' query row.
                                        TitleStrArr0x(i1x2) = ""
                                    End If '4
                                Next '3

                                '*****************************************************************************************************************************************************
                                '****************************ПЕРЕНОС В КОЛЛЕКЦИЮ****************************
                                '*****************************************************************************************************************************************************
                                If AutoCreateFill = True Then
                                    ' This applies only to multi-grade titles when AutoCreateFill
                                    ' is set. The grade-1 count is capped at PrlUchnkKlv(1), and
                                    ' the excess goes into the next slot of ID_1x2 and Kolvo_1x2
                                    ' with the row's item 0. Example: a cap of 50 and 62 merged
                                    ' copies store 12 and insert 50.
                                    If KlassStr01 = "1-2" Then
                                        ' KolvoStr01 is the merged count of the whole group here,
                                        ' so the cap is compared with the total of all stock
                                        ' entries of the title.
                                        Select Case KolvoStr01

                                            ' The two Case Is clauses cover every value, so each
                                            ' "1-2" title takes one slot. The arrays were grown
                                            ' to the row count, so every such title fits.
                                            Case Is >= PrlUchnkKlv(1)
                                                ' The stored id is item 0 of the group's first row,
                                                ' the row at i1x1, not of any blanked duplicate.
                                                ID_1x2(Indx_1x2) = DTSelectSpisok(i1x1).Item(0)
                                                ' At exactly the cap the surplus is 0. Example: a
                                                ' cap of 50 and 50 copies store 0 and insert 50.
                                                Kolvo_1x2(Indx_1x2) = KolvoStr01 - PrlUchnkKlv(1)
                                                KolvoStr01 = PrlUchnkKlv(1)
                                                ' Indx_1x2 advances once per "1-2" title, so slot n
                                                ' belongs to the n-th such title in query order. The
                                                ' next title's exchange amount is read from the slot
                                                ' it now points to.
                                                Indx_1x2 += 1

                                            Case Is < PrlUchnkKlv(1)
                                                ' With ReqObmen set, ObmenKolvo_1x2 for this slot is
                                                ' added and the slot is marked as used. The count is
                                                ' then compared with the cap again.
                                                If ReqObmen = True Then
                                                    ' Example with a cap of 50 and 40 copies: an
                                                    ' exchange amount of 15 gives 55, which stores 5 and
                                                    ' inserts 50. An amount of 5 gives 45, which stays
                                                    ' below the cap and is inserted as 45 with a surplus
                                                    ' of 0.
                                                    KolvoStr01 = KolvoStr01 + ObmenKolvo_1x2(Indx_1x2)
                                                    ObmenUse_1x2(Indx_1x2) = True
                                                End If
                                                ' If the count is still short, the title keeps its
                                                ' own count and records a surplus of 0.
                                                If KolvoStr01 < PrlUchnkKlv(1) Then
                                                    Kolvo_1x2(Indx_1x2) = 0
                                                    ID_1x2(Indx_1x2) = DTSelectSpisok(i1x1).Item(0)
                                                    Indx_1x2 += 1
                                                ElseIf KolvoStr01 >= PrlUchnkKlv(1) Then
                                                    ID_1x2(Indx_1x2) = DTSelectSpisok(i1x1).Item(0)
                                                    Kolvo_1x2(Indx_1x2) = KolvoStr01 - PrlUchnkKlv(1)
                                                    ' After the exchange is added the title is capped as
                                                    ' in the first case, so the inserted count never
                                                    ' exceeds PrlUchnkKlv(1).
                                                    KolvoStr01 = PrlUchnkKlv(1)
                                                    Indx_1x2 += 1

                                                End If

                                        End Select

                                    ElseIf KlassStr01 = "1-2-3-4" Then

                                        ' The same rule applies to "1-2-3-4" titles, using the
                                        ' six-slot arrays and Indx_1x2x3x4.
                                        Select Case KolvoStr01
                                            Case Is >= PrlUchnkKlv(1)
                                                ID_1x2x3x4(Indx_1x2x3x4) = DTSelectSpisok(i1x1).Item(0)
                                                ' Example: a cap of 30 and 45 "1-2-3-4" copies store
                                                ' 15 in the current slot and insert 30.
                                                Kolvo_1x2x3x4(Indx_1x2x3x4) = KolvoStr01 - PrlUchnkKlv(1)
                                                KolvoStr01 = PrlUchnkKlv(1)
                                                Indx_1x2x3x4 += 1

                                            Case Is < PrlUchnkKlv(1)
                                                If ReqObmen = True Then
                                                    ' The exchange amount comes from ObmenKolvo_1x2x3x4
                                                    ' at the current "1-2-3-4" slot, which is
                                                    ' independent of the "1-2" index.
                                                    KolvoStr01 = KolvoStr01 + ObmenKolvo_1x2x3x4(Indx_1x2x3x4)
                                                    ObmenUse_1x2x3x4(Indx_1x2x3x4) = True
                                                End If
                                                If KolvoStr01 < PrlUchnkKlv(1) Then
                                                    ' A "1-2-3-4" title still short after any exchange
                                                    ' records a surplus of 0 but still takes a slot,
                                                    ' keeping slot and title order aligned.
                                                    Kolvo_1x2x3x4(Indx_1x2x3x4) = 0
                                                    ID_1x2x3x4(Indx_1x2x3x4) = DTSelectSpisok(i1x1).Item(0)
                                                    Indx_1x2x3x4 += 1
                                                ElseIf KolvoStr01 >= PrlUchnkKlv(1) Then
                                                    ID_1x2x3x4(Indx_1x2x3x4) = DTSelectSpisok(i1x1).Item(0)
                                                    Kolvo_1x2x3x4(Indx_1x2x3x4) = KolvoStr01 - PrlUchnkKlv(1)
                                                    KolvoStr01 = PrlUchnkKlv(1)
                                                    Indx_1x2x3x4 += 1

                                                End If
                                        End Select

                                    End If
                                End If
                                ' Unlike ReqType 0, obmnexp and spisano are written as 0. predmtid
                                ' gets PrdmtStr01, which holds item 7 of the query row.
                                Dim InsertQueryText As New OleDbCommand("INSERT INTO [Tr_01] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,0,0,?)", TmpConStr)
                                InsertQueryText.Parameters.AddWithValue("@title", TitleStr01)
                                InsertQueryText.Parameters.AddWithValue("@autor", AutorStr01)
                                InsertQueryText.Parameters.AddWithValue("@klass", KlassStr01)
                                ' This is the merged count, capped when a multi-grade title passed
                                ' through the surplus step.
                                InsertQueryText.Parameters.AddWithValue("@kolvo", KolvoStr01)
                                InsertQueryText.Parameters.AddWithValue("@predmtid", PrdmtStr01)
                                ' One insert per merged group, so Tr_01 ends with one row per
                                ' distinct title, grade and author key.
                                TmpConStr.Open()
                                InsertQueryText.ExecuteNonQuery()
                                TmpConStr.Close()
                                Application.DoEvents()
                            End If '2
                        Next '1

                        Dim RdngTable As New OleDbCommand("SELECT * FROM [Tr_01]", TmpConStr)
                        Dim DataAdptr As New OleDbDataAdapter(RdngTable)
                        Dim DataTbl As New DataTable
                        DataAdptr.Fill(DataTbl)
                        ' From here the grid holds merged rows. Each classroom or join step below
                        ' sees one row per title, grade and author rather than one per stock
                        ' entry.
                        DGV_Klass01.DataSource = DataTbl

                        ' This is the same Азбука renaming as in ReqType 0, applied to the merged
                        ' rows.
                        If ChkBoxAzbukaType.Checked = True Then
                            Dim AzbukaFound As Boolean = False
                            For kp = 0 To DGV_Klass01.Rows.Count - 1
                                If Strings.Right(DGV_Klass01.Rows(kp).Cells(1).Value, 6) = "Азбука" Or Strings.Right(DGV_Klass01.Rows(kp).Cells(1).Value, 6) = "азбука" Or Strings.Left(DGV_Klass01.Rows(kp).Cells(1).Value, 6) = "Азбука" Or Strings.Left(DGV_Klass01.Rows(kp).Cells(1).Value, 6) = "азбука" Or DGV_Klass01.Rows(kp).Cells(1).Value = "Азбука" Or DGV_Klass01.Rows(kp).Cells(1).Value = "азбука" Then
                                    DGV_Klass01.Rows(kp).Cells(1).Value = "Азбука"
                                    ' If merging left several titles containing Азбука, they all
                                    ' receive the same new id here and fold into a single row in
                                    ' the subject view.
                                    DGV_Klass01.Rows(kp).Cells(7).Value = DT_UchPrdmt.Rows.Count + 1
                                    AzbukaFound = True
                                End If
                            Next
                            If AzbukaFound = True Then
                                Dim RowDT As DataRow = DT_UchPrdmt.NewRow()
                                RowDT.Item("id") = DT_UchPrdmt.Rows.Count + 1
                                RowDT.Item("predmet") = "Азбука"
                                DT_UchPrdmt.Rows.Add(RowDT)
                            End If
                        End If

                        ' These are the same removal and classroom steps as in ReqType 0, now over
                        ' merged rows.
                        If RbttNoIzo.Checked = True Then
                            ' Over merged rows, one removal drops the whole merged count of that
                            ' title.
                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 10 Then
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                End If
                            Next
                        End If

                        If RbttNoMus.Checked = True Then
                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 21 Then
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                End If
                            Next
                        End If

                        If RbttNoTech.Checked = True Then
                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 34 Then
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                End If
                            Next
                        End If

                        If RbttNoFiz.Checked = True Then
                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 36 Then
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                End If
                            Next
                        End If

                        '1-х классов
                        If RbttKlvIzo.Checked = True Then
                            Dim Kolvo As Integer
                            Dim Kolvo05 As Integer
                            Dim Kolvo06 As Integer
                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 10 And DGV_Klass01.Rows(k06).Cells(3).Value = "1" Then
                                    ' Example: two merged grade "1" art titles with 12 and 8
                                    ' copies and UpDwnKlvIzo at 3 add 20 to IzoKabnt(1, 0) and 3
                                    ' to IzoKabnt(1, 1).
                                    IzoKabnt(1, 0) = IzoKabnt(1, 0) + DGV_Klass01.Rows(k06).Cells(4).Value
                                    If Kolvo = 0 Then
                                        IzoKabnt(1, 1) = IzoKabnt(1, 1) + UpDwnKlvIzo.Value

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo += 1

                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 10 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2" Then

                                    ' Example: a merged "1-2" art title with 30 copies adds 15 to
                                    ' IzoKabnt rows 1 and 2. If it was capped at PrlUchnkKlv(1) in
                                    ' the surplus step, only the capped count is split.
                                    IzoKabnt(1, 0) = IzoKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        IzoKabnt(1, 1) = IzoKabnt(1, 1) + (UpDwnKlvIzo.Value / 2)

                                    End If
                                    IzoKabnt(2, 0) = IzoKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        IzoKabnt(2, 1) = IzoKabnt(2, 1) + (UpDwnKlvIzo.Value / 2)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo05 += 1

                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 10 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2-3-4" Then

                                    ' Example: a merged "1-2-3-4" art title with 42 copies adds
                                    ' 10.5 to each of IzoKabnt rows 1 to 4.
                                    IzoKabnt(1, 0) = IzoKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        IzoKabnt(1, 1) = IzoKabnt(1, 1) + (UpDwnKlvIzo.Value / 4)

                                    End If
                                    IzoKabnt(2, 0) = IzoKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        IzoKabnt(2, 1) = IzoKabnt(2, 1) + (UpDwnKlvIzo.Value / 4)

                                    End If
                                    IzoKabnt(3, 0) = IzoKabnt(3, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        IzoKabnt(3, 1) = IzoKabnt(3, 1) + (UpDwnKlvIzo.Value / 4)

                                    End If
                                    IzoKabnt(4, 0) = IzoKabnt(4, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        IzoKabnt(4, 1) = IzoKabnt(4, 1) + (UpDwnKlvIzo.Value / 4)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo06 += 1

                                End If
                            Next

                        End If
                        If RbttKlvMus.Checked = True Then
                            Dim Kolvo As Integer
                            Dim Kolvo05 As Integer
                            Dim Kolvo06 As Integer
                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                ' Grade "1" music rows add their merged count to MusKabnt row 1,
                                ' and the classroom quantity is added once.
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 21 And DGV_Klass01.Rows(k06).Cells(3).Value = "1" Then
                                    MusKabnt(1, 0) = MusKabnt(1, 0) + DGV_Klass01.Rows(k06).Cells(4).Value
                                    If Kolvo = 0 Then
                                        MusKabnt(1, 1) = MusKabnt(1, 1) + UpDwnKlvMusic.Value

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo += 1
                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 21 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2" Then

                                    ' "1-2" music rows split their merged count evenly between
                                    ' MusKabnt rows 1 and 2.
                                    MusKabnt(1, 0) = MusKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        MusKabnt(1, 1) = MusKabnt(1, 1) + (UpDwnKlvMusic.Value / 2)

                                    End If
                                    MusKabnt(2, 0) = MusKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        MusKabnt(2, 1) = MusKabnt(2, 1) + (UpDwnKlvMusic.Value / 2)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo05 += 1
                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 21 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2-3-4" Then

                                    ' "1-2-3-4" music rows split their merged count into quarters
                                    ' over MusKabnt rows 1 to 4.
                                    MusKabnt(1, 0) = MusKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        MusKabnt(1, 1) = MusKabnt(1, 1) + (UpDwnKlvMusic.Value / 4)

                                    End If
                                    MusKabnt(2, 0) = MusKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        MusKabnt(2, 1) = MusKabnt(2, 1) + (UpDwnKlvMusic.Value / 4)

                                    End If
                                    MusKabnt(3, 0) = MusKabnt(3, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        MusKabnt(3, 1) = MusKabnt(3, 1) + (UpDwnKlvMusic.Value / 4)

                                    End If
                                    MusKabnt(4, 0) = MusKabnt(4, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        MusKabnt(4, 1) = MusKabnt(4, 1) + (UpDwnKlvMusic.Value / 4)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo06 += 1

                                End If
                            Next

                        End If
                        If RbttKlvTech.Checked = True Then
                            Dim Kolvo As Integer
                            Dim Kolvo05 As Integer
                            Dim Kolvo06 As Integer

                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                ' Grade "1" technology rows add their merged count to TehKabnt row
                                ' 1.
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 34 And DGV_Klass01.Rows(k06).Cells(3).Value = "1" Then
                                    TehKabnt(1, 0) = TehKabnt(1, 0) + DGV_Klass01.Rows(k06).Cells(4).Value
                                    If Kolvo = 0 Then
                                        TehKabnt(1, 1) = TehKabnt(1, 1) + UpDwnKlvTechno.Value

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo += 1
                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 34 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2" Then

                                    ' "1-2" technology rows split evenly between TehKabnt rows 1
                                    ' and 2.
                                    TehKabnt(1, 0) = TehKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        TehKabnt(1, 1) = TehKabnt(1, 1) + (UpDwnKlvTechno.Value / 2)

                                    End If
                                    TehKabnt(2, 0) = TehKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        TehKabnt(2, 1) = TehKabnt(2, 1) + (UpDwnKlvTechno.Value / 2)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo05 += 1
                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 34 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2-3-4" Then

                                    ' "1-2-3-4" technology rows split into quarters over TehKabnt
                                    ' rows 1 to 4.
                                    TehKabnt(1, 0) = TehKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        TehKabnt(1, 1) = TehKabnt(1, 1) + (UpDwnKlvTechno.Value / 4)

                                    End If
                                    TehKabnt(2, 0) = TehKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        TehKabnt(2, 1) = TehKabnt(2, 1) + (UpDwnKlvTechno.Value / 4)

                                    End If
                                    TehKabnt(3, 0) = TehKabnt(3, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        TehKabnt(3, 1) = TehKabnt(3, 1) + (UpDwnKlvTechno.Value / 4)

                                    End If
                                    TehKabnt(4, 0) = TehKabnt(4, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        TehKabnt(4, 1) = TehKabnt(4, 1) + (UpDwnKlvTechno.Value / 4)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo06 += 1

                                End If
                            Next

                        End If
                        If RbttKlvFiz.Checked = True Then
                            Dim Kolvo As Integer
                            Dim Kolvo05 As Integer
                            Dim Kolvo06 As Integer
                            For k06 = DGV_Klass01.RowCount - 1 To 0 Step -1
                                ' Grade "1" physical-education rows add their merged count to
                                ' FizKabnt row 1.
                                If DGV_Klass01.Rows(k06).Cells(7).Value = 36 And DGV_Klass01.Rows(k06).Cells(3).Value = "1" Then
                                    FizKabnt(1, 0) = FizKabnt(1, 0) + DGV_Klass01.Rows(k06).Cells(4).Value
                                    If Kolvo = 0 Then
                                        FizKabnt(1, 1) = FizKabnt(1, 1) + UpDwnKlvFizra.Value
                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo += 1
                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 36 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2" Then

                                    ' "1-2" physical-education rows split evenly between FizKabnt
                                    ' rows 1 and 2.
                                    FizKabnt(1, 0) = FizKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        FizKabnt(1, 1) = FizKabnt(1, 1) + (UpDwnKlvFizra.Value / 2)

                                    End If
                                    FizKabnt(2, 0) = FizKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 2)
                                    If Kolvo05 = 0 Then
                                        FizKabnt(2, 1) = FizKabnt(2, 1) + (UpDwnKlvFizra.Value / 2)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo05 += 1

                                ElseIf DGV_Klass01.Rows(k06).Cells(7).Value = 36 And DGV_Klass01.Rows(k06).Cells(3).Value = "1-2-3-4" Then

                                    ' "1-2-3-4" physical-education rows split into quarters over
                                    ' FizKabnt rows 1 to 4.
                                    FizKabnt(1, 0) = FizKabnt(1, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        FizKabnt(1, 1) = FizKabnt(1, 1) + (UpDwnKlvFizra.Value / 4)

                                    End If
                                    FizKabnt(2, 0) = FizKabnt(2, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        FizKabnt(2, 1) = FizKabnt(2, 1) + (UpDwnKlvFizra.Value / 4)

                                    End If
                                    FizKabnt(3, 0) = FizKabnt(3, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        FizKabnt(3, 1) = FizKabnt(3, 1) + (UpDwnKlvFizra.Value / 4)

                                    End If
                                    FizKabnt(4, 0) = FizKabnt(4, 0) + (DGV_Klass01.Rows(k06).Cells(4).Value / 4)
                                    If Kolvo06 = 0 Then
                                        FizKabnt(4, 1) = FizKabnt(4, 1) + (UpDwnKlvFizra.Value / 4)

                                    End If
                                    DGV_Klass01.Rows.RemoveAt(k06)
                                    Kolvo06 += 1

                                End If
                            Next

                        End If

                        ' This is the same subject join as in ReqType 0.
                        If ChkBoxJoinUchbPrdm.Checked = True Then
                            DGV_Klass01.ColumnHeadersHeight = 35
                            DGV_Klass01.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                            DGV_Klass01.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                            DGV_Klass01.Columns(1).HeaderText = "Учебный предмет"
                            DGV_Klass01.Columns(4).HeaderText = "Количество"
                            DGV_Klass01.Columns(0).Visible = False
                            DGV_Klass01.Columns(1).Visible = True
                            DGV_Klass01.Columns(2).Visible = False
                            DGV_Klass01.Columns(3).Visible = False
                            DGV_Klass01.Columns(4).Visible = True
                            DGV_Klass01.Columns(5).Visible = False
                            DGV_Klass01.Columns(6).Visible = False
                            DGV_Klass01.Columns(7).Visible = False
                            DGV_Klass01.Columns(1).Width = 500
                            DGV_Klass01.Columns(4).Width = 200
                            ' The join now folds merged titles by subject id. Example: merged rows
                            ' with subject ids 5, 5 and 9 holding 30, 20 and 10 copies leave
                            ' subject 5 with 50 and subject 9 with 10.
                            Dim RwCntTec As Integer = DGV_Klass01.RowCount - 1
                            For kp = 0 To RwCntTec
                                If kp = RwCntTec Then
                                    Exit For
                                Else
                                    For kw = RwCntTec To kp + 1 Step -1
                                        ' Rows moved out by the classroom steps are already gone,
                                        ' so their copies do not reach the subject totals.
                                        If DGV_Klass01.Rows(kp).Cells(7).Value = DGV_Klass01.Rows(kw).Cells(7).Value Then
                                            DGV_Klass01.Rows(kp).Cells(4).Value += DGV_Klass01.Rows(kw).Cells(4).Value
                                            DGV_Klass01.Rows.RemoveAt(kw)
                                            RwCntTec -= 1
                                            Application.DoEvents()
                                        End If
                                    Next
                                End If
                            Next

                            For kp = 0 To DGV_Klass01.RowCount - 1
                                ' The name at position id - 1 of DT_UchPrdmt includes the Азбука
                                ' row appended above, when one was added in this run.
                                DGV_Klass01.Rows(kp).Cells(1).Value = DT_UchPrdmt(DGV_Klass01.Rows(kp).Cells(7).Value - 1).Item(1)
                            Next
                        Else
                            ' The title view of merged rows shows each title, grade and author
                            ' group once, with its summed and possibly capped count.
                            DGV_Klass01.ColumnHeadersHeight = 35
                            DGV_Klass01.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                            DGV_Klass01.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                            DGV_Klass01.Columns(1).HeaderText = "Наименование"
                            DGV_Klass01.Columns(2).HeaderText = "Автор(ы)"
                            DGV_Klass01.Columns(4).HeaderText = "Колво"
                            DGV_Klass01.Columns(0).Visible = False
                            DGV_Klass01.Columns(1).Visible = True
                            DGV_Klass01.Columns(2).Visible = True
                            DGV_Klass01.Columns(3).Visible = False
                            DGV_Klass01.Columns(4).Visible = True
                            DGV_Klass01.Columns(5).Visible = False
                            DGV_Klass01.Columns(6).Visible = False
                            DGV_Klass01.Columns(7).Visible = False
                            DGV_Klass01.Columns(1).Width = 300
                            DGV_Klass01.Columns(2).Width = 300
                            DGV_Klass01.Columns(4).Width = 100
                        End If
                    End If

            End Select
            ' This runs for both request types and sorts by column 1, which holds the title or, in
            ' the joined view, the subject name.
            DGV_Klass01.Sort(DGV_Klass01.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            ' BttDataNewReading is disabled after each completed load. The empty-result exits skip
            ' this line and leave it in its earlier state.
            BttDataNewReading.Enabled = False
            ' On the normal path the wait picture is hidden only here, after the sort.
            PicBoxWait.Visible = False
        End If
    End Sub
End Class
