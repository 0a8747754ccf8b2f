' Shows read-only details of one textbook record, choosing a panel and a query from the shared
' mode value BookDelInf_2 and the record id in BookDelInf_1. "MTO" and "OBMN" read a SchoolBook
' row joined to its FPU entry, and "SPS" reads a Spisanie row joined the same way. Load sets the
' shared open flag, and FormClosed clears it and re-enables FormBooksDel, so the two handlers keep
' that state paired. When logging is on, both handlers append lines to the log file.
Imports System.IO
Imports System.Data.OleDb
Public Class FormBooksDelInfo
    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Sends WM_NCLBUTTONDOWN (&HA1) with hit-test 2 (caption), so a left-button drag anywhere
        ' on the form moves the window like a title-bar drag.
        Me.WndProc(System.Windows.Forms.Message.Create(Me.Handle, &HA1, CType(2, IntPtr), IntPtr.Zero))
        ' Releases mouse capture so the window manager, not this form, handles the drag that
        ' follows.
        Me.Capture = False
    End Sub 'Окно собственное

    Private Sub BttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub 'Закрыть

    Private Sub FormBooksDelInfo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If LogEnabled = True Then
            Using LogWr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWr.WriteLine(TimeString & "  " & "FormBooksDelInfo unLoad - Ok.")
            End Using
        End If
        FormBooksDelInfoOpen = False
        ' Returns input to FormBooksDel, which stays unusable while this form is open.
        FormBooksDel.Enabled = True
    End Sub

    Private Sub FormBooksDelInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormBooksDelInfoOpen = True

        ' Any mode other than these three skips both branches, so no query runs and only the load
        ' log line is written.
        If BookDelInf_2 = "MTO" Or BookDelInf_2 = "OBMN" Then
            PanMTO.Visible = True
            PanMTO.Enabled = True
            PanSpis.Visible = False
            PanSpis.Enabled = False
            Dim DBComBk As OleDbCommand = New OleDbCommand("SELECT [SchoolBook].[numlocal],[FPU].[number],[FPU].[isbn],[FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel],[SchoolBook].[izdan],[SchoolBook].[kuplen],[SchoolBook].[rate],[SchoolBook].[summ],[SchoolBook].[kolvo],[SchoolBook].[sklad],[SchoolBook].[registration],[SchoolBook].[moreparty] FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE [SchoolBook].[id]=?", LclConStr)
            ' OleDb binds "?" placeholders by position, not by name, so this single value fills
            ' the only placeholder.
            DBComBk.Parameters.AddWithValue("?", BookDelInf_1)
            Dim DBDatAdpt As OleDbDataAdapter = New OleDbDataAdapter(DBComBk)
            Dim DBDt As DataTable = New DataTable
            Try
                ' If the query fails, Exit Sub leaves the form open with empty fields and skips
                ' the load log entry.
                DBDatAdpt.Fill(DBDt)
            Catch ex As Exception
                If LogEnabled = True Then
                    Using LogWr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogWr.WriteLine(TimeString & "  " & "Произошла ошибка при попытке получения подробных сведений о выбранном учебнике." & Strings.Left(ex.ToString, 200))
                    End Using
                End If
                MsgBox("Произошла ошибка при попытке получения сведений о выбранном учебнике." & Strings.Left(ex.ToString, 150))
                Exit Sub
            End Try

            ' This assumes the id matched a row; an empty result throws here. The FPU columns are
            ' copied from the server's list as they are and may be null, so they go to Text through
            ' ToString.
            TxtKTLG.Text = DBDt(0)(0)
            TxtFPU.Text = DBDt(0)(1).ToString
            TxtISBN.Text = DBDt(0)(2).ToString
            LblUchbnk.Text = DBDt(0)(3).ToString
            TxtKlass.Text = DBDt(0)(4).ToString
            LblAutor.Text = DBDt(0)(5).ToString


            TxtIzdtl.Text = DBDt(0)(6).ToString
            ' Unlike the FPU columns above, these are assigned without ToString, so each must be
            ' non-null for Load to finish.
            TxtIzdan.Text = DBDt(0)(7)
            TxtKuplen.Text = DBDt(0)(8)
            Txt1Rate.Text = DBDt(0)(9)
            TxtPartRate.Text = DBDt(0)(10)
            TxtKolvoPart.Text = DBDt(0)(11)
            TxtKolvoSklad.Text = DBDt(0)(12)
            TxtRegister.Text = DBDt(0)(13)
            TxtPartNum.Text = DBDt(0)(14)
            ' The cover file name is the FPU number with every "*" removed plus ".jpg" in
            ' FlPthCover; for example, "1.2.3*" looks for "1.2.3.jpg".
            If File.Exists(FlPthCover & Replace(DBDt(0)(1).ToString, "*", "") & ".jpg") = True Then
                PicBoxIMG.Image = Image.FromFile(FlPthCover & Replace(DBDt(0)(1).ToString, "*", "") & ".jpg")
            Else
                ' The fallback image must exist in the same folder, or Image.FromFile throws and
                ' Load stops.
                PicBoxIMG.Image = Image.FromFile(FlPthCover & "_noimg.png")
            End If

        ElseIf BookDelInf_2 = "SPS" Then
            PanMTO.Visible = False
            PanMTO.Enabled = False
            PanSpis.Visible = True
            PanSpis.Enabled = True
            Dim DBComBk As OleDbCommand = New OleDbCommand("SELECT [Spisanie].[numlocal],[FPU].[number],[FPU].[isbn],[FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel],[Spisanie].[numparty],[Spisanie].[kolvo],[Spisanie].[summ],[Spisanie].[purchdate],[Spisanie].[trashdate],[Spisanie].[reason] FROM ([Spisanie] INNER JOIN [FPU] ON [FPU].[id]=[Spisanie].[fpuid]) WHERE [Spisanie].[id]=?", LclConStr)
            DBComBk.Parameters.AddWithValue("?", BookDelInf_1)
            Dim DBDatAdpt As OleDbDataAdapter = New OleDbDataAdapter(DBComBk)
            Dim DBDt As DataTable = New DataTable
            Try
                DBDatAdpt.Fill(DBDt)
            Catch ex As Exception
                If LogEnabled = True Then
                    Using LogWr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogWr.WriteLine(TimeString & "  " & "Произошла ошибка при попытке получения подробных сведений о выбранном учебнике." & Strings.Left(ex.ToString, 200))
                    End Using
                End If
                MsgBox("Произошла ошибка при попытке получения сведений о выбранном учебнике." & Strings.Left(ex.ToString, 150))
                Exit Sub
            End Try

            ' As in the first branch, row 0 must exist, so an id with no matching Spisanie row
            ' stops Load here.
            TxtKTLG2.Text = DBDt(0)(0)
            TxtFPU2.Text = DBDt(0)(1).ToString
            TxtISBN2.Text = DBDt(0)(2).ToString
            LblUchbnk2.Text = DBDt(0)(3).ToString
            TxtKlass2.Text = DBDt(0)(4).ToString
            LblAutor2.Text = DBDt(0)(5).ToString


            TxtIzdtl2.Text = DBDt(0)(6).ToString
            ' Indexes follow the SELECT order: 7 numparty, 8 kolvo, 9 summ, 10 purchdate into
            ' TxtKuplen2, 11 trashdate into TxtSpsDate, 12 reason.
            TxtParty.Text = DBDt(0)(7)
            TxtSpsKolvo.Text = DBDt(0)(8)
            TxtSpsSumm.Text = DBDt(0)(9)
            TxtKuplen2.Text = DBDt(0)(10)
            TxtSpsDate.Text = DBDt(0)(11)
            TxtReason.Text = DBDt(0)(12)

            ' Uses the same cover lookup and fallback as the first branch, keyed by the FPU number
            ' in column 1.
            If File.Exists(FlPthCover & Replace(DBDt(0)(1).ToString, "*", "") & ".jpg") = True Then
                PicBoxIMG.Image = Image.FromFile(FlPthCover & Replace(DBDt(0)(1).ToString, "*", "") & ".jpg")
            Else
                PicBoxIMG.Image = Image.FromFile(FlPthCover & "_noimg.png")
            End If
        End If

        If LogEnabled = True Then
            Using LogWr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                ' The leading vbNewLine puts an empty line before this entry in the log.
                LogWr.WriteLine(vbNewLine & TimeString & "  " & "FormBooksDelInfo Load - ok.")
            End Using
        End If
    End Sub
End Class
