'Отмена брони: учебники обменного фонда, забронированные Вами на коллективном сервере (меню «Отменить бронь»).
'Снятая бронь уменьшает число забронированных экземпляров (orderkolvo) у опубликованного учебника.
Public Class FormBooksObmenOrderClose
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The grid is read-only with single full-row selection, so CurrentRow is the one row a single
    ''' cancel acts on; hidden column 0 holds the Ordered izbytokid that ProcOrderClose uses as the
    ''' key.
    ''' </summary>
    Dim WithEvents DGV As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
        .RowHeadersVisible = False, .MultiSelect = False, .BackgroundColor = Color.White,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
    Dim PanBtt As New Panel With {.Dock = DockStyle.Bottom, .Height = 50}
    Friend WithEvents BttDelSelect As New Button With {.Text = "ОТМЕНИТЬ БРОНЬ", .Location = New Point(10, 8), .Size = New Size(180, 34)}
    Friend WithEvents BttDelAll As New Button With {.Text = "ОТМЕНИТЬ ВСЮ БРОНЬ", .Location = New Point(200, 8), .Size = New Size(180, 34)}
    Friend WithEvents BttESC As New Button With {.Text = "ВЫЙТИ", .Location = New Point(390, 8), .Size = New Size(110, 34)}

    ''' <summary>
    ''' The layout is built in code: the grid fills the client area above a 50-pixel bottom panel
    ''' that holds the three buttons.
    ''' </summary>
    Public Sub New()
        Text = "Отмена брони учебников обменного фонда"
        ClientSize = New Size(820, 460)
        StartPosition = FormStartPosition.CenterScreen
        PanBtt.Controls.AddRange(New Control() {BttDelSelect, BttDelAll, BttESC})
        Controls.Add(DGV)
        Controls.Add(PanBtt)
    End Sub

    Private Sub FormBooksObmenOrderClose_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ProcLog(vbNewLine & TimeString & "  FormBooksObmenOrderClose Load - Ok.")
        ' Lists this card's bookings, joined through ObmenIzbtk to FpuServ for title, authors and
        ' class. Other code in this form relies on the column order (izbytokid, title, autor,
        ' klass, orderkolvo, orderdate): the header loop, and the cell indices 0, 1 and 4.
        Dim Cmd As New MySql.Data.MySqlClient.MySqlCommand("SELECT `Ordered`.`izbytokid`,`FpuServ`.`title`,`FpuServ`.`autor`,`FpuServ`.`klass`," &
            "`Ordered`.`orderkolvo`,`Ordered`.`orderdate` FROM ((`Ordered` INNER JOIN `ObmenIzbtk` ON `Ordered`.`izbytokid`=`ObmenIzbtk`.`id`) " &
            "INNER JOIN `FpuServ` ON `ObmenIzbtk`.`numfpu`=`FpuServ`.`number`) WHERE `Ordered`.`cardid`=@cardid ORDER BY `FpuServ`.`klass`,`FpuServ`.`title`", JobConStr)
        Cmd.Parameters.AddWithValue("@cardid", vMyCardID)
        Dim Tbl As New DataTable
        Try
            ' Fill opens and closes the connection itself. On failure the catch closes the shared
            ' connection if it is open, then reports and logs the error. Tbl stays empty, so the
            ' code below also shows the no-bookings message and closes the form.
            Using Adp As New MySql.Data.MySqlClient.MySqlDataAdapter(Cmd)
                Adp.Fill(Tbl)
            End Using
        Catch ex As Exception
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
            MsgBox("Произошла ошибка при обращении к серверной базе данных." & vbNewLine & "Не удалось получить сведения о забронированных Вами учебниках.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            ProcLog(TimeString & "  Не удалось получить сведения о забронированных учебниках." & vbNewLine & Strings.Left(ex.ToString, 250))
        End Try
        DGV.DataSource = Tbl
        ' When nothing is booked the form closes from Load, so the user never sees an empty grid.
        If Tbl.Rows.Count = 0 Then
            MsgBox("Забронированных Вами учебников в обменном фонде не обнаружено.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Me.Close()
            Exit Sub
        End If
        DGV.Columns(0).Visible = False
        Dim Hdr() As String = {"Наименование", "Автор(ы)", "Параллель", "Бронь", "Дата брони"}
        ' Header i goes to column i+1 because column 0 is the hidden id; the five headers match
        ' result columns 1 to 5.
        For i As Integer = 0 To Hdr.Length - 1
            DGV.Columns(i + 1).HeaderText = Hdr(i)
        Next
    End Sub

    'Снять бронь с перечисленных строк одной командой
    Private Sub ProcOrderClose(ByVal vRows As IEnumerable(Of DataGridViewRow))
        ' Builds one command with a DELETE and an UPDATE per row. Parameters are numbered by the
        ' row index x so each pair keeps its own values: two rows give @izb0, @kolvo0, @izb1,
        ' @kolvo1 and one shared @cardid. Each UPDATE subtracts the row's booked count (cell 4)
        ' from orderkolvo of the same ObmenIzbtk id (cell 0).
        Dim Cmd As New MySql.Data.MySqlClient.MySqlCommand("", JobConStr)
        Dim x As Integer = 0
        For Each Rw As DataGridViewRow In vRows
            Cmd.CommandText &= "DELETE LOW_PRIORITY FROM `Ordered` WHERE `cardid`=@cardid AND `izbytokid`=@izb" & x & ";" &
                               "UPDATE LOW_PRIORITY `ObmenIzbtk` SET `orderkolvo`=`orderkolvo`-@kolvo" & x & " WHERE `id`=@izb" & x & ";"
            Cmd.Parameters.AddWithValue("@izb" & x, Rw.Cells(0).Value)
            Cmd.Parameters.AddWithValue("@kolvo" & x, Rw.Cells(4).Value)
            x += 1
        Next
        Cmd.Parameters.AddWithValue("@cardid", vMyCardID)
        Try
            ' All statements go through one ExecuteNonQuery on the shared connection, which is
            ' opened here and closed on both paths. On failure the grid is left untouched and the
            ' method returns.
            JobConStr.Open()
            Cmd.ExecuteNonQuery()
            JobConStr.Close()
        Catch ex As Exception
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
            MsgBox("Произошла ошибка при обращении к серверной базе данных." & vbNewLine & "Не удалось отменить бронь." & vbNewLine & vbNewLine & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            ProcLog(TimeString & "  Не удалось отменить бронь учебников обменного фонда." & vbNewLine & Strings.Left(ex.ToString, 250))
            Exit Sub
        End Try
        ' Rows leave the grid only after the server has accepted the command. ToList copies the
        ' sequence first, so removing rows does not disturb the enumeration. By now x equals the
        ' number of rows processed, and it goes into the log.
        For Each Rw As DataGridViewRow In vRows.ToList
            DGV.Rows.Remove(Rw)
        Next
        ProcLog(TimeString & "  Бронь учебников обменного фонда отменена (" & x & ").")
    End Sub

    Private Sub BttDelSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttDelSelect.Click
        ' Nothing happens when there is no current row; the confirmation shows the title from cell
        ' 1.
        If DGV.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("Будет отменена бронь учебника:" & vbNewLine & DGV.CurrentRow.Cells(1).Value & vbNewLine & vbNewLine & "Подтверждаете?",
                  MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА") = MsgBoxResult.Yes Then ProcOrderClose({DGV.CurrentRow})
    End Sub

    Private Sub BttDelAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttDelAll.Click
        ' The rows are copied into a list before ProcOrderClose, so its later removal loop does
        ' not iterate the live Rows collection it is changing.
        If DGV.Rows.Count = 0 Then Exit Sub
        If MsgBox("Будет отменена бронь всех забронированных Вами учебников." & vbNewLine & vbNewLine & "Подтверждаете?",
                  MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА") = MsgBoxResult.Yes Then ProcOrderClose(DGV.Rows.Cast(Of DataGridViewRow).ToList)
    End Sub

    Private Sub BttESC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttESC.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Appends to the shared log file in UTF-8, only when LogEnabled is set; callers in this form
    ''' add TimeString themselves.
    ''' </summary>
    Private Sub ProcLog(ByVal vText As String)
        If LogEnabled Then Using sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8) : sw.WriteLine(vText) : End Using
    End Sub

    ''' <summary>
    ''' Re-enables FormGeneral and disposes this form, so each opening uses a new instance.
    ''' </summary>
    Private Sub FormBooksObmenOrderClose_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ProcLog(TimeString & "  FormBooksObmenOrderClose unLoad - Ok.")
        FormGeneral.Enabled = True
        Me.Dispose()
    End Sub
End Class
