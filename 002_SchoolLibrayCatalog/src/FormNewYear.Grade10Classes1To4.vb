' These handlers let the user choose how many class rows, from one to four, the form works with,
' out of ten rows of controls whose names end in 10s01 to 10s10. Every handler runs the same steps
' in the same order. It disables BttListLoad. Then, only when its own button has just become
' checked, it stores the row count N in Class10, enables rows 1 to N, disables rows N+1 to 10,
' sets the TxtBxLitMnl boxes to match when VariablesKit.LitersLine is False, and empties the
' UchnKlv and Prepod combo boxes of rows N+1 to 10. Rows 1 to N keep whatever was already entered,
' so lowering the count keeps the remaining rows and wipes only the dropped ones.
Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the form up for a single row: row 1 is usable and rows 2 to 10 are disabled and
    ''' emptied.
    ''' </summary>
    Private Sub RBtt10s01_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt10s01.CheckedChanged
        ' This runs before the Checked test, so it happens on every CheckedChanged event,
        ' including the one raised when this button loses its check. Any change of the row count
        ' therefore leaves the load button disabled.
        BttListLoad.Enabled = False
        ' CheckedChanged fires both when the button gains and when it loses its check. The losing
        ' side does nothing beyond the line above, so the layout is always built by the newly
        ' checked button's handler.
        If RBtt10s01.Checked Then
            ' Class10 always equals the number of rows the handler enables, here 1, so other code
            ' can read the row count from it.
            Class10 = 1

            ' Row 1 is enabled explicitly even though every handler enables it. Each handler sets
            ' all ten rows, so the result never depends on which button was checked before.
            LblKlassNum10s01.Enabled = True
            LblLiter10s01.Enabled = True
            LblUchnKlv10s01.Enabled = True
            CmBxUchnKlv10s01.Enabled = True
            LblPrepod10s01.Enabled = True
            CmBxPrepod10s01.Enabled = True

            ' Rows 2 to 10 are disabled one group at a time. A row is its KlassNum, Liter, UchnKlv
            ' and Prepod labels together with the UchnKlv and Prepod combo boxes.
            LblKlassNum10s02.Enabled = False
            LblLiter10s02.Enabled = False
            LblUchnKlv10s02.Enabled = False
            CmBxUchnKlv10s02.Enabled = False
            LblPrepod10s02.Enabled = False
            CmBxPrepod10s02.Enabled = False

            LblKlassNum10s03.Enabled = False
            LblLiter10s03.Enabled = False
            LblUchnKlv10s03.Enabled = False
            CmBxUchnKlv10s03.Enabled = False
            LblPrepod10s03.Enabled = False
            CmBxPrepod10s03.Enabled = False

            LblKlassNum10s04.Enabled = False
            LblLiter10s04.Enabled = False
            LblUchnKlv10s04.Enabled = False
            CmBxUchnKlv10s04.Enabled = False
            LblPrepod10s04.Enabled = False
            CmBxPrepod10s04.Enabled = False

            LblKlassNum10s05.Enabled = False
            LblLiter10s05.Enabled = False
            LblUchnKlv10s05.Enabled = False
            CmBxUchnKlv10s05.Enabled = False
            LblPrepod10s05.Enabled = False
            CmBxPrepod10s05.Enabled = False

            LblKlassNum10s06.Enabled = False
            LblLiter10s06.Enabled = False
            LblUchnKlv10s06.Enabled = False
            CmBxUchnKlv10s06.Enabled = False
            LblPrepod10s06.Enabled = False
            CmBxPrepod10s06.Enabled = False

            LblKlassNum10s07.Enabled = False
            LblLiter10s07.Enabled = False
            LblUchnKlv10s07.Enabled = False
            CmBxUchnKlv10s07.Enabled = False
            LblPrepod10s07.Enabled = False
            CmBxPrepod10s07.Enabled = False

            LblKlassNum10s08.Enabled = False
            LblLiter10s08.Enabled = False
            LblUchnKlv10s08.Enabled = False
            CmBxUchnKlv10s08.Enabled = False
            LblPrepod10s08.Enabled = False
            CmBxPrepod10s08.Enabled = False

            LblKlassNum10s09.Enabled = False
            LblLiter10s09.Enabled = False
            LblUchnKlv10s09.Enabled = False
            CmBxUchnKlv10s09.Enabled = False
            LblPrepod10s09.Enabled = False
            CmBxPrepod10s09.Enabled = False

            LblKlassNum10s10.Enabled = False
            LblLiter10s10.Enabled = False
            LblUchnKlv10s10.Enabled = False
            CmBxUchnKlv10s10.Enabled = False
            LblPrepod10s10.Enabled = False
            CmBxPrepod10s10.Enabled = False

            ' The manual TxtBxLitMnl boxes follow the same 1-to-N pattern only when LitersLine is
            ' False. When it is True they are left exactly as they were, and their text is never
            ' cleared here.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl10s01.Enabled = True
                TxtBxLitMnl10s02.Enabled = False
                TxtBxLitMnl10s03.Enabled = False
                TxtBxLitMnl10s04.Enabled = False
                TxtBxLitMnl10s05.Enabled = False
                TxtBxLitMnl10s06.Enabled = False
                TxtBxLitMnl10s07.Enabled = False
                TxtBxLitMnl10s08.Enabled = False
                TxtBxLitMnl10s09.Enabled = False
                TxtBxLitMnl10s10.Enabled = False
            End If

            ' Only the combo boxes of the disabled rows are cleared. Row 1 keeps its entries, so
            ' going from any larger count down to 1 keeps row 1's data.
            CmBxUchnKlv10s02.Text = ""
            CmBxUchnKlv10s03.Text = ""
            CmBxUchnKlv10s04.Text = ""
            CmBxUchnKlv10s05.Text = ""
            CmBxUchnKlv10s06.Text = ""
            CmBxUchnKlv10s07.Text = ""
            CmBxUchnKlv10s08.Text = ""
            CmBxUchnKlv10s09.Text = ""
            CmBxUchnKlv10s10.Text = ""
            ' The string "-1" is implicitly converted to the Integer -1, which sets the combo box
            ' to having no selected item. Resetting both Text and SelectedIndex leaves neither
            ' typed text nor a list choice behind.
            CmBxUchnKlv10s02.SelectedIndex = "-1"
            CmBxUchnKlv10s03.SelectedIndex = "-1"
            CmBxUchnKlv10s04.SelectedIndex = "-1"
            CmBxUchnKlv10s05.SelectedIndex = "-1"
            CmBxUchnKlv10s06.SelectedIndex = "-1"
            CmBxUchnKlv10s07.SelectedIndex = "-1"
            CmBxUchnKlv10s08.SelectedIndex = "-1"
            CmBxUchnKlv10s09.SelectedIndex = "-1"
            CmBxUchnKlv10s10.SelectedIndex = "-1"

            ' The Prepod combo boxes of rows 2 to 10 get the same two-step reset as the UchnKlv
            ' boxes above, so both columns of a dropped row end up empty.
            CmBxPrepod10s02.Text = ""
            CmBxPrepod10s03.Text = ""
            CmBxPrepod10s04.Text = ""
            CmBxPrepod10s05.Text = ""
            CmBxPrepod10s06.Text = ""
            CmBxPrepod10s07.Text = ""
            CmBxPrepod10s08.Text = ""
            CmBxPrepod10s09.Text = ""
            CmBxPrepod10s10.Text = ""
            CmBxPrepod10s02.SelectedIndex = "-1"
            CmBxPrepod10s03.SelectedIndex = "-1"
            CmBxPrepod10s04.SelectedIndex = "-1"
            CmBxPrepod10s05.SelectedIndex = "-1"
            CmBxPrepod10s06.SelectedIndex = "-1"
            CmBxPrepod10s07.SelectedIndex = "-1"
            CmBxPrepod10s08.SelectedIndex = "-1"
            CmBxPrepod10s09.SelectedIndex = "-1"
            CmBxPrepod10s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' Two-row layout. Example: with four rows filled in and this button then checked, rows 1 and 2
    ''' keep their values, rows 3 and 4 are emptied and disabled, and rows 5 to 10, already empty,
    ''' are emptied again.
    ''' </summary>
    Private Sub RBtt10s02_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt10s02.CheckedChanged
        ' The load button is disabled whether this button is gaining or losing its check, the same
        ' as in the other handlers.
        BttListLoad.Enabled = False
        If RBtt10s02.Checked Then
            ' Class10 becomes 2, matching the two rows enabled below.
            Class10 = 2

            ' Rows 1 and 2 are both enabled whatever their state was, so moving up from one row to
            ' two makes row 2 usable.
            LblKlassNum10s01.Enabled = True
            LblLiter10s01.Enabled = True
            LblUchnKlv10s01.Enabled = True
            CmBxUchnKlv10s01.Enabled = True
            LblPrepod10s01.Enabled = True
            CmBxPrepod10s01.Enabled = True

            LblKlassNum10s02.Enabled = True
            LblLiter10s02.Enabled = True
            LblUchnKlv10s02.Enabled = True
            CmBxUchnKlv10s02.Enabled = True
            LblPrepod10s02.Enabled = True
            CmBxPrepod10s02.Enabled = True

            ' Rows 3 to 10 are disabled. Together with the clearing below, this keeps the rule
            ' that every disabled row is also empty once the handler finishes.
            LblKlassNum10s03.Enabled = False
            LblLiter10s03.Enabled = False
            LblUchnKlv10s03.Enabled = False
            CmBxUchnKlv10s03.Enabled = False
            LblPrepod10s03.Enabled = False
            CmBxPrepod10s03.Enabled = False

            LblKlassNum10s04.Enabled = False
            LblLiter10s04.Enabled = False
            LblUchnKlv10s04.Enabled = False
            CmBxUchnKlv10s04.Enabled = False
            LblPrepod10s04.Enabled = False
            CmBxPrepod10s04.Enabled = False

            LblKlassNum10s05.Enabled = False
            LblLiter10s05.Enabled = False
            LblUchnKlv10s05.Enabled = False
            CmBxUchnKlv10s05.Enabled = False
            LblPrepod10s05.Enabled = False
            CmBxPrepod10s05.Enabled = False

            LblKlassNum10s06.Enabled = False
            LblLiter10s06.Enabled = False
            LblUchnKlv10s06.Enabled = False
            CmBxUchnKlv10s06.Enabled = False
            LblPrepod10s06.Enabled = False
            CmBxPrepod10s06.Enabled = False

            LblKlassNum10s07.Enabled = False
            LblLiter10s07.Enabled = False
            LblUchnKlv10s07.Enabled = False
            CmBxUchnKlv10s07.Enabled = False
            LblPrepod10s07.Enabled = False
            CmBxPrepod10s07.Enabled = False

            LblKlassNum10s08.Enabled = False
            LblLiter10s08.Enabled = False
            LblUchnKlv10s08.Enabled = False
            CmBxUchnKlv10s08.Enabled = False
            LblPrepod10s08.Enabled = False
            CmBxPrepod10s08.Enabled = False

            LblKlassNum10s09.Enabled = False
            LblLiter10s09.Enabled = False
            LblUchnKlv10s09.Enabled = False
            CmBxUchnKlv10s09.Enabled = False
            LblPrepod10s09.Enabled = False
            CmBxPrepod10s09.Enabled = False

            LblKlassNum10s10.Enabled = False
            LblLiter10s10.Enabled = False
            LblUchnKlv10s10.Enabled = False
            CmBxUchnKlv10s10.Enabled = False
            LblPrepod10s10.Enabled = False
            CmBxPrepod10s10.Enabled = False

            ' When LitersLine is False, manual boxes 1 and 2 become editable and boxes 3 to 10 are
            ' disabled. Their existing text is kept.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl10s01.Enabled = True
                TxtBxLitMnl10s02.Enabled = True
                TxtBxLitMnl10s03.Enabled = False
                TxtBxLitMnl10s04.Enabled = False
                TxtBxLitMnl10s05.Enabled = False
                TxtBxLitMnl10s06.Enabled = False
                TxtBxLitMnl10s07.Enabled = False
                TxtBxLitMnl10s08.Enabled = False
                TxtBxLitMnl10s09.Enabled = False
                TxtBxLitMnl10s10.Enabled = False
            End If

            ' The reset starts at row 3, the first row past the count of 2, so rows 1 and 2 keep
            ' their entries.
            CmBxUchnKlv10s03.Text = ""
            CmBxUchnKlv10s04.Text = ""
            CmBxUchnKlv10s05.Text = ""
            CmBxUchnKlv10s06.Text = ""
            CmBxUchnKlv10s07.Text = ""
            CmBxUchnKlv10s08.Text = ""
            CmBxUchnKlv10s09.Text = ""
            CmBxUchnKlv10s10.Text = ""
            CmBxUchnKlv10s03.SelectedIndex = "-1"
            CmBxUchnKlv10s04.SelectedIndex = "-1"
            CmBxUchnKlv10s05.SelectedIndex = "-1"
            CmBxUchnKlv10s06.SelectedIndex = "-1"
            CmBxUchnKlv10s07.SelectedIndex = "-1"
            CmBxUchnKlv10s08.SelectedIndex = "-1"
            CmBxUchnKlv10s09.SelectedIndex = "-1"
            CmBxUchnKlv10s10.SelectedIndex = "-1"

            ' The Prepod combo boxes get the same reset from row 3 up to row 10.
            CmBxPrepod10s03.Text = ""
            CmBxPrepod10s04.Text = ""
            CmBxPrepod10s05.Text = ""
            CmBxPrepod10s06.Text = ""
            CmBxPrepod10s07.Text = ""
            CmBxPrepod10s08.Text = ""
            CmBxPrepod10s09.Text = ""
            CmBxPrepod10s10.Text = ""
            CmBxPrepod10s03.SelectedIndex = "-1"
            CmBxPrepod10s04.SelectedIndex = "-1"
            CmBxPrepod10s05.SelectedIndex = "-1"
            CmBxPrepod10s06.SelectedIndex = "-1"
            CmBxPrepod10s07.SelectedIndex = "-1"
            CmBxPrepod10s08.SelectedIndex = "-1"
            CmBxPrepod10s09.SelectedIndex = "-1"
            CmBxPrepod10s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' Three-row layout. Rows 1 to 3 are enabled, rows 4 to 10 are disabled and emptied, and the
    ''' load button is disabled first.
    ''' </summary>
    Private Sub RBtt10s03_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt10s03.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt10s03.Checked Then
            ' Class10 becomes 3, matching the three rows enabled below.
            Class10 = 3

            ' All three active rows are enabled each time. Coming from one row, rows 2 and 3
            ' switch on; coming from four rows, rows 1 to 3 stay on.
            LblKlassNum10s01.Enabled = True
            LblLiter10s01.Enabled = True
            LblUchnKlv10s01.Enabled = True
            CmBxUchnKlv10s01.Enabled = True
            LblPrepod10s01.Enabled = True
            CmBxPrepod10s01.Enabled = True

            LblKlassNum10s02.Enabled = True
            LblLiter10s02.Enabled = True
            LblUchnKlv10s02.Enabled = True
            CmBxUchnKlv10s02.Enabled = True
            LblPrepod10s02.Enabled = True
            CmBxPrepod10s02.Enabled = True

            LblKlassNum10s03.Enabled = True
            LblLiter10s03.Enabled = True
            LblUchnKlv10s03.Enabled = True
            CmBxUchnKlv10s03.Enabled = True
            LblPrepod10s03.Enabled = True
            CmBxPrepod10s03.Enabled = True

            ' Rows 4 to 10 are disabled. Going from four rows to three, this is the only row whose
            ' state actually changes among 4 to 10.
            LblKlassNum10s04.Enabled = False
            LblLiter10s04.Enabled = False
            LblUchnKlv10s04.Enabled = False
            CmBxUchnKlv10s04.Enabled = False
            LblPrepod10s04.Enabled = False
            CmBxPrepod10s04.Enabled = False

            LblKlassNum10s05.Enabled = False
            LblLiter10s05.Enabled = False
            LblUchnKlv10s05.Enabled = False
            CmBxUchnKlv10s05.Enabled = False
            LblPrepod10s05.Enabled = False
            CmBxPrepod10s05.Enabled = False

            LblKlassNum10s06.Enabled = False
            LblLiter10s06.Enabled = False
            LblUchnKlv10s06.Enabled = False
            CmBxUchnKlv10s06.Enabled = False
            LblPrepod10s06.Enabled = False
            CmBxPrepod10s06.Enabled = False

            LblKlassNum10s07.Enabled = False
            LblLiter10s07.Enabled = False
            LblUchnKlv10s07.Enabled = False
            CmBxUchnKlv10s07.Enabled = False
            LblPrepod10s07.Enabled = False
            CmBxPrepod10s07.Enabled = False

            LblKlassNum10s08.Enabled = False
            LblLiter10s08.Enabled = False
            LblUchnKlv10s08.Enabled = False
            CmBxUchnKlv10s08.Enabled = False
            LblPrepod10s08.Enabled = False
            CmBxPrepod10s08.Enabled = False

            LblKlassNum10s09.Enabled = False
            LblLiter10s09.Enabled = False
            LblUchnKlv10s09.Enabled = False
            CmBxUchnKlv10s09.Enabled = False
            LblPrepod10s09.Enabled = False
            CmBxPrepod10s09.Enabled = False

            LblKlassNum10s10.Enabled = False
            LblLiter10s10.Enabled = False
            LblUchnKlv10s10.Enabled = False
            CmBxUchnKlv10s10.Enabled = False
            LblPrepod10s10.Enabled = False
            CmBxPrepod10s10.Enabled = False

            ' With LitersLine False, manual boxes 1 to 3 are enabled and 4 to 10 disabled,
            ' mirroring the combo box rows.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl10s01.Enabled = True
                TxtBxLitMnl10s02.Enabled = True
                TxtBxLitMnl10s03.Enabled = True
                TxtBxLitMnl10s04.Enabled = False
                TxtBxLitMnl10s05.Enabled = False
                TxtBxLitMnl10s06.Enabled = False
                TxtBxLitMnl10s07.Enabled = False
                TxtBxLitMnl10s08.Enabled = False
                TxtBxLitMnl10s09.Enabled = False
                TxtBxLitMnl10s10.Enabled = False
            End If

            ' Clearing starts at row 4, the first row past the count of 3. A value picked in row 4
            ' while four rows were active is lost here.
            CmBxUchnKlv10s04.Text = ""
            CmBxUchnKlv10s05.Text = ""
            CmBxUchnKlv10s06.Text = ""
            CmBxUchnKlv10s07.Text = ""
            CmBxUchnKlv10s08.Text = ""
            CmBxUchnKlv10s09.Text = ""
            CmBxUchnKlv10s10.Text = ""
            CmBxUchnKlv10s04.SelectedIndex = "-1"
            CmBxUchnKlv10s05.SelectedIndex = "-1"
            CmBxUchnKlv10s06.SelectedIndex = "-1"
            CmBxUchnKlv10s07.SelectedIndex = "-1"
            CmBxUchnKlv10s08.SelectedIndex = "-1"
            CmBxUchnKlv10s09.SelectedIndex = "-1"
            CmBxUchnKlv10s10.SelectedIndex = "-1"

            ' The Prepod boxes of rows 4 to 10 are reset the same way, so no teacher value stays
            ' in a disabled row.
            CmBxPrepod10s04.Text = ""
            CmBxPrepod10s05.Text = ""
            CmBxPrepod10s06.Text = ""
            CmBxPrepod10s07.Text = ""
            CmBxPrepod10s08.Text = ""
            CmBxPrepod10s09.Text = ""
            CmBxPrepod10s10.Text = ""
            CmBxPrepod10s04.SelectedIndex = "-1"
            CmBxPrepod10s05.SelectedIndex = "-1"
            CmBxPrepod10s06.SelectedIndex = "-1"
            CmBxPrepod10s07.SelectedIndex = "-1"
            CmBxPrepod10s08.SelectedIndex = "-1"
            CmBxPrepod10s09.SelectedIndex = "-1"
            CmBxPrepod10s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' Four-row layout, the largest count these handlers offer. Rows 1 to 4 are enabled, and rows 5
    ''' to 10 are disabled and emptied.
    ''' </summary>
    Private Sub RBtt10s04_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt10s04.CheckedChanged
        ' Disabling the load button comes first here too, and it also happens when this button
        ' loses its check.
        BttListLoad.Enabled = False
        If RBtt10s04.Checked Then
            ' Class10 becomes 4. No handler in this file sets a value above 4, so rows 5 to 10
            ' stay disabled under every choice made here.
            Class10 = 4

            ' Rows 1 to 4 are enabled. Moving up from a smaller count makes the newly added rows
            ' usable, and they start empty because the earlier handler cleared them.
            LblKlassNum10s01.Enabled = True
            LblLiter10s01.Enabled = True
            LblUchnKlv10s01.Enabled = True
            CmBxUchnKlv10s01.Enabled = True
            LblPrepod10s01.Enabled = True
            CmBxPrepod10s01.Enabled = True

            LblKlassNum10s02.Enabled = True
            LblLiter10s02.Enabled = True
            LblUchnKlv10s02.Enabled = True
            CmBxUchnKlv10s02.Enabled = True
            LblPrepod10s02.Enabled = True
            CmBxPrepod10s02.Enabled = True

            LblKlassNum10s03.Enabled = True
            LblLiter10s03.Enabled = True
            LblUchnKlv10s03.Enabled = True
            CmBxUchnKlv10s03.Enabled = True
            LblPrepod10s03.Enabled = True
            CmBxPrepod10s03.Enabled = True

            LblKlassNum10s04.Enabled = True
            LblLiter10s04.Enabled = True
            LblUchnKlv10s04.Enabled = True
            CmBxUchnKlv10s04.Enabled = True
            LblPrepod10s04.Enabled = True
            CmBxPrepod10s04.Enabled = True

            ' Rows 5 to 10 are disabled for every one of the four choices. They are still set
            ' explicitly so that each handler's result stands on its own.
            LblKlassNum10s05.Enabled = False
            LblLiter10s05.Enabled = False
            LblUchnKlv10s05.Enabled = False
            CmBxUchnKlv10s05.Enabled = False
            LblPrepod10s05.Enabled = False
            CmBxPrepod10s05.Enabled = False

            LblKlassNum10s06.Enabled = False
            LblLiter10s06.Enabled = False
            LblUchnKlv10s06.Enabled = False
            CmBxUchnKlv10s06.Enabled = False
            LblPrepod10s06.Enabled = False
            CmBxPrepod10s06.Enabled = False

            LblKlassNum10s07.Enabled = False
            LblLiter10s07.Enabled = False
            LblUchnKlv10s07.Enabled = False
            CmBxUchnKlv10s07.Enabled = False
            LblPrepod10s07.Enabled = False
            CmBxPrepod10s07.Enabled = False

            LblKlassNum10s08.Enabled = False
            LblLiter10s08.Enabled = False
            LblUchnKlv10s08.Enabled = False
            CmBxUchnKlv10s08.Enabled = False
            LblPrepod10s08.Enabled = False
            CmBxPrepod10s08.Enabled = False

            LblKlassNum10s09.Enabled = False
            LblLiter10s09.Enabled = False
            LblUchnKlv10s09.Enabled = False
            CmBxUchnKlv10s09.Enabled = False
            LblPrepod10s09.Enabled = False
            CmBxPrepod10s09.Enabled = False

            LblKlassNum10s10.Enabled = False
            LblLiter10s10.Enabled = False
            LblUchnKlv10s10.Enabled = False
            CmBxUchnKlv10s10.Enabled = False
            LblPrepod10s10.Enabled = False
            CmBxPrepod10s10.Enabled = False

            ' With LitersLine False, manual boxes 1 to 4 are enabled and 5 to 10 disabled. With it
            ' True, these boxes are not touched.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl10s01.Enabled = True
                TxtBxLitMnl10s02.Enabled = True
                TxtBxLitMnl10s03.Enabled = True
                TxtBxLitMnl10s04.Enabled = True
                TxtBxLitMnl10s05.Enabled = False
                TxtBxLitMnl10s06.Enabled = False
                TxtBxLitMnl10s07.Enabled = False
                TxtBxLitMnl10s08.Enabled = False
                TxtBxLitMnl10s09.Enabled = False
                TxtBxLitMnl10s10.Enabled = False
            End If

            ' Only rows 5 to 10 are reset, so all four active rows keep their UchnKlv entries when
            ' this count is chosen.
            CmBxUchnKlv10s05.Text = ""
            CmBxUchnKlv10s06.Text = ""
            CmBxUchnKlv10s07.Text = ""
            CmBxUchnKlv10s08.Text = ""
            CmBxUchnKlv10s09.Text = ""
            CmBxUchnKlv10s10.Text = ""
            CmBxUchnKlv10s05.SelectedIndex = "-1"
            CmBxUchnKlv10s06.SelectedIndex = "-1"
            CmBxUchnKlv10s07.SelectedIndex = "-1"
            CmBxUchnKlv10s08.SelectedIndex = "-1"
            CmBxUchnKlv10s09.SelectedIndex = "-1"
            CmBxUchnKlv10s10.SelectedIndex = "-1"

            ' The Prepod combo boxes of rows 5 to 10 are emptied the same way, finishing the rule
            ' that every disabled row is also empty.
            CmBxPrepod10s05.Text = ""
            CmBxPrepod10s06.Text = ""
            CmBxPrepod10s07.Text = ""
            CmBxPrepod10s08.Text = ""
            CmBxPrepod10s09.Text = ""
            CmBxPrepod10s10.Text = ""
            CmBxPrepod10s05.SelectedIndex = "-1"
            CmBxPrepod10s06.SelectedIndex = "-1"
            CmBxPrepod10s07.SelectedIndex = "-1"
            CmBxPrepod10s08.SelectedIndex = "-1"
            CmBxPrepod10s09.SelectedIndex = "-1"
            CmBxPrepod10s10.SelectedIndex = "-1"
        End If
    End Sub

End Class
