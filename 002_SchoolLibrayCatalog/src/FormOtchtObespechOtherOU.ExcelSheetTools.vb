' This partial form class supports the report screen. It copies the selection of whichever report
' grid is active, drives cut, copy and paste with hover highlighting on the ReoGrid toolbar, saves
' the workbook as an Excel 2007 file, and resets one sheet or the whole book. The strings
' AllOrOneOU and TipOtcheta are shared state that pick the grid and header layout in use. When
' both are empty, the library card grid DGV_BiblioCard is the target. ProcExcelHdrCreate writes
' header rows into LineBookDataRows or PredmtDataRows from the selected card row, and clearing the
' book puts the form back in card mode.
Imports MySql.Data.MySqlClient
Imports unvell.ReoGrid
Imports unvell.ReoGrid.Events

Partial Public Class FormOtchtObespechOtherOU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exactly one of five mode pairs picks the grid to copy from. Any other pair of values copies
    ''' nothing.
    ''' </summary>
    Private Sub CntxtMenuCopyRowsAndHdr_Click(sender As Object, e As System.EventArgs) Handles CntxtMenuCopyRowsAndHdr.Click
        ' Both strings empty is card mode. VB's And evaluates both comparisons here, which has no
        ' side effect for plain string tests.
        If (AllOrOneOU = "" And TipOtcheta = "") Then
            ' The copy mode is set on every click, so column headers go with the copied cells
            ' whatever the designer setting is.
            DGV_BiblioCard.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            ' The copy happens only when at least one cell is selected. Any exception from
            ' building or setting the clipboard data is caught and dropped without a message.
            If (DGV_BiblioCard.SelectedCells.Count > 0) Then
                Try
                    Clipboard.SetDataObject(DGV_BiblioCard.GetClipboardContent())
                Catch ex As Exception
                End Try
            End If
        End If

        If (AllOrOneOU = "OneOuOtchet" And TipOtcheta = "linebook") Then
            DGV_OneOuLine.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            If (DGV_OneOuLine.SelectedCells.Count > 0) Then
                Try
                    Clipboard.SetDataObject(DGV_OneOuLine.GetClipboardContent())
                Catch ex As Exception
                End Try
            End If
        End If

        If (AllOrOneOU = "OneOuOtchet" And TipOtcheta = "predmety") Then
            DGV_OneOuPredmet.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            If (DGV_OneOuPredmet.SelectedCells.Count > 0) Then
                Try
                    Clipboard.SetDataObject(DGV_OneOuPredmet.GetClipboardContent())
                Catch ex As Exception
                End Try
            End If
        End If

        If (AllOrOneOU = "AllOuOtchet" And TipOtcheta = "linebook") Then
            DGV_AllOuLine.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            If (DGV_AllOuLine.SelectedCells.Count > 0) Then
                Try
                    Clipboard.SetDataObject(DGV_AllOuLine.GetClipboardContent())
                Catch ex As Exception
                End Try
            End If
        End If

        If (AllOrOneOU = "AllOuOtchet" And TipOtcheta = "predmety") Then
            DGV_AllOuPredmet.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            If (DGV_AllOuPredmet.SelectedCells.Count > 0) Then
                Try
                    Clipboard.SetDataObject(DGV_AllOuPredmet.GetClipboardContent())
                Catch ex As Exception
                End Try
            End If
        End If

    End Sub

    Private Sub CntxtMenuExit_Click(sender As Object, e As System.EventArgs) Handles CntxtMenuExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The cut, copy and paste buttons act only when the current worksheet reports that the
    ''' operation is allowed at that moment.
    ''' </summary>
    Private Sub BttExclSheetCut_Click(sender As Object, e As System.EventArgs) Handles BttExclSheetCut.Click
        If (RGrid.CurrentWorksheet.CanCut) Then
            RGrid.CurrentWorksheet.Cut()
        End If
    End Sub

    Private Sub BttExclSheetCopy_Click(sender As Object, e As System.EventArgs) Handles BttExclSheetCopy.Click
        If (RGrid.CurrentWorksheet.CanCopy) Then
            RGrid.CurrentWorksheet.Copy()
        End If
    End Sub

    Private Sub BttExclSheetPaste_Click(sender As Object, e As System.EventArgs) Handles BttExclSheetPaste.Click
        If (RGrid.CurrentWorksheet.CanPaste) Then
            RGrid.CurrentWorksheet.Paste()
        End If
    End Sub

    ''' <summary>
    ''' Hover feedback: each of the three toolbar buttons turns light blue on MouseEnter and returns
    ''' to the system control colour on MouseLeave.
    ''' </summary>
    Private Sub BttExclSheetCut_MouseLeave(sender As Object, e As System.EventArgs) Handles BttExclSheetCut.MouseLeave
        BttExclSheetCut.BackColor = SystemColors.Control
    End Sub

    Private Sub BttExclSheetCut_MouseEnter(sender As Object, e As System.EventArgs) Handles BttExclSheetCut.MouseEnter
        BttExclSheetCut.BackColor = Color.LightBlue
    End Sub

    Private Sub BttExclSheetCopy_MouseLeave(sender As Object, e As System.EventArgs) Handles BttExclSheetCopy.MouseLeave
        BttExclSheetCopy.BackColor = SystemColors.Control
    End Sub

    Private Sub BttExclSheetCopy_MouseEnter(sender As Object, e As System.EventArgs) Handles BttExclSheetCopy.MouseEnter
        BttExclSheetCopy.BackColor = Color.LightBlue
    End Sub

    Private Sub BttExclSheetPaste_MouseLeave(sender As Object, e As System.EventArgs) Handles BttExclSheetPaste.MouseLeave
        BttExclSheetPaste.BackColor = SystemColors.Control
    End Sub

    Private Sub BttExclSheetPaste_MouseEnter(sender As Object, e As System.EventArgs) Handles BttExclSheetPaste.MouseEnter
        BttExclSheetPaste.BackColor = Color.LightBlue
    End Sub


    Private Sub RGrid_MouseEnter(sender As Object, e As System.EventArgs) Handles RGrid.MouseEnter
        ' The grid takes focus as soon as the pointer enters it, so keystrokes go to the worksheet
        ' without a click first.
        RGrid.Focus()
    End Sub

    ''' <summary>
    ''' After any insertion, the sheet at the last index is renamed from the new count. For example,
    ''' a book of two sheets becomes three, and Worksheets(2) is named "Лист3". This rename always
    ''' targets the last sheet in the collection, whatever position the insert used.
    ''' </summary>
    Private Sub RGrid_WorksheetInserted(ByVal sender As Object, ByVal e As unvell.ReoGrid.Events.WorksheetInsertedEventArgs) Handles RGrid.WorksheetInserted
        Dim cnt As Integer
        Dim name As String
        cnt = RGrid.Worksheets.Count
        name = "Лист" + CStr(cnt)
        RGrid.Worksheets(cnt - 1).Name = name
    End Sub

    Private Sub BttOtchetSaveAs_Click(sender As Object, e As System.EventArgs) Handles BttOtchetSaveAs.Click
        ' The suggested file name is the report type, then the name from column 2 of the selected
        ' card row, then year and month without zero padding, so month 3 gives "-3". This needs
        ' DGV_BiblioCard to have a current row.
        SaveFileDialog.FileName = TypeOtcheta _
            & " " & DGV_BiblioCard.CurrentRow.Cells(2).Value.ToString _
            & " " & Year(Today).ToString & "-" & Month(Today).ToString
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then
            ' The chosen path is kept in ExelFlPthSaved. The whole workbook, all sheets, is
            ' written as Excel 2007 with UTF-8 encoding.
            ExelFlPthSaved = SaveFileDialog.FileName
            RGrid.Save(ExelFlPthSaved, unvell.ReoGrid.IO.FileFormat.Excel2007, System.Text.Encoding.UTF8)
        End If
    End Sub

    Private Sub BttClearSheetExcel_Click(sender As Object, e As System.EventArgs) Handles BttClearSheetExcel.Click
        ' Only the active worksheet is cleared. The flag and the two menu items on FormGeneral are
        ' then set to the no-open-file state.
        RGrid.CurrentWorksheet.Reset()

        vOpenFileExcel = False
        FormGeneral.mnuCloseFileExcel.Enabled = False
        FormGeneral.mnuSaveFileExcel.Enabled = False
    End Sub

    Private Sub BttClearBookExcel_Click(sender As Object, e As System.EventArgs) Handles BttClearBookExcel.Click
        ' This resets the whole workbook, not just one sheet, and then rebuilds the form's
        ' starting layout.
        RGrid.Reset()

        vOpenFileExcel = False
        FormGeneral.mnuCloseFileExcel.Enabled = False
        FormGeneral.mnuSaveFileExcel.Enabled = False

        ' The report buttons and the date interval button are shown and enabled again, with their
        ' original captions restored.
        BttOtchetOneOU.Visible = True
        BttOtchetOneOU.Enabled = True
        BttOtchetAllOu.Visible = True
        BttOtchetAllOu.Enabled = True
        BttDateIntervalSelect.Visible = True
        BttDateIntervalSelect.Enabled = True

        BttOtchetOneOU.Text = "ОТЧЕТ   УЧРЕЖДЕНИЯ"
        BttOtchetAllOu.Text = "СВОДНЫЙ   ОТЧЕТ   МО"

        ' The spreadsheet panel is hidden and the card panel comes back.
        PanExcel.Visible = False
        PanExcel.Enabled = False
        PanBiblioCard.Visible = True
        PanBiblioCard.Enabled = True

        ' Emptying both mode strings returns to card mode, so the context menu copy targets
        ' DGV_BiblioCard again.
        AllOrOneOU = ""
        TipOtcheta = ""

    End Sub

    ''' <summary>
    ''' Header rows are built from the selected card row, which must exist. Cells 2 to 7 supply the
    ''' institution name, reception phone and e-mail, and the librarian's name, phone and e-mail.
    ''' Rows 1 and 5 are left unset as spacers.
    ''' </summary>
    Private Sub ProcExcelHdrCreate()
        If (AllOrOneOU = "OneOuOtchet" And TipOtcheta = "linebook") Then
            LineBookRowsIndexExcel = 0
            LineBookDataRows(LineBookRowsIndexExcel, 0) = "Обеспеченность учебниками (линейный вывод)"
            LineBookRowsIndexExcel = 2
            LineBookDataRows(LineBookRowsIndexExcel, 0) = CStr(DGV_BiblioCard.CurrentRow.Cells(2).Value)
            LineBookRowsIndexExcel = 3
            LineBookDataRows(LineBookRowsIndexExcel, 0) = "Телефон приемной: " _
                                                          & DGV_BiblioCard.CurrentRow.Cells(3).Value _
                                                          & "        e-mail: " _
                                                          & DGV_BiblioCard.CurrentRow.Cells(4).Value
            LineBookRowsIndexExcel = 4
            LineBookDataRows(LineBookRowsIndexExcel, 0) = "Зав.библиотеки: " _
                                                          & DGV_BiblioCard.CurrentRow.Cells(5).Value _
                                                          & "        Телефон: " _
                                                          & DGV_BiblioCard.CurrentRow.Cells(6).Value _
                                                          & "        e-mail: " _
                                                          & DGV_BiblioCard.CurrentRow.Cells(7).Value
            ' Row 6 holds the six column titles of the line-by-line report.
            LineBookRowsIndexExcel = 6
            LineBookDataRows(LineBookRowsIndexExcel, 0) = "№ в ФПУ"
            LineBookDataRows(LineBookRowsIndexExcel, 1) = "ПРЕДМЕТ"
            LineBookDataRows(LineBookRowsIndexExcel, 2) = "АВТОР(ы)"
            LineBookDataRows(LineBookRowsIndexExcel, 3) = "ПРЛЛ"
            LineBookDataRows(LineBookRowsIndexExcel, 4) = "Клв.Учб."
            LineBookDataRows(LineBookRowsIndexExcel, 5) = "Клв.Учн."

            ' The index is left at 7, the first row below the column titles.
            LineBookRowsIndexExcel = 7
        End If

        If (AllOrOneOU = "OneOuOtchet" And TipOtcheta = "predmety") Then
            PredmtRowsIndexExcel = 0
            PredmtDataRows(PredmtRowsIndexExcel, 0) = "Текущая потребность (вывод по предметам)"
            PredmtRowsIndexExcel = 2
            PredmtDataRows(PredmtRowsIndexExcel, 0) = CStr(DGV_BiblioCard.CurrentRow.Cells(2).Value)
            PredmtRowsIndexExcel = 3
            PredmtDataRows(PredmtRowsIndexExcel, 0) = "Телефон приемной: " _
                                                          & DGV_BiblioCard.CurrentRow.Cells(3).Value _
                                                          & "        e-mail: " _
                                                          & DGV_BiblioCard.CurrentRow.Cells(4).Value
            PredmtRowsIndexExcel = 4
            PredmtDataRows(PredmtRowsIndexExcel, 0) = "Зав.библиотеки: " _
                                                          & DGV_BiblioCard.CurrentRow.Cells(5).Value _
                                                          & "        Телефон: " _
                                                          & DGV_BiblioCard.CurrentRow.Cells(6).Value _
                                                          & "        e-mail: " _
                                                          & DGV_BiblioCard.CurrentRow.Cells(7).Value
            PredmtRowsIndexExcel = 6
            ' The subject report has one subject column and thirteen grade columns, 0 through 12,
            ' at indices 1 to 13.
            PredmtDataRows(PredmtRowsIndexExcel, 0) = "ПРЕДМЕТ"
            PredmtDataRows(PredmtRowsIndexExcel, 1) = "Кл.0"
            PredmtDataRows(PredmtRowsIndexExcel, 2) = "Кл.1"
            PredmtDataRows(PredmtRowsIndexExcel, 3) = "Кл.2"
            PredmtDataRows(PredmtRowsIndexExcel, 4) = "Кл.3"
            PredmtDataRows(PredmtRowsIndexExcel, 5) = "Кл.4"
            PredmtDataRows(PredmtRowsIndexExcel, 6) = "Кл.5"
            PredmtDataRows(PredmtRowsIndexExcel, 7) = "Кл.6"
            PredmtDataRows(PredmtRowsIndexExcel, 8) = "Кл.7"
            PredmtDataRows(PredmtRowsIndexExcel, 9) = "Кл.8"
            PredmtDataRows(PredmtRowsIndexExcel, 10) = "Кл.9"
            PredmtDataRows(PredmtRowsIndexExcel, 11) = "Кл.10"
            PredmtDataRows(PredmtRowsIndexExcel, 12) = "Кл.11"
            PredmtDataRows(PredmtRowsIndexExcel, 13) = "Кл.12"

            ' As in the line report, the index ends at 7, just under the title row.
            PredmtRowsIndexExcel = 7

        End If

        If (AllOrOneOU = "AllOuOtchet" And TipOtcheta = "linebook") Then

        End If

        ' In summary subject mode this step only sets the row index to 0 and writes no header
        ' cells.
        If (AllOrOneOU = "AllOuOtchet" And TipOtcheta = "predmety") Then
            PredmtRowsIndexExcel = 0
        End If

    End Sub


End Class
