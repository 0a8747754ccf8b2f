' A dialog that lets the user edit a note for FormOtchtObmen. On load it copies the name, author
' and class captions from FormOtchtObmen's transit labels. Accepting writes the note back into
' FormOtchtObmen.LblTransitNote, while closing with BttClose empties that label. Load and unload
' are appended to the log file when logging is enabled.
Imports System.IO

Public Class FormOtchtObmenSetEditor

    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' WM_NCLBUTTONDOWN (&HA1) with HTCAPTION (2) makes Windows treat a left-button drag
        ' anywhere on the form as a title-bar drag, so the window moves. Capture is released
        ' afterwards so the form does not keep the mouse.
        Call Me.WndProc(Message.Create(Me.Handle, &HA1, New IntPtr(2), IntPtr.Zero))
        Me.Capture = False
    End Sub
  
  
    Private Sub FormOtchtObmenSetEditor_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If VariablesKit.LogEnabled = True Then
            Using st As New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                st.WriteLine(TimeString & "  " & "FormOtchtObmenSetEditor unLoad - Ok.")
            End Using
        End If
        Me.Dispose()
        GC.Collect()

    End Sub

    Private Sub FormOtchtObmenSetEditor_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LblUchName.Text = FormOtchtObmen.LblTransitUchName.Text
        LblAutor.Text = FormOtchtObmen.LblTransitAutor.Text
        LblKlass.Text = FormOtchtObmen.LblTransitKlass.Text
        If VariablesKit.LogEnabled = True Then
            Using st As New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                ' The leading newline separates each session's log entries from the previous ones.
                st.WriteLine(vbNewLine & TimeString & "  " & "FormOtchtObmenSetEditor Load - Ok.")
            End Using
        End If
    End Sub

    Private Sub TxtBoxNote_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBoxNote.GotFocus
        TxtBoxNote.BackColor = Color.FromArgb(255, 255, 230)
    End Sub

    Private Sub TxtBoxNote_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBoxNote.LostFocus
        TxtBoxNote.BackColor = Color.FromArgb(255, 255, 255)
    End Sub
    
    Private Sub BttAcceptCanged_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttAcceptCanged.Click
        ' An empty note gets a fixed Russian text meaning no additional information.
        ' Whitespace-only text is not empty here and is passed on unchanged.
        If TxtBoxNote.Text = "" Then
            FormOtchtObmen.LblTransitNote.Text = "Дополнительная информация отсутствует"
        Else
            FormOtchtObmen.LblTransitNote.Text = TxtBoxNote.Text
        End If
        Me.Close()
    End Sub
    Private Sub FormOtchtObmenSetEditor_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Same caption-drag technique as Me_MouseMove.
        Call Me.WndProc(Message.Create(Me.Handle, &HA1, New IntPtr(2), IntPtr.Zero))
        Me.Capture = False
    End Sub

    Private Sub BttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClose.Click
        ' Cancelling also erases any note set earlier, not just this edit.
        FormOtchtObmen.LblTransitNote.Text = ""
        Me.Close()
    End Sub
End Class
