' Handles printing, clipboard copying and the spreadsheet tab for the write-off report form, plus
' hover colours and focus-on-hover for its controls. Printing takes a copy of the DataTable behind
' the active tab and binds it to FormX_Print.DGV_Print. It then sets each column's width, header
' and alignment, and records a per-column code in FmtPrepare that is pushed into
' FormX_Print.ListBoxColsIndex. The form shares state with other forms through flags such as
' FormXPrintOpen, FormOtchtSpisaniePrint, FormOtchtStaryePrint, PaperAlbum and vOpenFileExcel, and
' through the Excel menu items on FormGeneral. The spreadsheet handlers act on the ReoGrid control
' RGrid.
Imports unvell.ReoGrid.Graphics
Imports unvell.ReoGrid
Imports unvell.ReoGrid.DataFormat
Imports unvell.ReoGrid.Formula
Imports unvell.ReoGrid.Events
Imports unvell.ReoGrid.IO
Partial Public Class FormOtchtSpisanie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hover highlight for the copy button; the paste button below gets the same light blue on
    ''' enter and goes back to the system Control colour on leave.
    ''' </summary>
    Private Sub BttExclSheetCopy_MouseEnter(sender As Object, e As System.EventArgs) Handles BttExclSheetCopy.MouseEnter
        BttExclSheetCopy.BackColor = Color.LightBlue
    End Sub
    Private Sub BttExclSheetPaste_MouseLeave(sender As Object, e As System.EventArgs) Handles BttExclSheetPaste.MouseLeave
        BttExclSheetPaste.BackColor = System.Drawing.SystemColors.Control
    End Sub
    Private Sub BttExclSheetPaste_MouseEnter(sender As Object, e As System.EventArgs) Handles BttExclSheetPaste.MouseEnter
        BttExclSheetPaste.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' Focusing on hover lets the grid take keyboard and mouse-wheel input without a click first.
    ''' </summary>
    Private Sub RGrid_MouseEnter(sender As Object, e As System.EventArgs) Handles RGrid.MouseEnter
        RGrid.Focus()
    End Sub
    ''' <summary>
    ''' Names the last sheet after the sheet count: with three sheets, index 2 becomes "Лист3".
    ''' </summary>
    Private Sub RGrid_WorksheetInserted(sender As Object, e As unvell.ReoGrid.Events.WorksheetInsertedEventArgs) Handles RGrid.WorksheetInserted
        Dim inttab As Integer = RGrid.Worksheets.Count
        RGrid.Worksheets(inttab - 1).Name = "Лист" & inttab
    End Sub
    ''' <summary>
    ''' Saves the whole workbook in Excel 2007 format with UTF-8 and keeps the chosen path in
    ''' ExelFlPthSaved; if the dialog is cancelled, nothing is saved and the stored path stays as it
    ''' was.
    ''' </summary>
    Private Sub BttOtchetSaveAs_Click(sender As Object, e As System.EventArgs) Handles BttOtchetSaveAs.Click
        If SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ExelFlPthSaved = SaveFileDialog.FileName
            RGrid.Save(ExelFlPthSaved, FileFormat.Excel2007, System.Text.Encoding.UTF8)
        End If
    End Sub
    ''' <summary>
    ''' Clears only the active sheet, then marks no Excel file as open and disables the Close and
    ''' Save items on FormGeneral's menu.
    ''' </summary>
    Private Sub BttClearSheetExcel_Click(sender As Object, e As System.EventArgs) Handles BttClearSheetExcel.Click
        RGrid.CurrentWorksheet.Reset()
        vOpenFileExcel = False
        FormGeneral.mnuCloseFileExcel.Enabled = False
        FormGeneral.mnuSaveFileExcel.Enabled = False
    End Sub
    ''' <summary>
    ''' Same as the sheet clear above, but Reset on the control clears the whole workbook.
    ''' </summary>
    Private Sub BttClearBookExcel_Click(sender As Object, e As System.EventArgs) Handles BttClearBookExcel.Click
        RGrid.Reset()
        vOpenFileExcel = False
        FormGeneral.mnuCloseFileExcel.Enabled = False
        FormGeneral.mnuSaveFileExcel.Enabled = False
    End Sub
    Private Sub BttPrint_Click(sender As Object, e As System.EventArgs) Handles BttPrint.Click
        ' The print module is shared across forms, so a second request is refused while
        ' FormXPrintOpen is set.
        If FormXPrintOpen = True Then MsgBox("Модуль печати уже вызван с другой формы." & vbCrLf & "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
        ' Tab index 2 is never sent to the print module; the user is told to save to a file and
        ' print from Excel.
        If TabControl1.SelectedIndex = 2 Then
            MsgBox("Для печати данной формы сохраните ее в файл, откройте его в Excel и выполните печать.", +MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
        End If

        If TabControl1.SelectedIndex = 0 Then
            If DGV_Spisany.Rows.Count = 0 Then
                MsgBox("Сводная таблица учебников пуста.", +MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
            End If
            ' Marks this form as the print source and disables it while the print module works on
            ' its data.
            FormOtchtSpisaniePrint = True : Enabled = False

            PaperAlbum = True
            ' Shows and then hides the print form so its controls exist before they are filled;
            ' the 500 ms sleep and DoEvents let pending window messages run first.
            FormX_Print.Show() : FormX_Print.Visible = False
            System.Threading.Thread.Sleep(500) : System.Windows.Forms.Application.DoEvents()
            FormX_Print.LblFormHeader.Text = LblNameForm.Text
            ' The running header joins the form title, the first cell of DT_InfoOu and today's
            ' date.
            FormX_Print.TxBoxColontitul.Text = LblNameForm.Text & ".  Библиотека  " & DT_InfoOu(0)(0) & "  Состояние на " & Date.Today

            ' The print grid is bound to a Copy of DT_Spisano, so edits or sorting in the print
            ' module do not reach this form's table.
            DT_SpisanoPrnt = New DataTable : DT_SpisanoPrnt.Clear()
            DT_SpisanoPrnt = DT_Spisano.Copy()
            ' ReDim gives ten entries, indexes 0 to 9, one for each column set up below.
            ReDim FmtPrepare(9)
            ' Clearing DataSource first drops the previous binding and its generated columns
            ' before the new table is bound.
            FormX_Print.DGV_Print.DataSource = Nothing
            FormX_Print.DGV_Print.DataSource = DT_SpisanoPrnt
            FormX_Print.DGV_Print.ColumnHeadersHeight = 35
            FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
            FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
            ' Column indexes 0 to 9 follow the column order of DT_Spisano, which needs at least
            ' ten columns. Each FmtPrepare code matches that column's alignment: 1 for TopLeft, 2
            ' for TopCenter and 3 for TopRight.
            FormX_Print.DGV_Print.Columns(0).Width = 180 : FormX_Print.DGV_Print.Columns(0).HeaderText = "Наименование"
            FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(0) = 1

            FormX_Print.DGV_Print.Columns(1).Width = 60 : FormX_Print.DGV_Print.Columns(1).HeaderText = "Прлл"
            FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(1) = 2

            FormX_Print.DGV_Print.Columns(2).Width = 180 : FormX_Print.DGV_Print.Columns(2).HeaderText = "Автор(ы)"
            FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(2) = 1
            FormX_Print.DGV_Print.Columns(3).Width = 75 : FormX_Print.DGV_Print.Columns(3).HeaderText = "Куплен"
            FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(3) = 2

            FormX_Print.DGV_Print.Columns(4).Width = 180 : FormX_Print.DGV_Print.Columns(4).HeaderText = "Основание учёта"
            FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(4) = 1

            FormX_Print.DGV_Print.Columns(5).Width = 70 : FormX_Print.DGV_Print.Columns(5).HeaderText = "Списано"
            FormX_Print.DGV_Print.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            FmtPrepare(5) = 3
            FormX_Print.DGV_Print.Columns(6).Width = 40 : FormX_Print.DGV_Print.Columns(6).HeaderText = "Из"
            FormX_Print.DGV_Print.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(6) = 1

            FormX_Print.DGV_Print.Columns(7).Width = 90 : FormX_Print.DGV_Print.Columns(7).HeaderText = "На сумму"
            FormX_Print.DGV_Print.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            FmtPrepare(7) = 3
            FormX_Print.DGV_Print.Columns(8).Width = 75 : FormX_Print.DGV_Print.Columns(8).HeaderText = "Дата"
            FormX_Print.DGV_Print.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(8) = 2

            FormX_Print.DGV_Print.Columns(9).Width = 160 : FormX_Print.DGV_Print.Columns(9).HeaderText = "Причина"
            FormX_Print.DGV_Print.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(9) = 1

            ' FmtPrepare.Count is 10 here, so ten codes are added in column order, from column 0
            ' to column 9.
            For i As Integer = 0 To FmtPrepare.Count - 1
                FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(i))
            Next

        End If
        ' Tab 1 uses the same steps with DT_Prosrocheno and its own column layout.
        If TabControl1.SelectedIndex = 1 Then
            If DGV_Starye.Rows.Count = 0 Then
                MsgBox("Сводная таблица учебников пуста.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
            End If
            FormOtchtStaryePrint = True : Enabled = False

            PaperAlbum = True
            FormX_Print.Show() : FormX_Print.Visible = False

            System.Threading.Thread.Sleep(500) : System.Windows.Forms.Application.DoEvents()
            FormX_Print.LblFormHeader.Text = LblNameForm.Text
            ' The header wording follows the radio button: selection by purchase date when
            ' RBttDataPokupki is checked, otherwise by publication date.
            If RBttDataPokupki.Checked = True Then
                FormX_Print.TxBoxColontitul.Text = "Учебники, требующие списания (выборка с даты приобретения)" + vbNewLine +
                    "Библиотека  " & DT_InfoOu(0)(0) & ".  Состояние на " & Date.Today
            Else
                FormX_Print.TxBoxColontitul.Text = "Учебники, требующие списания (выборка с даты издания)" + vbNewLine +
                    "Библиотека  " & DT_InfoOu(0)(0) & ".  Состояние на " & Date.Today
            End If

            DT_ProsrochenoPrnt = New DataTable : DT_ProsrochenoPrnt.Clear()
            DT_ProsrochenoPrnt = DT_Prosrocheno.Copy()
            ' Only columns 0 to 8 are set up in this branch, so FmtPrepare(9) keeps its default 0
            ' and is still added by the loop below.
            ReDim FmtPrepare(9)
            FormX_Print.DGV_Print.DataSource = Nothing
            FormX_Print.DGV_Print.DataSource = DT_ProsrochenoPrnt
            FormX_Print.DGV_Print.ColumnHeadersHeight = 35
            FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
            FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

            FormX_Print.DGV_Print.Columns(0).Width = 260 : FormX_Print.DGV_Print.Columns(0).HeaderText = "Наименование"
            FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(0) = 1

            FormX_Print.DGV_Print.Columns(1).Width = 60 : FormX_Print.DGV_Print.Columns(1).HeaderText = "Прлл"
            FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(1) = 2

            FormX_Print.DGV_Print.Columns(2).Width = 260 : FormX_Print.DGV_Print.Columns(2).HeaderText = "Автор(ы)"
            FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(2) = 1

            FormX_Print.DGV_Print.Columns(3).Width = 160 : FormX_Print.DGV_Print.Columns(3).HeaderText = "Издатель"
            FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(3) = 1

            FormX_Print.DGV_Print.Columns(4).Width = 60 : FormX_Print.DGV_Print.Columns(4).HeaderText = "Издан"
            FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(4) = 2

            FormX_Print.DGV_Print.Columns(5).Width = 80 : FormX_Print.DGV_Print.Columns(5).HeaderText = "Куплен"
            FormX_Print.DGV_Print.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(5) = 2

            FormX_Print.DGV_Print.Columns(6).Width = 60 : FormX_Print.DGV_Print.Columns(6).HeaderText = "Колво"
            FormX_Print.DGV_Print.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(6) = 2

            FormX_Print.DGV_Print.Columns(7).Width = 100 : FormX_Print.DGV_Print.Columns(7).HeaderText = "На сумму"
            FormX_Print.DGV_Print.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            FmtPrepare(7) = 3
            FormX_Print.DGV_Print.Columns(8).Width = 60 : FormX_Print.DGV_Print.Columns(8).HeaderText = "Актлн"
            FormX_Print.DGV_Print.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(8) = 2

            For i As Integer = 0 To FmtPrepare.Count - 1
                FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(i))
            Next
        End If
        ' Runs after either tab's branch, so FormOtchtSpisaniePrint is True for tab 1 as well as
        ' tab 0. Show and Activate then make the prepared print form visible and bring it to the
        ' front.
        FormOtchtSpisaniePrint = True : Enabled = False
        FormX_Print.Show() : FormX_Print.Activate()
    End Sub
    Private Sub CntxtMenuExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtMenuExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Copies the selected cells of the active tab's grid without header text. The copy mode must
    ''' be set before GetClipboardContent, which reads it at call time. A clipboard failure, such as
    ''' the clipboard being held by another process, is swallowed, so the clipboard is left
    ''' unchanged with no message.
    ''' </summary>
    Private Sub CntxtMenuCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtMenuCopyRows.Click
        If TabControl1.SelectedIndex = 0 Then
            DGV_Spisany.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            If DGV_Spisany.SelectedCells.Count > 0 Then
                Try
                    Clipboard.SetDataObject(DGV_Spisany.GetClipboardContent())
                Catch ex As Exception
                End Try
            End If
        End If
        If TabControl1.SelectedIndex = 1 Then
            DGV_Starye.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            If DGV_Starye.SelectedCells.Count > 0 Then
                Try
                    Clipboard.SetDataObject(DGV_Starye.GetClipboardContent())
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same as the plain copy, but with EnableAlwaysIncludeHeaderText, so the column headers come
    ''' first in the copied text.
    ''' </summary>
    Private Sub CntxtMenuCopyRowsAndHdr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtMenuCopyRowsAndHdr.Click
        If TabControl1.SelectedIndex = 0 Then
            DGV_Spisany.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            If DGV_Spisany.SelectedCells.Count > 0 Then
                Try
                    Clipboard.SetDataObject(DGV_Spisany.GetClipboardContent())
                Catch ex As Exception
                End Try
            End If
        End If
        If TabControl1.SelectedIndex = 1 Then
            DGV_Starye.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            If DGV_Starye.SelectedCells.Count > 0 Then
                Try
                    Clipboard.SetDataObject(DGV_Starye.GetClipboardContent())
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Focusing on hover lets each report grid take wheel scrolling and keyboard input without a
    ''' click.
    ''' </summary>
    Private Sub DGV_Starye_MouseEnter(sender As Object, e As System.EventArgs) Handles DGV_Starye.MouseEnter
        DGV_Starye.Focus()
    End Sub
    Private Sub DGV_Spisany_MouseEnter(sender As Object, e As System.EventArgs) Handles DGV_Spisany.MouseEnter
        DGV_Spisany.Focus()
    End Sub
End Class
