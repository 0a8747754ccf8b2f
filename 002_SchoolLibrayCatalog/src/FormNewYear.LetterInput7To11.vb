' Checks each letter entered into the new-year form's slots for rows 7 to 11 against KlsLitera.
' Each TextChanged handler tests the box's whole text; it either empties the box or copies the
' text onto its paired label. The handlers share no state beyond KlsLitera and the controls, and
' none calls another, so they can fire in any order. Pairing is by name: TxtBxLitMnlRRsCC feeds
' LblLiterRsCC, with the row written without its leading zero in the label name. Row 7 here covers
' only slots 08 to 10.
Imports MySql.Data.MySqlClient
Imports System.Char
Imports System.Data.Odbc
Imports System.Security.Cryptography
Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change to the box, including each keystroke and any code that assigns Text, so
    ''' the check below sees the full current text each time, not just the newly typed character.
    ''' </summary>
    Private Sub TxtBxLitMnl07s08_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl07s08.TextChanged
        ' The whole text is tested as one value, so a pasted or multi-character entry passes only
        ' if KlsLitera accepts it as a unit; how the match is made follows from KlsLitera's own
        ' type.
        If Not KlsLitera.Contains(TxtBxLitMnl07s08.Text) Then
            ' Assigning a different Text raises TextChanged again, so this handler re-enters once
            ' with empty text; whether that second pass also writes the label depends on how
            ' KlsLitera answers for empty text.
            TxtBxLitMnl07s08.Text = ""
        Else
            ' The label gets the text exactly as typed, with no trimming or case change here, so
            ' any normalisation has to be reflected in what KlsLitera accepts.
            LblLiter7s08.Text = TxtBxLitMnl07s08.Text
        End If
    End Sub
    ''' <summary>
    ''' Same rule for slot 09 of row 7; each slot has its own handler, so changing the check means
    ''' editing every handler in this file alike.
    ''' </summary>
    Private Sub TxtBxLitMnl07s09_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl07s09.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl07s09.Text) Then
            TxtBxLitMnl07s09.Text = ""
        Else
            LblLiter7s09.Text = TxtBxLitMnl07s09.Text
        End If
    End Sub
    ''' <summary>
    ''' Slot 10 is the last slot in a row; the next handler moves on to row 8, slot 01.
    ''' </summary>
    Private Sub TxtBxLitMnl07s10_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl07s10.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl07s10.Text) Then
            TxtBxLitMnl07s10.Text = ""
        Else
            LblLiter7s10.Text = TxtBxLitMnl07s10.Text
        End If
    End Sub
    ''' <summary>
    ''' Row 8 starts at slot 01; the box name keeps the two-digit row 08 while the label drops it to
    ''' 8, so a mistyped name in either place fails to compile through the Handles clause or the
    ''' label reference.
    ''' </summary>
    Private Sub TxtBxLitMnl08s01_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl08s01.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl08s01.Text) Then
            TxtBxLitMnl08s01.Text = ""
        Else
            LblLiter8s01.Text = TxtBxLitMnl08s01.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl08s02_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl08s02.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl08s02.Text) Then
            TxtBxLitMnl08s02.Text = ""
        Else
            LblLiter8s02.Text = TxtBxLitMnl08s02.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl08s03_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl08s03.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl08s03.Text) Then
            TxtBxLitMnl08s03.Text = ""
        Else
            LblLiter8s03.Text = TxtBxLitMnl08s03.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl08s04_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl08s04.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl08s04.Text) Then
            TxtBxLitMnl08s04.Text = ""
        Else
            ' For example, an accepted entry in TxtBxLitMnl08s04 shows on LblLiter8s04, while slot
            ' 04 of every other row uses its own label, so no label here takes text from two
            ' boxes.
            LblLiter8s04.Text = TxtBxLitMnl08s04.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl08s05_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl08s05.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl08s05.Text) Then
            TxtBxLitMnl08s05.Text = ""
        Else
            LblLiter8s05.Text = TxtBxLitMnl08s05.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl08s06_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl08s06.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl08s06.Text) Then
            TxtBxLitMnl08s06.Text = ""
        Else
            LblLiter8s06.Text = TxtBxLitMnl08s06.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl08s07_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl08s07.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl08s07.Text) Then
            TxtBxLitMnl08s07.Text = ""
        Else
            LblLiter8s07.Text = TxtBxLitMnl08s07.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl08s08_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl08s08.TextChanged
        ' A rejected entry does not bring back the earlier accepted value; the box is left empty
        ' and the user must type the letter again.
        If Not KlsLitera.Contains(TxtBxLitMnl08s08.Text) Then
            TxtBxLitMnl08s08.Text = ""
        Else
            LblLiter8s08.Text = TxtBxLitMnl08s08.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl08s09_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl08s09.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl08s09.Text) Then
            TxtBxLitMnl08s09.Text = ""
        Else
            LblLiter8s09.Text = TxtBxLitMnl08s09.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl08s10_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl08s10.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl08s10.Text) Then
            TxtBxLitMnl08s10.Text = ""
        Else
            LblLiter8s10.Text = TxtBxLitMnl08s10.Text
        End If
    End Sub
    ''' <summary>
    ''' Row 9 repeats the row 8 pattern slot for slot, from 01 to 10.
    ''' </summary>
    Private Sub TxtBxLitMnl09s01_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl09s01.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl09s01.Text) Then
            TxtBxLitMnl09s01.Text = ""
        Else
            LblLiter9s01.Text = TxtBxLitMnl09s01.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl09s02_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl09s02.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl09s02.Text) Then
            TxtBxLitMnl09s02.Text = ""
        Else
            LblLiter9s02.Text = TxtBxLitMnl09s02.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl09s03_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl09s03.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl09s03.Text) Then
            TxtBxLitMnl09s03.Text = ""
        Else
            LblLiter9s03.Text = TxtBxLitMnl09s03.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl09s04_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl09s04.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl09s04.Text) Then
            TxtBxLitMnl09s04.Text = ""
        Else
            LblLiter9s04.Text = TxtBxLitMnl09s04.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl09s05_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl09s05.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl09s05.Text) Then
            TxtBxLitMnl09s05.Text = ""
        Else
            LblLiter9s05.Text = TxtBxLitMnl09s05.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl09s06_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl09s06.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl09s06.Text) Then
            TxtBxLitMnl09s06.Text = ""
        Else
            LblLiter9s06.Text = TxtBxLitMnl09s06.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl09s07_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl09s07.TextChanged
        ' Nothing here limits the length of the text, so this check is the only thing keeping an
        ' entry from reaching the label.
        If Not KlsLitera.Contains(TxtBxLitMnl09s07.Text) Then
            TxtBxLitMnl09s07.Text = ""
        Else
            LblLiter9s07.Text = TxtBxLitMnl09s07.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl09s08_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl09s08.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl09s08.Text) Then
            TxtBxLitMnl09s08.Text = ""
        Else
            LblLiter9s08.Text = TxtBxLitMnl09s08.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl09s09_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl09s09.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl09s09.Text) Then
            TxtBxLitMnl09s09.Text = ""
        Else
            ' Only the accepted branch touches the label, and nothing here reads it back, so the
            ' label holds whatever this branch or the re-entry last wrote.
            LblLiter9s09.Text = TxtBxLitMnl09s09.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl09s10_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl09s10.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl09s10.Text) Then
            TxtBxLitMnl09s10.Text = ""
        Else
            LblLiter9s10.Text = TxtBxLitMnl09s10.Text
        End If
    End Sub
    ''' <summary>
    ''' From row 10 on, the label name carries the row as two digits, LblLiter10s01, because the row
    ''' number itself has two digits.
    ''' </summary>
    Private Sub TxtBxLitMnl10s01_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl10s01.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl10s01.Text) Then
            TxtBxLitMnl10s01.Text = ""
        Else
            LblLiter10s01.Text = TxtBxLitMnl10s01.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl10s02_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl10s02.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl10s02.Text) Then
            TxtBxLitMnl10s02.Text = ""
        Else
            LblLiter10s02.Text = TxtBxLitMnl10s02.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl10s03_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl10s03.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl10s03.Text) Then
            TxtBxLitMnl10s03.Text = ""
        Else
            LblLiter10s03.Text = TxtBxLitMnl10s03.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl10s04_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl10s04.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl10s04.Text) Then
            TxtBxLitMnl10s04.Text = ""
        Else
            ' Slot 04 of row 10 pairs with LblLiter10s04; the row and slot digits must match in
            ' both names for the pairing to hold.
            LblLiter10s04.Text = TxtBxLitMnl10s04.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl10s05_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl10s05.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl10s05.Text) Then
            TxtBxLitMnl10s05.Text = ""
        Else
            LblLiter10s05.Text = TxtBxLitMnl10s05.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl10s06_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl10s06.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl10s06.Text) Then
            TxtBxLitMnl10s06.Text = ""
        Else
            LblLiter10s06.Text = TxtBxLitMnl10s06.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl10s07_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl10s07.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl10s07.Text) Then
            TxtBxLitMnl10s07.Text = ""
        Else
            LblLiter10s07.Text = TxtBxLitMnl10s07.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl10s08_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl10s08.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl10s08.Text) Then
            TxtBxLitMnl10s08.Text = ""
        Else
            LblLiter10s08.Text = TxtBxLitMnl10s08.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl10s09_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl10s09.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl10s09.Text) Then
            TxtBxLitMnl10s09.Text = ""
        Else
            LblLiter10s09.Text = TxtBxLitMnl10s09.Text
        End If
    End Sub
    ''' <summary>
    ''' Slot 10 of row 10 feeds LblLiter10s10; the next handler begins row 11, the last row handled
    ''' in this file.
    ''' </summary>
    Private Sub TxtBxLitMnl10s10_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl10s10.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl10s10.Text) Then
            TxtBxLitMnl10s10.Text = ""
        Else
            LblLiter10s10.Text = TxtBxLitMnl10s10.Text
        End If
    End Sub
    ''' <summary>
    ''' Row 11 follows the same rule; its handlers close the block of rows 7 to 11.
    ''' </summary>
    Private Sub TxtBxLitMnl11s01_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl11s01.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl11s01.Text) Then
            TxtBxLitMnl11s01.Text = ""
        Else
            LblLiter11s01.Text = TxtBxLitMnl11s01.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl11s02_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl11s02.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl11s02.Text) Then
            TxtBxLitMnl11s02.Text = ""
        Else
            LblLiter11s02.Text = TxtBxLitMnl11s02.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl11s03_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl11s03.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl11s03.Text) Then
            TxtBxLitMnl11s03.Text = ""
        Else
            LblLiter11s03.Text = TxtBxLitMnl11s03.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl11s04_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl11s04.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl11s04.Text) Then
            TxtBxLitMnl11s04.Text = ""
        Else
            LblLiter11s04.Text = TxtBxLitMnl11s04.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl11s05_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl11s05.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl11s05.Text) Then
            TxtBxLitMnl11s05.Text = ""
        Else
            LblLiter11s05.Text = TxtBxLitMnl11s05.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl11s06_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl11s06.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl11s06.Text) Then
            TxtBxLitMnl11s06.Text = ""
        Else
            LblLiter11s06.Text = TxtBxLitMnl11s06.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl11s07_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl11s07.TextChanged
        ' The Handles clause binds this method to the text box field by name, so renaming the text
        ' box requires updating this clause to match.
        If Not KlsLitera.Contains(TxtBxLitMnl11s07.Text) Then
            TxtBxLitMnl11s07.Text = ""
        Else
            LblLiter11s07.Text = TxtBxLitMnl11s07.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl11s08_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl11s08.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl11s08.Text) Then
            TxtBxLitMnl11s08.Text = ""
        Else
            LblLiter11s08.Text = TxtBxLitMnl11s08.Text
        End If
    End Sub
    Private Sub TxtBxLitMnl11s09_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl11s09.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl11s09.Text) Then
            TxtBxLitMnl11s09.Text = ""
        Else
            LblLiter11s09.Text = TxtBxLitMnl11s09.Text
        End If
    End Sub
    ''' <summary>
    ''' Final slot of the block; adding a slot beyond 11s10 needs a new handler of this shape with
    ''' its own Handles clause, since nothing here loops over the controls.
    ''' </summary>
    Private Sub TxtBxLitMnl11s10_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBxLitMnl11s10.TextChanged
        If Not KlsLitera.Contains(TxtBxLitMnl11s10.Text) Then
            ' As in every handler, emptying the box is the only feedback on rejection; no message
            ' is shown and this branch does not reset the label itself.
            TxtBxLitMnl11s10.Text = ""
        Else
            LblLiter11s10.Text = TxtBxLitMnl11s10.Text
        End If
    End Sub
End Class
