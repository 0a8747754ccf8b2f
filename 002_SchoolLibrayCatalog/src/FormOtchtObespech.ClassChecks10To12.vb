' Keeps a running count in LblUchnAllKolvo in step with a set of checkboxes, using one
' CheckedChanged handler per checkbox, and every handler has the same body. Ticking a box adds the
' number shown in LblUchnKlassKolvo at that moment, and clearing it subtracts that number. Both
' labels are shared state, so their text must parse as an integer or Convert.ToInt32 throws. While
' the shared field vAutoModeUMK is -1, every handler returns at once. While NextBookHands is True,
' the next clearing handler sets the count to zero and lowers the flag instead of subtracting.
Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    Private Sub ChkBox10z_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox10z.CheckedChanged
        ' The guard runs before Checked is read, so while vAutoModeUMK is -1 the box can change
        ' state with no effect on the count. Any other value, 0 included, lets the update proceed.
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox10z.Checked = True Then
            ' Worked example: the count shows "25" and the class label shows "30", so ticking
            ' gives 25 + 30 = 55. The integer result is turned back into text on assignment.
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            ' NextBookHands is read and changed only on the clearing branch. Ticking a box leaves
            ' it untouched, however many boxes are ticked.
            If NextBookHands = True Then
                NextBookHands = False
                ' A literal zero is written, so the class label is not read on this path and its
                ' text need not be numeric here.
                LblUchnAllKolvo.Text = "0"
            Else
                ' The amount subtracted is whatever the class label shows now, not what was added
                ' at tick time. If the label still shows 30 the count goes from 55 back to 25. If
                ' it changed in between, the count shifts by the new number.
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same add, subtract or reset steps as the handler above, driven by ChkBox10i.
    ''' </summary>
    Private Sub ChkBox10i_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox10i.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox10i.Checked = True Then
            ' Addition works on whole numbers after both texts are converted. Text such as "" or
            ' "abc" in either label raises a FormatException out of this event.
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
            Else
                ' Nothing here stops the count going below zero. Clearing a box while the count is
                ' 10 and the class label shows 30 leaves "-20".
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handler for ChkBox10k, built on the same pattern.
    ''' </summary>
    Private Sub ChkBox10k_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox10k.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox10k.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                ' Because the flag is set back to False before returning, only one clearing event
                ' is turned into a reset. The event after it subtracts as usual.
                LblUchnAllKolvo.Text = "0"
            Else
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' ChkBox11a handler. It has the same vAutoModeUMK guard and NextBookHands reset as the others.
    ''' </summary>
    Private Sub ChkBox11a_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox11a.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox11a.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
            Else
                ' Subtraction on clear mirrors the addition on tick, so ticking and clearing the
                ' same box leaves the count unchanged as long as the class label keeps its value.
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handler for ChkBox11b.
    ''' </summary>
    Private Sub ChkBox11b_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox11b.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox11b.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                ' Whichever checkbox is cleared first after NextBookHands turns True performs the
                ' reset. Clearing order across boxes therefore decides which event zeroes the
                ' count.
                LblUchnAllKolvo.Text = "0"
            Else
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' ChkBox11v handler, identical in logic to its neighbours.
    ''' </summary>
    Private Sub ChkBox11v_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox11v.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox11v.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
            Else
                ' LblUchnAllKolvo is both read and written in one statement. Handlers run one at a
                ' time on the UI thread, so each sees the result of the one before.
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handler for ChkBox11g.
    ''' </summary>
    Private Sub ChkBox11g_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox11g.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox11g.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
            Else
                ' Subtracting reads the class label again rather than a stored amount.
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' ChkBox11d handler.
    ''' </summary>
    Private Sub ChkBox11d_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox11d.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox11d.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
            Else
                ' Unchecking with the flag down removes the class label's current value from the
                ' total.
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handler for ChkBox11e.
    ''' </summary>
    Private Sub ChkBox11e_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox11e.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox11e.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
            Else
                ' A count that parses but lies outside the Int32 range makes Convert.ToInt32 throw
                ' an OverflowException before any subtraction happens.
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' ChkBox11gh handler, same steps as the rest.
    ''' </summary>
    Private Sub ChkBox11gh_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox11gh.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox11gh.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
            Else
                ' Clearing path when no reset is pending.
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handler for ChkBox11z.
    ''' </summary>
    Private Sub ChkBox11z_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox11z.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox11z.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
            Else
                ' The count after this line depends on every earlier tick and clear, because no
                ' handler recomputes it from the set of ticked boxes.
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' ChkBox11i handler.
    ''' </summary>
    Private Sub ChkBox11i_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox11i.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox11i.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
            Else
                ' Subtract the class label's value when the reset flag is not set.
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handler for ChkBox11k.
    ''' </summary>
    Private Sub ChkBox11k_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox11k.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox11k.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
            Else
                ' Same subtraction as the other clearing branches.
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' ChkBox12a handler. Setting Checked from code also raises this event, so changes made in code
    ''' count unless vAutoModeUMK is -1 at that time.
    ''' </summary>
    Private Sub ChkBox12a_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox12a.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox12a.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
            Else
                ' Regular clear: the count falls by the class label's value.
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handler for ChkBox12b.
    ''' </summary>
    Private Sub ChkBox12b_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox12b.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox12b.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
            Else
                ' Clear without a pending reset.
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' ChkBox12v handler.
    ''' </summary>
    Private Sub ChkBox12v_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox12v.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox12v.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
            Else
                ' Subtraction path, the same as in every other handler.
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handler for ChkBox12g.
    ''' </summary>
    Private Sub ChkBox12g_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox12g.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox12g.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
            Else
                ' The count falls by the current class value.
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' ChkBox12d handler, the last one in the set, with the same guard, tick and clear rules.
    ''' </summary>
    Private Sub ChkBox12d_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBox12d.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox12d.Checked = True Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
            Else
                ' Final clearing branch. Like the others, it leaves NextBookHands unchanged when
                ' the flag was already False.
                LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
            End If
        End If
    End Sub

End Class
