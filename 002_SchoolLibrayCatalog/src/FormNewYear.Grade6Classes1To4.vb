' Four radio-button handlers for the sixth-grade part of the new-year form set how many classes,
' from one to four, are being entered. Each handler stores its count in Class6 and enables rows 1
' up to that count of the ten per-class rows. A row is its LblKlassNum, LblLiter, LblUchnKlv and
' LblPrepod labels plus its CmBxUchnKlv and CmBxPrepod combo boxes. The rows past the count are
' disabled and both of their combo boxes are emptied. When VariablesKit.LitersLine is False, the
' TxtBxLitMnl06 text boxes follow the same enabled range. Every change of selection also disables
' BttListLoad.
Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

#Region "Обновляет надписи в Label при выборе Классоводство 6-классников"
    ''' <summary>
    ''' Runs when RBtt6s01 gains the check and again when it loses it. In the losing case only the
    ''' next line runs, because the If below is False. So when the user switches from one count to
    ''' another, the order of the two CheckedChanged events does not matter: the layout comes from
    ''' the handler of the newly checked button.
    ''' </summary>
    Private Sub RBtt6s01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt6s01.CheckedChanged
        ' Set before the Checked test, so BttListLoad goes off on every change of the class count,
        ' including the unchecking event. None of the handlers here enables it again.
        BttListLoad.Enabled = False
        If RBtt6s01.Checked = True Then
            ' Each handler writes its own constant into Class6, so after any of them has run,
            ' Class6 holds a value from 1 to 4 that equals the number of enabled rows.
            Class6 = 1

            ' All four handlers enable row 1, so at least one class row is active once any count
            ' is chosen.
            LblKlassNum6s01.Enabled = True
            LblLiter6s01.Enabled = True
            LblUchnKlv6s01.Enabled = True
            CmBxUchnKlv6s01.Enabled = True
            LblPrepod6s01.Enabled = True
            CmBxPrepod6s01.Enabled = True

            ' Rows 2 through 10 are switched off. In every handler a row's four labels and two
            ' combo boxes change together, so each row is either fully usable or fully greyed.
            LblKlassNum6s02.Enabled = False
            LblLiter6s02.Enabled = False
            LblUchnKlv6s02.Enabled = False
            CmBxUchnKlv6s02.Enabled = False
            LblPrepod6s02.Enabled = False
            CmBxPrepod6s02.Enabled = False

            LblKlassNum6s03.Enabled = False
            LblLiter6s03.Enabled = False
            LblUchnKlv6s03.Enabled = False
            CmBxUchnKlv6s03.Enabled = False
            LblPrepod6s03.Enabled = False
            CmBxPrepod6s03.Enabled = False

            LblKlassNum6s04.Enabled = False
            LblLiter6s04.Enabled = False
            LblUchnKlv6s04.Enabled = False
            CmBxUchnKlv6s04.Enabled = False
            LblPrepod6s04.Enabled = False
            CmBxPrepod6s04.Enabled = False

            LblKlassNum6s05.Enabled = False
            LblLiter6s05.Enabled = False
            LblUchnKlv6s05.Enabled = False
            CmBxUchnKlv6s05.Enabled = False
            LblPrepod6s05.Enabled = False
            CmBxPrepod6s05.Enabled = False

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

            ' The manual letter boxes are toggled only when LitersLine is False. When it is True,
            ' this handler leaves their Enabled state unchanged, so they follow the row pattern
            ' only in the False case.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl06s01.Enabled = True
                TxtBxLitMnl06s02.Enabled = False
                TxtBxLitMnl06s03.Enabled = False
                TxtBxLitMnl06s04.Enabled = False
                TxtBxLitMnl06s05.Enabled = False
                TxtBxLitMnl06s06.Enabled = False
                TxtBxLitMnl06s07.Enabled = False
                TxtBxLitMnl06s08.Enabled = False
                TxtBxLitMnl06s09.Enabled = False
                TxtBxLitMnl06s10.Enabled = False
            End If

            ' Rows 2 to 10 are cleared but row 1 is not, so the row that stays active keeps what
            ' the user already entered. Example: going from four classes to one keeps row 1 and
            ' empties rows 2 to 4. Rows 5 to 10 were already emptied when four was chosen, and
            ' emptying them again changes nothing.
            CmBxUchnKlv6s02.Text = ""
            CmBxUchnKlv6s03.Text = ""
            CmBxUchnKlv6s04.Text = ""
            CmBxUchnKlv6s05.Text = ""
            CmBxUchnKlv6s06.Text = ""
            CmBxUchnKlv6s07.Text = ""
            CmBxUchnKlv6s08.Text = ""
            CmBxUchnKlv6s09.Text = ""
            CmBxUchnKlv6s10.Text = ""

            ' SelectedIndex is an Integer property, so the string "-1" is converted implicitly to
            ' -1, which drops any list selection. Together with the Text reset above, neither a
            ' typed entry nor a picked item stays in a disabled row.
            CmBxUchnKlv6s02.SelectedIndex = "-1"
            CmBxUchnKlv6s03.SelectedIndex = "-1"
            CmBxUchnKlv6s04.SelectedIndex = "-1"
            CmBxUchnKlv6s05.SelectedIndex = "-1"
            CmBxUchnKlv6s06.SelectedIndex = "-1"
            CmBxUchnKlv6s07.SelectedIndex = "-1"
            CmBxUchnKlv6s08.SelectedIndex = "-1"
            CmBxUchnKlv6s09.SelectedIndex = "-1"
            CmBxUchnKlv6s10.SelectedIndex = "-1"

            ' The CmBxPrepod combo boxes of the same rows get the same reset: Text first, then
            ' SelectedIndex. This leaves no stale value in either combo box of a disabled row.
            CmBxPrepod6s02.Text = ""
            CmBxPrepod6s03.Text = ""
            CmBxPrepod6s04.Text = ""
            CmBxPrepod6s05.Text = ""
            CmBxPrepod6s06.Text = ""
            CmBxPrepod6s07.Text = ""
            CmBxPrepod6s08.Text = ""
            CmBxPrepod6s09.Text = ""
            CmBxPrepod6s10.Text = ""

            CmBxPrepod6s02.SelectedIndex = "-1"
            CmBxPrepod6s03.SelectedIndex = "-1"
            CmBxPrepod6s04.SelectedIndex = "-1"
            CmBxPrepod6s05.SelectedIndex = "-1"
            CmBxPrepod6s06.SelectedIndex = "-1"
            CmBxPrepod6s07.SelectedIndex = "-1"
            CmBxPrepod6s08.SelectedIndex = "-1"
            CmBxPrepod6s09.SelectedIndex = "-1"
            CmBxPrepod6s10.SelectedIndex = "-1"
        End If

    End Sub

