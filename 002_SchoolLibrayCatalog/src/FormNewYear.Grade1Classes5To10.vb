' Lays out the class rows of FormNewYear when one of the grade radio buttons RBtt1s05 to RBtt1s10
' is chosen, opening rows 01 up to the grade number and closing the rest. Each handler first
' disables BttListLoad, and only the button that became checked goes further. That button stores
' its grade in the shared field Class1, enables rows up to that grade, disables the rows above it
' and blanks their CmBx entries. The handlers differ only in the cut-off row, so rows that stay
' enabled keep their values across a switch.
Imports MySql.Data.MySqlClient

Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grade 5 layout: rows 01 to 05 are enabled, and rows 06 to 10 are disabled and cleared. For
    ''' example, switching from 9 to 5 wipes the entries of rows 06 to 09, and choosing 9 again
    ''' later brings those rows back empty.
    ''' </summary>
    Private Sub RBtt1s05_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt1s05.CheckedChanged
        ' Sits before the Checked test, so it runs both for the button losing its check and for
        ' the one gaining it. Any change of grade therefore leaves BttListLoad disabled, whichever
        ' of the two events is raised first.
        BttListLoad.Enabled = False
        ' A single click raises CheckedChanged on the old button and on the new one. This test
        ' keeps the unchecking event from redoing the layout, so only the newly checked handler
        ' writes Class1 and the controls.
        If RBtt1s05.Checked Then
            ' Class1 is the only non-control state these handlers write, and it always equals the
            ' number of rows left enabled, here 5.
            Class1 = 5
            'Белка по классам: выксюжение и включение элементов
            LblKlassNum1s01.Enabled = True
            ' Each row is a group of six controls that share the sNN suffix: LblKlassNum1,
            ' LblLiter1, LblUchnKlv1, CmBxUchnKlv1, LblPrepod1 and CmBxPrepod1. Rows 01 to 05 are
            ' switched on whole.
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
            LblKlassNum1s04.Enabled = True
            LblLiter1s04.Enabled = True
            LblUchnKlv1s04.Enabled = True
            CmBxUchnKlv1s04.Enabled = True
            LblPrepod1s04.Enabled = True
            CmBxPrepod1s04.Enabled = True
            LblKlassNum1s05.Enabled = True
            LblLiter1s05.Enabled = True
            LblUchnKlv1s05.Enabled = True
            CmBxUchnKlv1s05.Enabled = True
            LblPrepod1s05.Enabled = True
            CmBxPrepod1s05.Enabled = True
            ' From row 06 on, every control is disabled, so the enabled rows always form an
            ' unbroken run from 01 up to the grade number, never a gap.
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
            'Белка по классам литер
            If Not LitersLine Then
                ' Runs only when LitersLine is False. When it is True, the TxtBxLitMnl01 boxes are
                ' not touched at all and keep whatever Enabled state they already had, which may
                ' not match the new grade.
                TxtBxLitMnl01s01.Enabled = True
                TxtBxLitMnl01s02.Enabled = True
                TxtBxLitMnl01s03.Enabled = True
                TxtBxLitMnl01s04.Enabled = True
                TxtBxLitMnl01s05.Enabled = True
                ' Boxes 06 to 10 follow the same cut-off as the rows above, so box sNN is enabled
                ' exactly when row sNN is.
                TxtBxLitMnl01s06.Enabled = False
                TxtBxLitMnl01s07.Enabled = False
                TxtBxLitMnl01s08.Enabled = False
                TxtBxLitMnl01s09.Enabled = False
                TxtBxLitMnl01s10.Enabled = False
            End If
            'Белка по классам: очистка элементов
            CmBxUchnKlv1s06.Text = ""
            ' Only the rows past the cut-off are blanked, here 06 to 10. Rows that stay enabled
            ' keep their entries, so lowering the grade loses data while raising it does not.
            CmBxUchnKlv1s07.Text = ""
            CmBxUchnKlv1s08.Text = ""
            CmBxUchnKlv1s09.Text = ""
            CmBxUchnKlv1s10.Text = ""
            ' The string "-1" is converted implicitly to the integer -1, which for a combo box
            ' means that no item is selected. Together with the blank Text, this leaves each
            ' disabled row without a value.
            CmBxUchnKlv1s06.SelectedIndex = "-1"
            CmBxUchnKlv1s07.SelectedIndex = "-1"
            CmBxUchnKlv1s08.SelectedIndex = "-1"
            CmBxUchnKlv1s09.SelectedIndex = "-1"
            CmBxUchnKlv1s10.SelectedIndex = "-1"
            'Белка по классам: очистка элементов
            CmBxPrepod1s06.Text = ""
            ' The CmBxPrepod1 boxes of rows 06 to 10 are reset the same way, with Text blanked
            ' first and SelectedIndex reset after it.
            CmBxPrepod1s07.Text = ""
            CmBxPrepod1s08.Text = ""
            CmBxPrepod1s09.Text = ""
            CmBxPrepod1s10.Text = ""
            CmBxPrepod1s06.SelectedIndex = "-1"
            CmBxPrepod1s07.SelectedIndex = "-1"
            CmBxPrepod1s08.SelectedIndex = "-1"
            CmBxPrepod1s09.SelectedIndex = "-1"
            CmBxPrepod1s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' Grade 6 layout, the same as grade 5 but with the cut-off one row later: rows 01 to 06 are
    ''' enabled, and 07 to 10 are disabled and cleared.
    ''' </summary>
    Private Sub RBtt1s06_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt1s06.CheckedChanged
        ' Unconditional, as in every grade handler, so BttListLoad also goes off when this button
        ' is being unchecked in favour of another grade.
        BttListLoad.Enabled = False
        If RBtt1s06.Checked Then
            ' Runs only when RBtt1s06 is the button that became checked, so Class1 is never
            ' overwritten by the event of the button losing its check.
            Class1 = 6
            'Белка по классам: выксюжение и включение элементов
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
            LblKlassNum1s04.Enabled = True
            LblLiter1s04.Enabled = True
            LblUchnKlv1s04.Enabled = True
            CmBxUchnKlv1s04.Enabled = True
            LblPrepod1s04.Enabled = True
            CmBxPrepod1s04.Enabled = True
            LblKlassNum1s05.Enabled = True
            LblLiter1s05.Enabled = True
            LblUchnKlv1s05.Enabled = True
            CmBxUchnKlv1s05.Enabled = True
            LblPrepod1s05.Enabled = True
            CmBxPrepod1s05.Enabled = True
            ' Row 06 is the row this grade adds over grade 5. It is enabled and not cleared, so a
            ' value in it survives a move from grade 7 down to 6, but a move to 5 would blank it.
            LblKlassNum1s06.Enabled = True
            LblLiter1s06.Enabled = True
            LblUchnKlv1s06.Enabled = True
            CmBxUchnKlv1s06.Enabled = True
            LblPrepod1s06.Enabled = True
            CmBxPrepod1s06.Enabled = True
            ' Rows 07 to 10 are disabled, four rows of six controls each.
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
            'Белка по классам литер
            If Not LitersLine Then
                TxtBxLitMnl01s01.Enabled = True
                TxtBxLitMnl01s02.Enabled = True
                TxtBxLitMnl01s03.Enabled = True
                TxtBxLitMnl01s04.Enabled = True
                TxtBxLitMnl01s05.Enabled = True
                ' With LitersLine False, boxes 01 to 06 are enabled and 07 to 10 disabled,
                ' matching the six enabled rows.
                TxtBxLitMnl01s06.Enabled = True
                TxtBxLitMnl01s07.Enabled = False
                TxtBxLitMnl01s08.Enabled = False
                TxtBxLitMnl01s09.Enabled = False
                TxtBxLitMnl01s10.Enabled = False
            End If
            'Белка по классам: очистка элементов
            CmBxUchnKlv1s07.Text = ""
            CmBxUchnKlv1s08.Text = ""
            CmBxUchnKlv1s09.Text = ""
            CmBxUchnKlv1s10.Text = ""
            CmBxUchnKlv1s07.SelectedIndex = "-1"
            CmBxUchnKlv1s08.SelectedIndex = "-1"
            CmBxUchnKlv1s09.SelectedIndex = "-1"
            CmBxUchnKlv1s10.SelectedIndex = "-1"
            'Белка по классам: очистка элементов
            CmBxPrepod1s07.Text = ""
            CmBxPrepod1s08.Text = ""
            CmBxPrepod1s09.Text = ""
            CmBxPrepod1s10.Text = ""
            CmBxPrepod1s07.SelectedIndex = "-1"
            CmBxPrepod1s08.SelectedIndex = "-1"
            CmBxPrepod1s09.SelectedIndex = "-1"
            CmBxPrepod1s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' Grade 7 layout: rows 01 to 07 are enabled, and 08 to 10 are disabled and cleared. For
    ''' example, switching from 10 to 7 first raises the RBtt1s10 event, which only disables
    ''' BttListLoad. This handler then sets Class1 to 7 and clears six combo boxes: three
    ''' CmBxUchnKlv1 and three CmBxPrepod1.
    ''' </summary>
    Private Sub RBtt1s07_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt1s07.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt1s07.Checked Then
            ' Set only on the checked branch, so Class1 reads 7 whenever rows 01 to 07 are the
            ' open ones.
            Class1 = 7
            'Белка по классам: выксюжение и включение элементов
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
            LblKlassNum1s04.Enabled = True
            LblLiter1s04.Enabled = True
            LblUchnKlv1s04.Enabled = True
            CmBxUchnKlv1s04.Enabled = True
            LblPrepod1s04.Enabled = True
            CmBxPrepod1s04.Enabled = True
            LblKlassNum1s05.Enabled = True
            LblLiter1s05.Enabled = True
            LblUchnKlv1s05.Enabled = True
            CmBxUchnKlv1s05.Enabled = True
            LblPrepod1s05.Enabled = True
            CmBxPrepod1s05.Enabled = True
            LblKlassNum1s06.Enabled = True
            LblLiter1s06.Enabled = True
            LblUchnKlv1s06.Enabled = True
            CmBxUchnKlv1s06.Enabled = True
            LblPrepod1s06.Enabled = True
            CmBxPrepod1s06.Enabled = True
            ' Row 07 is the row added over grade 6, switched on with all six of its controls.
            LblKlassNum1s07.Enabled = True
            LblLiter1s07.Enabled = True
            LblUchnKlv1s07.Enabled = True
            CmBxUchnKlv1s07.Enabled = True
            LblPrepod1s07.Enabled = True
            CmBxPrepod1s07.Enabled = True
            ' Rows 08 to 10 are disabled, leaving three closed rows.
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
            'Белка по классам литер
            If Not LitersLine Then
                TxtBxLitMnl01s01.Enabled = True
                TxtBxLitMnl01s02.Enabled = True
                TxtBxLitMnl01s03.Enabled = True
                TxtBxLitMnl01s04.Enabled = True
                TxtBxLitMnl01s05.Enabled = True
                TxtBxLitMnl01s06.Enabled = True
                ' With LitersLine False, boxes 01 to 07 are enabled and 08 to 10 disabled.
                TxtBxLitMnl01s07.Enabled = True
                TxtBxLitMnl01s08.Enabled = False
                TxtBxLitMnl01s09.Enabled = False
                TxtBxLitMnl01s10.Enabled = False
            End If
            'Белка по классам: очистка элементов
            CmBxUchnKlv1s08.Text = ""
            CmBxUchnKlv1s09.Text = ""
            CmBxUchnKlv1s10.Text = ""
            CmBxUchnKlv1s08.SelectedIndex = "-1"
            CmBxUchnKlv1s09.SelectedIndex = "-1"
            CmBxUchnKlv1s10.SelectedIndex = "-1"
            'Белка по классам: очистка элементов
            CmBxPrepod1s08.Text = ""
            CmBxPrepod1s09.Text = ""
            CmBxPrepod1s10.Text = ""
            CmBxPrepod1s08.SelectedIndex = "-1"
            CmBxPrepod1s09.SelectedIndex = "-1"
            CmBxPrepod1s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' Grade 8 layout: rows 01 to 08 are enabled, and only 09 and 10 are disabled and cleared.
    ''' </summary>
    Private Sub RBtt1s08_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt1s08.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt1s08.Checked Then
            ' Class1 becomes 8 only when RBtt1s08 is the newly checked button.
            Class1 = 8
            'Белка по классам: выксюжение и включение элементов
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
            LblKlassNum1s04.Enabled = True
            LblLiter1s04.Enabled = True
            LblUchnKlv1s04.Enabled = True
            CmBxUchnKlv1s04.Enabled = True
            LblPrepod1s04.Enabled = True
            CmBxPrepod1s04.Enabled = True
            LblKlassNum1s05.Enabled = True
            LblLiter1s05.Enabled = True
            LblUchnKlv1s05.Enabled = True
            CmBxUchnKlv1s05.Enabled = True
            LblPrepod1s05.Enabled = True
            CmBxPrepod1s05.Enabled = True
            LblKlassNum1s06.Enabled = True
            LblLiter1s06.Enabled = True
            LblUchnKlv1s06.Enabled = True
            CmBxUchnKlv1s06.Enabled = True
            LblPrepod1s06.Enabled = True
            CmBxPrepod1s06.Enabled = True
            LblKlassNum1s07.Enabled = True
            LblLiter1s07.Enabled = True
            LblUchnKlv1s07.Enabled = True
            CmBxUchnKlv1s07.Enabled = True
            LblPrepod1s07.Enabled = True
            CmBxPrepod1s07.Enabled = True
            ' Row 08 is enabled here and not cleared, so an entry made under grade 9 or 10
            ' survives a switch down to 8.
            LblKlassNum1s08.Enabled = True
            LblLiter1s08.Enabled = True
            LblUchnKlv1s08.Enabled = True
            CmBxUchnKlv1s08.Enabled = True
            LblPrepod1s08.Enabled = True
            CmBxPrepod1s08.Enabled = True
            ' Only rows 09 and 10 are disabled for this grade.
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
            'Белка по классам литер
            If Not LitersLine Then
                TxtBxLitMnl01s01.Enabled = True
                TxtBxLitMnl01s02.Enabled = True
                TxtBxLitMnl01s03.Enabled = True
                TxtBxLitMnl01s04.Enabled = True
                TxtBxLitMnl01s05.Enabled = True
                TxtBxLitMnl01s06.Enabled = True
                TxtBxLitMnl01s07.Enabled = True
                ' With LitersLine False, boxes 01 to 08 are enabled and the last two disabled.
                TxtBxLitMnl01s08.Enabled = True
                TxtBxLitMnl01s09.Enabled = False
                TxtBxLitMnl01s10.Enabled = False
            End If
            'Белка по классам: очистка элементов
            CmBxUchnKlv1s09.Text = ""
            CmBxUchnKlv1s10.Text = ""
            ' Drops any selection in the same two CmBxUchnKlv1 boxes, using the same implicit
            ' string-to-integer conversion as the other handlers.
            CmBxUchnKlv1s09.SelectedIndex = "-1"
            CmBxUchnKlv1s10.SelectedIndex = "-1"
            'Белка по классам: очистка элементов
            CmBxPrepod1s09.Text = ""
            CmBxPrepod1s10.Text = ""
            CmBxPrepod1s09.SelectedIndex = "-1"
            CmBxPrepod1s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' Grade 9 layout: rows 01 to 09 are enabled, and only row 10 is disabled and cleared.
    ''' </summary>
    Private Sub RBtt1s09_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt1s09.CheckedChanged
        ' As in the other grade handlers, BttListLoad goes off before the Checked test, for both
        ' the outgoing and the incoming button.
        BttListLoad.Enabled = False
        If RBtt1s09.Checked Then
            ' Stores 9 only on the checked branch, keeping Class1 equal to the number of enabled
            ' rows.
            Class1 = 9
            'Белка по классам: выксюжение и включение элементов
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
            LblKlassNum1s04.Enabled = True
            LblLiter1s04.Enabled = True
            LblUchnKlv1s04.Enabled = True
            CmBxUchnKlv1s04.Enabled = True
            LblPrepod1s04.Enabled = True
            CmBxPrepod1s04.Enabled = True
            LblKlassNum1s05.Enabled = True
            LblLiter1s05.Enabled = True
            LblUchnKlv1s05.Enabled = True
            CmBxUchnKlv1s05.Enabled = True
            LblPrepod1s05.Enabled = True
            CmBxPrepod1s05.Enabled = True
            LblKlassNum1s06.Enabled = True
            LblLiter1s06.Enabled = True
            LblUchnKlv1s06.Enabled = True
            CmBxUchnKlv1s06.Enabled = True
            LblPrepod1s06.Enabled = True
            CmBxPrepod1s06.Enabled = True
            LblKlassNum1s07.Enabled = True
            LblLiter1s07.Enabled = True
            LblUchnKlv1s07.Enabled = True
            CmBxUchnKlv1s07.Enabled = True
            LblPrepod1s07.Enabled = True
            CmBxPrepod1s07.Enabled = True
            LblKlassNum1s08.Enabled = True
            LblLiter1s08.Enabled = True
            LblUchnKlv1s08.Enabled = True
            CmBxUchnKlv1s08.Enabled = True
            LblPrepod1s08.Enabled = True
            CmBxPrepod1s08.Enabled = True
            ' Row 09 is the row added over grade 8. It is enabled with all six controls and left
            ' uncleared.
            LblKlassNum1s09.Enabled = True
            LblLiter1s09.Enabled = True
            LblUchnKlv1s09.Enabled = True
            CmBxUchnKlv1s09.Enabled = True
            LblPrepod1s09.Enabled = True
            CmBxPrepod1s09.Enabled = True
            ' Row 10 alone is disabled for this grade.
            LblKlassNum1s10.Enabled = False
            LblLiter1s10.Enabled = False
            LblUchnKlv1s10.Enabled = False
            CmBxUchnKlv1s10.Enabled = False
            LblPrepod1s10.Enabled = False
            CmBxPrepod1s10.Enabled = False
            'Белка по классам литер
            If Not LitersLine Then
                TxtBxLitMnl01s01.Enabled = True
                TxtBxLitMnl01s02.Enabled = True
                TxtBxLitMnl01s03.Enabled = True
                TxtBxLitMnl01s04.Enabled = True
                TxtBxLitMnl01s05.Enabled = True
                TxtBxLitMnl01s06.Enabled = True
                TxtBxLitMnl01s07.Enabled = True
                TxtBxLitMnl01s08.Enabled = True
                ' With LitersLine False, box 09 is enabled and only box 10 stays off.
                TxtBxLitMnl01s09.Enabled = True
                TxtBxLitMnl01s10.Enabled = False
            End If
            'Белка по классам: очистка элементов
            CmBxUchnKlv1s10.Text = ""
            ' Resets the selection of that single box to none.
            CmBxUchnKlv1s10.SelectedIndex = "-1"
            'Белка по классам: очистка элементов
            CmBxPrepod1s10.Text = ""
            CmBxPrepod1s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' Grade 10 layout, the top of the range: all ten rows are enabled. No clearing step follows,
    ''' because no row lies past the cut-off, so every entry already made is kept.
    ''' </summary>
    Private Sub RBtt1s10_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt1s10.CheckedChanged
        ' Still runs first, so even selecting the full range leaves BttListLoad disabled after the
        ' switch.
        BttListLoad.Enabled = False
        If RBtt1s10.Checked Then
            ' Class1 becomes 10, the largest value any of these handlers writes.
            Class1 = 10
            'Белка по классам: выксюжение и включение элементов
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
            LblKlassNum1s04.Enabled = True
            LblLiter1s04.Enabled = True
            LblUchnKlv1s04.Enabled = True
            CmBxUchnKlv1s04.Enabled = True
            LblPrepod1s04.Enabled = True
            CmBxPrepod1s04.Enabled = True
            LblKlassNum1s05.Enabled = True
            LblLiter1s05.Enabled = True
            LblUchnKlv1s05.Enabled = True
            CmBxUchnKlv1s05.Enabled = True
            LblPrepod1s05.Enabled = True
            CmBxPrepod1s05.Enabled = True
            LblKlassNum1s06.Enabled = True
            LblLiter1s06.Enabled = True
            LblUchnKlv1s06.Enabled = True
            CmBxUchnKlv1s06.Enabled = True
            LblPrepod1s06.Enabled = True
            CmBxPrepod1s06.Enabled = True
            LblKlassNum1s07.Enabled = True
            LblLiter1s07.Enabled = True
            LblUchnKlv1s07.Enabled = True
            CmBxUchnKlv1s07.Enabled = True
            LblPrepod1s07.Enabled = True
            CmBxPrepod1s07.Enabled = True
            LblKlassNum1s08.Enabled = True
            LblLiter1s08.Enabled = True
            LblUchnKlv1s08.Enabled = True
            CmBxUchnKlv1s08.Enabled = True
            LblPrepod1s08.Enabled = True
            CmBxPrepod1s08.Enabled = True
            LblKlassNum1s09.Enabled = True
            LblLiter1s09.Enabled = True
            LblUchnKlv1s09.Enabled = True
            CmBxUchnKlv1s09.Enabled = True
            LblPrepod1s09.Enabled = True
            CmBxPrepod1s09.Enabled = True
            ' Row 10 is enabled only by this handler. Every lower grade disables and clears it.
            LblKlassNum1s10.Enabled = True
            LblLiter1s10.Enabled = True
            LblUchnKlv1s10.Enabled = True
            CmBxUchnKlv1s10.Enabled = True
            LblPrepod1s10.Enabled = True
            CmBxPrepod1s10.Enabled = True
            'Белка по классам литер
            If Not LitersLine Then
                ' With LitersLine False, all ten TxtBxLitMnl01 boxes are enabled. When LitersLine
                ' is True, they are left as they were.
                TxtBxLitMnl01s01.Enabled = True
                TxtBxLitMnl01s02.Enabled = True
                TxtBxLitMnl01s03.Enabled = True
                TxtBxLitMnl01s04.Enabled = True
                TxtBxLitMnl01s05.Enabled = True
                TxtBxLitMnl01s06.Enabled = True
                TxtBxLitMnl01s07.Enabled = True
                TxtBxLitMnl01s08.Enabled = True
                TxtBxLitMnl01s09.Enabled = True
                TxtBxLitMnl01s10.Enabled = True
            End If
        End If
    End Sub

End Class
