' Builds and tears down a report form that works per grade parallel, and clears its working state
' between runs. On load it writes an embedded template database to the path in PotrbTmpDB and
' creates a connection object for it. It also reads two settings files that decide whether grade 0
' and grade 12 can be selected, loads the school header from InfoOU, and sums pupils and classes
' per parallel from UchGod into PrlUchnkKlv and KlassInParallel. ListClear empties every list and
' grid, reallocates the shared working arrays, then calls ProcPotrebView and re-enables the
' settings group. Closing deletes the temporary database, and closed re-enables the main-form menu
' entries that load disabled.
Imports System.Data.OleDb
Imports System.Text
Imports MySql.Data.MySqlClient
Imports unvell.ReoGrid
Imports unvell.ReoGrid.DataFormat
Imports unvell.ReoGrid.CellTypes

Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

#Region "Procedure clearing all ControlsList of form"
    ' Procedure clearing all ControlsList of form
    Friend Sub ListClear()
        ' Every loop below counts down from Count - 1 to 0, so removing item i never shifts an
        ' item that has not been visited yet.
        Dim i As Integer
        If LVwParllAll.Items.Count > 0 Then
            For i = LVwParllAll.Items.Count - 1 To 0 Step -1
                LVwParllAll.Items.Item(i).Remove()
            Next
        End If
        If DgvPrdmtAll17.Rows.Count > 0 Then
            For i = DgvPrdmtAll17.Rows.Count - 1 To 0 Step -1
                DgvPrdmtAll17.Rows.RemoveAt(i)
            Next
        End If
        If DgvPrdmtAll13.Rows.Count > 0 Then
            For i = DgvPrdmtAll13.Rows.Count - 1 To 0 Step -1
                DgvPrdmtAll13.Rows.RemoveAt(i)
            Next
        End If
        If LVwParallel0.Items.Count > 0 Then
            For i = LVwParallel0.Items.Count - 1 To 0 Step -1
                LVwParallel0.Items.Item(i).Remove()
            Next
        End If
        If LVwParallel1.Items.Count > 0 Then
            For i = LVwParallel1.Items.Count - 1 To 0 Step -1
                LVwParallel1.Items.Item(i).Remove()
            Next
        End If
        If LVwParallel2.Items.Count > 0 Then
            For i = LVwParallel2.Items.Count - 1 To 0 Step -1
                LVwParallel2.Items.Item(i).Remove()
            Next
        End If
        If LVwParallel3.Items.Count > 0 Then
            For i = LVwParallel3.Items.Count - 1 To 0 Step -1
                LVwParallel3.Items.Item(i).Remove()
            Next
        End If
        If LVwParallel4.Items.Count > 0 Then
            For i = LVwParallel4.Items.Count - 1 To 0 Step -1
                LVwParallel4.Items.Item(i).Remove()
            Next
        End If
        If LVwParallel5.Items.Count > 0 Then
            For i = LVwParallel5.Items.Count - 1 To 0 Step -1
                LVwParallel5.Items.Item(i).Remove()
            Next
        End If
        If LVwParallel6.Items.Count > 0 Then
            For i = LVwParallel6.Items.Count - 1 To 0 Step -1
                LVwParallel6.Items.Item(i).Remove()
            Next
        End If
        If LVwParallel7.Items.Count > 0 Then
            For i = LVwParallel7.Items.Count - 1 To 0 Step -1
                LVwParallel7.Items.Item(i).Remove()
            Next
        End If
        If LVwParallel8.Items.Count > 0 Then
            For i = LVwParallel8.Items.Count - 1 To 0 Step -1
                LVwParallel8.Items.Item(i).Remove()
            Next
        End If
        If LVwParallel9.Items.Count > 0 Then
            For i = LVwParallel9.Items.Count - 1 To 0 Step -1
                LVwParallel9.Items.Item(i).Remove()
            Next
        End If
        If LVwParallel10.Items.Count > 0 Then
            For i = LVwParallel10.Items.Count - 1 To 0 Step -1
                LVwParallel10.Items.Item(i).Remove()
            Next
        End If
        If LVwParallel11.Items.Count > 0 Then
            For i = LVwParallel11.Items.Count - 1 To 0 Step -1
                LVwParallel11.Items.Item(i).Remove()
            Next
        End If
        If LVwParallel12.Items.Count > 0 Then
            For i = LVwParallel12.Items.Count - 1 To 0 Step -1
                LVwParallel12.Items.Item(i).Remove()
            Next
        End If
        ' Clears flags 0 through 13, one more index than the load handler resets.
        For i = 0 To 13
            BlockParll(i) = False
        Next
        ' Each array is released and then reallocated without Preserve, so its old contents are
        ' discarded. Bounds are inclusive upper limits, so StrExlInfoParll becomes 501 rows by 10
        ' columns and IzoKabnt becomes 17 by 2.
        StrExlInfoParll = Nothing
        IdRowPool9Parll = Nothing
        IdRowPool4Parll = Nothing
        StrExlInfoPrdmt = Nothing
        IdRowPool17Prdmt = Nothing
        PrdmData = Nothing
        IzoKabnt = Nothing
        MusKabnt = Nothing
        TehKabnt = Nothing
        FizKabnt = Nothing
        ReDim StrExlInfoParll(500, 9)
        ReDim IdRowPool9Parll(500)
        ReDim IdRowPool4Parll(500)
        ReDim StrExlInfoPrdmt(50, 17)
        ReDim IdRowPool17Prdmt(50)
        ReDim PrdmData(300, 2)
        ReDim IzoKabnt(16, 1)
        ReDim MusKabnt(16, 1)
        ReDim TehKabnt(16, 1)
        ReDim FizKabnt(16, 1)
        ' The view is rebuilt only after the arrays are fresh, so it starts from default values.
        ' The settings group is enabled last.
        ProcPotrebView()
        GrBoxSet.Enabled = True
    End Sub
