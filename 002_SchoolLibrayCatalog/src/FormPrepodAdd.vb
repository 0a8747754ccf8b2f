' Adds a teacher row to the [Prepody] table through OleDb and copies an optional photo into the
' folder at FlPthPhoto. Load counts the existing rows for a label, and Shown sets the placeholder
' photo name and preview. The TextChanged handlers switch the accept button on and off. Choosing a
' photo either keeps the file's own name or, when that name already exists in the photo folder,
' opens a rename panel that adds a prefix and blocks the main group box until Ok or Cancel. Accept
' checks for an identical fio, inserts the row, and then copies the file under the name just
' stored, so the photo column and the copied file stay matched.
Imports System.IO
Imports System.Text
Imports System.Data
Imports System.Windows
Imports System.Data.OleDb

Public Class FormPrepodAdd
    '
    Sub New()
        InitializeComponent()
    End Sub
    '
    'Dragable from any point!
    Private Sub Me_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Only a left-button drag moves the window; any other button leaves the event to normal
        ' handling.
        If e.Button <> MouseButtons.Left Then Exit Sub
        Me.WndProc(Message.Create(Me.Handle, &HA1, CType(2, IntPtr), CType(0, IntPtr)))
        Me.Capture = False
    End Sub
    '
#Region "'MODULE VARIABLES"
    Dim vPrepodFIO As String
    Dim vPrepodKabinet As String
    ''' <summary>
    ''' Holds the TxBoxPHOTO text from before the photo dialog opened, so both cancel paths can put
    ''' the earlier choice back.
    ''' </summary>
    Dim vPrepodPhoto As String
    ''' <summary>
    ''' Holds the dialog's FileName from before it opened, so a cancelled rename restores the source
    ''' path that Accept later copies from.
    ''' </summary>
    Dim FilePathMoveStart As String
    Dim FilePathMoveEnd As String
    '
#End Region
#Region "'FORM SELECT OPERATIONS"
    '
    Private Sub FormPrepodAdd_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        'LOG - FormPrepodAdd_Closed
        If LogEnabled = True Then
            ' Opened in append mode with UTF-8 and disposed at once, so each log line is flushed
            ' and the file is not held open between events.
            Using LogFileWrite As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileWrite.WriteLine(TimeString & "  FormPrepodAdd unLoad - Ok.")
            End Using
        End If
        'FORM DISPOSING
        FormGeneral.Enabled = True
        ' The main form is enabled and activated before Dispose, so focus goes back to it once
        ' this form is gone.
        FormGeneral.Activate()
        Dispose()
        GC.Collect()
    End Sub
    '
    Private Sub FormPrepodAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Color selection
        Me.TxBoxPHOTO.ForeColor = Color.DarkGray
        'Kolvo Prepodov v Spiske
        Dim SQLCommand10 As OleDbCommand
        Dim SQLDataAdapt10 As OleDbDataAdapter
        ' Every row is read into a DataTable only so its row count can fill the label; Fill opens
        ' and closes the connection itself when it is closed.
        SQLCommand10 = New OleDbCommand("SELECT * FROM [Prepody]", LclConStr)
        SQLDataAdapt10 = New OleDbDataAdapter(SQLCommand10)
        Dim dt10 As DataTable = New DataTable()
        SQLDataAdapt10.Fill(dt10)
        LabelPrepodKolvo.Text = dt10.Rows.Count
        'LOG - FormPrepodAdd_Load
        If LogEnabled = True Then
            Using LogFileWrite As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileWrite.WriteLine(TimeString & "  FormPrepodAdd Load - Ok.")
            End Using
        End If
    End Sub
    '
    Private Sub FormPrepodAdd_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The placeholder name is stored even when its image file is missing, so an untouched form
        ' still inserts "no-image-prepod.png" and skips the copy.
        Me.TxBoxPHOTO.Text = "no-image-prepod.png"
        If File.Exists(FlPthPhoto & "no-image-prepod.png") Then
            PicBoxPrepodPhoto.Image = Image.FromFile(FlPthPhoto & "no-image-prepod.png")
        Else
            PicBoxPrepodPhoto.Image = Nothing
        End If
    End Sub
    '
    'Btt-BttClose Common close
    Private Sub ButtonAddCancel_Click(sender As Object, e As EventArgs) Handles BttAddCancel.Click
        Me.Close()
    End Sub
    'BttClose_Click - Close Button
    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub
