' Finishes adding a textbook by hand: it swaps the search-result panel for the add panel, previews
' covers for rows picked in the results grid, and writes the confirmed book into the local FPU
' table. The add handler reads the values already shown in the LblNewBookInfo labels. It derives a
' study level from the class text and a time-based number, inserts the row over the shared
' VariablesKit.LclConStr connection, then copies the chosen cover file under that number. Steps
' are logged to VariablesKit.LogFilePth only while VariablesKit.LogEnabled is set, and each log
' line reopens the file in append mode.
Imports System.Data.OleDb
Partial Public Class FormBooksAddHand
    Inherits System.Windows.Forms.Form

#Region " Declarations "

#End Region

#Region "  Search Result "

    '============================
    Private Sub BttClosePanSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttClosePanSearch.Click
        ' The warning about adding only unique, error-free textbooks is set before the add panel
        ' is shown again.
        LblPanBookAddtInfo.BackColor = Color.LavenderBlush
        LblPanBookAddtInfo.Text = "Не добавляйте этот учебник, если в списке на предыдущей странице был такой же!" & vbCrLf & "Добавляйте в локальный перечень только уникальные учебники. Не допускайте ошибок в данных." & vbCrLf & "Еще раз проверьте вновь добавляемые сведения на предмет отсутствия оЧепятак и нажмите кнопку «ДОБАВИТЬ УЧЕБНИК»"
        PanSearchResult.Enabled = False
        PanSearchResult.Visible = False
        ProcFillLabel()
        PanBookAdd.Visible = True : PanBookAdd.Enabled = True
    End Sub

    '============================
    Private Sub DGV_BD_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV_BD.SelectionChanged
        ' The grid can have no current row, for example while it is being refilled, so there is
        ' nothing to preview.
        If DGV_BD.CurrentRow Is Nothing Then Exit Sub
        Try
            Dim oldImg As Image = PicBoxCoverSearch.Image
            ' The cover path is the cover folder plus the value of cell 1 plus ".jpg". Copying the
            ' image into a new Bitmap inside Using releases the file, so the file stays unlocked.
            Using img As Image = Image.FromFile(VariablesKit.FlPthCover + DGV_BD.CurrentRow.Cells(1).Value.ToString + ".jpg")
                PicBoxCoverSearch.Image = New Bitmap(img)
            End Using
            ' The old image is disposed only after the new one is assigned, so the box never holds
            ' a disposed image. If loading throws, for example on a missing cover, the previous
            ' image stays and the error is ignored.
            If oldImg IsNot Nothing Then oldImg.Dispose()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " BookAdd "

    '============================
    Private Sub BttBookAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttBookAdd.Click
        Dim sqlcmd As OleDbCommand
        If VariablesKit.LogEnabled = True Then Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8) : sw.WriteLine(TimeString & "  " & "Запрашиваем подтверждение на добавление учебника в локальный перечень.") : End Using
        ' Any answer other than No goes ahead with the insert.
        Select Case MsgBox("Подтверждаете добавление нового учебника в локальный перечень программы?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Школьная БИБЛИОТЕКА")
            Case MsgBoxResult.No
                If VariablesKit.LogEnabled = True Then Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8) : sw.WriteLine(TimeString & "  " & "Получен отказ.") : End Using
            Case Else
                If VariablesKit.LogEnabled = True Then Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8) : sw.WriteLine(TimeString & "  " & "Подтверждение получено.") : sw.WriteLine(TimeString & "  " & "Формируем данные и добавляем запись в рабочую базу данных.") : End Using
                ' Classes 1 to 4, including "*" and "4-5", map to НОО, 5 to 9 map to ООО, and 10
                ' to 11 map to СОО. Text outside these cases leaves UchStupen as it was, and a
                ' Nothing value is sent as an empty string.
                Select Case LblNewBookInfoKlass.Text
                    Case "*"
                        UchStupen = "НОО"
                    Case "1"
                        UchStupen = "НОО"
                    Case "1-2"
                        UchStupen = "НОО"
                    Case "1-2-3-4"
                        UchStupen = "НОО"
                    Case "2"
                        UchStupen = "НОО"
                    Case "3"
                        UchStupen = "НОО"
                    Case "3-4"
                        UchStupen = "НОО"
                    Case "4"
                        UchStupen = "НОО"
                    Case "4-5"
                        UchStupen = "НОО"
                    Case "5"
                        UchStupen = "ООО"
                    Case "5-6"
                        UchStupen = "ООО"
                    Case "5-6-7"
                        UchStupen = "ООО"
                    Case "5-6-7-8-9"
                        UchStupen = "ООО"
                    Case "6"
                        UchStupen = "ООО"
                    Case "6-7"
                        UchStupen = "ООО"
                    Case "7"
                        UchStupen = "ООО"
                    Case "7-8"
                        UchStupen = "ООО"
                    Case "7-8-9"
                        UchStupen = "ООО"
                    Case "8"
                        UchStupen = "ООО"
                    Case "8-9"
                        UchStupen = "ООО"
                    Case "9"
                        UchStupen = "ООО"
                    Case "10"
                        UchStupen = "СОО"
                    Case "10-11"
                        UchStupen = "СОО"
                    Case "11"
                        UchStupen = "СОО"
                End Select
                ' DateSerial with day 0 gives the last day of the previous year, so the difference
                ' is the day of the year. CInt then rounds it, with halves going to even. For
                ' example, 10 February is day 41, and 41/7 ≈ 5.86 gives 6.
                Dim Dayz As Integer = CInt((DateDiff(DateInterval.Day, (DateSerial(Year(Today), 1, 0)), Today)) / 7)
                ' The ID joins vUchStupen (not the UchStupen text), the year's last digit, the
                ' week plus the weekday number (0 is Sunday), and the hour, minute and second.
                ' Week 6 on a Tuesday at 14:23:47 gives "…62.14.2347".
                vNumFPU = "s." & vUchStupen.ToString & "." & Strings.Right(Today.Year, 1) & "." & Dayz & Today.DayOfWeek & "." & Format(Now, "H.mmss")
                ' The region and subject IDs are spliced into the SQL text. Type is fixed at 2 and
                ' inoutfpu at False. The remaining ? placeholders are filled by position.
                sqlcmd = New OleDbCommand("INSERT INTO [FPU]([number],[autor],[title],[klass],[izdatel],[oblastid],[predmetid],[uchstupen],[type],[inoutfpu],[www1],[isbn],[note]) VALUES (?,?,?,?,?," & vOblstID & "," & vPrdmtID & ",?,2,False,?,?,?)", VariablesKit.LclConStr)
                ' OleDb ignores parameter names, so the Add calls must follow the placeholder
                ' order: number, autor, title, klass, izdatel, uchstupen, www1, isbn, note.
                sqlcmd.Parameters.AddWithValue("@number", vNumFPU)
                sqlcmd.Parameters.AddWithValue("@autor", LblNewBookInfoAutor.Text)
                sqlcmd.Parameters.AddWithValue("@title", LblNewBookInfoTitle.Text)
                sqlcmd.Parameters.AddWithValue("@klass", LblNewBookInfoKlass.Text)
                sqlcmd.Parameters.AddWithValue("@izdatel", LblNewBookInfoIzdat.Text)
                sqlcmd.Parameters.AddWithValue("@uchstupen", If(UchStupen, ""))
                sqlcmd.Parameters.AddWithValue("@www1", LblNewBookInfoWWW.Text)
                sqlcmd.Parameters.AddWithValue("@isbn", LblNewBookInfoISBN.Text)
                sqlcmd.Parameters.AddWithValue("@note", LblNewBookInfoNote.Text)
                Try
                    ' The shared connection is opened only around this insert and closed right
                    ' after it.
                    VariablesKit.LclConStr.Open()
                    sqlcmd.ExecuteNonQuery()
                    VariablesKit.LclConStr.Close()
                    If VariablesKit.LogEnabled = True Then Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8) : sw.WriteLine(TimeString & "  " & "Новый учебник успешно добавлен в локальный перечень программы.") : End Using
                Catch ex As Exception
                    ' Closing here lets later code open the shared connection again. The form
                    ' stays open and no cover is copied.
                    If VariablesKit.LclConStr.State = ConnectionState.Open Then VariablesKit.LclConStr.Close()
                    If VariablesKit.LogEnabled = True Then Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8) : sw.WriteLine(TimeString & "  " & "Не удалось добавить новый учебник в рабочую базу данных." & vbCrLf & Strings.Left(ex.ToString, 200)) : End Using
                    MsgBox("Не удалось добавить запись о новом учебнике в рабочую базу данных", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
                End Try
                ' The cover is copied only once the row is saved, and it is named by the new
                ' number so that lookups by that number find it.
                If CoverSelected = True Then
                    Try
                        ' File.Copy does not overwrite an existing file. A failed copy is only
                        ' logged, and the saved book row is kept.
                        System.IO.File.Copy(OpenFileDialog1.FileName, VariablesKit.FlPthCover + vNumFPU + ".jpg")
                    Catch ex As Exception
                        If VariablesKit.LogEnabled = True Then Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8) : sw.WriteLine(TimeString & "  " & "Не удалось скопировать файл обложки." & vbCrLf & Strings.Left(ex.ToString, 200)) : End Using
                    End Try
                End If
                MsgBox("В локальный перечень программы добавлена запись об учебнике:   " & LblNewBookInfoTitle.Text & " " & LblNewBookInfoKlass.Text, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                ' The form closes only after a successful insert. The refusal and failure paths
                ' leave it open.
                Me.Close()
        End Select
    End Sub

#End Region

End Class
