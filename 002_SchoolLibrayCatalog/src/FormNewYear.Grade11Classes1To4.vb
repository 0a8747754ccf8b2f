' Drives the grade-11 section of the new-year form, where a set of radio buttons picks how many
' grade-11 rows are in use, from one to four here. Each handler stores that count in Class11. It
' then enables the labels and combo boxes of the first N of the ten rows and disables the rest.
' When VariablesKit.LitersLine is False, it does the same for the manual letter text boxes. Rows
' beyond N have both combo boxes emptied, so earlier picks cannot linger in disabled rows. Every
' change of choice also disables BttListLoad, so the list has to be loaded again after the row
' count moves.
Imports unvell.ReoGrid
Imports MySql.Data.MySqlClient
Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the one-row choice: only row 01 stays usable, and rows 02 through 10 are disabled
    ''' and cleared.
    ''' </summary>
    Private Sub RBtt11s01_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt11s01.CheckedChanged
        ' This runs before the Checked test, so it fires even when this button is being unchecked.
        ' In a WinForms radio group the button losing its check also raises CheckedChanged, so any
        ' move between choices leaves BttListLoad off until other code turns it back on.
        BttListLoad.Enabled = False
        ' Only the newly checked button does the layout work. The call for the button losing its
        ' check stops after disabling BttListLoad, so the two calls never both rearrange the same
        ' controls.
        If RBtt11s01.Checked = True Then
            ' Class11 holds the row count as a plain number, equal to the highest row the lines
            ' below enable; here it is 1.
            Class11 = 1
            ' Each row is a group of six controls sharing a two-digit suffix: the class number and
            ' letter labels, a label and combo box for the UchnKlv value, and a label and combo
            ' box for the Prepod value. Row 01 gets all six enabled.
            LblKlassNum11s01.Enabled = True
            LblLiter11s01.Enabled = True
            LblUchnKlv11s01.Enabled = True
            CmBxUchnKlv11s01.Enabled = True
            LblPrepod11s01.Enabled = True
            CmBxPrepod11s01.Enabled = True
            ' Rows 02 to 10 are all disabled, even though the radio buttons here reach only four
            ' rows. This way every row above the new count ends up off, whatever count was chosen
            ' before.
            LblKlassNum11s02.Enabled = False
            LblLiter11s02.Enabled = False
            LblUchnKlv11s02.Enabled = False
            CmBxUchnKlv11s02.Enabled = False
            LblPrepod11s02.Enabled = False
            CmBxPrepod11s02.Enabled = False
            LblKlassNum11s03.Enabled = False
            LblLiter11s03.Enabled = False
            LblUchnKlv11s03.Enabled = False
            CmBxUchnKlv11s03.Enabled = False
            LblPrepod11s03.Enabled = False
            CmBxPrepod11s03.Enabled = False
            LblKlassNum11s04.Enabled = False
            LblLiter11s04.Enabled = False
            LblUchnKlv11s04.Enabled = False
            CmBxUchnKlv11s04.Enabled = False
            LblPrepod11s04.Enabled = False
            CmBxPrepod11s04.Enabled = False
            LblKlassNum11s05.Enabled = False
            LblLiter11s05.Enabled = False
            LblUchnKlv11s05.Enabled = False
            CmBxUchnKlv11s05.Enabled = False
            LblPrepod11s05.Enabled = False
            CmBxPrepod11s05.Enabled = False
            LblKlassNum11s06.Enabled = False
            LblLiter11s06.Enabled = False
            LblUchnKlv11s06.Enabled = False
            CmBxUchnKlv11s06.Enabled = False
            LblPrepod11s06.Enabled = False
            CmBxPrepod11s06.Enabled = False
            LblKlassNum11s07.Enabled = False
            LblLiter11s07.Enabled = False
            LblUchnKlv11s07.Enabled = False
            CmBxUchnKlv11s07.Enabled = False
            LblPrepod11s07.Enabled = False
            CmBxPrepod11s07.Enabled = False
            LblKlassNum11s08.Enabled = False
            LblLiter11s08.Enabled = False
            LblUchnKlv11s08.Enabled = False
            CmBxUchnKlv11s08.Enabled = False
            LblPrepod11s08.Enabled = False
            CmBxPrepod11s08.Enabled = False
            LblKlassNum11s09.Enabled = False
            LblLiter11s09.Enabled = False
            LblUchnKlv11s09.Enabled = False
            CmBxUchnKlv11s09.Enabled = False
            LblPrepod11s09.Enabled = False
            CmBxPrepod11s09.Enabled = False
            LblKlassNum11s10.Enabled = False
            LblLiter11s10.Enabled = False
            LblUchnKlv11s10.Enabled = False
            CmBxUchnKlv11s10.Enabled = False
            LblPrepod11s10.Enabled = False
            CmBxPrepod11s10.Enabled = False

            ' The manual letter boxes are touched only when LitersLine is False. When it is True,
            ' their Enabled state is left as it was and only the label and combo rows change.
            If VariablesKit.LitersLine = False Then

                ' Box 01 is the only one left editable, in step with the single enabled row.
                TxtBxLitMnl11s01.Enabled = True

                TxtBxLitMnl11s02.Enabled = False

                TxtBxLitMnl11s03.Enabled = False

                TxtBxLitMnl11s04.Enabled = False

                TxtBxLitMnl11s05.Enabled = False

                TxtBxLitMnl11s06.Enabled = False

                TxtBxLitMnl11s07.Enabled = False

                TxtBxLitMnl11s08.Enabled = False

                TxtBxLitMnl11s09.Enabled = False

                TxtBxLitMnl11s10.Enabled = False

            End If

            ' Only the disabled rows are cleared; row 01 keeps whatever was typed or chosen. For
            ' example, dropping from four rows to one keeps row 01 and wipes the combos of rows 02
            ' to 04. The manual letter text boxes keep their text.
            CmBxUchnKlv11s02.Text = ""
            CmBxUchnKlv11s03.Text = ""
            CmBxUchnKlv11s04.Text = ""
            CmBxUchnKlv11s05.Text = ""
            CmBxUchnKlv11s06.Text = ""
            CmBxUchnKlv11s07.Text = ""
            CmBxUchnKlv11s08.Text = ""
            CmBxUchnKlv11s09.Text = ""
            CmBxUchnKlv11s10.Text = ""

            ' The string "-1" is converted to the Integer -1 on assignment, which means no
            ' selected item. Setting Text first and then SelectedIndex leaves both the shown text
            ' and the selection empty.
            CmBxUchnKlv11s02.SelectedIndex = "-1"
            CmBxUchnKlv11s03.SelectedIndex = "-1"
            CmBxUchnKlv11s04.SelectedIndex = "-1"
            CmBxUchnKlv11s05.SelectedIndex = "-1"
            CmBxUchnKlv11s06.SelectedIndex = "-1"
            CmBxUchnKlv11s07.SelectedIndex = "-1"
            CmBxUchnKlv11s08.SelectedIndex = "-1"
            CmBxUchnKlv11s09.SelectedIndex = "-1"
            CmBxUchnKlv11s10.SelectedIndex = "-1"

            ' The Prepod combos of the disabled rows are reset in the same two steps as the
            ' UchnKlv combos above: text first, then selection.
            CmBxPrepod11s02.Text = ""
            CmBxPrepod11s03.Text = ""
            CmBxPrepod11s04.Text = ""
            CmBxPrepod11s05.Text = ""
            CmBxPrepod11s06.Text = ""
            CmBxPrepod11s07.Text = ""
            CmBxPrepod11s08.Text = ""
            CmBxPrepod11s09.Text = ""
            CmBxPrepod11s10.Text = ""

            CmBxPrepod11s02.SelectedIndex = "-1"
            CmBxPrepod11s03.SelectedIndex = "-1"
            CmBxPrepod11s04.SelectedIndex = "-1"
            CmBxPrepod11s05.SelectedIndex = "-1"
            CmBxPrepod11s06.SelectedIndex = "-1"
            CmBxPrepod11s07.SelectedIndex = "-1"
            CmBxPrepod11s08.SelectedIndex = "-1"
            CmBxPrepod11s09.SelectedIndex = "-1"
            CmBxPrepod11s10.SelectedIndex = "-1"

        End If
    End Sub

    ''' <summary>
    ''' Handles the two-row choice with the same pattern as the one-row handler, with the cut-off
    ''' moved down by one row.
    ''' </summary>
    Private Sub RBtt11s02_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt11s02.CheckedChanged
        ' Disabled whichever way the check moves, as in the other handlers.
        BttListLoad.Enabled = False
        If RBtt11s02.Checked = True Then
            ' For example, going from three rows to two changes Class11 from 3 to 2. It disables
            ' row 03 and, further down, empties row 03's combos, while rows 01 and 02 keep their
            ' values.
            Class11 = 2
            LblKlassNum11s01.Enabled = True
            LblLiter11s01.Enabled = True
            LblUchnKlv11s01.Enabled = True
            CmBxUchnKlv11s01.Enabled = True
            LblPrepod11s01.Enabled = True
            CmBxPrepod11s01.Enabled = True
            ' Row 02 now joins row 01, so both rows' six controls are enabled and disabling starts
            ' at row 03.
            LblKlassNum11s02.Enabled = True
            LblLiter11s02.Enabled = True
            LblUchnKlv11s02.Enabled = True
            CmBxUchnKlv11s02.Enabled = True
            LblPrepod11s02.Enabled = True
            CmBxPrepod11s02.Enabled = True
            LblKlassNum11s03.Enabled = False
            LblLiter11s03.Enabled = False
            LblUchnKlv11s03.Enabled = False
            CmBxUchnKlv11s03.Enabled = False
            LblPrepod11s03.Enabled = False
            CmBxPrepod11s03.Enabled = False
            LblKlassNum11s04.Enabled = False
            LblLiter11s04.Enabled = False
            LblUchnKlv11s04.Enabled = False
            CmBxUchnKlv11s04.Enabled = False
            LblPrepod11s04.Enabled = False
            CmBxPrepod11s04.Enabled = False
            LblKlassNum11s05.Enabled = False
            LblLiter11s05.Enabled = False
            LblUchnKlv11s05.Enabled = False
            CmBxUchnKlv11s05.Enabled = False
            LblPrepod11s05.Enabled = False
            CmBxPrepod11s05.Enabled = False
            LblKlassNum11s06.Enabled = False
            LblLiter11s06.Enabled = False
            LblUchnKlv11s06.Enabled = False
            CmBxUchnKlv11s06.Enabled = False
            LblPrepod11s06.Enabled = False
            CmBxPrepod11s06.Enabled = False
            LblKlassNum11s07.Enabled = False
            LblLiter11s07.Enabled = False
            LblUchnKlv11s07.Enabled = False
            CmBxUchnKlv11s07.Enabled = False
            LblPrepod11s07.Enabled = False
            CmBxPrepod11s07.Enabled = False
            LblKlassNum11s08.Enabled = False
            LblLiter11s08.Enabled = False
            LblUchnKlv11s08.Enabled = False
            CmBxUchnKlv11s08.Enabled = False
            LblPrepod11s08.Enabled = False
            CmBxPrepod11s08.Enabled = False
            LblKlassNum11s09.Enabled = False
            LblLiter11s09.Enabled = False
            LblUchnKlv11s09.Enabled = False
            CmBxUchnKlv11s09.Enabled = False
            LblPrepod11s09.Enabled = False
            CmBxPrepod11s09.Enabled = False
            LblKlassNum11s10.Enabled = False
            LblLiter11s10.Enabled = False
            LblUchnKlv11s10.Enabled = False
            CmBxUchnKlv11s10.Enabled = False
            LblPrepod11s10.Enabled = False
            CmBxPrepod11s10.Enabled = False

            ' With LitersLine False, boxes 01 and 02 become editable and boxes 03 to 10 are
            ' locked, keeping the letter boxes in step with the rows.
            If VariablesKit.LitersLine = False Then

                TxtBxLitMnl11s01.Enabled = True

                TxtBxLitMnl11s02.Enabled = True

                TxtBxLitMnl11s03.Enabled = False

                TxtBxLitMnl11s04.Enabled = False

                TxtBxLitMnl11s05.Enabled = False

                TxtBxLitMnl11s06.Enabled = False

                TxtBxLitMnl11s07.Enabled = False

                TxtBxLitMnl11s08.Enabled = False

                TxtBxLitMnl11s09.Enabled = False

                TxtBxLitMnl11s10.Enabled = False

            End If

            ' Clearing starts at row 03, the first row past the new count of two, and runs to row
            ' 10.
            CmBxUchnKlv11s03.Text = ""
            CmBxUchnKlv11s04.Text = ""
            CmBxUchnKlv11s05.Text = ""
            CmBxUchnKlv11s06.Text = ""
            CmBxUchnKlv11s07.Text = ""
            CmBxUchnKlv11s08.Text = ""
            CmBxUchnKlv11s09.Text = ""
            CmBxUchnKlv11s10.Text = ""

            CmBxUchnKlv11s03.SelectedIndex = "-1"
            CmBxUchnKlv11s04.SelectedIndex = "-1"
            CmBxUchnKlv11s05.SelectedIndex = "-1"
            CmBxUchnKlv11s06.SelectedIndex = "-1"
            CmBxUchnKlv11s07.SelectedIndex = "-1"
            CmBxUchnKlv11s08.SelectedIndex = "-1"
            CmBxUchnKlv11s09.SelectedIndex = "-1"
            CmBxUchnKlv11s10.SelectedIndex = "-1"

            ' The Prepod combos of rows 03 to 10 get the same text-then-selection reset.
            CmBxPrepod11s03.Text = ""
            CmBxPrepod11s04.Text = ""
            CmBxPrepod11s05.Text = ""
            CmBxPrepod11s06.Text = ""
            CmBxPrepod11s07.Text = ""
            CmBxPrepod11s08.Text = ""
            CmBxPrepod11s09.Text = ""
            CmBxPrepod11s10.Text = ""

            CmBxPrepod11s03.SelectedIndex = "-1"
            CmBxPrepod11s04.SelectedIndex = "-1"
            CmBxPrepod11s05.SelectedIndex = "-1"
            CmBxPrepod11s06.SelectedIndex = "-1"
            CmBxPrepod11s07.SelectedIndex = "-1"
            CmBxPrepod11s08.SelectedIndex = "-1"
            CmBxPrepod11s09.SelectedIndex = "-1"
            CmBxPrepod11s10.SelectedIndex = "-1"

        End If
    End Sub

    ''' <summary>
    ''' Handles the three-row choice. Traced with LitersLine False, it enables rows 01 to 03 and
    ''' their letter boxes, disables rows 04 to 10 and their boxes, and empties the combos of rows
    ''' 04 to 10.
    ''' </summary>
    Private Sub RBtt11s03_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt11s03.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt11s03.Checked = True Then
            ' Class11 becomes 3, the number of rows enabled below.
            Class11 = 3

            LblKlassNum11s01.Enabled = True
            LblLiter11s01.Enabled = True
            LblUchnKlv11s01.Enabled = True
            CmBxUchnKlv11s01.Enabled = True
            LblPrepod11s01.Enabled = True
            CmBxPrepod11s01.Enabled = True
            LblKlassNum11s02.Enabled = True
            LblLiter11s02.Enabled = True
            LblUchnKlv11s02.Enabled = True
            CmBxUchnKlv11s02.Enabled = True
            LblPrepod11s02.Enabled = True
            CmBxPrepod11s02.Enabled = True
            ' Row 03 is the last enabled row for this choice; its six controls close the enabled
            ' block.
            LblKlassNum11s03.Enabled = True
            LblLiter11s03.Enabled = True
            LblUchnKlv11s03.Enabled = True
            CmBxUchnKlv11s03.Enabled = True
            LblPrepod11s03.Enabled = True
            CmBxPrepod11s03.Enabled = True
            ' Everything from row 04 on is disabled whatever the previous count was, because the
            ' handler never reads the old value of Class11. Each choice rebuilds the whole row
            ' layout from scratch.
            LblKlassNum11s04.Enabled = False
            LblLiter11s04.Enabled = False
            LblUchnKlv11s04.Enabled = False
            CmBxUchnKlv11s04.Enabled = False
            LblPrepod11s04.Enabled = False
            CmBxPrepod11s04.Enabled = False
            LblKlassNum11s05.Enabled = False
            LblLiter11s05.Enabled = False
            LblUchnKlv11s05.Enabled = False
            CmBxUchnKlv11s05.Enabled = False
            LblPrepod11s05.Enabled = False
            CmBxPrepod11s05.Enabled = False
            LblKlassNum11s06.Enabled = False
            LblLiter11s06.Enabled = False
            LblUchnKlv11s06.Enabled = False
            CmBxUchnKlv11s06.Enabled = False
            LblPrepod11s06.Enabled = False
            CmBxPrepod11s06.Enabled = False
            LblKlassNum11s07.Enabled = False
            LblLiter11s07.Enabled = False
            LblUchnKlv11s07.Enabled = False
            CmBxUchnKlv11s07.Enabled = False
            LblPrepod11s07.Enabled = False
            CmBxPrepod11s07.Enabled = False
            LblKlassNum11s08.Enabled = False
            LblLiter11s08.Enabled = False
            LblUchnKlv11s08.Enabled = False
            CmBxUchnKlv11s08.Enabled = False
            LblPrepod11s08.Enabled = False
            CmBxPrepod11s08.Enabled = False
            LblKlassNum11s09.Enabled = False
            LblLiter11s09.Enabled = False
            LblUchnKlv11s09.Enabled = False
            CmBxUchnKlv11s09.Enabled = False
            LblPrepod11s09.Enabled = False
            CmBxPrepod11s09.Enabled = False
            LblKlassNum11s10.Enabled = False
            LblLiter11s10.Enabled = False
            LblUchnKlv11s10.Enabled = False
            CmBxUchnKlv11s10.Enabled = False
            LblPrepod11s10.Enabled = False
            CmBxPrepod11s10.Enabled = False

            ' Boxes 01 to 03 are enabled here. When LitersLine is True, none of the ten boxes
            ' change.
            If VariablesKit.LitersLine = False Then

                TxtBxLitMnl11s01.Enabled = True

                TxtBxLitMnl11s02.Enabled = True

                TxtBxLitMnl11s03.Enabled = True

                TxtBxLitMnl11s04.Enabled = False

                TxtBxLitMnl11s05.Enabled = False

                TxtBxLitMnl11s06.Enabled = False

                TxtBxLitMnl11s07.Enabled = False

                TxtBxLitMnl11s08.Enabled = False

                TxtBxLitMnl11s09.Enabled = False

                TxtBxLitMnl11s10.Enabled = False

            End If

            ' Rows 04 to 10 lose their text and selection, while rows 01 to 03 are left as they
            ' are.
            CmBxUchnKlv11s04.Text = ""
            CmBxUchnKlv11s05.Text = ""
            CmBxUchnKlv11s06.Text = ""
            CmBxUchnKlv11s07.Text = ""
            CmBxUchnKlv11s08.Text = ""
            CmBxUchnKlv11s09.Text = ""
            CmBxUchnKlv11s10.Text = ""

            CmBxUchnKlv11s04.SelectedIndex = "-1"
            CmBxUchnKlv11s05.SelectedIndex = "-1"
            CmBxUchnKlv11s06.SelectedIndex = "-1"
            CmBxUchnKlv11s07.SelectedIndex = "-1"
            CmBxUchnKlv11s08.SelectedIndex = "-1"
            CmBxUchnKlv11s09.SelectedIndex = "-1"
            CmBxUchnKlv11s10.SelectedIndex = "-1"

            CmBxPrepod11s04.Text = ""
            CmBxPrepod11s05.Text = ""
            CmBxPrepod11s06.Text = ""
            CmBxPrepod11s07.Text = ""
            CmBxPrepod11s08.Text = ""
            CmBxPrepod11s09.Text = ""
            CmBxPrepod11s10.Text = ""

            CmBxPrepod11s04.SelectedIndex = "-1"
            CmBxPrepod11s05.SelectedIndex = "-1"
            CmBxPrepod11s06.SelectedIndex = "-1"
            CmBxPrepod11s07.SelectedIndex = "-1"
            CmBxPrepod11s08.SelectedIndex = "-1"
            CmBxPrepod11s09.SelectedIndex = "-1"
            CmBxPrepod11s10.SelectedIndex = "-1"

        End If
    End Sub

    ''' <summary>
    ''' Handles the four-row choice, the largest count among these radio buttons. It leaves rows 05
    ''' to 10 disabled and empty.
    ''' </summary>
    Private Sub RBtt11s04_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt11s04.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt11s04.Checked = True Then
            ' Class11 becomes 4.
            Class11 = 4
            LblKlassNum11s01.Enabled = True
            LblLiter11s01.Enabled = True
            LblUchnKlv11s01.Enabled = True
            CmBxUchnKlv11s01.Enabled = True
            LblPrepod11s01.Enabled = True
            CmBxPrepod11s01.Enabled = True
            LblKlassNum11s02.Enabled = True
            LblLiter11s02.Enabled = True
            LblUchnKlv11s02.Enabled = True
            CmBxUchnKlv11s02.Enabled = True
            LblPrepod11s02.Enabled = True
            CmBxPrepod11s02.Enabled = True
            LblKlassNum11s03.Enabled = True
            LblLiter11s03.Enabled = True
            LblUchnKlv11s03.Enabled = True
            CmBxUchnKlv11s03.Enabled = True
            LblPrepod11s03.Enabled = True
            CmBxPrepod11s03.Enabled = True
            ' Among these four handlers, only this one enables row 04, so that row is usable just
            ' while the four-row button is checked.
            LblKlassNum11s04.Enabled = True
            LblLiter11s04.Enabled = True
            LblUchnKlv11s04.Enabled = True
            CmBxUchnKlv11s04.Enabled = True
            LblPrepod11s04.Enabled = True
            CmBxPrepod11s04.Enabled = True
            ' Rows 05 to 10 are switched off here as well; none of these four handlers ever
            ' enables them.
            LblKlassNum11s05.Enabled = False
            LblLiter11s05.Enabled = False
            LblUchnKlv11s05.Enabled = False
            CmBxUchnKlv11s05.Enabled = False
            LblPrepod11s05.Enabled = False
            CmBxPrepod11s05.Enabled = False
            LblKlassNum11s06.Enabled = False
            LblLiter11s06.Enabled = False
            LblUchnKlv11s06.Enabled = False
            CmBxUchnKlv11s06.Enabled = False
            LblPrepod11s06.Enabled = False
            CmBxPrepod11s06.Enabled = False
            LblKlassNum11s07.Enabled = False
            LblLiter11s07.Enabled = False
            LblUchnKlv11s07.Enabled = False
            CmBxUchnKlv11s07.Enabled = False
            LblPrepod11s07.Enabled = False
            CmBxPrepod11s07.Enabled = False
            LblKlassNum11s08.Enabled = False
            LblLiter11s08.Enabled = False
            LblUchnKlv11s08.Enabled = False
            CmBxUchnKlv11s08.Enabled = False
            LblPrepod11s08.Enabled = False
            CmBxPrepod11s08.Enabled = False
            LblKlassNum11s09.Enabled = False
            LblLiter11s09.Enabled = False
            LblUchnKlv11s09.Enabled = False
            CmBxUchnKlv11s09.Enabled = False
            LblPrepod11s09.Enabled = False
            CmBxPrepod11s09.Enabled = False
            LblKlassNum11s10.Enabled = False
            LblLiter11s10.Enabled = False
            LblUchnKlv11s10.Enabled = False
            CmBxUchnKlv11s10.Enabled = False
            LblPrepod11s10.Enabled = False
            CmBxPrepod11s10.Enabled = False


            ' Boxes 01 to 04 are enabled when LitersLine is False, matching the four enabled rows.
            If VariablesKit.LitersLine = False Then

                TxtBxLitMnl11s01.Enabled = True

                TxtBxLitMnl11s02.Enabled = True

                TxtBxLitMnl11s03.Enabled = True

                TxtBxLitMnl11s04.Enabled = True

                TxtBxLitMnl11s05.Enabled = False

                TxtBxLitMnl11s06.Enabled = False

                TxtBxLitMnl11s07.Enabled = False

                TxtBxLitMnl11s08.Enabled = False

                TxtBxLitMnl11s09.Enabled = False

                TxtBxLitMnl11s10.Enabled = False

            End If

            ' Clearing runs from row 05, the first row past the count of four. With this choice,
            ' every enabled row keeps its data.
            CmBxUchnKlv11s05.Text = ""
            CmBxUchnKlv11s06.Text = ""
            CmBxUchnKlv11s07.Text = ""
            CmBxUchnKlv11s08.Text = ""
            CmBxUchnKlv11s09.Text = ""
            CmBxUchnKlv11s10.Text = ""

            CmBxUchnKlv11s05.SelectedIndex = "-1"
            CmBxUchnKlv11s06.SelectedIndex = "-1"
            CmBxUchnKlv11s07.SelectedIndex = "-1"
            CmBxUchnKlv11s08.SelectedIndex = "-1"
            CmBxUchnKlv11s09.SelectedIndex = "-1"
            CmBxUchnKlv11s10.SelectedIndex = "-1"

            CmBxPrepod11s05.Text = ""
            CmBxPrepod11s06.Text = ""
            CmBxPrepod11s07.Text = ""
            CmBxPrepod11s08.Text = ""
            CmBxPrepod11s09.Text = ""
            CmBxPrepod11s10.Text = ""

            ' The Prepod combos of rows 05 to 10 get the same reset. The handler ends with every
            ' row past Class11 empty and disabled.
            CmBxPrepod11s05.SelectedIndex = "-1"
            CmBxPrepod11s06.SelectedIndex = "-1"
            CmBxPrepod11s07.SelectedIndex = "-1"
            CmBxPrepod11s08.SelectedIndex = "-1"
            CmBxPrepod11s09.SelectedIndex = "-1"
            CmBxPrepod11s10.SelectedIndex = "-1"

        End If


    End Sub
End Class
