Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handler for the five-class choice, one of six radio buttons RBtt4s05 to RBtt4s10. Each
    ''' handler has the same layout: rows 1 to N enabled, rows N+1 to 10 disabled and emptied. A new
    ''' field per row must be added to all six handlers in the same way.
    ''' </summary>
    Private Sub RBtt4s05_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt4s05.CheckedChanged

        ' CheckedChanged fires for the button that gains its check and also for the one that loses
        ' it, so this line runs on both events. Any change of the class count disables the load
        ' button.
        BttListLoad.Enabled = False

        ' The guard keeps the button that is losing its check from applying its own layout.
        ' Without it, two handlers would run for one switch and leave conflicting Enabled states.
        If RBtt4s05.Checked = True Then 'ПЯТЫЕ Классы

            ' Class4 holds the number of active rows and must match the count enabled below, 5
            ' here.
            Class4 = 5

            ' Rows 1 to 5 are enabled in every handler, since five is the smallest count offered.
            LblKlassNum4s01.Enabled = True
            ' Each row is a set of six controls sharing one suffix, here 4s01: the class number
            ' label, the letter label, a label and combo box for the pupil count, and a label and
            ' combo box for the teacher. All six are switched together.
            LblLiter4s01.Enabled = True
            LblUchnKlv4s01.Enabled = True
            ' Only the two combo boxes in a row take input. The labels are toggled with them so
            ' that an inactive row reads as greyed out as a whole.
            CmBxUchnKlv4s01.Enabled = True
            LblPrepod4s01.Enabled = True
            CmBxPrepod4s01.Enabled = True

            ' Row 2 repeats row 1 with suffix 02. Setting Enabled to True on an already enabled
            ' control has no visible effect, so every handler can set rows 1 to 5 without knowing
            ' the previous count.
            LblKlassNum4s02.Enabled = True
            LblLiter4s02.Enabled = True
            LblUchnKlv4s02.Enabled = True
            CmBxUchnKlv4s02.Enabled = True
            LblPrepod4s02.Enabled = True
            CmBxPrepod4s02.Enabled = True

            ' Nothing in this block reads or clears values, so the pupil counts and teachers
            ' chosen for rows 1 to 5 survive any switch between the six counts.
            LblKlassNum4s03.Enabled = True
            LblLiter4s03.Enabled = True
            LblUchnKlv4s03.Enabled = True
            CmBxUchnKlv4s03.Enabled = True
            LblPrepod4s03.Enabled = True
            CmBxPrepod4s03.Enabled = True

            ' Rows 4 and 5 follow the same six-control pattern. A control left out of this list
            ' would keep whatever Enabled state the previous handler gave it.
            LblKlassNum4s04.Enabled = True
            LblLiter4s04.Enabled = True
            LblUchnKlv4s04.Enabled = True
            CmBxUchnKlv4s04.Enabled = True
            LblPrepod4s04.Enabled = True
            CmBxPrepod4s04.Enabled = True

            LblKlassNum4s05.Enabled = True
            LblLiter4s05.Enabled = True
            LblUchnKlv4s05.Enabled = True
            CmBxUchnKlv4s05.Enabled = True
            LblPrepod4s05.Enabled = True
            CmBxPrepod4s05.Enabled = True

            ' Rows 6 to 10 lie above the count of 5 and are disabled, labels included.
            LblKlassNum4s06.Enabled = False
            ' Disabling a combo box leaves its Text and SelectedIndex as they were. That is why
            ' these same rows are cleared explicitly further down.
            LblLiter4s06.Enabled = False
            LblUchnKlv4s06.Enabled = False
            CmBxUchnKlv4s06.Enabled = False
            LblPrepod4s06.Enabled = False
            CmBxPrepod4s06.Enabled = False

            ' Rows 7 to 10 are disabled in the same way. In the six-class handler the disabled
            ' range starts one row later, at row 7.
            LblKlassNum4s07.Enabled = False
            LblLiter4s07.Enabled = False
            LblUchnKlv4s07.Enabled = False
            CmBxUchnKlv4s07.Enabled = False
            LblPrepod4s07.Enabled = False
            CmBxPrepod4s07.Enabled = False

            LblKlassNum4s08.Enabled = False
            LblLiter4s08.Enabled = False
            LblUchnKlv4s08.Enabled = False
            CmBxUchnKlv4s08.Enabled = False
            LblPrepod4s08.Enabled = False
            CmBxPrepod4s08.Enabled = False

            LblKlassNum4s09.Enabled = False
            LblLiter4s09.Enabled = False
            LblUchnKlv4s09.Enabled = False
            CmBxUchnKlv4s09.Enabled = False
            LblPrepod4s09.Enabled = False
            CmBxPrepod4s09.Enabled = False

            ' Row 10 is the last row of this group, so the disabled range ends here whatever the
            ' count.
            LblKlassNum4s10.Enabled = False
            LblLiter4s10.Enabled = False
            LblUchnKlv4s10.Enabled = False
            CmBxUchnKlv4s10.Enabled = False
            LblPrepod4s10.Enabled = False
            CmBxPrepod4s10.Enabled = False

            ' The letter text boxes change only when LitersLine is False. When it is True they
            ' keep their previous Enabled state. Their text is not cleared here in either case.
            If VariablesKit.LitersLine = False Then

                ' When they change, the ten letter boxes follow the same cut as the rows: the
                ' first Class4 of them are enabled and the rest are disabled, here five and five.
                TxtBxLitMnl04s01.Enabled = True
                TxtBxLitMnl04s02.Enabled = True
                TxtBxLitMnl04s03.Enabled = True
                TxtBxLitMnl04s04.Enabled = True
                TxtBxLitMnl04s05.Enabled = True
                ' Disabling letter boxes 6 to 10 matches the greyed rows 6 to 10 above.
                TxtBxLitMnl04s06.Enabled = False
                TxtBxLitMnl04s07.Enabled = False
                TxtBxLitMnl04s08.Enabled = False
                TxtBxLitMnl04s09.Enabled = False
                TxtBxLitMnl04s10.Enabled = False

            End If

            ' Both Text and SelectedIndex are reset, so neither typed text nor a selected item
            ' stays in a disabled row. For example, lowering the count from 8 to 5 drops the pupil
            ' counts of rows 6 to 8. Rows 1 to 5 keep their values.
            CmBxUchnKlv4s06.Text = ""
            ' Rows 7 to 10 get the same treatment as row 6. The order of these resets does not
            ' matter, because no reset reads another control.
            CmBxUchnKlv4s07.Text = ""
            CmBxUchnKlv4s08.Text = ""
            CmBxUchnKlv4s09.Text = ""
            CmBxUchnKlv4s10.Text = ""
            ' SelectedIndex is an Integer, so Visual Basic converts the string "-1" to the integer
            ' -1, which is the value for no selected item.
            CmBxUchnKlv4s06.SelectedIndex = "-1"
            CmBxUchnKlv4s07.SelectedIndex = "-1"
            CmBxUchnKlv4s08.SelectedIndex = "-1"
            CmBxUchnKlv4s09.SelectedIndex = "-1"
            CmBxUchnKlv4s10.SelectedIndex = "-1"

            ' Teacher boxes of rows 6 to 10 get the same reset as the pupil count boxes above.
            CmBxPrepod4s06.Text = ""
            ' A teacher box that is emptied here holds no teacher when its row is enabled again
            ' later, so a re-enabled row starts blank.
            CmBxPrepod4s07.Text = ""
            CmBxPrepod4s08.Text = ""
            CmBxPrepod4s09.Text = ""
            CmBxPrepod4s10.Text = ""
            CmBxPrepod4s06.SelectedIndex = "-1"
            CmBxPrepod4s07.SelectedIndex = "-1"
            CmBxPrepod4s08.SelectedIndex = "-1"
            CmBxPrepod4s09.SelectedIndex = "-1"
            CmBxPrepod4s10.SelectedIndex = "-1"

        End If

    End Sub

    ''' <summary>
    ''' Six-class choice: rows 1 to 6 enabled, rows 7 to 10 disabled and emptied.
    ''' </summary>
    Private Sub RBtt4s06_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt4s06.CheckedChanged

        ' As in the five-class handler, this line runs for both the button that gains the check
        ' and the one that loses it. Switching from 5 to 6 therefore disables the load button
        ' twice, which has the same result as once.
        BttListLoad.Enabled = False

        ' Only this branch changes Class4 and the rows. For the button that is losing its check,
        ' the handler does nothing but disable the load button.
        If RBtt4s06.Checked = True Then 'ШЕСТЫЕ Классы

            ' Row 6 now counts. If an earlier five-class choice emptied it, it comes back blank.
            Class4 = 6

            ' Rows 1 to 5 are set exactly as in the five-class handler.
            LblKlassNum4s01.Enabled = True
            LblLiter4s01.Enabled = True
            LblUchnKlv4s01.Enabled = True
            CmBxUchnKlv4s01.Enabled = True
            LblPrepod4s01.Enabled = True
            CmBxPrepod4s01.Enabled = True

            LblKlassNum4s02.Enabled = True
            LblLiter4s02.Enabled = True
            LblUchnKlv4s02.Enabled = True
            CmBxUchnKlv4s02.Enabled = True
            LblPrepod4s02.Enabled = True
            CmBxPrepod4s02.Enabled = True

            LblKlassNum4s03.Enabled = True
            LblLiter4s03.Enabled = True
            LblUchnKlv4s03.Enabled = True
            CmBxUchnKlv4s03.Enabled = True
            LblPrepod4s03.Enabled = True
            CmBxPrepod4s03.Enabled = True

            LblKlassNum4s04.Enabled = True
            LblLiter4s04.Enabled = True
            LblUchnKlv4s04.Enabled = True
            CmBxUchnKlv4s04.Enabled = True
            LblPrepod4s04.Enabled = True
            CmBxPrepod4s04.Enabled = True

            LblKlassNum4s05.Enabled = True
            LblLiter4s05.Enabled = True
            LblUchnKlv4s05.Enabled = True
            CmBxUchnKlv4s05.Enabled = True
            LblPrepod4s05.Enabled = True
            CmBxPrepod4s05.Enabled = True

            ' Row 6 is the one row this handler enables beyond the five-row minimum.
            LblKlassNum4s06.Enabled = True
            ' When the count drops from 7 or more to 6, row 6 was already enabled and kept its
            ' values, so these lines change nothing visible in that case.
            LblLiter4s06.Enabled = True
            LblUchnKlv4s06.Enabled = True
            CmBxUchnKlv4s06.Enabled = True
            LblPrepod4s06.Enabled = True
            CmBxPrepod4s06.Enabled = True

            ' Rows 7 to 10 are disabled here. Their values are removed by the reset block below,
            ' not by disabling.
            LblKlassNum4s07.Enabled = False
            LblLiter4s07.Enabled = False
            LblUchnKlv4s07.Enabled = False
            CmBxUchnKlv4s07.Enabled = False
            LblPrepod4s07.Enabled = False
            CmBxPrepod4s07.Enabled = False

            LblKlassNum4s08.Enabled = False
            LblLiter4s08.Enabled = False
            LblUchnKlv4s08.Enabled = False
            CmBxUchnKlv4s08.Enabled = False
            LblPrepod4s08.Enabled = False
            CmBxPrepod4s08.Enabled = False

            LblKlassNum4s09.Enabled = False
            LblLiter4s09.Enabled = False
            LblUchnKlv4s09.Enabled = False
            CmBxUchnKlv4s09.Enabled = False
            LblPrepod4s09.Enabled = False
            CmBxPrepod4s09.Enabled = False

            LblKlassNum4s10.Enabled = False
            LblLiter4s10.Enabled = False
            LblUchnKlv4s10.Enabled = False
            CmBxUchnKlv4s10.Enabled = False
            LblPrepod4s10.Enabled = False
            CmBxPrepod4s10.Enabled = False

            ' With LitersLine True these lines are skipped. After a drop from 8 to 6, for example,
            ' letter boxes 7 and 8 keep whatever Enabled state they had.
            If VariablesKit.LitersLine = False Then

                TxtBxLitMnl04s01.Enabled = True
                TxtBxLitMnl04s02.Enabled = True
                TxtBxLitMnl04s03.Enabled = True
                TxtBxLitMnl04s04.Enabled = True
                TxtBxLitMnl04s05.Enabled = True
                ' The sixth letter box is enabled here to line up with row 6, the extra row this
                ' handler turns on.
                TxtBxLitMnl04s06.Enabled = True
                TxtBxLitMnl04s07.Enabled = False
                TxtBxLitMnl04s08.Enabled = False
                TxtBxLitMnl04s09.Enabled = False
                TxtBxLitMnl04s10.Enabled = False

            End If

            ' Only rows 7 to 10 are emptied and row 6 keeps its values. Switching from 8 to 6
            ' keeps row 6 but clears rows 7 and 8.
            CmBxUchnKlv4s07.Text = ""
            CmBxUchnKlv4s08.Text = ""
            CmBxUchnKlv4s09.Text = ""
            CmBxUchnKlv4s10.Text = ""
            ' Each reset block must cover the same rows as the disabled block above, 7 to 10 here.
            ' A row that is disabled but not reset would keep a hidden value.
            CmBxUchnKlv4s07.SelectedIndex = "-1"
            CmBxUchnKlv4s08.SelectedIndex = "-1"
            CmBxUchnKlv4s09.SelectedIndex = "-1"
            CmBxUchnKlv4s10.SelectedIndex = "-1"

            ' The teacher boxes use the same row range as the pupil count boxes, so the pupil
            ' count and teacher of a removed row are dropped together.
            CmBxPrepod4s07.Text = ""
            CmBxPrepod4s08.Text = ""
            CmBxPrepod4s09.Text = ""
            CmBxPrepod4s10.Text = ""
            CmBxPrepod4s07.SelectedIndex = "-1"
            CmBxPrepod4s08.SelectedIndex = "-1"
            CmBxPrepod4s09.SelectedIndex = "-1"
            CmBxPrepod4s10.SelectedIndex = "-1"

        End If

    End Sub

    ''' <summary>
    ''' Seven-class choice: rows 1 to 7 enabled, rows 8 to 10 disabled and emptied.
    ''' </summary>
    Private Sub RBtt4s07_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt4s07.CheckedChanged

        ' The load button is disabled on every change of the class count, even a change that keeps
        ' the values of the remaining rows.
        BttListLoad.Enabled = False

        ' Class4 and the row states change only while this button is the checked one.
        If RBtt4s07.Checked = True Then 'СЕДЬМЫЕ Классы

            ' Row 7 joins the active rows. It keeps whatever it held, which is blank if a lower
            ' count cleared it.
            Class4 = 7

            ' Rows 1 to 6 are enabled as in the smaller counts, and repeating them here is
            ' harmless.
            LblKlassNum4s01.Enabled = True
            LblLiter4s01.Enabled = True
            LblUchnKlv4s01.Enabled = True
            CmBxUchnKlv4s01.Enabled = True
            LblPrepod4s01.Enabled = True
            CmBxPrepod4s01.Enabled = True

            LblKlassNum4s02.Enabled = True
            LblLiter4s02.Enabled = True
            LblUchnKlv4s02.Enabled = True
            CmBxUchnKlv4s02.Enabled = True
            LblPrepod4s02.Enabled = True
            CmBxPrepod4s02.Enabled = True

            LblKlassNum4s03.Enabled = True
            LblLiter4s03.Enabled = True
            LblUchnKlv4s03.Enabled = True
            CmBxUchnKlv4s03.Enabled = True
            LblPrepod4s03.Enabled = True
            CmBxPrepod4s03.Enabled = True

            LblKlassNum4s04.Enabled = True
            LblLiter4s04.Enabled = True
            LblUchnKlv4s04.Enabled = True
            CmBxUchnKlv4s04.Enabled = True
            LblPrepod4s04.Enabled = True
            CmBxPrepod4s04.Enabled = True

            LblKlassNum4s05.Enabled = True
            LblLiter4s05.Enabled = True
            LblUchnKlv4s05.Enabled = True
            CmBxUchnKlv4s05.Enabled = True
            LblPrepod4s05.Enabled = True
            CmBxPrepod4s05.Enabled = True

            LblKlassNum4s06.Enabled = True
            LblLiter4s06.Enabled = True
            LblUchnKlv4s06.Enabled = True
            CmBxUchnKlv4s06.Enabled = True
            LblPrepod4s06.Enabled = True
            CmBxPrepod4s06.Enabled = True

            ' Row 7 is the highest enabled row here, matching Class4 = 7.
            LblKlassNum4s07.Enabled = True
            LblLiter4s07.Enabled = True
            LblUchnKlv4s07.Enabled = True
            CmBxUchnKlv4s07.Enabled = True
            LblPrepod4s07.Enabled = True
            CmBxPrepod4s07.Enabled = True

            ' Rows 8 to 10 are disabled, leaving seven of the ten rows usable.
            LblKlassNum4s08.Enabled = False
            LblLiter4s08.Enabled = False
            LblUchnKlv4s08.Enabled = False
            CmBxUchnKlv4s08.Enabled = False
            LblPrepod4s08.Enabled = False
            CmBxPrepod4s08.Enabled = False

            LblKlassNum4s09.Enabled = False
            LblLiter4s09.Enabled = False
            LblUchnKlv4s09.Enabled = False
            CmBxUchnKlv4s09.Enabled = False
            LblPrepod4s09.Enabled = False
            CmBxPrepod4s09.Enabled = False

            LblKlassNum4s10.Enabled = False
            LblLiter4s10.Enabled = False
            LblUchnKlv4s10.Enabled = False
            CmBxUchnKlv4s10.Enabled = False
            LblPrepod4s10.Enabled = False
            CmBxPrepod4s10.Enabled = False

            ' When LitersLine is False, the letter boxes are cut at 7 in the same way as the rows.
            If VariablesKit.LitersLine = False Then

                TxtBxLitMnl04s01.Enabled = True
                TxtBxLitMnl04s02.Enabled = True
                TxtBxLitMnl04s03.Enabled = True
                TxtBxLitMnl04s04.Enabled = True
                TxtBxLitMnl04s05.Enabled = True
                TxtBxLitMnl04s06.Enabled = True
                TxtBxLitMnl04s07.Enabled = True
                ' Letter boxes 8 to 10 are disabled only in this branch. Their text is left as it
                ' is.
                TxtBxLitMnl04s08.Enabled = False
                TxtBxLitMnl04s09.Enabled = False
                TxtBxLitMnl04s10.Enabled = False

            End If

            ' Rows 8 to 10 are reset. Rows 1 to 7 keep their values when the count drops from 8, 9
            ' or 10 to 7.
            CmBxUchnKlv4s08.Text = ""
            CmBxUchnKlv4s09.Text = ""
            CmBxUchnKlv4s10.Text = ""
            ' The selection is cleared after the text, as in every handler, so a combo box in a
            ' disabled row ends with no item selected.
            CmBxUchnKlv4s08.SelectedIndex = "-1"
            CmBxUchnKlv4s09.SelectedIndex = "-1"
            CmBxUchnKlv4s10.SelectedIndex = "-1"

            ' The teacher boxes of rows 8 to 10 get the same reset as the pupil count boxes.
            CmBxPrepod4s08.Text = ""
            CmBxPrepod4s09.Text = ""
            CmBxPrepod4s10.Text = ""
            CmBxPrepod4s08.SelectedIndex = "-1"
            CmBxPrepod4s09.SelectedIndex = "-1"
            CmBxPrepod4s10.SelectedIndex = "-1"

        End If

    End Sub

    ''' <summary>
    ''' Eight-class choice: rows 1 to 8 enabled, rows 9 and 10 disabled and emptied.
    ''' </summary>
    Private Sub RBtt4s08_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt4s08.CheckedChanged

        ' Switching from 5 to 8 runs two handlers. RBtt4s05 runs with Checked False and only
        ' disables the load button. RBtt4s08 runs with Checked True, sets Class4 to 8, enables
        ' rows 1 to 8 and clears rows 9 and 10. Rows 6 to 8 show blank, because the five-class
        ' handler emptied them earlier.
        BttListLoad.Enabled = False

        ' The guard keeps the eight-class layout from being applied when this button loses its
        ' check to another count.
        If RBtt4s08.Checked = True Then 'ВОСЬМЫЕ Классы

            ' Class4 = 8 must match rows 1 to 8 being the enabled ones below.
            Class4 = 8

            ' Rows 1 to 7 are enabled exactly as in the seven-class handler.
            LblKlassNum4s01.Enabled = True
            LblLiter4s01.Enabled = True
            LblUchnKlv4s01.Enabled = True
            CmBxUchnKlv4s01.Enabled = True
            LblPrepod4s01.Enabled = True
            CmBxPrepod4s01.Enabled = True

            LblKlassNum4s02.Enabled = True
            LblLiter4s02.Enabled = True
            LblUchnKlv4s02.Enabled = True
            CmBxUchnKlv4s02.Enabled = True
            LblPrepod4s02.Enabled = True
            CmBxPrepod4s02.Enabled = True

            LblKlassNum4s03.Enabled = True
            LblLiter4s03.Enabled = True
            LblUchnKlv4s03.Enabled = True
            CmBxUchnKlv4s03.Enabled = True
            LblPrepod4s03.Enabled = True
            CmBxPrepod4s03.Enabled = True

            LblKlassNum4s04.Enabled = True
            LblLiter4s04.Enabled = True
            LblUchnKlv4s04.Enabled = True
            CmBxUchnKlv4s04.Enabled = True
            LblPrepod4s04.Enabled = True
            CmBxPrepod4s04.Enabled = True

            LblKlassNum4s05.Enabled = True
            LblLiter4s05.Enabled = True
            LblUchnKlv4s05.Enabled = True
            CmBxUchnKlv4s05.Enabled = True
            LblPrepod4s05.Enabled = True
            CmBxPrepod4s05.Enabled = True

            LblKlassNum4s06.Enabled = True
            LblLiter4s06.Enabled = True
            LblUchnKlv4s06.Enabled = True
            CmBxUchnKlv4s06.Enabled = True
            LblPrepod4s06.Enabled = True
            CmBxPrepod4s06.Enabled = True

            LblKlassNum4s07.Enabled = True
            LblLiter4s07.Enabled = True
            LblUchnKlv4s07.Enabled = True
            CmBxUchnKlv4s07.Enabled = True
            LblPrepod4s07.Enabled = True
            CmBxPrepod4s07.Enabled = True

            ' Row 8 is the extra row this handler turns on compared with the seven-class choice.
            LblKlassNum4s08.Enabled = True
            LblLiter4s08.Enabled = True
            LblUchnKlv4s08.Enabled = True
            CmBxUchnKlv4s08.Enabled = True
            LblPrepod4s08.Enabled = True
            CmBxPrepod4s08.Enabled = True

            ' Only rows 9 and 10 remain disabled under Class4 = 8.
            LblKlassNum4s09.Enabled = False
            LblLiter4s09.Enabled = False
            LblUchnKlv4s09.Enabled = False
            CmBxUchnKlv4s09.Enabled = False
            LblPrepod4s09.Enabled = False
            CmBxPrepod4s09.Enabled = False

            LblKlassNum4s10.Enabled = False
            LblLiter4s10.Enabled = False
            LblUchnKlv4s10.Enabled = False
            CmBxUchnKlv4s10.Enabled = False
            LblPrepod4s10.Enabled = False
            CmBxPrepod4s10.Enabled = False

            ' The letter boxes are skipped entirely when LitersLine is True.
            If VariablesKit.LitersLine = False Then

                TxtBxLitMnl04s01.Enabled = True
                TxtBxLitMnl04s02.Enabled = True
                TxtBxLitMnl04s03.Enabled = True
                TxtBxLitMnl04s04.Enabled = True
                TxtBxLitMnl04s05.Enabled = True
                TxtBxLitMnl04s06.Enabled = True
                TxtBxLitMnl04s07.Enabled = True
                TxtBxLitMnl04s08.Enabled = True
                ' With LitersLine False, letter boxes 9 and 10 are disabled to match rows 9 and
                ' 10.
                TxtBxLitMnl04s09.Enabled = False
                TxtBxLitMnl04s10.Enabled = False

            End If

            ' Only rows 9 and 10 are reset, so rows 1 to 8 survive a drop from 9 or 10 to 8.
            CmBxUchnKlv4s09.Text = ""
            CmBxUchnKlv4s10.Text = ""
            ' Clearing both Text and SelectedIndex leaves rows 9 and 10 with no value.
            CmBxUchnKlv4s09.SelectedIndex = "-1"
            CmBxUchnKlv4s10.SelectedIndex = "-1"

            ' The teacher boxes of rows 9 and 10 are emptied along with the pupil count boxes.
            CmBxPrepod4s09.Text = ""
            CmBxPrepod4s10.Text = ""
            CmBxPrepod4s09.SelectedIndex = "-1"
            CmBxPrepod4s10.SelectedIndex = "-1"

        End If

    End Sub

    ''' <summary>
    ''' Nine-class choice: rows 1 to 9 enabled, row 10 disabled and emptied.
    ''' </summary>
    Private Sub RBtt4s09_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt4s09.CheckedChanged

        ' The load button is disabled here even though a switch from 10 to 9 only empties one row.
        BttListLoad.Enabled = False

        ' Only the checked button's handler applies a layout, so one switch yields exactly one
        ' Class4 value.
        If RBtt4s09.Checked = True Then 'ДЕВЯТЫЕ Классы

            ' Class4 = 9 must match rows 1 to 9 being the enabled ones below.
            Class4 = 9

            ' Rows 1 to 8 are enabled as in the eight-class handler.
            LblKlassNum4s01.Enabled = True
            LblLiter4s01.Enabled = True
            LblUchnKlv4s01.Enabled = True
            CmBxUchnKlv4s01.Enabled = True
            LblPrepod4s01.Enabled = True
            CmBxPrepod4s01.Enabled = True

            LblKlassNum4s02.Enabled = True
            LblLiter4s02.Enabled = True
            LblUchnKlv4s02.Enabled = True
            CmBxUchnKlv4s02.Enabled = True
            LblPrepod4s02.Enabled = True
            CmBxPrepod4s02.Enabled = True

            LblKlassNum4s03.Enabled = True
            LblLiter4s03.Enabled = True
            LblUchnKlv4s03.Enabled = True
            CmBxUchnKlv4s03.Enabled = True
            LblPrepod4s03.Enabled = True
            CmBxPrepod4s03.Enabled = True

            LblKlassNum4s04.Enabled = True
            LblLiter4s04.Enabled = True
            LblUchnKlv4s04.Enabled = True
            CmBxUchnKlv4s04.Enabled = True
            LblPrepod4s04.Enabled = True
            CmBxPrepod4s04.Enabled = True

            LblKlassNum4s05.Enabled = True
            LblLiter4s05.Enabled = True
            LblUchnKlv4s05.Enabled = True
            CmBxUchnKlv4s05.Enabled = True
            LblPrepod4s05.Enabled = True
            CmBxPrepod4s05.Enabled = True

            LblKlassNum4s06.Enabled = True
            LblLiter4s06.Enabled = True
            LblUchnKlv4s06.Enabled = True
            CmBxUchnKlv4s06.Enabled = True
            LblPrepod4s06.Enabled = True
            CmBxPrepod4s06.Enabled = True

            LblKlassNum4s07.Enabled = True
            LblLiter4s07.Enabled = True
            LblUchnKlv4s07.Enabled = True
            CmBxUchnKlv4s07.Enabled = True
            LblPrepod4s07.Enabled = True
            CmBxPrepod4s07.Enabled = True

            LblKlassNum4s08.Enabled = True
            LblLiter4s08.Enabled = True
            LblUchnKlv4s08.Enabled = True
            CmBxUchnKlv4s08.Enabled = True
            LblPrepod4s08.Enabled = True
            CmBxPrepod4s08.Enabled = True

            ' Row 9 is the extra row this handler enables, bringing the active rows to Class4 = 9.
            LblKlassNum4s09.Enabled = True
            LblLiter4s09.Enabled = True
            LblUchnKlv4s09.Enabled = True
            CmBxUchnKlv4s09.Enabled = True
            LblPrepod4s09.Enabled = True
            CmBxPrepod4s09.Enabled = True

            ' Row 10 is the only row disabled here.
            LblKlassNum4s10.Enabled = False
            LblLiter4s10.Enabled = False
            LblUchnKlv4s10.Enabled = False
            CmBxUchnKlv4s10.Enabled = False
            LblPrepod4s10.Enabled = False
            CmBxPrepod4s10.Enabled = False

            ' With LitersLine False, only letter box 10 is disabled. Otherwise all ten letter
            ' boxes keep their state.
            If VariablesKit.LitersLine = False Then

                TxtBxLitMnl04s01.Enabled = True
                TxtBxLitMnl04s02.Enabled = True
                TxtBxLitMnl04s03.Enabled = True
                TxtBxLitMnl04s04.Enabled = True
                TxtBxLitMnl04s05.Enabled = True
                TxtBxLitMnl04s06.Enabled = True
                TxtBxLitMnl04s07.Enabled = True
                TxtBxLitMnl04s08.Enabled = True
                TxtBxLitMnl04s09.Enabled = True
                ' Letter box 10 is disabled to match row 10. Its text is left in place.
                TxtBxLitMnl04s10.Enabled = False

            End If

            ' Row 10 is the only row above nine, so it alone is reset.
            CmBxUchnKlv4s10.Text = ""
            ' Row 10's pupil count box is emptied in both Text and SelectedIndex, so a later
            ' ten-class choice shows it blank.
            CmBxUchnKlv4s10.SelectedIndex = "-1"

            ' The teacher box of row 10 is reset the same way, so row 10 holds nothing while the
            ' count is 9.
            CmBxPrepod4s10.Text = ""
            CmBxPrepod4s10.SelectedIndex = "-1"

        End If

    End Sub

    ''' <summary>
    ''' Ten-class choice: every row is enabled and nothing is cleared, since no row lies above ten.
    ''' </summary>
    Private Sub RBtt4s10_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt4s10.CheckedChanged

        ' Going from 10 down to 5 and back to 10 brings back rows 6 to 10 blank. The five-class
        ' handler emptied them, and this handler restores nothing.
        BttListLoad.Enabled = False

        ' Class4 is set to 10 only while this button is the checked one.
        If RBtt4s10.Checked = True Then 'ДЕСЯТЫЕ Классы

            ' Ten is the largest count offered, matching the ten rows 4s01 to 4s10.
            Class4 = 10

            ' Every row from 1 to 10 is enabled, so no earlier choice can leave a row greyed out
            ' here.
            LblKlassNum4s01.Enabled = True
            LblLiter4s01.Enabled = True
            LblUchnKlv4s01.Enabled = True
            CmBxUchnKlv4s01.Enabled = True
            LblPrepod4s01.Enabled = True
            CmBxPrepod4s01.Enabled = True

            LblKlassNum4s02.Enabled = True
            LblLiter4s02.Enabled = True
            LblUchnKlv4s02.Enabled = True
            CmBxUchnKlv4s02.Enabled = True
            LblPrepod4s02.Enabled = True
            CmBxPrepod4s02.Enabled = True

            LblKlassNum4s03.Enabled = True
            LblLiter4s03.Enabled = True
            LblUchnKlv4s03.Enabled = True
            CmBxUchnKlv4s03.Enabled = True
            LblPrepod4s03.Enabled = True
            CmBxPrepod4s03.Enabled = True

            LblKlassNum4s04.Enabled = True
            LblLiter4s04.Enabled = True
            LblUchnKlv4s04.Enabled = True
            CmBxUchnKlv4s04.Enabled = True
            LblPrepod4s04.Enabled = True
            CmBxPrepod4s04.Enabled = True

            LblKlassNum4s05.Enabled = True
            LblLiter4s05.Enabled = True
            LblUchnKlv4s05.Enabled = True
            CmBxUchnKlv4s05.Enabled = True
            LblPrepod4s05.Enabled = True
            CmBxPrepod4s05.Enabled = True

            LblKlassNum4s06.Enabled = True
            LblLiter4s06.Enabled = True
            LblUchnKlv4s06.Enabled = True
            CmBxUchnKlv4s06.Enabled = True
            LblPrepod4s06.Enabled = True
            CmBxPrepod4s06.Enabled = True

            LblKlassNum4s07.Enabled = True
            LblLiter4s07.Enabled = True
            LblUchnKlv4s07.Enabled = True
            CmBxUchnKlv4s07.Enabled = True
            LblPrepod4s07.Enabled = True
            CmBxPrepod4s07.Enabled = True

            LblKlassNum4s08.Enabled = True
            LblLiter4s08.Enabled = True
            LblUchnKlv4s08.Enabled = True
            CmBxUchnKlv4s08.Enabled = True
            LblPrepod4s08.Enabled = True
            CmBxPrepod4s08.Enabled = True

            LblKlassNum4s09.Enabled = True
            LblLiter4s09.Enabled = True
            LblUchnKlv4s09.Enabled = True
            CmBxUchnKlv4s09.Enabled = True
            LblPrepod4s09.Enabled = True
            CmBxPrepod4s09.Enabled = True

            ' Row 10 is the last row and the only one enabled solely by this handler.
            LblKlassNum4s10.Enabled = True
            LblLiter4s10.Enabled = True
            LblUchnKlv4s10.Enabled = True
            CmBxUchnKlv4s10.Enabled = True
            LblPrepod4s10.Enabled = True
            CmBxPrepod4s10.Enabled = True

            ' With LitersLine False every letter box is enabled. With it True they are left
            ' unchanged.
            If VariablesKit.LitersLine = False Then

                ' Letter boxes 1 to 9 are enabled as in the smaller counts, with box 10 added only
                ' here.
                TxtBxLitMnl04s01.Enabled = True
                TxtBxLitMnl04s02.Enabled = True
                TxtBxLitMnl04s03.Enabled = True
                TxtBxLitMnl04s04.Enabled = True
                TxtBxLitMnl04s05.Enabled = True
                TxtBxLitMnl04s06.Enabled = True
                TxtBxLitMnl04s07.Enabled = True
                TxtBxLitMnl04s08.Enabled = True
                TxtBxLitMnl04s09.Enabled = True
                TxtBxLitMnl04s10.Enabled = True

            End If

        End If

    End Sub

End Class
