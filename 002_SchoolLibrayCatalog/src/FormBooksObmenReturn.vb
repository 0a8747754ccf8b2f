''' <summary>
''' Lets the librarian take back textbooks from the exchange fund in two directions: the library's
''' own lent copies, listed from ObmenExport, go back into stock, and borrowed copies, listed from
''' ObmenImport, go back to their owners. The shared RetrnState string picks the direction and
''' whether all rows or one row are returned. Shown presses the matching view button, which loads
''' its grid. Selecting a row copies its cells into the ev or iv fields, and BttReturn_Click builds
''' its SQL only from those fields. Each return changes the local database and appends a row to the
''' history database.
''' </summary>
Public Class FormBooksObmenReturn

#Region "Переменные уровня модуля"
#Region "Переменные для учебника из обменного фонда(импорт)"
    ''' <summary>
    ''' The ev fields hold the export grid's current row. DGVSeeExport_SelectionChanged fills them
    ''' and the exp branches of BttReturn_Click read them, so they keep the last selected row's
    ''' values until the selection changes again.
    ''' </summary>
    Private evNumFPU As String
    Private evTitle As String
    Private evAutor As String
    Private evKlass As String
    Private evDonor As String
    Private evAcceptor As String
    Private evPromString As String
    ''' <summary>
    ''' Keeps LblModeInfo's text while the help panel covers the form, so BttHelp_MouseLeave can put
    ''' it back.
    ''' </summary>
    Private vHedrTxt As String
    Private evUchbId As Integer
    Private evKolvo As Integer
    Private evSklad As Integer
    ''' <summary>
    ''' Primary key of the ObmenExport row under the cursor. It comes from hidden grid column 8 and
    ''' is the key of the DELETE in the exp branches.
    ''' </summary>
    Private eCurObmenId As Integer
    ''' <summary>
    ''' vDateExp is also written to the dateimport column in the "imp" branches.
    ''' DGVSeeExport_SelectionChanged sets it to the export date, DGVSeeImport_SelectionChanged to
    ''' the day the borrowed book was taken in.
    ''' </summary>
    Private vDateExp As Date
    ''' <summary>
    ''' Set to Today on every selection change in either grid and written to the datereturn history
    ''' column.
    ''' </summary>
    Private vDateRtrn As Date
#End Region

#Region "Переменные для учебника на складе библиотеки(экспорт)"
    ''' <summary>
    ''' The iv fields hold the import grid's current row. DGVSeeImport_SelectionChanged fills them
    ''' and the imp branches of BttReturn_Click read them.
    ''' </summary>
    Private ivNumFPU As String
    Private ivTitle As String
    Private ivAutor As String
    Private ivKlass As String
    Private ivDonor As String
    Private ivAcceptor As String
    Private ivPromString As String
    Private ivUchbId As Integer
    Private ivKolvo As Integer
    Private ivSklad As Integer
    ''' <summary>
    ''' Primary key of the ObmenImport row under the cursor, taken from hidden grid column 8 and
    ''' deleted on return.
    ''' </summary>
    Private iCurObmenId As Integer
#End Region
#End Region


#Region "Таблицы"
    ''' <summary>
    ''' DT_ExprtUchbnk and DT_ImprtUchbnk back the two grids and are reused on every reload.
    ''' DT_Export and Dt_Import are copies trimmed for printing, so the on-screen tables keep all
    ''' nine columns.
    ''' </summary>
    Private DT_ExprtUchbnk As New DataTable
    Private DT_Export As New DataTable
    Private DT_ImprtUchbnk As New DataTable
    Private Dt_Import As New DataTable
#End Region

