Partial Public Class FormGeneral
    Inherits System.Windows.Forms.Form

    'Делегаты для Control.Invoke: загрузка страниц во встроенные браузеры в потоке формы
    Private Delegate Sub BrInvk()
    Private Delegate Sub DoSeMkDevelop()

    'Меню «Сканер»: панель «Сканер штрихкода» (PanBarCode) открывается и закрывается (кнопка X - Button1)
    Private Sub РаботатьСоСканеромToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles РаботатьСоСканеромToolStripMenuItem.Click
        PanBarCode.Visible = True
        PanBarCode.BringToFront()
    End Sub

    Private Sub РаботатьБезСканераToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles РаботатьБезСканераToolStripMenuItem.Click, Button1.Click
        PanBarCode.Visible = False
    End Sub
End Class
