''' <summary>
''' Small help window for the FPU form. Loading and closing are appended to the log file when
''' logging is on. Closing by the button, by losing focus or by the link always re-enables and
''' refocuses FormFPU. A left-button drag anywhere on the form moves it. The link opens the main
''' help viewer if it is not open and shows the FPU quick-help page.
''' </summary>
Public Class FormFPUHelp
    Private Sub FormFPUHelp_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If LogEnabled Then
            ' Append mode with UTF-8; the Using block releases the file after each line.
            Using LogWriter As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWriter.WriteLine(TimeString & "  FormFPUHelp unLoad - Ok.")
            End Using
        End If
        FormFPU.Enabled = True 'разблокируем форму ФПУ, чтобы можно было работать с программой при ее закрытии
        FormFPU.Focus()
        Me.Dispose()
    End Sub
    Private Sub FormFPUHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If LogEnabled Then
            Using LogWriter As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWriter.WriteLine(vbCrLf & TimeString & "  FormFPUHelp Load - Ok.")
            End Using
        End If
    End Sub
    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' Standard Win32 non-client button-down on the caption, letting Windows drag the form.
            Me.WndProc(Message.Create(Me.Handle, &HA1, CType(2, IntPtr), CType(0, IntPtr)))
            Me.Capture = False
        End If
    End Sub
    Private Sub BttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub
    Private Sub FormFPUHelp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ' Any click outside the window therefore dismisses the help.
        Me.Close()
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        If Not HelperOpen Then
            ' Opening the viewer through its menu item; DoEvents lets that finish before
            ' navigation.
            FormGeneral.mnuHotHelp.PerformClick()
            Application.DoEvents()
        End If
        ' The relative page is concatenated directly, so AddresHELP must end with a path
        ' separator.
        FormGeneral.WebBrHelp.Navigate(AddresHELP & "quick\14_fpu.html")
        Me.Close()
    End Sub
End Class
