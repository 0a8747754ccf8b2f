''' <summary>
''' Shown by FormChat_Load for a moment: maximized, it measures the user's working screen area into
''' FrmSZSizX and FrmSZSizY.
''' </summary>
Public Class FormScreenSize
    Inherits System.Windows.Forms.Form

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ShowInTaskbar = False
        Opacity = 0
        StartPosition = FormStartPosition.Manual
    End Sub

    Private Sub FormScreenSize_Load(sender As Object, e As EventArgs) Handles Me.Load
        Bounds = Screen.FromControl(Me).WorkingArea
        FrmSZSizX = Width : FrmSZSizY = Height
    End Sub
End Class
