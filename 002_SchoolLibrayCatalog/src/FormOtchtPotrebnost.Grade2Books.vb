' Runs when the grade-2 option is selected on this needs report form. It queries SchoolBook joined
' to FPU for textbooks whose FPU klass is "2", "1-2" or "1-2-3-4", and writes them into the
' scratch table Tr_02. It then reads Tr_02 back and binds it to DGV_Klass02. ReqType chooses the
' mode: 0 copies each row unchanged, and 1 merges rows with the same title, klass and author into
' one count. In mode 1 with auto-create, the counts of shared 1-2 and 1-2-3-4 books come from
' form-level arrays, which it reads and updates in step with the Indx_1x2 and Indx_1x2x3x4
' counters. After loading, radio options drop or collect rows for subject ids 10, 21, 34 and 36
' into shared classroom arrays, and a checkbox can collapse rows by subject.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A single handler does all the work: it loads the data, filters it, merges it, lays out the
    ''' grid and sorts it. The two Select Case branches repeat most of the steps after loading, so a
    ''' change to filtering or layout must be made in both.
    ''' </summary>
    Private Sub RBttKlassSelect2_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect2.CheckedChanged
        ' CheckedChanged also fires when the button is cleared. The whole body runs only on the
        ' transition to checked, so leaving grade 2 does nothing.
        If RBttKlassSelect2.Checked = True Then
            Dim TmpSpsnKlss02 As String
            Dim i, j As Integer
            Dim H, C, B, cj As Integer
            Dim KolvoIzo, KolvoMus, KolvoTech, KolvoFiz As Integer
            Dim CmndTmpInsert, CmndTmpDelete, CmndTmpSelect As OleDbCommand
            Dim DtAdptTmp, Klss02DtAdpt As OleDbDataAdapter
            Dim DtTbleTmp, Klss02DtTble As DataTable
            Dim CmndSelect, CmndSelect4 As OleDbCommand, DtAdptr, DTadptr4 As OleDbDataAdapter
            Dim DtTble, DtTble4 As DataTable
            Dim Indx_p, varRow, J_start, WhrKlss02, KolvoStrok As Integer
            Dim CmndDlt As OleDbCommand
            Dim OsnvaName(), AutorName(), KlassName(), FullUchName() As String
            Dim KolvoRow04(), ID_Book02() As Integer
            Dim IDroww_1x2x3x4() As DataRow
            Dim KolvoBook02 As Integer
            Dim CmndSelect2, CmndSelect03 As OleDbCommand
            Dim DtAdptr2, DTadptr03 As OleDbDataAdapter
            Dim DtTble2, DtTble03 As DataTable
            Dim FiltrIDKlss02 As String
            Dim KolvoRow02 As Integer
            Dim TmpFilename2 As String
            Dim fullUchb02, fullUchb As String
            Dim TmpKlass02, TmpTitle02, TmpAutor02 As String
            Dim idPredmt02, ukvo_1x2, ukvo_1x2x3x4, ukvo_5, kolvoUchebn02, kolvoUchebnik, klassUchebn02, klassUchebnik, IndxRow, IndxCol As Integer
            Dim CmndSelect02 As OleDbCommand
            Dim DtAdptr02 As OleDbDataAdapter
            Dim DtTble02 As DataTable
            Dim booNovoeSpisano02, booNovoeSpisano3, booNovoeSpisano4, varInteger As Integer
            Dim cm As DataGridViewCell
            Dim razdelPUtxt() As String
            Dim razdelPUint() As Integer
            Dim KabntArr(,) As Double
#Disable Warning BC42105 ' Функция не всех путей возвращает значение
#Disable Warning BC42105 ' Функция не всех путей возвращает значение

#Disable Warning BC42105 ' Функция не всех путей возвращает значение
            ' The wait picture appears here and is hidden on each exit path below. The
            ' Application.DoEvents calls give it a chance to paint during the long database work.
            PicBoxWait.Visible = True
            BttAutoCreate.Enabled = False
            BttAddBookSelected.Enabled = True
            BttMoveToExlParll.Enabled = False
            BttMoveToExlPrdmt.Enabled = False
            ' Only the grade-2 group box is left enabled and visible. Every other grade's box is
            ' disabled and hidden, so one parallel's controls show at a time.
            GrBoxKlss02.Enabled = True
            GrBoxKlss02.Visible = True
            GrBoxKlss00.Enabled = False
            GrBoxKlss00.Visible = False
            GrBoxKlss01.Enabled = False
            GrBoxKlss01.Visible = False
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

            ' ПРОФИЦИТ и ДЕФИЦИТ
            vParallelPotrebSelect = 2
            ' PrlUchnkKlv(2) is shown in the label and is also the amount grade 2 takes from a
            ' shared 1-2-3-4 book in the auto-create split below.
            LblPrllUchnKlvVal.Text = PrlUchnkKlv(2)
            Application.DoEvents()
            ' Resetting both counters makes the auto-create lookups in Case 1 start at the first
            ' entry of Kolvo_1x2 and Kolvo_1x2x3x4 on every run. Rows must therefore come back
            ' from the query in the same order those arrays were filled.
            Indx_1x2 = 0
            Indx_1x2x3x4 = 0
            ' Chr(39) is the single quote, so the fragment reads ([FPU].[klass]='2' Or ... ='1-2'
            ' Or ... ='1-2-3-4'). Rows shared with grade 1 or with grades 1 through 4 are included
            ' alongside pure grade-2 rows.
            WhereKlass = "([FPU].[klass]=" & Chr(39) & "2" & Chr(39) & " Or [FPU].[klass]=" & Chr(39) & "1-2" & Chr(39) & " Or [FPU].[klass]=" & Chr(39) & "1-2-3-4" & Chr(39) & ")"

            ' ReqType 0 copies rows as they are and 1 merges duplicates. Any other value loads
            ' nothing, so the sort at the end applies to whatever the grid already holds.
            Select Case ReqType
                ' Оптимальное сочетание
                Case 0
                    ' Очистка временной таблицы Tmp2
                    CmndTmpDelete = New OleDbCommand("DELETE * FROM [Tr_02]", TmpConStr)
                    ' The connection is opened and closed around each command rather than held
                    ' open. Every later Tr_02 command follows the same pattern.
                    TmpConStr.Open()
                    CmndTmpDelete.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()
                    ' Класс 2-х классов
                    CmndTmpSelect = New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2 & "", LclConStr)
                    Klss02DtAdpt = New OleDbDataAdapter(CmndTmpSelect)
                    Klss02DtTble = New DataTable
                    Klss02DtAdpt.Fill(Klss02DtTble)
                    ' An empty result clears the grid and leaves the handler early. The button and
                    ' group-box states set above stay as they were set.
                    If Klss02DtTble.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 2-х классов." & Chr(13) & Chr(10) & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        DGV_Klass02.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    End If
                    ' Columns 1 to 7 of each query row are copied; column 0 is not. One INSERT is
                    ' built and executed per row.
                    For H = 0 To Klss02DtTble.Rows.Count - 1
                        CmndTmpInsert = New OleDbCommand("INSERT INTO [Tr_02] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,?,?,?)", TmpConStr)
                        CmndTmpInsert.Parameters.AddWithValue("@title", Klss02DtTble.Rows(H).Item(1).ToString())
                        CmndTmpInsert.Parameters.AddWithValue("@autor", Klss02DtTble.Rows(H).Item(2).ToString())
                        CmndTmpInsert.Parameters.AddWithValue("@klass", Klss02DtTble.Rows(H).Item(3).ToString())
                        CmndTmpInsert.Parameters.AddWithValue("@kolvo", Klss02DtTble.Rows(H).Item(4))
                        CmndTmpInsert.Parameters.AddWithValue("@obmnexp", Klss02DtTble.Rows(H).Item(5))
                        CmndTmpInsert.Parameters.AddWithValue("@spisano", Klss02DtTble.Rows(H).Item(6))
                        CmndTmpInsert.Parameters.AddWithValue("@predmtid", Klss02DtTble.Rows(H).Item(7))
                        TmpConStr.Open()
                        CmndTmpInsert.ExecuteNonQuery()
                        TmpConStr.Close()
                    Next
                    Application.DoEvents()
                    ' Класс 2-х классов
                    CmndSelect = New OleDbCommand("SELECT * FROM [Tr_02]", TmpConStr)
                    DtAdptr = New OleDbDataAdapter(CmndSelect)
                    DtTble = New DataTable
                    DtAdptr.Fill(DtTble)
                    Application.DoEvents()
                    ' RemoveAt on rows of this bound grid acts on DtTble only. Nothing writes
                    ' DtTble back, so Tr_02 in the database keeps every inserted row.
                    DGV_Klass02.DataSource = DtTble
                    ' Изо
                    If RbttNoIzo.Checked = True Then
                        ' Walking from the last row to the first means a removal never shifts a
                        ' row that is still to be visited. Every later removal loop relies on
                        ' this.
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            ' The cell's Object value is compared to 10 through late binding.
                            ' Every row whose subject id is 10 is dropped, whatever its klass.
                            If DGV_Klass02.Rows(i).Cells(7).Value = 10 Then
                                DGV_Klass02.Rows.RemoveAt(i)
                            End If
                        Next
                    End If
                    ' Музыка
                    If RbttNoMus.Checked = True Then
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            If DGV_Klass02.Rows(i).Cells(7).Value = 21 Then
                                DGV_Klass02.Rows.RemoveAt(i)
                            End If
                        Next
                    End If
                    ' Технология
                    If RbttNoTech.Checked = True Then
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            If DGV_Klass02.Rows(i).Cells(7).Value = 34 Then
                                DGV_Klass02.Rows.RemoveAt(i)
                            End If
                        Next
                    End If
                    ' Физра
                    If RbttNoFiz.Checked = True Then
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            If DGV_Klass02.Rows(i).Cells(7).Value = 36 Then
                                DGV_Klass02.Rows.RemoveAt(i)
                            End If
                        Next
                    End If
                    ' Все классы
                    If RbttKlvIzo.Checked = True Then
                        ' These collectors run after the drop filters, so a subject already
                        ' removed above never reaches its classroom totals.
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            ' Both conditions must hold: the row's klass must be exactly "2". A
                            ' subject-10 row with klass "1-2" or "1-2-3-4" stays in the grid.
                            If DGV_Klass02.Rows(i).Cells(7).Value = 10 And DGV_Klass02.Rows(i).Cells(3).Value = "2" Then
                                ' Arrays are reference types, so KabntArr points at IzoKabnt itself
                                ' and the additions change IzoKabnt. Row 2 is grade 2: column 0
                                ' gathers copies, and column 1 gets the classroom count from
                                ' UpDwnKlvIzo.
                                KabntArr = IzoKabnt
                                KabntArr(2, 0) += DGV_Klass02.Rows(i).Cells(4).Value
                                ' KolvoIzo is local and starts at 0 on each run. The UpDown value
                                ' is therefore added once per run, on the first matching row,
                                ' while every matching row adds its count to column 0.
                                If KolvoIzo = 0 Then
                                    KabntArr = IzoKabnt
                                    KabntArr(2, 1) = KabntArr(2, 1) + UpDwnKlvIzo.Value
                                End If
                                DGV_Klass02.Rows.RemoveAt(i)
                                ' The additions go onto whatever IzoKabnt already holds, so
                                ' selecting grade 2 again adds the same amounts a second time.
                                KolvoIzo += 1
                            End If
                        Next
                    End If
                    ' These blocks repeat the subject-10 collector for ids 21, 34 and 36. They use
                    ' MusKabnt, TehKabnt and FizKabnt with their own UpDown controls and
                    ' first-match counters.
                    If RbttKlvMus.Checked = True Then
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            If DGV_Klass02.Rows(i).Cells(7).Value = 21 And DGV_Klass02.Rows(i).Cells(3).Value = "2" Then
                                KabntArr = MusKabnt
                                KabntArr(2, 0) += DGV_Klass02.Rows(i).Cells(4).Value
                                If KolvoMus = 0 Then
                                    KabntArr = MusKabnt
                                    KabntArr(2, 1) = KabntArr(2, 1) + UpDwnKlvMusic.Value
                                End If
                                DGV_Klass02.Rows.RemoveAt(i)
                                KolvoMus += 1
                            End If
                        Next
                    End If
                    If RbttKlvTech.Checked = True Then
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            If DGV_Klass02.Rows(i).Cells(7).Value = 34 And DGV_Klass02.Rows(i).Cells(3).Value = "2" Then
                                KabntArr = TehKabnt
                                KabntArr(2, 0) += DGV_Klass02.Rows(i).Cells(4).Value
                                If KolvoTech = 0 Then
                                    KabntArr = TehKabnt
                                    KabntArr(2, 1) = KabntArr(2, 1) + UpDwnKlvTechno.Value
                                End If
                                DGV_Klass02.Rows.RemoveAt(i)
                                KolvoTech += 1
                            End If
                        Next
                    End If
                    If RbttKlvFiz.Checked = True Then
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            If DGV_Klass02.Rows(i).Cells(7).Value = 36 And DGV_Klass02.Rows(i).Cells(3).Value = "2" Then
                                KabntArr = FizKabnt
                                KabntArr(2, 0) += DGV_Klass02.Rows(i).Cells(4).Value
                                If KolvoFiz = 0 Then
                                    KabntArr = FizKabnt
                                    KabntArr(2, 1) = KabntArr(2, 1) + UpDwnKlvFizra.Value
                                End If
                                DGV_Klass02.Rows.RemoveAt(i)
                                KolvoFiz += 1
                            End If
                        Next
                    End If
                    ' Объединять строки по "ОДНОИМЕННЫЕ ПРЕДМЕТЫ"
                    If ChkBoxJoinUchbPrdm.Checked = True Then

                        ' In join mode only the subject name (column 1) and the total (column 4)
                        ' are shown. Title and author stop being meaningful once rows are merged.
                        DGV_Klass02.ColumnHeadersHeight = 35
                        DGV_Klass02.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass02.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass02.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass02.Columns(4).HeaderText = "Количество"
                        DGV_Klass02.Columns(0).Visible = False
                        DGV_Klass02.Columns(1).Visible = True
                        DGV_Klass02.Columns(2).Visible = False
                        DGV_Klass02.Columns(3).Visible = False
                        DGV_Klass02.Columns(4).Visible = True
                        DGV_Klass02.Columns(5).Visible = False
                        DGV_Klass02.Columns(6).Visible = False
                        DGV_Klass02.Columns(7).Visible = False
                        DGV_Klass02.Columns(1).Width = 500
                        DGV_Klass02.Columns(4).Width = 200
                        ' KolvoStrok is the index of the last row. It shrinks as rows are removed,
                        ' while the For limit on the next line is fixed when the loop starts. The
                        ' Exit For check stops the outer loop once it reaches the shrinking end.
                        KolvoStrok = DGV_Klass02.RowCount - 1

                        For Indx_p = 0 To KolvoStrok
                            If Indx_p = KolvoStrok Then Exit For
                            ' For each kept row, later rows with the same subject id are scanned
                            ' from the bottom up. Their counts are added to the kept row and they
                            ' are removed. For example, subject-5 rows with 30, 25 and 10 copies
                            ' become one row of 65.
                            For varRow = KolvoStrok To Indx_p + 1 Step -1
                                If DGV_Klass02.Rows(Indx_p).Cells(7).Value = DGV_Klass02.Rows(varRow).Cells(7).Value Then
                                    cm = DGV_Klass02.Rows(Indx_p).Cells(4)
                                    cm.Value = cm.Value + DGV_Klass02.Rows(varRow).Cells(4).Value
                                    DGV_Klass02.Rows.RemoveAt(varRow)
                                    KolvoStrok -= 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next
                        ' Each remaining row's column 1 is overwritten with field 1 of entry
                        ' (subject id − 1) of DT_UchPrdmt. A row with subject id 21 takes its name
                        ' from entry 20.
                        For J_start = 0 To DGV_Klass02.RowCount - 1
                            DGV_Klass02.Rows(J_start).Cells(1).Value = DT_UchPrdmt(DGV_Klass02.Rows(J_start).Cells(7).Value - 1)(1)
                        Next

                    Else

                        ' The per-book layout shows title, author and count, and hides the id,
                        ' klass, exchange, written-off and subject columns.
                        DGV_Klass02.ColumnHeadersHeight = 35
                        DGV_Klass02.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass02.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass02.Columns(1).HeaderText = "Наименование"
                        DGV_Klass02.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass02.Columns(4).HeaderText = "Колво"
                        DGV_Klass02.Columns(0).Visible = False
                        DGV_Klass02.Columns(1).Visible = True
                        DGV_Klass02.Columns(2).Visible = True
                        DGV_Klass02.Columns(3).Visible = False
                        DGV_Klass02.Columns(4).Visible = True
                        DGV_Klass02.Columns(5).Visible = False
                        DGV_Klass02.Columns(6).Visible = False
                        DGV_Klass02.Columns(7).Visible = False
                        DGV_Klass02.Columns(1).Width = 300
                        DGV_Klass02.Columns(2).Width = 300
                        DGV_Klass02.Columns(4).Width = 100
                    End If
                ' Укрупненное сочетание
                Case 1
                    ' Очистка временной таблицы Tmp2
                    CmndTmpDelete = New OleDbCommand("DELETE * FROM [Tr_02]", TmpConStr)
                    TmpConStr.Open()
                    CmndTmpDelete.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()
                    ' The same query as in Case 0. Here the rows are first merged in memory and
                    ' only the merged results are written to Tr_02.
                    CmndTmpSelect = New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2 & "", LclConStr)
                    Klss02DtAdpt = New OleDbDataAdapter(CmndTmpSelect)
                    Klss02DtTble = New DataTable
                    Klss02DtAdpt.Fill(Klss02DtTble)
                    Application.DoEvents()

                    If Klss02DtTble.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 2-х классов." & Chr(13) & Chr(10) & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        DGV_Klass02.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    End If

                    ' The parallel arrays are indexed by row position in Klss02DtTble. KolvoStrok
                    ' ends up equal to the row count.
                    ReDim OsnvaName(0 To Klss02DtTble.Rows.Count - 1)
                    ReDim KlassName(0 To Klss02DtTble.Rows.Count - 1)
                    ReDim AutorName(0 To Klss02DtTble.Rows.Count - 1)
                    ReDim KolvoRow04(0 To Klss02DtTble.Rows.Count - 1)
                    ReDim ID_Book02(0 To Klss02DtTble.Rows.Count - 1)
                    KolvoStrok = 0
                    ReDim IDroww_1x2x3x4(0 To Klss02DtTble.Rows.Count - 1)
                    ReDim razdelPUtxt(0 To Klss02DtTble.Rows.Count - 1)

                    For Indx_p = 0 To Klss02DtTble.Rows.Count - 1

                        KolvoStrok += 1
                        ' Класс
                        ID_Book02(Indx_p) = Klss02DtTble.Rows(Indx_p).Item(0)
                        OsnvaName(Indx_p) = Klss02DtTble.Rows(Indx_p).Item(1)
                        AutorName(Indx_p) = Klss02DtTble.Rows(Indx_p).Item(2)
                        KlassName(Indx_p) = Klss02DtTble.Rows(Indx_p).Item(3)
                        KolvoRow04(Indx_p) = Klss02DtTble.Rows(Indx_p).Item(4)
                        ' The subject id (column 7) is kept as text and converted back with CInt
                        ' when the merged row is written.
                        razdelPUtxt(Indx_p) = Klss02DtTble.Rows(Indx_p).Item(7)


                    Next

                    For Indx_p = 0 To KolvoStrok - 1

                        ' Duplicates are marked by blanking their title in OsnvaName. Any row with
                        ' an empty title, blanked or originally empty, is skipped and produces no
                        ' insert.
                        If Not OsnvaName(Indx_p) = "" Then

                            ' KolvoBook02 holds a copy count here. It starts from column 4 of the
                            ' first occurrence and then gathers the counts of the later
                            ' duplicates.
                            KolvoBook02 = Klss02DtTble.Rows(Indx_p).Item(4)
                            ' The key is title, klass and author concatenated. Two rows match only
                            ' if all three agree, e.g. the same book listed once as "2" and once
                            ' as "1-2" stays as two rows.
                            fullUchb02 = OsnvaName(Indx_p) & KlassName(Indx_p) & AutorName(Indx_p)
                            TmpTitle02 = OsnvaName(Indx_p)
                            TmpKlass02 = KlassName(Indx_p)
                            TmpAutor02 = AutorName(Indx_p)

                            idPredmt02 = CInt(razdelPUtxt(Indx_p))

                            ' Only later rows are scanned, so each group is written once, under
                            ' its first row's title, author, klass and subject id.
                            For B = Indx_p + 1 To KolvoStrok - 1
                                fullUchb = OsnvaName(B) & KlassName(B) & AutorName(B)

                                If fullUchb02 = fullUchb Then
                                    KolvoBook02 += KolvoRow04(B)
                                    OsnvaName(B) = ""
                                End If

                            Next B
                            ' Autocreate без параегр.Добавить книгу=Выбранной !!!! 
                            If AutoCreateFill = True Then
                                ' In auto-create mode, a "1-2" row's merged count is replaced by
                                ' the next entry of Kolvo_1x2. The counter advances once per
                                ' written "1-2" row, so row order must match that array. Rows with
                                ' klass "2" keep their merged count.
                                If TmpKlass02 = "1-2" Then
                                    KolvoBook02 = CInt(Kolvo_1x2(Indx_1x2))
                                    Indx_1x2 += 1
                                ElseIf TmpKlass02 = "1-2-3-4" Then
                                    KolvoBook02 = CInt(Kolvo_1x2x3x4(Indx_1x2x3x4))

                                    ' When the shared stock covers all of PrlUchnkKlv(2), grade 2
                                    ' takes exactly that many and the rest is stored back for the
                                    ' next parallel. For example, 75 copies with PrlUchnkKlv(2) =
                                    ' 60 gives grade 2 60 copies and leaves 15.
                                    If KolvoBook02 >= PrlUchnkKlv(2) Then
                                        Kolvo_1x2x3x4(Indx_1x2x3x4) = KolvoBook02 - PrlUchnkKlv(2)
                                        ID_1x2x3x4(Indx_1x2x3x4) = Klss02DtTble.Rows(Indx_p).Item(0)
                                        KolvoBook02 = PrlUchnkKlv(2)
                                        Indx_1x2x3x4 += 1
                                    ElseIf KolvoBook02 < PrlUchnkKlv(2) Then
                                        ' ОБМЕН = ДА для 1-2-3-4 , СПИСАНИЕ = НЕТ ~ Суммировать с обменным..(объединить)
                                        If ReqObmen = True And ObmenUse_1x2x3x4(Indx_1x2x3x4) = False Then
                                            KolvoBook02 += ObmenKolvo_1x2x3x4(Indx_1x2x3x4)
                                        End If
                                        ' If the stock is still short, grade 2 keeps all of it and
                                        ' the shared entry is set to 0. In every branch the
                                        ' entry's ID_1x2x3x4 is set to this row's column 0, and
                                        ' the counter moves on.
                                        If KolvoBook02 < PrlUchnkKlv(2) Then
                                            Kolvo_1x2x3x4(Indx_1x2x3x4) = 0
                                            ID_1x2x3x4(Indx_1x2x3x4) = Klss02DtTble.Rows(Indx_p).Item(0)
                                            Indx_1x2x3x4 += 1

                                        ElseIf KolvoBook02 >= PrlUchnkKlv(2) Then
                                            Kolvo_1x2x3x4(Indx_1x2x3x4) = KolvoBook02 - PrlUchnkKlv(2)
                                            ID_1x2x3x4(Indx_1x2x3x4) = Klss02DtTble.Rows(Indx_p).Item(0)
                                            KolvoBook02 = PrlUchnkKlv(2)
                                            Indx_1x2x3x4 += 1
                                        End If

                                    End If
                                End If
                            End If


                            ' The merged row is written with the exchange and written-off fields
                            ' set to 0, so those columns carry no data in this mode.
                            CmndTmpInsert = New OleDbCommand("INSERT INTO [Tr_02] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,?,?,?)", TmpConStr)
                            CmndTmpInsert.Parameters.AddWithValue("@title", TmpTitle02)
                            CmndTmpInsert.Parameters.AddWithValue("@autor", TmpAutor02)
                            CmndTmpInsert.Parameters.AddWithValue("@klass", TmpKlass02)
                            CmndTmpInsert.Parameters.AddWithValue("@kolvo", KolvoBook02)
                            CmndTmpInsert.Parameters.AddWithValue("@obmnexp", 0)
                            CmndTmpInsert.Parameters.AddWithValue("@spisano", 0)
                            CmndTmpInsert.Parameters.AddWithValue("@predmtid", idPredmt02)
                            TmpConStr.Open()
                            CmndTmpInsert.ExecuteNonQuery()
                            TmpConStr.Close()
                            Application.DoEvents()


                        End If

                    Next


                    ' Класс 2-х классов
                    CmndSelect = New OleDbCommand("SELECT * FROM [Tr_02]", TmpConStr)
                    ' From here the steps repeat Case 0 on the merged Tr_02 rows. That covers the
                    ' same drop filters, classroom collectors and layouts.
                    DtAdptr = New OleDbDataAdapter(CmndSelect)
                    DtTble = New DataTable
                    DtAdptr.Fill(DtTble)
                    Application.DoEvents()
                    DGV_Klass02.DataSource = DtTble

                    ' These drop filters match the Case 0 ones: rows with subject id 10, 21, 34 or
                    ' 36 are removed, whatever their klass.
                    If RbttNoIzo.Checked = True Then
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            If DGV_Klass02.Rows(i).Cells(7).Value = 10 Then
                                DGV_Klass02.Rows.RemoveAt(i)
                            End If
                        Next
                    End If

                    If RbttNoMus.Checked = True Then
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            If DGV_Klass02.Rows(i).Cells(7).Value = 21 Then
                                DGV_Klass02.Rows.RemoveAt(i)
                            End If
                        Next
                    End If

                    If RbttNoTech.Checked = True Then
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            If DGV_Klass02.Rows(i).Cells(7).Value = 34 Then
                                DGV_Klass02.Rows.RemoveAt(i)
                            End If
                        Next
                    End If

                    If RbttNoFiz.Checked = True Then
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            If DGV_Klass02.Rows(i).Cells(7).Value = 36 Then
                                DGV_Klass02.Rows.RemoveAt(i)
                            End If
                        Next
                    End If


                    ' As in Case 0, only rows with klass exactly "2" feed the form-level classroom
                    ' arrays. The UpDown value is added once per subject per run.
                    If RbttKlvIzo.Checked = True Then
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            If DGV_Klass02.Rows(i).Cells(7).Value = 10 And DGV_Klass02.Rows(i).Cells(3).Value = "2" Then
                                KabntArr = IzoKabnt
                                KabntArr(2, 0) += DGV_Klass02.Rows(i).Cells(4).Value
                                If KolvoIzo = 0 Then
                                    KabntArr = IzoKabnt
                                    KabntArr(2, 1) = KabntArr(2, 1) + UpDwnKlvIzo.Value
                                End If
                                DGV_Klass02.Rows.RemoveAt(i)
                                KolvoIzo += 1
                            End If
                        Next
                    End If
                    ' Same collector for subject id 21 into MusKabnt, with its count from
                    ' UpDwnKlvMusic.
                    If RbttKlvMus.Checked = True Then
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            If DGV_Klass02.Rows(i).Cells(7).Value = 21 And DGV_Klass02.Rows(i).Cells(3).Value = "2" Then
                                KabntArr = MusKabnt
                                KabntArr(2, 0) += DGV_Klass02.Rows(i).Cells(4).Value
                                If KolvoMus = 0 Then
                                    KabntArr = MusKabnt
                                    KabntArr(2, 1) = KabntArr(2, 1) + UpDwnKlvMusic.Value
                                End If
                                DGV_Klass02.Rows.RemoveAt(i)
                                KolvoMus += 1
                            End If
                        Next
                    End If
                    ' Same collector for subject id 34 into TehKabnt, with its count from
                    ' UpDwnKlvTechno.
                    If RbttKlvTech.Checked = True Then
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            If DGV_Klass02.Rows(i).Cells(7).Value = 34 And DGV_Klass02.Rows(i).Cells(3).Value = "2" Then
                                KabntArr = TehKabnt
                                KabntArr(2, 0) += DGV_Klass02.Rows(i).Cells(4).Value
                                If KolvoTech = 0 Then
                                    KabntArr = TehKabnt
                                    KabntArr(2, 1) = KabntArr(2, 1) + UpDwnKlvTechno.Value
                                End If
                                DGV_Klass02.Rows.RemoveAt(i)
                                KolvoTech += 1
                            End If
                        Next
                    End If
                    ' Same collector for subject id 36 into FizKabnt, with its count from
                    ' UpDwnKlvFizra.
                    If RbttKlvFiz.Checked = True Then
                        For i = DGV_Klass02.RowCount - 1 To 0 Step -1
                            If DGV_Klass02.Rows(i).Cells(7).Value = 36 And DGV_Klass02.Rows(i).Cells(3).Value = "2" Then
                                KabntArr = FizKabnt
                                KabntArr(2, 0) += DGV_Klass02.Rows(i).Cells(4).Value
                                If KolvoFiz = 0 Then
                                    KabntArr = FizKabnt
                                    KabntArr(2, 1) = KabntArr(2, 1) + UpDwnKlvFizra.Value
                                End If
                                DGV_Klass02.Rows.RemoveAt(i)
                                KolvoFiz += 1
                            End If
                        Next
                    End If
                    ' Объединять строки по "ОДНОИМЕННЫЕ ПРЕДМЕТЫ"
                    If ChkBoxJoinUchbPrdm.Checked = True Then

                        DGV_Klass02.ColumnHeadersHeight = 35
                        DGV_Klass02.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass02.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass02.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass02.Columns(4).HeaderText = "Количество"
                        DGV_Klass02.Columns(0).Visible = False
                        DGV_Klass02.Columns(1).Visible = True
                        DGV_Klass02.Columns(2).Visible = False
                        DGV_Klass02.Columns(3).Visible = False
                        DGV_Klass02.Columns(4).Visible = True
                        DGV_Klass02.Columns(5).Visible = False
                        DGV_Klass02.Columns(6).Visible = False
                        DGV_Klass02.Columns(7).Visible = False
                        DGV_Klass02.Columns(1).Width = 500
                        DGV_Klass02.Columns(4).Width = 200
                        ' The merge-by-subject pass works as in Case 0. It runs on counts that
                        ' were already merged by title, klass and author and possibly set by the
                        ' auto-create split.
                        KolvoStrok = DGV_Klass02.RowCount - 1

                        For Indx_p = 0 To KolvoStrok
                            If Indx_p = KolvoStrok Then Exit For
                            For varRow = KolvoStrok To Indx_p + 1 Step -1
                                If DGV_Klass02.Rows(Indx_p).Cells(7).Value = DGV_Klass02.Rows(varRow).Cells(7).Value Then
                                    cm = DGV_Klass02.Rows(Indx_p).Cells(4)
                                    cm.Value = cm.Value + DGV_Klass02.Rows(varRow).Cells(4).Value
                                    DGV_Klass02.Rows.RemoveAt(varRow)
                                    KolvoStrok -= 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next
                        ' As in Case 0, column 1 becomes the subject name from entry (subject id −
                        ' 1) of DT_UchPrdmt.
                        For J_start = 0 To DGV_Klass02.RowCount - 1
                            DGV_Klass02.Rows(J_start).Cells(1).Value = DT_UchPrdmt(DGV_Klass02.Rows(J_start).Cells(7).Value - 1)(1)
                        Next

                    Else

                        ' This per-book layout is identical to the Case 0 one.
                        DGV_Klass02.ColumnHeadersHeight = 35
                        DGV_Klass02.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass02.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass02.Columns(1).HeaderText = "Наименование"
                        DGV_Klass02.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass02.Columns(4).HeaderText = "Колво"
                        DGV_Klass02.Columns(0).Visible = False
                        DGV_Klass02.Columns(1).Visible = True
                        DGV_Klass02.Columns(2).Visible = True
                        DGV_Klass02.Columns(3).Visible = False
                        DGV_Klass02.Columns(4).Visible = True
                        DGV_Klass02.Columns(5).Visible = False
                        DGV_Klass02.Columns(6).Visible = False
                        DGV_Klass02.Columns(7).Visible = False
                        DGV_Klass02.Columns(1).Width = 300
                        DGV_Klass02.Columns(2).Width = 300
                        DGV_Klass02.Columns(4).Width = 100
                    End If
            End Select
            ' The sort runs after any renaming, so in join mode rows are ordered by subject name
            ' and otherwise by title.
            DGV_Klass02.Sort(DGV_Klass02.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            ' BttDataNewReading is disabled only on the paths that reach the end. The early exits
            ' for an empty result leave it unchanged.
            BttDataNewReading.Enabled = False
            PicBoxWait.Visible = False
        End If

    End Sub

End Class
