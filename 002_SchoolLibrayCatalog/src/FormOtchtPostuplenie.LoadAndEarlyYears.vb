' Shows which textbooks were bought in a chosen period, one radio button per period. The handler
' for the checked button queries SchoolBook joined with FPU over OleDb into DT_Postuplenie, binds
' that table to the grid and writes the row count, copy count and money total into three labels.
' MinMax is shared by the window-state button, the Resize handler and ProcDGVResize, so the grid
' switches between Fill layout when maximized and fixed widths when normal. Load copies the school
' and staff details into fields and the header label, and ProcExcelHdrCreate later reads them to
' build the export header rows.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class FormOtchtPostuplenie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets header titles and alignment by column position, so the bound table must keep the
    ''' query's column order: title, klass, autor, izdan, kuplen, kolvo, summ, registration. It
    ''' returns early when the grid has no current row, which happens when no rows are bound.
    ''' </summary>
    Private Sub ProcDGVformat()
        If DGV_Postulenie.CurrentRow Is Nothing Then
            Exit Sub
        End If
        DGV_Postulenie.ColumnHeadersHeight = 35                                                            'Высота заголовка таблицы "35"
        DGV_Postulenie.ColumnHeadersDefaultCellStyle.BackColor = Color.MediumPurple
        DGV_Postulenie.ColumnHeadersDefaultCellStyle.ForeColor = Color.Black
        DGV_Postulenie.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
        DGV_Postulenie.Columns(0).HeaderText = "Учебник"
        DGV_Postulenie.Columns(1).HeaderText = "Прлл"
        DGV_Postulenie.Columns(2).HeaderText = "Автор(ы)"
        DGV_Postulenie.Columns(3).HeaderText = "Издан"
        DGV_Postulenie.Columns(4).HeaderText = "Куплен"
        DGV_Postulenie.Columns(5).HeaderText = "Колво"
        DGV_Postulenie.Columns(6).HeaderText = "Сумма"
        DGV_Postulenie.Columns(7).HeaderText = "Основание учета"
        DGV_Postulenie.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_Postulenie.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_Postulenie.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_Postulenie.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_Postulenie.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub

    ''' <summary>
    ''' Fixed widths for the normal window, 830 pixels in all. It does nothing while MinMax is True,
    ''' so the Fill layout used when maximized is not overwritten.
    ''' </summary>
    Private Sub ProcDGVResize()
        If DGV_Postulenie.CurrentRow Is Nothing Or MinMax = True Then
            Exit Sub
        End If
        DGV_Postulenie.Columns(0).Width = 150
        DGV_Postulenie.Columns(1).Width = 80
        DGV_Postulenie.Columns(2).Width = 150
        DGV_Postulenie.Columns(3).Width = 60
        DGV_Postulenie.Columns(4).Width = 90
        DGV_Postulenie.Columns(5).Width = 60
        DGV_Postulenie.Columns(6).Width = 90
        DGV_Postulenie.Columns(7).Width = 150
    End Sub

    Private Sub BttClose_Click(sender As System.Object, e As System.EventArgs) Handles BttClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Decides by MinMax, not by WindowState. Setting WindowState raises Resize at once, and that
    ''' handler updates MinMax first. So by the time ProcDGVResize runs on restore, MinMax is
    ''' already False and the fixed widths are applied.
    ''' </summary>
    Private Sub BttWinState_Click(sender As System.Object, e As System.EventArgs) Handles BttWinState.Click
        If MinMax = False Then
            WindowState = FormWindowState.Maximized
            If DGV_Postulenie.RowCount > 0 Then
                DGV_Postulenie.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                ' In Fill mode these widths are only starting sizes for the wide text columns, and
                ' the grid spreads the remaining width across all columns.
                DGV_Postulenie.Columns(0).Width = 250
                DGV_Postulenie.Columns(2).Width = 250
                DGV_Postulenie.Columns(7).Width = 200
            End If
        Else
            WindowState = FormWindowState.Normal
            If DGV_Postulenie.RowCount > 0 Then
                DGV_Postulenie.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                ProcDGVResize()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Raises the highlight panel behind the close button while the pointer is over it.
    ''' </summary>
    Private Sub BttClose_MouseEnter(sender As Object, e As System.EventArgs) Handles BttClose.MouseEnter
        PanBttClose.BringToFront()
    End Sub

    Private Sub BttWinState_MouseEnter(sender As Object, e As System.EventArgs) Handles BttWinState.MouseEnter
        PanBttWinState.BringToFront()
        ' While hovered the button shows "| |", and MouseLeave puts "//" back.
        BttWinState.Text = "| |"
    End Sub

    Private Sub BttWinState_MouseLeave(sender As Object, e As System.EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub

    ''' <summary>
    ''' Fills the export header into StringExcelInfo. Row 0 holds the title, row 2 the school name,
    ''' rows 3 and 4 the director and librarian contacts, and row 6 the column captions. Rows 1 and
    ''' 5 are left untouched as spacers. Rows 0, 2, 3, 4 and 7 are flagged with 1 in
    ''' PostRowsIndexPool8. StringExcelIndex ends at 8, the first row free for data.
    ''' </summary>
    Public Sub ProcExcelHdrCreate()
        StringExcelIndex = 0
        StringExcelInfo(StringExcelIndex, 0) = "Поступление учебников: выборка по годам"
        PostRowsIndexPool8(StringExcelIndex) = 1
        StringExcelIndex = 2
        ' This text is the placeholder that Load puts into the label when the settings hold no
        ' school name, so the two strings must stay identical.
        If LblHdrNameOU.Text = "Наименование ОУ не указано в настройках" Then
            StringExcelInfo(StringExcelIndex, 0) = "НАИМЕНОВАНИЕ ОУ НЕ УКАЗАНО. ВОСПОЛЬЗУЙТЕСЬ НАСТРОЙКАМИ ПРОГРАММЫ ДЛЯ УКАЗАНИЯ ДАННЫХ О ВАШЕМ ОУ"
            PostRowsIndexPool8(StringExcelIndex) = 1
        Else
            StringExcelInfo(StringExcelIndex, 0) = LblHdrNameOU.Text
            PostRowsIndexPool8(StringExcelIndex) = 1
        End If
        StringExcelIndex = 3
        ' vBossFIO, vPhoneSecretar and vEmailOU are set in Load, so this method only gives real
        ' values after the form has loaded.
        StringExcelInfo(StringExcelIndex, 0) = "Директор: " & vBossFIO & "            " & "Телефон приемной: " & vPhoneSecretar & "        " & "e-mail: " & vEmailOU
        PostRowsIndexPool8(StringExcelIndex) = 1
        StringExcelIndex = 4
        StringExcelInfo(StringExcelIndex, 0) = "Зав.библиотеки: " & vBiblioZavFIO & "        " & "Телефон: " & vBiblioZavPhone & "        " & "e-mail: " & vBiblioZavEmail
        PostRowsIndexPool8(StringExcelIndex) = 1
        StringExcelIndex = 6
        StringExcelInfo(StringExcelIndex, 0) = "НАИМЕНОВАНИЕ УЧЕБНИКА"
        StringExcelInfo(StringExcelIndex, 1) = "КЛАСС"
        StringExcelInfo(StringExcelIndex, 2) = "АВТОР (АВТОРСКИЙ КОЛЛЕКТИВ)"
        StringExcelInfo(StringExcelIndex, 3) = "ИЗДАН"
        StringExcelInfo(StringExcelIndex, 4) = "КУПЛЕН"
        StringExcelInfo(StringExcelIndex, 5) = "КОЛ-ВО"
        StringExcelInfo(StringExcelIndex, 6) = "СУММА"
        StringExcelInfo(StringExcelIndex, 7) = "ОСНОВАНИЕ УЧЕТА"
        StringExcelIndex = 7
        PostRowsIndexPool8(StringExcelIndex) = 1
        StringExcelIndex = 8
    End Sub

    ''' <summary>
    ''' Reverses Load. It clears the open flag, takes back the 4 that Load added to FormsOtchtyOpen
    ''' and re-enables the three menu entries that open this form.
    ''' </summary>
    Private Sub FormOtchtPostuplenie_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormOtchtPostuplenieOpen = False
        FormsOtchtyOpen -= 4
        FormGeneral.mnuPostuplenie.Enabled = True
        FormGeneral.BttMnuPostuplenie32.Enabled = True
        FormGeneral.BttMnuPostuplenie48.Enabled = True
        ' The Close-Excel menu entry stays enabled while any of the other four report forms is
        ' still visible.
        If Not FormOtchtObespech.Visible And Not FormOtchtSpisanie.Visible And Not FormOtchtExcel.Visible And Not FormOtchtPotrebnost.Visible Then
            FormGeneral.mnuCloseFileExcel.Enabled = False
        End If
        If LogEnabled = True Then
            Using sw As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  FormOtchtPostuplenie unLoad - Ok.")
            End Using
        End If
        Me.Dispose()
        GC.Collect()
    End Sub

    ''' <summary>
    ''' RealTimeGod is the current calendar year. The start-year selector is capped at it and
    ''' defaults to four years earlier, so in 2025 the maximum is 2025 and the value is 2021.
    ''' </summary>
    Private Sub FormOtchtPostuplenie_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        FormOtchtPostuplenieOpen = True
        FormsOtchtyOpen += 4
        RealTimeGod = Year(Today)
        NmUDPostStartYear.Maximum = RealTimeGod
        NmUDPostStartYear.Value = RealTimeGod - 4
        ' The radio buttons for recent years are enabled only once those years have arrived: 2022
        ' enables one, and any later year enables both 2022 and 2023.
        If RealTimeGod = 2022 Then
            RBttPost2022.Enabled = True
        ElseIf RealTimeGod >= 2023 Then
            RBttPost2022.Enabled = True
            RBttPost2023.Enabled = True
        ElseIf RealTimeGod = 2024 Then
        End If
        FormGeneral.mnuPostuplenie.Enabled = False
        FormGeneral.BttMnuPostuplenie32.Enabled = False
        FormGeneral.BttMnuPostuplenie48.Enabled = False
        ' Reads the first row of DT_InfoOu, so that table must have at least one row. Column 0 is
        ' the school name, columns 1 to 3 the librarian's data and columns 5 to 7 the director's
        ' data; column 4 is not read here.
        If DT_InfoOu(0)(0) = "Нет данных" Then
            LblHdrNameOU.Text = "Наименование ОУ не указано в настройках"
        Else
            LblHdrNameOU.Text = DT_InfoOu(0)(0)
        End If
        vBiblioZavFIO = DT_InfoOu(0)(1)
        vBiblioZavEmail = DT_InfoOu(0)(2)
        vBiblioZavPhone = DT_InfoOu(0)(3)
        vBossFIO = DT_InfoOu(0)(5)
        vPhoneSecretar = DT_InfoOu(0)(6)
        vEmailOU = DT_InfoOu(0)(7)
        If LogEnabled = True Then
            Using sw As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                ' The leading line break leaves an empty line in the log before each opening of
                ' this form.
                sw.WriteLine(vbCrLf & TimeString & "  FormOtchtPostuplenie Load - Ok.")
            End Using
        End If
        FormGeneral.mnuCloseFileExcel.Enabled = True
    End Sub

    ''' <summary>
    ''' Checking RBttPostAll after the form is visible fires that button's CheckedChanged. DoEvents
    ''' then lets pending paint messages run.
    ''' </summary>
    Private Sub FormOtchtPostuplenie_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        RBttPostAll.Checked = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A double click on the form toggles maximize the same way the window-state button does.
    ''' </summary>
    Private Sub FormOtchtPostuplenie_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Me.MouseDoubleClick
        BttWinState.PerformClick()
    End Sub

    Private Sub Me_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' &HA1 is WM_NCLBUTTONDOWN and wParam 2 is HTCAPTION, so a mouse move with the left button
        ' held over the client area makes Windows treat it as a press on the title bar and drag the form.
        If e.Button = MouseButtons.Left Then
            ' Release the mouse capture the form took first, so Windows can start the drag.
            Capture = False
            Me.WndProc(Message.Create(Handle, &HA1, New IntPtr(2), IntPtr.Zero))
        End If
    End Sub

    ''' <summary>
    ''' Keeps MinMax in step with the window. A minimized window changes neither MinMax nor the
    ''' grid, so restoring from minimized to normal lays out the fixed widths again.
    ''' </summary>
    Private Sub FormOtchtPostuplenie_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If WindowState = FormWindowState.Maximized Then
            MinMax = True
            If DGV_Postulenie.RowCount > 0 Then
                DGV_Postulenie.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                DGV_Postulenie.Columns(0).Width = 250
                DGV_Postulenie.Columns(2).Width = 250
                DGV_Postulenie.Columns(7).Width = 200
            End If
        Else
            If WindowState = FormWindowState.Normal Then
                MinMax = False
                If DGV_Postulenie.RowCount > 0 Then
                    DGV_Postulenie.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                    ProcDGVResize()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the button that loses the check and the one that gains it, so
    ''' the work runs only when this button becomes checked.
    ''' </summary>
    Private Sub RBttPostDo2011_CheckedChanged(sender As Object, e As EventArgs) Handles RBttPostDo2011.CheckedChanged
        Dim PostSumSumTO As Integer
        Dim PostSumSumCena As Decimal
        If RBttPostDo2011.Checked = True Then
            YearSelect = 2010
            ' Once LoadFirst is False, the previous result and totals are cleared first, so an
            ' empty result for this period does not leave another period's figures on screen.
            If LoadFirst = False Then
                DT_Postuplenie.Clear()
                DGV_Postulenie.DataSource = DT_Postuplenie
                LabelPostInfo2.Text = "0"
                LabelPostInfo3.Text = "0"
                LabelPostInfo4.Text = "0"
            End If
            BttAutoCreate.Enabled = False
            BttAutoCreate.Visible = False
            BttMoveToExcel.Visible = True
            BttMoveToExcel.Enabled = True
            ' Takes every purchase with kuplen up to the end of 2010, which is the whole period
            ' before 2011.
            Req_Postuplenie = New OleDbCommand("SELECT [FPU].[title],[FPU].[klass],[FPU].[autor],[SchoolBook].[izdan],[SchoolBook].[kuplen],[SchoolBook].[kolvo],[SchoolBook].[summ],[SchoolBook].[registration] FROM [SchoolBook] INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id] WHERE [kuplen] <= #31/12/2010#", LclConStr)
            DA_Postuplenie = New OleDbDataAdapter(Req_Postuplenie)
            ' A new table replaces the one the grid is bound to, so the grid only shows the new
            ' rows after the rebinding below.
            DT_Postuplenie = New DataTable
            DA_Postuplenie.Fill(DT_Postuplenie)
            ' With no rows, a message is shown and export is disabled. The method returns before
            ' binding, so the grid keeps the cleared table and the labels stay at 0.
            If DT_Postuplenie.Rows.Count = 0 Then
                MsgBox("В указанном периоде учебники не приобретались.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                BttMoveToExcel.Enabled = False
                Exit Sub
            End If
            LabelPostInfo2.Text = DT_Postuplenie.Rows.Count
            ' Adds up column 5 (kolvo) as the copy count and column 6 (summ) as the money total.
            ' For rows with kolvo 10 and 15 and summ 1500.50 and 2000, the labels show 25 and
            ' 3500.5. Both columns must be non-NULL in every returned row for the additions to
            ' convert.
            For IndexTO As Integer = 0 To DT_Postuplenie.Rows.Count - 1
                PostSumSumTO = PostSumSumTO + DT_Postuplenie(IndexTO)(5)
            Next
            LabelPostInfo3.Text = PostSumSumTO
            For IndexCena As Integer = 0 To DT_Postuplenie.Rows.Count - 1
                PostSumSumCena = PostSumSumCena + DT_Postuplenie(IndexCena)(6)
            Next
            LabelPostInfo4.Text = PostSumSumCena
            ' Binding comes before formatting because ProcDGVformat and ProcDGVresize index
            ' columns and need a current row, and these exist only once the rows are bound.
            DGV_Postulenie.DataSource = DT_Postuplenie
            ProcDGVformat()
            ProcDGVResize()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the period before 2011, but for purchases dated during 2011.
    ''' </summary>
    Private Sub RBttPost2011_CheckedChanged(sender As Object, e As EventArgs) Handles RBttPost2011.CheckedChanged
        Dim PostSumSumTO As Integer
        Dim PostSumSumCena As Decimal
        If RBttPost2011.Checked = True Then
            YearSelect = 2011
            If LoadFirst = False Then
                DT_Postuplenie.Clear()
                DGV_Postulenie.DataSource = DT_Postuplenie
                LabelPostInfo2.Text = "0"
                LabelPostInfo3.Text = "0"
                LabelPostInfo4.Text = "0"
            End If
            BttAutoCreate.Enabled = False
            BttAutoCreate.Visible = False
            BttMoveToExcel.Visible = True
            BttMoveToExcel.Enabled = True
            ' The range excludes its start and includes its end, so a purchase on 31/12/2010
            ' counts only in the earlier period and the two periods never overlap.
            Req_Postuplenie = New OleDbCommand("SELECT [FPU].[title],[FPU].[klass],[FPU].[autor],[SchoolBook].[izdan],[SchoolBook].[kuplen],[SchoolBook].[kolvo],[SchoolBook].[summ],[SchoolBook].[registration] FROM [SchoolBook] INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id] WHERE ([kuplen]>#31/12/2010# AND [kuplen]<=#31/12/2011#)", LclConStr)
            DA_Postuplenie = New OleDbDataAdapter(Req_Postuplenie)
            DT_Postuplenie = New DataTable
            DA_Postuplenie.Fill(DT_Postuplenie)
            ' An empty 2011 result is handled like the earlier period: the message is shown,
            ' export is disabled, and the cleared grid and zeroed labels stay.
            If DT_Postuplenie.Rows.Count = 0 Then
                MsgBox("В указанном периоде учебники не приобретались.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                BttMoveToExcel.Enabled = False
                Exit Sub
            End If
            LabelPostInfo2.Text = DT_Postuplenie.Rows.Count
            For IndexTO As Integer = 0 To DT_Postuplenie.Rows.Count - 1
                PostSumSumTO = PostSumSumTO + DT_Postuplenie(IndexTO)(5)
            Next
            LabelPostInfo3.Text = PostSumSumTO
            For IndexCena As Integer = 0 To DT_Postuplenie.Rows.Count - 1
                PostSumSumCena = PostSumSumCena + DT_Postuplenie(IndexCena)(6)
            Next
            LabelPostInfo4.Text = PostSumSumCena
            DGV_Postulenie.DataSource = DT_Postuplenie
            ProcDGVformat()
            ProcDGVResize()
        End If
    End Sub

End Class
