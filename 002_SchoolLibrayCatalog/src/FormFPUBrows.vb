' Hosts a WebBrowser that opens the address in VariablesKit.FrmFpuWWW1 on load and from the home
' button, and mirrors each loaded URL into TxBoxAddress. BackStep keeps one back address:
' Navigating copies the address box into it before Navigated overwrites the box. Load and close
' append lines to the log file when logging is enabled, and closing re-enables FormFPU.
Imports System.IO

Public Class FormFPUBrows
    ''' <summary>
    ''' True after the state button maximized the window, False after it restored it; Load resets it
    ''' to False.
    ''' </summary>
    Private MinMax As Boolean
    ''' <summary>
    ''' Holds a single address, copied from TxBoxAddress when a navigation starts.
    ''' </summary>
    Private BackStep As String

    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = MouseButtons.Left Then
            ' While the left button is held during a move, a message built from the form's own
            ' handle goes to WndProc, then mouse capture is released.
            WndProc(Message.Create(Handle, 161, 2, 0))
            Capture = False
        End If
    End Sub

    Private Sub FormFPUBrows_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If VariablesKit.LogEnabled = True Then
            ' Opens in append mode, so each session adds lines to the existing log.
            Using LogFileW As New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileW.WriteLine(TimeString & "  FormFPUBrows unLoad - Ok.")
            End Using
        End If
        ' Runs on every close, whichever way the form is closed.
        FormFPU.Enabled = True
    End Sub

    Private Sub FormFPUBrows_Load(sender As Object, e As EventArgs) Handles Me.Load
        MinMax = False
        If VariablesKit.LogEnabled = True Then
            Using LogFileW As New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileW.WriteLine(vbCrLf & TimeString & "  FormFPUBrows Load - Ok.")
            End Using
        End If
        WebBrowser.Navigate(VariablesKit.FrmFpuWWW1)
    End Sub

    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
        Close()
    End Sub


    Private Sub BttWinState_Click(sender As Object, e As EventArgs) Handles BttWinState.Click
        If MinMax = False Then
            WindowState = FormWindowState.Maximized
            MinMax = True
        Else
            WindowState = FormWindowState.Normal
            MinMax = False
        End If
    End Sub

    Private Sub BttWinState_MouseEnter(sender As Object, e As EventArgs) Handles BttWinState.MouseEnter
        PanBttWinState.BringToFront()
        ' MouseLeave puts the caption back to "//".
        BttWinState.Text = "| |"
    End Sub

    Private Sub BttWinState_MouseLeave(sender As Object, e As EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub

    Private Sub BttClose_MouseEnter(sender As Object, e As EventArgs) Handles BttClose.MouseEnter
        PanBttClose.BringToFront()
    End Sub

    Private Sub WebBrowser_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser.DocumentCompleted
        ' Navigated sets the same text, so the box follows redirects and frame loads too.
        TxBoxAddress.Text = WebBrowser.Url.ToString
    End Sub

    Private Sub WebBrowser_Navigated(sender As Object, e As WebBrowserNavigatedEventArgs) Handles WebBrowser.Navigated
        TxBoxAddress.Text = WebBrowser.Url.ToString
    End Sub

    Private Sub BttGoHome_Click(sender As Object, e As EventArgs) Handles BttGoHome.Click
        WebBrowser.Navigate(VariablesKit.FrmFpuWWW1)
        TxBoxAddress.Text = VariablesKit.FrmFpuWWW1
    End Sub

    Private Sub BttGoBack_Click(sender As Object, e As EventArgs) Handles BttGoBack.Click
        ' Only one step is kept: at A, open B (BackStep=A); Back goes to A and sets BackStep=B, so
        ' Back again returns to B.
        WebBrowser.Navigate(BackStep)
    End Sub

    Private Sub WebBrowser_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles WebBrowser.Navigating
        BackStep = TxBoxAddress.Text
    End Sub

End Class
