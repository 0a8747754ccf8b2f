''' <summary>
''' Shows textbooks from the [FPU] table in a grid, filtered by type, level, area or subject and by
''' the [inoutfpu] state, and opens the browse, add, help and print forms from it. Each filter
''' control's handler writes a WHERE fragment into a field, dims the result label and calls
''' ProcedureFillGrid, which joins the non-empty fragments with And and always appends the
''' [inoutfpu] parameter. DB_ACCESS stays False through Load, so handlers raised while controls get
''' their initial states do not query; Shown sets it and runs the first fill. Selecting a row copies
''' every cell into shared FrmFpu* variables, and the print handler copies the sorted view, keeps
''' five columns and hands it to FormX_Print.
''' </summary>
Public Class FormFPU
    ''' <summary>
    ''' True only after BttWinState maximized the form; the Resize handler sets it back to False
    ''' whenever the window returns to Normal.
    ''' </summary>
    Dim MinMax As Boolean ' Полноэкранный режим
    ''' <summary>
    ''' Each of these four holds one WHERE fragment with a leading space, such as " [type]=1", or an
    ''' empty string when that filter is off.
    ''' </summary>
    Dim FPUType As String
    Dim FPULvlOO As String
    Dim FPUOblst As String
    Dim FPUPrdmt As String
    Dim WhereProm As String
    ''' <summary>
    ''' Connector written after the matching fragment: " And" when the fragment is non-empty, ""
    ''' otherwise; recomputed on every fill.
    ''' </summary>
    Dim And1 As String
    Dim And2 As String
    Dim And3 As String
    Dim And4 As String
    ''' <summary>
    ''' Gate for ProcedureFillGrid: False during Load, so handlers raised by setting the initial
    ''' control states return without querying; set True in Shown.
    ''' </summary>
    Dim DB_ACCESS As Boolean
    ''' <summary>
    ''' Last fetched result; its DefaultView carries the grid's sort and is copied for printing.
    ''' </summary>
    Dim DT_ListFPU As DataTable
    ''' <summary>
    ''' Print copy built from DT_ListFPU with only five columns left.
    ''' </summary>
    Dim DT_ListFPUPrnt As DataTable
    ''' <summary>
    ''' Applies header style, captions, visibility and fixed widths by column position, so it
    ''' assumes the [FPU] result has at least 14 columns in the order used here. Only columns 1 to 5
    ''' and 12 stay visible; the rest remain in the table for DGV_SelectionChanged to read. Called
    ''' after each fill and when leaving maximized mode, because Fill mode overwrites the widths.
    ''' </summary>
    Private Sub ProcViewDGV()
        '*** Шапка ***
        DGV.ColumnHeadersHeight = 35 'Высота шапки таблицы
        DGV.ColumnHeadersDefaultCellStyle.BackColor = Color.MediumPurple 'Цвет фона шапки
        DGV.ColumnHeadersDefaultCellStyle.ForeColor = Color.Black 'Цвет текста
        DGV.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)  'шрифт и размер текста
        '*** Отображение даных ***
        DGV.Columns(1).HeaderText = "ФПУ №"
        DGV.Columns(4).HeaderText = "Кл."
        DGV.Columns(2).HeaderText = "Автор"
        DGV.Columns(5).HeaderText = "Издатель"
        DGV.Columns(3).HeaderText = "Учебник"
        DGV.Columns(12).HeaderText = "ISBN"
        DGV.Columns(0).Visible = 0
        DGV.Columns(9).Visible = 0
        DGV.Columns(6).Visible = 0
        DGV.Columns(10).Visible = 0
        DGV.Columns(7).Visible = 0
        DGV.Columns(11).Visible = 0
        DGV.Columns(8).Visible = 0
        DGV.Columns(13).Visible = 0
        DGV.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '*** Ширина столбцов ***
        DGV.Columns(1).Width = 98
        DGV.Columns(4).Width = 60
        DGV.Columns(2).Width = 250
        DGV.Columns(5).Width = 160
        DGV.Columns(3).Width = 260
        DGV.Columns(12).Width = 110
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the current filter fields. Example: FPUType " [type]=1", FPULvlOO "
    ''' [uchstupen]='ООО'", the others empty gives "SELECT * FROM [FPU] WHERE [type]=1 And
    ''' [uchstupen]='ООО' And [inoutfpu]=?"; with all four empty it is "WHERE [inoutfpu]=?", so the
    ''' clause is never left dangling.
    ''' </summary>
    Sub ProcedureFillGrid()
        If DB_ACCESS = False Then Exit Sub
        ' Unbinding first leaves CurrentRow at Nothing, which DGV_SelectionChanged checks for.
        DGV.DataSource = Nothing ' Сбросим таблицу
        '*** fixed 27-01-13 ***
        If FPUType = "" Then
            And1 = ""
        Else
            And1 = " And"
        End If
        If FPULvlOO = "" Then
            And2 = ""
        Else
            And2 = " And"
        End If
        If FPUOblst = "" Then
            And3 = ""
        Else
            And3 = " And"
        End If
        If FPUPrdmt = "" Then
            And4 = ""
        Else
            And4 = " And"
        End If
        ' The filter fragments are literal text built in this form; only FPUSost goes in as a
        ' parameter, and OleDb matches it to the ? by position, not by its name.
        Dim LclConRd As New OleDb.OleDbCommand("SELECT * FROM [FPU] WHERE" & FPUType & And1 & FPULvlOO & And2 & FPUOblst & And3 & FPUPrdmt & And4 & " [inoutfpu]=?", LclConStr)
        LclConRd.Parameters.AddWithValue("@inoutfpu", FPUSost)
        Dim OblsDA As New OleDb.OleDbDataAdapter(LclConRd)
        DT_ListFPU = New DataTable
        OblsDA.Fill(DT_ListFPU)
        DGV.DataSource = DT_ListFPU
        ' Sorts by the class column; with a DataTable source the sort lands in its DefaultView,
        ' which BttPrint_Click later copies.
        DGV.Sort(DGV.Columns(4), System.ComponentModel.ListSortDirection.Ascending)
        Call ProcViewDGV()
        DGV.ClearSelection() ' Сбросим выделение
        ' Re-enables the panel that the filter handlers disabled before calling here; the label
        ' colour changes from LightSalmon to Maroon to mark the count as current.
        PanSearchSet.Enabled = True
        LblHeaderResult.Text = "Отображено записей:  " & DGV.Rows.Count()
        LblHeaderResult.ForeColor = Color.Maroon
    End Sub
    ''' <summary>
    ''' CheckedChanged fires on both the old and the new radio button; the Checked test lets only
    ''' the newly checked one refill. An empty fragment drops the type condition.
    ''' </summary>
    Private Sub RbttFPUTypeAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbttFPUTypeAll.CheckedChanged
        If RbttFPUTypeAll.Checked = True Then
            PanSearchSet.Enabled = False
            LblHeaderResult.ForeColor = Color.LightSalmon
            FPUType = ""
            Call ProcedureFillGrid()
        End If
    End Sub
    Private Sub RbttFPUType1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbttFPUType1.CheckedChanged
        If RbttFPUType1.Checked = True Then
            PanSearchSet.Enabled = False
            LblHeaderResult.ForeColor = Color.LightSalmon
            FPUType = " [type]=1"
            Call ProcedureFillGrid()
        End If
    End Sub
    Private Sub RbttFPUType2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbttFPUType2.CheckedChanged
        If RbttFPUType2.Checked = True Then
            PanSearchSet.Enabled = False
            LblHeaderResult.ForeColor = Color.LightSalmon
            FPUType = " [type]=2"
            Call ProcedureFillGrid()
        End If
    End Sub
    Private Sub RbttFPUType3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbttFPUType3.CheckedChanged
        If RbttFPUType3.Checked = True Then
            PanSearchSet.Enabled = False
            LblHeaderResult.ForeColor = Color.LightSalmon
            FPUType = " [type]=3"
            Call ProcedureFillGrid()
        End If
    End Sub
    ''' <summary>
    ''' Level radio buttons write FPULvlOO in the same way; the codes are compared with [uchstupen]
    ''' as text, hence the quotes.
    ''' </summary>
    Private Sub RBttSelectLevelAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSelectLevelAll.CheckedChanged
        If RBttSelectLevelAll.Checked = True Then
            PanSearchSet.Enabled = False
            LblHeaderResult.ForeColor = Color.LightSalmon
            FPULvlOO = ""
            Call ProcedureFillGrid()
        End If
    End Sub
    Private Sub RBttSelectLevelNOO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSelectLevelNOO.CheckedChanged
        If RBttSelectLevelNOO.Checked = True Then
            PanSearchSet.Enabled = False
            LblHeaderResult.ForeColor = Color.LightSalmon
            FPULvlOO = " [uchstupen]='НОО'"
            Call ProcedureFillGrid()
        End If
    End Sub
    Private Sub RBttSelectLevelOOO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSelectLevelOOO.CheckedChanged
        If RBttSelectLevelOOO.Checked = True Then
            PanSearchSet.Enabled = False
            LblHeaderResult.ForeColor = Color.LightSalmon
            FPULvlOO = " [uchstupen]='ООО'"
            Call ProcedureFillGrid()
        End If
    End Sub
    Private Sub RBttSelectLevelSOO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSelectLevelSOO.CheckedChanged
        If RBttSelectLevelSOO.Checked = True Then
            PanSearchSet.Enabled = False
            LblHeaderResult.ForeColor = Color.LightSalmon
            FPULvlOO = " [uchstupen]='СОО'"
            Call ProcedureFillGrid()
        End If
    End Sub
    ''' <summary>
    ''' Resets the filters to the Load defaults plus the Yes state. Each assignment that changes a
    ''' control raises its handler and a refill; the final call makes sure the grid refreshes even
    ''' if no control changed.
    ''' </summary>
    Private Sub BttSearchSetCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttSearchSetCancel.Click
        PanSearchSet.Enabled = False
        LblHeaderResult.ForeColor = Color.LightSalmon
        RBttSelectLevelAll.Checked = True
        RbttFPUType1.Checked = True
        ChkBoxOblast.Checked = False
        ChkBoxPredmet.Checked = False
        ChkBoxFPUYes.Checked = True
        Call ProcedureFillGrid()
    End Sub
    '*** fixed 07-02-13 ***
    Private Sub ChkBoxFPUYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxFPUYes.CheckedChanged
        ' The Yes and No boxes act as a pair: checking one unchecks the other, whose handler then
        ' does nothing because of its Checked test. Unchecking a box directly leaves FPUSost and
        ' the grid unchanged.
        If ChkBoxFPUYes.Checked = True Then
            ChkBoxFPUNo.Checked = False
            ' FPUSost is the shared value bound to [inoutfpu] in ProcedureFillGrid.
            FPUSost = True
            PanSearchSet.Enabled = False
            LblHeaderResult.ForeColor = Color.LightSalmon
            Call ProcedureFillGrid()
        End If
    End Sub
    Private Sub ChkBoxFPUNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxFPUNo.CheckedChanged
        If ChkBoxFPUNo.Checked = True Then
            ChkBoxFPUYes.Checked = False
            FPUSost = False
            PanSearchSet.Enabled = False
            LblHeaderResult.ForeColor = Color.LightSalmon
            Call ProcedureFillGrid()
        End If
    End Sub
    ''' <summary>
    ''' Taking focus on hover lets wheel scrolling reach this list without a click.
    ''' </summary>
    Private Sub DGV_Oblast_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV_Oblast.MouseMove
        DGV_Oblast.Focus()
    End Sub
    ''' <summary>
    ''' Area and subject filters exclude each other. Moving CurrentCell to the first row raises
    ''' DGV_Oblast_SelectionChanged, and unchecking ChkBoxPredmet runs its Else branch, so one click
    ''' can refill the grid several times before the fill here. DGV_Oblast needs at least one row
    ''' for that cell reference.
    ''' </summary>
    Private Sub ChkBoxOblast_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxOblast.CheckedChanged
        If ChkBoxOblast.Checked = True Then
            DGV_Oblast.Enabled = True
            '*** fixed 27-01-13 ***
            DGV_Oblast.CurrentCell = DGV_Oblast(1, 0)
            ChkBoxPredmet.Checked = False
            ' Column 0 holds the hidden id; CInt makes the fragment numeric, e.g. " [oblastid]=3".
            FPUOblst = (" [oblastid]=" & CInt(DGV_Oblast.CurrentRow.Cells(0).Value))
            PanSearchSet.Enabled = False
            LblHeaderResult.ForeColor = Color.LightSalmon
            Call ProcedureFillGrid()
        Else
            ' Unchecking clears the fragment and disables the list, so its selection no longer
            ' drives the query.
            DGV_Oblast.Enabled = False
            FPUOblst = ""
            PanSearchSet.Enabled = False
            LblHeaderResult.ForeColor = Color.LightSalmon
            Call ProcedureFillGrid()
        End If
    End Sub
    ''' <summary>
    ''' Rewrites FPUOblst from the current row and refills without testing ChkBoxOblast; the list is
    ''' disabled while the box is off, and Load clears FPUOblst after binding.
    ''' </summary>
    Private Sub DGV_Oblast_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGV_Oblast.SelectionChanged
        '*** fixed 27-01-13 ***
        FPUOblst = (" [oblastid]=" & CInt(DGV_Oblast.CurrentRow.Cells(0).Value))
        '**********************
        PanSearchSet.Enabled = False
        LblHeaderResult.ForeColor = Color.LightSalmon
        Call ProcedureFillGrid()
    End Sub
    ''' <summary>
    ''' Same hover focus as the area list.
    ''' </summary>
    Private Sub DGV_Predmet_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV_Predmet.MouseMove
        DGV_Predmet.Focus()
    End Sub
    ''' <summary>
    ''' Mirror of ChkBoxOblast_CheckedChanged for the subject list and [predmetid]; unchecking
    ''' ChkBoxOblast clears FPUOblst through that box's handler.
    ''' </summary>
    Private Sub ChkBoxPredmet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxPredmet.CheckedChanged
        If ChkBoxPredmet.Checked = True Then
            DGV_Predmet.Enabled = True
            '*** fixed 27-01-13 ***
            DGV_Predmet.CurrentCell = DGV_Predmet(1, 0)
            ChkBoxOblast.Checked = False
            FPUPrdmt = (" [predmetid]=" & CInt(DGV_Predmet.CurrentRow.Cells(0).Value))
            PanSearchSet.Enabled = False
            LblHeaderResult.ForeColor = Color.LightSalmon
            Call ProcedureFillGrid()

        Else
            DGV_Predmet.Enabled = False
            FPUPrdmt = ""
            PanSearchSet.Enabled = False
            LblHeaderResult.ForeColor = Color.LightSalmon
            Call ProcedureFillGrid()
        End If
    End Sub
    ''' <summary>
    ''' Mirror of DGV_Oblast_SelectionChanged, writing FPUPrdmt.
    ''' </summary>
    Private Sub DGV_Predmet_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGV_Predmet.SelectionChanged
        '*** fixed 27-01-13 ***
        FPUPrdmt = (" [predmetid]=" & CInt(DGV_Predmet.CurrentRow.Cells(0).Value))
        '**********************
        PanSearchSet.Enabled = False
        LblHeaderResult.ForeColor = Color.LightSalmon
        Call ProcedureFillGrid()
    End Sub
    ''' <summary>
    ''' Clears the shared flag that Load and BttBooksAdd_Click set while this form is open.
    ''' </summary>
    Private Sub FormFPU_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        '*** FIXED 12-11-12 ***
        FormFpuOpen = False
    End Sub
    ''' <summary>
    ''' Re-enables FormGeneral and gives it focus, appends an unload line to the log when logging is
    ''' on, then disposes this form.
    ''' </summary>
    Private Sub FormFPU_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        FormGeneral.Enabled = True
        FormGeneral.Focus()
        If LogEnabled = True Then
            ' Opened in append mode with UTF-8, one line per event.
            Using LogOP As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogOP.WriteLine(TimeString & "  FormFPU unLoad - Ok.")
            End Using
        End If
        Me.Dispose()
        System.GC.Collect()
    End Sub
    ''' <summary>
    ''' Only with the left button held: sends a message built from fixed values to the form's own
    ''' window procedure, then releases mouse capture.
    ''' </summary>
    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        Me.WndProc(Message.Create(Me.Handle, &HA1, New IntPtr(2), IntPtr.Zero))
        Me.Capture = False
    End Sub
    ''' <summary>
    ''' Fills the subject and area lists, sets the default filter controls and logs. DB_ACCESS is
    ''' False first, so the CheckedChanged handlers raised by the radio buttons here only record
    ''' their fragments and skip the query.
    ''' </summary>
    Private Sub FormFPU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormFpuOpen = True
        MinMax = False
        DB_ACCESS = False

        'Заполняем ListBox - Предметы, Область
        Dim CommandTherePredmet As New System.Data.OleDb.OleDbCommand("SELECT * FROM [UchPredmet] ORDER BY [predmet]", LclConStr)
        Dim AdapterPredmet As New System.Data.OleDb.OleDbDataAdapter(CommandTherePredmet)
        Dim PredmetDataTabl As New DataTable
        AdapterPredmet.Fill(PredmetDataTabl)
        DGV_Predmet.DataSource = PredmetDataTabl
        ' Column 0 is the id read by the selection handlers; column 1 is the name shown.
        DGV_Predmet.Columns(0).Visible = False
        DGV_Predmet.Columns(1).Width = 240
        Application.DoEvents()
        Dim CommandThereOblast As New System.Data.OleDb.OleDbCommand("SELECT * FROM [UchOblast] ORDER BY [oblast]", LclConStr)
        Dim AdapterOblast As New System.Data.OleDb.OleDbDataAdapter(CommandThereOblast)
        Dim OblastDataTabl As New DataTable
        AdapterOblast.Fill(OblastDataTabl)
        DGV_Oblast.DataSource = OblastDataTabl
        DGV_Oblast.Columns(0).Visible = False
        DGV_Oblast.Columns(1).Width = 240
        '*** fixed 27-01-13 ***
        RbttFPUType1.Checked = True 'Изначальное состояние
        '**********************
        RBttSelectLevelAll.Checked = True 'Изначальное состояние
        ' Binding the lists can raise their SelectionChanged handlers, which write FPUOblst and
        ' FPUPrdmt; clearing them afterwards starts both filters off.
        FPUOblst = ""
        FPUPrdmt = ""

        If LogEnabled = True Then
            Using LogOP As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogOP.WriteLine(TimeString & "  FormFPU Load - Ok.")
            End Using
        End If
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Sets the Yes or No box from the shared FPUSost, which the box's handler stores again, then
    ''' opens the DB_ACCESS gate and runs the first fill. Checking a box that is already on raises
    ''' no event, so the explicit fill is needed.
    ''' </summary>
    Private Sub FormFPU_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If FPUSost = True Then
            ChkBoxFPUYes.Checked = True
        Else
            ChkBoxFPUNo.Checked = True
        End If
        Application.DoEvents()
        PanSearchSet.Enabled = False
        LblHeaderResult.ForeColor = Color.LightSalmon
        Application.DoEvents()
        DB_ACCESS = True
        Call ProcedureFillGrid()
        Me.Focus()
    End Sub
    ''' <summary>
    ''' Switches the grid to vertical scroll bars only once the wheel is used.
    ''' </summary>
    Private Sub DGV_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV.MouseWheel
        DGV.ScrollBars = ScrollBars.Vertical
    End Sub
    Private Sub DGV_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV.MouseMove
        DGV.Focus()
    End Sub
    ''' <summary>
    ''' FormFPUBrows is shown owned by this form, which stays disabled meanwhile; the selected row's
    ''' values are already in the FrmFpu* variables filled by DGV_SelectionChanged.
    ''' </summary>
    Private Sub BttBrowserON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttBrowserON.Click
        If DGV.SelectedRows.Count = 0 Then
            MsgBox("Для просмотра дополнительных сведений необходимо выбрать учебник.", MsgBoxStyle.Exclamation, "НЕ МОГУ ПРОДОЛЖИТЬ!")
        Else
            Me.Enabled = False
            FormFPUBrows.Show(Me)
            FormFPUBrows.Activate()
        End If
    End Sub
    ''' <summary>
    ''' Clears ObmenState and keeps FormFpuOpen True, then opens FormBooksAdd without an owner while
    ''' this form is disabled.
    ''' </summary>
    Private Sub BttBooksAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttBooksAdd.Click
        '*** fixed 07-02-13 ***
        ObmenState = False
        FormFpuOpen = True
        Me.Enabled = False
        FormBooksAdd.Show()
        FormBooksAdd.Activate()
    End Sub
    ''' <summary>
    ''' Double-clicking a cell's content takes the same path as the add button.
    ''' </summary>
    Private Sub DGV_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellContentDoubleClick
        Call BttBooksAdd.PerformClick()
    End Sub
    Private Sub BttHelp_Click_1(sender As System.Object, e As System.EventArgs) Handles BttHelp.Click
        Me.Enabled = False
        FormFPUHelp.Show(Me)
        FormFPUHelp.Activate()
    End Sub
    ''' <summary>
    ''' Brings the matching panel in front while the pointer is over the button; BttClose and
    ''' BttWinState do the same.
    ''' </summary>
    Private Sub BttHelp_MouseEnter(sender As Object, e As System.EventArgs) Handles BttHelp.MouseEnter
        PanBttHlp.BringToFront()
    End Sub

    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toggles between maximized with Fill columns and normal with the fixed widths from
    ''' ProcViewDGV.
    ''' </summary>
    Private Sub BttWinState_Click(sender As Object, e As System.EventArgs) Handles BttWinState.Click
        If MinMax = False Then
            Me.WindowState = FormWindowState.Maximized
            Me.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            MinMax = True
        Else
            Me.WindowState = FormWindowState.Normal
            Me.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            Call ProcViewDGV()
            MinMax = False
        End If
    End Sub
    Private Sub BttClose_MouseEnter(sender As Object, e As EventArgs) Handles BttClose.MouseEnter
        PanBttClose.BringToFront()
    End Sub

    Private Sub BttWinState_MouseEnter(sender As Object, e As EventArgs) Handles BttWinState.MouseEnter
        PanBttWinState.BringToFront()
        BttWinState.Text = "| |"
    End Sub

    Private Sub BttWinState_MouseLeave(sender As Object, e As EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub

    Private Sub DGV_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellContentClick
    End Sub
    ''' <summary>
    ''' Copies all 14 cells of the current row as strings into shared FrmFpu* variables, hidden
    ''' columns included; a DBNull cell becomes an empty string. CurrentRow is Nothing while the
    ''' grid is unbound during a fill, and then the previous values remain.
    ''' </summary>
    Private Sub DGV_SelectionChanged(sender As Object, e As EventArgs) Handles DGV.SelectionChanged
        If DGV.CurrentRow Is Nothing Then
            Exit Sub
        Else
            FrmFpuID = (DGV.CurrentRow.Cells(0).Value.ToString)
            FrmFpuNumb = (DGV.CurrentRow.Cells(1).Value.ToString)
            FrmFpuAutr = (DGV.CurrentRow.Cells(2).Value.ToString)
            FrmFpuTitl = (DGV.CurrentRow.Cells(3).Value.ToString)
            FrmFpuKlss = (DGV.CurrentRow.Cells(4).Value.ToString)
            FrmFpuIzdt = (DGV.CurrentRow.Cells(5).Value.ToString)
            FrmFpuOblID = (DGV.CurrentRow.Cells(6).Value.ToString)
            FrmFpuPrdmID = (DGV.CurrentRow.Cells(7).Value.ToString)
            FrmFpuStup = (DGV.CurrentRow.Cells(8).Value.ToString)
            FrmFpuType = (DGV.CurrentRow.Cells(9).Value.ToString)
            FrmFpuSost = (DGV.CurrentRow.Cells(10).Value.ToString)
            FrmFpuWWW1 = (DGV.CurrentRow.Cells(11).Value.ToString)
            FrmFpuISBN = (DGV.CurrentRow.Cells(12).Value.ToString)
            FrmFpuNote = (DGV.CurrentRow.Cells(13).Value.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the form surface toggles the window state like BttWinState.
    ''' </summary>
    Private Sub FormFPU_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Me.MouseDoubleClick
        Call BttWinState.PerformClick()
    End Sub

    ''' <summary>
    ''' Restoring by any other means also resets Fill mode and MinMax, so the next BttWinState click
    ''' maximizes again; the fixed widths are not re-applied here.
    ''' </summary>
    Private Sub FormFPU_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Normal Then
            Me.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            MinMax = False
        End If
    End Sub

    ''' <summary>
    ''' Guards: one print module at a time, a non-empty grid, and confirmation above 100 rows.
    ''' </summary>
    Private Sub BttPrint_Click(sender As Object, e As EventArgs) Handles BttPrint.Click
        If FormXPrintOpen = True Then
            MsgBox("Модуль печати уже вызван с другой формы." & vbNewLine & _
                   "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        If DGV.Rows.Count = 0 Then
            MsgBox("Таблица Федерального перечня учебников пуста.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        If DGV.Rows.Count > 100 Then
            Dim Msg1 As MsgBoxResult = MsgBox("Таблица содержит значительное количество данных. Будет израсходовано большое количество расходных материалов", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Школьная БИБЛИОТЕКА")
            If Msg1 = vbCancel Then
                Exit Sub
            End If
        End If

        ' Shared flags set before FormX_Print is shown.
        FormFpuPrint = True
        Me.Enabled = False
        PaperAlbum = True
        ' Shown hidden, then given time and a message pump so it is created before its controls
        ' are filled; it becomes visible only at the end.
        FormX_Print.Show()
        FormX_Print.Visible = False
        System.Threading.Thread.Sleep(500)
        Application.DoEvents()
        FormX_Print.LblFormHeader.Text = LblNameForm.Text
        ' DT_InfoOu(0)(0), the first field of the first row of a shared table, goes into the
        ' running header with today's date.
        FormX_Print.TxBoxColontitul.Text = (LblNameForm.Text & ".  Библиотека  " & DT_InfoOu(0)(0)) & vbNewLine & "  Состояние на " & Date.Today

        DT_ListFPUPrnt = New DataTable
        DT_ListFPUPrnt.Clear()
        ' ToTable copies the rows in the view's order, so the print keeps the grid's sort and
        ' filter.
        DT_ListFPUPrnt = DT_ListFPU.DefaultView.ToTable()
        Dim typeF As String
        Try
            typeF = DT_ListFPUPrnt(0)(13).ToString
            ' Removing from the highest index down keeps the lower positions stable; source
            ' columns 1 to 5 remain as 0 to 4: number, author, title, class, publisher. Any
            ' exception in the block skips the remaining removals.
            DT_ListFPUPrnt.Columns.RemoveAt(13)
            DT_ListFPUPrnt.Columns.RemoveAt(12)
            DT_ListFPUPrnt.Columns.RemoveAt(11)
            DT_ListFPUPrnt.Columns.RemoveAt(10)
            DT_ListFPUPrnt.Columns.RemoveAt(9)
            DT_ListFPUPrnt.Columns.RemoveAt(8)
            DT_ListFPUPrnt.Columns.RemoveAt(7)
            DT_ListFPUPrnt.Columns.RemoveAt(6)
            DT_ListFPUPrnt.Columns.RemoveAt(0)
        Catch
            typeF = "error"
        End Try
        ' Five elements, indices 0 to 4, one per printed column: 1 for top-left and 2 for
        ' top-center alignment, passed to FormX_Print in column order through ListBoxColsIndex.
        FmtPrepare = New Integer(4) {}
        FormX_Print.DGV_Print.DataSource = Nothing
        FormX_Print.DGV_Print.DataSource = DT_ListFPUPrnt
        '*** Шапка ***
        FormX_Print.DGV_Print.ColumnHeadersHeight = 35 'Высота шапки таблицы
        FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke 'Цвет фона шапки
        FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)  'шрифт и размер текста
        '*** Ширина столбцов
        FormX_Print.DGV_Print.Columns(0).Width = 80
        FormX_Print.DGV_Print.Columns(0).HeaderText = "ФПУ №"
        FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        FmtPrepare(0) = 1
        FormX_Print.DGV_Print.Columns(1).Width = 400
        FormX_Print.DGV_Print.Columns(1).HeaderText = "Автор (коллектив)"
        FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        FmtPrepare(1) = 1
        FormX_Print.DGV_Print.Columns(2).Width = 300
        FormX_Print.DGV_Print.Columns(2).HeaderText = "Наименование"
        FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        FmtPrepare(2) = 1
        FormX_Print.DGV_Print.Columns(3).Width = 70
        FormX_Print.DGV_Print.Columns(3).HeaderText = "Прл"
        FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
        FmtPrepare(3) = 2
        FormX_Print.DGV_Print.Columns(4).Width = 250
        FormX_Print.DGV_Print.Columns(4).HeaderText = "Издатель"
        FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        FmtPrepare(4) = 1
        Dim Int4 As Integer
        For Int4 = 0 To FmtPrepare.Count - 1
            FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(Int4))
        Next
        FormX_Print.Visible = True
        FormX_Print.Activate()
    End Sub
End Class