#End Region

#Region "Обновляет надписи в Label при выборе Классоводство 6-классников"
    ''' <summary>
    ''' Same pattern as the one-class handler, with the boundary moved to two. Class6 becomes 2,
    ''' rows 1 and 2 are enabled, and rows 3 to 10 are disabled and emptied.
    ''' </summary>
    Private Sub RBtt6s02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt6s02.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt6s02.Checked = True Then
            ' Trace of a switch from one class to two. First, RBtt6s01 loses its check and only
            ' its first line runs. Then this handler sets Class6 to 2 and enables row 2. Row 2's
            ' combo boxes were emptied when one class was chosen, so they start blank, while row 1
            ' keeps its entries.
            Class6 = 2

            LblKlassNum6s01.Enabled = True
            LblLiter6s01.Enabled = True
            LblUchnKlv6s01.Enabled = True
            CmBxUchnKlv6s01.Enabled = True
            LblPrepod6s01.Enabled = True
            CmBxPrepod6s01.Enabled = True

            ' Row 2 is the row added compared with the one-class handler. Its labels and combo
            ' boxes become editable together.
            LblKlassNum6s02.Enabled = True
            LblLiter6s02.Enabled = True
            LblUchnKlv6s02.Enabled = True
            CmBxUchnKlv6s02.Enabled = True
            LblPrepod6s02.Enabled = True
            CmBxPrepod6s02.Enabled = True

            LblKlassNum6s03.Enabled = False
            LblLiter6s03.Enabled = False
            LblUchnKlv6s03.Enabled = False
            CmBxUchnKlv6s03.Enabled = False
            LblPrepod6s03.Enabled = False
            CmBxPrepod6s03.Enabled = False

            LblKlassNum6s04.Enabled = False
            LblLiter6s04.Enabled = False
            LblUchnKlv6s04.Enabled = False
            CmBxUchnKlv6s04.Enabled = False
            LblPrepod6s04.Enabled = False
            CmBxPrepod6s04.Enabled = False

            LblKlassNum6s05.Enabled = False
            LblLiter6s05.Enabled = False
            LblUchnKlv6s05.Enabled = False
            CmBxUchnKlv6s05.Enabled = False
            LblPrepod6s05.Enabled = False
            CmBxPrepod6s05.Enabled = False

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

            ' With LitersLine False, letter boxes 1 and 2 follow their rows and boxes 3 to 10 are
            ' disabled. Unlike the combo boxes, the text in these boxes is not cleared by this
            ' handler.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl06s01.Enabled = True
                TxtBxLitMnl06s02.Enabled = True
                TxtBxLitMnl06s03.Enabled = False
                TxtBxLitMnl06s04.Enabled = False
                TxtBxLitMnl06s05.Enabled = False
                TxtBxLitMnl06s06.Enabled = False
                TxtBxLitMnl06s07.Enabled = False
                TxtBxLitMnl06s08.Enabled = False
                TxtBxLitMnl06s09.Enabled = False
                TxtBxLitMnl06s10.Enabled = False
            End If

            ' Clearing starts at row 3, the first row past the chosen count, so rows 1 and 2 keep
            ' their entries.
            CmBxUchnKlv6s03.Text = ""
            CmBxUchnKlv6s04.Text = ""
            CmBxUchnKlv6s05.Text = ""
            CmBxUchnKlv6s06.Text = ""
            CmBxUchnKlv6s07.Text = ""
            CmBxUchnKlv6s08.Text = ""
            CmBxUchnKlv6s09.Text = ""
            CmBxUchnKlv6s10.Text = ""

            CmBxUchnKlv6s03.SelectedIndex = "-1"
            CmBxUchnKlv6s04.SelectedIndex = "-1"
            CmBxUchnKlv6s05.SelectedIndex = "-1"
            CmBxUchnKlv6s06.SelectedIndex = "-1"
            CmBxUchnKlv6s07.SelectedIndex = "-1"
            CmBxUchnKlv6s08.SelectedIndex = "-1"
            CmBxUchnKlv6s09.SelectedIndex = "-1"
            CmBxUchnKlv6s10.SelectedIndex = "-1"

            CmBxPrepod6s03.Text = ""
            CmBxPrepod6s04.Text = ""
            CmBxPrepod6s05.Text = ""
            CmBxPrepod6s06.Text = ""
            CmBxPrepod6s07.Text = ""
            CmBxPrepod6s08.Text = ""
            CmBxPrepod6s09.Text = ""
            CmBxPrepod6s10.Text = ""

            ' The SelectedIndex resets use the same "-1" string conversion as for the CmBxUchnKlv
            ' boxes above.
            CmBxPrepod6s03.SelectedIndex = "-1"
            CmBxPrepod6s04.SelectedIndex = "-1"
            CmBxPrepod6s05.SelectedIndex = "-1"
            CmBxPrepod6s06.SelectedIndex = "-1"
            CmBxPrepod6s07.SelectedIndex = "-1"
            CmBxPrepod6s08.SelectedIndex = "-1"
            CmBxPrepod6s09.SelectedIndex = "-1"
            CmBxPrepod6s10.SelectedIndex = "-1"
        End If

    End Sub