#End Region

    ''' <summary>
    ''' Removes the database copy written by the load handler, so each opening starts from an
    ''' untouched template.
    ''' </summary>
    Private Sub FormOtchtPotrebnost_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If System.IO.File.Exists(PotrbTmpDB) Then System.IO.File.Delete(PotrbTmpDB)
    End Sub

    ''' <summary>
    ''' Undoes the menu locking done in the load handler. The Excel close item is disabled only when
    ''' none of the three other report forms is visible, while both save items are disabled in every
    ''' case.
    ''' </summary>
    Private Sub FormOtchtPotrebnost_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormOtchtPotrebnostOpen = False
        My.Forms.FormGeneral.mnuPotrebnost.Enabled = True
        My.Forms.FormGeneral.BttMnuPotrebnost32.Enabled = True
        My.Forms.FormGeneral.BttMnuPotrebnost48.Enabled = True
        My.Forms.FormGeneral.mnuOtchtObespech.Enabled = True
        My.Forms.FormGeneral.BttMnuOtchtObespech32.Enabled = True
        My.Forms.FormGeneral.BttMnuOtchtObespech48.Enabled = True
        If Not My.Forms.FormOtchtPostuplenie.Visible And Not My.Forms.FormOtchtSpisanie.Visible And Not My.Forms.FormOtchtExcel.Visible Then My.Forms.FormGeneral.mnuCloseFileExcel.Enabled = False
        My.Forms.FormGeneral.mnuSaveFileExcel.Enabled = False
        My.Forms.FormGeneral.BttMnuSaveFile32.Enabled = False
        If LogEnabled = True Then
            Using wSw01 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                wSw01.WriteLine(TimeString & "  " & "FormOtchtPotrebnost unLoad - Ok.")
            End Using
        End If
        ' The form disposes itself after logging, and a full collection follows.
        Dispose()
        GC.Collect()
    End Sub

    ''' <summary>
    ''' A double click on the form does the same work as clicking the window-state button.
    ''' </summary>
    Private Sub FormOtchtPotrebnost_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
        BttWinState.PerformClick()
    End Sub

    Private Sub FormOtchtPotrebnost_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If LogEnabled = True Then
            Using wSw02 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                wSw02.WriteLine(vbCrLf & TimeString & "  " & "FormOtchtPotrebnost start loading...")
            End Using
        End If
        ' Passing False for append overwrites any leftover file, so the temporary database always
        ' matches the embedded resource.
        My.Computer.FileSystem.WriteAllBytes(PotrbTmpDB, My.Resources.Resource1.TMPLPOTRB, False)
        If LogEnabled = True Then
            Using wSw03 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                wSw03.WriteLine(TimeString & "  " & "Создание транзитной базы данных успешно завершено.")
            End Using
        End If
        ' Pumps pending window messages several times before the connection object is created.
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()
        ' Only the connection object is built here. It is not opened in this handler.
        TmpConStr = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & PotrbTmpDB)
        RealTimeGod = Year(Today)
        ChkBoxReqType.Checked = True
        ChkBoxJoinUchbPrdm.Checked = True
        ChkBoxObmen.Checked = False
        ChkBoxOlded.Checked = True
        ChkBoxSpisannye.Checked = False
        ExlPredmet = False
        ExlParallel = False
        ' MaxDate is computed before Now is read again on the Value line. The 10-second margin
        ' keeps that later Now inside the allowed range, which spans five years back.
        DtTimeSeeSrv.MaxDate = Now.AddSeconds(10.0#)
        DtTimeSeeSrv.MinDate = DtTimeSeeSrv.MaxDate.AddYears(-5)
        DtTimeSeeSrv.Value = Now
        AutoCreateFill = False
        My.Forms.FormGeneral.mnuPotrebnost.Enabled = False
        My.Forms.FormGeneral.BttMnuPotrebnost32.Enabled = False
        My.Forms.FormGeneral.BttMnuPotrebnost48.Enabled = False
        My.Forms.FormGeneral.mnuOtchtObespech.Enabled = False
        My.Forms.FormGeneral.BttMnuOtchtObespech32.Enabled = False
        My.Forms.FormGeneral.BttMnuOtchtObespech48.Enabled = False
        ' The first line of the settings file decides whether grade 0 can be chosen. A missing
        ' file sets the negative value and disables the radio button.
        If System.IO.File.Exists(SetFilePth & "\slf12.slf") = True Then
            Using ReadKl00 As New System.IO.StreamReader(SetFilePth & "\slf12.slf", System.Text.Encoding.UTF8)
                Kl00YesNo = ReadKl00.ReadLine
                ReadKl00.Close()
            End Using
        Else
            Kl00YesNo = "Klass0ExistsNo"
            RBttKlassSelect0.Enabled = False
        End If
        ' ReadLine returns Nothing for an empty file, and VB string equality treats Nothing as "".
        ' An empty file is therefore caught here and rewritten with the negative value.
        If System.IO.File.Exists(SetFilePth & "\slf12.slf") = True And Kl00YesNo = "" Then
            Kl00YesNo = "Klass0ExistsNo"
            RBttKlassSelect0.Enabled = False
            Using ReadKl00 As New System.IO.StreamWriter(SetFilePth & "\slf12.slf", False, System.Text.Encoding.UTF8)
                ReadKl00.WriteLine(Kl00YesNo)
            End Using
        End If
        ' Only the exact positive value enables the button. Any other text leaves it as the
        ' designer set it.
        If Kl00YesNo = "Klass0ExistsYes" Then RBttKlassSelect0.Enabled = True
        If System.IO.File.Exists(SetFilePth & "\slf13.slf") = True Then
            Using ReadKl12 As New System.IO.StreamReader(SetFilePth & "\slf13.slf", System.Text.Encoding.UTF8)
                Kl12YesNo = ReadKl12.ReadLine
                ReadKl12.Close()
            End Using
        Else
            Kl12YesNo = "Klass12ExistsNo"
            RBttKlassSelect12.Enabled = False
        End If
        ' This test is not tied to the file existing. A missing file already set the negative
        ' value above, so it falls to the ElseIf branch instead. A value that matches none of the
        ' three branches leaves the grade 12 controls unchanged.
        If Kl12YesNo = "" Then
            Kl12YesNo = "Klass12ExistsNo"
            Using ReadKl12 As New System.IO.StreamWriter(SetFilePth & "\slf13.slf", False, System.Text.Encoding.UTF8)
                ReadKl12.WriteLine(Kl12YesNo)
            End Using
            PanSet12Select.Enabled = False
            ChkBoxKlass12Set.Checked = False
            RBttKlassSelect12.Enabled = False
        ElseIf Kl12YesNo = "Klass12ExistsNo" Then
            PanSet12Select.Enabled = False
            ChkBoxKlass12Set.Checked = False
            RBttKlassSelect12.Enabled = False
        ElseIf Kl12YesNo = "Klass12ExistsYes" Then
            PanSet12Select.Enabled = True
            ChkBoxKlass12Set.Checked = True
            RBttKlassSelect12.Enabled = True
        End If
        ' Only the first row of InfoOU is read, so the table must hold at least one row. The
        ' header shows a fallback message when the name column holds the "Нет данных" placeholder.
        Dim oSrce01 As New OleDb.OleDbCommand("SELECT [shortnameou],[phonesecr],[mailou],[bossfio],[bibzavfio],[bibzavmail],[bibzavphone] FROM [InfoOU]", LclConStr)
        Dim oAdptr01 As New OleDb.OleDbDataAdapter(oSrce01)
        Dim dTableInfoOU As New DataTable
        oAdptr01.Fill(dTableInfoOU)
        If dTableInfoOU(0)(0) = "Нет данных" Then
            LblHdrShortNameOU.Text = "Наименование ОУ не указано в настройках"
        Else
            LblHdrShortNameOU.Text = dTableInfoOU(0)(0)
        End If
        vPhoneSecretar = dTableInfoOU(0)(1)
        vEmailOU = dTableInfoOU(0)(2)
        vBossFIO = dTableInfoOU(0)(3)
        vBiblioZavFIO = dTableInfoOU(0)(4)
        vBiblioZavEmail = dTableInfoOU(0)(5)
        vBiblioZavPhone = dTableInfoOU(0)(6)
        ' Each row pairs a class name with its pupil count. These rows are folded into
        ' per-parallel totals below.
        Dim oSrce02 As New OleDb.OleDbCommand("SELECT [UchGod].[klass],[UchGod].[uchnkolvo] FROM [UchGod]", LclConStr)
        Dim oAdptr02 As New OleDb.OleDbDataAdapter(oSrce02)
        Dim dTableUchGod As New DataTable
        oAdptr02.Fill(dTableUchGod)
        ' Resets indices 0 through 12 of both counters before summing. Index 13 is used later for
        ' the grand total.
        For i As Integer = 0 To 12
            PrlUchnkKlv(i) = 0
            KlassInParallel(i) = 0
        Next
        Dim j, NmbrOfKlss, RzltClss As Integer
        Dim StringClass As String
        ' The grade number comes from the class name's length. A two-character name uses its first
        ' character, so "5А" gives 5, and a three-character name uses two, so "10Б" gives 10. Any
        ' other length gives -1, which matches no Case and drops the row.
        For j = 0 To dTableUchGod.Rows.Count - 1
            StringClass = dTableUchGod(j)(0)
            If Len(StringClass) = 2 Then
                RzltClss = Strings.Left(StringClass, 1)
            ElseIf Len(StringClass) = 3 Then
                RzltClss = Strings.Left(StringClass, 2)
            Else
                RzltClss = -1
            End If
            ' For each grade 0 to 12, adds the row's pupils to that parallel and counts one more
            ' class. For example, "7А" with 25 pupils and "7Б" with 27 give PrlUchnkKlv(7) = 52
            ' and KlassInParallel(7) = 2.
            Select Case RzltClss
                Case 0
                    PrlUchnkKlv(0) += dTableUchGod(j)(1)
                    KlassInParallel(0) += 1
                Case 1
                    PrlUchnkKlv(1) += dTableUchGod(j)(1)
                    KlassInParallel(1) += 1
                Case 2
                    PrlUchnkKlv(2) += dTableUchGod(j)(1)
                    KlassInParallel(2) += 1
                Case 3
                    PrlUchnkKlv(3) += dTableUchGod(j)(1)
                    KlassInParallel(3) += 1
                Case 4
                    PrlUchnkKlv(4) += dTableUchGod(j)(1)
                    KlassInParallel(4) += 1
                Case 5
                    PrlUchnkKlv(5) += dTableUchGod(j)(1)
                    KlassInParallel(5) += 1
                Case 6
                    PrlUchnkKlv(6) += dTableUchGod(j)(1)
                    KlassInParallel(6) += 1
                Case 7
                    PrlUchnkKlv(7) += dTableUchGod(j)(1)
                    KlassInParallel(7) += 1
                Case 8
                    PrlUchnkKlv(8) += dTableUchGod(j)(1)
                    KlassInParallel(8) += 1
                Case 9
                    PrlUchnkKlv(9) += dTableUchGod(j)(1)
                    KlassInParallel(9) += 1
                Case 10
                    PrlUchnkKlv(10) += dTableUchGod(j)(1)
                    KlassInParallel(10) += 1
                Case 11
                    PrlUchnkKlv(11) += dTableUchGod(j)(1)
                    KlassInParallel(11) += 1
                Case 12
                    PrlUchnkKlv(12) += dTableUchGod(j)(1)
                    KlassInParallel(12) += 1
            End Select
        Next
        ' Adds each parallel's pupil total into index 13 and clears the block flag for parallels 0
        ' through 12.
        For i As Integer = 0 To 12
            PrlUchnkKlv(13) += PrlUchnkKlv(i)
            BlockParll(i) = False
        Next
    End Sub

    ''' <summary>
    ''' Sends WM_NCLBUTTONDOWN (&amp;HA1) with HTCAPTION (2) to the form's own window procedure.
    ''' Windows then treats a left-button drag anywhere on the form as a title-bar drag. Releasing
    ''' capture afterwards hands the mouse to that move loop.
    ''' </summary>
    Private Sub FormOtchtPotrebnost_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        'Перемещение формы вызывается нажатиемм левой кнопки мыши
        If e.Button <> MouseButtons.Left Then Exit Sub
        Me.WndProc(Message.Create(Me.Handle, &HA1, New IntPtr(2), New IntPtr(0)))
        Me.Capture = False
    End Sub

    ''' <summary>
    ''' Runs only when the window returns to Normal and the open flag is set. It restores
    ''' first-column autosizing in both grids and clears MinMax.
    ''' </summary>
    Private Sub FormOtchtPotrebnost_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Normal And FormOtchtPotrebnostOpen = True Then
            DgvPrdmtAll17.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            DgvPrdmtAll13.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            MinMax = False
        End If
    End Sub

End Class
