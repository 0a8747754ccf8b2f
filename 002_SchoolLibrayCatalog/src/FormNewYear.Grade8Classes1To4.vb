' Sets up the block of controls whose names carry 8s when the user picks how many classes it has,
' from 1 to 4, with one radio button per count. Each handler stores the count in the shared field
' Class8, enables the label and combo-box rows for classes 1 through that count, and disables the
' rows after it up to row 10. It also enables the matching TxtBxLitMnl08 boxes, but only when
' LitersLine is False. It then blanks the CmBxUchnKlv8 and CmBxPrepod8 combo boxes of every
' disabled row. Every handler switches BttListLoad off first, so a change of count always leaves
' loading disabled.
Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the one-class choice. After it runs with LitersLine False, Class8 is 1, only row 1
    ''' and TxtBxLitMnl08s01 are enabled, and rows 2 to 10 are greyed out with empty combo boxes.
    ''' </summary>
    Private Sub RBtt8s01_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s01.CheckedChanged
        ' This runs before the Checked test, so it also runs when this button loses its check
        ' because another one was chosen. BttListLoad stays off until some other code turns it
        ' back on.
        BttListLoad.Enabled = False
        ' CheckedChanged is raised both for the button that gains the check and for the one that
        ' loses it. Only the gaining button rebuilds the layout, so the two events never both
        ' reconfigure the rows.
        If RBtt8s01.Checked = True Then

            'Выбираем 1 класс в 8 группах и отключаем звенья
            Class8 = 1
            '1 класс
            LblKlassNum8s01.Enabled = True
            ' Each of the four handlers enables row 1. Once any of these buttons is checked, at
            ' least one class row can be edited.
            LblLiter8s01.Enabled = True
            LblUchnKlv8s01.Enabled = True
            CmBxUchnKlv8s01.Enabled = True
            LblPrepod8s01.Enabled = True
            CmBxPrepod8s01.Enabled = True
            '2 класс
            LblKlassNum8s02.Enabled = False
            ' Disabled rows stay on the form but cannot be edited. Their combo boxes are also
            ' blanked further down, so values typed there earlier do not linger.
            LblLiter8s02.Enabled = False
            LblUchnKlv8s02.Enabled = False
            CmBxUchnKlv8s02.Enabled = False
            LblPrepod8s02.Enabled = False
            CmBxPrepod8s02.Enabled = False
            '3 класс
            LblKlassNum8s03.Enabled = False
            LblLiter8s03.Enabled = False
            LblUchnKlv8s03.Enabled = False
            CmBxUchnKlv8s03.Enabled = False
            LblPrepod8s03.Enabled = False
            CmBxPrepod8s03.Enabled = False
            '4 класс
            LblKlassNum8s04.Enabled = False
            LblLiter8s04.Enabled = False
            LblUchnKlv8s04.Enabled = False
            CmBxUchnKlv8s04.Enabled = False
            LblPrepod8s04.Enabled = False
            CmBxPrepod8s04.Enabled = False
            '5 класс
            LblKlassNum8s05.Enabled = False
            LblLiter8s05.Enabled = False
            LblUchnKlv8s05.Enabled = False
            CmBxUchnKlv8s05.Enabled = False
            LblPrepod8s05.Enabled = False
            CmBxPrepod8s05.Enabled = False
            '6 класс
            LblKlassNum8s06.Enabled = False
            LblLiter8s06.Enabled = False
            LblUchnKlv8s06.Enabled = False
            CmBxUchnKlv8s06.Enabled = False
            LblPrepod8s06.Enabled = False
            CmBxPrepod8s06.Enabled = False
            '7 класс
            LblKlassNum8s07.Enabled = False
            LblLiter8s07.Enabled = False
            LblUchnKlv8s07.Enabled = False
            CmBxUchnKlv8s07.Enabled = False
            LblPrepod8s07.Enabled = False
            CmBxPrepod8s07.Enabled = False
            '8 класс
            LblKlassNum8s08.Enabled = False
            LblLiter8s08.Enabled = False
            LblUchnKlv8s08.Enabled = False
            CmBxUchnKlv8s08.Enabled = False
            LblPrepod8s08.Enabled = False
            CmBxPrepod8s08.Enabled = False
            '9 класс
            LblKlassNum8s09.Enabled = False
            LblLiter8s09.Enabled = False
            LblUchnKlv8s09.Enabled = False
            CmBxUchnKlv8s09.Enabled = False
            LblPrepod8s09.Enabled = False
            CmBxPrepod8s09.Enabled = False
            '10 класс
            LblKlassNum8s10.Enabled = False
            LblLiter8s10.Enabled = False
            LblUchnKlv8s10.Enabled = False
            CmBxUchnKlv8s10.Enabled = False
            LblPrepod8s10.Enabled = False
            CmBxPrepod8s10.Enabled = False

            ' The TxtBxLitMnl08 boxes are touched only when LitersLine is False. When it is True,
            ' they keep whatever Enabled state they already had, and the same holds in the other
            ' three handlers.
            If LitersLine = False Then
                TxtBxLitMnl08s01.Enabled = True
                TxtBxLitMnl08s02.Enabled = False
                TxtBxLitMnl08s03.Enabled = False
                TxtBxLitMnl08s04.Enabled = False
                TxtBxLitMnl08s05.Enabled = False
                TxtBxLitMnl08s06.Enabled = False
                TxtBxLitMnl08s07.Enabled = False
                TxtBxLitMnl08s08.Enabled = False
                TxtBxLitMnl08s09.Enabled = False
                TxtBxLitMnl08s10.Enabled = False
            End If

            ' Only rows 2 to 10 are cleared, so row 1 keeps its entries across count changes. For
            ' example, going from 3 classes down to 1 blanks rows 2 and 3 and leaves row 1 as it
            ' was.
            CmBxUchnKlv8s02.Text = "" : CmBxUchnKlv8s03.Text = "" : CmBxUchnKlv8s04.Text = "" : CmBxUchnKlv8s05.Text = ""
            CmBxUchnKlv8s06.Text = "" : CmBxUchnKlv8s07.Text = "" : CmBxUchnKlv8s08.Text = "" : CmBxUchnKlv8s09.Text = ""
            CmBxUchnKlv8s10.Text = ""
            ' Visual Basic converts the string "-1" to the integer -1, which means no item is
            ' selected. Resetting both Text and SelectedIndex leaves neither a typed value nor a
            ' chosen list item behind.
            CmBxUchnKlv8s02.SelectedIndex = "-1" : CmBxUchnKlv8s03.SelectedIndex = "-1" : CmBxUchnKlv8s04.SelectedIndex = "-1" : CmBxUchnKlv8s05.SelectedIndex = "-1"
            CmBxUchnKlv8s06.SelectedIndex = "-1" : CmBxUchnKlv8s07.SelectedIndex = "-1" : CmBxUchnKlv8s08.SelectedIndex = "-1" : CmBxUchnKlv8s09.SelectedIndex = "-1"
            CmBxUchnKlv8s10.SelectedIndex = "-1"
            ' The CmBxPrepod8 combo boxes of the same rows get the same two-step reset as the
            ' CmBxUchnKlv8 boxes above, so both columns of a disabled row end up empty.
            CmBxPrepod8s02.Text = "" : CmBxPrepod8s03.Text = "" : CmBxPrepod8s04.Text = "" : CmBxPrepod8s05.Text = ""
            CmBxPrepod8s06.Text = "" : CmBxPrepod8s07.Text = "" : CmBxPrepod8s08.Text = "" : CmBxPrepod8s09.Text = ""
            CmBxPrepod8s10.Text = ""
            CmBxPrepod8s02.SelectedIndex = "-1" : CmBxPrepod8s03.SelectedIndex = "-1" : CmBxPrepod8s04.SelectedIndex = "-1" : CmBxPrepod8s05.SelectedIndex = "-1"
            CmBxPrepod8s06.SelectedIndex = "-1" : CmBxPrepod8s07.SelectedIndex = "-1" : CmBxPrepod8s08.SelectedIndex = "-1" : CmBxPrepod8s09.SelectedIndex = "-1"
            CmBxPrepod8s10.SelectedIndex = "-1"

        End If
    End Sub

    ''' <summary>
    ''' Handles the two-class choice. It follows the same pattern as the one-class handler, but row
    ''' 2 joins row 1 as editable and clearing starts at row 3.
    ''' </summary>
    Private Sub RBtt8s02_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s02.CheckedChanged

        BttListLoad.Enabled = False
        ' An unchecking event for this button stops here, after only disabling BttListLoad.
        If RBtt8s02.Checked = True Then

            'Выбираем 2 класса в 8 группах и отключаем звенья
            Class8 = 2
            '1 класс
            LblKlassNum8s01.Enabled = True
            LblLiter8s01.Enabled = True
            LblUchnKlv8s01.Enabled = True
            CmBxUchnKlv8s01.Enabled = True
            LblPrepod8s01.Enabled = True
            CmBxPrepod8s01.Enabled = True
            '2 класс
            LblKlassNum8s02.Enabled = True
            ' This row is the first difference from the one-class layout. Row 2 is enabled here,
            ' where that handler disabled and blanked it.
            LblLiter8s02.Enabled = True
            LblUchnKlv8s02.Enabled = True
            CmBxUchnKlv8s02.Enabled = True
            LblPrepod8s02.Enabled = True
            CmBxPrepod8s02.Enabled = True
            '3 класс
            LblKlassNum8s03.Enabled = False
            LblLiter8s03.Enabled = False
            LblUchnKlv8s03.Enabled = False
            CmBxUchnKlv8s03.Enabled = False
            LblPrepod8s03.Enabled = False
            CmBxPrepod8s03.Enabled = False
            '4 класс
            LblKlassNum8s04.Enabled = False
            LblLiter8s04.Enabled = False
            LblUchnKlv8s04.Enabled = False
            CmBxUchnKlv8s04.Enabled = False
            LblPrepod8s04.Enabled = False
            CmBxPrepod8s04.Enabled = False
            '5 класс
            LblKlassNum8s05.Enabled = False
            LblLiter8s05.Enabled = False
            LblUchnKlv8s05.Enabled = False
            CmBxUchnKlv8s05.Enabled = False
            LblPrepod8s05.Enabled = False
            CmBxPrepod8s05.Enabled = False
            '6 класс
            LblKlassNum8s06.Enabled = False
            LblLiter8s06.Enabled = False
            LblUchnKlv8s06.Enabled = False
            CmBxUchnKlv8s06.Enabled = False
            LblPrepod8s06.Enabled = False
            CmBxPrepod8s06.Enabled = False
            '7 класс
            LblKlassNum8s07.Enabled = False
            LblLiter8s07.Enabled = False
            LblUchnKlv8s07.Enabled = False
            CmBxUchnKlv8s07.Enabled = False
            LblPrepod8s07.Enabled = False
            CmBxPrepod8s07.Enabled = False
            '8 класс
            LblKlassNum8s08.Enabled = False
            LblLiter8s08.Enabled = False
            LblUchnKlv8s08.Enabled = False
            CmBxUchnKlv8s08.Enabled = False
            LblPrepod8s08.Enabled = False
            CmBxPrepod8s08.Enabled = False
            '9 класс
            LblKlassNum8s09.Enabled = False
            LblLiter8s09.Enabled = False
            LblUchnKlv8s09.Enabled = False
            CmBxUchnKlv8s09.Enabled = False
            LblPrepod8s09.Enabled = False
            CmBxPrepod8s09.Enabled = False
            '10 класс
            LblKlassNum8s10.Enabled = False
            LblLiter8s10.Enabled = False
            LblUchnKlv8s10.Enabled = False
            CmBxUchnKlv8s10.Enabled = False
            LblPrepod8s10.Enabled = False
            CmBxPrepod8s10.Enabled = False


            ' With LitersLine False and two classes, TxtBxLitMnl08s01 and TxtBxLitMnl08s02 are
            ' enabled and boxes 3 to 10 are disabled. This mirrors the rows enabled above.
            If LitersLine = False Then
                TxtBxLitMnl08s01.Enabled = True
                TxtBxLitMnl08s02.Enabled = True
                TxtBxLitMnl08s03.Enabled = False
                TxtBxLitMnl08s04.Enabled = False
                TxtBxLitMnl08s05.Enabled = False
                TxtBxLitMnl08s06.Enabled = False
                TxtBxLitMnl08s07.Enabled = False
                TxtBxLitMnl08s08.Enabled = False
                TxtBxLitMnl08s09.Enabled = False
                TxtBxLitMnl08s10.Enabled = False
            End If

            ' Rows 1 and 2 are left as they are. Values entered in row 2 while three or four
            ' classes were selected survive a switch down to two.
            CmBxUchnKlv8s03.Text = "" : CmBxUchnKlv8s04.Text = "" : CmBxUchnKlv8s05.Text = ""
            CmBxUchnKlv8s06.Text = "" : CmBxUchnKlv8s07.Text = "" : CmBxUchnKlv8s08.Text = ""
            CmBxUchnKlv8s09.Text = "" : CmBxUchnKlv8s10.Text = ""
            ' The SelectedIndex resets are spread unevenly across these lines, but together they
            ' cover exactly rows 3 to 10, matching the Text resets above.
            CmBxUchnKlv8s03.SelectedIndex = "-1" : CmBxUchnKlv8s04.SelectedIndex = "-1" : CmBxUchnKlv8s05.SelectedIndex = "-1"
            CmBxUchnKlv8s06.SelectedIndex = "-1" : CmBxUchnKlv8s07.SelectedIndex = "-1"
            CmBxUchnKlv8s08.SelectedIndex = "-1"
            CmBxUchnKlv8s09.SelectedIndex = "-1" : CmBxUchnKlv8s10.SelectedIndex = "-1"
            ' The CmBxPrepod8 boxes for rows 3 to 10 are blanked here. The row 2 selection, which
            ' is now in use, is kept.
            CmBxPrepod8s03.Text = "" : CmBxPrepod8s04.Text = "" : CmBxPrepod8s05.Text = ""
            CmBxPrepod8s06.Text = "" : CmBxPrepod8s07.Text = "" : CmBxPrepod8s08.Text = ""
            CmBxPrepod8s09.Text = "" : CmBxPrepod8s10.Text = ""
            CmBxPrepod8s03.SelectedIndex = "-1" : CmBxPrepod8s04.SelectedIndex = "-1" : CmBxPrepod8s05.SelectedIndex = "-1"
            CmBxPrepod8s06.SelectedIndex = "-1" : CmBxPrepod8s07.SelectedIndex = "-1"
            CmBxPrepod8s08.SelectedIndex = "-1"
            CmBxPrepod8s09.SelectedIndex = "-1" : CmBxPrepod8s10.SelectedIndex = "-1"

        End If
    End Sub

    ''' <summary>
    ''' Handles the three-class choice. Rows 1 to 3 become editable, and rows 4 to 10 are disabled
    ''' and blanked.
    ''' </summary>
    Private Sub RBtt8s03_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s03.CheckedChanged

        BttListLoad.Enabled = False
        ' As in the other handlers, an unchecking event for this button does nothing beyond
        ' disabling BttListLoad.
        If RBtt8s03.Checked = True Then

            'Выбираем 3 класса в 8 группах и отключаем звенья
            Class8 = 3
            '1 класс
            LblKlassNum8s01.Enabled = True
            LblLiter8s01.Enabled = True
            LblUchnKlv8s01.Enabled = True
            CmBxUchnKlv8s01.Enabled = True
            LblPrepod8s01.Enabled = True
            CmBxPrepod8s01.Enabled = True
            '2 класс
            LblKlassNum8s02.Enabled = True
            LblLiter8s02.Enabled = True
            LblUchnKlv8s02.Enabled = True
            CmBxUchnKlv8s02.Enabled = True
            LblPrepod8s02.Enabled = True
            CmBxPrepod8s02.Enabled = True
            '3 класс
            LblKlassNum8s03.Enabled = True
            ' Row 3 is enabled only by the three- and four-class handlers. The one- and two-class
            ' handlers disable and blank it.
            LblLiter8s03.Enabled = True
            LblUchnKlv8s03.Enabled = True
            CmBxUchnKlv8s03.Enabled = True
            LblPrepod8s03.Enabled = True
            CmBxPrepod8s03.Enabled = True
            '4 класс
            LblKlassNum8s04.Enabled = False
            LblLiter8s04.Enabled = False
            LblUchnKlv8s04.Enabled = False
            CmBxUchnKlv8s04.Enabled = False
            LblPrepod8s04.Enabled = False
            CmBxPrepod8s04.Enabled = False
            '5 класс
            LblKlassNum8s05.Enabled = False
            LblLiter8s05.Enabled = False
            LblUchnKlv8s05.Enabled = False
            CmBxUchnKlv8s05.Enabled = False
            LblPrepod8s05.Enabled = False
            CmBxPrepod8s05.Enabled = False
            '6 класс
            LblKlassNum8s06.Enabled = False
            LblLiter8s06.Enabled = False
            LblUchnKlv8s06.Enabled = False
            CmBxUchnKlv8s06.Enabled = False
            LblPrepod8s06.Enabled = False
            CmBxPrepod8s06.Enabled = False
            '7 класс
            LblKlassNum8s07.Enabled = False
            LblLiter8s07.Enabled = False
            LblUchnKlv8s07.Enabled = False
            CmBxUchnKlv8s07.Enabled = False
            LblPrepod8s07.Enabled = False
            CmBxPrepod8s07.Enabled = False
            '8 класс
            LblKlassNum8s08.Enabled = False
            LblLiter8s08.Enabled = False
            LblUchnKlv8s08.Enabled = False
            CmBxUchnKlv8s08.Enabled = False
            LblPrepod8s08.Enabled = False
            CmBxPrepod8s08.Enabled = False
            '9 класс
            LblKlassNum8s09.Enabled = False
            LblLiter8s09.Enabled = False
            LblUchnKlv8s09.Enabled = False
            CmBxUchnKlv8s09.Enabled = False
            LblPrepod8s09.Enabled = False
            CmBxPrepod8s09.Enabled = False
            '10 класс
            LblKlassNum8s10.Enabled = False
            LblLiter8s10.Enabled = False
            LblUchnKlv8s10.Enabled = False
            CmBxUchnKlv8s10.Enabled = False
            LblPrepod8s10.Enabled = False
            CmBxPrepod8s10.Enabled = False

            ' When LitersLine is False, boxes 1 to 3 are enabled, matching Class8 = 3. The rest,
            ' up to box 10, are disabled.
            If LitersLine = False Then
                TxtBxLitMnl08s01.Enabled = True
                TxtBxLitMnl08s02.Enabled = True
                TxtBxLitMnl08s03.Enabled = True
                TxtBxLitMnl08s04.Enabled = False
                TxtBxLitMnl08s05.Enabled = False
                TxtBxLitMnl08s06.Enabled = False
                TxtBxLitMnl08s07.Enabled = False
                TxtBxLitMnl08s08.Enabled = False
                TxtBxLitMnl08s09.Enabled = False
                TxtBxLitMnl08s10.Enabled = False
            End If

            ' Clearing starts at row 4, so rows 1 to 3 keep their values. Going from four classes
            ' to three empties only row 4.
            CmBxUchnKlv8s04.Text = "" : CmBxUchnKlv8s05.Text = "" : CmBxUchnKlv8s06.Text = ""
            CmBxUchnKlv8s07.Text = "" : CmBxUchnKlv8s08.Text = "" : CmBxUchnKlv8s09.Text = ""
            CmBxUchnKlv8s10.Text = ""
            ' Each line clears the selection of the rows whose Text was blanked just above.
            ' Together they cover rows 4 to 10.
            CmBxUchnKlv8s04.SelectedIndex = "-1" : CmBxUchnKlv8s05.SelectedIndex = "-1" : CmBxUchnKlv8s06.SelectedIndex = "-1"
            CmBxUchnKlv8s07.SelectedIndex = "-1" : CmBxUchnKlv8s08.SelectedIndex = "-1" : CmBxUchnKlv8s09.SelectedIndex = "-1"
            CmBxUchnKlv8s10.SelectedIndex = "-1"
            CmBxPrepod8s04.Text = "" : CmBxPrepod8s05.Text = "" : CmBxPrepod8s06.Text = ""
            CmBxPrepod8s07.Text = "" : CmBxPrepod8s08.Text = "" : CmBxPrepod8s09.Text = ""
            CmBxPrepod8s10.Text = ""
            ' The teacher-column equivalent for rows 4 to 10. Rows 1 to 3 are not touched.
            CmBxPrepod8s04.SelectedIndex = "-1" : CmBxPrepod8s05.SelectedIndex = "-1" : CmBxPrepod8s06.SelectedIndex = "-1"
            CmBxPrepod8s07.SelectedIndex = "-1" : CmBxPrepod8s08.SelectedIndex = "-1" : CmBxPrepod8s09.SelectedIndex = "-1"
            CmBxPrepod8s10.SelectedIndex = "-1"

        End If
    End Sub

    ''' <summary>
    ''' Handles the four-class choice, the highest count set in this partial class. Rows 1 to 4 are
    ''' enabled, rows 5 to 10 are disabled, and their combo boxes are blanked.
    ''' </summary>
    Private Sub RBtt8s04_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s04.CheckedChanged

        BttListLoad.Enabled = False
        ' Only the newly checked button continues past this test. The unchecking event of the
        ' previous choice has already returned after disabling BttListLoad.
        If RBtt8s04.Checked = True Then

            'Выбираем 4 класса в 8 группах и отключаем звенья
            Class8 = 4
            '1 класс
            LblKlassNum8s01.Enabled = True
            LblLiter8s01.Enabled = True
            LblUchnKlv8s01.Enabled = True
            CmBxUchnKlv8s01.Enabled = True
            LblPrepod8s01.Enabled = True
            CmBxPrepod8s01.Enabled = True
            '2 класс
            LblKlassNum8s02.Enabled = True
            LblLiter8s02.Enabled = True
            LblUchnKlv8s02.Enabled = True
            CmBxUchnKlv8s02.Enabled = True
            LblPrepod8s02.Enabled = True
            CmBxPrepod8s02.Enabled = True
            '3 класс
            LblKlassNum8s03.Enabled = True
            LblLiter8s03.Enabled = True
            LblUchnKlv8s03.Enabled = True
            CmBxUchnKlv8s03.Enabled = True
            LblPrepod8s03.Enabled = True
            CmBxPrepod8s03.Enabled = True
            '4 класс
            LblKlassNum8s04.Enabled = True
            ' Row 4 is enabled only in this handler. Every smaller count disables it and wipes its
            ' combo boxes.
            LblLiter8s04.Enabled = True
            LblUchnKlv8s04.Enabled = True
            CmBxUchnKlv8s04.Enabled = True
            LblPrepod8s04.Enabled = True
            CmBxPrepod8s04.Enabled = True
            '5 класс
            LblKlassNum8s05.Enabled = False
            LblLiter8s05.Enabled = False
            LblUchnKlv8s05.Enabled = False
            CmBxUchnKlv8s05.Enabled = False
            LblPrepod8s05.Enabled = False
            CmBxPrepod8s05.Enabled = False
            '6 класс
            LblKlassNum8s06.Enabled = False
            LblLiter8s06.Enabled = False
            LblUchnKlv8s06.Enabled = False
            CmBxUchnKlv8s06.Enabled = False
            LblPrepod8s06.Enabled = False
            CmBxPrepod8s06.Enabled = False
            '7 класс
            LblKlassNum8s07.Enabled = False
            LblLiter8s07.Enabled = False
            LblUchnKlv8s07.Enabled = False
            CmBxUchnKlv8s07.Enabled = False
            LblPrepod8s07.Enabled = False
            CmBxPrepod8s07.Enabled = False
            '8 класс
            LblKlassNum8s08.Enabled = False
            LblLiter8s08.Enabled = False
            LblUchnKlv8s08.Enabled = False
            CmBxUchnKlv8s08.Enabled = False
            LblPrepod8s08.Enabled = False
            CmBxPrepod8s08.Enabled = False
            '9 класс
            LblKlassNum8s09.Enabled = False
            LblLiter8s09.Enabled = False
            LblUchnKlv8s09.Enabled = False
            CmBxUchnKlv8s09.Enabled = False
            LblPrepod8s09.Enabled = False
            CmBxPrepod8s09.Enabled = False
            '10 класс
            LblKlassNum8s10.Enabled = False
            LblLiter8s10.Enabled = False
            LblUchnKlv8s10.Enabled = False
            CmBxUchnKlv8s10.Enabled = False
            LblPrepod8s10.Enabled = False
            CmBxPrepod8s10.Enabled = False

            ' When LitersLine is False, boxes 1 to 4 are enabled and boxes 5 to 10 are disabled.
            ' Box 4 can be edited only while four classes are chosen.
            If LitersLine = False Then
                TxtBxLitMnl08s01.Enabled = True
                TxtBxLitMnl08s02.Enabled = True
                TxtBxLitMnl08s03.Enabled = True
                TxtBxLitMnl08s04.Enabled = True
                TxtBxLitMnl08s05.Enabled = False
                TxtBxLitMnl08s06.Enabled = False
                TxtBxLitMnl08s07.Enabled = False
                TxtBxLitMnl08s08.Enabled = False
                TxtBxLitMnl08s09.Enabled = False
                TxtBxLitMnl08s10.Enabled = False
            End If

            ' Rows 1 to 4 keep their values. Rows 5 to 10 are disabled and are emptied here, even
            ' though none of the handlers in this partial class ever enables them.
            CmBxUchnKlv8s05.Text = "" : CmBxUchnKlv8s06.Text = ""
            CmBxUchnKlv8s07.Text = "" : CmBxUchnKlv8s08.Text = "" : CmBxUchnKlv8s09.Text = ""
            CmBxUchnKlv8s10.Text = ""
            ' The combo-box indices are set to -1 through the same implicit string-to-integer
            ' conversion used in the handlers above.
            CmBxUchnKlv8s05.SelectedIndex = "-1" : CmBxUchnKlv8s06.SelectedIndex = "-1"
            CmBxUchnKlv8s07.SelectedIndex = "-1" : CmBxUchnKlv8s08.SelectedIndex = "-1" : CmBxUchnKlv8s09.SelectedIndex = "-1"
            CmBxUchnKlv8s10.SelectedIndex = "-1"
            CmBxPrepod8s05.Text = "" : CmBxPrepod8s06.Text = ""
            CmBxPrepod8s07.Text = "" : CmBxPrepod8s08.Text = "" : CmBxPrepod8s09.Text = ""
            CmBxPrepod8s10.Text = ""
            ' This final reset clears the teacher-column selections of rows 5 to 10. The layout
            ' then matches Class8 = 4 in both the enabled state and the visible values.
            CmBxPrepod8s05.SelectedIndex = "-1" : CmBxPrepod8s06.SelectedIndex = "-1"
            CmBxPrepod8s07.SelectedIndex = "-1" : CmBxPrepod8s08.SelectedIndex = "-1" : CmBxPrepod8s09.SelectedIndex = "-1"
            CmBxPrepod8s10.SelectedIndex = "-1"

        End If

    End Sub

End Class
