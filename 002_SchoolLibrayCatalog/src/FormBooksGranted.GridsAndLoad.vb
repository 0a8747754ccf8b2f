' Form that shows which classes exist and which textbooks are still in stock, split into the
' library's own books and books taken in by exchange. Load reads every class-and-teacher pair into
' DGVKlassSelect, lays out its columns and shows the class-selection group box. ProcFillDGVSvoi
' and ProcFillDGVObmen each take a caller-built filter, run a nearly identical query differing in
' the obmen flag and column list, bind the result to their grid and enable that grid's grant
' button only when rows came back. The ProcView procedures address columns by position, so they
' depend on the column order of those queries. Closing the form hands focus back to whichever form
' opened it.
Partial Public Class FormBooksGranted
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Double-clicking the form's own surface reuses the window-state button's click handler rather
    ''' than duplicating its logic.
    ''' </summary>
    Private Sub FormBooksGranted_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Me.MouseDoubleClick
        BttWinState.PerformClick()
    End Sub
    Private Sub Me_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Only reacts while the left button is held over the form itself; child controls raise
        ' their own mouse events.
        If e.Button = MouseButtons.Left Then
            Me.WndProc(Message.Create(Handle, &HA1, 2, 0))
            ' Releases the mouse capture the form took when the button went down.
            Capture = False
        End If
    End Sub
    ''' <summary>
    ''' Positions map to the Load query: 0 id, 1 period, 2 klass, 3 uchnkolvo, 4 fio, 5 prepodid, 6
    ''' photo. Only class, pupil count and teacher stay visible, so it must run after the grid is
    ''' bound.
    ''' </summary>
    Private Sub ProcViewDGVKlassSelect()
        DGVKlassSelect.Columns(2).Width = 120
        DGVKlassSelect.Columns(3).Width = 120
        DGVKlassSelect.Columns(4).Width = 460

        DGVKlassSelect.ColumnHeadersHeight = 30
        DGVKlassSelect.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVKlassSelect.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

        DGVKlassSelect.Columns(2).HeaderText = "Класс"
        DGVKlassSelect.Columns(3).HeaderText = "Учащиеся"
        DGVKlassSelect.Columns(4).HeaderText = "Преподаватель"

        DGVKlassSelect.Columns(0).Visible = False
        DGVKlassSelect.Columns(1).Visible = False
        DGVKlassSelect.Columns(5).Visible = False
        DGVKlassSelect.Columns(6).Visible = False

        DGVKlassSelect.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVKlassSelect.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Set once the class grid's columns have been laid out.
        DgvKlassSetting = True

    End Sub
    ''' <summary>
    ''' Expects the ten columns of the exchange query: 1 title, 2 klass and 3 autor are shown, and 0
    ''' plus 4 to 9 (id, izdatel, izdan, kolvo, grantou, sklad, number) are hidden.
    ''' </summary>
    Private Sub ProcViewDGVObmen()
        ' A grid with no rows has no current row, so its headers are hidden instead of showing an
        ' empty header strip.
        If DGVGrantedObmen.CurrentRow Is Nothing = True Then
            DGVGrantedObmen.ColumnHeadersVisible = False
        Else
            DGVGrantedObmen.ColumnHeadersVisible = True
            DGVGrantedObmen.ColumnHeadersHeight = 30
            DGVGrantedObmen.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
            DGVGrantedObmen.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
            DGVGrantedObmen.Columns(1).HeaderText = "Предмет"
            DGVGrantedObmen.Columns(2).HeaderText = "Кл."
            DGVGrantedObmen.Columns(3).HeaderText = "Автор"
            DGVGrantedObmen.Columns(1).Width = 295
            DGVGrantedObmen.Columns(2).Width = 60
            DGVGrantedObmen.Columns(3).Width = 290
            DGVGrantedObmen.Columns(0).Visible = False
            DGVGrantedObmen.Columns(4).Visible = False
            DGVGrantedObmen.Columns(5).Visible = False
            DGVGrantedObmen.Columns(6).Visible = False
            DGVGrantedObmen.Columns(7).Visible = False
            DGVGrantedObmen.Columns(8).Visible = False
            DGVGrantedObmen.Columns(9).Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Same layout as the exchange grid, but the own-books query returns an eleventh column,
    ''' numlocal at index 10, which is hidden as well.
    ''' </summary>
    Private Sub ProcViewDGVSvoi()
        If DGVGrantedBooks.CurrentRow Is Nothing = True Then
            DGVGrantedBooks.ColumnHeadersVisible = False
        Else

            DGVGrantedBooks.ColumnHeadersVisible = True
            DGVGrantedBooks.Columns(1).Width = 295
            DGVGrantedBooks.Columns(2).Width = 60
            DGVGrantedBooks.Columns(3).Width = 290
            DGVGrantedBooks.ColumnHeadersHeight = 30
            DGVGrantedBooks.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
            DGVGrantedBooks.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
            DGVGrantedBooks.Columns(1).HeaderText = "Предмет"
            DGVGrantedBooks.Columns(2).HeaderText = "Кл."
            DGVGrantedBooks.Columns(3).HeaderText = "Автор"
            DGVGrantedBooks.Columns(0).Visible = False
            DGVGrantedBooks.Columns(4).Visible = False
            DGVGrantedBooks.Columns(5).Visible = False
            DGVGrantedBooks.Columns(6).Visible = False
            DGVGrantedBooks.Columns(7).Visible = False
            DGVGrantedBooks.Columns(8).Visible = False
            DGVGrantedBooks.Columns(9).Visible = False
            DGVGrantedBooks.Columns(10).Visible = False
        End If
    End Sub
    ''' <summary>
    ''' vKlassRequest is untyped and pasted verbatim into the WHERE clause, so it must be a complete
    ''' boolean expression in the database's SQL dialect. The wrapping parentheses keep an Or inside
    ''' it from escaping the preceding Ands: "A Or B" becomes "... And [SchoolBook].[sklad]&gt;0 And
    ''' (A Or B)".
    ''' </summary>
    Public Sub ProcFillDGVSvoi(ByVal vKlassRequest)
        If VariablesKit.LogEnabled Then
            ' Every log write opens the file in append mode and closes it at End Using, so each
            ' line is on disk before the next step runs.
            Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  " & "Получаем сведения о доступных учебниках в фонде библиотеки...")
            End Using
        End If


        ' Own books only (obmen False) with at least one copy in stock (sklad above zero), joined
        ' to their FPU entry for title, class, author and publisher.
        Dim OleDbComm As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT [SchoolBook].[id],[FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel],[SchoolBook].[izdan], [SchoolBook].[kolvo],[SchoolBook].[grantou],[SchoolBook].[sklad],[FPU].[number],[SchoolBook].[numlocal] FROM " & _
                                                                  "([FPU] INNER JOIN [SchoolBook] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE [SchoolBook].[obmen]=False And [SchoolBook].[sklad]>0 And (" & vKlassRequest & ")", LclConStr)

        ' Adapter and table are kept in form fields rather than locals, so they outlive this call.
        DA_SeeSvoi = New OleDb.OleDbDataAdapter(OleDbComm)
        DT_SeeSvoi = New DataTable
        Try
            DA_SeeSvoi.Fill(DT_SeeSvoi)
            DGVGrantedBooks.DataSource = DT_SeeSvoi

            If VariablesKit.LogEnabled Then
                Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  " & "Успешно.")
                End Using
            End If
        Catch ex As Exception
            If VariablesKit.LogEnabled Then
                Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    ' The log keeps the first 200 characters of the exception text and the message
                    ' box the first 150; Left returns the whole string when it is shorter.
                    sw.WriteLine(TimeString & "  " & "Произошла ошибка при попытке получения сведений об учебниках." & Microsoft.VisualBasic.Left(ex.ToString, 200))
                End Using
            End If

            MsgBox("Произошла ошибка при попытке получения сведений об учебниках." & Microsoft.VisualBasic.Left(ex.ToString, 150))
            ' On failure the grid is unbound and the grant button disabled, and the early exit
            ' skips the row-count check below.
            DGVGrantedBooks.DataSource = Nothing
            BttGRANTED.Enabled = False
            Exit Sub
        End Try
        If DGVGrantedBooks.Rows.Count > 0 Then
            ' Column 1 is the title column. Selecting the first row gives the grid a current row,
            ' which ProcViewDGVSvoi tests before it shows headers.
            DGVGrantedBooks.CurrentCell = DGVGrantedBooks.Rows(0).Cells(1)
            BttGRANTED.Enabled = True
        Else
            ' With no matching rows nothing can be granted, so the button stays off.
            BttGRANTED.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Mirror of ProcFillDGVSvoi for exchange books (obmen True). Its query omits numlocal, which
    ''' is why the exchange grid has one column fewer.
    ''' </summary>
    Public Sub ProcFillDGVObmen(ByVal vKlassRequest)

        If VariablesKit.LogEnabled Then
            Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  " & "Получаем сведения о доступных учебниках, принятых по обмену...")
            End Using
        End If


        Dim OleDbComm As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT [SchoolBook].[id],[FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel],[SchoolBook].[izdan], [SchoolBook].[kolvo],[SchoolBook].[grantou],[SchoolBook].[sklad],[FPU].[number] FROM " & _
                                                                  "([FPU] INNER JOIN [SchoolBook] ON [FPU].[id] = [SchoolBook].[fpuid]) WHERE [SchoolBook].[obmen]=True And [SchoolBook].[sklad]>0 And (" & vKlassRequest & ")", LclConStr)

        DA_SeeObmn = New OleDb.OleDbDataAdapter(OleDbComm)
        DT_SeeObmn = New DataTable
        Try
            DA_SeeObmn.Fill(DT_SeeObmn)
            ' Binding replaces whatever the previous filter showed; DT_SeeObmn is a fresh table on
            ' every call.
            DGVGrantedObmen.DataSource = DT_SeeObmn

            If VariablesKit.LogEnabled Then
                Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  " & "Успешно.")
                End Using
            End If
        Catch ex As Exception
            If VariablesKit.LogEnabled Then
                Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  " & "Произошла ошибка при попытке получения сведений об учебниках, принятых из обменного фонда." & Microsoft.VisualBasic.Left(ex.ToString, 200))
                End Using
            End If


            MsgBox("Произошла ошибка при попытке получения сведений об учебниках, принятых из обменного фонда." & Microsoft.VisualBasic.Left(ex.ToString, 150))
            DGVGrantedObmen.DataSource = Nothing
            BttGRANTEDObmen.Enabled = False
            Exit Sub
        End Try
        If DGVGrantedObmen.Rows.Count > 0 Then
            DGVGrantedObmen.CurrentCell = DGVGrantedObmen.Rows(0).Cells(1)
            BttGRANTEDObmen.Enabled = True
        Else
            BttGRANTEDObmen.Enabled = False
        End If
    End Sub
    Private Sub FormBooksGranted_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The two branches are complementary: if the book card form is open it regains input,
        ' otherwise the main form is re-enabled and focused.
        If Not VariablesKit.FormBooksCardOpen Then
            FormGeneral.Enabled = True
            FormGeneral.Focus()
        ElseIf VariablesKit.FormBooksCardOpen Then
            FormBooksCard.Enabled = True
        End If
        ' Cleared here, mirroring the True set in Load, so the flag tracks whether this form is
        ' currently open.
        VariablesKit.FormBooksGrantOpen = False

        If VariablesKit.LogEnabled Then
            Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  " & "FormBooksGranted unLoad - ok.")
            End Using
        End If

        ' Disposal and a forced collection run last, after the flags and the other forms have been
        ' updated.
        Me.Dispose()
        GC.Collect()
    End Sub
    Private Sub FormBooksGranted_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VariablesKit.FormBooksGrantOpen = True
        If VariablesKit.LogEnabled Then
            Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                ' The leading line break leaves a blank line in the log before each opening of
                ' this form.
                sw.WriteLine(vbCrLf & TimeString & "  " & "FormBooksGranted Load - ok.")
            End Using
            Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  " & "Получаем сведения о существующих классах и преподавателях...")
            End Using
        End If

        ' Lets pending window messages, such as painting, be handled before the blocking database
        ' query starts.
        Application.DoEvents()
        Dim OleDbComm As OleDb.OleDbCommand
        ' Each school-year row is paired with its teacher by the inner join, so a row whose
        ' prepodid has no match in Prepody is left out of the list.
        OleDbComm = New OleDb.OleDbCommand("SELECT [UchGod].[id],[UchGod].[period],[UchGod].[klass],[UchGod].[uchnkolvo],[Prepody].[fio],[UchGod].[prepodid],[Prepody].[photo] FROM ([UchGod] INNER JOIN [Prepody] ON [UchGod].[prepodid]=[Prepody].[id])", LclConStr)

        Dim DA_KlassSelect As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(OleDbComm)
        DT_KlassSelect = New DataTable


        Try
            DA_KlassSelect.Fill(DT_KlassSelect)
            DGVKlassSelect.DataSource = DT_KlassSelect

            If VariablesKit.LogEnabled Then
                Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  " & "Успешно.")
                End Using
            End If
        Catch ex As Exception


            If VariablesKit.LogEnabled Then
                Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  " & "Произошла ошибка при обращении к базе данных." & Microsoft.VisualBasic.Left(ex.ToString, 200))
                End Using
            End If

            MsgBox("Произошла ошибка при обращении к базе данных." & Microsoft.VisualBasic.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            ' Leaving here skips the column layout, which indexes columns by position and would
            ' fail on an unbound grid. The selection group box is then not shown by this code.
            Exit Sub
        End Try
        ProcViewDGVKlassSelect()
        GrBoxKlassSelect.Visible = True
        GrBoxKlassSelect.Enabled = True

        ' The issue date defaults to today's date, and only after the class list loaded
        ' successfully.
        vDataVydachi = Today
    End Sub
    Private Sub BttESC1_Click(sender As Object, e As EventArgs) Handles BttESC1.Click
        ' Closing raises FormClosed, where the owning form is re-enabled and this form is
        ' disposed.
        Me.Close()
    End Sub
End Class
