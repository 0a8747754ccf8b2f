Imports MySql.Data.MySqlClient
Imports System.Data.OleDb


Partial Public Class FormNewYear
    Inherits Form


#Region "SWITCH TulisKarakter"


    ''' <summary>
    ''' Each handler in this region keeps one single-character box in step with its label. Box
    ''' TxtBxLitMnl01s01 feeds LblLiter1s01, and the rest follow the same pairing: the two-digit
    ''' series number in the box name is written as one digit in the label name, and the slot number
    ''' stays the same. TextChanged fires for typing, for pasting and for any assignment to Text
    ''' from code, so every way into the box passes this check.
    ''' </summary>
    Private Sub TxtBxLitMnl01s01_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl01s01.TextChanged
        ' CChar keeps only the first character of the text. This test therefore judges a box by
        ' its first character alone and relies on the box holding at most one character.
        If KlsLitera.Contains(CChar(TxtBxLitMnl01s01.Text)) Then
            ' The label receives the box text as it stands, not the tested character. With one
            ' character in the box the two are the same.
            LblLiter1s01.Text = TxtBxLitMnl01s01.Text
        Else
            ' Clearing the box changes Text, so TextChanged fires again and the second pass meets
            ' an empty box. The label is not touched on this branch, so after a rejected entry it
            ' still shows the last accepted character.
            TxtBxLitMnl01s01.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The handler reads its box by name rather than through sender. It is correct only for the box
    ''' listed in its own Handles clause, so adding that handler to another box's event would check
    ''' and copy the wrong box.
    ''' </summary>
    Private Sub TxtBxLitMnl01s02_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl01s02.TextChanged
        ' When this handler runs for an empty box, for example after Backspace or after the clear
        ' below, CChar still hands Contains a character, and KlsLitera's answer for that character
        ' decides which branch the empty box takes.
        If KlsLitera.Contains(CChar(TxtBxLitMnl01s02.Text)) Then
            ' Worked case: the box holds "a" and the user types "b" after it, giving "ab". CChar
            ' tests only "a", so if "a" is accepted the label shows "ab" and "b" was never
            ' checked. Had "b" been typed in front, giving "ba", "b" would be the character
            ' tested.
            LblLiter1s02.Text = TxtBxLitMnl01s02.Text
        Else
            ' The clear is the whole reaction to a refused character. This code shows no message
            ' and moves no focus, so to the user the character simply disappears from the box.
            TxtBxLitMnl01s02.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Slot s03 of series 01 pairs TxtBxLitMnl01s03 with LblLiter1s03. None of these handlers reads
    ''' sender or e, so the pairing exists only in the names written in the body.
    ''' </summary>
    Private Sub TxtBxLitMnl01s03_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl01s03.TextChanged
        ' Text is read twice, once for this test and once for the copy below. Both reads run in
        ' the same event call with nothing in between that changes the box, so they see the same
        ' string.
        If KlsLitera.Contains(CChar(TxtBxLitMnl01s03.Text)) Then
            LblLiter1s03.Text = TxtBxLitMnl01s03.Text
        Else
            ' Assigning Text inside its own TextChanged handler makes this method run again before
            ' the current call returns. Nothing follows End If, so the outer call ends as soon as
            ' the nested one does.
            TxtBxLitMnl01s03.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Setting Text raises TextChanged before the setter returns. Code elsewhere that assigns a
    ''' character to TxtBxLitMnl01s04 therefore finds LblLiter1s04 already updated when that
    ''' assignment completes.
    ''' </summary>
    Private Sub TxtBxLitMnl01s04_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl01s04.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl01s04.Text)) Then
            LblLiter1s04.Text = TxtBxLitMnl01s04.Text
        Else
            ' Code that assigns a refused character to this box gets no exception and no error
            ' value. It has to read Text back, which is now empty, to learn that the value was
            ' dropped.
            TxtBxLitMnl01s04.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Series 01 has ten slots, s01 to s10, and each slot has a handler of its own. This one feeds
    ''' LblLiter1s05.
    ''' </summary>
    Private Sub TxtBxLitMnl01s05_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl01s05.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl01s05.Text)) Then
            ' The label is overwritten on every accepted change, even when the new text matches
            ' what it already shows. It only ever holds the latest accepted text of its box.
            LblLiter1s05.Text = TxtBxLitMnl01s05.Text
        Else
            TxtBxLitMnl01s05.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' When the user selects the one character in TxtBxLitMnl01s06 and types over it, the box holds
    ''' a single new character. That is the case where the test judges exactly what was typed.
    ''' </summary>
    Private Sub TxtBxLitMnl01s06_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl01s06.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl01s06.Text)) Then
            LblLiter1s06.Text = TxtBxLitMnl01s06.Text
        Else
            ' A space or any other blank character is tested like every other character. It
            ' reaches LblLiter1s06 only if KlsLitera contains it; otherwise the box is emptied
            ' here.
            TxtBxLitMnl01s06.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl01s07_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl01s07.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl01s07.Text)) Then
            ' Nothing here trims the text or changes its case. LblLiter1s07 shows exactly what the
            ' box holds, including the letter case the user chose.
            LblLiter1s07.Text = TxtBxLitMnl01s07.Text
        Else
            TxtBxLitMnl01s07.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl01s08_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl01s08.TextChanged
        ' Whether upper and lower case count as the same character is decided by
        ' KlsLitera.Contains alone. The handler passes the character unchanged.
        If KlsLitera.Contains(CChar(TxtBxLitMnl01s08.Text)) Then
            LblLiter1s08.Text = TxtBxLitMnl01s08.Text
        Else
            ' A paste whose first character is refused empties the box completely. The rest of the
            ' pasted text is discarded too, even characters that would have passed.
            TxtBxLitMnl01s08.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl01s09_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl01s09.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl01s09.Text)) Then
            ' Code that fills these boxes from stored data passes through this same test. A stored
            ' character that KlsLitera refuses ends as an empty box and never reaches
            ' LblLiter1s09.
            LblLiter1s09.Text = TxtBxLitMnl01s09.Text
        Else
            TxtBxLitMnl01s09.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl01s10_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl01s10.TextChanged
        ' Slot s10 pairs with label slot s10; the slot keeps two digits in both names.
        If KlsLitera.Contains(CChar(TxtBxLitMnl01s10.Text)) Then
            ' Slot s10 is the last slot of series 01. Within this region each of the ten LblLiter1
            ' labels, s01 through s10, is written by exactly one handler.
            LblLiter1s10.Text = TxtBxLitMnl01s10.Text
        Else
            TxtBxLitMnl01s10.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' The 02 series repeats the 01 rule. Each box feeds the LblLiter2 label with the same slot
    ''' number, and a rejected entry clears only the box.
    ''' </summary>
    Private Sub TxtBxLitMnl02s01_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl02s01.TextChanged
        ' The handlers share no code. A change to the allowed-set test or to the copy step has to
        ' be made in every one of them, or the boxes will stop behaving alike.
        If KlsLitera.Contains(CChar(TxtBxLitMnl02s01.Text)) Then
            ' Each series writes only labels of its own series digit. A wrong digit in a label
            ' name here would put the character into a label of another series while this one
            ' stayed unchanged.
            LblLiter2s01.Text = TxtBxLitMnl02s01.Text
        Else
            TxtBxLitMnl02s01.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' A copy of this handler for a new slot needs the box name changed in four places, counting
    ''' the Handles clause, and the label name in one. A missed occurrence makes one box test or
    ''' clear another.
    ''' </summary>
    Private Sub TxtBxLitMnl02s02_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl02s02.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl02s02.Text)) Then
            LblLiter2s02.Text = TxtBxLitMnl02s02.Text
        Else
            TxtBxLitMnl02s02.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl02s03_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl02s03.TextChanged
        ' If KlsLitera held no characters at all, every entry would be refused. Each box would
        ' empty itself at once and its label would keep whatever it showed before.
        If KlsLitera.Contains(CChar(TxtBxLitMnl02s03.Text)) Then
            LblLiter2s03.Text = TxtBxLitMnl02s03.Text
        Else
            TxtBxLitMnl02s03.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl02s04_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl02s04.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl02s04.Text)) Then
            LblLiter2s04.Text = TxtBxLitMnl02s04.Text
        Else
            TxtBxLitMnl02s04.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl02s05_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl02s05.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl02s05.Text)) Then
            ' The accepted value goes to the label as a String, not as the Char that was tested.
            ' LblLiter2s05 therefore receives the full box text.
            LblLiter2s05.Text = TxtBxLitMnl02s05.Text
        Else
            TxtBxLitMnl02s05.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl02s06_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl02s06.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl02s06.Text)) Then
            LblLiter2s06.Text = TxtBxLitMnl02s06.Text
        Else
            TxtBxLitMnl02s06.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl02s07_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl02s07.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl02s07.Text)) Then
            ' The filter runs after the text has changed, not on key press. A refused character is
            ' briefly present in the box before this handler's clear removes it.
            LblLiter2s07.Text = TxtBxLitMnl02s07.Text
        Else
            TxtBxLitMnl02s07.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl02s08_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl02s08.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl02s08.Text)) Then
            LblLiter2s08.Text = TxtBxLitMnl02s08.Text
        Else
            TxtBxLitMnl02s08.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl02s09_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl02s09.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl02s09.Text)) Then
            LblLiter2s09.Text = TxtBxLitMnl02s09.Text
        Else
            TxtBxLitMnl02s09.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl02s10_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl02s10.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl02s10.Text)) Then
            LblLiter2s10.Text = TxtBxLitMnl02s10.Text
        Else
            TxtBxLitMnl02s10.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' The 03 series follows the same rule and pairs each box with the LblLiter3 label of the same
    ''' slot.
    ''' </summary>
    Private Sub TxtBxLitMnl03s01_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl03s01.TextChanged
        ' Series 03 starts here. Its ten handlers differ from those of series 02 only in the
        ' series digits of the box and label names.
        If KlsLitera.Contains(CChar(TxtBxLitMnl03s01.Text)) Then
            LblLiter3s01.Text = TxtBxLitMnl03s01.Text
        Else
            TxtBxLitMnl03s01.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl03s02_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl03s02.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl03s02.Text)) Then
            LblLiter3s02.Text = TxtBxLitMnl03s02.Text
        Else
            TxtBxLitMnl03s02.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl03s03_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl03s03.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl03s03.Text)) Then
            ' Code that assigns a whole word to TxtBxLitMnl03s03 passes the test on the word's
            ' first letter alone. If that letter is accepted, LblLiter3s03 shows the whole word.
            LblLiter3s03.Text = TxtBxLitMnl03s03.Text
        Else
            TxtBxLitMnl03s03.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl03s04_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl03s04.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl03s04.Text)) Then
            LblLiter3s04.Text = TxtBxLitMnl03s04.Text
        Else
            TxtBxLitMnl03s04.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl03s05_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl03s05.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl03s05.Text)) Then
            LblLiter3s05.Text = TxtBxLitMnl03s05.Text
        Else
            TxtBxLitMnl03s05.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl03s06_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl03s06.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl03s06.Text)) Then
            LblLiter3s06.Text = TxtBxLitMnl03s06.Text
        Else
            TxtBxLitMnl03s06.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl03s07_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl03s07.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl03s07.Text)) Then
            LblLiter3s07.Text = TxtBxLitMnl03s07.Text
        Else
            TxtBxLitMnl03s07.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl03s08_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl03s08.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl03s08.Text)) Then
            LblLiter3s08.Text = TxtBxLitMnl03s08.Text
        Else
            TxtBxLitMnl03s08.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl03s09_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl03s09.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl03s09.Text)) Then
            LblLiter3s09.Text = TxtBxLitMnl03s09.Text
        Else
            TxtBxLitMnl03s09.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl03s10_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl03s10.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl03s10.Text)) Then
            LblLiter3s10.Text = TxtBxLitMnl03s10.Text
        Else
            TxtBxLitMnl03s10.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' The 04 series follows the same rule and pairs each box with the LblLiter4 label of the same
    ''' slot.
    ''' </summary>
    Private Sub TxtBxLitMnl04s01_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl04s01.TextChanged
        ' Series 04 starts here and pairs TxtBxLitMnl04sNN with LblLiter4sNN for NN from 01 to 10,
        ' under the same test and copy.
        If KlsLitera.Contains(CChar(TxtBxLitMnl04s01.Text)) Then
            LblLiter4s01.Text = TxtBxLitMnl04s01.Text
        Else
            TxtBxLitMnl04s01.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl04s02_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl04s02.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl04s02.Text)) Then
            LblLiter4s02.Text = TxtBxLitMnl04s02.Text
        Else
            TxtBxLitMnl04s02.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl04s03_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl04s03.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl04s03.Text)) Then
            LblLiter4s03.Text = TxtBxLitMnl04s03.Text
        Else
            TxtBxLitMnl04s03.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl04s04_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl04s04.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl04s04.Text)) Then
            LblLiter4s04.Text = TxtBxLitMnl04s04.Text
        Else
            TxtBxLitMnl04s04.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl04s05_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl04s05.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl04s05.Text)) Then
            ' The handler does not move focus to the next slot after an accepted character.
            ' Filling a row of boxes leaves each move between boxes to the user.
            LblLiter4s05.Text = TxtBxLitMnl04s05.Text
        Else
            TxtBxLitMnl04s05.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl04s06_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl04s06.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl04s06.Text)) Then
            LblLiter4s06.Text = TxtBxLitMnl04s06.Text
        Else
            TxtBxLitMnl04s06.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl04s07_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl04s07.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl04s07.Text)) Then
            LblLiter4s07.Text = TxtBxLitMnl04s07.Text
        Else
            TxtBxLitMnl04s07.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl04s08_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl04s08.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl04s08.Text)) Then
            LblLiter4s08.Text = TxtBxLitMnl04s08.Text
        Else
            TxtBxLitMnl04s08.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl04s09_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl04s09.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl04s09.Text)) Then
            LblLiter4s09.Text = TxtBxLitMnl04s09.Text
        Else
            TxtBxLitMnl04s09.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl04s10_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl04s10.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl04s10.Text)) Then
            ' Slot s10 closes series 04. Its label, LblLiter4s10, keeps the two-digit slot, just
            ' like the box name.
            LblLiter4s10.Text = TxtBxLitMnl04s10.Text
        Else
            TxtBxLitMnl04s10.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' The 05 series follows the same rule and pairs each box with the LblLiter5 label of the same
    ''' slot.
    ''' </summary>
    Private Sub TxtBxLitMnl05s01_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl05s01.TextChanged
        ' Series 05 starts here with the same pairing, TxtBxLitMnl05sNN to LblLiter5sNN. The test
        ' and copy steps are unchanged from the earlier series.
        If KlsLitera.Contains(CChar(TxtBxLitMnl05s01.Text)) Then
            LblLiter5s01.Text = TxtBxLitMnl05s01.Text
        Else
            TxtBxLitMnl05s01.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl05s02_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl05s02.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl05s02.Text)) Then
            LblLiter5s02.Text = TxtBxLitMnl05s02.Text
        Else
            TxtBxLitMnl05s02.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl05s03_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl05s03.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl05s03.Text)) Then
            LblLiter5s03.Text = TxtBxLitMnl05s03.Text
        Else
            TxtBxLitMnl05s03.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl05s04_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl05s04.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl05s04.Text)) Then
            LblLiter5s04.Text = TxtBxLitMnl05s04.Text
        Else
            TxtBxLitMnl05s04.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl05s05_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl05s05.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl05s05.Text)) Then
            ' The test depends only on the box's own text and on KlsLitera. The content of other
            ' boxes or labels never affects whether this slot accepts a character.
            LblLiter5s05.Text = TxtBxLitMnl05s05.Text
        Else
            TxtBxLitMnl05s05.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl05s06_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl05s06.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl05s06.Text)) Then
            LblLiter5s06.Text = TxtBxLitMnl05s06.Text
        Else
            TxtBxLitMnl05s06.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl05s07_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl05s07.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl05s07.Text)) Then
            LblLiter5s07.Text = TxtBxLitMnl05s07.Text
        Else
            TxtBxLitMnl05s07.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl05s08_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl05s08.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl05s08.Text)) Then
            LblLiter5s08.Text = TxtBxLitMnl05s08.Text
        Else
            TxtBxLitMnl05s08.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl05s09_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl05s09.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl05s09.Text)) Then
            LblLiter5s09.Text = TxtBxLitMnl05s09.Text
        Else
            TxtBxLitMnl05s09.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl05s10_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl05s10.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl05s10.Text)) Then
            LblLiter5s10.Text = TxtBxLitMnl05s10.Text
        Else
            TxtBxLitMnl05s10.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' The 06 series follows the same rule and pairs each box with the LblLiter6 label of the same
    ''' slot.
    ''' </summary>
    Private Sub TxtBxLitMnl06s01_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl06s01.TextChanged
        ' Series 06 starts here. Like series 01 to 05, it runs a full ten slots before series 07
        ' begins.
        If KlsLitera.Contains(CChar(TxtBxLitMnl06s01.Text)) Then
            LblLiter6s01.Text = TxtBxLitMnl06s01.Text
        Else
            TxtBxLitMnl06s01.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl06s02_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl06s02.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl06s02.Text)) Then
            LblLiter6s02.Text = TxtBxLitMnl06s02.Text
        Else
            TxtBxLitMnl06s02.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl06s03_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl06s03.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl06s03.Text)) Then
            LblLiter6s03.Text = TxtBxLitMnl06s03.Text
        Else
            TxtBxLitMnl06s03.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl06s04_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl06s04.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl06s04.Text)) Then
            LblLiter6s04.Text = TxtBxLitMnl06s04.Text
        Else
            TxtBxLitMnl06s04.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl06s05_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl06s05.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl06s05.Text)) Then
            LblLiter6s05.Text = TxtBxLitMnl06s05.Text
        Else
            TxtBxLitMnl06s05.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl06s06_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl06s06.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl06s06.Text)) Then
            LblLiter6s06.Text = TxtBxLitMnl06s06.Text
        Else
            TxtBxLitMnl06s06.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl06s07_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl06s07.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl06s07.Text)) Then
            LblLiter6s07.Text = TxtBxLitMnl06s07.Text
        Else
            TxtBxLitMnl06s07.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl06s08_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl06s08.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl06s08.Text)) Then
            LblLiter6s08.Text = TxtBxLitMnl06s08.Text
        Else
            TxtBxLitMnl06s08.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl06s09_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl06s09.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl06s09.Text)) Then
            LblLiter6s09.Text = TxtBxLitMnl06s09.Text
        Else
            TxtBxLitMnl06s09.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl06s10_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl06s10.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl06s10.Text)) Then
            ' With this slot, six series of ten slots each, sixty handlers in all, have been
            ' wired. Series 07 below stops earlier.
            LblLiter6s10.Text = TxtBxLitMnl06s10.Text
        Else
            TxtBxLitMnl06s10.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' The 07 series runs from s01 to s07. Each box feeds the LblLiter7 label with the same slot
    ''' number, under the same accept-or-clear rule as the earlier series.
    ''' </summary>
    Private Sub TxtBxLitMnl07s01_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl07s01.TextChanged
        ' Series 07 begins. It pairs TxtBxLitMnl07sNN with LblLiter7sNN only for NN from 01 to 07.
        If KlsLitera.Contains(CChar(TxtBxLitMnl07s01.Text)) Then
            LblLiter7s01.Text = TxtBxLitMnl07s01.Text
        Else
            TxtBxLitMnl07s01.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl07s02_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl07s02.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl07s02.Text)) Then
            LblLiter7s02.Text = TxtBxLitMnl07s02.Text
        Else
            TxtBxLitMnl07s02.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl07s03_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl07s03.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl07s03.Text)) Then
            LblLiter7s03.Text = TxtBxLitMnl07s03.Text
        Else
            TxtBxLitMnl07s03.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl07s04_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl07s04.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl07s04.Text)) Then
            ' In series 07, as in the others, the clear below empties only this box. The
            ' neighbouring slots and their labels keep their contents.
            LblLiter7s04.Text = TxtBxLitMnl07s04.Text
        Else
            TxtBxLitMnl07s04.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl07s05_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl07s05.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl07s05.Text)) Then
            LblLiter7s05.Text = TxtBxLitMnl07s05.Text
        Else
            TxtBxLitMnl07s05.Text = ""
        End If
    End Sub

    Private Sub TxtBxLitMnl07s06_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl07s06.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl07s06.Text)) Then
            LblLiter7s06.Text = TxtBxLitMnl07s06.Text
        Else
            TxtBxLitMnl07s06.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' This is the last handler in the region, bringing the total to sixty-seven: sixty for series
    ''' 01 to 06 and seven for series 07.
    ''' </summary>
    Private Sub TxtBxLitMnl07s07_TextChanged(sender As Object, e As EventArgs) Handles TxtBxLitMnl07s07.TextChanged
        If KlsLitera.Contains(CChar(TxtBxLitMnl07s07.Text)) Then
            ' LblLiter7s07 is the last label written in this region. No handler here writes any
            ' LblLiter7 label past slot s07.
            LblLiter7s07.Text = TxtBxLitMnl07s07.Text
        Else
            ' Because this clear raises TextChanged again, any extra work added to this branch
            ' also runs for the empty box on the second pass.
            TxtBxLitMnl07s07.Text = ""
        End If
    End Sub

#End Region

End Class
