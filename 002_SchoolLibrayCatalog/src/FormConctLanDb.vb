Public Class FormConctLanDb

    Private Sub FormConctLanDb_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        'Логгирование
        If LogEnabled = True Then
            Using w As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                w.WriteLine(TimeString() & "  FormContactLanDb unLoad - Ok.")
            End Using
        End If

        'Активируем окно программы
        FormGeneral.Enabled = True
        Me.Dispose()

    End Sub

    ' Перемещение окна
    Private Sub FormConctLanDb_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Runs only for mouse moves over the form's border strip, since the panels cover the rest;
        ' releasing Capture afterwards lets the window take over the drag.
        If e.Button = MouseButtons.Left Then
            Me.WndProc(Message.Create(Me.Handle, &HA1, CType(2, IntPtr), IntPtr.Zero))
            Me.Capture = False
        End If
    End Sub

    Private Sub FormConctLanDb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PanHelp.Visible = False
        PanHelp.Enabled = False

        'Логгирование
        If LogEnabled = True Then
            Using w As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                w.WriteLine(vbNewLine & TimeString() & "  FormContactLanDb Load - Ok.")
            End Using
        End If

    End Sub

    Private Sub FormConctLanDb_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Both work panels start hidden and disabled; only the chosen one is turned on, and Cancel
        ' closes the form.
        Select Case (MsgBox("Сейчас Вы можете создать новую общедоступную базу данных или подключиться к созданной ранее." & vbNewLine & vbNewLine & "     СОЗДАТЬ НОВУЮ БАЗУ ДАННЫХ     - ДА," & vbNewLine & "     ПОДКЛЮЧИТЬСЯ К ДРУГОЙ БАЗЕ ДАННЫХ     - НЕТ." & vbNewLine & "     ВЫХОД     - ОТМЕНА", vbYesNoCancel + vbQuestion, "Школьная БИБЛИОТЕКА"))
            Case vbCancel
                BttClose.PerformClick()
            Case vbYes
                LblNameWindow.Text = "Создание общедоступной базы данных"
                LblHelpText.Text = "1. Создайте в сетевом размещении новую директорию." & vbNewLine & vbNewLine & "2. Выберите ее в качестве родительской для общей базы данных." & vbNewLine & vbNewLine & _
                    "3. Ваша текущая база данных будет скопирована в эту директорию." & vbNewLine & vbNewLine & "4. Для обеспечения безопасности сделайте вновь созданную директорию" & vbNewLine & "    скрытой и ограничте доступ к ее содержимому."
                PanCreate.Enabled = True
                PanCreate.Visible = True
            Case vbNo
                LblNameWindow.Text = "Подключение к общедоступной базе данных"
                LblHelpText.Text = vbNewLine + vbNewLine + "1. Выберите в сетевом размещении общедоступную базу данных." + vbNewLine + vbNewLine + _
                    "2. Ваша программа переключится на работу с выбранной базой."
                PanConnect.Enabled = True
                PanConnect.Visible = True
        End Select
    End Sub
    Private Sub BttESC1_Click(sender As Object, e As EventArgs) Handles BttESC1.Click
        BttClose.PerformClick()
    End Sub
    Private Sub BttESC2_Click(sender As Object, e As EventArgs) Handles BttESC2.Click
        BttClose.PerformClick()
    End Sub

    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub
    Private Sub BttClose_MouseEnter(sender As Object, e As EventArgs) Handles BttClose.MouseEnter
        ' PanBttClose overlaps the 550-wide panels, which end at x=575, so it is raised to stay
        ' visible and clickable.
        PanBttClose.BringToFront()
    End Sub

    Private Sub BttOpenDialog_Click(sender As Object, e As EventArgs) Handles BttOpenFileDialog.Click
        DialogSelectFileDB.InitialDirectory = "C:\"
        If DialogSelectFileDB.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' 38 is the length of "SchoolLibray\Data\Run\SchLibDBWrk.sldb", so only that file
            ' inside a SchoolLibray\Data\Run folder is accepted.
            If Strings.Right(DialogSelectFileDB.FileName, 38) <> "SchoolLibray\Data\Run\SchLibDBWrk.sldb" Then
                MsgBox("Выбрана не подходящая для подключения база данных.", vbExclamation, "Школьная БИБЛИОТЕКА")
                TxBoxDbPathCnnct.Text = ""
            Else : TxBoxDbPathCnnct.Text = DialogSelectFileDB.FileName
            End If
        End If
    End Sub

    Private Sub BttCnnctOk_Click(sender As Object, e As EventArgs) Handles BttCnnctOk.Click

        'Проверяем путь к файлу БД
        If Strings.Right(TxBoxDbPathCnnct.Text, 38) <> "SchoolLibray\Data\Run\SchLibDBWrk.sldb" Then
            MsgBox("Необходимо выбрать файл подходящей базы данных ", vbInformation, "Школьная БИБЛИОТЕКА")

        Else
            'Проверяем соответствие ФПУ в подключаемой базе данных
            Dim LclVers As String = ""
            Dim cnnLocal As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & TxBoxDbPathCnnct.Text)
            Dim command As New System.Data.OleDb.OleDbCommand("SELECT [Version].[fpu],[Version].[datefpu] FROM [Version]", cnnLocal)
            Dim adapter As New OleDb.OleDbDataAdapter(command)
            Dim table As New DataTable()
            Try
                ' Fill opens and closes the connection itself.
                adapter.Fill(table)
                ' First column is fpu; an empty Version table throws here and lands in the Catch.
                LclVers = table(0)(0)
            Catch
                If cnnLocal.State = ConnectionState.Open Then
                    cnnLocal.Close()
                End If
                ' Any read failure puts this fixed value in place of the version, so the
                ' comparison below still decides.
                LclVers = 201700
            End Try

            If LclVersFPU <> LclVers Then
                MsgBox("Не могу подключиться к выбранной базе данных, так как весрия федерального перечня в ней отличается " + _
                       "от версии установленной на Вашем ПК." + vbNewLine + _
                       "Выполните обновление программы на обоих компьютерах до последней версии ФПУ и повторите попытку подключения.", _
                       vbInformation, "Школьная БИБЛИОТЕКА")

            Else
                'Правки в slf34 в соответствии с файлом БД
                Dim old34Dbwrk As String = FlPthWrkDB
                Dim old34Dbrun As String = FlPthRunDB
                Dim old34DbBkp As String = FlPthBkpDB
                ' Example: X\SchoolLibray\Data\Run\SchLibDBWrk.sldb gives
                ' X\SchoolLibray\Data\BackupDB\ here and
                ' X\SchoolLibray\Data\WrkngDB\SchLibDBWrk.sldb for the working copy; the trailing
                ' separator is needed when the backup name is appended.
                Dim upto34Dbbkp As String = TxBoxDbPathCnnct.Text.Replace("\Run\SchLibDBWrk.sldb", "\BackupDB\")
                Dim upto34Dbrun As String = TxBoxDbPathCnnct.Text
                Dim upto34Dbwrkng As String = TxBoxDbPathCnnct.Text.Replace("\Run\SchLibDBWrk.sldb", "\WrkngDB\SchLibDBWrk.sldb")
                FlPthBkpDB = upto34Dbbkp
                FlPthRunDB = upto34Dbrun
                FlPthWrkDB = upto34Dbwrkng
                ' slf34.slf keeps three lines in this order: working, run, backup.
                System.IO.File.WriteAllText(SetFilePth + "slf34.slf", upto34Dbwrkng & vbNewLine & upto34Dbrun & vbNewLine & upto34Dbbkp, System.Text.Encoding.UTF8)
                ' The old run database is saved under the old backup folder before it is deleted;
                ' ":", " " and "." in the timestamp are replaced so the name stays valid.
                System.IO.File.Copy(old34Dbrun, old34DbBkp + "mono-" + Now.ToString.Replace(":", "-").Replace("/", "-").Replace(" ", "-").Replace("#", "").Replace(".", "-") + ".slfr")

                ' After these deletes the timestamped backup is the only local copy left.
                If Not String.Equals(old34Dbrun, upto34Dbrun, StringComparison.OrdinalIgnoreCase) Then
                    System.IO.File.Delete(old34Dbrun)
                    System.IO.File.Delete(old34Dbwrk)
                End If

                ' The flags are set before the closes so they already hold when FormGeneral
                ' closes.
                UsngLanDB = True
                LanDbFirstConnct = True
                LanDbRestrt = True
                Me.Close()
                FormGeneral.Close()
            End If

        End If
    End Sub

    Private Sub BttHelp_MouseEnter(sender As Object, e As EventArgs) Handles BttHelp.MouseEnter
        PanHelp.Visible = True
        PanHelp.Enabled = True
        ' Lets PanHelp paint before the panel order changes.
        Application.DoEvents()
        ' PanHelp overlaps PanBttHlp, so the button panel is brought back on top; otherwise the
        ' help button would be covered and MouseLeave would hide the panel again at once.
        PanBttHlp.BringToFront()
    End Sub
    Private Sub BttHelp_MouseLeave(sender As Object, e As EventArgs) Handles BttHelp.MouseLeave
        PanHelp.Visible = False
        PanHelp.Enabled = False
    End Sub

    Private Sub BttOpenFolderDialog_Click(sender As Object, e As EventArgs) Handles BttOpenFolderDialog.Click
        DialogSelectFolderDB.ShowNewFolderButton = True
        If DialogSelectFolderDB.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TxBoxDbPathCreate.Text = DialogSelectFolderDB.SelectedPath
        End If
    End Sub

    Private Sub BttCreateOk_Click(sender As Object, e As EventArgs) Handles BttCreateOk.Click
        ' An empty path and a missing folder are rejected before any folder is created.
        If TxBoxDbPathCreate.Text = "" Then
            MsgBox("Не выбрана директория размещения общей базы данных...", vbExclamation, "Школьная БИБЛИОТЕКА")
        ElseIf Not System.IO.Directory.Exists(TxBoxDbPathCreate.Text) Then
            MsgBox("Такой директории не сществует." & vbNewLine & "Укажите существующее место размещения общей базы данных.", vbExclamation, "Школьная БИБЛИОТЕКА")
        ElseIf FlPthRunDB.Replace(vAPPLOCAL, TxBoxDbPathCreate.Text) = FlPthRunDB Then
            MsgBox("В этой директории размещена текущая база данных." & vbNewLine & "Укажите другое место размещения общей базы данных.", vbExclamation, "Школьная БИБЛИОТЕКА")
        Else
            'Правки в slf34 в соответствии с файлом БД
            Dim old34Dbwrk As String = FlPthWrkDB
            Dim old34Dbrun As String = FlPthRunDB
            Dim old34DbBkp As String = FlPthBkpDB
            ' Example: with D:\Share chosen, vAPPLOCAL\SchoolLibray\Data\Run\SchLibDBWrk.sldb
            ' becomes D:\Share\SchoolLibray\Data\Run\SchLibDBWrk.sldb.
            Dim upto34Dbbkp As String = old34DbBkp.Replace(vAPPLOCAL, TxBoxDbPathCreate.Text)
            Dim upto34Dbrun As String = old34Dbrun.Replace(vAPPLOCAL, TxBoxDbPathCreate.Text)
            Dim upto34Dbwrkng As String = old34Dbwrk.Replace(vAPPLOCAL, TxBoxDbPathCreate.Text)
            ' Создаем директории назначения
            My.Computer.FileSystem.CreateDirectory(TxBoxDbPathCreate.Text + "\SchoolLibray")
            My.Computer.FileSystem.CreateDirectory(TxBoxDbPathCreate.Text + "\SchoolLibray\Data")
            My.Computer.FileSystem.CreateDirectory(upto34Dbbkp)
            ' Removing the file name leaves the folder path.
            My.Computer.FileSystem.CreateDirectory(upto34Dbrun.Replace("SchLibDBWrk.sldb", ""))
            My.Computer.FileSystem.CreateDirectory(upto34Dbwrkng.Replace("SchLibDBWrk.sldb", ""))

            'Копируем базу данных в указанное место
            My.Computer.FileSystem.CopyDirectory(old34DbBkp, upto34Dbbkp, True)
            My.Computer.FileSystem.CopyDirectory(old34Dbrun.Replace("\SchLibDBWrk.sldb", ""), upto34Dbrun.Replace("\SchLibDBWrk.sldb", ""), True)
            My.Computer.FileSystem.CopyDirectory(old34Dbwrk.Replace("\SchLibDBWrk.sldb", ""), upto34Dbwrkng.Replace("\SchLibDBWrk.sldb", ""), True)
            FlPthBkpDB = upto34Dbbkp
            FlPthRunDB = upto34Dbrun
            FlPthWrkDB = upto34Dbwrkng

            System.IO.File.WriteAllText(SetFilePth + "slf34.slf", upto34Dbwrkng & vbNewLine & upto34Dbrun & vbNewLine & upto34Dbbkp, System.Text.Encoding.UTF8)
            ' The backup folder was already copied at the line above, so this new timestamped file
            ' exists only in the old backup folder.
            System.IO.File.Copy(old34Dbrun, old34DbBkp + "mono-" + Now.ToString.Replace(":", "-").Replace("/", "-").Replace(" ", "-").Replace("#", "").Replace(".", "-") + ".slfr")
            System.IO.File.Delete(old34Dbrun)
            System.IO.File.Delete(old34Dbwrk)

            UsngLanDB = True
            LanDbRestrt = True
            Me.Close()
            FormGeneral.Close()

        End If

    End Sub
End Class
