' Rebuilds the book-need report for the 11th-grade parallel when RBttKlassSelect11 becomes
' checked. It shows only the GrBoxKlss11 panel, reads SchoolBook rows joined to FPU for class '11'
' or '10-11' from LclConStr, and rewrites the temporary table Tr_11 on TmpConStr from them.
' ReqType picks how Tr_11 is filled: case 0 copies each selected row, while case 1 sums rows
' sharing title, class and author and may take '10-11' quantities from Kolvo_10x11. Both cases
' then bind Tr_11 to DGV_Klass11, drop rows or move them by subject id into the IzoKabnt,
' MusKabnt, TehKabnt and FizKabnt tallies, optionally merge rows per subject, and sort by column
' 1.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.PowerPacks
Imports System.ComponentModel
Imports System.Math
Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    'выбор параллели 11 классов
    Private Sub RBttKlassSelect11_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect11.CheckedChanged
        ' Work is done only when the button becomes checked; CheckedChanged also fires on
        ' unchecking, and then the empty Else branch does nothing.
        If RBttKlassSelect11.Checked Then
            ' PicBoxWait is shown here and hidden again on each normal exit path: the two
            ' empty-result returns and the end of the handler.
            PicBoxWait.Visible = True
            BttAutoCreate.Enabled = False 'кнопка автозаполнения
            BttAddBookSelected.Enabled = True 'кнопка добавления книг
            BttMoveToExlParll.Enabled = False 'кнопка выгрузки в Excel таблицу пареллели
            BttMoveToExlPrdmt.Enabled = False 'кнопка выгрузки в Excel таблицу по предметам
            ' Only GrBoxKlss11 stays enabled and visible; every other GrBoxKlss panel from 00 to
            ' 12 is switched off and hidden, so the command buttons shown match the selected
            ' parallel.
            GrBoxKlss11.Enabled = True 'панель с командными кнопками
            GrBoxKlss11.Visible = True
            GrBoxKlss00.Enabled = False 'панель с командными кнопками
            GrBoxKlss00.Visible = False 'панель с командными кнопками
            GrBoxKlss01.Enabled = False 'панель с командными кнопками
            GrBoxKlss01.Visible = False 'панель с командными кнопками
            GrBoxKlss02.Enabled = False 'панель с командными кнопками
            GrBoxKlss02.Visible = False 'панель с командными кнопками
            GrBoxKlss03.Enabled = False 'панель с командными кнопками
            GrBoxKlss03.Visible = False 'панель с командными кнопками
            GrBoxKlss04.Enabled = False 'панель с командными кнопками
            GrBoxKlss04.Visible = False 'панель с командными кнопками
            GrBoxKlss05.Enabled = False 'панель с командными кнопками
            GrBoxKlss05.Visible = False 'панель с командными кнопками
            GrBoxKlss06.Enabled = False 'панель с командными кнопками
            GrBoxKlss06.Visible = False 'панель с командными кнопками
            GrBoxKlss07.Enabled = False 'панель с командными кнопками
            GrBoxKlss07.Visible = False 'панель с командными кнопками
            GrBoxKlss08.Enabled = False 'панель с командными кнопками
            GrBoxKlss08.Visible = False 'панель с командными кнопками
            GrBoxKlss09.Enabled = False 'панель с командными кнопками
            GrBoxKlss09.Visible = False 'панель с командными кнопками
            GrBoxKlss10.Enabled = False 'панель с командными кнопками
            GrBoxKlss10.Visible = False 'панель с командными кнопками
            GrBoxKlss12.Enabled = False 'панель с командными кнопками
            GrBoxKlss12.Visible = False 'панель с командными кнопками

            '########################################### РЕЗУЛЬТАТЫ ОТЧЕТА - 11-е классы ##############################################################
            vParallelPotrebSelect = 11 'присвоение выбранной параллели классов
            ' PrlUchnkKlv is indexed by the parallel number, so index 11 gives the value shown for
            ' this parallel.
            LblPrllUchnKlvVal.Text = PrlUchnkKlv(11) 'отображение учебного кол-ва класмплектов на перелли выбранной параллели

            ' DoEvents lets the form repaint, for example to show PicBoxWait, before the blocking
            ' database work starts; it is repeated between long steps below for the same reason.
            Application.DoEvents()

            ' Indx_10x11 is the read position into Kolvo_10x11 used by case 1; it has to be reset
            ' before that loop so the first '10-11' group takes element 0.
            Indx_10x11 = 0
            ' The class filter goes into the SELECT of both cases and takes books for '11' and for
            ' the combined '10-11' class; later steps tell the two apart by the text in column 3.
            WhereKlass = "([FPU].[klass]='11' Or [FPU].[klass]='10-11')"
            ' ReqType chooses how Tr_11 is filled; a value other than 0 or 1 matches no case and
            ' the handler goes straight to the sort at the end.
            Select Case ReqType

                '############################################################################################ ОБОРОТ УЧЕБНИКОВ ################################################
                Case 0 'По оборачиваемости

                    '################################# 1-й список ######################
                    'формирование временной таблицы отчета в аксесс
                    Dim QueryDelTrTabl11 = New OleDbCommand("DELETE * FROM [Tr_11]", VariablesKit.TmpConStr)
                    ' Tr_11 is emptied first so the report holds only rows from this run;
                    ' TmpConStr is opened and closed around each command rather than kept open.
                    VariablesKit.TmpConStr.Open()
                    QueryDelTrTabl11.ExecuteNonQuery()
                    VariablesKit.TmpConStr.Close()

                    Application.DoEvents()

                    'выборка учебников 11-х классов из таблицы
                    Dim QueryStr = New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " + WhereKlass + WhereObmen + WhereOlded + WhereSpisn2, VariablesKit.LclConStr)
                    ' The query text joins WhereSpisn, WhereKlass, WhereObmen, WhereOlded and
                    ' WhereSpisn2. WhereSpisn sits directly before FROM, so it has to end with a
                    ' separator and must yield columns in the order read below: 0 id, 1 title, 2
                    ' author, 3 class, 4 quantity, 5 and 6 the values stored as obmnexp and
                    ' spisano, and 7 the subject id.
                    Dim DA As OleDbDataAdapter
                    DA = New OleDbDataAdapter(QueryStr)
                    Dim DTviborka As DataTable
                    DTviborka = New DataTable
                    DA.Fill(DTviborka)

                    'проверка на наличие данных по выбор-у
                    If DTviborka.Rows.Count = 0 Then
                        ' With no matching books the handler stops here, so Tr_11 stays empty and
                        ' the later sort and BttDataNewReading steps are skipped.
                        MsgBox("Нет учебников на параллели 11-х классов." & vbCrLf _
                               & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information + vbOKOnly, "Школьная БИБЛИОТЕКА")
                        ' Clearing DataSource removes the rows of an earlier selection, so no old
                        ' report stays on screen.
                        DGV_Klass11.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    Else
                    End If
                    ' Each selected row becomes one Tr_11 row with no merging, so two copies of
                    ' the same book stay as two report lines in this case.
                    For I1 = 0 To DTviborka.Rows.Count - 1
                        'заполнение временной таблицы отчета по книге
                        Dim QueryFillTmpReportKLass11 = New OleDbCommand("INSERT INTO [Tr_11] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,?,?,?)",
                                                                         VariablesKit.TmpConStr)
                        ' OleDb matches ? placeholders by position, not by the names given here,
                        ' so the AddWithValue order must follow the column list in the INSERT.
                        QueryFillTmpReportKLass11.Parameters.AddWithValue("@title", DTviborka(I1)(1))
                        QueryFillTmpReportKLass11.Parameters.AddWithValue("@autor", DTviborka(I1)(2))
                        QueryFillTmpReportKLass11.Parameters.AddWithValue("@klass", DTviborka(I1)(3))
                        QueryFillTmpReportKLass11.Parameters.AddWithValue("@kolvo", DTviborka(I1)(4))
                        QueryFillTmpReportKLass11.Parameters.AddWithValue("@obmnexp", DTviborka(I1)(5))
                        QueryFillTmpReportKLass11.Parameters.AddWithValue("@spisano", DTviborka(I1)(6))
                        QueryFillTmpReportKLass11.Parameters.AddWithValue("@predmtid", DTviborka(I1)(7))
                        ' The connection is opened and closed for every inserted row; for N
                        ' selected books that is N open/close pairs.
                        VariablesKit.TmpConStr.Open()
                        QueryFillTmpReportKLass11.ExecuteNonQuery()
                        VariablesKit.TmpConStr.Close()
                    Next

                    Application.DoEvents()

                    '################################# 2-й список ######################
                    'заполнение выборки
                    Dim QueryResults = New OleDbCommand("SELECT * FROM [Tr_11]", VariablesKit.TmpConStr)
                    ' The grid is bound to what is read back from Tr_11, so the positions used
                    ' below are those of Tr_11: 1 title, 2 author, 3 class, 4 quantity, 7 subject
                    ' id.
                    Dim DAResults As OleDbDataAdapter
                    DAResults = New OleDbDataAdapter(QueryResults)
                    Dim DTResults As DataTable
                    DTResults = New DataTable
                    DAResults.Fill(DTResults)

                    Application.DoEvents()
                    ' Once the grid is bound, the removals and cell edits below act on the bound
                    ' DTResults and not on Tr_11 in the database.
                    DGV_Klass11.DataSource = DTResults

                    '########################### фильтр результатов по достаточности количества A5 и не перешедших учебников  #############################

                    If RbttNoIzo.Checked Then
                        ' Each filter walks from the last row to the first so that RemoveAt does
                        ' not shift rows not yet visited; with RbttNoIzo checked, every row with
                        ' subject id 10 is dropped whatever its class.
                        For I5 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            If DGV_Klass11.Rows(I5).Cells(7).Value = 10 Then DGV_Klass11.Rows.RemoveAt(I5)
                        Next
                    End If

                    If RbttNoMus.Checked Then
                        For I6 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            If DGV_Klass11.Rows(I6).Cells(7).Value = 21 Then DGV_Klass11.Rows.RemoveAt(I6)
                        Next
                    End If

                    ' The same reverse pass drops subject id 34 under RbttNoTech here, after id 21
                    ' under RbttNoMus and before id 36 under RbttNoFiz.
                    If RbttNoTech.Checked Then
                        For I7 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            If DGV_Klass11.Rows(I7).Cells(7).Value = 34 Then DGV_Klass11.Rows.RemoveAt(I7)
                        Next
                    End If

                    If RbttNoFiz.Checked Then
                        For I8 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            If DGV_Klass11.Rows(I8).Cells(7).Value = 36 Then DGV_Klass11.Rows.RemoveAt(I8)
                        Next
                    End If

                    ' C1 to C4 count the rows moved into each tally; only their zero test matters,
                    ' so each spinner value is added once per handler run however many books
                    ' match.
                    Dim C1, C2, C3, C4 As Integer

                    ' Unlike the RbttNo filters, this pass keeps a record of what it removes:
                    ' matching rows are added into IzoKabnt row 13 before they leave the grid.
                    If RbttKlvIzo.Checked Then
                        For I9 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            ' Only rows whose class is exactly '11' qualify; a '10-11' row with
                            ' subject id 10 stays in the grid.
                            If DGV_Klass11.Rows(I9).Cells(7).Value = 10 And DGV_Klass11.Rows(I9).Cells(3).Value = "11" Then

                                ' IzoKabnt(13, 0) gathers the quantity from column 4 and is added
                                ' to, not reset, here, so each run of this handler adds again; two
                                ' matching rows of 12 and 8 add 20.
                                IzoKabnt(13, 0) += DGV_Klass11.Rows(I9).Cells(4).Value
                                ' Column 1 of row 13 gets UpDwnKlvIzo.Value once, on the first
                                ' match while C1 is still 0; with no matching row nothing is
                                ' added.
                                If C1 = 0 Then IzoKabnt(13, 1) = IzoKabnt(13, 1) + Convert.ToDouble(UpDwnKlvIzo.Value) 'общ виртуально

                                ' The row is removed only after its quantity is read; removing
                                ' first would make Rows(I9) point at a different row.
                                DGV_Klass11.Rows.RemoveAt(I9)
                                C1 += 1
                            Else

                            End If
                        Next
                    End If

                    If RbttKlvMus.Checked Then
                        For I10 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            If DGV_Klass11.Rows(I10).Cells(7).Value = 21 And DGV_Klass11.Rows(I10).Cells(3).Value = "11" Then

                                MusKabnt(13, 0) += DGV_Klass11.Rows(I10).Cells(4).Value
                                If C2 = 0 Then MusKabnt(13, 1) = MusKabnt(13, 1) + Convert.ToDouble(UpDwnKlvMusic.Value) 'общ виртуально
                                DGV_Klass11.Rows.RemoveAt(I10)
                                C2 += 1
                            Else

                            End If
                        Next
                    End If

                    If RbttKlvTech.Checked Then
                        For I11 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            If DGV_Klass11.Rows(I11).Cells(7).Value = 34 And DGV_Klass11.Rows(I11).Cells(3).Value = "11" Then

                                TehKabnt(13, 0) += DGV_Klass11.Rows(I11).Cells(4).Value
                                ' For TehKabnt the spinner value is added once, and a second time
                                ' when ChkBoxTehnoX2 is checked; with UpDwnKlvTechno at 15 that
                                ' adds 30 to TehKabnt(13, 1).
                                If C3 = 0 Then
                                    TehKabnt(13, 1) = TehKabnt(13, 1) + Convert.ToDouble(UpDwnKlvTechno.Value) 'общ виртуально
                                    If ChkBoxTehnoX2.Checked Then TehKabnt(13, 1) = TehKabnt(13, 1) + Convert.ToDouble(UpDwnKlvTechno.Value) 'общ виртуально
                                End If

                                DGV_Klass11.Rows.RemoveAt(I11)
                                C3 += 1
                            Else

                            End If
                        Next
                    End If

                    ' Same pattern for subject id 36 into FizKabnt, with UpDwnKlvFizra as the
                    ' once-per-run value.
                    If RbttKlvFiz.Checked Then
                        For I12 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            If DGV_Klass11.Rows(I12).Cells(7).Value = 36 And DGV_Klass11.Rows(I12).Cells(3).Value = "11" Then

                                FizKabnt(13, 0) += DGV_Klass11.Rows(I12).Cells(4).Value
                                If C4 = 0 Then FizKabnt(13, 1) = FizKabnt(13, 1) + Convert.ToDouble(UpDwnKlvFizra.Value) 'общ виртуально
                                DGV_Klass11.Rows.RemoveAt(I12)
                                C4 += 1
                            Else

                            End If
                        Next
                    End If

                    ' With ChkBoxJoinUchbPrdm checked the grid becomes one line per subject, with
                    ' the subject name and a summed quantity in place of title and author;
                    ' otherwise the book list is shown as it stands.
                    If ChkBoxJoinUchbPrdm.Checked Then
                        'результаты в предметы
                        DGV_Klass11.ColumnHeadersHeight = 35
                        DGV_Klass11.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass11.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

                        DGV_Klass11.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass11.Columns(4).HeaderText = "Количество"

                        ' Only columns 1 and 4 stay visible; the subject id in column 7 is hidden
                        ' but still drives the merge and the name lookup below.
                        DGV_Klass11.Columns(0).Visible = False
                        DGV_Klass11.Columns(1).Visible = True
                        DGV_Klass11.Columns(2).Visible = False
                        DGV_Klass11.Columns(3).Visible = False
                        DGV_Klass11.Columns(4).Visible = True
                        DGV_Klass11.Columns(5).Visible = False
                        DGV_Klass11.Columns(6).Visible = False
                        DGV_Klass11.Columns(7).Visible = False

                        DGV_Klass11.Columns(1).Width = 500
                        DGV_Klass11.Columns(4).Width = 200

                        ' N2 tracks the index of the last row and shrinks with each removal,
                        ' because VB fixes the bounds of both For loops when they start.
                        Dim N2 As Integer = DGV_Klass11.RowCount - 1
                        For I13 = 0 To N2
                            ' This exit is what stops the outer loop once I13 reaches the shrunken
                            ' N2; without it I13 would go on to indexes of rows already removed.
                            If I13 = N2 Then Exit For
                            ' The inner loop runs from the end down to I13 + 1, so removing row
                            ' I14 never moves a row still to be compared. Example: ids [5,7,5,5]
                            ' with quantities [2,3,4,1] give N2 = 3; at I13 = 0 rows 3 and 2 fold
                            ' into row 0 (2+1+4 = 7) and N2 drops to 1; I13 = 1 then equals N2,
                            ' leaving 5:7 and 7:3.
                            For I14 = N2 To I13 + 1 Step -1
                                If DGV_Klass11.Rows(I13).Cells(7).Value = DGV_Klass11.Rows(I14).Cells(7).Value Then

                                    ' The quantity of the later duplicate is added into the first
                                    ' row with the same subject id before that duplicate is
                                    ' removed.
                                    DGV_Klass11.Rows(I13).Cells(4).Value += DGV_Klass11.Rows(I14).Cells(4).Value
                                    DGV_Klass11.Rows.RemoveAt(I14)
                                    N2 -= 1

                                    Application.DoEvents()

                                End If

                            Next
                        Next

                        For I15 = 0 To DGV_Klass11.RowCount - 1
                            ' Column 1 is overwritten with the name in column 1 of DT_UchPrdmt row
                            ' (id - 1), so subject id n must sit at row n - 1 of that table and
                            ' every remaining id must lie between 1 and its row count.
                            DGV_Klass11.Rows(I15).Cells(1).Value = DT_UchPrdmt(DGV_Klass11.Rows(I15).Cells(7).Value - 1)(1)
                        Next

                    Else

                        ' Book-list layout: title, author and quantity visible at widths 300, 300
                        ' and 100, with the same header style as the subject layout.
                        DGV_Klass11.ColumnHeadersHeight = 35
                        DGV_Klass11.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass11.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

                        DGV_Klass11.Columns(1).HeaderText = "Наименование"
                        DGV_Klass11.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass11.Columns(4).HeaderText = "Колво"

                        DGV_Klass11.Columns(0).Visible = False
                        DGV_Klass11.Columns(1).Visible = True
                        DGV_Klass11.Columns(2).Visible = True
                        DGV_Klass11.Columns(3).Visible = False
                        DGV_Klass11.Columns(4).Visible = True
                        DGV_Klass11.Columns(5).Visible = False
                        DGV_Klass11.Columns(6).Visible = False
                        DGV_Klass11.Columns(7).Visible = False

                        DGV_Klass11.Columns(1).Width = 300
                        DGV_Klass11.Columns(2).Width = 300
                        DGV_Klass11.Columns(4).Width = 100

                    End If

                    '#######################################################################################################################################################################

                '############################################################################# ОБЕСПЕЧЕННОСТЬ УЧЕБНИКАМИ ####################################################################################
                Case 1 'По обеспеченности

                    '################################# 1-й список ###################################
                    'формирование временной таблицы отчета в аксесс
                    Dim QueryDelTrTabl11 = New OleDbCommand("DELETE * FROM [Tr_11]", VariablesKit.TmpConStr)
                    ' As in case 0, Tr_11 is cleared first; here it is then filled with merged
                    ' rows instead of raw ones.
                    VariablesKit.TmpConStr.Open()
                    QueryDelTrTabl11.ExecuteNonQuery()
                    VariablesKit.TmpConStr.Close()

                    Application.DoEvents()
                    '################################################################################
                    Dim QueryStr = New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " + WhereKlass + WhereObmen + WhereOlded + WhereSpisn2, VariablesKit.LclConStr)
                    Dim DA As OleDbDataAdapter
                    DA = New OleDbDataAdapter(QueryStr)
                    Dim DTviborka As DataTable
                    DTviborka = New DataTable
                    DA.Fill(DTviborka)

                    Application.DoEvents()

                    'проверка на наличие данных по выбор-у
                    If DTviborka.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 11-х классов." & vbCrLf _
                               & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information + vbOKOnly, "Школьная БИБЛИОТЕКА")
                        ' Same empty-result exit as case 0: the grid is cleared, the wait picture
                        ' hidden, and the sort and button update are skipped.
                        DGV_Klass11.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    Else
                    End If

                    '##################### заполнение временной таблицы выборки по обеспеченности #####################################
                    Dim Uchbnk(DTviborka.Rows.Count - 1) As String
                    ' The selected columns are copied into arrays of the same length, so merged
                    ' entries can be blanked in Uchbnk without touching DTviborka; KolStr ends
                    ' equal to the row count.
                    Dim Avtor(DTviborka.Rows.Count - 1) As String
                    Dim Klass(DTviborka.Rows.Count - 1) As String
                    Dim Kolvo(DTviborka.Rows.Count - 1) As Integer
                    Dim Id(DTviborka.Rows.Count - 1) As Integer
                    Dim KolStr = 0
                    Dim DtRows(DTviborka.Rows.Count - 1) As DataRow
                    Dim PrdID(DTviborka.Rows.Count - 1) As String
                    For I1 = 0 To DTviborka.Rows.Count - 1
                        KolStr = KolStr + 1
                        ' Assigning into these typed arrays converts the cell values, so id,
                        ' quantity and subject id must convert to Integer; the subject id is held
                        ' as a String in PrdID and converted back to Integer for IdPrd.
                        Id(I1) = DTviborka(I1)(0)
                        Uchbnk(I1) = DTviborka(I1)(1)
                        Avtor(I1) = DTviborka(I1)(2)
                        Klass(I1) = DTviborka(I1)(3)
                        Kolvo(I1) = DTviborka(I1)(4)
                        PrdID(I1) = DTviborka(I1)(7)
                    Next
                    ' Books with the same Uchbnk, Klass and Avtor are folded into their first
                    ' occurrence. The later ones are blanked so this check skips them.
                    For I2 = 0 To KolStr - 1
                        ' An entry already folded into an earlier one carries an empty title and
                        ' is skipped, so each title-class-author group is inserted once, from its
                        ' earliest row.
                        If Uchbnk(I2) <> "" Then
                            ' The running total starts from this row's own quantity (column 4, the
                            ' same value as Kolvo(I2)).
                            Dim Kl As Integer = DTviborka(I2)(4)
                            ' The match key is title, class and author joined with no separator;
                            ' two rows merge when the joined texts are equal.
                            Dim Uchbnk2 = Uchbnk(I2) & Klass(I2) & Avtor(I2)
                            Dim Uch = Uchbnk(I2)
                            Dim Kls = Klass(I2)
                            Dim Avt = Avtor(I2)
                            Dim IdPrd As Integer = PrdID(I2)
                            ' Only later entries are scanned, so each group is summed into its
                            ' earliest row. Example: three rows with the same key and quantities
                            ' 10, 5 and 3 give one Tr_11 row with 18, and the second and third are
                            ' blanked.
                            For C6 = I2 + 1 To KolStr - 1
                                Dim Uchbnk3 = Uchbnk(C6) & Klass(C6) & Avtor(C6)
                                If Uchbnk2 = Uchbnk3 Then
                                    Kl = Kl + Kolvo(C6)
                                    Uchbnk(C6) = ""
                                End If
                            Next

                            '###### заполнение временной таблицы выборки, проведение автозаполнения учебниками ARМ-10х11 ###############
                            If AutoCreateFill = True Then
                                ' When AutoCreateFill is set, the summed total of a '10-11' group
                                ' is replaced by the next value of Kolvo_10x11, in the order these
                                ' groups appear; Indx_10x11 advances once per group, so
                                ' Kolvo_10x11 must hold at least as many values as there are
                                ' '10-11' groups.
                                If Kls = "10-11" Then
                                    Kl = Kolvo_10x11(Indx_10x11)
                                    Indx_10x11 += 1
                                End If
                            End If
                            '##########################################################################################################################

                            'заполнение временной таблицы выборки
                            Dim QueryInsTrTabl11 = New OleDbCommand("INSERT INTO [Tr_11] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,0,0,?)", VariablesKit.TmpConStr)
                            ' obmnexp and spisano are written as literal 0, so only five ?
                            ' placeholders are bound here, in the order of the column list.
                            QueryInsTrTabl11.Parameters.AddWithValue("@title", Uch)
                            QueryInsTrTabl11.Parameters.AddWithValue("@autor", Avt)
                            QueryInsTrTabl11.Parameters.AddWithValue("@klass", Kls)
                            QueryInsTrTabl11.Parameters.AddWithValue("@kolvo", Kl)
                            QueryInsTrTabl11.Parameters.AddWithValue("@predmtid", IdPrd)
                            ' As in case 0, TmpConStr is opened and closed once per inserted
                            ' group.
                            VariablesKit.TmpConStr.Open()
                            QueryInsTrTabl11.ExecuteNonQuery()
                            VariablesKit.TmpConStr.Close()
                            Application.DoEvents()
                        End If
                    Next
                    '#################################################################################################################################################################################

                    '################################# 2-й список ####################################################################################################################################
                    'заполнение выборки
                    Dim QueryTrTabl11 = New OleDbCommand("SELECT * FROM [Tr_11]", VariablesKit.TmpConStr)
                    ' The grid gets the merged Tr_11 rows; from here case 1 repeats the filtering,
                    ' tally and layout steps of case 0 on this table.
                    Dim DATrTabl11 As OleDbDataAdapter
                    DATrTabl11 = New OleDbDataAdapter(QueryTrTabl11)
                    Dim DTTrTabl11 As DataTable
                    DTTrTabl11 = New DataTable
                    DATrTabl11.Fill(DTTrTabl11)

                    Application.DoEvents()
                    DGV_Klass11.DataSource = DTTrTabl11
                    '########################### фильтр результатов по достаточности количества A5 и не перешедших учебников ###########################################
                    If RbttNoIzo.Checked Then
                        ' The RbttNo filters drop rows by subject id in reverse order, ids 10, 21,
                        ' 34 and 36 as in case 0.
                        For I3 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            If DGV_Klass11.Rows(I3).Cells(7).Value = 10 Then DGV_Klass11.Rows.RemoveAt(I3)
                        Next
                    End If

                    If RbttNoMus.Checked Then
                        For I4 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            If DGV_Klass11.Rows(I4).Cells(7).Value = 21 Then DGV_Klass11.Rows.RemoveAt(I4)
                        Next
                    End If

                    If RbttNoTech.Checked Then
                        For I5 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            If DGV_Klass11.Rows(I5).Cells(7).Value = 34 Then DGV_Klass11.Rows.RemoveAt(I5)
                        Next
                    End If

                    If RbttNoFiz.Checked Then
                        For I6 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            If DGV_Klass11.Rows(I6).Cells(7).Value = 36 Then DGV_Klass11.Rows.RemoveAt(I6)
                        Next
                    End If

                    ' Tallies here use the merged quantities, so a book that was held in several
                    ' rows adds their sum at once to row 13 of the tally array.
                    Dim C1, C2, C3, C4 As Integer

                    If RbttKlvIzo.Checked Then
                        For I7 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            If DGV_Klass11.Rows(I7).Cells(7).Value = 10 And DGV_Klass11.Rows(I7).Cells(3).Value = "11" Then

                                IzoKabnt(13, 0) += DGV_Klass11.Rows(I7).Cells(4).Value
                                ' The spinner value is added only on the first matching row of
                                ' this run, as in case 0.
                                If C1 = 0 Then IzoKabnt(13, 1) = IzoKabnt(13, 1) + Convert.ToDouble(UpDwnKlvIzo.Value) 'общ виртуально
                                DGV_Klass11.Rows.RemoveAt(I7)
                                C1 += 1
                            Else

                            End If
                        Next
                    End If

                    If RbttKlvMus.Checked Then
                        For I8 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            If DGV_Klass11.Rows(I8).Cells(7).Value = 21 And DGV_Klass11.Rows(I8).Cells(3).Value = "11" Then
                                MusKabnt(13, 0) += DGV_Klass11.Rows(I8).Cells(4).Value
                                If C2 = 0 Then MusKabnt(13, 1) = MusKabnt(13, 1) + Convert.ToDouble(UpDwnKlvMusic.Value) 'общ виртуально
                                DGV_Klass11.Rows.RemoveAt(I8)
                                C2 += 1
                            Else

                            End If
                        Next
                    End If

                    If RbttKlvTech.Checked Then
                        For I9 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            If DGV_Klass11.Rows(I9).Cells(7).Value = 34 And DGV_Klass11.Rows(I9).Cells(3).Value = "11" Then
                                TehKabnt(13, 0) += DGV_Klass11.Rows(I9).Cells(4).Value
                                ' TehKabnt again takes the spinner value twice when ChkBoxTehnoX2
                                ' is checked.
                                If C3 = 0 Then
                                    TehKabnt(13, 1) = TehKabnt(13, 1) + Convert.ToDouble(UpDwnKlvTechno.Value) 'общ виртуально
                                    If ChkBoxTehnoX2.Checked Then TehKabnt(13, 1) = TehKabnt(13, 1) + Convert.ToDouble(UpDwnKlvTechno.Value) 'общ виртуально
                                End If
                                DGV_Klass11.Rows.RemoveAt(I9)
                                C3 += 1
                            Else

                            End If
                        Next
                    End If

                    If RbttKlvFiz.Checked Then
                        For I10 = DGV_Klass11.RowCount - 1 To 0 Step -1
                            If DGV_Klass11.Rows(I10).Cells(7).Value = 36 And DGV_Klass11.Rows(I10).Cells(3).Value = "11" Then
                                FizKabnt(13, 0) += DGV_Klass11.Rows(I10).Cells(4).Value
                                If C4 = 0 Then FizKabnt(13, 1) = FizKabnt(13, 1) + Convert.ToDouble(UpDwnKlvFizra.Value) 'общ виртуально
                                DGV_Klass11.Rows.RemoveAt(I10)
                                C4 += 1
                            Else

                            End If
                        Next
                    End If

                    ' Subject merge and layout work as in case 0; since rows are already merged
                    ' per book, this step merges them further per subject.
                    If ChkBoxJoinUchbPrdm.Checked Then
                        'результаты в предметы
                        DGV_Klass11.ColumnHeadersHeight = 35
                        DGV_Klass11.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass11.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

                        DGV_Klass11.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass11.Columns(4).HeaderText = "Количество"

                        DGV_Klass11.Columns(0).Visible = False
                        DGV_Klass11.Columns(1).Visible = True
                        DGV_Klass11.Columns(2).Visible = False
                        DGV_Klass11.Columns(3).Visible = False
                        DGV_Klass11.Columns(4).Visible = True
                        DGV_Klass11.Columns(5).Visible = False
                        DGV_Klass11.Columns(6).Visible = False
                        DGV_Klass11.Columns(7).Visible = False

                        DGV_Klass11.Columns(1).Width = 500
                        DGV_Klass11.Columns(4).Width = 200

                        Dim N2 As Integer = DGV_Klass11.RowCount - 1
                        For I13 = 0 To N2
                            ' Needed because the For bound stays at the starting N2 while rows are
                            ' removed inside the loop.
                            If I13 = N2 Then Exit For
                            For I14 = N2 To I13 + 1 Step -1
                                If DGV_Klass11.Rows(I13).Cells(7).Value = DGV_Klass11.Rows(I14).Cells(7).Value Then

                                    DGV_Klass11.Rows(I13).Cells(4).Value += DGV_Klass11.Rows(I14).Cells(4).Value
                                    DGV_Klass11.Rows.RemoveAt(I14)
                                    N2 -= 1

                                    Application.DoEvents()

                                End If

                            Next
                        Next

                        For I15 = 0 To DGV_Klass11.RowCount - 1
                            ' Same lookup rule: each subject id must map to row id - 1 of
                            ' DT_UchPrdmt.
                            DGV_Klass11.Rows(I15).Cells(1).Value = DT_UchPrdmt(DGV_Klass11.Rows(I15).Cells(7).Value - 1)(1)
                        Next
                    Else
                        ' Book-list layout, identical to the one in case 0.
                        DGV_Klass11.ColumnHeadersHeight = 35
                        DGV_Klass11.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass11.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

                        DGV_Klass11.Columns(1).HeaderText = "Наименование"
                        DGV_Klass11.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass11.Columns(4).HeaderText = "Колво"

                        DGV_Klass11.Columns(0).Visible = False
                        DGV_Klass11.Columns(1).Visible = True
                        DGV_Klass11.Columns(2).Visible = True
                        DGV_Klass11.Columns(3).Visible = False
                        DGV_Klass11.Columns(4).Visible = True
                        DGV_Klass11.Columns(5).Visible = False
                        DGV_Klass11.Columns(6).Visible = False
                        DGV_Klass11.Columns(7).Visible = False

                        DGV_Klass11.Columns(1).Width = 300
                        DGV_Klass11.Columns(2).Width = 300
                        DGV_Klass11.Columns(4).Width = 100

                    End If
                    '######################################################################################################################################################################

            End Select

            '############## сортировка по полю из списка ############
            DGV_Klass11.Sort(DGV_Klass11.Columns(1), ListSortDirection.Ascending)
            ' The sort before this line uses column 1, which holds the subject name in the merged
            ' layout and the book title otherwise, so either layout comes out alphabetical.
            ' BttDataNewReading is disabled only on a run that reaches here; the empty-result
            ' exits leave it as it was.
            BttDataNewReading.Enabled = False
            ' Hiding the wait picture last keeps it up through the sort.
            PicBoxWait.Visible = False
        Else
        End If
    End Sub

End Class
