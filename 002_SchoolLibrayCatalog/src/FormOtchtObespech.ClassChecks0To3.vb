' Keeps a running pupil total on the form in step with class check boxes. Hovering a box shows one
' class count in LblUchnKlassKolvo, and ticking or clearing a box adds or subtracts whatever that
' label then shows to or from LblUchnAllKolvo. The two labels are the only values passed between
' the MouseEnter and CheckedChanged handlers, so the count applied is always the one last shown,
' which relies on the pointer entering a box before it is clicked. Every handler first returns
' when vAutoModeUMK is -1. The shared NextBookHands flag turns the next clearing of any box into a
' reset of the total to zero.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.String

Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the count for indices (11, 4) on the class label so that a click on this box that
    ''' follows uses it. In this file the first index is the two-digit group in the box name, and
    ''' the second follows the letter order a, b, v, g, d, e, gh, z, i, k as 0 to 9.
    ''' </summary>
    Private Sub ChkBox11d_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ChkBox11d.MouseEnter
        ' The guard runs before anything else, so during automatic filling the class label keeps
        ' whatever it showed and hovering has no effect.
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        ' The value becomes label text. The CheckedChanged handlers parse it back with
        ' Convert.ToInt32, which throws a FormatException unless it is whole-number text.
        LblUchnKlassKolvo.Text = KlassUchnkKolvo(11, 4)
    End Sub

    ''' <summary>
    ''' Index 5 is the position after d in group 11. Entering this box overwrites the count left by
    ''' any box hovered earlier, since there is only one class label.
    ''' </summary>
    Private Sub ChkBox11e_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ChkBox11e.MouseEnter
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        LblUchnKlassKolvo.Text = KlassUchnkKolvo(11, 5)
    End Sub

    ''' <summary>
    ''' Group 11 at position 6. The two-letter suffix gh still takes a single index.
    ''' </summary>
    Private Sub ChkBox11gh_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ChkBox11gh.MouseEnter
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        LblUchnKlassKolvo.Text = KlassUchnkKolvo(11, 6)
    End Sub

    ''' <summary>
    ''' Position 7 of group 11. Hovering alone never changes the overall total, which moves only on
    ''' CheckedChanged.
    ''' </summary>
    Private Sub ChkBox11z_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ChkBox11z.MouseEnter
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        LblUchnKlassKolvo.Text = KlassUchnkKolvo(11, 7)
    End Sub

    ''' <summary>
    ''' Position 8 of group 11. If the lookup gives no whole number for this entry, the failure
    ''' shows up only when the box is then ticked or cleared.
    ''' </summary>
    Private Sub ChkBox11i_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ChkBox11i.MouseEnter
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        LblUchnKlassKolvo.Text = KlassUchnkKolvo(11, 8)
    End Sub

    ''' <summary>
    ''' Position 9, the last in the letter order, for group 11.
    ''' </summary>
    Private Sub ChkBox11k_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ChkBox11k.MouseEnter
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        LblUchnKlassKolvo.Text = KlassUchnkKolvo(11, 9)
    End Sub

    ''' <summary>
    ''' Group 12 restarts at position 0 with the letter a, because the second index depends on the
    ''' letter alone.
    ''' </summary>
    Private Sub ChkBox12a_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ChkBox12a.MouseEnter
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        LblUchnKlassKolvo.Text = KlassUchnkKolvo(12, 0)
    End Sub

    ''' <summary>
    ''' Position 1 of group 12. Like every handler here, it reads and writes only labels and never
    ''' the check boxes themselves.
    ''' </summary>
    Private Sub ChkBox12b_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ChkBox12b.MouseEnter
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        LblUchnKlassKolvo.Text = KlassUchnkKolvo(12, 1)
    End Sub

    ''' <summary>
    ''' Position 2 of group 12.
    ''' </summary>
    Private Sub ChkBox12v_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ChkBox12v.MouseEnter
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        LblUchnKlassKolvo.Text = KlassUchnkKolvo(12, 2)
    End Sub

    ''' <summary>
    ''' Position 3 of group 12.
    ''' </summary>
    Private Sub ChkBox12g_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ChkBox12g.MouseEnter
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        LblUchnKlassKolvo.Text = KlassUchnkKolvo(12, 3)
    End Sub

    ''' <summary>
    ''' Position 4 of group 12, the same index that d has in group 11.
    ''' </summary>
    Private Sub ChkBox12d_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ChkBox12d.MouseEnter
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        LblUchnKlassKolvo.Text = KlassUchnkKolvo(12, 4)
    End Sub

    ''' <summary>
    ''' Adjusts the overall total by the class count currently on LblUchnKlassKolvo. The same body
    ''' is repeated for each box below, and only the box whose Checked state is read differs.
    ''' </summary>
    Private Sub ChkBox00a_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox00a.CheckedChanged
        ' CheckedChanged also fires when Checked is set from code. This guard keeps boxes ticked
        ' during automatic filling out of the total, and nothing here recomputes the total once
        ' that mode ends.
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        ' Checked is read after the change. True means the box was just ticked and the class count
        ' is added; False means it was just cleared.
        If ChkBox00a.Checked Then
            ' Worked example: a total of "25" and a class label of "30" give 25 + 30 = 55, which
            ' is written back as the text "55". Non-numeric text in either label makes
            ' Convert.ToInt32 throw before the total label changes.
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            ' Every handler here tests and resets the same flag, so whichever box is cleared first
            ' consumes it. Ticking a box leaves it set.
            If NextBookHands Then
                ' The flag is cleared before the reset, which makes the reset one-shot; the next
                ' clear goes back to subtracting.
                NextBookHands = False
                ' The total is set to zero rather than reduced, which drops the counts of any
                ' boxes that stay ticked. Later ticks add onto zero.
                LblUchnAllKolvo.Text = "0"
                ' Leaving here skips the subtraction below, which would otherwise take the class
                ' count off the freshly zeroed total.
                Exit Sub
            End If
            ' Example: a total of 55 and a class label of 30 give 25. No lower bound is applied,
            ' so a total of 10 with 30 shown gives -20.
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Same rule as ChkBox00a, applied to ChkBox00b. Both feed one total, so ticking both after
    ''' hovers that show 30 and 28 raises it by 58.
    ''' </summary>
    Private Sub ChkBox00b_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox00b.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox00b.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            ' If ChkBox00a was cleared first while the flag was set, the flag is already off here
            ' and this clear subtracts normally.
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox00v reads its own Checked property rather than sender, so each handler serves exactly
    ''' one box.
    ''' </summary>
    Private Sub ChkBox00v_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox00v.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox00v.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox00g: with the class label at 0, ticking or clearing this box leaves the total
    ''' unchanged.
    ''' </summary>
    Private Sub ChkBox00g_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox00g.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox00g.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox00d ends the 00 row. Its sum uses the class label as it stands at the moment of the
    ''' change, not a value stored for this box.
    ''' </summary>
    Private Sub ChkBox00d_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox00d.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox00d.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox01a starts the 01 row, which runs through position k. All rows share the same total
    ''' and flag, so no row keeps its own subtotal.
    ''' </summary>
    Private Sub ChkBox01a_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox01a.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox01a.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox01b: ticking and then clearing with the same count on the label returns the total to
    ''' where it was. For example, with 25 shown the total goes 40, then 65, then 40.
    ''' </summary>
    Private Sub ChkBox01b_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox01b.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox01b.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox01v: the new total is written in a single assignment, so a parse failure leaves the
    ''' previous total text in place.
    ''' </summary>
    Private Sub ChkBox01v_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox01v.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox01v.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox01g makes the same choice between adding, resetting and subtracting.
    ''' </summary>
    Private Sub ChkBox01g_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox01g.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox01g.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox01d: when NextBookHands is set, clearing this box gives "0" whatever the class label
    ''' shows, and the flag is False afterwards.
    ''' </summary>
    Private Sub ChkBox01d_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox01d.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox01d.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox01e: ticking this box while the flag is set adds normally and leaves the flag for the
    ''' next clear.
    ''' </summary>
    Private Sub ChkBox01e_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox01e.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox01e.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox01gh repeats the shared body.
    ''' </summary>
    Private Sub ChkBox01gh_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox01gh.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox01gh.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox01z: a total of 0 followed by a clear with 12 on the label yields -12.
    ''' </summary>
    Private Sub ChkBox01z_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox01z.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox01z.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox01i: the early exit under automatic mode also skips the flag test, so the flag
    ''' survives until a clear made outside that mode.
    ''' </summary>
    Private Sub ChkBox01i_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox01i.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox01i.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox01k ends the 01 row at position k.
    ''' </summary>
    Private Sub ChkBox01k_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox01k.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox01k.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox02a starts the 02 row with the same handler body.
    ''' </summary>
    Private Sub ChkBox02a_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox02a.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox02a.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox02b: the running total exists only as label text, so every step starts from whatever
    ''' LblUchnAllKolvo currently shows.
    ''' </summary>
    Private Sub ChkBox02b_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox02b.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox02b.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox02v repeats the shared body.
    ''' </summary>
    Private Sub ChkBox02v_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox02v.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox02v.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox02g: CheckedChanged fires only on an actual change, so for each box adds and subtracts
    ''' alternate.
    ''' </summary>
    Private Sub ChkBox02g_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox02g.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox02g.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox02d repeats the shared body.
    ''' </summary>
    Private Sub ChkBox02d_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox02d.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox02d.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox02e: the reset branch returns before the subtraction, so each clear consumes either
    ''' the flag or the count, never both.
    ''' </summary>
    Private Sub ChkBox02e_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox02e.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox02e.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox02gh repeats the shared body.
    ''' </summary>
    Private Sub ChkBox02gh_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox02gh.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox02gh.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox02z repeats the shared body.
    ''' </summary>
    Private Sub ChkBox02z_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox02z.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox02z.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox02i repeats the shared body.
    ''' </summary>
    Private Sub ChkBox02i_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox02i.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox02i.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox02k ends the 02 row.
    ''' </summary>
    Private Sub ChkBox02k_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox02k.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox02k.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox03a starts the 03 row. Every handler from here to the end reads the same two labels
    ''' and the same flag.
    ''' </summary>
    Private Sub ChkBox03a_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox03a.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox03a.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox03b: with a total of 100 and 27 shown, ticking gives 127 and clearing afterwards gives
    ''' 100 again.
    ''' </summary>
    Private Sub ChkBox03b_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox03b.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox03b.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox03v repeats the shared body.
    ''' </summary>
    Private Sub ChkBox03v_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox03v.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox03v.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox03g repeats the shared body.
    ''' </summary>
    Private Sub ChkBox03g_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox03g.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox03g.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox03d repeats the shared body.
    ''' </summary>
    Private Sub ChkBox03d_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox03d.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox03d.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox03e repeats the shared body.
    ''' </summary>
    Private Sub ChkBox03e_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox03e.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox03e.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ChkBox03gh is the last box here and behaves like ChkBox00a.
    ''' </summary>
    Private Sub ChkBox03gh_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox03gh.CheckedChanged
        If vAutoModeUMK = -1 Then : Exit Sub : End If 'Если заполняем автоматом, то выход
        If ChkBox03gh.Checked Then
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) + Convert.ToInt32(LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            ' Last subtraction path: a total of 50 with 20 shown leaves 30.
            LblUchnAllKolvo.Text = Convert.ToInt32(LblUchnAllKolvo.Text) - Convert.ToInt32(LblUchnKlassKolvo.Text)
        End If
    End Sub

End Class
