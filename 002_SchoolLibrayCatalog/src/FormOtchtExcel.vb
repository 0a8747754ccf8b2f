''' <summary>
''' Shows an .xlsx workbook in a ReoGrid control and lets the user open, edit, save, clear and print
''' it, while keeping the main form's Excel menu items in step. Load disables the main form's report
''' buttons and sets the open flag in VariablesKit, and FormClosed re-enables them. The first Shown
''' event clicks the open button, so the file dialog appears at once. OpenFile is raised while a
''' file loads, so the WorksheetInserted handler keeps the sheet names that come from the file.
''' MinMax mirrors the window state for the maximize toggle.
''' </summary>
Public Class FormOtchtExcel

    ''' <summary>
    ''' True while maximized. Resize sets it and BttWinState_Click reads it to choose the next
    ''' window state.
    ''' </summary>
    Dim MinMax As Boolean
    Dim ExelFlPthSelected, ExelFlPthSaved As String
    ''' <summary>
    ''' True only while BttOpenExlFile_Click runs, so sheets added by loading a file keep their own
    ''' names.
    ''' </summary>
    Dim OpenFile As Boolean

    'ПЕРЕМЕЩЕНИЕ ОКНА С ПОМОЩЬЮ МЫШКИ:

    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' A left-button drag on the client area becomes a caption drag. Passing WM_NCLBUTTONDOWN
        ' with HTCAPTION to WndProc makes Windows move the borderless window as if its title bar
        ' were grabbed.
        If e.Button <> MouseButtons.Left Then Exit Sub
        Const WM_NCLBUTTONDOWN As Integer = &HA1
        Const HTCAPTION As Integer = 2
        WndProc(Message.Create(Me.Handle, WM_NCLBUTTONDOWN, _
                               CType(HTCAPTION, IntPtr), IntPtr.Zero))
        ' Capture is released after the message, so the form stops receiving this drag's mouse
        ' input.
        Me.Capture = False
    End Sub

    Private Sub FormOtchtExcel_Closed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Undoes what Load disabled and clears the open flag, so the main form can open this form
        ' again.
        FormGeneral.mnuSeeExcellFile.Enabled = True
        FormGeneral.BttMnuOtchety32.Enabled = True
        FormGeneral.BttMnuOtchety48.Enabled = True
        VariablesKit.FormOtchtExcelOpen = False

        If VariablesKit.LogEnabled Then
            Using SW As IO.StreamWriter = New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                SW.WriteLine(TimeString + "  " + "FormOtchtExcel unLoad - Ok.")
            End Using
        End If
        ' Dispose releases the form and its child controls, including the grid and the workbook it
        ' holds, before the forced collection.
        Dispose()
        GC.Collect()
    End Sub


    Private Sub FormOtchtExcel_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The form starts in the normal state, so the first toggle click maximizes it.
        MinMax = False
        VariablesKit.FormOtchtExcelOpen = True
        FormGeneral.mnuSeeExcellFile.Enabled = False
        FormGeneral.BttMnuOtchety32.Enabled = False
        ' Save stays disabled until a file actually loads, but Close is enabled even with an empty
        ' grid.
        FormGeneral.BttMnuOtchety48.Enabled = False

        ' The empty starting sheet gets the same "Лист" name scheme that WorksheetInserted
        ' continues with "Лист2", "Лист3" and so on.
        RGrid.CurrentWorksheet.Name = "Лист1"
        RGrid.CurrentWorksheet.Resize(2000, 200)

        If VariablesKit.LogEnabled Then
            Using SW As IO.StreamWriter = New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                SW.WriteLine(vbCrLf + TimeString + "  " + "FormOtchtExcel Load - Ok.")
            End Using
        End If
        FormGeneral.mnuCloseFileExcel.Enabled = True

    End Sub

    Private Sub FormOtchtExcel_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        ' Pending messages are processed so the form finishes painting before the modal open
        ' dialog covers it.
        Application.DoEvents()
        BttOpenExlFile.PerformClick()
    End Sub

    Private Sub FormOtchtExcel_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
        ' Double-clicking the form does the same as the maximize/restore button.
        BttWinState.PerformClick()
    End Sub

    ''' <summary>
    ''' A minimized state matches neither branch, so MinMax keeps its last value.
    ''' </summary>
    Private Sub FormOtchtExcel_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize

        If Me.WindowState = FormWindowState.Maximized Then
            MinMax = True

        ElseIf Me.WindowState = FormWindowState.Normal Then
            MinMax = False

        End If

    End Sub

    Private Sub RGrid_MouseEnter(sender As Object, _
                             e As System.EventArgs) Handles RGrid.MouseEnter
        ' Focus moves on hover, so keyboard and wheel input reach the grid without a click first.
        RGrid.Focus()
    End Sub

    Private Sub BttOpenExlFile_Click(sender As System.Object, e As System.EventArgs) Handles BttOpenExlFile.Click

        ' The flag is raised before the dialog and lowered on every exit path: a bad extension, a
        ' load error, a cancel, or success.
        OpenFile = True
        If OpenFileDialog.ShowDialog = DialogResult.OK Then

            ExelFlPthSelected = OpenFileDialog.FileName

            ' The extension check ignores case, so "report.XLSX" is accepted.
            If LCase(Microsoft.VisualBasic.Right(ExelFlPthSelected, 5)) <> ".xlsx" Then
                MsgBox("Вы пытаетесь открыть файл недопустимого формата." + vbNewLine + "Возможно открытие только таблиц MicroSoft Officce Excel не старше 2007 года (формат .xlsx)", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                OpenFile = False
                Exit Sub

            Else

                Try

                    RGrid.Load(ExelFlPthSelected, unvell.ReoGrid.IO.FileFormat.Excel2007, System.Text.Encoding.UTF8)

                Catch ex As Exception
                    ' File-access errors, such as a file held open by Excel, get their own message;
                    ' other load errors show the error text.
                    If ex.TargetSite IsNot Nothing AndAlso ex.TargetSite.Name = "WinIOError" Then
                        MsgBox("Не удалось открыть данный файл. Возможно он занят другим приложением. Проверьте - не открыт ли выбранный файл в MsExcel.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                    Else
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                    End If
                    OpenFile = False
                    Exit Sub
                End Try

                ' The label and menus change only after Load succeeds, so a failed open leaves
                ' them as they were.
                LblMssgNotFile.Visible = False

                FormGeneral.mnuSaveFileExcel.Enabled = True
                FormGeneral.mnuCloseFileExcel.Enabled = True
                VariablesKit.vOpenFileExcel = True
            End If
        End If

        OpenFile = False

    End Sub

    Private Sub ButtonOtchetSaveAs_Click(sender As System.Object, e As System.EventArgs) Handles ButtonOtchetSaveAs.Click

        ' Cancelling the dialog does nothing. The flags and menus are not changed by saving.
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then

            ExelFlPthSaved = SaveFileDialog.FileName
            ' The file is always written in the Excel 2007 format, whatever extension the user
            ' typed.
            RGrid.Save(ExelFlPthSaved, unvell.ReoGrid.IO.FileFormat.Excel2007, System.Text.Encoding.UTF8)

        End If

    End Sub

    Private Sub ButtonClearSheetExcel_Click(sender As System.Object, e As System.EventArgs) Handles ButtonClearSheetExcel.Click
        ' Only the current sheet is cleared; the book is marked as having no file open only when it has one sheet.
        RGrid.CurrentWorksheet.Reset()
        If RGrid.Worksheets.Count = 1 Then
            LblMssgNotFile.Visible = True
            VariablesKit.vOpenFileExcel = False
            FormGeneral.mnuCloseFileExcel.Enabled = False
            FormGeneral.mnuSaveFileExcel.Enabled = False
        End If
    End Sub

    Private Sub ButtonClearBookExcel_Click(sender As System.Object, e As System.EventArgs) Handles ButtonClearBookExcel.Click
        ' Clearing the whole book turns off the save and close menus and the open-file flag,
        ' because no loaded file remains.
        RGrid.Reset()
        LblMssgNotFile.Visible = True
        VariablesKit.vOpenFileExcel = False
        FormGeneral.mnuCloseFileExcel.Enabled = False
        FormGeneral.mnuSaveFileExcel.Enabled = False
    End Sub


    Private Sub ButtonExclSheetCut_Click(sender As System.Object, e As System.EventArgs) Handles ButtonExclSheetCut.Click
        ' Each Can* check makes the button do nothing when the current selection or clipboard does
        ' not allow the action.
        If RGrid.CurrentWorksheet.CanCut Then
            RGrid.CurrentWorksheet.Cut()
        End If
    End Sub

    Private Sub ButtonExclSheetCopy_Click(sender As System.Object, e As System.EventArgs) Handles ButtonExclSheetCopy.Click
        If RGrid.CurrentWorksheet.CanCopy Then
            RGrid.CurrentWorksheet.Copy()
        End If
    End Sub

    Private Sub ButtonExclSheetPaste_Click(sender As System.Object, e As System.EventArgs) Handles ButtonExclSheetPaste.Click
        If RGrid.CurrentWorksheet.CanPaste Then
            RGrid.CurrentWorksheet.Paste()
        End If
    End Sub


    ''' <summary>
    ''' These hover handlers light a button while the pointer moves over it and restore the system
    ''' colour when it leaves.
    ''' </summary>
    Private Sub ButtonExclSheetCut_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ButtonExclSheetCut.MouseLeave
        ButtonExclSheetCut.BackColor = SystemColors.Control
    End Sub

    Private Sub ButtonExclSheetCut_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ButtonExclSheetCut.MouseMove
        ButtonExclSheetCut.BackColor = Color.LightBlue
    End Sub

    Private Sub ButtonExclSheetCopy_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ButtonExclSheetCopy.MouseLeave
        ButtonExclSheetCopy.BackColor = SystemColors.Control
    End Sub

    Private Sub ButtonExclSheetCopy_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ButtonExclSheetCopy.MouseMove
        ButtonExclSheetCopy.BackColor = Color.LightBlue
    End Sub
    Private Sub ButtonExclSheetPaste_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ButtonExclSheetPaste.MouseLeave
        ButtonExclSheetPaste.BackColor = SystemColors.Control
    End Sub

    Private Sub ButtonExclSheetPaste_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ButtonExclSheetPaste.MouseMove
        ButtonExclSheetPaste.BackColor = Color.LightBlue
    End Sub

    Private Sub ReoGridSeeExelFile_WorksheetInserted(sender As System.Object,
                                                     e As unvell.ReoGrid.Events.WorksheetInsertedEventArgs) Handles RGrid.WorksheetInserted
        ' During a file load, sheets are added by the loader and keep the names stored in the
        ' file.
        If OpenFile Then
            Exit Sub

        Else
            ' A sheet added from the new-sheet tab is named by count, e.g. a third sheet becomes
            ' "Лист3"; the name goes to the new sheet.
            Dim cnt As Integer = RGrid.Worksheets.Count
            Dim NameSht As String = "Лист" + CStr(cnt)
            ' A loaded book may already hold that name (e.g. "Лист2" and "Лист3" of a file whose
            ' first sheet was deleted), so the count steps on past the names in use.
            Do While RGrid.GetWorksheetByName(NameSht) IsNot Nothing AndAlso RGrid.GetWorksheetByName(NameSht) IsNot e.Worksheet
                cnt = cnt + 1
                NameSht = "Лист" + CStr(cnt)
            Loop
            e.Worksheet.Name = NameSht
        End If

    End Sub


    Private Sub BttWinState_Click(sender As System.Object, e As System.EventArgs) Handles BttWinState.Click
        ' The choice depends on MinMax, and the Resize handler updates it after the change, so the
        ' next click reverses this one.
        If MinMax = False Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub BttWinState_MouseEnter(sender As Object, e As System.EventArgs) Handles BttWinState.MouseEnter
        ' The caption text changes while hovering, and its panel is brought in front of the other
        ' controls.
        BttWinState.Text = "| |"
        PanBttWinState.BringToFront()
    End Sub

    Private Sub BttWinState_MouseLeave(sender As Object, e As System.EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub

    Private Sub BttClose_Click(sender As Object, e As System.EventArgs) Handles BttClose.Click
        ' Close raises FormClosed, which restores the main form's menus and disposes this form.
        Me.Close()
    End Sub

    Private Sub BttClose_MouseEnter(sender As Object, e As System.EventArgs) Handles BttClose.MouseEnter
        PanBttClose.BringToFront()
    End Sub

    Private Sub BttPrint_Click(sender As System.Object, e As System.EventArgs) Handles BttPrint.Click

        ' FormXPrintOpen is a shared guard, so only one form can use the print module at a time.
        If FormXPrintOpen Then
            MsgBox("Модуль печати уже вызван с другой формы." + vbNewLine + _
                "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            ' The flag records that this form is the print source, and disabling the form blocks
            ' edits while printing is being set up.
            FormOtchtExcelPrint = True
            Me.Enabled = False
            FormX_Print.Show()
            FormX_Print.Activate()
        End If

    End Sub

End Class
