' Keeps a ten-row block of labels, combo boxes and text boxes (suffixes 9s01 to 9s10) in step with
' four radio buttons, RBtt9s01 to RBtt9s04. Choosing button N enables rows 1 to N and disables
' rows N+1 to 10. Each CheckedChanged handler also stores N in the form-level Class9 and disables
' BttListLoad. It then empties the text and the selection of both combo boxes in every row above
' N, so a later read of the block sees no leftover combo values past the chosen count. The per-row
' text boxes are switched only while VariablesKit.LitersLine is False.
Imports MySql.Data.MySqlClient

Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs both when RBtt9s01 becomes checked and when it becomes unchecked. Only the checked case
    ''' changes the layout, so after a switch between these buttons the result is decided by the
    ''' handler of the newly checked button alone.
    ''' </summary>
    Private Sub RBtt9s01_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBtt9s01.CheckedChanged
        ' This sits outside the If, so any change to this button, checking or unchecking, leaves
        ' BttListLoad disabled. None of the four handlers here sets it back to enabled.
        BttListLoad.Enabled = False
        If RBtt9s01.Checked = True Then
            ' Class9 records how many rows are active: 1 here, and 2, 3 and 4 in the handlers
            ' below. Each value matches the number of rows that handler enables.
            Class9 = 1

            ' Row 1 is the only active row. Its two combo boxes are enabled but not cleared, so a
            ' value already chosen there survives a switch from any of the other three buttons.
            LblKlassNum9s01.Enabled = True
            LblLiter9s01.Enabled = True
            LblUchnKlv9s01.Enabled = True
            CmBxUchnKlv9s01.Enabled = True
            LblPrepod9s01.Enabled = True
            CmBxPrepod9s01.Enabled = True

            ' Rows 2 to 10 are turned off one six-control group at a time. Every row has the same
            ' six controls, so a change to the row layout has to be repeated in each group of all
            ' four handlers.
            LblKlassNum9s02.Enabled = False
            LblLiter9s02.Enabled = False
            LblUchnKlv9s02.Enabled = False
            CmBxUchnKlv9s02.Enabled = False
            LblPrepod9s02.Enabled = False
            CmBxPrepod9s02.Enabled = False

            LblKlassNum9s03.Enabled = False
            LblLiter9s03.Enabled = False
            LblUchnKlv9s03.Enabled = False
            CmBxUchnKlv9s03.Enabled = False
            LblPrepod9s03.Enabled = False
            CmBxPrepod9s03.Enabled = False

            LblKlassNum9s04.Enabled = False
            LblLiter9s04.Enabled = False
            LblUchnKlv9s04.Enabled = False
            CmBxUchnKlv9s04.Enabled = False
            LblPrepod9s04.Enabled = False
            CmBxPrepod9s04.Enabled = False

            LblKlassNum9s05.Enabled = False
            LblLiter9s05.Enabled = False
            LblUchnKlv9s05.Enabled = False
            CmBxUchnKlv9s05.Enabled = False
            LblPrepod9s05.Enabled = False
            CmBxPrepod9s05.Enabled = False

            LblKlassNum9s06.Enabled = False
            LblLiter9s06.Enabled = False
            LblUchnKlv9s06.Enabled = False
            CmBxUchnKlv9s06.Enabled = False
            LblPrepod9s06.Enabled = False
            CmBxPrepod9s06.Enabled = False

            LblKlassNum9s07.Enabled = False
            LblLiter9s07.Enabled = False
            LblUchnKlv9s07.Enabled = False
            CmBxUchnKlv9s07.Enabled = False
            LblPrepod9s07.Enabled = False
            CmBxPrepod9s07.Enabled = False

            LblKlassNum9s08.Enabled = False
            LblLiter9s08.Enabled = False
            LblUchnKlv9s08.Enabled = False
            CmBxUchnKlv9s08.Enabled = False
            LblPrepod9s08.Enabled = False
            CmBxPrepod9s08.Enabled = False

            LblKlassNum9s09.Enabled = False
            LblLiter9s09.Enabled = False
            LblUchnKlv9s09.Enabled = False
            CmBxUchnKlv9s09.Enabled = False
            LblPrepod9s09.Enabled = False
            CmBxPrepod9s09.Enabled = False

            LblKlassNum9s10.Enabled = False
            LblLiter9s10.Enabled = False
            LblUchnKlv9s10.Enabled = False
            CmBxUchnKlv9s10.Enabled = False
            LblPrepod9s10.Enabled = False
            CmBxPrepod9s10.Enabled = False

            ' The text boxes follow the same one-of-ten pattern, but only while LitersLine is
            ' False. When it is True, this block is skipped and they keep whatever Enabled state
            ' they had before, unlike the LblLiter labels, which are toggled without any
            ' condition.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl09s01.Enabled = True
                TxtBxLitMnl09s02.Enabled = False
                TxtBxLitMnl09s03.Enabled = False
                TxtBxLitMnl09s04.Enabled = False
                TxtBxLitMnl09s05.Enabled = False
                TxtBxLitMnl09s06.Enabled = False
                TxtBxLitMnl09s07.Enabled = False
                TxtBxLitMnl09s08.Enabled = False
                TxtBxLitMnl09s09.Enabled = False
                TxtBxLitMnl09s10.Enabled = False
            End If

            ' Disabling a combo box does not empty it, so rows 2 to 10 are wiped here. For
            ' example, going from four rows to one discards the combo values entered in rows 2, 3
            ' and 4.
            CmBxUchnKlv9s02.Text = ""
            CmBxUchnKlv9s03.Text = ""
            CmBxUchnKlv9s04.Text = ""
            CmBxUchnKlv9s05.Text = ""
            CmBxUchnKlv9s06.Text = ""
            CmBxUchnKlv9s07.Text = ""
            CmBxUchnKlv9s08.Text = ""
            CmBxUchnKlv9s09.Text = ""
            CmBxUchnKlv9s10.Text = ""

            ' Setting Text alone does not drop a selected item, and SelectedIndex -1 means no item
            ' is selected. The string "-1" is converted to the integer -1 by Visual Basic's
            ' implicit conversion before the property is set.
            CmBxUchnKlv9s02.SelectedIndex = "-1"
            CmBxUchnKlv9s03.SelectedIndex = "-1"
            CmBxUchnKlv9s04.SelectedIndex = "-1"
            CmBxUchnKlv9s05.SelectedIndex = "-1"
            CmBxUchnKlv9s06.SelectedIndex = "-1"
            CmBxUchnKlv9s07.SelectedIndex = "-1"
            CmBxUchnKlv9s08.SelectedIndex = "-1"
            CmBxUchnKlv9s09.SelectedIndex = "-1"
            CmBxUchnKlv9s10.SelectedIndex = "-1"

            ' The second combo box of each disabled row gets the same two-step reset as the first:
            ' text first, then selection.
            CmBxPrepod9s02.Text = ""
            CmBxPrepod9s03.Text = ""
            CmBxPrepod9s04.Text = ""
            CmBxPrepod9s05.Text = ""
            CmBxPrepod9s06.Text = ""
            CmBxPrepod9s07.Text = ""
            CmBxPrepod9s08.Text = ""
            CmBxPrepod9s09.Text = ""
            CmBxPrepod9s10.Text = ""

            CmBxPrepod9s02.SelectedIndex = "-1"
            CmBxPrepod9s03.SelectedIndex = "-1"
            CmBxPrepod9s04.SelectedIndex = "-1"
            CmBxPrepod9s05.SelectedIndex = "-1"
            CmBxPrepod9s06.SelectedIndex = "-1"
            CmBxPrepod9s07.SelectedIndex = "-1"
            CmBxPrepod9s08.SelectedIndex = "-1"
            CmBxPrepod9s09.SelectedIndex = "-1"
            CmBxPrepod9s10.SelectedIndex = "-1"

        End If


    End Sub

    ''' <summary>
    ''' Same scheme as the RBtt9s01 handler with N = 2: rows 1 and 2 are active, and rows 3 to 10
    ''' are disabled and cleared.
    ''' </summary>
    Private Sub RBtt9s02_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBtt9s02.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt9s02.Checked = True Then
            ' Class9 becomes 2, which matches the two enabled rows below.
            Class9 = 2

            LblKlassNum9s01.Enabled = True
            LblLiter9s01.Enabled = True
            LblUchnKlv9s01.Enabled = True
            CmBxUchnKlv9s01.Enabled = True
            LblPrepod9s01.Enabled = True
            CmBxPrepod9s01.Enabled = True

            ' Row 2's combo boxes are enabled but not cleared. Going from 4 to 2 keeps their
            ' values, while going from 1 to 2 brings back a row 2 that the RBtt9s01 handler had
            ' already emptied.
            LblKlassNum9s02.Enabled = True
            LblLiter9s02.Enabled = True
            LblUchnKlv9s02.Enabled = True
            CmBxUchnKlv9s02.Enabled = True
            LblPrepod9s02.Enabled = True
            CmBxPrepod9s02.Enabled = True

            ' Rows 3 and 4 may have been active under RBtt9s03 or RBtt9s04, so they are switched
            ' off here along with rows 5 to 10.
            LblKlassNum9s03.Enabled = False
            LblLiter9s03.Enabled = False
            LblUchnKlv9s03.Enabled = False
            CmBxUchnKlv9s03.Enabled = False
            LblPrepod9s03.Enabled = False
            CmBxPrepod9s03.Enabled = False

            LblKlassNum9s04.Enabled = False
            LblLiter9s04.Enabled = False
            LblUchnKlv9s04.Enabled = False
            CmBxUchnKlv9s04.Enabled = False
            LblPrepod9s04.Enabled = False
            CmBxPrepod9s04.Enabled = False

            LblKlassNum9s05.Enabled = False
            LblLiter9s05.Enabled = False
            LblUchnKlv9s05.Enabled = False
            CmBxUchnKlv9s05.Enabled = False
            LblPrepod9s05.Enabled = False
            CmBxPrepod9s05.Enabled = False

            LblKlassNum9s06.Enabled = False
            LblLiter9s06.Enabled = False
            LblUchnKlv9s06.Enabled = False
            CmBxUchnKlv9s06.Enabled = False
            LblPrepod9s06.Enabled = False
            CmBxPrepod9s06.Enabled = False

            LblKlassNum9s07.Enabled = False
            LblLiter9s07.Enabled = False
            LblUchnKlv9s07.Enabled = False
            CmBxUchnKlv9s07.Enabled = False
            LblPrepod9s07.Enabled = False
            CmBxPrepod9s07.Enabled = False

            LblKlassNum9s08.Enabled = False
            LblLiter9s08.Enabled = False
            LblUchnKlv9s08.Enabled = False
            CmBxUchnKlv9s08.Enabled = False
            LblPrepod9s08.Enabled = False
            CmBxPrepod9s08.Enabled = False

            LblKlassNum9s09.Enabled = False
            LblLiter9s09.Enabled = False
            LblUchnKlv9s09.Enabled = False
            CmBxUchnKlv9s09.Enabled = False
            LblPrepod9s09.Enabled = False
            CmBxPrepod9s09.Enabled = False

            LblKlassNum9s10.Enabled = False
            LblLiter9s10.Enabled = False
            LblUchnKlv9s10.Enabled = False
            CmBxUchnKlv9s10.Enabled = False
            LblPrepod9s10.Enabled = False
            CmBxPrepod9s10.Enabled = False

            ' With LitersLine False, text boxes 1 and 2 are enabled and 3 to 10 disabled. None of
            ' the four handlers sets the Text of any of these boxes, so going from 4 to 2 leaves
            ' whatever was typed in boxes 3 and 4, now disabled.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl09s01.Enabled = True
                TxtBxLitMnl09s02.Enabled = True
                TxtBxLitMnl09s03.Enabled = False
                TxtBxLitMnl09s04.Enabled = False
                TxtBxLitMnl09s05.Enabled = False
                TxtBxLitMnl09s06.Enabled = False
                TxtBxLitMnl09s07.Enabled = False
                TxtBxLitMnl09s08.Enabled = False
                TxtBxLitMnl09s09.Enabled = False
                TxtBxLitMnl09s10.Enabled = False
            End If

            ' The clearing starts at row 3 because rows 1 and 2 stay in use. In general the
            ' handler for N clears rows N+1 to 10: nine rows for N = 1 and six for N = 4.
            CmBxUchnKlv9s03.Text = ""
            CmBxUchnKlv9s04.Text = ""
            CmBxUchnKlv9s05.Text = ""
            CmBxUchnKlv9s06.Text = ""
            CmBxUchnKlv9s07.Text = ""
            CmBxUchnKlv9s08.Text = ""
            CmBxUchnKlv9s09.Text = ""
            CmBxUchnKlv9s10.Text = ""

            ' Selection is reset after the text for the same rows, so neither a typed value nor a
            ' chosen list item remains in rows 3 to 10.
            CmBxUchnKlv9s03.SelectedIndex = "-1"
            CmBxUchnKlv9s04.SelectedIndex = "-1"
            CmBxUchnKlv9s05.SelectedIndex = "-1"
            CmBxUchnKlv9s06.SelectedIndex = "-1"
            CmBxUchnKlv9s07.SelectedIndex = "-1"
            CmBxUchnKlv9s08.SelectedIndex = "-1"
            CmBxUchnKlv9s09.SelectedIndex = "-1"
            CmBxUchnKlv9s10.SelectedIndex = "-1"

            ' The second combo box of rows 3 to 10 is reset in the same order, text first and then
            ' selection.
            CmBxPrepod9s03.Text = ""
            CmBxPrepod9s04.Text = ""
            CmBxPrepod9s05.Text = ""
            CmBxPrepod9s06.Text = ""
            CmBxPrepod9s07.Text = ""
            CmBxPrepod9s08.Text = ""
            CmBxPrepod9s09.Text = ""
            CmBxPrepod9s10.Text = ""

            CmBxPrepod9s03.SelectedIndex = "-1"
            CmBxPrepod9s04.SelectedIndex = "-1"
            CmBxPrepod9s05.SelectedIndex = "-1"
            CmBxPrepod9s06.SelectedIndex = "-1"
            CmBxPrepod9s07.SelectedIndex = "-1"
            CmBxPrepod9s08.SelectedIndex = "-1"
            CmBxPrepod9s09.SelectedIndex = "-1"
            CmBxPrepod9s10.SelectedIndex = "-1"
        End If

    End Sub

    ''' <summary>
    ''' N = 3: the first three rows are enabled, rows 4 to 10 are disabled and cleared, and Class9
    ''' ends as 3.
    ''' </summary>
    Private Sub RBtt9s03_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBtt9s03.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt9s03.Checked = True Then
            ' Class9 is set before any control changes. Nothing else in this handler reads it, so
            ' the order here does not matter to this file.
            Class9 = 3

            LblKlassNum9s01.Enabled = True
            LblLiter9s01.Enabled = True
            LblUchnKlv9s01.Enabled = True
            CmBxUchnKlv9s01.Enabled = True
            LblPrepod9s01.Enabled = True
            CmBxPrepod9s01.Enabled = True

            LblKlassNum9s02.Enabled = True
            LblLiter9s02.Enabled = True
            LblUchnKlv9s02.Enabled = True
            CmBxUchnKlv9s02.Enabled = True
            LblPrepod9s02.Enabled = True
            CmBxPrepod9s02.Enabled = True

            ' Row 3 becomes active only in this handler and in the RBtt9s04 handler. It is cleared
            ' by the RBtt9s01 and RBtt9s02 handlers.
            LblKlassNum9s03.Enabled = True
            LblLiter9s03.Enabled = True
            LblUchnKlv9s03.Enabled = True
            CmBxUchnKlv9s03.Enabled = True
            LblPrepod9s03.Enabled = True
            CmBxPrepod9s03.Enabled = True

            ' Row 4 is the only row that was active in the four-row layout and is now turned off.
            ' Its combo boxes are emptied further down.
            LblKlassNum9s04.Enabled = False
            LblLiter9s04.Enabled = False
            LblUchnKlv9s04.Enabled = False
            CmBxUchnKlv9s04.Enabled = False
            LblPrepod9s04.Enabled = False
            CmBxPrepod9s04.Enabled = False

            LblKlassNum9s05.Enabled = False
            LblLiter9s05.Enabled = False
            LblUchnKlv9s05.Enabled = False
            CmBxUchnKlv9s05.Enabled = False
            LblPrepod9s05.Enabled = False
            CmBxPrepod9s05.Enabled = False

            LblKlassNum9s06.Enabled = False
            LblLiter9s06.Enabled = False
            LblUchnKlv9s06.Enabled = False
            CmBxUchnKlv9s06.Enabled = False
            LblPrepod9s06.Enabled = False
            CmBxPrepod9s06.Enabled = False

            LblKlassNum9s07.Enabled = False
            LblLiter9s07.Enabled = False
            LblUchnKlv9s07.Enabled = False
            CmBxUchnKlv9s07.Enabled = False
            LblPrepod9s07.Enabled = False
            CmBxPrepod9s07.Enabled = False

            LblKlassNum9s08.Enabled = False
            LblLiter9s08.Enabled = False
            LblUchnKlv9s08.Enabled = False
            CmBxUchnKlv9s08.Enabled = False
            LblPrepod9s08.Enabled = False
            CmBxPrepod9s08.Enabled = False

            LblKlassNum9s09.Enabled = False
            LblLiter9s09.Enabled = False
            LblUchnKlv9s09.Enabled = False
            CmBxUchnKlv9s09.Enabled = False
            LblPrepod9s09.Enabled = False
            CmBxPrepod9s09.Enabled = False

            LblKlassNum9s10.Enabled = False
            LblLiter9s10.Enabled = False
            LblUchnKlv9s10.Enabled = False
            CmBxUchnKlv9s10.Enabled = False
            LblPrepod9s10.Enabled = False
            CmBxPrepod9s10.Enabled = False

            ' When LitersLine is False, text boxes 1 to 3 are enabled to match Class9 = 3, and
            ' boxes 4 to 10 are disabled without their contents being reset.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl09s01.Enabled = True
                TxtBxLitMnl09s02.Enabled = True
                TxtBxLitMnl09s03.Enabled = True
                TxtBxLitMnl09s04.Enabled = False
                TxtBxLitMnl09s05.Enabled = False
                TxtBxLitMnl09s06.Enabled = False
                TxtBxLitMnl09s07.Enabled = False
                TxtBxLitMnl09s08.Enabled = False
                TxtBxLitMnl09s09.Enabled = False
                TxtBxLitMnl09s10.Enabled = False
            End If

            ' Example: moving from RBtt9s04 to RBtt9s03 empties row 4's two combo boxes, along
            ' with those of rows 5 to 10.
            CmBxUchnKlv9s04.Text = ""
            CmBxUchnKlv9s05.Text = ""
            CmBxUchnKlv9s06.Text = ""
            CmBxUchnKlv9s07.Text = ""
            CmBxUchnKlv9s08.Text = ""
            CmBxUchnKlv9s09.Text = ""
            CmBxUchnKlv9s10.Text = ""

            CmBxUchnKlv9s04.SelectedIndex = "-1"
            CmBxUchnKlv9s05.SelectedIndex = "-1"
            CmBxUchnKlv9s06.SelectedIndex = "-1"
            CmBxUchnKlv9s07.SelectedIndex = "-1"
            CmBxUchnKlv9s08.SelectedIndex = "-1"
            CmBxUchnKlv9s09.SelectedIndex = "-1"
            CmBxUchnKlv9s10.SelectedIndex = "-1"

            ' The second combo box of rows 4 to 10 gets the same reset, so that both combo boxes
            ' of every inactive row are blank.
            CmBxPrepod9s04.Text = ""
            CmBxPrepod9s05.Text = ""
            CmBxPrepod9s06.Text = ""
            CmBxPrepod9s07.Text = ""
            CmBxPrepod9s08.Text = ""
            CmBxPrepod9s09.Text = ""
            CmBxPrepod9s10.Text = ""

            CmBxPrepod9s04.SelectedIndex = "-1"
            CmBxPrepod9s05.SelectedIndex = "-1"
            CmBxPrepod9s06.SelectedIndex = "-1"
            CmBxPrepod9s07.SelectedIndex = "-1"
            CmBxPrepod9s08.SelectedIndex = "-1"
            CmBxPrepod9s09.SelectedIndex = "-1"
            CmBxPrepod9s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' The largest layout of the four: N = 4, so rows 1 to 4 are active and the reset covers rows 5
    ''' to 10 only.
    ''' </summary>
    Private Sub RBtt9s04_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBtt9s04.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt9s04.Checked = True Then
            ' 4 is the highest value these handlers store in Class9. No handler here enables rows
            ' 5 to 10.
            Class9 = 4

            LblKlassNum9s01.Enabled = True
            LblLiter9s01.Enabled = True
            LblUchnKlv9s01.Enabled = True
            CmBxUchnKlv9s01.Enabled = True
            LblPrepod9s01.Enabled = True
            CmBxPrepod9s01.Enabled = True

            LblKlassNum9s02.Enabled = True
            LblLiter9s02.Enabled = True
            LblUchnKlv9s02.Enabled = True
            CmBxUchnKlv9s02.Enabled = True
            LblPrepod9s02.Enabled = True
            CmBxPrepod9s02.Enabled = True

            LblKlassNum9s03.Enabled = True
            LblLiter9s03.Enabled = True
            LblUchnKlv9s03.Enabled = True
            CmBxUchnKlv9s03.Enabled = True
            LblPrepod9s03.Enabled = True
            CmBxPrepod9s03.Enabled = True

            ' Row 4 is enabled without clearing. Its combo boxes are blank if a one-, two- or
            ' three-row layout was chosen since they were last filled, because each of those
            ' handlers empties row 4.
            LblKlassNum9s04.Enabled = True
            LblLiter9s04.Enabled = True
            LblUchnKlv9s04.Enabled = True
            CmBxUchnKlv9s04.Enabled = True
            LblPrepod9s04.Enabled = True
            CmBxPrepod9s04.Enabled = True

            ' Rows 5 to 10 end up disabled under every one of the four buttons.
            LblKlassNum9s05.Enabled = False
            LblLiter9s05.Enabled = False
            LblUchnKlv9s05.Enabled = False
            CmBxUchnKlv9s05.Enabled = False
            LblPrepod9s05.Enabled = False
            CmBxPrepod9s05.Enabled = False

            LblKlassNum9s06.Enabled = False
            LblLiter9s06.Enabled = False
            LblUchnKlv9s06.Enabled = False
            CmBxUchnKlv9s06.Enabled = False
            LblPrepod9s06.Enabled = False
            CmBxPrepod9s06.Enabled = False

            LblKlassNum9s07.Enabled = False
            LblLiter9s07.Enabled = False
            LblUchnKlv9s07.Enabled = False
            CmBxUchnKlv9s07.Enabled = False
            LblPrepod9s07.Enabled = False
            CmBxPrepod9s07.Enabled = False

            LblKlassNum9s08.Enabled = False
            LblLiter9s08.Enabled = False
            LblUchnKlv9s08.Enabled = False
            CmBxUchnKlv9s08.Enabled = False
            LblPrepod9s08.Enabled = False
            CmBxPrepod9s08.Enabled = False

            LblKlassNum9s09.Enabled = False
            LblLiter9s09.Enabled = False
            LblUchnKlv9s09.Enabled = False
            CmBxUchnKlv9s09.Enabled = False
            LblPrepod9s09.Enabled = False
            CmBxPrepod9s09.Enabled = False

            LblKlassNum9s10.Enabled = False
            LblLiter9s10.Enabled = False
            LblUchnKlv9s10.Enabled = False
            CmBxUchnKlv9s10.Enabled = False
            LblPrepod9s10.Enabled = False
            CmBxPrepod9s10.Enabled = False

            ' When LitersLine is False, text boxes 1 to 4 are enabled and 5 to 10 disabled, again
            ' without touching their text.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl09s01.Enabled = True
                TxtBxLitMnl09s02.Enabled = True
                TxtBxLitMnl09s03.Enabled = True
                TxtBxLitMnl09s04.Enabled = True
                TxtBxLitMnl09s05.Enabled = False
                TxtBxLitMnl09s06.Enabled = False
                TxtBxLitMnl09s07.Enabled = False
                TxtBxLitMnl09s08.Enabled = False
                TxtBxLitMnl09s09.Enabled = False
                TxtBxLitMnl09s10.Enabled = False
            End If

            ' Only rows 5 to 10 are cleared here. With four rows kept, the values in rows 1 to 4
            ' are never reset by this handler.
            CmBxUchnKlv9s05.Text = ""
            CmBxUchnKlv9s06.Text = ""
            CmBxUchnKlv9s07.Text = ""
            CmBxUchnKlv9s08.Text = ""
            CmBxUchnKlv9s09.Text = ""
            CmBxUchnKlv9s10.Text = ""

            ' As in the other handlers, the selection is reset after the text for the same six
            ' rows.
            CmBxUchnKlv9s05.SelectedIndex = "-1"
            CmBxUchnKlv9s06.SelectedIndex = "-1"
            CmBxUchnKlv9s07.SelectedIndex = "-1"
            CmBxUchnKlv9s08.SelectedIndex = "-1"
            CmBxUchnKlv9s09.SelectedIndex = "-1"
            CmBxUchnKlv9s10.SelectedIndex = "-1"

            ' The second combo box of rows 5 to 10 is emptied the same way.
            CmBxPrepod9s05.Text = ""
            CmBxPrepod9s06.Text = ""
            CmBxPrepod9s07.Text = ""
            CmBxPrepod9s08.Text = ""
            CmBxPrepod9s09.Text = ""
            CmBxPrepod9s10.Text = ""

            ' After this, both combo boxes in rows 5 to 10 show no text and no selected item,
            ' whichever button was checked before.
            CmBxPrepod9s05.SelectedIndex = "-1"
            CmBxPrepod9s06.SelectedIndex = "-1"
            CmBxPrepod9s07.SelectedIndex = "-1"
            CmBxPrepod9s08.SelectedIndex = "-1"
            CmBxPrepod9s09.SelectedIndex = "-1"
            CmBxPrepod9s10.SelectedIndex = "-1"
        End If


    End Sub


End Class