#End Region
#Region "'SELECT CONTROLS OPERATION"
    '
    Private Sub TextBoxFIO_TextChanged(sender As Object, e As EventArgs) Handles TxBoxFIO.TextChanged
        'VALIDATION
        If Me.TxBoxFIO.Text <> "" And Me.TxBoxKABINET.Text <> "" And Me.TxBoxPHOTO.Text <> "" Then
            ' Enables only when all three boxes are filled, but disables only when FIO is empty.
            ' If FIO has text and another box is empty, the button keeps its previous state.
            Me.ButtonAddAccept.Enabled = True
        ElseIf Me.TxBoxFIO.Text = "" Then
            Me.ButtonAddAccept.Enabled = False
        End If
    End Sub
    '
    'SELECT CURS IN TEXTBX1,TEXTBX2
    Private Sub TxBoxKABINET_GotFocus(sender As Object, e As EventArgs) Handles TxBoxKABINET.GotFocus
        ' "- - -" is a placeholder, cleared on focus so the user types into an empty box.
        If Me.TxBoxKABINET.Text = "- - -" Then
            Me.TxBoxKABINET.Text = ""
        End If
        Me.TxBoxKABINET.BackColor = Color.LightGoldenrodYellow
    End Sub
    '
    'DESELECT CURS IN TEXTBX1,TEXTBX2
    Private Sub TxBoxKABINET_LostFocus(sender As Object, e As EventArgs) Handles TxBoxKABINET.LostFocus
        If Me.TxBoxKABINET.Text = "" Then
            ' After focus leaves, an empty box gets the placeholder back, so the box is not empty
            ' and "- - -" counts as a value for enabling Accept.
            Me.TxBoxKABINET.Text = "- - -"
        End If
        Me.TxBoxKABINET.BackColor = SystemColors.Window
    End Sub
    '
    Private Sub TextBoxKABINET_TextChanged(sender As Object, e As EventArgs) Handles TxBoxKABINET.TextChanged
        'VALIDATION
        If Me.TxBoxFIO.Text <> "" And Me.TxBoxKABINET.Text <> "" And Me.TxBoxPHOTO.Text <> "" Then
            Me.ButtonAddAccept.Enabled = True
        ElseIf Me.TxBoxKABINET.Text = "" Then
            Me.ButtonAddAccept.Enabled = False
        End If
    End Sub
    '
    Private Sub BttPhotoSelect_Click(sender As Object, e As EventArgs) Handles BttPhotoSelect.Click
        ' The photo kept so far, put back when a clashing name is not renamed.
        vPrepodPhoto = Me.TxBoxPHOTO.Text
        FilePathMoveStart = Me.OFDPhotoSelect.FileName
        ' If the dialog is cancelled, none of the photo state changes.
        If Me.OFDPhotoSelect.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.TxBoxPHOTO.Text = Me.OFDPhotoSelect.SafeFileName
            '
            'Проверка на дурака - пишем 'no-image-prepod.png'
            If Me.TxBoxPHOTO.Text = "no-image-prepod.png" Then
                ' The reserved name stays in TxBoxPHOTO and the preview is left as it was, so
                ' Accept treats this choice like no photo and copies nothing.
                MsgBox("Выбранный файл зарезервирован программой.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Else
                'Контроль одноименных файлов на диске
                If File.Exists(FlPthPhoto & Me.TxBoxPHOTO.Text) = True Then
                    Dim VOpenInExpl As MsgBoxResult
                    VOpenInExpl = MsgBox("Не возможно использовать выбранный файл, так как." & vbCrLf &
                                         "файл с таким именем уже используется." & vbCrLf &
                                         "Для продолжения необходимо изменить имя выбранного файла." & vbCrLf & vbCrLf &
                                         "'Ok' - Изменить имя файла, 'ОТМЕНА' - не изменять и выйти.",
                                          MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    ' An OkCancel box returns only Ok or Cancel, so both branches exit and the
                    ' preview is not loaded on a name clash.
                    If VOpenInExpl = MsgBoxResult.Ok Then
                        Me.PanelNewNamePhoto.Visible = True
                        Me.PanelNewNamePhoto.Enabled = True
                        Me.PanelNewNamePhotoShadow.Visible = True
                        Me.PanelNewNamePhotoShadow.Enabled = True
                        GrBoxPrepodAdd.Enabled = False
                        Me.TxBoxNewNamePhoto.Focus()
                        Exit Sub
                    ElseIf VOpenInExpl = MsgBoxResult.Cancel Then
                        Me.TxBoxPHOTO.Text = vPrepodPhoto
                        Me.OFDPhotoSelect.FileName = FilePathMoveStart
                        Exit Sub
                    End If
                Else 'Нет таких файлов на диске.
                    Me.TxBoxPHOTO.Text = Me.OFDPhotoSelect.SafeFileName
                    ' Image.FromFile keeps its file locked until the image is disposed, so the old
                    ' preview is released only after the new one is shown.
                    Dim OldPhoto As Image = PicBoxPrepodPhoto.Image
                    PicBoxPrepodPhoto.Image = Image.FromFile(Me.OFDPhotoSelect.FileName)
                    If OldPhoto IsNot Nothing Then OldPhoto.Dispose()
                    Application.DoEvents()
                End If
            End If
        End If
    End Sub
    'BUTTON APPLY NEW NAME FOR PHOTO
    Private Sub BttNewNamePhotoOk_Click(sender As Object, e As EventArgs) Handles BttNewNamePhotoOk.Click
        ' The candidate is prefix, underscore, then the chosen name; for example, prefix "2" and
        ' "ivanov.jpg" give "2_ivanov.jpg", and an empty prefix gives "_ivanov.jpg".
        If File.Exists(FlPthPhoto & Me.TxBoxNewNamePhoto.Text & "_" & Me.TxBoxPHOTO.Text) Then
            MsgBox("Файл с именем " & Me.TxBoxNewNamePhoto.Text & "_" & Me.TxBoxPHOTO.Text & " уже существует. Укажите другой префикс для придания уникальности имени файла.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            ' On a clash the panel stays open and the prefix is cleared for another try.
            Me.TxBoxNewNamePhoto.Text = ""
            Me.TxBoxNewNamePhoto.Focus()
        Else
            Me.PanelNewNamePhoto.Visible = False
            Me.PanelNewNamePhoto.Enabled = False
            Me.PanelNewNamePhotoShadow.Visible = False
            Me.PanelNewNamePhotoShadow.Enabled = False
            Me.TxBoxPHOTO.Text = Me.TxBoxNewNamePhoto.Text & "_" & Me.TxBoxPHOTO.Text
            '
            GrBoxPrepodAdd.Enabled = True
            Dim OldPhoto As Image = PicBoxPrepodPhoto.Image
            ' The preview loads from the source path, because the prefixed file does not exist
            ' until Accept copies it.
            PicBoxPrepodPhoto.Image = Image.FromFile(Me.OFDPhotoSelect.FileName)
            If OldPhoto IsNot Nothing Then OldPhoto.Dispose()
            Application.DoEvents()
        End If
    End Sub
    '
    'Add new element to Database
    Private Sub ButtonAddAccept_Click(sender As Object, e As EventArgs) Handles ButtonAddAccept.Click
        'For  NULL fields Contents - 'PHOTO'
        If Me.TxBoxPHOTO.Text = "" Then
            ' An empty photo name falls back to the placeholder, which the copy step below skips.
            Me.TxBoxPHOTO.Text = "no-image-prepod.png"
        End If
        Application.DoEvents()
        Dim MySqlCmdInsertNewElement As OleDbCommand
        Dim MySqlDaInsertNewElement As OleDbDataAdapter
        Dim SQLStrExist As String = "SELECT [fio] FROM [Prepody] WHERE [Prepody].[fio]=?"
        Dim MySqlCmdExist As OleDbCommand
        MySqlCmdExist = New OleDbCommand(SQLStrExist, LclConStr)
        ' OleDb binds "?" markers by position, so the order of AddWithValue calls must match the
        ' order of the markers; the "@" names are only labels.
        MySqlCmdExist.Parameters.AddWithValue("@fio", Me.TxBoxFIO.Text)
        MySqlDaInsertNewElement = New OleDbDataAdapter(MySqlCmdExist)
        Dim dtTestIfExist As DataTable = New DataTable()
        MySqlDaInsertNewElement.Fill(dtTestIfExist)
        'PRE-INSERT CHECKS
        If dtTestIfExist.Rows.Count > 0 Then
            MsgBox("Не допускается создание записей о новых преподавателях с полностью одинаковым Ф.И.О." & vbCrLf &
                   "Можно добавить к Ф.И.О. нового преподавателя цифру...", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else 'обработка INSERT INTO
            MySqlCmdInsertNewElement = New OleDbCommand("INSERT INTO [Prepody] ([fio],[kabinet],[photo]) VALUES (?,?,?)", LclConStr)
            MySqlCmdInsertNewElement.Parameters.AddWithValue("@fio", Me.TxBoxFIO.Text)
            MySqlCmdInsertNewElement.Parameters.AddWithValue("@kabinet", Me.TxBoxKABINET.Text)
            MySqlCmdInsertNewElement.Parameters.AddWithValue("@photo", Me.TxBoxPHOTO.Text)
            Try 'Пробуем подключится к базе и внедрить нового преподавателя.
                ' The connection is opened and closed around this one command; on failure it is
                ' closed, the form stays open and no file is copied.
                LclConStr.Open()
                MySqlCmdInsertNewElement.ExecuteNonQuery()
                LclConStr.Close()
            Catch ex As Exception
                LclConStr.Close()
                MsgBox("Не удалось добавить запись о новом преподавателе в базу данных." & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                Exit Sub
            End Try
            'Копируем выбранный файл в каталог с фотографиями - при условии, что фотографии не было.
            If Me.TxBoxPHOTO.Text <> "no-image-prepod.png" Then
                'Копируем файл с новым именем в каталог с фотографиями
                ' The record is in already, so a failed copy is reported and the add goes on.
                Try
                    ' File.Copy does not overwrite by default, so a file that appeared under this
                    ' name after it was checked makes the copy fail and triggers the message.
                    File.Copy(Me.OFDPhotoSelect.FileName, FlPthPhoto & Me.TxBoxPHOTO.Text)
                Catch ex As Exception
                    MsgBox("Не удалось скопировать фотографию преподавателя в каталог фотографий." & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                End Try
                Application.DoEvents()
            End If
            'MSG.Informational
            MsgBox("Новые сведения успешно внесены в базу данных.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            'FORM CLOSE
            Me.Close()
        End If
    End Sub
    '
    'BUTTON ApplYNewNamePhoto CANCEL
    Private Sub ButtonNewNamePhotoCancel_Click(sender As Object, e As EventArgs) Handles ButtonNewNamePhotoCancel.Click
        ' Restores the name and source path saved before the dialog opened. The preview needs no
        ' change because the clash path never replaced it.
        Me.TxBoxPHOTO.Text = vPrepodPhoto
        Me.OFDPhotoSelect.FileName = FilePathMoveStart
        Me.PanelNewNamePhoto.Enabled = False
        Me.PanelNewNamePhoto.Visible = False
        Me.PanelNewNamePhotoShadow.Enabled = False
        Me.PanelNewNamePhotoShadow.Visible = False
        GrBoxPrepodAdd.Enabled = True
    End Sub
#End Region
End Class
