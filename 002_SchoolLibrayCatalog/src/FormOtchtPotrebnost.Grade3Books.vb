' Runs when RBttKlassSelect3 is checked, and rebuilds the grade-3 view of this form. It shows only
' GrBoxKlss03, empties the scratch table Tr_03, refills it from SchoolBook rows joined to FPU for
' klass '3', '3-4' or '1-2-3-4', and binds the table back to DGV_Klass03. ReqType chooses the
' fill: copy each row unchanged (0), or merge identical books and, when AutoCreateFill is set, cap
' counts at PrlUchnkKlv(3) and record the surplus in the _3x4 and _1x2x3x4 arrays kept on the form
' (1). After binding, the subject radio buttons either drop the rows of four subject ids or move
' them into the IzoKabnt, MusKabnt, TehKabnt and FizKabnt totals. The grid is then merged per
' subject or laid out per title, and sorted by column 1.
Imports System.ComponentModel
Imports System.Data.OleDb

Partial Public Class FormOtchtPotrebnost
    Inherits Form

#Region " Тема ПОЛНОЕ Наименование с 1 по 12 класс "


    ''' <summary>
    ''' Unchecking also raises CheckedChanged, but the If below ignores that case, so the work runs
    ''' only when this button becomes the checked one.
    ''' </summary>
    Private Sub RBttKlassSelect3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBttKlassSelect3.CheckedChanged
        If RBttKlassSelect3.Checked = True Then
            ' The wait picture and the button states are set before the slow database work; the
            ' DoEvents call below lets the form repaint them first.
            PicBoxWait.Visible = True
            BttAutoCreate.Enabled = False
            BttAddBookSelected.Enabled = True

            BttMoveToExlParll.Enabled = False
            BttMoveToExlPrdmt.Enabled = False

            ' Only the grade-3 group box is enabled and visible, and all twelve others (00 to 12
            ' except 03) are hidden, so one grade's grid is on screen at a time.
            GrBoxKlss03.Enabled = True
            GrBoxKlss03.Visible = True
            GrBoxKlss00.Enabled = False
            GrBoxKlss00.Visible = False
            GrBoxKlss01.Enabled = False
            GrBoxKlss01.Visible = False
            GrBoxKlss02.Enabled = False
            GrBoxKlss02.Visible = False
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

            ' Records 3 as the selected parallel in form-level state.
            vParallelPotrebSelect = 3

            ' PrlUchnkKlv(3) is shown here and is also the target count that the AutoCreateFill
            ' branch of case 1 compares book totals against.
            LblPrllUchnKlvVal.Text = PrlUchnkKlv(3)
            Application.DoEvents()
            ' Resetting Indx_1x2x3x4 to 0 makes the '1-2-3-4' branch in case 1 read and write the
            ' shared _1x2x3x4 slots from slot 0 again on every run of this handler.
            Indx_1x2x3x4 = 0
            '---------------------------------
            Indx_3x4 = 0
            ' The four _3x4 arrays are replaced with new 11-element arrays (indexes 0 to 10), so
            ' surplus and exchange data from an earlier run is dropped. Kolvo_3x4 is a String
            ' array, so its new elements start as Nothing rather than zero.
            ID_3x4 = Nothing
            ID_3x4 = New Integer(10) {}
            Kolvo_3x4 = Nothing
            Kolvo_3x4 = New String(10) {}
            ObmenKolvo_3x4 = Nothing
            ObmenKolvo_3x4 = New Integer(10) {}
            ObmenUse_3x4 = Nothing
            ObmenUse_3x4 = New Boolean(10) {}
            '---------------------------------
            WhereKlass = "([FPU].[klass]='3' Or [FPU].[klass]='3-4' Or [FPU].[klass]='1-2-3-4')"
            ' ReqType 0 copies each matching book row into Tr_03 as it is. ReqType 1 first merges
            ' rows for the same book and may cap their counts. Any other value skips both
            ' branches, and only the sort and the button state at the end run.
            Select Case ReqType
                Case 0 ' ПОЛНАЯ / ПОЛНОЕ наименование
                    ' ПОЛНОЕ наименование
                    Dim CommandDelTbl3 As New OleDbCommand("DELETE * FROM [Tr_03]", TmpConStr)
                    TmpConStr.Open()
                    CommandDelTbl3.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()
                    ' The SQL is built by plain concatenation. WhereSpisn must end with a
                    ' separator before FROM, and WhereObmen, WhereOlded and WhereSpisn2 must each
                    ' start with their own AND or OR, because nothing is inserted between the
                    ' pieces.
                    Dim CommandSelect3 As New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim DtAdapt3 As New OleDbDataAdapter(CommandSelect3)
                    Dim DTTbl03 As New DataTable
                    ' Fill opens and closes LclConStr itself when the connection is closed, so no
                    ' explicit Open is needed for the read.
                    DtAdapt3.Fill(DTTbl03)
                    ' Tr_03 has already been emptied, so an early exit here leaves it empty. It
                    ' also skips the step at the end that disables BttDataNewReading.
                    If DTTbl03.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 3-х классов." & Chr(13) & Chr(10) & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        DGV_Klass03.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    End If
                    ' Items 1 to 7 of each result row map in order to the seven named Tr_03
                    ' columns, and item 0 is not written. Each insert opens and closes TmpConStr
                    ' separately.
                    For n = 0 To DTTbl03.Rows.Count - 1 Step 1
                        Dim CommandInsert3_1 As New OleDbCommand("INSERT INTO [Tr_03] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,?,?,?)", TmpConStr)
                        CommandInsert3_1.Parameters.AddWithValue("@title", DTTbl03(n).Item(1))
                        CommandInsert3_1.Parameters.AddWithValue("@autor", DTTbl03(n).Item(2))
                        CommandInsert3_1.Parameters.AddWithValue("@klass", DTTbl03(n).Item(3))
                        CommandInsert3_1.Parameters.AddWithValue("@kolvo", DTTbl03(n).Item(4))
                        CommandInsert3_1.Parameters.AddWithValue("@obmnexp", DTTbl03(n).Item(5))
                        CommandInsert3_1.Parameters.AddWithValue("@spisano", DTTbl03(n).Item(6))
                        CommandInsert3_1.Parameters.AddWithValue("@predmtid", DTTbl03(n).Item(7))
                        TmpConStr.Open()
                        CommandInsert3_1.ExecuteNonQuery()
                        TmpConStr.Close()
                    Next
                    Application.DoEvents()
                    ' The grid is bound to a fresh read of Tr_03, not to DTTbl03. The code below
                    ' relies on that layout: cell 3 is klass, cell 4 is kolvo and cell 7 is
                    ' predmtid.
                    Dim Command3 As New OleDbCommand("SELECT * FROM [Tr_03]", TmpConStr)
                    Dim DtAdap3 As New OleDbDataAdapter(Command3)
                    Dim DTbl03 As New DataTable
                    DtAdap3.Fill(DTbl03)
                    Application.DoEvents()
                    DGV_Klass03.DataSource = DTbl03
                    ' Each removal loop walks from the last row to the first, so removing row n
                    ' does not shift the rows still to be visited.
                    If RbttNoIzo.Checked = True Then
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            If DGV_Klass03.Rows(n).Cells(7).Value = 10 Then
                                DGV_Klass03.Rows.RemoveAt(n)
                            End If
                        Next
                    End If
                    ' Same removal as above, for predmtid 21 when RbttNoMus is checked.
                    If RbttNoMus.Checked = True Then
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            If DGV_Klass03.Rows(n).Cells(7).Value = 21 Then
                                DGV_Klass03.Rows.RemoveAt(n)
                            End If
                        Next
                    End If
                    ' Same removal for predmtid 34 when RbttNoTech is checked.
                    If RbttNoTech.Checked = True Then
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            If DGV_Klass03.Rows(n).Cells(7).Value = 34 Then
                                DGV_Klass03.Rows.RemoveAt(n)
                            End If
                        Next
                    End If
                    ' Same removal for predmtid 36 when RbttNoFiz is checked.
                    If RbttNoFiz.Checked = True Then
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            If DGV_Klass03.Rows(n).Cells(7).Value = 36 Then
                                DGV_Klass03.Rows.RemoveAt(n)
                            End If
                        Next
                    End If
                    ' Rows with predmtid 10 are taken out of the grid and counted in IzoKabnt. A
                    ' klass '3' row adds its full kolvo to IzoKabnt(3, 0). A '3-4' row adds half
                    ' to grade 3 and half to grade 4. '1-2-3-4' rows stay in the grid. The totals
                    ' are added to, not reset, by this handler.
                    If RbttKlvIzo.Checked = True Then
                        Dim SumIzoKlv03 As Integer = 0
                        Dim SumIzoKlv03_11 As Integer = 0
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            ' Example: '3' rows with kolvo 12 and 8, a '3-4' row with kolvo 20,
                            ' and UpDwnKlvIzo at 24. IzoKabnt(3, 0) gains 12 + 8 + 10 = 30 and
                            ' IzoKabnt(4, 0) gains 10. IzoKabnt(3, 1) gains 24 + 12 and
                            ' IzoKabnt(4, 1) gains 12.
                            If DGV_Klass03.Rows(n).Cells(7).Value = 10 And DGV_Klass03.Rows(n).Cells(3).Value = "3" Then
                                IzoKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value
                                ' The counter is still zero only for the first matching '3' row,
                                ' so the control value is added to column 1 once per run, however
                                ' many such rows exist.
                                If SumIzoKlv03 = 0 Then
                                    IzoKabnt(3, 1) += UpDwnKlvIzo.Value
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumIzoKlv03 = SumIzoKlv03 + 1
                            ElseIf DGV_Klass03.Rows(n).Cells(7).Value = 10 And DGV_Klass03.Rows(n).Cells(3).Value = "3-4" Then
                                IzoKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumIzoKlv03_11 = 0 Then
                                    IzoKabnt(3, 1) += UpDwnKlvIzo.Value / 2
                                End If
                                IzoKabnt(4, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumIzoKlv03_11 = 0 Then
                                    IzoKabnt(4, 1) += UpDwnKlvIzo.Value / 2
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumIzoKlv03_11 = SumIzoKlv03_11 + 1
                            Else

                            End If
                        Next
                    End If
                    ' Same split as the predmtid 10 block, here for predmtid 21 into MusKabnt,
                    ' with UpDwnKlvMusic as the per-run value.
                    If RbttKlvMus.Checked = True Then
                        Dim SumMusKlv03 As Integer = 0
                        Dim SumMusKlv03_11 As Integer = 0
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            If DGV_Klass03.Rows(n).Cells(7).Value = 21 And DGV_Klass03.Rows(n).Cells(3).Value = "3" Then
                                MusKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value
                                If SumMusKlv03 = 0 Then
                                    MusKabnt(3, 1) += UpDwnKlvMusic.Value
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumMusKlv03 = SumMusKlv03 + 1
                            ElseIf DGV_Klass03.Rows(n).Cells(7).Value = 21 And DGV_Klass03.Rows(n).Cells(3).Value = "3-4" Then
                                MusKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumMusKlv03_11 = 0 Then
                                    MusKabnt(3, 1) += UpDwnKlvMusic.Value / 2
                                End If
                                MusKabnt(4, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumMusKlv03_11 = 0 Then
                                    MusKabnt(4, 1) += UpDwnKlvMusic.Value / 2
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumMusKlv03_11 = SumMusKlv03_11 + 1
                            Else

                            End If
                        Next
                    End If
                    ' Same split for predmtid 34 into TehKabnt, with UpDwnKlvTechno.
                    If RbttKlvTech.Checked = True Then
                        Dim SumTehKlv03 As Integer = 0
                        Dim SumTehKlv03_11 As Integer = 0
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            If DGV_Klass03.Rows(n).Cells(7).Value = 34 And DGV_Klass03.Rows(n).Cells(3).Value = "3" Then
                                TehKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value
                                If SumTehKlv03 = 0 Then
                                    TehKabnt(3, 1) += UpDwnKlvTechno.Value
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumTehKlv03 = SumTehKlv03 + 1
                            ElseIf DGV_Klass03.Rows(n).Cells(7).Value = 34 And DGV_Klass03.Rows(n).Cells(3).Value = "3-4" Then
                                TehKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumTehKlv03_11 = 0 Then
                                    TehKabnt(3, 1) += UpDwnKlvTechno.Value / 2
                                End If
                                TehKabnt(4, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumTehKlv03_11 = 0 Then
                                    TehKabnt(4, 1) += UpDwnKlvTechno.Value / 2
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumTehKlv03_11 = SumTehKlv03_11 + 1
                            Else

                            End If
                        Next
                    End If
                    ' Same split for predmtid 36 into FizKabnt, with UpDwnKlvFizra.
                    If RbttKlvFiz.Checked = True Then
                        Dim SumFizKlv03 As Integer = 0
                        Dim SumFizKlv03_11 As Integer = 0
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            If DGV_Klass03.Rows(n).Cells(7).Value = 36 And DGV_Klass03.Rows(n).Cells(3).Value = "3" Then
                                FizKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value
                                If SumFizKlv03 = 0 Then
                                    FizKabnt(3, 1) += UpDwnKlvFizra.Value
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumFizKlv03 = SumFizKlv03 + 1
                            ElseIf DGV_Klass03.Rows(n).Cells(7).Value = 36 And DGV_Klass03.Rows(n).Cells(3).Value = "3-4" Then
                                FizKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumFizKlv03_11 = 0 Then
                                    FizKabnt(3, 1) += UpDwnKlvFizra.Value / 2
                                End If
                                FizKabnt(4, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumFizKlv03_11 = 0 Then
                                    FizKabnt(4, 1) += UpDwnKlvFizra.Value / 2
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumFizKlv03_11 = SumFizKlv03_11 + 1
                            Else

                            End If
                        Next
                    End If
                    ' очистка столбцов
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass03.ColumnHeadersHeight = 35
                        DGV_Klass03.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass03.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

                        DGV_Klass03.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass03.Columns(4).HeaderText = "Количество"

                        DGV_Klass03.Columns(0).Visible = False
                        DGV_Klass03.Columns(1).Visible = True
                        DGV_Klass03.Columns(2).Visible = False
                        DGV_Klass03.Columns(3).Visible = False
                        DGV_Klass03.Columns(4).Visible = True
                        DGV_Klass03.Columns(5).Visible = False
                        DGV_Klass03.Columns(6).Visible = False
                        DGV_Klass03.Columns(7).Visible = False

                        DGV_Klass03.Columns(1).Width = 500
                        DGV_Klass03.Columns(4).Width = 200
                        Dim CreateRowIndx As Integer
                        Dim n As Integer
                        Dim ChekValue As Integer = 0
                        Dim RowIndex As Integer
                        CreateRowIndx = DGV_Klass03.RowCount - 1
                        ' A For loop evaluates its end value only once, but rows are removed
                        ' inside it. The explicit check against the shrinking CreateRowIndx stops
                        ' the pass when n reaches the last remaining row.
                        For n = ChekValue To CreateRowIndx Step 1
                            If n = CreateRowIndx Then
                                Exit For
                            End If
                            ' The inner loop runs downward from the last row to n + 1, so removing
                            ' row m never moves a row it has yet to compare. Example: predmtids 5,
                            ' 7, 5 with kolvo 10, 4, 6. When n = 0, row 2 matches, so row 0
                            ' becomes 16 and row 2 is removed, leaving two rows.
                            For m = CreateRowIndx To n + 1 Step -1
                                If DGV_Klass03.Rows(n).Cells(7).Value = DGV_Klass03.Rows(m).Cells(7).Value Then
                                    DGV_Klass03.Rows(n).Cells(4).Value += DGV_Klass03.Rows(m).Cells(4).Value
                                    DGV_Klass03.Rows.RemoveAt(m)
                                    CreateRowIndx = CreateRowIndx - 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next
                        For RowIndex = 0 To DGV_Klass03.RowCount - 1 Step 1
                            ' The subject name is read from DT_UchPrdmt at position predmtid minus
                            ' 1, second column. This assumes the rows of that table are ordered so
                            ' that position id - 1 holds id.
                            DGV_Klass03.Rows(RowIndex).Cells(1).Value = DT_UchPrdmt(DGV_Klass03.Rows(RowIndex).Cells(7).Value - 1)(1)
                        Next
                    Else

                        ' Title mode shows name, authors and count for each book row, with no
                        ' merging.
                        DGV_Klass03.ColumnHeadersHeight = 35
                        DGV_Klass03.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass03.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

                        DGV_Klass03.Columns(1).HeaderText = "Наименование"
                        DGV_Klass03.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass03.Columns(4).HeaderText = "Колво"

                        DGV_Klass03.Columns(0).Visible = False
                        DGV_Klass03.Columns(1).Visible = True
                        DGV_Klass03.Columns(2).Visible = True
                        DGV_Klass03.Columns(3).Visible = False
                        DGV_Klass03.Columns(4).Visible = True
                        DGV_Klass03.Columns(5).Visible = False
                        DGV_Klass03.Columns(6).Visible = False
                        DGV_Klass03.Columns(7).Visible = False

                        DGV_Klass03.Columns(1).Width = 300
                        DGV_Klass03.Columns(2).Width = 300
                        DGV_Klass03.Columns(4).Width = 100
                    End If
                ' Case 1 clears and queries the same way as case 0, then merges rows whose name,
                ' klass and author are identical before anything is written to Tr_03.
                Case 1 ' ПОЛНАЯ версия
                    ' ПОЛНАЯ версия
                    Dim CommandDelTbl3_1 As New OleDbCommand("DELETE * FROM [Tr_03]", TmpConStr)
                    TmpConStr.Open()
                    CommandDelTbl3_1.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()
                    Dim CommandSelect3_1 As New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim DtAdapt3_1 As New OleDbDataAdapter(CommandSelect3_1)
                    Dim DTTbl03_1 As New DataTable
                    DtAdapt3_1.Fill(DTTbl03_1)
                    Application.DoEvents()
                    ' As in case 0, an empty result exits after Tr_03 was cleared, so the final
                    ' sort and button update do not run.
                    If DTTbl03_1.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 3-х классов." & Chr(13) & Chr(10) & "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        DGV_Klass03.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    End If
                    'Вставка на одном уровне учебников
                    Dim CountBook As Integer
                    ' ReDim Preserve keeps the freshly reset contents and raises each upper bound
                    ' to at least rows - 1, never below 10. For example, 25 rows give bound 24 (25
                    ' slots). Indx_3x4 rises at most once per distinct book, so it stays within
                    ' that bound.
                    ReDim Preserve ID_3x4(Math.Max(10, DTTbl03_1.Rows.Count - 1)), Kolvo_3x4(Math.Max(10, DTTbl03_1.Rows.Count - 1)), ObmenKolvo_3x4(Math.Max(10, DTTbl03_1.Rows.Count - 1)), ObmenUse_3x4(Math.Max(10, DTTbl03_1.Rows.Count - 1))
                    ' Each local array is parallel to the result rows: index n in every array
                    ' describes result row n.
                    Dim NameBook() As String = New String(DTTbl03_1.Rows.Count - 1) {}
                    Dim KlassBook() As String = New String(DTTbl03_1.Rows.Count - 1) {}
                    Dim AvtorBook() As String = New String(DTTbl03_1.Rows.Count - 1) {}
                    Dim KolvoBook() As Integer = New Integer(DTTbl03_1.Rows.Count - 1) {}
                    Dim IDBook() As Integer = New Integer(DTTbl03_1.Rows.Count - 1) {}
                    CountBook = 0
                    Dim NewWhereStr() As DataRow = New DataRow(DTTbl03_1.Rows.Count - 1) {}
                    Dim IDPredmtsBook() As String = New String(DTTbl03_1.Rows.Count - 1) {}
                    ' CountBook ends equal to the row count. The copies let the merge below blank
                    ' out names without touching the DataTable.
                    For n = 0 To DTTbl03_1.Rows.Count - 1 Step 1
                        CountBook = CountBook + 1
                        IDBook(n) = DTTbl03_1(n)(0)
                        NameBook(n) = DTTbl03_1(n)(1)
                        AvtorBook(n) = DTTbl03_1(n)(2)
                        KlassBook(n) = DTTbl03_1(n)(3)
                        KolvoBook(n) = DTTbl03_1(n)(4)
                        IDPredmtsBook(n) = DTTbl03_1(n)(7)
                    Next
                    For n = 0 To CountBook - 1 Step 1
                        ' An empty name marks a row that was already folded into an earlier one,
                        ' or one that had no title. Such rows are skipped, so each distinct book
                        ' is inserted once.
                        If NameBook(n) <> "" Then
                            Dim SumKolvoBooks As Integer = DTTbl03_1(n)(4)
                            ' Two rows count as the same book when the concatenation of name,
                            ' klass and author matches. Example: rows ('A', '3-4', 'B', 10) and
                            ' ('A', '3-4', 'B', 5) give one entry with SumKolvoBooks 15, and the
                            ' second row's name is blanked.
                            Dim BookStr As String = NameBook(n) & KlassBook(n) & AvtorBook(n)
                            Dim MainNBook As String = NameBook(n)
                            Dim MainKBook As String = KlassBook(n)
                            Dim MainABook As String = AvtorBook(n)
                            ' IDPredmtsBook holds the subject id as text; it is converted to
                            ' Integer here for the insert parameter.
                            Dim MainPBookID As Integer = IDPredmtsBook(n)
                            For m = n + 1 To CountBook - 1 Step 1
                                Dim BookStr2 As String = NameBook(m) & KlassBook(m) & AvtorBook(m)
                                If BookStr = BookStr2 Then
                                    SumKolvoBooks += KolvoBook(m)
                                    NameBook(m) = ""
                                End If
                            Next
                            ' With AutoCreateFill off, the merged sum is written unchanged. With
                            ' it on, '3-4' and '1-2-3-4' books are capped at PrlUchnkKlv(3), and
                            ' any excess is kept for the other grades that share the book. Books
                            ' with klass '3' fall to the empty Else and are never capped.
                            If AutoCreateFill = True Then
                                If MainKBook = "3-4" Then
                                    ' Example: SumKolvoBooks 70 and PrlUchnkKlv(3) 50. Kolvo_3x4
                                    ' gets 20 (stored as text, since it is a String array), ID_3x4
                                    ' gets the first row's id, and the row is written with 50.
                                    If SumKolvoBooks >= PrlUchnkKlv(3) Then
                                        ID_3x4(Indx_3x4) = DTTbl03_1(n)(0)
                                        Kolvo_3x4(Indx_3x4) = SumKolvoBooks - PrlUchnkKlv(3)
                                        SumKolvoBooks = PrlUchnkKlv(3)
                                        Indx_3x4 = Indx_3x4 + 1
                                    ElseIf SumKolvoBooks < PrlUchnkKlv(3) Then
                                        ' When the total falls short and ReqObmen is on, the
                                        ' exchange count in the current slot is added and the slot
                                        ' is marked used. This handler only reads ObmenKolvo_3x4
                                        ' and does not set its values.
                                        If ReqObmen = True Then
                                            SumKolvoBooks = SumKolvoBooks + ObmenKolvo_3x4(Indx_3x4)
                                            ObmenUse_3x4(Indx_3x4) = True
                                        End If
                                        ' If the total is still short, the slot records no surplus
                                        ' and the row is written with the uncapped, smaller total.
                                        ' Otherwise the excess is kept as in the branch above.
                                        If SumKolvoBooks < PrlUchnkKlv(3) Then
                                            Kolvo_3x4(Indx_3x4) = 0
                                            ID_3x4(Indx_3x4) = DTTbl03_1(n)(0)
                                            Indx_3x4 = Indx_3x4 + 1
                                        ElseIf SumKolvoBooks >= PrlUchnkKlv(3) Then
                                            ID_3x4(Indx_3x4) = DTTbl03_1(n)(0)
                                            Kolvo_3x4(Indx_3x4) = SumKolvoBooks - PrlUchnkKlv(3)
                                            SumKolvoBooks = PrlUchnkKlv(3)
                                            Indx_3x4 = Indx_3x4 + 1
                                        End If
                                    End If
                                ElseIf MainKBook = "1-2-3-4" Then
                                    ' For '1-2-3-4' books, the merged sum from this query is
                                    ' replaced by the value already held in slot Indx_1x2x3x4 of
                                    ' Kolvo_1x2x3x4. Grade 3 therefore works from whatever that
                                    ' slot holds and then passes its own excess on through the
                                    ' same slot.
                                    SumKolvoBooks = Kolvo_1x2x3x4(Indx_1x2x3x4)

                                    If SumKolvoBooks >= PrlUchnkKlv(3) Then
                                        ID_1x2x3x4(Indx_1x2x3x4) = DTTbl03_1(n)(0)
                                        Kolvo_1x2x3x4(Indx_1x2x3x4) = SumKolvoBooks - PrlUchnkKlv(3)
                                        SumKolvoBooks = PrlUchnkKlv(3)
                                        Indx_1x2x3x4 = Indx_1x2x3x4 + 1
                                    ElseIf SumKolvoBooks < PrlUchnkKlv(3) Then
                                        ' The exchange count for a '1-2-3-4' slot is added only if
                                        ' that slot is not yet marked used, so the same exchange
                                        ' stock is not counted twice. The '3-4' branch has no such
                                        ' check.
                                        If ReqObmen = True And ObmenUse_1x2x3x4(Indx_1x2x3x4) = False Then
                                            SumKolvoBooks = SumKolvoBooks + ObmenKolvo_1x2x3x4(Indx_1x2x3x4)
                                            ObmenUse_1x2x3x4(Indx_1x2x3x4) = True
                                        End If
                                        If SumKolvoBooks < PrlUchnkKlv(3) Then
                                            Kolvo_1x2x3x4(Indx_1x2x3x4) = 0
                                            ID_1x2x3x4(Indx_1x2x3x4) = DTTbl03_1(n)(0)
                                            Indx_1x2x3x4 = Indx_1x2x3x4 + 1
                                        ElseIf SumKolvoBooks >= PrlUchnkKlv(3) Then
                                            ID_1x2x3x4(Indx_1x2x3x4) = DTTbl03_1(n)(0)
                                            Kolvo_1x2x3x4(Indx_1x2x3x4) = SumKolvoBooks - PrlUchnkKlv(3)
                                            SumKolvoBooks = PrlUchnkKlv(3)
                                            Indx_1x2x3x4 = Indx_1x2x3x4 + 1
                                        End If
                                    End If
                                Else

                                End If
                            End If
                            ' Merged rows are written with obmnexp and spisano fixed at 0. The
                            ' book id is not written, and SumKolvoBooks goes in after any capping
                            ' above.
                            Dim CommandInsert3_2 As New OleDbCommand("INSERT INTO [Tr_03] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,0,0,?)", TmpConStr)
                            CommandInsert3_2.Parameters.AddWithValue("@title", MainNBook)
                            CommandInsert3_2.Parameters.AddWithValue("@autor", MainABook)
                            CommandInsert3_2.Parameters.AddWithValue("@klass", MainKBook)
                            CommandInsert3_2.Parameters.AddWithValue("@kolvo", SumKolvoBooks)
                            CommandInsert3_2.Parameters.AddWithValue("@predmtid", MainPBookID)
                            TmpConStr.Open()
                            CommandInsert3_2.ExecuteNonQuery()
                            TmpConStr.Close()
                            Application.DoEvents()
                        End If
                    Next
                    ' From here the code repeats case 0's rebinding, the subject filters and the
                    ' column layout, applied to the merged rows.
                    Dim Command3_1 As New OleDbCommand("SELECT * FROM [Tr_03]", TmpConStr)
                    Dim DtAdap3_1 As New OleDbDataAdapter(Command3_1)
                    Dim DTbl03_1 As New DataTable
                    DtAdap3_1.Fill(DTbl03_1)
                    Application.DoEvents()
                    DGV_Klass03.DataSource = DTbl03_1
                    ' Removes predmtid 10 rows when RbttNoIzo is checked, walking backwards as in
                    ' case 0.
                    If RbttNoIzo.Checked = True Then
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            If DGV_Klass03.Rows(n).Cells(7).Value = 10 Then
                                DGV_Klass03.Rows.RemoveAt(n)
                            End If
                        Next
                    End If
                    If RbttNoMus.Checked = True Then
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            If DGV_Klass03.Rows(n).Cells(7).Value = 21 Then
                                DGV_Klass03.Rows.RemoveAt(n)
                            End If
                        Next
                    End If
                    If RbttNoTech.Checked = True Then
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            If DGV_Klass03.Rows(n).Cells(7).Value = 34 Then
                                DGV_Klass03.Rows.RemoveAt(n)
                            End If
                        Next
                    End If
                    If RbttNoFiz.Checked = True Then
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            If DGV_Klass03.Rows(n).Cells(7).Value = 36 Then
                                DGV_Klass03.Rows.RemoveAt(n)
                            End If
                        Next
                    End If

                    ' The same '3' and '3-4' split into IzoKabnt as in case 0, applied after
                    ' merging. A merged '3-4' row therefore contributes its capped kolvo, halved
                    ' between grades 3 and 4.
                    If RbttKlvIzo.Checked = True Then
                        Dim SumIzoKlv03 As Integer = 0
                        Dim SumIzoKlv03_11 As Integer = 0
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            If DGV_Klass03.Rows(n).Cells(7).Value = 10 And DGV_Klass03.Rows(n).Cells(3).Value = "3" Then
                                IzoKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value
                                If SumIzoKlv03 = 0 Then
                                    IzoKabnt(3, 1) += UpDwnKlvIzo.Value
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumIzoKlv03 = SumIzoKlv03 + 1
                            ElseIf DGV_Klass03.Rows(n).Cells(7).Value = 10 And DGV_Klass03.Rows(n).Cells(3).Value = "3-4" Then
                                IzoKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumIzoKlv03_11 = 0 Then
                                    IzoKabnt(3, 1) += UpDwnKlvIzo.Value / 2
                                End If
                                IzoKabnt(4, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumIzoKlv03_11 = 0 Then
                                    IzoKabnt(4, 1) += UpDwnKlvIzo.Value / 2
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumIzoKlv03_11 = SumIzoKlv03_11 + 1
                            Else

                            End If
                        Next
                    End If
                    ' Split of predmtid 21 into MusKabnt, as in case 0.
                    If RbttKlvMus.Checked = True Then
                        Dim SumMusKlv03 As Integer = 0
                        Dim SumMusKlv03_11 As Integer = 0
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            If DGV_Klass03.Rows(n).Cells(7).Value = 21 And DGV_Klass03.Rows(n).Cells(3).Value = "3" Then
                                MusKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value
                                If SumMusKlv03 = 0 Then
                                    MusKabnt(3, 1) += UpDwnKlvMusic.Value
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumMusKlv03 = SumMusKlv03 + 1
                            ElseIf DGV_Klass03.Rows(n).Cells(7).Value = 21 And DGV_Klass03.Rows(n).Cells(3).Value = "3-4" Then
                                MusKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumMusKlv03_11 = 0 Then
                                    MusKabnt(3, 1) += UpDwnKlvMusic.Value / 2
                                End If
                                MusKabnt(4, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumMusKlv03_11 = 0 Then
                                    MusKabnt(4, 1) += UpDwnKlvMusic.Value / 2
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumMusKlv03_11 = SumMusKlv03_11 + 1
                            Else

                            End If
                        Next
                    End If
                    ' Split of predmtid 34 into TehKabnt, as in case 0.
                    If RbttKlvTech.Checked = True Then
                        Dim SumTehKlv03 As Integer = 0
                        Dim SumTehKlv03_11 As Integer = 0
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            If DGV_Klass03.Rows(n).Cells(7).Value = 34 And DGV_Klass03.Rows(n).Cells(3).Value = "3" Then
                                TehKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value
                                If SumTehKlv03 = 0 Then
                                    TehKabnt(3, 1) += UpDwnKlvTechno.Value
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumTehKlv03 = SumTehKlv03 + 1
                            ElseIf DGV_Klass03.Rows(n).Cells(7).Value = 34 And DGV_Klass03.Rows(n).Cells(3).Value = "3-4" Then
                                TehKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumTehKlv03_11 = 0 Then
                                    TehKabnt(3, 1) += UpDwnKlvTechno.Value / 2
                                End If
                                TehKabnt(4, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumTehKlv03_11 = 0 Then
                                    TehKabnt(4, 1) += UpDwnKlvTechno.Value / 2
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumTehKlv03_11 = SumTehKlv03_11 + 1
                            Else

                            End If
                        Next
                    End If
                    ' Split of predmtid 36 into FizKabnt, as in case 0.
                    If RbttKlvFiz.Checked = True Then
                        Dim SumFizKlv03 As Integer = 0
                        Dim SumFizKlv03_11 As Integer = 0
                        For n = DGV_Klass03.RowCount - 1 To 0 Step -1
                            If DGV_Klass03.Rows(n).Cells(7).Value = 36 And DGV_Klass03.Rows(n).Cells(3).Value = "3" Then
                                FizKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value
                                If SumFizKlv03 = 0 Then
                                    FizKabnt(3, 1) += UpDwnKlvFizra.Value
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumFizKlv03 = SumFizKlv03 + 1
                            ElseIf DGV_Klass03.Rows(n).Cells(7).Value = 36 And DGV_Klass03.Rows(n).Cells(3).Value = "3-4" Then
                                FizKabnt(3, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumFizKlv03_11 = 0 Then
                                    FizKabnt(3, 1) += UpDwnKlvFizra.Value / 2
                                End If
                                FizKabnt(4, 0) += DGV_Klass03.Rows(n).Cells(4).Value / 2
                                If SumFizKlv03_11 = 0 Then
                                    FizKabnt(4, 1) += UpDwnKlvFizra.Value / 2
                                End If
                                DGV_Klass03.Rows.RemoveAt(n)
                                SumFizKlv03_11 = SumFizKlv03_11 + 1
                            Else

                            End If
                        Next
                    End If
                    ' очистка столбцов
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        DGV_Klass03.ColumnHeadersHeight = 35
                        DGV_Klass03.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass03.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

                        DGV_Klass03.Columns(1).HeaderText = "Учебный предмет"
                        DGV_Klass03.Columns(4).HeaderText = "Количество"

                        DGV_Klass03.Columns(0).Visible = False
                        DGV_Klass03.Columns(1).Visible = True
                        DGV_Klass03.Columns(2).Visible = False
                        DGV_Klass03.Columns(3).Visible = False
                        DGV_Klass03.Columns(4).Visible = True
                        DGV_Klass03.Columns(5).Visible = False
                        DGV_Klass03.Columns(6).Visible = False
                        DGV_Klass03.Columns(7).Visible = False

                        DGV_Klass03.Columns(1).Width = 500
                        DGV_Klass03.Columns(4).Width = 200
                        Dim CreateRowIndx As Integer
                        Dim n As Integer
                        Dim ChekValue As Integer = 0
                        Dim RowIndex As Integer
                        CreateRowIndx = DGV_Klass03.RowCount - 1
                        ' Same guarded pass as in case 0. The end value is fixed when the loop
                        ' starts, so the check against CreateRowIndx ends it at the last remaining
                        ' row.
                        For n = ChekValue To CreateRowIndx Step 1
                            If n = CreateRowIndx Then
                                Exit For
                            End If
                            For m = CreateRowIndx To n + 1 Step -1
                                If DGV_Klass03.Rows(n).Cells(7).Value = DGV_Klass03.Rows(m).Cells(7).Value Then
                                    DGV_Klass03.Rows(n).Cells(4).Value += DGV_Klass03.Rows(m).Cells(4).Value
                                    DGV_Klass03.Rows.RemoveAt(m)
                                    CreateRowIndx = CreateRowIndx - 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next
                        For RowIndex = 0 To DGV_Klass03.RowCount - 1 Step 1
                            DGV_Klass03.Rows(RowIndex).Cells(1).Value = DT_UchPrdmt(DGV_Klass03.Rows(RowIndex).Cells(7).Value - 1)(1)
                        Next
                    Else

                        ' Title mode for case 1 has the same layout as in case 0.
                        DGV_Klass03.ColumnHeadersHeight = 35
                        DGV_Klass03.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                        DGV_Klass03.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

                        DGV_Klass03.Columns(1).HeaderText = "Наименование"
                        DGV_Klass03.Columns(2).HeaderText = "Автор(ы)"
                        DGV_Klass03.Columns(4).HeaderText = "Колво"

                        DGV_Klass03.Columns(0).Visible = False
                        DGV_Klass03.Columns(1).Visible = True
                        DGV_Klass03.Columns(2).Visible = True
                        DGV_Klass03.Columns(3).Visible = False
                        DGV_Klass03.Columns(4).Visible = True
                        DGV_Klass03.Columns(5).Visible = False
                        DGV_Klass03.Columns(6).Visible = False
                        DGV_Klass03.Columns(7).Visible = False

                        DGV_Klass03.Columns(1).Width = 300
                        DGV_Klass03.Columns(2).Width = 300
                        DGV_Klass03.Columns(4).Width = 100
                    End If
            End Select
            ' The sort uses column 1 in both modes: subject names after a join, titles otherwise.
            DGV_Klass03.Sort(DGV_Klass03.Columns(1), ListSortDirection.Ascending)
            ' Reached only when the rows were not empty; the early exits skip disabling
            ' BttDataNewReading and leave it as it was.
            BttDataNewReading.Enabled = False
            PicBoxWait.Visible = False
        End If
    End Sub

#End Region

End Class
