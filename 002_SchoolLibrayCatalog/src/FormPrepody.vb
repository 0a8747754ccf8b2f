''' <summary>
''' Maintains the teacher list stored in the Prepody table. It shows the rows in DGV and lets the
''' user add, edit or delete a teacher with a portrait image, and when the list is empty it can
''' bulk-import names and room numbers from an .xlsx sheet. Each successful write through LclConStr
''' ends with PrepodListRead, which rebinds the grid. Portraits are files under FlPthPhoto and only
''' their names are stored; TxBoxPHOTO_TextChanged previews either a stored file or a newly chosen
''' one, depending on FileNameSelect. NewPrepodAdd, FileNameDop and vOldPhoto are set while the
''' sliding edit panel is open and are read by BttAcceptChangeListPrepod_Click, so the panel must be
''' opened through BttAddNewPrepod or BttEditPrepod before saving.
''' </summary>
Public Class FormPrepody

    Dim NewPrepodAdd As Boolean 'Переменная определяет, для существующей записи выполняется ПРАВКА или добавляется НОВАЯ запись
    ''' <summary>
    ''' True while the edit panel is raised; MovePanEditTop sets it and BttClosePanEdit_Click clears
    ''' it, and FormPrepody_FormClosing reads it to decide whether the panel must slide back down
    ''' first.
    ''' </summary>
    Dim GrBoxPrepodAddVis As Boolean
    ''' <summary>
    ''' When True, the chosen portrait is copied into FlPthPhoto under the prefixed name held in
    ''' TxBoxPHOTO rather than under the file's own name; BttPhotoSelect_Click and
    ''' BttNewNamePhotoFileOk_Click set it, while the cancel paths, MovePanEditTop and the add
    ''' branch of BttAcceptChangeListPrepod_Click reset it.
    ''' </summary>
    Dim FileNameDop As Boolean 'Задается в процессе корректировки имен файлов с фотографиями при совпадении с уже существующими именами...
    ''' <summary>
    ''' TxBoxPHOTO_TextChanged reads it: True loads the named file from FlPthPhoto, False previews
    ''' the file at OFDSelectPortret.FileName, so it must be set before TxBoxPHOTO.Text is assigned.
    ''' </summary>
    Dim FileNameSelect As Boolean 'Переменная обозначает режим заполнения полей текстового редактора данными таблицы списка преподавателей (при значении True) или через ручное редактирование (False)
    ''' <summary>
    ''' Restored into TxBoxPHOTO when a name-clash prompt or the rename panel is cancelled, and
    ''' compared on save to decide whether the previous portrait file is deleted; MovePanEditTop
    ''' empties it.
    ''' </summary>
    Dim vOldPhoto As String 'Старое имя фото при замене на новое

    ''' <summary>
    ''' Runs on every mouse move over the form's own surface, not over child controls. Only while
    ''' the left button is down does it pass a message built from fixed values to the form's own
    ''' WndProc and then release mouse capture.
    ''' </summary>
    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If e.Button = MouseButtons.Left Then
            Me.WndProc(Message.Create(Me.Handle, 161, CType(2, IntPtr), CType(0, IntPtr)))
            Me.Capture = False
        End If
    End Sub

    ''' <summary>
    ''' Besides raising the panel it empties the editor and the photo-selection state, so a caller
    ''' editing an existing row must refill the fields afterwards, as BttEditPrepod_Click does.
    ''' Buttons that could change the list or close the editor stay disabled until the panel is
    ''' lowered again.
    ''' </summary>
    Private Sub MovePanEditTop() 'Передвигаем панель вставки преподавателей в базу в верхние точки
        Dim n As Integer
        GrBoxPrepodAddVis = True
        GrBoxPrepodAdd.Enabled = True
        BttAddNewPrepod.Enabled = False
        BttDelPrepod.Enabled = False
        BttCloseEditor.Enabled = False
        TxBoxFIO.Text = ""
        TxBoxPHOTO.Text = ""
        ' '- - -' is the placeholder the room box shows when empty; its GotFocus and LostFocus
        ' handlers swap it with an empty string.
        TxBoxKabinet.Text = "- - -"
        ' Clearing FileNameDop, the dialog file name and vOldPhoto leaves a save without a newly
        ' chosen portrait with no source file to copy.
        FileNameDop = False
        OFDSelectPortret.FileName = ""
        vOldPhoto = ""
        ' Steps Top from 490 down to 315 one pixel at a time, 176 positions, with DoEvents each
        ' time so every position is painted; the shadow stays 4 pixels above and ends at 311.
        ' FormPrepody_FormClosing and BttClosePanEdit_Click run the same range upward, so these
        ' bounds must match.
        For n = 490 To 315 Step -1
            GrBoxPrepodAdd.Top = n
            GrBoxPrepodAddShadow.Top = n - 4
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Reloads the whole Prepody table into a new DataTable and rebinds DGV, then selects the first
    ''' row and enables Edit and Delete only when rows exist. On a read failure it reports and
    ''' returns, leaving the grid bound to its previous table.
    ''' </summary>
    Private Sub PrepodListRead() 'Формируем таблицу Prepody
        Dim TableAdp As OleDb.OleDbDataAdapter
        Dim Table As DataTable
        Dim LclCommand As OleDb.OleDbCommand

        If LogEnabled Then
            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  Получаем список преподавателей...")
            End Using
        End If

        ' SELECT * makes the grid columns follow the table's column order; the code below relies
        ' on index 0 being id, 1 fio, 2 kabinet and 3 photo, and the UPDATE and DELETE statements
        ' also read id from cell 0.
        LclCommand = New OleDb.OleDbCommand("SELECT * FROM [Prepody] ORDER BY [fio]", LclConStr)
        TableAdp = New OleDb.OleDbDataAdapter(LclCommand) 'в качестве соединения указываем LclConStr
        Table = New DataTable

        Try
            ' Fill opens LclConStr itself when the connection is closed and closes it again
            ' afterwards, so no explicit Open is needed here.
            TableAdp.Fill(Table)
            If LogEnabled Then
                Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  Успешно.")
                End Using
            End If
        Catch ex As Exception
            ' Closing the connection when it is still open keeps later explicit Open calls in this
            ' form from failing on an already open connection.
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
            If LogEnabled Then
                Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  Не удалось получить сведения о преподавателях, добавленных в базу данных." & vbCrLf & Strings.Left(ex.ToString, 250))
                End Using
            End If
            MsgBox("Не удалось получить сведения о преподавателях, добавленных в базу данных." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 200), MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            ' FormGeneral is re-enabled here as well, just as FormPrepody_FormClosed does, before
            ' returning with the grid unchanged.
            FormGeneral.Enabled = True
            Exit Sub
        End Try

        DGV.DataSource = Table
        ' The id and photo columns stay in the table for the code that reads them by index but are
        ' hidden from the user.
        DGV.Columns(0).Visible = False
        DGV.Columns(3).Visible = False
        DGV.ColumnHeadersDefaultCellStyle.BackColor() = Color.LightSkyBlue
        DGV.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
        DGV.Columns(1).Width = 530 'FIO
        DGV.Columns(2).Width = 100 'Kabinet
        DGV.ColumnHeadersHeight = 35
        DGV.ColumnHeadersDefaultCellStyle.BackColor() = Color.LightSkyBlue
        DGV.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
        DGV.Columns(1).HeaderText = "Ф.И.О. преподавателя"
        DGV.Columns(2).HeaderText = "Каб.№"
        If DGV.Rows.Count > 0 Then 'При первой загрузке заполняем фотографией переменную.
            ' The first row becomes current and its photo name is written to TxBoxPHOTO, whose
            ' TextChanged handler then loads the portrait according to the current FileNameSelect
            ' value.
            DGV.CurrentCell = DGV(1, 0)
            TxBoxPHOTO.Text = DGV.CurrentRow.Cells(3).Value
        End If

        ' Edit and Delete both act on the current row, so they are enabled only when the list is
        ' not empty.
        If DGV.Rows.Count = 0 Then
            BttDelPrepod.Enabled = False
            BttEditPrepod.Enabled = False
        ElseIf DGV.Rows.Count > 0 Then
            BttDelPrepod.Enabled = True
            BttEditPrepod.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs after the form has closed: it logs, re-enables FormGeneral and disposes this form, so
    ''' opening the editor again needs a new instance.
    ''' </summary>
    Private Sub FormPrepody_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If LogEnabled Then
            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  FormPrepody unLoad - Ok.")
            End Using
        End If
        FormGeneral.Enabled = True
        Me.Dispose()
        GC.Collect()

    End Sub

    ''' <summary>
    ''' If the edit panel is raised, slides it down over the same 176 positions used to raise it
    ''' before the form disappears, then leaves the buttons in their closed-panel state.
    ''' </summary>
    Private Sub FormPrepody_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim n As Integer

        If GrBoxPrepodAddVis = True Then
            For n = 315 To 490
                GrBoxPrepodAdd.Top = n
                GrBoxPrepodAddShadow.Top = n - 4
                Application.DoEvents()
            Next
        End If

        GrBoxPrepodAdd.Enabled = False
        BttAddNewPrepod.Enabled = True
        BttDelPrepod.Enabled = False
        BttCloseEditor.Enabled = True
        BttDelPrepod.Enabled = False
        BttEditPrepod.Enabled = False
    End Sub

    ''' <summary>
    ''' The list is read first because the button setup below depends on whether any teacher exists:
    ''' an empty table offers the Excel import (BttListLoad) and hides Delete, and a non-empty one
    ''' does the reverse.
    ''' </summary>
    Private Sub FormPrepody_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        FileNameDop = False
        PrepodListRead() 'Создаем и заполняем таблицу Prepody...

        'Набор инициализирующих действий в зависимости от наличия/отстутсвия загруженного списка:
        If DGV.Rows.Count > 0 Then
            BttDelPrepod.Visible = True
            BttDelPrepod.Enabled = True
            BttListLoad.Visible = False
            BttListLoad.Enabled = False
            BttEditPrepod.Enabled = True
            LblPhotoNo.Visible = False
        Else
            BttDelPrepod.Visible = False
            BttDelPrepod.Enabled = False
            BttListLoad.Visible = True
            BttListLoad.Enabled = True
            BttEditPrepod.Enabled = False
            LblPhotoNo.Visible = True
        End If

        If LogEnabled Then
            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(vbCrLf & TimeString & "  FormPrepody Load - Ok.")
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Keeps the editor fields in step with the selected grid row; with no current row only the 'no
    ''' photo' label is shown.
    ''' </summary>
    Private Sub DGV_SelectionChanged(sender As Object, e As System.EventArgs) Handles DGV.SelectionChanged
        If DGV.CurrentRow Is Nothing Then
            LblPhotoNo.Visible = True
        Else
            TxBoxFIO.Text = DGV.CurrentRow.Cells(1).Value
            TxBoxKabinet.Text = DGV.CurrentRow.Cells(2).Value
            ' FileNameSelect is set before the photo name so the resulting TextChanged loads the
            ' file from FlPthPhoto and not from the last dialog choice. Assigning the same name as
            ' before raises no TextChanged, so the shown portrait is then left as it is.
            FileNameSelect = True
            TxBoxPHOTO.Text = DGV.CurrentRow.Cells(3).Value
            LblPhotoNo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the portrait named in TxBoxPHOTO. With FileNameSelect True the name is looked up in
    ''' FlPthPhoto and a missing file falls back to no-image-prepod.png; with it False the file
    ''' picked in OFDSelectPortret is previewed from where the user chose it, since it has not been
    ''' copied yet. An empty name loads nothing.
    ''' </summary>
    Private Sub TxBoxPHOTO_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxBoxPHOTO.TextChanged
        Dim fs As System.IO.FileStream
        ' The previous image is remembered so it can be disposed once a new one is in place.
        Dim OldImg As System.Drawing.Image = PicBoxPrepodPhoto.Image
        Application.DoEvents()
        LblPhotoNo.Visible = False
        If FileNameSelect = True Then
            If TxBoxPHOTO.Text = "no-image-prepod.png" Then
                PicBoxPrepodPhoto.Image = System.Drawing.Image.FromFile(FlPthPhoto & "no-image-prepod.png")
                Application.DoEvents()
            ElseIf TxBoxPHOTO.Text <> "" And System.IO.File.Exists(FlPthPhoto & TxBoxPHOTO.Text) = False Then
                PicBoxPrepodPhoto.Image = System.Drawing.Image.FromFile(FlPthPhoto & "no-image-prepod.png")
                Application.DoEvents()
            ElseIf TxBoxPHOTO.Text <> "" And System.IO.File.Exists(FlPthPhoto & TxBoxPHOTO.Text) = True Then
                ' The file is read through a stream and copied into a new Bitmap, and then the
                ' stream is closed, so the picture box does not keep the portrait file open; this
                ' lets the file later be deleted or replaced.
                fs = New System.IO.FileStream(FlPthPhoto & TxBoxPHOTO.Text, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Using Img As System.Drawing.Image = System.Drawing.Image.FromStream(fs)
                    PicBoxPrepodPhoto.Image = New System.Drawing.Bitmap(Img)
                End Using
                fs.Close()
                Application.DoEvents()
            Else
            End If
        Else
            ' Both a name and a dialog path are required. The name may be a prefixed version while
            ' the dialog path still points at the original file: for example, TxBoxPHOTO
            ' '2_ivanov.jpg' previews the user's 'ivanov.jpg'.
            If TxBoxPHOTO.Text <> "" And OFDSelectPortret.FileName <> "" Then
                Dim fsSelected As New System.IO.FileStream(OFDSelectPortret.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Using Img As System.Drawing.Image = System.Drawing.Image.FromStream(fsSelected)
                    PicBoxPrepodPhoto.Image = New System.Drawing.Bitmap(Img)
                End Using
                fsSelected.Close()
                Application.DoEvents()
            End If
        End If
        ' Disposes the old image only when a branch above replaced it; when no branch ran, the
        ' picture box still holds OldImg, which must not be disposed.
        If OldImg IsNot Nothing AndAlso OldImg IsNot PicBoxPrepodPhoto.Image Then OldImg.Dispose()
    End Sub

    ''' <summary>
    ''' Lets the user pick a portrait. The current name is saved in vOldPhoto and FileNameSelect is
    ''' cleared, so the name written to TxBoxPHOTO triggers a preview from the chosen location. If a
    ''' file of that name already exists in FlPthPhoto, the user either opens the rename panel or
    ''' cancels, which restores the previous name and reloads its stored picture.
    ''' </summary>
    Private Sub BttPhotoSelect_Click(sender As System.Object, e As System.EventArgs) Handles BttPhotoSelect.Click
        Dim MgBx As MsgBoxResult
        vOldPhoto = TxBoxPHOTO.Text
        FileNameSelect = False
        If OFDSelectPortret.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxBoxPHOTO.Text = OFDSelectPortret.SafeFileName
            ' Clash check: picking 'ivanov.jpg' when FlPthPhoto already holds 'ivanov.jpg' would
            ' collide with that file when it is copied on save. The placeholder name is exempt
            ' because a placeholder name is never copied on save.
            If TxBoxPHOTO.Text <> "no-image-prepod.png" And System.IO.File.Exists(FlPthPhoto & TxBoxPHOTO.Text) = True Then
                FileNameDop = True
                MgBx = MsgBox("Не возможно использовать выбранный файл, так как." & vbCrLf &
                                "файл с таким именем уже используется." & vbCrLf &
                                "Для продолжения необходимо изменить имя выбранного файла." & vbCrLf & vbCrLf &
                                "'Ok' - Изменить имя файла, 'ОТМЕНА' - не изменять и выйти.",
                                MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "Школьная БИБЛИОТЕКА")
                If MgBx = MsgBoxResult.Ok Then
                    ' OK opens the prefix panel and disables the editor group until the prefix is
                    ' confirmed or cancelled.
                    PanelNewNamePhoto.Visible = True
                    PanelNewNamePhoto.Enabled = True
                    PanelNewNamePhotoShadow.Visible = True
                    PanelNewNamePhotoShadow.Enabled = True
                    GrBoxPrepodAdd.Enabled = False
                    TxBoxNewNamePhoto.Focus()
                ElseIf MgBx = MsgBoxResult.Cancel Then
                    ' Cancel undoes the choice: with FileNameSelect set back to True, restoring
                    ' vOldPhoto reloads the earlier portrait from FlPthPhoto.
                    FileNameDop = False
                    OFDSelectPortret.FileName = ""
                    FileNameSelect = True
                    TxBoxPHOTO.Text = vOldPhoto
                    Exit Sub
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the final name as prefix + '_' + chosen name, so prefix '2' with 'ivanov.jpg' gives
    ''' '2_ivanov.jpg'. If that also exists, the prefix is cleared and the panel stays open.
    ''' Otherwise the panel closes, FileNameDop stays True so the save copies under the new name,
    ''' and TxBoxPHOTO takes the new name while FileNameSelect is still False, so the preview still
    ''' comes from the dialog path.
    ''' </summary>
    Private Sub BttNewNamePhotoFileOk_Click(sender As System.Object, e As System.EventArgs) Handles BttNewNamePhotoFileOk.Click
        If System.IO.File.Exists(FlPthPhoto & TxBoxNewNamePhoto.Text & "_" & TxBoxPHOTO.Text) = True Then
            MsgBox("Файл с именем " & TxBoxNewNamePhoto.Text & "_" & TxBoxPHOTO.Text & " уже существует. Выберите новый префикс для создания уникального имени файла.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            TxBoxNewNamePhoto.Text = ""
            TxBoxNewNamePhoto.Focus()
        Else
            PanelNewNamePhoto.Visible = False
            PanelNewNamePhoto.Enabled = False
            PanelNewNamePhotoShadow.Visible = False
            PanelNewNamePhotoShadow.Enabled = False
            FileNameDop = True
            Application.DoEvents()
            TxBoxPHOTO.Text = TxBoxNewNamePhoto.Text & "_" & TxBoxPHOTO.Text
            GrBoxPrepodAdd.Enabled = True
            GrBoxPrepodAddShadow.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Abandons the rename: it resets the photo-selection state and restores the previous name with
    ''' FileNameSelect True, so the earlier portrait reappears and a later save has no chosen file
    ''' to copy.
    ''' </summary>
    Private Sub BttNewNamePhotoFileCancel_Click(sender As System.Object, e As System.EventArgs) Handles BttNewNamePhotoFileCancel.Click
        FileNameDop = False
        OFDSelectPortret.FileName = ""
        FileNameSelect = True
        TxBoxPHOTO.Text = vOldPhoto
        PanelNewNamePhoto.Visible = False
        PanelNewNamePhoto.Enabled = False
        PanelNewNamePhotoShadow.Visible = False
        PanelNewNamePhotoShadow.Enabled = False
        GrBoxPrepodAdd.Enabled = True
        GrBoxPrepodAddShadow.Enabled = True
    End Sub

    ''' <summary>
    ''' Both close buttons go through FormPrepody_FormClosing and FormPrepody_FormClosed, which
    ''' lower the panel and re-enable FormGeneral.
    ''' </summary>
    Private Sub BttCloseEditor_Click(sender As System.Object, e As System.EventArgs) Handles BttCloseEditor.Click
        Me.Close()
    End Sub

    Private Sub BttClose_Click(sender As System.Object, e As System.EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the panel in insert mode; NewPrepodAdd decides which branch
    ''' BttAcceptChangeListPrepod_Click takes.
    ''' </summary>
    Private Sub BttAddNewPrepod_Click(sender As System.Object, e As System.EventArgs) Handles BttAddNewPrepod.Click
        NewPrepodAdd = True
        MovePanEditTop()
        BttAcceptChangeListPrepod.Text = "ДОБАВИТЬ НОВОГО ПРЕПОДАВАТЕЛЯ"
        TxBoxFIO.Focus()
    End Sub

    ''' <summary>
    ''' Opens the panel in update mode. MovePanEditTop clears the fields, so they are refilled from
    ''' the current row afterwards; the UPDATE later takes its id from whichever row is current when
    ''' Save is pressed.
    ''' </summary>
    Private Sub BttEditPrepod_Click(sender As System.Object, e As System.EventArgs) Handles BttEditPrepod.Click
        If LogEnabled Then
            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  Запускаем редактирование существующего преподавателя...")
            End Using
        End If
        NewPrepodAdd = False
        MovePanEditTop()
        If DGV.CurrentRow Is Nothing = False Then 'Выполним проверку (на всякий случай), что есть запись, с которой можно перенести данные в редактор
            TxBoxFIO.Text = DGV.CurrentRow.Cells(1).Value
            TxBoxKabinet.Text = DGV.CurrentRow.Cells(2).Value
            ' Set before the photo name so the stored portrait is loaded from FlPthPhoto.
            FileNameSelect = True
            TxBoxPHOTO.Text = DGV.CurrentRow.Cells(3).Value
        End If
        BttAcceptChangeListPrepod.Text = "СОХРАНИТЬ ВНЕСЕННЫЕ ИЗМЕНЕНИЯ"
        TxBoxFIO.Focus()
    End Sub

    ''' <summary>
    ''' Lowers the panel over the same 176 positions used to raise it and restores the list buttons;
    ''' BttAcceptChangeListPrepod_Click also ends by clicking this button in code.
    ''' </summary>
    Private Sub BttClosePanEdit_Click(sender As System.Object, e As System.EventArgs) Handles BttClosePanEdit.Click
        Dim n As Integer
        GrBoxPrepodAddVis = False
        For n = 315 To 490
            GrBoxPrepodAdd.Top = n
            GrBoxPrepodAddShadow.Top = n - 4
            Application.DoEvents()
        Next
        GrBoxPrepodAdd.Enabled = False
        BttAddNewPrepod.Enabled = True

        BttCloseEditor.Enabled = True
        ' Edit and Delete come back only if there is a row to act on.
        If DGV.Rows.Count > 0 Then
            BttDelPrepod.Enabled = True
            BttEditPrepod.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Swaps the '- - -' placeholder for an empty box on entry and back again on leaving when
    ''' nothing was typed, so an empty room is stored as '- - -' once the box has lost focus.
    ''' </summary>
    Private Sub TxBoxKabinet_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxBoxKabinet.GotFocus
        If TxBoxKabinet.Text = "- - -" Then TxBoxKabinet.Text = ""
        TxBoxKabinet.BackColor = Color.LightGoldenrodYellow
    End Sub

    Private Sub TxBoxKabinet_LostFocus(sender As System.Object, e As System.EventArgs) Handles TxBoxKabinet.LostFocus
        If TxBoxKabinet.Text = "" Then TxBoxKabinet.Text = "- - -"
        TxBoxKabinet.BackColor = SystemColors.Window
    End Sub

    Private Sub TxBoxFIO_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxBoxFIO.GotFocus
        TxBoxFIO.BackColor = Color.LightGoldenrodYellow
    End Sub

    Private Sub TxBoxFIO_LostFocus(sender As System.Object, e As System.EventArgs) Handles TxBoxFIO.LostFocus
        TxBoxFIO.BackColor = SystemColors.Window
    End Sub

    Private Sub TxBoxPHOTO_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxBoxPHOTO.GotFocus
        TxBoxPHOTO.BackColor = Color.LightGoldenrodYellow
    End Sub

    Private Sub TxBoxPHOTO_LostFocus(sender As System.Object, e As System.EventArgs) Handles TxBoxPHOTO.LostFocus
        TxBoxPHOTO.BackColor = SystemColors.Window
    End Sub

    ''' <summary>
    ''' The save button is enabled only while a name is entered, so no row is saved with an empty
    ''' fio; MovePanEditTop clears the name, so a new entry starts with the button disabled.
    ''' </summary>
    Private Sub TxBoxFIO_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxBoxFIO.TextChanged
        If TxBoxFIO.Text = "" Then
            BttAcceptChangeListPrepod.Enabled = False
        Else
            BttAcceptChangeListPrepod.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves the editor contents. In update mode it replaces portrait files first and then runs an
    ''' UPDATE by id; in insert mode it refuses an exact duplicate name, runs an INSERT and then
    ''' copies the portrait. Both branches reload the list, show one success message and lower the
    ''' panel, while a database error reports and returns with the panel still open.
    ''' </summary>
    Private Sub BttAcceptChangeListPrepod_Click(sender As System.Object, e As System.EventArgs) Handles BttAcceptChangeListPrepod.Click
        Dim AddCommand As OleDb.OleDbCommand
        Dim CheckCommand As OleDb.OleDbCommand
        Dim TableCheckDataAdapter As OleDb.OleDbDataAdapter
        Dim TableCheck As DataTable

        If NewPrepodAdd = False Then
            If LogEnabled Then
                Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  Попытка сохранить исправленные сведения о существующем преподавателе...")
                End Using
            End If
            ' An empty photo name is stored as the placeholder name.
            If TxBoxPHOTO.Text = "" Then TxBoxPHOTO.Text = "no-image-prepod.png" 'Проверяем наличие введённого имени для фото. Если есть - то, нужно обновить запись.
            ' When the name changed and the old file exists, the shown image is replaced first so
            ' the old portrait is not in use, and then the old file is deleted unless it is the
            ' shared placeholder.
            If vOldPhoto <> TxBoxPHOTO.Text And System.IO.File.Exists(FlPthPhoto & vOldPhoto) = True Then 'Запишем картинку до удаления старой (иначе обнуляется TxBoxPhoto.Text...)
                PicBoxPrepodPhoto.Image = System.Drawing.Image.FromFile(FlPthPhoto & "no-image-prepod.png") 'Освобождаем текущую фотографию преподавателя
                If vOldPhoto <> "no-image-prepod.png" Then
                    System.IO.File.Delete(FlPthPhoto & vOldPhoto) 'Вот теперь удаляем картинку старую.
                End If
            End If
            ' A prefixed name (FileNameDop) is copied to TxBoxPHOTO's name; otherwise a dialog
            ' choice is copied under its own name. These file changes happen before the UPDATE, so
            ' a failed UPDATE leaves the folder already changed.
            If TxBoxPHOTO.Text <> "no-image-prepod.png" Then
                If FileNameDop = True Then
                    System.IO.File.Copy(OFDSelectPortret.FileName, FlPthPhoto & TxBoxPHOTO.Text)
                ElseIf OFDSelectPortret.FileName <> "" Then
                    System.IO.File.Copy(OFDSelectPortret.FileName, FlPthPhoto & OFDSelectPortret.SafeFileName)
                End If
            End If

            ' OleDb binds '?' placeholders by position, not by the names given, so the parameters
            ' must be added in the order fio, kabinet, photo, id.
            AddCommand = New OleDb.OleDbCommand("UPDATE [Prepody] SET [fio] = ?, [kabinet] = ?, [photo] = ? WHERE [id] = ?", LclConStr)
            AddCommand.Parameters.AddWithValue("@fio", TxBoxFIO.Text)
            AddCommand.Parameters.AddWithValue("@kabinet", TxBoxKabinet.Text)
            AddCommand.Parameters.AddWithValue("@photo", TxBoxPHOTO.Text)
            ' The id comes from hidden column 0 of the row that is current at this moment.
            AddCommand.Parameters.AddWithValue("@id", DGV.CurrentRow.Cells(0).Value)
            Try
                LclConStr.Open()
                AddCommand.ExecuteNonQuery()
                LclConStr.Close()
            Catch ex As Exception
                If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
                If LogEnabled Then
                    Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        sw.WriteLine(TimeString & "  Не удалось обновить запись о выбранном преподавателе в базе данных." & vbCrLf & Strings.Left(ex.ToString, 250))
                    End Using
                End If
                MsgBox("Не удалось обновить запись о выбранном преподавателе в базе данных." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 200), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                Exit Sub
            End Try
            ' Reloading rebinds the grid so the edited row shows its new values.
            PrepodListRead()

        ElseIf NewPrepodAdd = True Then
            If LogEnabled Then
                Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  Попытка сохранить сведения о новом преподавателе...")
                End Using
            End If
            If TxBoxPHOTO.Text = "" Then TxBoxPHOTO.Text = "no-image-prepod.png"
            Application.DoEvents()
            ' Duplicate check: looks for any row whose fio equals the new name exactly; Fill opens
            ' and closes the connection itself.
            CheckCommand = New OleDb.OleDbCommand("SELECT [Prepody].[fio] FROM [Prepody] WHERE [Prepody].[fio]=?", LclConStr)
            CheckCommand.Parameters.AddWithValue("@fio", TxBoxFIO.Text)
            TableCheck = New DataTable
            TableCheckDataAdapter = New OleDb.OleDbDataAdapter(CheckCommand)
            Try
                TableCheckDataAdapter.Fill(TableCheck)
            Catch ex As Exception
                If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
                If LogEnabled Then
                    Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        sw.WriteLine(TimeString & "  Не удалось проверить нового преподавателя на совпадение имен." & vbCrLf & Strings.Left(ex.ToString, 250))
                    End Using
                End If
                MsgBox("Не удалось проверить нового преподавателя на совпадение имен." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 200), MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                Exit Sub
            End Try

            ' On a duplicate the insert is refused. Clearing TxBoxPHOTO and FileNameDop drops the
            ' portrait choice, while the typed name stays so the user can extend it.
            If TableCheck.Rows.Count > 0 Then 'Если в таблице нашлись такие же имена - отказываем в вставке...
                If LogEnabled Then
                    Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        sw.WriteLine(TimeString & "  Отказ: такой преподаватель уже внесен в список.")
                    End Using
                End If
                MsgBox("Не допускается создание записей о новых преподавателях с полностью одинаковым Ф.И.О." & vbCrLf &
                        "Можно добавить к Ф.И.О. нового преподавателя цифру или, например, предмет, который он преподает." &
                        " Избегайте указания в качестве идентификатора его текущего класса, так как на следуюший год класс будет другим...",
                        MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                TxBoxPHOTO.Text = ""
                FileNameDop = False
                Exit Sub
            Else
                ' The parameters follow the '?' order: fio, kabinet, photo.
                AddCommand = New OleDb.OleDbCommand("INSERT INTO [Prepody] ([fio],[kabinet],[photo]) VALUES (?,?,?)", LclConStr)
                AddCommand.Parameters.AddWithValue("@fio", TxBoxFIO.Text)
                AddCommand.Parameters.AddWithValue("@kabinet", TxBoxKabinet.Text)
                AddCommand.Parameters.AddWithValue("@photo", TxBoxPHOTO.Text)
                Try
                    LclConStr.Open()
                    AddCommand.ExecuteNonQuery()
                    LclConStr.Close()
                Catch ex As Exception
                    If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
                    If LogEnabled Then
                        Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Не удалось добавить запись о новом преподавателе в базу данных." & vbCrLf & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    MsgBox("Не удалось добавить запись о новом преподавателе в базу данных." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 200), MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End Try
                ' The portrait is copied only after the row is inserted; without a prefix the file
                ' keeps its own name, and with one it takes the prefixed name that was stored in
                ' the row.
                If TxBoxPHOTO.Text <> "no-image-prepod.png" Then 'Если запись использует новое фото - копируем его на жесткий диск.
                    If FileNameDop = False Then
                        System.IO.File.Copy(OFDSelectPortret.FileName, FlPthPhoto & OFDSelectPortret.SafeFileName)
                        Application.DoEvents()
                    ElseIf FileNameDop = True Then
                        System.IO.File.Copy(OFDSelectPortret.FileName, FlPthPhoto & TxBoxPHOTO.Text)
                        Application.DoEvents()
                    End If
                    FileNameDop = False
                End If
                ' After the reload the grid is on its first row; the name is cleared for the next
                ' entry, which also disables the save button through TxBoxFIO_TextChanged.
                PrepodListRead()
                TxBoxFIO.Text = ""
                Application.DoEvents()
                TxBoxKabinet.Text = DGV.CurrentRow.Cells(2).Value
                ' The list is no longer empty, so the import button is hidden and Delete is shown,
                ' matching FormPrepody_Load for a non-empty list.
                BttListLoad.Enabled = False
                BttListLoad.Visible = False
                BttDelPrepod.Visible = True
                BttDelPrepod.Enabled = True
            End If
        End If
        If LogEnabled Then
            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  Исправленные сведения успешно внесены в базу данных.")
            End Using
        End If
        MsgBox("Исправленные сведения успешно внесены в базу данных.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        ' Clicking the panel's close button in code reuses its slide-down and button-restore
        ' steps; the first row is then selected.
        BttClosePanEdit.PerformClick()
        If DGV.Rows.Count > 0 Then DGV.CurrentCell = DGV(1, 0)
    End Sub

    ''' <summary>
    ''' Deletes the selected teacher only if three checks pass in order: no rows in KlassCard for
    ''' textbooks issued through classes, none in AbnmPrepd for textbooks issued directly, and no
    ''' class in UchGod led by this teacher. A failed check or a failed query reports and stops.
    ''' After confirmation the portrait file is removed, then the row, and the list is reloaded.
    ''' </summary>
    Private Sub BttDelPrepod_Click(sender As System.Object, e As System.EventArgs) Handles BttDelPrepod.Click
        Dim LclAdp1, LclAdp2, LclAdp3 As OleDb.OleDbDataAdapter
        Dim Tbl1, Tbl2, Tbl3 As DataTable
        Dim LclCommand1, LclCommand2, LclCommand3 As OleDb.OleDbCommand
        Dim IdPrp As Integer
        Dim SummPrp, SummAbn As Integer
        Dim MgBox As MsgBoxResult

        If LogEnabled Then
            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  Предпринимаем попытку удалить выбранного преподавателя...")
            End Using
        End If

        ' Delete is enabled only when rows exist, so a current row is expected; cell 0 is the
        ' hidden id. Because IdPrp is an Integer, the id goes into the SQL text below as a number.
        IdPrp = DGV.CurrentRow.Cells(0).Value 'Получаем ID выбранного преподавателя.
        'Проверяем наличие незакрытых задолженностей данного преподавателя в классах:
        LclCommand1 = New OleDb.OleDbCommand("SELECT [KlassCard].[uchbnid],[KlassCard].[kolvo] FROM [KlassCard] WHERE [prepodid] = " & IdPrp, LclConStr)
        LclAdp1 = New OleDb.OleDbDataAdapter(LclCommand1)
        Tbl1 = New DataTable
        Try
            LclAdp1.Fill(Tbl1)
        Catch ex As Exception
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
            If LogEnabled Then
                Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  Не удалось проверить задолженности выбранного преподавателя в классах.")
                End Using
            End If
            MsgBox("Не удалось проверить задолженности выбранного преподавателя в классах.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End Try

        ' Titles are counted as rows and copies as the sum of kolvo: two rows with kolvo 25 and 30
        ' report 2 titles and 55 copies.
        If Tbl1.Rows.Count > 0 Then
            SummPrp = Tbl1.Rows.Count
            Dim y = 0 ' Счетчик кол-ва экземпляров
            For z = 0 To Tbl1.Rows.Count - 1
                y = y + Tbl1(z).Item(1)
            Next
            If LogEnabled Then
                Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  Отказ: обнаружены задолженности выбранного преподавателя в классах.")
                End Using
            End If
            MsgBox("Не возможно удалить выбранную запись, так как данному преподавателю выданы учебники." & vbCrLf &
                                      "Наименований: " & SummPrp & ",    Экземпляров всего: " & y & vbCrLf &
                                      "Воспользуйтесь РЕДАКТОРОМ КАРТОЧЕК КЛАССОВ для возврата учебников, либо для смены преподавателя в этом классе.",
                                       vbExclamation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        Else
            'Проверяем наличие незакрытых выдач преподавателя непосредственно при выдаче:          
            LclCommand2 = New OleDb.OleDbCommand("SELECT [AbnmPrepd].[uchbid],[AbnmPrepd].[kolvo] FROM [AbnmPrepd] WHERE [AbnmPrepd].[prepodid] = " & IdPrp, LclConStr)
            LclAdp2 = New OleDb.OleDbDataAdapter(LclCommand2)
            Tbl2 = New DataTable
            Try
                LclAdp2.Fill(Tbl2)
            Catch ex As Exception
                If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
                If LogEnabled Then
                    Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        sw.WriteLine(TimeString & "  Не удалось проверить задолженности выбранного преподавателя в абонементе.")
                    End Using
                End If
                MsgBox("Не удалось проверить задолженности выбранного преподавателя в абонементе.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                Exit Sub
            End Try

            ' The same counting of titles and copies, here for textbooks issued directly to the
            ' teacher.
            If Tbl2.Rows.Count > 0 Then
                SummAbn = Tbl2.Rows.Count
                Dim y = 0 ' Счетчик кол-ва экземпляров
                For z = 0 To Tbl2.Rows.Count - 1
                    y = y + Tbl2(z).Item(1)
                Next
                If LogEnabled Then
                    Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        sw.WriteLine(TimeString & "  Отказ: обнаружены задолженности выбранного преподавателя в абонементе.")
                    End Using
                End If
                MsgBox("Не возможно удалить выбранную запись, так как данному преподавателю выданы учебники." & vbCrLf &
                        "Наименований: " & SummAbn & ",    Экземпляров всего: " & y & vbCrLf &
                        "Воспользуйтесь АБОНЕМЕНТ >>> ПРЕПОДАВАТЕЛИ для возврата учебников.", vbExclamation + vbOKOnly, "Школьная БИБЛИОТЕКА")
                Exit Sub
            Else
                'Проверяем возможную функцию классного руководителя данного учителя:        
                LclCommand3 = New OleDb.OleDbCommand("SELECT [UchGod].[klass] FROM [UchGod] WHERE [prepodid] = " & IdPrp, LclConStr)
                LclAdp3 = New OleDb.OleDbDataAdapter(LclCommand3)
                Tbl3 = New DataTable

                Try
                    LclAdp3.Fill(Tbl3)
                Catch ex As Exception
                    If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
                    If LogEnabled Then
                        Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Не удалось проверить выбранного преподавателя на предмет классного руководства.")
                        End Using
                    End If
                    MsgBox("Не удалось проверить задолженности выбранного преподавателя  на предмет классного руководства.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End Try

                ' Only the first matching class, Tbl3(0)(0), is named in the message.
                If Tbl3.Rows.Count > 0 Then 'Если преподаватель является классным руководителем - отказываем в удалении...
                    If LogEnabled Then
                        Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Отказ: не возможно удалить выбранную запись, так как данный преподаватель является классным руководителем.")
                        End Using
                    End If
                    MsgBox("Не возможно удалить выбранную запись, так как данный преподаватель является классным руководителем в " & Tbl3(0)(0) & " классе." & vbCrLf &
                            "Воспользуйтесь РЕДАКТОРОМ КАРТОЧЕК КЛАССОВ для смены классного руководителя в данном классе.",
                            vbExclamation + vbOKOnly, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                Else 'Если все три проверки успешно пройдены можно удалять запись с данным преподавателем.
                    ' Deletion needs an explicit Yes; No ends here with nothing changed.
                    MgBox = MsgBox("Из базы данных удаляются сведения о преподавателе:" & vbCrLf & DGV.CurrentRow.Cells(1).Value & vbCrLf & vbCrLf & "ПОДТВЕРЖДАЕТЕ УДАЛЕНИЕ?",
                            vbYesNo + vbCritical, "Школьная БИБЛИОТЕКА")
                    If MgBox = MsgBoxResult.No Then Exit Sub
                    'Сначала освобождаем нашу фотографию выбранного преподавателя, потом удаляем образ (если он имеется):
                    PicBoxPrepodPhoto.Image = System.Drawing.Image.FromFile(FlPthPhoto & "no-image-prepod.png") 'Освобождаем текущую фотографию преподавателя
                    Application.DoEvents()
                    If System.IO.File.Exists(FlPthPhoto & DGV.CurrentRow.Cells(3).Value) = True Then
                        ' A failed file delete is only logged, and the database row is still
                        ' removed afterwards.
                        Try
                            System.IO.File.Delete(FlPthPhoto & TxBoxPHOTO.Text) 'Вот теперь удаляем картинку.
                        Catch ex As Exception
                            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
                            If LogEnabled Then
                                Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                    sw.WriteLine(TimeString & "  Не удалось выполнить удаление фотографии выбранного педагога..." & vbCrLf & Strings.Left(ex.ToString, 250))
                                End Using
                            End If
                        End Try
                    End If

                    'Удаляем запись о педагоге из базы данных:
                    Dim DelCommand As New OleDb.OleDbCommand("DELETE FROM [Prepody] WHERE ([id]=" & DGV.CurrentRow.Cells(0).Value & ")", LclConStr)
                    ' The DELETE uses the current row's id; the connection is opened only around
                    ' ExecuteNonQuery and closed on either outcome.
                    Try
                        LclConStr.Open()
                        DelCommand.ExecuteNonQuery()
                        LclConStr.Close()
                    Catch ex As Exception
                        If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
                        If LogEnabled Then
                            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                sw.WriteLine(TimeString & "  Не удалось удалить запись о выбранном преподавателе из базы данных." & vbCrLf & Strings.Left(ex.ToString, 250))
                            End Using
                        End If
                        MsgBox("Не удалось удалить запись о выбранном преподавателе из базы данных." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 200), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        Exit Sub
                    End Try
                    If LogEnabled Then
                        Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Выбранная запись успешно удалена.")
                        End Using
                    End If
                    ' The reload rebinds the grid and re-evaluates Edit and Delete for a list that
                    ' may now be empty.
                    PrepodListRead()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Imports teachers from an .xlsx file into an empty list. It reads the sheet 'Лист1',
    ''' validates every row into kFIO and kKB before writing anything, then inserts one row per line
    ''' with the placeholder photo and closes the editor. Any invalid row aborts the import before
    ''' the first INSERT. Unlike the manual add, it does not check for duplicate names.
    ''' </summary>
    Private Sub BttListLoad_Click(sender As System.Object, e As System.EventArgs) Handles BttListLoad.Click
        Dim kFIO() As String 'массив для ФИО
        Dim kKB() As String 'массив для кабинета

        If LogEnabled Then
            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  Начинаем импорт списка преподавателей из файла...")
            End Using
        End If

        If OFDListLoad.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the last five characters of the path are checked, so any path ending in '.xlsx'
            ' is passed to the provider.
            If Strings.Right(OFDListLoad.FileName, 5) <> ".xlsx" Then
                MsgBox("Вы пытаетесь открыть файл недопустимого формата." & vbCrLf &
                       "Возможно открытие только таблиц MicroSoft Officce Excel не старше 2007 года (формат .xlsx)",
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                If LogEnabled Then
                    Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        sw.WriteLine(TimeString & "  Выбран неподходящий файл списка преподавателей. Отмена импорта.")
                    End Using
                End If
                Exit Sub
            Else
                If LogEnabled Then
                    Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        sw.WriteLine(TimeString & "  Выбран подходящий файл списка преподавателей.")
                    End Using
                End If
            End If
        Else
            Exit Sub
        End If
        'НАЧАЛО ОСНОВНОЙ ЧАСТИ:      
        Dim connSTR As OleDb.OleDbConnection
        Dim dataAdp As OleDb.OleDbDataAdapter
        Dim dataSet As DataSet
        Dim cellTXT As String

        'ИМПОРТ ИЗ .XLSX ------------------------------------------------------------------------------------------
        Try
            ' The workbook is opened through the ACE OLE DB provider; any failure while opening or
            ' reading it reports and stops before anything is written.
            connSTR = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & OFDListLoad.FileName & "; Extended Properties = excel 12.0;")
            ' Only the sheet named Лист1 is read, and its columns are used by position: 0 is the
            ' name and 1 the room.
            dataAdp = New System.Data.OleDb.OleDbDataAdapter("select * from [Лист1$]", connSTR)
            dataSet = New DataSet
            dataAdp.Fill(dataSet)
            DGVListLoad.DataSource = (dataSet.Tables(0))
            If LogEnabled Then
                Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  Содержимое файла списка преподавателей загружено в промежуточную таблицу...")
                End Using
            End If
        Catch ex As Exception
            If LogEnabled Then
                Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  Не удалось прочитать содержимое файла списка преподавателей. Отмена импорта.")
                End Using
            End If
            MsgBox("Отмена импорта." & vbCrLf &
                    "Не удалось прочитать содержимое файла списка преподавателей." & vbCrLf & vbCrLf &
                    "Убедитесь в том, что ячейки в выбранном файле списка преподавателей имеют текстовый формат.",
                    MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End Try

        ' The arrays hold one slot per grid row, index for index, and a slot is filled only after
        ' its row passes the checks.
        ReDim kFIO(DGVListLoad.Rows.Count - 1)
        ReDim kKB(DGVListLoad.Rows.Count - 1)

        For xxx = 0 To DGVListLoad.Rows.Count - 1

            Try
                ' Trim fails on a cell without a text value, so such a name cell ends the import
                ' through the Catch.
                cellTXT = DGVListLoad.Rows(xxx).Cells(0).Value.trim
            Catch ex As Exception
                If LogEnabled Then
                    Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        sw.WriteLine(TimeString & "  Неверные данные в колонке ФИО преподавателей. Отмена импорта...")
                    End Using
                End If
                For XX = 0 To DGVListLoad.Rows.Count - 1
                    kFIO(xxx) = ""
                    kKB(xxx) = ""
                Next
                MsgBox("Отмена импорта." & vbCrLf &
                        "Неверные данные в колонке ФИО преподавателей." & vbCrLf & vbCrLf &
                       "Убедитесь, что ячейки в выбранном файле списка преподавателей имеют текстовый формат.",
                        MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                dataSet.Clear()
                Exit Sub
            End Try

            'Проверяем наличие только текстовых символов и отсутствие чисел в написании ФИО:
            If IsNumeric(cellTXT) = True Or Len(cellTXT) > 100 Then
                MsgBox("Проверьте файл со сведениями о преподавателях:" & vbCrLf &
                        "В колонке «ФИО» данные превышают максимальную длину или имеют неверный формат. Отмена импорта.",
                       MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                For XX = 0 To DGVListLoad.Rows.Count - 1
                    kFIO(xxx) = ""
                    kKB(xxx) = ""
                Next
                dataSet.Clear()
                Exit Sub
            Else
                kFIO(xxx) = cellTXT
            End If

            Try
                ' All spaces are removed from the room before measuring, so '12 А' becomes '12А'
                ' (3 characters); up to 5 characters are accepted.
                cellTXT = Replace(DGVListLoad.Rows(xxx).Cells(1).Value, " ", "")
            Catch ex As Exception
                If LogEnabled Then
                    Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        sw.WriteLine(TimeString & "  Неверные данные в колонке «Кабинеты». Отмена импорта...")
                    End Using
                End If
                For XX = 0 To DGVListLoad.Rows.Count - 1
                    kFIO(xxx) = ""
                    kKB(xxx) = ""
                Next
                MsgBox("Отмена импорта." & vbCrLf &
                        "Неверные данные в колонке «Кабинеты»." & vbCrLf & vbCrLf &
                        "Убедитесь, что ячейки в выбранном файле списка преподавателей имеют текстовый формат.",
                        MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                dataSet.Clear()
                Exit Sub
            End Try

            'Проверяем значения в колонке «kb» (не больше 5 символов):
            If Len(cellTXT) <= 5 Then
                kKB(xxx) = cellTXT
            Else
                If LogEnabled Then
                    Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        sw.WriteLine(TimeString & "  В колонке «Кабинеты» данные превышают максимальную длину. Отмена импорта.")
                    End Using
                End If
                MsgBox("Проверьте файл со сведениями о преподавателях:" & vbCrLf &
                       "В колонке «Кабинеты» данные превышают максимальную длину. Отмена импорта.",
                       MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                For XX = 0 To DGVListLoad.Rows.Count - 1
                    kFIO(xxx) = ""
                    kKB(xxx) = ""
                Next
                dataSet.Clear()
                Exit Sub
            End If
        Next

        'ПРИСТУПАЕМ К ЗАПИСИ ДАННЫХ В ЛОКАЛЬНУЮ БАЗУ ДАННЫХ ------------------------------------------
        If LogEnabled Then
            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  Попытка записи данных о преподавателях в локальную базу данных...")
            End Using
        End If
        ' One connection is opened for the whole batch instead of one per row.
        LclConStr.Open()

        Dim strSql As String 'строка sql-запросов Insert Into
        Dim strCom As OleDb.OleDbCommand 'команда запроса
        strSql = ""
        For i = 0 To DGVListLoad.RowCount - 1 'кол-во строк таблицы
            ' Each row gets the placeholder photo name; portraits are added later through the
            ' editor.
            strSql = "INSERT INTO [Prepody] ([fio],[kabinet],[photo]) VALUES (?,?,'no-image-prepod.png')"
            strCom = New OleDb.OleDbCommand(strSql, LclConStr)
            strCom.Parameters.AddWithValue("@fio", kFIO(i))
            strCom.Parameters.AddWithValue("@kabinet", kKB(i))
            Try
                ' A failed row closes the connection and the form; rows before index i have
                ' already been inserted, and i counts from 0.
                strCom.ExecuteNonQuery()
            Catch ex As Exception
                If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
                If LogEnabled Then
                    Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        sw.WriteLine(TimeString & "  Не удалось добавить список преподавателей в базу данных. Ошибка на строке № " & i)
                    End Using
                End If
                MsgBox("Не удалось добавить список преподавателей в базу данных. Ошибка на строке № " & i & vbCrLf & vbCrLf &
                       Strings.Left(ex.ToString, 250),
                       MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                Me.Close()
                Exit Sub
            End Try
        Next
        LclConStr.Close()

        If LogEnabled Then
            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  Успешно.")
            End Using
        End If

        If LogEnabled Then
            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  Готовим редактор списка преподавателей к дальнейшей работе...")
            End Using
        End If
        ' The buttons are set to the non-empty-list state before the form is closed below.
        BttListLoad.Enabled = False
        BttListLoad.Visible = False
        BttDelPrepod.Visible = True
        BttDelPrepod.Enabled = True
        BttEditPrepod.Enabled = True
        PrepodListRead()
        MsgBox("Импорт списка преподавателей успешно завершен." & vbCrLf & vbCrLf &
               "Фотографии преподавателей необходимо добавить в ручном режиме используя редактор списка преподавателей.",
               MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the help panel only while the pointer is over the help button and highlights the
    ''' title; BringToFront keeps PanBttHlp above the shown panel.
    ''' </summary>
    Private Sub BttHelp_MouseEnter(sender As System.Object, e As System.EventArgs) Handles BttHelp.MouseEnter
        PanHelp.Visible = True
        PanHelp.Enabled = True
        LblNameForm.BackColor = Color.Coral
        PanBttHlp.BringToFront()
        Application.DoEvents()
    End Sub

    Private Sub BttHelp_MouseLeave(sender As System.Object, e As System.EventArgs) Handles BttHelp.MouseLeave
        PanHelp.Visible = False
        PanHelp.Enabled = False
        LblNameForm.BackColor = Color.LightSkyBlue
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Brings the close button's panel to the front while the pointer is over it.
    ''' </summary>
    Private Sub BttClose_MouseEnter(sender As Object, e As EventArgs) Handles BttClose.MouseEnter
        PanBttClose.BringToFront()
    End Sub

    Private Sub CntxtMenuExit_Click(sender As Object, e As EventArgs) Handles CntxtMenuExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the selected cells without headers; clipboard errors are swallowed, so a failed copy
    ''' gives no message.
    ''' </summary>
    Private Sub CntxtMenuCopy_Click(sender As Object, e As EventArgs) Handles CntxtMenuCopy.Click
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        If DGV.SelectedCells.Count > 0 Then
            Try
                Clipboard.SetDataObject(DGV.GetClipboardContent())
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same as the plain copy, but the column header text is always included.
    ''' </summary>
    Private Sub CntxtMenuCopyRowsAndHdr_Click(sender As Object, e As EventArgs) Handles CntxtMenuCopyRowsAndHdr.Click
        DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText

        ' Call the method that copies cells to the Clipboard.
        If DGV.SelectedCells.Count > 0 Then
            Try
                Clipboard.SetDataObject(DGV.GetClipboardContent())
            Catch ex As Exception
            End Try
        End If
    End Sub
End Class
