''' <summary>
''' Shows a password prompt, checks the typed text against UserPinVal, and reports the outcome
''' through the shared flags PassOkWait (correct password) or PassErWait (user gave up) before
''' closing. Wrong entries are counted in Popytka, and the fifth one locks the input panel for 15
''' seconds via ProcPause, after which counting starts again. Each step is appended to the UTF-8 log
''' file at LogFilePth when LogEnabled is set. On close the form fades out, reactivates FormGeneral
''' and disposes itself.
''' </summary>
Public Class FormPassRequest

    Private SizeX As Integer
    Private SizeY As Integer
    Private LocateX As Integer
    Private LocateY As Integer
    ''' <summary>
    ''' Number of wrong entries since the form loaded or since the last lockout; ProcPause resets it
    ''' to zero.
    ''' </summary>
    Private Popytka As Integer
    ''' <summary>
    ''' Time of the fifth wrong entry, which ProcPause measures its 15-second wait from.
    ''' </summary>
    Private PauseStart As DateTime

    Private Sub FormPassRequest_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If LogEnabled = True Then
            Using Sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                Sw.WriteLine(TimeString + "  FormPassRequest unload - ok.")
            End Using
        End If
        FormGeneral.Activate()
        Me.Dispose()
        GC.Collect()

    End Sub

    Private Sub FormPassRequest_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Steps opacity from 1 down to 0 in eight steps of 1/7.
        For k As Integer = 7 To 0 Step -1
            Me.Opacity = k / 7
        Next k
    End Sub

    Private Sub FormPassRequest_Load(sender As Object, e As EventArgs) Handles Me.Load
        If LogEnabled = True Then
            Using Sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                Sw.WriteLine(vbNewLine + TimeString + "  Вход в программу защищен паролем. Запрашиваем пароль...")
                Sw.WriteLine(TimeString + "  FormPassRequest Load - Ok.")
            End Using
        End If
        SizeX = Me.Size.Width
        SizeY = Me.Size.Height
        ' Centres PanBorder in the form; e.g. form width 400 and panel width 200 give X = 100.
        LocateX = CInt((SizeX - PanBorder.Size.Width) / 2)
        LocateY = CInt((SizeY - PanBorder.Size.Height) / 2)
        Me.PanBorder.Location = New Point(LocateX, LocateY)
        Popytka = 0
        If LogEnabled = True Then
            Using Sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                Sw.WriteLine(TimeString + "  FormPassRequest load - ok.")
            End Using
        End If
    End Sub

    Private Sub BttAccept_Click(sender As Object, e As EventArgs) Handles BttAccept.Click
        If TextBoxPass.Text = UserPinVal Then
            If LogEnabled = True Then
                Using Sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    Sw.WriteLine(TimeString + "  Введен правильный пароль. Вход разрешен.")
                End Using
            End If
            PassOkWait = True
            Me.Close()
        Else
            Popytka = Popytka + 1
            ' Clearing the box and disabling the button forces a fresh entry; TextChanged
            ' re-enables the button once text is typed.
            TextBoxPass.Text = ""
            BttAccept.Enabled = False
            If LogEnabled = True Then
                Using Sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    Sw.WriteLine(TimeString + "  " + CStr(Popytka) + "-я неудачная попытка ввода пароля. Вход запрещен.")
                End Using
            End If
            ' Equality fires on exactly the fifth failure, and because ProcPause resets the
            ' counter, every later fifth failure locks again.
            If Popytka = 5 Then
                PauseStart = Now
                Me.PanBorder.Enabled = False
                Me.LblBlocked.Visible = True
                ProcPause()
            End If
        End If
    End Sub

    Private Sub TextBoxPass_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPass.TextChanged
        ' Clearing the text leaves the button state unchanged, so only a failed attempt disables
        ' it.
        If TextBoxPass.Text <> "" Then
            Me.BttAccept.Enabled = True
        End If
    End Sub

    Friend Sub ProcPause()
        If LogEnabled = True Then
            Using Sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                Sw.WriteLine(TimeString + "  Совершено пять ошибок. Пауза - 15 секунд.")
            End Using
        End If
        ' Waits until DateDiff reports 15 whole seconds since PauseStart, pumping messages so the
        ' form keeps repainting while the panel is disabled.
        Do While DateDiff(DateInterval.Second, PauseStart, Now) < 15
            Application.DoEvents()
            Application.DoEvents()
            Application.DoEvents()
        Loop
        Popytka = 0
        Me.LblBlocked.Visible = False
        Me.PanBorder.Enabled = True
    End Sub

    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
        ' Set before the message box and Close, so the flag already holds when FormClosed runs.
        PassErWait = True
        If LogEnabled = True Then
            Using Sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                Sw.WriteLine(TimeString + "  Отказ ввода пароля. Завершение работы программы.")
            End Using
        End If
        MsgBox("Пароль не введен. Завершение работы программы.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Me.Close()
    End Sub
End Class
