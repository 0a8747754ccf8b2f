Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

#Region "КОЛИЧЕСТВО УЧЕНИКОВ ПО КЛАССАМ"
#Region "Столбцы 1 - 5 в таблице"
    ''' <summary>
    ''' Every handler here follows one pattern. The two digits in the checkbox name give the first
    ''' index. The suffix gives the second index in a fixed order: a=0, b=1, v=2, g=3, d=4, e=5,
    ''' gh=6, z=7, i=8, k=9. For example, ChkBox07z reads cell (7, 7) and ChkBox03gh reads (3, 6).
    ''' Each handler is tied to its checkbox only by its Handles clause, and the indices are written
    ''' in by hand rather than worked out from sender. Renaming a checkbox, or adding one, therefore
    ''' needs a handler written or edited to match.
    ''' </summary>
    Private Sub ChkBox00a_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox00a.MouseEnter
        ' The mode is checked before the array is touched, so automatic mode never depends on
        ' KlassUchnkKolvo being allocated. When the handler exits here, the label keeps its
        ' previous text instead of being blanked.
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        ' The Integer becomes its decimal text when assigned to Text, so a count of 25 shows as
        ' "25". A cell of an allocated array that was never filled shows "0". The parentheses
        ' around the array access change nothing.
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(0, 0))
    End Sub
    ''' <summary>
    ''' The suffix b is second in the fixed order, so ChkBox00b reads cell (0, 1). Neither sender
    ''' nor e is read, so the cell shown depends only on which handler runs, not on how the pointer
    ''' entered the box.
    ''' </summary>
    Private Sub ChkBox00b_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox00b.MouseEnter
        ' Only the exact value -1 skips the read. Any other value, including 0 or 1, lets the
        ' handler index KlassUchnkKolvo, so the array must be allocated before the mode holds
        ' anything but -1. Otherwise the read throws a NullReferenceException.
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        ' The cell is read at the moment of hovering, not copied when the form opens. A count
        ' changed in the array later shows up the next time the pointer enters this box.
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(0, 1))
    End Sub
    ''' <summary>
    ''' The suffix v is third in the order, giving second index 2. The box's Checked state is never
    ''' tested, so hovering an unchecked box shows its count just as a checked one does.
    ''' </summary>
    Private Sub ChkBox00v_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox00v.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        ' Every handler writes the same label, so whichever MouseEnter fired last decides what it
        ' shows. Sweeping the pointer across several boxes leaves only the final box's count
        ' visible.
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(0, 2))
    End Sub
    ''' <summary>
    ''' The suffix g maps to index 3. It is a one-letter suffix and differs from the two-letter gh,
    ''' which maps to 6, so the two must not be confused when matching a name to its cell.
    ''' </summary>
    Private Sub ChkBox00g_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox00g.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(0, 3))
    End Sub
    ''' <summary>
    ''' The suffix d maps to index 4. This is the last handler in row 0, so (0, 4) is the highest
    ''' cell of that row the label can show.
    ''' </summary>
    Private Sub ChkBox00d_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox00d.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        ' This read needs the array's second dimension to reach at least 4. The rows below go up
        ' to index 9 and so set the stricter bound.
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(0, 4))
    End Sub
    ''' <summary>
    ''' From row 1 on, each row has ten handlers, a through k, covering second indices 0 to 9. Row 0
    ''' above stops at d, index 4, so cells (0, 5) to (0, 9) are never shown.
    ''' </summary>
    Private Sub ChkBox01a_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox01a.MouseEnter
        ' The guard is the same in every handler. Changing when the label updates therefore means
        ' editing this test in each handler, not in one shared place.
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        ' The digits 01 give first index 1, so ChkBox01a reads (1, 0). The two-digit form is only
        ' part of the control name; the number itself is the index.
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(1, 0))
    End Sub
    Private Sub ChkBox01b_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox01b.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(1, 1))
    End Sub
    ''' <summary>
    ''' The suffix v gives 2, so this box reads (1, 2).
    ''' </summary>
    Private Sub ChkBox01v_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox01v.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(1, 2))
    End Sub
    Private Sub ChkBox01g_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox01g.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(1, 3))
    End Sub
    Private Sub ChkBox01d_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox01d.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(1, 4))
    End Sub
    ''' <summary>
    ''' The suffix e maps to index 5. It is the first suffix beyond what row 0 covers, which is why
    ''' only rows 1 and up reach it.
    ''' </summary>
    Private Sub ChkBox01e_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox01e.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(1, 5))
    End Sub
    ''' <summary>
    ''' The two-letter suffix gh maps to index 6, between e and z rather than after k. A handler
    ''' added for another suffix has to take its index from this same order, or it will show another
    ''' class's count.
    ''' </summary>
    Private Sub ChkBox01gh_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox01gh.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        ' Index 6 sits between e at 5 and z at 7. Its place comes from this fixed order, not from
        ' alphabetical position.
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(1, 6))
    End Sub
    Private Sub ChkBox01z_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox01z.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        ' The suffix z maps to index 7. For example, ChkBox01z shows the value stored at (1, 7).
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(1, 7))
    End Sub
    Private Sub ChkBox01i_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox01i.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        ' The suffix i maps to index 8.
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(1, 8))
    End Sub
    ''' <summary>
    ''' The suffix k gives index 9, the highest second index any handler uses.
    ''' </summary>
    Private Sub ChkBox01k_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox01k.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        ' Because of this read, the array's second upper bound must be at least 9. If it is
        ' smaller, hovering this box while the mode is not -1 throws an IndexOutOfRangeException
        ' instead of updating the label.
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(1, 9))
    End Sub
    ''' <summary>
    ''' Row 2 starts here and repeats the suffix order a through k. The digits 02 give first index
    ''' 2, so this box reads (2, 0).
    ''' </summary>
    Private Sub ChkBox02a_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox02a.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(2, 0))
    End Sub
    Private Sub ChkBox02b_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox02b.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(2, 1))
    End Sub
    Private Sub ChkBox02v_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox02v.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(2, 2))
    End Sub
    Private Sub ChkBox02g_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox02g.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(2, 3))
    End Sub
    Private Sub ChkBox02d_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox02d.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(2, 4))
    End Sub
    Private Sub ChkBox02e_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox02e.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(2, 5))
    End Sub
    ''' <summary>
    ''' The suffix gh gives index 6, so ChkBox02gh reads (2, 6), not (2, 10). No handler uses an
    ''' index above 9.
    ''' </summary>
    Private Sub ChkBox02gh_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox02gh.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(2, 6))
    End Sub
    Private Sub ChkBox02z_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox02z.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(2, 7))
    End Sub
    Private Sub ChkBox02i_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox02i.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(2, 8))
    End Sub
    ''' <summary>
    ''' The suffix k gives (2, 9), the last cell of row 2.
    ''' </summary>
    Private Sub ChkBox02k_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox02k.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(2, 9))
    End Sub
    ''' <summary>
    ''' The digits 03 give first index 3. Each row from 1 to 10 has exactly ten handlers, so a row's
    ''' ten cells line up with its ten boxes.
    ''' </summary>
    Private Sub ChkBox03a_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox03a.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(3, 0))
    End Sub
    Private Sub ChkBox03b_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox03b.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(3, 1))
    End Sub
    Private Sub ChkBox03v_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox03v.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(3, 2))
    End Sub
    ''' <summary>
    ''' The suffix g gives index 3, so this handler reads (3, 3). The row and column indices match
    ''' here only by coincidence of the names.
    ''' </summary>
    Private Sub ChkBox03g_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox03g.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(3, 3))
    End Sub
    Private Sub ChkBox03d_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox03d.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(3, 4))
    End Sub
    Private Sub ChkBox03e_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox03e.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(3, 5))
    End Sub
    ''' <summary>
    ''' This is the gh case the summary at the top uses as its example.
    ''' </summary>
    Private Sub ChkBox03gh_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox03gh.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(3, 6))
    End Sub
    Private Sub ChkBox03z_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox03z.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(3, 7))
    End Sub
    Private Sub ChkBox03i_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox03i.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(3, 8))
    End Sub
    ''' <summary>
    ''' The suffix k gives (3, 9).
    ''' </summary>
    Private Sub ChkBox03k_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox03k.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(3, 9))
    End Sub
    ''' <summary>
    ''' The digits 04 give first index 4. As in every row, each box's index pair is fixed in its own
    ''' handler and is not worked out from the checkbox object.
    ''' </summary>
    Private Sub ChkBox04a_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox04a.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(4, 0))
    End Sub
    Private Sub ChkBox04b_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox04b.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(4, 1))
    End Sub
    Private Sub ChkBox04v_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox04v.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(4, 2))
    End Sub
    Private Sub ChkBox04g_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox04g.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(4, 3))
    End Sub
    ''' <summary>
    ''' The suffix d gives (4, 4), the diagonal cell of this row.
    ''' </summary>
    Private Sub ChkBox04d_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox04d.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(4, 4))
    End Sub
    Private Sub ChkBox04e_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox04e.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(4, 5))
    End Sub
    Private Sub ChkBox04gh_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox04gh.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(4, 6))
    End Sub
    ''' <summary>
    ''' The suffix z gives (4, 7).
    ''' </summary>
    Private Sub ChkBox04z_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox04z.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(4, 7))
    End Sub
    Private Sub ChkBox04i_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox04i.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(4, 8))
    End Sub
    ''' <summary>
    ''' The suffix k closes row 4 with (4, 9).
    ''' </summary>
    Private Sub ChkBox04k_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox04k.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(4, 9))
    End Sub
    ''' <summary>
    ''' The digits 05 give first index 5. This is the last row in the first region, but the grouping
    ''' has no effect on how the array is indexed.
    ''' </summary>
    Private Sub ChkBox05a_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox05a.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(5, 0))
    End Sub
    Private Sub ChkBox05b_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox05b.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        ' The suffix b gives (5, 1).
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(5, 1))
    End Sub
    Private Sub ChkBox05v_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox05v.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(5, 2))
    End Sub
    Private Sub ChkBox05g_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox05g.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(5, 3))
    End Sub
    Private Sub ChkBox05d_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox05d.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(5, 4))
    End Sub
    Private Sub ChkBox05e_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox05e.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(5, 5))
    End Sub
    ''' <summary>
    ''' The suffix gh gives (5, 6).
    ''' </summary>
    Private Sub ChkBox05gh_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox05gh.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(5, 6))
    End Sub
    Private Sub ChkBox05z_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox05z.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(5, 7))
    End Sub
    Private Sub ChkBox05i_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox05i.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(5, 8))
    End Sub
    ''' <summary>
    ''' The suffix k gives (5, 9).
    ''' </summary>
    Private Sub ChkBox05k_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox05k.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(5, 9))
    End Sub
