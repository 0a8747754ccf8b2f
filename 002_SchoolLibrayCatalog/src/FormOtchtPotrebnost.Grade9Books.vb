' Rebuilds the grade-9 grid DGV_Klass09 when RBttKlassSelect9 becomes checked. It reads matching
' books from SchoolBook joined with FPU over LclConStr, copies them into the scratch table Tr_09
' over TmpConStr, then reads Tr_09 back and binds it to the grid. ReqType chooses the copy mode:
' with 0 each source row is copied as is, and with 1 rows with equal title, class and author are
' merged, with optional preset quantities for multi-grade rows. After loading, option buttons
' either drop rows for certain subject ids or move grade-9 rows of those ids into the form-level
' IzoKabnt, MusKabnt, TehKabnt and FizKabnt tallies. The grid is then collapsed to one row per
' subject id or shown per book, and sorted. The handler reads form fields such as ReqType,
' AutoCreateFill, WhereSpisn, WhereObmen, WhereOlded and WhereSpisn2 but never sets them.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.Sql
Imports MySql.Data.MySqlClient

Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The event fires on both checking and unchecking, but all the work sits inside the Checked
    ''' test, so unchecking does nothing.
    ''' </summary>
    Private Sub RBttKlassSelect9_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect9.CheckedChanged
        If RBttKlassSelect9.Checked = True Then
            ' The wait picture and button states are set before the slow database work, and the
            ' wait picture is hidden again at every exit: the two empty-result exits and the
            ' normal end.
            PicBoxWait.Visible = True
            BttAutoCreate.Enabled = False
            BttAddBookSelected.Enabled = True
            BttMoveToExlParll.Enabled = False
            BttMoveToExlPrdmt.Enabled = False
            GrBoxKlss09.Enabled = True
            GrBoxKlss09.Visible = True

            ' Only GrBoxKlss09 stays enabled and visible, and every other class group box is
            ' hidden, so one grade's grid is shown at a time.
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
            GrBoxKlss10.Enabled = False
            GrBoxKlss10.Visible = False
            GrBoxKlss11.Enabled = False
            GrBoxKlss11.Visible = False
            GrBoxKlss12.Enabled = False
            GrBoxKlss12.Visible = False

            ' Records grade 9 in form state and shows PrlUchnkKlv(9) in the label. DoEvents lets
            ' the label and the wait picture repaint before the blocking queries start.
            vParallelPotrebSelect = 9
            LblPrllUchnKlvVal.Text = PrlUchnkKlv(9)
            Application.DoEvents()

            ' These are read positions into Kolvo_5x6x7x8x9, Kolvo_7x8x9 and Kolvo_8x9, used only
            ' by the ReqType 1 branch when AutoCreateFill is on. Resetting them on every run makes
            ' the preset values be taken from index 0 onward, in query row order.
            Indx_5x6x7x8x9 = 0
            Indx_7x8x9 = 0
            Indx_8x9 = 0

            ' Matches books for class 9 alone and also the combined ranges that include 9, so
            ' multi-grade books count toward this grade as well.
            WhereKlass = "([FPU].[klass]='9' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='7-8-9' Or [FPU].[klass]='8-9')"

            Select Case ReqType
                Case 0
                    ' Tr_09 is emptied first so each run rebuilds it from scratch; without this,
                    ' rows from earlier runs would pile up in the grid.
                    Dim SqlCmndDltTr09 As New OleDbCommand("DELETE * FROM [Tr_09]", TmpConStr)
                    Dim SqlAdapTr09 As OleDbDataAdapter
                    Dim SqlAdapTr As OleDbDataAdapter
                    Dim DtTblTr09 As DataTable
                    Dim DtTblTr As DataTable
                    Dim SqlCmndFillTr09 As OleDbCommand                                       'Команда
                    Dim SqlCmndFillTr As OleDbCommand                                         'Команда
                    Dim SqlCmndIsrtTr As OleDbCommand                                         'Команда
                    Dim I, J, K_StrokPredmDel As Integer
                    ' These counters track how many rows were moved into each tally. As procedure
                    ' locals they start at zero on every call.
                    Dim K_VcZ, K_VcZm, K_VcZt, K_VcZf As Integer

                    ' Each step opens and closes TmpConStr itself, so the connection stays closed
                    ' between steps.
                    TmpConStr.Open()                        'Открыли соединение
                    SqlCmndDltTr09.ExecuteNonQuery()                        'Выполнили Команду
                    TmpConStr.Close()                       'Закрыли соединение
                    Application.DoEvents()

                    ' The source rows come from LclConStr, while Tr_09 lives on TmpConStr. The
                    ' select list comes from WhereSpisn, and the code below reads result columns 0
                    ' through 7, so that list must yield at least eight columns.
                    SqlCmndFillTr = New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    SqlAdapTr = New OleDbDataAdapter(SqlCmndFillTr)            'Адаптер          
                    DtTblTr = New DataTable                                'Таблица          
                    SqlAdapTr.Fill(DtTblTr)                                'Заполнили

                    ' With nothing found, the grid is cleared and the handler leaves here,
                    ' skipping the sort.
                    If DtTblTr.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 9-х классов." & vbCrLf & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Школьная БИБЛИОТЕКА")
                        DGV_Klass09.DataSource = Nothing
                        BttDataNewReading.Enabled = False
                        PicBoxWait.Visible = False
                        Exit Sub
                    Else
                        ' Copies the result into Tr_09 with one INSERT per row, opening and
                        ' closing the connection for each row.
                        For I = 0 To (DtTblTr.Rows.Count - 1)
                            SqlCmndIsrtTr = New OleDbCommand("INSERT INTO [Tr_09] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,?,?,?)", TmpConStr)
                            ' Query columns 1 to 7 map in order onto title, autor, klass, kolvo,
                            ' obmnexp, spisano and predmtid, and column 0 is not copied. OleDb
                            ' binds ? placeholders by position, so the @p names are ignored but
                            ' the order of the adds matters.
                            For P As Integer = 1 To 7
                                SqlCmndIsrtTr.Parameters.AddWithValue("@p" & P, DtTblTr(I)(P))
                            Next
                            TmpConStr.Open()                        'Открыли соединение
                            SqlCmndIsrtTr.ExecuteNonQuery()         'Выполнили Команду
                            TmpConStr.Close()
                        Next
                    End If
                    Application.DoEvents()

                    ' The grid is bound to Tr_09 as read back, so the cell indices below follow
                    ' its column order: 1 is the title, 2 the author, 3 klass, 4 the quantity and
                    ' 7 the subject id, with column 0 hidden later.
                    SqlCmndFillTr09 = New OleDbCommand("SELECT * FROM [Tr_09]", TmpConStr)
                    SqlAdapTr09 = New OleDbDataAdapter(SqlCmndFillTr09)            'Адаптер          
                    DtTblTr09 = New DataTable                                  'Таблица          
                    SqlAdapTr09.Fill(DtTblTr09)                                'Заполнили

                    Application.DoEvents()
                    DGV_Klass09.DataSource = DtTblTr09

                    ' Each exclusion option drops every row whose subject id in cell 7 equals its
                    ' number, whatever the class. Looping from the last row down keeps RemoveAt
                    ' from shifting rows not yet visited. No adapter Update follows, so removals
                    ' change only the bound in-memory table, not Tr_09 itself.
                    If RbttNoIzo.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 10 Then
                                DGV_Klass09.Rows.RemoveAt(I)
                            End If
                        Next
                    End If

                    If RbttNoMus.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 21 Then
                                DGV_Klass09.Rows.RemoveAt(I)
                            End If
                        Next
                    End If

                    If RbttNoTech.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 34 Then
                                DGV_Klass09.Rows.RemoveAt(I)
                            End If
                        Next
                    End If

                    If RbttNoFiz.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 36 Then
                                DGV_Klass09.Rows.RemoveAt(I)
                            End If
                        Next
                    End If

                    ' This option moves rows out of the grid instead of just dropping them, but
                    ' only rows with klass exactly "9" and subject id 10; combined-range rows
                    ' stay. Their quantities add to IzoKabnt(10, 0), while UpDwnKlvIzo.Value adds
                    ' to IzoKabnt(10, 1) only on the first match, guarded by K_VcZ. For example,
                    ' rows of 25 and 30 with the spinner at 28 add 55 and 28.
                    If RbttKlvIzo.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 10 And DGV_Klass09.Rows(I).Cells(3).Value = "9" Then
                                IzoKabnt(10, 0) = IzoKabnt(10, 0) + DGV_Klass09.Rows(I).Cells(4).Value
                                If K_VcZ = 0 Then
                                    IzoKabnt(10, 1) = IzoKabnt(10, 1) + UpDwnKlvIzo.Value
                                End If
                                DGV_Klass09.Rows.RemoveAt(I)
                                K_VcZ = K_VcZ + 1
                                Continue For
                            End If

                        Next
                    End If

                    ' Same move for subject id 21 into MusKabnt. UpDwnKlvMusic is added once, on
                    ' the first match counted by K_VcZm.
                    If RbttKlvMus.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 21 And DGV_Klass09.Rows(I).Cells(3).Value = "9" Then
                                MusKabnt(10, 0) = MusKabnt(10, 0) + DGV_Klass09.Rows(I).Cells(4).Value
                                If K_VcZm = 0 Then
                                    MusKabnt(10, 1) = MusKabnt(10, 1) + UpDwnKlvMusic.Value
                                End If
                                DGV_Klass09.Rows.RemoveAt(I)
                                K_VcZm = K_VcZm + 1
                                Continue For
                            End If
                        Next
                    End If

                    ' Same move for subject id 34 into TehKabnt. With ChkBoxTehnoX2 checked, the
                    ' spinner value is added twice on the first match, so a spinner at 12 adds 24
                    ' to TehKabnt(10, 1).
                    If RbttKlvTech.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 34 And DGV_Klass09.Rows(I).Cells(3).Value = "9" Then
                                TehKabnt(10, 0) = TehKabnt(10, 0) + DGV_Klass09.Rows(I).Cells(4).Value
                                If K_VcZt = 0 Then
                                    TehKabnt(10, 1) = TehKabnt(10, 1) + UpDwnKlvTechno.Value
                                    If ChkBoxTehnoX2.Checked = True Then
                                        TehKabnt(10, 1) = TehKabnt(10, 1) + UpDwnKlvTechno.Value
                                    End If
                                End If
                                DGV_Klass09.Rows.RemoveAt(I)
                                K_VcZt = K_VcZt + 1
                                Continue For
                            End If
                        Next
                    End If

                    ' Same move for subject id 36 into FizKabnt, with UpDwnKlvFizra added once on
                    ' the first match.
                    If RbttKlvFiz.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 36 And DGV_Klass09.Rows(I).Cells(3).Value = "9" Then
                                FizKabnt(10, 0) = FizKabnt(10, 0) + DGV_Klass09.Rows(I).Cells(4).Value
                                If K_VcZf = 0 Then
                                    FizKabnt(10, 1) = FizKabnt(10, 1) + UpDwnKlvFizra.Value
                                End If
                                DGV_Klass09.Rows.RemoveAt(I)
                                K_VcZf = K_VcZf + 1
                                Continue For
                            End If
                        Next
                    End If

                    ' With ChkBoxJoinUchbPrdm checked, the grid is reshaped to one row per subject
                    ' id. Only columns 1 and 4 stay visible, headed as subject and quantity.
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass09.ColumnHeadersHeight = 35
                        DGV_Klass09.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass09.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass09.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass09.Columns(4).HeaderText = "Количество"
                        DGV_Klass09.Columns(0).Visible = False
                        DGV_Klass09.Columns(1).Visible = True
                        DGV_Klass09.Columns(2).Visible = False
                        DGV_Klass09.Columns(3).Visible = False
                        DGV_Klass09.Columns(4).Visible = True
                        DGV_Klass09.Columns(5).Visible = False
                        DGV_Klass09.Columns(6).Visible = False
                        DGV_Klass09.Columns(7).Visible = False
                        DGV_Klass09.Columns(1).Width = 500
                        DGV_Klass09.Columns(4).Width = 200

                        'Выявляем дубликаты и суммируем

                        K_StrokPredmDel = DGV_Klass09.RowCount - 1

                        ' Merges rows that share a subject id into the first of them, summing cell
                        ' 4. The For bound is fixed when the loop starts, so the Exit For stops
                        ' once J reaches the shrinking last index. Example: ids 5, 7, 5 with
                        ' quantities 10, 4, 6. At J=0, row 2 matches, so row 0 becomes 16, row 2
                        ' is removed and the bound drops to 1. At J=1 the bound is reached,
                        ' leaving 5→16 and 7→4.
                        For J = 0 To K_StrokPredmDel
                            If J = K_StrokPredmDel Then
                                Exit For
                            End If
                            For I = K_StrokPredmDel To J + 1 Step -1
                                If DGV_Klass09.Rows(J).Cells(7).Value = DGV_Klass09.Rows(I).Cells(7).Value Then
                                    DGV_Klass09.Rows(J).Cells(4).Value = DGV_Klass09.Rows(J).Cells(4).Value + DGV_Klass09.Rows(I).Cells(4).Value
                                    DGV_Klass09.Rows.RemoveAt(I)
                                    K_StrokPredmDel = K_StrokPredmDel - 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next

                        ' Replaces each row's title cell with column 1 of row (id − 1) of
                        ' DT_UchPrdmt, so ids are treated as 1-based positions in that table; id 5
                        ' reads row 4.
                        For I = 0 To DGV_Klass09.RowCount - 1
                            DGV_Klass09.Rows(I).Cells(1).Value = DT_UchPrdmt(DGV_Klass09.Rows(I).Cells(7).Value - 1)(1)
                        Next
                    Else
                        ' Per-book view: title, author and quantity are shown, and the other
                        ' columns, including the subject id, stay bound but hidden.
                        DGV_Klass09.ColumnHeadersHeight = 35
                        DGV_Klass09.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass09.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass09.Columns(1).HeaderText = "Наименование"
                        DGV_Klass09.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass09.Columns(4).HeaderText = "Колво"
                        DGV_Klass09.Columns(0).Visible = False
                        DGV_Klass09.Columns(1).Visible = True
                        DGV_Klass09.Columns(2).Visible = True
                        DGV_Klass09.Columns(3).Visible = False
                        DGV_Klass09.Columns(4).Visible = True
                        DGV_Klass09.Columns(5).Visible = False
                        DGV_Klass09.Columns(6).Visible = False
                        DGV_Klass09.Columns(7).Visible = False
                        DGV_Klass09.Columns(1).Width = 300
                        DGV_Klass09.Columns(2).Width = 300
                        DGV_Klass09.Columns(4).Width = 100
                    End If

                ' ReqType 1 fills Tr_09 with merged rows. Books with equal title, klass and author
                ' become one row with the summed quantity, and obmnexp and spisano are stored as
                ' 0.
                Case 1
                    Dim SqlCmndDltTr09 As New OleDbCommand("DELETE * FROM [Tr_09]", TmpConStr)
                    Dim SqlCmndFillTr09 As OleDbCommand                                     'Команда
                    Dim SqlCmndFillTr As OleDbCommand                                       'Команда
                    Dim SqlCmndIsrtTr As OleDbCommand                                       'Команда
                    Dim SqlAdapTr09 As OleDbDataAdapter
                    Dim SqlAdapTr As OleDbDataAdapter
                    Dim DtTblTr09 As DataTable
                    Dim DtTblTr As DataTable                                                'Таблица
                    Dim I, J, PrdmID, Kolvo, K_mfu, K_StrokPredmDel As Integer
                    Dim KIz_VcZ, K_VcZm, K_VcZt, K_VcZf As Integer
                    Dim str, str1, strTitl, strKlass, strAvtr As String
                    Dim Titl(), idPrdm(), Avtr() As String
                    Dim KolvoSprvc(), idBook() As Integer
                    Dim ArrRwTr() As DataRow                                                                            'Создаем массив количества строк
                    Dim KlassSpisok() As String
                    TmpConStr.Open()                        'Открыли соединение
                    SqlCmndDltTr09.ExecuteNonQuery()                        'Выполнили Команду
                    TmpConStr.Close()                       'Закрыли соединение
                    Application.DoEvents()

                    SqlCmndFillTr = New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    SqlAdapTr = New OleDbDataAdapter(SqlCmndFillTr)            'Адаптер          
                    DtTblTr = New DataTable                                         'Таблица          
                    SqlAdapTr.Fill(DtTblTr)                                        'Заполнили
                    Application.DoEvents()

                    If DtTblTr.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 9-х классов." & vbCrLf & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Школьная БИБЛИОТЕКА")
                        DGV_Klass09.DataSource = Nothing
                        BttDataNewReading.Enabled = False
                        PicBoxWait.Visible = False
                        Exit Sub
                    End If

                    ' Parallel arrays hold one slot per result row, with the fields the merge
                    ' compares and sums. K_mfu ends equal to the row count.
                    ReDim Titl(DtTblTr.Rows.Count - 1)
                    ReDim KlassSpisok(DtTblTr.Rows.Count - 1)
                    ReDim Avtr(DtTblTr.Rows.Count - 1)
                    ReDim KolvoSprvc(DtTblTr.Rows.Count - 1)                  'Ставим размерность массива в соответствии с количеством найденных строк
                    ReDim idBook(DtTblTr.Rows.Count - 1)                  'Ставим размерность массива в соответствии с количеством найденных строк
                    K_mfu = 0
                    ReDim ArrRwTr(DtTblTr.Rows.Count - 1)
                    ReDim idPrdm(DtTblTr.Rows.Count - 1)
                    For I = 0 To (DtTblTr.Rows.Count - 1)
                        K_mfu += 1
                        idBook(I) = DtTblTr(I)(0)
                        ' Titl() holds query column 1, which is written as the title. Avtr()
                        ' holds column 2, which is written as the author.
                        Titl(I) = DtTblTr(I)(1)
                        Avtr(I) = DtTblTr(I)(2)
                        KlassSpisok(I) = DtTblTr(I)(3)
                        KolvoSprvc(I) = DtTblTr(I)(4)
                        idPrdm(I) = DtTblTr(I)(7)
                    Next

                    ' Pairwise merge: each surviving row absorbs every later row with the same
                    ' title+klass+author key and blanks that row's Titl, so the outer loop skips
                    ' it. For example, rows (A, 9, B, 20) and (A, 9, B, 15) give one insert with
                    ' 35. Rows whose title is already empty are skipped as well and never
                    ' inserted.
                    For I = 0 To K_mfu - 1
                        If Titl(I) <> "" Then
                            Kolvo = DtTblTr(I)(4)
                            str1 = Titl(I) + KlassSpisok(I) + Avtr(I)                              'Собираем строку для сравнения
                            strTitl = Titl(I)
                            strKlass = KlassSpisok(I)
                            strAvtr = Avtr(I)
                            PrdmID = idPrdm(I)
                            For J = I + 1 To K_mfu - 1
                                str = Titl(J) + KlassSpisok(J) + Avtr(J)
                                If str1 = str Then
                                    Kolvo += KolvoSprvc(J)
                                    Titl(J) = ""
                                End If
                            Next

                            ' With AutoCreateFill on, a row whose klass is one of the combined
                            ' ranges takes its quantity from the next slot of the matching Kolvo_*
                            ' array instead of the summed count. The first "7-8-9" row gets
                            ' Kolvo_7x8x9(0) and the second gets Kolvo_7x8x9(1); class "9" rows
                            ' keep their sums.
                            If AutoCreateFill = True Then
                                If strKlass = "5-6-7-8-9" Then
                                    Kolvo = Kolvo_5x6x7x8x9(Indx_5x6x7x8x9)
                                    Indx_5x6x7x8x9 += 1
                                ElseIf strKlass = "7-8-9" Then
                                    Kolvo = Kolvo_7x8x9(Indx_7x8x9)
                                    Indx_7x8x9 += 1
                                ElseIf strKlass = "8-9" Then
                                    Kolvo = Kolvo_8x9(Indx_8x9)
                                    Indx_8x9 += 1
                                End If
                            End If

                            ' The five ? placeholders are bound by position, so the AddWithValue
                            ' order must stay title, autor, klass, kolvo, predmtid.
                            SqlCmndIsrtTr = New OleDbCommand("INSERT INTO [Tr_09] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,0,0,?)", TmpConStr)
                            SqlCmndIsrtTr.Parameters.AddWithValue("@title", strTitl)
                            SqlCmndIsrtTr.Parameters.AddWithValue("@autor", strAvtr)
                            SqlCmndIsrtTr.Parameters.AddWithValue("@klass", strKlass)
                            SqlCmndIsrtTr.Parameters.AddWithValue("@kolvo", Kolvo)
                            SqlCmndIsrtTr.Parameters.AddWithValue("@predmtid", PrdmID)
                            TmpConStr.Open()                        'Открыли соединение
                            SqlCmndIsrtTr.ExecuteNonQuery()         'Выполнили Команду
                            TmpConStr.Close()
                            Application.DoEvents()
                        End If
                    Next

                    ' Reads Tr_09 back as in the first branch. The exclusion filters, tallies and
                    ' layouts that follow repeat that branch's logic, now acting on the merged
                    ' rows.
                    SqlCmndFillTr09 = New OleDbCommand("SELECT * FROM [Tr_09]", TmpConStr)               'Команда
                    SqlAdapTr09 = New OleDbDataAdapter(SqlCmndFillTr09)                                'Адаптер          
                    DtTblTr09 = New DataTable                                                           'Таблица      
                    SqlAdapTr09.Fill(DtTblTr09)                                                        'Заполнили
                    Application.DoEvents()

                    DGV_Klass09.DataSource = DtTblTr09

                    If RbttNoIzo.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 10 Then
                                DGV_Klass09.Rows.RemoveAt(I)
                            End If
                        Next
                    End If

                    If RbttNoMus.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 21 Then
                                DGV_Klass09.Rows.RemoveAt(I)
                            End If
                        Next
                    End If
                    If RbttNoTech.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 34 Then
                                DGV_Klass09.Rows.RemoveAt(I)
                            End If
                        Next
                    End If
                    If RbttNoFiz.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 36 Then
                                DGV_Klass09.Rows.RemoveAt(I)
                            End If
                        Next
                    End If

                    ' The first-match counter here is KIz_VcZ. Like the others it starts at zero
                    ' on every call, so each spinner value is added at most once per run.
                    If RbttKlvIzo.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 10 And DGV_Klass09.Rows(I).Cells(3).Value = "9" Then
                                IzoKabnt(10, 0) = IzoKabnt(10, 0) + DGV_Klass09.Rows(I).Cells(4).Value
                                If KIz_VcZ = 0 Then
                                    IzoKabnt(10, 1) = IzoKabnt(10, 1) + UpDwnKlvIzo.Value
                                End If
                                DGV_Klass09.Rows.RemoveAt(I)
                                KIz_VcZ = KIz_VcZ + 1
                                Continue For
                            End If

                        Next
                    End If

                    If RbttKlvMus.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 21 And DGV_Klass09.Rows(I).Cells(3).Value = "9" Then
                                MusKabnt(10, 0) = MusKabnt(10, 0) + DGV_Klass09.Rows(I).Cells(4).Value
                                If K_VcZm = 0 Then
                                    MusKabnt(10, 1) = MusKabnt(10, 1) + UpDwnKlvMusic.Value
                                End If
                                DGV_Klass09.Rows.RemoveAt(I)
                                K_VcZm = K_VcZm + 1
                                Continue For
                            End If
                        Next
                    End If

                    If RbttKlvTech.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 34 And DGV_Klass09.Rows(I).Cells(3).Value = "9" Then
                                TehKabnt(10, 0) = TehKabnt(10, 0) + DGV_Klass09.Rows(I).Cells(4).Value
                                If K_VcZt = 0 Then
                                    TehKabnt(10, 1) = TehKabnt(10, 1) + UpDwnKlvTechno.Value
                                    If ChkBoxTehnoX2.Checked = True Then
                                        TehKabnt(10, 1) = TehKabnt(10, 1) + UpDwnKlvTechno.Value
                                    End If
                                End If
                                DGV_Klass09.Rows.RemoveAt(I)
                                K_VcZt = K_VcZt + 1
                                Continue For
                            End If
                        Next
                    End If

                    If RbttKlvFiz.Checked = True Then
                        For I = DGV_Klass09.RowCount - 1 To 0 Step -1
                            If DGV_Klass09.Rows(I).Cells(7).Value = 36 And DGV_Klass09.Rows(I).Cells(3).Value = "9" Then
                                FizKabnt(10, 0) = FizKabnt(10, 0) + DGV_Klass09.Rows(I).Cells(4).Value
                                If K_VcZf = 0 Then
                                    FizKabnt(10, 1) = FizKabnt(10, 1) + UpDwnKlvFizra.Value
                                End If
                                DGV_Klass09.Rows.RemoveAt(I)
                                K_VcZf = K_VcZf + 1
                                Continue For
                            End If
                        Next
                    End If

                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass09.ColumnHeadersHeight = 35
                        DGV_Klass09.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass09.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass09.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass09.Columns(4).HeaderText = "Количество"
                        DGV_Klass09.Columns(0).Visible = False
                        DGV_Klass09.Columns(1).Visible = True
                        DGV_Klass09.Columns(2).Visible = False
                        DGV_Klass09.Columns(3).Visible = False
                        DGV_Klass09.Columns(4).Visible = True
                        DGV_Klass09.Columns(5).Visible = False
                        DGV_Klass09.Columns(6).Visible = False
                        DGV_Klass09.Columns(7).Visible = False
                        DGV_Klass09.Columns(1).Width = 500
                        DGV_Klass09.Columns(4).Width = 200

                        'Выявляем дубликаты и суммируем

                        K_StrokPredmDel = DGV_Klass09.RowCount - 1

                        ' Same subject-id merge as in the first branch; with the merged rows there
                        ' may already be fewer duplicates, but several books can still share one
                        ' subject id.
                        For J = 0 To K_StrokPredmDel
                            If J = K_StrokPredmDel Then
                                Exit For
                            End If
                            For I = K_StrokPredmDel To J + 1 Step -1
                                If DGV_Klass09.Rows(J).Cells(7).Value = DGV_Klass09.Rows(I).Cells(7).Value Then
                                    DGV_Klass09.Rows(J).Cells(4).Value = DGV_Klass09.Rows(J).Cells(4).Value + DGV_Klass09.Rows(I).Cells(4).Value
                                    DGV_Klass09.Rows.RemoveAt(I)
                                    K_StrokPredmDel = K_StrokPredmDel - 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next

                        For I = 0 To DGV_Klass09.RowCount - 1
                            ' Subject names again come from DT_UchPrdmt at position id − 1, which
                            ' overwrites the title cell that the per-book view would show.
                            DGV_Klass09.Rows(I).Cells(1).Value = DT_UchPrdmt(DGV_Klass09.Rows(I).Cells(7).Value - 1)(1)
                        Next
                    Else
                        DGV_Klass09.ColumnHeadersHeight = 35
                        DGV_Klass09.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass09.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                        DGV_Klass09.Columns(1).HeaderText = "Наименование"
                        DGV_Klass09.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass09.Columns(4).HeaderText = "Колво"
                        DGV_Klass09.Columns(0).Visible = False
                        DGV_Klass09.Columns(1).Visible = True
                        DGV_Klass09.Columns(2).Visible = True
                        DGV_Klass09.Columns(3).Visible = False
                        DGV_Klass09.Columns(4).Visible = True
                        DGV_Klass09.Columns(5).Visible = False
                        DGV_Klass09.Columns(6).Visible = False
                        DGV_Klass09.Columns(7).Visible = False
                        DGV_Klass09.Columns(1).Width = 300
                        DGV_Klass09.Columns(2).Width = 300
                        DGV_Klass09.Columns(4).Width = 100
                    End If
            End Select

            ' Sorting on column 1 orders the grouped view by subject name and the per-book view by
            ' title. The empty-result exits return before reaching this.
            DGV_Klass09.Sort(DGV_Klass09.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

            ' BttDataNewReading ends up disabled on both the normal path and the empty-result
            ' exits, and the wait picture shown at the start is hidden.
            BttDataNewReading.Enabled = False
            PicBoxWait.Visible = False

        End If

    End Sub
End Class
