Imports System.Data.OleDb
''' <summary>
''' Handlers of the coverage form that no other piece joins: the grade buttons 0-2 and 4-11 (the
''' steps of RBttKlassSelect3), re-reading, clearing the selection, the grade-12 options and the
''' grids, as FormOtchtPotrebnost handles the same controls.
''' </summary>
Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once the form is on screen. It logs only when LogEnabled is set, appending a line to
    ''' LogFilePth; the Using block closes the file after that single line. It then puts the form in
    ''' its all-grades starting state, keeps re-reading off, and raises FormOtchtObespechOpen.
    ''' </summary>
    Private Sub FormOtchtObespech_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If LogEnabled Then
            Using writer As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                writer.WriteLine(TimeString & Chr(32) & Chr(32) & "FormOtchtObespech Load - Ok.")
            End Using
        End If
        RBttKlassSelectAll.Checked = True
        ' Re-reading stays off here. Only RBttKl12Set12Only_CheckedChanged turns it back on, and
        ' it then presses the button at once.
        BttDataNewReading.Enabled = False
        FormOtchtObespechOpen = True
    End Sub

    Private Sub RBttKlassSelect0_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect0.CheckedChanged
        ' The grade-0 button does nothing unless Kl00YesNo holds exactly "Klass0ExistsYes". So no
        ' Tr_00 table is touched when that marker is absent.
        If Kl00YesNo <> "Klass0ExistsYes" Then Exit Sub
        ProcKlassSelect(0, RBttKlassSelect0, "([FPU].[klass]='0')", "подготовительных классов")
    End Sub

    Private Sub RBttKlassSelect1_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect1.CheckedChanged
        ' Each filter also matches the combined-grade sets that cover the grade, so a '1-2' set is
        ' counted for both grade 1 and grade 2. The text is pasted into the SELECT in
        ' ProcKlassSelect, so it must stay a complete parenthesised condition.
        ProcKlassSelect(1, RBttKlassSelect1, "([FPU].[klass]='1' Or [FPU].[klass]='1-2' Or [FPU].[klass]='1-2-3-4')", "1-х классов")
    End Sub

    Private Sub RBttKlassSelect2_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect2.CheckedChanged
        ProcKlassSelect(2, RBttKlassSelect2, "([FPU].[klass]='2' Or [FPU].[klass]='1-2' Or [FPU].[klass]='1-2-3-4')", "2-х классов")
    End Sub

    Private Sub RBttKlassSelect4_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect4.CheckedChanged
        ProcKlassSelect(4, RBttKlassSelect4, "([FPU].[klass]='4' Or [FPU].[klass]='3-4' Or [FPU].[klass]='4-5' Or [FPU].[klass]='1-2-3-4')", "4-х классов")
    End Sub

    Private Sub RBttKlassSelect5_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect5.CheckedChanged
        ProcKlassSelect(5, RBttKlassSelect5, "([FPU].[klass]='5' Or [FPU].[klass]='4-5' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9')", "5-х классов")
    End Sub

    Private Sub RBttKlassSelect6_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect6.CheckedChanged
        ProcKlassSelect(6, RBttKlassSelect6, "([FPU].[klass]='6' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7')", "6-х классов")
    End Sub

    Private Sub RBttKlassSelect7_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect7.CheckedChanged
        ProcKlassSelect(7, RBttKlassSelect7, "([FPU].[klass]='7' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7' Or [FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9')", "7-х классов")
    End Sub

    Private Sub RBttKlassSelect8_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect8.CheckedChanged
        ProcKlassSelect(8, RBttKlassSelect8, "([FPU].[klass]='8' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9' Or [FPU].[klass]='8-9')", "8-х классов")
    End Sub

    Private Sub RBttKlassSelect9_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect9.CheckedChanged
        ProcKlassSelect(9, RBttKlassSelect9, "([FPU].[klass]='9' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='7-8-9' Or [FPU].[klass]='8-9')", "9-х классов")
    End Sub

    Private Sub RBttKlassSelect10_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect10.CheckedChanged
        ProcKlassSelect(10, RBttKlassSelect10, "([FPU].[klass]='10' Or [FPU].[klass]='10-11')", "10-х классов")
    End Sub

    Private Sub RBttKlassSelect11_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect11.CheckedChanged
        ProcKlassSelect(11, RBttKlassSelect11, "([FPU].[klass]='11' Or [FPU].[klass]='10-11')", "11-х классов")
    End Sub

    ''' <summary>
    ''' The steps of RBttKlassSelect3_CheckedChanged for grade vKls: only its group stays shown, the
    ''' books of vWhereKlass go into Tr_NN of the temporary database (ReqType 1 merges rows of equal
    ''' title, grade and author) and the grade's grid shows them by title. The sharing of
    ''' combined-grade sets there runs only with AutoCreateFill, which this form never sets.
    ''' </summary>
    Private Sub ProcKlassSelect(vKls As Integer, RBtt As RadioButton, vWhereKlass As String, vPrllName As String)
        ' Both arrays are indexed by grade number 0 to 12, the same number as vKls. Their order
        ' must follow the grades, or the wrong group and grid are shown.
        Dim GrBoxes() As GroupBox = {GrBoxKlass00, GrBoxKlass01, GrBoxKlass02, GrBoxKlass03, GrBoxKlass04, GrBoxKlass05, GrBoxKlass06, GrBoxKlass07, GrBoxKlass08, GrBoxKlass09, GrBoxKlass10, GrBoxKlass11, GrBoxKlass12}
        Dim Dgv() As DataGridView = {DGV_Klass00, DGV_Klass01, DGV_Klass02, DGV_Klass03, DGV_Klass04, DGV_Klass05, DGV_Klass06, DGV_Klass07, DGV_Klass08, DGV_Klass09, DGV_Klass10, DGV_Klass11, DGV_Klass12}
        ' The grade gives the temporary table name with two digits: 4 gives "[Tr_04]" and 11 gives
        ' "[Tr_11]".
        Dim TrName As String = "[Tr_" & Format(vKls, "00") & "]"
        PicBoxWite.Visible = True
        ' DoEvents lets the wait picture paint before the blocking database work starts.
        Application.DoEvents()
        ' CheckedChanged fires on both check and uncheck. Only the checked button loads data; the
        ' unchecked one just shows and hides the wait picture.
        If RBtt.Checked Then
            ' These buttons stay off while a grade loads. BttAddBookSelected comes back only when
            ' the grade's grid is pressed with rows in it.
            BttSelectedKlass.Enabled = False
            BttAddBookSelected.Enabled = False
            BttSelectedClear.Enabled = False
            For g As Integer = 0 To 12
                GrBoxes(g).Enabled = (g = vKls)
                GrBoxes(g).Visible = (g = vKls)
            Next
            GrBoxKlassAll.Enabled = False
            GrBoxKlassAll.Visible = False
            ' The chosen grade is remembered so BttDataNewReading can re-check the same button
            ' later.
            vParallelObespechSelect = vKls
            LblParallelUchKolvoValue.Text = ParallelUchKolvo(vKls)
            Application.DoEvents()

            ' WherePlus is emptied before ProcWherePlus receives it. Whatever it holds afterwards
            ' is appended to the grade filter.
            WherePlus = ""
            ProcWherePlus(WherePlus)
            WhereKlass = vWhereKlass & WherePlus
            ' Tr_NN is emptied first, so rows from an earlier read of this grade never mix with
            ' the new ones. The connection is opened and closed around each command.
            Dim TrscOlder As New OleDbCommand("DELETE * FROM " & TrName, TmpConStr)
            TmpConStr.Open()
            TrscOlder.ExecuteNonQuery()
            TmpConStr.Close()
            Application.DoEvents()
            Dim SduT As New DataTable
            ' The query is built by plain concatenation. RequestSpisn must end with a separator
            ' before FROM, and each Where string must carry its own leading operator. The code
            ' reads the result by position: 1 title, 2 author, 3 grade, 4 count, 5 exchange, 6
            ' written-off, 7 subject.
            Call New OleDbDataAdapter(New OleDbCommand("SELECT " & RequestSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn, LclConStr)).Fill(SduT)
            ' With no matching books the grid is unbound and the method leaves early. Tr_NN stays
            ' empty after the delete, and the re-read button keeps its state.
            If SduT.Rows.Count = 0 Then
                MsgBox("Нет учебников на параллели " & vPrllName & "." & vbCrLf & "Обеспеченность параллели - 0%.", vbOKOnly + vbInformation, "Школьная БИБЛИОТЕКА")
                Dgv(vKls).DataSource = Nothing
                PicBoxWite.Visible = False
                Exit Sub
            End If
            ' ReqType 0 copies every row as it is; ReqType 1 adds the copies of later rows with the
            ' same title, grade and author to the first one and stores 0 exchange and written-off.
            Dim Merged(SduT.Rows.Count - 1) As Boolean
            ' Rows already folded into an earlier row are skipped, so each title is inserted once.
            For iinsrt = 0 To SduT.Rows.Count - 1
                If Merged(iinsrt) Then Continue For
                Dim vKolvo As Integer = SduT(iinsrt)(4)
                If ReqType = 1 Then
                    ' Only rows after the current one are scanned. The key joins title, grade and
                    ' author. For example, two rows with the same three values and counts 3 and 2
                    ' become one row with count 5.
                    For idel2 = iinsrt + 1 To SduT.Rows.Count - 1
                        If SduT(idel2)(1) & SduT(idel2)(3) & SduT(idel2)(2) = SduT(iinsrt)(1) & SduT(iinsrt)(3) & SduT(iinsrt)(2) Then
                            vKolvo += SduT(idel2)(4)
                            Merged(idel2) = True
                        End If
                    Next
                End If
                ' OleDb binds ? placeholders by position, not by name. The AddWithValue calls
                ' below must follow the order of the column list.
                Dim TrscZap As New OleDbCommand("INSERT INTO " & TrName & " ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmet]) VALUES (?,?,?,?,?,?,?)", TmpConStr)
                TrscZap.Parameters.AddWithValue("@title", SduT(iinsrt)(1))
                TrscZap.Parameters.AddWithValue("@autor", SduT(iinsrt)(2))
                TrscZap.Parameters.AddWithValue("@klass", SduT(iinsrt)(3))
                TrscZap.Parameters.AddWithValue("@kolvo", vKolvo)
                TrscZap.Parameters.AddWithValue("@obmnexp", If(ReqType = 1, 0, SduT(iinsrt)(5)))
                TrscZap.Parameters.AddWithValue("@spisano", If(ReqType = 1, 0, SduT(iinsrt)(6)))
                TrscZap.Parameters.AddWithValue("@predmet", SduT(iinsrt)(7))
                ' Each row is inserted with its own open and close of the temporary connection.
                TmpConStr.Open()
                TrscZap.ExecuteNonQuery()
                TmpConStr.Close()
            Next
            Application.DoEvents()
            Dim TrscT As New DataTable
            ' The grid is bound to Tr_NN as read back, not to SduT, so it shows the merged rows
            ' that were stored.
            Call New OleDbDataAdapter(New OleDbCommand("SELECT * FROM " & TrName, TmpConStr)).Fill(TrscT)
            Application.DoEvents()
            ' The settings address columns by position in Tr_NN. Only 1 (title), 2 (author) and 4
            ' (count) stay visible; the rest are hidden.
            With Dgv(vKls)
                .DataSource = TrscT
                .ColumnHeadersHeight = 35
                .ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                .ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                .Columns(1).HeaderText = "Наименование"
                .Columns(2).HeaderText = "Автор(ы)"
                .Columns(4).HeaderText = "Колво"
                For Each c As Integer In {0, 3, 5, 6, 7}
                    .Columns(c).Visible = False
                Next
                .Columns(1).Width = 300
                .Columns(2).Width = 300
                .Columns(4).Width = 100
                ' Rows are sorted by title after binding, ascending.
                .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            End With
            BttDataNewReading.Enabled = False
        End If
        ' This runs on both the checked and the unchecked path, so the wait picture never stays
        ' up.
        PicBoxWite.Visible = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Re-reads the grade shown by clearing and setting its button again, since setting the value
    ''' a button already holds raises no CheckedChanged; the all-grades view (13) re-reads nothing.
    ''' </summary>
    Private Sub BttDataNewReading_Click(sender As System.Object, e As System.EventArgs) Handles BttDataNewReading.Click
        ' The array index is the grade number 0 to 12, matching vParallelObespechSelect. Any
        ' larger value skips the re-read.
        Dim RBtts() As RadioButton = {RBttKlassSelect0, RBttKlassSelect1, RBttKlassSelect2, RBttKlassSelect3, RBttKlassSelect4, RBttKlassSelect5, RBttKlassSelect6, RBttKlassSelect7, RBttKlassSelect8, RBttKlassSelect9, RBttKlassSelect10, RBttKlassSelect11, RBttKlassSelect12}
        If vParallelObespechSelect <= 12 Then
            ' Clearing and then setting the button raises CheckedChanged twice. For grades handled
            ' by ProcKlassSelect, the unchecked pass only flashes the wait picture.
            RBtts(vParallelObespechSelect).Checked = False
            RBtts(vParallelObespechSelect).Checked = True
        End If
        BttDataNewReading.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears the books passed to the summary tab of all grades, so each grade can be passed again.
    ''' </summary>
    Private Sub BttSelectedClear_Click(sender As System.Object, e As System.EventArgs) Handles BttSelectedClear.Click
        ' Only an explicit No keeps the list; Yes goes on to clear everything.
        If MsgBox("Очистить список выбранных учебников по всем параллелям?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА") = MsgBoxResult.No Then Exit Sub
        LVwParallelAll.Items.Clear()
        For Each RBtt As RadioButton In {RBttKlassSelect0, RBttKlassSelect1, RBttKlassSelect2, RBttKlassSelect3, RBttKlassSelect4, RBttKlassSelect5, RBttKlassSelect6, RBttKlassSelect7, RBttKlassSelect8, RBttKlassSelect9, RBttKlassSelect10, RBttKlassSelect11, RBttKlassSelect12}
            ' Every grade button returns to Gainsboro, whatever colour it had before.
            RBtt.BackColor = Color.Gainsboro
        Next
        For i As Integer = 0 To 12
            ' ParallelSelectedBlock is indexed by grade, so it needs at least 13 entries.
            ParallelSelectedBlock(i) = False
        Next
        BttSelectedKlass.Enabled = False
        BttSelectedClear.Enabled = False
    End Sub

    ''' <summary>
    ''' Checking the box enables both scope options and preselects "12th grade only"; unchecking it
    ''' clears and disables both. The direct call recomputes Books12Only and re-reads the data.
    ''' </summary>
    Private Sub ChkBoxKlass12Set_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkBoxKlass12Set.CheckedChanged
        ' The box is disabled while the options change, so it cannot be toggled again before the
        ' re-read below starts.
        ChkBoxKlass12Set.Enabled = False
        If ChkBoxKlass12Set.Checked = True Then
            RBttKl12Set12Only.Enabled = True
            RBttKl12Set101112.Enabled = True
            ' Setting Checked to a new value raises RBttKl12Set12Only_CheckedChanged itself.
            ' Together with the direct call at the end, the data can be read twice.
            RBttKl12Set12Only.Checked = True
        Else
            RBttKl12Set12Only.Checked = False
            RBttKl12Set12Only.Enabled = False
            RBttKl12Set101112.Checked = False
            RBttKl12Set101112.Enabled = False
        End If
        ChkBoxKlass12Set.Enabled = True
        ' Books12Only is recomputed through the direct call. The sender passed is the checkbox,
        ' which that handler never reads.
        RBttKl12Set12Only_CheckedChanged(sender, e)
    End Sub

    Private Sub RBttKl12Set12Only_CheckedChanged(sender As Object, e As System.EventArgs) Handles RBttKl12Set12Only.CheckedChanged
        Books12Only = RBttKl12Set12Only.Checked     'True - только книги 12-го класса, False - книги 10-11-12 классов
        ' The button is enabled first, because PerformClick raises Click only on an enabled
        ' button.
        BttDataNewReading.Enabled = True
        BttDataNewReading.PerformClick()
    End Sub

    ''' <summary>
    ''' A press on a grade's grid lets its selected rows be passed on with BttAddBookSelected.
    ''' </summary>
    Private Sub DGV_Klass_MouseDown(sender As Object, e As MouseEventArgs) Handles DGV_Klass00.MouseDown, DGV_Klass01.MouseDown, DGV_Klass02.MouseDown, DGV_Klass03.MouseDown, DGV_Klass04.MouseDown, DGV_Klass05.MouseDown, DGV_Klass06.MouseDown, DGV_Klass07.MouseDown, DGV_Klass08.MouseDown, DGV_Klass09.MouseDown, DGV_Klass10.MouseDown, DGV_Klass11.MouseDown, DGV_Klass12.MouseDown
        ' An empty grid leaves BttAddBookSelected off, so nothing can be passed from a grade
        ' without rows.
        If CType(sender, DataGridView).Rows.Count > 0 Then BttAddBookSelected.Enabled = True
    End Sub

    ''' <summary>
    ''' The grid or list under the pointer takes focus, so the wheel scrolls it without a click.
    ''' </summary>
    Private Sub DGV_Klass_MouseMove(sender As Object, e As MouseEventArgs) Handles DGV_Klass00.MouseMove, DGV_Klass01.MouseMove, DGV_Klass02.MouseMove, DGV_Klass03.MouseMove, DGV_Klass04.MouseMove, DGV_Klass05.MouseMove, DGV_Klass06.MouseMove, DGV_Klass07.MouseMove, DGV_Klass08.MouseMove, DGV_Klass09.MouseMove, DGV_Klass10.MouseMove, DGV_Klass11.MouseMove, DGV_Klass12.MouseMove, LVwParallelAll.MouseMove
        CType(sender, Control).Focus()
    End Sub
End Class
