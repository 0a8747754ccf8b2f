' Moves focus to each of two grids and a list view whenever the mouse pointer enters it, so it
' takes keyboard input without a click.
Imports MySql.Data.MySqlClient
Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This handler is wired only to DgvPrdmtAll17.
    ''' </summary>
    Private Sub DgvPrdmtAll_MouseEnter(sender As Object, e As EventArgs) Handles DgvPrdmtAll17.MouseEnter
        DgvPrdmtAll17.Focus()
    End Sub
    Private Sub DgvPrdmtAll13_MouseEnter(sender As Object, e As EventArgs) Handles DgvPrdmtAll13.MouseEnter
        DgvPrdmtAll13.Focus()
    End Sub
    Private Sub LVwParllAll_MouseEnter(sender As Object, e As EventArgs) Handles LVwParllAll.MouseEnter
        LVwParllAll.Focus()
    End Sub
End Class
