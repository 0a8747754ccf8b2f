' Handles the six radio buttons that choose how many grade-7 class rows, from five to ten, the
' form accepts input for. Each handler, when its button becomes checked, stores the count in
' Class7, enables the label and combo box controls of rows one up to that count, and disables the
' rows above it. When LitersLine is False it applies the same split to the TxtBxLitMnl07 text
' boxes. It then empties the CmBxUchnKlv7 and CmBxPrepod7 combo boxes of every row above the
' count, so a disabled row does not keep a value from an earlier, larger choice. Every handler
' first disables BttListLoad, so any change of the count turns that button off.
Imports System.Data.OleDb
Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when RBtt7s05 is checked or cleared, and sets the form up for five grade-7 rows: rows
    ''' 01 to 05 become usable, and rows 06 to 10 are disabled and emptied.
    ''' </summary>
    Private Sub RBtt7s05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt7s05.CheckedChanged
        ' This sits outside the Checked test, so it also runs when this button is cleared because
        ' another one is picked; either way BttListLoad ends up disabled after a change of count.
        Me.BttListLoad.Enabled = False
        If Me.RBtt7s05.Checked = True Then
            ' Class7 records the chosen row count; with this button checked, the value is 5.
            Class7 = 5
            ' Each row is a group of six controls with the same two-digit suffix: the LblKlassNum,
            ' LblLiter, LblUchnKlv and LblPrepod labels plus the CmBxUchnKlv and CmBxPrepod combo
            ' boxes; rows 01 to 05 are enabled here.
            Me.LblKlassNum7s01.Enabled = True
            Me.LblLiter7s01.Enabled = True
            Me.LblUchnKlv7s01.Enabled = True
            Me.CmBxUchnKlv7s01.Enabled = True
            Me.LblPrepod7s01.Enabled = True
            Me.CmBxPrepod7s01.Enabled = True
            Me.LblKlassNum7s02.Enabled = True
            Me.LblLiter7s02.Enabled = True
            Me.LblUchnKlv7s02.Enabled = True
            Me.CmBxUchnKlv7s02.Enabled = True
            Me.LblPrepod7s02.Enabled = True
            Me.CmBxPrepod7s02.Enabled = True
            Me.LblKlassNum7s03.Enabled = True
            Me.LblLiter7s03.Enabled = True
            Me.LblUchnKlv7s03.Enabled = True
            Me.CmBxUchnKlv7s03.Enabled = True
            Me.LblPrepod7s03.Enabled = True
            Me.CmBxPrepod7s03.Enabled = True
            Me.LblKlassNum7s04.Enabled = True
            Me.LblLiter7s04.Enabled = True
            Me.LblUchnKlv7s04.Enabled = True
            Me.CmBxUchnKlv7s04.Enabled = True
            Me.LblPrepod7s04.Enabled = True
            Me.CmBxPrepod7s04.Enabled = True
            Me.LblKlassNum7s05.Enabled = True
            Me.LblLiter7s05.Enabled = True
            Me.LblUchnKlv7s05.Enabled = True
            Me.CmBxUchnKlv7s05.Enabled = True
            Me.LblPrepod7s05.Enabled = True
            Me.CmBxPrepod7s05.Enabled = True
            ' Rows 06 to 10 are disabled, so with a count of 5 they cannot be edited; their values
            ' are cleared further down.
            Me.LblKlassNum7s06.Enabled = False
            Me.LblLiter7s06.Enabled = False
            Me.LblUchnKlv7s06.Enabled = False
            Me.CmBxUchnKlv7s06.Enabled = False
            Me.LblPrepod7s06.Enabled = False
            Me.CmBxPrepod7s06.Enabled = False
            Me.LblKlassNum7s07.Enabled = False
            Me.LblLiter7s07.Enabled = False
            Me.LblUchnKlv7s07.Enabled = False
            Me.CmBxUchnKlv7s07.Enabled = False
            Me.LblPrepod7s07.Enabled = False
            Me.CmBxPrepod7s07.Enabled = False
            Me.LblKlassNum7s08.Enabled = False
            Me.LblLiter7s08.Enabled = False
            Me.LblUchnKlv7s08.Enabled = False
            Me.CmBxUchnKlv7s08.Enabled = False
            Me.LblPrepod7s08.Enabled = False
            Me.CmBxPrepod7s08.Enabled = False
            Me.LblKlassNum7s09.Enabled = False
            Me.LblLiter7s09.Enabled = False
            Me.LblUchnKlv7s09.Enabled = False
            Me.CmBxUchnKlv7s09.Enabled = False
            Me.LblPrepod7s09.Enabled = False
            Me.CmBxPrepod7s09.Enabled = False
            Me.LblKlassNum7s10.Enabled = False
            Me.LblLiter7s10.Enabled = False
            Me.LblUchnKlv7s10.Enabled = False
            Me.CmBxUchnKlv7s10.Enabled = False
            Me.LblPrepod7s10.Enabled = False
            Me.CmBxPrepod7s10.Enabled = False
            ' The TxtBxLitMnl07 boxes follow the same five-enabled, five-disabled split only when
            ' LitersLine is False; when it is True they are not touched and keep whatever Enabled
            ' state they already had.
            If LitersLine = False Then
                Me.TxtBxLitMnl07s01.Enabled = True
                Me.TxtBxLitMnl07s02.Enabled = True
                Me.TxtBxLitMnl07s03.Enabled = True
                Me.TxtBxLitMnl07s04.Enabled = True
                Me.TxtBxLitMnl07s05.Enabled = True
                Me.TxtBxLitMnl07s06.Enabled = False
                Me.TxtBxLitMnl07s07.Enabled = False
                Me.TxtBxLitMnl07s08.Enabled = False
                Me.TxtBxLitMnl07s09.Enabled = False
                Me.TxtBxLitMnl07s10.Enabled = False
            End If
            ' Disabling a combo box does not clear it, so rows 06 to 10 are emptied explicitly.
            ' For example, switching from ten rows to five clears the entries typed into rows 06
            ' to 10, while rows 01 to 05 keep theirs.
            Me.CmBxUchnKlv7s06.Text = ""
            Me.CmBxUchnKlv7s07.Text = ""
            Me.CmBxUchnKlv7s08.Text = ""
            Me.CmBxUchnKlv7s09.Text = ""
            Me.CmBxUchnKlv7s10.Text = ""
            ' Setting Text alone can leave an item still selected, so SelectedIndex is also set;
            ' the string "-1" is converted to the integer -1, which means no item is selected.
            Me.CmBxUchnKlv7s06.SelectedIndex = "-1"
            Me.CmBxUchnKlv7s07.SelectedIndex = "-1"
            Me.CmBxUchnKlv7s08.SelectedIndex = "-1"
            Me.CmBxUchnKlv7s09.SelectedIndex = "-1"
            Me.CmBxUchnKlv7s10.SelectedIndex = "-1"
            ' The CmBxPrepod7 combo boxes of rows 06 to 10 are cleared the same two-step way as
            ' the count boxes above, first Text and then SelectedIndex.
            Me.CmBxPrepod7s06.Text = ""
            Me.CmBxPrepod7s07.Text = ""
            Me.CmBxPrepod7s08.Text = ""
            Me.CmBxPrepod7s09.Text = ""
            Me.CmBxPrepod7s10.Text = ""
            Me.CmBxPrepod7s06.SelectedIndex = "-1"
            Me.CmBxPrepod7s07.SelectedIndex = "-1"
            Me.CmBxPrepod7s08.SelectedIndex = "-1"
            Me.CmBxPrepod7s09.SelectedIndex = "-1"
            Me.CmBxPrepod7s10.SelectedIndex = "-1"
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the five-row handler, for six rows: rows 01 to 06 are enabled, and rows 07
    ''' to 10 are disabled and emptied.
    ''' </summary>
    Private Sub RBtt7s06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt7s06.CheckedChanged
        ' Disables BttListLoad whether this button was checked or cleared, as in the other
        ' handlers.
        Me.BttListLoad.Enabled = False
        If Me.RBtt7s06.Checked = True Then
            ' Class7 becomes 6 while this button is checked.
            Class7 = 6
            Me.LblKlassNum7s01.Enabled = True
            Me.LblLiter7s01.Enabled = True
            Me.LblUchnKlv7s01.Enabled = True
            Me.CmBxUchnKlv7s01.Enabled = True
            Me.LblPrepod7s01.Enabled = True
            Me.CmBxPrepod7s01.Enabled = True
            Me.LblKlassNum7s02.Enabled = True
            Me.LblLiter7s02.Enabled = True
            Me.LblUchnKlv7s02.Enabled = True
            Me.CmBxUchnKlv7s02.Enabled = True
            Me.LblPrepod7s02.Enabled = True
            Me.CmBxPrepod7s02.Enabled = True
            Me.LblKlassNum7s03.Enabled = True
            Me.LblLiter7s03.Enabled = True
            Me.LblUchnKlv7s03.Enabled = True
            Me.CmBxUchnKlv7s03.Enabled = True
            Me.LblPrepod7s03.Enabled = True
            Me.CmBxPrepod7s03.Enabled = True
            Me.LblKlassNum7s04.Enabled = True
            Me.LblLiter7s04.Enabled = True
            Me.LblUchnKlv7s04.Enabled = True
            Me.CmBxUchnKlv7s04.Enabled = True
            Me.LblPrepod7s04.Enabled = True
            Me.CmBxPrepod7s04.Enabled = True
            Me.LblKlassNum7s05.Enabled = True
            Me.LblLiter7s05.Enabled = True
            Me.LblUchnKlv7s05.Enabled = True
            Me.CmBxUchnKlv7s05.Enabled = True
            Me.LblPrepod7s05.Enabled = True
            Me.CmBxPrepod7s05.Enabled = True
            ' Row 06 is the one row that differs from the five-row case; it is enabled here rather
            ' than disabled.
            Me.LblKlassNum7s06.Enabled = True
            Me.LblLiter7s06.Enabled = True
            Me.LblUchnKlv7s06.Enabled = True
            Me.CmBxUchnKlv7s06.Enabled = True
            Me.LblPrepod7s06.Enabled = True
            Me.CmBxPrepod7s06.Enabled = True
            ' Rows 07 to 10 are disabled; a count of 6 leaves four rows unused.
            Me.LblKlassNum7s07.Enabled = False
            Me.LblLiter7s07.Enabled = False
            Me.LblUchnKlv7s07.Enabled = False
            Me.CmBxUchnKlv7s07.Enabled = False
            Me.LblPrepod7s07.Enabled = False
            Me.CmBxPrepod7s07.Enabled = False
            Me.LblKlassNum7s08.Enabled = False
            Me.LblLiter7s08.Enabled = False
            Me.LblUchnKlv7s08.Enabled = False
            Me.CmBxUchnKlv7s08.Enabled = False
            Me.LblPrepod7s08.Enabled = False
            Me.CmBxPrepod7s08.Enabled = False
            Me.LblKlassNum7s09.Enabled = False
            Me.LblLiter7s09.Enabled = False
            Me.LblUchnKlv7s09.Enabled = False
            Me.CmBxUchnKlv7s09.Enabled = False
            Me.LblPrepod7s09.Enabled = False
            Me.CmBxPrepod7s09.Enabled = False
            Me.LblKlassNum7s10.Enabled = False
            Me.LblLiter7s10.Enabled = False
            Me.LblUchnKlv7s10.Enabled = False
            Me.CmBxUchnKlv7s10.Enabled = False
            Me.LblPrepod7s10.Enabled = False
            Me.CmBxPrepod7s10.Enabled = False
            ' With LitersLine False, text boxes 01 to 06 are enabled and 07 to 10 disabled; with
            ' it True they stay as they were.
            If LitersLine = False Then
                Me.TxtBxLitMnl07s01.Enabled = True
                Me.TxtBxLitMnl07s02.Enabled = True
                Me.TxtBxLitMnl07s03.Enabled = True
                Me.TxtBxLitMnl07s04.Enabled = True
                Me.TxtBxLitMnl07s05.Enabled = True
                Me.TxtBxLitMnl07s06.Enabled = True
                Me.TxtBxLitMnl07s07.Enabled = False
                Me.TxtBxLitMnl07s08.Enabled = False
                Me.TxtBxLitMnl07s09.Enabled = False
                Me.TxtBxLitMnl07s10.Enabled = False
            End If
            ' Only rows 07 to 10 are emptied, so row 06 keeps its values. For example, going from
            ' eight rows to six clears rows 07 and 08 and keeps row 06 as typed, but going from
            ' five to six shows row 06 empty, because the five-row handler already cleared it.
            Me.CmBxUchnKlv7s07.Text = ""
            Me.CmBxUchnKlv7s08.Text = ""
            Me.CmBxUchnKlv7s09.Text = ""
            Me.CmBxUchnKlv7s10.Text = ""
            ' The string "-1" becomes the integer -1, so no item stays selected in these count
            ' boxes.
            Me.CmBxUchnKlv7s07.SelectedIndex = "-1"
            Me.CmBxUchnKlv7s08.SelectedIndex = "-1"
            Me.CmBxUchnKlv7s09.SelectedIndex = "-1"
            Me.CmBxUchnKlv7s10.SelectedIndex = "-1"
            ' The Prepod boxes of rows 07 to 10 are cleared to match the count boxes.
            Me.CmBxPrepod7s07.Text = ""
            Me.CmBxPrepod7s08.Text = ""
            Me.CmBxPrepod7s09.Text = ""
            Me.CmBxPrepod7s10.Text = ""
            Me.CmBxPrepod7s07.SelectedIndex = "-1"
            Me.CmBxPrepod7s08.SelectedIndex = "-1"
            Me.CmBxPrepod7s09.SelectedIndex = "-1"
            Me.CmBxPrepod7s10.SelectedIndex = "-1"
        End If
    End Sub
    ''' <summary>
    ''' Handler for seven rows: rows 01 to 07 are enabled, and rows 08 to 10 are disabled and
    ''' emptied.
    ''' </summary>
    Private Sub RBtt7s07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt7s07.CheckedChanged
        ' Runs on both checking and clearing, so BttListLoad is off after any switch to or from
        ' seven rows.
        Me.BttListLoad.Enabled = False
        If Me.RBtt7s07.Checked = True Then
            ' Class7 becomes 7 while this button is checked.
            Class7 = 7
            Me.LblKlassNum7s01.Enabled = True
            Me.LblLiter7s01.Enabled = True
            Me.LblUchnKlv7s01.Enabled = True
            Me.CmBxUchnKlv7s01.Enabled = True
            Me.LblPrepod7s01.Enabled = True
            Me.CmBxPrepod7s01.Enabled = True
            Me.LblKlassNum7s02.Enabled = True
            Me.LblLiter7s02.Enabled = True
            Me.LblUchnKlv7s02.Enabled = True
            Me.CmBxUchnKlv7s02.Enabled = True
            Me.LblPrepod7s02.Enabled = True
            Me.CmBxPrepod7s02.Enabled = True
            Me.LblKlassNum7s03.Enabled = True
            Me.LblLiter7s03.Enabled = True
            Me.LblUchnKlv7s03.Enabled = True
            Me.CmBxUchnKlv7s03.Enabled = True
            Me.LblPrepod7s03.Enabled = True
            Me.CmBxPrepod7s03.Enabled = True
            Me.LblKlassNum7s04.Enabled = True
            Me.LblLiter7s04.Enabled = True
            Me.LblUchnKlv7s04.Enabled = True
            Me.CmBxUchnKlv7s04.Enabled = True
            Me.LblPrepod7s04.Enabled = True
            Me.CmBxPrepod7s04.Enabled = True
            Me.LblKlassNum7s05.Enabled = True
            Me.LblLiter7s05.Enabled = True
            Me.LblUchnKlv7s05.Enabled = True
            Me.CmBxUchnKlv7s05.Enabled = True
            Me.LblPrepod7s05.Enabled = True
            Me.CmBxPrepod7s05.Enabled = True
            Me.LblKlassNum7s06.Enabled = True
            Me.LblLiter7s06.Enabled = True
            Me.LblUchnKlv7s06.Enabled = True
            Me.CmBxUchnKlv7s06.Enabled = True
            Me.LblPrepod7s06.Enabled = True
            Me.CmBxPrepod7s06.Enabled = True
            ' Row 07 joins the enabled rows here, compared with the six-row handler.
            Me.LblKlassNum7s07.Enabled = True
            Me.LblLiter7s07.Enabled = True
            Me.LblUchnKlv7s07.Enabled = True
            Me.CmBxUchnKlv7s07.Enabled = True
            Me.LblPrepod7s07.Enabled = True
            Me.CmBxPrepod7s07.Enabled = True
            ' Rows 08, 09 and 10 are disabled, which leaves three of the ten rows unused.
            Me.LblKlassNum7s08.Enabled = False
            Me.LblLiter7s08.Enabled = False
            Me.LblUchnKlv7s08.Enabled = False
            Me.CmBxUchnKlv7s08.Enabled = False
            Me.LblPrepod7s08.Enabled = False
            Me.CmBxPrepod7s08.Enabled = False
            Me.LblKlassNum7s09.Enabled = False
            Me.LblLiter7s09.Enabled = False
            Me.LblUchnKlv7s09.Enabled = False
            Me.CmBxUchnKlv7s09.Enabled = False
            Me.LblPrepod7s09.Enabled = False
            Me.CmBxPrepod7s09.Enabled = False
            Me.LblKlassNum7s10.Enabled = False
            Me.LblLiter7s10.Enabled = False
            Me.LblUchnKlv7s10.Enabled = False
            Me.CmBxUchnKlv7s10.Enabled = False
            Me.LblPrepod7s10.Enabled = False
            Me.CmBxPrepod7s10.Enabled = False
            ' With LitersLine False, text boxes 01 to 07 are enabled and 08 to 10 disabled; with
            ' it True none of them change.
            If LitersLine = False Then
                Me.TxtBxLitMnl07s01.Enabled = True
                Me.TxtBxLitMnl07s02.Enabled = True
                Me.TxtBxLitMnl07s03.Enabled = True
                Me.TxtBxLitMnl07s04.Enabled = True
                Me.TxtBxLitMnl07s05.Enabled = True
                Me.TxtBxLitMnl07s06.Enabled = True
                Me.TxtBxLitMnl07s07.Enabled = True
                Me.TxtBxLitMnl07s08.Enabled = False
                Me.TxtBxLitMnl07s09.Enabled = False
                Me.TxtBxLitMnl07s10.Enabled = False
            End If
            ' Rows 08 to 10 are emptied and rows 01 to 07 are kept. For example, switching from
            ' nine rows to seven clears rows 08 and 09, and row 10 was already empty from that
            ' earlier choice.
            Me.CmBxUchnKlv7s08.Text = ""
            Me.CmBxUchnKlv7s09.Text = ""
            Me.CmBxUchnKlv7s10.Text = ""
            ' Integer -1 after conversion from the string means no item is selected.
            Me.CmBxUchnKlv7s08.SelectedIndex = "-1"
            Me.CmBxUchnKlv7s09.SelectedIndex = "-1"
            Me.CmBxUchnKlv7s10.SelectedIndex = "-1"
            ' The Prepod boxes of rows 08 to 10 are cleared in the same order as the count boxes:
            ' Text first, then SelectedIndex.
            Me.CmBxPrepod7s08.Text = ""
            Me.CmBxPrepod7s09.Text = ""
            Me.CmBxPrepod7s10.Text = ""
            Me.CmBxPrepod7s08.SelectedIndex = "-1"
            Me.CmBxPrepod7s09.SelectedIndex = "-1"
            Me.CmBxPrepod7s10.SelectedIndex = "-1"
        End If
    End Sub
    ''' <summary>
    ''' Handler for eight rows: rows 01 to 08 are enabled, and rows 09 and 10 are disabled and
    ''' emptied.
    ''' </summary>
    Private Sub RBtt7s08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt7s08.CheckedChanged
        ' Also runs when this button is cleared, turning off BttListLoad in that case too.
        Me.BttListLoad.Enabled = False
        If Me.RBtt7s08.Checked = True Then
            ' Class7 becomes 8 while this button is checked.
            Class7 = 8
            Me.LblKlassNum7s01.Enabled = True
            Me.LblLiter7s01.Enabled = True
            Me.LblUchnKlv7s01.Enabled = True
            Me.CmBxUchnKlv7s01.Enabled = True
            Me.LblPrepod7s01.Enabled = True
            Me.CmBxPrepod7s01.Enabled = True
            Me.LblKlassNum7s02.Enabled = True
            Me.LblLiter7s02.Enabled = True
            Me.LblUchnKlv7s02.Enabled = True
            Me.CmBxUchnKlv7s02.Enabled = True
            Me.LblPrepod7s02.Enabled = True
            Me.CmBxPrepod7s02.Enabled = True
            Me.LblKlassNum7s03.Enabled = True
            Me.LblLiter7s03.Enabled = True
            Me.LblUchnKlv7s03.Enabled = True
            Me.CmBxUchnKlv7s03.Enabled = True
            Me.LblPrepod7s03.Enabled = True
            Me.CmBxPrepod7s03.Enabled = True
            Me.LblKlassNum7s04.Enabled = True
            Me.LblLiter7s04.Enabled = True
            Me.LblUchnKlv7s04.Enabled = True
            Me.CmBxUchnKlv7s04.Enabled = True
            Me.LblPrepod7s04.Enabled = True
            Me.CmBxPrepod7s04.Enabled = True
            Me.LblKlassNum7s05.Enabled = True
            Me.LblLiter7s05.Enabled = True
            Me.LblUchnKlv7s05.Enabled = True
            Me.CmBxUchnKlv7s05.Enabled = True
            Me.LblPrepod7s05.Enabled = True
            Me.CmBxPrepod7s05.Enabled = True
            Me.LblKlassNum7s06.Enabled = True
            Me.LblLiter7s06.Enabled = True
            Me.LblUchnKlv7s06.Enabled = True
            Me.CmBxUchnKlv7s06.Enabled = True
            Me.LblPrepod7s06.Enabled = True
            Me.CmBxPrepod7s06.Enabled = True
            Me.LblKlassNum7s07.Enabled = True
            Me.LblLiter7s07.Enabled = True
            Me.LblUchnKlv7s07.Enabled = True
            Me.CmBxUchnKlv7s07.Enabled = True
            Me.LblPrepod7s07.Enabled = True
            Me.CmBxPrepod7s07.Enabled = True
            ' Row 08 is added to the enabled rows here, compared with the seven-row handler.
            Me.LblKlassNum7s08.Enabled = True
            Me.LblLiter7s08.Enabled = True
            Me.LblUchnKlv7s08.Enabled = True
            Me.CmBxUchnKlv7s08.Enabled = True
            Me.LblPrepod7s08.Enabled = True
            Me.CmBxPrepod7s08.Enabled = True
            ' Only rows 09 and 10 remain disabled for a count of 8.
            Me.LblKlassNum7s09.Enabled = False
            Me.LblLiter7s09.Enabled = False
            Me.LblUchnKlv7s09.Enabled = False
            Me.CmBxUchnKlv7s09.Enabled = False
            Me.LblPrepod7s09.Enabled = False
            Me.CmBxPrepod7s09.Enabled = False
            Me.LblKlassNum7s10.Enabled = False
            Me.LblLiter7s10.Enabled = False
            Me.LblUchnKlv7s10.Enabled = False
            Me.CmBxUchnKlv7s10.Enabled = False
            Me.LblPrepod7s10.Enabled = False
            Me.CmBxPrepod7s10.Enabled = False
            ' With LitersLine False, text boxes 01 to 08 are enabled and 09 and 10 disabled; with
            ' it True they are left alone.
            If LitersLine = False Then
                Me.TxtBxLitMnl07s01.Enabled = True
                Me.TxtBxLitMnl07s02.Enabled = True
                Me.TxtBxLitMnl07s03.Enabled = True
                Me.TxtBxLitMnl07s04.Enabled = True
                Me.TxtBxLitMnl07s05.Enabled = True
                Me.TxtBxLitMnl07s06.Enabled = True
                Me.TxtBxLitMnl07s07.Enabled = True
                Me.TxtBxLitMnl07s08.Enabled = True
                Me.TxtBxLitMnl07s09.Enabled = False
                Me.TxtBxLitMnl07s10.Enabled = False
            End If
            ' Rows 09 and 10 are emptied and rows 01 to 08 are kept. For example, going from ten
            ' rows to eight clears rows 09 and 10, and going back to ten shows those two rows
            ' empty.
            Me.CmBxUchnKlv7s09.Text = ""
            Me.CmBxUchnKlv7s10.Text = ""
            ' SelectedIndex -1, converted from the string, removes any selected item from these
            ' count boxes.
            Me.CmBxUchnKlv7s09.SelectedIndex = "-1"
            Me.CmBxUchnKlv7s10.SelectedIndex = "-1"
            ' The Prepod boxes of rows 09 and 10 are cleared the same way as the count boxes.
            Me.CmBxPrepod7s09.Text = ""
            Me.CmBxPrepod7s10.Text = ""
            Me.CmBxPrepod7s09.SelectedIndex = "-1"
            Me.CmBxPrepod7s10.SelectedIndex = "-1"
        End If
    End Sub
    ''' <summary>
    ''' Handler for nine rows: rows 01 to 09 are enabled, and only row 10 is disabled and emptied.
    ''' </summary>
    Private Sub RBtt7s09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt7s09.CheckedChanged
        ' Disables BttListLoad on every change of this button, as in the other handlers.
        Me.BttListLoad.Enabled = False
        If Me.RBtt7s09.Checked = True Then
            ' Class7 becomes 9 while this button is checked.
            Class7 = 9
            Me.LblKlassNum7s01.Enabled = True
            Me.LblLiter7s01.Enabled = True
            Me.LblUchnKlv7s01.Enabled = True
            Me.CmBxUchnKlv7s01.Enabled = True
            Me.LblPrepod7s01.Enabled = True
            Me.CmBxPrepod7s01.Enabled = True
            Me.LblKlassNum7s02.Enabled = True
            Me.LblLiter7s02.Enabled = True
            Me.LblUchnKlv7s02.Enabled = True
            Me.CmBxUchnKlv7s02.Enabled = True
            Me.LblPrepod7s02.Enabled = True
            Me.CmBxPrepod7s02.Enabled = True
            Me.LblKlassNum7s03.Enabled = True
            Me.LblLiter7s03.Enabled = True
            Me.LblUchnKlv7s03.Enabled = True
            Me.CmBxUchnKlv7s03.Enabled = True
            Me.LblPrepod7s03.Enabled = True
            Me.CmBxPrepod7s03.Enabled = True
            Me.LblKlassNum7s04.Enabled = True
            Me.LblLiter7s04.Enabled = True
            Me.LblUchnKlv7s04.Enabled = True
            Me.CmBxUchnKlv7s04.Enabled = True
            Me.LblPrepod7s04.Enabled = True
            Me.CmBxPrepod7s04.Enabled = True
            Me.LblKlassNum7s05.Enabled = True
            Me.LblLiter7s05.Enabled = True
            Me.LblUchnKlv7s05.Enabled = True
            Me.CmBxUchnKlv7s05.Enabled = True
            Me.LblPrepod7s05.Enabled = True
            Me.CmBxPrepod7s05.Enabled = True
            Me.LblKlassNum7s06.Enabled = True
            Me.LblLiter7s06.Enabled = True
            Me.LblUchnKlv7s06.Enabled = True
            Me.CmBxUchnKlv7s06.Enabled = True
            Me.LblPrepod7s06.Enabled = True
            Me.CmBxPrepod7s06.Enabled = True
            Me.LblKlassNum7s07.Enabled = True
            Me.LblLiter7s07.Enabled = True
            Me.LblUchnKlv7s07.Enabled = True
            Me.CmBxUchnKlv7s07.Enabled = True
            Me.LblPrepod7s07.Enabled = True
            Me.CmBxPrepod7s07.Enabled = True
            Me.LblKlassNum7s08.Enabled = True
            Me.LblLiter7s08.Enabled = True
            Me.LblUchnKlv7s08.Enabled = True
            Me.CmBxUchnKlv7s08.Enabled = True
            Me.LblPrepod7s08.Enabled = True
            Me.CmBxPrepod7s08.Enabled = True
            ' Row 09 joins the enabled rows here, compared with the eight-row handler.
            Me.LblKlassNum7s09.Enabled = True
            Me.LblLiter7s09.Enabled = True
            Me.LblUchnKlv7s09.Enabled = True
            Me.CmBxUchnKlv7s09.Enabled = True
            Me.LblPrepod7s09.Enabled = True
            Me.CmBxPrepod7s09.Enabled = True
            ' Row 10 is the only disabled row for a count of 9.
            Me.LblKlassNum7s10.Enabled = False
            Me.LblLiter7s10.Enabled = False
            Me.LblUchnKlv7s10.Enabled = False
            Me.CmBxUchnKlv7s10.Enabled = False
            Me.LblPrepod7s10.Enabled = False
            Me.CmBxPrepod7s10.Enabled = False
            ' With LitersLine False, text boxes 01 to 09 are enabled and only box 10 is disabled;
            ' with it True they keep their current state.
            If LitersLine = False Then
                Me.TxtBxLitMnl07s01.Enabled = True
                Me.TxtBxLitMnl07s02.Enabled = True
                Me.TxtBxLitMnl07s03.Enabled = True
                Me.TxtBxLitMnl07s04.Enabled = True
                Me.TxtBxLitMnl07s05.Enabled = True
                Me.TxtBxLitMnl07s06.Enabled = True
                Me.TxtBxLitMnl07s07.Enabled = True
                Me.TxtBxLitMnl07s08.Enabled = True
                Me.TxtBxLitMnl07s09.Enabled = True
                Me.TxtBxLitMnl07s10.Enabled = False
            End If
            ' Only row 10 is cleared. For example, switching from ten rows to nine empties row 10
            ' and leaves rows 01 to 09 as typed.
            Me.CmBxUchnKlv7s10.Text = ""
            ' The string "-1" converts to the integer -1, so row 10's count box has no selected
            ' item.
            Me.CmBxUchnKlv7s10.SelectedIndex = "-1"
            ' Row 10's Prepod box is cleared the same two-step way.
            Me.CmBxPrepod7s10.Text = ""
            Me.CmBxPrepod7s10.SelectedIndex = "-1"
        End If
    End Sub
    ''' <summary>
    ''' Handler for ten rows: every row from 01 to 10 is enabled. No row lies above the count, so
    ''' nothing is disabled or emptied.
    ''' </summary>
    Private Sub RBtt7s10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt7s10.CheckedChanged
        ' Even with all rows enabled, BttListLoad is disabled on checking or clearing, the same as
        ' for the smaller counts.
        Me.BttListLoad.Enabled = False
        If Me.RBtt7s10.Checked = True Then
            ' Class7 becomes 10, the largest count these buttons offer.
            Class7 = 10
            Me.LblKlassNum7s01.Enabled = True
            Me.LblLiter7s01.Enabled = True
            Me.LblUchnKlv7s01.Enabled = True
            Me.CmBxUchnKlv7s01.Enabled = True
            Me.LblPrepod7s01.Enabled = True
            Me.CmBxPrepod7s01.Enabled = True
            Me.LblKlassNum7s02.Enabled = True
            Me.LblLiter7s02.Enabled = True
            Me.LblUchnKlv7s02.Enabled = True
            Me.CmBxUchnKlv7s02.Enabled = True
            Me.LblPrepod7s02.Enabled = True
            Me.CmBxPrepod7s02.Enabled = True
            Me.LblKlassNum7s03.Enabled = True
            Me.LblLiter7s03.Enabled = True
            Me.LblUchnKlv7s03.Enabled = True
            Me.CmBxUchnKlv7s03.Enabled = True
            Me.LblPrepod7s03.Enabled = True
            Me.CmBxPrepod7s03.Enabled = True
            Me.LblKlassNum7s04.Enabled = True
            Me.LblLiter7s04.Enabled = True
            Me.LblUchnKlv7s04.Enabled = True
            Me.CmBxUchnKlv7s04.Enabled = True
            Me.LblPrepod7s04.Enabled = True
            Me.CmBxPrepod7s04.Enabled = True
            Me.LblKlassNum7s05.Enabled = True
            Me.LblLiter7s05.Enabled = True
            Me.LblUchnKlv7s05.Enabled = True
            Me.CmBxUchnKlv7s05.Enabled = True
            Me.LblPrepod7s05.Enabled = True
            Me.CmBxPrepod7s05.Enabled = True
            Me.LblKlassNum7s06.Enabled = True
            Me.LblLiter7s06.Enabled = True
            Me.LblUchnKlv7s06.Enabled = True
            Me.CmBxUchnKlv7s06.Enabled = True
            Me.LblPrepod7s06.Enabled = True
            Me.CmBxPrepod7s06.Enabled = True
            Me.LblKlassNum7s07.Enabled = True
            Me.LblLiter7s07.Enabled = True
            Me.LblUchnKlv7s07.Enabled = True
            Me.CmBxUchnKlv7s07.Enabled = True
            Me.LblPrepod7s07.Enabled = True
            Me.CmBxPrepod7s07.Enabled = True
            Me.LblKlassNum7s08.Enabled = True
            Me.LblLiter7s08.Enabled = True
            Me.LblUchnKlv7s08.Enabled = True
            Me.CmBxUchnKlv7s08.Enabled = True
            Me.LblPrepod7s08.Enabled = True
            Me.CmBxPrepod7s08.Enabled = True
            Me.LblKlassNum7s09.Enabled = True
            Me.LblLiter7s09.Enabled = True
            Me.LblUchnKlv7s09.Enabled = True
            Me.CmBxUchnKlv7s09.Enabled = True
            Me.LblPrepod7s09.Enabled = True
            Me.CmBxPrepod7s09.Enabled = True
            ' Row 10 is enabled here; it is the only row that no other handler enables.
            Me.LblKlassNum7s10.Enabled = True
            Me.LblLiter7s10.Enabled = True
            Me.LblUchnKlv7s10.Enabled = True
            Me.CmBxUchnKlv7s10.Enabled = True
            Me.LblPrepod7s10.Enabled = True
            Me.CmBxPrepod7s10.Enabled = True
            ' With LitersLine False all ten text boxes are enabled; with it True they are left as
            ' they were.
            If LitersLine = False Then
                Me.TxtBxLitMnl07s01.Enabled = True
                Me.TxtBxLitMnl07s02.Enabled = True
                Me.TxtBxLitMnl07s03.Enabled = True
                Me.TxtBxLitMnl07s04.Enabled = True
                Me.TxtBxLitMnl07s05.Enabled = True
                Me.TxtBxLitMnl07s06.Enabled = True
                Me.TxtBxLitMnl07s07.Enabled = True
                Me.TxtBxLitMnl07s08.Enabled = True
                Me.TxtBxLitMnl07s09.Enabled = True
                Me.TxtBxLitMnl07s10.Enabled = True
            End If
        End If
    End Sub

End Class
