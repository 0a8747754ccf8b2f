' Sets how many of the ten 6s01 to 6s10 rows on the form can be used, from five to ten, through
' one CheckedChanged handler per radio button RBtt6s05 to RBtt6s10. Each handler first disables
' BttListLoad. When its button becomes checked, it stores its count in Class6, enables every row
' from 6s01 up to that count and disables the rows above it. Each row is a KlassNum, Liter,
' UchnKlv and Prepod label plus the UchnKlv and Prepod combo boxes. When VariablesKit.LitersLine
' is False the TxtBxLitMnl06 boxes follow the same boundary; otherwise they are left alone. The
' combo boxes of rows above the count are emptied, so the layout and contents always reflect the
' last button checked.
Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handler for the smallest count here: checking RBtt6s05 makes rows 6s01 to 6s05 usable and
    ''' rows 6s06 to 6s10 unusable and empty. Every handler below repeats this body with the
    ''' boundary moved by one row. A change to any row's controls therefore has to be made in all
    ''' six handlers, or the form will show different rows depending on which button was picked.
    ''' </summary>
    Private Sub RBtt6s05_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt6s05.CheckedChanged
        ' Runs on every CheckedChanged, including when this button loses its check, so any change
        ' of the count disables BttListLoad. In the unchecking call this is the only thing the
        ' handler does.
        BttListLoad.Enabled = False
        ' Class6 is written only while the button is checked. The call fired when this button is
        ' unchecked therefore never overwrites the value stored by the newly checked button,
        ' whichever of the two events runs first.
        If RBtt6s05.Checked = True Then Class6 = 5
        ' Same condition as the line above, kept as a separate block. Everything inside runs only
        ' for the button that has just become checked.
        If RBtt6s05.Checked = True Then

            ' Rows 6s01 to 6s05 are enabled. With five as the smallest count in this file, these
            ' five rows are enabled by every handler here.
            LblKlassNum6s01.Enabled = True
            LblLiter6s01.Enabled = True
            LblUchnKlv6s01.Enabled = True
            CmBxUchnKlv6s01.Enabled = True
            LblPrepod6s01.Enabled = True
            CmBxPrepod6s01.Enabled = True
            LblKlassNum6s02.Enabled = True
            LblLiter6s02.Enabled = True
            LblUchnKlv6s02.Enabled = True
            CmBxUchnKlv6s02.Enabled = True
            LblPrepod6s02.Enabled = True
            CmBxPrepod6s02.Enabled = True
            LblKlassNum6s03.Enabled = True
            LblLiter6s03.Enabled = True
            LblUchnKlv6s03.Enabled = True
            CmBxUchnKlv6s03.Enabled = True
            LblPrepod6s03.Enabled = True
            CmBxPrepod6s03.Enabled = True
            LblKlassNum6s04.Enabled = True
            LblLiter6s04.Enabled = True
            LblUchnKlv6s04.Enabled = True
            CmBxUchnKlv6s04.Enabled = True
            LblPrepod6s04.Enabled = True
            CmBxPrepod6s04.Enabled = True
            LblKlassNum6s05.Enabled = True
            LblLiter6s05.Enabled = True
            LblUchnKlv6s05.Enabled = True
            CmBxUchnKlv6s05.Enabled = True
            LblPrepod6s05.Enabled = True
            CmBxPrepod6s05.Enabled = True
            ' Rows 6s06 to 6s10 are disabled. Five enabled plus five disabled covers all ten rows,
            ' so no row keeps a stale Enabled state from an earlier choice.
            LblKlassNum6s06.Enabled = False
            LblLiter6s06.Enabled = False
            LblUchnKlv6s06.Enabled = False
            CmBxUchnKlv6s06.Enabled = False
            LblPrepod6s06.Enabled = False
            CmBxPrepod6s06.Enabled = False
            LblKlassNum6s07.Enabled = False
            LblLiter6s07.Enabled = False
            LblUchnKlv6s07.Enabled = False
            CmBxUchnKlv6s07.Enabled = False
            LblPrepod6s07.Enabled = False
            CmBxPrepod6s07.Enabled = False
            LblKlassNum6s08.Enabled = False
            LblLiter6s08.Enabled = False
            LblUchnKlv6s08.Enabled = False
            CmBxUchnKlv6s08.Enabled = False
            LblPrepod6s08.Enabled = False
            CmBxPrepod6s08.Enabled = False
            LblKlassNum6s09.Enabled = False
            LblLiter6s09.Enabled = False
            LblUchnKlv6s09.Enabled = False
            CmBxUchnKlv6s09.Enabled = False
            LblPrepod6s09.Enabled = False
            CmBxPrepod6s09.Enabled = False
            LblKlassNum6s10.Enabled = False
            LblLiter6s10.Enabled = False
            LblUchnKlv6s10.Enabled = False
            CmBxUchnKlv6s10.Enabled = False
            LblPrepod6s10.Enabled = False
            CmBxPrepod6s10.Enabled = False
            ' The TxtBxLitMnl06 boxes follow the same boundary only when VariablesKit.LitersLine
            ' is False. When it is True this block is skipped, and the boxes keep whatever Enabled
            ' state they already had.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl06s01.Enabled = True
                TxtBxLitMnl06s02.Enabled = True
                TxtBxLitMnl06s03.Enabled = True
                TxtBxLitMnl06s04.Enabled = True
                TxtBxLitMnl06s05.Enabled = True
                ' Boxes 06 to 10 are disabled but their Text is not touched, so anything typed
                ' into them earlier stays in place.
                TxtBxLitMnl06s06.Enabled = False
                TxtBxLitMnl06s07.Enabled = False
                TxtBxLitMnl06s08.Enabled = False
                TxtBxLitMnl06s09.Enabled = False
                TxtBxLitMnl06s10.Enabled = False
            End If

            ' The UchnKlv combo boxes of the disabled rows are emptied. Switching from a larger
            ' count down to 5 therefore leaves no values behind in rows that are no longer active,
            ' while rows 6s01 to 6s05 keep their contents.
            CmBxUchnKlv6s06.Text = ""
            CmBxUchnKlv6s07.Text = ""
            CmBxUchnKlv6s08.Text = ""
            CmBxUchnKlv6s09.Text = ""
            CmBxUchnKlv6s10.Text = ""
            ' SelectedIndex is an Integer, so the string "-1" is converted to the number -1, which
            ' removes any list selection. Together with the empty Text set above, the box ends
            ' with neither a selected item nor text.
            CmBxUchnKlv6s06.SelectedIndex = "-1"
            CmBxUchnKlv6s07.SelectedIndex = "-1"
            CmBxUchnKlv6s08.SelectedIndex = "-1"
            CmBxUchnKlv6s09.SelectedIndex = "-1"
            CmBxUchnKlv6s10.SelectedIndex = "-1"

            ' The Prepod combo boxes of rows 6s06 to 6s10 are reset in the same two steps as the
            ' UchnKlv boxes: Text first, then SelectedIndex.
            CmBxPrepod6s06.Text = ""
            CmBxPrepod6s07.Text = ""
            CmBxPrepod6s08.Text = ""
            CmBxPrepod6s09.Text = ""
            CmBxPrepod6s10.Text = ""
            CmBxPrepod6s06.SelectedIndex = "-1"
            CmBxPrepod6s07.SelectedIndex = "-1"
            CmBxPrepod6s08.SelectedIndex = "-1"
            CmBxPrepod6s09.SelectedIndex = "-1"
            CmBxPrepod6s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' Count 6 uses the same steps as RBtt6s05 with the boundary moved up one row. Row 6s06 is now
    ''' enabled, and only rows 6s07 to 6s10 are disabled and cleared.
    ''' </summary>
    Private Sub RBtt6s06_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt6s06.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt6s06.Checked = True Then Class6 = 6
        If RBtt6s06.Checked = True Then

            ' Rows 6s01 to 6s06 are enabled; 6s06 is the one row added beyond the RBtt6s05
            ' handler.
            LblKlassNum6s01.Enabled = True
            LblLiter6s01.Enabled = True
            LblUchnKlv6s01.Enabled = True
            CmBxUchnKlv6s01.Enabled = True
            LblPrepod6s01.Enabled = True
            CmBxPrepod6s01.Enabled = True
            LblKlassNum6s02.Enabled = True
            LblLiter6s02.Enabled = True
            LblUchnKlv6s02.Enabled = True
            CmBxUchnKlv6s02.Enabled = True
            LblPrepod6s02.Enabled = True
            CmBxPrepod6s02.Enabled = True
            LblKlassNum6s03.Enabled = True
            LblLiter6s03.Enabled = True
            LblUchnKlv6s03.Enabled = True
            CmBxUchnKlv6s03.Enabled = True
            LblPrepod6s03.Enabled = True
            CmBxPrepod6s03.Enabled = True
            LblKlassNum6s04.Enabled = True
            LblLiter6s04.Enabled = True
            LblUchnKlv6s04.Enabled = True
            CmBxUchnKlv6s04.Enabled = True
            LblPrepod6s04.Enabled = True
            CmBxPrepod6s04.Enabled = True
            LblKlassNum6s05.Enabled = True
            LblLiter6s05.Enabled = True
            LblUchnKlv6s05.Enabled = True
            CmBxUchnKlv6s05.Enabled = True
            LblPrepod6s05.Enabled = True
            CmBxPrepod6s05.Enabled = True
            LblKlassNum6s06.Enabled = True
            LblLiter6s06.Enabled = True
            LblUchnKlv6s06.Enabled = True
            CmBxUchnKlv6s06.Enabled = True
            LblPrepod6s06.Enabled = True
            CmBxPrepod6s06.Enabled = True
            ' Rows 6s07 to 6s10 are disabled: six enabled plus four disabled again makes ten.
            LblKlassNum6s07.Enabled = False
            LblLiter6s07.Enabled = False
            LblUchnKlv6s07.Enabled = False
            CmBxUchnKlv6s07.Enabled = False
            LblPrepod6s07.Enabled = False
            CmBxPrepod6s07.Enabled = False
            LblKlassNum6s08.Enabled = False
            LblLiter6s08.Enabled = False
            LblUchnKlv6s08.Enabled = False
            CmBxUchnKlv6s08.Enabled = False
            LblPrepod6s08.Enabled = False
            CmBxPrepod6s08.Enabled = False
            LblKlassNum6s09.Enabled = False
            LblLiter6s09.Enabled = False
            LblUchnKlv6s09.Enabled = False
            CmBxUchnKlv6s09.Enabled = False
            LblPrepod6s09.Enabled = False
            CmBxPrepod6s09.Enabled = False
            LblKlassNum6s10.Enabled = False
            LblLiter6s10.Enabled = False
            LblUchnKlv6s10.Enabled = False
            CmBxUchnKlv6s10.Enabled = False
            LblPrepod6s10.Enabled = False
            CmBxPrepod6s10.Enabled = False
            ' When LitersLine is False, manual boxes 06s01 to 06s06 are enabled and 06s07 to 06s10
            ' disabled, matching the combo box rows.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl06s01.Enabled = True
                TxtBxLitMnl06s02.Enabled = True
                TxtBxLitMnl06s03.Enabled = True
                TxtBxLitMnl06s04.Enabled = True
                TxtBxLitMnl06s05.Enabled = True
                TxtBxLitMnl06s06.Enabled = True
                TxtBxLitMnl06s07.Enabled = False
                TxtBxLitMnl06s08.Enabled = False
                TxtBxLitMnl06s09.Enabled = False
                TxtBxLitMnl06s10.Enabled = False

            End If

            ' Only rows 6s07 to 6s10 are cleared. Row 6s06 is active at this count, so its combo
            ' boxes keep whatever they hold.
            CmBxUchnKlv6s07.Text = ""
            CmBxUchnKlv6s08.Text = ""
            CmBxUchnKlv6s09.Text = ""
            CmBxUchnKlv6s10.Text = ""
            CmBxUchnKlv6s07.SelectedIndex = "-1"
            CmBxUchnKlv6s08.SelectedIndex = "-1"
            CmBxUchnKlv6s09.SelectedIndex = "-1"
            CmBxUchnKlv6s10.SelectedIndex = "-1"

            CmBxPrepod6s07.Text = ""
            CmBxPrepod6s08.Text = ""
            CmBxPrepod6s09.Text = ""
            CmBxPrepod6s10.Text = ""
            CmBxPrepod6s07.SelectedIndex = "-1"
            CmBxPrepod6s08.SelectedIndex = "-1"
            CmBxPrepod6s09.SelectedIndex = "-1"
            CmBxPrepod6s10.SelectedIndex = "-1"

        End If
    End Sub

    ''' <summary>
    ''' Count 7. For example, switching from 10 down to 7 sets Class6 to 7 and enables rows 6s01 to
    ''' 6s07. It also disables rows 6s08 to 6s10 and empties their six combo boxes, three UchnKlv
    ''' and three Prepod.
    ''' </summary>
    Private Sub RBtt6s07_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt6s07.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt6s07.Checked = True Then Class6 = 7
        If RBtt6s07.Checked = True Then

            ' Rows 6s01 to 6s07 are enabled, ending with 6s07 as the last active row.
            LblKlassNum6s01.Enabled = True
            LblLiter6s01.Enabled = True
            LblUchnKlv6s01.Enabled = True
            CmBxUchnKlv6s01.Enabled = True
            LblPrepod6s01.Enabled = True
            CmBxPrepod6s01.Enabled = True
            LblKlassNum6s02.Enabled = True
            LblLiter6s02.Enabled = True
            LblUchnKlv6s02.Enabled = True
            CmBxUchnKlv6s02.Enabled = True
            LblPrepod6s02.Enabled = True
            CmBxPrepod6s02.Enabled = True
            LblKlassNum6s03.Enabled = True
            LblLiter6s03.Enabled = True
            LblUchnKlv6s03.Enabled = True
            CmBxUchnKlv6s03.Enabled = True
            LblPrepod6s03.Enabled = True
            CmBxPrepod6s03.Enabled = True
            LblKlassNum6s04.Enabled = True
            LblLiter6s04.Enabled = True
            LblUchnKlv6s04.Enabled = True
            CmBxUchnKlv6s04.Enabled = True
            LblPrepod6s04.Enabled = True
            CmBxPrepod6s04.Enabled = True
            LblKlassNum6s05.Enabled = True
            LblLiter6s05.Enabled = True
            LblUchnKlv6s05.Enabled = True
            CmBxUchnKlv6s05.Enabled = True
            LblPrepod6s05.Enabled = True
            CmBxPrepod6s05.Enabled = True
            LblKlassNum6s06.Enabled = True
            LblLiter6s06.Enabled = True
            LblUchnKlv6s06.Enabled = True
            CmBxUchnKlv6s06.Enabled = True
            LblPrepod6s06.Enabled = True
            CmBxPrepod6s06.Enabled = True
            LblKlassNum6s07.Enabled = True
            LblLiter6s07.Enabled = True
            LblUchnKlv6s07.Enabled = True
            CmBxUchnKlv6s07.Enabled = True
            LblPrepod6s07.Enabled = True
            CmBxPrepod6s07.Enabled = True
            ' Rows 6s08 to 6s10 are disabled: seven enabled plus three disabled.
            LblKlassNum6s08.Enabled = False
            LblLiter6s08.Enabled = False
            LblUchnKlv6s08.Enabled = False
            CmBxUchnKlv6s08.Enabled = False
            LblPrepod6s08.Enabled = False
            CmBxPrepod6s08.Enabled = False
            LblKlassNum6s09.Enabled = False
            LblLiter6s09.Enabled = False
            LblUchnKlv6s09.Enabled = False
            CmBxUchnKlv6s09.Enabled = False
            LblPrepod6s09.Enabled = False
            CmBxPrepod6s09.Enabled = False
            LblKlassNum6s10.Enabled = False
            LblLiter6s10.Enabled = False
            LblUchnKlv6s10.Enabled = False
            CmBxUchnKlv6s10.Enabled = False
            LblPrepod6s10.Enabled = False
            CmBxPrepod6s10.Enabled = False

            ' When LitersLine is False, boxes 06s01 to 06s07 are enabled and 06s08 to 06s10
            ' disabled.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl06s01.Enabled = True
                TxtBxLitMnl06s02.Enabled = True
                TxtBxLitMnl06s03.Enabled = True
                TxtBxLitMnl06s04.Enabled = True
                TxtBxLitMnl06s05.Enabled = True
                TxtBxLitMnl06s06.Enabled = True
                TxtBxLitMnl06s07.Enabled = True
                TxtBxLitMnl06s08.Enabled = False
                TxtBxLitMnl06s09.Enabled = False
                TxtBxLitMnl06s10.Enabled = False
            End If

            ' The UchnKlv combo boxes of the three disabled rows are emptied and their selection
            ' set to -1.
            CmBxUchnKlv6s08.Text = ""
            CmBxUchnKlv6s09.Text = ""
            CmBxUchnKlv6s10.Text = ""
            CmBxUchnKlv6s08.SelectedIndex = "-1"
            CmBxUchnKlv6s09.SelectedIndex = "-1"
            CmBxUchnKlv6s10.SelectedIndex = "-1"

            ' The Prepod combo boxes of rows 6s08 to 6s10 are cleared the same way.
            CmBxPrepod6s08.Text = ""
            CmBxPrepod6s09.Text = ""
            CmBxPrepod6s10.Text = ""
            CmBxPrepod6s08.SelectedIndex = "-1"
            CmBxPrepod6s09.SelectedIndex = "-1"
            CmBxPrepod6s10.SelectedIndex = "-1"

        End If
    End Sub

    ''' <summary>
    ''' Count 8: rows 6s01 to 6s08 are enabled, and only rows 6s09 and 6s10 are disabled and
    ''' cleared.
    ''' </summary>
    Private Sub RBtt6s08_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt6s08.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt6s08.Checked = True Then Class6 = 8
        If RBtt6s08.Checked = True Then

            LblKlassNum6s01.Enabled = True
            LblLiter6s01.Enabled = True
            LblUchnKlv6s01.Enabled = True
            CmBxUchnKlv6s01.Enabled = True
            LblPrepod6s01.Enabled = True
            CmBxPrepod6s01.Enabled = True
            LblKlassNum6s02.Enabled = True
            LblLiter6s02.Enabled = True
            LblUchnKlv6s02.Enabled = True
            CmBxUchnKlv6s02.Enabled = True
            LblPrepod6s02.Enabled = True
            CmBxPrepod6s02.Enabled = True
            LblKlassNum6s03.Enabled = True
            LblLiter6s03.Enabled = True
            LblUchnKlv6s03.Enabled = True
            CmBxUchnKlv6s03.Enabled = True
            LblPrepod6s03.Enabled = True
            CmBxPrepod6s03.Enabled = True
            LblKlassNum6s04.Enabled = True
            LblLiter6s04.Enabled = True
            LblUchnKlv6s04.Enabled = True
            CmBxUchnKlv6s04.Enabled = True
            LblPrepod6s04.Enabled = True
            CmBxPrepod6s04.Enabled = True
            LblKlassNum6s05.Enabled = True
            LblLiter6s05.Enabled = True
            LblUchnKlv6s05.Enabled = True
            CmBxUchnKlv6s05.Enabled = True
            LblPrepod6s05.Enabled = True
            CmBxPrepod6s05.Enabled = True
            LblKlassNum6s06.Enabled = True
            LblLiter6s06.Enabled = True
            LblUchnKlv6s06.Enabled = True
            CmBxUchnKlv6s06.Enabled = True
            LblPrepod6s06.Enabled = True
            CmBxPrepod6s06.Enabled = True
            LblKlassNum6s07.Enabled = True
            LblLiter6s07.Enabled = True
            LblUchnKlv6s07.Enabled = True
            CmBxUchnKlv6s07.Enabled = True
            LblPrepod6s07.Enabled = True
            CmBxPrepod6s07.Enabled = True
            ' Row 6s08 is the highest row enabled at this count.
            LblKlassNum6s08.Enabled = True
            LblLiter6s08.Enabled = True
            LblUchnKlv6s08.Enabled = True
            CmBxUchnKlv6s08.Enabled = True
            LblPrepod6s08.Enabled = True
            CmBxPrepod6s08.Enabled = True
            ' Rows 6s09 and 6s10 are disabled: eight enabled plus two disabled.
            LblKlassNum6s09.Enabled = False
            LblLiter6s09.Enabled = False
            LblUchnKlv6s09.Enabled = False
            CmBxUchnKlv6s09.Enabled = False
            LblPrepod6s09.Enabled = False
            CmBxPrepod6s09.Enabled = False
            LblKlassNum6s10.Enabled = False
            LblLiter6s10.Enabled = False
            LblUchnKlv6s10.Enabled = False
            CmBxUchnKlv6s10.Enabled = False
            LblPrepod6s10.Enabled = False
            CmBxPrepod6s10.Enabled = False

            ' When LitersLine is False, boxes 06s01 to 06s08 are enabled and the last two
            ' disabled.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl06s01.Enabled = True
                TxtBxLitMnl06s02.Enabled = True
                TxtBxLitMnl06s03.Enabled = True
                TxtBxLitMnl06s04.Enabled = True
                TxtBxLitMnl06s05.Enabled = True
                TxtBxLitMnl06s06.Enabled = True
                TxtBxLitMnl06s07.Enabled = True
                TxtBxLitMnl06s08.Enabled = True
                TxtBxLitMnl06s09.Enabled = False
                TxtBxLitMnl06s10.Enabled = False
            End If

            ' Four combo boxes are reset, UchnKlv and Prepod for rows 6s09 and 6s10 only.
            CmBxUchnKlv6s09.Text = ""
            CmBxUchnKlv6s10.Text = ""
            CmBxUchnKlv6s09.SelectedIndex = "-1"
            CmBxUchnKlv6s10.SelectedIndex = "-1"

            CmBxPrepod6s09.Text = ""
            CmBxPrepod6s10.Text = ""
            CmBxPrepod6s09.SelectedIndex = "-1"
            CmBxPrepod6s10.SelectedIndex = "-1"

        End If
    End Sub

    ''' <summary>
    ''' Count 9: every row except 6s10 is enabled, so only row 6s10 is disabled and its two combo
    ''' boxes are reset.
    ''' </summary>
    Private Sub RBtt6s09_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt6s09.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt6s09.Checked = True Then Class6 = 9
        If RBtt6s09.Checked = True Then

            LblKlassNum6s01.Enabled = True
            LblLiter6s01.Enabled = True
            LblUchnKlv6s01.Enabled = True
            CmBxUchnKlv6s01.Enabled = True
            LblPrepod6s01.Enabled = True
            CmBxPrepod6s01.Enabled = True
            LblKlassNum6s02.Enabled = True
            LblLiter6s02.Enabled = True
            LblUchnKlv6s02.Enabled = True
            CmBxUchnKlv6s02.Enabled = True
            LblPrepod6s02.Enabled = True
            CmBxPrepod6s02.Enabled = True
            LblKlassNum6s03.Enabled = True
            LblLiter6s03.Enabled = True
            LblUchnKlv6s03.Enabled = True
            CmBxUchnKlv6s03.Enabled = True
            LblPrepod6s03.Enabled = True
            CmBxPrepod6s03.Enabled = True
            LblKlassNum6s04.Enabled = True
            LblLiter6s04.Enabled = True
            LblUchnKlv6s04.Enabled = True
            CmBxUchnKlv6s04.Enabled = True
            LblPrepod6s04.Enabled = True
            CmBxPrepod6s04.Enabled = True
            LblKlassNum6s05.Enabled = True
            LblLiter6s05.Enabled = True
            LblUchnKlv6s05.Enabled = True
            CmBxUchnKlv6s05.Enabled = True
            LblPrepod6s05.Enabled = True
            CmBxPrepod6s05.Enabled = True
            LblKlassNum6s06.Enabled = True
            LblLiter6s06.Enabled = True
            LblUchnKlv6s06.Enabled = True
            CmBxUchnKlv6s06.Enabled = True
            LblPrepod6s06.Enabled = True
            CmBxPrepod6s06.Enabled = True
            LblKlassNum6s07.Enabled = True
            LblLiter6s07.Enabled = True
            LblUchnKlv6s07.Enabled = True
            CmBxUchnKlv6s07.Enabled = True
            LblPrepod6s07.Enabled = True
            CmBxPrepod6s07.Enabled = True
            LblKlassNum6s08.Enabled = True
            LblLiter6s08.Enabled = True
            LblUchnKlv6s08.Enabled = True
            CmBxUchnKlv6s08.Enabled = True
            LblPrepod6s08.Enabled = True
            CmBxPrepod6s08.Enabled = True
            ' Row 6s09 is enabled as the ninth and highest active row.
            LblKlassNum6s09.Enabled = True
            LblLiter6s09.Enabled = True
            LblUchnKlv6s09.Enabled = True
            CmBxUchnKlv6s09.Enabled = True
            LblPrepod6s09.Enabled = True
            CmBxPrepod6s09.Enabled = True
            ' Row 6s10 is the single disabled row at this count.
            LblKlassNum6s10.Enabled = False
            LblLiter6s10.Enabled = False
            LblUchnKlv6s10.Enabled = False
            CmBxUchnKlv6s10.Enabled = False
            LblPrepod6s10.Enabled = False
            CmBxPrepod6s10.Enabled = False

            ' When LitersLine is False, boxes 06s01 to 06s09 are enabled and only 06s10 is
            ' disabled.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl06s01.Enabled = True
                TxtBxLitMnl06s02.Enabled = True
                TxtBxLitMnl06s03.Enabled = True
                TxtBxLitMnl06s04.Enabled = True
                TxtBxLitMnl06s05.Enabled = True
                TxtBxLitMnl06s06.Enabled = True
                TxtBxLitMnl06s07.Enabled = True
                TxtBxLitMnl06s08.Enabled = True
                TxtBxLitMnl06s09.Enabled = True
                TxtBxLitMnl06s10.Enabled = False
            End If

            ' Only row 6s10 lies above the count, so its UchnKlv and Prepod combo boxes are the
            ' only ones emptied.
            CmBxUchnKlv6s10.Text = ""
            CmBxUchnKlv6s10.SelectedIndex = "-1"

            CmBxPrepod6s10.Text = ""
            CmBxPrepod6s10.SelectedIndex = "-1"

        End If
    End Sub

    ''' <summary>
    ''' Count 10, the largest: every row from 6s01 to 6s10 is enabled. No row lies above the count,
    ''' so this handler has no clearing step and keeps every combo box value.
    ''' </summary>
    Private Sub RBtt6s10_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt6s10.CheckedChanged
        BttListLoad.Enabled = False
        ' Class6 becomes 10, matching the ten enabled rows.
        If RBtt6s10.Checked = True Then Class6 = 10
        If RBtt6s10.Checked = True Then

            LblKlassNum6s01.Enabled = True
            LblLiter6s01.Enabled = True
            LblUchnKlv6s01.Enabled = True
            CmBxUchnKlv6s01.Enabled = True
            LblPrepod6s01.Enabled = True
            CmBxPrepod6s01.Enabled = True
            LblKlassNum6s02.Enabled = True
            LblLiter6s02.Enabled = True
            LblUchnKlv6s02.Enabled = True
            CmBxUchnKlv6s02.Enabled = True
            LblPrepod6s02.Enabled = True
            CmBxPrepod6s02.Enabled = True
            LblKlassNum6s03.Enabled = True
            LblLiter6s03.Enabled = True
            LblUchnKlv6s03.Enabled = True
            CmBxUchnKlv6s03.Enabled = True
            LblPrepod6s03.Enabled = True
            CmBxPrepod6s03.Enabled = True
            LblKlassNum6s04.Enabled = True
            LblLiter6s04.Enabled = True
            LblUchnKlv6s04.Enabled = True
            CmBxUchnKlv6s04.Enabled = True
            LblPrepod6s04.Enabled = True
            CmBxPrepod6s04.Enabled = True
            LblKlassNum6s05.Enabled = True
            LblLiter6s05.Enabled = True
            LblUchnKlv6s05.Enabled = True
            CmBxUchnKlv6s05.Enabled = True
            LblPrepod6s05.Enabled = True
            CmBxPrepod6s05.Enabled = True
            LblKlassNum6s06.Enabled = True
            LblLiter6s06.Enabled = True
            LblUchnKlv6s06.Enabled = True
            CmBxUchnKlv6s06.Enabled = True
            LblPrepod6s06.Enabled = True
            CmBxPrepod6s06.Enabled = True
            LblKlassNum6s07.Enabled = True
            LblLiter6s07.Enabled = True
            LblUchnKlv6s07.Enabled = True
            CmBxUchnKlv6s07.Enabled = True
            LblPrepod6s07.Enabled = True
            CmBxPrepod6s07.Enabled = True
            LblKlassNum6s08.Enabled = True
            LblLiter6s08.Enabled = True
            LblUchnKlv6s08.Enabled = True
            CmBxUchnKlv6s08.Enabled = True
            LblPrepod6s08.Enabled = True
            CmBxPrepod6s08.Enabled = True
            LblKlassNum6s09.Enabled = True
            LblLiter6s09.Enabled = True
            LblUchnKlv6s09.Enabled = True
            CmBxUchnKlv6s09.Enabled = True
            LblPrepod6s09.Enabled = True
            CmBxPrepod6s09.Enabled = True
            ' Row 6s10 is enabled, so no row is left disabled by this handler.
            LblKlassNum6s10.Enabled = True
            LblLiter6s10.Enabled = True
            LblUchnKlv6s10.Enabled = True
            CmBxUchnKlv6s10.Enabled = True
            LblPrepod6s10.Enabled = True
            CmBxPrepod6s10.Enabled = True
            ' When LitersLine is False all ten TxtBxLitMnl06 boxes are enabled. When it is True
            ' they are left unchanged, as in the other handlers.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl06s01.Enabled = True
                TxtBxLitMnl06s02.Enabled = True
                TxtBxLitMnl06s03.Enabled = True
                TxtBxLitMnl06s04.Enabled = True
                TxtBxLitMnl06s05.Enabled = True
                TxtBxLitMnl06s06.Enabled = True
                TxtBxLitMnl06s07.Enabled = True
                TxtBxLitMnl06s08.Enabled = True
                TxtBxLitMnl06s09.Enabled = True
                TxtBxLitMnl06s10.Enabled = True
            End If

        End If
    End Sub
End Class
