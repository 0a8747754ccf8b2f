' Routes clicks on the form's BttAddBookSelected button to OtchetAddBook, passing no event
' details.
Imports System.Data.OleDb
Imports unvell.ReoGrid

Partial Public Class FormOtchtPotrebnost
   Inherits System.Windows.Forms.Form

   Private Sub BttAddBookSelected_Click(sender As Object, e As EventArgs) Handles BttAddBookSelected.Click
      OtchetAddBook()
   End Sub
End Class
