' Keeps a running count in LblUchnAllKolvo as the class checkboxes for grades 7 to 10 are ticked
' and unticked. Every handler follows one pattern: when vAutoModeUMK equals -1 it returns at once;
' otherwise a tick adds the number shown in LblUchnKlassKolvo to the total and an untick subtracts
' it. On an untick the shared flag NextBookHands is checked first: if it is set, the handler
' clears it and writes 0 instead of subtracting, so one untick after the flag is raised resets the
' total. Both labels are parsed with Convert.ToInt32 on each change and the result is written back
' as text, so the label text is the only running state the handlers carry between calls.
Partial Public Class FormOtchtObespech
    Inherits Form

    '-----------------4 - ОБЕСПЕЧЕННОСТЬ УМК -------------------------------
    '-----------------------------------------------------------

    '=============================================================== 7 класс ===========================================================
    Private Sub ChkBox07v_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox07v.CheckedChanged
        ' Only the exact value -1 skips the update; 0 or any other value lets it run.
        ' CheckedChanged is raised for changes made in code as well as by clicks, so Checked
        ' assignments made while vAutoModeUMK is -1 leave LblUchnAllKolvo as it was.
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        ' Checked already holds the new state when CheckedChanged runs, so True means the box was
        ' just ticked. Example: total "40" and class "28" give 40 + 28 = 68, stored as the text
        ' "68".
        If ChkBox07v.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            ' NextBookHands matters only on an untick. A tick while it is set adds as usual and
            ' leaves the flag set for the next untick of any box.
            If NextBookHands Then
                ' The flag is cleared before Exit Sub so that only this one untick resets.
                ' Example: total 68, class 28, flag set: the untick writes "0" and clears the
                ' flag, and a further untick then computes 0 - 28.
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            ' The amount subtracted is what LblUchnKlassKolvo shows now, not what was added at the
            ' tick. If the label went from 28 to 30 between the two, a total of 68 drops to 38,
            ' not back to 40.
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Each handler tests its own box by name in the If. A copied handler therefore needs the box
    ''' changed both in the Handles clause and in the If; otherwise it follows another box's state.
    ''' </summary>
    Private Sub ChkBox07g_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox07g.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox07g.Checked Then
            ' Convert.ToInt32 throws FormatException when either label holds text that is not a
            ' whole number, and OverflowException when the number lies outside the Int32 range. In
            ' either case the assignment never runs and the total keeps its old text.
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            ' NextBookHands is one field read by every handler here, so an untick of a grade 7 box
            ' clears it for the grade 8, 9 and 10 boxes as well.
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            ' The result is written as is, even when it is negative. Convert.ToInt32 accepts a
            ' leading minus sign, so a total such as "-28" is parsed on the next change and later
            ' ticks carry on from it.
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Setting Checked in code to the value it already has raises no CheckedChanged, so assigning
    ''' True twice to a ticked box adds the class count only once.
    ''' </summary>
    Private Sub ChkBox07d_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox07d.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox07d.Checked Then
            ' Ticks from several boxes add up. Starting from 0 with LblUchnKlassKolvo at 25,
            ' ticking three boxes gives 25, 50 and 75, and unticking one of them gives 50.
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                ' The reset also runs when the total is already 0. It still clears the flag and
                ' skips the subtraction below, so the total stays 0 rather than becoming 0 minus
                ' the class count.
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' When events come from clicks or from code on the form's thread, handlers run one at a time.
    ''' Each one reads and writes the total in a single statement, so changes are applied in the
    ''' order their events are raised.
    ''' </summary>
    Private Sub ChkBox07e_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox07e.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox07e.Checked Then
            ' Adding two Int32 values whose sum exceeds 2147483647 raises OverflowException unless
            ' integer overflow checks are turned off for the project. The label then keeps its
            ' previous text.
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            ' The Integer result is assigned straight to Text. This relies on Visual Basic's
            ' implicit Integer-to-String conversion, which Option Strict On would reject at
            ' compile time.
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox07gh_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox07gh.CheckedChanged
        ' The guard runs before the flag check, so a box that changes while vAutoModeUMK is -1
        ' neither subtracts nor consumes NextBookHands. The flag stays set for the first untick
        ' after the guard lets handlers through again.
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox07gh.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox07z_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox07z.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox07z.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            ' Any box's untick consumes the flag. Which box triggers the reset therefore depends
            ' only on which one is unticked first after NextBookHands is set, not on its grade or
            ' letter.
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox07i_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox07i.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox07i.Checked Then
            ' With LblUchnKlassKolvo unchanged, a tick followed by an untick restores the total
            ' exactly: 120 + 31 = 151, then 151 - 31 = 120.
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox07k_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox07k.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox07k.Checked Then
            ' LblUchnKlassKolvo is only read here, never written. Whatever fills that label
            ' decides how much each tick or untick of this box is worth.
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    '=============================================================== 8 класс ===========================================================

    Private Sub ChkBox08a_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox08a.CheckedChanged
        ' Grade 8 handlers write to the same LblUchnAllKolvo as the grade 7 ones, so ticks from
        ' different grades add into one total rather than into separate ones.
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox08a.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox08b_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox08b.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox08b.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox08v_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox08v.CheckedChanged
        ' Nothing here recounts the total from the boxes. If boxes are ticked while vAutoModeUMK
        ' is -1 and the value later changes, the total leaves those boxes out, yet a later untick
        ' of one of them still subtracts its class count.
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox08v.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox08g_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox08g.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        ' If Convert.ToInt32 throws, the box keeps its new Checked state while the total stays
        ' unchanged, so that tick is not counted in LblUchnAllKolvo.
        If ChkBox08g.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox08d_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox08d.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        ' Both labels must hold plain digits with an optional sign. A formatted value such as "1
        ' 200" makes Convert.ToInt32 throw on the next change of any box.
        If ChkBox08d.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox08e_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox08e.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox08e.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox08gh_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox08gh.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox08gh.Checked Then
            ' Handlers never set a starting value. The first tick adds to whatever LblUchnAllKolvo
            ' already shows, and only the flag path writes a fixed 0.
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox08z_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox08z.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox08z.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox08i_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox08i.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox08i.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            ' Example without the flag: total 75, class 25. Unticking gives 75 - 25 = 50, and
            ' NextBookHands stays False.
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    ''' <summary>
    ''' sender and e are not used. The handler knows its box only through the name in the If and the
    ''' Handles clause.
    ''' </summary>
    Private Sub ChkBox08k_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox08k.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox08k.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    '=============================================================== 9 класс ===========================================================

    Private Sub ChkBox09a_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox09a.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        ' Both Convert.ToInt32 calls are evaluated, the total first and then the class count,
        ' before Text is assigned, so the label is replaced in one step.
        If ChkBox09a.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox09b_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox09b.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox09b.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox09v_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox09v.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox09v.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox09g_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox09g.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox09g.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            ' The flag test sits ahead of the subtraction and ends the handler, so an untick
            ' either resets or subtracts, never both.
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox09d_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox09d.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox09d.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox09e_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox09e.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox09e.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox09gh_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox09gh.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox09gh.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox09z_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox09z.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox09z.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox09i_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox09i.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox09i.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox09k_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox09k.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox09k.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    '=============================================================== 10 класс ===========================================================
    Private Sub ChkBox10a_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox10a.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox10a.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox10b_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox10b.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox10b.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox10v_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox10v.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox10v.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox10g_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox10g.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox10g.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox10d_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox10d.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox10d.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                ' The flag is cleared only on an untick, so a tick made while it is pending is
                ' wiped by the reset. Example: total 50 with the flag set, a tick adds 25 to make
                ' 75, and the next untick of any box writes 0.
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox10e_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox10e.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        ' Repeated toggling with no change to LblUchnKlassKolvo nets out. Starting at 40 with
        ' class 25, tick, untick and tick give 65, 40 and 65, one class count above the start.
        If ChkBox10e.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

    Private Sub ChkBox10gh_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBox10gh.CheckedChanged
        If vAutoModeUMK = -1 Then
            'раз авторежим - то ничего не делаем!!!
            Exit Sub
        End If

        If ChkBox10gh.Checked Then
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) + Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        Else
            If NextBookHands Then
                NextBookHands = False
                Me.LblUchnAllKolvo.Text = "0"
                Exit Sub
            End If
            Me.LblUchnAllKolvo.Text = Convert.ToInt32(Me.LblUchnAllKolvo.Text) - Convert.ToInt32(Me.LblUchnKlassKolvo.Text)
        End If
    End Sub

End Class
