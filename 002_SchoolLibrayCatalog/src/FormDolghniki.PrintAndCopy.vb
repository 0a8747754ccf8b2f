' Prints the debtor lists and copies their rows to the clipboard. The print handler prepares a
' separate print form (FormX_Print) while it is hidden. It binds a trimmed copy of whichever
' debtor table's panel is visible, labels and sizes eight columns, and passes a per-column
' alignment code list to that form. Shared flags (FormXPrintOpen, FormDolghnikiPrint, PaperAlbum)
' and this form's Enabled state tell the print form where the request came from and keep two print
' sessions from running at once. The context-menu handlers copy the selected cells of the visible
' grid to the clipboard, with or without header text.
Partial Public Class FormDolghniki
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Panels are tested in a fixed order: class teachers first, then teachers, then students, and
    ''' only the first visible one is printed. Every branch runs the same sequence: check the grid
    ''' is not empty, set the page header text, copy and trim the table, bind and format the grid,
    ''' fill the alignment codes, then show the print form.
    ''' </summary>
    Private Sub BttPrint_Click(sender As Object, e As EventArgs) Handles BttPrint.Click
        ' печать на принтер
        Dim I, Y As Integer
        Dim TkNameMonth, TkNameAvtr As String
        Dim OldColor As System.Drawing.Color
        '=
        '=== проверка на отсутствие уже открытого модуля печати ===
        '=
        If FormXPrintOpen Then
            ' Only one print module may be open at a time, so a second request returns before any
            ' flag or form state is touched.
            MsgBox("Модуль печати уже вызван с другой формы." & vbNewLine &
                   "Чтобы распечатать данные с текущей формы, " &
                   "предварительно закройте открытый ранее модуль подготовки к печати.",
                           MsgBoxStyle.Information, Title:="Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' These flags are set before the print form is shown, so they are already in place when
        ' that form loads.
        FormDolghnikiPrint = True ' печать из списка задолжников
        Enabled = False           ' блокируем визуально обрабатываемую форму
        ' открываем модуль для работы с печатью
        PaperAlbum = True         ' альбомный лист бумаги для печати
        ' Show makes the form load and create its controls, and hiding it right away lets the grid
        ' and header be filled without the user seeing each step.
        FormX_Print.Show()
        FormX_Print.Visible = False
        ' The half-second pause and DoEvents let pending window messages for the newly shown form
        ' be handled before its controls are written to.
        Threading.Thread.Sleep(500) ' ждем, чтобы форма успела показаться
        Application.DoEvents()
        '=
        '=== готовим вывод: шапка формы и заголовок колонок ===
        '=
        FormX_Print.LblFormHeader.Text = LblNameForm.Text
        '=
        '=== Справка о задолженностях классных ===
        '=
        If PanKlass.Visible Then
            ' видима панель задолженностей классных
            If DGVKlass.Rows.Count = 0 Then
                ' нет задолженностей, нечего распечатывать
                MsgBox("Нет задолженностей классных руководителей перед библиотекой.",
                       MsgBoxStyle.Information, Title:="Школьная БИБЛИОТЕКА")
                ' The empty-grid path undoes everything done above: it closes the hidden print
                ' form, clears both flags and re-enables this form, leaving the state as it was
                ' before the click.
                FormX_Print.Close()       ' закрываем скрытый модуль печати
                FormXPrintOpen = False    ' сбрасываем признак открытого модуля печати
                FormDolghnikiPrint = False ' отменяем печать из списка задолжников
                Enabled = True            ' разблокируем визуально обрабатываемую форму
                Activate()                ' делаем форму активной
                Exit Sub
            End If
            ' информация о библиотеке
            FormX_Print.TxBoxColontitul.Text = "Задолженности: сводная информация " &
                "по расформированным классам.  Библиотека  " & DT_InfoOu(0).Item(0) &
                vbNewLine & "Состояние на " & Date.Today

            ' The print table is a detached copy, so removing columns below leaves DT_Klass and
            ' the grid bound to it unchanged.
            DT_KlsPrnt = New DataTable
            DT_KlsPrnt.Clear()
            ' делаем копию таблицы
            DT_KlsPrnt = DT_Klass.Copy
            ' отсекаем имя колонки с номером строки
            Try
                ' Reading cell 10 of the first row comes first, so an empty table or one with too
                ' few columns jumps to Catch before any column is removed; in that case the copy
                ' keeps all its columns.
                I = DT_KlsPrnt(0).Item(10)
                ' Columns are removed from the highest index down, so 9 and 8 keep their positions
                ' after 10 is gone, and columns 0 through 7 remain for the formatting below.
                DT_KlsPrnt.Columns.RemoveAt(10)
                DT_KlsPrnt.Columns.RemoveAt(9)
                DT_KlsPrnt.Columns.RemoveAt(8)
            Catch
                I = 3574826 ' дурная строка, но в таблице ее и не будет
            End Try
            '- готовим форматирование в соответствии с исходной таблицей
            ReDim FmtPrepare(7)
            'Справка о задолжниках классных руководителей
            FormX_Print.DGV_Print.DataSource = Nothing
            ' Clearing the DataSource first makes the grid drop the columns of any earlier binding
            ' before the new table generates its own.
            FormX_Print.DGV_Print.DataSource = DT_KlsPrnt
            FormX_Print.DGV_Print.ColumnHeadersHeight = 35
            FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
            FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
            ' форматирование в соответствии с исходной таблицей
            FormX_Print.DGV_Print.Columns(0).Width = 80
            ' The formatting addresses columns 0 through 7 by position, so it depends on the
            ' column order left after trimming. Each FmtPrepare entry pairs with its column's
            ' alignment: 1 goes with TopLeft and 2 with TopCenter.
            FormX_Print.DGV_Print.Columns(0).HeaderText = "Год"
            FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(0) = 2
            FormX_Print.DGV_Print.Columns(1).Width = 240
            FormX_Print.DGV_Print.Columns(1).HeaderText = "ФИО"
            FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(1) = 1
            FormX_Print.DGV_Print.Columns(2).Width = 200
            FormX_Print.DGV_Print.Columns(2).HeaderText = "Наименование"
            FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(2) = 1
            FormX_Print.DGV_Print.Columns(3).Width = 60
            FormX_Print.DGV_Print.Columns(3).HeaderText = "Прл"
            FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(3) = 2
            FormX_Print.DGV_Print.Columns(4).Width = 240
            FormX_Print.DGV_Print.Columns(4).HeaderText = "Автор"
            FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(4) = 1
            FormX_Print.DGV_Print.Columns(5).Width = 150
            FormX_Print.DGV_Print.Columns(5).HeaderText = "Издатель"
            FormX_Print.DGV_Print.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(5) = 1
            FormX_Print.DGV_Print.Columns(6).Width = 50
            FormX_Print.DGV_Print.Columns(6).HeaderText = "Клв"
            FormX_Print.DGV_Print.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(6) = 2
            FormX_Print.DGV_Print.Columns(7).Width = 80
            FormX_Print.DGV_Print.Columns(7).HeaderText = "Выдан"
            FormX_Print.DGV_Print.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(7) = 2

            ' Дополнительный цикл - только для форматирования
            For Y = 0 To FmtPrepare.Count - 1
                ' The codes are handed to the print form in column order through its list box, for
                ' example 2,1,1,2,1,1,2,2 for this layout; with ReDim FmtPrepare(7) the loop runs
                ' Y from 0 to 7.
                FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(Y))
            Next
            ' The form is made visible only after the binding and every column setting are in
            ' place, so the user first sees the finished layout. On this path this form stays
            ' disabled after the handler returns.
            FormX_Print.Visible = True
            FormX_Print.Activate()
        Else
            '=
            '=== Справка о личных задолженностях преподавателей ===
            '=
            If PanAbnmPrpd.Visible Then
                ' видима панель задолженностей учителей "А-П"
                If DGVAbnmPrpd.Rows.Count = 0 Then
                    ' нет задолженностей, нечего распечатывать
                    MsgBox("Нет личных задолженностей преподавателей перед библиотекой.",
                           MsgBoxStyle.Information, Title:="Школьная БИБЛИОТЕКА")
                    ' This is the same rollback as in the class-teacher branch, for an empty
                    ' teacher grid.
                    FormX_Print.Close()       ' закрываем скрытый модуль печати
                    FormXPrintOpen = False    ' сбрасываем признак открытого модуля печати
                    FormDolghnikiPrint = False ' отменяем печать из списка задолжников
                    Enabled = True            ' разблокируем визуально обрабатываемую форму
                    Activate()                ' делаем форму активной
                    Exit Sub
                End If
                ' информация о библиотеке
                FormX_Print.TxBoxColontitul.Text = "Задолженности: " &
                    "«Аабонемент - Преподаватель».  Библиотека  " & DT_InfoOu(0).Item(0) &
                    vbNewLine & "Состояние на " & Date.Today

                ' The table is copied so that removing columns does not change DT_AbnPrpd or its
                ' on-screen grid.
                DT_PrpPrnt = New DataTable
                DT_PrpPrnt.Clear()
                ' делаем копию таблицы
                DT_PrpPrnt = DT_AbnPrpd.Copy
                ' берем дату возврата, затем отсекаем имена и номера строк
                Try
                    ' Reading cell 9 of the first row throws on an empty table or one with fewer
                    ' than ten columns. In that case neither column is removed.
                    TkNameMonth = DT_PrpPrnt(0).Item(9).ToString
                    ' Column 3 is removed before column 0. Removing 0 first would shift the old
                    ' column 4 into index 3 and the wrong column would be dropped. From ten
                    ' columns this leaves eight.
                    DT_PrpPrnt.Columns.RemoveAt(3)
                    DT_PrpPrnt.Columns.RemoveAt(0)
                Catch
                    TkNameMonth = "error"
                End Try
                '- готовим форматирование в соответствии с исходной таблицей
                ReDim FmtPrepare(7)
                'Справка о личных задолженностях преподавателей
                FormX_Print.DGV_Print.DataSource = Nothing
                FormX_Print.DGV_Print.DataSource = DT_PrpPrnt
                FormX_Print.DGV_Print.ColumnHeadersHeight = 35
                FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
                FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
                ' форматирование в соответствии с исходной таблицей
                FormX_Print.DGV_Print.Columns(0).Width = 80
                ' The teacher layout starts with the issue and return dates and puts the cabinet
                ' column ("Каб") in position 3. Widths add up to 1100, which the landscape flag
                ' set earlier allows for.
                FormX_Print.DGV_Print.Columns(0).HeaderText = "Выдан"
                FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                FmtPrepare(0) = 2
                FormX_Print.DGV_Print.Columns(1).Width = 80
                FormX_Print.DGV_Print.Columns(1).HeaderText = "Возвр."
                FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                FmtPrepare(1) = 2
                FormX_Print.DGV_Print.Columns(2).Width = 250
                FormX_Print.DGV_Print.Columns(2).HeaderText = "ФИО"
                FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                FmtPrepare(2) = 1
                FormX_Print.DGV_Print.Columns(3).Width = 50
                FormX_Print.DGV_Print.Columns(3).HeaderText = "Каб"
                FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                FmtPrepare(3) = 2
                FormX_Print.DGV_Print.Columns(4).Width = 50
                FormX_Print.DGV_Print.Columns(4).HeaderText = "Клв"
                FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                FmtPrepare(4) = 2
                FormX_Print.DGV_Print.Columns(5).Width = 250
                FormX_Print.DGV_Print.Columns(5).HeaderText = "Наименование"
                FormX_Print.DGV_Print.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                FmtPrepare(5) = 1
                FormX_Print.DGV_Print.Columns(6).Width = 60
                FormX_Print.DGV_Print.Columns(6).HeaderText = "Прл"
                FormX_Print.DGV_Print.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                FmtPrepare(6) = 2
                FormX_Print.DGV_Print.Columns(7).Width = 280
                FormX_Print.DGV_Print.Columns(7).HeaderText = "Автор (коллектив)"
                FormX_Print.DGV_Print.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                FmtPrepare(7) = 1

                ' Дополнительный цикл - только для форматирования
                For Y = 0 To FmtPrepare.Count - 1
                    ' The alignment codes for this layout go in as 2,2,1,2,2,1,2,1, matching
                    ' columns 0 through 7.
                    FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(Y))
                Next
                ' The print form is revealed only after the teacher table is fully formatted.
                FormX_Print.Visible = True
                FormX_Print.Activate()
            Else
                '=
                '=== Справка о личных задолженностях ученикашек ===
                '=
                If PanAbnmUchn.Visible Then
                    ' видима панель задолженностей учеников "A-Y"
                    If DGVAbnmUchn.Rows.Count = 0 Then
                        ' нет задолженностей, нечего распечатывать
                        MsgBox("Нет задолженностей учеников перед библиотекой.",
                               MsgBoxStyle.Information, Title:="Школьная БИБЛИОТЕКА")
                        ' This is the same rollback as in the other branches, for an empty student
                        ' grid.
                        FormX_Print.Close()       ' закрываем скрытый модуль печати
                        FormXPrintOpen = False    ' сбрасываем признак открытого модуля печати
                        FormDolghnikiPrint = False ' отменяем печать из списка задолжников
                        Enabled = True            ' разблокируем визуально обрабатываемую форму
                        Activate()                ' делаем форму активной
                        Exit Sub
                    End If
                    ' информация о библиотеке
                    FormX_Print.TxBoxColontitul.Text = "Задолженности: " &
                        " «Абонемент - Обучающиеся».  Библиотека  " & DT_InfoOu(0).Item(0) &
                        vbNewLine & "Состояние на " & Date.Today

                    ' The copy keeps DT_AbnUchn and its grid intact while columns are removed from
                    ' the print table.
                    DT_UchPrnt = New DataTable
                    DT_UchPrnt.Clear()
                    ' делаем копию таблицы
                    DT_UchPrnt = DT_AbnUchn.Copy
                    ' берем дату возврата, затем отсекаем имена и номера строк
                    Try
                        ' As in the teacher branch, this read checks that the first row has at
                        ' least ten columns. If it fails, the Catch skips the column removal.
                        TkNameAvtr = DT_UchPrnt(0).Item(9).ToString
                        ' Removing column 3 before column 0 keeps each index pointing at the
                        ' intended column, leaving eight columns from ten.
                        DT_UchPrnt.Columns.RemoveAt(3)
                        DT_UchPrnt.Columns.RemoveAt(0)
                    Catch
                        TkNameAvtr = "error"
                    End Try
                    '- готовим форматирование в соответствии с исходной таблицей
                    ReDim FmtPrepare(7)
                    'Справка о задолженностях учеников
                    FormX_Print.DGV_Print.DataSource = Nothing
                    FormX_Print.DGV_Print.DataSource = DT_UchPrnt
                    FormX_Print.DGV_Print.ColumnHeadersHeight = 35
                    FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
                    FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
                    ' форматирование в соответствии с исходной таблицей
                    FormX_Print.DGV_Print.Columns(0).Width = 80
                    ' The student layout matches the teacher layout column for column, except that
                    ' position 3 is headed "Клс" instead of "Каб", so the alignment codes are the
                    ' same.
                    FormX_Print.DGV_Print.Columns(0).HeaderText = "Выдан"
                    FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    FmtPrepare(0) = 2
                    FormX_Print.DGV_Print.Columns(1).Width = 80
                    FormX_Print.DGV_Print.Columns(1).HeaderText = "Возвр."
                    FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    FmtPrepare(1) = 2
                    FormX_Print.DGV_Print.Columns(2).Width = 250
                    FormX_Print.DGV_Print.Columns(2).HeaderText = "ФИО"
                    FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                    FmtPrepare(2) = 1
                    FormX_Print.DGV_Print.Columns(3).Width = 50
                    FormX_Print.DGV_Print.Columns(3).HeaderText = "Клс"
                    FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    FmtPrepare(3) = 2
                    FormX_Print.DGV_Print.Columns(4).Width = 50
                    FormX_Print.DGV_Print.Columns(4).HeaderText = "Клв"
                    FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    FmtPrepare(4) = 2
                    FormX_Print.DGV_Print.Columns(5).Width = 250
                    FormX_Print.DGV_Print.Columns(5).HeaderText = "Наименование"
                    FormX_Print.DGV_Print.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                    FmtPrepare(5) = 1
                    FormX_Print.DGV_Print.Columns(6).Width = 60
                    FormX_Print.DGV_Print.Columns(6).HeaderText = "Прл"
                    FormX_Print.DGV_Print.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    FmtPrepare(6) = 2
                    FormX_Print.DGV_Print.Columns(7).Width = 280
                    FormX_Print.DGV_Print.Columns(7).HeaderText = "Автор (коллектив)"
                    FormX_Print.DGV_Print.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                    FmtPrepare(7) = 1

                    ' Дополнительный цикл - только для форматирования
                    For Y = 0 To FmtPrepare.Count - 1
                        ' The codes go in as 2,2,1,2,2,1,2,1 for columns 0 through 7.
                        FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(Y))
                    Next
                    ' The print form appears only once the student table is bound and formatted.
                    FormX_Print.Visible = True
                    FormX_Print.Activate()
                End If
            End If
        End If
    End Sub

