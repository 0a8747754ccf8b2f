' Builds the textbook-need view for the grade-12 parallel and switches the form into its "all
' parallels" mode. The grade-12 handler clears the temporary table Tr_12 through TmpConStr and
' reads matching books from SchoolBook joined to FPU through LclConStr. Depending on ReqType, it
' copies rows one to one or merges duplicate editions. It then reloads Tr_12 into DGV_Klass12,
' drops rows for four excluded subject ids, and can fold rows into one line per subject. Both
' handlers share form-level state set elsewhere: the Where* fragments, Kl12YesNo, Books12Only,
' ReqType, PrlUchnkKlv and DT_UchPrdmt.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Data.OleDb

Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on both check and uncheck of the grade-12 radio button; all real work sits under the
    ''' Checked test below.
    ''' </summary>
    Private Sub RBttKlassSelect12_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect12.CheckedChanged
        ' The whole handler is skipped unless Kl12YesNo holds exactly this marker string, so the
        ' parallel does nothing when grade 12 is not flagged as present.
        If Kl12YesNo <> ("Klass12ExistsYes") Then
            Exit Sub
        End If
        If RBttKlassSelect12.Checked Then
            ' The wait picture is shown first and hidden on every exit path below, including the
            ' empty-result early exits.
            PicBoxWait.Visible = True
            BttAutoCreate.Enabled = False
            BttAddBookSelected.Enabled = True
            BttMoveToExlParll.Enabled = False
            BttMoveToExlPrdmt.Enabled = False
            ' Only the grade-12 group box stays visible and enabled; the twelve others (00 to 11)
            ' are disabled and hidden so one parallel's grid is on screen at a time.
            GrBoxKlss12.Enabled = True
            GrBoxKlss12.Visible = True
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
            GrBoxKlss10.Enabled = False
            GrBoxKlss10.Visible = False
            GrBoxKlss11.Enabled = False
            GrBoxKlss11.Visible = False
            ' Records the chosen parallel as 12 and shows that parallel's pupil count from
            ' PrlUchnkKlv at the same index.
            vParallelPotrebSelect = 12
            LblPrllUchnKlvVal.Text = PrlUchnkKlv(12)
            ' Pumps the message queue so the wait picture and label repaint before the blocking
            ' database work starts.
            Application.DoEvents()
            ' With Books12Only set, only FPU rows for class '12' count; otherwise books marked
            ' '11' and '10-11' are pulled in too.
            If Books12Only = True Then
                WhereKlass = ("([FPU].[klass]='12')")
            Else
                WhereKlass = ("([FPU].[klass]='12' Or [FPU].[klass]='11' Or [FPU].[klass]='10-11')")
            End If
            ' ReqType 0 copies each selected book into Tr_12 as it is; ReqType 1 first merges rows
            ' with the same title, class and author. Any other value skips both, leaving the grid
            ' as it was before the sort below.
            Select Case ReqType
                Case 0
                    ' Tr_12 is emptied on every selection, so its contents always reflect only the
                    ' latest query.
                    Dim CommandKlass12AllDlt As New OleDbCommand("DELETE * FROM [Tr_12]", TmpConStr)
                    TmpConStr.Open()
                    CommandKlass12AllDlt.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()
                    ' WhereSpisn supplies the column list and must end with a space before FROM.
                    ' WhereObmen, WhereOlded and WhereSpisn2 are appended straight after
                    ' WhereKlass, so each must carry its own leading connector or be empty for the
                    ' WHERE clause to parse.
                    Dim CommandKlass12AllSelect17 As New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim DataAdapterKlass12All17 As New OleDbDataAdapter(CommandKlass12AllSelect17)
                    Dim DataTableKlass12All17 As New DataTable
                    DataAdapterKlass12All17.Fill(DataTableKlass12All17)
                    ' With no matching books, the grid is unbound and the handler leaves early
                    ' with the wait picture hidden; the message says a deficit or surplus cannot
                    ' be determined.
                    If DataTableKlass12All17.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 12-х классов." + vbCrLf + _
                               "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        DGV_Klass12.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    End If
                    ' Result columns are read by position: 1 title, 2 author, 3 class, 4 quantity,
                    ' 5 and 6 go to obmnexp and spisano, 7 the subject id. Column 0 is not copied
                    ' here.
                    For k = 0 To DataTableKlass12All17.Rows.Count - 1 Step 1
                        Dim CommandKlass12AllIns As New OleDbCommand("INSERT INTO [Tr_12] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,?,?,?)", TmpConStr)
                        CommandKlass12AllIns.Parameters.AddWithValue("@title", DataTableKlass12All17.Rows(k).Item(1))
                        CommandKlass12AllIns.Parameters.AddWithValue("@autor", DataTableKlass12All17.Rows(k).Item(2))
                        CommandKlass12AllIns.Parameters.AddWithValue("@klass", DataTableKlass12All17.Rows(k).Item(3))
                        CommandKlass12AllIns.Parameters.AddWithValue("@kolvo", DataTableKlass12All17.Rows(k).Item(4))
                        CommandKlass12AllIns.Parameters.AddWithValue("@obmnexp", DataTableKlass12All17.Rows(k).Item(5))
                        CommandKlass12AllIns.Parameters.AddWithValue("@spisano", DataTableKlass12All17.Rows(k).Item(6))
                        CommandKlass12AllIns.Parameters.AddWithValue("@predmtid", DataTableKlass12All17.Rows(k).Item(7))
                        ' The temporary connection is opened and closed around each single insert,
                        ' so a long result means one open/close pair per book.
                        TmpConStr.Open()
                        CommandKlass12AllIns.ExecuteNonQuery()
                        TmpConStr.Close()
                    Next
                    Application.DoEvents()
                    ' The grid is bound to a fresh read of Tr_12 rather than to the source query,
                    ' so Tr_12's own column order decides the cell indexes used below: 4 is
                    ' quantity and 7 is subject id.
                    Dim CommandKlass12All As New OleDbCommand("SELECT * FROM [Tr_12]", TmpConStr)
                    Dim DataAdapterKlass12All As New OleDbDataAdapter(CommandKlass12All)
                    Dim DataTableKlass12All As New DataTable
                    DataAdapterKlass12All.Fill(DataTableKlass12All)
                    Application.DoEvents()
                    DGV_Klass12.DataSource = DataTableKlass12All
                    ' Each checked exclusion button removes grid rows whose subject id in cell 7
                    ' equals one fixed value. The loop runs from the last row down, so RemoveAt
                    ' never shifts a row that has not been checked yet.
                    If RbttNoIzo.Checked = True Then
                        For a = DGV_Klass12.RowCount - 1 To 0 Step -1
                            If DGV_Klass12.Rows(a).Cells(7).Value = 10 Then
                                DGV_Klass12.Rows.RemoveAt(a)
                            End If
                        Next
                    End If
                    If RbttNoMus.Checked = True Then
                        For a = DGV_Klass12.RowCount - 1 To 0 Step -1
                            If DGV_Klass12.Rows(a).Cells(7).Value = 21 Then
                                DGV_Klass12.Rows.RemoveAt(a)
                            End If
                        Next
                    End If
                    If RbttNoTech.Checked = True Then
                        For a = DGV_Klass12.RowCount - 1 To 0 Step -1
                            If DGV_Klass12.Rows(a).Cells(7).Value = 34 Then
                                DGV_Klass12.Rows.RemoveAt(a)
                            End If
                        Next
                    End If
                    If RbttNoFiz.Checked = True Then
                        For a = DGV_Klass12.RowCount - 1 To 0 Step -1
                            If DGV_Klass12.Rows(a).Cells(7).Value = 36 Then
                                DGV_Klass12.Rows.RemoveAt(a)
                            End If
                        Next
                    End If
                    ' In subject mode the grid collapses to one row per subject id, showing only
                    ' the name column (1) and the summed quantity (4).
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        With DGV_Klass12  'Шапка данных
                            .ColumnHeadersHeight = 35
                            .ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                            .ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                            .Columns(1).HeaderText = "Учебный предмет"
                            .Columns(4).HeaderText = "Количество"
                            .Columns(0).Visible = False
                            .Columns(1).Visible = True
                            .Columns(2).Visible = False
                            .Columns(3).Visible = False
                            .Columns(4).Visible = True
                            .Columns(5).Visible = False
                            .Columns(6).Visible = False
                            .Columns(7).Visible = False
                            .Columns(1).Width = 500
                            .Columns(4).Width = 200
                            
                        End With  'Шапка данных
                        ' ric tracks the index of the current last row and shrinks with every
                        ' removal. A VB For bound is fixed when the loop starts, so the outer loop
                        ' also exits explicitly once Rr reaches the shrunk ric.
                        Dim ric = DGV_Klass12.RowCount - 1
                        Dim Rx As Integer
                        For Rr = 0 To ric Step 1
                            If Rr = ric Then
                                Exit For
                            End If
                            ' Scans from the end back to Rr+1. Each later row with the same
                            ' subject id adds its quantity to row Rr and is removed. Example: ids
                            ' [5,3,5,5] with counts [2,1,4,3] become [5:9, 3:1] after the first
                            ' pass.
                            For Rc = ric To Rr + 1 Step -1
                                If (DGV_Klass12.Rows(Rr).Cells(7).Value) = (DGV_Klass12.Rows(Rc).Cells(7).Value) Then
                                    DGV_Klass12.Rows(Rr).Cells(4).Value += DGV_Klass12.Rows(Rc).Cells(4).Value
                                    ' Removing from the back keeps lower indices valid. Because Rc
                                    ' only moves downward, the next Rc-1 still points at an
                                    ' unvisited row.
                                    DGV_Klass12.Rows.RemoveAt(Rc)
                                    ric = ric - 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next
                        ' Overwrites the title cell with the subject name from DT_UchPrdmt, looked
                        ' up at row id minus 1. This assumes subject ids start at 1 and match
                        ' table positions: id 3 reads row 2, column 1.
                        For RX = 0 To DGV_Klass12.RowCount - 1
                            DGV_Klass12.Rows(RX).Cells(1).Value = DT_UchPrdmt(DGV_Klass12.Rows(RX).Cells(7).Value - 1)(1)
                        Next
                    Else
                        ' In book mode title, author and quantity stay visible, and the remaining
                        ' columns, including the subject id, are hidden.
                        With DGV_Klass12  'Шапка данных
                            .ColumnHeadersHeight = 35
                            .ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                            .ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                            .Columns(1).HeaderText = "Наименование"
                            .Columns(2).HeaderText = "Автор(ы)"
                            .Columns(4).HeaderText = "Колво"
                            .Columns(0).Visible = False
                            .Columns(1).Visible = True
                            .Columns(2).Visible = True
                            .Columns(3).Visible = False
                            .Columns(4).Visible = True
                            .Columns(5).Visible = False
                            .Columns(6).Visible = False
                            .Columns(7).Visible = False
                            .Columns(1).Width = 300
                            .Columns(2).Width = 300
                            .Columns(4).Width = 100

                        End With  'Шапка данных
                    End If
                ' Same read, filtering and layout as ReqType 0, except that rows are merged by
                ' edition before they go into Tr_12.
                Case 1
                    Dim CommandKlass12AllDlt As New OleDbCommand("DELETE * FROM [Tr_12]", TmpConStr)
                    TmpConStr.Open()
                    CommandKlass12AllDlt.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()
                    Dim CommandKlass12AllSelect17 As New OleDbCommand("SELECT " & WhereSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn2, LclConStr)
                    Dim DataAdapterKlass12All17 As New OleDbDataAdapter(CommandKlass12AllSelect17)
                    Dim DataTableKlass12All17 As New DataTable
                    DataAdapterKlass12All17.Fill(DataTableKlass12All17)
                    Application.DoEvents()
                    ' Same empty-result exit as in the ReqType 0 branch.
                    If DataTableKlass12All17.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 12-х классов." + vbCrLf + _
                               "Выявить дефицит, либо профицит невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        DGV_Klass12.DataSource = Nothing
                        PicBoxWait.Visible = False
                        Exit Sub
                    End If
                    ' Parallel arrays, sized to the result row count, hold title, author, class,
                    ' quantity and subject id per row so duplicates can be found and blanked
                    ' without touching the DataTable.
                    Dim NazvUchb(DataTableKlass12All17.Rows.Count - 1) As String
                    Dim AutorUchb(DataTableKlass12All17.Rows.Count - 1) As String
                    Dim KlassUchb(DataTableKlass12All17.Rows.Count - 1) As String
                    Dim KOLVOUchb(DataTableKlass12All17.Rows.Count - 1) As Integer
                    Dim IDOUchb(DataTableKlass12All17.Rows.Count - 1) As Integer
                    Dim Kolvo As Integer = 0
                    Dim PrdmtNameUchb(DataTableKlass12All17.Rows.Count - 1) As DataRow
                    Dim PrdmtIDUchb(DataTableKlass12All17.Rows.Count - 1) As String
                    ' Kolvo ends equal to the row count and bounds the merge loops below.
                    For k = 0 To DataTableKlass12All17.Rows.Count - 1 Step 1
                        Kolvo += 1
                        IDOUchb(k) = DataTableKlass12All17.Rows(k).Item(0)
                        NazvUchb(k) = DataTableKlass12All17.Rows(k).Item(1)
                        AutorUchb(k) = DataTableKlass12All17.Rows(k).Item(2)
                        KlassUchb(k) = DataTableKlass12All17.Rows(k).Item(3)
                        KOLVOUchb(k) = DataTableKlass12All17.Rows(k).Item(4)
                        PrdmtIDUchb(k) = DataTableKlass12All17.Rows(k).Item(7)
                    Next
                    For p = 0 To Kolvo - 1 Step 1
                        ' A blank title marks a row already folded into an earlier one, so it is
                        ' skipped. A row whose title is empty from the start is skipped as well.
                        If NazvUchb(p) <> "" Then
                            Dim KolvoSumUchb As Integer = DataTableKlass12All17.Rows(p).Item(4)
                            ' The merge key is title, class and author concatenated; the subject
                            ' id is not part of the key, and the first row's id is kept.
                            Dim strt = NazvUchb(p) & KlassUchb(p) & AutorUchb(p)
                            Dim NazvUchbs = NazvUchb(p)
                            Dim KlassUchbs = KlassUchb(p)
                            Dim AutorUchbs = AutorUchb(p)
                            Dim PrdIDUchb As Integer = PrdmtIDUchb(p)
                            ' Every later row with the same key adds its quantity and is blanked.
                            ' Example: rows A/12/X with 3 copies, B, and A/12/X with 2 copies give
                            ' a single A row with 5.
                            For o = p + 1 To Kolvo - 1 Step 1
                                Dim stph = NazvUchb(o) & KlassUchb(o) & AutorUchb(o)
                                If strt = stph Then
                                    KolvoSumUchb += KOLVOUchb(o)
                                    NazvUchb(o) = ""
                                End If
                            Next
                            ' Merged rows are written with obmnexp and spisano fixed at 0, and
                            ' only the summed quantity is carried over.
                            Dim CommandAllIns17 As New OleDbCommand("INSERT INTO [Tr_12] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmtid]) VALUES (?,?,?,?,0,0,?)", TmpConStr)
                            CommandAllIns17.Parameters.AddWithValue("@title", NazvUchbs)
                            CommandAllIns17.Parameters.AddWithValue("@autor", AutorUchbs)
                            CommandAllIns17.Parameters.AddWithValue("@klass", KlassUchbs)
                            CommandAllIns17.Parameters.AddWithValue("@kolvo", KolvoSumUchb)
                            CommandAllIns17.Parameters.AddWithValue("@predmtid", PrdIDUchb)
                            TmpConStr.Open()
                            CommandAllIns17.ExecuteNonQuery()
                            TmpConStr.Close()
                            Application.DoEvents()
                        End If
                    Next
                    ' From here on the code repeats the ReqType 0 steps on the merged Tr_12: bind,
                    ' exclude subjects, then lay out the grid or fold it by subject.
                    Dim CommandKlass12All As New OleDbCommand("SELECT * FROM [Tr_12]", TmpConStr)
                    Dim DataAdapterKlass12All As New OleDbDataAdapter(CommandKlass12All)
                    Dim DataTableKlass12All As New DataTable
                    DataAdapterKlass12All.Fill(DataTableKlass12All)
                    Application.DoEvents()
                    DGV_Klass12.DataSource = DataTableKlass12All
                    ' Same backward-running exclusion of the four fixed subject ids as in the
                    ' ReqType 0 branch.
                    If RbttNoIzo.Checked = True Then
                        For a = DGV_Klass12.RowCount - 1 To 0 Step -1
                            If DGV_Klass12.Rows(a).Cells(7).Value = 10 Then
                                DGV_Klass12.Rows.RemoveAt(a)
                            End If
                        Next
                    End If
                    If RbttNoMus.Checked = True Then
                        For a = DGV_Klass12.RowCount - 1 To 0 Step -1
                            If DGV_Klass12.Rows(a).Cells(7).Value = 21 Then
                                DGV_Klass12.Rows.RemoveAt(a)
                            End If
                        Next
                    End If
                    If RbttNoTech.Checked = True Then
                        For a = DGV_Klass12.RowCount - 1 To 0 Step -1
                            If DGV_Klass12.Rows(a).Cells(7).Value = 34 Then
                                DGV_Klass12.Rows.RemoveAt(a)
                            End If
                        Next
                    End If
                    If RbttNoFiz.Checked = True Then
                        For a = DGV_Klass12.RowCount - 1 To 0 Step -1
                            If DGV_Klass12.Rows(a).Cells(7).Value = 36 Then
                                DGV_Klass12.Rows.RemoveAt(a)
                            End If
                        Next
                    End If
                    ' Same per-subject folding as in the ReqType 0 branch; the quantities being
                    ' summed are already merged per edition.
                    If ChkBoxJoinUchbPrdm.Checked = True Then
                        With DGV_Klass12  'Шапка данных
                            .ColumnHeadersHeight = 35
                            .ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                            .ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                            .Columns(1).HeaderText = "Учебный предмет"
                            .Columns(4).HeaderText = "Количество"
                            .Columns(0).Visible = False
                            .Columns(1).Visible = True
                            .Columns(2).Visible = False
                            .Columns(3).Visible = False
                            .Columns(4).Visible = True
                            .Columns(5).Visible = False
                            .Columns(6).Visible = False
                            .Columns(7).Visible = False
                            .Columns(1).Width = 500
                            .Columns(4).Width = 200

                        End With  'Шапка данных
                        ' ric shrinks on each removal, and the Exit For covers the outer loop's
                        ' bound that was fixed when the loop began.
                        Dim ric = DGV_Klass12.RowCount - 1
                        Dim Rx As Integer
                        For Rr = 0 To ric Step 1
                            If Rr = ric Then
                                Exit For
                            End If
                            For Rc = ric To Rr + 1 Step -1
                                If (DGV_Klass12.Rows(Rr).Cells(7).Value) = (DGV_Klass12.Rows(Rc).Cells(7).Value) Then
                                    DGV_Klass12.Rows(Rr).Cells(4).Value += DGV_Klass12.Rows(Rc).Cells(4).Value
                                    DGV_Klass12.Rows.RemoveAt(Rc)
                                    ric = ric - 1
                                    Application.DoEvents()
                                End If
                            Next
                        Next
                        ' Title cells are again replaced by subject names from DT_UchPrdmt at
                        ' index id minus 1.
                        For RX = 0 To DGV_Klass12.RowCount - 1
                            DGV_Klass12.Rows(RX).Cells(1).Value = DT_UchPrdmt(DGV_Klass12.Rows(RX).Cells(7).Value - 1)(1)
                        Next
                    Else
                        ' Book-mode column layout, identical to the ReqType 0 branch.
                        With DGV_Klass12  'Шапка данных
                            .ColumnHeadersHeight = 35
                            .ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                            .ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                            .Columns(1).HeaderText = "Наименование"
                            .Columns(2).HeaderText = "Автор(ы)"
                            .Columns(4).HeaderText = "Колво"
                            .Columns(0).Visible = False
                            .Columns(1).Visible = True
                            .Columns(2).Visible = True
                            .Columns(3).Visible = False
                            .Columns(4).Visible = True
                            .Columns(5).Visible = False
                            .Columns(6).Visible = False
                            .Columns(7).Visible = False
                            .Columns(1).Width = 300
                            .Columns(2).Width = 300
                            .Columns(4).Width = 100

                        End With  'Шапка данных
                    End If
            End Select
            ' Sorts by column 1, which holds the subject name in subject mode and the book title
            ' otherwise. This runs for any ReqType once the checked state is set.
            DGV_Klass12.Sort(DGV_Klass12.Columns(1), ListSortDirection.Ascending)
            ' BttDataNewReading stays disabled after a grade-12 build, and the wait picture is
            ' hidden last.
            BttDataNewReading.Enabled = False
            PicBoxWait.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Button states are set on every CheckedChanged, including uncheck, before the Checked test
    ''' below.
    ''' </summary>
    Private Sub RBttKlassSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelectAll.CheckedChanged
        ' In "all" mode automatic creation is available and adding a single selected book is not.
        BttAutoCreate.Enabled = True
        BttAddBookSelected.Enabled = False
        ' Each export button is enabled only when its source holds data: LVwParllAll for the
        ' parallel export and DgvPrdmtAll17 for the subject export.
        If LVwParllAll.Items.Count > 0 Then
            BttMoveToExlParll.Enabled = True
        Else
            BttMoveToExlParll.Enabled = False
        End If
        If DgvPrdmtAll17.Rows.Count > 0 Then
            BttMoveToExlPrdmt.Enabled = True
        Else
            BttMoveToExlPrdmt.Enabled = False
        End If
        ' Every per-parallel group box, 00 through 12, is disabled and hidden, so none of the
        ' single-parallel grids shows in this mode.
        If RBttKlassSelectAll.Checked = True Then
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
            GrBoxKlss10.Enabled = False
            GrBoxKlss10.Visible = False
            GrBoxKlss11.Enabled = False
            GrBoxKlss11.Visible = False
            GrBoxKlss12.Enabled = False
            GrBoxKlss12.Visible = False
            ' Stores 13, one past the highest per-parallel index, and shows the PrlUchnkKlv entry
            ' at that same index.
            vParallelPotrebSelect = 13
            LblPrllUchnKlvVal.Text = PrlUchnkKlv(13)
            Application.DoEvents()
        End If
    End Sub

End Class
