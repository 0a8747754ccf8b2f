Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    '=================================ПРОЦЕДУРЫ ИСПОЛЬЗУЕМЫЕ во множестве модулей формы=====================================================================================
    '=================================ПРОЦЕДУРЫ ИСПОЛЬЗУЕМЫЕ во множестве модулей формы=====================================================================================
    '=================================ПРОЦЕДУРЫ ИСПОЛЬЗУЕМЫЕ во множестве модулей формы=====================================================================================

    Private Sub ProcDownloadSTRinAllLISTBOX()
        ' Appends the current contents of ListBoxItemsPrepare to every CmBxPrepod drop-down. The
        ' boxes are never cleared first, so a second call lists every name twice in each box.
        ' Clear the Items of each box, or call this only once, if the prepared list can be
        ' rebuilt. The list is read again for each box, and each box gets its own array copied
        ' from it. Names added to or removed from ListBoxItemsPrepare after this call do not reach
        ' the boxes. Each box shows the names in the same order as ListBoxItemsPrepare. An empty
        ' prepared list adds nothing and leaves any existing entries in place.
        CmBxPrepod0s01.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        ' Each line takes the same three steps: Cast(Of String) reads the prepared list's Items as
        ' strings, ToArray gathers them into a new array, and AddRange appends that array to the
        ' box. If any prepared item is not a String, Cast throws InvalidCastException while
        ' ToArray runs. Every line reads the same list, so such an item stops the routine here at
        ' CmBxPrepod0s01, before any box is filled, and the exception goes to the caller.
        CmBxPrepod0s02.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        ' Worked example: with 30 prepared names and an empty box, this box ends with 30 entries
        ' in the prepared order. If the box already held 3 entries, it ends with 33, and the 30
        ' names follow those 3.
        CmBxPrepod0s03.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod0s04.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod0s05.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)

        ' Rows 1 to 11 each have ten boxes, s01 to s10, and all ten are filled from the same list.
        CmBxPrepod1s01.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        ' The entries are the same strings as in ListBoxItemsPrepare. Code that later reads a
        ' box's SelectedItem can therefore cast it to String and compare it directly with the
        ' prepared names.
        CmBxPrepod1s02.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod1s03.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod1s04.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod1s05.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod1s06.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod1s07.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod1s08.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod1s09.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod1s10.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)

        ' Counting the boxes: rows 0 and 12 give 5 each and rows 1 to 11 give 10 each, so 5 + 110
        ' + 5 = 120 boxes. With 40 prepared names, one call builds 120 arrays of 40 and adds 4,800
        ' entries in all, so the work grows with boxes times names.
        CmBxPrepod2s01.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod2s02.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod2s03.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod2s04.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod2s05.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod2s06.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod2s07.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod2s08.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod2s09.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod2s10.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)

        ' Rows are filled in order from row 0 to row 12, and each row from s01 upward. Every line
        ' reads the same list, and nothing in between changes it, so this order does not change
        ' what any box ends up holding.
        CmBxPrepod3s01.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod3s02.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod3s03.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod3s04.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod3s05.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod3s06.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod3s07.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod3s08.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod3s09.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod3s10.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)

        ' Every line touches a control on the form. The routine must therefore run on the thread
        ' that created the form's controls, as Windows Forms requires for any access to a control.
        CmBxPrepod4s01.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod4s02.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod4s03.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod4s04.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod4s05.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod4s06.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod4s07.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod4s08.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod4s09.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod4s10.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)

        ' Each box is named directly in code. A box later added to the form gets no names until it
        ' has its own line here. A line that still names a box removed from the form no longer
        ' compiles.
        CmBxPrepod5s01.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod5s02.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod5s03.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod5s04.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod5s05.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod5s06.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod5s07.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod5s08.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod5s09.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod5s10.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)

        ' AddRange does not check for equal strings. If the prepared list holds the same name
        ' twice, every box shows that name twice.
        CmBxPrepod6s01.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod6s02.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod6s03.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod6s04.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod6s05.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod6s06.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod6s07.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod6s08.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod6s09.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod6s10.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)

        ' All rows share one source, so every name is offered in all 120 boxes. Nothing here
        ' limits a name to one row or one box, or stops the same name from being picked in two
        ' boxes.
        CmBxPrepod7s01.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod7s02.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod7s03.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod7s04.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod7s05.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod7s06.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod7s07.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod7s08.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod7s09.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod7s10.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)

        CmBxPrepod8s01.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod8s02.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod8s03.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod8s04.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod8s05.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod8s06.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod8s07.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod8s08.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod8s09.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod8s10.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)

        ' Each box keeps its own Items collection. Removing or adding an entry in one box leaves
        ' ListBoxItemsPrepare and the other 119 boxes as they were.
        CmBxPrepod9s01.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod9s02.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod9s03.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod9s04.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod9s05.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod9s06.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod9s07.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod9s08.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod9s09.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod9s10.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)

        ' The routine returns nothing and reports no count. Its effect shows only in each box's
        ' Items.Count. After one call on empty boxes, that count equals
        ' ListBoxItemsPrepare.Items.Count, and it is 0 when the prepared list is empty.
        CmBxPrepod10s01.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod10s02.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod10s03.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod10s04.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod10s05.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod10s06.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod10s07.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod10s08.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod10s09.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod10s10.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)

        ' Row 11 is the last row with ten boxes. By the end of this row, 5 + 11 × 10 = 115 boxes
        ' have been filled, and row 12 brings the total to 120.
        CmBxPrepod11s01.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod11s02.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod11s03.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod11s04.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod11s05.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod11s06.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod11s07.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod11s08.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod11s09.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod11s10.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)

        ' Row 12 stops at s05, like row 0. Rows 0 and 12 have five boxes each, and rows 1 to 11
        ' have ten. Keep these counts in step with the boxes that exist on the form.
        CmBxPrepod12s01.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod12s02.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod12s03.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        CmBxPrepod12s04.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
        ' This is the last box filled. When the routine returns normally, all 120 boxes have had
        ' the prepared list appended once. A non-String item already stops the routine at the
        ' first line, so such an item never leaves some rows filled and others empty.
        CmBxPrepod12s05.Items.AddRange(ListBoxItemsPrepare.Items.Cast(Of String).ToArray)
    End Sub


End Class
