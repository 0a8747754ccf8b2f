' Builds the report wizard's mode choice, runs the ReoGrid spreadsheet toolbar and reset, and
' steps through the per-subject "on cabinet" pages. Each mode checkbox adds its own weight to the
' shared vModeSelect when checked and subtracts it when unchecked: 10 for 01, 20 for 02, and 21,
' 22 or 23 for the three sub-options that only work under 02. BttModeAccept_Click then picks a
' panel from the sum and, for some sums, writes a template resource to ObsphPrdDB.
' BttClearBookExcel_Click empties the grids and arrays, returns to mode selection and sets
' FormReset, which the next accept click reads and clears. The subject pages run in a fixed order:
' IZO, Music, Techno, Fizra.
Option Strict Off
Option Explicit On

Imports System.IO

Imports System.Drawing.Printing
Imports System.Text

Imports unvell.ReoGrid
Imports MySql.Data.MySqlClient

Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gray shows only when the text is exactly "0"; any other text, including "00" or an empty
    ''' string, turns maroon.
    ''' </summary>
    Private Sub LblUchnKlassKolvo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblUchnKlassKolvo.TextChanged

        If LblUchnKlassKolvo.Text = "0" Then
            LblUchnKlassKolvo.ForeColor = Color.Gray
        Else
            LblUchnKlassKolvo.ForeColor = Color.Maroon
        End If
    End Sub
    ''' <summary>
    ''' Modes 01 and 02 exclude each other by unchecking each other. Because WinForms raises
    ''' CheckedChanged only on a real change, each cascaded uncheck runs the other handler once, and
    ''' its subtraction keeps vModeSelect equal to the sum of the boxes that are checked.
    ''' </summary>
    Private Sub ChkBoxSelectMode01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxSelectMode01.CheckedChanged
        If ChkBoxSelectMode01.Checked = True Then
            ' Worked example: with 02 and 21 checked the sum is 41. Checking 01 makes it 51, the
            ' cascaded uncheck of 02 subtracts 20 to give 31, and unchecking 21 subtracts 21,
            ' leaving 10.
            vModeSelect = vModeSelect + 10

            BttModeAccept.Enabled = True

            ' The 02 handler runs during this line; 01 is already checked, so it skips its own
            ' disabling branch and only subtracts 20.
            ChkBoxSelectMode02.Checked = False
            ChkBoxSelectMode21.Checked = False
            ChkBoxSelectMode21.Enabled = False
            ChkBoxSelectMode22.Checked = False
            ChkBoxSelectMode22.Enabled = False
            ChkBoxSelectMode23.Checked = False
            ChkBoxSelectMode23.Enabled = False

            ChkBoxSelectMode21.BackColor = Color.Gainsboro
            ChkBoxSelectMode22.BackColor = Color.Gainsboro
            ChkBoxSelectMode23.BackColor = Color.Gainsboro

            ' These picture resets come after the Checked = False lines on purpose, because each
            ' sub-option's uncheck handler makes its NoSelectMove picture visible and these lines
            ' hide it again.
            PicBoxLock21.Visible = True
            PicBoxNoSelect21.Visible = False
            PicBoxNoSelectMove21.Visible = False

            PicBoxLock22.Visible = True
            PicBoxNoSelect22.Visible = False
            PicBoxNoSelectMove22.Visible = False

            PicBoxLock23.Visible = True
            PicBoxNoSelect23.Visible = False
            PicBoxNoSelectMove23.Visible = False

        Else
            ' Unchecking 01 when 02 is also unchecked leaves the sum at 0, so accepting is blocked
            ' and the sub-options stay locked.
            vModeSelect = vModeSelect - 10
            ' When 02 has just been checked and cleared 01 through the cascade, this test fails,
            ' so 02's newly enabled sub-options are not undone.
            If ChkBoxSelectMode02.Checked = False Then
                BttModeAccept.Enabled = False

                ChkBoxSelectMode21.Checked = False
                ChkBoxSelectMode21.Enabled = False
                ChkBoxSelectMode22.Checked = False
                ChkBoxSelectMode22.Enabled = False
                ChkBoxSelectMode23.Checked = False
                ChkBoxSelectMode23.Enabled = False

                ChkBoxSelectMode21.BackColor = Color.Gainsboro
                ChkBoxSelectMode22.BackColor = Color.Gainsboro
                ChkBoxSelectMode23.BackColor = Color.Gainsboro

                PicBoxLock21.Visible = True
                PicBoxNoSelect21.Visible = False
                PicBoxNoSelectMove21.Visible = False

                PicBoxLock22.Visible = True
                PicBoxNoSelect22.Visible = False
                PicBoxNoSelectMove22.Visible = False

                PicBoxLock23.Visible = True
                PicBoxNoSelect23.Visible = False
                PicBoxNoSelectMove23.Visible = False

            End If
        End If
    End Sub

    Private Sub ChkBoxSelectMode01_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxSelectMode01.MouseEnter
        RTBModeSelectHelp01.Visible = True
    End Sub

    Private Sub ChkBoxSelectMode01_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxSelectMode01.MouseLeave
        RTBModeSelectHelp01.Visible = False
    End Sub

    ''' <summary>
    ''' Checking 02 unlocks the three sub-options but leaves them unchecked, so the sum starts at 20
    ''' and each sub-option adds to it.
    ''' </summary>
    Private Sub ChkBoxSelectMode02_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxSelectMode02.CheckedChanged
        If ChkBoxSelectMode02.Checked = True Then
            vModeSelect = vModeSelect + 20

            BttModeAccept.Enabled = True

            ' If 01 was checked, the sum goes 10 + 20 = 30 and then back to 20 when 01's handler
            ' subtracts 10 during this line.
            ChkBoxSelectMode01.Checked = False

            ' The lock pictures are hidden and the idle NoSelect pictures shown; the hover
            ' handlers below then swap NoSelect for NoSelectMove.
            ChkBoxSelectMode21.Enabled = True
            ChkBoxSelectMode22.Enabled = True
            ChkBoxSelectMode23.Enabled = True

            ChkBoxSelectMode21.BackColor = Color.FromArgb(192, 192, 255)
            ChkBoxSelectMode22.BackColor = Color.FromArgb(192, 192, 255)
            ChkBoxSelectMode23.BackColor = Color.FromArgb(192, 192, 255)

            PicBoxLock21.Visible = False
            PicBoxLock22.Visible = False
            PicBoxLock23.Visible = False

            PicBoxNoSelect21.Visible = True
            PicBoxNoSelect22.Visible = True
            PicBoxNoSelect23.Visible = True

        Else
            ' Each sub-option unchecked below subtracts its own weight, so unchecking 02 with 21
            ' and 23 set goes 64 - 20 = 44, then 23, then 0.
            vModeSelect = vModeSelect - 20

            ' If 02 is being cleared by 01's cascade, 01 is already checked and does the locking
            ' itself, so this block is skipped.
            If ChkBoxSelectMode01.Checked = False Then
                BttModeAccept.Enabled = False
                ChkBoxSelectMode21.Checked = False
                ChkBoxSelectMode22.Checked = False
                ChkBoxSelectMode23.Checked = False
                ChkBoxSelectMode21.Enabled = False
                ChkBoxSelectMode22.Enabled = False
                ChkBoxSelectMode23.Enabled = False

                ChkBoxSelectMode21.BackColor = Color.Gainsboro
                ChkBoxSelectMode22.BackColor = Color.Gainsboro
                ChkBoxSelectMode23.BackColor = Color.Gainsboro

                PicBoxLock21.Visible = True
                PicBoxNoSelect21.Visible = False
                PicBoxNoSelectMove21.Visible = False

                PicBoxLock22.Visible = True
                PicBoxNoSelect22.Visible = False
                PicBoxNoSelectMove22.Visible = False

                PicBoxLock23.Visible = True
                PicBoxNoSelect23.Visible = False
                PicBoxNoSelectMove23.Visible = False

            End If
        End If
    End Sub

    Private Sub ChkBoxSelectMode02_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxSelectMode02.MouseEnter
        RTBModeSelectHelp02.Visible = True
    End Sub

    Private Sub ChkBoxSelectMode02_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxSelectMode02.MouseLeave
        RTBModeSelectHelp02.Visible = False
    End Sub

    ''' <summary>
    ''' The weights 21, 22 and 23 make every sum with 02 unique: 41, 42, 43 for single options, 63,
    ''' 64, 65 for pairs and 86 for all three, which are the cases BttModeAccept_Click handles.
    ''' </summary>
    Private Sub ChkBoxSelectMode21_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxSelectMode21.CheckedChanged
        If ChkBoxSelectMode21.Checked = True Then
            vModeSelect = vModeSelect + 21

            PicBoxNoSelectMove21.Visible = False
            PicBoxSelect21.Visible = True

        Else
            vModeSelect = vModeSelect - 21

            ' Unchecking shows the hover picture because the mouse is usually over the box at that
            ' moment; MouseLeave later swaps it back to NoSelect.
            PicBoxNoSelectMove21.Visible = True
            PicBoxSelect21.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Hover pictures change only while the box is unchecked, so a checked box keeps its
    ''' PicBoxSelect picture.
    ''' </summary>
    Private Sub ChkBoxSelectMode21_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxSelectMode21.MouseEnter

        RTBModeSelectHelp21.Visible = True

        If ChkBoxSelectMode21.Checked = False Then
            PicBoxNoSelect21.Visible = False
            PicBoxNoSelectMove21.Visible = True

        End If
    End Sub

    Private Sub ChkBoxSelectMode21_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxSelectMode21.MouseLeave
        RTBModeSelectHelp21.Visible = False
        If ChkBoxSelectMode21.Checked = False Then
            PicBoxNoSelect21.Visible = True
            PicBoxNoSelectMove21.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Like 21 and 23, except that it also mirrors its state into WiteAction2.
    ''' </summary>
    Private Sub ChkBoxSelectMode22_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxSelectMode22.CheckedChanged
        If ChkBoxSelectMode22.Checked = True Then
            vModeSelect = vModeSelect + 22

            PicBoxNoSelectMove22.Visible = False
            PicBoxSelect22.Visible = True

            WiteAction2 = True
        Else
            vModeSelect = vModeSelect - 22

            PicBoxNoSelectMove22.Visible = True
            PicBoxSelect22.Visible = False

            WiteAction2 = False
        End If
    End Sub

    Private Sub ChkBoxSelectMode22_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxSelectMode22.MouseEnter

        RTBModeSelectHelp22.Visible = True

        If ChkBoxSelectMode22.Checked = False Then
            PicBoxNoSelect22.Visible = False
            PicBoxNoSelectMove22.Visible = True

        End If
    End Sub

    Private Sub ChkBoxSelectMode22_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxSelectMode22.MouseLeave
        RTBModeSelectHelp22.Visible = False
        If ChkBoxSelectMode22.Checked = False Then
            PicBoxNoSelect22.Visible = True
            PicBoxNoSelectMove22.Visible = False
        End If
    End Sub

    Private Sub ChkBoxSelectMode23_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxSelectMode23.CheckedChanged
        If ChkBoxSelectMode23.Checked = True Then
            vModeSelect = vModeSelect + 23

            PicBoxNoSelectMove23.Visible = False
            PicBoxSelect23.Visible = True

        Else
            vModeSelect = vModeSelect - 23

            PicBoxNoSelectMove23.Visible = True
            PicBoxSelect23.Visible = False
        End If
    End Sub

    Private Sub ChkBoxSelectMode23_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxSelectMode23.MouseEnter
        RTBModeSelectHelp23.Visible = True
        If ChkBoxSelectMode23.Checked = False Then
            PicBoxNoSelect23.Visible = False
            PicBoxNoSelectMove23.Visible = True
        End If
    End Sub

    Private Sub ChkBoxSelectMode23_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxSelectMode23.MouseLeave

        RTBModeSelectHelp23.Visible = False
        If ChkBoxSelectMode23.Checked = False Then
            PicBoxNoSelect23.Visible = True
            PicBoxNoSelectMove23.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sums that contain 22 (42, 63, 65, 86) open PanUchbSelectOther, and the rest open
    ''' PanUchbSelect. Sums that contain 21 (41, 63, 64, 86) also overwrite ObsphPrdDB with the
    ''' TMPLPRDMT resource. A sum matching no case, such as 0, changes no panel, but the FormReset
    ''' block still runs.
    ''' </summary>
    Private Sub BttModeAccept_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttModeAccept.Click
        Select Case vModeSelect
            Case 10
                PanModeSelect.Visible = False
                PanAuto.Visible = True
                PanAuto.Enabled = True

                PanAutoFirst.Visible = True
                PanAutoFirst.Enabled = True

            Case 20
                PanModeSelect.Visible = False
                PanUchbSelect.Visible = True
                PanUchbSelect.Enabled = True

            Case 41
                PanModeSelect.Visible = False
                PanUchbSelect.Visible = True
                PanUchbSelect.Enabled = True

                ' The final argument False makes WriteAllBytes replace any existing file instead
                ' of appending to it.
                My.Computer.FileSystem.WriteAllBytes(ObsphPrdDB, My.Resources.Resource1.TMPLPRDMT, False)
            Case 42
                PanModeSelect.Visible = False
                PanUchbSelectOther.Visible = True

            Case 43
                PanModeSelect.Visible = False
                PanUchbSelect.Visible = True
                PanUchbSelect.Enabled = True

            Case 63
                PanModeSelect.Visible = False
                PanUchbSelectOther.Visible = True

                My.Computer.FileSystem.WriteAllBytes(ObsphPrdDB, My.Resources.Resource1.TMPLPRDMT, False)
            Case 64
                PanModeSelect.Visible = False
                PanUchbSelect.Visible = True
                PanUchbSelect.Enabled = True

                My.Computer.FileSystem.WriteAllBytes(ObsphPrdDB, My.Resources.Resource1.TMPLPRDMT, False)
            Case 65
                PanModeSelect.Visible = False
                PanUchbSelectOther.Visible = True
            Case 86
                PanModeSelect.Visible = False
                PanUchbSelectOther.Visible = True

                My.Computer.FileSystem.WriteAllBytes(ObsphPrdDB, My.Resources.Resource1.TMPLPRDMT, False)
        End Select

        ' FormReset is set only by the full reset, so right after a reset the first accept
        ' re-enables the selection panel and clears earlier selections through BttSelectedClear,
        ' whatever mode was chosen.
        If FormReset = True Then
            PanUchbSelect.Enabled = True
            BttNextUchbnk.Enabled = True
            BttSelectedClear.PerformClick()
            FormReset = False
        End If
    End Sub

    Private Sub BttCloseDGVEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttCloseDGVEnd.Click
        PanDgvEndData.Enabled = False
        PanDgvEndData.Visible = False
    End Sub

    ''' <summary>
    ''' Cancelling the dialog leaves the grid and ExelFlPthSaved unchanged; on OK the whole workbook
    ''' is written in Excel 2007 format.
    ''' </summary>
    Private Sub BttOtchetSaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttOtchetSaveAs.Click
        If (SaveFileDialog.ShowDialog() = DialogResult.OK) Then
            ExelFlPthSaved = SaveFileDialog.FileName
            RGrd.Save(ExelFlPthSaved, unvell.ReoGrid.IO.FileFormat.Excel2007, System.Text.Encoding.UTF8)
        End If
    End Sub

    ''' <summary>
    ''' Clears only the active worksheet and marks no Excel file as open, so the main form's close
    ''' and save menu items are disabled.
    ''' </summary>
    Private Sub BttClearSheetExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttClearSheetExcel.Click
        RGrd.CurrentWorksheet.Reset()
        ' FOR EXCEL
        vOpenFileExcel = False
        FormGeneral.mnuCloseFileExcel.Enabled = False
        FormGeneral.mnuSaveFileExcel.Enabled = False
    End Sub

    ''' <summary>
    ''' Full reset: empties the parallel list, the subject grids, the class grids, the result grid
    ''' and the class list, then clears the spreadsheet, working arrays, counters and temp database
    ''' and returns to mode selection.
    ''' </summary>
    Private Sub BttClearBookExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClearBookExcel.Click
        Dim IntF As Integer
        ' Rows are removed from the last index down so the remaining indexes stay valid; with an
        ' empty collection the range is -1 To 0 Step -1 and the loop does nothing.
        For IntF = ((LVwParallelAll.Items.Count - 1)) To 0 + 0 Step -1
            LVwParallelAll.Items.RemoveAt(IntF)
        Next

        PanUchbSelect01.Visible = True
        PanUchbSelectIZO.Visible = False
        PanUchbSelectMusic.Visible = False
        PanUchbSelectTechno.Visible = False
        PanUchbSelectFizra.Visible = False
        Dim IntG As Integer
        For IntG = ((DGVIZO.RowCount - 1)) To 0 + 0 Step -1
            DGVIZO.Rows.RemoveAt(IntG)
        Next
        Dim IntH As Integer
        For IntH = ((DGVMUSIC.RowCount - 1)) To 0 + 0 Step -1
            DGVMUSIC.Rows.RemoveAt(IntH)
        Next
        Dim IntI As Integer
        For IntI = ((DGVTECHNO.RowCount - 1)) To 0 + 0 Step -1
            DGVTECHNO.Rows.RemoveAt(IntI)
        Next
        Dim IntJ As Integer
        For IntJ = ((DGVFIZRA.RowCount - 1)) To 0 + 0 Step -1
            DGVFIZRA.Rows.RemoveAt(IntJ)
        Next
        Dim IntK As Integer
        For IntK = ((DGV_Klass00.Rows.Count - 1)) To 0 + 0 Step -1
            DGV_Klass00.Rows.RemoveAt(IntK)
        Next
        Dim IntL As Integer
        For IntL = ((DGV_Klass01.Rows.Count - 1)) To 0 + 0 Step -1
            DGV_Klass01.Rows.RemoveAt(IntL)
        Next
        Dim IntM As Integer
        For IntM = ((DGV_Klass02.Rows.Count - 1)) To 0 + 0 Step -1
            DGV_Klass02.Rows.RemoveAt(IntM)
        Next
        Dim IntN As Integer
        For IntN = ((DGV_Klass03.Rows.Count - 1)) To 0 + 0 Step -1
            DGV_Klass03.Rows.RemoveAt(IntN)
        Next
        Dim IntO As Integer
        For IntO = ((DGV_Klass04.Rows.Count - 1)) To 0 + 0 Step -1
            DGV_Klass04.Rows.RemoveAt(IntO)
        Next
        Dim IntP As Integer
        For IntP = ((DGV_Klass05.Rows.Count - 1)) To 0 + 0 Step -1
            DGV_Klass05.Rows.RemoveAt(IntP)
        Next
        Dim IntQ As Integer
        For IntQ = ((DGV_Klass06.Rows.Count - 1)) To 0 + 0 Step -1
            DGV_Klass06.Rows.RemoveAt(IntQ)
        Next
        Dim IntR As Integer
        For IntR = ((DGV_Klass07.Rows.Count - 1)) To 0 + 0 Step -1
            DGV_Klass07.Rows.RemoveAt(IntR)
        Next
        Dim IntS As Integer
        For IntS = ((DGV_Klass08.Rows.Count - 1)) To 0 + 0 Step -1
            DGV_Klass08.Rows.RemoveAt(IntS)
        Next
        Dim IntT As Integer
        For IntT = ((DGV_Klass09.Rows.Count - 1)) To 0 + 0 Step -1
            DGV_Klass09.Rows.RemoveAt(IntT)
        Next
        Dim IntU As Integer
        For IntU = ((DGV_Klass10.Rows.Count - 1)) To 0 + 0 Step -1
            DGV_Klass10.Rows.RemoveAt(IntU)
        Next
        Dim IntV As Integer
        For IntV = ((DGV_Klass11.Rows.Count - 1)) To 0 + 0 Step -1
            DGV_Klass11.Rows.RemoveAt(IntV)
        Next
        Dim IntW As Integer
        For IntW = ((DGV_Klass12.Rows.Count - 1)) To 0 + 0 Step -1
            DGV_Klass12.Rows.RemoveAt(IntW)
        Next

        LblUchbnkName.Visible = True
        LblUchbnkAutor.Visible = True
        LblUchbnkKlass.Visible = True

        LblCreateOtchet.Visible = False

        RBttOldUchGod.Checked = False
        RBttNewUchGod.Checked = False

        RBttUchbScholl.Checked = False
        RBttUchbFPU.Checked = False

        ChkBoxUchbShcoolAll.Checked = True
        ChkBoxUchbFPUSelect.Checked = True

        Dim IntX As Integer
        For IntX = ((DGVEndData.RowCount - 1)) To 0 + 0 Step -1
            DGVEndData.Rows.RemoveAt(IntX)
        Next

        Dim IntY As Integer
        For IntY = ((DGVKlassy.RowCount - 1)) To 0 + 0 Step -1
            DGVKlassy.Rows.RemoveAt(IntY)
        Next

        RGrd.Reset()
        ' ReDim without Preserve throws away the old contents and makes new zeroed arrays with
        ' fixed upper bounds, for example 14 entries (0 to 13) for the per-parallel arrays.
        ReDim StrExlInfo1(0, 7)
        ReDim IndxRowPool7(0)
        ReDim ParallelUchKolvo(13)
        ReDim KlassInParallel(13)
        ReDim PredmtArryInt(20, 3)
        ReDim PredmtArryTxt(20, 2)
        ReDim StrExlInfo2(100, 18)
        ReDim IndxRowPool18(100)

        Iteration = 0
        SameName = 0
        Pass = 0
        ' The temporary database file is deleted only if it exists, so a reset without an earlier
        ' run does not fail here.
        If System.IO.File.Exists(ObsphTmpDB) = True Then
            System.IO.File.Delete(ObsphTmpDB)
        End If

        vOpenFileExcel = False
        FormGeneral.mnuCloseFileExcel.Enabled = False
        FormGeneral.mnuSaveFileExcel.Enabled = False

        PanModeSelect.Enabled = True
        PanModeSelect.Visible = True

        ' Only 02 is unchecked; its handler subtracts 20 and clears the sub-options when 01 is not
        ' set. A checked 01 stays as it is.
        ChkBoxSelectMode02.Checked = False

        PanGrid.Visible = False
        PanGrid.Enabled = False
        ' Set before the load call and read by the next BttModeAccept_Click, which clears it
        ' again.
        FormReset = True

        ' Re-runs the form's load handler with this click's arguments to rebuild the starting
        ' state.
        FormOtchtObespech_Load(sender, e)

        ' Placed after the load call so that this disabled state is the last one written.
        BttDataSrvGo.Enabled = False
    End Sub

    Private Sub BttExclCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttExclCut.Click
        ' Each clipboard action first checks its Can... test so it runs only when the worksheet
        ' allows it.
        If RGrd.CurrentWorksheet.CanCut() Then
            RGrd.CurrentWorksheet.Cut()
        End If
    End Sub

    Private Sub BttExclCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttExclCopy.Click
        If RGrd.CurrentWorksheet.CanCopy() Then
            RGrd.CurrentWorksheet.Copy()
        End If
    End Sub

    Private Sub BttExclPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttExclPaste.Click
        If RGrd.CurrentWorksheet.CanPaste() Then
            RGrd.CurrentWorksheet.Paste()
        End If
    End Sub

    ''' <summary>
    ''' Taking focus on hover sends keyboard input to the grid without needing a click.
    ''' </summary>
    Private Sub RGrd_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RGrd.MouseEnter
        RGrd.Focus()
    End Sub

    Private Sub BttExclCut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttExclCut.MouseLeave
        BttExclCut.BackColor = SystemColors.Control
    End Sub

    Private Sub BttExclCut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttExclCut.MouseEnter
        BttExclCut.BackColor = Color.LightBlue
    End Sub

    Private Sub BttExclCopy_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttExclCopy.MouseLeave
        BttExclCopy.BackColor = SystemColors.Control
    End Sub

    Private Sub BttExclCopy_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttExclCopy.MouseEnter
        BttExclCopy.BackColor = Color.LightBlue
    End Sub

    Private Sub BttExclPaste_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttExclPaste.MouseLeave
        BttExclPaste.BackColor = SystemColors.Control
    End Sub

    Private Sub BttExclPaste_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttExclPaste.MouseEnter
        BttExclPaste.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' The worksheet count after insertion gives the suffix; inserting a third sheet gives "Лист3".
    ''' The sheet renamed is whichever is last in the collection.
    ''' </summary>
    Private Sub RGrd_WorksheetInserted(ByVal sender As Object, ByVal e As unvell.ReoGrid.Events.WorksheetInsertedEventArgs) Handles RGrd.WorksheetInserted
        Dim vCountSheets As Integer = RGrd.Worksheets.Count
        Dim vNameSheet As String = "Лист" & vCountSheets
        RGrd.Worksheets(vCountSheets - 1).Name = vNameSheet

    End Sub

    ''' <summary>
    ''' Restores the resting colour when the pointer leaves: Gainsboro when unchecked, light violet
    ''' (150, 150, 255) when checked.
    ''' </summary>
    Private Sub ChkBoxIZO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxIZO.MouseLeave
        If ChkBoxIZO.Checked = False Then
            ChkBoxIZO.BackColor = Color.Gainsboro
        Else
            ChkBoxIZO.BackColor = Color.FromArgb(150, 150, 255)
        End If
    End Sub

    Private Sub ChkBoxMusic_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxMusic.MouseLeave
        If ChkBoxMusic.Checked = False Then
            ChkBoxMusic.BackColor = Color.Gainsboro
        Else
            ChkBoxMusic.BackColor = Color.FromArgb(150, 150, 255)
        End If
    End Sub

    Private Sub ChkBoxTechno_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxTechno.MouseLeave
        If ChkBoxTechno.Checked = False Then
            ChkBoxTechno.BackColor = Color.Gainsboro
        Else
            ChkBoxTechno.BackColor = Color.FromArgb(150, 150, 255)
        End If
    End Sub

    Private Sub ChkBoxFizra_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBoxFizra.MouseLeave
        If ChkBoxFizra.Checked = False Then
            ChkBoxFizra.BackColor = Color.Gainsboro
        Else
            ChkBoxFizra.BackColor = Color.FromArgb(150, 150, 255)
        End If
    End Sub

    ''' <summary>
    ''' Opens the page of the first checked subject in the fixed order IZO, Music, Techno, Fizra; if
    ''' none is checked, the wizard closes and returns to the main selection panel.
    ''' </summary>
    Private Sub BttNextUchbOther01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttNextUchb01.Click
        If ChkBoxIZO.Checked = True Then
            PanUchbSelect01.Visible = False
            PanUchbSelectIZO.Visible = True
        ElseIf ChkBoxMusic.Checked = True Then
            PanUchbSelect01.Visible = False
            PanUchbSelectMusic.Visible = True
        ElseIf ChkBoxTechno.Checked = True Then
            PanUchbSelect01.Visible = False
            PanUchbSelectTechno.Visible = True
        ElseIf ChkBoxFizra.Checked = True Then
            PanUchbSelect01.Visible = False
            PanUchbSelectFizra.Visible = True
        Else
            MsgBox("Ни один предмет не выбран. Работа мастера выбора учебников приобретаемых 'на кабинет' завершена.", MsgBoxStyle.Information, Title:="Школьная БИБЛИОТЕКА")
            PanUchbSelectOther.Visible = False

            PanUchbSelect.Visible = True
            PanUchbSelect.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Sums column 4 of every IZO row. With Option Strict Off the cell values are converted at run
    ''' time during the addition.
    ''' </summary>
    Private Sub BttNextUchbIZO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttNextUchbIZO.Click
        Dim IntAllKolvoKab As Integer = 0
        Dim intG As Integer
        For intG = 0 + 0 To ((DGVIZO.RowCount - 1)) Step 1
            IntAllKolvoKab += DGVIZO.Rows(intG).Cells(4).Value
        Next
        ' A zero total only shows a notice; the wizard still moves on to the next page.
        If IntAllKolvoKab = 0 Then
            MsgBox("Ни в одной строке не указана потребность в учебниках 'на кабинет'.", MsgBoxStyle.Information, Title:="Школьная БИБЛИОТЕКА")
        End If
        ' The next page is the first checked subject after IZO; if none is left, the wizard closes
        ' and returns to the main selection panel.
        If ChkBoxMusic.Checked = True Then
            PanUchbSelectIZO.Visible = False
            PanUchbSelectMusic.Visible = True
        ElseIf ChkBoxTechno.Checked = True Then
            PanUchbSelectIZO.Visible = False
            PanUchbSelectTechno.Visible = True
        ElseIf ChkBoxFizra.Checked = True Then
            PanUchbSelectIZO.Visible = False
            PanUchbSelectFizra.Visible = True
        Else
            MsgBox("Все предметы выбраны. Работа мастера подсчета учебников 'на кабинет' завершена.", MsgBoxStyle.Information, Title:="Школьная БИБЛИОТЕКА")
            PanUchbSelectOther.Visible = False

            PanUchbSelect.Visible = True
            PanUchbSelect.Enabled = True
        End If

    End Sub

    Private Sub BttNextUchbMusic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttNextUchbMusic.Click
        Dim IntAllKolvoKab As Integer = 0
        Dim intG As Integer
        For intG = 0 + 0 To ((DGVMUSIC.RowCount - 1)) Step 1
            IntAllKolvoKab += DGVMUSIC.Rows(intG).Cells(4).Value
        Next
        If IntAllKolvoKab = 0 Then
            MsgBox("Ни в одной строке не указана потребность в учебниках 'на кабинет'.", MsgBoxStyle.Information, Title:="Школьная БИБЛИОТЕКА")
        End If
        ' Same pattern as the IZO step, but only Techno and Fizra can follow Music.
        If ChkBoxTechno.Checked = True Then
            PanUchbSelectMusic.Visible = False
            PanUchbSelectTechno.Visible = True
        ElseIf ChkBoxFizra.Checked = True Then
            PanUchbSelectMusic.Visible = False
            PanUchbSelectFizra.Visible = True
        Else
            MsgBox("Все предметы выбраны. Работа мастера подсчета учебников 'на кабинет' завершена.", MsgBoxStyle.Information, Title:="Школьная БИБЛИОТЕКА")
            PanUchbSelectOther.Visible = False

            PanUchbSelect.Visible = True
            PanUchbSelect.Enabled = True
        End If

    End Sub

    Private Sub BttNextUchbTechno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttNextUchbTechno.Click
        Dim IntAllKolvoKab As Integer = 0
        Dim intG As Integer
        For intG = 0 + 0 To ((DGVTECHNO.RowCount - 1)) Step 1
            IntAllKolvoKab += DGVTECHNO.Rows(intG).Cells(4).Value
        Next
        If IntAllKolvoKab = 0 Then
            MsgBox("Ни в одной строке не указана потребность в учебниках 'на кабинет'.", MsgBoxStyle.Information, Title:="Школьная БИБЛИОТЕКА")
        End If
        ' Fizra is the only subject that can follow Techno; otherwise the wizard closes here.
        If ChkBoxFizra.Checked = True Then
            PanUchbSelectTechno.Visible = False
            PanUchbSelectFizra.Visible = True
        Else
            MsgBox("Все предметы выбраны. Работа мастера подсчета учебников 'на кабинет' завершена.", MsgBoxStyle.Information, Title:="Школьная БИБЛИОТЕКА")
            PanUchbSelectOther.Visible = False

            PanUchbSelect.Visible = True
            PanUchbSelect.Enabled = True
        End If
    End Sub

End Class