#Region "============================================================================ Копирование строк в буфер обмена """

    ''' <summary>
    ''' The context-menu exit item closes this form directly.
    ''' </summary>
    Private Sub CntxtMenuExit_Click(sender As Object, e As EventArgs) Handles CntxtMenuExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Copies the selected cells of each visible debtor grid without header text. The copy mode is
    ''' set on the grid itself, so it also applies to later keyboard copies from that grid until the
    ''' other menu item changes it.
    ''' </summary>
    Private Sub CntxtMenuCopyRows_Click(sender As Object, e As EventArgs) Handles CntxtMenuCopyRows.Click

        ' Each panel is tested on its own rather than with ElseIf. If more than one were visible,
        ' each SetDataObject call would replace the previous clipboard contents, and the last grid
        ' tested would win.
        If PanAbnmPrpd.Visible Then
            ' карточка "@-П"
            DGVAbnmPrpd.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            If DGVAbnmPrpd.SelectedCells.Count > 0 Then
                Try
                    ' Clipboard errors, such as another process holding the clipboard, are caught
                    ' and ignored, so the copy silently does nothing and the menu action never
                    ' raises an error.
                    Clipboard.SetDataObject(DGVAbnmPrpd.GetClipboardContent())
                Catch ex As Exception
                End Try
            End If
        End If

        If PanAbnmUchn.Visible Then
            ' карточка "A-Y"
            DGVAbnmUchn.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' The SelectedCells check skips the clipboard call when nothing is selected, so
            ' existing clipboard contents are kept.
            If DGVAbnmUchn.SelectedCells.Count > 0 Then
                Try
                    Clipboard.SetDataObject(DGVAbnmUchn.GetClipboardContent())
                Catch ex As Exception
                End Try
            End If
        End If

        ' The class-teacher grid is tested last here, although the print handler tests it first.
        If PanKlass.Visible Then
            ' карточка "Классные руков."
            DGVKlass.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            If DGVKlass.SelectedCells.Count > 0 Then
                Try
                    Clipboard.SetDataObject(DGVKlass.GetClipboardContent())
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works the same as the rows-only copy, but sets each grid to always include column header
    ''' text, so the pasted block begins with a header line.
    ''' </summary>
    Private Sub CntxtMenuCopyRowsAndHdr_Click(sender As Object, e As EventArgs) Handles CntxtMenuCopyRowsAndHdr.Click

        If PanAbnmPrpd.Visible Then
            ' карточка "@-П"
            DGVAbnmPrpd.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            ' Without a selection nothing is copied, and the grid keeps the header-including mode
            ' set just above.
            If DGVAbnmPrpd.SelectedCells.Count > 0 Then
                Try
                    Clipboard.SetDataObject(DGVAbnmPrpd.GetClipboardContent())
                Catch ex As Exception
                End Try
            End If
        End If

        If PanAbnmUchn.Visible Then
            ' карточка "A-Y"
            DGVAbnmUchn.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            If DGVAbnmUchn.SelectedCells.Count > 0 Then
                Try
                    Clipboard.SetDataObject(DGVAbnmUchn.GetClipboardContent())
                Catch ex As Exception
                End Try
            End If
        End If

        If PanKlass.Visible Then
            ' карточка "Классные руков."
            DGVKlass.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            If DGVKlass.SelectedCells.Count > 0 Then
                Try
                    ' Any clipboard failure is swallowed, the same as in the rows-only handler.
                    Clipboard.SetDataObject(DGVKlass.GetClipboardContent())
                Catch ex As Exception
                End Try
            End If
        End If

    End Sub

#End Region '================================================================================================================

End Class
