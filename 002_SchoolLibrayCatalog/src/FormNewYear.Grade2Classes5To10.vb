' Six radio-button handlers set how many of the ten control rows with suffix 2s01 to 2s10 can be
' used, for counts from 5 to 10. When a button becomes checked, its handler writes the count to
' the shared field Class2, enables each row from 01 up to the count, disables the rows above it,
' and empties the two combo boxes of the disabled rows. The TxtBxLitMnl02 boxes follow the same
' cut-off only while VariablesKit.LitersLine is false. Every handler also disables BttListLoad,
' whether its button was checked or unchecked, so any change of count leaves the load button off.
' Each handler sets the labels and combos of all ten rows, so the result depends only on which
' button ended up checked and not on the order of earlier choices.
Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a count of 5: rows 01 to 05 become usable, and rows 06 to 10 are disabled and
    ''' emptied. CheckedChanged fires both when this button gains the check and when it loses it to
    ''' a sibling, so only the first statement runs on both passes; everything else is guarded by
    ''' Checked.
    ''' </summary>
    Private Sub RBtt2s05_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBtt2s05.CheckedChanged
        ' This sits before the Checked test, so even the unchecking pass, when another count is
        ' picked, turns the load button off.
        BttListLoad.Enabled=false
        If RBtt2s05.Checked = True Then
            ' Class2 is written only on the checked pass, so when the user switches counts the
            ' unchecking pass of the old button cannot overwrite the number stored by the newly
            ' checked one.
            Class2=5

            ' Each row has six controls: LblKlassNum, LblLiter, LblUchnKlv with CmBxUchnKlv, and
            ' LblPrepod with CmBxPrepod. For a count of 5, rows 01 to 05 have all six turned on.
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
            LblKlassNum2s04.Enabled = True
            LblLiter2s04.Enabled = True
            LblUchnKlv2s04.Enabled = True
            CmBxUchnKlv2s04.Enabled = True
            LblPrepod2s04.Enabled = True
            CmBxPrepod2s04.Enabled = True
            LblKlassNum2s05.Enabled = True
            LblLiter2s05.Enabled = True
            LblUchnKlv2s05.Enabled = True
            CmBxUchnKlv2s05.Enabled = True
            LblPrepod2s05.Enabled = True
            CmBxPrepod2s05.Enabled = True
            ' Rows above the count are disabled rather than hidden, so they stay on screen but
            ' take no input. With 5 chosen, that is rows 06 to 10, or 30 controls.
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

            ' The TxtBxLitMnl02 boxes get the same cut-off only when LitersLine is false. When it
            ' is true, this block is skipped and the boxes keep whatever Enabled state they
            ' already had.
            If VariablesKit.LitersLine = false Then
                TxtBxLitMnl02s01.Enabled = True
                TxtBxLitMnl02s02.Enabled = True
                TxtBxLitMnl02s03.Enabled = True
                TxtBxLitMnl02s04.Enabled = True
                TxtBxLitMnl02s05.Enabled = True
                ' Boxes above the count are only disabled, not cleared; only the combo boxes below
                ' are reset.
                TxtBxLitMnl02s06.Enabled = False
                TxtBxLitMnl02s07.Enabled = False
                TxtBxLitMnl02s08.Enabled = False
                TxtBxLitMnl02s09.Enabled = False
                TxtBxLitMnl02s10.Enabled = False
            End If

            ' Disabled combos are emptied so that a value picked under a larger count does not
            ' linger in a row now out of range. For example, going from 8 to 5 empties rows 06, 07
            ' and 08; rows 09 and 10 were already emptied when 8 was chosen. Rows 01 to 05 are
            ' never reset here, so their entries survive any switch between counts.
            CmBxUchnKlv2s06.Text = ""
            CmBxUchnKlv2s07.Text = ""
            CmBxUchnKlv2s08.Text = ""
            CmBxUchnKlv2s09.Text = ""
            CmBxUchnKlv2s10.Text = ""
            ' Resetting both Text and SelectedIndex leaves the box showing nothing and reporting
            ' no selected item. The string "-1" is converted implicitly to the integer index -1,
            ' meaning no selection.
            CmBxUchnKlv2s06.SelectedIndex = "-1"
            CmBxUchnKlv2s07.SelectedIndex = "-1"
            CmBxUchnKlv2s08.SelectedIndex = "-1"
            CmBxUchnKlv2s09.SelectedIndex = "-1"
            CmBxUchnKlv2s10.SelectedIndex = "-1"

            ' The CmBxPrepod combos of the same rows get the same two-step reset as the
            ' CmBxUchnKlv combos above.
            CmBxPrepod2s06.Text = ""
            CmBxPrepod2s07.Text = ""
            CmBxPrepod2s08.Text = ""
            CmBxPrepod2s09.Text = ""
            CmBxPrepod2s10.Text = ""
            CmBxPrepod2s06.SelectedIndex = "-1"
            CmBxPrepod2s07.SelectedIndex = "-1"
            CmBxPrepod2s08.SelectedIndex = "-1"
            CmBxPrepod2s09.SelectedIndex = "-1"
            CmBxPrepod2s10.SelectedIndex = "-1"

        End If
    End Sub

    ''' <summary>
    ''' Handles a count of 6. It differs from the count-5 handler only in that row 06 joins the
    ''' enabled set; rows 07 to 10 are disabled and emptied.
    ''' </summary>
    Private Sub RBtt2s06_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBtt2s06.CheckedChanged
        ' Switching from 5 to 6 runs this handler for the check and the RBtt2s05 handler for the
        ' uncheck. Both disable the load button, so the end state does not depend on which runs
        ' first.
        BttListLoad.Enabled=false
        If RBtt2s06.Checked = True Then
            ' Each handler writes only its own number, so after a switch Class2 matches the newly
            ' checked button of this group.
            Class2=6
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
            LblKlassNum2s04.Enabled = True
            LblLiter2s04.Enabled = True
            LblUchnKlv2s04.Enabled = True
            CmBxUchnKlv2s04.Enabled = True
            LblPrepod2s04.Enabled = True
            CmBxPrepod2s04.Enabled = True
            LblKlassNum2s05.Enabled = True
            LblLiter2s05.Enabled = True
            LblUchnKlv2s05.Enabled = True
            CmBxUchnKlv2s05.Enabled = True
            LblPrepod2s05.Enabled = True
            CmBxPrepod2s05.Enabled = True
            ' Row 06 is the only row whose enabled state differs from the count-5 handler.
            LblKlassNum2s06.Enabled = True
            LblLiter2s06.Enabled = True
            LblUchnKlv2s06.Enabled = True
            CmBxUchnKlv2s06.Enabled = True
            LblPrepod2s06.Enabled = True
            CmBxPrepod2s06.Enabled = True
            ' For a count of 6, rows 07 to 10 (24 controls) are turned off.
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

            ' With LitersLine false, boxes 01 to 06 are enabled and 07 to 10 are disabled,
            ' mirroring the combo rows.
            If VariablesKit.LitersLine = false Then
                TxtBxLitMnl02s01.Enabled = True
                TxtBxLitMnl02s02.Enabled = True
                TxtBxLitMnl02s03.Enabled = True
                TxtBxLitMnl02s04.Enabled = True
                TxtBxLitMnl02s05.Enabled = True
                TxtBxLitMnl02s06.Enabled = True
                TxtBxLitMnl02s07.Enabled = False
                TxtBxLitMnl02s08.Enabled = False
                TxtBxLitMnl02s09.Enabled = False
                TxtBxLitMnl02s10.Enabled = False
            End If

            ' Only rows 07 to 10 are emptied. Row 06 is now in range, so anything already in it is
            ' kept.
            CmBxUchnKlv2s07.Text = ""
            CmBxUchnKlv2s08.Text = ""
            CmBxUchnKlv2s09.Text = ""
            CmBxUchnKlv2s10.Text = ""
            CmBxUchnKlv2s07.SelectedIndex = "-1"
            CmBxUchnKlv2s08.SelectedIndex = "-1"
            CmBxUchnKlv2s09.SelectedIndex = "-1"
            CmBxUchnKlv2s10.SelectedIndex = "-1"

            ' CmBxPrepod combos for rows 07 to 10 are reset the same way, text first and then the
            ' selection.
            CmBxPrepod2s07.Text = ""
            CmBxPrepod2s08.Text = ""
            CmBxPrepod2s09.Text = ""
            CmBxPrepod2s10.Text = ""
            CmBxPrepod2s07.SelectedIndex = "-1"
            CmBxPrepod2s08.SelectedIndex = "-1"
            CmBxPrepod2s09.SelectedIndex = "-1"
            CmBxPrepod2s10.SelectedIndex = "-1"
            

        End If
    End Sub

    ''' <summary>
    ''' Handles a count of 7: rows 01 to 07 are enabled, and rows 08 to 10 are disabled and emptied.
    ''' </summary>
    Private Sub RBtt2s07_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBtt2s07.CheckedChanged
        BttListLoad.Enabled=false
        If RBtt2s07.Checked = True Then
            ' Class2 becomes 7 only when this button is the one being checked.
            Class2=7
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
            LblKlassNum2s04.Enabled = True
            LblLiter2s04.Enabled = True
            LblUchnKlv2s04.Enabled = True
            CmBxUchnKlv2s04.Enabled = True
            LblPrepod2s04.Enabled = True
            CmBxPrepod2s04.Enabled = True
            LblKlassNum2s05.Enabled = True
            LblLiter2s05.Enabled = True
            LblUchnKlv2s05.Enabled = True
            CmBxUchnKlv2s05.Enabled = True
            LblPrepod2s05.Enabled = True
            CmBxPrepod2s05.Enabled = True
            LblKlassNum2s06.Enabled = True
            LblLiter2s06.Enabled = True
            LblUchnKlv2s06.Enabled = True
            CmBxUchnKlv2s06.Enabled = True
            LblPrepod2s06.Enabled = True
            CmBxPrepod2s06.Enabled = True
            ' Row 07 becomes usable here. After a switch up from 5 or 6 its combos start empty,
            ' because those handlers reset them.
            LblKlassNum2s07.Enabled = True
            LblLiter2s07.Enabled = True
            LblUchnKlv2s07.Enabled = True
            CmBxUchnKlv2s07.Enabled = True
            LblPrepod2s07.Enabled = True
            CmBxPrepod2s07.Enabled = True
            ' For a count of 7, the three rows 08 to 10 (18 controls) are disabled.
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

            ' With LitersLine false, boxes 01 to 07 are enabled. The disabled boxes 08 to 10 keep
            ' any text they hold, because they are not cleared here.
            If VariablesKit.LitersLine = false Then
                TxtBxLitMnl02s01.Enabled = True
                TxtBxLitMnl02s02.Enabled = True
                TxtBxLitMnl02s03.Enabled = True
                TxtBxLitMnl02s04.Enabled = True
                TxtBxLitMnl02s05.Enabled = True
                TxtBxLitMnl02s06.Enabled = True
                TxtBxLitMnl02s07.Enabled = True
                TxtBxLitMnl02s08.Enabled = False
                TxtBxLitMnl02s09.Enabled = False
                TxtBxLitMnl02s10.Enabled = False
            End If


            ' Worked case: going from 10 down to 7 empties the count and prepod combos of rows 08,
            ' 09 and 10, while rows 01 to 07 keep their values.
            CmBxUchnKlv2s08.Text = ""
            CmBxUchnKlv2s09.Text = ""
            CmBxUchnKlv2s10.Text = ""
            CmBxUchnKlv2s08.SelectedIndex = "-1"
            CmBxUchnKlv2s09.SelectedIndex = "-1"
            CmBxUchnKlv2s10.SelectedIndex = "-1"

            ' The same three rows lose their CmBxPrepod text and selection.
            CmBxPrepod2s08.Text = ""
            CmBxPrepod2s09.Text = ""
            CmBxPrepod2s10.Text = ""
            CmBxPrepod2s08.SelectedIndex = "-1"
            CmBxPrepod2s09.SelectedIndex = "-1"
            CmBxPrepod2s10.SelectedIndex = "-1"


        End If
    End Sub

    ''' <summary>
    ''' Handles a count of 8: rows 01 to 08 are enabled, and rows 09 and 10 are disabled and
    ''' emptied.
    ''' </summary>
    Private Sub RBtt2s08_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBtt2s08.CheckedChanged
        BttListLoad.Enabled=false
        If RBtt2s08.Checked = True Then
            ' Class2 is set to 8 on the checked pass only.
            Class2=8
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
            LblKlassNum2s04.Enabled = True
            LblLiter2s04.Enabled = True
            LblUchnKlv2s04.Enabled = True
            CmBxUchnKlv2s04.Enabled = True
            LblPrepod2s04.Enabled = True
            CmBxPrepod2s04.Enabled = True
            LblKlassNum2s05.Enabled = True
            LblLiter2s05.Enabled = True
            LblUchnKlv2s05.Enabled = True
            CmBxUchnKlv2s05.Enabled = True
            LblPrepod2s05.Enabled = True
            CmBxPrepod2s05.Enabled = True
            LblKlassNum2s06.Enabled = True
            LblLiter2s06.Enabled = True
            LblUchnKlv2s06.Enabled = True
            CmBxUchnKlv2s06.Enabled = True
            LblPrepod2s06.Enabled = True
            CmBxPrepod2s06.Enabled = True
            LblKlassNum2s07.Enabled = True
            LblLiter2s07.Enabled = True
            LblUchnKlv2s07.Enabled = True
            CmBxUchnKlv2s07.Enabled = True
            LblPrepod2s07.Enabled = True
            CmBxPrepod2s07.Enabled = True
            ' Row 08 is the one row this handler enables beyond what the count-7 handler does.
            LblKlassNum2s08.Enabled = True
            LblLiter2s08.Enabled = True
            LblUchnKlv2s08.Enabled = True
            CmBxUchnKlv2s08.Enabled = True
            LblPrepod2s08.Enabled = True
            CmBxPrepod2s08.Enabled = True
            ' Rows 09 and 10 (12 controls) are the only rows disabled for a count of 8.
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

            ' With LitersLine false, boxes 01 to 08 are enabled and 09 and 10 are disabled.
            If VariablesKit.LitersLine = false Then
                TxtBxLitMnl02s01.Enabled = True
                TxtBxLitMnl02s02.Enabled = True
                TxtBxLitMnl02s03.Enabled = True
                TxtBxLitMnl02s04.Enabled = True
                TxtBxLitMnl02s05.Enabled = True
                TxtBxLitMnl02s06.Enabled = True
                TxtBxLitMnl02s07.Enabled = True
                TxtBxLitMnl02s08.Enabled = True
                TxtBxLitMnl02s09.Enabled = False
                TxtBxLitMnl02s10.Enabled = False
            End If


            ' Two rows are reset here, 09 and 10, each getting both its text and its selection
            ' cleared.
            CmBxUchnKlv2s09.Text = ""
            CmBxUchnKlv2s10.Text = ""
            CmBxUchnKlv2s09.SelectedIndex = "-1"
            CmBxUchnKlv2s10.SelectedIndex = "-1"

            ' The CmBxPrepod combos of rows 09 and 10 get the same reset.
            CmBxPrepod2s09.Text = ""
            CmBxPrepod2s10.Text = ""
            CmBxPrepod2s09.SelectedIndex = "-1"
            CmBxPrepod2s10.SelectedIndex = "-1"

        End If
    End Sub

    ''' <summary>
    ''' Handles a count of 9: rows 01 to 09 are enabled, and only row 10 is disabled and emptied.
    ''' </summary>
    Private Sub RBtt2s09_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBtt2s09.CheckedChanged
        BttListLoad.Enabled=false
        If RBtt2s09.Checked = True Then
            ' Class2 is set to 9 on the checked pass only.
            Class2=9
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
            LblKlassNum2s04.Enabled = True
            LblLiter2s04.Enabled = True
            LblUchnKlv2s04.Enabled = True
            CmBxUchnKlv2s04.Enabled = True
            LblPrepod2s04.Enabled = True
            CmBxPrepod2s04.Enabled = True
            LblKlassNum2s05.Enabled = True
            LblLiter2s05.Enabled = True
            LblUchnKlv2s05.Enabled = True
            CmBxUchnKlv2s05.Enabled = True
            LblPrepod2s05.Enabled = True
            CmBxPrepod2s05.Enabled = True
            LblKlassNum2s06.Enabled = True
            LblLiter2s06.Enabled = True
            LblUchnKlv2s06.Enabled = True
            CmBxUchnKlv2s06.Enabled = True
            LblPrepod2s06.Enabled = True
            CmBxPrepod2s06.Enabled = True
            LblKlassNum2s07.Enabled = True
            LblLiter2s07.Enabled = True
            LblUchnKlv2s07.Enabled = True
            CmBxUchnKlv2s07.Enabled = True
            LblPrepod2s07.Enabled = True
            CmBxPrepod2s07.Enabled = True
            LblKlassNum2s08.Enabled = True
            LblLiter2s08.Enabled = True
            LblUchnKlv2s08.Enabled = True
            CmBxUchnKlv2s08.Enabled = True
            LblPrepod2s08.Enabled = True
            CmBxPrepod2s08.Enabled = True
            ' Row 09 is enabled here; it is disabled by every handler with a smaller count.
            LblKlassNum2s09.Enabled = True
            LblLiter2s09.Enabled = True
            LblUchnKlv2s09.Enabled = True
            CmBxUchnKlv2s09.Enabled = True
            LblPrepod2s09.Enabled = True
            CmBxPrepod2s09.Enabled = True
            ' Row 10 is the single disabled row for a count of 9, so six controls are turned off.
            LblKlassNum2s10.Enabled = False
            LblLiter2s10.Enabled = False
            LblUchnKlv2s10.Enabled = False
            CmBxUchnKlv2s10.Enabled = False
            LblPrepod2s10.Enabled = False
            CmBxPrepod2s10.Enabled = False

            ' With LitersLine false, boxes 01 to 09 are enabled and only box 10 is disabled.
            If VariablesKit.LitersLine = false Then
                TxtBxLitMnl02s01.Enabled = True
                TxtBxLitMnl02s02.Enabled = True
                TxtBxLitMnl02s03.Enabled = True
                TxtBxLitMnl02s04.Enabled = True
                TxtBxLitMnl02s05.Enabled = True
                TxtBxLitMnl02s06.Enabled = True
                TxtBxLitMnl02s07.Enabled = True
                TxtBxLitMnl02s08.Enabled = True
                TxtBxLitMnl02s09.Enabled = True
                TxtBxLitMnl02s10.Enabled = False
            End If


            ' Only row 10 needs emptying, because it is the only row above the count.
            CmBxUchnKlv2s10.Text = ""
            CmBxUchnKlv2s10.SelectedIndex = "-1"

            ' The CmBxPrepod combo of row 10 is reset the same way.
            CmBxPrepod2s10.Text = ""
            CmBxPrepod2s10.SelectedIndex = "-1"

        End If
    End Sub

    ''' <summary>
    ''' Handles the top count of 10: every row is enabled. No row lies above the count, so this
    ''' handler disables nothing and empties no combo box.
    ''' </summary>
    Private Sub RBtt2s10_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBtt2s10.CheckedChanged
        ' Picking 10 still turns the load button off, like every other count change.
        BttListLoad.Enabled=false
        If RBtt2s10.Checked = True Then
            ' Class2 is set to 10 on the checked pass only.
            Class2 = 10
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
            LblKlassNum2s04.Enabled = True
            LblLiter2s04.Enabled = True
            LblUchnKlv2s04.Enabled = True
            CmBxUchnKlv2s04.Enabled = True
            LblPrepod2s04.Enabled = True
            CmBxPrepod2s04.Enabled = True
            LblKlassNum2s05.Enabled = True
            LblLiter2s05.Enabled = True
            LblUchnKlv2s05.Enabled = True
            CmBxUchnKlv2s05.Enabled = True
            LblPrepod2s05.Enabled = True
            CmBxPrepod2s05.Enabled = True
            LblKlassNum2s06.Enabled = True
            LblLiter2s06.Enabled = True
            LblUchnKlv2s06.Enabled = True
            CmBxUchnKlv2s06.Enabled = True
            LblPrepod2s06.Enabled = True
            CmBxPrepod2s06.Enabled = True
            LblKlassNum2s07.Enabled = True
            LblLiter2s07.Enabled = True
            LblUchnKlv2s07.Enabled = True
            CmBxUchnKlv2s07.Enabled = True
            LblPrepod2s07.Enabled = True
            CmBxPrepod2s07.Enabled = True
            LblKlassNum2s08.Enabled = True
            LblLiter2s08.Enabled = True
            LblUchnKlv2s08.Enabled = True
            CmBxUchnKlv2s08.Enabled = True
            LblPrepod2s08.Enabled = True
            CmBxPrepod2s08.Enabled = True
            LblKlassNum2s09.Enabled = True
            LblLiter2s09.Enabled = True
            LblUchnKlv2s09.Enabled = True
            CmBxUchnKlv2s09.Enabled = True
            LblPrepod2s09.Enabled = True
            CmBxPrepod2s09.Enabled = True
            ' Row 10 is enabled only by this handler; every other count disables and empties it.
            LblKlassNum2s10.Enabled = True
            LblLiter2s10.Enabled = True
            LblUchnKlv2s10.Enabled = True
            CmBxUchnKlv2s10.Enabled = True
            LblPrepod2s10.Enabled = True
            CmBxPrepod2s10.Enabled = True

            ' With LitersLine false, all ten boxes are enabled. When it is true they are left as
            ' they were, just as in the other handlers.
            If VariablesKit.LitersLine = false Then
                TxtBxLitMnl02s01.Enabled = True
                TxtBxLitMnl02s02.Enabled = True
                TxtBxLitMnl02s03.Enabled = True
                TxtBxLitMnl02s04.Enabled = True
                TxtBxLitMnl02s05.Enabled = True
                TxtBxLitMnl02s06.Enabled = True
                TxtBxLitMnl02s07.Enabled = True
                TxtBxLitMnl02s08.Enabled = True
                TxtBxLitMnl02s09.Enabled = True
                TxtBxLitMnl02s10.Enabled = True
            End If

        End If
    End Sub

End Class
