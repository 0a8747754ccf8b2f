' Shows a book cover enlarged and, when the book edit form is open, lets the user replace that
' cover file with a picture of their own. Load reads the file named by the shared ImgZoomCvr (or a
' fallback picture) into PicBoxCOVER. BttImgEdit_Click checks a chosen file, shows it, deletes the
' old cover, refreshes FormBooksEdit's preview and copies the new file to the ImgZoomCvr path.
' While the form is open the shared FormIMGZoomOpen flag is True, and on close it re-enables
' whichever calling forms have their own shared open flags set.
Imports System.IO
Imports System.Threading

Public Class FormIMGZoom
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'При помощи этой программной формы Администратор может изменять изображения обложек (на "свои").
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Me_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Runs on mouse moves over the form with the left button held and passes this message to the form's own
        ' WndProc, then releases mouse capture.
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        Me.WndProc(System.Windows.Forms.Message.Create(Me.Handle, 161, New IntPtr(2), IntPtr.Zero))
        Me.Capture = False
    End Sub
    ''' <summary>
    ''' Re-enables each caller whose open flag is set. The flags are checked one by one rather than
    ''' as alternatives, so several calling forms can be re-enabled at once.
    ''' </summary>
    Private Sub FormIMGZoom_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If FormBooksAddOpen = True Then
            FormBooksAdd.Enabled = True
        End If
        If FormBooksCardOpen = True Then
            FormBooksCard.Enabled = True
        End If
        If FormBooksEditOpen = True Then
            FormBooksEdit.Enabled = True
        End If
        If FormBooksGrantOpen = True Then
            FormBooksGranted.Enabled = True
        End If
        If FormBooksSpisanieOpen = True Then
            FormBooksSpisanie.Enabled = True
        End If
        ' Cleared before logging and disposal so other forms see this window as closed from here
        ' on.
        FormIMGZoomOpen = False
        If LogEnabled = True Then
            Using Writer As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                Writer.WriteLine(TimeString & "  FormIMGZoom unLoad - Ok.")
            End Using
        End If
        Me.Dispose()
        System.GC.Collect()
    End Sub
    ''' <summary>
    ''' Drops the picture box's reference to the cover bitmap while the form is closing. Any error
    ''' from this is ignored so closing always goes on.
    ''' </summary>
    Private Sub FormIMGZoom_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            PicBoxCOVER.Image = Nothing
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Opens the cover through a FileStream and copies it into a new Bitmap. GDI+ needs the stream
    ''' of an image made by Image.FromStream to stay open, so the copy lets the stream be closed and
    ''' leaves the cover file unlocked. BttImgEdit_Click relies on that when it deletes ImgZoomCvr.
    ''' </summary>
    Private Sub FormIMGZoom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If File.Exists(ImgZoomCvr) Then
            Dim fs As FileStream = New FileStream(ImgZoomCvr, FileMode.Open, FileAccess.Read)
            Using StreamImg As Image = Image.FromStream(fs)
                PicBoxCOVER.Image = New Bitmap(StreamImg)
            End Using
            fs.Close()
        Else
            ' Fallback when the cover file is missing: a picture named by FlPthCover with
            ' "_noimg.png" appended. This path is opened without an existence check.
            Dim fs As FileStream = New FileStream(FlPthCover & "_noimg.png", FileMode.Open, FileAccess.Read)
            Using StreamImg As Image = Image.FromStream(fs)
                PicBoxCOVER.Image = New Bitmap(StreamImg)
            End Using
            fs.Close()
        End If
        ' The replace-cover panel is shown only when the form was opened while the book edit form
        ' is open.
        If FormBooksEditOpen = True Then
            PanBttImgEdit.Visible = True
        End If
        FormIMGZoomOpen = True
        If LogEnabled = True Then
            Using Writer As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                Writer.WriteLine(vbCrLf & TimeString & "  FormIMGZoom Load - Ok.")
            End Using
        End If
    End Sub
    Private Sub PicBoxCOVER_Click(sender As Object, e As System.EventArgs) Handles PicBoxCOVER.Click
        Me.Close()
    End Sub
    Private Sub BttMeClose_Click(sender As Object, e As System.EventArgs) Handles BttMeClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Ends in Me.Close on every path that reaches the end, including a cancelled file dialog. The
    ''' early Exit Sub branches leave the form open.
    ''' </summary>
    Private Sub BttImgEdit_Click(sender As System.Object, e As System.EventArgs) Handles BttImgEdit.Click
        If LogEnabled = True Then
            Using Writer As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                Writer.WriteLine(vbCrLf & TimeString & "  Выбор нового изображения для замены обложки учебника " & ImgZoomCvr)
            End Using
        End If
        If OpnFileDlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim FlPth As String = OpnFileDlg.FileName
            Dim bmpFilez As System.Drawing.Bitmap = Nothing
            ' Starts as False, so both a rejected size and an exception while opening the file
            ' lead to the exit at the SizeOk check below.
            Dim SizeOk As Boolean
            Try
                bmpFilez = New System.Drawing.Bitmap(OpnFileDlg.FileName)
                ' Either limit alone rejects the file. For example, 450 high by 380 wide passes.
                ' 501 high, or 401 wide, fails.
                If bmpFilez.Height > 500 Or bmpFilez.Width > 400 Then
                    MsgBox("Не следует выбирать большой графический файл. Это сильно замедлит работу программы." & vbCrLf & "Уменьшите данное, или выберите другое изображение обложки." & vbCrLf & "Высота - не более 500 пкс, ширина - не более 400 пкс.", vbInformation, "Школьная БИБЛИОТЕКА")
                    If LogEnabled = True Then
                        Using Writer As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            Writer.WriteLine(vbCrLf & TimeString & "  Для обложки учебника выбран слишком большой файл. Изменения не приняты..." & ImgZoomCvr)
                        End Using
                    End If
                    SizeOk = False
                    ' Leaves the Try through Finally, so the probe bitmap is still disposed and
                    ' the chosen file is released before it is opened again below.
                    Exit Try
                Else
                    SizeOk = True
                End If
            Catch ex As Exception
                MsgBox("Не удалось открыть данный файл. Возможно он занят другим приложением.", vbExclamation, "Школьная БИБЛИОТЕКА")
                If LogEnabled = True Then
                    Using Writer As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        Writer.WriteLine(vbCrLf & TimeString & "  Не удалось открыть выбранный файл изображения..." & vbCrLf & Strings.Left(ex.ToString, 250))
                    End Using
                End If
            Finally
                If bmpFilez IsNot Nothing Then
                    bmpFilez.Dispose()
                End If
            End Try
            If SizeOk = False Then
                Exit Sub
            End If
            ' Compares the last four characters exactly. "C:\a.jpg" passes, while "C:\a.JPG" or
            ' "C:\a.jpeg" (last four "jpeg") are refused.
            Select Case Strings.Right(FlPth, 4)
                Case ".jpg", ".bmp"
                Case Else
                    MsgBox("Вы пытаетесь открыть файл недопустимого формата." & vbCrLf & "Возможно выбрать только графические файлы (формат .jpg и .bmp)", vbInformation, "Школьная БИБЛИОТЕКА")
                    Exit Sub
            End Select
            ' A plain string comparison of full paths. The same file reached through a differently
            ' written path is not caught here.
            If FlPth = ImgZoomCvr Then
                MsgBox("Выбранный файл уже является обложкой этого учебника.", vbInformation, "Школьная БИБЛИОТЕКА")
                If LogEnabled = True Then
                    Using Writer As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        Writer.WriteLine(vbCrLf & TimeString & "  Выбранный файл уже является обложкой этого учебника.. Действие отменено...")
                    End Using
                End If
                Exit Sub
            End If
            Try
                ' Hides the old picture before the old cover file is deleted further down. The
                ' chosen file is loaded into PicBoxCOVERNew by the same stream-copy method as in
                ' Load, so the file stays unlocked.
                PicBoxCOVER.Image = Nothing
                PicBoxCOVER.Visible = False
                Dim fs As FileStream = New FileStream(FlPth, FileMode.Open, FileAccess.Read)
                Using StreamImg As Image = Image.FromStream(fs)
                    PicBoxCOVERNew.Image = New Bitmap(StreamImg)
                End Using
                fs.Close()
                PicBoxCOVERNew.Visible = True
                ' Pumps messages, then pauses for half a second, so the user sees the new picture
                ' before the file work starts.
                System.Windows.Forms.Application.DoEvents()
                Thread.Sleep(500)
                System.Windows.Forms.Application.DoEvents()
                PanBttImgEdit.Visible = False
                PanBttImgEdit.Enabled = False
                ' The old cover is deleted first. The File.Copy below then writes the chosen file
                ' to the same path.
                If File.Exists(ImgZoomCvr) Then
                    File.Delete(ImgZoomCvr)
                End If
                System.Windows.Forms.Application.DoEvents()
                ' Shows the new picture on the edit form right away, loaded again from the chosen
                ' file.
                Dim fb As FileStream = New FileStream(FlPth, FileMode.Open, FileAccess.Read)
                Using StreamImg As Image = Image.FromStream(fb)
                    FormBooksEdit.PicBoxCoversCenaKolvo.Image = New Bitmap(StreamImg)
                End Using
                fb.Close()
                If LogEnabled = True Then
                    Using Writer As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        Writer.WriteLine(vbCrLf & TimeString & "  Изображение обложки успешно изменено на пользовательское...")
                    End Using
                End If
            Catch ex As Exception
                ' This catch covers every step of the Try above, not only the deletion. Whatever
                ' failed, the message reports a deletion problem, and execution still goes on to
                ' the copy below.
                MsgBox("Не удалось удалить исходное изображение обложки.", vbInformation, "Школьная БИБЛИОТЕКА")
                If LogEnabled = True Then
                    Using Writer As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        Writer.WriteLine(vbCrLf & TimeString & "  Не удалось удалить исходное изображение обложки. Действие отменено..." & vbCrLf & Strings.Left(ex.ToString, 250))
                    End Using
                End If
            End Try
            Try
                ' Overwrite is allowed, so the copy also succeeds if the old cover could not be
                ' deleted. Here the cover file itself gets the chosen picture, while the previous
                ' block only changed what is shown on screen.
                File.Copy(FlPth, ImgZoomCvr, True)
            Catch ex As Exception
                MsgBox("Не удалось скопировать выбранное изображение в папку хранения обложек.", vbInformation, "Школьная БИБЛИОТЕКА")
                If LogEnabled = True Then
                    Using Writer As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        Writer.WriteLine(vbCrLf & TimeString & "  Не удалось скопировать выбранное изображение в папку хранения обложек..." & vbCrLf & Strings.Left(ex.ToString, 250))
                    End Using
                End If
            End Try
        End If
        ' Closing runs FormClosing and FormClosed, which re-enable the calling forms and clear
        ' FormIMGZoomOpen.
        Me.Close()
    End Sub
End Class
