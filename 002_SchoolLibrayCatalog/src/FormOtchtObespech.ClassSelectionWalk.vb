Imports System.Data.OleDb
Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks every textbook row of LVwParallelAll and enables the class panel for its grade. In
    ''' auto mode it also ticks the classes already linked to the textbook in the database and adds
    ''' up their pupils. Each row waits on WiteAction1 before moving on. At the end the report
    ''' button is enabled, and in auto mode it is clicked.
    ''' </summary>
    Private Sub BttSelectedKlass_Click(sender As System.Object, e As System.EventArgs) Handles BttSelectedKlass.Click
        ' Shows the class panel and hides the textbook panel before the dialog appears.
        PanKlassesSelect.Visible = True
        ' Enabled as well as shown, because WinForms treats every control inside a disabled
        ' container as disabled. Without this, nothing placed in this panel could take a click or
        ' be ticked by the user during the walk.
        PanKlassesSelect.Enabled = True
        ' Undoes the panel switch made when the per-classroom wizard finishes, which shows
        ' PanUchbSelect and enables BttSelectedKlass. From here until the walk ends, only the
        ' class panel is in front.
        PanUchbSelect.Visible = False
        ' Disabled as well as hidden, so its Enabled state matches its hidden state. Any code that
        ' shows this panel again must also enable it, as the wizard's finish handler does.
        PanUchbSelect.Enabled = False
        ' The Yes/No style offers only these two buttons, so vAutoModeUMK is always set here. -1
        ' marks auto mode, matching VB's True converted to Integer. The next-textbook button is
        ' disabled in auto mode because this method calls NextUchbnk itself.
        Select Case MsgBox("Использовать автоматику для связки УМК с классами?", MsgBoxStyle.Question + vbYesNo, "Школьная БИБЛИОТЕКА")
            Case MsgBoxResult.Yes
                vAutoModeUMK = -1
                BttNextUchbnk.Enabled = False
            Case MsgBoxResult.No
                ' 0 makes every later auto-mode test false. The database lookup, the automatic
                ' ticking, the call to NextUchbnk and the automatic report click are all skipped
                ' for this walk.
                vAutoModeUMK = 0
                ' The button stays enabled through the whole walk in this mode. Only the final
                ' steps after the last row disable it again.
                BttNextUchbnk.Enabled = True
        End Select
        ' Ia and Ib serve several loops in turn, and Ib finally becomes the row index of the main
        ' walk. Each For statement resets its counter, so no value carries over from the fill
        ' loops into the walk.
        Dim Ia As Integer
        Dim Ib As Integer
        ' ReDim without Preserve drops the previous contents and gives one row per list item. An
        ' empty list gives an upper bound of -1, which makes an empty array, and the fill loops
        ' below do not run.
        ReDim PredmtArryInt(LVwParallelAll.Items.Count - 1, 3)
        ' Gives three text slots per list row, indices 0 to 2. It is sized from the same item
        ' count as the number array, so a row index valid for one array is valid for the other.
        ReDim PredmtArryTxt(LVwParallelAll.Items.Count - 1, 2)
        ' Every number slot starts at 999, so a slot never written later keeps that value rather
        ' than 0.
        For Ia = 0 To LVwParallelAll.Items.Count - 1 Step 1
            ' The bound 3 has to match the second dimension in the ReDim above. A larger bound
            ' throws IndexOutOfRangeException, and a smaller one leaves the extra slots at 0
            ' instead of 999.
            For Ib = 0 To 3 Step 1
                PredmtArryInt(Ia, Ib) = 999
            Next Ib
        Next Ia
        ' Every text slot starts as "Нет данных", so a slot never written later keeps that text
        ' rather than an empty string.
        For Ia = 0 To LVwParallelAll.Items.Count - 1 Step 1
            ' The bound 2 must match the second dimension of the text array in the same way. A
            ' larger bound throws, and a smaller one leaves the extra slots as Nothing instead of
            ' the placeholder text.
            For Ib = 0 To 2 Step 1
                PredmtArryTxt(Ia, Ib) = "Нет данных"
            Next Ib
        Next Ia
        ' Assumes UchbMultArr and UchbMultKlvo have an upper bound of at least 100. A smaller
        ' array throws IndexOutOfRangeException here.
        For Ia = 0 To 100 Step 1
            ' 101 entries, indices 0 to 100, are reset to an empty string. Text from an earlier
            ' click therefore does not survive into this walk.
            UchbMultArr(Ia) = ""
            ' The count array is cleared in the same loop and over the same range as the text
            ' array. An array sized below 101 fails here at the first index past its end.
            UchbMultKlvo(Ia) = 0
        Next Ia
        ' Restarted on each click, so Iteration counts from this walk only.
        Pass = 0
        ' Cleared so a class absent from DT_UchKolvo contributes 0 pupils. Needs KlassUchnkKolvo
        ' bounds of at least (12, 9).
        For Ia = 0 To 12 Step 1
            ' Grades run 0 to 12 and letters run 0 to 9, giving 130 slots. All are zeroed on every
            ' click, so counts read from an earlier state of DT_UchKolvo are not kept.
            For Ib = 0 To 9 Step 1
                KlassUchnkKolvo(Ia, Ib) = 0
            Next Ib
        Next Ia
        ' Square brackets let the keyword Is serve as a variable name.
        Dim [Is] As Integer
        ' Fills KlassUchnkKolvo(grade, letter) from the class name in column 0 and the pupil count
        ' in column 1. Letters map in the order А Б В Г Д Е Ж З И К to 0 through 9, so a row 7В
        ' with 28 gives KlassUchnkKolvo(7, 2) = 28. Grades 0 and 12 take only А to Д. Names
        ' outside this table are ignored, and when a name appears twice the later row wins. CInt
        ' throws InvalidCastException on a count that is DBNull or not numeric.
        For [Is] = 0 To DT_UchKolvo.Rows.Count - 1 Step 1
            ' Each row is compared with all 120 class names below, with no early exit after a
            ' match. The comparison covers the whole text, so a name stored as "5А " with a
            ' trailing space fills no slot, and its class counts as 0 pupils. CInt runs only when
            ' a name matches, so a row with an unrecognised name and a DBNull count is skipped
            ' without an exception.
            If (DT_UchKolvo([Is])(0) = "0А") Then KlassUchnkKolvo(0, 0) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "0Б") Then KlassUchnkKolvo(0, 1) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "0В") Then KlassUchnkKolvo(0, 2) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "0Г") Then KlassUchnkKolvo(0, 3) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "0Д") Then KlassUchnkKolvo(0, 4) = CInt(DT_UchKolvo([Is])(1))

            ' Grades 1 to 11 store all ten letters. The ticking step later in this method reads
            ' only indices 0 to 5 for those grades, so the counts stored at indices 6 to 9 are not
            ' used by this method.
            If (DT_UchKolvo([Is])(0) = "1А") Then KlassUchnkKolvo(1, 0) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "1Б") Then KlassUchnkKolvo(1, 1) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "1В") Then KlassUchnkKolvo(1, 2) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "1Г") Then KlassUchnkKolvo(1, 3) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "1Д") Then KlassUchnkKolvo(1, 4) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "1Е") Then KlassUchnkKolvo(1, 5) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "1Ж") Then KlassUchnkKolvo(1, 6) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "1З") Then KlassUchnkKolvo(1, 7) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "1И") Then KlassUchnkKolvo(1, 8) = CInt(DT_UchKolvo([Is])(1))
            ' К takes index 9, the top of the second dimension. Letters outside the ten listed,
            ' such as Й, have no slot, so a class named with one is ignored.
            If (DT_UchKolvo([Is])(0) = "1К") Then KlassUchnkKolvo(1, 9) = CInt(DT_UchKolvo([Is])(1))

            If (DT_UchKolvo([Is])(0) = "2А") Then KlassUchnkKolvo(2, 0) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "2Б") Then KlassUchnkKolvo(2, 1) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "2В") Then KlassUchnkKolvo(2, 2) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "2Г") Then KlassUchnkKolvo(2, 3) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "2Д") Then KlassUchnkKolvo(2, 4) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "2Е") Then KlassUchnkKolvo(2, 5) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "2Ж") Then KlassUchnkKolvo(2, 6) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "2З") Then KlassUchnkKolvo(2, 7) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "2И") Then KlassUchnkKolvo(2, 8) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "2К") Then KlassUchnkKolvo(2, 9) = CInt(DT_UchKolvo([Is])(1))

            If (DT_UchKolvo([Is])(0) = "3А") Then KlassUchnkKolvo(3, 0) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "3Б") Then KlassUchnkKolvo(3, 1) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "3В") Then KlassUchnkKolvo(3, 2) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "3Г") Then KlassUchnkKolvo(3, 3) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "3Д") Then KlassUchnkKolvo(3, 4) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "3Е") Then KlassUchnkKolvo(3, 5) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "3Ж") Then KlassUchnkKolvo(3, 6) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "3З") Then KlassUchnkKolvo(3, 7) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "3И") Then KlassUchnkKolvo(3, 8) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "3К") Then KlassUchnkKolvo(3, 9) = CInt(DT_UchKolvo([Is])(1))

            If (DT_UchKolvo([Is])(0) = "4А") Then KlassUchnkKolvo(4, 0) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "4Б") Then KlassUchnkKolvo(4, 1) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "4В") Then KlassUchnkKolvo(4, 2) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "4Г") Then KlassUchnkKolvo(4, 3) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "4Д") Then KlassUchnkKolvo(4, 4) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "4Е") Then KlassUchnkKolvo(4, 5) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "4Ж") Then KlassUchnkKolvo(4, 6) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "4З") Then KlassUchnkKolvo(4, 7) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "4И") Then KlassUchnkKolvo(4, 8) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "4К") Then KlassUchnkKolvo(4, 9) = CInt(DT_UchKolvo([Is])(1))

            ' For example, table rows 5А with 28 and 5Б with 27 set KlassUchnkKolvo(5, 0) to 28
            ' and KlassUchnkKolvo(5, 1) to 27. The other grade 5 slots stay at 0 from the clearing
            ' loop.
            If (DT_UchKolvo([Is])(0) = "5А") Then KlassUchnkKolvo(5, 0) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "5Б") Then KlassUchnkKolvo(5, 1) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "5В") Then KlassUchnkKolvo(5, 2) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "5Г") Then KlassUchnkKolvo(5, 3) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "5Д") Then KlassUchnkKolvo(5, 4) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "5Е") Then KlassUchnkKolvo(5, 5) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "5Ж") Then KlassUchnkKolvo(5, 6) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "5З") Then KlassUchnkKolvo(5, 7) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "5И") Then KlassUchnkKolvo(5, 8) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "5К") Then KlassUchnkKolvo(5, 9) = CInt(DT_UchKolvo([Is])(1))

            If (DT_UchKolvo([Is])(0) = "6А") Then KlassUchnkKolvo(6, 0) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "6Б") Then KlassUchnkKolvo(6, 1) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "6В") Then KlassUchnkKolvo(6, 2) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "6Г") Then KlassUchnkKolvo(6, 3) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "6Д") Then KlassUchnkKolvo(6, 4) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "6Е") Then KlassUchnkKolvo(6, 5) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "6Ж") Then KlassUchnkKolvo(6, 6) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "6З") Then KlassUchnkKolvo(6, 7) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "6И") Then KlassUchnkKolvo(6, 8) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "6К") Then KlassUchnkKolvo(6, 9) = CInt(DT_UchKolvo([Is])(1))

            If (DT_UchKolvo([Is])(0) = "7А") Then KlassUchnkKolvo(7, 0) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "7Б") Then KlassUchnkKolvo(7, 1) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "7В") Then KlassUchnkKolvo(7, 2) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "7Г") Then KlassUchnkKolvo(7, 3) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "7Д") Then KlassUchnkKolvo(7, 4) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "7Е") Then KlassUchnkKolvo(7, 5) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "7Ж") Then KlassUchnkKolvo(7, 6) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "7З") Then KlassUchnkKolvo(7, 7) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "7И") Then KlassUchnkKolvo(7, 8) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "7К") Then KlassUchnkKolvo(7, 9) = CInt(DT_UchKolvo([Is])(1))

            If (DT_UchKolvo([Is])(0) = "8А") Then KlassUchnkKolvo(8, 0) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "8Б") Then KlassUchnkKolvo(8, 1) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "8В") Then KlassUchnkKolvo(8, 2) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "8Г") Then KlassUchnkKolvo(8, 3) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "8Д") Then KlassUchnkKolvo(8, 4) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "8Е") Then KlassUchnkKolvo(8, 5) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "8Ж") Then KlassUchnkKolvo(8, 6) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "8З") Then KlassUchnkKolvo(8, 7) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "8И") Then KlassUchnkKolvo(8, 8) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "8К") Then KlassUchnkKolvo(8, 9) = CInt(DT_UchKolvo([Is])(1))

            If (DT_UchKolvo([Is])(0) = "9А") Then KlassUchnkKolvo(9, 0) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "9Б") Then KlassUchnkKolvo(9, 1) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "9В") Then KlassUchnkKolvo(9, 2) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "9Г") Then KlassUchnkKolvo(9, 3) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "9Д") Then KlassUchnkKolvo(9, 4) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "9Е") Then KlassUchnkKolvo(9, 5) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "9Ж") Then KlassUchnkKolvo(9, 6) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "9З") Then KlassUchnkKolvo(9, 7) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "9И") Then KlassUchnkKolvo(9, 8) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "9К") Then KlassUchnkKolvo(9, 9) = CInt(DT_UchKolvo([Is])(1))

            ' Two-digit grades are compared as full names. "10А" and "1А" differ in length, so
            ' neither can fill the other's slot.
            If (DT_UchKolvo([Is])(0) = "10А") Then KlassUchnkKolvo(10, 0) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "10Б") Then KlassUchnkKolvo(10, 1) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "10В") Then KlassUchnkKolvo(10, 2) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "10Г") Then KlassUchnkKolvo(10, 3) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "10Д") Then KlassUchnkKolvo(10, 4) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "10Е") Then KlassUchnkKolvo(10, 5) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "10Ж") Then KlassUchnkKolvo(10, 6) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "10З") Then KlassUchnkKolvo(10, 7) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "10И") Then KlassUchnkKolvo(10, 8) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "10К") Then KlassUchnkKolvo(10, 9) = CInt(DT_UchKolvo([Is])(1))

            If (DT_UchKolvo([Is])(0) = "11А") Then KlassUchnkKolvo(11, 0) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "11Б") Then KlassUchnkKolvo(11, 1) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "11В") Then KlassUchnkKolvo(11, 2) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "11Г") Then KlassUchnkKolvo(11, 3) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "11Д") Then KlassUchnkKolvo(11, 4) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "11Е") Then KlassUchnkKolvo(11, 5) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "11Ж") Then KlassUchnkKolvo(11, 6) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "11З") Then KlassUchnkKolvo(11, 7) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "11И") Then KlassUchnkKolvo(11, 8) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "11К") Then KlassUchnkKolvo(11, 9) = CInt(DT_UchKolvo([Is])(1))

            ' Grade 12 fills only five letters, А to Д, the same as grade 0. A name such as 12Е is
            ' ignored, and its pupils never reach the total.
            If (DT_UchKolvo([Is])(0) = "12А") Then KlassUchnkKolvo(12, 0) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "12Б") Then KlassUchnkKolvo(12, 1) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "12В") Then KlassUchnkKolvo(12, 2) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "12Г") Then KlassUchnkKolvo(12, 3) = CInt(DT_UchKolvo([Is])(1))
            If (DT_UchKolvo([Is])(0) = "12Д") Then KlassUchnkKolvo(12, 4) = CInt(DT_UchKolvo([Is])(1))
        Next [Is]
        ' Walks every row of LVwParallelAll in order and selects each one. The reads below take
        ' SelectedItems(0) as the row just selected, which holds only while no row with a lower
        ' index remains selected.
        For Ib = 0 To LVwParallelAll.Items.Count - 1 Step 1
            ' Reset for each item, so the wait loop below holds the walk on this item until the
            ' flag turns True again.
            WiteAction1 = False
            ' Setting Selected can raise the list's selection events. Any handler attached to them
            ' runs at this moment, before this method reads the row.
            LVwParallelAll.Items(Ib).Selected = True
            ' Pass counts the header and blank rows skipped so far, so Iteration indexes textbook
            ' rows only, after also subtracting SameName, which this method reads but never
            ' changes. With Ib = 5, Pass = 2 and SameName = 0, Iteration is 3.
            Iteration = Ib - Pass - SameName
            ' Rows whose first column starts with ПАРАЛЛЕЛЬ, or is empty, only bump Pass.
            ' Strings.Left returns the whole text when it is shorter than 9 characters, so short
            ' values do not throw. Textbook rows need at least six sub-items, since columns 1, 2,
            ' 4 and 5 are read.
            If (Strings.Left(LVwParallelAll.SelectedItems(0).SubItems(0).Text, 9) <> "ПАРАЛЛЕЛЬ") And (LVwParallelAll.SelectedItems(0).SubItems(0).Text <> "") Then
                ' Columns 1, 2 and 4 go into labels that later supply the database query
                ' parameters. The query therefore uses the list text as shown. A title that
                ' differs from the FPU table by even one character finds no SchoolBook rows, and
                ' nothing is ticked for it.
                LblUchbnkName.Text = LVwParallelAll.SelectedItems(0).SubItems(1).Text
                LblUchbnkAutor.Text = LVwParallelAll.SelectedItems(0).SubItems(2).Text
                ' Column 4 holds the grade text that picks the Select Case branch below. Column 0
                ' holds the single grade number used to choose within a range.
                LblUchbnkKlass.Text = LVwParallelAll.SelectedItems(0).SubItems(4).Text
                ' Column 5 is only displayed and takes no part in the query or in choosing a
                ' panel. Column 3 is not read here at all.
                LblUchbnkPredmet.Text = LVwParallelAll.SelectedItems(0).SubItems(5).Text
                ' Lets the textbook labels repaint before the panel changes and the database work.
                Application.DoEvents()
                ' Chooses the grade panel to enable from the grade text. A single grade enables
                ' that panel. A range such as 5-6-7 enables only the panel named by the number in
                ' column 0, so a row whose number lies outside its range enables none.
                ' Convert.ToInt32 throws FormatException if column 0 is not a number. Grade texts
                ' not listed here enable no panel and leave LvlRequest at its previous value. This
                ' method never disables a panel.
                Select Case LblUchbnkKlass.Text
                    ' For example, a grade stored as "05" or "5 " falls through every Case,
                    ' because the comparison is on the whole text.
                    Case "0"
                        ' Every branch stores the raw grade text. For a range row LvlRequest
                        ' therefore holds the whole range, for example "5-6-7", not the single
                        ' grade that picks the panel.
                        LvlRequest = LblUchbnkKlass.Text
                        ' The auto-mode blocks test this Enabled flag. A class of grade 0 is
                        ' ticked only while this panel is enabled.
                        PanChkKlasses00.Enabled = True
                        ' WhiteSmoke marks an active panel on screen. This method sets no other
                        ' colour, so panels enabled for earlier textbooks keep this one too.
                        PanChkKlasses00.BackColor = Color.WhiteSmoke
                        ' Focus returns False and changes nothing when the box cannot take focus,
                        ' for example while it or its panel is hidden. The call does not fail on
                        ' that account.
                        ChkBox00a.Focus()
                    Case "1"
                        LvlRequest = LblUchbnkKlass.Text
                        PanChkKlasses01.Enabled = True
                        PanChkKlasses01.BackColor = Color.WhiteSmoke
                        ChkBox01a.Focus()
                    ' Example: a row with grade text 1-2 and a 2 in column 0 fails the first test
                    ' and enables PanChkKlasses02. A 3 in column 0 matches neither test and
                    ' enables nothing.
                    Case "1-2"
                        LvlRequest = LblUchbnkKlass.Text
                        ' Convert.ToInt32 runs again for each test, so a 2 in column 0 is parsed
                        ' twice. A value that is not a number throws on the first test, before any
                        ' panel changes.
                        If (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 1) Then
                            PanChkKlasses01.Enabled = True
                            PanChkKlasses01.BackColor = Color.WhiteSmoke
                            ChkBox01a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 2) Then
                            PanChkKlasses02.Enabled = True
                            PanChkKlasses02.BackColor = Color.WhiteSmoke
                            ChkBox02a.Focus()
                        End If
                    ' Example: a 3 in column 0 fails the tests for 1 and 2 and then enables
                    ' PanChkKlasses03. The same text is parsed three times along the way.
                    Case "1-2-3-4"
                        LvlRequest = LblUchbnkKlass.Text
                        If (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 1) Then
                            PanChkKlasses01.Enabled = True
                            PanChkKlasses01.BackColor = Color.WhiteSmoke
                            ChkBox01a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 2) Then
                            PanChkKlasses02.Enabled = True
                            PanChkKlasses02.BackColor = Color.WhiteSmoke
                            ChkBox02a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 3) Then
                            PanChkKlasses03.Enabled = True
                            PanChkKlasses03.BackColor = Color.WhiteSmoke
                            ChkBox03a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 4) Then
                            PanChkKlasses04.Enabled = True
                            PanChkKlasses04.BackColor = Color.WhiteSmoke
                            ChkBox04a.Focus()
                        End If
                    ' Only the range texts written as Case labels are handled. A text such as 2-3
                    ' or 9-10 matches no Case.
                    Case "2"
                        LvlRequest = LblUchbnkKlass.Text
                        PanChkKlasses02.Enabled = True
                        PanChkKlasses02.BackColor = Color.WhiteSmoke
                        ChkBox02a.Focus()
                    Case "3"
                        LvlRequest = LblUchbnkKlass.Text
                        PanChkKlasses03.Enabled = True
                        PanChkKlasses03.BackColor = Color.WhiteSmoke
                        ChkBox03a.Focus()
                    ' Same pattern for 3-4. Column 0 must hold 3 or 4 for a panel to be enabled.
                    Case "3-4"
                        LvlRequest = LblUchbnkKlass.Text
                        If (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 3) Then
                            PanChkKlasses03.Enabled = True
                            PanChkKlasses03.BackColor = Color.WhiteSmoke
                            ChkBox03a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 4) Then
                            PanChkKlasses04.Enabled = True
                            PanChkKlasses04.BackColor = Color.WhiteSmoke
                            ChkBox04a.Focus()
                        End If
                    Case "4"
                        LvlRequest = LblUchbnkKlass.Text
                        PanChkKlasses04.Enabled = True
                        PanChkKlasses04.BackColor = Color.WhiteSmoke
                        ChkBox04a.Focus()
                    ' Example: a 4-5 row with a 5 in column 0 fails the test for 4, enables
                    ' PanChkKlasses05 and focuses ChkBox05a.
                    Case "4-5"
                        LvlRequest = LblUchbnkKlass.Text
                        If (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 4) Then
                            PanChkKlasses04.Enabled = True
                            PanChkKlasses04.BackColor = Color.WhiteSmoke
                            ChkBox04a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 5) Then
                            PanChkKlasses05.Enabled = True
                            PanChkKlasses05.BackColor = Color.WhiteSmoke
                            ChkBox05a.Focus()
                        End If
                    Case "5"
                        LvlRequest = LblUchbnkKlass.Text
                        PanChkKlasses05.Enabled = True
                        PanChkKlasses05.BackColor = Color.WhiteSmoke
                        ChkBox05a.Focus()
                    Case "5-6"
                        LvlRequest = LblUchbnkKlass.Text
                        If (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 5) Then
                            PanChkKlasses05.Enabled = True
                            PanChkKlasses05.BackColor = Color.WhiteSmoke
                            ChkBox05a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 6) Then
                            PanChkKlasses06.Enabled = True
                            PanChkKlasses06.BackColor = Color.WhiteSmoke
                            ChkBox06a.Focus()
                        End If
                    ' Example: a 5-6-7 row with a 7 in column 0 enables only the grade 7 panel.
                    ' The grade 5 and 6 panels keep whatever state they already had.
                    Case "5-6-7"
                        LvlRequest = LblUchbnkKlass.Text
                        If (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 5) Then
                            PanChkKlasses05.Enabled = True
                            PanChkKlasses05.BackColor = Color.WhiteSmoke
                            ChkBox05a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 6) Then
                            PanChkKlasses06.Enabled = True
                            PanChkKlasses06.BackColor = Color.WhiteSmoke
                            ChkBox06a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 7) Then
                            PanChkKlasses07.Enabled = True
                            PanChkKlasses07.BackColor = Color.WhiteSmoke
                            ChkBox07a.Focus()
                        End If
                    ' The widest range here covers five grades, 5 to 9, tried in order. A 9 in
                    ' column 0 is parsed five times before PanChkKlasses09 is enabled.
                    Case "5-6-7-8-9"
                        LvlRequest = LblUchbnkKlass.Text
                        If (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 5) Then
                            PanChkKlasses05.Enabled = True
                            PanChkKlasses05.BackColor = Color.WhiteSmoke
                            ChkBox05a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 6) Then
                            PanChkKlasses06.Enabled = True
                            PanChkKlasses06.BackColor = Color.WhiteSmoke
                            ChkBox06a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 7) Then
                            PanChkKlasses07.Enabled = True
                            PanChkKlasses07.BackColor = Color.WhiteSmoke
                            ChkBox07a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 8) Then
                            PanChkKlasses08.Enabled = True
                            PanChkKlasses08.BackColor = Color.WhiteSmoke
                            ChkBox08a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 9) Then
                            PanChkKlasses09.Enabled = True
                            PanChkKlasses09.BackColor = Color.WhiteSmoke
                            ChkBox09a.Focus()
                        End If
                    Case "6"
                        LvlRequest = LblUchbnkKlass.Text
                        PanChkKlasses06.Enabled = True
                        PanChkKlasses06.BackColor = Color.WhiteSmoke
                        ChkBox06a.Focus()
                    Case "6-7"
                        LvlRequest = LblUchbnkKlass.Text
                        If (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 6) Then
                            PanChkKlasses06.Enabled = True
                            PanChkKlasses06.BackColor = Color.WhiteSmoke
                            ChkBox06a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 7) Then
                            PanChkKlasses07.Enabled = True
                            PanChkKlasses07.BackColor = Color.WhiteSmoke
                            ChkBox07a.Focus()
                        End If
                    Case "7"
                        LvlRequest = LblUchbnkKlass.Text
                        PanChkKlasses07.Enabled = True
                        PanChkKlasses07.BackColor = Color.WhiteSmoke
                        ChkBox07a.Focus()
                    ' Example: a 7-8 row with an 8 in column 0 enables PanChkKlasses08. A 9 in
                    ' column 0 enables nothing for this range.
                    Case "7-8"
                        LvlRequest = LblUchbnkKlass.Text
                        If (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 7) Then
                            PanChkKlasses07.Enabled = True
                            PanChkKlasses07.BackColor = Color.WhiteSmoke
                            ChkBox07a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 8) Then
                            PanChkKlasses08.Enabled = True
                            PanChkKlasses08.BackColor = Color.WhiteSmoke
                            ChkBox08a.Focus()
                        End If
                    ' Same pattern for 7-8-9, with three tests. A 6 in column 0 fails all three
                    ' and enables nothing.
                    Case "7-8-9"
                        LvlRequest = LblUchbnkKlass.Text
                        If (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 7) Then
                            PanChkKlasses07.Enabled = True
                            PanChkKlasses07.BackColor = Color.WhiteSmoke
                            ChkBox07a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 8) Then
                            PanChkKlasses08.Enabled = True
                            PanChkKlasses08.BackColor = Color.WhiteSmoke
                            ChkBox08a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 9) Then
                            PanChkKlasses09.Enabled = True
                            PanChkKlasses09.BackColor = Color.WhiteSmoke
                            ChkBox09a.Focus()
                        End If
                    Case "8"
                        LvlRequest = LblUchbnkKlass.Text
                        PanChkKlasses08.Enabled = True
                        PanChkKlasses08.BackColor = Color.WhiteSmoke
                        ChkBox08a.Focus()
                    ' Example: an 8-9 row with a 9 in column 0 enables PanChkKlasses09 and focuses
                    ' ChkBox09a.
                    Case "8-9"
                        LvlRequest = LblUchbnkKlass.Text
                        If (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 8) Then
                            PanChkKlasses08.Enabled = True
                            PanChkKlasses08.BackColor = Color.WhiteSmoke
                            ChkBox08a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 9) Then
                            PanChkKlasses09.Enabled = True
                            PanChkKlasses09.BackColor = Color.WhiteSmoke
                            ChkBox09a.Focus()
                        End If
                    Case "9"
                        LvlRequest = LblUchbnkKlass.Text
                        PanChkKlasses09.Enabled = True
                        PanChkKlasses09.BackColor = Color.WhiteSmoke
                        ChkBox09a.Focus()
                    Case "10"
                        LvlRequest = LblUchbnkKlass.Text
                        PanChkKlasses10.Enabled = True
                        PanChkKlasses10.BackColor = Color.WhiteSmoke
                        ChkBox10a.Focus()
                    ' 10-11 is the only range above grade 9. An 11 in column 0 enables
                    ' PanChkKlasses11.
                    Case "10-11"
                        LvlRequest = LblUchbnkKlass.Text
                        If (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 10) Then
                            PanChkKlasses10.Enabled = True
                            PanChkKlasses10.BackColor = Color.WhiteSmoke
                            ChkBox10a.Focus()
                        ElseIf (Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text) = 11) Then
                            PanChkKlasses11.Enabled = True
                            PanChkKlasses11.BackColor = Color.WhiteSmoke
                            ChkBox11a.Focus()
                        End If
                    Case "11"
                        LvlRequest = LblUchbnkKlass.Text
                        PanChkKlasses11.Enabled = True
                        PanChkKlasses11.BackColor = Color.WhiteSmoke
                        ChkBox11a.Focus()
                    ' Grade 12 has only this single case. No range text in this Select reaches
                    ' grade 12.
                    Case "12"
                        LvlRequest = LblUchbnkKlass.Text
                        PanChkKlasses12.Enabled = True
                        PanChkKlasses12.BackColor = Color.WhiteSmoke
                        ChkBox12a.Focus()
                End Select
                ' Repaints the enabled panel and the moved focus before the database queries. The
                ' queries run on the UI thread and freeze the form until they finish.
                Application.DoEvents()
                ' Auto mode only: ticks the classes already linked to this textbook and sums their
                ' pupils. In manual mode nothing is ticked here, and the enabled BttNextUchbnk is
                ' left for the user.
                If (vAutoModeUMK = -1) Then
                    ' OleDb binds ? placeholders by position, not by name, so the three
                    ' AddWithValue calls must stay in the order title, author, grade. The grade is
                    ' matched as the full text, for example "5-6-7", not as the row's grade
                    ' number.
                    Dim SqlZapros3 As String = "SELECT [SchoolBook].[id] FROM [SchoolBook] INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id] WHERE [FPU].[title]=? And [FPU].[autor]=? And [FPU].[klass]=?"
                    ' The second argument must be an OleDbConnection. Fill opens a closed
                    ' connection and closes it again afterwards, so no Open call is needed here.
                    Dim Command3 As New OleDbCommand(SqlZapros3, VariablesKit.LclConStr)
                    ' The label text goes to the provider exactly as it appears in the list, with
                    ' no trimming. Any extra space in the list column becomes part of the value
                    ' matched against FPU.
                    Command3.Parameters.AddWithValue("?", LblUchbnkName.Text)
                    Command3.Parameters.AddWithValue("?", LblUchbnkAutor.Text)
                    Command3.Parameters.AddWithValue("?", LblUchbnkKlass.Text)
                    ' The adapter takes its connection from Command3. DATBL2 ends up with one
                    ' column, the SchoolBook id, and one row for each stock record of this
                    ' textbook.
                    Dim Dataadapter1 As New OleDbDataAdapter(Command3)
                    Dim DATBL2 As New DataTable
                    ' A textbook with no matching SchoolBook row leaves DATBL2 empty, and nothing
                    ' is ticked for it.
                    Dataadapter1.Fill(DATBL2)
                    ' KlasOld spans every SchoolBook id of this textbook and holds only the last
                    ' class name seen, so only a name that repeats the one just before it is
                    ' skipped. With rows 5А, 5А, 5Б the second 5А adds nothing. With 5А, 5Б, 5А
                    ' the count for 5А is added twice. Neither query has an ORDER BY, so which
                    ' repeats sit next to each other depends on the order the provider returns.
                    Dim KlasOld As String = ""
                    ' Ia3 runs over the SchoolBook ids of this textbook. When there are no ids the
                    ' loop body never runs, and the walk goes straight on to NextUchbnk.
                    Dim Ia3 As Integer
                    For Ia3 = 0 To DATBL2.Rows.Count - 1 Step 1
                        ' Runs one query per SchoolBook id, so the classes linked to every copy of
                        ' this textbook reach the checks below.
                        Dim SqlZapros4 As String = "SELECT [KlassCard].[klass] FROM [KlassCard] WHERE [KlassCard].[uchbnid]=?"
                        ' The command is built fresh for every id, with a single ? bound to that
                        ' id. One class list is fetched for each stock record.
                        Dim Command4 As New OleDbCommand(SqlZapros4, VariablesKit.LclConStr)
                        ' The id goes in as the object read from DATBL2, so the parameter takes
                        ' the type of that column rather than a string.
                        Command4.Parameters.AddWithValue("?", DATBL2(Ia3)(0))
                        Dim Dataadapter2 As New OleDbDataAdapter(Command4)
                        Dim DATBL3 As New DataTable
                        ' One query per id means a textbook with three SchoolBook rows costs three
                        ' extra database round trips before NextUchbnk runs.
                        Dataadapter2.Fill(DATBL3)
                        Dim Ia4 As Integer
                        For Ia4 = 0 To DATBL3.Rows.Count - 1 Step 1
                            ' Assigning DBNull to a String throws InvalidCastException, so klass
                            ' must not be NULL in these rows.
                            Dim NameKlas As String = DATBL3(Ia4)(0)
                            ' The comparison is on the whole text, so "5А" and "5А " count as
                            ' different names, and both pass this test.
                            If (KlasOld = NameKlas) Then
                                ' Jumps to the label just before Next Ia4, acting as Continue For:
                                ' a repeated name gets no tick, no count and no pause.
                                GoTo ColtourErr3
                            Else
                                ' Only the latest name is remembered. That is why the skip catches
                                ' only repeats that sit next to each other.
                                KlasOld = NameKlas
                            End If
                            ' The blocks below tick a class only when its grade panel is enabled,
                            ' so classes of other grades returned by the query are ignored. Each
                            ' match adds that class's pupil count to the number shown in
                            ' LblUchnAllKolvo. For example, a label of 25 and 27 pupils in 5Б
                            ' gives 52. The label must hold an integer string, since
                            ' Convert.ToInt32 throws FormatException on empty or other text. It is
                            ' not reset in this method, so the sum builds on whatever it already
                            ' shows. The count is added on every match, even when the box was
                            ' already ticked. Only letters А to Д are handled for grades 0 and 12,
                            ' and А to Е for grades 1 to 11. Names with later letters get neither
                            ' a tick nor a count.
                            If (NameKlas = "0А" And PanChkKlasses00.Enabled = True) Then
                                ' Example with the label showing 0: a linked class 0А with 22
                                ' pupils ticks ChkBox00a and sets the label to 22.
                                ChkBox00a.Checked = True
                                ' The Integer sum is turned back into text by implicit conversion
                                ' when it is assigned to Text. After the first match the label
                                ' holds a whole number written in digits, which the next match can
                                ' parse again.
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(0, 0)
                            ElseIf (NameKlas = "0Б" And PanChkKlasses00.Enabled = True) Then
                                ChkBox00b.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(0, 1)
                            ElseIf (NameKlas = "0В" And PanChkKlasses00.Enabled = True) Then
                                ChkBox00v.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(0, 2)
                            ElseIf (NameKlas = "0Г" And PanChkKlasses00.Enabled = True) Then
                                ChkBox00g.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(0, 3)
                            ElseIf (NameKlas = "0Д" And PanChkKlasses00.Enabled = True) Then
                                ChkBox00d.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(0, 4)
                            End If

                            ' Each grade has its own If chain, so every name passes through all
                            ' thirteen chains. Each branch tests a different name, so at most one
                            ' branch in the whole set can match.
                            If (NameKlas = "1А" And PanChkKlasses01.Enabled = True) Then
                                ' Setting Checked raises CheckedChanged only when the value
                                ' actually changes. A box that is already ticked raises nothing,
                                ' but the next line still adds its count.
                                ChkBox01a.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(1, 0)
                            ElseIf (NameKlas = "1Б" And PanChkKlasses01.Enabled = True) Then
                                ChkBox01b.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(1, 1)
                            ElseIf (NameKlas = "1В" And PanChkKlasses01.Enabled = True) Then
                                ChkBox01v.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(1, 2)
                            ElseIf (NameKlas = "1Г" And PanChkKlasses01.Enabled = True) Then
                                ChkBox01g.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(1, 3)
                            ElseIf (NameKlas = "1Д" And PanChkKlasses01.Enabled = True) Then
                                ChkBox01d.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(1, 4)
                            ElseIf (NameKlas = "1Е" And PanChkKlasses01.Enabled = True) Then
                                ChkBox01e.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(1, 5)
                            End If

                            If (NameKlas = "2А" And PanChkKlasses02.Enabled = True) Then
                                ChkBox02a.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(2, 0)
                            ElseIf (NameKlas = "2Б" And PanChkKlasses02.Enabled = True) Then
                                ChkBox02b.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(2, 1)
                            ElseIf (NameKlas = "2В" And PanChkKlasses02.Enabled = True) Then
                                ChkBox02v.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(2, 2)
                            ElseIf (NameKlas = "2Г" And PanChkKlasses02.Enabled = True) Then
                                ChkBox02g.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(2, 3)
                            ElseIf (NameKlas = "2Д" And PanChkKlasses02.Enabled = True) Then
                                ChkBox02d.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(2, 4)
                            ElseIf (NameKlas = "2Е" And PanChkKlasses02.Enabled = True) Then
                                ChkBox02e.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(2, 5)
                            End If

                            If (NameKlas = "3А" And PanChkKlasses03.Enabled = True) Then
                                ChkBox03a.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(3, 0)
                            ElseIf (NameKlas = "3Б" And PanChkKlasses03.Enabled = True) Then
                                ChkBox03b.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(3, 1)
                            ElseIf (NameKlas = "3В" And PanChkKlasses03.Enabled = True) Then
                                ChkBox03v.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(3, 2)
                            ElseIf (NameKlas = "3Г" And PanChkKlasses03.Enabled = True) Then
                                ChkBox03g.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(3, 3)
                            ElseIf (NameKlas = "3Д" And PanChkKlasses03.Enabled = True) Then
                                ChkBox03d.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(3, 4)
                            ElseIf (NameKlas = "3Е" And PanChkKlasses03.Enabled = True) Then
                                ChkBox03e.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(3, 5)
                            End If

                            If (NameKlas = "4А" And PanChkKlasses04.Enabled = True) Then
                                ChkBox04a.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(4, 0)
                            ElseIf (NameKlas = "4Б" And PanChkKlasses04.Enabled = True) Then
                                ChkBox04b.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(4, 1)
                            ElseIf (NameKlas = "4В" And PanChkKlasses04.Enabled = True) Then
                                ChkBox04v.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(4, 2)
                            ElseIf (NameKlas = "4Г" And PanChkKlasses04.Enabled = True) Then
                                ChkBox04g.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(4, 3)
                            ElseIf (NameKlas = "4Д" And PanChkKlasses04.Enabled = True) Then
                                ChkBox04d.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(4, 4)
                            ElseIf (NameKlas = "4Е" And PanChkKlasses04.Enabled = True) Then
                                ChkBox04e.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(4, 5)
                            End If

                            ' Example: a 5-6-7 textbook with a 5 in column 0, the label at 0, and
                            ' linked classes 5А (28), 5Б (27) and 6А (30). Only PanChkKlasses05
                            ' was enabled for this row, so 5А brings the label to 28 and 5Б to 55.
                            ' 6А is ignored unless the grade 6 panel is also enabled at that
                            ' moment.
                            If (NameKlas = "5А" And PanChkKlasses05.Enabled = True) Then
                                ChkBox05a.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(5, 0)
                            ElseIf (NameKlas = "5Б" And PanChkKlasses05.Enabled = True) Then
                                ChkBox05b.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(5, 1)
                            ElseIf (NameKlas = "5В" And PanChkKlasses05.Enabled = True) Then
                                ChkBox05v.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(5, 2)
                            ElseIf (NameKlas = "5Г" And PanChkKlasses05.Enabled = True) Then
                                ChkBox05g.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(5, 3)
                            ElseIf (NameKlas = "5Д" And PanChkKlasses05.Enabled = True) Then
                                ChkBox05d.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(5, 4)
                            ElseIf (NameKlas = "5Е" And PanChkKlasses05.Enabled = True) Then
                                ' 5Е, at index 5, is the last letter ticked for grade 5. Classes
                                ' 5Ж to 5К were given pupil counts earlier but have no box here.
                                ChkBox05e.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(5, 5)
                            End If

                            If (NameKlas = "6А" And PanChkKlasses06.Enabled = True) Then
                                ChkBox06a.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(6, 0)
                            ElseIf (NameKlas = "6Б" And PanChkKlasses06.Enabled = True) Then
                                ChkBox06b.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(6, 1)
                            ElseIf (NameKlas = "6В" And PanChkKlasses06.Enabled = True) Then
                                ChkBox06v.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(6, 2)
                            ElseIf (NameKlas = "6Г" And PanChkKlasses06.Enabled = True) Then
                                ChkBox06g.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(6, 3)
                            ElseIf (NameKlas = "6Д" And PanChkKlasses06.Enabled = True) Then
                                ChkBox06d.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(6, 4)
                            ElseIf (NameKlas = "6Е" And PanChkKlasses06.Enabled = True) Then
                                ChkBox06e.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(6, 5)
                            End If

                            If (NameKlas = "7А" And PanChkKlasses07.Enabled = True) Then
                                ChkBox07a.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(7, 0)
                            ElseIf (NameKlas = "7Б" And PanChkKlasses07.Enabled = True) Then
                                ChkBox07b.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(7, 1)
                            ElseIf (NameKlas = "7В" And PanChkKlasses07.Enabled = True) Then
                                ChkBox07v.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(7, 2)
                            ElseIf (NameKlas = "7Г" And PanChkKlasses07.Enabled = True) Then
                                ChkBox07g.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(7, 3)
                            ElseIf (NameKlas = "7Д" And PanChkKlasses07.Enabled = True) Then
                                ChkBox07d.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(7, 4)
                            ElseIf (NameKlas = "7Е" And PanChkKlasses07.Enabled = True) Then
                                ChkBox07e.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(7, 5)
                            End If

                            If (NameKlas = "8А" And PanChkKlasses08.Enabled = True) Then
                                ChkBox08a.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(8, 0)
                            ElseIf (NameKlas = "8Б" And PanChkKlasses08.Enabled = True) Then
                                ChkBox08b.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(8, 1)
                            ElseIf (NameKlas = "8В" And PanChkKlasses08.Enabled = True) Then
                                ChkBox08v.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(8, 2)
                            ElseIf (NameKlas = "8Г" And PanChkKlasses08.Enabled = True) Then
                                ChkBox08g.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(8, 3)
                            ElseIf (NameKlas = "8Д" And PanChkKlasses08.Enabled = True) Then
                                ChkBox08d.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(8, 4)
                            ElseIf (NameKlas = "8Е" And PanChkKlasses08.Enabled = True) Then
                                ChkBox08e.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(8, 5)
                            End If

                            ' For a 7-8-9 textbook with a 9 in column 0, only grade 9 names can
                            ' tick in this chain, and names of other grades tick only if their
                            ' panels are still enabled.
                            If (NameKlas = "9А" And PanChkKlasses09.Enabled = True) Then
                                ChkBox09a.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(9, 0)
                            ElseIf (NameKlas = "9Б" And PanChkKlasses09.Enabled = True) Then
                                ChkBox09b.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(9, 1)
                            ElseIf (NameKlas = "9В" And PanChkKlasses09.Enabled = True) Then
                                ChkBox09v.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(9, 2)
                            ElseIf (NameKlas = "9Г" And PanChkKlasses09.Enabled = True) Then
                                ChkBox09g.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(9, 3)
                            ElseIf (NameKlas = "9Д" And PanChkKlasses09.Enabled = True) Then
                                ChkBox09d.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(9, 4)
                            ElseIf (NameKlas = "9Е" And PanChkKlasses09.Enabled = True) Then
                                ChkBox09e.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(9, 5)
                            End If

                            ' Two-digit grades are tested by their full names, so "10А" is never
                            ' confused with "1А" here.
                            If (NameKlas = "10А" And PanChkKlasses10.Enabled = True) Then
                                ChkBox10a.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(10, 0)
                            ElseIf (NameKlas = "10Б" And PanChkKlasses10.Enabled = True) Then
                                ChkBox10b.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(10, 1)
                            ElseIf (NameKlas = "10В" And PanChkKlasses10.Enabled = True) Then
                                ChkBox10v.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(10, 2)
                            ElseIf (NameKlas = "10Г" And PanChkKlasses10.Enabled = True) Then
                                ChkBox10g.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(10, 3)
                            ElseIf (NameKlas = "10Д" And PanChkKlasses10.Enabled = True) Then
                                ChkBox10d.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(10, 4)
                            ElseIf (NameKlas = "10Е" And PanChkKlasses10.Enabled = True) Then
                                ChkBox10e.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(10, 5)
                            End If

                            If (NameKlas = "11А" And PanChkKlasses11.Enabled = True) Then
                                ChkBox11a.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(11, 0)
                            ElseIf (NameKlas = "11Б" And PanChkKlasses11.Enabled = True) Then
                                ChkBox11b.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(11, 1)
                            ElseIf (NameKlas = "11В" And PanChkKlasses11.Enabled = True) Then
                                ChkBox11v.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(11, 2)
                            ElseIf (NameKlas = "11Г" And PanChkKlasses11.Enabled = True) Then
                                ChkBox11g.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(11, 3)
                            ElseIf (NameKlas = "11Д" And PanChkKlasses11.Enabled = True) Then
                                ChkBox11d.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(11, 4)
                            ElseIf (NameKlas = "11Е" And PanChkKlasses11.Enabled = True) Then
                                ChkBox11e.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(11, 5)
                            End If

                            ' Grade 12 uses the same five letters as grade 0. A name such as 12Е
                            ' passes every chain without a match.
                            If (NameKlas = "12А" And PanChkKlasses12.Enabled = True) Then
                                ChkBox12a.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(12, 0)
                            ElseIf (NameKlas = "12Б" And PanChkKlasses12.Enabled = True) Then
                                ChkBox12b.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(12, 1)
                            ElseIf (NameKlas = "12В" And PanChkKlasses12.Enabled = True) Then
                                ChkBox12v.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(12, 2)
                            ElseIf (NameKlas = "12Г" And PanChkKlasses12.Enabled = True) Then
                                ChkBox12g.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(12, 3)
                            ElseIf (NameKlas = "12Д" And PanChkKlasses12.Enabled = True) Then
                                ChkBox12d.Checked = True
                                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + KlassUchnkKolvo(12, 4)
                            End If
                            ' Runs after each class row not skipped as a repeat, whether or not it
                            ' matched, so each tick shows on screen. Sleep blocks the UI thread
                            ' for 100 ms per row, so six linked classes cost about 0.6 s. The
                            ' DoEvents calls on either side repaint before and after the pause.
                            Application.DoEvents()
                            System.Threading.Thread.Sleep(100)
                            Application.DoEvents()