#Region "Методы обработки событий формы и контролов"
    ''' <summary>
    ''' Clears the shared open flag, adds an entry to the UTF-8 log only when logging is on, and
    ''' makes FormGeneral take input again.
    ''' </summary>
    Private Sub FormBooksObmenReturn_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormBooksObmenReturnOpen = False

        If LogEnabled = True Then
            Using sWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sWriter.WriteLine(TimeString & "  " & "FormBooksObmenReturn unLoad - Ok.")
            End Using
        End If
        FormGeneral.Enabled = True
    End Sub

    ''' <summary>
    ''' The log entry starts with a line break, so each opening of the form begins a new block in
    ''' the log file.
    ''' </summary>
    Private Sub FormBooksObmenReturn_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FormBooksObmenReturnOpen = True
        If LogEnabled = True Then
            Using sWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sWriter.WriteLine(vbCrLf & TimeString & "  " & "FormBooksObmenReturn Load - Ok.")
            End Using
        End If

    End Sub

    Private Sub FormBooksObmenReturn_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Only a drag with the left button is passed on as a window message. Any other button
        ' returns at once.
        If e.Button <> MouseButtons.Left Then Exit Sub
        WndProc(System.Windows.Forms.Message.Create(Handle, &HA1, CType(2, IntPtr), IntPtr.Zero))
        Capture = False
    End Sub

    Private Sub FormBooksObmenReturn_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' RetrnState must be set before the form is shown. A value other than these four loads
        ' neither list, and BttReturn_Click then ignores the click.
        If RetrnState = "allexp" Or RetrnState = "oneexp" Then
            BttSeeExport.PerformClick()
        ElseIf RetrnState = "allimp" Or RetrnState = "oneimp" Then
            BttSeeImport.PerformClick()
        End If

    End Sub

    Private Sub BttMeClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMeClose.Click
        Me.Close()
    End Sub

    Private Sub BttMeClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttMeClose.MouseEnter
        PanBttClose.BringToFront()
    End Sub

    Private Sub BttHelp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttHelp.MouseEnter
        PanBttHlp.BringToFront()
        LblFormHeader.BackColor = Color.DeepSkyBlue
        ' The mode text is saved before it is replaced. The return and escape buttons are hidden
        ' while the help panel is on top, so they cannot be pressed through it.
        vHedrTxt = LblModeInfo.Text
        LblModeInfo.Text = "Краткая справка"
        PanHelp.Visible = True
        BttReturn.Visible = False
        BttESC.Visible = False
    End Sub

    Private Sub BttHelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttHelp.MouseLeave
        LblModeInfo.Text = vHedrTxt
        ' The header colour is restored from the mode: green for the export view and coral for the
        ' import view, the same colours the view buttons set.
        If RetrnState = "allexp" Or RetrnState = "oneexp" Then
            LblFormHeader.BackColor = Color.LightGreen
        Else : If RetrnState = "allimp" Or RetrnState = "oneimp" Then
                LblFormHeader.BackColor = Color.Coral
            End If
        End If
        PanHelp.Visible = False
        BttReturn.Visible = True
        BttESC.Visible = True
    End Sub

    Private Sub BttESC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttESC.Click
        Close()
    End Sub

    Private Sub BttSeeExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttSeeExport.Click
        LblFormHeader.Text = "Возврат своих учебников из обменного фонда"
        LblFormHeader.BackColor = Color.LightGreen
        ' Switching views keeps the all/one choice, so "allimp" becomes "allexp" and "oneimp"
        ' becomes "oneexp". States that are already exp pass through unchanged.
        If RetrnState = "allimp" Then
            RetrnState = "allexp"
        End If
        If RetrnState = "oneimp" Then
            RetrnState = "oneexp"
        End If
        If RetrnState = "allexp" Then
            LblModeInfo.Text = "Автоматический возврат всех своих учебников из обменного фонда"
            ' Multi-selection is allowed only in "all" mode. In "one" mode only the current row is
            ' returned, so a single selection keeps what the user sees equal to what is written.
            DGVSeeExport.MultiSelect = True
        Else : If RetrnState = "oneexp" Then
                LblModeInfo.Text = "Ручной (поштучный) возврат своих учебников из обменного фонда"
                DGVSeeExport.MultiSelect = False
            End If
        End If
        ' Only one panel is visible and enabled at a time. BttReturn is shared by both, so
        ' ReturnInBiblio resets its Enabled state for the export list.
        PanImpReturn.Visible = False
        PanImpReturn.Enabled = False
        PanExpReturn.Visible = True
        PanExpReturn.Enabled = True
        ReturnInBiblio()
    End Sub

    Private Sub BttSeeImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttSeeImport.Click
        LblFormHeader.Text = "Возврат чужих учебников в обменный фонд"
        LblFormHeader.BackColor = Color.Coral

        ' Same mapping in the other direction: "allexp" becomes "allimp" and "oneexp" becomes
        ' "oneimp".
        If RetrnState = "allexp" Then
            RetrnState = "allimp"
        End If
        If RetrnState = "oneexp" Then
            RetrnState = "oneimp"
        End If
        If RetrnState = "allimp" Then
            LblModeInfo.Text = "Автоматический возврат всех чужих учебников в обменный фонд"
            DGVSeeImport.MultiSelect = True
        Else : If RetrnState = "oneimp" Then
                LblModeInfo.Text = "Ручной (поштучный) возврат чужих учебников в обменный фонд"
                DGVSeeImport.MultiSelect = False
            End If
        End If
        ' The import panel is enabled and the export panel disabled, and ReturnInObmen then sets
        ' BttReturn for the import list.
        PanImpReturn.Enabled = True
        PanImpReturn.Visible = True
        PanExpReturn.Visible = False
        PanExpReturn.Enabled = False
        ReturnInObmen()
    End Sub
#End Region