#End Region

#Region "Обновляет надписи в Label при выборе Классоводство 6-классников"
    ''' <summary>
    ''' Three-class variant of the same pattern: rows 1 to 3 are active, and rows 4 to 10 are
    ''' disabled and emptied.
    ''' </summary>
    Private Sub RBtt6s03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt6s03.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt6s03.Checked = True Then
            ' Example: dropping from four classes to three runs this body after RBtt6s04 loses its
            ' check. Class6 becomes 3, and row 4 is disabled with both of its combo boxes emptied.
            ' Rows 1 to 3 are re-enabled and keep their contents.
            Class6 = 3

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

            ' Row 3 is the row added compared with the two-class handler.
            LblKlassNum6s03.Enabled = True
            LblLiter6s03.Enabled = True
            LblUchnKlv6s03.Enabled = True
            CmBxUchnKlv6s03.Enabled = True
            LblPrepod6s03.Enabled = True
            CmBxPrepod6s03.Enabled = True

            ' From row 4 on, every row is disabled. The first disabled row is always Class6 + 1 in
            ' each of these handlers.
            LblKlassNum6s04.Enabled = False
            LblLiter6s04.Enabled = False
            LblUchnKlv6s04.Enabled = False
            CmBxUchnKlv6s04.Enabled = False
            LblPrepod6s04.Enabled = False
            CmBxPrepod6s04.Enabled = False

            LblKlassNum6s05.Enabled = False
            LblLiter6s05.Enabled = False
            LblUchnKlv6s05.Enabled = False
            CmBxUchnKlv6s05.Enabled = False
            LblPrepod6s05.Enabled = False
            CmBxPrepod6s05.Enabled = False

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

            ' With LitersLine False, the first three letter boxes match the three active rows. The
            ' remaining boxes are disabled without their text being touched.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl06s01.Enabled = True
                TxtBxLitMnl06s02.Enabled = True
                TxtBxLitMnl06s03.Enabled = True
                TxtBxLitMnl06s04.Enabled = False
                TxtBxLitMnl06s05.Enabled = False
                TxtBxLitMnl06s06.Enabled = False
                TxtBxLitMnl06s07.Enabled = False
                TxtBxLitMnl06s08.Enabled = False
                TxtBxLitMnl06s09.Enabled = False
                TxtBxLitMnl06s10.Enabled = False
            End If

            ' Emptying begins at row 4, one past the count. This matches the enabled range, so no
            ' enabled row loses its data in this handler.
            CmBxUchnKlv6s04.Text = ""
            CmBxUchnKlv6s05.Text = ""
            CmBxUchnKlv6s06.Text = ""
            CmBxUchnKlv6s07.Text = ""
            CmBxUchnKlv6s08.Text = ""
            CmBxUchnKlv6s09.Text = ""
            CmBxUchnKlv6s10.Text = ""

            CmBxUchnKlv6s04.SelectedIndex = "-1"
            CmBxUchnKlv6s05.SelectedIndex = "-1"
            CmBxUchnKlv6s06.SelectedIndex = "-1"
            CmBxUchnKlv6s07.SelectedIndex = "-1"
            CmBxUchnKlv6s08.SelectedIndex = "-1"
            CmBxUchnKlv6s09.SelectedIndex = "-1"
            CmBxUchnKlv6s10.SelectedIndex = "-1"

            CmBxPrepod6s04.Text = ""
            CmBxPrepod6s05.Text = ""
            CmBxPrepod6s06.Text = ""
            CmBxPrepod6s07.Text = ""
            CmBxPrepod6s08.Text = ""
            CmBxPrepod6s09.Text = ""
            CmBxPrepod6s10.Text = ""

            CmBxPrepod6s04.SelectedIndex = "-1"
            CmBxPrepod6s05.SelectedIndex = "-1"
            CmBxPrepod6s06.SelectedIndex = "-1"
            CmBxPrepod6s07.SelectedIndex = "-1"
            CmBxPrepod6s08.SelectedIndex = "-1"
            CmBxPrepod6s09.SelectedIndex = "-1"
            CmBxPrepod6s10.SelectedIndex = "-1"
        End If

    End Sub

