' Manages a school library's textbook exchange fund in two modes, chosen from vModeFormBooksObmen
' when the form is shown: giving surplus copies away and accepting copies in. The export path
' lists SchoolBook rows that have stock above zero. The user picks a quantity and a receiving
' organisation, and one OleDb transaction then lowers the stock, raises the given-away count and
' adds an ObmenExport record. The import path picks a level with a radio button, which fills the
' subject combo and the FPU catalogue grid for that subject and level; it then collects the donor,
' quantity and reminder values and opens FormBooksAdd. Selection handlers copy the current grid
' row into fields, so the buttons act on whichever row was last selected.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Public Class FormBooksObmen

    ''' <summary>
    ''' Both arrays start with two empty slots and are rebuilt by ProcFillCombobox each time the
    ''' subject list is reloaded.
    ''' </summary>
    Private ComboAllStrings() As String = New String(1) {}
    Private ComboExtStrings() As String = New String(1) {}
    ''' <summary>
    ''' Set to False in Load and back to True in FormClosed.
    ''' </summary>
    Private FormOpenFirst As Boolean = True

    ''' <summary>
    ''' Level code ("НОО", "ООО" or "СОО") set by the radio handlers before ProcFillDGVPrchn reads
    ''' it; while it is still Nothing, the query uses an empty string instead.
    ''' </summary>
    Dim vSelectedStupen As String
    ''' <summary>
    ''' vDateRemindReal holds the default reminder date shown when the import panel opens, so
    ''' BttImportAccept_Click can tell whether the user changed it.
    ''' </summary>
    Dim vDateRemindReal, vDateRemindSet As DateTime
    ''' <summary>
    ''' Holds an FPU id after an import is accepted but a SchoolBook id after an export-grid
    ''' selection, so its meaning depends on the last path taken.
    ''' </summary>
    Dim vUchebID As String
    ''' <summary>
    ''' vSklad and vOtdano are the stock and given-away counts of the selected export row, read from
    ''' the grid, and they are the base of the UPDATE arithmetic.
    ''' </summary>
    Dim vPrinyato, vOtdano, vVydano, vSklad As Integer
    ''' <summary>
    ''' vDateReminder is the return date as a short date string, kept in step by
    ''' DtTmPicExportDateReturn_ValueChanged and written into ObmenExport.
    ''' </summary>
    Dim vTitle, vKlass, vNumFpu, vDateReminder As String

    ''' <summary>
    ''' Runs on each mouse move while the left button is held, passing a message straight to the
    ''' form's own window procedure and then releasing mouse capture.
    ''' </summary>
    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = MouseButtons.Left Then
            Me.WndProc(Message.Create(Me.Handle, &HA1, New IntPtr(2), New IntPtr(0)))
            Me.Capture = False
        End If
    End Sub

    ''' <summary>
    ''' Loads every subject name from UchPredmet, removes duplicates and fills CbBoxPredmet,
    ''' selecting the first entry. The radio handlers call it before ProcFillDGVPrchn, so the grid
    ''' query sees the refreshed subject text.
    ''' </summary>
    Public Sub ProcFillCombobox()

        If CbBoxPredmet.Items.Count > 0 Then
            CbBoxPredmet.Items.Clear()
        End If

        'Код ниже предназначен для заполнения первого ComboBox списком из всех предметов
        '(вне зависимости от выбора уровня ступени обучения)
        Dim SqlCmd1 As New OleDbCommand("SELECT [UchPredmet].[predmet] FROM [UchPredmet]", VariablesKit.LclConStr)
        Dim SqlDataAdptr1 As New OleDbDataAdapter(SqlCmd1)
        Dim SqlDataTbl1 As New DataTable

        SqlDataAdptr1.Fill(SqlDataTbl1)

        If ComboAllStrings.Length > 0 Then
            System.Array.Clear(ComboAllStrings, 0, ComboAllStrings.Length)
        End If
        ' Assumes at least one subject row: with zero rows the array is empty and the Items(0)
        ' read at the end has no item to return.
        ReDim ComboAllStrings(SqlDataTbl1.Rows.Count - 1)
        Dim J As Integer
        For J = 0 To SqlDataTbl1.Rows.Count - 1
            ComboAllStrings(J) = SqlDataTbl1.Rows(J)(0)
        Next

        Dim x As Integer = 0
        Dim vList As List(Of String) = New List(Of String)
        ' Duplicates are dropped with a linear Contains check that keeps the first occurrence in
        ' query order; for example, A, B, A gives A, B.
        For Each str As String In ComboAllStrings
            'Проверяем, есть ли уже строка в списке
            If Not vList.Contains(str) Then
                vList.Add(str)
            End If
            x += 1
        Next

        If ComboExtStrings.Length > 0 Then
            System.Array.Clear(ComboExtStrings, 0, ComboExtStrings.Length)
        End If

        ReDim ComboExtStrings(x)
        ' ComboExtStrings ends up holding only the distinct names from vList, in first-seen order.
        ComboExtStrings = vList.ToArray()

        CbBoxPredmet.Items.AddRange(ComboExtStrings)
        ' Selects the first distinct subject as the default for the grid query.
        CbBoxPredmet.Text = CbBoxPredmet.Items(0)
    End Sub

    ''' <summary>
    ''' Shows FPU catalogue entries whose subject name equals the combo text and whose level equals
    ''' vSelectedStupen. OleDb binds the two ? markers by position, so the AddWithValue calls must
    ''' stay in WHERE-clause order; the parameter names play no part in matching.
    ''' </summary>
    Public Sub ProcFillDGVPrchn()
        Dim SqlCmd2 As New OleDbCommand("SELECT [FPU].[id],[FPU].[number],[FPU].[autor],[FPU].[title],[FPU].[klass],[FPU].[izdatel],[FPU].[oblastid],[FPU].[predmetid],[FPU].[uchstupen],[FPU].[type],[FPU].[inoutfpu],[FPU].[www1],[FPU].[isbn],[FPU].[note],[UchPredmet].[predmet] FROM [FPU] INNER JOIN [UchPredmet] ON [FPU].[predmetid]=[UchPredmet].[id] WHERE [UchPredmet].[predmet]=?" &
                                        " AND [FPU].[uchstupen]=?", VariablesKit.LclConStr)
        SqlCmd2.Parameters.AddWithValue("@predmet", CbBoxPredmet.Text)
        SqlCmd2.Parameters.AddWithValue("@uchstupen", If(vSelectedStupen, ""))

        Dim SqlDataAdptr2 As New OleDbDataAdapter(SqlCmd2)
        Dim SqlDataTbl2 As New DataTable
        SqlDataAdptr2.Fill(SqlDataTbl2)

        '***********Программная коррекция отображаемой информации в форме*****************'

        DGVPerechen.DataSource = SqlDataTbl2
        DGVPerechen.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.WindowText

        ' Column indexes follow the SELECT list order. The id column and columns 6 to 14 are
        ' hidden, but DGVPerechen_SelectionChanged still reads them, so reordering the SELECT
        ' would shift both the layout and the copied values.
        DGVPerechen.Columns(0).Visible = False
        DGVPerechen.Columns(1).Width = 100
        DGVPerechen.Columns(1).HeaderText = "Поряд.№"
        DGVPerechen.Columns(2).Width = 290
        DGVPerechen.Columns(2).HeaderText = "Автор(ы)"
        DGVPerechen.Columns(3).Width = 290
        DGVPerechen.Columns(3).HeaderText = "Наименование"
        DGVPerechen.Columns(4).Width = 50
        DGVPerechen.Columns(4).HeaderText = "Кл."
        DGVPerechen.Columns(5).Width = 180
        DGVPerechen.Columns(5).HeaderText = "Издатель"

        DGVPerechen.Columns(6).Visible = False
        DGVPerechen.Columns(7).Visible = False
        DGVPerechen.Columns(8).Visible = False
        DGVPerechen.Columns(9).Visible = False
        DGVPerechen.Columns(10).Visible = False
        DGVPerechen.Columns(11).Visible = False
        DGVPerechen.Columns(12).Visible = False
        DGVPerechen.Columns(13).Visible = False
        DGVPerechen.Columns(14).Visible = False
    End Sub

    ''' <summary>
    ''' Copies cells 0 to 13 of the current row, in SELECT order, into the FrmFpu* variables, so the
    ''' id, number, author, title, class, publisher, hidden ids, level, type, inoutfpu, link, ISBN
    ''' and note of the last selected entry stay available. ToString turns DBNull cells into empty
    ''' strings. The subject name in cell 14 is not copied.
    ''' </summary>
    Private Sub DGVPerechen_SelectionChanged(sender As Object, e As EventArgs) Handles DGVPerechen.SelectionChanged
        ' Returns early when there is no current row, such as when the result is empty.
        If Me.DGVPerechen.CurrentRow Is Nothing Then
            Return
        Else
            FrmFpuID = Me.DGVPerechen.CurrentRow.Cells(0).Value.ToString
            FrmFpuNumb = Me.DGVPerechen.CurrentRow.Cells(1).Value.ToString
            FrmFpuAutr = Me.DGVPerechen.CurrentRow.Cells(2).Value.ToString
            FrmFpuTitl = Me.DGVPerechen.CurrentRow.Cells(3).Value.ToString
            FrmFpuKlss = Me.DGVPerechen.CurrentRow.Cells(4).Value.ToString
            FrmFpuIzdt = Me.DGVPerechen.CurrentRow.Cells(5).Value.ToString
            FrmFpuOblID = Me.DGVPerechen.CurrentRow.Cells(6).Value.ToString
            FrmFpuPrdmID = Me.DGVPerechen.CurrentRow.Cells(7).Value.ToString
            FrmFpuStup = Me.DGVPerechen.CurrentRow.Cells(8).Value.ToString
            FrmFpuType = Me.DGVPerechen.CurrentRow.Cells(9).Value.ToString
            FrmFpuSost = Me.DGVPerechen.CurrentRow.Cells(10).Value.ToString
            FrmFpuWWW1 = Me.DGVPerechen.CurrentRow.Cells(11).Value.ToString
            FrmFpuISBN = Me.DGVPerechen.CurrentRow.Cells(12).Value.ToString
            FrmFpuNote = Me.DGVPerechen.CurrentRow.Cells(13).Value.ToString
        End If
    End Sub

    ''' <summary>
    ''' Clears the open flag, appends an unload line to the log when logging is on, and returns
    ''' control to FormGeneral before disposing this form.
    ''' </summary>
    Private Sub FormBooksObmen_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormBooksObmenOpen = False
        FormOpenFirst = True
        If LogEnabled = True Then
            Using sw__FormBooksObmen_CLS As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw__FormBooksObmen_CLS.WriteLine(TimeString & "  FormBooksObmen unLoad - Ok.")
            End Using
        End If
        ' FormGeneral is re-enabled before Activate, so focus returns to a form that accepts
        ' input.
        FormGeneral.Enabled = True
        FormGeneral.Activate()
        Me.Dispose()
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Applies the mode in vModeFormBooksObmen. False shows the export panel and loads the export
    ''' grid. True goes through BttOperationSelectImport.PerformClick, which checks the НОО radio
    ''' button and so loads the subject list and the catalogue grid.
    ''' </summary>
    Private Sub FormBooksObmen_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        If vModeFormBooksObmen = False Then
            LblFormHeader.Text = "Обменный фонд (локальный режим): ПЕРЕДАТЬ В ФОНД"
            LblFormHeader.BackColor = System.Drawing.Color.LightGreen
            PanExport.Visible = True
            PanExport.Enabled = True
            PanImport.Enabled = False
            PanImport.Visible = False
            BttOtdat.Enabled = True
            ProcDGVExportFill()
        ElseIf vModeFormBooksObmen = True Then
            LblFormHeader.Text = "Обменный фонд (локальный режим): ПРИНЯТЬ ИЗ ФОНДА"
            LblFormHeader.BackColor = System.Drawing.Color.Coral
            PanExport.Visible = False
            PanExport.Enabled = False
            PanImport.Enabled = True
            PanImport.Visible = True
            BttOtdat.Enabled = False
            BttOperationSelectImport.PerformClick()
        End If

        ' Pending window messages are pumped before the НОО button is set again; if PerformClick
        ' already checked it, this assignment raises no CheckedChanged and nothing is reloaded.
        If vModeFormBooksObmen = True Then
            Application.DoEvents()
            Application.DoEvents()
            Application.DoEvents()
            RBttImportSetNOO.Checked = True
        End If
    End Sub

    Private Sub FormBooksObmen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Resource1.read_write1
        FormOpenFirst = False
        FormBooksObmenOpen = True
        ' MaxDate is raised first and Value is set before MinDate, so the value stays inside the
        ' range at every step. If the value actually changes, ValueChanged fires and sets
        ' vDateReminder.
        DtTmPicExportDateReturn.MaxDate = DateTimePicker.MaximumDateTime
        DtTmPicExportDateReturn.Value = Today
        DtTmPicExportDateReturn.MinDate = Today

        If LogEnabled = True Then
            ' Appends in UTF-8; the leading new line separates each session's entries in the log
            ' file.
            Using sw__FormBooksObmen_CLS As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw__FormBooksObmen_CLS.WriteLine(vbNewLine & TimeString & "  FormBooksObmen Load - Ok.")
            End Using
        End If
    End Sub

    Private Sub BttESC_Click(sender As Object, e As EventArgs) Handles BttESC.Click
        Me.Close()
    End Sub

    Private Sub BttESC2_Click(sender As Object, e As EventArgs) Handles BttESC2.Click
        Me.Close()
    End Sub

    Private Sub BttMeClose_Click(sender As Object, e As EventArgs) Handles BttMeClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same setup as the export branch in FormBooksObmen_Shown, so switching modes reloads the
    ''' export grid from the database.
    ''' </summary>
    Private Sub BttOperationSelectExport_Click(sender As Object, e As EventArgs) Handles BttOperationSelectExport.Click
        LblFormHeader.Text = "Обменный фонд (локальный режим): ПЕРЕДАТЬ В ФОНД"
        LblFormHeader.BackColor = System.Drawing.Color.LightGreen
        PanExport.Visible = True
        PanExport.Enabled = True
        PanImport.Enabled = False
        PanImport.Visible = False
        BttOtdat.Enabled = True
        ProcDGVExportFill()
    End Sub

    ''' <summary>
    ''' This handler does not load the grid itself; loading happens only through
    ''' RBttImportSetNOO_CheckedChanged, so if НОО is already checked the current lists stay as they
    ''' are.
    ''' </summary>
    Private Sub BttOperationSelectImport_Click(sender As Object, e As EventArgs) Handles BttOperationSelectImport.Click
        LblFormHeader.Text = "Обменный фонд (локальный режим): ПРИНЯТЬ ИЗ ФОНДА"
        LblFormHeader.BackColor = System.Drawing.Color.Coral
        PanExport.Visible = False
        PanExport.Enabled = False
        PanImport.Enabled = True
        PanImport.Visible = True
        BttOtdat.Enabled = False

        RBttImportSetNOO.Checked = True
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button being cleared as well as for the one being set, so the
    ''' Checked test lets only the newly chosen level reload. vSelectedStupen is set first because
    ''' ProcFillDGVPrchn reads it.
    ''' </summary>
    Private Sub RBttImportSetNOO_CheckedChanged(sender As Object, e As EventArgs) Handles RBttImportSetNOO.CheckedChanged
        If RBttImportSetNOO.Checked = True Then
            vSelectedStupen = "НОО"
            ProcFillCombobox()
            ProcFillDGVPrchn()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the НОО handler, for level ООО.
    ''' </summary>
    Private Sub RBttImportSetOOO_CheckedChanged(sender As Object, e As EventArgs) Handles RBttImportSetOOO.CheckedChanged
        If RBttImportSetOOO.Checked = True Then
            vSelectedStupen = "ООО"
            ProcFillCombobox()
            ProcFillDGVPrchn()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the НОО handler, for level СОО.
    ''' </summary>
    Private Sub RBttImportSetSOO_CheckedChanged(sender As Object, e As EventArgs) Handles RBttImportSetSOO.CheckedChanged
        If RBttImportSetSOO.Checked = True Then
            vSelectedStupen = "СОО"
            ProcFillCombobox()
            ProcFillDGVPrchn()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the catalogue for the chosen subject at the current level.
    ''' </summary>
    Private Sub CbBoxPredmet_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbBoxPredmet.SelectedIndexChanged
        ProcFillDGVPrchn()
    End Sub

    ''' <summary>
    ''' Taking focus on hover lets the mouse wheel act on the control under the pointer; the same
    ''' applies to both grids below.
    ''' </summary>
    Private Sub CbBoxPredmet_MouseEnter(sender As Object, e As EventArgs) Handles CbBoxPredmet.MouseEnter
        CbBoxPredmet.Focus()
    End Sub

    Private Sub DGVPerechen_MouseEnter(sender As Object, e As EventArgs) Handles DGVPerechen.MouseEnter
        DGVPerechen.Focus()
    End Sub

    Private Sub DGVExport_MouseEnter(sender As Object, e As EventArgs) Handles DGVExport.MouseEnter
        DGVExport.Focus()
    End Sub

    ''' <summary>
    ''' Opens the import details panel for the selected catalogue entry. It locks the grid, level
    ''' choice, mode switch and close buttons until the user accepts or cancels.
    ''' </summary>
    Private Sub BttPrinyat_Click(sender As Object, e As EventArgs) Handles BttPrinyat.Click
        If Me.DGVPerechen.CurrentRow Is Nothing Then
            MsgBox("Не выбран ни один учебник из списка", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else

            ' The reminder can be set from today up to three years ahead; MinDate is set before
            ' MaxDate, and Value is reset to today each time the panel opens.
            Dim vDateMax As DateTime = Today.AddYears(3)
            Dim vDateMin As DateTime = Today
            DtTimStartRemindImport.MinDate = vDateMin
            DtTimStartRemindImport.MaxDate = vDateMax
            DtTimStartRemindImport.Value = Today

            ' Captured as the untouched default, so BttImportAccept_Click can detect a change made
            ' by the user.
            vDateRemindReal = DtTimStartRemindImport.Value

            BttPrinyat.Enabled = False
            BttOperationSelectExport.Enabled = False
            DGVPerechen.Enabled = False

            GrpBoxImportSet.Enabled = False

            PanelImportExtSet.Enabled = True
            PanelImportExtSet.Visible = True
            PanelImportExtSetShadow.Enabled = True
            PanelImportExtSetShadow.Visible = True

            TxtBoxOrgDonorName.Focus()

            BttMeClose.Enabled = False
            BttESC.Enabled = False
        End If


    End Sub

    Private Sub TxtBoxOrgDonorName_GotFocus(sender As Object, e As EventArgs) Handles TxtBoxOrgDonorName.GotFocus
        TxtBoxOrgDonorName.BackColor = System.Drawing.Color.LemonChiffon
    End Sub

    Private Sub TxtBoxOrgDonorName_LostFocus(sender As Object, e As EventArgs) Handles TxtBoxOrgDonorName.LostFocus
        TxtBoxOrgDonorName.BackColor = System.Drawing.SystemColors.Window
    End Sub

    Private Sub NumUpDwnImport_GotFocus(sender As Object, e As EventArgs) Handles NumUpDwnImport.GotFocus
        NumUpDwnImport.BackColor = System.Drawing.Color.LemonChiffon
    End Sub

    Private Sub NumUpDwnImport_LostFocus(sender As Object, e As EventArgs) Handles NumUpDwnImport.LostFocus
        NumUpDwnImport.BackColor = System.Drawing.SystemColors.Window
    End Sub

    Private Sub DtTimStartRemindImport_GotFocus(sender As Object, e As EventArgs) Handles DtTimStartRemindImport.GotFocus
        DtTimStartRemindImport.BackColor = System.Drawing.Color.LemonChiffon
    End Sub

    ''' <summary>
    ''' The highlight added on focus is cleared when the date changes, not when focus leaves.
    ''' </summary>
    Private Sub DtTimStartRemindImport_ValueChanged(sender As Object, e As EventArgs) Handles DtTimStartRemindImport.ValueChanged
        DtTimStartRemindImport.BackColor = System.Drawing.SystemColors.Window
    End Sub

    ''' <summary>
    ''' Requires a donor name; a string of spaces passes this check.
    ''' </summary>
    Private Sub BttImportAccept_Click(sender As Object, e As EventArgs) Handles BttImportAccept.Click
        If TxtBoxOrgDonorName.Text = "" Then
            MsgBox("Укажите наименование организации, предоставившей Вам данный учебник.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            TxtBoxOrgDonorName.BackColor = System.Drawing.Color.Pink
            TxtBoxOrgDonorName.Focus()
        Else
            ' RemindObmImp is True only if the user moved the date away from the default captured
            ' in BttPrinyat_Click. For example, picking a date a month ahead gives True, and
            ' leaving today gives False.
            If DtTimStartRemindImport.Value = vDateRemindReal Then
                RemindObmImp = False
            Else
                RemindObmImp = True
            End If
            '*** - 1. получаем ID учебника
            vUchebID = Me.DGVPerechen.CurrentRow.Cells(0).Value
            '*** - 2. получаем количество принятых в обменный фонд учебников
            vPrinyato = Me.NumUpDwnImport.Value
            '*** - 3. получаем наименование ОУ, от которого получили обменные учебники
            OrgDonorName = TxtBoxOrgDonorName.Text
            '*** - 4. получаем значение о дате напоминания
            vDateRemindSet = DtTimStartRemindImport.Value
            '*** - 5. передаем состояние передачи учебников в обменный фонд
            ObmenState = True

            ' The gathered values are set before FormBooksAdd is shown as an owned window, and
            ' this form stays disabled while it is open. The panel below is reset so the next
            ' import starts with a blank donor name and a quantity of 1.
            FormBooksAdd.Show(Me)
            FormBooksAdd.Activate()
            Me.Enabled = False
            BttPrinyat.Enabled = True
            BttOperationSelectExport.Enabled = True
            DGVPerechen.Enabled = True
            GrpBoxImportSet.Enabled = True
            TxtBoxOrgDonorName.Text = ""
            NumUpDwnImport.Value = 1
            PanelImportExtSet.Enabled = False
            PanelImportExtSet.Visible = False
            PanelImportExtSetShadow.Enabled = False
            PanelImportExtSetShadow.Visible = False
            BttESC.Enabled = True
            BttESC2.Enabled = True
            BttMeClose.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Cancels the import panel and unlocks the controls locked by BttPrinyat_Click; the donor name
    ''' and quantity typed so far are kept for the next attempt.
    ''' </summary>
    Private Sub BttNoImport_Click(sender As Object, e As EventArgs) Handles BttNoImport.Click
        BttPrinyat.Enabled = True
        BttOperationSelectExport.Enabled = True
        BttMeClose.Enabled = True
        BttESC.Enabled = True
        DGVPerechen.Enabled = True
        GrpBoxImportSet.Enabled = True
        PanelImportExtSet.Enabled = False
        PanelImportExtSet.Visible = False
        PanelImportExtSetShadow.Enabled = False
        PanelImportExtSetShadow.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the export details panel and locks the grid, mode switch and close buttons, so the
    ''' selected row and vSklad cannot change while the quantity and receiving organisation are
    ''' entered.
    ''' </summary>
    Private Sub BttOtdat_Click(sender As Object, e As EventArgs) Handles BttOtdat.Click
        PanelExportExtSet.Visible = True
        PanelExportExtSetShadow.Visible = True
        PanelExportExtSet.Enabled = True
        PanelExportExtSetShadow.Enabled = True
        LblFormHeader.Text = "Обменный фонд (локальный режим): ПЕРЕДАТЬ В ФОНД"
        LblFormHeader.BackColor = System.Drawing.Color.LightGreen
        BttOtdat.Enabled = False
        BttOperationSelectImport.Enabled = False
        DGVExport.Enabled = False
        BttMeClose.Enabled = False
        BttESC2.Enabled = False
    End Sub

    ''' <summary>
    ''' Closes the export panel without writing anything and restores the controls locked by
    ''' BttOtdat_Click.
    ''' </summary>
    Private Sub BttExportESC_Click(sender As Object, e As EventArgs) Handles BttExportESC.Click
        PanelExportExtSet.Visible = False
        PanelExportExtSetShadow.Visible = False
        PanelExportExtSet.Enabled = False
        PanelExportExtSetShadow.Enabled = False
        BttOtdat.Enabled = True
        BttOperationSelectImport.Enabled = True
        DGVExport.Enabled = True
        BttESC2.Enabled = True
        BttMeClose.Enabled = True

    End Sub

    ''' <summary>
    ''' Lists school copies that can be given away: SchoolBook rows with stock above zero and the
    ''' obmen flag False. They are joined to FPU for title, class, author and publisher, and ordered
    ''' by class and then title.
    ''' </summary>
    Public Sub ProcDGVExportFill()
        Dim SqlCmdExpFill As New OleDbCommand("SELECT [SchoolBook].[id],[SchoolBook].[numlocal],[FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel],[SchoolBook].[izdan],[SchoolBook].[sklad],[SchoolBook].[grantobm],[FPU].[number] FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE [SchoolBook].[sklad]>0 AND [SchoolBook].[obmen]=FALSE ORDER BY [FPU].[klass],[FPU].[title]", VariablesKit.LclConStr)

        Dim SqlDataAdptr1 As New OleDbDataAdapter(SqlCmdExpFill)
        Dim SqlDataTbl1 As New DataTable
        SqlDataAdptr1.Fill(SqlDataTbl1)

        ' With no rows, the grid is cleared, and the transfer button stays disabled.
        If SqlDataTbl1.Rows.Count = 0 Then
            MsgBox("В фонде библиотеки не числится ни одного лишнего учебника", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            DGVExport.DataSource = Nothing
            BttOtdat.Enabled = False
        Else
            BttOtdat.Enabled = True
            DGVExport.DataSource = SqlDataTbl1

            DGVExport.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.WindowText

            DGVExport.Columns(0).Visible = False
            DGVExport.Columns(1).Width = 100
            DGVExport.Columns(1).HeaderText = "Ктлж.№"

            DGVExport.Columns(2).Width = 230
            DGVExport.Columns(2).HeaderText = "Предмет"

            DGVExport.Columns(3).Width = 60
            DGVExport.Columns(3).HeaderText = "Кл."
            DGVExport.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            DGVExport.Columns(4).Width = 250
            DGVExport.Columns(4).HeaderText = "Автор(ы)"

            DGVExport.Columns(5).Width = 150
            DGVExport.Columns(5).HeaderText = "Издатель"

            DGVExport.Columns(6).Width = 60
            DGVExport.Columns(6).HeaderText = "Издан"
            DGVExport.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            DGVExport.Columns(7).Width = 60
            DGVExport.Columns(7).HeaderText = "Налич."
            DGVExport.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Columns 8 (grantobm) and 9 (FPU number) are hidden but read by
            ' DGVExport_SelectionChanged, which relies on this SELECT order.
            DGVExport.Columns(8).Visible = False
            DGVExport.Columns(9).Visible = False

            If DGVExport.Rows.Count > 0 Then
                ' Cell 1 is used because column 0 is hidden and cannot be the current cell.
                ' Selecting the first row raises SelectionChanged, which loads that row's fields
                ' and the quantity maximum.
                DGVExport.CurrentCell = DGVExport.Rows(0).Cells(1)
                BttOtdat.Enabled = True
            Else
                BttOtdat.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes a snapshot of the selected SchoolBook row: id, title, class, stock, given-away count
    ''' and FPU number. The quantity control's Maximum becomes the stock, so a stock of 4 limits the
    ''' transfer to 4 copies and lowers a larger current value to 4.
    ''' </summary>
    Private Sub DGVExport_SelectionChanged(sender As Object, e As EventArgs) Handles DGVExport.SelectionChanged
        If Me.DGVExport.CurrentRow Is Nothing Then
            Return
        Else
            vUchebID = Me.DGVExport.CurrentRow.Cells(0).Value
            vTitle = Me.DGVExport.CurrentRow.Cells(2).Value.ToString
            vKlass = Me.DGVExport.CurrentRow.Cells(3).Value.ToString
            vSklad = Me.DGVExport.CurrentRow.Cells(7).Value
            vOtdano = Me.DGVExport.CurrentRow.Cells(8).Value
            vNumFpu = Me.DGVExport.CurrentRow.Cells(9).Value
            NumUpDownExportKolvo.Maximum = vSklad
        End If
    End Sub

    ''' <summary>
    ''' Requires the receiving organisation's name; nothing is written without it.
    ''' </summary>
    Private Sub BttExportYES_Click(sender As Object, e As EventArgs) Handles BttExportYES.Click
        If TxtBoxExportOU.Text = "" Then
            MsgBox("Не указано наименование ОУ, в которое осуществляется передача учебников.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        Else
            ' A return date left at today is replaced by 01.06 of a year chosen by month: June to
            ' December moves to the next year, and January to May keeps the current one. CDate
            ' reads the string under the current culture. The change raises ValueChanged, which
            ' refreshes vDateReminder before the INSERT uses it.
            If DtTmPicExportDateReturn.Value = Today Then
                Dim vYear = DtTmPicExportDateReturn.Value.Year
                Select Case DtTmPicExportDateReturn.Value.Month
                    Case 6, 7, 8, 9, 10, 11, 12
                        vYear = vYear + 1
                End Select
                DtTmPicExportDateReturn.Value = CDate("#01.06." & vYear & "#")
            End If

            '===============================================================================================
            '*** - 1. отдаем учебники в обменный фонд (вычитаем экземпляры из школьной библиотеки и
            '          прибавляем их в фонде обмена)
            '***
            Dim SqlCmdObmenOt As New OleDbCommand("UPDATE [SchoolBook] SET [sklad]=" & vSklad - NumUpDownExportKolvo.Value & ", [grantobm]=" & vOtdano + NumUpDownExportKolvo.Value & " WHERE [SchoolBook].[id] = " & vUchebID, VariablesKit.LclConStr)
            ' The new counts come from the grid snapshot, not from a fresh read: stock 10, given 2
            ' and a quantity of 3 write stock 7 and given 5. The connection is opened before the
            ' Try, so a failed Open leaves nothing to roll back or close.
            VariablesKit.LclConStr.Open()
            Dim vTrans As OleDbTransaction = Nothing
            Try
                ' The UPDATE and the ObmenExport INSERT share one transaction, so a failure in
                ' either rolls both back and rethrows. Each command is given the transaction
                ' explicitly, as OleDb requires for commands on a connection with a pending
                ' transaction.
                vTrans = VariablesKit.LclConStr.BeginTransaction()
                SqlCmdObmenOt.Transaction = vTrans
                SqlCmdObmenOt.ExecuteNonQuery()
                '================================================================================================

                Dim SqlCmdObmenOtdan As New OleDbCommand("INSERT INTO [ObmenExport]([uchebid],[numfpu],[kolvo],[accept],[returndate],[reminder]) VALUES (" & vUchebID & ",'" & vNumFpu & "'," & NumUpDownExportKolvo.Value &
                                                         ",?,'" & vDateReminder & "'," & True & ")", VariablesKit.LclConStr)
                ' accept records the receiving organisation and today's date; returndate gets
                ' vDateReminder, and the reminder flag is set to True.
                SqlCmdObmenOtdan.Parameters.AddWithValue("@accept", "Передан в " & TxtBoxExportOU.Text & ". " & Today.Date)
                SqlCmdObmenOtdan.Transaction = vTrans
                SqlCmdObmenOtdan.ExecuteNonQuery()
                vTrans.Commit()
            Catch
                If vTrans IsNot Nothing Then vTrans.Rollback()
                Throw
            Finally
                ' Closes the connection whether the transaction was committed or rolled back.
                VariablesKit.LclConStr.Close()
            End Try


            MsgBox("Учебнику " & vTitle & " для " & vKlass & "-го класса поставлена отметка о передаче " & NumUpDownExportKolvo.Value &
                   " экземпляров в обменный фонд." & vbNewLine & vbNewLine & "Программа автоматически напомнит о необходимости возврата учебников " & DtTmPicExportDateReturn.Value, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")

            PanelExportExtSetShadow.Enabled = False
            PanelExportExtSetShadow.Visible = False
            PanelExportExtSet.Enabled = False
            PanelExportExtSet.Visible = False
            DGVExport.Enabled = True
            BttESC2.Enabled = True
            BttMeClose.Enabled = True
            BttOtdat.Enabled = True
            ' Reloading refreshes the counts and reselects the first row, so vSklad and vOtdano
            ' match the database again; it disables BttOtdat again if no copies remain.
            ProcDGVExportFill()
            BttOperationSelectImport.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' vDateReminder is assigned only here, so it follows the picker only after a value change has
    ''' been raised.
    ''' </summary>
    Private Sub DtTmPicExportDateReturn_ValueChanged(sender As Object, e As EventArgs) Handles DtTmPicExportDateReturn.ValueChanged
        vDateReminder = DtTmPicExportDateReturn.Value.ToShortDateString
    End Sub

End Class