' The label has to stay directly before Next Ia4. If it sat after Next, a repeated name would end
' the inner loop instead of moving on to the next class.
ColtourErr3:
                        Next Ia4
                    Next Ia3
                    ' Called once per textbook after all its classes are handled, and only in auto
                    ' mode.
                    NextUchbnk()
                End If
                ' WiteAction1 was set False at the top of this item, and nothing in this method
                ' sets it True, so this loop ends only when another handler does. DoEvents keeps
                ' the form painting and taking clicks meanwhile. It also lets other handlers of
                ' this form, including this one, run and change the shared fields before the next
                ' item.
                Do Until WiteAction1 = True
                    ' The loop has no pause of its own. The thread keeps cycling through DoEvents
                    ' until another handler sets the flag.
                    Application.DoEvents()
                Loop
                ' FormClossed is checked only after the wait ends, so closing the form takes
                ' effect the next time WiteAction1 turns True. Leaving here skips the final button
                ' and label changes and the automatic report.
                If (FormClossed = True) Then Exit Sub
            Else
                ' Keeps Iteration counting textbook rows only.
                Pass = Pass + 1
            End If
        Next Ib
        ' Reached only when every row has been walked without the form closing.
        BttNextUchbnk.Enabled = False
        ' In manual mode the walk ends here with this button enabled for the user. In auto mode it
        ' is clicked just below.
        BttCreateReport.Enabled = True
        ' The three textbook labels are hidden. LblUchbnkPredmet, filled at the same point in the
        ' walk, is left as it is.
        LblUchbnkName.Visible = False
        LblUchbnkAutor.Visible = False
        LblUchbnkKlass.Visible = False
        ' LblCreateOtchet takes the place of the hidden textbook labels and is drawn in
        ' MediumBlue.
        LblCreateOtchet.Visible = True
        LblCreateOtchet.ForeColor = Color.MediumBlue
        ' The mode marker is read again here, after the whole walk. Nothing in this method changes
        ' it after the opening dialog, but other handlers that ran during the DoEvents calls could
        ' have changed it.
        If (vAutoModeUMK = -1) Then
            ' PerformClick raises Click only on a button that can be selected, meaning visible and
            ' enabled, so it has to follow enabling BttCreateReport.
            BttCreateReport.PerformClick()
        End If
    End Sub
End Class
