Imports System.IO
Imports System
Imports unvell.ReoGrid
Imports unvell.ReoGrid.IO
Imports unvell.ReoGrid.IO.OpenXML.Schema
Imports unvell.ReoGrid.Actions
Imports unvell.ReoGrid.Graphics
Imports unvell.ReoGrid.Data
Imports unvell.ReoGrid.Background
Imports unvell.ReoGrid.Rendering
Imports unvell.ReoGrid.DataFormat
Imports unvell.ReoGrid.CellTypes
Imports System.Environment
Imports SchoolLibrayCatalog.DataGridView5
Imports System.Text.RegularExpressions

Partial Public Class FormOtchtSpisanie
    Inherits System.Windows.Forms.Form

    Private Sub ProcDGVformatStarye()
        ' An empty grid has no current row, so formatting waits until data is loaded. Columns are
        ' addressed by position, so the data source must supply at least 9 columns in this order.
        If DGV_Starye.CurrentRow Is Nothing Then
            Exit Sub
        End If
        DGV_Starye.ColumnHeadersHeight = 35
        DGV_Starye.ColumnHeadersDefaultCellStyle.BackColor = Color.MediumPurple
        DGV_Starye.ColumnHeadersDefaultCellStyle.ForeColor = Color.Black
        DGV_Starye.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
        'Заголовки
        DGV_Starye.Columns(0).HeaderText = "Учебник"
        DGV_Starye.Columns(1).HeaderText = "Прлл"
        DGV_Starye.Columns(2).HeaderText = "Автор(ы)"
        DGV_Starye.Columns(3).HeaderText = "Издатель"
        DGV_Starye.Columns(4).HeaderText = "Издан"
        DGV_Starye.Columns(5).HeaderText = "Куплен"
        DGV_Starye.Columns(6).HeaderText = "Колво"
        DGV_Starye.Columns(7).HeaderText = "На сумму"
        DGV_Starye.Columns(8).HeaderText = "Актлн"

        'Выравнивание по центру колонки Прлл
        DGV_Starye.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        'Выравнивание по центру колонки Издан
        DGV_Starye.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        'Выравнивание по центру колонки Куплен
        DGV_Starye.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        'Выравнивание по центру колонки Колво
        DGV_Starye.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        'Выравнивание по правому краю для колонки На сумму
        DGV_Starye.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        'Выравнивание по центру колонки Актлн
        DGV_Starye.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
    End Sub

    Private Sub ProcDGVResizeStarye()
        ' While maximized, the Fill mode set in the Resize handler controls the widths, so the
        ' fixed widths are not applied.
        If DGV_Starye.CurrentRow Is Nothing Or MinMax = True Then
            Exit Sub
        End If
        DGV_Starye.Columns(0).Width = 200
        DGV_Starye.Columns(1).Width = 60
        DGV_Starye.Columns(2).Width = 200
        DGV_Starye.Columns(3).Width = 150
        DGV_Starye.Columns(4).Width = 60
        DGV_Starye.Columns(5).Width = 90
        DGV_Starye.Columns(6).Width = 60
        DGV_Starye.Columns(7).Width = 100
        DGV_Starye.Columns(8).Width = 60
    End Sub

    Private Sub ProcDGVformatSpisany()
        ' Same rule as for DGV_Starye, but this grid needs at least 10 columns in this order.
        If DGV_Spisany.CurrentRow Is Nothing Then
            Exit Sub
        End If
        DGV_Spisany.ColumnHeadersHeight = 35
        DGV_Spisany.ColumnHeadersDefaultCellStyle.BackColor = Color.MediumPurple
        DGV_Spisany.ColumnHeadersDefaultCellStyle.ForeColor = Color.Black
        DGV_Spisany.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
        'Заголовки
        DGV_Spisany.Columns(0).HeaderText = "Учебник"
        DGV_Spisany.Columns(1).HeaderText = "Прлл"
        DGV_Spisany.Columns(2).HeaderText = "Автор(ы)"
        DGV_Spisany.Columns(3).HeaderText = "Куплен"
        DGV_Spisany.Columns(4).HeaderText = "Основание учёта"
        DGV_Spisany.Columns(5).HeaderText = "Списано"
        DGV_Spisany.Columns(6).HeaderText = "Из"
        DGV_Spisany.Columns(7).HeaderText = "На сумму"
        DGV_Spisany.Columns(8).HeaderText = "Дата"
        DGV_Spisany.Columns(9).HeaderText = "Причина"

        'Выравнивание по центру колонки Прлл
        DGV_Spisany.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        'Выравнивание по центру колонки Куплен
        DGV_Spisany.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        'Выравнивание по правому краю для колонки Списано
        DGV_Spisany.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        'Выравнивание по правому краю для колонки На сумму
        DGV_Spisany.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        'Выравнивание по центру колонки Дата
        DGV_Spisany.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

    End Sub

    Private Sub ProcDGVResizeSpisany()
        If DGV_Spisany.CurrentRow Is Nothing Or MinMax = True Then
            Exit Sub
        End If
        DGV_Spisany.Columns(0).Width = 200
        DGV_Spisany.Columns(1).Width = 60
        DGV_Spisany.Columns(2).Width = 200
        DGV_Spisany.Columns(3).Width = 90
        DGV_Spisany.Columns(4).Width = 200
        DGV_Spisany.Columns(5).Width = 80
        DGV_Spisany.Columns(6).Width = 50
        DGV_Spisany.Columns(7).Width = 90
        DGV_Spisany.Columns(8).Width = 90
        DGV_Spisany.Columns(9).Width = 150
    End Sub

    Private Sub ProcExcelHdrCreate()

        ' Header layout: row 0 title, row 2 school name, row 3 director, row 4 librarian, row 6
        ' column captions. Rows 1 and 5 stay empty. The index is left at 8, so data rows written
        ' after this start at row 8.
        If TabControl1.SelectedIndex = 0 Then
            SpisRowsIndexExcel = 0
            SpisDataRows(SpisRowsIndexExcel, 0) = "Списанные учебники: выборка по годам"
            SpisRowsIndexPool10(SpisRowsIndexExcel) = 1
            SpisRowsIndexExcel = 2
            ' When the label still holds the placeholder caption, the sheet gets a prompt to fill
            ' in the school details instead of a name.
            If LblHdrNameOU.Text = "Наименование ОУ не указано в настройках" Then
                SpisDataRows(SpisRowsIndexExcel, 0) = "НАИМЕНОВАНИЕ ОУ НЕ УКАЗАНО. ВОСПОЛЬЗУЙТЕСЬ НАСТРОЙКАМИ ПРОГРАММЫ ДЛЯ УКАЗАНИЯ ДАННЫХ О ВАШЕМ ОУ"
                SpisRowsIndexPool10(SpisRowsIndexExcel) = 1
            Else
                SpisDataRows(SpisRowsIndexExcel, 0) = LblHdrNameOU.Text
                SpisRowsIndexPool10(SpisRowsIndexExcel) = 1
            End If
            SpisRowsIndexExcel = 3
            SpisDataRows(SpisRowsIndexExcel, 0) = "Директор: " + vBossFIO + "            Телефон приемной: " + vPhoneSecretar + "        e-mail: " + vEmailOU
            SpisRowsIndexPool10(SpisRowsIndexExcel) = 1
            SpisRowsIndexExcel = 4
            SpisDataRows(SpisRowsIndexExcel, 0) = "Зав.библиотеки: " + vBiblioZavFIO + "        Телефон: " + vBiblioZavPhone + "        e-mail: " + vBiblioZavEmail
            SpisRowsIndexPool10(SpisRowsIndexExcel) = 1
            SpisRowsIndexExcel = 6
            ' Ten captions matching the ten columns of DGV_Spisany.
            SpisDataRows(SpisRowsIndexExcel, 0) = "НАИМЕНОВАНИЕ"
            SpisDataRows(SpisRowsIndexExcel, 1) = "ПРЛЛ"
            SpisDataRows(SpisRowsIndexExcel, 2) = "АВТОР(Ы)"
            SpisDataRows(SpisRowsIndexExcel, 3) = "КУПЛЕН"
            SpisDataRows(SpisRowsIndexExcel, 4) = "УЧЁТ"
            SpisDataRows(SpisRowsIndexExcel, 5) = "СПИСАНО"
            SpisDataRows(SpisRowsIndexExcel, 6) = "ИЗ"
            SpisDataRows(SpisRowsIndexExcel, 7) = "СУММА"
            SpisDataRows(SpisRowsIndexExcel, 8) = "ДАТА"
            SpisDataRows(SpisRowsIndexExcel, 9) = "ПРИЧИНА"
            SpisRowsIndexExcel = 7
            SpisRowsIndexPool10(SpisRowsIndexExcel) = 1
            SpisRowsIndexExcel = 8
        End If

        ' The two branches for tab 1 differ only in the title. If neither radio button is checked,
        ' no header is written; tab 2 gets none either.
        If TabControl1.SelectedIndex = 1 And RBttDataPokupki.Checked = True Then
            StarRowsIndexExcel = 0
            StarDataRows(StarRowsIndexExcel, 0) = "Устаревшие учебники (отсчет с момента приобретения)"
            StarRowsIndexPool09(StarRowsIndexExcel) = 1
            StarRowsIndexExcel = 2
            If LblHdrNameOU.Text = "Наименование ОУ не указано в настройках" Then
                StarDataRows(StarRowsIndexExcel, 0) = "НАИМЕНОВАНИЕ ОУ НЕ УКАЗАНО. ВОСПОЛЬЗУЙТЕСЬ НАСТРОЙКАМИ ПРОГРАММЫ ДЛЯ УКАЗАНИЯ ДАННЫХ О ВАШЕМ ОУ"
                StarRowsIndexPool09(StarRowsIndexExcel) = 1
            Else
                StarDataRows(StarRowsIndexExcel, 0) = LblHdrNameOU.Text
                StarRowsIndexPool09(StarRowsIndexExcel) = 1
            End If
            StarRowsIndexExcel = 3
            StarDataRows(StarRowsIndexExcel, 0) = "Директор: " + vBossFIO + "            Телефон приемной: " + vPhoneSecretar + "        e-mail: " + vEmailOU
            StarRowsIndexPool09(StarRowsIndexExcel) = 1
            StarRowsIndexExcel = 4
            StarDataRows(StarRowsIndexExcel, 0) = "Зав.библиотеки: " + vBiblioZavFIO + "        Телефон: " + vBiblioZavPhone + "        e-mail: " + vBiblioZavEmail
            StarRowsIndexPool09(StarRowsIndexExcel) = 1
            StarRowsIndexExcel = 6
            ' Nine captions matching the nine columns of DGV_Starye.
            StarDataRows(StarRowsIndexExcel, 0) = "НАИМЕНОВАНИЕ"
            StarDataRows(StarRowsIndexExcel, 1) = "ПРЛЛ"
            StarDataRows(StarRowsIndexExcel, 2) = "АВТОР(Ы)"
            StarDataRows(StarRowsIndexExcel, 3) = "ИЗДАТЕЛЬ"
            StarDataRows(StarRowsIndexExcel, 4) = "ИЗДАН"
            StarDataRows(StarRowsIndexExcel, 5) = "КУПЛЕН"
            StarDataRows(StarRowsIndexExcel, 6) = "КОЛВО"
            StarDataRows(StarRowsIndexExcel, 7) = "СУММА"
            StarDataRows(StarRowsIndexExcel, 8) = "АКТЛН"
            StarRowsIndexExcel = 7
            StarRowsIndexPool09(StarRowsIndexExcel) = 1
            StarRowsIndexExcel = 8
        End If
        If TabControl1.SelectedIndex = 1 And RBttDataIzdaniya.Checked = True Then
            StarRowsIndexExcel = 0
            StarDataRows(StarRowsIndexExcel, 0) = "Устаревшие учебники (отсчет с момента издания)"
            StarRowsIndexPool09(StarRowsIndexExcel) = 1
            StarRowsIndexExcel = 2
            If LblHdrNameOU.Text = "Наименование ОУ не указано в настройках" Then
                StarDataRows(StarRowsIndexExcel, 0) = "НАИМЕНОВАНИЕ ОУ НЕ УКАЗАНО. ВОСПОЛЬЗУЙТЕСЬ НАСТРОЙКАМИ ПРОГРАММЫ ДЛЯ УКАЗАНИЯ ДАННЫХ О ВАШЕМ ОУ"
                StarRowsIndexPool09(StarRowsIndexExcel) = 1
            Else
                StarDataRows(StarRowsIndexExcel, 0) = LblHdrNameOU.Text
                StarRowsIndexPool09(StarRowsIndexExcel) = 1
            End If
            StarRowsIndexExcel = 3
            StarDataRows(StarRowsIndexExcel, 0) = "Директор: " + vBossFIO + "            Телефон приемной: " + vPhoneSecretar + "        e-mail: " + vEmailOU
            StarRowsIndexPool09(StarRowsIndexExcel) = 1
            StarRowsIndexExcel = 4
            StarDataRows(StarRowsIndexExcel, 0) = "Зав.библиотеки: " + vBiblioZavFIO + "        Телефон: " + vBiblioZavPhone + "        e-mail: " + vBiblioZavEmail
            StarRowsIndexPool09(StarRowsIndexExcel) = 1
            StarRowsIndexExcel = 6
            StarDataRows(StarRowsIndexExcel, 0) = "НАИМЕНОВАНИЕ"
            StarDataRows(StarRowsIndexExcel, 1) = "ПРЛЛ"
            StarDataRows(StarRowsIndexExcel, 2) = "АВТОР(Ы)"
            StarDataRows(StarRowsIndexExcel, 3) = "ИЗДАТЕЛЬ"
            StarDataRows(StarRowsIndexExcel, 4) = "ИЗДАН"
            StarDataRows(StarRowsIndexExcel, 5) = "КУПЛЕН"
            StarDataRows(StarRowsIndexExcel, 6) = "КОЛВО"
            StarDataRows(StarRowsIndexExcel, 7) = "СУММА"
            StarDataRows(StarRowsIndexExcel, 8) = "АКТЛН"
            StarRowsIndexExcel = 7
            StarRowsIndexPool09(StarRowsIndexExcel) = 1
            StarRowsIndexExcel = 8
        End If
    End Sub

    ''' <summary>Закрытие формы</summary>
    Private Sub FormOtchtSpisanie_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' These counters are set in Load; the close handler has to undo them so other forms see
        ' the report as closed.
        FormOtchtSpisanieOpen = False
        FormsOtchtyOpen -= 1
        RGrid.Reset()
        'Возврат параметров кнопок с учетом открытых форм отчетов
        FormGeneral.mnuSpisanie.Enabled = True
        FormGeneral.BttMnuSpisanie32.Enabled = True
        FormGeneral.BttMnuSpisanie48.Enabled = True
        ' The close-Excel menu entry stays enabled while any other report form is still visible.
        If Not FormOtchtObespech.Visible And Not FormOtchtPostuplenie.Visible And Not FormOtchtExcel.Visible And Not FormOtchtPotrebnost.Visible Then
            FormGeneral.mnuCloseFileExcel.Enabled = False
        End If

        If LogEnabled Then
            ' The log file is opened in append mode and closed after each line, so every entry is
            ' written at once.
            Using sw As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(vbCrLf + TimeString + "  FormOtchtSpisanie unLoad.")
            End Using
        End If

        Me.Dispose()
        GC.Collect()

    End Sub
    ''' <summary>Переключение оконных состояний максимизация/нормализация</summary>
    Private Sub BttWinState_Click(sender As Object, e As EventArgs) Handles BttWinState.Click
        ' MinMax is updated by the Resize handler when WindowState changes, so each click switches
        ' to the other state.
        If MinMax = False Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub BttWinState_MouseEnter(sender As Object, e As EventArgs) Handles BttWinState.MouseEnter
        BttWinState.Text = "| |"
        PanBttWinState.BringToFront()
    End Sub

    Private Sub BttWinState_MouseLeave(sender As Object, e As EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub

    ''' <summary>Закрытие формы для свёрнутого ToolStrip</summary>
    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub

    Private Sub BttClose_MouseEnter(sender As Object, e As EventArgs) Handles BttClose.MouseEnter
        PanBttClose.BringToFront()
    End Sub

    ''' <summary>Переключение оконных состояний стандартное по двойному щелчку мыши</summary>
    Private Sub FormOtchtSpisanie_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Me.MouseDoubleClick
        ' A double-click goes through the button so it follows the same switching logic as a
        ' click.
        BttWinState.PerformClick()
    End Sub

    Private Sub FormOtchtSpisanie_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Win32 message 161 is WM_NCLBUTTONDOWN and wParam 2 is HTCAPTION, so the form handles a
        ' press on its client area as a press on the title bar and the system starts a window
        ' drag. Clearing Capture afterwards gives the mouse back to the system.
        If e.Button = MouseButtons.Left Then
            Me.WndProc(Message.Create(Me.Handle, 161, New IntPtr(2), IntPtr.Zero))
            Me.Capture = False
        End If
    End Sub

    ''' <summary>Загрузка формы</summary>
    Private Sub FormOtchtSpisanie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormOtchtSpisanieOpen = True
        FormsOtchtyOpen += 1
        MinMax = False

        ' Maximum is set before Value because NumericUpDown throws when Value falls outside
        ' Minimum..Maximum. In 2024 the range ends at 2024 and the default start year is 2020.
        NmUDSpisStartYear.Maximum = Year(Today)
        NmUDSpisStartYear.Value = Year(Today) - 4

        ' From 2025 on none of these branches runs, so both buttons keep their designer state.
        If Year(Today) = 2022 Then
            RBttSpis2022.Enabled = True
        ElseIf Year(Today) = 2023 Then
            RBttSpis2022.Enabled = True
            RBttSpis2023.Enabled = True
        ElseIf Year(Today) = 2024 Then
            RBttSpis2022.Enabled = True
            RBttSpis2023.Enabled = True
        End If

        'Ограничения на использование кнопок и меню
        FormGeneral.mnuSpisanie.Enabled = False
        FormGeneral.BttMnuSpisanie32.Enabled = False
        FormGeneral.BttMnuSpisanie48.Enabled = False

        ' Reads the first row of DT_InfoOu; it must have at least one row and 8 columns. Column 4
        ' is not used here.
        If DT_InfoOu(0)(0) = "Нет данных" Then
            LblHdrNameOU.Text = "Наименование ОУ не указано в настройках"
        Else
            LblHdrNameOU.Text = DT_InfoOu(0)(0)
        End If


        vPhoneSecretar = DT_InfoOu(0)(6)
        vEmailOU = DT_InfoOu(0)(7)
        vBossFIO = DT_InfoOu(0)(5)

        vBiblioZavFIO = DT_InfoOu(0)(1)
        vBiblioZavEmail = DT_InfoOu(0)(2)
        vBiblioZavPhone = DT_InfoOu(0)(3)

        ' FormClosed disables this again only when no other report form is visible.
        FormGeneral.mnuCloseFileExcel.Enabled = True

        If LogEnabled Then
            Using sw As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(vbCrLf + TimeString + "  FormOtchtSpisanie Load.")

            End Using


        End If



    End Sub ' FormLoad

    Private Sub FormOtchtSpisanie_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The radio buttons are checked only after the form is visible, which raises their
        ' CheckedChanged handlers. DoEvents lets messages queued by the first one be processed
        ' before the second is checked.
        RBttSpisAll.Checked = True
        Application.DoEvents()
        RBttDataPokupki.Checked = True

    End Sub

    Private Sub FormOtchtSpisanie_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        If Me.WindowState = FormWindowState.Maximized Then
            MinMax = True
            ' Columns(9) exists only after data has been loaded, so the grid is only touched when
            ' it has rows.
            If DGV_Spisany.RowCount > 0 Then
                DGV_Spisany.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

                ' In Fill mode these widths only change how the spare width is shared, giving the
                ' name, author and reason columns a larger share.
                DGV_Spisany.Columns(0).Width = 250
                DGV_Spisany.Columns(2).Width = 250
                DGV_Spisany.Columns(9).Width = 200
            End If
            If DGV_Starye.RowCount > 0 Then
                DGV_Starye.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            End If

        ElseIf Me.WindowState = FormWindowState.Normal Then
            ' MinMax must be False before ProcDGVResizeSpisany runs, because that procedure exits
            ' while MinMax is True.
            MinMax = False
            If DGV_Spisany.RowCount > 0 Then
                ' Fill mode is switched off first; while it is on, the grid recalculates the
                ' widths and the fixed values from ProcDGVResizeSpisany would not hold.
                DGV_Spisany.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                ProcDGVResizeSpisany()
            End If
            If DGV_Starye.RowCount > 0 Then
                DGV_Starye.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                ProcDGVResizeStarye()
            End If

        End If
    End Sub


    Private Sub TabControl1_Selected(sender As Object, e As TabControlEventArgs) Handles TabControl1.Selected

        ' Index 2 is the tab that shows both lists in the spreadsheet.
        Select Case TabControl1.SelectedIndex
            Case 0
                LblNameForm.Text = "СПИСАННЫЕ РАНЕЕ УЧЕБНИКИ"
            Case 1
                LblNameForm.Text = "УСТАРЕВШИЕ УЧЕБНИКИ"
            Case 2
                LblNameForm.Text = "СПИСАНИЕ / УСТАРЕВШИЕ (Excel)"

        End Select

    End Sub

End Class
