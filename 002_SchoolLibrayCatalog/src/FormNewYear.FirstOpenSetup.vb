Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up the class grid when the form opens, in one of two modes chosen by FirstOpenMe. With
    ''' 0 it clears every teacher and pupil-count combo box, and with 1 it fills them from the three
    ''' saved list boxes. Any other value leaves the form as it is.
    ''' </summary>
    Private Sub ProcFirstOpenMe()
        ' The grid holds 120 classes: five in grade 0 (s01 to s05), ten in each of grades 1 to 11
        ' (s01 to s10), and five in grade 12 (s01 to s05). Each class owns one CmBxPrepod, one
        ' CmBxUchnKlv and one RBtt control with the same grade number and suffix. Adding a class
        ' therefore means adding its controls in this branch, in the Select Case below, and on the
        ' form.
        If FirstOpenMe = 0 Then
            ' The string "-1" becomes the Integer -1 through an implicit narrowing conversion.
            ' That conversion only compiles while Option Strict is Off, so every one of these
            ' assignments stops compiling under Option Strict On. A ComboBox accepts -1 as its one
            ' out-of-range value, meaning no item is selected. Any other value outside 0 to
            ' Items.Count - 1 throws ArgumentOutOfRangeException. Each assignment that changes the
            ' index raises SelectedIndexChanged, so handlers on these boxes run here as if the
            ' user had cleared them.
            CmBxPrepod0s01.SelectedIndex = "-1"
            ' The five grade 0 teacher boxes are cleared in suffix order, s01 first. A
            ' SelectedIndexChanged handler on one of them therefore runs while the boxes after it
            ' still show their old teacher. If such a handler throws, the exception leaves this
            ' method at that assignment, and every box below it in the branch keeps its previous
            ' selection.
            CmBxPrepod0s02.SelectedIndex = "-1"
            CmBxPrepod0s03.SelectedIndex = "-1"
            CmBxPrepod0s04.SelectedIndex = "-1"
            CmBxPrepod0s05.SelectedIndex = "-1"
            ' Grades 1 to 11 each have ten teacher boxes, s01 to s10.
            CmBxPrepod1s01.SelectedIndex = "-1"
            CmBxPrepod1s02.SelectedIndex = "-1"
            CmBxPrepod1s03.SelectedIndex = "-1"
            CmBxPrepod1s04.SelectedIndex = "-1"
            CmBxPrepod1s05.SelectedIndex = "-1"
            CmBxPrepod1s06.SelectedIndex = "-1"
            CmBxPrepod1s07.SelectedIndex = "-1"
            CmBxPrepod1s08.SelectedIndex = "-1"
            CmBxPrepod1s09.SelectedIndex = "-1"
            CmBxPrepod1s10.SelectedIndex = "-1"
            ' By this point grades 0 and 1 have cleared 5 + 10 = 15 teacher boxes. Grades 2 to 11
            ' add ten each, reaching 115 after CmBxPrepod11s10. Grade 12's five bring the total to
            ' 120, which is also the number of cases in the other branch.
            CmBxPrepod2s01.SelectedIndex = "-1"
            CmBxPrepod2s02.SelectedIndex = "-1"
            CmBxPrepod2s03.SelectedIndex = "-1"
            CmBxPrepod2s04.SelectedIndex = "-1"
            CmBxPrepod2s05.SelectedIndex = "-1"
            CmBxPrepod2s06.SelectedIndex = "-1"
            CmBxPrepod2s07.SelectedIndex = "-1"
            CmBxPrepod2s08.SelectedIndex = "-1"
            CmBxPrepod2s09.SelectedIndex = "-1"
            CmBxPrepod2s10.SelectedIndex = "-1"
            ' Clearing only drops the selection. The Items of each box are left as they were, so
            ' the same teachers stay available to pick, and the other branch can later find them
            ' again with FindString.
            CmBxPrepod3s01.SelectedIndex = "-1"
            CmBxPrepod3s02.SelectedIndex = "-1"
            CmBxPrepod3s03.SelectedIndex = "-1"
            CmBxPrepod3s04.SelectedIndex = "-1"
            CmBxPrepod3s05.SelectedIndex = "-1"
            CmBxPrepod3s06.SelectedIndex = "-1"
            CmBxPrepod3s07.SelectedIndex = "-1"
            CmBxPrepod3s08.SelectedIndex = "-1"
            CmBxPrepod3s09.SelectedIndex = "-1"
            CmBxPrepod3s10.SelectedIndex = "-1"
            ' A class's box is reached only through its name, built from the grade and the suffix.
            ' CmBxPrepod4s07 belongs to the class that the other branch matches as "4Ж". These are
            ' direct member references, so renaming a control on the form without renaming it here
            ' and in its Case stops the build instead of failing at run time.
            CmBxPrepod4s01.SelectedIndex = "-1"
            CmBxPrepod4s02.SelectedIndex = "-1"
            CmBxPrepod4s03.SelectedIndex = "-1"
            CmBxPrepod4s04.SelectedIndex = "-1"
            CmBxPrepod4s05.SelectedIndex = "-1"
            CmBxPrepod4s06.SelectedIndex = "-1"
            CmBxPrepod4s07.SelectedIndex = "-1"
            CmBxPrepod4s08.SelectedIndex = "-1"
            CmBxPrepod4s09.SelectedIndex = "-1"
            CmBxPrepod4s10.SelectedIndex = "-1"
            ' The If at the top reads FirstOpenMe once. This clearing pass therefore runs to its
            ' end even if a handler fired here changes FirstOpenMe, and the ElseIf branch cannot
            ' also run in the same call.
            CmBxPrepod5s01.SelectedIndex = "-1"
            CmBxPrepod5s02.SelectedIndex = "-1"
            CmBxPrepod5s03.SelectedIndex = "-1"
            CmBxPrepod5s04.SelectedIndex = "-1"
            CmBxPrepod5s05.SelectedIndex = "-1"
            CmBxPrepod5s06.SelectedIndex = "-1"
            CmBxPrepod5s07.SelectedIndex = "-1"
            CmBxPrepod5s08.SelectedIndex = "-1"
            CmBxPrepod5s09.SelectedIndex = "-1"
            CmBxPrepod5s10.SelectedIndex = "-1"
            ' Nothing in this branch reads or changes ListBoxKlassy, ListBoxPrepody or
            ' ListBoxUchnKolvo. Clearing the grid leaves the saved class, teacher and count lists
            ' as they were, so a later call with FirstOpenMe = 1 can still fill the grid from
            ' them.
            CmBxPrepod6s01.SelectedIndex = "-1"
            CmBxPrepod6s02.SelectedIndex = "-1"
            CmBxPrepod6s03.SelectedIndex = "-1"
            CmBxPrepod6s04.SelectedIndex = "-1"
            CmBxPrepod6s05.SelectedIndex = "-1"
            CmBxPrepod6s06.SelectedIndex = "-1"
            CmBxPrepod6s07.SelectedIndex = "-1"
            CmBxPrepod6s08.SelectedIndex = "-1"
            CmBxPrepod6s09.SelectedIndex = "-1"
            CmBxPrepod6s10.SelectedIndex = "-1"
            ' Each of these assignments touches a form control. As with all Windows Forms control
            ' access, the method must run on the thread that owns the form.
            CmBxPrepod7s01.SelectedIndex = "-1"
            CmBxPrepod7s02.SelectedIndex = "-1"
            CmBxPrepod7s03.SelectedIndex = "-1"
            CmBxPrepod7s04.SelectedIndex = "-1"
            CmBxPrepod7s05.SelectedIndex = "-1"
            CmBxPrepod7s06.SelectedIndex = "-1"
            CmBxPrepod7s07.SelectedIndex = "-1"
            CmBxPrepod7s08.SelectedIndex = "-1"
            CmBxPrepod7s09.SelectedIndex = "-1"
            CmBxPrepod7s10.SelectedIndex = "-1"
            ' The ComboBox range check runs on every assignment, and -1 passes it even when a box
            ' has no items. A teacher box that was never filled is therefore cleared without
            ' error.
            CmBxPrepod8s01.SelectedIndex = "-1"
            CmBxPrepod8s02.SelectedIndex = "-1"
            CmBxPrepod8s03.SelectedIndex = "-1"
            CmBxPrepod8s04.SelectedIndex = "-1"
            CmBxPrepod8s05.SelectedIndex = "-1"
            CmBxPrepod8s06.SelectedIndex = "-1"
            CmBxPrepod8s07.SelectedIndex = "-1"
            CmBxPrepod8s08.SelectedIndex = "-1"
            CmBxPrepod8s09.SelectedIndex = "-1"
            CmBxPrepod8s10.SelectedIndex = "-1"
            ' Each "-1" string is converted to Integer at run time on every assignment, not once
            ' for the whole block. The result is the Integer -1, the same value that a literal -1
            ' would give.
            CmBxPrepod9s01.SelectedIndex = "-1"
            CmBxPrepod9s02.SelectedIndex = "-1"
            CmBxPrepod9s03.SelectedIndex = "-1"
            CmBxPrepod9s04.SelectedIndex = "-1"
            CmBxPrepod9s05.SelectedIndex = "-1"
            CmBxPrepod9s06.SelectedIndex = "-1"
            CmBxPrepod9s07.SelectedIndex = "-1"
            CmBxPrepod9s08.SelectedIndex = "-1"
            CmBxPrepod9s09.SelectedIndex = "-1"
            CmBxPrepod9s10.SelectedIndex = "-1"
            ' Grades 10 and 11 keep the same naming with a two-digit grade, so CmBxPrepod10s01 is
            ' grade 10 with suffix s01. The suffix always has two digits after the s, which keeps
            ' the grade part and the class part of each name apart.
            CmBxPrepod10s01.SelectedIndex = "-1"
            CmBxPrepod10s02.SelectedIndex = "-1"
            CmBxPrepod10s03.SelectedIndex = "-1"
            CmBxPrepod10s04.SelectedIndex = "-1"
            CmBxPrepod10s05.SelectedIndex = "-1"
            CmBxPrepod10s06.SelectedIndex = "-1"
            CmBxPrepod10s07.SelectedIndex = "-1"
            CmBxPrepod10s08.SelectedIndex = "-1"
            CmBxPrepod10s09.SelectedIndex = "-1"
            CmBxPrepod10s10.SelectedIndex = "-1"
            ' CmBxPrepod11s10, at the end of this run, is the 115th teacher box cleared. The five
            ' that follow belong to grade 12.
            CmBxPrepod11s01.SelectedIndex = "-1"
            CmBxPrepod11s02.SelectedIndex = "-1"
            CmBxPrepod11s03.SelectedIndex = "-1"
            CmBxPrepod11s04.SelectedIndex = "-1"
            CmBxPrepod11s05.SelectedIndex = "-1"
            CmBxPrepod11s06.SelectedIndex = "-1"
            CmBxPrepod11s07.SelectedIndex = "-1"
            CmBxPrepod11s08.SelectedIndex = "-1"
            CmBxPrepod11s09.SelectedIndex = "-1"
            CmBxPrepod11s10.SelectedIndex = "-1"
            ' Grade 12, like grade 0, has only five classes, so its boxes stop at s05. The same
            ' five-class range holds for its UchnKlv and RBtt controls and for its cases in the
            ' Select Case below.
            CmBxPrepod12s01.SelectedIndex = "-1"
            ' The teacher pass ends at CmBxPrepod12s05, after 120 assignments, and the count pass
            ' begins below. Between the two passes, every teacher box is at -1 while every count
            ' box still holds its earlier selection.
            CmBxPrepod12s02.SelectedIndex = "-1"
            CmBxPrepod12s03.SelectedIndex = "-1"
            CmBxPrepod12s04.SelectedIndex = "-1"
            CmBxPrepod12s05.SelectedIndex = "-1"
            ' The pupil-count boxes are cleared in a second pass over the same 120 grade and
            ' suffix names. This branch touches only combo boxes, so the RBtt controls keep
            ' whatever state they had before it ran.
            CmBxUchnKlv0s01.SelectedIndex = "-1"
            ' The count boxes are cleared in exactly the same grade and suffix order as the
            ' teacher boxes, so the nth count assignment clears the box paired with the nth
            ' teacher box. A handler that compares a class's teacher and count during this pass
            ' sees the teacher already cleared but the count not yet cleared.
            CmBxUchnKlv0s02.SelectedIndex = "-1"
            CmBxUchnKlv0s03.SelectedIndex = "-1"
            CmBxUchnKlv0s04.SelectedIndex = "-1"
            CmBxUchnKlv0s05.SelectedIndex = "-1"
            CmBxUchnKlv1s01.SelectedIndex = "-1"
            CmBxUchnKlv1s02.SelectedIndex = "-1"
            CmBxUchnKlv1s03.SelectedIndex = "-1"
            CmBxUchnKlv1s04.SelectedIndex = "-1"
            CmBxUchnKlv1s05.SelectedIndex = "-1"
            CmBxUchnKlv1s06.SelectedIndex = "-1"
            CmBxUchnKlv1s07.SelectedIndex = "-1"
            CmBxUchnKlv1s08.SelectedIndex = "-1"
            CmBxUchnKlv1s09.SelectedIndex = "-1"
            CmBxUchnKlv1s10.SelectedIndex = "-1"
            ' Grade 2's count boxes pair with CmBxPrepod2s01 to 2s10 and with the cases "2А" to
            ' "2К". For example, CmBxUchnKlv2s03 is the box that the other branch fills for class
            ' "2В".
            CmBxUchnKlv2s01.SelectedIndex = "-1"
            CmBxUchnKlv2s02.SelectedIndex = "-1"
            CmBxUchnKlv2s03.SelectedIndex = "-1"
            CmBxUchnKlv2s04.SelectedIndex = "-1"
            CmBxUchnKlv2s05.SelectedIndex = "-1"
            CmBxUchnKlv2s06.SelectedIndex = "-1"
            CmBxUchnKlv2s07.SelectedIndex = "-1"
            CmBxUchnKlv2s08.SelectedIndex = "-1"
            CmBxUchnKlv2s09.SelectedIndex = "-1"
            CmBxUchnKlv2s10.SelectedIndex = "-1"
            CmBxUchnKlv3s01.SelectedIndex = "-1"
            CmBxUchnKlv3s02.SelectedIndex = "-1"
            CmBxUchnKlv3s03.SelectedIndex = "-1"
            CmBxUchnKlv3s04.SelectedIndex = "-1"
            CmBxUchnKlv3s05.SelectedIndex = "-1"
            CmBxUchnKlv3s06.SelectedIndex = "-1"
            CmBxUchnKlv3s07.SelectedIndex = "-1"
            CmBxUchnKlv3s08.SelectedIndex = "-1"
            CmBxUchnKlv3s09.SelectedIndex = "-1"
            CmBxUchnKlv3s10.SelectedIndex = "-1"
            ' Suppose this branch runs and a later call runs the other branch. A class that is
            ' absent from ListBoxKlassy is not written by that second call, so it keeps the -1 set
            ' here.
            CmBxUchnKlv4s01.SelectedIndex = "-1"
            CmBxUchnKlv4s02.SelectedIndex = "-1"
            CmBxUchnKlv4s03.SelectedIndex = "-1"
            CmBxUchnKlv4s04.SelectedIndex = "-1"
            CmBxUchnKlv4s05.SelectedIndex = "-1"
            CmBxUchnKlv4s06.SelectedIndex = "-1"
            CmBxUchnKlv4s07.SelectedIndex = "-1"
            CmBxUchnKlv4s08.SelectedIndex = "-1"
            CmBxUchnKlv4s09.SelectedIndex = "-1"
            CmBxUchnKlv4s10.SelectedIndex = "-1"
            CmBxUchnKlv5s01.SelectedIndex = "-1"
            CmBxUchnKlv5s02.SelectedIndex = "-1"
            CmBxUchnKlv5s03.SelectedIndex = "-1"
            CmBxUchnKlv5s04.SelectedIndex = "-1"
            CmBxUchnKlv5s05.SelectedIndex = "-1"
            CmBxUchnKlv5s06.SelectedIndex = "-1"
            CmBxUchnKlv5s07.SelectedIndex = "-1"
            CmBxUchnKlv5s08.SelectedIndex = "-1"
            CmBxUchnKlv5s09.SelectedIndex = "-1"
            CmBxUchnKlv5s10.SelectedIndex = "-1"
            ' Count boxes, like teacher boxes, accept -1 whatever their item count. Any index of
            ' Items.Count or more would throw, so -1 is the only constant that works for every box
            ' here regardless of its items.
            CmBxUchnKlv6s01.SelectedIndex = "-1"
            CmBxUchnKlv6s02.SelectedIndex = "-1"
            CmBxUchnKlv6s03.SelectedIndex = "-1"
            CmBxUchnKlv6s04.SelectedIndex = "-1"
            CmBxUchnKlv6s05.SelectedIndex = "-1"
            CmBxUchnKlv6s06.SelectedIndex = "-1"
            CmBxUchnKlv6s07.SelectedIndex = "-1"
            CmBxUchnKlv6s08.SelectedIndex = "-1"
            CmBxUchnKlv6s09.SelectedIndex = "-1"
            CmBxUchnKlv6s10.SelectedIndex = "-1"
            CmBxUchnKlv7s01.SelectedIndex = "-1"
            CmBxUchnKlv7s02.SelectedIndex = "-1"
            CmBxUchnKlv7s03.SelectedIndex = "-1"
            CmBxUchnKlv7s04.SelectedIndex = "-1"
            CmBxUchnKlv7s05.SelectedIndex = "-1"
            CmBxUchnKlv7s06.SelectedIndex = "-1"
            CmBxUchnKlv7s07.SelectedIndex = "-1"
            CmBxUchnKlv7s08.SelectedIndex = "-1"
            CmBxUchnKlv7s09.SelectedIndex = "-1"
            CmBxUchnKlv7s10.SelectedIndex = "-1"
            ' Worked count: after CmBxUchnKlv8s10 the count pass has cleared 5 + 8 × 10 = 85
            ' boxes. Grades 9 to 11 add 30 and grade 12 adds 5, for 120 in all.
            CmBxUchnKlv8s01.SelectedIndex = "-1"
            CmBxUchnKlv8s02.SelectedIndex = "-1"
            CmBxUchnKlv8s03.SelectedIndex = "-1"
            CmBxUchnKlv8s04.SelectedIndex = "-1"
            CmBxUchnKlv8s05.SelectedIndex = "-1"
            CmBxUchnKlv8s06.SelectedIndex = "-1"
            CmBxUchnKlv8s07.SelectedIndex = "-1"
            CmBxUchnKlv8s08.SelectedIndex = "-1"
            CmBxUchnKlv8s09.SelectedIndex = "-1"
            CmBxUchnKlv8s10.SelectedIndex = "-1"
            CmBxUchnKlv9s01.SelectedIndex = "-1"
            CmBxUchnKlv9s02.SelectedIndex = "-1"
            CmBxUchnKlv9s03.SelectedIndex = "-1"
            CmBxUchnKlv9s04.SelectedIndex = "-1"
            CmBxUchnKlv9s05.SelectedIndex = "-1"
            CmBxUchnKlv9s06.SelectedIndex = "-1"
            CmBxUchnKlv9s07.SelectedIndex = "-1"
            CmBxUchnKlv9s08.SelectedIndex = "-1"
            CmBxUchnKlv9s09.SelectedIndex = "-1"
            CmBxUchnKlv9s10.SelectedIndex = "-1"
            ' Across the whole branch there are 120 teacher and 120 count assignments, 240 in all.
            ' The RBtt controls, the three list boxes and the database are never touched.
            CmBxUchnKlv10s01.SelectedIndex = "-1"
            CmBxUchnKlv10s02.SelectedIndex = "-1"
            CmBxUchnKlv10s03.SelectedIndex = "-1"
            CmBxUchnKlv10s04.SelectedIndex = "-1"
            CmBxUchnKlv10s05.SelectedIndex = "-1"
            CmBxUchnKlv10s06.SelectedIndex = "-1"
            CmBxUchnKlv10s07.SelectedIndex = "-1"
            CmBxUchnKlv10s08.SelectedIndex = "-1"
            CmBxUchnKlv10s09.SelectedIndex = "-1"
            CmBxUchnKlv10s10.SelectedIndex = "-1"
            CmBxUchnKlv11s01.SelectedIndex = "-1"
            CmBxUchnKlv11s02.SelectedIndex = "-1"
            CmBxUchnKlv11s03.SelectedIndex = "-1"
            CmBxUchnKlv11s04.SelectedIndex = "-1"
            CmBxUchnKlv11s05.SelectedIndex = "-1"
            CmBxUchnKlv11s06.SelectedIndex = "-1"
            CmBxUchnKlv11s07.SelectedIndex = "-1"
            CmBxUchnKlv11s08.SelectedIndex = "-1"
            CmBxUchnKlv11s09.SelectedIndex = "-1"
            CmBxUchnKlv11s10.SelectedIndex = "-1"
            ' CmBxUchnKlv12s05 is the branch's last assignment. The If then ends, the ElseIf is
            ' skipped, and the method returns with every teacher and count combo box at -1.
            CmBxUchnKlv12s01.SelectedIndex = "-1"
            CmBxUchnKlv12s02.SelectedIndex = "-1"
            CmBxUchnKlv12s03.SelectedIndex = "-1"
            CmBxUchnKlv12s04.SelectedIndex = "-1"
            CmBxUchnKlv12s05.SelectedIndex = "-1"
        ElseIf FirstOpenMe = 1 Then

            ' Each row of ListBoxKlassy is one saved class. This branch does not clear anything
            ' first, so a class missing from ListBoxKlassy keeps whatever its controls held
            ' before. An empty ListBoxKlassy makes the loop run zero times and leaves the whole
            ' grid untouched. The bound is read once at loop entry, so the row count must not
            ' change while the loop runs.
            For i As Integer = 0 To (ListBoxKlassy.Items.Count - 1)
                ' Selecting row i is what makes ListBoxKlassy.Text on the next line report that
                ' row's class name, because a ListBox's Text gives the text of its selected item.
                ' The match below therefore sees the class on row i only while row i is the row
                ' that Text reports. SetSelected throws ArgumentException when the list box's
                ' SelectionMode is None, so ListBoxKlassy must allow selection. Each call also
                ' raises SelectedIndexChanged, so handlers on that list box run once per saved
                ' class.
                ListBoxKlassy.SetSelected(i, True)
                ' Under Mono the other lists bound to the same table do not follow, so row i is
                ' selected in them too.
                ListBoxPrepody.SetSelected(i, True)
                ' The three list boxes are read by position only, so row i in each of them must
                ' describe the same class. No key links them. ListBoxPrepody and ListBoxUchnKolvo
                ' must each have at least as many rows as ListBoxKlassy. Otherwise SetSelected
                ' throws ArgumentOutOfRangeException at the first i past their end, leaving the
                ' classes already processed filled and the rest untouched. Selecting row i in all
                ' three is what makes their Text report row i's teacher and count in the case
                ' below.
                ListBoxUchnKolvo.SetSelected(i, True)

                ' The class name must equal one of the case strings: a grade number followed by
                ' one capital Cyrillic letter, with no spaces. A name that matches no case, such
                ' as "13А" or "5Л", falls through because there is no Case Else, and it changes
                ' nothing. If the same class appears on two rows, the later row's teacher and
                ' count overwrite the earlier ones.
                Select Case ListBoxKlassy.Text
                    ' The letter picks the suffix in alphabetical order, with no Й: А=s01, Б=s02,
                    ' В=s03, Г=s04, Д=s05, Е=s06, Ж=s07, З=s08, И=s09, К=s10. For example, "7З"
                    ' drives RBtt7s08, CmBxPrepod7s08 and CmBxUchnKlv7s08.
                    Case Is = "0А"
                        ' The RBtt control is checked before the two combo boxes are filled. Any
                        ' handler its CheckedChanged event triggers therefore runs while that
                        ' class's teacher and count still hold their earlier values. Reordering
                        ' these three lines changes what such a handler sees.
                        RBtt0s01.Checked = True
                        ' ListBoxPrepody.Text and ListBoxUchnKolvo.Text are read here, but nothing
                        ' in this method selects a row in those two list boxes. They must already
                        ' show the teacher and pupil count that belong to the class selected on
                        ' row i at the moment this line runs. FindString returns the index of the
                        ' first item whose text starts with the given string, ignoring case, or -1
                        ' when no item does. A teacher missing from the combo box therefore leaves
                        ' it with no selection, and the assignment never throws. The match is by
                        ' prefix, not by whole text: if the items are "25" then "2", a stored "2"
                        ' selects index 0, which is "25".
                        CmBxPrepod0s01.SelectedIndex = CmBxPrepod0s01.FindString(ListBoxPrepody.Text)
                        ' The pupil count is looked up the same way as the teacher, with the same
                        ' prefix and case-insensitive matching. A count that is not in the combo
                        ' box leaves it with no selection.
                        CmBxUchnKlv0s01.SelectedIndex = CmBxUchnKlv0s01.FindString(ListBoxUchnKolvo.Text)
                    ' A list box's Text reports its first selected item. The match therefore
                    ' follows row i only when selecting row i drops the earlier selection, as it
                    ' does in single-selection mode. Worked trace: if row 3 of ListBoxKlassy holds
                    ' "0Б", then on i = 3 this case fills RBtt0s02, CmBxPrepod0s02 and
                    ' CmBxUchnKlv0s02 from row 3 of the other two lists.
                    Case Is = "0Б"
                        RBtt0s02.Checked = True
                        CmBxPrepod0s02.SelectedIndex = CmBxPrepod0s02.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv0s02.SelectedIndex = CmBxUchnKlv0s02.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "0В"
                        RBtt0s03.Checked = True
                        CmBxPrepod0s03.SelectedIndex = CmBxPrepod0s03.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv0s03.SelectedIndex = CmBxUchnKlv0s03.FindString(ListBoxUchnKolvo.Text)
                    ' Select Case evaluates ListBoxKlassy.Text once per row and tests the cases
                    ' from the top, stopping at the first equal string. No two case strings are
                    ' equal, so the order of the cases never changes which controls are filled. It
                    ' only sets how many comparisons come first: a row holding "12Д", the 120th
                    ' case, is compared with the 119 cases before it.
                    Case Is = "0Г"
                        RBtt0s04.Checked = True
                        CmBxPrepod0s04.SelectedIndex = CmBxPrepod0s04.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv0s04.SelectedIndex = CmBxUchnKlv0s04.FindString(ListBoxUchnKolvo.Text)
                    ' "0Д" is the last grade 0 case. A saved "0Е", or any later letter in grade 0,
                    ' matches nothing, because grade 0 has controls only up to s05.
                    Case Is = "0Д"
                        RBtt0s05.Checked = True
                        CmBxPrepod0s05.SelectedIndex = CmBxPrepod0s05.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv0s05.SelectedIndex = CmBxUchnKlv0s05.FindString(ListBoxUchnKolvo.Text)
                    ' Case Is = compares by the file's Option Compare setting, so that setting
                    ' decides whether a lower-case "1а" matches "1А". A letter from another
                    ' alphabet that looks the same is a different character, and under either
                    ' setting it matches no case.
                    Case Is = "1А"
                        RBtt1s01.Checked = True
                        CmBxPrepod1s01.SelectedIndex = CmBxPrepod1s01.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv1s01.SelectedIndex = CmBxUchnKlv1s01.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "1Б"
                        RBtt1s02.Checked = True
                        CmBxPrepod1s02.SelectedIndex = CmBxPrepod1s02.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv1s02.SelectedIndex = CmBxUchnKlv1s02.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "1В"
                        RBtt1s03.Checked = True
                        CmBxPrepod1s03.SelectedIndex = CmBxPrepod1s03.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv1s03.SelectedIndex = CmBxUchnKlv1s03.FindString(ListBoxUchnKolvo.Text)
                    ' Worked example: if CmBxUchnKlv1s04 holds "20", "25" and "30" and row i of
                    ' ListBoxUchnKolvo reads "25", FindString returns 1 and "25" is selected. If
                    ' the row reads "3", the prefix match returns 2 and "30" is selected. If the
                    ' row reads "40", the result is -1 and the box is left with no selection.
                    Case Is = "1Г"
                        RBtt1s04.Checked = True
                        CmBxPrepod1s04.SelectedIndex = CmBxPrepod1s04.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv1s04.SelectedIndex = CmBxUchnKlv1s04.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "1Д"
                        RBtt1s05.Checked = True
                        CmBxPrepod1s05.SelectedIndex = CmBxPrepod1s05.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv1s05.SelectedIndex = CmBxUchnKlv1s05.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "1Е"
                        RBtt1s06.Checked = True
                        CmBxPrepod1s06.SelectedIndex = CmBxPrepod1s06.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv1s06.SelectedIndex = CmBxUchnKlv1s06.FindString(ListBoxUchnKolvo.Text)
                    ' FindString runs before the assignment and always searches from the first
                    ' item. The box's current selection does not narrow the search or change its
                    ' result.
                    Case Is = "1Ж"
                        RBtt1s07.Checked = True
                        CmBxPrepod1s07.SelectedIndex = CmBxPrepod1s07.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv1s07.SelectedIndex = CmBxUchnKlv1s07.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "1З"
                        RBtt1s08.Checked = True
                        CmBxPrepod1s08.SelectedIndex = CmBxPrepod1s08.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv1s08.SelectedIndex = CmBxUchnKlv1s08.FindString(ListBoxUchnKolvo.Text)
                    ' FindString on a combo box with no items returns -1. A class whose teacher or
                    ' count box was never filled therefore ends up with no selection rather than
                    ' an error.
                    Case Is = "1И"
                        RBtt1s09.Checked = True
                        CmBxPrepod1s09.SelectedIndex = CmBxPrepod1s09.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv1s09.SelectedIndex = CmBxUchnKlv1s09.FindString(ListBoxUchnKolvo.Text)
                    ' К is the tenth letter in this sequence, so it maps to s10. Grades 0 and 12
                    ' stop at Д, which maps to s05.
                    Case Is = "1К"
                        ' No case ever sets an RBtt control to False. A control checked by an
                        ' earlier call stays checked even when its class is missing from
                        ' ListBoxKlassy this time, because this branch only turns controls on.
                        RBtt1s10.Checked = True
                        CmBxPrepod1s10.SelectedIndex = CmBxPrepod1s10.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv1s10.SelectedIndex = CmBxUchnKlv1s10.FindString(ListBoxUchnKolvo.Text)
                    ' Grade 2 repeats grade 1's ten cases with the prefix 2. A row "2Д" fills
                    ' RBtt2s05, CmBxPrepod2s05 and CmBxUchnKlv2s05, because the fifth letter maps
                    ' to s05 in every grade.
                    Case Is = "2А"
                        RBtt2s01.Checked = True
                        CmBxPrepod2s01.SelectedIndex = CmBxPrepod2s01.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv2s01.SelectedIndex = CmBxUchnKlv2s01.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "2Б"
                        RBtt2s02.Checked = True
                        CmBxPrepod2s02.SelectedIndex = CmBxPrepod2s02.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv2s02.SelectedIndex = CmBxUchnKlv2s02.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "2В"
                        RBtt2s03.Checked = True
                        CmBxPrepod2s03.SelectedIndex = CmBxPrepod2s03.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv2s03.SelectedIndex = CmBxUchnKlv2s03.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "2Г"
                        RBtt2s04.Checked = True
                        CmBxPrepod2s04.SelectedIndex = CmBxPrepod2s04.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv2s04.SelectedIndex = CmBxUchnKlv2s04.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "2Д"
                        RBtt2s05.Checked = True
                        CmBxPrepod2s05.SelectedIndex = CmBxPrepod2s05.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv2s05.SelectedIndex = CmBxUchnKlv2s05.FindString(ListBoxUchnKolvo.Text)
                    ' ListBoxPrepody.Text and ListBoxUchnKolvo.Text are read inside each case,
                    ' after the RBtt assignment. A CheckedChanged handler that moved the selection
                    ' of either list box would therefore change what is looked up for this same
                    ' class.
                    Case Is = "2Е"
                        RBtt2s06.Checked = True
                        CmBxPrepod2s06.SelectedIndex = CmBxPrepod2s06.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv2s06.SelectedIndex = CmBxUchnKlv2s06.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "2Ж"
                        RBtt2s07.Checked = True
                        CmBxPrepod2s07.SelectedIndex = CmBxPrepod2s07.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv2s07.SelectedIndex = CmBxUchnKlv2s07.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "2З"
                        RBtt2s08.Checked = True
                        CmBxPrepod2s08.SelectedIndex = CmBxPrepod2s08.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv2s08.SelectedIndex = CmBxUchnKlv2s08.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "2И"
                        RBtt2s09.Checked = True
                        CmBxPrepod2s09.SelectedIndex = CmBxPrepod2s09.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv2s09.SelectedIndex = CmBxUchnKlv2s09.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "2К"
                        RBtt2s10.Checked = True
                        CmBxPrepod2s10.SelectedIndex = CmBxPrepod2s10.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv2s10.SelectedIndex = CmBxUchnKlv2s10.FindString(ListBoxUchnKolvo.Text)
                    ' Grade 3 maps letters to suffixes exactly as grade 1 does, so "3В" fills the
                    ' s03 controls. No s11 names exist in this file. Supporting an eleventh letter
                    ' would need a new case in each grade here, an s11 control on the form, and a
                    ' line in the clearing branch.
                    Case Is = "3А"
                        RBtt3s01.Checked = True
                        CmBxPrepod3s01.SelectedIndex = CmBxPrepod3s01.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv3s01.SelectedIndex = CmBxUchnKlv3s01.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "3Б"
                        RBtt3s02.Checked = True
                        CmBxPrepod3s02.SelectedIndex = CmBxPrepod3s02.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv3s02.SelectedIndex = CmBxUchnKlv3s02.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "3В"
                        RBtt3s03.Checked = True
                        CmBxPrepod3s03.SelectedIndex = CmBxPrepod3s03.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv3s03.SelectedIndex = CmBxUchnKlv3s03.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "3Г"
                        RBtt3s04.Checked = True
                        CmBxPrepod3s04.SelectedIndex = CmBxPrepod3s04.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv3s04.SelectedIndex = CmBxUchnKlv3s04.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "3Д"
                        RBtt3s05.Checked = True
                        CmBxPrepod3s05.SelectedIndex = CmBxPrepod3s05.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv3s05.SelectedIndex = CmBxUchnKlv3s05.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "3Е"
                        RBtt3s06.Checked = True
                        CmBxPrepod3s06.SelectedIndex = CmBxPrepod3s06.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv3s06.SelectedIndex = CmBxUchnKlv3s06.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "3Ж"
                        RBtt3s07.Checked = True
                        CmBxPrepod3s07.SelectedIndex = CmBxPrepod3s07.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv3s07.SelectedIndex = CmBxUchnKlv3s07.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "3З"
                        RBtt3s08.Checked = True
                        CmBxPrepod3s08.SelectedIndex = CmBxPrepod3s08.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv3s08.SelectedIndex = CmBxUchnKlv3s08.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "3И"
                        RBtt3s09.Checked = True
                        CmBxPrepod3s09.SelectedIndex = CmBxPrepod3s09.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv3s09.SelectedIndex = CmBxUchnKlv3s09.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "3К"
                        RBtt3s10.Checked = True
                        CmBxPrepod3s10.SelectedIndex = CmBxPrepod3s10.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv3s10.SelectedIndex = CmBxUchnKlv3s10.FindString(ListBoxUchnKolvo.Text)
                    ' Reading Text does not change ListBoxPrepody or ListBoxUchnKolvo. Only their
                    ' selected row moves on each iteration, so the saved values are still intact
                    ' after this branch, with the selection left on the last row.
                    Case Is = "4А"
                        RBtt4s01.Checked = True
                        CmBxPrepod4s01.SelectedIndex = CmBxPrepod4s01.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv4s01.SelectedIndex = CmBxUchnKlv4s01.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "4Б"
                        RBtt4s02.Checked = True
                        CmBxPrepod4s02.SelectedIndex = CmBxPrepod4s02.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv4s02.SelectedIndex = CmBxUchnKlv4s02.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "4В"
                        RBtt4s03.Checked = True
                        CmBxPrepod4s03.SelectedIndex = CmBxPrepod4s03.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv4s03.SelectedIndex = CmBxUchnKlv4s03.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "4Г"
                        RBtt4s04.Checked = True
                        CmBxPrepod4s04.SelectedIndex = CmBxPrepod4s04.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv4s04.SelectedIndex = CmBxUchnKlv4s04.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "4Д"
                        RBtt4s05.Checked = True
                        CmBxPrepod4s05.SelectedIndex = CmBxPrepod4s05.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv4s05.SelectedIndex = CmBxUchnKlv4s05.FindString(ListBoxUchnKolvo.Text)
                    ' Е is the sixth letter of the sequence and maps to s06. No s06 controls exist
                    ' for grades 0 and 12, which is why their cases stop at Д.
                    Case Is = "4Е"
                        RBtt4s06.Checked = True
                        CmBxPrepod4s06.SelectedIndex = CmBxPrepod4s06.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv4s06.SelectedIndex = CmBxUchnKlv4s06.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "4Ж"
                        RBtt4s07.Checked = True
                        CmBxPrepod4s07.SelectedIndex = CmBxPrepod4s07.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv4s07.SelectedIndex = CmBxUchnKlv4s07.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "4З"
                        RBtt4s08.Checked = True
                        CmBxPrepod4s08.SelectedIndex = CmBxPrepod4s08.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv4s08.SelectedIndex = CmBxUchnKlv4s08.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "4И"
                        RBtt4s09.Checked = True
                        CmBxPrepod4s09.SelectedIndex = CmBxPrepod4s09.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv4s09.SelectedIndex = CmBxUchnKlv4s09.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "4К"
                        RBtt4s10.Checked = True
                        CmBxPrepod4s10.SelectedIndex = CmBxPrepod4s10.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv4s10.SelectedIndex = CmBxUchnKlv4s10.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "5А"
                        RBtt5s01.Checked = True
                        CmBxPrepod5s01.SelectedIndex = CmBxPrepod5s01.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv5s01.SelectedIndex = CmBxUchnKlv5s01.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "5Б"
                        RBtt5s02.Checked = True
                        CmBxPrepod5s02.SelectedIndex = CmBxPrepod5s02.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv5s02.SelectedIndex = CmBxUchnKlv5s02.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "5В"
                        RBtt5s03.Checked = True
                        CmBxPrepod5s03.SelectedIndex = CmBxPrepod5s03.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv5s03.SelectedIndex = CmBxUchnKlv5s03.FindString(ListBoxUchnKolvo.Text)
                    ' Worked trace for "5Г": Г is the fourth letter of the sequence, so this case
                    ' fills RBtt5s04, CmBxPrepod5s04 and CmBxUchnKlv5s04 with the teacher and
                    ' count from the same row.
                    Case Is = "5Г"
                        RBtt5s04.Checked = True
                        CmBxPrepod5s04.SelectedIndex = CmBxPrepod5s04.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv5s04.SelectedIndex = CmBxUchnKlv5s04.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "5Д"
                        RBtt5s05.Checked = True
                        CmBxPrepod5s05.SelectedIndex = CmBxPrepod5s05.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv5s05.SelectedIndex = CmBxUchnKlv5s05.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "5Е"
                        RBtt5s06.Checked = True
                        CmBxPrepod5s06.SelectedIndex = CmBxPrepod5s06.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv5s06.SelectedIndex = CmBxUchnKlv5s06.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "5Ж"
                        RBtt5s07.Checked = True
                        CmBxPrepod5s07.SelectedIndex = CmBxPrepod5s07.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv5s07.SelectedIndex = CmBxUchnKlv5s07.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "5З"
                        RBtt5s08.Checked = True
                        CmBxPrepod5s08.SelectedIndex = CmBxPrepod5s08.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv5s08.SelectedIndex = CmBxUchnKlv5s08.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "5И"
                        RBtt5s09.Checked = True
                        CmBxPrepod5s09.SelectedIndex = CmBxPrepod5s09.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv5s09.SelectedIndex = CmBxUchnKlv5s09.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "5К"
                        RBtt5s10.Checked = True
                        CmBxPrepod5s10.SelectedIndex = CmBxPrepod5s10.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv5s10.SelectedIndex = CmBxUchnKlv5s10.FindString(ListBoxUchnKolvo.Text)
                    ' Teacher lookups also match by prefix and ignore case. Suppose one teacher's
                    ' text in CmBxPrepod6s01 begins with another's. A stored shorter text then
                    ' selects whichever of the two comes first in the item list.
                    Case Is = "6А"
                        RBtt6s01.Checked = True
                        CmBxPrepod6s01.SelectedIndex = CmBxPrepod6s01.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv6s01.SelectedIndex = CmBxUchnKlv6s01.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "6Б"
                        RBtt6s02.Checked = True
                        CmBxPrepod6s02.SelectedIndex = CmBxPrepod6s02.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv6s02.SelectedIndex = CmBxUchnKlv6s02.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "6В"
                        RBtt6s03.Checked = True
                        CmBxPrepod6s03.SelectedIndex = CmBxPrepod6s03.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv6s03.SelectedIndex = CmBxUchnKlv6s03.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "6Г"
                        RBtt6s04.Checked = True
                        CmBxPrepod6s04.SelectedIndex = CmBxPrepod6s04.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv6s04.SelectedIndex = CmBxUchnKlv6s04.FindString(ListBoxUchnKolvo.Text)
                    ' The three writes in a case do not depend on each other. A teacher text that
                    ' matches no item of CmBxPrepod6s05 leaves that box at -1, but RBtt6s05 is
                    ' still checked and the count is still looked up and set.
                    Case Is = "6Д"
                        RBtt6s05.Checked = True
                        CmBxPrepod6s05.SelectedIndex = CmBxPrepod6s05.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv6s05.SelectedIndex = CmBxUchnKlv6s05.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "6Е"
                        RBtt6s06.Checked = True
                        CmBxPrepod6s06.SelectedIndex = CmBxPrepod6s06.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv6s06.SelectedIndex = CmBxUchnKlv6s06.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "6Ж"
                        RBtt6s07.Checked = True
                        CmBxPrepod6s07.SelectedIndex = CmBxPrepod6s07.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv6s07.SelectedIndex = CmBxUchnKlv6s07.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "6З"
                        RBtt6s08.Checked = True
                        CmBxPrepod6s08.SelectedIndex = CmBxPrepod6s08.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv6s08.SelectedIndex = CmBxUchnKlv6s08.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "6И"
                        RBtt6s09.Checked = True
                        CmBxPrepod6s09.SelectedIndex = CmBxPrepod6s09.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv6s09.SelectedIndex = CmBxUchnKlv6s09.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "6К"
                        RBtt6s10.Checked = True
                        CmBxPrepod6s10.SelectedIndex = CmBxPrepod6s10.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv6s10.SelectedIndex = CmBxUchnKlv6s10.FindString(ListBoxUchnKolvo.Text)
                    ' FindString returns either -1 or the index of an existing item. These
                    ' assignments therefore stay inside the range that SelectedIndex accepts and
                    ' do not throw ArgumentOutOfRangeException.
                    Case Is = "7А"
                        RBtt7s01.Checked = True
                        CmBxPrepod7s01.SelectedIndex = CmBxPrepod7s01.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv7s01.SelectedIndex = CmBxUchnKlv7s01.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "7Б"
                        RBtt7s02.Checked = True
                        CmBxPrepod7s02.SelectedIndex = CmBxPrepod7s02.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv7s02.SelectedIndex = CmBxUchnKlv7s02.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "7В"
                        RBtt7s03.Checked = True
                        CmBxPrepod7s03.SelectedIndex = CmBxPrepod7s03.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv7s03.SelectedIndex = CmBxUchnKlv7s03.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "7Г"
                        RBtt7s04.Checked = True
                        CmBxPrepod7s04.SelectedIndex = CmBxPrepod7s04.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv7s04.SelectedIndex = CmBxUchnKlv7s04.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "7Д"
                        RBtt7s05.Checked = True
                        CmBxPrepod7s05.SelectedIndex = CmBxPrepod7s05.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv7s05.SelectedIndex = CmBxUchnKlv7s05.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "7Е"
                        RBtt7s06.Checked = True
                        CmBxPrepod7s06.SelectedIndex = CmBxPrepod7s06.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv7s06.SelectedIndex = CmBxUchnKlv7s06.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "7Ж"
                        RBtt7s07.Checked = True
                        CmBxPrepod7s07.SelectedIndex = CmBxPrepod7s07.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv7s07.SelectedIndex = CmBxUchnKlv7s07.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "7З"
                        RBtt7s08.Checked = True
                        CmBxPrepod7s08.SelectedIndex = CmBxPrepod7s08.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv7s08.SelectedIndex = CmBxUchnKlv7s08.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "7И"
                        RBtt7s09.Checked = True
                        CmBxPrepod7s09.SelectedIndex = CmBxPrepod7s09.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv7s09.SelectedIndex = CmBxUchnKlv7s09.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "7К"
                        RBtt7s10.Checked = True
                        CmBxPrepod7s10.SelectedIndex = CmBxPrepod7s10.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv7s10.SelectedIndex = CmBxUchnKlv7s10.FindString(ListBoxUchnKolvo.Text)
                    ' Each matched row costs three SetSelected calls and three control writes: one
                    ' Checked and two SelectedIndex. With 30 saved classes the loop makes 90
                    ' SetSelected calls and 90 writes.
                    Case Is = "8А"
                        RBtt8s01.Checked = True
                        CmBxPrepod8s01.SelectedIndex = CmBxPrepod8s01.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv8s01.SelectedIndex = CmBxUchnKlv8s01.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "8Б"
                        RBtt8s02.Checked = True
                        CmBxPrepod8s02.SelectedIndex = CmBxPrepod8s02.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv8s02.SelectedIndex = CmBxUchnKlv8s02.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "8В"
                        RBtt8s03.Checked = True
                        CmBxPrepod8s03.SelectedIndex = CmBxPrepod8s03.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv8s03.SelectedIndex = CmBxUchnKlv8s03.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "8Г"
                        RBtt8s04.Checked = True
                        CmBxPrepod8s04.SelectedIndex = CmBxPrepod8s04.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv8s04.SelectedIndex = CmBxUchnKlv8s04.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "8Д"
                        RBtt8s05.Checked = True
                        CmBxPrepod8s05.SelectedIndex = CmBxPrepod8s05.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv8s05.SelectedIndex = CmBxUchnKlv8s05.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "8Е"
                        RBtt8s06.Checked = True
                        CmBxPrepod8s06.SelectedIndex = CmBxPrepod8s06.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv8s06.SelectedIndex = CmBxUchnKlv8s06.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "8Ж"
                        RBtt8s07.Checked = True
                        CmBxPrepod8s07.SelectedIndex = CmBxPrepod8s07.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv8s07.SelectedIndex = CmBxUchnKlv8s07.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "8З"
                        RBtt8s08.Checked = True
                        CmBxPrepod8s08.SelectedIndex = CmBxPrepod8s08.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv8s08.SelectedIndex = CmBxUchnKlv8s08.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "8И"
                        RBtt8s09.Checked = True
                        CmBxPrepod8s09.SelectedIndex = CmBxPrepod8s09.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv8s09.SelectedIndex = CmBxUchnKlv8s09.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "8К"
                        RBtt8s10.Checked = True
                        CmBxPrepod8s10.SelectedIndex = CmBxPrepod8s10.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv8s10.SelectedIndex = CmBxUchnKlv8s10.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "9А"
                        RBtt9s01.Checked = True
                        CmBxPrepod9s01.SelectedIndex = CmBxPrepod9s01.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv9s01.SelectedIndex = CmBxUchnKlv9s01.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "9Б"
                        RBtt9s02.Checked = True
                        CmBxPrepod9s02.SelectedIndex = CmBxPrepod9s02.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv9s02.SelectedIndex = CmBxUchnKlv9s02.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "9В"
                        RBtt9s03.Checked = True
                        CmBxPrepod9s03.SelectedIndex = CmBxPrepod9s03.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv9s03.SelectedIndex = CmBxUchnKlv9s03.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "9Г"
                        RBtt9s04.Checked = True
                        CmBxPrepod9s04.SelectedIndex = CmBxPrepod9s04.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv9s04.SelectedIndex = CmBxUchnKlv9s04.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "9Д"
                        RBtt9s05.Checked = True
                        CmBxPrepod9s05.SelectedIndex = CmBxPrepod9s05.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv9s05.SelectedIndex = CmBxUchnKlv9s05.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "9Е"
                        RBtt9s06.Checked = True
                        CmBxPrepod9s06.SelectedIndex = CmBxPrepod9s06.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv9s06.SelectedIndex = CmBxUchnKlv9s06.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "9Ж"
                        RBtt9s07.Checked = True
                        CmBxPrepod9s07.SelectedIndex = CmBxPrepod9s07.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv9s07.SelectedIndex = CmBxUchnKlv9s07.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "9З"
                        RBtt9s08.Checked = True
                        CmBxPrepod9s08.SelectedIndex = CmBxPrepod9s08.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv9s08.SelectedIndex = CmBxUchnKlv9s08.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "9И"
                        RBtt9s09.Checked = True
                        CmBxPrepod9s09.SelectedIndex = CmBxPrepod9s09.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv9s09.SelectedIndex = CmBxUchnKlv9s09.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "9К"
                        RBtt9s10.Checked = True
                        CmBxPrepod9s10.SelectedIndex = CmBxPrepod9s10.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv9s10.SelectedIndex = CmBxUchnKlv9s10.FindString(ListBoxUchnKolvo.Text)
                    ' Two-digit grades follow the same pattern as single-digit ones. Each case
                    ' compares whole strings, so "10А" and "1А" select different controls.
                    Case Is = "10А"
                        ' Worked trace: a row "10А" is tested against the 95 cases above it, 5 for
                        ' grade 0 and 90 for grades 1 to 9. It equals none of them, matches here,
                        ' and fills the grade 10 controls with suffix s01.
                        RBtt10s01.Checked = True
                        CmBxPrepod10s01.SelectedIndex = CmBxPrepod10s01.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv10s01.SelectedIndex = CmBxUchnKlv10s01.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "10Б"
                        RBtt10s02.Checked = True
                        CmBxPrepod10s02.SelectedIndex = CmBxPrepod10s02.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv10s02.SelectedIndex = CmBxUchnKlv10s02.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "10В"
                        RBtt10s03.Checked = True
                        CmBxPrepod10s03.SelectedIndex = CmBxPrepod10s03.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv10s03.SelectedIndex = CmBxUchnKlv10s03.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "10Г"
                        RBtt10s04.Checked = True
                        CmBxPrepod10s04.SelectedIndex = CmBxPrepod10s04.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv10s04.SelectedIndex = CmBxUchnKlv10s04.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "10Д"
                        RBtt10s05.Checked = True
                        CmBxPrepod10s05.SelectedIndex = CmBxPrepod10s05.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv10s05.SelectedIndex = CmBxUchnKlv10s05.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "10Е"
                        RBtt10s06.Checked = True
                        CmBxPrepod10s06.SelectedIndex = CmBxPrepod10s06.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv10s06.SelectedIndex = CmBxUchnKlv10s06.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "10Ж"
                        RBtt10s07.Checked = True
                        CmBxPrepod10s07.SelectedIndex = CmBxPrepod10s07.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv10s07.SelectedIndex = CmBxUchnKlv10s07.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "10З"
                        RBtt10s08.Checked = True
                        CmBxPrepod10s08.SelectedIndex = CmBxPrepod10s08.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv10s08.SelectedIndex = CmBxUchnKlv10s08.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "10И"
                        RBtt10s09.Checked = True
                        CmBxPrepod10s09.SelectedIndex = CmBxPrepod10s09.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv10s09.SelectedIndex = CmBxUchnKlv10s09.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "10К"
                        RBtt10s10.Checked = True
                        CmBxPrepod10s10.SelectedIndex = CmBxPrepod10s10.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv10s10.SelectedIndex = CmBxUchnKlv10s10.FindString(ListBoxUchnKolvo.Text)
                    ' Grade 11 has the full ten cases, А to К, like grades 1 to 10. Only grades 0
                    ' and 12 are cut to five.
                    Case Is = "11А"
                        RBtt11s01.Checked = True
                        CmBxPrepod11s01.SelectedIndex = CmBxPrepod11s01.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv11s01.SelectedIndex = CmBxUchnKlv11s01.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "11Б"
                        RBtt11s02.Checked = True
                        CmBxPrepod11s02.SelectedIndex = CmBxPrepod11s02.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv11s02.SelectedIndex = CmBxUchnKlv11s02.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "11В"
                        RBtt11s03.Checked = True
                        CmBxPrepod11s03.SelectedIndex = CmBxPrepod11s03.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv11s03.SelectedIndex = CmBxUchnKlv11s03.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "11Г"
                        RBtt11s04.Checked = True
                        CmBxPrepod11s04.SelectedIndex = CmBxPrepod11s04.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv11s04.SelectedIndex = CmBxUchnKlv11s04.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "11Д"
                        RBtt11s05.Checked = True
                        CmBxPrepod11s05.SelectedIndex = CmBxPrepod11s05.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv11s05.SelectedIndex = CmBxUchnKlv11s05.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "11Е"
                        RBtt11s06.Checked = True
                        CmBxPrepod11s06.SelectedIndex = CmBxPrepod11s06.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv11s06.SelectedIndex = CmBxUchnKlv11s06.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "11Ж"
                        RBtt11s07.Checked = True
                        CmBxPrepod11s07.SelectedIndex = CmBxPrepod11s07.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv11s07.SelectedIndex = CmBxUchnKlv11s07.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "11З"
                        RBtt11s08.Checked = True
                        CmBxPrepod11s08.SelectedIndex = CmBxPrepod11s08.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv11s08.SelectedIndex = CmBxUchnKlv11s08.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "11И"
                        RBtt11s09.Checked = True
                        CmBxPrepod11s09.SelectedIndex = CmBxPrepod11s09.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv11s09.SelectedIndex = CmBxUchnKlv11s09.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "11К"
                        RBtt11s10.Checked = True
                        CmBxPrepod11s10.SelectedIndex = CmBxPrepod11s10.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv11s10.SelectedIndex = CmBxUchnKlv11s10.FindString(ListBoxUchnKolvo.Text)
                    ' Grade 12 has cases only for А to Д, matching the five controls cleared in
                    ' the other branch. A saved "12Е" matches no case and is ignored.
                    Case Is = "12А"
                        ' Grade 12's cases take positions 116 to 120 in the Select Case. A row
                        ' that matches here has already failed the comparisons with all 115
                        ' earlier cases.
                        RBtt12s01.Checked = True
                        CmBxPrepod12s01.SelectedIndex = CmBxPrepod12s01.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv12s01.SelectedIndex = CmBxUchnKlv12s01.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "12Б"
                        RBtt12s02.Checked = True
                        CmBxPrepod12s02.SelectedIndex = CmBxPrepod12s02.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv12s02.SelectedIndex = CmBxUchnKlv12s02.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "12В"
                        RBtt12s03.Checked = True
                        CmBxPrepod12s03.SelectedIndex = CmBxPrepod12s03.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv12s03.SelectedIndex = CmBxUchnKlv12s03.FindString(ListBoxUchnKolvo.Text)
                    Case Is = "12Г"
                        RBtt12s04.Checked = True
                        CmBxPrepod12s04.SelectedIndex = CmBxPrepod12s04.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv12s04.SelectedIndex = CmBxUchnKlv12s04.FindString(ListBoxUchnKolvo.Text)
                    ' When the last row has been handled, row Count - 1 stays selected in all
                    ' three list boxes. After the method returns, their Text reports the last
                    ' saved class, its teacher and its count.
                    Case Is = "12Д"
                        RBtt12s05.Checked = True
                        CmBxPrepod12s05.SelectedIndex = CmBxPrepod12s05.FindString(ListBoxPrepody.Text)
                        CmBxUchnKlv12s05.SelectedIndex = CmBxUchnKlv12s05.FindString(ListBoxUchnKolvo.Text)

                End Select

            Next

        End If

    End Sub

End Class
