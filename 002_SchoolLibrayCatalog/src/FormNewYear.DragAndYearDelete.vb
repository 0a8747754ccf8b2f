' Lets the form be dragged with the left mouse button, and deletes the school-year records from
' the OleDb database, optionally with all class cards, then resets the form's controls so a new
' year can be chosen.
Imports System.Data.OleDb
Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' Sends WM_NCLBUTTONDOWN with HTCAPTION, so Windows treats the press as a title-bar
            ' grab and moves the window.
            Me.WndProc(Message.Create(Me.Handle, &HA1, CType(2, IntPtr), CType(0, IntPtr)))
            Capture = False
        End If
    End Sub

    Private Sub ProcUchGodDestroy(ByVal TolkoUchGod As Boolean)
        ' False also empties KlassCard before UchGod; True removes only the year.
        If TolkoUchGod = False Then
            Dim UdalenieKlassesDB As OleDbCommand
            UdalenieKlassesDB = New OleDbCommand("DELETE * FROM [KlassCard]", LclConStr)
            LclConStr.Open()
            UdalenieKlassesDB.ExecuteNonQuery()
            LclConStr.Close()
        End If
        Dim UdalenieUchGodDB As OleDbCommand
        UdalenieUchGodDB = New OleDbCommand("DELETE * FROM [UchGod]", LclConStr)
        LclConStr.Open()
        UdalenieUchGodDB.ExecuteNonQuery()
        LclConStr.Close()
        ' UchGodVal is shown before being cleared on the next line, so this order matters.
        MsgBox("Данные о " & UchGodVal & " учебном периоде удалены.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
        UchGodVal = ""
        BttDataReset.Enabled = False
        BttDataReset.Visible = False
        ChBoxYearManual.Enabled = True
        BttExit.Enabled = True
        BttSelectUchGod.Enabled = True
        BttSelectUchGod.Visible = True
        LblUchGodSelected.Visible = True
        LblHelpDestroyHeader.Visible = False
        LblHelpDestroyedAllKlass.Visible = False
        LblHelpDestroyedAllKlass.Enabled = False
        FormGeneral.mnuDelAllKlass.Enabled = False
    End Sub

End Class
