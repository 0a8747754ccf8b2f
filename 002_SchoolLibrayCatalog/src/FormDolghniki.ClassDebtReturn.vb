' Handles the events of the debtor-review form. Its three panes list unpaid textbook debts by
' class, by student and by teacher, and the shared clear button acts on whichever pane DolgSeePan
' names. The class and student radio buttons store an SQL condition on [FPU].[klass] in
' PromDolgKlass or PromDolgUchn before calling the matching search routine, so a class also picks
' up textbooks marked for combined ranges such as '3-4'. A class return runs in a fixed order:
' selecting a row caches its text, the clear button confirms and opens the return panel locked to
' that row, and accept writes SchoolBook and Dolgi through LclConStr before re-raising the
' full-info radio button. A bulk path repeats the same writes for every row of the class grid and
' resets the debt list on FormGeneral.
Imports System.Data.OleDb
Partial Public Class FormDolghniki
    Inherits System.Windows.Forms.Form

    '************************************************************************************************
    ' СОБЫТИЯ ПАНЕЛИ ПРОСМОТРА ЗАДОЛЖНИКОВ КЛАССОВ
    '************************************************************************************************
    Private Sub RbttP2kl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbttP2kl.CheckedChanged

        ' Only the newly checked button acts. The button being unchecked also raises
        ' CheckedChanged and would otherwise start a second search.
        If Me.RbttP2kl.Checked = True Then
            ' The binding must be dropped before Rows.Clear, because WinForms refuses to clear the
            ' rows of a data-bound grid and throws an exception.
            DGVKlass.DataSource = Nothing
            DGVKlass.Rows.Clear()
            ' The condition matches the single class and every combined range that contains it;
            ' for class 2 these are '2', '1-2' and '1-2-3-4'. It and KlassSelected are set before
            ' ProcKlssDolgSearch is called.
            PromDolgKlass = "([FPU].[klass]='2' Or [FPU].[klass]='1-2' Or [FPU].[klass]='1-2-3-4')"
            KlassSelected = 2
            ProcKlssDolgSearch()

            ' Clearing is offered only when the search left at least one row. An empty grid
            ' disables the button.
            If Me.DGVKlass.Rows.Count > 0 Then Me.BttDolgClear.Enabled = True Else Me.BttDolgClear.Enabled = False
        End If

    End Sub
    Private Sub RbttP3kl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbttP3kl.CheckedChanged

        If Me.RbttP3kl.Checked = True Then
            DGVKlass.DataSource = Nothing
            DGVKlass.Rows.Clear()
            PromDolgKlass = "([FPU].[klass]='3' Or [FPU].[klass]='3-4' Or [FPU].[klass]='1-2-3-4')"
            KlassSelected = 3
            ProcKlssDolgSearch()

            If Me.DGVKlass.Rows.Count > 0 Then Me.BttDolgClear.Enabled = True Else Me.BttDolgClear.Enabled = False
        End If

    End Sub
    Private Sub RbttP4kl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbttP4kl.CheckedChanged

        If Me.RbttP4kl.Checked = True Then
            DGVKlass.DataSource = Nothing
            DGVKlass.Rows.Clear()
            ' Class 4 sits in two neighbouring ranges, '3-4' and '4-5', as well as '1-2-3-4', so
            ' it matches four stored values.
            PromDolgKlass = "([FPU].[klass]='4' Or [FPU].[klass]='3-4' Or [FPU].[klass]='4-5' Or [FPU].[klass]='1-2-3-4')"
            KlassSelected = 4
            ProcKlssDolgSearch()

            If Me.DGVKlass.Rows.Count > 0 Then Me.BttDolgClear.Enabled = True Else Me.BttDolgClear.Enabled = False
        End If

    End Sub
    Private Sub RbttP5kl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbttP5kl.CheckedChanged

        If Me.RbttP5kl.Checked = True Then
            DGVKlass.DataSource = Nothing
            DGVKlass.Rows.Clear()
            ' The '1-2-3-4' range does not apply from here on. Class 5 matches '4-5' and the
            ' senior ranges '5-6', '5-6-7' and '5-6-7-8-9'.
            PromDolgKlass = "([FPU].[klass]='5' Or [FPU].[klass]='4-5' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9')"
            KlassSelected = 5
            ProcKlssDolgSearch()

            If Me.DGVKlass.Rows.Count > 0 Then Me.BttDolgClear.Enabled = True Else Me.BttDolgClear.Enabled = False
        End If

    End Sub
    Private Sub RbttP6kl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbttP6kl.CheckedChanged

        If Me.RbttP6kl.Checked = True Then
            DGVKlass.DataSource = Nothing
            DGVKlass.Rows.Clear()
            PromDolgKlass = "([FPU].[klass]='6' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7')"
            KlassSelected = 6
            ProcKlssDolgSearch()

            If Me.DGVKlass.Rows.Count > 0 Then Me.BttDolgClear.Enabled = True Else Me.BttDolgClear.Enabled = False
        End If

    End Sub
    Private Sub RbttP7kl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbttP7kl.CheckedChanged

        If Me.RbttP7kl.Checked = True Then
            DGVKlass.DataSource = Nothing
            DGVKlass.Rows.Clear()
            ' Class 7 falls in more ranges than any other class here, with six stored values in
            ' all.
            PromDolgKlass = "([FPU].[klass]='7' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7' Or [FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9')"
            KlassSelected = 7
            ProcKlssDolgSearch()

            If Me.DGVKlass.Rows.Count > 0 Then Me.BttDolgClear.Enabled = True Else Me.BttDolgClear.Enabled = False
        End If

    End Sub
    Private Sub RbttP8kl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbttP8kl.CheckedChanged

        If Me.RbttP8kl.Checked = True Then
            DGVKlass.DataSource = Nothing
            DGVKlass.Rows.Clear()
            PromDolgKlass = "([FPU].[klass]='8' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9' Or [FPU].[klass]='8-9')"
            KlassSelected = 8
            ProcKlssDolgSearch()

            If Me.DGVKlass.Rows.Count > 0 Then Me.BttDolgClear.Enabled = True Else Me.BttDolgClear.Enabled = False
        End If

    End Sub
    Private Sub RbttP9kl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbttP9kl.CheckedChanged

        If Me.RbttP9kl.Checked = True Then
            DGVKlass.DataSource = Nothing
            DGVKlass.Rows.Clear()
            PromDolgKlass = "([FPU].[klass]='9' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='7-8-9' Or [FPU].[klass]='8-9')"
            KlassSelected = 9
            ProcKlssDolgSearch()

            If Me.DGVKlass.Rows.Count > 0 Then Me.BttDolgClear.Enabled = True Else Me.BttDolgClear.Enabled = False
        End If

    End Sub
    Private Sub RbttP10kl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbttP10kl.CheckedChanged

        If Me.RbttP10kl.Checked = True Then
            DGVKlass.DataSource = Nothing
            DGVKlass.Rows.Clear()
            ' Classes 10 and 11 share only the '10-11' range, with no overlap into the lower
            ' classes.
            PromDolgKlass = "([FPU].[klass]='10' Or [FPU].[klass]='10-11')"
            KlassSelected = 10
            ProcKlssDolgSearch()

            If Me.DGVKlass.Rows.Count > 0 Then Me.BttDolgClear.Enabled = True Else Me.BttDolgClear.Enabled = False
        End If

    End Sub
    Private Sub RbttP11kl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbttP11kl.CheckedChanged

        If Me.RbttP11kl.Checked = True Then
            DGVKlass.DataSource = Nothing
            DGVKlass.Rows.Clear()
            PromDolgKlass = "([FPU].[klass]='11' Or [FPU].[klass]='10-11')"
            KlassSelected = 11
            ProcKlssDolgSearch()

            If Me.DGVKlass.Rows.Count > 0 Then Me.BttDolgClear.Enabled = True Else Me.BttDolgClear.Enabled = False
        End If

    End Sub
    Private Sub RbttP12kl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbttP12kl.CheckedChanged

        If Me.RbttP12kl.Checked = True Then
            DGVKlass.DataSource = Nothing
            DGVKlass.Rows.Clear()
            ' Class 12 also takes the values '11' and '10-11', so its list includes every debt
            ' that is shown for class 11.
            PromDolgKlass = "([FPU].[klass]='12' Or [FPU].[klass]='11' Or [FPU].[klass]='10-11')"
            KlassSelected = 12
            ProcKlssDolgSearch()

            If Me.DGVKlass.Rows.Count > 0 Then Me.BttDolgClear.Enabled = True Else Me.BttDolgClear.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Selection copies the text cells of the current row into shared fields, so that
    ''' BttDolgClear_Click can show them in its confirmation without rereading the grid. Cell
    ''' positions are fixed: 1 is the teacher, 2 the title, 3 the class, 4 the author and 5 the
    ''' publisher.
    ''' </summary>
    Private Sub DGVKlass_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DGVKlass.SelectionChanged
        ' Clearing or rebinding the grid can raise this event with no current row. In that case
        ' the fields keep the values of the previous selection.
        If Me.DGVKlass.CurrentRow Is Nothing = True Then Exit Sub

        UchbnTitle = CStr(Me.DGVKlass.CurrentRow.Cells(2).Value)    '** название учебников в строке
        UchbnAvtor = CStr(Me.DGVKlass.CurrentRow.Cells(4).Value)    '** автор учебника в строке
        UchbnKlass = CStr(Me.DGVKlass.CurrentRow.Cells(3).Value)    '** класс учебника в строке
        UchbnIzdat = CStr(Me.DGVKlass.CurrentRow.Cells(5).Value)    '** издательство учебника в строке
        PrepodFio = CStr(Me.DGVKlass.CurrentRow.Cells(1).Value)     '** преподаватель, за которым числятся учебники

    End Sub
    Private Sub BttDolgClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttDolgClear.Click
        ' DolgSeePan is set by the BttSee buttons and names the visible pane, so the button always
        ' works on that pane's grid.
        Select Case DolgSeePan
            Case "PanUchnk"
                If DGVAbnmUchn.Rows.Count = 0 OrElse DGVAbnmUchn.CurrentRow Is Nothing Then Exit Sub
                ' The student and teacher panes use the selected row. Cell 0 is
                ' the textbook id and cell 3 is the student or teacher id.
                TrUchbnId = CInt(DGVAbnmUchn.CurrentRow.Cells(0).Value)
                TrUchnkId = CInt(DGVAbnmUchn.CurrentRow.Cells(3).Value)
                ' The ids are stored before this form closes so that the subscription form shown
                ' next can read them. That form is owned by FormGeneral, not by this form.
                Me.Close()
                FormAbnmntUchn.Show(FormGeneral)

            Case "PanPrpd"
                If DGVAbnmPrpd.Rows.Count = 0 OrElse DGVAbnmPrpd.CurrentRow Is Nothing Then Exit Sub
                TrUchbnId = CInt(DGVAbnmPrpd.CurrentRow.Cells(0).Value)
                TrPrepdId = CInt(DGVAbnmPrpd.CurrentRow.Cells(3).Value)
                Me.Close()
                FormAbnmntPrep.Show(FormGeneral)

            Case "PanKlass"

                If Me.DGVKlass.RowCount > 0 Then
                    ' Cell 6 holds the number of copies on the teacher's account. It becomes both
                    ' the spinner's limit and its default value.
                    klassKolvo = CInt(Me.DGVKlass.CurrentRow.Cells(6).Value)

                    Dim Result As MsgBoxResult = _
                        MsgBox("Перевести учебник     " & UchbnTitle & _
                        " для " & UchbnKlass & "-х классов." & _
                        vbNewLine & "АВТОР:  " & UchbnAvtor & "," & _
                        vbNewLine & "ИЗДАТЕЛЬСТВО:  " & UchbnIzdat & _
                        vbNewLine & "с подотчета преподавателя - " & PrepodFio & vbNewLine & _
                        "на подотчет библиотеки?", _
                               MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or _
                               MsgBoxStyle.Critical, "Школьная БИБЛИОТЕКА")

                    If Result = MsgBoxResult.Yes Then
                        Me.BttKlssRetrnEsc.Enabled = True
                        Me.BttKlssRetrnAccpt.Enabled = True
                        Me.NmUpDnKlssRetrn.Enabled = False
                        ' Maximum is assigned before Value because a NumericUpDown throws an
                        ' exception for a value above its current maximum. For example, a
                        ' klassKolvo of 25 gives a spinner capped at 25 and set to 25.
                        Me.NmUpDnKlssRetrn.Maximum = Me.klassKolvo
                        Me.NmUpDnKlssRetrn.Value = Me.klassKolvo

                        ' Clearing Select first and then checking All raises
                        ' RBttKlssRetrnAll_CheckedChanged, which keeps the spinner disabled at the
                        ' full count.
                        Me.RBttKlssRetrnSelect.Checked = False
                        Me.RBttKlssRetrnAll.Checked = True

                        Me.PanelBooksReturn.Enabled = True
                        Me.PanelBooksReturn.Visible = True
                        Me.PanelBooksReturnShadow.Enabled = True
                        Me.PanelBooksReturnShadow.Visible = True
                        ' The grid and the other controls stay locked while the panel is open. The
                        ' accept handler reads both ids from DGVKlass.CurrentRow, so the row must
                        ' not change in between.
                        Me.DGVKlass.Enabled = False
                        Me.BttModeEdit.Enabled = False
                        Me.GrBoxKlssKl.Enabled = False
                        Me.BttDolgClear.Enabled = False

                    ElseIf Result = MsgBoxResult.No Then
                        ' Declining only shows this notice and leaves the database unchanged.
                        MsgBox("УЧЕБНИКИ ОСТАВЛЕНЫ НА ПОДОТЧЕТЕ ПРЕПОДАВАТЕЛЯ", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    End If
                Else : Exit Sub
                End If
        End Select
    End Sub
    Private Sub RBttKlssRetrnSelect_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttKlssRetrnSelect.CheckedChanged
        ' Only this choice makes the spinner editable, within the Maximum taken from klassKolvo.
        If Me.RBttKlssRetrnSelect.Checked = True Then Me.NmUpDnKlssRetrn.Enabled = True
    End Sub
    Private Sub RBttKlssRetrnAll_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttKlssRetrnAll.CheckedChanged
        If Me.RBttKlssRetrnAll.Checked = True Then
            Me.NmUpDnKlssRetrn.Enabled = False
            ' Switching back to All throws away any partial count typed into the spinner and
            ' restores the full amount.
            Me.NmUpDnKlssRetrn.Value = Me.klassKolvo
        End If
    End Sub
    Private Sub BttKlssRetrnAccpt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttKlssRetrnAccpt.Click
        ' The count is read before the panel is hidden. Every update below moves exactly this many
        ' copies.
        Dim klassKolchstvoVozvrata As Integer = System.Convert.ToInt32(NmUpDnKlssRetrn.Value) '** колчство возвращаемых учебников

        Me.PanelBooksReturn.Enabled = False
        Me.PanelBooksReturnShadow.Enabled = False
        Me.PanelBooksReturn.Visible = False
        Me.PanelBooksReturnShadow.Visible = False

        '****** УЗНАЁМ КОЛВО КНИГ В КРАТКОЙ ПАНЕЛИ КЛАССС, КАКОЕ ТАМ ЧИСЛО ***********************************
        Dim SqlCmdDelnyiSelectUchbn As New OleDbCommand("SELECT [kolvo],[grantou],[sklad] FROM [SchoolBook] WHERE [id]=?", LclConStr)
        ' OleDb binds "?" placeholders by position, so the "@id" name is only a label. Cell 8
        ' carries the SchoolBook id.
        SqlCmdDelnyiSelectUchbn.Parameters.AddWithValue("@id", DGVKlass.CurrentRow.Cells(8).Value)
        Dim sqlAdapterDelnyiSelectUchbn As New OleDbDataAdapter(SqlCmdDelnyiSelectUchbn)
        Dim dtblDelnyiSelectUchbn As New DataTable
        ' Fill opens and closes LclConStr by itself when the connection is closed, so no explicit
        ' Open is needed here, unlike the ExecuteNonQuery calls below.
        sqlAdapterDelnyiSelectUchbn.Fill(dtblDelnyiSelectUchbn)

        ' The id must match a SchoolBook row, because row 0 is read without a check. The three
        ' counts are stored in shared fields.
        AllUchbnkKolvo = CInt(dtblDelnyiSelectUchbn(0)(0))
        Granted = CInt(dtblDelnyiSelectUchbn(0)(1))
        SkladKolvo = CInt(dtblDelnyiSelectUchbn(0)(2))
        '****** ВОЗВРАЩАЕТСЯ УЧЕБНИК НА СКЛАД И ДЕКРИМЕНТИРУЕТСЯ КОЛВО ВЗЯТО ************************************
        Dim SqlCmdInsertSklad As OleDbCommand = New OleDbCommand("UPDATE [SchoolBook] SET [sklad]=[sklad]+" & klassKolchstvoVozvrata & ", [grantou]=[grantou]-" & klassKolchstvoVozvrata & " WHERE [id]=?", LclConStr)
        ' One statement moves the copies from issued back into stock. The count is joined into the
        ' SQL as an integer literal, while the id stays a parameter. Example: sklad 10 and grantou
        ' 30 with 25 returned give sklad 35 and grantou 5.
        SqlCmdInsertSklad.Parameters.AddWithValue("@id", DGVKlass.CurrentRow.Cells(8).Value)
        ' ExecuteNonQuery needs an open connection. Closing it straight afterwards leaves
        ' LclConStr closed again for the next Fill or Open.
        LclConStr.Open()
        SqlCmdInsertSklad.ExecuteNonQuery()
        LclConStr.Close()
        Dim SqlCmdDeleteDolgi As OleDbCommand
        '****** ЕСЛИ ВЕРНУЛИСЬ ВСЕ, ТО НАХОДЯЩУЮСЯ В ТАБЛИЦЕ ЗАДОЛЖНИКОВ ЗАПИСЬ УДАЛЯЕМ *******************************************
        If RBttKlssRetrnAll.Checked = True Then
            SqlCmdDeleteDolgi = New OleDbCommand("DELETE * FROM [Dolgi] WHERE [id]=?", LclConStr)
            ' Cell 10 holds the Dolgi id, which is separate from the SchoolBook id in cell 8. When
            ' All is checked, the whole debt row is removed.
            SqlCmdDeleteDolgi.Parameters.AddWithValue("@id", DGVKlass.CurrentRow.Cells(10).Value)
            LclConStr.Open()
            SqlCmdDeleteDolgi.ExecuteNonQuery()
            LclConStr.Close()
        End If
        '****** ЕСЛИ ВЕРНУЛОСЬ НЕ ВСЕ, ТО В ТАБЛИЦЕ ЗАДОЛЖНИКОВ ЗАПИСЬ ДЕКРЕМЕНТИРУЕМ ******************************************************
        If RBttKlssRetrnAll.Checked = False Then
            Dim SqlCmdUpdateDolg As OleDbCommand = New OleDbCommand("UPDATE [Dolgi] SET [kolvo]=[kolvo]-" & klassKolchstvoVozvrata & " WHERE [id]=?", LclConStr)
            ' A partial return lowers the debt instead of removing it: a debt of 25 with 10
            ' returned leaves a kolvo of 15. The branch follows the radio button, not the count,
            ' so choosing the full count under Select still takes this path and leaves a row with
            ' a kolvo of 0.
            SqlCmdUpdateDolg.Parameters.AddWithValue("@id", DGVKlass.CurrentRow.Cells(10).Value)
            LclConStr.Open()
            SqlCmdUpdateDolg.ExecuteNonQuery()
            LclConStr.Close()
        End If
        '***********************************************************************************************************************
        Me.RBttKlssFullInfo.Checked = False
        ' Unchecking RBttKlssFullInfo, yielding to the message loop and checking it again makes
        ' its CheckedChanged fire once more. Setting True on a button that is already checked
        ' raises no event, so its handler would not run again after the database change.
        Application.DoEvents()
        Me.RBttKlssFullInfo.Checked = True

        ' Re-enables the same set of controls that BttDolgClear_Click locked and that
        ' BttKlssRetrnEsc_Click also restores.
        Me.BttKlssRetrnEsc.Enabled = False
        Me.BttKlssRetrnAccpt.Enabled = False
        Me.DGVKlass.Enabled = True
        Me.BttModeEdit.Enabled = True
        Me.GrBoxKlssKl.Enabled = True
        Me.BttDolgClear.Enabled = True

    End Sub
    Private Sub BttDolgClearAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttDolgClearAll.Click
        If DGVKlass.Rows.Count = 0 Then Exit Sub

        ' Every row is returned in full after this single confirmation, with no question asked for
        ' each row.
        Dim Result = MsgBox("Произвести полный возврат всех учебников на подотчет библиотеки?",
                               MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        If Result = MsgBoxResult.No Then Exit Sub

        ' Close and Esc both end up closing the form, so they stay disabled until the loop has
        ' finished.
        Me.BttClose.Enabled = False
        Me.BttESC.Enabled = False
        Me.PanAllReturnShadow.Visible = True
        Me.ProgBarReturn.Value = 0
        ' The bar moves one step per row, so after the last row its Value equals its Maximum.
        Me.ProgBarReturn.Maximum = Me.DGVKlass.Rows.Count
        ' Rows are read by index from the last to the first. Each row uses its own count from cell
        ' 6, its SchoolBook id from cell 8 and its Dolgi id from cell 10.
        For n = Me.DGVKlass.Rows.Count - 1 To 0 Step -1
            Dim klassKolchstvoVozvrata As Integer = CInt(DGVKlass.Rows(n).Cells(6).Value)
            Me.LblUchbPrpd.Text = CStr(DGVKlass.Rows(n).Cells(1).Value)
            Me.LblUchbName.Text = CStr(DGVKlass.Rows(n).Cells(2).Value)
            Me.LblUchbKlss.Text = CStr(DGVKlass.Rows(n).Cells(3).Value)
            Me.LblUchbAutor.Text = CStr(DGVKlass.Rows(n).Cells(4).Value)
            Me.LblKolvo.Text = CStr(DGVKlass.Rows(n).Cells(6).Value)
            ' Lets the labels repaint before this row's database calls block the thread.
            Application.DoEvents()

            '****** УЗНАЁМ КОЛВО КНИГ В КРАТКОЙ ПАНЕЛИ КЛАССС, КАКОЕ ТАМ ЧИСЛО ***********************************
            Dim SqlCmdDelnyiSelectUchbn As New OleDbCommand("SELECT [kolvo],[grantou],[sklad] FROM [SchoolBook] WHERE [id]=?", LclConStr)
            SqlCmdDelnyiSelectUchbn.Parameters.AddWithValue("@id", DGVKlass.Rows(n).Cells(8).Value)
            Dim sqlAdapterDelnyiSelectUchbn As New OleDbDataAdapter(SqlCmdDelnyiSelectUchbn)
            Dim dtblDelnyiSelectUchbn As New DataTable
            sqlAdapterDelnyiSelectUchbn.Fill(dtblDelnyiSelectUchbn)

            ' The same precondition as in the single return applies: each SchoolBook id must
            ' exist, because row 0 is read directly. A failure partway through stops the loop
            ' after earlier rows have already been written.
            AllUchbnkKolvo = CInt(dtblDelnyiSelectUchbn(0)(0))
            Granted = CInt(dtblDelnyiSelectUchbn(0)(1))
            SkladKolvo = CInt(dtblDelnyiSelectUchbn(0)(2))
            '****** ВОЗВРАЩАЕТСЯ УЧЕБНИК НА СКЛАД И ДЕКРИМЕНТИРУЕТСЯ КОЛВО ВЗЯТО ************************************
            Dim SqlCmdInsertSklad As OleDbCommand = New OleDbCommand("UPDATE [SchoolBook] SET [sklad]=[sklad]+" & klassKolchstvoVozvrata & ", [grantou]=[grantou]-" & klassKolchstvoVozvrata & " WHERE [id]=?", LclConStr)
            SqlCmdInsertSklad.Parameters.AddWithValue("@id", DGVKlass.Rows(n).Cells(8).Value)
            LclConStr.Open()
            SqlCmdInsertSklad.ExecuteNonQuery()
            LclConStr.Close()
            '****** ЕСЛИ ВЕРНУЛИСЬ ВСЕ, ТО НАХОДЯЩУЮСЯ В ТАБЛИЦЕ ЗАДОЛЖНИКОВ ЗАПИСЬ УДАЛЯЕМ *******************************************
            Dim SqlCmdDeleteDolgi As OleDbCommand = New OleDbCommand("DELETE * FROM [Dolgi] WHERE [id]=?", LclConStr)
            ' The debt row is always deleted here, because the full count from cell 6 has just
            ' been moved back to stock.
            SqlCmdDeleteDolgi.Parameters.AddWithValue("@id", DGVKlass.Rows(n).Cells(10).Value)
            LclConStr.Open()
            SqlCmdDeleteDolgi.ExecuteNonQuery()
            LclConStr.Close()
            '***********************************************************************************************************************
            Me.ProgBarReturn.Value += 1
            ' Yields so that the progress bar and labels redraw between rows.
            Application.DoEvents()
        Next
        Me.PanAllReturnShadow.Visible = False

        Me.RBttKlssFullInfo.Checked = False
        ' This is the same uncheck-and-recheck step used after a single return, so the full-info
        ' handler runs again.
        Application.DoEvents()
        Me.RBttKlssFullInfo.Checked = True


        ' The class-debt grid and the total on FormGeneral are reset directly to empty and 0
        ' instead of being queried again.
        FormGeneral.DGVDlgKlss.DataSource = Nothing
        FormGeneral.DGVDlgKlss.Rows.Clear()
        FormGeneral.LblSumDolg.Text = CStr(0)
        Me.BttClose.Enabled = True
        Me.BttESC.Enabled = True

        MsgBox("Все учебники успешно возвращены на подотчет библиотеки.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
    End Sub
    Private Sub BttKlssRetrnEsc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttKlssRetrnEsc.Click
        ' Cancelling reverses the lock set by BttDolgClear_Click and writes nothing to the
        ' database.
        Me.PanelBooksReturn.Enabled = False
        Me.PanelBooksReturn.Visible = False
        Me.PanelBooksReturnShadow.Enabled = False
        Me.PanelBooksReturnShadow.Visible = False
        Me.BttKlssRetrnEsc.Enabled = False
        Me.BttKlssRetrnAccpt.Enabled = False
        Me.DGVKlass.Enabled = True
        Me.BttModeEdit.Enabled = True
        Me.GrBoxKlssKl.Enabled = True
        Me.BttDolgClear.Enabled = True
    End Sub



    '************************************************************************************************
    ' СОБЫТИЯ ПАНЕЛИ КОРОБКИ ФОРМЫ
    '************************************************************************************************
    Private Sub BttModeEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttModeEdit.Click
        ' The flag is set before the menu click so it is already in place when FormGeneral's
        ' handler runs. This form is closed first.
        ModeReminderEdit = True

        Me.Close()
        FormGeneral.mnuSetEdit.PerformClick()

    End Sub
    Private Sub BttESC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttESC.Click
        Me.Close()
    End Sub
    Private Sub BttClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttClose.Click
        ' Close reuses the Esc handler, so both buttons share one exit path.
        BttESC.PerformClick()
    End Sub
    Private Sub BttWinState_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BttWinState.MouseEnter
        Me.BttWinState.Text = "| |"
        ' The hover state changes the glyph and raises the backing panel above its neighbours.
        Me.PanBttWinState.BringToFront()
    End Sub
    Private Sub BttWinState_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles BttWinState.MouseLeave
        Me.BttWinState.Text = "//"
    End Sub
    Private Sub BttClose_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BttClose.MouseEnter
        PanBttClose.BringToFront()
    End Sub
    Private Sub BttWinState_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttWinState.Click
        ' MinMax records the current state. The first click maximizes the form and lets the three
        ' grids fill their width; the next click restores normal size and turns column autosizing
        ' off.
        If MinMax = False Then
            Me.WindowState = FormWindowState.Maximized
            DGVKlass.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            DGVAbnmPrpd.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            DGVAbnmUchn.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            MinMax = True
        Else
            Me.WindowState = FormWindowState.Normal
            DGVKlass.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DGVAbnmPrpd.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DGVAbnmUchn.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            MinMax = False
        End If
    End Sub
    '******************************************
    Private Sub BttSeePrpd_klss_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttSeePrpd_klss.Click
        ' Each pane has two buttons that run the same body. The other panes' full-info buttons are
        ' unchecked, and this pane's button is checked last, after DolgSeePan is set, so its
        ' CheckedChanged handler runs with the pane already chosen.
        RBttKlssFullInfo.Checked = False
        RBttUchnFullInfo.Checked = False

        PanKlass.Visible = False
        PanAbnmUchn.Visible = False
        PanAbnmPrpd.Visible = True
        LblNameForm.Text = "Просмотр не погашенных задолженностей: УЧИТЕЛЯ"
        DolgSeePan = "PanPrpd"
        RBttPrpdFullInfo.Checked = True

    End Sub
    Private Sub BttSeePrpd_uchn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttSeePrpd_uchn.Click
        ' Runs the same steps as BttSeePrpd_klss_Click.
        RBttKlssFullInfo.Checked = False
        RBttUchnFullInfo.Checked = False

        PanKlass.Visible = False
        PanAbnmUchn.Visible = False
        PanAbnmPrpd.Visible = True
        LblNameForm.Text = "Просмотр не погашенных задолженностей: УЧИТЕЛЯ"
        DolgSeePan = "PanPrpd"
        RBttPrpdFullInfo.Checked = True
    End Sub
    '******************************************
    Private Sub BttSeeUchn_klss_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttSeeUchn_klss.Click
        ' Switches to the student pane in the same order: the other full-info buttons are cleared
        ' first and RBttUchnFullInfo is checked last.
        RBttPrpdFullInfo.Checked = False
        RBttKlssFullInfo.Checked = False

        PanKlass.Visible = False
        PanAbnmUchn.Visible = True
        PanAbnmPrpd.Visible = False
        LblNameForm.Text = "Просмотр не погашенных задолженностей: ОБУЧАЮЩИЕСЯ"
        DolgSeePan = "PanUchnk"
        RBttUchnFullInfo.Checked = True

    End Sub
    Private Sub BttSeeUchn_prpd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttSeeUchn_prpd.Click
        ' Runs the same steps as BttSeeUchn_klss_Click.
        RBttPrpdFullInfo.Checked = False
        RBttKlssFullInfo.Checked = False

        PanKlass.Visible = False
        PanAbnmUchn.Visible = True
        PanAbnmPrpd.Visible = False
        LblNameForm.Text = "Просмотр не погашенных задолженностей: ОБУЧАЮЩИЕСЯ"
        DolgSeePan = "PanUchnk"
        RBttUchnFullInfo.Checked = True
    End Sub
    '******************************************
    Private Sub BttSeeKlss_uchn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttSeeKlss_uchn.Click
        ' Switches to the class pane. DolgSeePan becomes "PanKlass", which routes
        ' BttDolgClear_Click to the return panel.
        RBttPrpdFullInfo.Checked = False
        RBttUchnFullInfo.Checked = False

        PanKlass.Visible = True
        PanAbnmUchn.Visible = False
        PanAbnmPrpd.Visible = False
        LblNameForm.Text = "Просмотр не погашенных задолженностей: КЛАССЫ"
        DolgSeePan = "PanKlass"
        RBttKlssFullInfo.Checked = True

    End Sub
    Private Sub BttSeeKlss_prpd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttSeeKlss_prpd.Click
        ' Runs the same steps as BttSeeKlss_uchn_Click.
        RBttPrpdFullInfo.Checked = False
        RBttUchnFullInfo.Checked = False

        PanKlass.Visible = True
        PanAbnmUchn.Visible = False
        PanAbnmPrpd.Visible = False
        LblNameForm.Text = "Просмотр не погашенных задолженностей: КЛАССЫ"
        DolgSeePan = "PanKlass"
        RBttKlssFullInfo.Checked = True

    End Sub
    '************************************************************************************************
    ' СОБЫТИЯ ПАНЕЛИ ПРОСМОТРА ЗАДОЛЖНИКОВ ОБУЧАЮЩИХСЯ
    '************************************************************************************************
    Private Sub RBttUchnFullInfo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttUchnFullInfo.CheckedChanged
        If RBttUchnFullInfo.Checked = True Then
            ' PromDolgUchn holds either a bare value, "-1" here and "0" for the next button, or a
            ' bracketed condition on [FPU].[klass] for a class choice. It is always set before
            ' ProcUchnDolgSearch is called.
            PromDolgUchn = "-1"
            ProcUchnDolgSearch()

            ' As in the class pane, clearing is enabled only when the student grid has rows.
            If Me.DGVAbnmUchn.Rows.Count > 0 Then Me.BttDolgClear.Enabled = True Else Me.BttDolgClear.Enabled = False
        End If
    End Sub
    Private Sub RbttP0Uchn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbttP0Uchn.CheckedChanged
        If RbttP0Uchn.Checked = True Then
            PromDolgUchn = "0"
            ' UchnKlssSelect records the chosen class number next to the condition; it is 0 for
            ' this choice.
            UchnKlssSelect = 0
            ProcUchnDolgSearch()

            If Me.DGVAbnmUchn.Rows.Count > 0 Then Me.BttDolgClear.Enabled = True Else Me.BttDolgClear.Enabled = False
        End If
    End Sub
    Private Sub RbttP1Uchn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbttP1Uchn.CheckedChanged
        If RbttP1Uchn.Checked = True Then
            ' Class 1 matches its own value and the ranges '1-2' and '1-2-3-4', the same ranges
            ' the class pane uses.
            PromDolgUchn = "([FPU].[klass]='1' Or [FPU].[klass]='1-2' Or [FPU].[klass]='1-2-3-4')"
            UchnKlssSelect = 1
            ProcUchnDolgSearch()

            If Me.DGVAbnmUchn.Rows.Count > 0 Then Me.BttDolgClear.Enabled = True Else Me.BttDolgClear.Enabled = False
        End If
    End Sub
    Private Sub RbttP2Uchn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RbttP2Uchn.CheckedChanged
        If RbttP2Uchn.Checked = True Then
            PromDolgUchn = "([FPU].[klass]='2' Or [FPU].[klass]='1-2' Or [FPU].[klass]='1-2-3-4')"
            UchnKlssSelect = 2
            ProcUchnDolgSearch()

            If Me.DGVAbnmUchn.Rows.Count > 0 Then Me.BttDolgClear.Enabled = True Else Me.BttDolgClear.Enabled = False
        End If
    End Sub
End Class
