Imports System.Data.OleDb
Imports unvell.ReoGrid
Imports unvell.ReoGrid.DataFormat

Partial Public Class FormOtchtPostuplenie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The SELECT of the year buttons; its column order fixes grid and report columns 0 to 7.
    ''' </summary>
    Const PostSelect As String = "SELECT [FPU].[title],[FPU].[klass],[FPU].[autor],[SchoolBook].[izdan],[SchoolBook].[kuplen],[SchoolBook].[kolvo],[SchoolBook].[summ],[SchoolBook].[registration] FROM [SchoolBook] INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id]"
    ''' <summary>
    ''' Table behind the second tab's result grid. ProcPostUchbFill replaces it on every fill, and
    ''' BttPrint_Click prints it when tab 1 is selected.
    ''' </summary>
    Dim DT_PostUchbnk As DataTable

    ''' <summary>
    ''' The same flow as RBttPost2011 for one calendar year God; God = 0 takes every year and offers
    ''' the year-by-year auto report instead of the transfer button.
    ''' </summary>
    Private Sub ProcPostSelect(RBtt As RadioButton, God As Integer)
        ' Running totals over the loaded rows: copies from column 5 (kolvo) and money from column
        ' 6 (summ), as PostSelect orders them.
        Dim PostSumSumTO As Integer
        Dim PostSumSumCena As Decimal
        ' CheckedChanged fires both for the button being cleared and for the one being checked.
        ' Only the checked one goes on, so each switch runs the query once.
        If RBtt.Checked = False Then Exit Sub
        ' BttMoveToExcel_Click later reads YearSelect to title a single-year report.
        YearSelect = God
        ' On the first call LoadFirst is True, so there is nothing to clear yet. On every later
        ' call the old result and the three counters are reset before the new query, so a failed
        ' or empty query never leaves stale figures.
        If LoadFirst = False Then
            DT_Postuplenie.Clear()
            DGV_Postulenie.DataSource = DT_Postuplenie
            LabelPostInfo2.Text = "0"
            LabelPostInfo3.Text = "0"
            LabelPostInfo4.Text = "0"
        End If
        LoadFirst = False
        ' Year 0 (all years) offers only the auto report. A single year offers only the direct
        ' transfer to the sheet.
        BttAutoCreate.Enabled = (God = 0) : BttAutoCreate.Visible = (God = 0)
        BttMoveToExcel.Visible = (God <> 0) : BttMoveToExcel.Enabled = (God <> 0)
        If God = 0 Then
            Req_Postuplenie = New OleDbCommand(PostSelect, LclConStr)
        Else
            ' OleDb parameters are positional, so the two AddWithValue calls must stay in this
            ' order: first the lower bound, then the upper. For God = 2015 this keeps kuplen after
            ' 31.12.2014 and up to 31.12.2015, i.e. the whole of 2015.
            Req_Postuplenie = New OleDbCommand(PostSelect & " WHERE ([kuplen]>? AND [kuplen]<=?)", LclConStr)
            Req_Postuplenie.Parameters.AddWithValue("@god1", New Date(God - 1, 12, 31))
            Req_Postuplenie.Parameters.AddWithValue("@god2", New Date(God, 12, 31))
        End If
        DA_Postuplenie = New OleDbDataAdapter(Req_Postuplenie)
        ' A fresh table each time. The grid is rebound to it below, and the report and print code
        ' read DT_Postuplenie directly.
        DT_Postuplenie = New DataTable
        DA_Postuplenie.Fill(DT_Postuplenie)
        ' With no rows both report buttons are disabled and the counters stay at the zeros set
        ' above.
        If DT_Postuplenie.Rows.Count = 0 Then
            MsgBox("В указанном периоде учебники не приобретались.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            BttMoveToExcel.Enabled = False : BttAutoCreate.Enabled = False
            Exit Sub
        End If
        LabelPostInfo2.Text = DT_Postuplenie.Rows.Count
        ' Example: two rows with kolvo 10 and 5 and summ 1200.50 and 300 give 15 copies and
        ' 1500.50.
        For IndexTO As Integer = 0 To DT_Postuplenie.Rows.Count - 1
            PostSumSumTO = PostSumSumTO + DT_Postuplenie(IndexTO)(5)
            PostSumSumCena = PostSumSumCena + DT_Postuplenie(IndexTO)(6)
        Next
        LabelPostInfo3.Text = PostSumSumTO
        LabelPostInfo4.Text = PostSumSumCena
        DGV_Postulenie.DataSource = DT_Postuplenie
        ' Column formatting and sizing run only after the new table is bound, because they act on
        ' the grid's current columns.
        ProcDGVformat()
        ProcDGVResize()
    End Sub

    Private Sub RBttPostAll_CheckedChanged(sender As Object, e As EventArgs) Handles RBttPostAll.CheckedChanged
        ' God 0 means no WHERE clause, so every purchase is loaded.
        ProcPostSelect(RBttPostAll, 0)
    End Sub
    Private Sub RBttPost2012_CheckedChanged(sender As Object, e As EventArgs) Handles RBttPost2012.CheckedChanged
        ProcPostSelect(RBttPost2012, 2012)
    End Sub
    Private Sub RBttPost2013_CheckedChanged(sender As Object, e As EventArgs) Handles RBttPost2013.CheckedChanged
        ProcPostSelect(RBttPost2013, 2013)
    End Sub
    Private Sub RBttPost2014_CheckedChanged(sender As Object, e As EventArgs) Handles RBttPost2014.CheckedChanged
        ProcPostSelect(RBttPost2014, 2014)
    End Sub
    Private Sub RBttPost2015_CheckedChanged(sender As Object, e As EventArgs) Handles RBttPost2015.CheckedChanged
        ProcPostSelect(RBttPost2015, 2015)
    End Sub
    Private Sub RBttPost2016_CheckedChanged(sender As Object, e As EventArgs) Handles RBttPost2016.CheckedChanged
        ProcPostSelect(RBttPost2016, 2016)
    End Sub
    Private Sub RBttPost2017_CheckedChanged(sender As Object, e As EventArgs) Handles RBttPost2017.CheckedChanged
        ProcPostSelect(RBttPost2017, 2017)
    End Sub
    Private Sub RBttPost2018_CheckedChanged(sender As Object, e As EventArgs) Handles RBttPost2018.CheckedChanged
        ProcPostSelect(RBttPost2018, 2018)
    End Sub
    Private Sub RBttPost2019_CheckedChanged(sender As Object, e As EventArgs) Handles RBttPost2019.CheckedChanged
        ProcPostSelect(RBttPost2019, 2019)
    End Sub
    Private Sub RBttPost2020_CheckedChanged(sender As Object, e As EventArgs) Handles RBttPost2020.CheckedChanged
        ProcPostSelect(RBttPost2020, 2020)
    End Sub
    Private Sub RBttPost2021_CheckedChanged(sender As Object, e As EventArgs) Handles RBttPost2021.CheckedChanged
        ProcPostSelect(RBttPost2021, 2021)
    End Sub

    ''' <summary>
    ''' Adds one titled block of rows and its total to StringExcelInfo: Pool8 marks a title merged
    ''' over all 8 columns, Pool4 a total merged over columns 0 to 4.
    ''' </summary>
    Private Sub ProcExcelRowsAdd(Title As String, Dt As DataTable, God As Integer)
        ' Per-block totals, so each year's total row counts only its own rows.
        Dim ItemExempl As Integer = 0
        Dim ItemSumma As Decimal = 0
        ' Row marked in Pool8 becomes a title merged over all 8 columns in ExcelFormatPostuplenie.
        StringExcelInfo(StringExcelIndex, 0) = Title
        PostRowsIndexPool8(StringExcelIndex) = 1
        StringExcelIndex += 1
        ' An empty block gets a single row of "---" in every column and no total row.
        ' ExcelFormatPostuplenie then styles it as an ordinary data row.
        If Dt.Rows.Count = 0 Then
            For Col As Integer = 0 To 7
                StringExcelInfo(StringExcelIndex, Col) = "---"
            Next : StringExcelIndex += 1
            Exit Sub
        End If
        For Each Rw As DataRow In Dt.Rows
            For Col As Integer = 0 To 7
                ' Column 4 is the purchase date (kuplen), written as dd.MM.yyyy. A null date falls
                ' back to ToString, and all other columns are copied as text.
                StringExcelInfo(StringExcelIndex, Col) = If(Col = 4 And Not IsDBNull(Rw(4)), Format(Rw(4), "dd.MM.yyyy"), Rw(Col).ToString)
            Next
            ' Adds the copies and money columns; this relies on PostSelect's column order.
            ItemExempl += Rw(5) : ItemSumma += Rw(6)
            StringExcelIndex += 1
        Next
        ' Total row: label in column 0, copies in column 5, money in column 6, currency word in
        ' column 7. The Pool4 flag merges columns 0 to 4 so the label spans them.
        StringExcelInfo(StringExcelIndex, 0) = "Итого в " & God & " году поступило:"
        StringExcelInfo(StringExcelIndex, 5) = ItemExempl
        StringExcelInfo(StringExcelIndex, 6) = ItemSumma
        StringExcelInfo(StringExcelIndex, 7) = "руб."
        PostRowsIndexPool4(StringExcelIndex) = 1
        StringExcelIndex += 1
    End Sub

    ''' <summary>
    ''' Builds every year from the chosen start year through the current year, as the write-off
    ''' report does, then shows it through the transfer button.
    ''' </summary>
    Private Sub BttAutoCreate_Click(sender As System.Object, e As System.EventArgs) Handles BttAutoCreate.Click
        ' Avtoformat tells BttMoveToExcel_Click to copy the rows built here instead of rebuilding
        ' them from the grid. It is cleared only after PerformClick has run the handler
        ' synchronously.
        Avtoformat = True
        ' Room for the grid rows, 9 more and two rows per year (title plus total). For example, a
        ' start year three years back spans 4 years and adds 8 rows.
        Dim RowsMax As Integer = DGV_Postulenie.RowCount + 9 + (Year(Today) - NmUDPostStartYear.Value + 1) * 2
        ' ReDim without Preserve clears the row flags and cells left by any previous report.
        ReDim PostRowsIndexPool8(RowsMax), PostRowsIndexPool4(RowsMax)
        ReDim StringExcelInfo(RowsMax, 7)
        ProcExcelHdrCreate()
        ' Moves StringExcelIndex one row on from where the header left it, before the first year
        ' block.
        StringExcelIndex += 1
        ' Each year is queried on its own, with the same date window as ProcPostSelect, sorted by
        ' purchase date, class and title. A year with no arrivals still gets a title and a "---"
        ' row.
        For God As Integer = NmUDPostStartYear.Value To Year(Today)
            Req_Postuplenie = New OleDbCommand(PostSelect & " WHERE ([kuplen]>? AND [kuplen]<=?) ORDER BY [SchoolBook].[kuplen],[FPU].[klass],[FPU].[title]", LclConStr)
            Req_Postuplenie.Parameters.AddWithValue("@god1", New Date(God - 1, 12, 31))
            Req_Postuplenie.Parameters.AddWithValue("@god2", New Date(God, 12, 31))
            Dim DtGod As New DataTable
            DA_Postuplenie = New OleDbDataAdapter(Req_Postuplenie)
            DA_Postuplenie.Fill(DtGod)
            If DtGod.Rows.Count = 0 Then MsgBox("В " & God & "-м году учебники на учет библиотеки не поступали.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            ProcExcelRowsAdd("Учебники, поступившие в " & God & " году", DtGod, God)
        Next
        ' PerformClick raises Click only for a button that can be selected, so the transfer button
        ' is shown and enabled first.
        BttAutoCreate.Enabled = False : BttAutoCreate.Visible = False
        BttMoveToExcel.Enabled = True : BttMoveToExcel.Visible = True
        ' Lets the form repaint the swapped buttons before the copy into the sheet starts.
        Application.DoEvents()
        BttMoveToExcel.PerformClick()
        Avtoformat = False
    End Sub

    ''' <summary>
    ''' Copies StringExcelInfo into the sheet. Without Avtoformat it first builds the rows from the
    ''' grid for YearSelect.
    ''' </summary>
    Private Sub BttMoveToExcel_Click(sender As System.Object, e As System.EventArgs) Handles BttMoveToExcel.Click
        ' Resetting the whole workbook drops earlier sheets, so each report starts on a single
        ' empty sheet.
        RGrid.Reset()
        RGrid.CurrentWorksheet.Name = "Лист1"
        If Avtoformat = False Then
            ' In single-year mode the arrays are sized from the grid's row count plus 11, leaving
            ' room for the header, title and total rows.
            ReDim PostRowsIndexPool8(DGV_Postulenie.RowCount + 11), PostRowsIndexPool4(DGV_Postulenie.RowCount + 11)
            ReDim StringExcelInfo(DGV_Postulenie.RowCount + 11, 7)
            ProcExcelHdrCreate()
            StringExcelIndex += 1
            ' YearSelect 2010 gets a "before 2011" title. The all-years choice (0) never reaches
            ' here, because its transfer button is hidden.
            ProcExcelRowsAdd(If(YearSelect = 2010, "Учебники, поступившие до 2011 года", "Учебники, поступившие в " & YearSelect & "-м году"), DT_Postuplenie, YearSelect)
        Else
            ' After an auto report the transfer button is hidden and the auto button is shown but
            ' disabled. It becomes usable again only when ProcPostSelect runs with God 0.
            BttMoveToExcel.Enabled = False : BttMoveToExcel.Visible = False
            BttAutoCreate.Visible = True : BttAutoCreate.Enabled = False
        End If
        ' The whole sheet is set to text format so values such as dates and sums stay exactly as
        ' written into StringExcelInfo.
        RGrid.CurrentWorksheet.SetRangeDataFormat(RangePosition.EntireRange, CellDataFormatFlag.Text, Nothing)
        For IndexITER As Integer = 0 To StringExcelIndex
            ' The code treats the sheet as having 200 rows. Each further row is appended one at a
            ' time, and text format is reapplied so the new row gets it too.
            If IndexITER > 199 Then
                RGrid.CurrentWorksheet.AppendRows(1)
                RGrid.CurrentWorksheet.SetRangeDataFormat(RangePosition.EntireRange, CellDataFormatFlag.Text, Nothing)
            End If
            For Col As Integer = 0 To 7
                RGrid.CurrentWorksheet.Item(IndexITER, Col) = StringExcelInfo(IndexITER, Col)
            Next
        Next
        ' These flags make the main form's close and save menu items usable while a report is
        ' open.
        vOpenFileExcel = True
        FormGeneral.mnuCloseFileExcel.Enabled = True
        FormGeneral.mnuSaveFileExcel.Enabled = True
        ' Merges and styles are applied after the values, over the same row indexes.
        ExcelFormatPostuplenie()
        ' Switching to the report tab also fires TabControl1_Selected, which sets the form title.
        TabControl1.SelectedIndex = 2
    End Sub

    Private Sub ExcelFormatPostuplenie()
        ' Column widths in PostSelect order.
        Dim Widths() As Integer = {250, 70, 250, 70, 90, 70, 100, 200}
        For IndexITER As Integer = 0 To StringExcelIndex - 1
            ' A Pool8 flag wins over a Pool4 flag on the same row. Unflagged rows, including
            ' header rows, get data-row alignment.
            If PostRowsIndexPool8(IndexITER) = 1 Then
                RGrid.CurrentWorksheet.MergeRange(New RangePosition(IndexITER, 0, 1, 8))
                ' Rows 0 to 2 are merged but keep the styles set at the end of this method. Only
                ' later titles, the year blocks, get bold Calibri on grey.
                If IndexITER > 2 Then
                    RGrid.CurrentWorksheet.Cells(IndexITER, 0).Style.FontName = "Calibri"
                    RGrid.CurrentWorksheet.Cells(IndexITER, 0).Style.Bold = True
                    RGrid.CurrentWorksheet.Cells(IndexITER, 0).Style.BackColor = Color.LightGray
                End If
            ElseIf PostRowsIndexPool4(IndexITER) = 1 Then
                RGrid.CurrentWorksheet.MergeRange(New RangePosition(IndexITER, 0, 1, 5))
                RGrid.CurrentWorksheet.Cells(IndexITER, 0).Style.HAlign = ReoGridHorAlign.Right
                RGrid.CurrentWorksheet.Cells(IndexITER, 5).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(IndexITER, 6).Style.HAlign = ReoGridHorAlign.Right
                For Col As Integer = 0 To 7
                    RGrid.CurrentWorksheet.Cells(IndexITER, Col).Style.Bold = True
                Next
            Else
                ' Data rows: class, year published, purchase date and copies are centred, and
                ' money is right-aligned.
                RGrid.CurrentWorksheet.Cells(IndexITER, 1).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(IndexITER, 3).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(IndexITER, 4).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(IndexITER, 5).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(IndexITER, 6).Style.HAlign = ReoGridHorAlign.Right
            End If
        Next
        ' Row 6 is made bold and centred in every column, whatever the rows above it hold.
        For Col As Integer = 0 To 7
            RGrid.CurrentWorksheet.ColumnHeaders(Col).Width = Widths(Col)
            RGrid.CurrentWorksheet.Cells(6, Col).Style.Bold = True
            RGrid.CurrentWorksheet.Cells(6, Col).Style.HAlign = ReoGridHorAlign.Center
        Next
        RGrid.CurrentWorksheet.Cells(0, 0).Style.FontName = "Arial"
        RGrid.CurrentWorksheet.Cells(0, 0).Style.Bold = True
        RGrid.CurrentWorksheet.Cells(0, 0).Style.FontSize = 14
        RGrid.CurrentWorksheet.Cells(2, 0).Style.Bold = True
        RGrid.CurrentWorksheet.Cells(2, 0).Style.BackColor = Color.LightGray
    End Sub

    '---------- ПОСТУПЛЕНИЕ по УЧЕБНИКАМ ----------

    ''' <summary>
    ''' Fills the result grid of the second tab with the arrivals of the textbooks that Where picks
    ''' (by FPU field and value), or of all textbooks when Where is empty.
    ''' </summary>
    Private Sub ProcPostUchbFill(Where As String, Value As Object)
        ' Where must start with a space and hold exactly one ? placeholder. It is inserted before
        ' ORDER BY, so rows sort by class, title and purchase date.
        Dim Cmd As New OleDbCommand(PostSelect & Where & " ORDER BY [FPU].[klass],[FPU].[title],[SchoolBook].[kuplen]", LclConStr)
        ' The parameter is added only when there is a placeholder. For all textbooks Value is
        ' ignored.
        If Where <> "" Then Cmd.Parameters.AddWithValue("@id", Value)
        DT_PostUchbnk = New DataTable
        Using Adp As New OleDbDataAdapter(Cmd)
            Adp.Fill(DT_PostUchbnk)
        End Using
        DGV_PostUchbnk.DataSource = DT_PostUchbnk
        GrBoxPostUchbResult.Visible = True
        ' Headers are set by position and match PostSelect's 8 columns.
        Dim Hdr() As String = {"Учебник", "Прлл", "Автор(ы)", "Издан", "Куплен", "Колво", "Сумма", "Основание учета"}
        For i As Integer = 0 To Hdr.Length - 1
            DGV_PostUchbnk.Columns(i).HeaderText = Hdr(i)
        Next
    End Sub

    Private Sub TabControl1_Selected(sender As Object, e As TabControlEventArgs) Handles TabControl1.Selected
        Select Case TabControl1.SelectedIndex
            Case 0
                LblNameForm.Text = "Поступление учебников: Выборка по годам"
            Case 1
                LblNameForm.Text = "Поступление учебников: Выборка по учебникам"
                ' The subject grid and field list are loaded once, on the first visit to tab 1.
                ' The DataSource test skips reloading on later visits.
                If DGVSelectPredmt.DataSource Is Nothing Then
                    Dim DtPredmet As New DataTable, DtOblast As New DataTable
                    Using Adp As New OleDbDataAdapter(New OleDbCommand("SELECT * FROM [UchPredmet] ORDER BY [predmet]", LclConStr))
                        Adp.Fill(DtPredmet)
                    End Using
                    Using Adp As New OleDbDataAdapter(New OleDbCommand("SELECT * FROM [UchOblast] ORDER BY [oblast]", LclConStr))
                        Adp.Fill(DtOblast)
                    End Using
                    DGVSelectPredmt.DataSource = DtPredmet
                    ' Column 0 is hidden but still read as the subject id by the selection
                    ' handlers.
                    DGVSelectPredmt.Columns(0).Visible = False
                    DGVSelectPredmt.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    ' DisplayMember and ValueMember are set before DataSource, so the first
                    ' binding already uses id as SelectedValue. Index changes raised by binding do
                    ' nothing unless the field option is checked.
                    ListBoxPostSelectOblast.DisplayMember = "oblast"
                    ListBoxPostSelectOblast.ValueMember = "id"
                    ListBoxPostSelectOblast.DataSource = DtOblast
                    SplitPostUchb.Visible = True
                End If
            Case 2
                LblNameForm.Text = "Поступление учебников: Просмотр отчета"
        End Select
    End Sub

    Private Sub RbttPostSelectPredmet_CheckedChanged(sender As Object, e As EventArgs) Handles RbttPostSelectPredmet.CheckedChanged
        ' Fires for both checking and unchecking. The grid is shown only while its option is
        ' checked, and a fill needs a current row.
        DGVSelectPredmt.Visible = RbttPostSelectPredmet.Checked : DGVSelectPredmt.Enabled = RbttPostSelectPredmet.Checked
        If RbttPostSelectPredmet.Checked And DGVSelectPredmt.CurrentRow IsNot Nothing Then ProcPostUchbFill(" WHERE [FPU].[predmetid]=?", DGVSelectPredmt.CurrentRow.Cells(0).Value)
    End Sub

    ''' <summary>
    ''' Picking a subject in the list shows that subject's arrivals.
    ''' </summary>
    Private Sub DGVSelectPredmt_SelectionChanged(sender As Object, e As EventArgs) Handles DGVSelectPredmt.SelectionChanged
        ' Column 0 of the current row holds the subject id passed as the parameter.
        If RbttPostSelectPredmet.Checked And DGVSelectPredmt.CurrentRow IsNot Nothing Then ProcPostUchbFill(" WHERE [FPU].[predmetid]=?", DGVSelectPredmt.CurrentRow.Cells(0).Value)
    End Sub

    Private Sub RbttPostSelectOblast_CheckedChanged(sender As Object, e As EventArgs) Handles RbttPostSelectOblast.CheckedChanged
        ListBoxPostSelectOblast.Visible = RbttPostSelectOblast.Checked : ListBoxPostSelectOblast.Enabled = RbttPostSelectOblast.Checked
        ' SelectedIndex -1 means nothing is selected, so no query is run.
        If RbttPostSelectOblast.Checked And ListBoxPostSelectOblast.SelectedIndex >= 0 Then ProcPostUchbFill(" WHERE [FPU].[oblastid]=?", ListBoxPostSelectOblast.SelectedValue)
    End Sub

    Private Sub ListBoxPostSelectOblast_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxPostSelectOblast.SelectedIndexChanged
        If RbttPostSelectOblast.Checked And ListBoxPostSelectOblast.SelectedIndex >= 0 Then ProcPostUchbFill(" WHERE [FPU].[oblastid]=?", ListBoxPostSelectOblast.SelectedValue)
    End Sub

    Private Sub RbttPostAllSelect_CheckedChanged(sender As Object, e As EventArgs) Handles RbttPostAllSelect.CheckedChanged
        ' Empty Where loads every textbook's arrivals.
        If RbttPostAllSelect.Checked Then ProcPostUchbFill("", Nothing)
    End Sub

    Private Sub ListBoxPostSelectOblast_GotFocus(sender As Object, e As EventArgs) Handles ListBoxPostSelectOblast.GotFocus
        ' Pale yellow while the list has focus; MouseEnter below gives it focus.
        ListBoxPostSelectOblast.BackColor = Color.FromArgb(255, 255, 192)
    End Sub
    Private Sub ListBoxPostSelectOblast_LostFocus(sender As Object, e As EventArgs) Handles ListBoxPostSelectOblast.LostFocus
        ListBoxPostSelectOblast.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub ListBoxPostSelectOblast_MouseEnter(sender As Object, e As EventArgs) Handles ListBoxPostSelectOblast.MouseEnter
        ' Hovering focuses the list, which fires GotFocus. Leaving hands focus back to the form
        ' and fires LostFocus.
        ListBoxPostSelectOblast.Focus()
    End Sub
    Private Sub ListBoxPostSelectOblast_MouseLeave(sender As Object, e As EventArgs) Handles ListBoxPostSelectOblast.MouseLeave
        Me.Focus()
    End Sub

    '---------- ПРОСМОТР ОТЧЕТА, копирование и печать ----------

    Private Sub RGrid_MouseEnter(sender As Object, e As System.EventArgs) Handles RGrid.MouseEnter
        ' Hovering over the sheet gives it focus.
        RGrid.Focus()
    End Sub
    Private Sub RGrid_WorksheetInserted(sender As Object, e As unvell.ReoGrid.Events.WorksheetInsertedEventArgs) Handles RGrid.WorksheetInserted
        ' Names the last sheet by the sheet count, e.g. the third sheet becomes "Лист3".
        Dim inttab As Integer = RGrid.Worksheets.Count
        RGrid.Worksheets(inttab - 1).Name = "Лист" & inttab
    End Sub
    Private Sub BttOtchetSaveAs_Click(sender As Object, e As System.EventArgs) Handles BttOtchetSaveAs.Click
        If SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The chosen path is kept in ExelFlPthSaved, and the workbook is written in Excel 2007
            ' format.
            ExelFlPthSaved = SaveFileDialog.FileName
            RGrid.Save(ExelFlPthSaved, IO.FileFormat.Excel2007, System.Text.Encoding.UTF8)
        End If
    End Sub
    Private Sub BttClearSheetExcel_Click(sender As Object, e As System.EventArgs) Handles BttClearSheetExcel.Click
        ' Clears only the current sheet; the next handler resets the whole workbook. Both clear
        ' the open-file flag and the main form's close and save menus.
        RGrid.CurrentWorksheet.Reset()
        vOpenFileExcel = False
        FormGeneral.mnuCloseFileExcel.Enabled = False
        FormGeneral.mnuSaveFileExcel.Enabled = False
    End Sub
    Private Sub BttClearBookExcel_Click(sender As Object, e As System.EventArgs) Handles BttClearBookExcel.Click
        RGrid.Reset()
        vOpenFileExcel = False
        FormGeneral.mnuCloseFileExcel.Enabled = False
        FormGeneral.mnuSaveFileExcel.Enabled = False
    End Sub
    Private Sub BttExclSheetCut_Click(sender As Object, e As System.EventArgs) Handles BttExclSheetCut.Click
        ' Each clipboard action runs only when the sheet reports it can be done.
        If RGrid.CurrentWorksheet.CanCut Then RGrid.CurrentWorksheet.Cut()
    End Sub
    Private Sub BttExclSheetCopy_Click(sender As Object, e As System.EventArgs) Handles BttExclSheetCopy.Click
        If RGrid.CurrentWorksheet.CanCopy Then RGrid.CurrentWorksheet.Copy()
    End Sub
    Private Sub BttExclSheetPaste_Click(sender As Object, e As System.EventArgs) Handles BttExclSheetPaste.Click
        If RGrid.CurrentWorksheet.CanPaste Then RGrid.CurrentWorksheet.Paste()
    End Sub
    Private Sub BttExclSheetCut_MouseEnter(sender As Object, e As System.EventArgs) Handles BttExclSheetCut.MouseEnter
        ' Hover highlight for the three clipboard buttons; leaving restores the system control
        ' colour.
        BttExclSheetCut.BackColor = Color.LightBlue
    End Sub
    Private Sub BttExclSheetCut_MouseLeave(sender As Object, e As System.EventArgs) Handles BttExclSheetCut.MouseLeave
        BttExclSheetCut.BackColor = System.Drawing.SystemColors.Control
    End Sub
    Private Sub BttExclSheetCopy_MouseEnter(sender As Object, e As System.EventArgs) Handles BttExclSheetCopy.MouseEnter
        BttExclSheetCopy.BackColor = Color.LightBlue
    End Sub
    Private Sub BttExclSheetCopy_MouseLeave(sender As Object, e As System.EventArgs) Handles BttExclSheetCopy.MouseLeave
        BttExclSheetCopy.BackColor = System.Drawing.SystemColors.Control
    End Sub
    Private Sub BttExclSheetPaste_MouseEnter(sender As Object, e As System.EventArgs) Handles BttExclSheetPaste.MouseEnter
        BttExclSheetPaste.BackColor = Color.LightBlue
    End Sub
    Private Sub BttExclSheetPaste_MouseLeave(sender As Object, e As System.EventArgs) Handles BttExclSheetPaste.MouseLeave
        BttExclSheetPaste.BackColor = System.Drawing.SystemColors.Control
    End Sub

    Private Sub CntxtMenuExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtMenuExit.Click
        ' Closing the form from the context menu.
        Me.Close()
    End Sub
    Private Sub CntxtMenuCopyRows_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtMenuCopyRows.Click
        ' Copies the selected cells without header text.
        ProcCopyRows(DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
    End Sub
    Private Sub CntxtMenuCopyRowsAndHdr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtMenuCopyRowsAndHdr.Click
        ' Copies the selected cells with header text.
        ProcCopyRows(DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText)
    End Sub
    ''' <summary>
    ''' Copies the selected cells of the grid on the current tab; the spreadsheet tab has its own
    ''' buttons.
    ''' </summary>
    Private Sub ProcCopyRows(Mode As DataGridViewClipboardCopyMode)
        ' Tab 2 holds the spreadsheet, not a DataGridView. Tab 0 copies from the year grid, any
        ' other tab from the textbook grid.
        If TabControl1.SelectedIndex = 2 Then Exit Sub
        Dim Dgv As DataGridView = If(TabControl1.SelectedIndex = 0, DGV_Postulenie, DGV_PostUchbnk)
        Dgv.ClipboardCopyMode = Mode
        If Dgv.SelectedCells.Count > 0 Then
            ' Clipboard errors are ignored; nothing is copied and no message is shown.
            Try
                Clipboard.SetDataObject(Dgv.GetClipboardContent())
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub BttPrint_Click(sender As Object, e As System.EventArgs) Handles BttPrint.Click
        ' Only one form may use the print module at a time, as signalled by FormXPrintOpen.
        If FormXPrintOpen = True Then MsgBox("Модуль печати уже вызван с другой формы." & vbCrLf & "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
        If TabControl1.SelectedIndex = 2 Then
            MsgBox("Для печати данной формы сохраните ее в файл, откройте его в Excel и выполните печать.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
        End If
        ' Tab 0 prints the year selection and tab 1 the textbook selection. Either may be empty or
        ' never loaded.
        Dim DtSource As DataTable = If(TabControl1.SelectedIndex = 0, DT_Postuplenie, DT_PostUchbnk)
        If DtSource Is Nothing OrElse DtSource.Rows.Count = 0 Then
            MsgBox("Сводная таблица учебников пуста.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
        End If
        ' Marks this form as the source of the print job and disables it while printing is
        ' prepared.
        FormOtchtPostupleniePrint = True : Enabled = False
        PaperAlbum = True
        ' The print form is loaded hidden. The pause and DoEvents let it finish loading before its
        ' controls are filled.
        FormX_Print.Show() : FormX_Print.Visible = False
        System.Threading.Thread.Sleep(500) : System.Windows.Forms.Application.DoEvents()
        FormX_Print.LblFormHeader.Text = LblNameForm.Text
        ' Footer text: form title, the first cell of DT_InfoOu and today's date.
        FormX_Print.TxBoxColontitul.Text = LblNameForm.Text & ".  Библиотека  " & DT_InfoOu(0)(0) & "  Состояние на " & Date.Today
        ' The print grid binds to a copy, so changes there do not reach this form's table.
        DT_PostupleniePrnt = DtSource.Copy()
        ' Clearing DataSource first makes the print grid rebuild its columns for the new table.
        FormX_Print.DGV_Print.DataSource = Nothing
        FormX_Print.DGV_Print.DataSource = DT_PostupleniePrnt
        FormX_Print.DGV_Print.ColumnHeadersHeight = 35
        FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
        FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
        ' Width, header and alignment code (1 left, 2 centre, 3 right) of each column in SELECT order.
        Dim Widths() As Integer = {220, 60, 200, 60, 90, 60, 90, 200}
        Dim Hdr() As String = {"Наименование", "Прлл", "Автор(ы)", "Издан", "Куплен", "Колво", "Сумма", "Основание учета"}
        ' The same codes are passed to the print form through ListBoxColsIndex, one item per
        ' column in order.
        FmtPrepare = {1, 2, 1, 2, 2, 2, 3, 1}
        For i As Integer = 0 To 7
            FormX_Print.DGV_Print.Columns(i).Width = Widths(i) : FormX_Print.DGV_Print.Columns(i).HeaderText = Hdr(i)
            FormX_Print.DGV_Print.Columns(i).DefaultCellStyle.Alignment = If(FmtPrepare(i) = 1, DataGridViewContentAlignment.TopLeft, If(FmtPrepare(i) = 2, DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.TopRight))
            FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(i))
        Next
        ' Shows the print form that was loaded hidden above and brings it to the front.
        FormX_Print.Show() : FormX_Print.Activate()
    End Sub

End Class
