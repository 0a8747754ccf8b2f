' Lets the user choose, with six radio buttons, how many rows of the grade-9 block are active,
' from 5 to 10; each row is a set of class-number, letter, student-count and teacher controls
' suffixed 9s01 to 9s10. Every handler first disables BttListLoad. Only when its own button has
' just become checked does it store the count N in Class9, enable rows 1 to N and disable rows N+1
' to 10. When VariablesKit.LitersLine is False, the manual letter boxes TxtBxLitMnl09s01 to 09s10
' are split the same way. Last, the student-count and teacher combo boxes of the disabled rows are
' emptied, so a row carries no earlier entries when the count is raised again.
Imports System.Data.OleDb
Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the choice of five rows. CheckedChanged fires both when the button gets checked and
    ''' when its check is cleared, so the handler runs twice when the user switches from one count
    ''' to another.
    ''' </summary>
    Private Sub RBtt9s05_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt9s05.CheckedChanged
        ' Any change of row count disables BttListLoad, including a button losing its check.
        ' Nothing in this file enables it again, so each new count leaves the load button off.
        BttListLoad.Enabled = False
        ' Everything below runs only for the button that is now checked; a button that is losing
        ' its check only disables BttListLoad and leaves the rows alone.
        If RBtt9s05.Checked Then
            ' Class9 holds the chosen row count. In all six handlers it equals the highest enabled
            ' row number, here 5.
            Class9 = 5
            ' Each row is enabled as a whole set of six controls: number label, letter label,
            ' student-count label and combo box, teacher label and combo box.
            LblKlassNum9s01.Enabled = True
            LblLiter9s01.Enabled = True
            LblUchnKlv9s01.Enabled = True
            CmBxUchnKlv9s01.Enabled = True
            LblPrepod9s01.Enabled = True
            CmBxPrepod9s01.Enabled = True

            LblKlassNum9s02.Enabled = True
            LblLiter9s02.Enabled = True
            LblUchnKlv9s02.Enabled = True
            CmBxUchnKlv9s02.Enabled = True
            LblPrepod9s02.Enabled = True
            CmBxPrepod9s02.Enabled = True

            LblKlassNum9s03.Enabled = True
            LblLiter9s03.Enabled = True
            LblUchnKlv9s03.Enabled = True
            CmBxUchnKlv9s03.Enabled = True
            LblPrepod9s03.Enabled = True
            CmBxPrepod9s03.Enabled = True

            LblKlassNum9s04.Enabled = True
            LblLiter9s04.Enabled = True
            LblUchnKlv9s04.Enabled = True
            CmBxUchnKlv9s04.Enabled = True
            LblPrepod9s04.Enabled = True
            CmBxPrepod9s04.Enabled = True

            ' Row 05 is the last enabled row for this choice, matching Class9 = 5.
            LblKlassNum9s05.Enabled = True
            LblLiter9s05.Enabled = True
            LblUchnKlv9s05.Enabled = True
            CmBxUchnKlv9s05.Enabled = True
            LblPrepod9s05.Enabled = True
            CmBxPrepod9s05.Enabled = True

            ' Rows 06 to 10 are disabled. Every handler sets all ten rows, not only the rows that
            ' change, so the layout is the same whichever count was chosen before.
            LblKlassNum9s06.Enabled = False
            LblLiter9s06.Enabled = False
            LblUchnKlv9s06.Enabled = False
            CmBxUchnKlv9s06.Enabled = False
            LblPrepod9s06.Enabled = False
            CmBxPrepod9s06.Enabled = False

            LblKlassNum9s07.Enabled = False
            LblLiter9s07.Enabled = False
            LblUchnKlv9s07.Enabled = False
            CmBxUchnKlv9s07.Enabled = False
            LblPrepod9s07.Enabled = False
            CmBxPrepod9s07.Enabled = False


            LblKlassNum9s08.Enabled = False
            LblLiter9s08.Enabled = False
            LblUchnKlv9s08.Enabled = False
            CmBxUchnKlv9s08.Enabled = False
            LblPrepod9s08.Enabled = False
            CmBxPrepod9s08.Enabled = False

            LblKlassNum9s09.Enabled = False
            LblLiter9s09.Enabled = False
            LblUchnKlv9s09.Enabled = False
            CmBxUchnKlv9s09.Enabled = False
            LblPrepod9s09.Enabled = False
            CmBxPrepod9s09.Enabled = False

            LblKlassNum9s10.Enabled = False
            LblLiter9s10.Enabled = False
            LblUchnKlv9s10.Enabled = False
            CmBxUchnKlv9s10.Enabled = False
            LblPrepod9s10.Enabled = False
            CmBxPrepod9s10.Enabled = False

            ' The manual letter boxes are switched only when LitersLine is False. When it is True,
            ' their Enabled state is left exactly as it was before this handler ran.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl09s01.Enabled = True
                TxtBxLitMnl09s02.Enabled = True
                TxtBxLitMnl09s03.Enabled = True
                TxtBxLitMnl09s04.Enabled = True
                TxtBxLitMnl09s05.Enabled = True
                TxtBxLitMnl09s06.Enabled = False
                TxtBxLitMnl09s07.Enabled = False
                TxtBxLitMnl09s08.Enabled = False
                TxtBxLitMnl09s09.Enabled = False
                TxtBxLitMnl09s10.Enabled = False
            End If

            ' Only the rows just disabled are emptied. For example, going from 8 to 5 clears rows
            ' 06 to 10, including rows 06 to 08 that may hold entries, while rows 01 to 05 keep
            ' theirs.
            CmBxUchnKlv9s06.Text = ""
            CmBxUchnKlv9s07.Text = ""
            CmBxUchnKlv9s08.Text = ""
            CmBxUchnKlv9s09.Text = ""
            CmBxUchnKlv9s10.Text = ""
            ' SelectedIndex is given the string "-1", which Visual Basic converts to the integer
            ' -1, meaning no item is selected. Text is cleared just before, so any text typed into
            ' an editable box is emptied as well.
            CmBxUchnKlv9s06.SelectedIndex = "-1"
            CmBxUchnKlv9s07.SelectedIndex = "-1"
            CmBxUchnKlv9s08.SelectedIndex = "-1"
            CmBxUchnKlv9s09.SelectedIndex = "-1"
            CmBxUchnKlv9s10.SelectedIndex = "-1"

            ' The teacher combo boxes of rows 06 to 10 are reset the same way, Text first and then
            ' SelectedIndex, so a disabled row holds neither a student count nor a teacher.
            CmBxPrepod9s06.Text = ""
            CmBxPrepod9s07.Text = ""
            CmBxPrepod9s08.Text = ""
            CmBxPrepod9s09.Text = ""
            CmBxPrepod9s10.Text = ""
            CmBxPrepod9s06.SelectedIndex = "-1"
            CmBxPrepod9s07.SelectedIndex = "-1"
            CmBxPrepod9s08.SelectedIndex = "-1"
            CmBxPrepod9s09.SelectedIndex = "-1"
            CmBxPrepod9s10.SelectedIndex = "-1"

        End If
    End Sub
    ''' <summary>
    ''' Six-row version of the same steps, with the boundary moved so rows 01 to 06 are enabled and
    ''' rows 07 to 10 are disabled and cleared.
    ''' </summary>
    Private Sub RBtt9s06_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt9s06.CheckedChanged
        BttListLoad.Enabled = False
        ' As in every handler, the row layout changes only for the checked button; the unchecking
        ' call from the previous choice has already done nothing but disable BttListLoad.
        If RBtt9s06.Checked Then
            ' Class9 becomes 6. For example, raising the count from 5 to 6 enables row 06, whose
            ' combo boxes were emptied when five rows were chosen, so the row starts blank.
            Class9 = 6
            LblKlassNum9s01.Enabled = True
            LblLiter9s01.Enabled = True
            LblUchnKlv9s01.Enabled = True
            CmBxUchnKlv9s01.Enabled = True
            LblPrepod9s01.Enabled = True
            CmBxPrepod9s01.Enabled = True

            LblKlassNum9s02.Enabled = True
            LblLiter9s02.Enabled = True
            LblUchnKlv9s02.Enabled = True
            CmBxUchnKlv9s02.Enabled = True
            LblPrepod9s02.Enabled = True
            CmBxPrepod9s02.Enabled = True

            LblKlassNum9s03.Enabled = True
            LblLiter9s03.Enabled = True
            LblUchnKlv9s03.Enabled = True
            CmBxUchnKlv9s03.Enabled = True
            LblPrepod9s03.Enabled = True
            CmBxPrepod9s03.Enabled = True

            LblKlassNum9s04.Enabled = True
            LblLiter9s04.Enabled = True
            LblUchnKlv9s04.Enabled = True
            CmBxUchnKlv9s04.Enabled = True
            LblPrepod9s04.Enabled = True
            CmBxPrepod9s04.Enabled = True

            LblKlassNum9s05.Enabled = True
            LblLiter9s05.Enabled = True
            LblUchnKlv9s05.Enabled = True
            CmBxUchnKlv9s05.Enabled = True
            LblPrepod9s05.Enabled = True
            CmBxPrepod9s05.Enabled = True

            ' Row 06 is enabled here and for every higher count, but disabled for a count of 5.
            LblKlassNum9s06.Enabled = True
            LblLiter9s06.Enabled = True
            LblUchnKlv9s06.Enabled = True
            CmBxUchnKlv9s06.Enabled = True
            LblPrepod9s06.Enabled = True
            CmBxPrepod9s06.Enabled = True

            LblKlassNum9s07.Enabled = False
            LblLiter9s07.Enabled = False
            LblUchnKlv9s07.Enabled = False
            CmBxUchnKlv9s07.Enabled = False
            LblPrepod9s07.Enabled = False
            CmBxPrepod9s07.Enabled = False


            LblKlassNum9s08.Enabled = False
            LblLiter9s08.Enabled = False
            LblUchnKlv9s08.Enabled = False
            CmBxUchnKlv9s08.Enabled = False
            LblPrepod9s08.Enabled = False
            CmBxPrepod9s08.Enabled = False

            LblKlassNum9s09.Enabled = False
            LblLiter9s09.Enabled = False
            LblUchnKlv9s09.Enabled = False
            CmBxUchnKlv9s09.Enabled = False
            LblPrepod9s09.Enabled = False
            CmBxPrepod9s09.Enabled = False

            LblKlassNum9s10.Enabled = False
            LblLiter9s10.Enabled = False
            LblUchnKlv9s10.Enabled = False
            CmBxUchnKlv9s10.Enabled = False
            LblPrepod9s10.Enabled = False
            CmBxPrepod9s10.Enabled = False

            ' With LitersLine False, letter boxes 09s01 to 09s06 are enabled and 09s07 to 09s10
            ' disabled, the same split as the rows above.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl09s01.Enabled = True
                TxtBxLitMnl09s02.Enabled = True
                TxtBxLitMnl09s03.Enabled = True
                TxtBxLitMnl09s04.Enabled = True
                TxtBxLitMnl09s05.Enabled = True
                TxtBxLitMnl09s06.Enabled = True
                TxtBxLitMnl09s07.Enabled = False
                TxtBxLitMnl09s08.Enabled = False
                TxtBxLitMnl09s09.Enabled = False
                TxtBxLitMnl09s10.Enabled = False
            End If

            ' Rows 07 to 10 are cleared, four rows in all. Going from 10 down to 6 therefore drops
            ' whatever was entered in those four rows, and going back up does not restore it.
            CmBxUchnKlv9s07.Text = ""
            CmBxUchnKlv9s08.Text = ""
            CmBxUchnKlv9s09.Text = ""
            CmBxUchnKlv9s10.Text = ""
            CmBxUchnKlv9s07.SelectedIndex = "-1"
            CmBxUchnKlv9s08.SelectedIndex = "-1"
            CmBxUchnKlv9s09.SelectedIndex = "-1"
            CmBxUchnKlv9s10.SelectedIndex = "-1"

            CmBxPrepod9s07.Text = ""
            CmBxPrepod9s08.Text = ""
            CmBxPrepod9s09.Text = ""
            CmBxPrepod9s10.Text = ""
            CmBxPrepod9s07.SelectedIndex = "-1"
            CmBxPrepod9s08.SelectedIndex = "-1"
            CmBxPrepod9s09.SelectedIndex = "-1"
            CmBxPrepod9s10.SelectedIndex = "-1"

        End If
    End Sub
    ''' <summary>
    ''' Seven-row version: rows 01 to 07 are enabled, and rows 08 to 10 are disabled and cleared.
    ''' </summary>
    Private Sub RBtt9s07_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt9s07.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt9s07.Checked Then
            ' Class9 becomes 7, which again matches the number of enabled rows.
            Class9 = 7
            LblKlassNum9s01.Enabled = True
            LblLiter9s01.Enabled = True
            LblUchnKlv9s01.Enabled = True
            CmBxUchnKlv9s01.Enabled = True
            LblPrepod9s01.Enabled = True
            CmBxPrepod9s01.Enabled = True

            LblKlassNum9s02.Enabled = True
            LblLiter9s02.Enabled = True
            LblUchnKlv9s02.Enabled = True
            CmBxUchnKlv9s02.Enabled = True
            LblPrepod9s02.Enabled = True
            CmBxPrepod9s02.Enabled = True

            LblKlassNum9s03.Enabled = True
            LblLiter9s03.Enabled = True
            LblUchnKlv9s03.Enabled = True
            CmBxUchnKlv9s03.Enabled = True
            LblPrepod9s03.Enabled = True
            CmBxPrepod9s03.Enabled = True

            LblKlassNum9s04.Enabled = True
            LblLiter9s04.Enabled = True
            LblUchnKlv9s04.Enabled = True
            CmBxUchnKlv9s04.Enabled = True
            LblPrepod9s04.Enabled = True
            CmBxPrepod9s04.Enabled = True

            LblKlassNum9s05.Enabled = True
            LblLiter9s05.Enabled = True
            LblUchnKlv9s05.Enabled = True
            CmBxUchnKlv9s05.Enabled = True
            LblPrepod9s05.Enabled = True
            CmBxPrepod9s05.Enabled = True

            LblKlassNum9s06.Enabled = True
            LblLiter9s06.Enabled = True
            LblUchnKlv9s06.Enabled = True
            CmBxUchnKlv9s06.Enabled = True
            LblPrepod9s06.Enabled = True
            CmBxPrepod9s06.Enabled = True

            ' Row 07 is the boundary row: it is enabled only when the count is 7 or more.
            LblKlassNum9s07.Enabled = True
            LblLiter9s07.Enabled = True
            LblUchnKlv9s07.Enabled = True
            CmBxUchnKlv9s07.Enabled = True
            LblPrepod9s07.Enabled = True
            CmBxPrepod9s07.Enabled = True

            ' Rows 08 to 10 are disabled. Their letter boxes follow only when LitersLine is False.
            LblKlassNum9s08.Enabled = False
            LblLiter9s08.Enabled = False
            LblUchnKlv9s08.Enabled = False
            CmBxUchnKlv9s08.Enabled = False
            LblPrepod9s08.Enabled = False
            CmBxPrepod9s08.Enabled = False

            LblKlassNum9s09.Enabled = False
            LblLiter9s09.Enabled = False
            LblUchnKlv9s09.Enabled = False
            CmBxUchnKlv9s09.Enabled = False
            LblPrepod9s09.Enabled = False
            CmBxPrepod9s09.Enabled = False

            LblKlassNum9s10.Enabled = False
            LblLiter9s10.Enabled = False
            LblUchnKlv9s10.Enabled = False
            CmBxUchnKlv9s10.Enabled = False
            LblPrepod9s10.Enabled = False
            CmBxPrepod9s10.Enabled = False

            ' With LitersLine False the letter boxes split 7 enabled and 3 disabled, the same
            ' split as the rows.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl09s01.Enabled = True
                TxtBxLitMnl09s02.Enabled = True
                TxtBxLitMnl09s03.Enabled = True
                TxtBxLitMnl09s04.Enabled = True
                TxtBxLitMnl09s05.Enabled = True
                TxtBxLitMnl09s06.Enabled = True
                TxtBxLitMnl09s07.Enabled = True
                TxtBxLitMnl09s08.Enabled = False
                TxtBxLitMnl09s09.Enabled = False
                TxtBxLitMnl09s10.Enabled = False
            End If

            ' The handler for count N clears exactly 10 - N rows. Here that is 10 - 7 = 3 rows, 08
            ' to 10, for both the student-count and the teacher combo boxes.
            CmBxUchnKlv9s08.Text = ""
            CmBxUchnKlv9s09.Text = ""
            CmBxUchnKlv9s10.Text = ""
            CmBxUchnKlv9s08.SelectedIndex = "-1"
            CmBxUchnKlv9s09.SelectedIndex = "-1"
            CmBxUchnKlv9s10.SelectedIndex = "-1"

            CmBxPrepod9s08.Text = ""
            CmBxPrepod9s09.Text = ""
            CmBxPrepod9s10.Text = ""
            CmBxPrepod9s08.SelectedIndex = "-1"
            CmBxPrepod9s09.SelectedIndex = "-1"
            CmBxPrepod9s10.SelectedIndex = "-1"


        End If
    End Sub
    ''' <summary>
    ''' Eight-row version: rows 01 to 08 are enabled, and rows 09 and 10 are disabled and cleared.
    ''' </summary>
    Private Sub RBtt9s08_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt9s08.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt9s08.Checked Then
            ' Class9 becomes 8.
            Class9 = 8
            LblKlassNum9s01.Enabled = True
            LblLiter9s01.Enabled = True
            LblUchnKlv9s01.Enabled = True
            CmBxUchnKlv9s01.Enabled = True
            LblPrepod9s01.Enabled = True
            CmBxPrepod9s01.Enabled = True

            LblKlassNum9s02.Enabled = True
            LblLiter9s02.Enabled = True
            LblUchnKlv9s02.Enabled = True
            CmBxUchnKlv9s02.Enabled = True
            LblPrepod9s02.Enabled = True
            CmBxPrepod9s02.Enabled = True

            LblKlassNum9s03.Enabled = True
            LblLiter9s03.Enabled = True
            LblUchnKlv9s03.Enabled = True
            CmBxUchnKlv9s03.Enabled = True
            LblPrepod9s03.Enabled = True
            CmBxPrepod9s03.Enabled = True

            LblKlassNum9s04.Enabled = True
            LblLiter9s04.Enabled = True
            LblUchnKlv9s04.Enabled = True
            CmBxUchnKlv9s04.Enabled = True
            LblPrepod9s04.Enabled = True
            CmBxPrepod9s04.Enabled = True

            LblKlassNum9s05.Enabled = True
            LblLiter9s05.Enabled = True
            LblUchnKlv9s05.Enabled = True
            CmBxUchnKlv9s05.Enabled = True
            LblPrepod9s05.Enabled = True
            CmBxPrepod9s05.Enabled = True

            LblKlassNum9s06.Enabled = True
            LblLiter9s06.Enabled = True
            LblUchnKlv9s06.Enabled = True
            CmBxUchnKlv9s06.Enabled = True
            LblPrepod9s06.Enabled = True
            CmBxPrepod9s06.Enabled = True

            LblKlassNum9s07.Enabled = True
            LblLiter9s07.Enabled = True
            LblUchnKlv9s07.Enabled = True
            CmBxUchnKlv9s07.Enabled = True
            LblPrepod9s07.Enabled = True
            CmBxPrepod9s07.Enabled = True

            ' Row 08 becomes the last enabled row. If the count was 7 before, it was cleared then
            ' and starts empty now.
            LblKlassNum9s08.Enabled = True
            LblLiter9s08.Enabled = True
            LblUchnKlv9s08.Enabled = True
            CmBxUchnKlv9s08.Enabled = True
            LblPrepod9s08.Enabled = True
            CmBxPrepod9s08.Enabled = True

            LblKlassNum9s09.Enabled = False
            LblLiter9s09.Enabled = False
            LblUchnKlv9s09.Enabled = False
            CmBxUchnKlv9s09.Enabled = False
            LblPrepod9s09.Enabled = False
            CmBxPrepod9s09.Enabled = False

            LblKlassNum9s10.Enabled = False
            LblLiter9s10.Enabled = False
            LblUchnKlv9s10.Enabled = False
            CmBxUchnKlv9s10.Enabled = False
            LblPrepod9s10.Enabled = False
            CmBxPrepod9s10.Enabled = False

            ' The letter boxes split 8 enabled and 2 disabled, again only when LitersLine is
            ' False.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl09s01.Enabled = True
                TxtBxLitMnl09s02.Enabled = True
                TxtBxLitMnl09s03.Enabled = True
                TxtBxLitMnl09s04.Enabled = True
                TxtBxLitMnl09s05.Enabled = True
                TxtBxLitMnl09s06.Enabled = True
                TxtBxLitMnl09s07.Enabled = True
                TxtBxLitMnl09s08.Enabled = True
                TxtBxLitMnl09s09.Enabled = False
                TxtBxLitMnl09s10.Enabled = False
            End If

            ' Only rows 09 and 10 are reset, 10 - 8 = 2 rows; rows 01 to 08 keep their values.
            CmBxUchnKlv9s09.Text = ""
            CmBxUchnKlv9s10.Text = ""
            CmBxUchnKlv9s09.SelectedIndex = "-1"
            CmBxUchnKlv9s10.SelectedIndex = "-1"

            CmBxPrepod9s09.Text = ""
            CmBxPrepod9s10.Text = ""
            CmBxPrepod9s09.SelectedIndex = "-1"
            CmBxPrepod9s10.SelectedIndex = "-1"
        End If
    End Sub
    ''' <summary>
    ''' Nine-row version: rows 01 to 09 are enabled, and only row 10 is disabled and cleared.
    ''' </summary>
    Private Sub RBtt9s09_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt9s09.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt9s09.Checked Then
            ' Class9 becomes 9.
            Class9 = 9
            LblKlassNum9s01.Enabled = True
            LblLiter9s01.Enabled = True
            LblUchnKlv9s01.Enabled = True
            CmBxUchnKlv9s01.Enabled = True
            LblPrepod9s01.Enabled = True
            CmBxPrepod9s01.Enabled = True

            LblKlassNum9s02.Enabled = True
            LblLiter9s02.Enabled = True
            LblUchnKlv9s02.Enabled = True
            CmBxUchnKlv9s02.Enabled = True
            LblPrepod9s02.Enabled = True
            CmBxPrepod9s02.Enabled = True

            LblKlassNum9s03.Enabled = True
            LblLiter9s03.Enabled = True
            LblUchnKlv9s03.Enabled = True
            CmBxUchnKlv9s03.Enabled = True
            LblPrepod9s03.Enabled = True
            CmBxPrepod9s03.Enabled = True

            LblKlassNum9s04.Enabled = True
            LblLiter9s04.Enabled = True
            LblUchnKlv9s04.Enabled = True
            CmBxUchnKlv9s04.Enabled = True
            LblPrepod9s04.Enabled = True
            CmBxPrepod9s04.Enabled = True

            LblKlassNum9s05.Enabled = True
            LblLiter9s05.Enabled = True
            LblUchnKlv9s05.Enabled = True
            CmBxUchnKlv9s05.Enabled = True
            LblPrepod9s05.Enabled = True
            CmBxPrepod9s05.Enabled = True

            LblKlassNum9s06.Enabled = True
            LblLiter9s06.Enabled = True
            LblUchnKlv9s06.Enabled = True
            CmBxUchnKlv9s06.Enabled = True
            LblPrepod9s06.Enabled = True
            CmBxPrepod9s06.Enabled = True

            LblKlassNum9s07.Enabled = True
            LblLiter9s07.Enabled = True
            LblUchnKlv9s07.Enabled = True
            CmBxUchnKlv9s07.Enabled = True
            LblPrepod9s07.Enabled = True
            CmBxPrepod9s07.Enabled = True

            LblKlassNum9s08.Enabled = True
            LblLiter9s08.Enabled = True
            LblUchnKlv9s08.Enabled = True
            CmBxUchnKlv9s08.Enabled = True
            LblPrepod9s08.Enabled = True
            CmBxPrepod9s08.Enabled = True

            LblKlassNum9s09.Enabled = True
            LblLiter9s09.Enabled = True
            LblUchnKlv9s09.Enabled = True
            CmBxUchnKlv9s09.Enabled = True
            LblPrepod9s09.Enabled = True
            CmBxPrepod9s09.Enabled = True

            ' Row 10 is the only disabled row for this count.
            LblKlassNum9s10.Enabled = False
            LblLiter9s10.Enabled = False
            LblUchnKlv9s10.Enabled = False
            CmBxUchnKlv9s10.Enabled = False
            LblPrepod9s10.Enabled = False
            CmBxPrepod9s10.Enabled = False

            ' With LitersLine False, only letter box 09s10 is disabled; the other nine are
            ' enabled.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl09s01.Enabled = True
                TxtBxLitMnl09s02.Enabled = True
                TxtBxLitMnl09s03.Enabled = True
                TxtBxLitMnl09s04.Enabled = True
                TxtBxLitMnl09s05.Enabled = True
                TxtBxLitMnl09s06.Enabled = True
                TxtBxLitMnl09s07.Enabled = True
                TxtBxLitMnl09s08.Enabled = True
                TxtBxLitMnl09s09.Enabled = True
                TxtBxLitMnl09s10.Enabled = False
            End If
            ' One row is cleared, since 10 - 9 = 1, so row 10 loses its student count and teacher.
            CmBxUchnKlv9s10.Text = ""
            CmBxUchnKlv9s10.SelectedIndex = "-1"

            CmBxPrepod9s10.Text = ""
            CmBxPrepod9s10.SelectedIndex = "-1"

        End If
    End Sub
    ''' <summary>
    ''' Ten-row version: every row is enabled, so no row is disabled or cleared.
    ''' </summary>
    Private Sub RBtt9s10_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt9s10.CheckedChanged
        ' The load button is disabled here too, even when this button is only losing its check to
        ' a lower count.
        BttListLoad.Enabled = False
        If RBtt9s10.Checked Then
            ' Class9 becomes 10, the highest count the six buttons offer.
            Class9 = 10
            LblKlassNum9s01.Enabled = True
            LblLiter9s01.Enabled = True
            LblUchnKlv9s01.Enabled = True
            CmBxUchnKlv9s01.Enabled = True
            LblPrepod9s01.Enabled = True
            CmBxPrepod9s01.Enabled = True

            LblKlassNum9s02.Enabled = True
            LblLiter9s02.Enabled = True
            LblUchnKlv9s02.Enabled = True
            CmBxUchnKlv9s02.Enabled = True
            LblPrepod9s02.Enabled = True
            CmBxPrepod9s02.Enabled = True

            LblKlassNum9s03.Enabled = True
            LblLiter9s03.Enabled = True
            LblUchnKlv9s03.Enabled = True
            CmBxUchnKlv9s03.Enabled = True
            LblPrepod9s03.Enabled = True
            CmBxPrepod9s03.Enabled = True

            LblKlassNum9s04.Enabled = True
            LblLiter9s04.Enabled = True
            LblUchnKlv9s04.Enabled = True
            CmBxUchnKlv9s04.Enabled = True
            LblPrepod9s04.Enabled = True
            CmBxPrepod9s04.Enabled = True

            LblKlassNum9s05.Enabled = True
            LblLiter9s05.Enabled = True
            LblUchnKlv9s05.Enabled = True
            CmBxUchnKlv9s05.Enabled = True
            LblPrepod9s05.Enabled = True
            CmBxPrepod9s05.Enabled = True

            LblKlassNum9s06.Enabled = True
            LblLiter9s06.Enabled = True
            LblUchnKlv9s06.Enabled = True
            CmBxUchnKlv9s06.Enabled = True
            LblPrepod9s06.Enabled = True
            CmBxPrepod9s06.Enabled = True

            LblKlassNum9s07.Enabled = True
            LblLiter9s07.Enabled = True
            LblUchnKlv9s07.Enabled = True
            CmBxUchnKlv9s07.Enabled = True
            LblPrepod9s07.Enabled = True
            CmBxPrepod9s07.Enabled = True

            LblKlassNum9s08.Enabled = True
            LblLiter9s08.Enabled = True
            LblUchnKlv9s08.Enabled = True
            CmBxUchnKlv9s08.Enabled = True
            LblPrepod9s08.Enabled = True
            CmBxPrepod9s08.Enabled = True

            LblKlassNum9s09.Enabled = True
            LblLiter9s09.Enabled = True
            LblUchnKlv9s09.Enabled = True
            CmBxUchnKlv9s09.Enabled = True
            LblPrepod9s09.Enabled = True
            CmBxPrepod9s09.Enabled = True

            ' Row 10 is enabled only by this handler. Its combo boxes were emptied by whichever
            ' lower count was chosen before, so it starts blank.
            LblKlassNum9s10.Enabled = True
            LblLiter9s10.Enabled = True
            LblUchnKlv9s10.Enabled = True
            CmBxUchnKlv9s10.Enabled = True
            LblPrepod9s10.Enabled = True
            CmBxPrepod9s10.Enabled = True

            ' With LitersLine False all ten letter boxes are enabled. No clearing follows because
            ' no row lies beyond row 10, so the values in all rows are kept.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl09s01.Enabled = True
                TxtBxLitMnl09s02.Enabled = True
                TxtBxLitMnl09s03.Enabled = True
                TxtBxLitMnl09s04.Enabled = True
                TxtBxLitMnl09s05.Enabled = True
                TxtBxLitMnl09s06.Enabled = True
                TxtBxLitMnl09s07.Enabled = True
                TxtBxLitMnl09s08.Enabled = True
                TxtBxLitMnl09s09.Enabled = True
                TxtBxLitMnl09s10.Enabled = True
            End If
        End If

    End Sub
End Class
