Partial Public Class FormNewYear
    Inherits Form

    ''' <summary>
    ''' Grade 0 offers five sections here. Choosing it enables rows 1 to 5 and sets Class0 to 5.
    ''' Unlike the grade 1 handlers, it switches nothing off and clears no row.
    ''' </summary>
    Private Sub RBtt0s05_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt0s05.CheckedChanged
        ' This runs before the Checked test, so the button losing its check and the one gaining it
        ' both switch the load button off. Any change of section count leaves it off.
        BttListLoad.Enabled = False

        ' CheckedChanged also fires on the button being unchecked. This guard keeps that call from
        ' setting the count or touching any row.
        If RBtt0s05.Checked = True Then
            ' This is kept equal to the number of rows enabled below.
            Class0 = 5
            ' Each row is a number label, a letter label, a count label with its combo box, and a
            ' teacher label with its combo box. All six are switched together.
            LblKlassNum0s01.Enabled = True
            LblLiter0s01.Enabled = True
            LblUchnKlv0s01.Enabled = True
            ' Enabling does not touch the combo box's Text or SelectedIndex, so whatever was
            ' entered in this row earlier stays in place.
            CmBxUchnKlv0s01.Enabled = True
            LblPrepod0s01.Enabled = True
            CmBxPrepod0s01.Enabled = True

            ' Row 2 repeats the row 1 pattern with the 0s02 suffix; the two-digit suffix is the
            ' row number, and every row in this file is addressed that way.
            LblKlassNum0s02.Enabled = True
            LblLiter0s02.Enabled = True
            LblUchnKlv0s02.Enabled = True
            CmBxUchnKlv0s02.Enabled = True
            LblPrepod0s02.Enabled = True
            CmBxPrepod0s02.Enabled = True

            ' Row 3. Each assignment stands alone, so the order of rows, or of controls within a
            ' row, does not change the final state.
            LblKlassNum0s03.Enabled = True
            LblLiter0s03.Enabled = True
            LblUchnKlv0s03.Enabled = True
            CmBxUchnKlv0s03.Enabled = True
            LblPrepod0s03.Enabled = True
            CmBxPrepod0s03.Enabled = True

            ' Row 4. This handler only ever sets Enabled to True, so a row that was already
            ' enabled is left exactly as it was, values included.
            LblKlassNum0s04.Enabled = True
            LblLiter0s04.Enabled = True
            LblUchnKlv0s04.Enabled = True
            CmBxUchnKlv0s04.Enabled = True
            LblPrepod0s04.Enabled = True
            CmBxPrepod0s04.Enabled = True

            ' Row 5 is the highest grade 0 row this handler enables, matching the value 5 stored
            ' in Class0 above.
            LblKlassNum0s05.Enabled = True
            LblLiter0s05.Enabled = True
            LblUchnKlv0s05.Enabled = True
            CmBxUchnKlv0s05.Enabled = True
            LblPrepod0s05.Enabled = True
            CmBxPrepod0s05.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Grade 1 holds up to ten section rows. Each count handler enables rows 1 to n, disables rows
    ''' n+1 to 10 and empties their combo boxes. With n = 1, row 1 is on and rows 2-10 are off and
    ''' cleared.
    ''' </summary>
    Private Sub RBtt1s01_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt1s01.CheckedChanged
        ' If a change of count unchecks one grade 1 button and checks another, both handlers reach
        ' this line, and setting False twice gives the same result as once.
        BttListLoad.Enabled = False

        ' Everything below runs only for the button that became checked; the handler of the button
        ' that lost its check stops after disabling the load button, so it neither changes Class1
        ' nor clears rows.
        If RBtt1s01.Checked = True Then
            ' This must match the number of rows left enabled below.
            Class1 = 1

            ' Each of the ten rows gets an explicit state, even one already in that state, so the
            ' result does not depend on which count was selected before.
            LblKlassNum1s01.Enabled = True
            LblLiter1s01.Enabled = True
            LblUchnKlv1s01.Enabled = True
            CmBxUchnKlv1s01.Enabled = True
            LblPrepod1s01.Enabled = True
            CmBxPrepod1s01.Enabled = True
            ' Rows past the count are greyed out, label and input alike, so nothing can be entered
            ' for a section that was not chosen.
            LblKlassNum1s02.Enabled = False
            LblLiter1s02.Enabled = False
            LblUchnKlv1s02.Enabled = False
            CmBxUchnKlv1s02.Enabled = False
            LblPrepod1s02.Enabled = False
            CmBxPrepod1s02.Enabled = False
            ' Rows 3 to 10 repeat the same six-control pattern; every block of six has to be
            ' present, or a row could stay enabled from an earlier, higher count.
            LblKlassNum1s03.Enabled = False
            LblLiter1s03.Enabled = False
            LblUchnKlv1s03.Enabled = False
            CmBxUchnKlv1s03.Enabled = False
            LblPrepod1s03.Enabled = False
            CmBxPrepod1s03.Enabled = False
            LblKlassNum1s04.Enabled = False
            LblLiter1s04.Enabled = False
            LblUchnKlv1s04.Enabled = False
            CmBxUchnKlv1s04.Enabled = False
            LblPrepod1s04.Enabled = False
            CmBxPrepod1s04.Enabled = False
            LblKlassNum1s05.Enabled = False
            LblLiter1s05.Enabled = False
            LblUchnKlv1s05.Enabled = False
            CmBxUchnKlv1s05.Enabled = False
            LblPrepod1s05.Enabled = False
            CmBxPrepod1s05.Enabled = False
            ' Rows 6 to 10 are disabled by each grade 1 handler in this file, since none of them
            ' enables more than four rows.
            LblKlassNum1s06.Enabled = False
            LblLiter1s06.Enabled = False
            LblUchnKlv1s06.Enabled = False
            CmBxUchnKlv1s06.Enabled = False
            LblPrepod1s06.Enabled = False
            CmBxPrepod1s06.Enabled = False
            LblKlassNum1s07.Enabled = False
            LblLiter1s07.Enabled = False
            LblUchnKlv1s07.Enabled = False
            CmBxUchnKlv1s07.Enabled = False
            LblPrepod1s07.Enabled = False
            CmBxPrepod1s07.Enabled = False
            LblKlassNum1s08.Enabled = False
            LblLiter1s08.Enabled = False
            LblUchnKlv1s08.Enabled = False
            CmBxUchnKlv1s08.Enabled = False
            LblPrepod1s08.Enabled = False
            CmBxPrepod1s08.Enabled = False
            LblKlassNum1s09.Enabled = False
            LblLiter1s09.Enabled = False
            LblUchnKlv1s09.Enabled = False
            CmBxUchnKlv1s09.Enabled = False
            LblPrepod1s09.Enabled = False
            CmBxPrepod1s09.Enabled = False
            ' Row 10 closes the disable list; each grade 1 handler here covers rows 1 through 10
            ' and no further.
            LblKlassNum1s10.Enabled = False
            LblLiter1s10.Enabled = False
            LblUchnKlv1s10.Enabled = False
            CmBxUchnKlv1s10.Enabled = False
            LblPrepod1s10.Enabled = False
            CmBxPrepod1s10.Enabled = False
            ' The manual letter boxes follow the same count only while LitersLine is False. When
            ' it is True they keep whatever Enabled state they had. They are switched here but
            ' never cleared.
            If LitersLine = False Then
                ' With LitersLine False and one section, only box 01s01 stays usable; the nine
                ' others are disabled in the same call, matching the row states above.
                TxtBxLitMnl01s01.Enabled = True
                TxtBxLitMnl01s02.Enabled = False
                TxtBxLitMnl01s03.Enabled = False
                TxtBxLitMnl01s04.Enabled = False
                TxtBxLitMnl01s05.Enabled = False
                TxtBxLitMnl01s06.Enabled = False
                TxtBxLitMnl01s07.Enabled = False
                TxtBxLitMnl01s08.Enabled = False
                TxtBxLitMnl01s09.Enabled = False
                TxtBxLitMnl01s10.Enabled = False
            End If

            ' Only rows past the count are emptied, and row 1 keeps its values. Lowering the count
            ' therefore loses just the dropped rows; going from 4 to 1 clears rows 2-10.
            CmBxUchnKlv1s02.Text = ""
            ' A disabled control still accepts values set from code, so these assignments take
            ' effect on the combo boxes that were just disabled.
            CmBxUchnKlv1s03.Text = ""
            CmBxUchnKlv1s04.Text = ""
            CmBxUchnKlv1s05.Text = ""
            CmBxUchnKlv1s06.Text = ""
            CmBxUchnKlv1s07.Text = ""
            CmBxUchnKlv1s08.Text = ""
            CmBxUchnKlv1s09.Text = ""
            CmBxUchnKlv1s10.Text = ""

            ' Text and selection are both reset, so a dropped row holds neither typed text nor a
            ' picked item. The string "-1" becomes the Integer -1 through implicit conversion,
            ' which compiles only while Option Strict is off.
            CmBxUchnKlv1s02.SelectedIndex = "-1"
            ' Assigning -1 is accepted even when a combo box has no items, so these resets do not
            ' fail on an empty list.
            CmBxUchnKlv1s03.SelectedIndex = "-1"
            CmBxUchnKlv1s04.SelectedIndex = "-1"
            CmBxUchnKlv1s05.SelectedIndex = "-1"
            CmBxUchnKlv1s06.SelectedIndex = "-1"
            CmBxUchnKlv1s07.SelectedIndex = "-1"
            CmBxUchnKlv1s08.SelectedIndex = "-1"
            CmBxUchnKlv1s09.SelectedIndex = "-1"
            CmBxUchnKlv1s10.SelectedIndex = "-1"

            ' Teacher combo boxes are emptied the same way, text first and then selection.
            CmBxPrepod1s02.Text = ""
            ' The teacher resets match the count resets row for row, rows 2 to 10, so a dropped
            ' row never keeps a teacher without a count or the reverse.
            CmBxPrepod1s03.Text = ""
            CmBxPrepod1s04.Text = ""
            CmBxPrepod1s05.Text = ""
            CmBxPrepod1s06.Text = ""
            CmBxPrepod1s07.Text = ""
            CmBxPrepod1s08.Text = ""
            CmBxPrepod1s09.Text = ""
            CmBxPrepod1s10.Text = ""

            ' After this block, each combo box in a dropped row has empty text and SelectedIndex
            ' -1.
            CmBxPrepod1s02.SelectedIndex = "-1"
            CmBxPrepod1s03.SelectedIndex = "-1"
            CmBxPrepod1s04.SelectedIndex = "-1"
            CmBxPrepod1s05.SelectedIndex = "-1"
            CmBxPrepod1s06.SelectedIndex = "-1"
            CmBxPrepod1s07.SelectedIndex = "-1"
            CmBxPrepod1s08.SelectedIndex = "-1"
            CmBxPrepod1s09.SelectedIndex = "-1"
            CmBxPrepod1s10.SelectedIndex = "-1"
        End If

    End Sub

    ''' <summary>
    ''' Two sections: rows 1-2 on, rows 3-10 off and emptied. Rows 1-2 are not cleared, so raising
    ''' the count from 1 keeps row 1's entries.
    ''' </summary>
    Private Sub RBtt1s02_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt1s02.CheckedChanged
        ' For example, when RBtt1s01 loses its check as this button gains it, the other handler
        ' only disables the load button, and this one then runs its full body with Checked True.
        BttListLoad.Enabled = False

        If RBtt1s02.Checked = True Then
            ' Two rows stay enabled, so rows 1-2 keep what was entered, while rows 3-10 are
            ' disabled and emptied below.
            Class1 = 2

            LblKlassNum1s01.Enabled = True
            LblLiter1s01.Enabled = True
            LblUchnKlv1s01.Enabled = True
            CmBxUchnKlv1s01.Enabled = True
            LblPrepod1s01.Enabled = True
            CmBxPrepod1s01.Enabled = True
            ' Row 2 is switched on here, but nothing restores values the one-section handler
            ' cleared, so coming from a count of one gives a blank row 2.
            LblKlassNum1s02.Enabled = True
            LblLiter1s02.Enabled = True
            LblUchnKlv1s02.Enabled = True
            CmBxUchnKlv1s02.Enabled = True
            LblPrepod1s02.Enabled = True
            CmBxPrepod1s02.Enabled = True
            ' From row 3 on, the disable list is the one-section handler's list without row 2.
            LblKlassNum1s03.Enabled = False
            LblLiter1s03.Enabled = False
            LblUchnKlv1s03.Enabled = False
            CmBxUchnKlv1s03.Enabled = False
            LblPrepod1s03.Enabled = False
            CmBxPrepod1s03.Enabled = False
            LblKlassNum1s04.Enabled = False
            LblLiter1s04.Enabled = False
            LblUchnKlv1s04.Enabled = False
            CmBxUchnKlv1s04.Enabled = False
            LblPrepod1s04.Enabled = False
            CmBxPrepod1s04.Enabled = False
            LblKlassNum1s05.Enabled = False
            LblLiter1s05.Enabled = False
            LblUchnKlv1s05.Enabled = False
            CmBxUchnKlv1s05.Enabled = False
            LblPrepod1s05.Enabled = False
            CmBxPrepod1s05.Enabled = False
            LblKlassNum1s06.Enabled = False
            LblLiter1s06.Enabled = False
            LblUchnKlv1s06.Enabled = False
            CmBxUchnKlv1s06.Enabled = False
            LblPrepod1s06.Enabled = False
            CmBxPrepod1s06.Enabled = False
            LblKlassNum1s07.Enabled = False
            LblLiter1s07.Enabled = False
            LblUchnKlv1s07.Enabled = False
            CmBxUchnKlv1s07.Enabled = False
            LblPrepod1s07.Enabled = False
            CmBxPrepod1s07.Enabled = False
            LblKlassNum1s08.Enabled = False
            LblLiter1s08.Enabled = False
            LblUchnKlv1s08.Enabled = False
            CmBxUchnKlv1s08.Enabled = False
            LblPrepod1s08.Enabled = False
            CmBxPrepod1s08.Enabled = False
            LblKlassNum1s09.Enabled = False
            LblLiter1s09.Enabled = False
            LblUchnKlv1s09.Enabled = False
            CmBxUchnKlv1s09.Enabled = False
            LblPrepod1s09.Enabled = False
            CmBxPrepod1s09.Enabled = False
            LblKlassNum1s10.Enabled = False
            LblLiter1s10.Enabled = False
            LblUchnKlv1s10.Enabled = False
            CmBxUchnKlv1s10.Enabled = False
            LblPrepod1s10.Enabled = False
            CmBxPrepod1s10.Enabled = False

            ' With LitersLine True, going from one to two sections leaves box 01s02 in whatever
            ' state it had, even though row 2 itself is now enabled.
            If LitersLine = False Then
                TxtBxLitMnl01s01.Enabled = True
                TxtBxLitMnl01s02.Enabled = True
                TxtBxLitMnl01s03.Enabled = False
                TxtBxLitMnl01s04.Enabled = False
                TxtBxLitMnl01s05.Enabled = False
                TxtBxLitMnl01s06.Enabled = False
                TxtBxLitMnl01s07.Enabled = False
                TxtBxLitMnl01s08.Enabled = False
                TxtBxLitMnl01s09.Enabled = False
                TxtBxLitMnl01s10.Enabled = False
            End If

            ' Clearing starts at row 3, one past the count. This starting row has to move together
            ' with the value given to Class1.
            CmBxUchnKlv1s03.Text = ""
            CmBxUchnKlv1s04.Text = ""
            CmBxUchnKlv1s05.Text = ""
            CmBxUchnKlv1s06.Text = ""
            CmBxUchnKlv1s07.Text = ""
            CmBxUchnKlv1s08.Text = ""
            CmBxUchnKlv1s09.Text = ""
            CmBxUchnKlv1s10.Text = ""

            ' The same -1 reset as in the one-section handler, starting one row later at row 3.
            CmBxUchnKlv1s03.SelectedIndex = "-1"
            CmBxUchnKlv1s04.SelectedIndex = "-1"
            CmBxUchnKlv1s05.SelectedIndex = "-1"
            CmBxUchnKlv1s06.SelectedIndex = "-1"
            CmBxUchnKlv1s07.SelectedIndex = "-1"
            CmBxUchnKlv1s08.SelectedIndex = "-1"
            CmBxUchnKlv1s09.SelectedIndex = "-1"
            CmBxUchnKlv1s10.SelectedIndex = "-1"

            ' Teacher text for rows 3-10 is cleared next, in the same text-then-selection order as
            ' the count combo boxes.
            CmBxPrepod1s03.Text = ""
            CmBxPrepod1s04.Text = ""
            CmBxPrepod1s05.Text = ""
            CmBxPrepod1s06.Text = ""
            CmBxPrepod1s07.Text = ""
            CmBxPrepod1s08.Text = ""
            CmBxPrepod1s09.Text = ""
            CmBxPrepod1s10.Text = ""

            ' After these eight resets, rows 3-10 are in the same disabled and empty state the
            ' one-section handler leaves them in.
            CmBxPrepod1s03.SelectedIndex = "-1"
            CmBxPrepod1s04.SelectedIndex = "-1"
            CmBxPrepod1s05.SelectedIndex = "-1"
            CmBxPrepod1s06.SelectedIndex = "-1"
            CmBxPrepod1s07.SelectedIndex = "-1"
            CmBxPrepod1s08.SelectedIndex = "-1"
            CmBxPrepod1s09.SelectedIndex = "-1"
            CmBxPrepod1s10.SelectedIndex = "-1"
        End If

    End Sub

    ''' <summary>
    ''' Three sections: rows 1-3 on, rows 4-10 off and emptied.
    ''' </summary>
    Private Sub RBtt1s03_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt1s03.CheckedChanged
        BttListLoad.Enabled = False

        If RBtt1s03.Checked = True Then
            ' Three rows stay enabled; for example, going from four sections to three empties row
            ' 4's count and teacher, while rows 1-3 keep theirs.
            Class1 = 3

            LblKlassNum1s01.Enabled = True
            LblLiter1s01.Enabled = True
            LblUchnKlv1s01.Enabled = True
            CmBxUchnKlv1s01.Enabled = True
            LblPrepod1s01.Enabled = True
            CmBxPrepod1s01.Enabled = True
            LblKlassNum1s02.Enabled = True
            LblLiter1s02.Enabled = True
            LblUchnKlv1s02.Enabled = True
            CmBxUchnKlv1s02.Enabled = True
            LblPrepod1s02.Enabled = True
            CmBxPrepod1s02.Enabled = True
            ' Row 3 is the highest enabled row here; from row 4 on, every control is disabled.
            LblKlassNum1s03.Enabled = True
            LblLiter1s03.Enabled = True
            LblUchnKlv1s03.Enabled = True
            CmBxUchnKlv1s03.Enabled = True
            LblPrepod1s03.Enabled = True
            CmBxPrepod1s03.Enabled = True
            LblKlassNum1s04.Enabled = False
            LblLiter1s04.Enabled = False
            LblUchnKlv1s04.Enabled = False
            CmBxUchnKlv1s04.Enabled = False
            LblPrepod1s04.Enabled = False
            CmBxPrepod1s04.Enabled = False
            LblKlassNum1s05.Enabled = False
            LblLiter1s05.Enabled = False
            LblUchnKlv1s05.Enabled = False
            CmBxUchnKlv1s05.Enabled = False
            LblPrepod1s05.Enabled = False
            CmBxPrepod1s05.Enabled = False
            LblKlassNum1s06.Enabled = False
            LblLiter1s06.Enabled = False
            LblUchnKlv1s06.Enabled = False
            CmBxUchnKlv1s06.Enabled = False
            LblPrepod1s06.Enabled = False
            CmBxPrepod1s06.Enabled = False
            LblKlassNum1s07.Enabled = False
            LblLiter1s07.Enabled = False
            LblUchnKlv1s07.Enabled = False
            CmBxUchnKlv1s07.Enabled = False
            LblPrepod1s07.Enabled = False
            CmBxPrepod1s07.Enabled = False
            LblKlassNum1s08.Enabled = False
            LblLiter1s08.Enabled = False
            LblUchnKlv1s08.Enabled = False
            CmBxUchnKlv1s08.Enabled = False
            LblPrepod1s08.Enabled = False
            CmBxPrepod1s08.Enabled = False
            LblKlassNum1s09.Enabled = False
            LblLiter1s09.Enabled = False
            LblUchnKlv1s09.Enabled = False
            CmBxUchnKlv1s09.Enabled = False
            LblPrepod1s09.Enabled = False
            CmBxPrepod1s09.Enabled = False
            LblKlassNum1s10.Enabled = False
            LblLiter1s10.Enabled = False
            LblUchnKlv1s10.Enabled = False
            CmBxUchnKlv1s10.Enabled = False
            LblPrepod1s10.Enabled = False
            CmBxPrepod1s10.Enabled = False

            ' With LitersLine False, boxes 01s01 to 01s03 are enabled and 01s04 to 01s10 disabled,
            ' matching the three enabled rows.
            If LitersLine = False Then
                TxtBxLitMnl01s01.Enabled = True
                TxtBxLitMnl01s02.Enabled = True
                TxtBxLitMnl01s03.Enabled = True
                TxtBxLitMnl01s04.Enabled = False
                TxtBxLitMnl01s05.Enabled = False
                TxtBxLitMnl01s06.Enabled = False
                TxtBxLitMnl01s07.Enabled = False
                TxtBxLitMnl01s08.Enabled = False
                TxtBxLitMnl01s09.Enabled = False
                TxtBxLitMnl01s10.Enabled = False
            End If

            ' Clearing starts at row 4, one past the three rows kept, so seven count combo boxes
            ' are emptied.
            CmBxUchnKlv1s04.Text = ""
            CmBxUchnKlv1s05.Text = ""
            CmBxUchnKlv1s06.Text = ""
            CmBxUchnKlv1s07.Text = ""
            CmBxUchnKlv1s08.Text = ""
            CmBxUchnKlv1s09.Text = ""
            CmBxUchnKlv1s10.Text = ""

            CmBxUchnKlv1s04.SelectedIndex = "-1"
            CmBxUchnKlv1s05.SelectedIndex = "-1"
            CmBxUchnKlv1s06.SelectedIndex = "-1"
            CmBxUchnKlv1s07.SelectedIndex = "-1"
            CmBxUchnKlv1s08.SelectedIndex = "-1"
            CmBxUchnKlv1s09.SelectedIndex = "-1"
            CmBxUchnKlv1s10.SelectedIndex = "-1"

            ' Teacher combo boxes of rows 4-10 are cleared in the same order as the count combo
            ' boxes, so both inputs of a dropped row end up empty.
            CmBxPrepod1s04.Text = ""
            CmBxPrepod1s05.Text = ""
            CmBxPrepod1s06.Text = ""
            CmBxPrepod1s07.Text = ""
            CmBxPrepod1s08.Text = ""
            CmBxPrepod1s09.Text = ""
            CmBxPrepod1s10.Text = ""

            CmBxPrepod1s04.SelectedIndex = "-1"
            CmBxPrepod1s05.SelectedIndex = "-1"
            CmBxPrepod1s06.SelectedIndex = "-1"
            CmBxPrepod1s07.SelectedIndex = "-1"
            CmBxPrepod1s08.SelectedIndex = "-1"
            CmBxPrepod1s09.SelectedIndex = "-1"
            CmBxPrepod1s10.SelectedIndex = "-1"
        End If


    End Sub

    ''' <summary>
    ''' Four sections: rows 1-4 on, rows 5-10 off and emptied. Raising the count to 4 re-enables
    ''' rows that an earlier, lower count emptied, so those rows come back blank.
    ''' </summary>
    Private Sub RBtt1s04_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt1s04.CheckedChanged
        BttListLoad.Enabled = False

        If RBtt1s04.Checked = True Then
            ' Four rows stay enabled; coming from a count of two, rows 3 and 4 are switched on
            ' again but were emptied by the two-section handler, so only rows 1-2 show earlier
            ' entries.
            Class1 = 4

            LblKlassNum1s01.Enabled = True
            LblLiter1s01.Enabled = True
            LblUchnKlv1s01.Enabled = True
            CmBxUchnKlv1s01.Enabled = True
            LblPrepod1s01.Enabled = True
            CmBxPrepod1s01.Enabled = True
            LblKlassNum1s02.Enabled = True
            LblLiter1s02.Enabled = True
            LblUchnKlv1s02.Enabled = True
            CmBxUchnKlv1s02.Enabled = True
            LblPrepod1s02.Enabled = True
            CmBxPrepod1s02.Enabled = True
            LblKlassNum1s03.Enabled = True
            LblLiter1s03.Enabled = True
            LblUchnKlv1s03.Enabled = True
            CmBxUchnKlv1s03.Enabled = True
            LblPrepod1s03.Enabled = True
            CmBxPrepod1s03.Enabled = True
            ' Row 4 is the highest row that any grade 1 handler in this file enables.
            LblKlassNum1s04.Enabled = True
            LblLiter1s04.Enabled = True
            LblUchnKlv1s04.Enabled = True
            CmBxUchnKlv1s04.Enabled = True
            LblPrepod1s04.Enabled = True
            CmBxPrepod1s04.Enabled = True
            ' Rows 5 to 10 are disabled, six rows in all, the fewest of the four grade 1 handlers.
            LblKlassNum1s05.Enabled = False
            LblLiter1s05.Enabled = False
            LblUchnKlv1s05.Enabled = False
            CmBxUchnKlv1s05.Enabled = False
            LblPrepod1s05.Enabled = False
            CmBxPrepod1s05.Enabled = False
            LblKlassNum1s06.Enabled = False
            LblLiter1s06.Enabled = False
            LblUchnKlv1s06.Enabled = False
            CmBxUchnKlv1s06.Enabled = False
            LblPrepod1s06.Enabled = False
            CmBxPrepod1s06.Enabled = False
            LblKlassNum1s07.Enabled = False
            LblLiter1s07.Enabled = False
            LblUchnKlv1s07.Enabled = False
            CmBxUchnKlv1s07.Enabled = False
            LblPrepod1s07.Enabled = False
            CmBxPrepod1s07.Enabled = False
            LblKlassNum1s08.Enabled = False
            LblLiter1s08.Enabled = False
            LblUchnKlv1s08.Enabled = False
            CmBxUchnKlv1s08.Enabled = False
            LblPrepod1s08.Enabled = False
            CmBxPrepod1s08.Enabled = False
            LblKlassNum1s09.Enabled = False
            LblLiter1s09.Enabled = False
            LblUchnKlv1s09.Enabled = False
            CmBxUchnKlv1s09.Enabled = False
            LblPrepod1s09.Enabled = False
            CmBxPrepod1s09.Enabled = False
            LblKlassNum1s10.Enabled = False
            LblLiter1s10.Enabled = False
            LblUchnKlv1s10.Enabled = False
            CmBxUchnKlv1s10.Enabled = False
            LblPrepod1s10.Enabled = False
            CmBxPrepod1s10.Enabled = False

            ' Manual letter boxes 01s01 to 01s04 follow the four enabled rows only while
            ' LitersLine is False.
            If LitersLine = False Then
                TxtBxLitMnl01s01.Enabled = True
                TxtBxLitMnl01s02.Enabled = True
                TxtBxLitMnl01s03.Enabled = True
                TxtBxLitMnl01s04.Enabled = True
                TxtBxLitMnl01s05.Enabled = False
                TxtBxLitMnl01s06.Enabled = False
                TxtBxLitMnl01s07.Enabled = False
                TxtBxLitMnl01s08.Enabled = False
                TxtBxLitMnl01s09.Enabled = False
                TxtBxLitMnl01s10.Enabled = False
            End If

            ' Six count combo boxes, rows 5-10, are emptied; each extra section shortens the
            ' clearing list by one row compared with the handler before it.
            CmBxUchnKlv1s05.Text = ""
            CmBxUchnKlv1s06.Text = ""
            CmBxUchnKlv1s07.Text = ""
            CmBxUchnKlv1s08.Text = ""
            CmBxUchnKlv1s09.Text = ""
            CmBxUchnKlv1s10.Text = ""

            CmBxUchnKlv1s05.SelectedIndex = "-1"
            CmBxUchnKlv1s06.SelectedIndex = "-1"
            CmBxUchnKlv1s07.SelectedIndex = "-1"
            CmBxUchnKlv1s08.SelectedIndex = "-1"
            CmBxUchnKlv1s09.SelectedIndex = "-1"
            CmBxUchnKlv1s10.SelectedIndex = "-1"

            ' Teacher text for rows 5-10 is cleared over the same range as the count boxes.
            CmBxPrepod1s05.Text = ""
            CmBxPrepod1s06.Text = ""
            CmBxPrepod1s07.Text = ""
            CmBxPrepod1s08.Text = ""
            CmBxPrepod1s09.Text = ""
            CmBxPrepod1s10.Text = ""

            ' After this last reset, rows 5-10 are disabled with empty text and no selection in
            ' either combo box, and Class1 holds 4.
            CmBxPrepod1s05.SelectedIndex = "-1"
            CmBxPrepod1s06.SelectedIndex = "-1"
            CmBxPrepod1s07.SelectedIndex = "-1"
            CmBxPrepod1s08.SelectedIndex = "-1"
            CmBxPrepod1s09.SelectedIndex = "-1"
            CmBxPrepod1s10.SelectedIndex = "-1"
        End If

    End Sub

End Class
