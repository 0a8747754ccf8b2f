' Runs when the class-10 radio button becomes checked. It clears and refills the temporary table
' [Tr_10] with the LclConStr rows whose [FPU].[klass] is '10' or '10-11', binds DGV_Klass10 to
' that table, and then removes, totals or merges grid rows according to the form's option
' controls. ReqType chooses between copying every source row as it is and a pass that merges rows
' with equal title, class and author. When AutoCreateFill is set, that pass also caps '10-11'
' titles at PrlUchnkKlv(10) and records the excess in the *_10x11 arrays. The Where* fragments,
' ReqType, ReqObmen, AutoCreateFill, PrlUchnkKlv, DT_UchPrdmt and both connections are read here,
' and are set somewhere other than this handler.
Imports System.Data.OleDb

Partial Public Class FormOtchtPotrebnost
    Inherits Form

    ''' <summary>
    ''' CheckedChanged fires both when this button turns on and when it turns off because another
    ''' class button was picked, so all the work sits inside the Checked test.
    ''' </summary>
    Private Sub RBttKlassSelect10_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect10.CheckedChanged
        If RBttKlassSelect10.Checked = True Then
            ' The wait picture goes up before any database work, and the DoEvents call further
            ' down gives it a chance to paint. On every exit path that runs a query, the picture
            ' is hidden again.
            PicBoxWait.Visible = True
            ' These button states are set before any query runs. They stay in effect even when the
            ' handler leaves early because no books were found.
            BttAutoCreate.Enabled = False
            BttAddBookSelected.Enabled = True
            BttMoveToExlParll.Enabled = False
            BttMoveToExlPrdmt.Enabled = False
            ' Only the class-10 group box stays enabled and visible, and every other class box is
            ' switched off, so just one class panel shows at a time.
            GrBoxKlss10.Enabled = True
            GrBoxKlss10.Visible = True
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
            GrBoxKlss07.Enabled = False
            GrBoxKlss07.Visible = False
            GrBoxKlss08.Enabled = False
            GrBoxKlss08.Visible = False
            GrBoxKlss09.Enabled = False
            GrBoxKlss09.Visible = False
            GrBoxKlss11.Enabled = False
            GrBoxKlss11.Visible = False
            GrBoxKlss12.Enabled = False
            GrBoxKlss12.Visible = False
            ' vParallelPotrebSelect records which grade's needs view is active. The label shows
            ' PrlUchnkKlv(10), the same figure the AutoCreateFill branch of case 1 compares
            ' quantities against.
            vParallelPotrebSelect = 10
            LblPrllUchnKlvVal.Text = (PrlUchnkKlv(10))
            ' Processes pending window messages so the wait picture and label repaint before the
            ' slower queries begin.
            Application.DoEvents()
            ' The index and the four *_10x11 arrays start fresh on every selection. New
            ' Integer(40) has an upper bound of 40, which gives 41 zeroed slots, and case 1 may
            ' enlarge them later.
            Indx_10x11 = 0
            ID_10x11 = Nothing
            ID_10x11 = New Integer(40) {}
            Kolvo_10x11 = Nothing
            Kolvo_10x11 = New String(40) {}
            ObmenKolvo_10x11 = Nothing
            ' ObmenKolvo_10x11 is recreated as all zeros here. The ReDim Preserve in case 1 keeps
            ' these values, and case 1 reads them when ReqObmen is set.
            ObmenKolvo_10x11 = New Integer(40) {}
            ObmenUse_10x11 = Nothing
            ObmenUse_10x11 = New Boolean(40) {}
            ' Shared titles are stored with the class '10-11', so this filter picks both
            ' single-grade and shared books. The later loops split those two groups apart by the
            ' klass value.
            WhereKlass = "([FPU].[klass]='10' Or [FPU].[klass]='10-11')"
            ' Case 0 copies each matching source row into [Tr_10] unchanged. Case 1 first folds
            ' duplicate rows together and may adjust shared '10-11' quantities. Any other ReqType
            ' value runs no query and goes straight to the sort below.
            Select Case ReqType
                Case 0
                    ' These counters are local, so they are zero at the start of every run. Each
                    ' one lets its subject's up-down value be added only on the first matching row
                    ' of that run.
                    Dim IzoCnt, IzoCntPrll, MusCnt, MusCntPrll, TehCnt, TehCntPrll, FizCnt, FizCntPrll As Integer
                    ' Empties the temporary table first, so the grid shows only rows written by
                    ' this run and not those left from an earlier class or run.
                    Dim CmndTmp As New OleDbCommand("DELETE * FROM [Tr_10]", TmpConStr)
                    TmpConStr.Open()
                    CmndTmp.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()
                    ' The column list comes from WhereSpisn, and "FROM" is appended with no space
                    ' before it. The code below reads the columns by position: 1 title, 2 author,
                    ' 3 klass, 4 kolvo, 5 obmnexp, 6 spisano, 7 predmtid.
                    Dim CmndLclSrc As New OleDbCommand("SELECT " + WhereSpisn + "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " + WhereKlass + WhereObmen + WhereOlded + WhereSpisn2, LclConStr)
                    Dim AdptrLcl As OleDbDataAdapter = New OleDbDataAdapter(CmndLclSrc)
                    Dim TblLcl As DataTable = New DataTable
                    AdptrLcl.Fill(TblLcl)
                    ' With no rows there is nothing to compare, so the grid is unbound, the wait
                    ' picture is hidden and the sort at the end is skipped.
                    If TblLcl.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 10-х классов." + vbNewLine + "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        DGV_Klass10.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    End If
                    For I As Integer = 0 To TblLcl.Rows.Count - 1
                        ' OleDb binds '?' placeholders by position and ignores the parameter
                        ' names. The AddWithValue calls therefore have to stay in the same order
                        ' as the column list.
                        Dim CmndTmpInsrt As New OleDbCommand("INSERT INTO [Tr_10] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,?,?,?)", TmpConStr)
                        CmndTmpInsrt.Parameters.AddWithValue("@title", TblLcl(I)(1))
                        CmndTmpInsrt.Parameters.AddWithValue("@autor", TblLcl(I)(2))
                        CmndTmpInsrt.Parameters.AddWithValue("@klass", TblLcl(I)(3))
                        CmndTmpInsrt.Parameters.AddWithValue("@kolvo", TblLcl(I)(4))
                        CmndTmpInsrt.Parameters.AddWithValue("@obmnexp", TblLcl(I)(5))
                        CmndTmpInsrt.Parameters.AddWithValue("@spisano", TblLcl(I)(6))
                        CmndTmpInsrt.Parameters.AddWithValue("@predmtid", TblLcl(I)(7))
                        ' The connection is opened and closed around each single insert. Every row
                        ' therefore pays for its own open, and TmpConStr is left closed between
                        ' statements.
                        TmpConStr.Open()
                        CmndTmpInsrt.ExecuteNonQuery()
                        TmpConStr.Close()
                    Next
                    Application.DoEvents()
                    ' Reading [Tr_10] back gives the grid columns that the code addresses by
                    ' index: 1 title, 2 author, 3 klass, 4 kolvo and 7 predmtid. Column 0 is
                    ' always hidden.
                    Dim CmndTmpAddSrc As New OleDbCommand("SELECT * FROM [Tr_10]", TmpConStr)
                    Dim AdptrTmpAdd As OleDbDataAdapter = New OleDbDataAdapter(CmndTmpAddSrc)
                    Dim TblTmpAdd As DataTable = New DataTable
                    AdptrTmpAdd.Fill(TblTmpAdd)
                    Application.DoEvents()
                    DGV_Klass10.DataSource = TblTmpAdd
                    ' Each removal loop runs from the last row down to 0. RemoveAt shifts only the
                    ' rows after the removed one, so the indexes still to be visited stay valid.
                    If RbttNoIzo.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            ' Cells(7) holds predmtid. This option drops every row whose predmtid
                            ' is 10, whether its klass is '10' or '10-11'.
                            If DGV_Klass10.Rows(D).Cells(7).Value = 10 Then
                                DGV_Klass10.Rows.RemoveAt(D)
                            End If
                        Next
                    End If
                    ' Same removal as above, for rows whose predmtid is 21.
                    If RbttNoMus.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            If DGV_Klass10.Rows(D).Cells(7).Value = 21 Then
                                DGV_Klass10.Rows.RemoveAt(D)
                            End If
                        Next
                    End If
                    ' Same removal, for rows whose predmtid is 34.
                    If RbttNoTech.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            If DGV_Klass10.Rows(D).Cells(7).Value = 34 Then
                                DGV_Klass10.Rows.RemoveAt(D)
                            End If
                        Next
                    End If
                    ' Same removal, for rows whose predmtid is 36.
                    If RbttNoFiz.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            If DGV_Klass10.Rows(D).Cells(7).Value = 36 Then
                                DGV_Klass10.Rows.RemoveAt(D)
                            End If
                        Next
                    End If
                    ' Instead of dropping rows, this option moves their quantities into IzoKabnt
                    ' and then deletes them from the grid. Nothing in this handler resets
                    ' IzoKabnt, so every run adds on top of what it already holds.
                    If RbttKlvIzo.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            If DGV_Klass10.Rows(D).Cells(7).Value = 10 And DGV_Klass10.Rows(D).Cells(3).Value = "10" Then
                                ' A '10' row adds its whole quantity to IzoKabnt(12, 0).
                                IzoKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value
                                ' UpDwnKlvIzo.Value is added once per run, on the first '10' row
                                ' found, because IzoCnt is still zero only then.
                                If IzoCnt = 0 Then IzoKabnt(12, 1) += UpDwnKlvIzo.Value
                                DGV_Klass10.Rows.RemoveAt(D)
                                IzoCnt += 1
                            ElseIf DGV_Klass10.Rows(D).Cells(7).Value = 10 And DGV_Klass10.Rows(D).Cells(3).Value = "10-11" Then
                                ' A '10-11' row is split evenly between IzoKabnt(12, 0) and
                                ' IzoKabnt(13, 0). For example, a quantity of 30 adds 15 to each.
                                ' In VB '/' is floating-point division, so an odd quantity
                                ' produces a half before it is stored in the array's element type.
                                IzoKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                ' Both halves of the up-down value are added on the first '10-11'
                                ' row only. IzoCntPrll is tested twice before it is incremented,
                                ' so both tests pass on that row.
                                If IzoCntPrll = 0 Then IzoKabnt(12, 1) += UpDwnKlvIzo.Value / 2
                                IzoKabnt(13, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                If IzoCntPrll = 0 Then IzoKabnt(13, 1) += UpDwnKlvIzo.Value / 2
                                DGV_Klass10.Rows.RemoveAt(D)
                                IzoCntPrll += 1
                            Else

                            End If
                        Next
                    End If
                    ' Same transfer as the IzoKabnt block, for predmtid 21 into MusKabnt with
                    ' UpDwnKlvMusic.
                    If RbttKlvMus.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            If DGV_Klass10.Rows(D).Cells(7).Value = 21 And DGV_Klass10.Rows(D).Cells(3).Value = "10" Then
                                MusKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value
                                If MusCnt = 0 Then MusKabnt(12, 1) += UpDwnKlvMusic.Value
                                DGV_Klass10.Rows.RemoveAt(D)
                                MusCnt += 1
                            ElseIf DGV_Klass10.Rows(D).Cells(7).Value = 21 And DGV_Klass10.Rows(D).Cells(3).Value = "10-11" Then
                                MusKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                If MusCntPrll = 0 Then MusKabnt(12, 1) += UpDwnKlvMusic.Value / 2
                                MusKabnt(13, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                If MusCntPrll = 0 Then MusKabnt(13, 1) += UpDwnKlvMusic.Value / 2
                                DGV_Klass10.Rows.RemoveAt(D)
                                MusCntPrll += 1
                            Else

                            End If
                        Next
                    End If
                    ' Same transfer for predmtid 34 into TehKabnt, except that ChkBoxTehnoX2
                    ' doubles the up-down amount.
                    If RbttKlvTech.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            If DGV_Klass10.Rows(D).Cells(7).Value = 34 And DGV_Klass10.Rows(D).Cells(3).Value = "10" Then
                                TehKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value
                                If TehCnt = 0 Then
                                    TehKabnt(12, 1) += UpDwnKlvTechno.Value
                                    ' With the box ticked, the value is added a second time. For
                                    ' example, UpDwnKlvTechno at 12 adds 24 to TehKabnt(12, 1) on
                                    ' the first '10' row.
                                    If ChkBoxTehnoX2.Checked = True Then
                                        TehKabnt(12, 1) += UpDwnKlvTechno.Value
                                    End If
                                End If
                                DGV_Klass10.Rows.RemoveAt(D)
                                TehCnt += 1
                            ElseIf DGV_Klass10.Rows(D).Cells(7).Value = 34 And DGV_Klass10.Rows(D).Cells(3).Value = "10-11" Then
                                TehKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                If TehCntPrll = 0 Then
                                    TehKabnt(12, 1) += UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then
                                        ' On a shared row the doubling applies to each half. For
                                        ' example, with 12 and the box ticked, TehKabnt(12, 1) and
                                        ' TehKabnt(13, 1) each gain 12.
                                        TehKabnt(12, 1) += UpDwnKlvTechno.Value / 2
                                    End If
                                End If
                                TehKabnt(13, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                If TehCntPrll = 0 Then
                                    TehKabnt(13, 1) += UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then
                                        TehKabnt(13, 1) += UpDwnKlvTechno.Value / 2
                                    End If
                                End If
                                DGV_Klass10.Rows.RemoveAt(D)
                                TehCntPrll += 1
                            Else

                            End If
                        Next
                    End If
                    ' Same transfer for predmtid 36 into FizKabnt with UpDwnKlvFizra.
                    If RbttKlvFiz.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            If DGV_Klass10.Rows(D).Cells(7).Value = 36 And DGV_Klass10.Rows(D).Cells(3).Value = "10" Then
                                FizKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value
                                If FizCnt = 0 Then FizKabnt(12, 1) += UpDwnKlvFizra.Value
                                DGV_Klass10.Rows.RemoveAt(D)
                                FizCnt += 1
                            ElseIf DGV_Klass10.Rows(D).Cells(7).Value = 36 And DGV_Klass10.Rows(D).Cells(3).Value = "10-11" Then
                                FizKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                If FizCntPrll = 0 Then FizKabnt(12, 1) += UpDwnKlvFizra.Value / 2
                                FizKabnt(13, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                If FizCntPrll = 0 Then FizKabnt(13, 1) += UpDwnKlvFizra.Value / 2
                                DGV_Klass10.Rows.RemoveAt(D)
                                FizCntPrll += 1
                            Else

                            End If
                        Next
                    End If
                    ' Join mode collapses the grid to one row per predmtid, holding the summed
                    ' quantity, and replaces column 1 with the subject name.
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass10.ColumnHeadersHeight = 35
                        DGV_Klass10.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass10.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass10.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass10.Columns(4).HeaderText = "Количество"
                        DGV_Klass10.Columns(0).Visible = False
                        DGV_Klass10.Columns(1).Visible = True
                        DGV_Klass10.Columns(2).Visible = False
                        DGV_Klass10.Columns(3).Visible = False
                        DGV_Klass10.Columns(4).Visible = True
                        DGV_Klass10.Columns(5).Visible = False
                        DGV_Klass10.Columns(6).Visible = False
                        DGV_Klass10.Columns(7).Visible = False
                        DGV_Klass10.Columns(1).Width = 500
                        DGV_Klass10.Columns(4).Width = 200
                        ' intBeg tracks the last valid row index and goes down by one for each
                        ' merged-away row.
                        Dim intBeg As Integer = DGV_Klass10.RowCount - 1
                        ' A For loop's upper bound is evaluated only once, so i can run past the
                        ' shrinking intBeg. The check on the next line ends the loop once i
                        ' reaches the last remaining row.
                        For i As Integer = 0 To intBeg
                            If i = intBeg Then  ' проверяем, что внешний цикл (по i) не вышел за рамки
                                Exit For
                            End If
                            For n As Integer = intBeg To i + 1 Step -1 ' внутренний цикл (по n), пробегает от конца до (i+1)
                                ' For example, predmtids 3, 5, 3 with quantities 10, 4, 6: when i
                                ' is 0 the loop reaches n = 2, adds 6 to give 16 and removes that
                                ' row. intBeg becomes 1, so the outer loop stops with two rows
                                ' left, 16 and 4.
                                If DGV_Klass10.Rows(i).Cells(7).Value = DGV_Klass10.Rows(n).Cells(7).Value Then
                                    DGV_Klass10.Rows(i).Cells(4).Value += DGV_Klass10.Rows(n).Cells(4).Value
                                    ' n counts downward, so removing row n does not shift rows n-1
                                    ' down to i+1, which are still to be compared.
                                    DGV_Klass10.Rows.RemoveAt(n)
                                    intBeg -= 1
                                    Application.DoEvents()
                                End If
                            Next n
                        Next i
                        ' The subject name is read from row predmtid - 1 of DT_UchPrdmt. For
                        ' example, predmtid 5 reads row 4. This relies on that table holding its
                        ' ids in order starting at 1.
                        For s As Integer = 0 To DGV_Klass10.RowCount - 1
                            DGV_Klass10.Rows(s).Cells(1).Value = DT_UchPrdmt(DGV_Klass10.Rows(s).Cells(7).Value - 1).Item(1)
                        Next
                    Else
                        ' Without join mode the grid keeps one row per book and shows its title,
                        ' authors and quantity.
                        DGV_Klass10.ColumnHeadersHeight = 35
                        DGV_Klass10.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass10.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass10.Columns(1).HeaderText = "Наименование"
                        DGV_Klass10.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass10.Columns(4).HeaderText = "Колво"
                        DGV_Klass10.Columns(0).Visible = False
                        DGV_Klass10.Columns(1).Visible = True
                        DGV_Klass10.Columns(2).Visible = True
                        DGV_Klass10.Columns(3).Visible = False
                        DGV_Klass10.Columns(4).Visible = True
                        DGV_Klass10.Columns(5).Visible = False
                        DGV_Klass10.Columns(6).Visible = False
                        DGV_Klass10.Columns(7).Visible = False
                        DGV_Klass10.Columns(1).Width = 300
                        DGV_Klass10.Columns(2).Width = 300
                        DGV_Klass10.Columns(4).Width = 100
                    End If
                ' Case 1 repeats the clear, query and empty check of case 0. It then merges rows
                ' with equal title, class and author before writing them to [Tr_10].
                Case 1
                    Dim IzoCnt, IzoCntPrll, MusCnt, MusCntPrll, TehCnt, TehCntPrll, FizCnt, FizCntPrll As Integer
                    ' Clears the temporary table, for the same reason as in case 0.
                    Dim CmndTmp As New OleDbCommand("DELETE * FROM [Tr_10]", TmpConStr)
                    TmpConStr.Open()
                    CmndTmp.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()

                    ' The same query as case 0, so the column positions read below are the same
                    ' too.
                    Dim CmndLcl As OleDbCommand = New OleDbCommand("SELECT " + WhereSpisn + "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " + WhereKlass + WhereObmen + WhereOlded + WhereSpisn2, LclConStr)
                    Dim AdptrLcl As OleDbDataAdapter = New OleDbDataAdapter(CmndLcl)
                    Dim TblLcl As DataTable = New DataTable
                    AdptrLcl.Fill(TblLcl)
                    Application.DoEvents()
                    If TblLcl.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 10-х классов." + vbNewLine + "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        DGV_Klass10.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    End If
                    ' Makes sure each *_10x11 array has at least one slot per source row, and
                    ' never fewer than 41. For example, 60 rows gives an upper bound of 59, and 10
                    ' rows leaves the upper bound at 40. Preserve keeps the values set at the top
                    ' of the handler.
                    ReDim Preserve ID_10x11(Math.Max(40, TblLcl.Rows.Count - 1)), Kolvo_10x11(Math.Max(40, TblLcl.Rows.Count - 1)), ObmenKolvo_10x11(Math.Max(40, TblLcl.Rows.Count - 1)), ObmenUse_10x11(Math.Max(40, TblLcl.Rows.Count - 1))
                    ' These local arrays run parallel to TblLcl, with one entry per source row at
                    ' the same index.
                    Dim Nazvani(TblLcl.Rows.Count - 1) As String
                    Dim Klass(TblLcl.Rows.Count - 1) As String
                    Dim Avtor(TblLcl.Rows.Count - 1) As String
                    Dim ObwiOstatok(TblLcl.Rows.Count - 1) As Integer
                    Dim IDBook(TblLcl.Rows.Count - 1) As Integer
                    Dim LclCount As Integer = 0
                    Dim rowsLcl(TblLcl.Rows.Count - 1) As DataRow
                    Dim PredmtID(TblLcl.Rows.Count - 1) As String
                    ' Copies each row's fields into the parallel arrays. Only the title array is
                    ' later changed to mark duplicates.
                    For Mfx As Integer = 0 To TblLcl.Rows.Count - 1
                        LclCount += 1
                        IDBook(Mfx) = TblLcl(Mfx)(0)
                        Nazvani(Mfx) = TblLcl(Mfx)(1)
                        Avtor(Mfx) = TblLcl(Mfx)(2)
                        Klass(Mfx) = TblLcl(Mfx)(3)
                        ObwiOstatok(Mfx) = TblLcl(Mfx)(4)
                        PredmtID(Mfx) = TblLcl(Mfx)(7)
                    Next
                    ' LclCount equals the number of source rows. Each row whose title has not been
                    ' cleared becomes exactly one [Tr_10] row.
                    For i As Integer = 0 To LclCount - 1
                        ' Rows whose Nazvani was cleared as duplicates of an earlier row are
                        ' skipped here.
                        If Not Nazvani(i) = "" Then
                            Dim OldKolvoLcl As Integer = TblLcl(i)(4)  ' Вносим данные о количестве предыдущего книгообеспечения
                            ' The identity key is the title, class and author joined with no
                            ' separator. Each later row's key built in the inner loop is compared
                            ' with this one.
                            Dim OldIdentDataLcl As String = Nazvani(i) + Klass(i) + Avtor(i)
                            Dim LclTitle As String = Nazvani(i)
                            Dim LclKlass As String = Klass(i)
                            Dim LclAutor As String = Avtor(i)
                            ' PredmtID holds column 7, the value inserted as [predmtid].
                            Dim LclPredmtID As Integer = PredmtID(i)
                            ' For example, rows 0 and 1 with an equal key and quantities 10 and 5,
                            ' plus an unrelated row 2 with 8: row 0 carries 15, row 1 is cleared,
                            ' and row 2 is written with 8.
                            For p As Integer = i + 1 To LclCount - 1
                                Dim NewIdentDataLcl As String = Nazvani(p) + Klass(p) + Avtor(p) ' При сравнении используем наименование, автора и название дисциплины
                                If OldIdentDataLcl = NewIdentDataLcl Then ' При совпадении данных, суммируем количество, для устранения повтора записи
                                    OldKolvoLcl = OldKolvoLcl + ObwiOstatok(p) ' При совпадении суммируем количество
                                    ' Clearing Nazvani marks the later duplicate as consumed, so
                                    ' the outer loop skips it and it is never inserted on its own.
                                    Nazvani(p) = ""
                                End If
                            Next
                            ' Блок проверки исключения сдвоенных строк на одной параллели, в противном случае корректно рассчитает количество
                            If AutoCreateFill = True Then   ' Затираем совпадение строк для сдвоенных книг параллели 11-х
                                ' LclKlass holds column 3 of the row, the value that is inserted
                                ' as [klass], so this picks the titles shared by 10 and 11.
                                If LclKlass = "10-11" Then
                                    ' The merged quantity of a shared title is compared with
                                    ' PrlUchnkKlv(10). For example, 30 against 25 stores a surplus
                                    ' of 5, and only 25 goes into [Tr_10].
                                    If OldKolvoLcl >= PrlUchnkKlv(10) Then
                                        ' Every shared row takes one slot, and the arrays hold 41
                                        ' slots (indexes 0 to 40) or one a row, whichever is more.
                                        ID_10x11(Indx_10x11) = TblLcl(i)(0)
                                        ' Kolvo_10x11 is a String array, so the surplus is stored
                                        ' as its text form.
                                        Kolvo_10x11(Indx_10x11) = OldKolvoLcl - PrlUchnkKlv(10)
                                        OldKolvoLcl = PrlUchnkKlv(10)
                                        Indx_10x11 += 1
                                    ElseIf OldKolvoLcl < PrlUchnkKlv(10) Then
                                        If ReqObmen = True Then
                                            OldKolvoLcl = OldKolvoLcl + ObmenKolvo_10x11(Indx_10x11)
                                            ObmenUse_10x11(Indx_10x11) = True
                                        End If
                                        ' Still short after that: the slot records 0 surplus, and
                                        ' the uncapped, smaller quantity is what gets written
                                        ' below.
                                        If OldKolvoLcl < PrlUchnkKlv(10) Then
                                            Kolvo_10x11(Indx_10x11) = 0
                                            ID_10x11(Indx_10x11) = TblLcl(i)(0)
                                            Indx_10x11 += 1
                                        ElseIf OldKolvoLcl >= PrlUchnkKlv(10) Then
                                            ID_10x11(Indx_10x11) = TblLcl(i)(0)
                                            Kolvo_10x11(Indx_10x11) = OldKolvoLcl - PrlUchnkKlv(10)
                                            OldKolvoLcl = PrlUchnkKlv(10)
                                            Indx_10x11 += 1
                                        End If
                                    End If
                                End If
                            End If
                            ' In this path obmnexp and spisano are written as the literal 0, not
                            ' copied from the source columns as in case 0. The remaining '?'
                            ' values bind by position in the order of the calls below.
                            Dim CmndTmpInsrt As New OleDbCommand("INSERT INTO [Tr_10] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,0,0,?)", TmpConStr)
                            CmndTmpInsrt.Parameters.AddWithValue("@title", LclTitle)
                            CmndTmpInsrt.Parameters.AddWithValue("@autor", LclAutor)
                            CmndTmpInsrt.Parameters.AddWithValue("@klass", LclKlass)
                            ' OldKolvoLcl is the merged quantity, possibly capped at
                            ' PrlUchnkKlv(10) by the block above.
                            CmndTmpInsrt.Parameters.AddWithValue("@kolvo", OldKolvoLcl)
                            CmndTmpInsrt.Parameters.AddWithValue("@predmtid", LclPredmtID)
                            TmpConStr.Open()
                            CmndTmpInsrt.ExecuteNonQuery()
                            TmpConStr.Close()
                            Application.DoEvents()
                        End If
                    Next

                    ' Reading [Tr_10] back gives the same column layout as in case 0, so the same
                    ' index-based steps apply.
                    Dim CmndTmpAddSrc As New OleDbCommand("SELECT * FROM [Tr_10]", TmpConStr)
                    Dim AdptrTmpAdd As OleDbDataAdapter = New OleDbDataAdapter(CmndTmpAddSrc)
                    Dim TblTmpAdd As DataTable = New DataTable

                    AdptrTmpAdd.Fill(TblTmpAdd)
                    Application.DoEvents()
                    DGV_Klass10.DataSource = TblTmpAdd
                    ' The removal options below act exactly as in case 0, walking rows from the
                    ' end so RemoveAt leaves unvisited indexes in place.
                    If RbttNoIzo.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            If DGV_Klass10.Rows(D).Cells(7).Value = 10 Then
                                DGV_Klass10.Rows.RemoveAt(D)
                            End If
                        Next
                    End If
                    If RbttNoMus.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            If DGV_Klass10.Rows(D).Cells(7).Value = 21 Then
                                DGV_Klass10.Rows.RemoveAt(D)
                            End If
                        Next
                    End If
                    If RbttNoTech.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            If DGV_Klass10.Rows(D).Cells(7).Value = 34 Then
                                DGV_Klass10.Rows.RemoveAt(D)
                            End If
                        Next
                    End If
                    If RbttNoFiz.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            If DGV_Klass10.Rows(D).Cells(7).Value = 36 Then
                                DGV_Klass10.Rows.RemoveAt(D)
                            End If
                        Next
                    End If
                    ' The subject totals are moved into IzoKabnt the same way as in case 0, so for
                    ' shared rows 12 and 13 each receive half.
                    If RbttKlvIzo.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            If DGV_Klass10.Rows(D).Cells(7).Value = 10 And DGV_Klass10.Rows(D).Cells(3).Value = "10" Then
                                IzoKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value
                                If IzoCnt = 0 Then IzoKabnt(12, 1) += UpDwnKlvIzo.Value
                                DGV_Klass10.Rows.RemoveAt(D)
                                IzoCnt += 1
                            ElseIf DGV_Klass10.Rows(D).Cells(7).Value = 10 And DGV_Klass10.Rows(D).Cells(3).Value = "10-11" Then
                                IzoKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                If IzoCntPrll = 0 Then IzoKabnt(12, 1) += UpDwnKlvIzo.Value / 2
                                IzoKabnt(13, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                If IzoCntPrll = 0 Then IzoKabnt(13, 1) += UpDwnKlvIzo.Value / 2
                                DGV_Klass10.Rows.RemoveAt(D)
                                IzoCntPrll += 1
                            Else

                            End If
                        Next
                    End If
                    ' MusKabnt transfer, the same as in case 0.
                    If RbttKlvMus.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            If DGV_Klass10.Rows(D).Cells(7).Value = 21 And DGV_Klass10.Rows(D).Cells(3).Value = "10" Then
                                MusKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value
                                If MusCnt = 0 Then MusKabnt(12, 1) += UpDwnKlvMusic.Value
                                DGV_Klass10.Rows.RemoveAt(D)
                                MusCnt += 1
                            ElseIf DGV_Klass10.Rows(D).Cells(7).Value = 21 And DGV_Klass10.Rows(D).Cells(3).Value = "10-11" Then
                                MusKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                If MusCntPrll = 0 Then MusKabnt(12, 1) += UpDwnKlvMusic.Value / 2
                                MusKabnt(13, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                If MusCntPrll = 0 Then MusKabnt(13, 1) += UpDwnKlvMusic.Value / 2
                                DGV_Klass10.Rows.RemoveAt(D)
                                MusCntPrll += 1
                            Else

                            End If
                        Next
                    End If
                    ' TehKabnt transfer, the same as in case 0, including the doubling by
                    ' ChkBoxTehnoX2.
                    If RbttKlvTech.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            If DGV_Klass10.Rows(D).Cells(7).Value = 34 And DGV_Klass10.Rows(D).Cells(3).Value = "10" Then
                                TehKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value
                                If TehCnt = 0 Then
                                    TehKabnt(12, 1) += UpDwnKlvTechno.Value
                                    If ChkBoxTehnoX2.Checked = True Then
                                        TehKabnt(12, 1) += UpDwnKlvTechno.Value
                                    End If
                                End If
                                DGV_Klass10.Rows.RemoveAt(D)
                                TehCnt += 1
                            ElseIf DGV_Klass10.Rows(D).Cells(7).Value = 34 And DGV_Klass10.Rows(D).Cells(3).Value = "10-11" Then
                                TehKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                If TehCntPrll = 0 Then
                                    TehKabnt(12, 1) += UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then
                                        TehKabnt(12, 1) += UpDwnKlvTechno.Value / 2
                                    End If
                                End If
                                TehKabnt(13, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                If TehCntPrll = 0 Then
                                    TehKabnt(13, 1) += UpDwnKlvTechno.Value / 2
                                    If ChkBoxTehnoX2.Checked = True Then
                                        TehKabnt(13, 1) += UpDwnKlvTechno.Value / 2
                                    End If
                                End If
                                DGV_Klass10.Rows.RemoveAt(D)
                                TehCntPrll += 1
                            Else

                            End If
                        Next
                    End If
                    ' FizKabnt transfer, the same as in case 0.
                    If RbttKlvFiz.Checked = True Then
                        For D As Integer = DGV_Klass10.RowCount - 1 To 0 Step -1
                            If DGV_Klass10.Rows(D).Cells(7).Value = 36 And DGV_Klass10.Rows(D).Cells(3).Value = "10" Then
                                FizKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value
                                If FizCnt = 0 Then FizKabnt(12, 1) += UpDwnKlvFizra.Value
                                DGV_Klass10.Rows.RemoveAt(D)
                                FizCnt += 1
                            ElseIf DGV_Klass10.Rows(D).Cells(7).Value = 36 And DGV_Klass10.Rows(D).Cells(3).Value = "10-11" Then
                                FizKabnt(12, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                If FizCntPrll = 0 Then FizKabnt(12, 1) += UpDwnKlvFizra.Value / 2
                                FizKabnt(13, 0) += DGV_Klass10.Rows(D).Cells(4).Value / 2
                                If FizCntPrll = 0 Then FizKabnt(13, 1) += UpDwnKlvFizra.Value / 2
                                DGV_Klass10.Rows.RemoveAt(D)
                                FizCntPrll += 1
                            Else

                            End If
                        Next
                    End If
                    ' Join mode folds rows with equal predmtid together, the same as in case 0. By
                    ' this point case 1 has already merged rows by title, class and author.
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass10.ColumnHeadersHeight = 35
                        DGV_Klass10.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass10.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass10.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass10.Columns(4).HeaderText = "Количество"
                        DGV_Klass10.Columns(0).Visible = False
                        DGV_Klass10.Columns(1).Visible = True
                        DGV_Klass10.Columns(2).Visible = False
                        DGV_Klass10.Columns(3).Visible = False
                        DGV_Klass10.Columns(4).Visible = True
                        DGV_Klass10.Columns(5).Visible = False
                        DGV_Klass10.Columns(6).Visible = False
                        DGV_Klass10.Columns(7).Visible = False
                        DGV_Klass10.Columns(1).Width = 500
                        DGV_Klass10.Columns(4).Width = 200
                        ' The bound is guarded the same way as in case 0, because the For upper
                        ' bound is fixed when the loop starts while intBeg shrinks.
                        Dim intBeg As Integer = DGV_Klass10.RowCount - 1
                        For i As Integer = 0 To intBeg
                            If i = intBeg Then  ' проверяем, что внешний цикл (по i) не вышел за рамки
                                Exit For
                            End If
                            For n As Integer = intBeg To i + 1 Step -1 ' внутренний цикл (по n), пробегает от конца до (i+1)
                                If DGV_Klass10.Rows(i).Cells(7).Value = DGV_Klass10.Rows(n).Cells(7).Value Then
                                    DGV_Klass10.Rows(i).Cells(4).Value += DGV_Klass10.Rows(n).Cells(4).Value
                                    DGV_Klass10.Rows.RemoveAt(n)
                                    intBeg -= 1
                                    Application.DoEvents()
                                End If
                            Next n
                        Next i
                        ' Subject names come from row predmtid - 1 of DT_UchPrdmt, the same as in
                        ' case 0.
                        For s As Integer = 0 To DGV_Klass10.RowCount - 1
                            DGV_Klass10.Rows(s).Cells(1).Value = DT_UchPrdmt(DGV_Klass10.Rows(s).Cells(7).Value - 1).Item(1)
                        Next
                    Else
                        ' Per-book layout, the same as in case 0.
                        DGV_Klass10.ColumnHeadersHeight = 35
                        DGV_Klass10.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass10.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass10.Columns(1).HeaderText = "Наименование"
                        DGV_Klass10.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass10.Columns(4).HeaderText = "Колво"
                        DGV_Klass10.Columns(0).Visible = False
                        DGV_Klass10.Columns(1).Visible = True
                        DGV_Klass10.Columns(2).Visible = True
                        DGV_Klass10.Columns(3).Visible = False
                        DGV_Klass10.Columns(4).Visible = True
                        DGV_Klass10.Columns(5).Visible = False
                        DGV_Klass10.Columns(6).Visible = False
                        DGV_Klass10.Columns(7).Visible = False
                        DGV_Klass10.Columns(1).Width = 300
                        DGV_Klass10.Columns(2).Width = 300
                        DGV_Klass10.Columns(4).Width = 100
                    End If
            End Select
            ' Sorts by column 1, which holds the book title in per-book mode or the subject name
            ' in join mode. This runs only when the handler did not leave early on an empty
            ' result.
            DGV_Klass10.Sort(DGV_Klass10.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            ' BttDataNewReading stays disabled after a class has been loaded this way. The early
            ' exits above do not reach this line.
            BttDataNewReading.Enabled = False
            ' The wait picture is hidden once the grid is filled, sorted and laid out.
            PicBoxWait.Visible = False
        End If
    End Sub
End Class
