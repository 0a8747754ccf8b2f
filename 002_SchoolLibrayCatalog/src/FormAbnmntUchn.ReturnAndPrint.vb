' Returns textbooks from the personal card shown in DGVPersonalCard to stock, and prepares the
' same card for printing in FormX_Print. A return raises the book's stock count and lowers its
' issued count. It then either lowers or deletes the card's loan row, and reloads the card. Each
' command opens and closes the shared LclConStr around its own execution. Printing copies
' DT_UchnkPrsnlCard, drops columns and binds the rest to FormX_Print's grid. FormXPrintOpen keeps
' a second print preparation from starting.
Imports System.IO

Partial Public Class FormAbnmntUchn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the three database steps has its own Try, so a failed step is logged and ends the
    ''' return. The later steps, the success message and the reload do not run.
    ''' </summary>
    Private Sub BttKolvoYes_Click(sender As System.Object, e As System.EventArgs) Handles BttKolvoYes.Click
        ' The current row's cell 10 is stock, cell 9 is issued and cell 1 is the book id.
        ' Returning 2 when stock is 5 and issued is 3 writes sklad 7 and grantou 1. OleDb matches
        ' the ? placeholders by position, so the AddWithValue order must follow the SQL.
        Try
            Dim CmdUpdteBuch As New OleDb.OleDbCommand("UPDATE [SchoolBook] SET [sklad]=?" _
                                                       & ",[grantou]=?" _
                                                       & " WHERE [SchoolBook].[id]=?", LclConStr)
            CmdUpdteBuch.Parameters.AddWithValue("@sklad", DGVPersonalCard.CurrentRow.Cells.Item(10).Value + NUpDwnKolvo.Value)
            CmdUpdteBuch.Parameters.AddWithValue("@grantou", DGVPersonalCard.CurrentRow.Cells.Item(9).Value - NUpDwnKolvo.Value)
            CmdUpdteBuch.Parameters.AddWithValue("@id", DGVPersonalCard.CurrentRow.Cells.Item(1).Value)
            ' The connection is open only for this command, and the Finally block closes it again
            ' if execution throws.
            LclConStr.Open()
            CmdUpdteBuch.ExecuteNonQuery()
            LclConStr.Close()
        Catch ex As Exception
            Using WriteLog As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                WriteLog.WriteLine(TimeString & "  Сбой при попытке повысить количество остатка учебников на складе." & Strings.Left(ex.ToString, 200))
            End Using
            ' Leaving here means the loan row is not touched when the stock update fails.
            Exit Sub
        Finally
            LclConStr.Close()
        End Try

        ' Cell 11 holds the copies on this loan row. With 4 held, returning 1 leaves 3, so the row
        ' is updated. Returning all 4 leaves 0 and falls to the delete below. A negative result
        ' matches neither branch.
        If (DGVPersonalCard.CurrentRow.Cells.Item(11).Value - NUpDwnKolvo.Value) > 0 Then
            Try
                Dim CmdUpd_AbnmntUchn As New OleDb.OleDbCommand("UPDATE [AbnmUchnk] SET [kolvo]=?" _
                                                           & " WHERE ([AbnmUchnk].[id]=?)", LclConStr)
                CmdUpd_AbnmntUchn.Parameters.AddWithValue("@kolvo", DGVPersonalCard.CurrentRow.Cells.Item(11).Value - NUpDwnKolvo.Value)
                CmdUpd_AbnmntUchn.Parameters.AddWithValue("@id", DGVPersonalCard.CurrentRow.Cells.Item(0).Value)
                LclConStr.Open()
                CmdUpd_AbnmntUchn.ExecuteNonQuery()
                LclConStr.Close()
            Catch ex As Exception
                Using WriteLog As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    WriteLog.WriteLine(TimeString & "  Сбой при попытке снизить количество учебников в таблице Абонемент - Преподаватели." & Strings.Left(ex.ToString, 200))
                End Using
                Exit Sub
            Finally
                LclConStr.Close()
            End Try
        End If

        ' The grid is not reloaded until later, so CurrentRow still gives the same values as in
        ' the update check.
        If (DGVPersonalCard.CurrentRow.Cells.Item(11).Value - NUpDwnKolvo.Value) = 0 Then
            Try
                Dim CmdDel_AbnmntUchn As New OleDb.OleDbCommand("DELETE * FROM [AbnmUchnk] WHERE ([AbnmUchnk].[id]=?)", LclConStr)
                CmdDel_AbnmntUchn.Parameters.AddWithValue("@id", DGVPersonalCard.CurrentRow.Cells.Item(0).Value)
                LclConStr.Open()
                CmdDel_AbnmntUchn.ExecuteNonQuery()
                LclConStr.Close()
            Catch ex As Exception
                Using WriteLog As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    WriteLog.WriteLine(TimeString & "  Сбой при попытке удалить запись из таблицы Абонемент - Преподаватели." & Strings.Left(ex.ToString, 200))
                End Using
                Exit Sub
            Finally
                LclConStr.Close()
            End Try

            ' The loan row no longer exists, so returning from it again is blocked.
            BttUchebReturn.Enabled = False
        End If

        MsgBox("Учебник успешно возвращен на склад. Количество экземпляров: " & NUpDwnKolvo.Value, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Школьная БИБЛИОТЕКА")
        ' Runs only after every database step above succeeded. The quantity panel is then hidden
        ' and the card controls are unlocked again.
        ProcPersnlCardData()

        PanKolvoBack.Visible = False
        PanKolvoBack.Enabled = False
        BttPersonalCardExit.Enabled = True
        DGVPersonalCard.Enabled = True
    End Sub

    Private Sub BttKolvoAll_Click(sender As System.Object, e As System.EventArgs) Handles BttKolvoAll.Click
        ' The spinner's Maximum is set elsewhere. This button simply selects the whole amount.
        NUpDwnKolvo.Value = NUpDwnKolvo.Maximum
    End Sub

    Private Sub DGVPersonalCard_MouseEnter(sender As System.Object, e As System.EventArgs) Handles DGVPersonalCard.MouseEnter
        ' Giving the grid focus on hover lets it take keyboard and mouse-wheel input without a
        ' click first.
        DGVPersonalCard.Focus()
    End Sub

#Region " controls validating / semblance & etc "
    Private Sub BttWinState_MouseEnter(sender As System.Object, e As System.EventArgs) Handles BttWinState.MouseEnter
        ' Raising the panel behind the button keeps it above neighbouring controls while the
        ' cursor is over it.
        PanBttWinState.BringToFront()
        BttWinState.Text = "| |"
    End Sub

    Private Sub BttWinState_MouseLeave(sender As System.Object, e As System.EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub

    Private Sub BttClose_MouseEnter(sender As System.Object, e As System.EventArgs) Handles BttClose.MouseEnter
        PanClose.BringToFront()
    End Sub
#End Region

    Private Sub DGVPersonalCard_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVPersonalCard.CellContentDoubleClick
        ' PerformClick raises Click only when the button can be selected, so a double-click does
        ' nothing once the return button is disabled.
        BttUchebReturn.PerformClick()
    End Sub

    Private Sub BttEndGod_Click(sender As System.Object, e As System.EventArgs) Handles BttEndGod.Click
        ' Targets 31 May ending the school year. A date in June or later gives next year's 31 May,
        ' and one in January to May gives this year's.
        Dim YrCalendar As Integer = Today.Year
        If Today.Month > 5 Then YrCalendar = YrCalendar + 1

        ' The day.month.year string is parsed with the current culture, so it depends on a culture
        ' that reads that order.
        DtTimPickUchebReturn.Value = CType("31.5." & YrCalendar.ToString & " 0:00:00", DateTime)
    End Sub

    Private Sub BttPrint_Click(sender As System.Object, e As System.EventArgs) Handles BttPrint.Click
        ' Only one print preparation may be open, whichever form started it.
        If FormXPrintOpen = True Then
            MsgBox("Модуль печати уже вызван с другой формы." + vbNewLine +
                   "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If DGVPersonalCard.Rows.Count = 0 Then
            MsgBox("Карточка обучающегося пуста", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' Marks this form as the print source and locks it while the print module is in use.
        FormAbnmntUchnPrint = True
        Me.Enabled = False

        PaperAlbum = True
        ' Shown and then hidden, so its controls exist and can be filled before the user sees
        ' them.
        FormX_Print.Show()
        FormX_Print.Visible = False

        System.Threading.Thread.Sleep(500)
        Application.DoEvents()   ' таймер интервалом 500 не обеспечивает необходимую задержку - выполняем принудительный проход очереди обращения Windows
        FormX_Print.LblFormHeader.Text = LblFIO.Text
        ' The footer takes the card header without colons, the first cell of DT_InfoOu and today's
        ' date.
        FormX_Print.TxBoxColontitul.Text = Replace(LblFIOHeader.Text, ":", "") + ".  Библиотека  " & DT_InfoOu(0)(0) & vbNewLine & "  Состояние на " & Date.Today

        DT_PrintCard = New DataTable
        DT_PrintCard.Clear()
        ' Working on a copy keeps the column removals below from changing the card's own table.
        DT_PrintCard = DT_UchnkPrsnlCard.Copy()

        Dim Id_SchoolBook As String
        Try
            ' Row 0 is read before its column is removed. An empty table throws here and lands in
            ' the Catch, which leaves the copy with all its columns.
            Id_SchoolBook = DT_PrintCard(0)(10)

            ' Removing from the highest index down keeps each later index pointing at the intended
            ' column. The kept columns become indexes 0 to 6 below.
            DT_PrintCard.Columns.RemoveAt(10)
            DT_PrintCard.Columns.RemoveAt(9)
            DT_PrintCard.Columns.RemoveAt(8)
            DT_PrintCard.Columns.RemoveAt(3)
            DT_PrintCard.Columns.RemoveAt(2)
            DT_PrintCard.Columns.RemoveAt(1)
            DT_PrintCard.Columns.RemoveAt(0)
        Catch
            Id_SchoolBook = "error"
        End Try

        ' Holds one code per printed column, indexes 0 to 6. Each left-aligned column gets 1 and
        ' each centred column gets 2.
        ReDim FmtPrepare(6)
        ' Clearing the source first makes the grid rebuild its columns from the trimmed table.
        FormX_Print.DGV_Print.DataSource = Nothing
        FormX_Print.DGV_Print.DataSource = DT_PrintCard
        FormX_Print.DGV_Print.ColumnHeadersHeight = 35
        FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
        FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

        FormX_Print.DGV_Print.Columns(0).Width = 260
        FormX_Print.DGV_Print.Columns(0).HeaderText = "Наименование"
        FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        FmtPrepare(0) = 1

        FormX_Print.DGV_Print.Columns(1).Width = 80
        FormX_Print.DGV_Print.Columns(1).HeaderText = "Прл"
        FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
        FmtPrepare(1) = 2

        FormX_Print.DGV_Print.Columns(2).Width = 320
        FormX_Print.DGV_Print.Columns(2).HeaderText = "Автор (коллектив)"
        FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        FmtPrepare(2) = 1

        FormX_Print.DGV_Print.Columns(3).Width = 200
        FormX_Print.DGV_Print.Columns(3).HeaderText = "Издатель"
        FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        FmtPrepare(3) = 1

        FormX_Print.DGV_Print.Columns(4).Width = 80
        FormX_Print.DGV_Print.Columns(4).HeaderText = "Клв"
        FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
        FmtPrepare(4) = 2

        FormX_Print.DGV_Print.Columns(5).Width = 80
        FormX_Print.DGV_Print.Columns(5).HeaderText = "Выдан"
        FormX_Print.DGV_Print.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
        FmtPrepare(5) = 2

        FormX_Print.DGV_Print.Columns(6).Width = 80
        FormX_Print.DGV_Print.Columns(6).HeaderText = "Возврат"
        FormX_Print.DGV_Print.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
        FmtPrepare(6) = 2

        ' The codes are passed to the print form in column order through ListBoxColsIndex.
        For Ind = 0 To FmtPrepare.Count() - 1
            FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(Ind))
        Next

        ' The form is revealed only after its grid, header and codes are filled.
        FormX_Print.Visible = True
        FormX_Print.Activate()
    End Sub

End Class
