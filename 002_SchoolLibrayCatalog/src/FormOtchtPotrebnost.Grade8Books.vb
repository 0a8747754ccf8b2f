' Fills the grade-8 need grid when its radio button is checked, in one of two report modes picked
' by ReqType. Both modes query SchoolBook joined with FPU for grade-8 klass values, write rows
' into the temporary table Tr_08, read Tr_08 back and bind it to DGV_Klass08. They then drop or
' tally rows of certain predmtid values and lay the grid out either per book or merged per
' subject. Mode 0 copies rows as they come; mode 1 first merges identical books and, under
' AutoCreateFill, caps books shared with other grades at the grade-8 pupil count while keeping
' leftovers in form-level slot arrays. Those slot arrays, their indexes and the *Kabnt totals are
' form state that this handler both reads and updates.
Imports System.ComponentModel
Imports unvell.ReoGrid
Imports unvell.ReoGrid.DataFormat
Imports unvell.ReoGrid.Formula
Imports unvell.ReoGrid.IO
Imports unvell.ReoGrid.IO.OpenXML.Schema

Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckedChanged fires on unchecking too, but all work sits inside the Checked test, so
    ''' unchecking does nothing. The local counters below start at 0 on every call.
    ''' </summary>
    Private Sub RBttKlassSelect8_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect8.CheckedChanged
        ' Each pair counts klass "8" and "8-9" rows moved out of the grid for one category. Only
        ' the test against 0 matters, so a spinner value is added at most once per call for each
        ' category and klass kind.
        Dim IzoCnt, IzoCnt89, MusCnt, MusCnt89, TehCnt, TehCnt89, FizCnt, FizCnt89 As Integer
        If RBttKlassSelect8.Checked = True Then
            ' The wait picture is shown here and hidden either at the end or on the empty-result
            ' exits.
            PicBoxWait.Visible = True
            ' Integers stand in for Booleans here: 0 converts to False and any nonzero value to
            ' True.
            BttAutoCreate.Enabled = 0
            ' Only BttAddBookSelected stays usable; auto-create and both export buttons are turned
            ' off while this grid is shown.
            BttAddBookSelected.Enabled = 1
            BttMoveToExlParll.Enabled = 0
            BttMoveToExlPrdmt.Enabled = 0
            ' Only the grade-8 group box is left enabled and visible; the other twelve are hidden,
            ' so one grade's grid shows at a time.
            GrBoxKlss08.Enabled = 1 : GrBoxKlss08.Visible = 1
            GrBoxKlss00.Enabled = 0 : GrBoxKlss00.Visible = 0
            GrBoxKlss01.Enabled = 0 : GrBoxKlss01.Visible = 0
            GrBoxKlss02.Enabled = 0 : GrBoxKlss02.Visible = 0
            GrBoxKlss03.Enabled = 0 : GrBoxKlss03.Visible = 0
            GrBoxKlss04.Enabled = 0 : GrBoxKlss04.Visible = 0
            GrBoxKlss05.Enabled = 0 : GrBoxKlss05.Visible = 0
            GrBoxKlss06.Enabled = 0 : GrBoxKlss06.Visible = 0
            GrBoxKlss07.Enabled = 0 : GrBoxKlss07.Visible = 0
            GrBoxKlss09.Enabled = 0 : GrBoxKlss09.Visible = 0
            GrBoxKlss10.Enabled = 0 : GrBoxKlss10.Visible = 0
            GrBoxKlss11.Enabled = 0 : GrBoxKlss11.Visible = 0
            GrBoxKlss12.Enabled = 0 : GrBoxKlss12.Visible = 0
            ' Records which parallel is selected, as form state for other handlers to read.
            vParallelPotrebSelect = 8
            ' PrlUchnkKlv(8) is the pupil count that the mode-1 auto-fill compares book totals
            ' against.
            LblPrllUchnKlvVal.Text = PrlUchnkKlv(8)
            ' Lets the form repaint so the wait picture and the new layout appear before the
            ' blocking database work starts.
            Application.DoEvents()

            ' The slot indexes restart at 0 so each run walks the shared-grade slot arrays from
            ' their first entry. For the 5-6-7-8-9, 7-8 and 7-8-9 arrays only the indexes are
            ' reset; their contents are kept and read later in mode 1.
            Indx_5x6x7x8x9 = 0
            Indx_7x8 = 0
            Indx_7x8x9 = 0
            Indx_8x9 = 0
            ' The 8-9 arrays, unlike the others, are recreated with 11 slots (indexes 0 to 10), so
            ' every ID, count and exchange flag starts at 0 or False on each run.
            ID_8x9 = Nothing : ReDim ID_8x9(10)
            Kolvo_8x9 = Nothing : ReDim Kolvo_8x9(10)
            ObmenKolvo_8x9 = Nothing : ReDim ObmenKolvo_8x9(10)
            ObmenUse_8x9 = Nothing : ReDim ObmenUse_8x9(10)

            'Анализировать потребность только по 8-е классы
            WhereKlass = "([FPU].[klass]='8' Or [FPU].[klass]='5-6-7-8-9' Or " _
                & "[FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9' Or [FPU].[klass]='8-9')"

            ' WhereKlass keeps only books whose klass equals one of the five listed strings
            ' exactly. ReqType 0 builds the report from raw rows; 1 merges duplicates and may cap
            ' counts. Any other value leaves the grid as it was before the final sort.
            Select Case ReqType 'Тип отчета

                ' Mode 0 keeps every source row as its own Tr_08 row, so copies of the same book
                ' stay separate unless they are merged by subject further down.
                Case 0  'Дефицит / Профицит учебников - Отчет (полный)
                    ' Tr_08 is emptied first so rows from an earlier run are not mixed in.
                    ' TmpConStr is a connection that is opened and closed around each command.
                    Dim cmd1 As New OleDb.OleDbCommand("DELETE * FROM [Tr_08]", TmpConStr)
                    TmpConStr.Open() : cmd1.ExecuteNonQuery() : TmpConStr.Close()
                    Application.DoEvents()

                    ' The SQL is joined from form-level fragments with no separators added here,
                    ' so WhereSpisn must supply the select list with its trailing space and the
                    ' Where* fragments their own connectors. Later code reads result columns by
                    ' position: 0 id, 1 title, 2 autor, 3 klass, 4 kolvo, 5 obmnexp, 6 spisano, 7
                    ' predmtid.
                    Dim Cmd2 = New OleDb.OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook]" _
                    & " INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid])" _
                    & " WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim DtAdptAdpt2 = New OleDb.OleDbDataAdapter(Cmd2)
                    ' The source data comes through LclConStr, a different connection from the one
                    ' that holds Tr_08.
                    Dim DtTbl2 = New DataTable : DtAdptAdpt2.Fill(DtTbl2)

                    ' With no rows the grid is cleared and the handler exits before the final sort
                    ' and before BttDataNewReading is disabled, leaving the buttons as set above.
                    If DtTbl2.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 8-х классов." & vbNewLine _
                        & "Выявить дефицит, либо профицит невозможно.",
                           MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : DGV_Klass08.DataSource = Nothing : PicBoxWait.Visible = 0 : Exit Sub
                    End If

                    ' Each source row becomes one Tr_08 row with unchanged values. OleDb binds the
                    ' ? markers by position, so the AddWithValue calls must follow the column list
                    ' order; the @ names play no part in matching.
                    For i2 = 0 To DtTbl2.Rows.Count - 1
                        Dim cmd3 As OleDb.OleDbCommand
                        cmd3 = New OleDb.OleDbCommand("INSERT INTO" _
                        & " [Tr_08] " _
                        & "([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid])" _
                        & " VALUES (?,?,?,?,?,?,?)", TmpConStr)
                        ' title, autor and klass are stored as text; kolvo, obmnexp, spisano and
                        ' predmtid pass through as the query returned them.
                        cmd3.Parameters.AddWithValue("@title", DtTbl2(i2)(1).ToString())
                        cmd3.Parameters.AddWithValue("@autor", DtTbl2(i2)(2).ToString())
                        cmd3.Parameters.AddWithValue("@klass", DtTbl2(i2)(3).ToString())
                        cmd3.Parameters.AddWithValue("@kolvo", DtTbl2(i2)(4))
                        cmd3.Parameters.AddWithValue("@obmnexp", DtTbl2(i2)(5))
                        cmd3.Parameters.AddWithValue("@spisano", DtTbl2(i2)(6))
                        cmd3.Parameters.AddWithValue("@predmtid", DtTbl2(i2)(7))
                        ' The connection is opened and closed for every single insert.
                        TmpConStr.Open() : cmd3.ExecuteNonQuery() : TmpConStr.Close()
                    Next
                    Application.DoEvents()

                    ' Reading Tr_08 back gives the grid its column layout (0 id, 1 title, 2 autor,
                    ' 3 klass, 4 kolvo, 5 obmnexp, 6 spisano, 7 predmtid), which every cell index
                    ' below relies on.
                    Dim Cmd0 = New OleDb.OleDbCommand("SELECT * FROM [Tr_08]", TmpConStr)
                    Dim DtAdptAdpt0 = New OleDb.OleDbDataAdapter(Cmd0)
                    Dim DtTbl0 = New DataTable : DtAdptAdpt0.Fill(DtTbl0)
                    Application.DoEvents()
                    ' Binding replaces the previous data source; the passes below edit this fresh
                    ' set of rows.
                    DGV_Klass08.DataSource = DtTbl0

                    ' Each RbttNo* button removes every row whose predmtid in column 7 equals its
                    ' value: 10, 21, 34 or 36. The loops run from the last row down, so RemoveAt
                    ' never shifts rows that are still to be visited.
                    If RbttNoIzo.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            ' Value is an Object, so the test against 10 is a late-bound numeric
                            ' comparison.
                            If DGV_Klass08.Rows(i).Cells(7).Value = 10 Then DGV_Klass08.Rows.RemoveAt(i)
                        Next
                    End If
                    If RbttNoMus.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            If DGV_Klass08.Rows(i).Cells(7).Value = 21 Then DGV_Klass08.Rows.RemoveAt(i)
                        Next
                    End If
                    If RbttNoTech.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            If DGV_Klass08.Rows(i).Cells(7).Value = 34 Then DGV_Klass08.Rows.RemoveAt(i)
                        Next
                    End If
                    If RbttNoFiz.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            If DGV_Klass08.Rows(i).Cells(7).Value = 36 Then DGV_Klass08.Rows.RemoveAt(i)
                        Next
                    End If

                    ' Each RbttKlv* button moves rows of its predmtid out of the grid into a
                    ' *Kabnt total instead. Only klass "8" and "8-9" rows move; a row of that
                    ' subject tagged "7-8" or "5-6-7-8-9" stays in the grid. Column 0 of the total
                    ' sums kolvo and column 1 sums the matching spinner value. Nothing in this
                    ' handler clears the *Kabnt arrays, so each run adds onto what they already
                    ' hold.
                    If RbttKlvIzo.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            If DGV_Klass08.Rows(i).Cells(7).Value = 10 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8" Then
                                ' A klass "8" row goes whole into slot 9. Example: two rows with
                                ' kolvo 25 and 5 and UpDwnKlvIzo at 3 add 30 to IzoKabnt(9, 0) and
                                ' add 3, once, to IzoKabnt(9, 1).
                                IzoKabnt(9, 0) = IzoKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value
                                If IzoCnt = 0 Then IzoKabnt(9, 1) = IzoKabnt(9, 1) + UpDwnKlvIzo.Value
                                DGV_Klass08.Rows.RemoveAt(i)
                                IzoCnt = IzoCnt + 1
                            ElseIf DGV_Klass08.Rows(i).Cells(7).Value = 10 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8-9" Then
                                ' A klass "8-9" row is split evenly between slots 9 and 10.
                                ' Example: kolvo 30 with UpDwnKlvIzo at 4 adds 15 to IzoKabnt(9,
                                ' 0) and to (10, 0), and 2 to (9, 1) and to (10, 1), the spinner
                                ' halves only for the first such row.
                                IzoKabnt(9, 0) = IzoKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                If IzoCnt89 = 0 Then IzoKabnt(9, 1) = IzoKabnt(9, 1) + UpDwnKlvIzo.Value / 2
                                IzoKabnt(10, 0) = IzoKabnt(10, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                If IzoCnt89 = 0 Then IzoKabnt(10, 1) = IzoKabnt(10, 1) + UpDwnKlvIzo.Value / 2
                                DGV_Klass08.Rows.RemoveAt(i)
                                IzoCnt89 = IzoCnt89 + 1
                            End If
                        Next
                    End If
                    ' Rows with predmtid 21 are tallied into MusKabnt in the same way, with
                    ' UpDwnKlvMusic as the spinner.
                    If RbttKlvMus.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            If DGV_Klass08.Rows(i).Cells(7).Value = 21 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8" Then
                                MusKabnt(9, 0) = MusKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value
                                If MusCnt = 0 Then MusKabnt(9, 1) = MusKabnt(9, 1) + UpDwnKlvMusic.Value
                                DGV_Klass08.Rows.RemoveAt(i)
                                MusCnt = MusCnt + 1
                            ElseIf DGV_Klass08.Rows(i).Cells(7).Value = 21 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8-9" Then
                                MusKabnt(9, 0) = MusKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                If MusCnt89 = 0 Then MusKabnt(9, 1) = MusKabnt(9, 1) + UpDwnKlvMusic.Value / 2
                                MusKabnt(10, 0) = MusKabnt(10, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                If MusCnt89 = 0 Then MusKabnt(10, 1) = MusKabnt(10, 1) + UpDwnKlvMusic.Value / 2
                                DGV_Klass08.Rows.RemoveAt(i)
                                MusCnt89 = MusCnt89 + 1
                            End If
                        Next
                    End If
                    ' Rows with predmtid 34 go into TehKabnt in the same way, except that
                    ' ChkBoxTehnoX2 adds the spinner value a second time.
                    If RbttKlvTech.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            If DGV_Klass08.Rows(i).Cells(7).Value = 34 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8" Then
                                TehKabnt(9, 0) = TehKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value
                                ' Example: UpDwnKlvTechno at 6 adds 6 to TehKabnt(9, 1), or 12
                                ' when ChkBoxTehnoX2 is checked, and only for the first klass "8"
                                ' row of the call.
                                If TehCnt = 0 Then
                                    TehKabnt(9, 1) = TehKabnt(9, 1) + UpDwnKlvTechno.Value
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(9, 1) = TehKabnt(9, 1) + UpDwnKlvTechno.Value
                                End If
                                DGV_Klass08.Rows.RemoveAt(i)
                                TehCnt = TehCnt + 1
                            ElseIf DGV_Klass08.Rows(i).Cells(7).Value = 34 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8-9" Then
                                TehKabnt(9, 0) = TehKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                ' For "8-9" the spinner is halved per slot: a value of 6 gives 3
                                ' to each of slots 9 and 10, or 6 to each when ChkBoxTehnoX2 is
                                ' checked.
                                If TehCnt89 = 0 Then
                                    TehKabnt(9, 1) = TehKabnt(9, 1) + UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(9, 1) = TehKabnt(9, 1) + UpDwnKlvTechno.Value / 2
                                End If
                                TehKabnt(10, 0) = TehKabnt(10, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                If TehCnt89 = 0 Then
                                    TehKabnt(10, 1) = TehKabnt(10, 1) + UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(10, 1) = TehKabnt(10, 1) + UpDwnKlvTechno.Value / 2
                                End If
                                DGV_Klass08.Rows.RemoveAt(i)
                                TehCnt89 = TehCnt89 + 1
                            End If
                        Next
                    End If
                    ' Rows with predmtid 36 go into FizKabnt in the same way, with UpDwnKlvFizra
                    ' as the spinner.
                    If RbttKlvFiz.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            If DGV_Klass08.Rows(i).Cells(7).Value = 36 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8" Then
                                FizKabnt(9, 0) = FizKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value
                                If FizCnt = 0 Then FizKabnt(9, 1) = FizKabnt(9, 1) + UpDwnKlvFizra.Value
                                DGV_Klass08.Rows.RemoveAt(i)
                                FizCnt = FizCnt + 1
                            ElseIf DGV_Klass08.Rows(i).Cells(7).Value = 36 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8-9" Then
                                FizKabnt(9, 0) = FizKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                If FizCnt89 = 0 Then FizKabnt(9, 1) = FizKabnt(9, 1) + UpDwnKlvFizra.Value / 2
                                FizKabnt(10, 0) = FizKabnt(10, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                If FizCnt89 = 0 Then FizKabnt(10, 1) = FizKabnt(10, 1) + UpDwnKlvFizra.Value / 2
                                DGV_Klass08.Rows.RemoveAt(i)
                                FizCnt89 = FizCnt89 + 1
                            End If
                        Next
                    End If
                    ' This runs after the category passes, so rows already removed are never
                    ' merged. When checked, the grid shows one row per subject with summed kolvo
                    ' and the subject name in column 1; when unchecked, one row per book with
                    ' title and author.
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass08.ColumnHeadersHeight = 35
                        DGV_Klass08.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass08.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("", 10)
                        DGV_Klass08.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass08.Columns(4).HeaderText = "Количество"
                        DGV_Klass08.Columns(0).Visible = False 'Назначаем видимость: id
                        DGV_Klass08.Columns(1).Visible = True 'title
                        DGV_Klass08.Columns(2).Visible = False
                        DGV_Klass08.Columns(3).Visible = False
                        DGV_Klass08.Columns(4).Visible = True 'kolvo
                        DGV_Klass08.Columns(5).Visible = False
                        DGV_Klass08.Columns(6).Visible = False
                        DGV_Klass08.Columns(7).Visible = False
                        DGV_Klass08.Columns(1).Width = 500
                        DGV_Klass08.Columns(4).Width = 200

                        ' Merges rows with equal predmtid into the earliest one. A VB For reads
                        ' its limit once, so the Exit For test against the shrinking er is what
                        ' stops r at the current last row. Example: predmtid 5, 7, 5 with kolvo
                        ' 10, 4, 6 becomes 5 with 16 and 7 with 4.
                        Dim er As Integer = DGV_Klass08.RowCount - 1
                        For r = 0 To er
                            If r = er Then Exit For
                            For r2 = er To r + 1 Step -1
                                ' Cell values are compared as Objects through late binding, so
                                ' numeric predmtid values match by value.
                                If DGV_Klass08.Rows(r).Cells(7).Value = DGV_Klass08.Rows(r2).Cells(7).Value Then
                                    DGV_Klass08.Rows(r).Cells(4).Value += DGV_Klass08.Rows(r2).Cells(4).Value
                                    ' The inner loop runs downward and er shrinks with each
                                    ' removal, so the rows still to be checked keep their
                                    ' positions. DoEvents keeps the form responsive during long
                                    ' merges.
                                    DGV_Klass08.Rows.RemoveAt(r2) : er = er - 1 : Application.DoEvents()
                                End If
                            Next
                        Next
                        ' Column 1 is overwritten with the subject name taken from row predmtid −
                        ' 1 of DT_UchPrdmt. This relies on that table holding id n at position n −
                        ' 1, so predmtid 10 reads row 9.
                        For row = 0 To DGV_Klass08.RowCount - 1
                            DGV_Klass08.Rows(row).Cells(1).Value =
                        DT_UchPrdmt(DGV_Klass08.Rows(row).Cells(7).Value - 1)(1)
                        Next

                    Else
                        ' In the per-book layout title, author and count are shown; the other
                        ' columns stay in the data but are hidden.
                        DGV_Klass08.ColumnHeadersHeight = 35
                        DGV_Klass08.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass08.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("", 10)
                        DGV_Klass08.Columns(1).HeaderText = "Наименование"
                        DGV_Klass08.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass08.Columns(4).HeaderText = "Колво"
                        DGV_Klass08.Columns(0).Visible = False 'Назначаем видимость: id
                        DGV_Klass08.Columns(1).Visible = True 'title
                        DGV_Klass08.Columns(2).Visible = True 'autor
                        DGV_Klass08.Columns(3).Visible = False
                        DGV_Klass08.Columns(4).Visible = True 'kolvo
                        DGV_Klass08.Columns(5).Visible = False
                        DGV_Klass08.Columns(6).Visible = False
                        DGV_Klass08.Columns(7).Visible = False
                        DGV_Klass08.Columns(1).Width = 300
                        DGV_Klass08.Columns(2).Width = 300
                        DGV_Klass08.Columns(4).Width = 100
                    End If

                ' Mode 1 starts like mode 0: it clears Tr_08, runs the same query and exits if the
                ' query returns nothing.
                Case 1  'Обеспеченность Учебниками - Отчет (ОПП)
                    Dim cmd1 As New OleDb.OleDbCommand("DELETE * FROM [Tr_08]", TmpConStr)
                    TmpConStr.Open() : cmd1.ExecuteNonQuery() : TmpConStr.Close()
                    Application.DoEvents()

                    Dim Cmd2 = New OleDb.OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook]" _
                    & " INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid])" _
                    & " WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim DtAdptAdpt2 = New OleDb.OleDbDataAdapter(Cmd2)
                    Dim DtTbl2 = New DataTable : DtAdptAdpt2.Fill(DtTbl2) : Application.DoEvents()
                    If DtTbl2.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 8-х классов." & vbNewLine _
                        & "Выявить дефицит, либо профицит невозможно.",
                           MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : DGV_Klass08.DataSource = Nothing : PicBoxWait.Visible = 0 : Exit Sub
                    End If
                    ' The "8-9" slots are grown so that every source row can have one.
                    If DtTbl2.Rows.Count > ID_8x9.Length Then
                        ' With more than 11 rows the arrays are resized to one slot per row;
                        ' Preserve keeps the entries already stored.
                        ReDim Preserve ID_8x9(DtTbl2.Rows.Count - 1)
                        ReDim Preserve Kolvo_8x9(DtTbl2.Rows.Count - 1)
                        ReDim Preserve ObmenKolvo_8x9(DtTbl2.Rows.Count - 1)
                        ReDim Preserve ObmenUse_8x9(DtTbl2.Rows.Count - 1)
                    End If

                    ' XTitle holds the title, XKlass the klass, XAutor the author, XKolvo kolvo, XID id and XPrdmt
                    ' predmtid. XKlass and XAutor come from columns 3 and 2 respectively.
                    Dim XTitle(DtTbl2.Rows.Count - 1) As String
                    Dim XKlass(DtTbl2.Rows.Count - 1) As String
                    Dim XAutor(DtTbl2.Rows.Count - 1) As String
                    Dim XKolvo(DtTbl2.Rows.Count - 1) As Integer
                    Dim XID(DtTbl2.Rows.Count - 1) As Integer
                    ' RowNewCount ends equal to the row count and serves as the bound of the merge
                    ' loop.
                    Dim RowNewCount As Integer = 0
                    Dim DRR(DtTbl2.Rows.Count - 1) As DataRow
                    Dim XPrdmt(DtTbl2.Rows.Count - 1) As String
                    ' CInt and CStr throw on DBNull, so id, title, autor, klass, kolvo and
                    ' predmtid must be filled in every returned row.
                    For i2 = 0 To DtTbl2.Rows.Count - 1
                        RowNewCount = RowNewCount + 1
                        XID(i2) = CInt(DtTbl2(i2)(0))
                        XTitle(i2) = CStr(DtTbl2(i2)(1))
                        XAutor(i2) = CStr(DtTbl2(i2)(2))
                        XKlass(i2) = CStr(DtTbl2(i2)(3))
                        XKolvo(i2) = CInt(DtTbl2(i2)(4))
                        XPrdmt(i2) = CStr(DtTbl2(i2)(7)) 'Учебные предмет
                    Next
                    'DataGrid Корректировака строк - Объединяем название, автора, автора
                    For j = 0 To RowNewCount - 1
                        ' Rows whose title was blanked as a later duplicate are skipped, and so is
                        ' any book whose title is empty. Books match on the joined text of title,
                        ' klass and autor. Example: (A, 8, X, 20), (B, 8, Y, 5), (A, 8, X, 7)
                        ' insert A with 27 and B with 5.
                        If XTitle(j) <> "" Then
                            ' This is the same value as XKolvo(j). It is the starting total before
                            ' later duplicates are added.
                            Dim Newitog As Integer = DtTbl2(j)(4)
                            Dim Allstr As String = XTitle(j) & XKlass(j) & XAutor(j)
                            Dim SpisItm As String = XTitle(j)
                            Dim SpisKlss As String = XKlass(j)
                            Dim SpisAvtr As String = XAutor(j)
                            ' predmtid is read as text into XPrdmt and converted back to Integer here
                            ' for the insert.
                            Dim SpisPrdID As Integer = XPrdmt(j)
                            ' Only later rows are scanned, so each group is summed once at its
                            ' first row and every later member is blanked.
                            For k = j + 1 To RowNewCount - 1
                                Dim Thisstr As String = XTitle(k) & XKlass(k) & XAutor(k)
                                If Allstr = Thisstr Then Newitog = Newitog + XKolvo(k) : XTitle(k) = ""
                            Next

                            ''--------------------------------------------------------------------------------------
                            ''----------------- Автозаполнение Классы (кол. учеников) -----------------------------
                            ''--------------------------------------------------------------------------------------
                            If AutoCreateFill = True Then 'Если "AutoCreate.Enabled" = True - Автоматически заполняем

                                ' For "8-9" the merged database total is used. Example: 40 copies
                                ' with PrlUchnkKlv(8) at 28 insert 28 and leave 12 in Kolvo_8x9 at
                                ' the current slot, and then the slot index advances.
                                If SpisKlss = "8-9" Then
                                    If Newitog >= PrlUchnkKlv(8) Then
                                        ID_8x9(Indx_8x9) = DtTbl2(j)(0)
                                        Kolvo_8x9(Indx_8x9) = Newitog - PrlUchnkKlv(8)
                                        Newitog = PrlUchnkKlv(8)
                                        Indx_8x9 = Indx_8x9 + 1
                                    ElseIf Newitog < PrlUchnkKlv(8) Then
                                        If ReqObmen = True Then
                                            Newitog = Newitog + ObmenKolvo_8x9(Indx_8x9) : ObmenUse_8x9(Indx_8x9) = True
                                        End If
                                        If Newitog < PrlUchnkKlv(8) Then
                                            Kolvo_8x9(Indx_8x9) = 0
                                            ID_8x9(Indx_8x9) = DtTbl2(j)(0)
                                            Indx_8x9 = Indx_8x9 + 1
                                        ElseIf Newitog >= PrlUchnkKlv(8) Then
                                            ID_8x9(Indx_8x9) = DtTbl2(j)(0)
                                            Kolvo_8x9(Indx_8x9) = Newitog - PrlUchnkKlv(8)
                                            Newitog = PrlUchnkKlv(8)
                                            Indx_8x9 = Indx_8x9 + 1
                                        End If
                                    End If

                                ElseIf SpisKlss = "5-6-7-8-9" Then
                                    ' For "5-6-7-8-9" the database total is replaced by the count
                                    ' already held in Kolvo_5x6x7x8x9 at the current slot. Slots
                                    ' are taken in row order, so the n-th such book here pairs
                                    ' with slot n. Example: 35 held with 28 pupils inserts 28 and
                                    ' leaves 7.
                                    Newitog = Kolvo_5x6x7x8x9(Indx_5x6x7x8x9)
                                    If Newitog >= PrlUchnkKlv(8) Then
                                        ID_5x6x7x8x9(Indx_5x6x7x8x9) = DtTbl2(j)(0)
                                        Kolvo_5x6x7x8x9(Indx_5x6x7x8x9) = Newitog - PrlUchnkKlv(8)
                                        Newitog = PrlUchnkKlv(8)
                                        Indx_5x6x7x8x9 = Indx_5x6x7x8x9 + 1
                                    ElseIf Newitog < PrlUchnkKlv(8) Then
                                        ' The exchange count is added only if the slot has not
                                        ' used it yet. Example: 20 held, 10 in exchange and 28
                                        ' pupils give 30, so 28 is inserted and 2 are left.
                                        If ReqObmen = True And ObmenUse_5x6x7x8x9(Indx_5x6x7x8x9) = False Then
                                            Newitog = Newitog + ObmenKolvo_5x6x7x8x9(Indx_5x6x7x8x9)
                                            ObmenUse_5x6x7x8x9(Indx_5x6x7x8x9) = True
                                        End If
                                        If Newitog < PrlUchnkKlv(8) Then
                                            Kolvo_5x6x7x8x9(Indx_5x6x7x8x9) = 0
                                            ID_5x6x7x8x9(Indx_5x6x7x8x9) = DtTbl2(j)(0)
                                            Indx_5x6x7x8x9 = Indx_5x6x7x8x9 + 1

                                        ElseIf Newitog >= PrlUchnkKlv(8) Then
                                            ID_5x6x7x8x9(Indx_5x6x7x8x9) = DtTbl2(j)(0)
                                            Kolvo_5x6x7x8x9(Indx_5x6x7x8x9) = Newitog - PrlUchnkKlv(8)
                                            Newitog = PrlUchnkKlv(8)
                                            Indx_5x6x7x8x9 = Indx_5x6x7x8x9 + 1
                                        End If
                                    End If

                                ElseIf SpisKlss = "7-8-9" Then
                                    ' "7-8-9" books follow the same rule, using the 7x8x9 slot
                                    ' arrays and their own index.
                                    Newitog = Kolvo_7x8x9(Indx_7x8x9)
                                    If Newitog >= PrlUchnkKlv(8) Then
                                        ID_7x8x9(Indx_7x8x9) = DtTbl2(j)(0)
                                        Kolvo_7x8x9(Indx_7x8x9) = Newitog - PrlUchnkKlv(8)
                                        Newitog = PrlUchnkKlv(8)
                                        Indx_7x8x9 = Indx_7x8x9 + 1
                                    ElseIf Newitog < PrlUchnkKlv(8) Then
                                        If ReqObmen = True And ObmenUse_7x8x9(Indx_7x8x9) = False Then
                                            Newitog = Newitog + ObmenKolvo_7x8x9(Indx_7x8x9)
                                            ObmenUse_7x8x9(Indx_7x8x9) = True
                                        End If
                                        If Newitog < PrlUchnkKlv(8) Then
                                            Kolvo_7x8x9(Indx_7x8x9) = 0
                                            ID_7x8x9(Indx_7x8x9) = DtTbl2(j)(0)
                                            Indx_7x8x9 = Indx_7x8x9 + 1
                                        ElseIf Newitog >= PrlUchnkKlv(8) Then
                                            ID_7x8x9(Indx_7x8x9) = DtTbl2(j)(0)
                                            Kolvo_7x8x9(Indx_7x8x9) = Newitog - PrlUchnkKlv(8)
                                            Newitog = PrlUchnkKlv(8)
                                            Indx_7x8x9 = Indx_7x8x9 + 1
                                        End If
                                    End If

                                ElseIf SpisKlss = "7-8" Then
                                    ' "7-8" books take the held Kolvo_7x8 count as it is. There is
                                    ' no comparison with the pupil count and no leftover is
                                    ' written back; only the index advances.
                                    Newitog = Kolvo_7x8(Indx_7x8)
                                    Indx_7x8 = Indx_7x8 + 1
                                End If
                            End If

                            ''--------------------------------------------------------------------------------------
                            ''-------------------------------- Add Query -------------------------------------
                            ''--------------------------------------------------------------------------------------
                            Dim Cmd = New OleDb.OleDbCommand("INSERT INTO" _
                            & " [Tr_08] " _
                            & "([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid])" _
                            & " VALUES (?,?,?,?,0,0,?)", TmpConStr)
                            ' Unlike mode 0, obmnexp and spisano are written as 0, and kolvo is
                            ' the merged and possibly capped total. The parameters are still bound
                            ' by position.
                            Cmd.Parameters.AddWithValue("@title", SpisItm)
                            Cmd.Parameters.AddWithValue("@autor", SpisAvtr)
                            Cmd.Parameters.AddWithValue("@klass", SpisKlss)
                            Cmd.Parameters.AddWithValue("@kolvo", Newitog)
                            Cmd.Parameters.AddWithValue("@predmtid", SpisPrdID)
                            ' One insert is made per distinct book, each on a freshly opened
                            ' connection.
                            TmpConStr.Open() : Cmd.ExecuteNonQuery() : TmpConStr.Close()
                            Application.DoEvents()
                        End If
                    Next

                    ' Tr_08 is reloaded and bound as in mode 0, so the column positions used below
                    ' are the same.
                    Dim Cmd0 = New OleDb.OleDbCommand("SELECT * FROM [Tr_08]", TmpConStr)
                    Dim DtAdptAdpt0 = New OleDb.OleDbDataAdapter(Cmd0)
                    Dim DtTbl0 = New DataTable : DtAdptAdpt0.Fill(DtTbl0)
                    Application.DoEvents()
                    DGV_Klass08.DataSource = DtTbl0

                    ' The removal and tally passes repeat those of mode 0 but act on merged rows,
                    ' so one row can carry the summed copies of several duplicates.
                    If RbttNoIzo.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            If DGV_Klass08.Rows(i).Cells(7).Value = 10 Then DGV_Klass08.Rows.RemoveAt(i)
                        Next
                    End If
                    If RbttNoMus.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            If DGV_Klass08.Rows(i).Cells(7).Value = 21 Then DGV_Klass08.Rows.RemoveAt(i)
                        Next
                    End If
                    If RbttNoTech.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            If DGV_Klass08.Rows(i).Cells(7).Value = 34 Then DGV_Klass08.Rows.RemoveAt(i)
                        Next
                    End If
                    If RbttNoFiz.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            If DGV_Klass08.Rows(i).Cells(7).Value = 36 Then DGV_Klass08.Rows.RemoveAt(i)
                        Next
                    End If

                    ' Under the auto-fill the kolvo of an "8-9" row may already be capped at
                    ' PrlUchnkKlv(8), so the halves added here come from the capped value.
                    If RbttKlvIzo.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            If DGV_Klass08.Rows(i).Cells(7).Value = 10 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8" Then
                                IzoKabnt(9, 0) = IzoKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value
                                If IzoCnt = 0 Then IzoKabnt(9, 1) = IzoKabnt(9, 1) + UpDwnKlvIzo.Value
                                DGV_Klass08.Rows.RemoveAt(i)
                                IzoCnt = IzoCnt + 1
                            ElseIf DGV_Klass08.Rows(i).Cells(7).Value = 10 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8-9" Then
                                IzoKabnt(9, 0) = IzoKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                If IzoCnt89 = 0 Then IzoKabnt(9, 1) = IzoKabnt(9, 1) + UpDwnKlvIzo.Value / 2
                                IzoKabnt(10, 0) = IzoKabnt(10, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                If IzoCnt89 = 0 Then IzoKabnt(10, 1) = IzoKabnt(10, 1) + UpDwnKlvIzo.Value / 2
                                DGV_Klass08.Rows.RemoveAt(i)
                                IzoCnt89 = IzoCnt89 + 1
                            End If
                        Next
                    End If
                    If RbttKlvMus.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            If DGV_Klass08.Rows(i).Cells(7).Value = 21 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8" Then
                                MusKabnt(9, 0) = MusKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value
                                If MusCnt = 0 Then MusKabnt(9, 1) = MusKabnt(9, 1) + UpDwnKlvMusic.Value
                                DGV_Klass08.Rows.RemoveAt(i)
                                MusCnt = MusCnt + 1
                            ElseIf DGV_Klass08.Rows(i).Cells(7).Value = 21 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8-9" Then
                                MusKabnt(9, 0) = MusKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                If MusCnt89 = 0 Then MusKabnt(9, 1) = MusKabnt(9, 1) + UpDwnKlvMusic.Value / 2
                                MusKabnt(10, 0) = MusKabnt(10, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                If MusCnt89 = 0 Then MusKabnt(10, 1) = MusKabnt(10, 1) + UpDwnKlvMusic.Value / 2
                                DGV_Klass08.Rows.RemoveAt(i)
                                MusCnt89 = MusCnt89 + 1
                            End If
                        Next
                    End If
                    ' This is the same TehKabnt tally as in mode 0, including the ChkBoxTehnoX2
                    ' doubling of the spinner value.
                    If RbttKlvTech.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            If DGV_Klass08.Rows(i).Cells(7).Value = 34 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8" Then
                                TehKabnt(9, 0) = TehKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value
                                If TehCnt = 0 Then
                                    TehKabnt(9, 1) = TehKabnt(9, 1) + UpDwnKlvTechno.Value
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(9, 1) = TehKabnt(9, 1) + UpDwnKlvTechno.Value
                                End If
                                DGV_Klass08.Rows.RemoveAt(i)
                                TehCnt = TehCnt + 1
                            ElseIf DGV_Klass08.Rows(i).Cells(7).Value = 34 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8-9" Then
                                TehKabnt(9, 0) = TehKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                If TehCnt89 = 0 Then
                                    TehKabnt(9, 1) = TehKabnt(9, 1) + UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(9, 1) = TehKabnt(9, 1) + UpDwnKlvTechno.Value / 2
                                End If
                                TehKabnt(10, 0) = TehKabnt(10, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                If TehCnt89 = 0 Then
                                    TehKabnt(10, 1) = TehKabnt(10, 1) + UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then TehKabnt(10, 1) = TehKabnt(10, 1) + UpDwnKlvTechno.Value / 2
                                End If
                                DGV_Klass08.Rows.RemoveAt(i)
                                TehCnt89 = TehCnt89 + 1
                            End If
                        Next
                    End If
                    If RbttKlvFiz.Checked = True Then
                        For i = DGV_Klass08.RowCount - 1 To 0 Step -1
                            If DGV_Klass08.Rows(i).Cells(7).Value = 36 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8" Then
                                FizKabnt(9, 0) = FizKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value
                                If FizCnt = 0 Then FizKabnt(9, 1) = FizKabnt(9, 1) + UpDwnKlvFizra.Value
                                DGV_Klass08.Rows.RemoveAt(i)
                                FizCnt = FizCnt + 1
                            ElseIf DGV_Klass08.Rows(i).Cells(7).Value = 36 _
                            And DGV_Klass08.Rows(i).Cells(3).Value = "8-9" Then
                                FizKabnt(9, 0) = FizKabnt(9, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                If FizCnt89 = 0 Then FizKabnt(9, 1) = FizKabnt(9, 1) + UpDwnKlvFizra.Value / 2
                                FizKabnt(10, 0) = FizKabnt(10, 0) + DGV_Klass08.Rows(i).Cells(4).Value / 2
                                If FizCnt89 = 0 Then FizKabnt(10, 1) = FizKabnt(10, 1) + UpDwnKlvFizra.Value / 2
                                DGV_Klass08.Rows.RemoveAt(i)
                                FizCnt89 = FizCnt89 + 1
                            End If
                        Next
                    End If
                    ' The layout choice matches mode 0: a merged per-subject view or a per-book
                    ' view.
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass08.ColumnHeadersHeight = 35
                        DGV_Klass08.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass08.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("", 10)
                        DGV_Klass08.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass08.Columns(4).HeaderText = "Количество"
                        DGV_Klass08.Columns(0).Visible = False 'Назначаем видимость: id
                        DGV_Klass08.Columns(1).Visible = True 'title
                        DGV_Klass08.Columns(2).Visible = False
                        DGV_Klass08.Columns(3).Visible = False
                        DGV_Klass08.Columns(4).Visible = True 'kolvo
                        DGV_Klass08.Columns(5).Visible = False
                        DGV_Klass08.Columns(6).Visible = False
                        DGV_Klass08.Columns(7).Visible = False
                        DGV_Klass08.Columns(1).Width = 500
                        DGV_Klass08.Columns(4).Width = 200

                        ' This is the same merge by predmtid as in mode 0; the counts summed here
                        ' are the ones the auto-fill may already have capped.
                        Dim er As Integer = DGV_Klass08.RowCount - 1
                        For r = 0 To er
                            If r = er Then Exit For
                            For r2 = er To r + 1 Step -1
                                If DGV_Klass08.Rows(r).Cells(7).Value = DGV_Klass08.Rows(r2).Cells(7).Value Then
                                    DGV_Klass08.Rows(r).Cells(4).Value += DGV_Klass08.Rows(r2).Cells(4).Value
                                    DGV_Klass08.Rows.RemoveAt(r2) : er = er - 1 : Application.DoEvents()
                                End If
                            Next
                        Next
                        ' The subject name lookup has the same rule as in mode 0: the name is read
                        ' from DT_UchPrdmt at row predmtid − 1.
                        For row = 0 To DGV_Klass08.RowCount - 1
                            DGV_Klass08.Rows(row).Cells(1).Value =
                        DT_UchPrdmt(DGV_Klass08.Rows(row).Cells(7).Value - 1)(1)
                        Next

                    Else
                        DGV_Klass08.ColumnHeadersHeight = 35
                        DGV_Klass08.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass08.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("", 10)
                        DGV_Klass08.Columns(1).HeaderText = "Наименование"
                        DGV_Klass08.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass08.Columns(4).HeaderText = "Колво"
                        DGV_Klass08.Columns(0).Visible = False 'Назначаем видимость: id
                        DGV_Klass08.Columns(1).Visible = True 'title
                        DGV_Klass08.Columns(2).Visible = True 'autor
                        DGV_Klass08.Columns(3).Visible = False
                        DGV_Klass08.Columns(4).Visible = True 'kolvo
                        DGV_Klass08.Columns(5).Visible = False
                        DGV_Klass08.Columns(6).Visible = False
                        DGV_Klass08.Columns(7).Visible = False
                        DGV_Klass08.Columns(1).Width = 300
                        DGV_Klass08.Columns(2).Width = 300
                        DGV_Klass08.Columns(4).Width = 100
                    End If

            End Select

            ' Sorts by column 1, which holds the title or, in the merged view, the subject name.
            ' This runs after the layout is set, whichever mode was used.
            DGV_Klass08.Sort(DGV_Klass08.Columns(1), ListSortDirection.Ascending)
            ' Disabling BttDataNewReading and hiding the wait picture happen only on a full pass;
            ' the empty-result exits skip both.
            BttDataNewReading.Enabled = 0 : PicBoxWait.Visible = 0

        End If
    End Sub

End Class
