''' <summary>
''' Takes a PIN in a small dialog: the accept button copies the typed text into the shared
''' PINtxtBody, and every close sets WhitePINok and, when logging is on, appends an unload entry.
''' </summary>
Public Class FormPinInput
    'Прием пинкода
    Private Sub BttPINaccept_Click(sender As Object, e As EventArgs) Handles BttPINaccept.Click
        PINtxtBody = TxtBoxPinInput.Text
        Me.Close()
    End Sub

    Private Sub FormPinInput_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' This runs on any close, including the window's close button, while PINtxtBody changes
        ' only through the accept button.
        WhitePINok = True
        If LogEnabled = True Then
            ' True opens the log in append mode, one write per entry.
            Using sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  FormPinInput unLoad - Ok.")
            End Using
        End If
    End Sub

    Private Sub FormPinInput_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If LogEnabled = True Then
            Using sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(vbCrLf & TimeString & "  FormPinInput Load - Ok.")
            End Using
        End If
    End Sub

    Private Sub FormPinInput_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus is set in Shown because the text box can't take focus in Load, before the form is
        ' visible.
        TxtBoxPinInput.Focus()
    End Sub
End Class