#End Region
#Region "Столбцы 6 - 10 в таблице"
    ''' <summary>
    ''' Rows 6 onward use the same name-to-index mapping. The #Region split only groups the code in
    ''' the editor and has no effect at run time.
    ''' </summary>
    Private Sub ChkBox06a_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox06a.MouseEnter
        ' This guard matches the one in every other handler. A value of -1 leaves whatever count
        ' the label showed before, so the label does not necessarily match the box now under the
        ' pointer.
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        ' The digits 06 give first index 6, so ChkBox06a reads (6, 0).
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(6, 0))
    End Sub
    Private Sub ChkBox06b_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox06b.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(6, 1))
    End Sub
    Private Sub ChkBox06v_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox06v.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(6, 2))
    End Sub
    Private Sub ChkBox06g_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox06g.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(6, 3))
    End Sub
    Private Sub ChkBox06d_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox06d.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(6, 4))
    End Sub
    Private Sub ChkBox06e_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox06e.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(6, 5))
    End Sub
    ''' <summary>
    ''' The suffix gh gives (6, 6).
    ''' </summary>
    Private Sub ChkBox06gh_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox06gh.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(6, 6))
    End Sub
    Private Sub ChkBox06z_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox06z.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(6, 7))
    End Sub
    Private Sub ChkBox06i_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox06i.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(6, 8))
    End Sub
    ''' <summary>
    ''' The suffix k gives (6, 9).
    ''' </summary>
    Private Sub ChkBox06k_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox06k.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(6, 9))
    End Sub
    ''' <summary>
    ''' The digits 07 give first index 7. For example, ChkBox07v reads (7, 2), since v is third in
    ''' the order.
    ''' </summary>
    Private Sub ChkBox07a_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox07a.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(7, 0))
    End Sub
    Private Sub ChkBox07b_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox07b.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(7, 1))
    End Sub
    Private Sub ChkBox07v_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox07v.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(7, 2))
    End Sub
    Private Sub ChkBox07g_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox07g.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(7, 3))
    End Sub
    Private Sub ChkBox07d_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox07d.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(7, 4))
    End Sub
    Private Sub ChkBox07e_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox07e.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(7, 5))
    End Sub
    ''' <summary>
    ''' The suffix gh gives (7, 6).
    ''' </summary>
    Private Sub ChkBox07gh_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox07gh.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(7, 6))
    End Sub
    Private Sub ChkBox07z_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox07z.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(7, 7))
    End Sub
    Private Sub ChkBox07i_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox07i.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(7, 8))
    End Sub
    ''' <summary>
    ''' The suffix k gives (7, 9).
    ''' </summary>
    Private Sub ChkBox07k_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox07k.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(7, 9))
    End Sub
    ''' <summary>
    ''' The digits 08 give first index 8.
    ''' </summary>
    Private Sub ChkBox08a_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox08a.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(8, 0))
    End Sub
    Private Sub ChkBox08b_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox08b.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(8, 1))
    End Sub
    Private Sub ChkBox08v_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox08v.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(8, 2))
    End Sub
    ''' <summary>
    ''' The suffix g gives (8, 3), the fourth cell of row 8.
    ''' </summary>
    Private Sub ChkBox08g_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox08g.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(8, 3))
    End Sub
    Private Sub ChkBox08d_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox08d.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(8, 4))
    End Sub
    Private Sub ChkBox08e_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox08e.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(8, 5))
    End Sub
    Private Sub ChkBox08gh_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox08gh.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(8, 6))
    End Sub
    Private Sub ChkBox08z_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox08z.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(8, 7))
    End Sub
    Private Sub ChkBox08i_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox08i.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(8, 8))
    End Sub
    ''' <summary>
    ''' The suffix k gives (8, 9).
    ''' </summary>
    Private Sub ChkBox08k_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox08k.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(8, 9))
    End Sub
    ''' <summary>
    ''' The digits 09 give first index 9. The leading zero in the name does not turn this into an
    ''' octal or other reading; the index is simply 9.
    ''' </summary>
    Private Sub ChkBox09a_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox09a.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(9, 0))
    End Sub
    Private Sub ChkBox09b_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox09b.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(9, 1))
    End Sub
    Private Sub ChkBox09v_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox09v.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(9, 2))
    End Sub
    Private Sub ChkBox09g_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox09g.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(9, 3))
    End Sub
    Private Sub ChkBox09d_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox09d.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(9, 4))
    End Sub
    ''' <summary>
    ''' The suffix e gives (9, 5).
    ''' </summary>
    Private Sub ChkBox09e_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox09e.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(9, 5))
    End Sub
    Private Sub ChkBox09gh_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox09gh.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(9, 6))
    End Sub
    Private Sub ChkBox09z_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox09z.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(9, 7))
    End Sub
    Private Sub ChkBox09i_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox09i.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(9, 8))
    End Sub
    ''' <summary>
    ''' The suffix k reads (9, 9), the corner cell where both indices reach their per-row maximum.
    ''' </summary>
    Private Sub ChkBox09k_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox09k.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(9, 9))
    End Sub
    ''' <summary>
    ''' The digits 10 give first index 10, so the array's first dimension must reach at least 10
    ''' here.
    ''' </summary>
    Private Sub ChkBox10a_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox10a.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(10, 0))
    End Sub
    Private Sub ChkBox10b_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox10b.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(10, 1))
    End Sub
    Private Sub ChkBox10v_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox10v.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(10, 2))
    End Sub
    Private Sub ChkBox10g_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox10g.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(10, 3))
    End Sub
    ''' <summary>
    ''' The suffix d gives (10, 4).
    ''' </summary>
    Private Sub ChkBox10d_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox10d.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(10, 4))
    End Sub
    Private Sub ChkBox10e_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox10e.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(10, 5))
    End Sub
    ''' <summary>
    ''' The suffix gh gives (10, 6).
    ''' </summary>
    Private Sub ChkBox10gh_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox10gh.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(10, 6))
    End Sub
    Private Sub ChkBox10z_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox10z.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(10, 7))
    End Sub
    Private Sub ChkBox10i_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox10i.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(10, 8))
    End Sub
    ''' <summary>
    ''' The suffix k reads (10, 9), the last full-width cell. Row 10 is the final row with all ten
    ''' handlers.
    ''' </summary>
    Private Sub ChkBox10k_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox10k.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(10, 9))
    End Sub
    ''' <summary>
    ''' Row 11 has handlers only for a, b, v and g, so the label can show only cells (11, 0) to (11,
    ''' 3) of this row. Because this row is indexed at all, the array's first dimension must still
    ''' reach 11.
    ''' </summary>
    Private Sub ChkBox11a_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox11a.MouseEnter
        ' The digits 11 give first index 11, the largest first index read anywhere in this file.
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        ' This is the first read that needs the first upper bound to be at least 11. A smaller
        ' array throws here once vAutoModeUMK is not -1.
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(11, 0))
    End Sub
    Private Sub ChkBox11b_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox11b.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        ' The suffix b gives (11, 1).
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(11, 1))
    End Sub
    Private Sub ChkBox11v_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox11v.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(11, 2))
    End Sub
    ''' <summary>
    ''' The suffix g gives index 3. This is the last handler in the file, so (11, 3) is the highest
    ''' cell row 11 can show.
    ''' </summary>
    Private Sub ChkBox11g_MouseEnter(sender As Object, e As EventArgs) Handles ChkBox11g.MouseEnter
        If vAutoModeUMK = -1 Then
            Exit Sub
        End If
        ' As in every handler, the label receives the cell's current value and keeps it until
        ' another handler runs past its guard. No handler here ever sets the label back to blank.
        LblUchnKlassKolvo.Text = (KlassUchnkKolvo(11, 3))
    End Sub
#End Region
#End Region
End Class
