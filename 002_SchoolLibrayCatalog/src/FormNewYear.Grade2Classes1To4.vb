' Sets how many of the ten class rows on the new-year form can be edited, based on which of four
' radio buttons is checked: one, two, three or four rows. Each handler stores its count in Class2.
' It then enables the label and combo-box controls of rows 1 through that count, disables the rows
' above it, and empties the pupil-count and teacher combo boxes of those higher rows. The manual
' letter text boxes follow the same split only while LitersLine is False. Every handler first
' disables BttListLoad, so any change to this choice leaves the load button off.
Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

#Region "RadioButtons"

    ''' <summary>
    ''' Handles the one-row option. CheckedChanged fires both when this button gains its check and
    ''' when it loses it, so the real work sits behind the Checked test below.
    ''' </summary>
    Private Sub RBtt2s01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt2s01.CheckedChanged

        ' This runs before the Checked test, so the load button is also disabled when the event
        ' reports this button being unchecked. If the four buttons share a container, one switch
        ' raises two events and both of them disable it.
        BttListLoad.Enabled = False

        ' Only the button that has just become checked reconfigures the rows. Without this guard,
        ' the handler of the button being unchecked would also set Class2 and enable its own rows,
        ' overwriting the layout the new choice set up.
        If RBtt2s01.Checked Then

            'Комплектование только для 1-го класса
            Class2 = 1

            ' All four handlers enable row 1, so at least one row is editable once any option is
            ' chosen. With Class2 = 1, row 1 is the only editable row.
            LblKlassNum2s01.Enabled = True
            LblLiter2s01.Enabled = True
            LblUchnKlv2s01.Enabled = True
            CmBxUchnKlv2s01.Enabled = True
            LblPrepod2s01.Enabled = True
            CmBxPrepod2s01.Enabled = True

            ' Rows 2 through 10 are disabled block by block. Each block holds the same six
            ' controls as row 1: the number label, letter label, pupil-count label and combo box,
            ' and teacher label and combo box.
            LblKlassNum2s02.Enabled = False
            LblLiter2s02.Enabled = False
            LblUchnKlv2s02.Enabled = False
            CmBxUchnKlv2s02.Enabled = False
            LblPrepod2s02.Enabled = False
            CmBxPrepod2s02.Enabled = False

            LblKlassNum2s03.Enabled = False
            LblLiter2s03.Enabled = False
            LblUchnKlv2s03.Enabled = False
            CmBxUchnKlv2s03.Enabled = False
            LblPrepod2s03.Enabled = False
            CmBxPrepod2s03.Enabled = False

            LblKlassNum2s04.Enabled = False
            LblLiter2s04.Enabled = False
            LblUchnKlv2s04.Enabled = False
            CmBxUchnKlv2s04.Enabled = False
            LblPrepod2s04.Enabled = False
            CmBxPrepod2s04.Enabled = False

            LblKlassNum2s05.Enabled = False
            LblLiter2s05.Enabled = False
            LblUchnKlv2s05.Enabled = False
            CmBxUchnKlv2s05.Enabled = False
            LblPrepod2s05.Enabled = False
            CmBxPrepod2s05.Enabled = False

            LblKlassNum2s06.Enabled = False
            LblLiter2s06.Enabled = False
            LblUchnKlv2s06.Enabled = False
            CmBxUchnKlv2s06.Enabled = False
            LblPrepod2s06.Enabled = False
            CmBxPrepod2s06.Enabled = False

            LblKlassNum2s07.Enabled = False
            LblLiter2s07.Enabled = False
            LblUchnKlv2s07.Enabled = False
            CmBxUchnKlv2s07.Enabled = False
            LblPrepod2s07.Enabled = False
            CmBxPrepod2s07.Enabled = False

            LblKlassNum2s08.Enabled = False
            LblLiter2s08.Enabled = False
            LblUchnKlv2s08.Enabled = False
            CmBxUchnKlv2s08.Enabled = False
            LblPrepod2s08.Enabled = False
            CmBxPrepod2s08.Enabled = False

            LblKlassNum2s09.Enabled = False
            LblLiter2s09.Enabled = False
            LblUchnKlv2s09.Enabled = False
            CmBxUchnKlv2s09.Enabled = False
            LblPrepod2s09.Enabled = False
            CmBxPrepod2s09.Enabled = False

            LblKlassNum2s10.Enabled = False
            LblLiter2s10.Enabled = False
            LblUchnKlv2s10.Enabled = False
            CmBxUchnKlv2s10.Enabled = False
            LblPrepod2s10.Enabled = False
            CmBxPrepod2s10.Enabled = False

            ' The letter text boxes follow the row split only when LitersLine is False. When it is
            ' True, this handler leaves their Enabled state as it was. None of the four handlers
            ' clears the text of these boxes; they only switch them on or off.
            If LitersLine = False Then
                TxtBxLitMnl02s01.Enabled = True
                TxtBxLitMnl02s02.Enabled = False
                TxtBxLitMnl02s03.Enabled = False
                TxtBxLitMnl02s04.Enabled = False
                TxtBxLitMnl02s05.Enabled = False
                TxtBxLitMnl02s06.Enabled = False
                TxtBxLitMnl02s07.Enabled = False
                TxtBxLitMnl02s08.Enabled = False
                TxtBxLitMnl02s09.Enabled = False
                TxtBxLitMnl02s10.Enabled = False
            End If

            ' Only rows above the chosen count are emptied. Row 1 is never cleared here or in the
            ' other three handlers, so its pupil count and teacher survive every switch between
            ' options.
            CmBxUchnKlv2s02.Text = ""
            CmBxUchnKlv2s03.Text = ""
            CmBxUchnKlv2s04.Text = ""
            CmBxUchnKlv2s05.Text = ""
            CmBxUchnKlv2s06.Text = ""
            CmBxUchnKlv2s07.Text = ""
            CmBxUchnKlv2s08.Text = ""
            CmBxUchnKlv2s09.Text = ""
            CmBxUchnKlv2s10.Text = ""

            ' Clearing Text removes typed text, and setting SelectedIndex to -1 also drops any
            ' chosen list item, so a disabled row keeps neither. The string "-1" reaches the
            ' integer property through Visual Basic's implicit conversion.
            CmBxUchnKlv2s02.SelectedIndex = "-1"
            CmBxUchnKlv2s03.SelectedIndex = "-1"
            CmBxUchnKlv2s04.SelectedIndex = "-1"
            CmBxUchnKlv2s05.SelectedIndex = "-1"
            CmBxUchnKlv2s06.SelectedIndex = "-1"
            CmBxUchnKlv2s07.SelectedIndex = "-1"
            CmBxUchnKlv2s08.SelectedIndex = "-1"
            CmBxUchnKlv2s09.SelectedIndex = "-1"
            CmBxUchnKlv2s10.SelectedIndex = "-1"

            ' The teacher combo boxes of the disabled rows are cleared in the same two steps as
            ' the pupil-count boxes: text first, then the list selection.
            CmBxPrepod2s02.Text = ""
            CmBxPrepod2s03.Text = ""
            CmBxPrepod2s04.Text = ""
            CmBxPrepod2s05.Text = ""
            CmBxPrepod2s06.Text = ""
            CmBxPrepod2s07.Text = ""
            CmBxPrepod2s08.Text = ""
            CmBxPrepod2s09.Text = ""
            CmBxPrepod2s10.Text = ""

            CmBxPrepod2s02.SelectedIndex = "-1"
            CmBxPrepod2s03.SelectedIndex = "-1"
            CmBxPrepod2s04.SelectedIndex = "-1"
            CmBxPrepod2s05.SelectedIndex = "-1"
            CmBxPrepod2s06.SelectedIndex = "-1"
            CmBxPrepod2s07.SelectedIndex = "-1"
            CmBxPrepod2s08.SelectedIndex = "-1"
            CmBxPrepod2s09.SelectedIndex = "-1"
            CmBxPrepod2s10.SelectedIndex = "-1"

        End If

    End Sub

    ''' <summary>
    ''' Handles the two-row option with the same pattern, moving the boundary up by one: rows 1 and
    ''' 2 are enabled, and rows 3 to 10 are disabled and emptied. For example, switching here from
    ''' the four-row option keeps rows 1 and 2 intact and clears rows 3 and 4.
    ''' </summary>
    Private Sub RBtt2s02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt2s02.CheckedChanged

        ' As in the other handlers, this runs for both the checking and the unchecking event,
        ' before the Checked test.
        BttListLoad.Enabled = False

        ' Guards against the event raised when this button loses its check, so only a real
        ' selection of the two-row option changes Class2 and the rows.
        If RBtt2s02.Checked Then

            'Комплектование только для 2-х классов
            Class2 = 2

            LblKlassNum2s01.Enabled = True
            LblLiter2s01.Enabled = True
            LblUchnKlv2s01.Enabled = True
            CmBxUchnKlv2s01.Enabled = True
            LblPrepod2s01.Enabled = True
            CmBxPrepod2s01.Enabled = True

            ' Row 2 becomes editable in this handler. If the previous choice was the one-row
            ' option, that handler emptied row 2's combo boxes, so the row reappears enabled but
            ' blank.
            LblKlassNum2s02.Enabled = True
            LblLiter2s02.Enabled = True
            LblUchnKlv2s02.Enabled = True
            CmBxUchnKlv2s02.Enabled = True
            LblPrepod2s02.Enabled = True
            CmBxPrepod2s02.Enabled = True

            ' Rows 3 through 10 are switched off here. Their contents are reset further down, so a
            ' later switch to a larger count does not bring back old values.
            LblKlassNum2s03.Enabled = False
            LblLiter2s03.Enabled = False
            LblUchnKlv2s03.Enabled = False
            CmBxUchnKlv2s03.Enabled = False
            LblPrepod2s03.Enabled = False
            CmBxPrepod2s03.Enabled = False

            LblKlassNum2s04.Enabled = False
            LblLiter2s04.Enabled = False
            LblUchnKlv2s04.Enabled = False
            CmBxUchnKlv2s04.Enabled = False
            LblPrepod2s04.Enabled = False
            CmBxPrepod2s04.Enabled = False

            LblKlassNum2s05.Enabled = False
            LblLiter2s05.Enabled = False
            LblUchnKlv2s05.Enabled = False
            CmBxUchnKlv2s05.Enabled = False
            LblPrepod2s05.Enabled = False
            CmBxPrepod2s05.Enabled = False

            LblKlassNum2s06.Enabled = False
            LblLiter2s06.Enabled = False
            LblUchnKlv2s06.Enabled = False
            CmBxUchnKlv2s06.Enabled = False
            LblPrepod2s06.Enabled = False
            CmBxPrepod2s06.Enabled = False

            LblKlassNum2s07.Enabled = False
            LblLiter2s07.Enabled = False
            LblUchnKlv2s07.Enabled = False
            CmBxUchnKlv2s07.Enabled = False
            LblPrepod2s07.Enabled = False
            CmBxPrepod2s07.Enabled = False

            LblKlassNum2s08.Enabled = False
            LblLiter2s08.Enabled = False
            LblUchnKlv2s08.Enabled = False
            CmBxUchnKlv2s08.Enabled = False
            LblPrepod2s08.Enabled = False
            CmBxPrepod2s08.Enabled = False

            LblKlassNum2s09.Enabled = False
            LblLiter2s09.Enabled = False
            LblUchnKlv2s09.Enabled = False
            CmBxUchnKlv2s09.Enabled = False
            LblPrepod2s09.Enabled = False
            CmBxPrepod2s09.Enabled = False

            LblKlassNum2s10.Enabled = False
            LblLiter2s10.Enabled = False
            LblUchnKlv2s10.Enabled = False
            CmBxUchnKlv2s10.Enabled = False
            LblPrepod2s10.Enabled = False
            CmBxPrepod2s10.Enabled = False

            ' With LitersLine False, the first two letter boxes are enabled to match the two
            ' editable rows, and the other eight are disabled.
            If LitersLine = False Then
                TxtBxLitMnl02s01.Enabled = True
                TxtBxLitMnl02s02.Enabled = True
                TxtBxLitMnl02s03.Enabled = False
                TxtBxLitMnl02s04.Enabled = False
                TxtBxLitMnl02s05.Enabled = False
                TxtBxLitMnl02s06.Enabled = False
                TxtBxLitMnl02s07.Enabled = False
                TxtBxLitMnl02s08.Enabled = False
                TxtBxLitMnl02s09.Enabled = False
                TxtBxLitMnl02s10.Enabled = False
            End If

            ' Clearing starts at row 3, the first row above the chosen count of 2. Rows 1 and 2
            ' keep whatever pupil count and teacher they already had.
            CmBxUchnKlv2s03.Text = ""
            CmBxUchnKlv2s04.Text = ""
            CmBxUchnKlv2s05.Text = ""
            CmBxUchnKlv2s06.Text = ""
            CmBxUchnKlv2s07.Text = ""
            CmBxUchnKlv2s08.Text = ""
            CmBxUchnKlv2s09.Text = ""
            CmBxUchnKlv2s10.Text = ""

            CmBxUchnKlv2s03.SelectedIndex = "-1"
            CmBxUchnKlv2s04.SelectedIndex = "-1"
            CmBxUchnKlv2s05.SelectedIndex = "-1"
            CmBxUchnKlv2s06.SelectedIndex = "-1"
            CmBxUchnKlv2s07.SelectedIndex = "-1"
            CmBxUchnKlv2s08.SelectedIndex = "-1"
            CmBxUchnKlv2s09.SelectedIndex = "-1"
            CmBxUchnKlv2s10.SelectedIndex = "-1"

            CmBxPrepod2s03.Text = ""
            CmBxPrepod2s04.Text = ""
            CmBxPrepod2s05.Text = ""
            CmBxPrepod2s06.Text = ""
            CmBxPrepod2s07.Text = ""
            CmBxPrepod2s08.Text = ""
            CmBxPrepod2s09.Text = ""
            CmBxPrepod2s10.Text = ""

            ' Resets the teacher selection for rows 3 to 10 after their text has been emptied,
            ' matching the pupil-count boxes above.
            CmBxPrepod2s03.SelectedIndex = "-1"
            CmBxPrepod2s04.SelectedIndex = "-1"
            CmBxPrepod2s05.SelectedIndex = "-1"
            CmBxPrepod2s06.SelectedIndex = "-1"
            CmBxPrepod2s07.SelectedIndex = "-1"
            CmBxPrepod2s08.SelectedIndex = "-1"
            CmBxPrepod2s09.SelectedIndex = "-1"
            CmBxPrepod2s10.SelectedIndex = "-1"

        End If

    End Sub

    ''' <summary>
    ''' Handles the three-row option: rows 1 to 3 are enabled, and rows 4 to 10 are disabled and
    ''' emptied. For example, going from the two-row option to this one keeps rows 1 and 2 and makes
    ''' row 3 editable with whatever row 3 held before. That is empty if a smaller option was chosen
    ''' earlier.
    ''' </summary>
    Private Sub RBtt2s03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt2s03.CheckedChanged

        ' Disabled on every change of this button, checked or unchecked, before the Checked test.
        BttListLoad.Enabled = False

        ' Only the newly checked button acts, so Class2 and the enabled rows always reflect the
        ' single selected option.
        If RBtt2s03.Checked Then

            'Комплектование только для 3-х классов
            Class2 = 3

            LblKlassNum2s01.Enabled = True
            LblLiter2s01.Enabled = True
            LblUchnKlv2s01.Enabled = True
            CmBxUchnKlv2s01.Enabled = True
            LblPrepod2s01.Enabled = True
            CmBxPrepod2s01.Enabled = True

            LblKlassNum2s02.Enabled = True
            LblLiter2s02.Enabled = True
            LblUchnKlv2s02.Enabled = True
            CmBxUchnKlv2s02.Enabled = True
            LblPrepod2s02.Enabled = True
            CmBxPrepod2s02.Enabled = True

            ' Row 3 is the highest row enabled by this handler. Its combo boxes are not cleared
            ' here, so switching down from the four-row option leaves row 3's values in place.
            LblKlassNum2s03.Enabled = True
            LblLiter2s03.Enabled = True
            LblUchnKlv2s03.Enabled = True
            CmBxUchnKlv2s03.Enabled = True
            LblPrepod2s03.Enabled = True
            CmBxPrepod2s03.Enabled = True

            ' Rows 4 through 10 are disabled here and then cleared below.
            LblKlassNum2s04.Enabled = False
            LblLiter2s04.Enabled = False
            LblUchnKlv2s04.Enabled = False
            CmBxUchnKlv2s04.Enabled = False
            LblPrepod2s04.Enabled = False
            CmBxPrepod2s04.Enabled = False

            LblKlassNum2s05.Enabled = False
            LblLiter2s05.Enabled = False
            LblUchnKlv2s05.Enabled = False
            CmBxUchnKlv2s05.Enabled = False
            LblPrepod2s05.Enabled = False
            CmBxPrepod2s05.Enabled = False

            LblKlassNum2s06.Enabled = False
            LblLiter2s06.Enabled = False
            LblUchnKlv2s06.Enabled = False
            CmBxUchnKlv2s06.Enabled = False
            LblPrepod2s06.Enabled = False
            CmBxPrepod2s06.Enabled = False

            LblKlassNum2s07.Enabled = False
            LblLiter2s07.Enabled = False
            LblUchnKlv2s07.Enabled = False
            CmBxUchnKlv2s07.Enabled = False
            LblPrepod2s07.Enabled = False
            CmBxPrepod2s07.Enabled = False

            LblKlassNum2s08.Enabled = False
            LblLiter2s08.Enabled = False
            LblUchnKlv2s08.Enabled = False
            CmBxUchnKlv2s08.Enabled = False
            LblPrepod2s08.Enabled = False
            CmBxPrepod2s08.Enabled = False

            LblKlassNum2s09.Enabled = False
            LblLiter2s09.Enabled = False
            LblUchnKlv2s09.Enabled = False
            CmBxUchnKlv2s09.Enabled = False
            LblPrepod2s09.Enabled = False
            CmBxPrepod2s09.Enabled = False

            LblKlassNum2s10.Enabled = False
            LblLiter2s10.Enabled = False
            LblUchnKlv2s10.Enabled = False
            CmBxUchnKlv2s10.Enabled = False
            LblPrepod2s10.Enabled = False
            CmBxPrepod2s10.Enabled = False

            ' With LitersLine False, the letter boxes of rows 1 to 3 are enabled and the rest
            ' disabled. When LitersLine is True, they are left untouched.
            If LitersLine = False Then
                TxtBxLitMnl02s01.Enabled = True
                TxtBxLitMnl02s02.Enabled = True
                TxtBxLitMnl02s03.Enabled = True
                TxtBxLitMnl02s04.Enabled = False
                TxtBxLitMnl02s05.Enabled = False
                TxtBxLitMnl02s06.Enabled = False
                TxtBxLitMnl02s07.Enabled = False
                TxtBxLitMnl02s08.Enabled = False
                TxtBxLitMnl02s09.Enabled = False
                TxtBxLitMnl02s10.Enabled = False
            End If

            ' Emptying starts at row 4. For example, a switch from the four-row option loses only
            ' row 4's pupil count and teacher.
            CmBxUchnKlv2s04.Text = ""
            CmBxUchnKlv2s05.Text = ""
            CmBxUchnKlv2s06.Text = ""
            CmBxUchnKlv2s07.Text = ""
            CmBxUchnKlv2s08.Text = ""
            CmBxUchnKlv2s09.Text = ""
            CmBxUchnKlv2s10.Text = ""

            CmBxUchnKlv2s04.SelectedIndex = "-1"
            CmBxUchnKlv2s05.SelectedIndex = "-1"
            CmBxUchnKlv2s06.SelectedIndex = "-1"
            CmBxUchnKlv2s07.SelectedIndex = "-1"
            CmBxUchnKlv2s08.SelectedIndex = "-1"
            CmBxUchnKlv2s09.SelectedIndex = "-1"
            CmBxUchnKlv2s10.SelectedIndex = "-1"

            CmBxPrepod2s04.Text = ""
            CmBxPrepod2s05.Text = ""
            CmBxPrepod2s06.Text = ""
            CmBxPrepod2s07.Text = ""
            CmBxPrepod2s08.Text = ""
            CmBxPrepod2s09.Text = ""
            CmBxPrepod2s10.Text = ""

            ' Resets the teacher selections of rows 4 to 10, completing the reset of every row
            ' above the chosen count.
            CmBxPrepod2s04.SelectedIndex = "-1"
            CmBxPrepod2s05.SelectedIndex = "-1"
            CmBxPrepod2s06.SelectedIndex = "-1"
            CmBxPrepod2s07.SelectedIndex = "-1"
            CmBxPrepod2s08.SelectedIndex = "-1"
            CmBxPrepod2s09.SelectedIndex = "-1"
            CmBxPrepod2s10.SelectedIndex = "-1"

        End If

    End Sub

    ''' <summary>
    ''' Handles the four-row option, the largest count these handlers offer. Rows 1 to 4 are
    ''' enabled, and rows 5 to 10 are disabled and emptied. None of the four handlers enables rows 5
    ''' to 10, so their controls stay off whichever option is chosen.
    ''' </summary>
    Private Sub RBtt2s04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt2s04.CheckedChanged

        ' Any change to this option turns the load button off, even when the event reports this
        ' button being unchecked.
        BttListLoad.Enabled = False

        ' Skips all work when this event comes from losing the check, so a switch away from four
        ' rows is handled only by the newly chosen button.
        If RBtt2s04.Checked Then

            'Комплектование только для 4-х классов
            Class2 = 4

            LblKlassNum2s01.Enabled = True
            LblLiter2s01.Enabled = True
            LblUchnKlv2s01.Enabled = True
            CmBxUchnKlv2s01.Enabled = True
            LblPrepod2s01.Enabled = True
            CmBxPrepod2s01.Enabled = True

            LblKlassNum2s02.Enabled = True
            LblLiter2s02.Enabled = True
            LblUchnKlv2s02.Enabled = True
            CmBxUchnKlv2s02.Enabled = True
            LblPrepod2s02.Enabled = True
            CmBxPrepod2s02.Enabled = True

            LblKlassNum2s03.Enabled = True
            LblLiter2s03.Enabled = True
            LblUchnKlv2s03.Enabled = True
            CmBxUchnKlv2s03.Enabled = True
            LblPrepod2s03.Enabled = True
            CmBxPrepod2s03.Enabled = True

            ' Row 4 is enabled only by this handler. Every other option disables and clears it.
            LblKlassNum2s04.Enabled = True
            LblLiter2s04.Enabled = True
            LblUchnKlv2s04.Enabled = True
            CmBxUchnKlv2s04.Enabled = True
            LblPrepod2s04.Enabled = True
            CmBxPrepod2s04.Enabled = True

            ' Rows 5 to 10 are disabled here, as in each of the other handlers.
            LblKlassNum2s05.Enabled = False
            LblLiter2s05.Enabled = False
            LblUchnKlv2s05.Enabled = False
            CmBxUchnKlv2s05.Enabled = False
            LblPrepod2s05.Enabled = False
            CmBxPrepod2s05.Enabled = False

            LblKlassNum2s06.Enabled = False
            LblLiter2s06.Enabled = False
            LblUchnKlv2s06.Enabled = False
            CmBxUchnKlv2s06.Enabled = False
            LblPrepod2s06.Enabled = False
            CmBxPrepod2s06.Enabled = False

            LblKlassNum2s07.Enabled = False
            LblLiter2s07.Enabled = False
            LblUchnKlv2s07.Enabled = False
            CmBxUchnKlv2s07.Enabled = False
            LblPrepod2s07.Enabled = False
            CmBxPrepod2s07.Enabled = False

            LblKlassNum2s08.Enabled = False
            LblLiter2s08.Enabled = False
            LblUchnKlv2s08.Enabled = False
            CmBxUchnKlv2s08.Enabled = False
            LblPrepod2s08.Enabled = False
            CmBxPrepod2s08.Enabled = False

            LblKlassNum2s09.Enabled = False
            LblLiter2s09.Enabled = False
            LblUchnKlv2s09.Enabled = False
            CmBxUchnKlv2s09.Enabled = False
            LblPrepod2s09.Enabled = False
            CmBxPrepod2s09.Enabled = False

            LblKlassNum2s10.Enabled = False
            LblLiter2s10.Enabled = False
            LblUchnKlv2s10.Enabled = False
            CmBxUchnKlv2s10.Enabled = False
            LblPrepod2s10.Enabled = False
            CmBxPrepod2s10.Enabled = False

            ' With LitersLine False, letter boxes 1 to 4 are enabled to match the four editable
            ' rows. Boxes 5 to 10 are switched off in all four handlers.
            If LitersLine = False Then
                TxtBxLitMnl02s01.Enabled = True
                TxtBxLitMnl02s02.Enabled = True
                TxtBxLitMnl02s03.Enabled = True
                TxtBxLitMnl02s04.Enabled = True
                TxtBxLitMnl02s05.Enabled = False
                TxtBxLitMnl02s06.Enabled = False
                TxtBxLitMnl02s07.Enabled = False
                TxtBxLitMnl02s08.Enabled = False
                TxtBxLitMnl02s09.Enabled = False
                TxtBxLitMnl02s10.Enabled = False
            End If

            ' Rows 5 to 10 are emptied again on each selection. Because no handler in this region
            ' ever enables them, they hold no values after any of these handlers has run.
            CmBxUchnKlv2s05.Text = ""
            CmBxUchnKlv2s06.Text = ""
            CmBxUchnKlv2s07.Text = ""
            CmBxUchnKlv2s08.Text = ""
            CmBxUchnKlv2s09.Text = ""
            CmBxUchnKlv2s10.Text = ""

            CmBxUchnKlv2s05.SelectedIndex = "-1"
            CmBxUchnKlv2s06.SelectedIndex = "-1"
            CmBxUchnKlv2s07.SelectedIndex = "-1"
            CmBxUchnKlv2s08.SelectedIndex = "-1"
            CmBxUchnKlv2s09.SelectedIndex = "-1"
            CmBxUchnKlv2s10.SelectedIndex = "-1"

            CmBxPrepod2s05.Text = ""
            CmBxPrepod2s06.Text = ""
            CmBxPrepod2s07.Text = ""
            CmBxPrepod2s08.Text = ""
            CmBxPrepod2s09.Text = ""
            CmBxPrepod2s10.Text = ""

            ' The last reset step clears the teacher selection of rows 5 to 10. After this, every
            ' disabled row has empty text and no selected item in both combo boxes.
            CmBxPrepod2s05.SelectedIndex = "-1"
            CmBxPrepod2s06.SelectedIndex = "-1"
            CmBxPrepod2s07.SelectedIndex = "-1"
            CmBxPrepod2s08.SelectedIndex = "-1"
            CmBxPrepod2s09.SelectedIndex = "-1"
            CmBxPrepod2s10.SelectedIndex = "-1"

        End If

    End Sub

#End Region

End Class
