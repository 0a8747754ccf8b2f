'Сведения о фонде библиотеки: меню ИНФОРМАЦИЯ >> «Подробные сведения о фонде» (FormViewBD, каждая партия
'учебников) и «Краткие сведения о фонде» (FormViewBDmin, итоги по каждому учебнику)
Public Class FormViewBD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read-only grid that fills the form; its columns come from whatever table ProcFill binds,
    ''' sized to fit every cell.
    ''' </summary>
    Protected WithEvents DGV As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .BackgroundColor = Color.White,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}

    ''' <summary>
    ''' The FormViewBDmin constructor runs after this one, so its Name and Text replace the ones set
    ''' here.
    ''' </summary>
    Public Sub New()
        Name = "FormViewBD"
        Text = "Подробные сведения о фонде"
        ClientSize = New Size(1000, 560)
        StartPosition = FormStartPosition.CenterScreen
        Controls.Add(DGV)
    End Sub

    'Флаг открытой формы (по нему FormBooksAdd и FormKlassCard обновляют таблицу)
    Protected Overridable Sub ProcOpen(ByVal vOpen As Boolean)
        ' FormViewBDmin overrides this to set its own flag, so each of the two forms is tracked
        ' separately.
        FormViewBDOpen = vOpen
    End Sub

    ''' <summary>
    ''' The Load handler calls this virtually, so FormViewBDmin's override runs its summary query
    ''' instead of the full list.
    ''' </summary>
    Protected Overridable Sub ProcFillGrid()
        ProcFillGridAllDB()
    End Sub

    'Все партии учебников на балансе библиотеки
    Public Sub ProcFillGridAllDB()
        ' The inner join leaves out any batch whose fpuid has no FPU row. The header array lists
        ' the selected columns in the same order.
        ProcFill("SELECT [FPU].[number],[FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel],[SchoolBook].[numlocal]," &
                 "[SchoolBook].[izdan],[SchoolBook].[kuplen],[SchoolBook].[kolvo],[SchoolBook].[sklad],[SchoolBook].[grantou]," &
                 "[SchoolBook].[grantobm],[SchoolBook].[spisano],[SchoolBook].[summ] FROM ([SchoolBook] INNER JOIN [FPU] ON " &
                 "[FPU].[id]=[SchoolBook].[fpuid]) ORDER BY [FPU].[klass],[FPU].[title]",
                 {"ФПУ №", "Учебник", "Кл.", "Автор", "Издатель", "Кат. №", "Издан", "Куплен", "Всего", "На складе",
                  "Выдано", "В обмене", "Списано", "Сумма"})
    End Sub

    ''' <summary>
    ''' Binds the query result to the grid and renames its columns, position by position, from vHdr.
    ''' </summary>
    Protected Sub ProcFill(ByVal vSql As String, ByVal vHdr() As String)
        Dim Tbl As New DataTable
        Try
            Using Adp As New OleDb.OleDbDataAdapter(New OleDb.OleDbCommand(vSql, LclConStr))
                Adp.Fill(Tbl)
            End Using
        Catch ex As Exception
            ' The shared LclConStr is closed if the failure left it open. Tbl stays empty and is
            ' still bound, which clears the grid.
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
            If LogEnabled Then Using sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8) : sw.WriteLine(TimeString & "  Не удалось получить сведения о фонде." & vbNewLine & Strings.Left(ex.ToString, 250)) : End Using
            MsgBox("Не удалось получить сведения о фонде библиотеки из базы данных.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
        End Try
        DGV.DataSource = Tbl
        ' Math.Min keeps the loop within both arrays. After a failed query there are 0 columns, so
        ' the loop runs 0 To -1 and does nothing.
        For i As Integer = 0 To Math.Min(vHdr.Length, DGV.Columns.Count) - 1
            DGV.Columns(i).HeaderText = vHdr(i)
        Next
    End Sub

    Private Sub FormViewBD_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Both calls are virtual, so a FormViewBDmin instance sets FormViewBDminOpen and loads the
        ' summary.
        ProcOpen(True)
        If LogEnabled Then Using sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8) : sw.WriteLine(vbNewLine & TimeString & "  " & Name & " Load - Ok.") : End Using
        ProcFillGrid()
    End Sub

    Private Sub FormViewBD_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ProcOpen(False)
        If LogEnabled Then Using sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8) : sw.WriteLine(TimeString & "  " & Name & " unLoad - Ok.") : End Using
        Me.Dispose()
    End Sub
End Class

Public Class FormViewBDmin
    Inherits FormViewBD

    Public Sub New()
        Name = "FormViewBDmin"
        Text = "Краткие сведения о фонде"
    End Sub

    Protected Overrides Sub ProcOpen(ByVal vOpen As Boolean)
        FormViewBDminOpen = vOpen
    End Sub

    Protected Overrides Sub ProcFillGrid()
        ProcFillGridminDB()
    End Sub

    'Итоги по каждому учебнику: в фонде (без списанных), на складе, выдано
    Public Sub ProcFillGridminDB()
        ' Each textbook's fund is the sum of (kolvo - spisano) over its batches. For example,
        ' batches of 30 with 2 written off and 20 with none give 48. Rows are grouped by title,
        ' class, author and publisher, so FPU entries sharing all four values merge into one row.
        ProcFill("SELECT [FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel],Sum([SchoolBook].[kolvo]-[SchoolBook].[spisano]) AS [fond]," &
                 "Sum([SchoolBook].[sklad]) AS [nasklade],Sum([SchoolBook].[grantou]) AS [vydano] FROM ([SchoolBook] INNER JOIN [FPU] ON " &
                 "[FPU].[id]=[SchoolBook].[fpuid]) GROUP BY [FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel] ORDER BY [FPU].[klass],[FPU].[title]",
                 {"Учебник", "Кл.", "Автор", "Издатель", "В фонде", "На складе", "Выдано"})
    End Sub
End Class
