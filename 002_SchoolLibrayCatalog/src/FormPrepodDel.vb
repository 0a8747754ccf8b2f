''' <summary>
''' Lists teachers from the Prepody table, sorted by name, shows the selected teacher's photo, and
''' deletes the chosen teacher after a chain of checks. Load fills the grid through the shared
''' connection in VariablesKit and closes the form at once if the table is empty. SelectionChanged
''' keeps TxBoxIMG and the picture box in step with the current row. The accept button refuses
''' deletion while the teacher's id still appears in KlassCard, AbnmPrepd, Dolgi or UchGod;
''' otherwise it asks for confirmation, deletes the row and the photo file, and closes. Closing
''' writes to the log when logging is on and returns control to FormGeneral.
''' </summary>
Public Class FormPrepodDel
    ''' <summary>
    ''' Backing table for the grid, filled once in Load; column 0 holds the id and column 3 holds
    ''' the photo file name.
    ''' </summary>
    Dim DT_PrepodyAll As New DataTable

    Private Sub Me_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = MouseButtons.Left Then
            ' While the left button is held, a message built from the form's handle is passed
            ' directly to WndProc, and mouse capture is then released.
            Me.WndProc(Message.Create(Me.Handle, &HA1, 2, 0))
            Me.Capture() = False
        End If
    End Sub
    Private Sub FormPrepodDel_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        '======= ЗАПИСЬ В ЖУРНАЛ =========
        If VariablesKit.LogEnabled Then
            Using sw = New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  FormPrepodDel unLoad - Ok.")
            End Using
        End If '== CONDITION: If VariablesKit.LogEnabled Then - Endif
        '=================================
        FormGeneral.Enabled = True
        FormGeneral.Activate()
        ' Each button and the early Load exit close through Close, so this handler is the single
        ' place where the form is disposed.
        Me.Dispose()
        System.GC.Collect()
    End Sub

    Private Sub FormPrepodDel_Load(sender As Object, e As EventArgs) Handles Me.Load
        '======= ЗАПИСЬ В ЖУРНАЛ =========
        If VariablesKit.LogEnabled Then
            Using sw = New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(vbNewLine & TimeString & "  FormPrepodDel start loading...")
            End Using
        End If '== CONDITION: If VariablesKit.LogEnabled Then - Endif
        '=================================
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM [Prepody] ORDER BY [fio]", VariablesKit.LclConStr)
        Dim adtr As New OleDb.OleDbDataAdapter(cmd)
        adtr.Fill(DT_PrepodyAll)
        DGVPrepodDel.DataSource = DT_PrepodyAll
        ' Columns are addressed by position, so the query's column order matters: 0 is the id used
        ' for deletion and 3 is the photo name read in SelectionChanged, and both are hidden.
        DGVPrepodDel.Columns(0).Visible = False
        DGVPrepodDel.Columns(3).Visible = False
        DGVPrepodDel.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
        DGVPrepodDel.Columns(1).HeaderText = "Ф.И.О. Преподавателя"
        DGVPrepodDel.Columns(2).HeaderText = "Каб. №"
        DGVPrepodDel.Columns(1).Width = 400
        DGVPrepodDel.Columns(2).Width = 81
        If DGVPrepodDel.Rows.Count > 0 Then
            ' Selection starts on column 1 because column 0 is hidden, and DataGridView will not
            ' accept a hidden cell as the current cell.
            DGVPrepodDel.CurrentCell = DGVPrepodDel.Rows(0).Cells(1)
        End If
        ' An empty table ends the form during Load itself, after the message box is shown.
        If DT_PrepodyAll.Rows.Count = 0 Then
            MsgBox("В базе данных пока что нет ни одного преподавателя." & vbNewLine & "Воспользуйтесь меню 'Учителя' >>> 'Добавить одного учителя' для добавления учителя в базу данных.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Me.Close()
        End If

        '======= ЗАПИСЬ В ЖУРНАЛ =========
        If VariablesKit.LogEnabled Then
            Using sw = New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  FormPrepodDel Load - Ok.")
            End Using
        End If '== CONDITION: If VariablesKit.LogEnabled Then - Endif
        '=================================
    End Sub

    Private Sub BttAccept_Click(sender As Object, e As EventArgs) Handles BttAccept.Click
        ' Guards CurrentRow, which is Nothing when the grid has no rows.
        If DGVPrepodDel.Rows.Count = 0 Then
            MsgBox("Нет ни одного преподавателя в списке.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        Dim PrepodID As Integer = DGVPrepodDel.CurrentRow.Cells(0).Value
        Dim BCmd As New OleDb.OleDbCommand("SELECT [KlassCard].[uchbnid],[KlassCard].[kolvo] FROM [KlassCard] WHERE [prepodid] = ?", VariablesKit.LclConStr)
        BCmd.Parameters.AddWithValue("@prepodid", PrepodID)
        Dim BAdtr As New OleDb.OleDbDataAdapter(BCmd)
        Dim BDTbl As New DataTable
        BAdtr.Fill(BDTbl)
        ' Each row is one textbook title; the counts are summed, so rows with kolvo 3 and 5 report
        ' 2 titles and 8 copies.
        If BDTbl.Rows.Count > 0 Then
            Dim RowsUchCount As Integer = BDTbl.Rows.Count
            Dim KolvoTotalUch As Integer = 0
            For i As Integer = 0 To BDTbl.Rows.Count - 1
                KolvoTotalUch += BDTbl(i)(1)
            Next
            MsgBox("Не возможно удалить выбранную запись, так как данному преподавателю выданы учебники." & vbNewLine & "Наименований: " & RowsUchCount & ",    Экземпляров всего: " & KolvoTotalUch & vbNewLine & "Воспользуйтесь РЕДАКТОРОМ КАРТОЧЕК КЛАССОВ для возврата учебников, либо для смены преподавателя в этом классе.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' Second check uses the same counting, this time for textbooks issued to the teacher
        ' personally.
        BCmd = New OleDb.OleDbCommand("SELECT [AbnmPrepd].[uchbid],[AbnmPrepd].[kolvo] FROM [AbnmPrepd] WHERE [AbnmPrepd].[prepodid] = ?", VariablesKit.LclConStr)
        BCmd.Parameters.AddWithValue("@prepodid", PrepodID)
        BAdtr = New OleDb.OleDbDataAdapter(BCmd)
        BDTbl = New DataTable
        BAdtr.Fill(BDTbl)
        If BDTbl.Rows.Count > 0 Then
            Dim RowsUchCount As Integer = BDTbl.Rows.Count
            Dim KolvoTotalUch As Integer = 0
            For i As Integer = 0 To BDTbl.Rows.Count - 1
                KolvoTotalUch += BDTbl(i)(1)
            Next
            MsgBox("Не возможно удалить выбранную запись, так как данному преподавателю выданы учебники." & vbNewLine & "Наименований: " & RowsUchCount & ",    Экземпляров всего: " & KolvoTotalUch & vbNewLine & "Воспользуйтесь меню 'АБОНЕМЕНТ' >>> 'Преподаватели' для возврата учебников.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' Third check: unreturned debts block deletion in the same way.
        BCmd = New OleDb.OleDbCommand("SELECT [Dolgi].[uchbnid],[Dolgi].[kolvo] FROM [Dolgi] WHERE [prepodid] = ?", VariablesKit.LclConStr)
        BCmd.Parameters.AddWithValue("@prepodid", PrepodID)
        BAdtr = New OleDb.OleDbDataAdapter(BCmd)
        BDTbl = New DataTable
        BAdtr.Fill(BDTbl)
        If BDTbl.Rows.Count > 0 Then
            Dim RowsUchCount As Integer = BDTbl.Rows.Count
            Dim KolvoTotalUch As Integer = 0
            For i As Integer = 0 To BDTbl.Rows.Count - 1
                KolvoTotalUch += BDTbl(i)(1)
            Next
            MsgBox("Не возможно удалить выбранную запись, так как данный преподаватель не погасил задолженности перед библиотекой." & vbNewLine & "Наименований: " & RowsUchCount & ",    Экземпляров всего: " & KolvoTotalUch & vbNewLine & "Воспользуйтесь меню 'ИНФОРМАЦИЯ' >>> 'Сведения о ДОЛЖНИКАХ' для возврата учебников.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        BCmd = New OleDb.OleDbCommand("SELECT [UchGod].[klass] FROM [UchGod] WHERE [prepodid] = ?", VariablesKit.LclConStr)
        BCmd.Parameters.AddWithValue("@prepodid", PrepodID)
        BAdtr = New OleDb.OleDbDataAdapter(BCmd)
        BDTbl = New DataTable
        BAdtr.Fill(BDTbl)
        ' Only the first matching row's class is named, even if the teacher is linked to several.
        If BDTbl.Rows.Count > 0 Then
            MsgBox("Не возможно удалить выбранную запись, так как данный преподаватель является классным руководителем в " & BDTbl(0)(0) & " классе." & vbNewLine & "Воспользуйтесь меню 'КЛАССЫ' >>> 'Редактировать карточку класса' для смены классного руководителя.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        Dim Ask As String = MsgBox("Сведения о преподавателе будут безвозвратно удалены из базы данных." & vbNewLine & "Вы подтверждаете удаление?", 308, "Школьная БИБЛИОТЕКА")
        ' Only a Yes answer deletes anything; No, or any other result, leaves the form open with
        ' nothing changed.
        If Ask = vbYes Then
            'id учителя, которого будем удалять
            Dim CDX As Integer = DGVPrepodDel.CurrentCell.RowIndex
            ' The id is read again from column 0 of the current row, so it matches PrepodID.
            CDX = DGVPrepodDel.Rows(CDX).Cells(0).Value
            'формируем sql-запрос
            Dim sSQL As String = "DELETE FROM [Prepody] WHERE ([id]=?)"
            'запрос на удаление
            Dim coMMand As New System.Data.OleDb.OleDbCommand(sSQL, VariablesKit.LclConStr)
            coMMand.Parameters.AddWithValue("@id", CDX)
            ' ExecuteNonQuery needs an open connection, unlike adapter Fill, which opens and
            ' closes it on its own; Finally closes it even if the delete throws.
            VariablesKit.LclConStr.Open()
            Try
                coMMand.ExecuteNonQuery()
            Finally
                VariablesKit.LclConStr.Close()
            End Try

            ' The placeholder name means the teacher has no own photo file, so nothing is removed.
            If TxBoxIMG.Text <> "no-image-prepod.png" Then
                ' The placeholder replaces the teacher's photo in the box before that photo's file
                ' is deleted.
                PictureBoxPrepodDel.Image = Image.FromFile(VariablesKit.FlPthPhoto & "no-image-prepod.png")
                Application.DoEvents()

                'удаляем фотографию преподавателя
                If IO.File.Exists(VariablesKit.FlPthPhoto & TxBoxIMG.Text) Then
                    ' A failed file delete is ignored, because the database row is already gone at
                    ' this point.
                    Try
                        IO.File.Delete(VariablesKit.FlPthPhoto & TxBoxIMG.Text)
                    Catch
                    End Try
                End If '== CONDITION: If IO.File.Exists(VariablesKit.FlPthPhoto & TxBoxIMG.Text) Then - Endif
            End If

            ' Reloads the grid without the deleted row just before the form closes.
            BCmd = New OleDb.OleDbCommand("SELECT * FROM [Prepody] ORDER BY [fio]", VariablesKit.LclConStr)
            BAdtr = New OleDb.OleDbDataAdapter(BCmd)
            BDTbl = New DataTable
            BAdtr.Fill(BDTbl)
            DGVPrepodDel.DataSource = BDTbl
            MsgBox("Сведения о преподавателе удалены из базы данных.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Me.Close()
        ElseIf Ask = vbNo Then
            Exit Sub
        End If
    End Sub

    Private Sub DGVPrepodDel_MouseEnter(sender As Object, e As EventArgs) Handles DGVPrepodDel.MouseEnter
        ' Moving the pointer over the grid gives it focus, so keyboard input goes to the grid
        ' without a click.
        DGVPrepodDel.Focus()
    End Sub

    Private Sub DGVPrepodDel_SelectionChanged(sender As Object, e As EventArgs) Handles DGVPrepodDel.SelectionChanged
        'проверка на пустой список
        If DGVPrepodDel.CurrentRow Is Nothing Then
        Else
            ' Column 3 holds the photo file name that the accept button later compares with the
            ' placeholder.
            TxBoxIMG.Text = DGVPrepodDel.CurrentRow.Cells(3).Value

            'если фото есть, ставим, если нет - no-image-prepod.png
            If IO.File.Exists(VariablesKit.FlPthPhoto & DGVPrepodDel.CurrentRow.Cells(3).Value) Then
                ' The image is copied into a new Bitmap so the stream can be closed and the file
                ' is not held open; the previous image is disposed only after it has been
                ' replaced.
                Dim FS As New IO.FileStream(VariablesKit.FlPthPhoto & DGVPrepodDel.CurrentRow.Cells(3).Value, IO.FileMode.Open, IO.FileAccess.Read)
                Dim OldImg As Image = PictureBoxPrepodDel.Image
                Using Img As Image = Image.FromStream(FS)
                    PictureBoxPrepodDel.Image = New Bitmap(Img)
                End Using
                FS.Close()
                If OldImg IsNot Nothing Then OldImg.Dispose()
            Else
                ' The placeholder file is loaded the same way when the teacher's photo file does
                ' not exist.
                Dim FS As New IO.FileStream(VariablesKit.FlPthPhoto & "no-image-prepod.png", IO.FileMode.Open, IO.FileAccess.Read)
                Dim OldImg As Image = PictureBoxPrepodDel.Image
                Using Img As Image = Image.FromStream(FS)
                    PictureBoxPrepodDel.Image = New Bitmap(Img)
                End Using
                FS.Close()
                If OldImg IsNot Nothing Then OldImg.Dispose()
            End If
        End If
    End Sub
    Private Sub BttESC_Click(sender As Object, e As EventArgs) Handles BttESC.Click
        ' Both buttons close through Close, so FormClosed logs the exit and re-enables
        ' FormGeneral.
        Me.Close()
    End Sub
    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub
End Class
