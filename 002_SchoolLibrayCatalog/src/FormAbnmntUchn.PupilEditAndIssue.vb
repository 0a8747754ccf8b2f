' Handlers for a school library form that keeps pupil records in the Uchenik table, issues
' textbooks into the AbnmUchnk loan table and opens a pupil's personal card for returns. The
' form-level fields vNewUchenik and vKlassNewUchenik are kept in step by the TextChanged handlers
' and read when adding a pupil. UpdteNewAdd decides whether a save inserts or updates.
' PanelPersonalClose records which panel opened the personal card, so its exit button re-enables
' that panel. Each database action opens the shared connection LclConStr, runs one command and
' closes it again.
Imports System.Data.OleDb

Partial Public Class FormAbnmntUchn
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rejects an empty name, warns about duplicates, then inserts or updates the pupil. After that
    ''' it reloads the grid and resets the editor to class 1А.
    ''' </summary>
    Private Sub BttAddUchenikYES_Click(sender As Object, e As EventArgs) Handles BttAddUchenikYES.Click
        If TxtBoxFIO.Text = "" Then
            MsgBox("Укажите ФИО Ученика.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        ' True adds a new pupil and False edits the grid's current row. Both branches run the same
        ' duplicate scan before writing.
        Select Case UpdteNewAdd
            Case True
                If DGVUchenikSelect.RowCount > 0 Then
                    For I As Int32 = 0 To DGVUchenikSelect.RowCount - 1
                        ' A duplicate means the same name in column 1 and the same class in column
                        ' 2, for example "Петров Иван" in "1А". Answering Yes only continues the
                        ' loop, so every further match asks again.
                        If vNewUchenik = DGVUchenikSelect.Rows(I).Cells(1).Value And vKlassNewUchenik = DGVUchenikSelect.Rows(I).Cells(2).Value Then
                            Dim ASK = MsgBox("В этом классе уже есть ученик с таким Именем." & vbNewLine & vbNewLine &
                                             "Если это не ошибка - можно продолжить, нажав - 'ДА'." & vbNewLine &
                                             "Однако, воизбежание дальнейшей путаницы, рекомендуется добавить к ФИО нового ученика дополнительный символ. Например - Петров Иван 2..." & vbNewLine &
                                             "Для корректировки данных нажмите - 'НЕТ' и внесите необходимые исравления.", vbYesNo + vbInformation, "Школьная БИБЛИОТЕКА")
                            If ASK = vbNo Then
                                Exit Sub
                            End If
                        End If
                    Next
                End If
                ' OleDb binds "?" placeholders by position, not by name, so the AddWithValue calls
                ' must stay in the same order as the columns. Only the name and class are stored
                ' when adding; the note is set only by the edit path.
                Dim NewRecord As String = "INSERT INTO [Uchenik] ([fio],[Klass]) VALUES (?,?)"
                Dim Command As New OleDbCommand(NewRecord, LclConStr)
                ' If(..., "") sends an empty string instead of Nothing when a field has never been
                ' assigned by its TextChanged handler.
                Command.Parameters.AddWithValue("@fio", If(vNewUchenik, ""))
                Command.Parameters.AddWithValue("@Klass", If(vKlassNewUchenik, ""))
                LclConStr.Open()
                Command.ExecuteNonQuery()
                LclConStr.Close()
                MsgBox("Сведения о новом ученике успешно добавлены в базу данных.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                Call ProcDGVUchenikFill()
                ' Setting the combo boxes fires their TextChanged handlers, which rebuild
                ' vKlassNewUchenik. The explicit assignment below pins it to "1А" either way.
                CmbBoxKlass.Text = "1"
                CmbBoxLitera.Text = "А"
                vKlassNewUchenik = "1А"
                TxtBoxFIO.Text = ""
                BttAddUchenikNO.PerformClick()
            Case False
                If DGVUchenikSelect.RowCount > 0 Then
                    For I As Int32 = 0 To DGVUchenikSelect.RowCount - 1
                        ' The row being edited is skipped, so a pupil is never reported as a
                        ' duplicate of its own record.
                        If DGVUchenikSelect.CurrentRow.Index = I Then
                            Continue For
                        ElseIf vNewUchenik = DGVUchenikSelect.Rows(I).Cells(1).Value And vKlassNewUchenik = DGVUchenikSelect.Rows(I).Cells(2).Value Then
                            Dim ASK = MsgBox("В этом классе уже есть ученик с таким Именем." & vbNewLine & vbNewLine &
                                             "Если это не ошибка - можно продолжить, нажав - 'ДА'." & vbNewLine &
                                             "Однако, воизбежание дальнейшей путаницы, рекомендуется добавить к ФИО нового ученика дополнительный символ. Например - Петров Иван 2..." & vbNewLine &
                                             "Для корректировки данных нажмите - 'НЕТ' и внесите необходимые исравления.", vbYesNo + vbInformation, "Школьная БИБЛИОТЕКА")
                            If ASK = vbNo Then
                                Exit Sub
                            End If
                        End If
                    Next
                End If
                ' The edit path reads the controls directly rather than the v-fields. The class is
                ' the number followed by the letter, so "10" and "Б" become "10Б". The row is
                ' found by the id in column 0.
                Dim UpdateUchenikData As New OleDbCommand("UPDATE [Uchenik] SET [fio]=?,[Klass]=?,[note]=? WHERE [id] = ?", LclConStr)
                UpdateUchenikData.Parameters.AddWithValue("@fio", TxtBoxFIO.Text)
                UpdateUchenikData.Parameters.AddWithValue("@Klass", CmbBoxKlass.Text & CmbBoxLitera.Text)
                UpdateUchenikData.Parameters.AddWithValue("@note", TxtBoxDopInfo.Text)
                UpdateUchenikData.Parameters.AddWithValue("@id", DGVUchenikSelect.CurrentRow.Cells(0).Value)
                LclConStr.Open()
                UpdateUchenikData.ExecuteNonQuery()
                LclConStr.Close()
                MsgBox("Сведения об ученике успешно исправлены в базе данных.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                Call ProcDGVUchenikFill()
                CmbBoxKlass.Text = "1"
                CmbBoxLitera.Text = "А"
                vKlassNewUchenik = "1А"
                TxtBoxFIO.Text = ""
                BttAddUchenikNO.PerformClick()
        End Select
    End Sub

    Private Sub TxtBoxFIO_GotFocus(sender As Object, e As EventArgs) Handles TxtBoxFIO.GotFocus
        TxtBoxFIO.BackColor = Color.FromArgb(255, 255, 192)
    End Sub
    Private Sub TxtBoxFIO_LostFocus(sender As Object, e As EventArgs) Handles TxtBoxFIO.LostFocus
        TxtBoxFIO.BackColor = SystemColors.Window
    End Sub
    Private Sub TxtBoxFIO_TextChanged(sender As Object, e As EventArgs) Handles TxtBoxFIO.TextChanged
        vNewUchenik = TxtBoxFIO.Text
    End Sub
    Private Sub CmbBoxKlass_GotFocus(sender As Object, e As EventArgs) Handles CmbBoxKlass.GotFocus
        CmbBoxKlass.BackColor = Color.FromArgb(255, 255, 192)
    End Sub
    Private Sub CmbBoxKlass_LostFocus(sender As Object, e As EventArgs) Handles CmbBoxKlass.LostFocus
        CmbBoxKlass.BackColor = SystemColors.Window
    End Sub
    Private Sub CmbBoxKlass_TextChanged(sender As Object, e As EventArgs) Handles CmbBoxKlass.TextChanged
        vKlassNewUchenik = CmbBoxKlass.Text & CmbBoxLitera.Text
    End Sub
    Private Sub CmbBoxLitera_GotFocus(sender As Object, e As EventArgs) Handles CmbBoxLitera.GotFocus
        CmbBoxLitera.BackColor = Color.FromArgb(255, 255, 192)
    End Sub
    Private Sub CmbBoxLitera_LostFocus(sender As Object, e As EventArgs) Handles CmbBoxLitera.LostFocus
        CmbBoxLitera.BackColor = SystemColors.Window
    End Sub
    Private Sub CmbBoxLitera_TextChanged(sender As Object, e As EventArgs) Handles CmbBoxLitera.TextChanged
        vKlassNewUchenik = CmbBoxKlass.Text & CmbBoxLitera.Text
    End Sub

    Private Sub BttESC_Click(sender As Object, e As EventArgs) Handles BttESC.Click
        Close()
    End Sub

    ''' <summary>
    ''' Keeps vKolvoVydachi in step with the spinner. BttUchebGrant_Click reads the spinner again
    ''' before issuing.
    ''' </summary>
    Private Sub NumUpDownUchebGrant_ValueChanged(sender As Object, e As EventArgs) Handles NumUpDownUchebGrant.ValueChanged
        vKolvoVydachi = NumUpDownUchebGrant.Value
    End Sub

    ''' <summary>
    ''' Issues the selected textbook to the selected pupil. It writes a loan row, then moves the
    ''' quantity from stock to issued on the SchoolBook row.
    ''' </summary>
    Private Sub BttUchebGrant_Click(sender As Object, e As EventArgs) Handles BttUchebGrant.Click
        If DGVUchebGrant.CurrentRow Is Nothing Then       '< - Если запись не выбрана - Выходим.
            Exit Sub
        End If

        ' Val turns the cell into a number and gives 0 for text that does not start with digits.
        vUchebID = Val(DGVUchebGrant.CurrentRow.Cells(0).Value)            'Назначаем номер id для таблицы AbnmUchnk
        vKolvoVydachi = NumUpDownUchebGrant.Value                          '< - Колво выдаваемых учебников
        vUchenikID = Val(DGVUchenikSelect.CurrentRow.Cells(0).Value)       '< - id ученика
        vDataVydachi = Today                                               '< - Дата сегодняшняя
        ' The comparison is an exact Date equality with Today, which has a midnight time. A picker
        ' value that carries a time of day therefore does not match, even on the same calendar
        ' day.
        If DtTimPickUchebReturn.Value = vDataVydachi Then
            MsgBox("Дата выдачи и дата возврата совпадают. Учебник не выдан!", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        Else
            vDataReturn = DtTimPickUchebReturn.Value                       '< - Дата возврата (устанавливается)
        End If
        Dim ASK = MsgBox("Производится выдача учебника: " & vbNewLine &
                         DGVUchebGrant.CurrentRow.Cells(3).Value & vbNewLine &
                         vbNewLine &
                         "Для     " & DGVUchebGrant.CurrentRow.Cells(4).Value & "-го класса" & vbNewLine &
                         vbNewLine &
                         "В количестве (экземпляров):       " & vKolvoVydachi & vbNewLine &
                         vbNewLine &
                         "Ученику:" & vbNewLine &
                         DGVUchenikSelect.CurrentRow.Cells(1).Value & vbNewLine &
                         vbNewLine &
                         "ПОДТВЕРЖДАЕТЕ ВЫДАЧУ?", vbYesNo + vbInformation, "Школьная БИБЛИОТЕКА")
        If ASK = vbNo Then
            Exit Sub
        End If
        ' The values are joined into the SQL text. The dates are turned into text and quoted, and
        ' reminder is always set to True for a new loan.
        Dim AbnmntNewRec As String = "INSERT INTO [AbnmUchnk] ([uchbid],[kolvo],[uchnikid],[grantdate],[returndate],[reminder]) VALUES (" & vUchebID & "," & vKolvoVydachi & "," & vUchenikID & ",'" & vDataVydachi & "','" & vDataReturn & "',True)"
        Dim AbnmntNewRecComp As New OleDbCommand(AbnmntNewRec, LclConStr)
        LclConStr.Open()
        AbnmntNewRecComp.ExecuteNonQuery()
        LclConStr.Close()

        ' Columns 8 and 9 of the textbook grid hold the issued count and the stock. For example,
        ' with 5 issued, 20 in stock and 3 being issued, grantou becomes 8 and sklad becomes 17.
        ' The loan insert has already run before this separate update.
        vUchebVydano = Val(DGVUchebGrant.CurrentRow.Cells(8).Value) + vKolvoVydachi
        vUchebSklad = Val(DGVUchebGrant.CurrentRow.Cells(9).Value) - vKolvoVydachi
        Dim UpdateGrant As New OleDbCommand("UPDATE [SchoolBook] SET [sklad]=" & vUchebSklad &
                                            ",[grantou]=" & vUchebVydano &
                                            " WHERE [id]=" & vUchebID, LclConStr)
        LclConStr.Open()
        UpdateGrant.ExecuteNonQuery()
        LclConStr.Close()
        MsgBox("Учебник успешно выдан.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        ' The grid is reloaded because the next issue takes its issued and stock counts from these
        ' cells. Without the reload, a second issue would start from stale counts.
        Call ProcDGVUchebMainFill()
    End Sub

    ''' <summary>
    ''' PanelPersonalClose = True marks that the card was opened from the issue panel. That panel is
    ''' disabled until the card is closed, and Esc is routed to the card's exit button.
    ''' </summary>
    Private Sub BttPersonalCard_Click(sender As Object, e As EventArgs) Handles BttPersonalCard.Click
        PanelPersonalClose = True
        PanBookGranted.Enabled = False
        PanPersonalCard.Visible = True
        PanPersonalCard.Enabled = True
        LblFIO.Text = DGVUchenikSelect.CurrentRow.Cells(1).Value & " - " & DGVUchenikSelect.CurrentRow.Cells(2).Value
        Call ProcPersnlCardData()
        vDGVFill = True
        CancelButton = BttPersonalCardExit
    End Sub
    ''' <summary>
    ''' Re-enables whichever panel opened the card: the issue panel when the flag is True, the pupil
    ''' list when it is False. Esc is then handed back to BttBackSpace.
    ''' </summary>
    Private Sub BttPersonalCardExit_Click(sender As Object, e As EventArgs) Handles BttPersonalCardExit.Click
        If PanelPersonalClose = True Then
            PanBookGranted.Enabled = True
            PanPersonalCard.Visible = False
            PanPersonalCard.Enabled = False
        ElseIf PanelPersonalClose = False Then
            PanUchenikSelect.Enabled = True
            PanPersonalCard.Visible = False
            PanPersonalCard.Enabled = False
        End If
        CancelButton = BttBackSpace
    End Sub


    ''' <summary>
    ''' Opens the quantity-to-return panel and locks the card's grid and buttons until BttKolvoNo
    ''' restores them. The spinner's maximum comes from column 11 of the selected loan and the value
    ''' starts there. For example, a loan of 3 copies offers 3 by default.
    ''' </summary>
    Private Sub BttUchebReturn_Click(sender As Object, e As EventArgs) Handles BttUchebReturn.Click
        PanKolvoBack.Visible = True
        PanKolvoBack.Enabled = True
        BttUchebReturn.Enabled = False
        BttPersonalCardExit.Enabled = False
        DGVPersonalCard.Enabled = False
        NUpDwnKolvo.Maximum = DGVPersonalCard.Rows(DGVPersonalCard.CurrentRow.Index).Cells(11).Value
        NUpDwnKolvo.Value = NUpDwnKolvo.Maximum
        NUpDwnKolvo.Focus()
        CancelButton = BttKolvoNo
    End Sub

    ''' <summary>
    ''' A double-click on a pupil row has the same effect as pressing the select button.
    ''' </summary>
    Private Sub DGVUchenikSelect_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGVUchenikSelect.CellMouseDoubleClick
        BttUchenikSelect.PerformClick()
    End Sub

    ''' <summary>
    ''' Deletion is refused while the pupil has loans. The loans are found by inner joins with
    ''' SchoolBook and FPU, so only loans whose textbook and catalogue rows exist are counted. The
    ''' pupil list stays disabled until one of the branches re-enables it.
    ''' </summary>
    Private Sub BttDelUchenik_Click(sender As Object, e As EventArgs) Handles BttDelUchenik.Click
        PanUchenikSelect.Enabled = False
        Dim CheckLook As New OleDbCommand("SELECT [AbnmUchnk].[id],[FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel],[SchoolBook].[grantou],[SchoolBook].[sklad],[AbnmUchnk].[kolvo],[AbnmUchnk].[uchbid],[AbnmUchnk].[grantdate],[AbnmUchnk].[returndate] FROM (([AbnmUchnk] INNER JOIN [SchoolBook]" &
                                          " ON [SchoolBook].[id]=[AbnmUchnk].[uchbid]) INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE [AbnmUchnk].[uchnikid] =" & Val(DGVUchenikSelect.CurrentRow.Cells(0).Value), LclConStr)
        Dim CheckLook2 As New OleDbDataAdapter(CheckLook)
        Dim CheckLook3 As New DataTable
        CheckLook2.Fill(CheckLook3)
        If CheckLook3.Rows.Count > 0 Then
            Dim ASK = MsgBox("На данном ученике числится задолженность." & vbNewLine &
                             "Один или несколько выданных учебников не возвращены." & vbNewLine &
                             vbNewLine &
                             "Для удаления ученика из абонемента необходимо осуществить возврат учебников на склад." & vbNewLine &
                             vbNewLine &
                             "'ДА' - Возврат учебников.       'НЕТ' - Выход.", vbYesNo + vbQuestion, "Школьная БИБЛИОТЕКА")
            Select Case ASK
                Case vbNo
                    PanUchenikSelect.Enabled = True
                    Exit Sub
                Case vbYes
                    ' False makes the card's exit button re-enable the pupil list rather than the
                    ' issue panel. This lets the user return books first and then try the deletion
                    ' again.
                    PanelPersonalClose = False
                    PanPersonalCard.Visible = True
                    PanPersonalCard.Enabled = True
                    LblFIO.Text = DGVUchenikSelect.CurrentRow.Cells(1).Value
                    Call ProcPersnlCardData()
                    Exit Sub
            End Select
        Else
            Dim ASK = MsgBox("Ученик - " & DGVUchenikSelect.CurrentRow.Cells(1).Value & vbNewLine &
                             "Будет удален из базы данных Школьной БИБЛИОТЕКИ." & vbNewLine &
                             vbNewLine &
                             "Подтверждаете удаление?" & vbNewLine &
                             vbNewLine &
                             "'ДА' - Удалить.      'НЕТ' - Выход.", vbYesNo + vbCritical, "Школьная БИБЛИОТЕКА")
            If ASK = vbYes Then
                ' The id from column 0 is placed directly into the DELETE text. The record is
                ' removed only after the loan check found nothing and the user answered Yes.
                Dim DeleteUchanik As String = "DELETE FROM [Uchenik] WHERE ([id]=" & DGVUchenikSelect.CurrentRow.Cells(0).Value & ")"
                Dim DeleteUchanikComp As New OleDbCommand(DeleteUchanik, LclConStr)
                LclConStr.Open()
                DeleteUchanikComp.ExecuteNonQuery()
                LclConStr.Close()
                MsgBox("Удаление ученика из базы данных успешно выполнено.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                Call ProcDGVUchenikFill()
                PanUchenikSelect.Enabled = True
                If DGVUchenikSelect.RowCount = 0 Then
                    BttListExport.Enabled = True
                End If
            Else
                PanUchenikSelect.Enabled = True
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches between maximized and normal based on MinMax, which is only read here. Maximized
    ''' makes all three grids fill their width. Normal turns fill off, reapplies the pupil grid
    ''' layout, and reapplies the textbook and card layouts only when their flags are set.
    ''' </summary>
    Private Sub BttWinState_Click(sender As Object, e As EventArgs) Handles BttWinState.Click
        If MinMax = False Then
            Windowstate = FormWindowState.Maximized
            DGVUchenikSelect.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            DGVUchebGrant.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            DGVPersonalCard.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Else
            Windowstate = FormWindowState.Normal
            DGVUchenikSelect.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DGVPersonalCard.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DGVUchebGrant.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            Call ProcUchnikView()
            If MinMaxUchbnk = False Then
            Else
                Call ProcUchebnView()
            End If
            If MinMaxPersonalCard = False Then
            Else
                Call ProcPersnlCardData()
            End If
        End If
    End Sub

    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Shows the help panel while the pointer is over the help button. DoEvents makes the panel and
    ''' colour change paint at once.
    ''' </summary>
    Private Sub BttHelp_MouseEnter(sender As Object, e As EventArgs) Handles BttHelp.MouseEnter
        PanHelp.Visible = True
        PanHelp.Enabled = True
        LblNameForm.BackColor = Color.Coral
        PanBttHlp.BringToFront()
        Application.DoEvents
    End Sub

    ''' <summary>
    ''' Hides the help panel and restores the title colour when the pointer leaves. DoEvents
    ''' repaints at once here as well.
    ''' </summary>
    Private Sub BttHelp_MouseLeave(sender As Object, e As EventArgs) Handles BttHelp.MouseLeave
        PanHelp.Visible = False
        PanHelp.Enabled = False
        LblNameForm.BackColor = Color.LightSkyBlue
        Application.DoEvents
    End Sub

    ''' <summary>
    ''' Gives the grid focus on hover, so keyboard and mouse-wheel input reach it without a click
    ''' first.
    ''' </summary>
    Private Sub DGVUchenikSelect_MouseEnter(sender As Object, e As EventArgs) Handles DGVUchenikSelect.MouseEnter
        DGVUchenikSelect.Focus()
    End Sub

    Private Sub DGVUchenikSelect_SelectionChanged(sender As Object, e As EventArgs) Handles DGVUchenikSelect.SelectionChanged
        ' With no rows, or while the grid is being rebound, there is no current row to read from.
        If DGVUchenikSelect.CurrentRow Is Nothing Then
            Exit Sub
        End If
        ' Copies the selected pupil into the editor. Because TextBox and ComboBox changes fire
        ' TextChanged, vNewUchenik and vKlassNewUchenik follow the selection too.
        TxtBoxFIO.Text = DGVUchenikSelect.CurrentRow.Cells(1).Value.ToString
        Dim Klas As Int32 = 1
        Dim Lit As String = "А"
        Dim KlasLit As String = "1А"
        KlasLit = DGVUchenikSelect.CurrentRow.Cells(2).Value.ToString
        ' Splits the stored class into number and letter by length. "5Б" becomes 5 and Б, and
        ' "11А" becomes 11 and А. Any other length leaves both combo boxes as they were.
        If Len(KlasLit) = 2 Then                                               'блок распределения данных в два поля комбобокс (Klass + Litera)
            Klas = Strings.Left(KlasLit, 1)
            Lit = Strings.Right(KlasLit, 1)
            CmbBoxKlass.Text = Klas
            CmbBoxLitera.Text = Lit
        ElseIf Len(KlasLit) = 3 Then
            Klas = Strings.Left(KlasLit, 2)
            Lit = Strings.Right(KlasLit, 1)
            CmbBoxKlass.Text = Klas
            CmbBoxLitera.Text = Lit
        End If
        ' A missing note (DBNull) is shown as an empty box instead of being assigned to Text.
        If IsDBNull(DGVUchenikSelect.CurrentRow.Cells(3).Value) Then
            TxtBoxDopInfo.Text = ""
        Else
            TxtBoxDopInfo.Text = DGVUchenikSelect.CurrentRow.Cells(3).Value
        End If
    End Sub

    ''' <summary>
    ''' Forwards to BttKolvoNo, so both buttons close the quantity panel the same way.
    ''' </summary>
    Private Sub BttKolvoClose_Click(sender As Object, e As EventArgs)
        BttKolvoNo.PerformClick
    End Sub

    ''' <summary>
    ''' Undoes the locking done by BttUchebReturn_Click and makes Esc close the personal card again.
    ''' </summary>
    Private Sub BttKolvoNo_Click(sender As Object, e As EventArgs) Handles BttKolvoNo.Click
        PanKolvoBack.Visible = false
        PanKolvoBack.Enabled = false
        BttUchebReturn.Enabled = True
        BttPersonalCardExit.Enabled = True
        DGVPersonalCard.Enabled = True
        CancelButton = BttPersonalCardExit
    End Sub

End Class
