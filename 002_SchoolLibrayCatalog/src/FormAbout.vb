Public Class FormAbout
    Private Sub Me_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = MouseButtons.Left Then
            Me.WndProc(Message.Create(Me.Handle, &HA1, New IntPtr(2), IntPtr.Zero))
            Me.Capture = False
        End If
    End Sub

    ''' <summary>
    ''' Unload entry is logged, FormGeneral is enabled and focused again, then the form disposes
    ''' itself and forces a garbage collection.
    ''' </summary>
    Private Sub FormAbout_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If LogEnabled Then
            ' Each write opens the log path in append mode as UTF-8, and Using closes it at once,
            ' so no handle stays open between entries.
            Using writer As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                ' The leading line break puts a blank line before the unload entry in the log.
                writer.WriteLine(vbCrLf & TimeString & "  FormAbout unLoad - Ok.")
            End Using
        End If
        FormGeneral.Enabled = True : FormGeneral.Focus()
        Dispose() : GC.Collect()
    End Sub

    Private Sub FormAbout_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Both version labels take shared values, and nothing on this form changes them.
        LblVersionPrg.Text = LclVersSlc : LblVersionPrh.Text = LclVersFPU
        If LogEnabled Then
            Using writer As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                writer.WriteLine(TimeString & "  FormAbout Load - Ok.")
            End Using
        End If
    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        ' The label's own text is the launch target, so it must hold something the shell can open.
        Process.Start(LinkLabel4.Text)
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(LinkLabel1.Text)
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start(LinkLabel2.Text)
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' This link ignores its label text and always opens a fixed address.
        Process.Start("https://mail.ru/")
    End Sub

    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub

    Private Sub TxBoxPoInfo_MouseClick(sender As Object, e As MouseEventArgs) Handles TxBoxPoInfo.MouseClick
        ' The info panel opens only if the click leaves text selected, because entering the box
        ' clears any selection.
        If TxBoxPoInfo.SelectionLength > 0 Then
            PanMeInfo.Visible = True
        End If
    End Sub

    Private Sub TxBoxPoInfo_MouseEnter(sender As Object, e As EventArgs) Handles TxBoxPoInfo.MouseEnter
        TxBoxPoInfo.Focus() : TxBoxPoInfo.BackColor = Color.Gainsboro : TxBoxPoInfo.SelectionLength = 0
    End Sub

    Private Sub TxBoxPoInfo_MouseLeave(sender As Object, e As EventArgs) Handles TxBoxPoInfo.MouseLeave
        TxBoxPoInfo.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub BttPanInfoClose_MouseEnter(sender As Object, e As EventArgs) Handles BttPanInfoClose.MouseEnter
        ' Just hovering over the close button hides the panel and clears the selection, so no
        ' click is needed.
        TxBoxPoInfo.SelectionLength = 0 : TxBoxPoInfo.Focus() : PanMeInfo.Visible = False
    End Sub
End Class
