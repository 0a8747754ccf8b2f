Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Отключение комбобоксов в настрйках года
    ''' </summary>
    Private Sub ProcPrepodComboOFF()
        ' Sets Enabled to False on every teacher combo box, one per class, for grades 0 to 12.
        ' Nothing here turns them back on, so the settings stay locked until other code sets
        ' Enabled to True. Disabling an already disabled control changes nothing, so a second call
        ' is harmless, and the order of the lines carries no meaning.
        Me.CmBxPrepod0s01.Enabled = False
        ' Disabling only blocks the user. The combo box keeps its Items and any entry already
        ' selected, so code that later reads SelectedItem or Text from these teacher boxes still
        ' gets what was chosen before the lock.
        Me.CmBxPrepod0s02.Enabled = False
        Me.CmBxPrepod0s03.Enabled = False
        Me.CmBxPrepod0s04.Enabled = False
        Me.CmBxPrepod0s05.Enabled = False
        ' Grades 1 through 11 each have ten slots, 01 to 10.
        Me.CmBxPrepod1s01.Enabled = False
        ' Each slot number has two digits, and the letter s separates the grade from the slot.
        ' That keeps CmBxPrepod1s01 (grade 1, slot 01) distinct from CmBxPrepod11s01 (grade 11,
        ' slot 01).
        Me.CmBxPrepod1s02.Enabled = False
        Me.CmBxPrepod1s03.Enabled = False
        Me.CmBxPrepod1s04.Enabled = False
        Me.CmBxPrepod1s05.Enabled = False
        Me.CmBxPrepod1s06.Enabled = False
        Me.CmBxPrepod1s07.Enabled = False
        Me.CmBxPrepod1s08.Enabled = False
        Me.CmBxPrepod1s09.Enabled = False
        Me.CmBxPrepod1s10.Enabled = False
        Me.CmBxPrepod2s01.Enabled = False
        Me.CmBxPrepod2s02.Enabled = False
        Me.CmBxPrepod2s03.Enabled = False
        Me.CmBxPrepod2s04.Enabled = False
        Me.CmBxPrepod2s05.Enabled = False
        Me.CmBxPrepod2s06.Enabled = False
        Me.CmBxPrepod2s07.Enabled = False
        Me.CmBxPrepod2s08.Enabled = False
        Me.CmBxPrepod2s09.Enabled = False
        Me.CmBxPrepod2s10.Enabled = False
        ' Code can still change these boxes while they are disabled. Setting SelectedIndex from
        ' code still raises SelectedIndexChanged, so any handler attached to one of these controls
        ' can still run after this method, started by code rather than by the user.
        Me.CmBxPrepod3s01.Enabled = False
        Me.CmBxPrepod3s02.Enabled = False
        Me.CmBxPrepod3s03.Enabled = False
        Me.CmBxPrepod3s04.Enabled = False
        Me.CmBxPrepod3s05.Enabled = False
        Me.CmBxPrepod3s06.Enabled = False
        Me.CmBxPrepod3s07.Enabled = False
        Me.CmBxPrepod3s08.Enabled = False
        Me.CmBxPrepod3s09.Enabled = False
        Me.CmBxPrepod3s10.Enabled = False
        Me.CmBxPrepod4s01.Enabled = False
        Me.CmBxPrepod4s02.Enabled = False
        Me.CmBxPrepod4s03.Enabled = False
        Me.CmBxPrepod4s04.Enabled = False
        Me.CmBxPrepod4s05.Enabled = False
        Me.CmBxPrepod4s06.Enabled = False
        Me.CmBxPrepod4s07.Enabled = False
        Me.CmBxPrepod4s08.Enabled = False
        Me.CmBxPrepod4s09.Enabled = False
        Me.CmBxPrepod4s10.Enabled = False
        Me.CmBxPrepod5s01.Enabled = False
        Me.CmBxPrepod5s02.Enabled = False
        Me.CmBxPrepod5s03.Enabled = False
        Me.CmBxPrepod5s04.Enabled = False
        Me.CmBxPrepod5s05.Enabled = False
        Me.CmBxPrepod5s06.Enabled = False
        Me.CmBxPrepod5s07.Enabled = False
        Me.CmBxPrepod5s08.Enabled = False
        Me.CmBxPrepod5s09.Enabled = False
        Me.CmBxPrepod5s10.Enabled = False
        ' Each ten-slot grade runs from s01 to s10 in order. If a grade's block here has fewer
        ' than ten lines, that slot stays open while the other slots of the same grade are locked.
        Me.CmBxPrepod6s01.Enabled = False
        Me.CmBxPrepod6s02.Enabled = False
        Me.CmBxPrepod6s03.Enabled = False
        Me.CmBxPrepod6s04.Enabled = False
        Me.CmBxPrepod6s05.Enabled = False
        Me.CmBxPrepod6s06.Enabled = False
        Me.CmBxPrepod6s07.Enabled = False
        Me.CmBxPrepod6s08.Enabled = False
        Me.CmBxPrepod6s09.Enabled = False
        Me.CmBxPrepod6s10.Enabled = False
        Me.CmBxPrepod7s01.Enabled = False
        Me.CmBxPrepod7s02.Enabled = False
        Me.CmBxPrepod7s03.Enabled = False
        Me.CmBxPrepod7s04.Enabled = False
        Me.CmBxPrepod7s05.Enabled = False
        Me.CmBxPrepod7s06.Enabled = False
        Me.CmBxPrepod7s07.Enabled = False
        Me.CmBxPrepod7s08.Enabled = False
        Me.CmBxPrepod7s09.Enabled = False
        Me.CmBxPrepod7s10.Enabled = False
        Me.CmBxPrepod8s01.Enabled = False
        Me.CmBxPrepod8s02.Enabled = False
        Me.CmBxPrepod8s03.Enabled = False
        Me.CmBxPrepod8s04.Enabled = False
        Me.CmBxPrepod8s05.Enabled = False
        Me.CmBxPrepod8s06.Enabled = False
        Me.CmBxPrepod8s07.Enabled = False
        Me.CmBxPrepod8s08.Enabled = False
        Me.CmBxPrepod8s09.Enabled = False
        Me.CmBxPrepod8s10.Enabled = False
        Me.CmBxPrepod9s01.Enabled = False
        Me.CmBxPrepod9s02.Enabled = False
        Me.CmBxPrepod9s03.Enabled = False
        Me.CmBxPrepod9s04.Enabled = False
        Me.CmBxPrepod9s05.Enabled = False
        Me.CmBxPrepod9s06.Enabled = False
        Me.CmBxPrepod9s07.Enabled = False
        Me.CmBxPrepod9s08.Enabled = False
        Me.CmBxPrepod9s09.Enabled = False
        Me.CmBxPrepod9s10.Enabled = False
        ' Grade 10 slot 01 is the 96th control disabled here: five for grade 0 plus ten for each
        ' of grades 1 to 9 gives 5 + 90 = 95 before it.
        Me.CmBxPrepod10s01.Enabled = False
        Me.CmBxPrepod10s02.Enabled = False
        Me.CmBxPrepod10s03.Enabled = False
        Me.CmBxPrepod10s04.Enabled = False
        Me.CmBxPrepod10s05.Enabled = False
        Me.CmBxPrepod10s06.Enabled = False
        Me.CmBxPrepod10s07.Enabled = False
        Me.CmBxPrepod10s08.Enabled = False
        Me.CmBxPrepod10s09.Enabled = False
        Me.CmBxPrepod10s10.Enabled = False
        ' Grade 11 is the last ten-slot grade. Its ten lines take the running total from 105 to
        ' 115, leaving five for grade 12.
        Me.CmBxPrepod11s01.Enabled = False
        Me.CmBxPrepod11s02.Enabled = False
        Me.CmBxPrepod11s03.Enabled = False
        Me.CmBxPrepod11s04.Enabled = False
        Me.CmBxPrepod11s05.Enabled = False
        Me.CmBxPrepod11s06.Enabled = False
        Me.CmBxPrepod11s07.Enabled = False
        Me.CmBxPrepod11s08.Enabled = False
        Me.CmBxPrepod11s09.Enabled = False
        Me.CmBxPrepod11s10.Enabled = False
        ' Grade 12 stops at slot 05, the same as grade 0.
        Me.CmBxPrepod12s01.Enabled = False
        Me.CmBxPrepod12s02.Enabled = False
        Me.CmBxPrepod12s03.Enabled = False
        Me.CmBxPrepod12s04.Enabled = False
        ' This last teacher line makes the sum 5 + 110 + 5 = 120. The method returns nothing and
        ' changes only the Enabled flags, so callers have nothing to undo apart from turning the
        ' boxes back on.
        Me.CmBxPrepod12s05.Enabled = False
    End Sub

    ''' <summary>
    ''' Отключение комбобоксов в настрйках года
    ''' </summary>
    Private Sub ProcUchnKolvoComboOFF()
        ' Disables the student-count combo boxes. It uses the same grade and slot layout as
        ' ProcPrepodComboOFF: 120 controls, with five for grade 0, ten for each of grades 1 to 11,
        ' and five for grade 12. Keep the two lists matched when a class is added or removed on
        ' the form. Otherwise a class can have its teacher list locked while its count list is
        ' still open. Every name here is a form field, so if a control is deleted from the form
        ' but its line stays, the project no longer builds.
        Me.CmBxUchnKlv0s01.Enabled = False
        ' Each line here matches the teacher line with the same grade and slot in
        ' ProcPrepodComboOFF. For example, CmBxUchnKlv3s07 matches CmBxPrepod3s07, so a check that
        ' one method covers the same slots as the other can compare the two lists name suffix by
        ' name suffix.
        Me.CmBxUchnKlv0s02.Enabled = False
        Me.CmBxUchnKlv0s03.Enabled = False
        Me.CmBxUchnKlv0s04.Enabled = False
        Me.CmBxUchnKlv0s05.Enabled = False
        ' Grade 1 starts here, after grade 0's five slots. From here, each grade up to 11 adds ten
        ' lines, s01 to s10.
        Me.CmBxUchnKlv1s01.Enabled = False
        Me.CmBxUchnKlv1s02.Enabled = False
        Me.CmBxUchnKlv1s03.Enabled = False
        Me.CmBxUchnKlv1s04.Enabled = False
        Me.CmBxUchnKlv1s05.Enabled = False
        Me.CmBxUchnKlv1s06.Enabled = False
        Me.CmBxUchnKlv1s07.Enabled = False
        Me.CmBxUchnKlv1s08.Enabled = False
        Me.CmBxUchnKlv1s09.Enabled = False
        Me.CmBxUchnKlv1s10.Enabled = False
        Me.CmBxUchnKlv2s01.Enabled = False
        Me.CmBxUchnKlv2s02.Enabled = False
        Me.CmBxUchnKlv2s03.Enabled = False
        Me.CmBxUchnKlv2s04.Enabled = False
        Me.CmBxUchnKlv2s05.Enabled = False
        Me.CmBxUchnKlv2s06.Enabled = False
        Me.CmBxUchnKlv2s07.Enabled = False
        Me.CmBxUchnKlv2s08.Enabled = False
        Me.CmBxUchnKlv2s09.Enabled = False
        Me.CmBxUchnKlv2s10.Enabled = False
        Me.CmBxUchnKlv3s01.Enabled = False
        Me.CmBxUchnKlv3s02.Enabled = False
        Me.CmBxUchnKlv3s03.Enabled = False
        Me.CmBxUchnKlv3s04.Enabled = False
        Me.CmBxUchnKlv3s05.Enabled = False
        Me.CmBxUchnKlv3s06.Enabled = False
        Me.CmBxUchnKlv3s07.Enabled = False
        Me.CmBxUchnKlv3s08.Enabled = False
        Me.CmBxUchnKlv3s09.Enabled = False
        Me.CmBxUchnKlv3s10.Enabled = False
        ' Only Enabled is touched, so a count already chosen is not cleared. A value picked in
        ' CmBxUchnKlv4s02 before the call can still be read from that box afterward.
        Me.CmBxUchnKlv4s01.Enabled = False
        Me.CmBxUchnKlv4s02.Enabled = False
        Me.CmBxUchnKlv4s03.Enabled = False
        Me.CmBxUchnKlv4s04.Enabled = False
        Me.CmBxUchnKlv4s05.Enabled = False
        Me.CmBxUchnKlv4s06.Enabled = False
        Me.CmBxUchnKlv4s07.Enabled = False
        Me.CmBxUchnKlv4s08.Enabled = False
        Me.CmBxUchnKlv4s09.Enabled = False
        Me.CmBxUchnKlv4s10.Enabled = False
        Me.CmBxUchnKlv5s01.Enabled = False
        Me.CmBxUchnKlv5s02.Enabled = False
        Me.CmBxUchnKlv5s03.Enabled = False
        Me.CmBxUchnKlv5s04.Enabled = False
        Me.CmBxUchnKlv5s05.Enabled = False
        Me.CmBxUchnKlv5s06.Enabled = False
        Me.CmBxUchnKlv5s07.Enabled = False
        Me.CmBxUchnKlv5s08.Enabled = False
        Me.CmBxUchnKlv5s09.Enabled = False
        Me.CmBxUchnKlv5s10.Enabled = False
        Me.CmBxUchnKlv6s01.Enabled = False
        Me.CmBxUchnKlv6s02.Enabled = False
        Me.CmBxUchnKlv6s03.Enabled = False
        Me.CmBxUchnKlv6s04.Enabled = False
        Me.CmBxUchnKlv6s05.Enabled = False
        Me.CmBxUchnKlv6s06.Enabled = False
        Me.CmBxUchnKlv6s07.Enabled = False
        Me.CmBxUchnKlv6s08.Enabled = False
        Me.CmBxUchnKlv6s09.Enabled = False
        Me.CmBxUchnKlv6s10.Enabled = False
        ' No line checks whether a control is visible. A slot hidden on the form is disabled as
        ' well, and it stays disabled if it is shown later, because Visible and Enabled are
        ' separate properties.
        Me.CmBxUchnKlv7s01.Enabled = False
        Me.CmBxUchnKlv7s02.Enabled = False
        Me.CmBxUchnKlv7s03.Enabled = False
        Me.CmBxUchnKlv7s04.Enabled = False
        Me.CmBxUchnKlv7s05.Enabled = False
        Me.CmBxUchnKlv7s06.Enabled = False
        Me.CmBxUchnKlv7s07.Enabled = False
        Me.CmBxUchnKlv7s08.Enabled = False
        Me.CmBxUchnKlv7s09.Enabled = False
        Me.CmBxUchnKlv7s10.Enabled = False
        Me.CmBxUchnKlv8s01.Enabled = False
        Me.CmBxUchnKlv8s02.Enabled = False
        Me.CmBxUchnKlv8s03.Enabled = False
        Me.CmBxUchnKlv8s04.Enabled = False
        Me.CmBxUchnKlv8s05.Enabled = False
        Me.CmBxUchnKlv8s06.Enabled = False
        Me.CmBxUchnKlv8s07.Enabled = False
        Me.CmBxUchnKlv8s08.Enabled = False
        Me.CmBxUchnKlv8s09.Enabled = False
        Me.CmBxUchnKlv8s10.Enabled = False
        Me.CmBxUchnKlv9s01.Enabled = False
        Me.CmBxUchnKlv9s02.Enabled = False
        Me.CmBxUchnKlv9s03.Enabled = False
        Me.CmBxUchnKlv9s04.Enabled = False
        Me.CmBxUchnKlv9s05.Enabled = False
        Me.CmBxUchnKlv9s06.Enabled = False
        Me.CmBxUchnKlv9s07.Enabled = False
        Me.CmBxUchnKlv9s08.Enabled = False
        Me.CmBxUchnKlv9s09.Enabled = False
        Me.CmBxUchnKlv9s10.Enabled = False
        ' From grade 10 on, the grade number has two digits, so names such as CmBxUchnKlv10s05 are
        ' one character longer. The s separator and the two-digit slot still let grade and slot be
        ' read the same way.
        Me.CmBxUchnKlv10s01.Enabled = False
        Me.CmBxUchnKlv10s02.Enabled = False
        Me.CmBxUchnKlv10s03.Enabled = False
        Me.CmBxUchnKlv10s04.Enabled = False
        Me.CmBxUchnKlv10s05.Enabled = False
        Me.CmBxUchnKlv10s06.Enabled = False
        Me.CmBxUchnKlv10s07.Enabled = False
        Me.CmBxUchnKlv10s08.Enabled = False
        Me.CmBxUchnKlv10s09.Enabled = False
        Me.CmBxUchnKlv10s10.Enabled = False
        Me.CmBxUchnKlv11s01.Enabled = False
        Me.CmBxUchnKlv11s02.Enabled = False
        Me.CmBxUchnKlv11s03.Enabled = False
        Me.CmBxUchnKlv11s04.Enabled = False
        Me.CmBxUchnKlv11s05.Enabled = False
        Me.CmBxUchnKlv11s06.Enabled = False
        Me.CmBxUchnKlv11s07.Enabled = False
        Me.CmBxUchnKlv11s08.Enabled = False
        Me.CmBxUchnKlv11s09.Enabled = False
        Me.CmBxUchnKlv11s10.Enabled = False
        ' Each child's own Enabled flag is set here. If a parent container is disabled and later
        ' enabled again, these boxes stay locked, because a child's own False value still applies
        ' after its parent is turned back on.
        Me.CmBxUchnKlv12s01.Enabled = False
        Me.CmBxUchnKlv12s02.Enabled = False
        Me.CmBxUchnKlv12s03.Enabled = False
        Me.CmBxUchnKlv12s04.Enabled = False
        ' This is the 120th line, ending grade 12 at slot 05. The two methods share no state and
        ' depend on each other only through the form's controls, so they can be called in either
        ' order, or separately.
        Me.CmBxUchnKlv12s05.Enabled = False
    End Sub


End Class
