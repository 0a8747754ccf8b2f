' Handles choosing the third-grade parallel in the textbook-provision report. It shows only the
' grade-3 group box and grid, then fills the scratch table Tr_03 from SchoolBook rows joined to
' FPU whose klass is '3', '3-4' or '1-2-3-4'. With ReqType 0 the rows are copied as they are. With
' ReqType 1, rows with the same title, class and author are merged, and when AutoCreateFill is set
' the copies of shared books are capped at the parallel's pupil count, with the surplus kept in
' the 3x4 or 1x2x3x4 arrays. The grid is then bound to whatever Tr_03 holds and sorted by title.
Imports System.Data.OleDb
Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

#Region "ВЫБОРКА По Параллели 3 классов"
    ''' <summary>
    ''' Runs both when the button is checked and when it is unchecked. All of the work happens only
    ''' on checking; the wait picture is shown and hidden either way.
    ''' </summary>
    Private Sub RBttKlassSelect3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttKlassSelect3.CheckedChanged
        PicBoxWite.Visible = True
        ' DoEvents lets the wait picture paint before the long database work blocks the UI thread.
        Application.DoEvents()
        If RBttKlassSelect3.Checked Then
            'ПАРАМЕТРЫ
            BttSelectedKlass.Enabled = False
            BttAddBookSelected.Enabled = False
            BttSelectedClear.Enabled = False

            ' Only the grade-3 group box stays usable and visible. Every other parallel's box,
            ' including the all-classes one, is disabled and hidden, so only one grid is shown at
            ' a time.
            GrBoxKlass03.Enabled = True
            GrBoxKlass03.Visible = True

            GrBoxKlass00.Enabled = False
            GrBoxKlass00.Visible = False
            GrBoxKlass01.Enabled = False
            GrBoxKlass01.Visible = False
            GrBoxKlass02.Enabled = False
            GrBoxKlass02.Visible = False
            GrBoxKlass04.Enabled = False
            GrBoxKlass04.Visible = False
            GrBoxKlass05.Enabled = False
            GrBoxKlass05.Visible = False
            GrBoxKlass06.Enabled = False
            GrBoxKlass06.Visible = False
            GrBoxKlass07.Enabled = False
            GrBoxKlass07.Visible = False
            GrBoxKlass08.Enabled = False
            GrBoxKlass08.Visible = False
            GrBoxKlass09.Enabled = False
            GrBoxKlass09.Visible = False
            GrBoxKlass10.Enabled = False
            GrBoxKlass10.Visible = False
            GrBoxKlass11.Enabled = False
            GrBoxKlass11.Visible = False
            GrBoxKlass12.Enabled = False
            GrBoxKlass12.Visible = False
            GrBoxKlassAll.Enabled = False
            GrBoxKlassAll.Visible = False

            ' ParallelUchKolvo(3) is the pupil count that every shared-book split below is
            ' compared against.
            vParallelObespechSelect = 3
            LblParallelUchKolvoValue.Text = ParallelUchKolvo(3)
            Application.DoEvents()

            ' Both slot counters restart at zero, so the 3-4 and 1-2-3-4 arrays are consumed from
            ' slot 0 in the order in which unique rows are met.
            Indx_1x2x3x4 = 0
            Indx_3x4 = 0

            ' Setting each array to Nothing and then using ReDim gives fresh 11-slot arrays
            ' (indexes 0 to 10) whose numbers are 0 and whose flags are False. They grow later
            ' only if the query returns more rows.
            ID_3x4 = Nothing
            ReDim ID_3x4(10)
            Kolvo_3x4 = Nothing
            ReDim Kolvo_3x4(10)
            ObmenKolvo_3x4 = Nothing
            ReDim ObmenKolvo_3x4(10)
            ObmenUse_3x4 = Nothing
            ReDim ObmenUse_3x4(10)

            ' WherePlus is emptied and passed to ProcWherePlus before being appended to the class
            ' filter.
            WherePlus = ""
            ProcWherePlus(WherePlus)
            ' Grade-3 books include those marked for grade 3 alone and the shared 3-4 and 1-2-3-4
            ' sets. WhereObmen, WhereOlded and WhereSpisn are appended after WherePlus.
            WhereKlass = "([FPU].[klass]='3' Or [FPU].[klass]='3-4' Or [FPU].[klass]='1-2-3-4')"
            WhereKlass = WhereKlass & WherePlus
            Select Case ReqType
                Case 0
                    ' Tr_03 is emptied first so that the grid shows only this run's rows.
                    Dim TrscOlder As New OleDb.OleDbCommand("DELETE * FROM [Tr_03]", TmpConStr)
                    TmpConStr.Open()
                    TrscOlder.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()
                    ' RequestSpisn must end in a separator, because FROM follows it directly. Its
                    ' column positions matter: 0 is the id, and 1 to 7 map to title, autor, klass,
                    ' kolvo, obmnexp, spisano and predmet as they are inserted below.
                    Dim Request = "SELECT " & RequestSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn
                    Dim TMPRequest = New OleDb.OleDbCommand(Request, LclConStr)
                    Dim TMPAdapter = New OleDbDataAdapter(TMPRequest)
                    Dim SduT As New Data.DataTable
                    TMPAdapter.Fill(SduT)
                    ' When no books match, the user is told coverage is 0%, the grid is cleared,
                    ' and the handler exits before sorting and before disabling BttDataNewReading.
                    If SduT.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 3-х классов." & vbCrLf & "Обеспеченность параллели - 0%.", vbOKOnly + vbInformation, "Школьная БИБЛИОТЕКА")
                        DGV_Klass03.DataSource = Nothing
                        PicBoxWite.Visible = False
                        Exit Sub
                    End If
                    ' Each row is copied unchanged, and the connection is opened and closed around
                    ' every single insert.
                    For iinsrt = 0 To SduT.Rows.Count - 1
                        Dim TrscZap As New OleDb.OleDbCommand("INSERT INTO [Tr_03] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmet]) VALUES (?,?,?,?,?,?,?)", TmpConStr)
                        TrscZap.Parameters.AddWithValue("@title", SduT(iinsrt)(1))
                        TrscZap.Parameters.AddWithValue("@autor", SduT(iinsrt)(2))
                        TrscZap.Parameters.AddWithValue("@klass", SduT(iinsrt)(3))
                        TrscZap.Parameters.AddWithValue("@kolvo", SduT(iinsrt)(4))
                        TrscZap.Parameters.AddWithValue("@obmnexp", SduT(iinsrt)(5))
                        TrscZap.Parameters.AddWithValue("@spisano", SduT(iinsrt)(6))
                        TrscZap.Parameters.AddWithValue("@predmet", SduT(iinsrt)(7))
                        TmpConStr.Open()
                        TrscZap.ExecuteNonQuery()
                        TmpConStr.Close()
                    Next

                    Application.DoEvents()

                    ' Reading back from Tr_03, rather than binding SduT, gives the grid the
                    ' scratch table's column layout, which the index-based column setup below
                    ' relies on.
                    Dim TrscRequest = New OleDb.OleDbCommand("SELECT * FROM [Tr_03]", TmpConStr)
                    Dim TrscAdapter = New OleDbDataAdapter(TrscRequest)
                    Dim TrscT As New Data.DataTable
                    TrscAdapter.Fill(TrscT)

                    Application.DoEvents()

                    ' Only columns 1, 2 and 4 (title, authors and count) stay visible; the others
                    ' are hidden by index.
                    DGV_Klass03.DataSource = TrscT
                    DGV_Klass03.ColumnHeadersHeight = 35
                    DGV_Klass03.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                    DGV_Klass03.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                    DGV_Klass03.Columns(1).HeaderText = "Наименование"
                    DGV_Klass03.Columns(2).HeaderText = "Автор(ы)"
                    DGV_Klass03.Columns(4).HeaderText = "Колво"
                    DGV_Klass03.Columns(0).Visible = False
                    DGV_Klass03.Columns(3).Visible = False
                    DGV_Klass03.Columns(5).Visible = False
                    DGV_Klass03.Columns(6).Visible = False
                    DGV_Klass03.Columns(7).Visible = False
                    DGV_Klass03.Columns(1).Width = 300
                    DGV_Klass03.Columns(2).Width = 300
                    DGV_Klass03.Columns(4).Width = 100
                    'Обрабатываем полученные из таблицы данные
                Case 1
                    ' In merged mode the clearing and query are the same as in mode 0, but counts
                    ' are summed and, if AutoCreateFill is set, split between parallels before
                    ' each insert.
                    Dim TrscOlder As New OleDb.OleDbCommand("DELETE * FROM [Tr_03]", TmpConStr)
                    TmpConStr.Open()
                    TrscOlder.ExecuteNonQuery()
                    TmpConStr.Close()
                    Application.DoEvents()
                    Dim Request = "SELECT " & RequestSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn
                    Dim TMPRequest = New OleDb.OleDbCommand(Request, LclConStr)
                    Dim TMPAdapter = New OleDbDataAdapter(TMPRequest)
                    Dim SduT As New Data.DataTable
                    TMPAdapter.Fill(SduT)

                    Application.DoEvents()

                    If SduT.Rows.Count = 0 Then
                        MsgBox("Нет учебников на параллели 3-х классов." & vbCrLf & "Обеспеченность параллели - 0%.", vbOKOnly + vbInformation, "Школьная БИБЛИОТЕКА")
                        DGV_Klass03.DataSource = Nothing
                        PicBoxWite.Visible = False
                        Exit Sub
                    End If
                    ' The 3x4 arrays need at least one slot per row, because Indx_3x4 can advance
                    ' once per unique row. ReDim Preserve keeps the existing values when it grows
                    ' them.
                    If SduT.Rows.Count - 1 > UBound(ID_3x4) Then
                        ReDim Preserve ID_3x4(SduT.Rows.Count - 1)
                        ReDim Preserve Kolvo_3x4(SduT.Rows.Count - 1)
                        ReDim Preserve ObmenKolvo_3x4(SduT.Rows.Count - 1)
                        ReDim Preserve ObmenUse_3x4(SduT.Rows.Count - 1)
                    End If
                    Dim vKolvo As Integer
                    ' These arrays are column copies of SduT. Obnm_03 takes column 4, the same
                    ' count column that is read into vSpisn.
                    Dim Parallel_03(SduT.Rows.Count - 1) As String
                    Dim Ttl_03(SduT.Rows.Count - 1) As String
                    Dim Auot_03(SduT.Rows.Count - 1) As String
                    Dim Obnm_03(SduT.Rows.Count - 1) As Integer
                    Dim Id_03(SduT.Rows.Count - 1) As Integer
                    Dim Prdm_03(SduT.Rows.Count - 1) As Integer
                    Dim Chtr_03 As Integer = 0
                    Dim aRow0() As DataRow = New DataRow(SduT.Rows.Count - 1) {}
                    For iinsrt = 0 To SduT.Rows.Count - 1
                        Chtr_03 = Chtr_03 + 1
                        Id_03(iinsrt) = SduT(iinsrt)(0)
                        Ttl_03(iinsrt) = SduT(iinsrt)(1)
                        Auot_03(iinsrt) = SduT(iinsrt)(2)
                        Parallel_03(iinsrt) = SduT(iinsrt)(3)
                        Obnm_03(iinsrt) = SduT(iinsrt)(4)
                        Prdm_03(iinsrt) = SduT(iinsrt)(7)
                    Next

                    ' Duplicates are merged here. For each row whose title is not empty, later
                    ' rows with the same title+class+author string have their count added and
                    ' their title set to "", so this test skips them. For example, three rows of
                    ' one book with 10, 5 and 4 copies yield a single insert of 19.
                    For idel = 0 To Chtr_03 - 1
                        If Ttl_03(idel) <> "" Then
                            Dim vSpisn As Integer = SduT(idel)(4)
                            Dim CurStr As String = Ttl_03(idel) & Parallel_03(idel) & Auot_03(idel)
                            Dim vTTL As String = Ttl_03(idel)
                            Dim vKLSS As String = Parallel_03(idel)
                            Dim vAUTR As String = Auot_03(idel)
                            Dim vPRDM As Integer = Prdm_03(idel)
                            For idel2 = idel + 1 To Chtr_03 - 1
                                Dim iStr As String = Ttl_03(idel2) & Parallel_03(idel2) & Auot_03(idel2)
                                If CurStr = iStr Then
                                    vSpisn = vSpisn + Obnm_03(idel2)
                                    Ttl_03(idel2) = ""
                                End If
                            Next
                            ' Shared books are split here. If the total covers
                            ' ParallelUchKolvo(3), grade 3 gets exactly that many and the surplus
                            ' is stored in the slot. Otherwise, exchange copies may be added
                            ' first. With 25 pupils: 30 copies store 5 and insert 25; 20 copies
                            ' plus 8 exchange give 28, store 3 and insert 25; 20 copies plus 3
                            ' give 23, store 0 and insert 23.
                            If AutoCreateFill = True Then
                                ' Rows whose klass is plain "3" skip the split and keep their full
                                ' merged count.
                                If vKLSS = "3-4" Then
                                    vKolvo = vSpisn
                                    Select Case vKolvo
                                        Case Is >= ParallelUchKolvo(3)
                                            ID_3x4(Indx_3x4) = SduT(idel)(0)
                                            Kolvo_3x4(Indx_3x4) = vSpisn - ParallelUchKolvo(3)
                                            vSpisn = ParallelUchKolvo(3)
                                            Indx_3x4 = Indx_3x4 + 1
                                        Case Is < ParallelUchKolvo(3)
                                            If ReqObmen = True Then
                                                ' This adds the exchange count held in the current
                                                ' slot and flags it as used. The flag is not tested
                                                ' first, unlike in the 1-2-3-4 branch.
                                                vSpisn = vSpisn + ObmenKolvo_3x4(Indx_3x4)
                                                ObmenUse_3x4(Indx_3x4) = True
                                            End If
                                            Select Case vSpisn
                                                Case Is < ParallelUchKolvo(3)
                                                    Kolvo_3x4(Indx_3x4) = 0
                                                    ID_3x4(Indx_3x4) = SduT(idel)(0)
                                                    Indx_3x4 = Indx_3x4 + 1
                                                Case Is >= ParallelUchKolvo(3)
                                                    ID_3x4(Indx_3x4) = SduT(idel)(0)
                                                    Kolvo_3x4(Indx_3x4) = vSpisn - ParallelUchKolvo(3)
                                                    vSpisn = ParallelUchKolvo(3)
                                                    Indx_3x4 = Indx_3x4 + 1
                                            End Select
                                    End Select
                                ElseIf vKLSS = "1-2-3-4" Then
                                    ' For 1-2-3-4 books the merged count is discarded and replaced
                                    ' by the value already held in the current Kolvo_1x2x3x4 slot.
                                    ' That array is not reset in this handler, so what was stored
                                    ' there before decides what grade 3 receives.
                                    vSpisn = Kolvo_1x2x3x4(Indx_1x2x3x4)
                                    vKolvo = vSpisn
                                    Select Case vKolvo
                                        Case Is >= ParallelUchKolvo(3)
                                            ID_1x2x3x4(Indx_1x2x3x4) = SduT(idel)(0)
                                            Kolvo_1x2x3x4(Indx_1x2x3x4) = vSpisn - ParallelUchKolvo(3)
                                            vSpisn = ParallelUchKolvo(3)
                                            Indx_1x2x3x4 = Indx_1x2x3x4 + 1
                                        Case Is < ParallelUchKolvo(3)
                                            ' The ObmenUse flag stops one slot's exchange copies
                                            ' from being added a second time.
                                            If ReqObmen = True And ObmenUse_1x2x3x4(Indx_1x2x3x4) = False Then
                                                vSpisn = vSpisn + ObmenKolvo_1x2x3x4(Indx_1x2x3x4)
                                                ObmenUse_1x2x3x4(Indx_1x2x3x4) = True
                                            End If
                                            Select Case vSpisn
                                                Case Is < ParallelUchKolvo(3)
                                                    ' On a shortfall nothing is left over for later
                                                    ' parallels, and vSpisn, which is below the pupil
                                                    ' count, is what gets inserted.
                                                    Kolvo_1x2x3x4(Indx_1x2x3x4) = 0
                                                    ID_1x2x3x4(Indx_1x2x3x4) = SduT(idel)(0)
                                                    Indx_1x2x3x4 = Indx_1x2x3x4 + 1
                                                Case Is >= ParallelUchKolvo(3)
                                                    ID_1x2x3x4(Indx_1x2x3x4) = SduT(idel)(0)
                                                    Kolvo_1x2x3x4(Indx_1x2x3x4) = vSpisn - ParallelUchKolvo(3)
                                                    vSpisn = ParallelUchKolvo(3)
                                                    Indx_1x2x3x4 = Indx_1x2x3x4 + 1
                                            End Select
                                    End Select
                                End If
                            End If

                            ' Merged rows always get 0 for obmnexp and spisano, and kolvo holds
                            ' the count after merging and capping.
                            Dim TrscZap As New OleDb.OleDbCommand("INSERT INTO [Tr_03] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmet]) VALUES (?,?,?,?,0,0,?)", TmpConStr)
                            TrscZap.Parameters.AddWithValue("@title", vTTL)
                            TrscZap.Parameters.AddWithValue("@autor", vAUTR)
                            TrscZap.Parameters.AddWithValue("@klass", vKLSS)
                            TrscZap.Parameters.AddWithValue("@kolvo", vSpisn)
                            TrscZap.Parameters.AddWithValue("@predmet", vPRDM)
                            TmpConStr.Open()
                            TrscZap.ExecuteNonQuery()
                            TmpConStr.Close()
                            Application.DoEvents()
                        End If
                    Next
                    ' The grid is bound to the re-read scratch table, as in mode 0, so the same
                    ' column indexes apply.
                    Dim TrscRequest = New OleDb.OleDbCommand("SELECT * FROM [Tr_03]", TmpConStr)
                    Dim TrscAdapter = New OleDbDataAdapter(TrscRequest)
                    Dim TrscT As New Data.DataTable
                    TrscAdapter.Fill(TrscT)

                    Application.DoEvents()

                    DGV_Klass03.DataSource = TrscT
                    DGV_Klass03.ColumnHeadersHeight = 35
                    DGV_Klass03.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                    DGV_Klass03.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                    DGV_Klass03.Columns(1).HeaderText = "Наименование"
                    DGV_Klass03.Columns(2).HeaderText = "Автор(ы)"
                    DGV_Klass03.Columns(4).HeaderText = "Колво"
                    DGV_Klass03.Columns(0).Visible = False
                    DGV_Klass03.Columns(3).Visible = False
                    DGV_Klass03.Columns(5).Visible = False
                    DGV_Klass03.Columns(6).Visible = False
                    DGV_Klass03.Columns(7).Visible = False
                    DGV_Klass03.Columns(1).Width = 300
                    DGV_Klass03.Columns(2).Width = 300
                    DGV_Klass03.Columns(4).Width = 100
            End Select

            ' This sorts by column 1 (the title) on whatever source the grid currently has. It
            ' also runs when ReqType is neither 0 nor 1 and nothing was reloaded.
            DGV_Klass03.Sort(DGV_Klass03.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            BttDataNewReading.Enabled = False
        End If
        ' The wait picture is hidden here on every path except the early exits, which hide it
        ' themselves.
        PicBoxWite.Visible = False
        Application.DoEvents()
    End Sub
#End Region
End Class
