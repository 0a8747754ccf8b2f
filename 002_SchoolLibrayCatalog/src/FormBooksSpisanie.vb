'Списание учебников с баланса библиотеки и отмена списания (меню УЧЕБНИКИ, кнопка «СПИСАТЬ УЧЕБНИК» картотеки).
'WriteActOff = True - списание со склада выбранной партии, False - возврат списанных экземпляров на склад.
Public Class FormBooksSpisanie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The grid shows the rows loaded by ProcFillDGV. Its current row sets the spinner limits and
    ''' is the record that BttOk changes.
    ''' </summary>
    Dim WithEvents DGV As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
        .RowHeadersVisible = False, .MultiSelect = False, .BackgroundColor = Color.White,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
    Dim PanSet As New Panel With {.Dock = DockStyle.Bottom, .Height = 70}
    Dim LblKolvo As New Label With {.Text = "Количество экз.:", .Location = New Point(10, 12), .AutoSize = True}
    ''' <summary>
    ''' Minimum 1 means at least one copy is always processed; DGV_SelectionChanged sets Maximum
    ''' from the selected row.
    ''' </summary>
    Friend WithEvents NmUpDnKolvo As New NumericUpDown With {.Location = New Point(120, 10), .Width = 70, .Minimum = 1}
    Dim LblDate As New Label With {.Text = "Дата списания:", .Location = New Point(210, 12), .AutoSize = True}
    Friend DtPckTrash As New DateTimePicker With {.Location = New Point(310, 10), .Width = 130, .Format = DateTimePickerFormat.Short}
    Dim LblReason As New Label With {.Text = "Причина списания:", .Location = New Point(10, 42), .AutoSize = True}
    Friend TxBoxReason As New TextBox With {.Location = New Point(120, 40), .Width = 320, .MaxLength = 250}
    Friend WithEvents BttOk As New Button With {.Location = New Point(460, 8), .Size = New Size(200, 55)}
    Friend WithEvents BttESC As New Button With {.Text = "ВЫЙТИ", .Location = New Point(670, 8), .Size = New Size(110, 55)}

    ''' <summary>
    ''' Controls are created in code: the grid fills the space above a 70-pixel settings panel with
    ''' count, date, reason and the two buttons. BttOk gets its text in Load.
    ''' </summary>
    Public Sub New()
        ClientSize = New Size(960, 520)
        StartPosition = FormStartPosition.CenterScreen
        PanSet.Controls.AddRange(New Control() {LblKolvo, NmUpDnKolvo, LblDate, DtPckTrash, LblReason, TxBoxReason, BttOk, BttESC})
        Controls.Add(DGV)
        Controls.Add(PanSet)
    End Sub

    Private Sub FormBooksSpisanie_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Marks the form as open in a shared flag, which FormClosed clears. WriteActOff, set
        ' before the form is shown, picks the mode. Write-off uses all inputs. Return disables
        ' date, reason and count because a write-off record is returned whole.
        FormBooksSpisanieOpen = True
        If LogEnabled Then Using sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8) : sw.WriteLine(vbNewLine & TimeString & "  FormBooksSpisanie Load - Ok.") : End Using
        Text = If(WriteActOff, "Списание учебников", "Отмена списания учебников")
        BttOk.Text = If(WriteActOff, "СПИСАТЬ", "ВЕРНУТЬ НА СКЛАД")
        DtPckTrash.Enabled = WriteActOff
        TxBoxReason.Enabled = WriteActOff
        NmUpDnKolvo.Enabled = WriteActOff
        ProcFillDGV()
    End Sub

    'Списание: партии, у которых есть экземпляры на складе. Отмена: записи таблицы Spisanie.
    Private Sub ProcFillDGV()
        Dim Sql As String
        If WriteActOff Then
            ' Both queries return eleven columns in matching positions, which BttOk and
            ' DGV_SelectionChanged rely on: 0 record id, 1 FPU or batch link, 2 party, 3 price or
            ' sum, 4 catalogue number, 5 title, 6 class, 7 author, 8 purchase or write-off date, 9
            ' total or reason, 10 copies in stock or copies written off. Write-off lists only
            ' batches with sklad > 0.
            Sql = "SELECT [SchoolBook].[id],[SchoolBook].[fpuid],[SchoolBook].[moreparty],[SchoolBook].[rate],[SchoolBook].[numlocal],[FPU].[title]," &
                  "[FPU].[klass],[FPU].[autor],[SchoolBook].[kuplen],[SchoolBook].[kolvo],[SchoolBook].[sklad] FROM ([SchoolBook] INNER JOIN [FPU] ON " &
                  "[FPU].[id]=[SchoolBook].[fpuid]) WHERE [SchoolBook].[sklad]>0 ORDER BY [FPU].[klass],[FPU].[title]"
        Else
            Sql = "SELECT [Spisanie].[id],[Spisanie].[schoolboockid],[Spisanie].[numparty],[Spisanie].[summ],[Spisanie].[numlocal],[FPU].[title]," &
                  "[FPU].[klass],[FPU].[autor],[Spisanie].[trashdate],[Spisanie].[reason],[Spisanie].[kolvo] FROM ([Spisanie] INNER JOIN [FPU] ON " &
                  "[FPU].[id]=[Spisanie].[fpuid]) ORDER BY [Spisanie].[trashdate],[FPU].[klass],[FPU].[title]"
        End If
        Dim Tbl As New DataTable
        Try
            ' Fill opens and closes LclConStr itself; on failure the error is only logged and Tbl
            ' stays empty.
            Using Adp As New OleDb.OleDbDataAdapter(New OleDb.OleDbCommand(Sql, LclConStr))
                Adp.Fill(Tbl)
            End Using
        Catch ex As Exception
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
            ProcLog("Не удалось получить сведения об учебниках для списания." & vbNewLine & Strings.Left(ex.ToString, 250))
        End Try
        DGV.DataSource = Tbl
        ' With no rows the action button is disabled. If the query failed, the table has no
        ' columns and the header setup below is skipped.
        BttOk.Enabled = Tbl.Rows.Count > 0
        If DGV.Columns.Count < 11 Then Exit Sub
        ' Columns 0 to 3 hold ids and values read by BttOk and are hidden; the visible headers
        ' start at column 4.
        For i As Integer = 0 To 3
            DGV.Columns(i).Visible = False
        Next
        Dim Hdr() As String = If(WriteActOff, {"Кат. №", "Учебник", "Кл.", "Автор", "Куплен", "Всего", "На складе"},
                                              {"Кат. №", "Учебник", "Кл.", "Автор", "Списан", "Причина", "Списано"})
        For i As Integer = 0 To Hdr.Length - 1
            DGV.Columns(i + 4).HeaderText = Hdr(i)
        Next
    End Sub

    Private Sub DGV_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DGV.SelectionChanged
        If DGV.CurrentRow Is Nothing Then Exit Sub
        ' Cell 10 is copies in stock for write-off and copies written off for a return. Math.Max
        ' keeps Maximum at least 1, the spinner's Minimum. With 5 in stock the range is 1 to 5 and
        ' starts at 1; a return record of 3 sets the spinner to 3.
        NmUpDnKolvo.Maximum = Math.Max(1, CInt(DGV.CurrentRow.Cells(10).Value))
        NmUpDnKolvo.Value = If(WriteActOff, 1, NmUpDnKolvo.Maximum)   'запись о списании возвращается целиком
    End Sub

    Private Sub BttOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttOk.Click
        If DGV.CurrentRow Is Nothing Then Exit Sub
        Dim Row As DataGridViewCellCollection = DGV.CurrentRow.Cells
        Dim Kolvo As Integer = CInt(NmUpDnKolvo.Value)
        ' A reason is required only for write-off, since the return mode disables the box.
        If WriteActOff And TxBoxReason.Text.Trim = "" Then
            MsgBox("Укажите причину списания учебников.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            TxBoxReason.Focus()
            Exit Sub
        End If
        If MsgBox(If(WriteActOff, "Списать с баланса библиотеки ", "Вернуть на склад ") & Kolvo & " экз. учебника" & vbNewLine &
                  Row(5).Value & " (" & Row(6).Value & " кл.)?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА") = MsgBoxResult.No Then Exit Sub
        ' OleDb binds ? placeholders by position, so parameters must be added in the order
        ' spisano, sklad, id. Sign lets one statement work both ways: writing off 3 adds 3 to
        ' spisano and subtracts 3 from sklad; returning 3 subtracts 3 from spisano and adds 3 to
        ' sklad.
        Dim CmdBook As New OleDb.OleDbCommand("UPDATE [SchoolBook] SET [spisano]=[spisano]+?,[sklad]=[sklad]-? WHERE [id]=?", LclConStr)
        Dim CmdSpis As OleDb.OleDbCommand
        Dim Sign As Integer = If(WriteActOff, 1, -1)
        CmdBook.Parameters.AddWithValue("@spisano", Sign * Kolvo)
        CmdBook.Parameters.AddWithValue("@sklad", Sign * Kolvo)
        If WriteActOff Then
            Dim Rate As Double
            ' A price that does not parse leaves Rate at 0, and the stored sum becomes 0. The sum
            ' is price times count rounded to two places, e.g. 312.5 × 3 = 937.5.
            Double.TryParse(Row(3).Value.ToString, Rate)
            ' In write-off mode cell 0 is the SchoolBook id. The new Spisanie row copies the FPU
            ' id, catalogue number, party and purchase date (cell 8), plus the picker's date
            ' without its time.
            CmdBook.Parameters.AddWithValue("@id", Row(0).Value)
            CmdSpis = New OleDb.OleDbCommand("INSERT INTO [Spisanie] ([schoolboockid],[fpuid],[numlocal],[numparty],[kolvo],[summ],[purchdate],[trashdate],[reason]) " &
                                             "VALUES (?,?,?,?,?,?,?,?,?)", LclConStr)
            CmdSpis.Parameters.AddWithValue("@schoolboockid", Row(0).Value)
            CmdSpis.Parameters.AddWithValue("@fpuid", Row(1).Value)
            CmdSpis.Parameters.AddWithValue("@numlocal", Row(4).Value)
            CmdSpis.Parameters.AddWithValue("@numparty", Row(2).Value)
            CmdSpis.Parameters.AddWithValue("@kolvo", Kolvo)
            CmdSpis.Parameters.AddWithValue("@summ", Math.Round(Rate * Kolvo, 2))
            CmdSpis.Parameters.AddWithValue("@purchdate", Row(8).Value)
            CmdSpis.Parameters.AddWithValue("@trashdate", DtPckTrash.Value.Date)
            CmdSpis.Parameters.AddWithValue("@reason", TxBoxReason.Text.Trim)
        Else
            ' In return mode cell 1 is the Spisanie record's schoolboockid, which selects the
            ' batch to restock. Cell 0 is the record itself, which is deleted.
            CmdBook.Parameters.AddWithValue("@id", Row(1).Value)
            CmdSpis = New OleDb.OleDbCommand("DELETE FROM [Spisanie] WHERE [id]=?", LclConStr)
            CmdSpis.Parameters.AddWithValue("@id", Row(0).Value)
        End If
        Try
            ' Both commands run on one opening of LclConStr, the Spisanie change first. On error
            ' the connection is closed if open, and the error is shown and logged.
            LclConStr.Open()
            CmdSpis.ExecuteNonQuery()
            CmdBook.ExecuteNonQuery()
            LclConStr.Close()
            ProcLog(If(WriteActOff, "Списано ", "Возвращено на склад ") & Kolvo & " экз. учебника " & Row(5).Value & ".")
        Catch ex As Exception
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
            MsgBox("Не удалось сохранить изменения в базе данных." & vbNewLine & Strings.Left(ex.ToString, 150), MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            ProcLog("Ошибка при списании учебников." & vbNewLine & Strings.Left(ex.ToString, 250))
        End Try
        ' The grid is reloaded after success or failure. The views in other forms are refreshed
        ' only when their open flags are set.
        ProcFillDGV()
        If FormViewBDOpen Then FormViewBD.ProcFillGridAllDB()
        If FormViewBDminOpen Then FormViewBDmin.ProcFillGridminDB()
    End Sub

    Private Sub ProcLog(ByVal vText As String)
        ' This ProcLog prefixes TimeString, so callers pass only the message.
        If LogEnabled Then Using sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8) : sw.WriteLine(TimeString & "  " & vText) : End Using
    End Sub

    Private Sub BttESC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttESC.Click
        Me.Close()
    End Sub

    Private Sub FormBooksSpisanie_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the open flag, re-enables and activates FormGeneral, and disposes the instance.
        FormBooksSpisanieOpen = False
        ProcLog("FormBooksSpisanie unLoad - Ok.")
        FormGeneral.Enabled = True
        FormGeneral.Activate()
        Me.Dispose()
    End Sub
End Class
