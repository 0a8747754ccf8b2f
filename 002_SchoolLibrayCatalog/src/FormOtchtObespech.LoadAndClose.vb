' Sets up and tears down a report form. Loading copies an embedded database template to a working
' file, reads two settings files and the school's details, and totals pupils and classes for each
' grade. Closing deletes the working files and gives back control of the main form's menus. Load
' disables six FormGeneral menu items and buttons and FormClosed enables the same six again, so
' the two must be changed together. The handlers share state through module-level variables
' (flags, the connection, per-grade arrays) rather than parameters.
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Security.Permissions
Imports unvell.ReoGrid
Imports unvell.ReoGrid.DataFormat
Imports unvell.ReoGrid.PivotTable
Imports unvell.ReoGrid.IO
Imports unvell.ReoGrid.IO.OpenXML

Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dragging with the left button sends the form WM_NCLBUTTONDOWN (&amp;HA1) with HTCAPTION (2),
    ''' so Windows moves the window as if its title bar were dragged; clearing Capture afterwards
    ''' drops the mouse capture taken on button down.
    ''' </summary>
    Private Sub Me_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim tMsg As Message = Message.Create(Me.Handle, &HA1S, New IntPtr(2), New IntPtr(0))
            Me.WndProc(tMsg)
            Capture = False
        End If
    End Sub
    ''' <summary>
    ''' Runs before FormClosed. It sets FormClossed and the three WiteAction flags through shared
    ''' state, then deletes the working database that Load wrote, but only if the file is present.
    ''' </summary>
    Private Sub FormOtchtObespech_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FormClossed = True
        WiteAction1 = True
        WiteAction2 = True
        WiteAction3 = True
        If File.Exists(ObsphTmpDB) Then
            File.Delete(ObsphTmpDB)
        End If
    End Sub
    ''' <summary>
    ''' Undoes what Load did: clears the open flag, removes the second working file, and enables
    ''' again the six menu entries and buttons that Load disabled.
    ''' </summary>
    Private Sub FormOtchtObespech_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormOtchtObespechOpen = False
        If File.Exists(ObsphPrdDB) Then
            File.Delete(ObsphPrdDB)
        End If
        FormGeneral.mnuPotrebnost.Enabled = True
        FormGeneral.BttMnuPotrebnost32.Enabled = True
        FormGeneral.BttMnuPotrebnost48.Enabled = True
        FormGeneral.mnuOtchtObespech.Enabled = True
        FormGeneral.BttMnuOtchtObespech32.Enabled = True
        FormGeneral.BttMnuOtchtObespech48.Enabled = True
        ' The close-Excel item is shared with three other report forms, so it is disabled only
        ' when none of them is visible; VB's And evaluates all three operands.
        If Not FormOtchtPostuplenie.Visible And Not FormOtchtSpisanie.Visible And Not FormOtchtExcel.Visible Then
            FormGeneral.mnuCloseFileExcel.Enabled = False
        End If
        If LogEnabled Then
            Using writer As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                writer.WriteLine(TimeString & Chr(32) & Chr(32) & "FormOtchtObespech unLoad - Ok.")
            End Using
        End If
        Dispose()
        GC.Collect()
    End Sub
    ''' <summary>
    ''' A double-click on the form body reuses the window-state button's Click handler rather than
    ''' repeating its logic.
    ''' </summary>
    Private Sub FormOtchtObespech_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
        BttWinState.PerformClick()
    End Sub
    ''' <summary>
    ''' Resets the form's flags, builds the working database, applies the class-0 and class-12
    ''' settings to the controls, loads the school details into shared variables, and fills the
    ''' per-grade pupil and class counts.
    ''' </summary>
    Private Sub FormOtchtObespech_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        MinMax = False
        FormClossed = False
        UchbMultIndx = 0
        If LogEnabled Then
            Using writer As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                writer.WriteLine(vbNewLine & TimeString & Chr(32) & Chr(32) & "FormOtchtObespech start loading...")
            End Using
        End If
        ' The third argument is False, so each load overwrites ObsphTmpDB with a fresh copy of the
        ' embedded template; FormClosing deletes it again.
        My.Computer.FileSystem.WriteAllBytes(ObsphTmpDB, My.Resources.Resource1.TMPLOBSPH, False)
        If LogEnabled Then
            Using writer As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                writer.WriteLine(TimeString & Chr(32) & Chr(32) & "Создание транзитной базы данных успешно завершено.")
            End Using
        End If
        ' Pumps pending messages and waits half a second between writing the file and creating the
        ' connection to it.
        Application.DoEvents()
        Threading.Thread.Sleep(500)
        Application.DoEvents()
        ' The connection is only created here, not opened.
        TmpConStr = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & ObsphTmpDB)
        RealTimeGod = Year(Today)
        ChkBoxReqType.Checked = True
        ChkBoxObmen.Checked = True
        ChkBoxOlded.Checked = True
        ChkBoxSpisannye.Checked = True
        AutoCreateFill = False
        FormGeneral.mnuPotrebnost.Enabled = False
        FormGeneral.BttMnuPotrebnost32.Enabled = False
        FormGeneral.BttMnuPotrebnost48.Enabled = False
        FormGeneral.mnuOtchtObespech.Enabled = False
        FormGeneral.BttMnuOtchtObespech32.Enabled = False
        FormGeneral.BttMnuOtchtObespech48.Enabled = False
        If File.Exists(SetFilePth & "\slf12.slf") Then
            Using reader As New StreamReader((SetFilePth & "slf12.slf"), Encoding.UTF8)
                Kl00YesNo = reader.ReadLine
                reader.Close()
            End Using
        Else
            Kl00YesNo = "Klass0ExistsNo"
            RBttKlassSelect0.Enabled = False
        End If
        ' ReadLine returns Nothing for an empty file, and VB's = treats Nothing as equal to "", so
        ' an empty settings file gets the default value written back.
        If File.Exists(SetFilePth & "\slf12.slf") And Kl00YesNo = "" Then
            Kl00YesNo = "Klass0ExistsNo"
            RBttKlassSelect0.Enabled = False
            Using writer As New StreamWriter(SetFilePth & "\slf12.slf", False, Encoding.UTF8)
                writer.WriteLine(Kl00YesNo) '  Klass0ExistsNo , Klass0ExistsYes
            End Using
        End If
        ' Only the exact text "Klass0ExistsYes" enables the grade-0 option; any other value leaves
        ' the button in its current state.
        If Kl00YesNo = "Klass0ExistsYes" Then
            RBttKlassSelect0.Enabled = True
        End If
        If File.Exists(SetFilePth & "\slf13.slf") Then
            Using reader As New StreamReader((SetFilePth & "slf13.slf"), Encoding.UTF8)
                Kl12YesNo = reader.ReadLine
                reader.Close()
            End Using
        Else
            Kl12YesNo = "Klass12ExistsNo"
            RBttKlassSelect12.Enabled = False
        End If
        ' A missing file has already produced "Klass12ExistsNo", so this first branch runs only
        ' for an existing empty file. A value matching none of the three branches leaves the
        ' panel, checkbox and button untouched.
        If Kl12YesNo = "" Then
            Kl12YesNo = "Klass12ExistsNo"
            Using writer As New StreamWriter(SetFilePth & "\slf13.slf", False, Encoding.UTF8)
                writer.WriteLine(Kl12YesNo) '  Klass12ExistsNo , Klass12ExistsYes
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
        RGrd.CurrentWorksheet.Name = "Лист1"
        Dim cmd As New OleDb.OleDbCommand("SELECT [shortnameou],[phonesecr],[mailou],[bossfio],[bibzavfio],[bibzavmail],[bibzavphone] FROM [InfoOU]", LclConStr)
        Dim OleDB As New OleDb.OleDbDataAdapter(cmd)
        Dim DTabl As New DataTable
        OleDB.Fill(DTabl)
        LblNameForm.Text = ""
        ' "Нет данных" is the stored placeholder for an unset school name; in that case the label
        ' shows a notice in parentheses instead of the name.
        If DTabl(0).Item(0) = "Нет данных" Then
            vNameOU = "Наименование ОУ не указано в настройках"
            LblNameForm.Text = LblNameForm.Text & " (Наименование ОУ не указано в настройках)"
        Else
            vNameOU = DTabl(0).Item(0)
            LblNameForm.Text = LblNameForm.Text & DTabl(0).Item(0)
        End If
        ' Columns are read by position in the SELECT order, so reordering the SELECT list silently
        ' shifts these assignments.
        vPhoneSecretar = DTabl(0).Item(1)
        vEmailOU = DTabl(0).Item(2)
        vBossFIO = DTabl(0).Item(3)
        vBiblioZavFIO = DTabl(0).Item(4)
        vBiblioZavEmail = DTabl(0).Item(5)
        vBiblioZavPhone = DTabl(0).Item(6)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' чтение информации в панелях с количеством учеников и классов
        Dim cmd1 As New OleDb.OleDbCommand("SELECT [UchGod].[klass],[UchGod].[uchnkolvo] FROM [UchGod]", LclConStr)
        Dim OleDB1 As New OleDb.OleDbDataAdapter(cmd1)
        DT_UchKolvo = New DataTable
        ' If the query fails, DT_UchKolvo stays empty, so the loop below adds nothing and every
        ' grade count stays 0.
        Try
            OleDB1.Fill(DT_UchKolvo)
        Catch ex As Exception
            If LclConStr.State = ConnectionState.Open Then
                LclConStr.Close()
            End If
            ' The message box shows the first 150 characters of the exception, and the log keeps
            ' 300.
            MsgBox("Не удалось выяснить наличие сформированных классов и количество учеников в них." & vbNewLine & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            If LogEnabled Then
                Using writer As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    writer.WriteLine(TimeString & Chr(32) & Chr(32) & "Не удалось выяснить наличие сформированных классов и количество учеников в них." & vbNewLine & Strings.Left(ex.ToString, 300))
                End Using
            End If
        End Try
        ' Clears indexes 0 to 12 so that counts from an earlier load are not added onto.
        For i = 0 To 12
            ParallelUchKolvo(i) = 0
            KlassInParallel(i) = 0
        Next
        Dim kls As Integer
        ' A class name is a grade number followed by one letter. For example, "5А" gives grade 5
        ' and "10Б" gives grade 10. A name of any other length gives -1 and is not counted, and a
        ' non-numeric prefix makes CInt throw.
        For j = 0 To DT_UchKolvo.Rows.Count - 1
            Dim klasss As String = DT_UchKolvo(j).Item(0)
            If Len(klasss) = 2 Then
                kls = CInt(Strings.Left(klasss, 1))
            ElseIf Len(klasss) = 3 Then
                kls = CInt(Strings.Left(klasss, 2))
            Else
                kls = -1
            End If
            ' Only grades 0 to 12 are counted; -1 and any grade above 12 fall through. For
            ' example, rows "5А" with 25 pupils and "5Б" with 27 give ParallelUchKolvo(5) = 52 and
            ' KlassInParallel(5) = 2.
            Select Case kls
                Case 0
                    ParallelUchKolvo(0) += DT_UchKolvo(j).Item(1)
                    KlassInParallel(0) += 1
                Case 1
                    ParallelUchKolvo(1) += DT_UchKolvo(j).Item(1)
                    KlassInParallel(1) += 1
                Case 2
                    ParallelUchKolvo(2) += DT_UchKolvo(j).Item(1)
                    KlassInParallel(2) += 1
                Case 3
                    ParallelUchKolvo(3) += DT_UchKolvo(j).Item(1)
                    KlassInParallel(3) += 1
                Case 4
                    ParallelUchKolvo(4) += DT_UchKolvo(j).Item(1)
                    KlassInParallel(4) += 1
                Case 5
                    ParallelUchKolvo(5) += DT_UchKolvo(j).Item(1)
                    KlassInParallel(5) += 1
                Case 6
                    ParallelUchKolvo(6) += DT_UchKolvo(j).Item(1)
                    KlassInParallel(6) += 1
                Case 7
                    ParallelUchKolvo(7) += DT_UchKolvo(j).Item(1)
                    KlassInParallel(7) += 1
                Case 8
                    ParallelUchKolvo(8) += DT_UchKolvo(j).Item(1)
                    KlassInParallel(8) += 1
                Case 9
                    ParallelUchKolvo(9) += DT_UchKolvo(j).Item(1)
                    KlassInParallel(9) += 1
                Case 10
                    ParallelUchKolvo(10) += DT_UchKolvo(j).Item(1)
                    KlassInParallel(10) += 1
                Case 11
                    ParallelUchKolvo(11) += DT_UchKolvo(j).Item(1)
                    KlassInParallel(11) += 1
                Case 12
                    ParallelUchKolvo(12) += DT_UchKolvo(j).Item(1)
                    KlassInParallel(12) += 1
            End Select
        Next
        ' Index 13 gathers the pupil totals of all grades, and every grade's selection flag is
        ' cleared. For example, 52 in grade 5 and 30 in grade 10 add 82 into ParallelUchKolvo(13).
        For i2 = 0 To 12
            ParallelUchKolvo(13) += ParallelUchKolvo(i2)
            ParallelSelectedBlock(i2) = False
        Next
    End Sub
End Class