#End Region

#Region "Обновляет надписи в Label при выборе Классоводство 6-классников"
    ''' <summary>
    ''' Largest count these handlers offer: rows 1 to 4 are active and rows 5 to 10 are disabled.
    ''' Rows 5 to 10 exist on the form, but none of these four handlers enables them.
    ''' </summary>
    Private Sub RBtt6s04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt6s04.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt6s04.Checked = True Then
            ' Class6 = 4 is the highest value these handlers write. With rows 5 to 10 always
            ' disabled here, any code that reads Class6 after these handlers sees at most four
            ' active rows.
            Class6 = 4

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

            ' Row 4 is added only here, so it is editable only while RBtt6s04 is checked.
            LblKlassNum6s04.Enabled = True
            LblLiter6s04.Enabled = True
            LblUchnKlv6s04.Enabled = True
            CmBxUchnKlv6s04.Enabled = True
            LblPrepod6s04.Enabled = True
            CmBxPrepod6s04.Enabled = True

            LblKlassNum6s05.Enabled = False
            LblLiter6s05.Enabled = False
            LblUchnKlv6s05.Enabled = False
            CmBxUchnKlv6s05.Enabled = False
            LblPrepod6s05.Enabled = False
            CmBxPrepod6s05.Enabled = False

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

            ' With LitersLine False, letter boxes 1 to 4 are enabled and 5 to 10 are disabled, the
            ' same split as the class rows.
            If VariablesKit.LitersLine = False Then
                TxtBxLitMnl06s01.Enabled = True
                TxtBxLitMnl06s02.Enabled = True
                TxtBxLitMnl06s03.Enabled = True
                TxtBxLitMnl06s04.Enabled = True
                TxtBxLitMnl06s05.Enabled = False
                TxtBxLitMnl06s06.Enabled = False
                TxtBxLitMnl06s07.Enabled = False
                TxtBxLitMnl06s08.Enabled = False
                TxtBxLitMnl06s09.Enabled = False
                TxtBxLitMnl06s10.Enabled = False

            End If

            ' Only rows 5 to 10 are emptied, so all four active rows keep their values.
            ' Re-selecting four after a smaller count brings the higher rows back blank, because
            ' the smaller count emptied them.
            CmBxUchnKlv6s05.Text = ""
            CmBxUchnKlv6s06.Text = ""
            CmBxUchnKlv6s07.Text = ""
            CmBxUchnKlv6s08.Text = ""
            CmBxUchnKlv6s09.Text = ""
            CmBxUchnKlv6s10.Text = ""

            CmBxUchnKlv6s05.SelectedIndex = "-1"
            CmBxUchnKlv6s06.SelectedIndex = "-1"
            CmBxUchnKlv6s07.SelectedIndex = "-1"
            CmBxUchnKlv6s08.SelectedIndex = "-1"
            CmBxUchnKlv6s09.SelectedIndex = "-1"
            CmBxUchnKlv6s10.SelectedIndex = "-1"

            CmBxPrepod6s05.Text = ""
            CmBxPrepod6s06.Text = ""
            CmBxPrepod6s07.Text = ""
            CmBxPrepod6s08.Text = ""
            CmBxPrepod6s09.Text = ""
            CmBxPrepod6s10.Text = ""

            ' The CmBxPrepod boxes of rows 5 to 10 get their selection dropped last, which
            ' completes the reset of every row outside the chosen count.
            CmBxPrepod6s05.SelectedIndex = "-1"
            CmBxPrepod6s06.SelectedIndex = "-1"
            CmBxPrepod6s07.SelectedIndex = "-1"
            CmBxPrepod6s08.SelectedIndex = "-1"
            CmBxPrepod6s09.SelectedIndex = "-1"
            CmBxPrepod6s10.SelectedIndex = "-1"
        End If

    End Sub

#End Region

End Class
