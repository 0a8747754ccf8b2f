' Keeps the new-year form's ten numbered rows of controls in line with a count from one to four,
' which is chosen by four radio buttons. Each CheckedChanged handler first disables BttListLoad.
' Only for the button that became checked, it then stores the count in the shared field Class4,
' enables the label and combo-box rows up to that count, and disables every row above it. When
' LitersLine is False, the TxtBxLitMnl04 text boxes follow the same split. Last, each combo box
' above the count is emptied, while rows still in use keep their values.
Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

#Region "4-ЫЕ КЛАССЫ"

    ''' <summary>
    ''' Runs both when RBtt4s01 becomes checked and when it becomes unchecked; a count of one leaves
    ''' only row 01 in use.
    ''' </summary>
    Private Sub RBtt4s01_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtt4s01.CheckedChanged
        ' Done before the Checked test, so the unchecking event also disables the load button.
        ' When the selection moves between radio buttons, both events disable it and only the
        ' newly checked one does the rest, so their order has no effect on the result.
        BttListLoad.Enabled = False
        ' The unchecked path stops here, because the handler of the newly checked button rebuilds
        ' the whole layout on its own.
        If RBtt4s01.Checked = True Then
            ' Class4 keeps the chosen count (1 here) for code elsewhere in the form. All four
            ' handlers set it, and this is the only state they share besides the control
            ' properties.
            Class4 = 1
            LblKlassNum4s01.Enabled = True
            LblLiter4s01.Enabled = True
            LblUchnKlv4s01.Enabled = True
            CmBxUchnKlv4s01.Enabled = True
            LblPrepod4s01.Enabled = True
            CmBxPrepod4s01.Enabled = True
            ' Rows 02 to 10 are disabled one by one. Any row enabled under a larger earlier count
            ' is switched off again here.
            LblKlassNum4s02.Enabled = False
            LblLiter4s02.Enabled = False
            LblUchnKlv4s02.Enabled = False
            CmBxUchnKlv4s02.Enabled = False
            LblPrepod4s02.Enabled = False
            CmBxPrepod4s02.Enabled = False
            LblKlassNum4s03.Enabled = False
            LblLiter4s03.Enabled = False
            LblUchnKlv4s03.Enabled = False
            CmBxUchnKlv4s03.Enabled = False
            LblPrepod4s03.Enabled = False
            CmBxPrepod4s03.Enabled = False
            LblKlassNum4s04.Enabled = False
            LblLiter4s04.Enabled = False
            LblUchnKlv4s04.Enabled = False
            CmBxUchnKlv4s04.Enabled = False
            LblPrepod4s04.Enabled = False
            CmBxPrepod4s04.Enabled = False
            LblKlassNum4s05.Enabled = False
            LblLiter4s05.Enabled = False
            LblUchnKlv4s05.Enabled = False
            CmBxUchnKlv4s05.Enabled = False
            LblPrepod4s05.Enabled = False
            CmBxPrepod4s05.Enabled = False
            LblKlassNum4s06.Enabled = False
            LblLiter4s06.Enabled = False
            LblUchnKlv4s06.Enabled = False
            CmBxUchnKlv4s06.Enabled = False
            LblPrepod4s06.Enabled = False
            CmBxPrepod4s06.Enabled = False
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
            ' When LitersLine is True, the TxtBxLitMnl04 boxes are left as they were, with no
            ' enabling and no disabling. Otherwise box 01 alone is enabled. The text of these
            ' boxes is never cleared in any handler.
            If LitersLine = False Then
                TxtBxLitMnl04s01.Enabled = True
                TxtBxLitMnl04s02.Enabled = False
                TxtBxLitMnl04s03.Enabled = False
                TxtBxLitMnl04s04.Enabled = False
                TxtBxLitMnl04s05.Enabled = False
                TxtBxLitMnl04s06.Enabled = False
                TxtBxLitMnl04s07.Enabled = False
                TxtBxLitMnl04s08.Enabled = False
                TxtBxLitMnl04s09.Enabled = False
                TxtBxLitMnl04s10.Enabled = False
            End If
            ' Values in the rows that just left use are wiped, so a later step cannot pick up
            ' entries typed under a larger count. Row 01 is not touched and keeps what the user
            ' entered.
            CmBxUchnKlv4s02.Text = ""
            CmBxUchnKlv4s03.Text = ""
            CmBxUchnKlv4s04.Text = ""
            CmBxUchnKlv4s05.Text = ""
            CmBxUchnKlv4s06.Text = ""
            CmBxUchnKlv4s07.Text = ""
            CmBxUchnKlv4s08.Text = ""
            CmBxUchnKlv4s09.Text = ""
            CmBxUchnKlv4s10.Text = ""
            ' The string "-1" is converted implicitly to the integer -1, which leaves no item
            ' selected. Text is cleared above and the selection here, so neither a typed entry nor
            ' a chosen list item stays behind.
            CmBxUchnKlv4s02.SelectedIndex = "-1"
            CmBxUchnKlv4s03.SelectedIndex = "-1"
            CmBxUchnKlv4s04.SelectedIndex = "-1"
            CmBxUchnKlv4s05.SelectedIndex = "-1"
            CmBxUchnKlv4s06.SelectedIndex = "-1"
            CmBxUchnKlv4s07.SelectedIndex = "-1"
            CmBxUchnKlv4s08.SelectedIndex = "-1"
            CmBxUchnKlv4s09.SelectedIndex = "-1"
            CmBxUchnKlv4s10.SelectedIndex = "-1"
            ' The CmBxPrepod4 combo boxes for rows 02 to 10 are cleared the same way as the
            ' CmBxUchnKlv4 boxes: first the Text, then the selection.
            CmBxPrepod4s02.Text = ""
            CmBxPrepod4s03.Text = ""
            CmBxPrepod4s04.Text = ""
            CmBxPrepod4s05.Text = ""
            CmBxPrepod4s06.Text = ""
            CmBxPrepod4s07.Text = ""
            CmBxPrepod4s08.Text = ""
            CmBxPrepod4s09.Text = ""
            CmBxPrepod4s10.Text = ""
            CmBxPrepod4s02.SelectedIndex = "-1"
            CmBxPrepod4s03.SelectedIndex = "-1"
            CmBxPrepod4s04.SelectedIndex = "-1"
            CmBxPrepod4s05.SelectedIndex = "-1"
            CmBxPrepod4s06.SelectedIndex = "-1"
            CmBxPrepod4s07.SelectedIndex = "-1"
            CmBxPrepod4s08.SelectedIndex = "-1"
            CmBxPrepod4s09.SelectedIndex = "-1"
            CmBxPrepod4s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' The same pattern with a count of two. For example, going from four down to two disables rows
    ''' 03 and 04 and clears their combo boxes. Going from one up to two enables row 02 with empty
    ''' boxes, and row 01 keeps its values.
    ''' </summary>
    Private Sub RBtt4s02_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtt4s02.CheckedChanged
        ' This is disabled before the Checked test, so the load button stays off whichever
        ' direction the change takes.
        BttListLoad.Enabled = False
        If RBtt4s02.Checked = True Then
            ' The count 2 is stored before any control is changed, so Class4 already matches the
            ' layout this handler builds.
            Class4 = 2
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
            ' Rows 03 to 10 are disabled, whatever state an earlier count left them in.
            LblKlassNum4s03.Enabled = False
            LblLiter4s03.Enabled = False
            LblUchnKlv4s03.Enabled = False
            CmBxUchnKlv4s03.Enabled = False
            LblPrepod4s03.Enabled = False
            CmBxPrepod4s03.Enabled = False
            LblKlassNum4s04.Enabled = False
            LblLiter4s04.Enabled = False
            LblUchnKlv4s04.Enabled = False
            CmBxUchnKlv4s04.Enabled = False
            LblPrepod4s04.Enabled = False
            CmBxPrepod4s04.Enabled = False
            LblKlassNum4s05.Enabled = False
            LblLiter4s05.Enabled = False
            LblUchnKlv4s05.Enabled = False
            CmBxUchnKlv4s05.Enabled = False
            LblPrepod4s05.Enabled = False
            CmBxPrepod4s05.Enabled = False
            LblKlassNum4s06.Enabled = False
            LblLiter4s06.Enabled = False
            LblUchnKlv4s06.Enabled = False
            CmBxUchnKlv4s06.Enabled = False
            LblPrepod4s06.Enabled = False
            CmBxPrepod4s06.Enabled = False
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
            ' With LitersLine False, boxes 01 and 02 are enabled and 03 to 10 disabled, matching
            ' the rows enabled above.
            If LitersLine = False Then
                TxtBxLitMnl04s01.Enabled = True
                TxtBxLitMnl04s02.Enabled = True
                TxtBxLitMnl04s03.Enabled = False
                TxtBxLitMnl04s04.Enabled = False
                TxtBxLitMnl04s05.Enabled = False
                TxtBxLitMnl04s06.Enabled = False
                TxtBxLitMnl04s07.Enabled = False
                TxtBxLitMnl04s08.Enabled = False
                TxtBxLitMnl04s09.Enabled = False
                TxtBxLitMnl04s10.Enabled = False
            End If
            ' Only rows 03 to 10 are cleared. Rows 01 and 02 stay in use and keep their combo-box
            ' text and selection.
            CmBxUchnKlv4s03.Text = ""
            CmBxUchnKlv4s04.Text = ""
            CmBxUchnKlv4s05.Text = ""
            CmBxUchnKlv4s06.Text = ""
            CmBxUchnKlv4s07.Text = ""
            CmBxUchnKlv4s08.Text = ""
            CmBxUchnKlv4s09.Text = ""
            CmBxUchnKlv4s10.Text = ""
            CmBxUchnKlv4s03.SelectedIndex = "-1"
            CmBxUchnKlv4s04.SelectedIndex = "-1"
            CmBxUchnKlv4s05.SelectedIndex = "-1"
            CmBxUchnKlv4s06.SelectedIndex = "-1"
            CmBxUchnKlv4s07.SelectedIndex = "-1"
            CmBxUchnKlv4s08.SelectedIndex = "-1"
            CmBxUchnKlv4s09.SelectedIndex = "-1"
            CmBxUchnKlv4s10.SelectedIndex = "-1"
            CmBxPrepod4s03.Text = ""
            CmBxPrepod4s04.Text = ""
            CmBxPrepod4s05.Text = ""
            CmBxPrepod4s06.Text = ""
            CmBxPrepod4s07.Text = ""
            CmBxPrepod4s08.Text = ""
            CmBxPrepod4s09.Text = ""
            CmBxPrepod4s10.Text = ""
            CmBxPrepod4s03.SelectedIndex = "-1"
            CmBxPrepod4s04.SelectedIndex = "-1"
            CmBxPrepod4s05.SelectedIndex = "-1"
            CmBxPrepod4s06.SelectedIndex = "-1"
            CmBxPrepod4s07.SelectedIndex = "-1"
            CmBxPrepod4s08.SelectedIndex = "-1"
            CmBxPrepod4s09.SelectedIndex = "-1"
            CmBxPrepod4s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' The count is three: rows 01 to 03 are enabled and rows 04 to 10 are disabled and cleared.
    ''' </summary>
    Private Sub RBtt4s03_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtt4s03.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt4s03.Checked = True Then
            ' Class4 becomes 3. Any switch to another radio button overwrites it with that
            ' button's own count.
            Class4 = 3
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
            ' This line starts the block of disabled rows. Each handler disables the rows from its
            ' count plus one up to 10, so every row ends in a known state no matter which button
            ' was checked before.
            LblKlassNum4s04.Enabled = False
            LblLiter4s04.Enabled = False
            LblUchnKlv4s04.Enabled = False
            CmBxUchnKlv4s04.Enabled = False
            LblPrepod4s04.Enabled = False
            CmBxPrepod4s04.Enabled = False
            LblKlassNum4s05.Enabled = False
            LblLiter4s05.Enabled = False
            LblUchnKlv4s05.Enabled = False
            CmBxUchnKlv4s05.Enabled = False
            LblPrepod4s05.Enabled = False
            CmBxPrepod4s05.Enabled = False
            LblKlassNum4s06.Enabled = False
            LblLiter4s06.Enabled = False
            LblUchnKlv4s06.Enabled = False
            CmBxUchnKlv4s06.Enabled = False
            LblPrepod4s06.Enabled = False
            CmBxPrepod4s06.Enabled = False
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
            ' The text boxes keep to the same split as the rows, 01 to 03 on and the rest off, but
            ' only while LitersLine is False.
            If LitersLine = False Then
                TxtBxLitMnl04s01.Enabled = True
                TxtBxLitMnl04s02.Enabled = True
                TxtBxLitMnl04s03.Enabled = True
                TxtBxLitMnl04s04.Enabled = False
                TxtBxLitMnl04s05.Enabled = False
                TxtBxLitMnl04s06.Enabled = False
                TxtBxLitMnl04s07.Enabled = False
                TxtBxLitMnl04s08.Enabled = False
                TxtBxLitMnl04s09.Enabled = False
                TxtBxLitMnl04s10.Enabled = False
            End If
            ' Rows 04 to 10 are emptied. For example, switching from four to three clears only row
            ' 04's two combo boxes, since rows 05 to 10 were already empty.
            CmBxUchnKlv4s04.Text = ""
            CmBxUchnKlv4s05.Text = ""
            CmBxUchnKlv4s06.Text = ""
            CmBxUchnKlv4s07.Text = ""
            CmBxUchnKlv4s08.Text = ""
            CmBxUchnKlv4s09.Text = ""
            CmBxUchnKlv4s10.Text = ""
            CmBxUchnKlv4s04.SelectedIndex = "-1"
            CmBxUchnKlv4s05.SelectedIndex = "-1"
            CmBxUchnKlv4s06.SelectedIndex = "-1"
            CmBxUchnKlv4s07.SelectedIndex = "-1"
            CmBxUchnKlv4s08.SelectedIndex = "-1"
            CmBxUchnKlv4s09.SelectedIndex = "-1"
            CmBxUchnKlv4s10.SelectedIndex = "-1"
            CmBxPrepod4s04.Text = ""
            CmBxPrepod4s05.Text = ""
            CmBxPrepod4s06.Text = ""
            CmBxPrepod4s07.Text = ""
            CmBxPrepod4s08.Text = ""
            CmBxPrepod4s09.Text = ""
            CmBxPrepod4s10.Text = ""
            CmBxPrepod4s04.SelectedIndex = "-1"
            CmBxPrepod4s05.SelectedIndex = "-1"
            CmBxPrepod4s06.SelectedIndex = "-1"
            CmBxPrepod4s07.SelectedIndex = "-1"
            CmBxPrepod4s08.SelectedIndex = "-1"
            CmBxPrepod4s09.SelectedIndex = "-1"
            CmBxPrepod4s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' The largest count offered in this region. Rows 01 to 04 are enabled and only rows 05 to 10
    ''' are disabled and cleared.
    ''' </summary>
    Private Sub RBtt4s04_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtt4s04.CheckedChanged
        ' As in the other handlers, the load button is disabled on both checking and unchecking.
        BttListLoad.Enabled = False
        If RBtt4s04.Checked = True Then
            ' Class4 becomes 4, the highest value any handler here assigns. The values it can take
            ' from this file run from 1 to 4.
            Class4 = 4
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
            ' Rows 05 to 10 are never enabled by any handler in this region, so with these buttons
            ' they stay off.
            LblKlassNum4s05.Enabled = False
            LblLiter4s05.Enabled = False
            LblUchnKlv4s05.Enabled = False
            CmBxUchnKlv4s05.Enabled = False
            LblPrepod4s05.Enabled = False
            CmBxPrepod4s05.Enabled = False
            LblKlassNum4s06.Enabled = False
            LblLiter4s06.Enabled = False
            LblUchnKlv4s06.Enabled = False
            CmBxUchnKlv4s06.Enabled = False
            LblPrepod4s06.Enabled = False
            CmBxPrepod4s06.Enabled = False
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
            ' With LitersLine False, boxes 01 to 04 are enabled. Boxes 05 to 10 are disabled in
            ' every handler of this region whenever this branch runs.
            If LitersLine = False Then
                TxtBxLitMnl04s01.Enabled = True
                TxtBxLitMnl04s02.Enabled = True
                TxtBxLitMnl04s03.Enabled = True
                TxtBxLitMnl04s04.Enabled = True
                TxtBxLitMnl04s05.Enabled = False
                TxtBxLitMnl04s06.Enabled = False
                TxtBxLitMnl04s07.Enabled = False
                TxtBxLitMnl04s08.Enabled = False
                TxtBxLitMnl04s09.Enabled = False
                TxtBxLitMnl04s10.Enabled = False
            End If
            ' Clearing starts at row 05, so all four rows in use keep their values through the
            ' switch to this count.
            CmBxUchnKlv4s05.Text = ""
            CmBxUchnKlv4s06.Text = ""
            CmBxUchnKlv4s07.Text = ""
            CmBxUchnKlv4s08.Text = ""
            CmBxUchnKlv4s09.Text = ""
            CmBxUchnKlv4s10.Text = ""
            CmBxUchnKlv4s05.SelectedIndex = "-1"
            CmBxUchnKlv4s06.SelectedIndex = "-1"
            CmBxUchnKlv4s07.SelectedIndex = "-1"
            CmBxUchnKlv4s08.SelectedIndex = "-1"
            CmBxUchnKlv4s09.SelectedIndex = "-1"
            CmBxUchnKlv4s10.SelectedIndex = "-1"
            CmBxPrepod4s05.Text = ""
            CmBxPrepod4s06.Text = ""
            CmBxPrepod4s07.Text = ""
            CmBxPrepod4s08.Text = ""
            CmBxPrepod4s09.Text = ""
            CmBxPrepod4s10.Text = ""
            ' Setting the selection to -1 after clearing Text leaves these CmBxPrepod4 boxes with
            ' no item chosen, so rows 05 to 10 are blank in both their text and their selection.
            CmBxPrepod4s05.SelectedIndex = "-1"
            CmBxPrepod4s06.SelectedIndex = "-1"
            CmBxPrepod4s07.SelectedIndex = "-1"
            CmBxPrepod4s08.SelectedIndex = "-1"
            CmBxPrepod4s09.SelectedIndex = "-1"
            CmBxPrepod4s10.SelectedIndex = "-1"
        End If
    End Sub
#End Region

End Class
