' Keeps a running total in LblUchnAllKolvo as check boxes on this form are checked or cleared.
' Each CheckedChanged handler adds the current LblUchnKlassKolvo count when its box becomes
' checked and subtracts it when the box is cleared. The total exists only as label text, so every
' update parses it with Convert.ToInt32, changes it and writes it back with CStr. All handlers
' share two flags. While vAutoModeUMK is -1 they change nothing, and a True NextBookHands makes
' the next clearing handler reset the total to 0 and clear the flag instead of subtracting.
Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

#Region "Selected Chechbox"

    ''' <summary>
    ''' Handles every change of ChkBox03z.Checked, whether from a click or from code; each handler
    ''' below repeats this body and differs only in the box named by its Handles clause.
    ''' </summary>
    Private Sub ChkBox03z_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox03z.CheckedChanged
        ' Exactly -1 in vAutoModeUMK makes the handler return before reading anything, so boxes
        ' changed in that state leave the total as it was, and it no longer reflects those boxes.
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox03z.Checked Then
            ' Adds the class count to the running total: with 40 in LblUchnAllKolvo and 25 in
            ' LblUchnKlassKolvo the label becomes 65.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            ' A True NextBookHands turns this clear into a reset instead of a subtraction; the
            ' flag is tested only here, in the clearing branch.
            If NextBookHands = True Then
                NextBookHands = False
                ' The literal "0" discards both the previous total and the class count, so 65
                ' becomes 0 regardless of how many boxes are still checked.
                LblUchnAllKolvo.Text = "0"
                ' Leaving here skips the subtraction below, which would otherwise take the class
                ' count off the fresh zero.
                Exit Sub
            End If
            ' Reverses the addition using the class count as it reads now: 65 minus 25 gives back
            ' 40 only if the class label still holds 25.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox03i_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox03i.CheckedChanged
        ' Any value other than exactly -1, including 0, lets the update go ahead.
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox03i.Checked Then
            ' Nothing records how much this box contributed; the amount comes from the shared
            ' class label at the moment of checking.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            ' Only the first box cleared after NextBookHands becomes True gets the reset, because
            ' it sets the flag back to False before returning.
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            ' Nothing clamps the result, so a clear that follows a reset subtracts from 0: with a
            ' class count of 25 the total becomes -25.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    ''' <summary>
    ''' Setting Checked to the value it already has does not raise CheckedChanged, so repeated
    ''' assignments from code cannot add the same count twice.
    ''' </summary>
    Private Sub ChkBox03k_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox03k.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox03k.Checked Then
            ' Convert.ToInt32 throws FormatException if either label holds text that is not an
            ' integer, such as an empty string; the assignment then never runs and the total keeps
            ' its old text.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            ' The reset path parses nothing, so it succeeds even when the labels hold non-numeric
            ' text.
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            ' VB checks Integer arithmetic for overflow by default, so a sum or difference outside
            ' the Int32 range raises OverflowException rather than wrapping.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    ''' <summary>
    ''' Boxes of every group feed the same LblUchnAllKolvo, so this is one sum across all groups
    ''' rather than one total per group.
    ''' </summary>
    Private Sub ChkBox04a_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox04a.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox04a.Checked Then
            ' Checking two boxes while the class label holds 25 adds 25 each time: a total of 10
            ' becomes 35, then 60.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            ' Checking a box while NextBookHands is True adds as usual and leaves the flag set for
            ' the next clear.
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            ' CStr and Convert.ToInt32 both use the current culture, so a number written here
            ' parses back on the next event.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox04b_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox04b.CheckedChanged
        ' The guard is the only place these handlers read vAutoModeUMK, and none of them write it.
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox04b.Checked Then
            ' LblUchnKlassKolvo is only read by these handlers, so whatever fills it decides what
            ' every later check or clear adds or removes.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            ' Which box triggers the reset depends only on which one is cleared first after the
            ' flag is set, not on which box was checked last.
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            ' Convert.ToInt32 accepts a leading minus sign and surrounding spaces, so a negative
            ' total written by an earlier subtraction still parses here.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    ''' <summary>
    ''' Outside the guard and resets, the total is its starting text plus the class count read at
    ''' each check, minus the count read at each clear.
    ''' </summary>
    Private Sub ChkBox04v_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox04v.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox04v.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox04g_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox04g.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        ' The box is read by name rather than through sender, so adding this handler to another
        ' control's Handles list would still test ChkBox04g.
        If ChkBox04g.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            ' Neither conversion is wrapped in exception handling, so a failure propagates out of
            ' this handler to whatever raised CheckedChanged, such as code that set Checked.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox04d_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox04d.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox04d.Checked Then
            ' After a reset the total starts again from 0, so checking a box next with a class
            ' count of 30 makes it 30.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox04e_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox04e.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox04e.Checked Then
            ' At the Int32 maximum 2147483647, adding a class count of 1 overflows, and the label
            ' keeps 2147483647.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox04gh_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox04gh.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox04gh.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox04z_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox04z.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox04z.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            ' A box checked while vAutoModeUMK was -1 added nothing, yet clearing it after the
            ' guard is lifted still subtracts the class count here.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox04i_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox04i.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        ' A clear followed by a check of the same box with an unchanged class count restores the
        ' previous total: 40 drops to 15 with 25, then returns to 40.
        If ChkBox04i.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox04k_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox04k.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox04k.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox05a_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox05a.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox05a.Checked Then
            ' Boxes in the 05 group follow the same rules; nothing here ties a box's group to the
            ' class count it adds.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox05b_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox05b.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox05b.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            ' A pending reset is consumed even by a box that was checked during the guard and
            ' never added anything.
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox05v_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox05v.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox05v.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox05g_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox05g.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox05g.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            ' With three boxes checked at 25 each and a total of 75, clearing one gives 50; the
            ' other two still count in the label.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox05d_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox05d.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox05d.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox05e_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox05e.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox05e.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox05gh_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox05gh.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox05gh.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox05z_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox05z.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox05z.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox05i_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox05i.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox05i.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox05k_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox05k.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox05k.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox06a_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox06a.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox06a.Checked Then
            ' If the class label changes between two checks, each box adds the value current at
            ' its own check: 25 then 30 takes 0 to 55.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox06b_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox06b.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox06b.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox06v_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox06v.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox06v.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            ' Clearing two boxes while the class label reads 30 removes 60, so a total of 55 built
            ' from 25 and 30 ends at -5.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox06g_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox06g.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox06g.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox06d_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox06d.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox06d.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox06e_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox06e.CheckedChanged
        ' While vAutoModeUMK stays -1, even a pending NextBookHands is left untouched, because the
        ' guard returns before the flag is tested.
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox06e.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox06gh_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox06gh.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox06gh.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox06z_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox06z.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox06z.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            ' A class count of 0 makes both checking and clearing leave the total unchanged, so
            ' boxes changed at that point have no effect on it.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox06i_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox06i.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox06i.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox06k_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox06k.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox06k.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    ''' <summary>
    ''' The 07 boxes use the identical body, so any change to the counting rule must be made in
    ''' every handler in this region to keep them consistent.
    ''' </summary>
    Private Sub ChkBox07a_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox07a.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox07a.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                ' Resetting through a 07 box clears the flag for every box, since all these
                ' handlers share NextBookHands.
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

    Private Sub ChkBox07b_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBox07b.CheckedChanged
        If vAutoModeUMK = -1 Then Exit Sub
        If ChkBox07b.Checked Then
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text))
        Else
            If NextBookHands = True Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            ' Unlike the reset above, this path reads both labels, so it is the path that can
            ' throw on bad label text or on overflow.
            LblUchnAllKolvo.Text = CStr(Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text))
        End If
    End Sub

#End Region

End Class
