' Binds the BttGoNextKlass button's Click event to a handler in this partial form class.
Partial Public Class FormAbnmntUchn
    Inherits Form

#Region "Переход между классами"

    Private Sub BttGoNextKlass_Click(sender As Object, e As EventArgs) Handles BttGoNextKlass.Click

    End Sub

#End Region

End Class
