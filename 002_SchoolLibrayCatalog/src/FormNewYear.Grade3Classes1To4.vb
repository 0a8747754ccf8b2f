' Reacts to four radio buttons, each of which picks a count from 1 to 4 of active rows in a block
' of ten numbered rows. Every row has labels, two combo boxes and, when LitersLine is False, a
' manual-entry text box. Each handler stores the count in the form-level field Class3 and enables
' rows 01 up to that count. It then disables the remaining rows and blanks the combo boxes of
' those disabled rows, so Class3 always matches the number of enabled rows. The handlers share
' only Class3, LitersLine, BttListLoad and the controls, and they do not depend on being called in
' any order.
Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selecting this button means one active row: Class3 becomes 1, row 01 is enabled and rows 02
    ''' to 10 are disabled and emptied, while row 01 keeps whatever it already held.
    ''' </summary>
    Private Sub RBtt3s01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt3s01.CheckedChanged
        ' CheckedChanged fires both when this button becomes checked and when it becomes
        ' unchecked, so BttListLoad is turned off on either change, while everything below runs
        ' only for the newly checked button.
        BttListLoad.Enabled = False
        ' Without this guard, the handler of the button being unchecked would also rewrite Class3
        ' and the row states, and the result would depend on which event fired last.
        If RBtt3s01.Checked Then
            ' Class3 always ends up equal to the number of rows enabled below, here one, so any
            ' code that reads it can treat rows 01 up to Class3 as the active ones.
            Class3 = 1

            ' Row 01 is enabled by every handler in this file, so at least one row is always
            ' active once any count has been chosen.
            LblKlassNum3s01.Enabled = True
            LblLiter3s01.Enabled = True
            LblUchnKlv3s01.Enabled = True
            CmBxUchnKlv3s01.Enabled = True
            LblPrepod3s01.Enabled = True
            CmBxPrepod3s01.Enabled = True

            ' Every row above the chosen count is disabled label by label and combo by combo; rows
            ' 02 to 10 here, so nine rows of six controls each go grey.
            LblKlassNum3s02.Enabled = False
            LblLiter3s02.Enabled = False
            LblUchnKlv3s02.Enabled = False
            CmBxUchnKlv3s02.Enabled = False
            LblPrepod3s02.Enabled = False
            CmBxPrepod3s02.Enabled = False

            LblKlassNum3s03.Enabled = False
            LblLiter3s03.Enabled = False
            LblUchnKlv3s03.Enabled = False
            CmBxUchnKlv3s03.Enabled = False
            LblPrepod3s03.Enabled = False
            CmBxPrepod3s03.Enabled = False

            LblKlassNum3s04.Enabled = False
            LblLiter3s04.Enabled = False
            LblUchnKlv3s04.Enabled = False
            CmBxUchnKlv3s04.Enabled = False
            LblPrepod3s04.Enabled = False
            CmBxPrepod3s04.Enabled = False

            LblKlassNum3s05.Enabled = False
            LblLiter3s05.Enabled = False
            LblUchnKlv3s05.Enabled = False
            CmBxUchnKlv3s05.Enabled = False
            LblPrepod3s05.Enabled = False
            CmBxPrepod3s05.Enabled = False

            LblKlassNum3s06.Enabled = False
            LblLiter3s06.Enabled = False
            LblUchnKlv3s06.Enabled = False
            CmBxUchnKlv3s06.Enabled = False
            LblPrepod3s06.Enabled = False
            CmBxPrepod3s06.Enabled = False

            LblKlassNum3s07.Enabled = False
            LblLiter3s07.Enabled = False
            LblUchnKlv3s07.Enabled = False
            CmBxUchnKlv3s07.Enabled = False
            LblPrepod3s07.Enabled = False
            CmBxPrepod3s07.Enabled = False

            LblKlassNum3s08.Enabled = False
            LblLiter3s08.Enabled = False
            LblUchnKlv3s08.Enabled = False
            CmBxUchnKlv3s08.Enabled = False
            LblPrepod3s08.Enabled = False
            CmBxPrepod3s08.Enabled = False

            LblKlassNum3s09.Enabled = False
            LblLiter3s09.Enabled = False
            LblUchnKlv3s09.Enabled = False
            CmBxUchnKlv3s09.Enabled = False
            LblPrepod3s09.Enabled = False
            CmBxPrepod3s09.Enabled = False

            LblKlassNum3s10.Enabled = False
            LblLiter3s10.Enabled = False
            LblUchnKlv3s10.Enabled = False
            CmBxUchnKlv3s10.Enabled = False
            LblPrepod3s10.Enabled = False
            CmBxPrepod3s10.Enabled = False

            ' When LitersLine is True the manual text boxes are left exactly as they were; only
            ' when it is False does their enabled state follow the chosen count, here enabling
            ' only the box of row 01.
            If Not LitersLine Then
                TxtBxLitMnl03s01.Enabled = True
                TxtBxLitMnl03s02.Enabled = False
                TxtBxLitMnl03s03.Enabled = False
                TxtBxLitMnl03s04.Enabled = False
                TxtBxLitMnl03s05.Enabled = False
                TxtBxLitMnl03s06.Enabled = False
                TxtBxLitMnl03s07.Enabled = False
                TxtBxLitMnl03s08.Enabled = False
                TxtBxLitMnl03s09.Enabled = False
                TxtBxLitMnl03s10.Enabled = False
            End If

            ' The disabled rows are also emptied, so a value typed or chosen earlier cannot stay
            ' hidden in a greyed-out row; for example, after picking 3 and then 1, rows 02 and 03
            ' come back empty when 3 is picked again.
            CmBxUchnKlv3s02.Text = ""
            CmBxUchnKlv3s03.Text = ""
            CmBxUchnKlv3s04.Text = ""
            CmBxUchnKlv3s05.Text = ""
            CmBxUchnKlv3s06.Text = ""
            CmBxUchnKlv3s07.Text = ""
            CmBxUchnKlv3s08.Text = ""
            CmBxUchnKlv3s09.Text = ""
            CmBxUchnKlv3s10.Text = ""

            ' The string "-1" is converted to the Integer -1 at run time by Visual Basic's
            ' implicit conversion; an index of -1 leaves the combo box with no selected item,
            ' which together with the emptied Text clears both the shown text and the selection.
            CmBxUchnKlv3s02.SelectedIndex = "-1"
            CmBxUchnKlv3s03.SelectedIndex = "-1"
            CmBxUchnKlv3s04.SelectedIndex = "-1"
            CmBxUchnKlv3s05.SelectedIndex = "-1"
            CmBxUchnKlv3s06.SelectedIndex = "-1"
            CmBxUchnKlv3s07.SelectedIndex = "-1"
            CmBxUchnKlv3s08.SelectedIndex = "-1"
            CmBxUchnKlv3s09.SelectedIndex = "-1"
            CmBxUchnKlv3s10.SelectedIndex = "-1"

            ' The second combo box of each disabled row is emptied in the same two steps as the
            ' count combo, first its Text and then its selection.
            CmBxPrepod3s02.Text = ""
            CmBxPrepod3s03.Text = ""
            CmBxPrepod3s04.Text = ""
            CmBxPrepod3s05.Text = ""
            CmBxPrepod3s06.Text = ""
            CmBxPrepod3s07.Text = ""
            CmBxPrepod3s08.Text = ""
            CmBxPrepod3s09.Text = ""
            CmBxPrepod3s10.Text = ""

            ' After this block every combo box in rows 02 to 10 is empty and unselected, while the
            ' text boxes of those rows keep their contents and are only disabled.
            CmBxPrepod3s02.SelectedIndex = "-1"
            CmBxPrepod3s03.SelectedIndex = "-1"
            CmBxPrepod3s04.SelectedIndex = "-1"
            CmBxPrepod3s05.SelectedIndex = "-1"
            CmBxPrepod3s06.SelectedIndex = "-1"
            CmBxPrepod3s07.SelectedIndex = "-1"
            CmBxPrepod3s08.SelectedIndex = "-1"
            CmBxPrepod3s09.SelectedIndex = "-1"
            CmBxPrepod3s10.SelectedIndex = "-1"

        End If
    End Sub
    ''' <summary>
    ''' Selecting this button means two active rows: Class3 becomes 2, rows 01 and 02 are enabled,
    ''' and rows 03 to 10 are disabled and emptied.
    ''' </summary>
    Private Sub RBtt3s02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt3s02.CheckedChanged
        ' As in the other handlers, the load button is disabled on both the checked and the
        ' unchecked transition of this radio button.
        BttListLoad.Enabled = False
        If RBtt3s02.Checked Then
            ' With a count of 2, the enable pattern below turns on exactly rows 01 and 02, which
            ' keeps Class3 in step with the visible rows.
            Class3 = 2

            ' Row 01 is re-enabled even though it may already be on, because the previous count
            ' could have come from any of the other buttons.
            LblKlassNum3s01.Enabled = True
            LblLiter3s01.Enabled = True
            LblUchnKlv3s01.Enabled = True
            CmBxUchnKlv3s01.Enabled = True
            LblPrepod3s01.Enabled = True
            CmBxPrepod3s01.Enabled = True

            ' Row 02 becomes active, and it may arrive empty if a smaller count cleared it before,
            ' for instance after switching from 2 to 1 and back.
            LblKlassNum3s02.Enabled = True
            LblLiter3s02.Enabled = True
            LblUchnKlv3s02.Enabled = True
            CmBxUchnKlv3s02.Enabled = True
            LblPrepod3s02.Enabled = True
            CmBxPrepod3s02.Enabled = True

            ' Rows 03 to 10 are disabled; going down from 3 or 4 to 2 disables rows that were
            ' active a moment ago.
            LblKlassNum3s03.Enabled = False
            LblLiter3s03.Enabled = False
            LblUchnKlv3s03.Enabled = False
            CmBxUchnKlv3s03.Enabled = False
            LblPrepod3s03.Enabled = False
            CmBxPrepod3s03.Enabled = False

            LblKlassNum3s04.Enabled = False
            LblLiter3s04.Enabled = False
            LblUchnKlv3s04.Enabled = False
            CmBxUchnKlv3s04.Enabled = False
            LblPrepod3s04.Enabled = False
            CmBxPrepod3s04.Enabled = False

            LblKlassNum3s05.Enabled = False
            LblLiter3s05.Enabled = False
            LblUchnKlv3s05.Enabled = False
            CmBxUchnKlv3s05.Enabled = False
            LblPrepod3s05.Enabled = False
            CmBxPrepod3s05.Enabled = False

            LblKlassNum3s06.Enabled = False
            LblLiter3s06.Enabled = False
            LblUchnKlv3s06.Enabled = False
            CmBxUchnKlv3s06.Enabled = False
            LblPrepod3s06.Enabled = False
            CmBxPrepod3s06.Enabled = False

            LblKlassNum3s07.Enabled = False
            LblLiter3s07.Enabled = False
            LblUchnKlv3s07.Enabled = False
            CmBxUchnKlv3s07.Enabled = False
            LblPrepod3s07.Enabled = False
            CmBxPrepod3s07.Enabled = False

            LblKlassNum3s08.Enabled = False
            LblLiter3s08.Enabled = False
            LblUchnKlv3s08.Enabled = False
            CmBxUchnKlv3s08.Enabled = False
            LblPrepod3s08.Enabled = False
            CmBxPrepod3s08.Enabled = False

            LblKlassNum3s09.Enabled = False
            LblLiter3s09.Enabled = False
            LblUchnKlv3s09.Enabled = False
            CmBxUchnKlv3s09.Enabled = False
            LblPrepod3s09.Enabled = False
            CmBxPrepod3s09.Enabled = False

            LblKlassNum3s10.Enabled = False
            LblLiter3s10.Enabled = False
            LblUchnKlv3s10.Enabled = False
            CmBxUchnKlv3s10.Enabled = False
            LblPrepod3s10.Enabled = False
            CmBxPrepod3s10.Enabled = False

            ' The manual text boxes follow the same count only when LitersLine is False, so boxes
            ' 01 and 02 are enabled and boxes 03 to 10 are disabled.
            If Not LitersLine Then
                TxtBxLitMnl03s01.Enabled = True
                TxtBxLitMnl03s02.Enabled = True
                TxtBxLitMnl03s03.Enabled = False
                TxtBxLitMnl03s04.Enabled = False
                TxtBxLitMnl03s05.Enabled = False
                TxtBxLitMnl03s06.Enabled = False
                TxtBxLitMnl03s07.Enabled = False
                TxtBxLitMnl03s08.Enabled = False
                TxtBxLitMnl03s09.Enabled = False
                TxtBxLitMnl03s10.Enabled = False
            End If

            ' Clearing starts at row 03, so rows 01 and 02 keep their values when the count drops
            ' from a larger number to 2.
            CmBxUchnKlv3s03.Text = ""
            CmBxUchnKlv3s04.Text = ""
            CmBxUchnKlv3s05.Text = ""
            CmBxUchnKlv3s06.Text = ""
            CmBxUchnKlv3s07.Text = ""
            CmBxUchnKlv3s08.Text = ""
            CmBxUchnKlv3s09.Text = ""
            CmBxUchnKlv3s10.Text = ""

            ' The string "-1" becomes the Integer -1 through implicit conversion, removing any
            ' selected item from the count combos of rows 03 to 10.
            CmBxUchnKlv3s03.SelectedIndex = "-1"
            CmBxUchnKlv3s04.SelectedIndex = "-1"
            CmBxUchnKlv3s05.SelectedIndex = "-1"
            CmBxUchnKlv3s06.SelectedIndex = "-1"
            CmBxUchnKlv3s07.SelectedIndex = "-1"
            CmBxUchnKlv3s08.SelectedIndex = "-1"
            CmBxUchnKlv3s09.SelectedIndex = "-1"
            CmBxUchnKlv3s10.SelectedIndex = "-1"

            ' The second combo of rows 03 to 10 is emptied the same way; a selection made there
            ' under count 3 or 4 is lost once 2 is chosen.
            CmBxPrepod3s03.Text = ""
            CmBxPrepod3s04.Text = ""
            CmBxPrepod3s05.Text = ""
            CmBxPrepod3s06.Text = ""
            CmBxPrepod3s07.Text = ""
            CmBxPrepod3s08.Text = ""
            CmBxPrepod3s09.Text = ""
            CmBxPrepod3s10.Text = ""

            ' Once this runs, only rows 01 and 02 can hold combo values, matching Class3 = 2.
            CmBxPrepod3s03.SelectedIndex = "-1"
            CmBxPrepod3s04.SelectedIndex = "-1"
            CmBxPrepod3s05.SelectedIndex = "-1"
            CmBxPrepod3s06.SelectedIndex = "-1"
            CmBxPrepod3s07.SelectedIndex = "-1"
            CmBxPrepod3s08.SelectedIndex = "-1"
            CmBxPrepod3s09.SelectedIndex = "-1"
            CmBxPrepod3s10.SelectedIndex = "-1"

        End If
    End Sub
    ''' <summary>
    ''' Selecting this button means three active rows: Class3 becomes 3, rows 01 to 03 are enabled,
    ''' and rows 04 to 10 are disabled and emptied.
    ''' </summary>
    Private Sub RBtt3s03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt3s03.CheckedChanged
        ' BttListLoad is disabled whether this button is gaining or losing its check.
        BttListLoad.Enabled = False
        If RBtt3s03.Checked Then
            ' Class3 = 3 matches the three rows enabled below; for example, moving from 4 to 3
            ' sets Class3 to 3 and empties row 04.
            Class3 = 3

            ' Rows 01 and 02 are switched on again regardless of their current state, so the
            ' result does not depend on which count was chosen before.
            LblKlassNum3s01.Enabled = True
            LblLiter3s01.Enabled = True
            LblUchnKlv3s01.Enabled = True
            CmBxUchnKlv3s01.Enabled = True
            LblPrepod3s01.Enabled = True
            CmBxPrepod3s01.Enabled = True

            LblKlassNum3s02.Enabled = True
            LblLiter3s02.Enabled = True
            LblUchnKlv3s02.Enabled = True
            CmBxUchnKlv3s02.Enabled = True
            LblPrepod3s02.Enabled = True
            CmBxPrepod3s02.Enabled = True

            ' Row 03 is the last active row for this count; its controls stay usable and keep
            ' their contents.
            LblKlassNum3s03.Enabled = True
            LblLiter3s03.Enabled = True
            LblUchnKlv3s03.Enabled = True
            CmBxUchnKlv3s03.Enabled = True
            LblPrepod3s03.Enabled = True
            CmBxPrepod3s03.Enabled = True

            ' Rows 04 to 10 are disabled; each row is the same group of six controls that the
            ' other handlers switch.
            LblKlassNum3s04.Enabled = False
            LblLiter3s04.Enabled = False
            LblUchnKlv3s04.Enabled = False
            CmBxUchnKlv3s04.Enabled = False
            LblPrepod3s04.Enabled = False
            CmBxPrepod3s04.Enabled = False

            LblKlassNum3s05.Enabled = False
            LblLiter3s05.Enabled = False
            LblUchnKlv3s05.Enabled = False
            CmBxUchnKlv3s05.Enabled = False
            LblPrepod3s05.Enabled = False
            CmBxPrepod3s05.Enabled = False

            LblKlassNum3s06.Enabled = False
            LblLiter3s06.Enabled = False
            LblUchnKlv3s06.Enabled = False
            CmBxUchnKlv3s06.Enabled = False
            LblPrepod3s06.Enabled = False
            CmBxPrepod3s06.Enabled = False

            LblKlassNum3s07.Enabled = False
            LblLiter3s07.Enabled = False
            LblUchnKlv3s07.Enabled = False
            CmBxUchnKlv3s07.Enabled = False
            LblPrepod3s07.Enabled = False
            CmBxPrepod3s07.Enabled = False

            LblKlassNum3s08.Enabled = False
            LblLiter3s08.Enabled = False
            LblUchnKlv3s08.Enabled = False
            CmBxUchnKlv3s08.Enabled = False
            LblPrepod3s08.Enabled = False
            CmBxPrepod3s08.Enabled = False

            LblKlassNum3s09.Enabled = False
            LblLiter3s09.Enabled = False
            LblUchnKlv3s09.Enabled = False
            CmBxUchnKlv3s09.Enabled = False
            LblPrepod3s09.Enabled = False
            CmBxPrepod3s09.Enabled = False

            LblKlassNum3s10.Enabled = False
            LblLiter3s10.Enabled = False
            LblUchnKlv3s10.Enabled = False
            CmBxUchnKlv3s10.Enabled = False
            LblPrepod3s10.Enabled = False
            CmBxPrepod3s10.Enabled = False

            ' With LitersLine False, text boxes 01 to 03 are enabled and 04 to 10 disabled; with
            ' LitersLine True none of them is touched here.
            If Not LitersLine Then
                TxtBxLitMnl03s01.Enabled = True
                TxtBxLitMnl03s02.Enabled = True
                TxtBxLitMnl03s03.Enabled = True
                TxtBxLitMnl03s04.Enabled = False
                TxtBxLitMnl03s05.Enabled = False
                TxtBxLitMnl03s06.Enabled = False
                TxtBxLitMnl03s07.Enabled = False
                TxtBxLitMnl03s08.Enabled = False
                TxtBxLitMnl03s09.Enabled = False
                TxtBxLitMnl03s10.Enabled = False
            End If

            ' Emptying starts at row 04, one row past the chosen count, so the three active rows
            ' keep what the user entered.
            CmBxUchnKlv3s04.Text = ""
            CmBxUchnKlv3s05.Text = ""
            CmBxUchnKlv3s06.Text = ""
            CmBxUchnKlv3s07.Text = ""
            CmBxUchnKlv3s08.Text = ""
            CmBxUchnKlv3s09.Text = ""
            CmBxUchnKlv3s10.Text = ""

            ' The "-1" strings convert implicitly to Integer -1, clearing the selection in the
            ' count combos of rows 04 to 10.
            CmBxUchnKlv3s04.SelectedIndex = "-1"
            CmBxUchnKlv3s05.SelectedIndex = "-1"
            CmBxUchnKlv3s06.SelectedIndex = "-1"
            CmBxUchnKlv3s07.SelectedIndex = "-1"
            CmBxUchnKlv3s08.SelectedIndex = "-1"
            CmBxUchnKlv3s09.SelectedIndex = "-1"
            CmBxUchnKlv3s10.SelectedIndex = "-1"

            ' The second combo of each disabled row is blanked, so no choice remains in rows the
            ' current count excludes.
            CmBxPrepod3s04.Text = ""
            CmBxPrepod3s05.Text = ""
            CmBxPrepod3s06.Text = ""
            CmBxPrepod3s07.Text = ""
            CmBxPrepod3s08.Text = ""
            CmBxPrepod3s09.Text = ""
            CmBxPrepod3s10.Text = ""

            ' After this block the combo contents of rows 04 to 10 are empty and unselected, in
            ' step with Class3 = 3.
            CmBxPrepod3s04.SelectedIndex = "-1"
            CmBxPrepod3s05.SelectedIndex = "-1"
            CmBxPrepod3s06.SelectedIndex = "-1"
            CmBxPrepod3s07.SelectedIndex = "-1"
            CmBxPrepod3s08.SelectedIndex = "-1"
            CmBxPrepod3s09.SelectedIndex = "-1"
            CmBxPrepod3s10.SelectedIndex = "-1"

        End If
    End Sub
    ''' <summary>
    ''' Selecting this button means four active rows: Class3 becomes 4, rows 01 to 04 are enabled,
    ''' and rows 05 to 10 are disabled and emptied; this is the largest count handled in this file.
    ''' </summary>
    Private Sub RBtt3s04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt3s04.CheckedChanged
        ' The load button is disabled on every transition of this radio button, just as in the
        ' handlers for counts 1 to 3.
        BttListLoad.Enabled = False
        If RBtt3s04.Checked Then
            ' Class3 = 4 matches the four rows enabled next; moving from 1 to 4 enables rows 02 to
            ' 04, which show empty combos if a smaller count cleared them earlier.
            Class3 = 4

            ' Rows 01 to 03 are enabled again so that their state is correct whichever count was
            ' active before.
            LblKlassNum3s01.Enabled = True
            LblLiter3s01.Enabled = True
            LblUchnKlv3s01.Enabled = True
            CmBxUchnKlv3s01.Enabled = True
            LblPrepod3s01.Enabled = True
            CmBxPrepod3s01.Enabled = True

            LblKlassNum3s02.Enabled = True
            LblLiter3s02.Enabled = True
            LblUchnKlv3s02.Enabled = True
            CmBxUchnKlv3s02.Enabled = True
            LblPrepod3s02.Enabled = True
            CmBxPrepod3s02.Enabled = True

            LblKlassNum3s03.Enabled = True
            LblLiter3s03.Enabled = True
            LblUchnKlv3s03.Enabled = True
            CmBxUchnKlv3s03.Enabled = True
            LblPrepod3s03.Enabled = True
            CmBxPrepod3s03.Enabled = True

            ' Row 04 is enabled only by this handler among the four here; the other three handlers
            ' disable and clear it.
            LblKlassNum3s04.Enabled = True
            LblLiter3s04.Enabled = True
            LblUchnKlv3s04.Enabled = True
            CmBxUchnKlv3s04.Enabled = True
            LblPrepod3s04.Enabled = True
            CmBxPrepod3s04.Enabled = True

            ' Rows 05 to 10 stay disabled, so even at this largest count six rows of the block
            ' remain inactive.
            LblKlassNum3s05.Enabled = False
            LblLiter3s05.Enabled = False
            LblUchnKlv3s05.Enabled = False
            CmBxUchnKlv3s05.Enabled = False
            LblPrepod3s05.Enabled = False
            CmBxPrepod3s05.Enabled = False

            LblKlassNum3s06.Enabled = False
            LblLiter3s06.Enabled = False
            LblUchnKlv3s06.Enabled = False
            CmBxUchnKlv3s06.Enabled = False
            LblPrepod3s06.Enabled = False
            CmBxPrepod3s06.Enabled = False

            LblKlassNum3s07.Enabled = False
            LblLiter3s07.Enabled = False
            LblUchnKlv3s07.Enabled = False
            CmBxUchnKlv3s07.Enabled = False
            LblPrepod3s07.Enabled = False
            CmBxPrepod3s07.Enabled = False

            LblKlassNum3s08.Enabled = False
            LblLiter3s08.Enabled = False
            LblUchnKlv3s08.Enabled = False
            CmBxUchnKlv3s08.Enabled = False
            LblPrepod3s08.Enabled = False
            CmBxPrepod3s08.Enabled = False

            LblKlassNum3s09.Enabled = False
            LblLiter3s09.Enabled = False
            LblUchnKlv3s09.Enabled = False
            CmBxUchnKlv3s09.Enabled = False
            LblPrepod3s09.Enabled = False
            CmBxPrepod3s09.Enabled = False

            LblKlassNum3s10.Enabled = False
            LblLiter3s10.Enabled = False
            LblUchnKlv3s10.Enabled = False
            CmBxUchnKlv3s10.Enabled = False
            LblPrepod3s10.Enabled = False
            CmBxPrepod3s10.Enabled = False

            ' When LitersLine is False, text boxes 01 to 04 are enabled and 05 to 10 disabled;
            ' when it is True their state is left as it was.
            If Not LitersLine Then
                TxtBxLitMnl03s01.Enabled = True
                TxtBxLitMnl03s02.Enabled = True
                TxtBxLitMnl03s03.Enabled = True
                TxtBxLitMnl03s04.Enabled = True
                TxtBxLitMnl03s05.Enabled = False
                TxtBxLitMnl03s06.Enabled = False
                TxtBxLitMnl03s07.Enabled = False
                TxtBxLitMnl03s08.Enabled = False
                TxtBxLitMnl03s09.Enabled = False
                TxtBxLitMnl03s10.Enabled = False
            End If

            ' Clearing begins at row 05, leaving the four active rows untouched so their entries
            ' survive the change of count.
            CmBxUchnKlv3s05.Text = ""
            CmBxUchnKlv3s06.Text = ""
            CmBxUchnKlv3s07.Text = ""
            CmBxUchnKlv3s08.Text = ""
            CmBxUchnKlv3s09.Text = ""
            CmBxUchnKlv3s10.Text = ""

            ' Each "-1" string is implicitly converted to Integer -1, which clears any selected
            ' item in the count combos of rows 05 to 10.
            CmBxUchnKlv3s05.SelectedIndex = "-1"
            CmBxUchnKlv3s06.SelectedIndex = "-1"
            CmBxUchnKlv3s07.SelectedIndex = "-1"
            CmBxUchnKlv3s08.SelectedIndex = "-1"
            CmBxUchnKlv3s09.SelectedIndex = "-1"
            CmBxUchnKlv3s10.SelectedIndex = "-1"

            ' The second combo of rows 05 to 10 is emptied so no choice remains in a row outside
            ' the count.
            CmBxPrepod3s05.Text = ""
            CmBxPrepod3s06.Text = ""
            CmBxPrepod3s07.Text = ""
            CmBxPrepod3s08.Text = ""
            CmBxPrepod3s09.Text = ""
            CmBxPrepod3s10.Text = ""

            ' After this last block every combo beyond row 04 is empty and unselected, matching
            ' Class3 = 4.
            CmBxPrepod3s05.SelectedIndex = "-1"
            CmBxPrepod3s06.SelectedIndex = "-1"
            CmBxPrepod3s07.SelectedIndex = "-1"
            CmBxPrepod3s08.SelectedIndex = "-1"
            CmBxPrepod3s09.SelectedIndex = "-1"
            CmBxPrepod3s10.SelectedIndex = "-1"

        End If
    End Sub
End Class