#Region "Вспомогательные методы"
    Private Sub ReturnInBiblio()
        ' The grid is unbound before its table is emptied and refilled, and it is bound again
        ' after Fill.
        DGVSeeExport.DataSource = Nothing
        DT_ExprtUchbnk.Clear()

        ' The SELECT order fixes the grid column indexes 0 to 8 that the selection handler and the
        ' print copy use by number. The inner joins drop any ObmenExport row whose numfpu has no
        ' FPU entry or whose uchebid has no SchoolBook row, so such a record never shows here and
        ' cannot be returned.
        Dim Cmd_1 As New OleDb.OleDbCommand("SELECT [ObmenExport].[uchebid],[ObmenExport].[numfpu],[FPU].[title],[FPU].[autor],[FPU].[klass],[ObmenExport].[kolvo],[ObmenExport].[accept],[SchoolBook].[sklad],[ObmenExport].[id] FROM (([ObmenExport] INNER JOIN [FPU] ON [ObmenExport].[numfpu]=[FPU].[number]) INNER JOIN [SchoolBook] ON [ObmenExport].[uchebid] = [SchoolBook].[id]) ORDER BY [FPU].[title],[FPU].[klass]", LclConStr)
        Dim Ada_1 As New OleDb.OleDbDataAdapter(Cmd_1)
        Ada_1.Fill(DT_ExprtUchbnk)
        DGVSeeExport.DataSource = DT_ExprtUchbnk
        ' With an empty list the return button is disabled. BttReturn_Click also checks the row
        ' count itself.
        If DGVSeeExport.RowCount = 0 Then
            BttReturn.Enabled = False

        Else : BttReturn.Enabled = True
        End If

        DGVSeeExport.ColumnHeadersHeight = 35
        DGVSeeExport.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVSeeExport.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
        ' Columns 0, 1, 7 and 8 (book id, numfpu, sklad and exchange id) are hidden but stay in
        ' the grid, because the selection handler reads them by cell index.
        DGVSeeExport.Columns(0).Visible = False
        DGVSeeExport.Columns(1).Visible = False
        DGVSeeExport.Columns(7).Visible = False
        DGVSeeExport.Columns(8).Visible = False

        DGVSeeExport.Columns(2).Width = 290
        DGVSeeExport.Columns(3).Width = 300
        DGVSeeExport.Columns(4).Width = 80
        DGVSeeExport.Columns(5).Width = 60
        DGVSeeExport.Columns(6).Width = 200

        DGVSeeExport.Columns(2).HeaderText = "Наименование"
        DGVSeeExport.Columns(3).HeaderText = "Автор(ы)"
        DGVSeeExport.Columns(4).HeaderText = "Класс"
        DGVSeeExport.Columns(5).HeaderText = "Колво"
        DGVSeeExport.Columns(6).HeaderText = "Заемщик"

        DGVSeeExport.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVSeeExport.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

    End Sub

    Private Sub ReturnInObmen()
        DGVSeeImport.DataSource = Nothing
        DT_ImprtUchbnk.Clear()

        ' The WHERE clause lists a borrowed title only when its SchoolBook kolvo equals sklad. A
        ' title with kolvo 20 and sklad 18 has copies still out, so it is not shown and cannot be
        ' handed back.
        Dim Cmd_1 As New OleDb.OleDbCommand("SELECT [ObmenImport].[uchebid],[ObmenImport].[numfpu],[FPU].[title],[FPU].[autor],[FPU].[klass],[ObmenImport].[kolvo],[ObmenImport].[donor],[SchoolBook].[kuplen],[ObmenImport].[id] FROM (([ObmenImport] INNER JOIN [FPU] ON [ObmenImport].[numfpu]=[FPU].[number]) INNER JOIN [SchoolBook] ON [ObmenImport].[uchebid]=[SchoolBook].[id]) WHERE [SchoolBook].[kolvo]=[SchoolBook].[sklad] ORDER BY [FPU].[title],[FPU].[klass]", LclConStr)
        Dim Ada_1 As New OleDb.OleDbDataAdapter(Cmd_1)
        Ada_1.Fill(DT_ImprtUchbnk)

        DGVSeeImport.DataSource = DT_ImprtUchbnk
        If DGVSeeImport.RowCount = 0 Then
            BttReturn.Enabled = False

        Else : BttReturn.Enabled = True
        End If

        DGVSeeImport.ColumnHeadersHeight = 35
        DGVSeeImport.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVSeeImport.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
        ' Column 7 here is kuplen, which the selection handler reads as the import date, and
        ' column 8 is the ObmenImport id.
        DGVSeeImport.Columns(0).Visible = False
        DGVSeeImport.Columns(1).Visible = False
        DGVSeeImport.Columns(7).Visible = False
        DGVSeeImport.Columns(8).Visible = False


        DGVSeeImport.Columns(2).Width = 290
        DGVSeeImport.Columns(3).Width = 300
        DGVSeeImport.Columns(4).Width = 80
        DGVSeeImport.Columns(5).Width = 60
        DGVSeeImport.Columns(6).Width = 200

        DGVSeeImport.Columns(2).HeaderText = "Наименование"
        DGVSeeImport.Columns(3).HeaderText = "Автор(ы)"
        DGVSeeImport.Columns(4).HeaderText = "Класс"
        DGVSeeImport.Columns(5).HeaderText = "Колво"
        DGVSeeImport.Columns(6).HeaderText = "Владелец"

        DGVSeeImport.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVSeeImport.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

    End Sub
    ''' <summary>
    ''' Runs when the user clicks, when BttReturn_Click sets CurrentCell, and when the all-mode loop
    ''' removes a row. Each time it reloads every ev field from the row that is now current.
    ''' </summary>
    Private Sub DGVSeeExport_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVSeeExport.SelectionChanged

        ' CurrentRow is Nothing while the grid is unbound or empty. The fields then keep their
        ' previous values.
        If DGVSeeExport.CurrentRow Is Nothing Then
            Return

        End If

        ' The cell indexes follow the SELECT in ReturnInBiblio: 0 uchebid, 1 numfpu, 2 title, 3
        ' autor, 4 klass, 5 kolvo.
        evUchbId = CInt(DGVSeeExport.Rows(DGVSeeExport.CurrentRow.Index).Cells(0).Value)
        evNumFPU = CStr(DGVSeeExport.Rows(DGVSeeExport.CurrentRow.Index).Cells(1).Value)
        evTitle = CStr(DGVSeeExport.Rows(DGVSeeExport.CurrentRow.Index).Cells(2).Value)
        evAutor = CStr(DGVSeeExport.Rows(DGVSeeExport.CurrentRow.Index).Cells(3).Value)
        evKlass = CStr(DGVSeeExport.Rows(DGVSeeExport.CurrentRow.Index).Cells(4).Value)
        evKolvo = CInt(DGVSeeExport.Rows(DGVSeeExport.CurrentRow.Index).Cells(5).Value)
        Try
            ' The accept text is split by position: "Передан в " (10 characters), the acceptor,
            ' ". " and the date (the last 10 characters). For "Передан в School B. 01.09.2024" the
            ' acceptor is "School B". If the text is shorter than 22, Mid gets a negative length
            ' and throws, and the whole text is kept as the acceptor.
            evAcceptor = Strings.Mid(CStr(DGVSeeExport.Rows(DGVSeeExport.CurrentRow.Index).Cells(6).Value), 11, Len(DGVSeeExport.Rows(DGVSeeExport.CurrentRow.Index).Cells(6).Value) - 22)
        Catch
            evAcceptor = CStr(DGVSeeExport.Rows(DGVSeeExport.CurrentRow.Index).Cells(6).Value)
        End Try
        Try
            ' The last ten characters of the accept text are parsed as a date with the current
            ' culture's rules.
            evPromString = Strings.Right(CStr(DGVSeeExport.Rows(DGVSeeExport.CurrentRow.Index).Cells(6).Value), 10)
            vDateExp = CDate(evPromString)
        Catch
            ' If that text does not parse, the export date recorded in history is three months
            ' before today.
            vDateExp = Today.AddMonths(-3)
        End Try

        ' The return date is always the day of the selection, not a date read from the row.
        vDateRtrn = Today
        ' Column 7 is SchoolBook.sklad, the stock count from the same query.
        evSklad = CInt(DGVSeeExport.Rows(DGVSeeExport.CurrentRow.Index).Cells(7).Value)
        ' Column 8 is the ObmenExport id, used as the key of the delete.
        eCurObmenId = CInt(DGVSeeExport.CurrentRow.Cells(8).Value)

    End Sub

    ''' <summary>
    ''' Mirrors the export handler for the import grid. Its cell indexes follow the SELECT in
    ''' ReturnInObmen, where column 6 is the donor.
    ''' </summary>
    Private Sub DGVSeeImport_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVSeeImport.SelectionChanged

        If DGVSeeImport.CurrentRow Is Nothing Then
            Return
        End If
        ivUchbId = CInt(DGVSeeImport.Rows(DGVSeeImport.CurrentRow.Index).Cells(0).Value)
        ivNumFPU = CStr(DGVSeeImport.Rows(DGVSeeImport.CurrentRow.Index).Cells(1).Value)
        ivTitle = CStr(DGVSeeImport.Rows(DGVSeeImport.CurrentRow.Index).Cells(2).Value)
        ivAutor = CStr(DGVSeeImport.Rows(DGVSeeImport.CurrentRow.Index).Cells(3).Value)
        ivKlass = CStr(DGVSeeImport.Rows(DGVSeeImport.CurrentRow.Index).Cells(4).Value)
        ivKolvo = CInt(DGVSeeImport.Rows(DGVSeeImport.CurrentRow.Index).Cells(5).Value)
        ivDonor = CStr(DGVSeeImport.Rows(DGVSeeImport.CurrentRow.Index).Cells(6).Value)
        ' Column 7 is kuplen, which FormBooksAdd fills with the day a borrowed book was taken in.
        vDateExp = CDate(DGVSeeImport.Rows(DGVSeeImport.CurrentRow.Index).Cells(7).Value)
        ' Column 8 is the ObmenImport id. The return date is again today.
        iCurObmenId = CInt(DGVSeeImport.CurrentRow.Cells(8).Value)
        vDateRtrn = Today
    End Sub

    Private Sub BttReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttReturn.Click

        ' Each branch does three writes in order: adjust or delete SchoolBook, delete the exchange
        ' record, and insert into the history database. In the "exp" branches the first two share one
        ' transaction that is committed only after the history insert; in the "imp" branches they
        ' are not in one transaction, so an exit on failure leaves the earlier writes in place.
        Select Case RetrnState
            Case "allexp"
                ' With nothing listed there is nothing to return.
                If DGVSeeExport.Rows.Count < 1 Then Exit Sub
                ' Column 2 is chosen because columns 0 and 1 are hidden and a DataGridView current
                ' cell must be visible. Setting it raises SelectionChanged, which loads the ev
                ' fields before they are used.
                If DGVSeeExport.CurrentRow Is Nothing Then DGVSeeExport.CurrentCell = DGVSeeExport.Rows(0).Cells(2)
                Dim cMsg As MsgBoxResult = MsgBox("Будет произведен автоматический возврат на склад библиотеки" & _
                                          " всех учебников, переданных в обменный фонд." & vbCrLf & _
                                          "Подтверждаете возврат учебников?" & vbCrLf, MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Школьная БИБЛИОТЕКА")

                If cMsg = MsgBoxResult.No Then
                    Exit Sub
                End If
                ' The upper bound is evaluated once, so three listed rows give three passes. Each
                ' pass writes the current row's ev fields. Removing that row at the end of the
                ' pass moves the current row, and SelectionChanged loads the next row's values.
                For i = 0 To DGVSeeExport.RowCount - 1

                    ' Stock goes up and the exchange count goes down by the same amount. With
                    ' sklad 10, grantobm 5 and kolvo 5, the row becomes sklad 15 and grantobm 0.
                    Dim Cmd_61 As New OleDb.OleDbCommand("UPDATE [SchoolBook] SET [sklad]=([sklad]+?), [grantobm]=([grantobm]-?) WHERE [id]=?", LclConStr)
                    Cmd_61.Parameters.AddWithValue("@kolvo1", evKolvo)
                    Cmd_61.Parameters.AddWithValue("@kolvo2", evKolvo)
                    Cmd_61.Parameters.AddWithValue("@id", evUchbId)
                    Dim Trn As OleDb.OleDbTransaction = Nothing
                    Try
                        ' The local connection is opened on each pass and closed after the commit
                        ' or on the first failure.
                        LclConStr.Open()
                        Trn = LclConStr.BeginTransaction()
                        Cmd_61.Transaction = Trn
                        Cmd_61.ExecuteNonQuery()
                    Catch ex As Exception
                        LclConStr.Close()
                        MsgBox(vbCrLf & "Не удалось поднять остаток учебника на складе библиотеки." & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        Exit Sub
                    End Try

                    Dim Cmd_62 As New OleDb.OleDbCommand("DELETE FROM [ObmenExport] WHERE [id]=?", LclConStr)
                    Cmd_62.Parameters.AddWithValue("@id", eCurObmenId)
                    Cmd_62.Transaction = Trn
                    Try
                        Cmd_62.ExecuteNonQuery()
                    Catch ex As Exception
                        ' Closing the connection here without Commit rolls back the pending
                        ' transaction, so the stock update of this pass is not kept.
                        LclConStr.Close()
                        MsgBox(vbCrLf & "Не удалось удалить запись из базы данных о выбранном учебнике." & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        Exit Sub
                    End Try

                    ' The history insert runs on the second connection, outside Trn. The local
                    ' transaction is committed only after this insert succeeds.
                    Dim Cmd_3 As New OleDb.OleDbCommand("INSERT INTO [Export] ([numfpu],[title],[autor],[klass],[acceptor],[kolvo],[dateexport],[datereturn]) VALUES (?,?,?,?,?,?,?,?)", HisConStr)
                    Cmd_3.Parameters.AddWithValue("@numfpu", evNumFPU)
                    Cmd_3.Parameters.AddWithValue("@title", evTitle)
                    Cmd_3.Parameters.AddWithValue("@autor", evAutor)
                    Cmd_3.Parameters.AddWithValue("@klass", evKlass)
                    Cmd_3.Parameters.AddWithValue("@acceptor", evAcceptor)
                    Cmd_3.Parameters.AddWithValue("@kolvo", evKolvo)
                    ' Both dates have no time part, so CStr yields only the short date in the
                    ' current culture's format.
                    Cmd_3.Parameters.AddWithValue("@dateexport", CStr(vDateExp))
                    Cmd_3.Parameters.AddWithValue("@datereturn", CStr(vDateRtrn))
                    Try
                        HisConStr.Open()
                        Cmd_3.ExecuteNonQuery()
                        HisConStr.Close()
                        Trn.Commit()
                        LclConStr.Close()
                    Catch ex As Exception
                        HisConStr.Close()
                        LclConStr.Close()
                        MsgBox(vbCrLf & "Не удалось добавить запись в базу данных о возврате учебника." & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        Exit Sub
                    End Try
                    ' The grid is bound, so removing its row also deletes the row from
                    ' DT_ExprtUchbnk. DoEvents lets the grid repaint and the selection events run
                    ' before the next pass.
                    DGVSeeExport.Rows.RemoveAt(DGVSeeExport.CurrentRow.Index)
                    Application.DoEvents()
                Next
                MsgBox("Все учебники успешно возвращены на склад библиотеки.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                ' The list is reloaded from the database, so the grid shows what was actually
                ' written.
                Call ReturnInBiblio()

            Case "oneexp"
                If DGVSeeExport.Rows.Count < 1 Then Exit Sub
                ' The current row must be set before the confirmation, because the message shows
                ' evTitle, evKlass, evAutor and evKolvo.
                If DGVSeeExport.CurrentRow Is Nothing Then DGVSeeExport.CurrentCell = DGVSeeExport.Rows(0).Cells(2)
                Dim cMsg As MsgBoxResult = MsgBox("Будет произведен возврат следующего учебника" & _
                                                  " на склад библиотеки из обменного фонда:" & vbCrLf & _
                                                  evTitle & ". Для " & evKlass & "-го класса (" & evAutor & "). Количество экземпляров: " & evKolvo & vbCrLf & _
                                                  vbCrLf & "Подтверждаете возврат учебника?" & vbCrLf, MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Школьная БИБЛИОТЕКА")
                If cMsg = MsgBoxResult.No Then
                    Exit Sub
                End If

                ' Same three steps as one pass of the "allexp" loop, for the current row only.
                Dim Cmd_61 As New OleDb.OleDbCommand("UPDATE [SchoolBook] SET [sklad]=([sklad]+?), [grantobm]=([grantobm]-?) WHERE [id]=?", LclConStr)
                Cmd_61.Parameters.AddWithValue("@kolvo1", evKolvo)
                Cmd_61.Parameters.AddWithValue("@kolvo2", evKolvo)
                Cmd_61.Parameters.AddWithValue("@id", evUchbId)
                Dim Trn As OleDb.OleDbTransaction = Nothing
                Try
                    LclConStr.Open()
                    Trn = LclConStr.BeginTransaction()
                    Cmd_61.Transaction = Trn
                    Cmd_61.ExecuteNonQuery()
                Catch ex As Exception
                    LclConStr.Close()
                    MsgBox(vbCrLf & "Не удалось поднять остаток учебника на складе библиотеки." & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End Try

                Dim Cmd_62 As New OleDb.OleDbCommand("DELETE FROM [ObmenExport] WHERE [id]=?", LclConStr)
                Cmd_62.Parameters.AddWithValue("@id", eCurObmenId)
                Cmd_62.Transaction = Trn
                Try
                    Cmd_62.ExecuteNonQuery()
                Catch ex As Exception
                    LclConStr.Close()
                    MsgBox(vbCrLf & "Не удалось удалить запись из базы данных о выбранном учебнике." & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End Try

                Dim Cmd_3 As New OleDb.OleDbCommand("INSERT INTO [Export] ([numfpu],[title],[autor],[klass],[acceptor],[kolvo],[dateexport],[datereturn]) VALUES (?,?,?,?,?,?,?,?)", HisConStr)
                Cmd_3.Parameters.AddWithValue("@numfpu", evNumFPU)
                Cmd_3.Parameters.AddWithValue("@title", evTitle)
                Cmd_3.Parameters.AddWithValue("@autor", evAutor)
                Cmd_3.Parameters.AddWithValue("@klass", evKlass)
                Cmd_3.Parameters.AddWithValue("@acceptor", evAcceptor)
                Cmd_3.Parameters.AddWithValue("@kolvo", evKolvo)
                Cmd_3.Parameters.AddWithValue("@dateexport", CStr(vDateExp))
                Cmd_3.Parameters.AddWithValue("@datereturn", CStr(vDateRtrn))
                Try
                    HisConStr.Open()
                    Cmd_3.ExecuteNonQuery()
                    HisConStr.Close()
                    Trn.Commit()
                    LclConStr.Close()
                Catch ex As Exception
                    HisConStr.Close()
                    LclConStr.Close()
                    MsgBox(vbCrLf & "Не удалось добавить запись в базу данных о возврате учебника." & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End Try
                ' Reached only when all three writes succeeded. The reload then drops the returned
                ' row from the list.
                MsgBox("Учебник успешно возвращен на склад библиотеки.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                Call ReturnInBiblio()

            Case "allimp"
                If DGVSeeImport.Rows.Count < 1 Then Exit Sub
                If DGVSeeImport.CurrentRow Is Nothing Then DGVSeeImport.CurrentCell = DGVSeeImport.Rows(0).Cells(2)
                Dim cMsg As MsgBoxResult = MsgBox("Будет произведен автоматический возврат всех учебников" & _
                                                      ", принятых из обменного фонда, владельцам." & vbCrLf & _
                                                      "Подтверждаете возврат учебников?" & vbCrLf, MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Школьная БИБЛИОТЕКА")

                If cMsg = MsgBoxResult.No Then
                    Exit Sub
                End If
                For i = 0 To DGVSeeImport.RowCount - 1
                    ' Checked again on each pass: if removing a row left no current row, the first
                    ' row is selected, which reloads the iv fields.
                    If DGVSeeImport.CurrentRow Is Nothing Then DGVSeeImport.CurrentCell = DGVSeeImport.Rows(0).Cells(2)
                    ' The whole SchoolBook row of the borrowed title is deleted, not reduced. The
                    ' list shows only titles whose kolvo equals sklad.
                    Dim Cmd_61 As New OleDb.OleDbCommand("DELETE FROM [SchoolBook] WHERE ([id]=?)", LclConStr)
                    Cmd_61.Parameters.AddWithValue("@id", ivUchbId)
                    Try
                        LclConStr.Open()
                        ' Each command opens and closes the local connection on its own, with no
                        ' shared transaction.
                        Cmd_61.ExecuteNonQuery()
                        LclConStr.Close()
                    Catch ex As Exception
                        LclConStr.Close()
                        MsgBox(vbCrLf & "Не удалось удалить запись из базы данных о выбранном учебнике." & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        Exit Sub
                    End Try

                    Dim Cmd_62 As New OleDb.OleDbCommand("DELETE FROM [ObmenImport] WHERE ([id]=?)", LclConStr)
                    Cmd_62.Parameters.AddWithValue("@id", iCurObmenId)

                    Try
                        LclConStr.Open()
                        Cmd_62.ExecuteNonQuery()
                        LclConStr.Close()
                    Catch ex As Exception
                        LclConStr.Close()
                        MsgBox(vbCrLf & "Не удалось удалить из базы данных запись о выбранном учебнике." & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        Exit Sub
                    End Try

                    Dim Cmd_3 As New OleDb.OleDbCommand("INSERT INTO [Import] ([numfpu],[title],[autor],[klass],[donor],[kolvo],[dateimport],[datereturn]) VALUES (?,?,?,?,?,?,?,?)", HisConStr)
                    Cmd_3.Parameters.AddWithValue("@numfpu", ivNumFPU)
                    Cmd_3.Parameters.AddWithValue("@title", ivTitle)
                    Cmd_3.Parameters.AddWithValue("@autor", ivAutor)
                    Cmd_3.Parameters.AddWithValue("@klass", ivKlass)
                    Cmd_3.Parameters.AddWithValue("@donor", ivDonor)
                    Cmd_3.Parameters.AddWithValue("@kolvo", ivKolvo)
                    ' The date written as dateimport is kuplen, read by the import selection
                    ' handler.
                    Cmd_3.Parameters.AddWithValue("@dateimport", CStr(vDateExp))
                    Cmd_3.Parameters.AddWithValue("@datereturn", CStr(vDateRtrn))
                    Try
                        HisConStr.Open()
                        Cmd_3.ExecuteNonQuery()
                        HisConStr.Close()
                    Catch ex As Exception
                        HisConStr.Close()
                        MsgBox(vbCrLf & "Не удалось добавить запись в базу данных о возврате учебника." & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        Exit Sub
                    End Try

                    ' Removing the bound row also deletes it from DT_ImprtUchbnk and moves the
                    ' current row for the next pass.
                    DGVSeeImport.Rows.RemoveAt(DGVSeeImport.CurrentRow.Index)
                    Application.DoEvents()
                Next
                MsgBox("Все учебники успешно возвращены их владельцам.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                ' Reloaded from the database after the loop so the list matches the stored state.
                Call ReturnInObmen()

            Case "oneimp"
                If DGVSeeImport.Rows.Count < 1 Then Exit Sub
                If DGVSeeImport.CurrentRow Is Nothing Then DGVSeeImport.CurrentCell = DGVSeeImport.Rows(0).Cells(2)
                Dim cMsg As MsgBoxResult = MsgBox("Будет произведен возврат следующего учебника" & _
                                                     " в обменный фонд:" & vbCrLf & _
                                                  ivTitle & ". Для " & ivKlass & "-го класса (" & ivAutor & "). Количество экземпляров: " & ivKolvo & vbCrLf & _
                                                      vbCrLf & "Подтверждаете возврат учебников?" & vbCrLf, MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Школьная БИБЛИОТЕКА")
                If cMsg = MsgBoxResult.No Then
                    Exit Sub
                End If
                ' Same delete, delete and history insert sequence as one pass of "allimp", for the
                ' selected row only.
                Dim Cmd_61 As New OleDb.OleDbCommand("DELETE FROM [SchoolBook] WHERE ([id]=?)", LclConStr)
                Cmd_61.Parameters.AddWithValue("@id", ivUchbId)
                Try
                    LclConStr.Open()
                    Cmd_61.ExecuteNonQuery()
                    LclConStr.Close()
                Catch ex As Exception
                    LclConStr.Close()
                    MsgBox(vbCrLf & "Не удалось удалить запись из базы данных о выбранном учебнике." & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End Try

                Dim Cmd_62 As New OleDb.OleDbCommand("DELETE FROM [ObmenImport] WHERE ([id]=?)", LclConStr)
                Cmd_62.Parameters.AddWithValue("@id", iCurObmenId)

                Try
                    LclConStr.Open()
                    Cmd_62.ExecuteNonQuery()
                    LclConStr.Close()
                Catch ex As Exception
                    LclConStr.Close()
                    MsgBox(vbCrLf & "Не удалось удалить запись из базы данных о выбранном учебнике." & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End Try

                Dim Cmd_3 As New OleDb.OleDbCommand("INSERT INTO [Import] ([numfpu],[title],[autor],[klass],[donor],[kolvo],[dateimport],[datereturn]) VALUES (?,?,?,?,?,?,?,?)", HisConStr)
                Cmd_3.Parameters.AddWithValue("@numfpu", ivNumFPU)
                Cmd_3.Parameters.AddWithValue("@title", ivTitle)
                Cmd_3.Parameters.AddWithValue("@autor", ivAutor)
                Cmd_3.Parameters.AddWithValue("@klass", ivKlass)
                Cmd_3.Parameters.AddWithValue("@donor", ivDonor)
                Cmd_3.Parameters.AddWithValue("@kolvo", ivKolvo)
                Cmd_3.Parameters.AddWithValue("@dateimport", CStr(vDateExp))
                Cmd_3.Parameters.AddWithValue("@datereturn", CStr(vDateRtrn))
                Try
                    HisConStr.Open()
                    Cmd_3.ExecuteNonQuery()
                    HisConStr.Close()
                Catch ex As Exception
                    HisConStr.Close()
                    MsgBox(vbCrLf & "Не удалось добавить запись в базу данных о возврате учебника." & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End Try
                ' Reached only after all three writes; the reload then removes the returned title
                ' from the list.
                MsgBox("Учебник успешно возвращен владельцу.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                Call ReturnInObmen()

            ' Any other RetrnState writes nothing.
            Case Else
                Exit Sub
        End Select

    End Sub

#Region "Печать"
    Private Sub BttPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttPrint.Click
        ' FormXPrintOpen is shared, so only one form at a time can drive the print module.
        If FormXPrintOpen = True Then
            MsgBox("Модуль печати уже вызван с другой формы." & vbCrLf & _
                    "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            ' This form is disabled while FormX_Print is in use. FormX_Print is shown hidden, and
            ' the pause plus DoEvents run before its controls are filled and it is made visible.
            FormBooksObmenReturnPrint = True
            Me.Enabled = False
            PaperAlbum = True
            FormX_Print.Show()
            FormX_Print.Visible = False
            System.Threading.Thread.Sleep(500)
            Application.DoEvents()
            FormX_Print.LblFormHeader.Text = LblFormHeader.Text
            ' Which list is printed follows the visible panel, not RetrnState.
            If PanImpReturn.Visible = True Then
                ' With an empty list the flags are reset and this form is re-enabled before
                ' exiting, so no print session stays open.
                If DGVSeeImport.Rows.Count = 0 Then
                    MsgBox("Нет учебников, принятых по обмену.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    FormXPrintOpen = False
                    FormBooksObmenReturnPrint = False
                    Me.Enabled = True
                    Activate()
                    Exit Sub
                End If
                ' The page header combines the first cell of DT_InfoOu with today's date.
                FormX_Print.TxBoxColontitul.Text = "Обменный фонд: сведения о Принятых учебниках.  Библиотека  " & DT_InfoOu(0)(0) & vbCrLf & "  Состояние на " & Date.Today

                Dt_Import = New DataTable
                Dt_Import.Clear()
                ' A copy is printed so that removing columns leaves the grid's own table intact.
                Dt_Import = DT_ImprtUchbnk.Copy()
                Dim vlColID As Integer

                Try
                    vlColID = Dt_Import(0)(8)
                    ' Columns are removed from the highest index down (8, 7, 1, 0), so each
                    ' removal leaves the indexes still to be removed unchanged. Five columns
                    ' remain: title, autor, klass, kolvo and donor, at 0 to 4.
                    Dt_Import.Columns.RemoveAt(8)
                    Dt_Import.Columns.RemoveAt(7)
                    Dt_Import.Columns.RemoveAt(1)
                    Dt_Import.Columns.RemoveAt(0)
                Catch
                    vlColID = 3574826
                End Try
                ' FmtPrepare gets five slots, 0 to 4, one for each remaining column.
                ReDim FmtPrepare(4) ' не нужен пустой столбец с ID

                FormX_Print.DGV_Print.DataSource = Nothing
                FormX_Print.DGV_Print.DataSource = Dt_Import

                FormX_Print.DGV_Print.ColumnHeadersHeight = 35
                FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
                FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

                FormX_Print.DGV_Print.Columns(0).Width = 260
                FormX_Print.DGV_Print.Columns(0).HeaderText = "Наименование"
                FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                ' Each FmtPrepare entry goes with its column: 1 where the column is left-aligned
                ' and 2 where it is centred.
                FmtPrepare(0) = 1

                FormX_Print.DGV_Print.Columns(1).Width = 300
                FormX_Print.DGV_Print.Columns(1).HeaderText = "Автор (коллектив)"
                FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft

                FmtPrepare(1) = 1

                FormX_Print.DGV_Print.Columns(2).Width = 80
                FormX_Print.DGV_Print.Columns(2).HeaderText = "Прл"
                FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter

                FmtPrepare(2) = 2

                FormX_Print.DGV_Print.Columns(3).Width = 80
                FormX_Print.DGV_Print.Columns(3).HeaderText = "Клв"
                FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter

                FmtPrepare(3) = 2

                FormX_Print.DGV_Print.Columns(4).Width = 380
                FormX_Print.DGV_Print.Columns(4).HeaderText = "Владелец"
                FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                FmtPrepare(4) = 1
                ' The five values are passed to FormX_Print's list in column order.
                For i = 0 To FmtPrepare.Count - 1
                    FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(i))
                Next
                ' FormX_Print becomes visible only after its grid, header and column list are
                ' filled.
                FormX_Print.Visible = True
                FormX_Print.Activate()

            ElseIf PanExpReturn.Visible = True Then
                If DGVSeeExport.Rows.Count = 0 Then
                    MsgBox("Нет учебников, переданных в обменный фонд.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    FormXPrintOpen = False
                    FormBooksObmenReturnPrint = False
                    Me.Enabled = True
                    Activate()
                    Exit Sub
                End If
                ' Same header layout as the import branch, naming the lent books.
                FormX_Print.TxBoxColontitul.Text = "Обменный фонд: сведения о Переданных учебниках.  Библиотека  " & DT_InfoOu(0)(0) & vbCrLf & "  Состояние на " & Date.Today

                DT_Export = New DataTable
                DT_Export.Clear()
                ' The export list is copied and trimmed the same way: accept text ends up in
                ' column 4 under the borrower heading.
                DT_Export = DT_ExprtUchbnk.Copy()
                Dim vlColID As Integer

                Try
                    vlColID = DT_Export(0)(8)
                    ' Removed in descending order for the same reason as in the import branch:
                    ' earlier indexes stay valid.
                    DT_Export.Columns.RemoveAt(8)
                    DT_Export.Columns.RemoveAt(7)
                    DT_Export.Columns.RemoveAt(1)
                    DT_Export.Columns.RemoveAt(0)
                Catch
                    vlColID = 3574826
                End Try
                ReDim FmtPrepare(4) ' не нужен пустой столбец с ID

                FormX_Print.DGV_Print.DataSource = Nothing
                FormX_Print.DGV_Print.DataSource = DT_Export

                FormX_Print.DGV_Print.ColumnHeadersHeight = 35
                FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
                FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

                FormX_Print.DGV_Print.Columns(0).Width = 260
                FormX_Print.DGV_Print.Columns(0).HeaderText = "Наименование"
                FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                FmtPrepare(0) = 1

                FormX_Print.DGV_Print.Columns(1).Width = 300
                FormX_Print.DGV_Print.Columns(1).HeaderText = "Автор (коллектив)"
                FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft

                FmtPrepare(1) = 1

                FormX_Print.DGV_Print.Columns(2).Width = 80
                FormX_Print.DGV_Print.Columns(2).HeaderText = "Прл"
                FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter

                FmtPrepare(2) = 2

                FormX_Print.DGV_Print.Columns(3).Width = 80
                FormX_Print.DGV_Print.Columns(3).HeaderText = "Клв"
                FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter

                FmtPrepare(3) = 2

                FormX_Print.DGV_Print.Columns(4).Width = 380
                FormX_Print.DGV_Print.Columns(4).HeaderText = "Заемщик"
                FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                FmtPrepare(4) = 1
                ' Same five values, in the same column order, as the import branch.
                For i = 0 To FmtPrepare.Count - 1
                    FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(i))
                Next
                FormX_Print.Visible = True
                FormX_Print.Activate()
            End If
        End If
    End Sub
#End Region

#End Region

End Class
