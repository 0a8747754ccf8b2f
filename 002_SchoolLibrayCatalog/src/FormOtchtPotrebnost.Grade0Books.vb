' Handles a switch to the preparatory-class parallel (klass '0'). It reads that parallel's
' textbooks from the database on LclConStr, stages them in table Tr_00 on TmpConStr, and shows the
' staged rows in DGV_Klass00. ReqType picks how rows are staged: case 0 copies them one for one,
' and case 1 first merges rows with the same title, class and author. Both cases then apply the
' same subject handling. Subjects 10, 21, 34 and 36 can be dropped, or their counts moved into row
' 0 of IzoKabnt, MusKabnt, TehKabnt and FizKabnt. An optional last step collapses the grid to one
' row per subject, named from DT_UchPrdmt.
Imports System.Data.OleDb
Imports unvell.ReoGrid
Imports unvell.ReoGrid.Factory
Imports Unvell.ReoGrid.IO
Imports unvell.ReoGrid.Utils

Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change of this radio button, but it acts only when grade 0 exists and the
    ''' button has become checked; unchecking does nothing here. All work runs on the UI thread, so
    ''' the Application.DoEvents calls keep the form repainting between database steps.
    ''' </summary>
    Private Sub RBttKlassSelect0_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect0.CheckedChanged
        ' Kl00YesNo must hold exactly "Klass0ExistsYes"; any other value, including Nothing,
        ' leaves the form untouched.
        If Kl00YesNo <> "Klass0ExistsYes" Then Exit Sub
        If RBttKlassSelect0.Checked = True Then
            ' The wait picture stays visible until one of the exits below hides it. Auto-create
            ' and both export buttons are disabled, while adding a selected book is allowed.
            PicBoxWait.Visible = True
            BttAutoCreate.Enabled = False
            BttAddBookSelected.Enabled = True
            BttMoveToExlParll.Enabled = False
            BttMoveToExlPrdmt.Enabled = False
            ' Only the grade 0 group box is shown and enabled; boxes 01 to 12 are hidden and
            ' disabled, so one parallel's grid is visible at a time.
            GrBoxKlss00.Enabled = True
            GrBoxKlss00.Visible = True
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
            GrBoxKlss10.Enabled = False
            GrBoxKlss10.Visible = False
            GrBoxKlss11.Enabled = False
            GrBoxKlss11.Visible = False
            GrBoxKlss12.Enabled = False
            GrBoxKlss12.Visible = False
            ' Set to 0, the same index this handler uses for PrlUchnkKlv and for the first
            ' dimension of IzoKabnt, MusKabnt, TehKabnt and FizKabnt.
            vParallelPotrebSelect = 0

            ' Shows PrlUchnkKlv(0); index 0 is used throughout this handler.
            LblPrllUchnKlvVal.Text = PrlUchnkKlv(0)

            ' Gives the form a chance to paint the wait picture and the new control states before
            ' the blocking queries start.
            Application.DoEvents()
            ' The WHERE text is built by plain concatenation, so WhereObmen, WhereOlded and
            ' WhereSpisn2 must carry their own AND joins. WhereSpisn must end with a space,
            ' because "FROM" is appended directly after it.
            WhereKlass = "([FPU].[klass]='0')"
            ' Only ReqType 0 and 1 are handled. Any other value skips to the sort at the end,
            ' which then works on whatever the grid already holds.
            Select Case ReqType
                Case 0 ' Free_I_S_R_V //Kolvo//
                    ' Tr_00 is emptied first, so the grid shows only rows written by this run.
                    ' Reading from the source tables uses the separate connection LclConStr.
                    Dim QqBaseDel As New OleDbCommand("DELETE * FROM [Tr_00]", TmpConStr) 'ready_Y
                    TmpConStr.Open()
                    QqBaseDel.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()

                    ' Result columns are used by position. Column 1 goes to title, 2 to autor, 3
                    ' to klass, 4 to kolvo, 5 to obmnexp, 6 to spisano and 7 to predmtid. Column 0
                    ' is not copied in this case.
                    Dim QqBaseSelect As New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr) 'ready_Y
                    Dim BaseDataAdapter As New OleDbDataAdapter(QqBaseSelect)
                    Dim BaseDataTable As New DataTable
                    ' Fill opens LclConStr itself when it is closed and closes it again
                    ' afterwards.
                    BaseDataAdapter.Fill(BaseDataTable)
                    ' With no books for klass '0', the user is told that no deficit or surplus can
                    ' be found, the grid is cleared and the handler leaves early. The early exit
                    ' skips the final sort and leaves BttDataNewReading as it was.
                    If BaseDataTable.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели подготовительных классов." & vbNewLine & _
                               "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        DGV_Klass00.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    End If

                    ' Each source row gets its own INSERT, with TmpConStr opened and closed around
                    ' it. A failing insert throws out of the loop, leaving the connection open and
                    ' Tr_00 partly filled.
                    For i As Integer = 0 To BaseDataTable.Rows.Count - 1
                        Dim QqBaseAdd As New OleDbCommand("INSERT INTO [Tr_00] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,?,?,?)", TmpConStr) 'ready_Y
                        QqBaseAdd.Parameters.AddWithValue("@title", BaseDataTable(i)(1).ToString())
                        QqBaseAdd.Parameters.AddWithValue("@autor", BaseDataTable(i)(2).ToString())
                        QqBaseAdd.Parameters.AddWithValue("@klass", BaseDataTable(i)(3).ToString())
                        QqBaseAdd.Parameters.AddWithValue("@kolvo", BaseDataTable(i)(4))
                        QqBaseAdd.Parameters.AddWithValue("@obmnexp", BaseDataTable(i)(5))
                        QqBaseAdd.Parameters.AddWithValue("@spisano", BaseDataTable(i)(6))
                        QqBaseAdd.Parameters.AddWithValue("@predmtid", BaseDataTable(i)(7))
                        TmpConStr.Open()
                        QqBaseAdd.ExecuteNonQuery()
                        TmpConStr.Close()
                    Next
                    Application.DoEvents()

                    ' Reads the staged rows back and binds them to the grid. From here on, all
                    ' filtering and merging work on grid rows by cell position, treating cell 4 as
                    ' the count and cell 7 as the subject id.
                    Dim QqView As New OleDbCommand("SELECT * FROM [Tr_00]", TmpConStr) 'ready_Y
                    Dim ViewData As New OleDbDataAdapter(QqView)
                    Dim DtViewData As New DataTable
                    ViewData.Fill(DtViewData)
                    '*********************************************************************************
                    DGV_Klass00.DataSource = DtViewData
                    ' RbttNoIzo, RbttNoMus, RbttNoTech and RbttNoFiz each delete every row of one
                    ' subject id: 10, 21, 34 or 36. The loops run from the last row down, so
                    ' RemoveAt never shifts a row that has not yet been checked.
                    If RbttNoIzo.Checked = True Then
                        For u = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(u).Cells(7).Value = 10 Then
                                DGV_Klass00.Rows.RemoveAt(u)
                            End If
                        Next
                    End If
                    If RbttNoMus.Checked = True Then
                        For u = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(u).Cells(7).Value = 21 Then
                                DGV_Klass00.Rows.RemoveAt(u)
                            End If
                        Next
                    End If
                    If RbttNoTech.Checked = True Then
                        For u = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(u).Cells(7).Value = 34 Then
                                DGV_Klass00.Rows.RemoveAt(u)
                            End If
                        Next
                    End If
                    If RbttNoFiz.Checked = True Then
                        For u = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(u).Cells(7).Value = 36 Then
                                DGV_Klass00.Rows.RemoveAt(u)
                            End If
                        Next
                    End If
                    '********************* ИЗО ***********************************************
                    If RbttKlvIzo.Checked = True Then
                        ' The RbttKlv options move one subject out of the grid into a running
                        ' total. Example: two rows of subject 10 with counts 25 and 30, and
                        ' UpDwnKlvIzo at 2, add 55 to IzoKabnt(0, 0) and 2 to IzoKabnt(0, 1). Both
                        ' cells are added to rather than assigned, so their earlier values are
                        ' kept and grow.
                        Dim Izocntr = 0
                        For r = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(r).Cells(7).Value = 10 Then
                                IzoKabnt(0, 0) += DGV_Klass00.Rows(r).Cells(4).Value
                                ' Izocntr makes the UpDwnKlvIzo value count once per pass, however
                                ' many rows match. With no matching rows, neither cell changes.
                                If Izocntr = 0 Then
                                    IzoKabnt(0, 1) = IzoKabnt(0, 1) + UpDwnKlvIzo.Value
                                End If
                                DGV_Klass00.Rows.RemoveAt(r)
                                Izocntr += 1
                            End If
                        Next
                    End If
                    '********************* Музыка ***********************************************
                    If RbttKlvMus.Checked = True Then
                        ' Same pattern for subject 21, using MusKabnt and UpDwnKlvMusic.
                        Dim Muzcntr = 0
                        For j = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(j).Cells(7).Value = 21 Then
                                MusKabnt(0, 0) += DGV_Klass00.Rows(j).Cells(4).Value
                                If Muzcntr = 0 Then
                                    MusKabnt(0, 1) = MusKabnt(0, 1) + UpDwnKlvMusic.Value
                                End If
                                DGV_Klass00.Rows.RemoveAt(j)
                                Muzcntr += 1
                            End If
                        Next
                    End If
                    '********************* Технология ***********************************************
                    If RbttKlvTech.Checked = True Then
                        ' Same pattern for subject 34, using TehKabnt and UpDwnKlvTechno.
                        Dim Techcntr = 0
                        For k = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(k).Cells(7).Value = 34 Then
                                TehKabnt(0, 0) += DGV_Klass00.Rows(k).Cells(4).Value
                                If Techcntr = 0 Then
                                    TehKabnt(0, 1) = TehKabnt(0, 1) + UpDwnKlvTechno.Value
                                End If
                                DGV_Klass00.Rows.RemoveAt(k)
                                Techcntr += 1
                            End If
                        Next
                    End If
                    '********************* Физкультура ***********************************************
                    If RbttKlvFiz.Checked = True Then
                        ' Same pattern for subject 36, using FizKabnt and UpDwnKlvFizra. Because
                        ' the RbttNo filters run first, a subject already removed by them adds
                        ' nothing to these totals.
                        Dim Fizcntr = 0
                        For p = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(p).Cells(7).Value = 36 Then
                                FizKabnt(0, 0) += DGV_Klass00.Rows(p).Cells(4).Value
                                If Fizcntr = 0 Then
                                    FizKabnt(0, 1) = FizKabnt(0, 1) + UpDwnKlvFizra.Value
                                End If
                                DGV_Klass00.Rows.RemoveAt(p)
                                Fizcntr += 1
                            End If
                        Next
                    End If
                    ' Subject view: only cells 1 and 4 stay visible. Rows are merged so each
                    ' subject id appears once with its counts summed, and then cell 1 is
                    ' overwritten with the subject name.
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass00.ColumnHeadersHeight = 35
                        DGV_Klass00.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass00.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass00.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass00.Columns(4).HeaderText = "Количество"
                        DGV_Klass00.Columns(0).Visible = False
                        DGV_Klass00.Columns(1).Visible = True
                        DGV_Klass00.Columns(2).Visible = False
                        DGV_Klass00.Columns(3).Visible = False
                        DGV_Klass00.Columns(4).Visible = True
                        DGV_Klass00.Columns(5).Visible = False
                        DGV_Klass00.Columns(6).Visible = False
                        DGV_Klass00.Columns(7).Visible = False
                        DGV_Klass00.Columns(1).Width = 500
                        DGV_Klass00.Columns(4).Width = 200

                        Dim JntStr As Integer
                        ' JntStr holds the index of the last row and shrinks by one with each
                        ' removal.
                        JntStr = DGV_Klass00.RowCount() - 1
                        ' A VB For evaluates its upper bound once, so i keeps running up to the
                        ' original last index. The i = JntStr check stops at the current last row,
                        ' and for any larger i the inner loop has an empty range and does nothing.
                        For i = 0 To JntStr
                            If i = JntStr Then
                                Exit For
                            End If
                            ' Scans from the end down toward i and removes matches; only row j and
                            ' rows above it are removed, so indices below j stay valid. Example:
                            ' subject ids 5, 3, 5, 3 with counts 10, 4, 6, 2 become subject 5 with
                            ' 16 and subject 3 with 6.
                            For j = JntStr To i + 1 Step -1
                                If DGV_Klass00.Rows(i).Cells(7).Value = DGV_Klass00.Rows(j).Cells(7).Value Then
                                    DGV_Klass00.Rows(i).Cells(4).Value += DGV_Klass00.Rows(j).Cells(4).Value
                                    DGV_Klass00.Rows.RemoveAt(j)
                                    JntStr -= 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next

                        ' Subject id n is looked up at row n - 1 of DT_UchPrdmt, and that row's
                        ' second column becomes the displayed name. An id of 0, or one beyond the
                        ' table's rows, throws here.
                        For i = 0 To DGV_Klass00.RowCount - 1
                            DGV_Klass00.Rows(i).Cells(1).Value = DT_UchPrdmt(DGV_Klass00.Rows(i).Cells(7).Value - 1)(1)
                        Next
                    Else
                        ' Book view: cells 1, 2 and 4 stay visible; cells 0, 3, 5, 6 and 7 are
                        ' hidden.
                        DGV_Klass00.ColumnHeadersHeight = 35
                        DGV_Klass00.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass00.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass00.Columns(1).HeaderText = "Наименование"
                        DGV_Klass00.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass00.Columns(4).HeaderText = "Колво"
                        DGV_Klass00.Columns(0).Visible = False
                        DGV_Klass00.Columns(1).Visible = True
                        DGV_Klass00.Columns(2).Visible = True
                        DGV_Klass00.Columns(3).Visible = False
                        DGV_Klass00.Columns(4).Visible = True
                        DGV_Klass00.Columns(5).Visible = False
                        DGV_Klass00.Columns(6).Visible = False
                        DGV_Klass00.Columns(7).Visible = False

                        DGV_Klass00.Columns(1).Width = 300
                        DGV_Klass00.Columns(2).Width = 300
                        DGV_Klass00.Columns(4).Width = 100
                    End If

                ' Case 1 merges duplicate books before staging. Rows with the same title, class
                ' and author become one Tr_00 row whose count is their sum.
                Case 1                        '//Fnc_Iss_Sp_Vpis (готово)
                    Dim QqBaseDel As New OleDbCommand("DELETE * FROM [Tr_00]", TmpConStr) ' Рабочая, удаляет все строки
                    TmpConStr.Open()
                    QqBaseDel.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()

                    ' Uses the same source query and the same empty check as case 0.
                    Dim QqDt0102UchPrd0102 As New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim DtDt0102UchPrd0102 As New OleDbDataAdapter(QqDt0102UchPrd0102)
                    Dim DgDt0102UchPrd0102 As New DataTable
                    DtDt0102UchPrd0102.Fill(DgDt0102UchPrd0102)
                    Application.DoEvents()
                    If DgDt0102UchPrd0102.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели подготовительных классов." & vbNewLine & _
                               "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        DGV_Klass00.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    End If
                    ' These arrays have one slot per source row, so the merge loop can compare and
                    ' mark rows without touching the DataTable.
                    Dim Ttl01NmUch(DgDt0102UchPrd0102.Rows.Count - 1) As String
                    Dim Ttl02NmAvt(DgDt0102UchPrd0102.Rows.Count - 1) As String
                    Dim Ttl03NmKls(DgDt0102UchPrd0102.Rows.Count - 1) As String
                    Dim Ttl04Kolvo(DgDt0102UchPrd0102.Rows.Count - 1) As Integer
                    Dim Ttl00IdBook(DgDt0102UchPrd0102.Rows.Count - 1) As Integer
                    Dim CntVstna As Integer = 0 '//Совпадение учебников//
                    Dim DrDt0102UchBook(DgDt0102UchPrd0102.Rows.Count - 1) As DataRow
                    Dim Ttl07PrdID(DgDt0102UchPrd0102.Rows.Count - 1) As String
                    ' The arrays are filled in result order. Ttl01NmUch is column 1, Ttl02NmAvt
                    ' column 2, Ttl03NmKls column 3, Ttl04Kolvo the count in column 4, and Ttl07PrdID
                    ' the subject id in column 7.
                    For i As Integer = 0 To DgDt0102UchPrd0102.Rows.Count - 1
                        ' CntVstna ends equal to the row count and bounds both merge loops.
                        CntVstna += 1
                        Ttl00IdBook(i) = DgDt0102UchPrd0102(i)(0)
                        Ttl01NmUch(i) = DgDt0102UchPrd0102(i)(1)
                        Ttl02NmAvt(i) = DgDt0102UchPrd0102(i)(2)
                        Ttl03NmKls(i) = DgDt0102UchPrd0102(i)(3)
                        Ttl04Kolvo(i) = DgDt0102UchPrd0102(i)(4)
                        Ttl07PrdID(i) = DgDt0102UchPrd0102(i)(7)
                    Next
                    ' For each row not yet folded into an earlier one, this sums its count with
                    ' all later rows that share its key and inserts one row.
                    For d = 0 To CntVstna - 1
                        ' An empty title marks a row already folded into an earlier one, so it is
                        ' skipped. A source row whose title is itself empty is skipped the same
                        ' way.
                        If Ttl01NmUch(d) <> "" Then '//Совпадают учебники//
                            ' The starting count comes straight from the DataTable and equals
                            ' Ttl04Kolvo(d).
                            Dim KolvoKlsSm As Integer = DgDt0102UchPrd0102(d)(4)
                            ' The key is title, class and author joined with no separator.
                            ' Example: two rows with the same three values and counts 12 and 8
                            ' give one insert with kolvo 20.
                            Dim NamePrm1 As String = Ttl01NmUch(d) & Ttl03NmKls(d) & Ttl02NmAvt(d)
                            Dim NameBk As String = Ttl01NmUch(d)
                            Dim KlsBk As String = Ttl03NmKls(d)
                            Dim AvtBk As String = Ttl02NmAvt(d)
                            Dim PrdIdBk As Integer = Ttl07PrdID(d)
                            ' Only later rows are scanned, because earlier rows have already
                            ' either been inserted or been folded into another key.
                            For p = d + 1 To CntVstna - 1
                                Dim NamePrm2 As String = Ttl01NmUch(p) & Ttl03NmKls(p) & Ttl02NmAvt(p)
                                If NamePrm1 = NamePrm2 Then
                                    KolvoKlsSm += Ttl04Kolvo(p)
                                    ' Clearing the later title stops that row from being inserted
                                    ' again or counted into another key.
                                    Ttl01NmUch(p) = ""
                                End If
                            Next
                            ' In the insert, title takes column 1, autor takes column 2 (AvtBk) and
                            ' klass takes column 3 (KlsBk). obmnexp and spisano are written as 0
                            ' for merged rows.
                            Dim QqAddToBase As New OleDbCommand("INSERT INTO [Tr_00] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,0,0,?)", TmpConStr)
                            QqAddToBase.Parameters.AddWithValue("@title", NameBk)
                            QqAddToBase.Parameters.AddWithValue("@autor", AvtBk)
                            QqAddToBase.Parameters.AddWithValue("@klass", KlsBk)
                            QqAddToBase.Parameters.AddWithValue("@kolvo", KolvoKlsSm)
                            ' Ttl07PrdID holds the id as a string; it is converted to Integer when
                            ' assigned to PrdIdBk.
                            QqAddToBase.Parameters.AddWithValue("@predmtid", PrdIdBk)
                            ' The connection is opened and closed around every merged row, as in
                            ' case 0.
                            TmpConStr.Open()
                            QqAddToBase.ExecuteNonQuery()
                            TmpConStr.Close()
                            Application.DoEvents()
                        End If
                    Next

                    ' From here the grid handling matches case 0: staged rows are bound, filtered
                    ' by subject, optionally totalled into the four subject arrays, and shown in
                    ' subject or book view.
                    Dim QqView As New OleDbCommand("SELECT * FROM [Tr_00]", TmpConStr) 'ready_Y
                    Dim ViewData As New OleDbDataAdapter(QqView)
                    Dim DtViewData As New DataTable
                    ViewData.Fill(DtViewData)
                    Application.DoEvents()

                    DGV_Klass00.DataSource = DtViewData
                    ' Drops subject ids 10, 21, 34 and 36 when their RbttNo option is checked,
                    ' walking backward so removals do not skip rows.
                    If RbttNoIzo.Checked = True Then
                        For u = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(u).Cells(7).Value = 10 Then
                                DGV_Klass00.Rows.RemoveAt(u)
                            End If
                        Next
                    End If
                    If RbttNoMus.Checked = True Then
                        For u = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(u).Cells(7).Value = 21 Then
                                DGV_Klass00.Rows.RemoveAt(u)
                            End If
                        Next
                    End If
                    If RbttNoTech.Checked = True Then
                        For u = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(u).Cells(7).Value = 34 Then
                                DGV_Klass00.Rows.RemoveAt(u)
                            End If
                        Next
                    End If
                    If RbttNoFiz.Checked = True Then
                        For u = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(u).Cells(7).Value = 36 Then
                                DGV_Klass00.Rows.RemoveAt(u)
                            End If
                        Next
                    End If
                    '********************* ИЗО ***********************************************
                    If RbttKlvIzo.Checked = True Then
                        ' Moves subject 10 counts into IzoKabnt(0, 0) and adds UpDwnKlvIzo once to
                        ' IzoKabnt(0, 1), only when at least one row matches.
                        Dim Izocntr = 0
                        For r = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(r).Cells(7).Value = 10 Then
                                IzoKabnt(0, 0) += DGV_Klass00.Rows(r).Cells(4).Value
                                If Izocntr = 0 Then
                                    IzoKabnt(0, 1) = IzoKabnt(0, 1) + UpDwnKlvIzo.Value
                                End If
                                DGV_Klass00.Rows.RemoveAt(r)
                                Izocntr += 1
                            End If
                        Next
                    End If
                    '********************* Музыка ***********************************************
                    If RbttKlvMus.Checked = True Then
                        ' Moves subject 21 counts into MusKabnt(0, 0) and adds UpDwnKlvMusic once
                        ' to MusKabnt(0, 1).
                        Dim Muzcntr = 0
                        For j = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(j).Cells(7).Value = 21 Then
                                MusKabnt(0, 0) += DGV_Klass00.Rows(j).Cells(4).Value
                                If Muzcntr = 0 Then
                                    MusKabnt(0, 1) = MusKabnt(0, 1) + UpDwnKlvMusic.Value
                                End If
                                DGV_Klass00.Rows.RemoveAt(j)
                                Muzcntr += 1
                            End If
                        Next
                    End If
                    '********************* Технология ***********************************************
                    If RbttKlvTech.Checked = True Then
                        ' Moves subject 34 counts into TehKabnt(0, 0) and adds UpDwnKlvTechno once
                        ' to TehKabnt(0, 1).
                        Dim Techcntr = 0
                        For k = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(k).Cells(7).Value = 34 Then
                                TehKabnt(0, 0) += DGV_Klass00.Rows(k).Cells(4).Value
                                If Techcntr = 0 Then
                                    TehKabnt(0, 1) = TehKabnt(0, 1) + UpDwnKlvTechno.Value
                                End If
                                DGV_Klass00.Rows.RemoveAt(k)
                                Techcntr += 1
                            End If
                        Next
                    End If
                    '********************* Физкультура ***********************************************
                    If RbttKlvFiz.Checked = True Then
                        ' Moves subject 36 counts into FizKabnt(0, 0) and adds UpDwnKlvFizra once
                        ' to FizKabnt(0, 1).
                        Dim Fizcntr = 0
                        For p = DGV_Klass00.RowCount - 1 To 0 Step -1
                            If DGV_Klass00.Rows(p).Cells(7).Value = 36 Then
                                FizKabnt(0, 0) += DGV_Klass00.Rows(p).Cells(4).Value
                                If Fizcntr = 0 Then
                                    FizKabnt(0, 1) = FizKabnt(0, 1) + UpDwnKlvFizra.Value
                                End If
                                DGV_Klass00.Rows.RemoveAt(p)
                                Fizcntr += 1
                            End If
                        Next
                    End If
                    ' Collapses rows to one per subject id with summed counts; the merged count
                    ' stays in cell 4.
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass00.ColumnHeadersHeight = 35
                        DGV_Klass00.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass00.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass00.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass00.Columns(4).HeaderText = "Количество"
                        DGV_Klass00.Columns(0).Visible = False
                        DGV_Klass00.Columns(1).Visible = True
                        DGV_Klass00.Columns(2).Visible = False
                        DGV_Klass00.Columns(3).Visible = False
                        DGV_Klass00.Columns(4).Visible = True
                        DGV_Klass00.Columns(5).Visible = False
                        DGV_Klass00.Columns(6).Visible = False
                        DGV_Klass00.Columns(7).Visible = False
                        DGV_Klass00.Columns(1).Width = 500
                        DGV_Klass00.Columns(4).Width = 200

                        Dim JntStr As Integer
                        JntStr = DGV_Klass00.RowCount() - 1
                        ' The i = JntStr exit and the shrinking JntStr work as in case 0's merge,
                        ' keeping both indices inside the current rows.
                        For i = 0 To JntStr
                            If i = JntStr Then
                                Exit For
                            End If
                            For j = JntStr To i + 1 Step -1
                                If DGV_Klass00.Rows(i).Cells(7).Value = DGV_Klass00.Rows(j).Cells(7).Value Then
                                    DGV_Klass00.Rows(i).Cells(4).Value += DGV_Klass00.Rows(j).Cells(4).Value
                                    DGV_Klass00.Rows.RemoveAt(j)
                                    JntStr -= 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next

                        ' Replaces cell 1 with the subject name taken from DT_UchPrdmt at row id -
                        ' 1.
                        For i = 0 To DGV_Klass00.RowCount - 1
                            DGV_Klass00.Rows(i).Cells(1).Value = DT_UchPrdmt(DGV_Klass00.Rows(i).Cells(7).Value - 1)(1)
                        Next
                    Else
                        DGV_Klass00.ColumnHeadersHeight = 35
                        DGV_Klass00.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass00.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass00.Columns(1).HeaderText = "Наименование"
                        DGV_Klass00.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass00.Columns(4).HeaderText = "Колво"
                        DGV_Klass00.Columns(0).Visible = False
                        DGV_Klass00.Columns(1).Visible = True
                        DGV_Klass00.Columns(2).Visible = True
                        DGV_Klass00.Columns(3).Visible = False
                        DGV_Klass00.Columns(4).Visible = True
                        DGV_Klass00.Columns(5).Visible = False
                        DGV_Klass00.Columns(6).Visible = False
                        DGV_Klass00.Columns(7).Visible = False

                        DGV_Klass00.Columns(1).Width = 300
                        DGV_Klass00.Columns(2).Width = 300
                        DGV_Klass00.Columns(4).Width = 100
                    End If
            End Select
            ' Sorts by cell 1, which holds the subject name in subject view and the title in book
            ' view.
            DGV_Klass00.Sort(DGV_Klass00.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            ' BttDataNewReading is disabled only after a run that reaches this point; the
            ' empty-data exits leave it unchanged.
            BttDataNewReading.Enabled = False
            PicBoxWait.Visible = False
        End If
    End Sub
End Class
