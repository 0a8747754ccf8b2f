Imports MySql.Data.MySqlClient

Imports unvell.ReoGrid.Events
Imports unvell.ReoGrid
Imports unvell.ReoGrid.IO
Imports unvell.Common
Imports unvell.ReoGrid.Rendering
Imports unvell.ReoGrid.Actions
Imports unvell.ReoGrid.Editor

Imports System
Imports System.IO.File
Imports System.IO.Stream
Imports System.IO.UnmanagedMemoryStream
Imports System.IO.Path

Imports System.Management
Imports System.Drawing.Drawing2D

Partial Public Class FormOtchtObmen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the rows of the grade chosen by vParallelSelectedFObmen (0 to 12) into LVwObFondAll,
    ''' LVwMoveObFond and the export array StringExcelInfoObm, once per grade. The thirteen cases
    ''' repeat the same steps, each with the grid, radio button and flag index of its own number. A
    ''' change to one case must be made in all of them.
    ''' </summary>
    Private Sub BttReportObFond_Click(sender As Object, e As EventArgs) Handles BttReportObFond.Click

        ' Any value other than 0 to 12 matches no case, and nothing is copied.
        Select Case vParallelSelectedFObmen

            ' "Case = 0" is the comparison form of a Case clause and matches exactly like "Case
            ' 0". Select Case runs only the first case that matches, so one click handles at most
            ' one grade.
            Case = 0

                ' The already-sent check runs before the empty check. A grade that was sent always
                ' gets the "already sent" notice, even if its grid holds no rows now.
                If ParallelSelectedBlockObmen(0) = True Then

                    ' The notice tells the user that the textbook-surplus data for this grade has
                    ' already been sent to the general summary. MsgBox is modal, so the handler
                    ' waits here until the user closes the box.
                    MsgBox("Сведения об избытке учебников на данной параллели уже отправленны в общую сводку.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    ' Exit Sub leaves the whole handler, not only the Select Case, so nothing
                    ' after End Select runs on this path.
                    Exit Sub

                End If

                ' Rows.Count is read once, and the loop copies exactly this many rows.
                Dim itemCountTable00 As Integer = DGVObFond00.Rows.Count

                ' An empty grid is refused before anything changes: no color, no export rows, no
                ' flag, and UntilBlock01 keeps its value.
                If itemCountTable00 = 0 Then

                    ' The notice tells the user that no textbook surplus was found for this grade
                    ' and that nothing was sent to the summary table.
                    MsgBox("На данной параллели избыток учебников не выявлен. Данные в сводную таблицу не отправлены.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    ' The flag at the end of this case stays False on this path. The same grade
                    ' can therefore still be sent by a later click once its grid holds rows.
                    Exit Sub

                End If

                ' The green color marks the grade as sent. It is set only after both checks have
                ' passed.
                RBttKlassSelectOF0.BackColor = Color.LightGreen

                ' flds(5) holds six strings, indexes 0 to 5, one per copied grid column.
                Dim flds(5) As String
                ' i is declared here, apart from the For statement. The loop sets it to 0 on
                ' entry, so no earlier value is carried in.
                Dim i As Integer


                ' The bounds are fixed when the loop starts. Example: with 3 rows, i takes 0, 1
                ' and 2, and Rows(i) reads the rows in index order, top row first.
                For i = 0 To itemCountTable00 - 1 Step 1
                    ' StringExcelIndexObm is shared by all grades and is not reset here, so each
                    ' grade that is sent appends after the rows of grades sent earlier. Example:
                    ' sending grade 0 with 3 rows and then grade 4 with 2 rows fills export rows 0
                    ' to 2, then 3 to 4, and leaves the index at 5. Only cells 0 to 4 go to the
                    ' export; cell 5 reaches the list views only.
                    StringExcelInfoObm(StringExcelIndexObm, 0) = DGVObFond00.Rows(i).Cells(0).Value
                    ' Cells are picked by column index, not by column name. Moving or inserting a
                    ' grid column therefore changes which value lands in each export column and
                    ' each list column.
                    StringExcelInfoObm(StringExcelIndexObm, 1) = DGVObFond00.Rows(i).Cells(1).Value
                    StringExcelInfoObm(StringExcelIndexObm, 2) = DGVObFond00.Rows(i).Cells(2).Value
                    StringExcelInfoObm(StringExcelIndexObm, 3) = DGVObFond00.Rows(i).Cells(3).Value
                    StringExcelInfoObm(StringExcelIndexObm, 4) = DGVObFond00.Rows(i).Cells(4).Value

                    ' Every grid must have at least six columns, since cell 5 is read for each
                    ' row.
                    flds(0) = DGVObFond00.Rows(i).Cells(0).Value
                    flds(1) = DGVObFond00.Rows(i).Cells(1).Value
                    flds(2) = DGVObFond00.Rows(i).Cells(2).Value
                    flds(3) = DGVObFond00.Rows(i).Cells(3).Value
                    flds(4) = DGVObFond00.Rows(i).Cells(4).Value
                    ' Cell values are Objects, and they are converted to String when stored in
                    ' flds. A cell whose Value is Nothing leaves a Nothing entry.
                    flds(5) = DGVObFond00.Rows(i).Cells(5).Value

                    ' Moving the index after the five export writes leaves it on the first unused
                    ' export row. The first dimension of StringExcelInfoObm must have room for
                    ' every row of every grade sent. Once the index passes its upper bound, the
                    ' next write throws IndexOutOfRangeException. At that point this grade's
                    ' button is already green, its flag is still False, and the rows before it
                    ' have already been copied.
                    StringExcelIndexObm += 1

                    ' The new item takes its subitem texts from flds when it is built. Refilling
                    ' flds on the next pass therefore leaves items already added unchanged.
                    Dim lvtm12 = New ListViewItem(flds)
                    ' Items.Add appends, so LVwObFondAll shows grades in the order they were sent,
                    ' and each grade's rows in grid index order. The export array keeps the same
                    ' order.
                    LVwObFondAll.Items.Add(lvtm12)
                    ' A ListViewItem can belong to only one ListView at a time, so LVwMoveObFond
                    ' gets a clone. Adding lvtm12 itself to both lists would throw.
                    LVwMoveObFond.Items.Add(lvtm12.Clone)

                Next

                ' While AutoCreateFill is True, the radio selection is left as it is. Otherwise
                ' the selection moves to the all-grades option after a send.
                If AutoCreateFill = False Then RBttKlassSelectOFAll.Checked = True
                ' The flag is set only after every row has been copied. The check at the top of
                ' this case reads it, so a second click on the same grade stops there and no rows
                ' are appended twice.
                ParallelSelectedBlockObmen(0) = True

            ' Grade 1: the same steps as case 0, with DGVObFond01, RBttKlassSelectOF1 and flag
            ' index 1.
            Case = 1

                ' Each grade has its own flag, so sending grade 0 does not block grade 1.
                ' ParallelSelectedBlockObmen must accept every index from 0 to 12.
                If ParallelSelectedBlockObmen(1) = True Then

                    MsgBox("Сведения об избытке учебников на данной параллели уже отправленны в общую сводку.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                ' The count is taken at the moment of the click. Rows added to DGVObFond01 after a
                ' successful send are never sent by this handler, because the flag then stops a
                ' second send of grade 1.
                Dim itemCountTable01 As Integer = DGVObFond01.Rows.Count

                ' Rows.Count is never negative, so this test against 0 lets every grid with one or
                ' more rows go on to the copy.
                If itemCountTable01 = 0 Then

                    MsgBox("На данной параллели избыток учебников не выявлен. Данные в сводную таблицу не отправлены.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                ' Only this grade's own button is colored, and the others keep their colors. The
                ' green buttons thus show which grades have been sent so far.
                RBttKlassSelectOF1.BackColor = Color.LightGreen

                ' flds and i are declared inside the Case block, so they are scoped to it. The
                ' same names in the other twelve cases are separate variables.
                Dim flds(5) As String
                Dim i As Integer


                ' Example: grades 0 and 4 were sent first with 3 and 2 rows, so the index is 5 on
                ' entry. Two rows from DGVObFond01 then fill export rows 5 and 6 and leave the
                ' index at 7.
                For i = 0 To itemCountTable01 - 1 Step 1
                    StringExcelInfoObm(StringExcelIndexObm, 0) = DGVObFond01.Rows(i).Cells(0).Value
                    StringExcelInfoObm(StringExcelIndexObm, 1) = DGVObFond01.Rows(i).Cells(1).Value
                    StringExcelInfoObm(StringExcelIndexObm, 2) = DGVObFond01.Rows(i).Cells(2).Value
                    StringExcelInfoObm(StringExcelIndexObm, 3) = DGVObFond01.Rows(i).Cells(3).Value
                    StringExcelInfoObm(StringExcelIndexObm, 4) = DGVObFond01.Rows(i).Cells(4).Value

                    flds(0) = DGVObFond01.Rows(i).Cells(0).Value
                    flds(1) = DGVObFond01.Rows(i).Cells(1).Value
                    flds(2) = DGVObFond01.Rows(i).Cells(2).Value
                    flds(3) = DGVObFond01.Rows(i).Cells(3).Value
                    flds(4) = DGVObFond01.Rows(i).Cells(4).Value
                    flds(5) = DGVObFond01.Rows(i).Cells(5).Value

                    ' The index advances once per grid row whatever the cells hold, so a row with
                    ' empty cells still takes an export row.
                    StringExcelIndexObm += 1

                    Dim lvtm12 = New ListViewItem(flds)
                    ' Each list view gains one item per copied row. Sending grade 1 with 4 rows
                    ' adds 4 items to LVwObFondAll and 4 to LVwMoveObFond.
                    LVwObFondAll.Items.Add(lvtm12)
                    ' The clone is needed here too, since one ListViewItem cannot sit in two
                    ' lists.
                    LVwMoveObFond.Items.Add(lvtm12.Clone)

                Next

                ' Take the case where AutoCreateFill is False and RBttKlassSelectOFAll was
                ' unchecked. Checking it raises its CheckedChanged event, and also the event of
                ' any radio button in the same container that it unchecks. Handlers for those
                ' events run here, before the flag below is set, so they still see
                ' ParallelSelectedBlockObmen(1) as False.
                If AutoCreateFill = False Then RBttKlassSelectOFAll.Checked = True
                ' Setting the flag last keeps a repeated click on grade 1 from appending its rows
                ' again.
                ParallelSelectedBlockObmen(1) = True

            ' Grade 2: the same steps as case 0, with DGVObFond02, RBttKlassSelectOF2 and flag
            ' index 2.
            Case = 2

                ' Nothing in this handler sets a flag back to False. Once grade 2 has been sent,
                ' every later click with grade 2 selected ends at this check.
                If ParallelSelectedBlockObmen(2) = True Then

                    MsgBox("Сведения об избытке учебников на данной параллели уже отправленны в общую сводку.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                Dim itemCountTable02 As Integer = DGVObFond02.Rows.Count

                ' Example: DGVObFond02 with one row passes this test, since 1 is not 0, and that
                ' single row is sent.
                If itemCountTable02 = 0 Then

                    MsgBox("На данной параллели избыток учебников не выявлен. Данные в сводную таблицу не отправлены.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                ' The button turns green before the copy loop. If the loop throws, the button
                ' stays green and flag index 2 stays False. Rows copied before the failure remain
                ' in both lists and in the export array.
                RBttKlassSelectOF2.BackColor = Color.LightGreen

                Dim flds(5) As String
                Dim i As Integer


                ' Each pass reads six cells of row i: five for the export and six for the lists.
                ' Grid columns after index 5 are never read.
                For i = 0 To itemCountTable02 - 1 Step 1
                    StringExcelInfoObm(StringExcelIndexObm, 0) = DGVObFond02.Rows(i).Cells(0).Value
                    StringExcelInfoObm(StringExcelIndexObm, 1) = DGVObFond02.Rows(i).Cells(1).Value
                    StringExcelInfoObm(StringExcelIndexObm, 2) = DGVObFond02.Rows(i).Cells(2).Value
                    StringExcelInfoObm(StringExcelIndexObm, 3) = DGVObFond02.Rows(i).Cells(3).Value
                    StringExcelInfoObm(StringExcelIndexObm, 4) = DGVObFond02.Rows(i).Cells(4).Value

                    flds(0) = DGVObFond02.Rows(i).Cells(0).Value
                    flds(1) = DGVObFond02.Rows(i).Cells(1).Value
                    flds(2) = DGVObFond02.Rows(i).Cells(2).Value
                    flds(3) = DGVObFond02.Rows(i).Cells(3).Value
                    flds(4) = DGVObFond02.Rows(i).Cells(4).Value
                    flds(5) = DGVObFond02.Rows(i).Cells(5).Value

                    StringExcelIndexObm += 1

                    ' A new ListViewItem is built on every pass. Reusing one item across passes
                    ' would not work, because an item already in a list cannot be added to a list
                    ' again.
                    Dim lvtm12 = New ListViewItem(flds)
                    LVwObFondAll.Items.Add(lvtm12)
                    LVwMoveObFond.Items.Add(lvtm12.Clone)

                Next

                If AutoCreateFill = False Then RBttKlassSelectOFAll.Checked = True
                ' Only index 2 changes here. The flags of the other twelve grades keep their
                ' values.
                ParallelSelectedBlockObmen(2) = True

            ' Grade 3: the same steps as case 0, with DGVObFond03, RBttKlassSelectOF3 and flag
            ' index 3.
            Case = 3

                If ParallelSelectedBlockObmen(3) = True Then

                    MsgBox("Сведения об избытке учебников на данной параллели уже отправленны в общую сводку.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                ' Only DGVObFond03 is counted and read in this case. The other grade grids are not
                ' touched.
                Dim itemCountTable03 As Integer = DGVObFond03.Rows.Count

                If itemCountTable03 = 0 Then

                    MsgBox("На данной параллели избыток учебников не выявлен. Данные в сводную таблицу не отправлены.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                RBttKlassSelectOF3.BackColor = Color.LightGreen

                Dim flds(5) As String
                Dim i As Integer


                ' Example: with StringExcelIndexObm at 9 and one row in DGVObFond03, the single
                ' pass fills export row 9 and leaves the index at 10.
                For i = 0 To itemCountTable03 - 1 Step 1
                    StringExcelInfoObm(StringExcelIndexObm, 0) = DGVObFond03.Rows(i).Cells(0).Value
                    StringExcelInfoObm(StringExcelIndexObm, 1) = DGVObFond03.Rows(i).Cells(1).Value
                    StringExcelInfoObm(StringExcelIndexObm, 2) = DGVObFond03.Rows(i).Cells(2).Value
                    StringExcelInfoObm(StringExcelIndexObm, 3) = DGVObFond03.Rows(i).Cells(3).Value
                    StringExcelInfoObm(StringExcelIndexObm, 4) = DGVObFond03.Rows(i).Cells(4).Value

                    flds(0) = DGVObFond03.Rows(i).Cells(0).Value
                    flds(1) = DGVObFond03.Rows(i).Cells(1).Value
                    flds(2) = DGVObFond03.Rows(i).Cells(2).Value
                    flds(3) = DGVObFond03.Rows(i).Cells(3).Value
                    flds(4) = DGVObFond03.Rows(i).Cells(4).Value
                    flds(5) = DGVObFond03.Rows(i).Cells(5).Value

                    StringExcelIndexObm += 1

                    ' The first entry of flds, grid column 0, becomes the item's own text in the
                    ' first list column. Entries 1 to 5 become its subitems in column order.
                    Dim lvtm12 = New ListViewItem(flds)
                    LVwObFondAll.Items.Add(lvtm12)
                    LVwMoveObFond.Items.Add(lvtm12.Clone)

                Next

                If AutoCreateFill = False Then RBttKlassSelectOFAll.Checked = True
                ParallelSelectedBlockObmen(3) = True

            ' Grade 4: the same steps as case 0, with DGVObFond04, RBttKlassSelectOF4 and flag
            ' index 4.
            Case = 4

                ' Example: grade 4 has been sent with 2 rows. A second click on grade 4 ends here,
                ' so the lists keep only those 2 rows from it and the export index does not move.
                If ParallelSelectedBlockObmen(4) = True Then

                    MsgBox("Сведения об избытке учебников на данной параллели уже отправленны в общую сводку.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                Dim itemCountTable04 As Integer = DGVObFond04.Rows.Count

                If itemCountTable04 = 0 Then

                    MsgBox("На данной параллели избыток учебников не выявлен. Данные в сводную таблицу не отправлены.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                RBttKlassSelectOF4.BackColor = Color.LightGreen

                Dim flds(5) As String
                Dim i As Integer


                ' The count was read from this same grid just before the loop, so every index the
                ' loop uses exists. A grid with 2 rows gives passes 0 and 1.
                For i = 0 To itemCountTable04 - 1 Step 1
                    StringExcelInfoObm(StringExcelIndexObm, 0) = DGVObFond04.Rows(i).Cells(0).Value
                    StringExcelInfoObm(StringExcelIndexObm, 1) = DGVObFond04.Rows(i).Cells(1).Value
                    StringExcelInfoObm(StringExcelIndexObm, 2) = DGVObFond04.Rows(i).Cells(2).Value
                    StringExcelInfoObm(StringExcelIndexObm, 3) = DGVObFond04.Rows(i).Cells(3).Value
                    StringExcelInfoObm(StringExcelIndexObm, 4) = DGVObFond04.Rows(i).Cells(4).Value

                    flds(0) = DGVObFond04.Rows(i).Cells(0).Value
                    flds(1) = DGVObFond04.Rows(i).Cells(1).Value
                    flds(2) = DGVObFond04.Rows(i).Cells(2).Value
                    flds(3) = DGVObFond04.Rows(i).Cells(3).Value
                    flds(4) = DGVObFond04.Rows(i).Cells(4).Value
                    flds(5) = DGVObFond04.Rows(i).Cells(5).Value

                    StringExcelIndexObm += 1

                    Dim lvtm12 = New ListViewItem(flds)
                    LVwObFondAll.Items.Add(lvtm12)
                    LVwMoveObFond.Items.Add(lvtm12.Clone)

                Next

                If AutoCreateFill = False Then RBttKlassSelectOFAll.Checked = True
                ' Example: after only grades 0 and 4 have been sent, flags 0 and 4 are True, the
                ' other eleven are False, and only RBttKlassSelectOF0 and RBttKlassSelectOF4 have
                ' been colored green.
                ParallelSelectedBlockObmen(4) = True

            ' Grade 5: the same steps as case 0, with DGVObFond05, RBttKlassSelectOF5 and flag
            ' index 5.
            Case = 5

                If ParallelSelectedBlockObmen(5) = True Then

                    MsgBox("Сведения об избытке учебников на данной параллели уже отправленны в общую сводку.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                ' Example: DGVObFond05 with 4 rows gives a count of 4, so the case goes on to
                ' color the button and copy the rows.
                Dim itemCountTable05 As Integer = DGVObFond05.Rows.Count

                If itemCountTable05 = 0 Then

                    MsgBox("На данной параллели избыток учебников не выявлен. Данные в сводную таблицу не отправлены.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                RBttKlassSelectOF5.BackColor = Color.LightGreen

                Dim flds(5) As String
                Dim i As Integer


                ' Trace: grades 0 and 1 were sent with 3 and 2 rows, and DGVObFond05 holds 4 rows.
                ' Passes 0 to 3 fill export rows 5 to 8, and the index ends at 9.
                For i = 0 To itemCountTable05 - 1 Step 1
                    StringExcelInfoObm(StringExcelIndexObm, 0) = DGVObFond05.Rows(i).Cells(0).Value
                    StringExcelInfoObm(StringExcelIndexObm, 1) = DGVObFond05.Rows(i).Cells(1).Value
                    StringExcelInfoObm(StringExcelIndexObm, 2) = DGVObFond05.Rows(i).Cells(2).Value
                    StringExcelInfoObm(StringExcelIndexObm, 3) = DGVObFond05.Rows(i).Cells(3).Value
                    StringExcelInfoObm(StringExcelIndexObm, 4) = DGVObFond05.Rows(i).Cells(4).Value

                    flds(0) = DGVObFond05.Rows(i).Cells(0).Value
                    flds(1) = DGVObFond05.Rows(i).Cells(1).Value
                    flds(2) = DGVObFond05.Rows(i).Cells(2).Value
                    flds(3) = DGVObFond05.Rows(i).Cells(3).Value
                    flds(4) = DGVObFond05.Rows(i).Cells(4).Value
                    flds(5) = DGVObFond05.Rows(i).Cells(5).Value

                    StringExcelIndexObm += 1

                    Dim lvtm12 = New ListViewItem(flds)
                    LVwObFondAll.Items.Add(lvtm12)
                    ' The clone carries its own copies of the six subitem texts. A change to an
                    ' item in LVwMoveObFond therefore leaves the matching item in LVwObFondAll as
                    ' it is.
                    LVwMoveObFond.Items.Add(lvtm12.Clone)

                Next

                If AutoCreateFill = False Then RBttKlassSelectOFAll.Checked = True
                ParallelSelectedBlockObmen(5) = True

            ' Grade 6: the same steps as case 0, with DGVObFond06, RBttKlassSelectOF6 and flag
            ' index 6.
            Case = 6

                If ParallelSelectedBlockObmen(6) = True Then

                    MsgBox("Сведения об избытке учебников на данной параллели уже отправленны в общую сводку.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                Dim itemCountTable06 As Integer = DGVObFond06.Rows.Count

                If itemCountTable06 = 0 Then

                    MsgBox("На данной параллели избыток учебников не выявлен. Данные в сводную таблицу не отправлены.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                RBttKlassSelectOF6.BackColor = Color.LightGreen

                Dim flds(5) As String
                Dim i As Integer


                For i = 0 To itemCountTable06 - 1 Step 1
                    StringExcelInfoObm(StringExcelIndexObm, 0) = DGVObFond06.Rows(i).Cells(0).Value
                    StringExcelInfoObm(StringExcelIndexObm, 1) = DGVObFond06.Rows(i).Cells(1).Value
                    StringExcelInfoObm(StringExcelIndexObm, 2) = DGVObFond06.Rows(i).Cells(2).Value
                    StringExcelInfoObm(StringExcelIndexObm, 3) = DGVObFond06.Rows(i).Cells(3).Value
                    StringExcelInfoObm(StringExcelIndexObm, 4) = DGVObFond06.Rows(i).Cells(4).Value

                    ' flds is filled in full on every pass, so no entry keeps a value from the row
                    ' before.
                    flds(0) = DGVObFond06.Rows(i).Cells(0).Value
                    flds(1) = DGVObFond06.Rows(i).Cells(1).Value
                    flds(2) = DGVObFond06.Rows(i).Cells(2).Value
                    flds(3) = DGVObFond06.Rows(i).Cells(3).Value
                    flds(4) = DGVObFond06.Rows(i).Cells(4).Value
                    flds(5) = DGVObFond06.Rows(i).Cells(5).Value

                    StringExcelIndexObm += 1

                    Dim lvtm12 = New ListViewItem(flds)
                    LVwObFondAll.Items.Add(lvtm12)
                    LVwMoveObFond.Items.Add(lvtm12.Clone)

                Next

                If AutoCreateFill = False Then RBttKlassSelectOFAll.Checked = True
                ParallelSelectedBlockObmen(6) = True

            ' Grade 7: the same steps as case 0, with DGVObFond07, RBttKlassSelectOF7 and flag
            ' index 7.
            Case = 7

                If ParallelSelectedBlockObmen(7) = True Then

                    MsgBox("Сведения об избытке учебников на данной параллели уже отправленны в общую сводку.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                Dim itemCountTable07 As Integer = DGVObFond07.Rows.Count

                If itemCountTable07 = 0 Then

                    MsgBox("На данной параллели избыток учебников не выявлен. Данные в сводную таблицу не отправлены.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                RBttKlassSelectOF7.BackColor = Color.LightGreen

                Dim flds(5) As String
                Dim i As Integer


                ' Example: with the index at 0 and 6 rows in DGVObFond07, the passes fill export
                ' rows 0 to 5 and leave the index at 6.
                For i = 0 To itemCountTable07 - 1 Step 1
                    StringExcelInfoObm(StringExcelIndexObm, 0) = DGVObFond07.Rows(i).Cells(0).Value
                    StringExcelInfoObm(StringExcelIndexObm, 1) = DGVObFond07.Rows(i).Cells(1).Value
                    StringExcelInfoObm(StringExcelIndexObm, 2) = DGVObFond07.Rows(i).Cells(2).Value
                    StringExcelInfoObm(StringExcelIndexObm, 3) = DGVObFond07.Rows(i).Cells(3).Value
                    StringExcelInfoObm(StringExcelIndexObm, 4) = DGVObFond07.Rows(i).Cells(4).Value

                    flds(0) = DGVObFond07.Rows(i).Cells(0).Value
                    flds(1) = DGVObFond07.Rows(i).Cells(1).Value
                    flds(2) = DGVObFond07.Rows(i).Cells(2).Value
                    flds(3) = DGVObFond07.Rows(i).Cells(3).Value
                    flds(4) = DGVObFond07.Rows(i).Cells(4).Value
                    flds(5) = DGVObFond07.Rows(i).Cells(5).Value

                    ' From this step on, the index minus its value on entry to the case equals the
                    ' number of rows copied so far from DGVObFond07.
                    StringExcelIndexObm += 1

                    Dim lvtm12 = New ListViewItem(flds)
                    LVwObFondAll.Items.Add(lvtm12)
                    LVwMoveObFond.Items.Add(lvtm12.Clone)

                Next

                If AutoCreateFill = False Then RBttKlassSelectOFAll.Checked = True
                ParallelSelectedBlockObmen(7) = True

            ' Grade 8: the same steps as case 0, with DGVObFond08, RBttKlassSelectOF8 and flag
            ' index 8.
            Case = 8

                If ParallelSelectedBlockObmen(8) = True Then

                    MsgBox("Сведения об избытке учебников на данной параллели уже отправленны в общую сводку.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                Dim itemCountTable08 As Integer = DGVObFond08.Rows.Count

                If itemCountTable08 = 0 Then

                    MsgBox("На данной параллели избыток учебников не выявлен. Данные в сводную таблицу не отправлены.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                RBttKlassSelectOF8.BackColor = Color.LightGreen

                Dim flds(5) As String
                Dim i As Integer


                For i = 0 To itemCountTable08 - 1 Step 1
                    StringExcelInfoObm(StringExcelIndexObm, 0) = DGVObFond08.Rows(i).Cells(0).Value
                    StringExcelInfoObm(StringExcelIndexObm, 1) = DGVObFond08.Rows(i).Cells(1).Value
                    StringExcelInfoObm(StringExcelIndexObm, 2) = DGVObFond08.Rows(i).Cells(2).Value
                    StringExcelInfoObm(StringExcelIndexObm, 3) = DGVObFond08.Rows(i).Cells(3).Value
                    StringExcelInfoObm(StringExcelIndexObm, 4) = DGVObFond08.Rows(i).Cells(4).Value

                    flds(0) = DGVObFond08.Rows(i).Cells(0).Value
                    flds(1) = DGVObFond08.Rows(i).Cells(1).Value
                    flds(2) = DGVObFond08.Rows(i).Cells(2).Value
                    flds(3) = DGVObFond08.Rows(i).Cells(3).Value
                    flds(4) = DGVObFond08.Rows(i).Cells(4).Value
                    flds(5) = DGVObFond08.Rows(i).Cells(5).Value

                    StringExcelIndexObm += 1

                    Dim lvtm12 = New ListViewItem(flds)
                    LVwObFondAll.Items.Add(lvtm12)
                    LVwMoveObFond.Items.Add(lvtm12.Clone)

                Next

                ' This handler only reads AutoCreateFill and never writes it, so its value is set
                ' outside this handler.
                If AutoCreateFill = False Then RBttKlassSelectOFAll.Checked = True
                ParallelSelectedBlockObmen(8) = True

            ' Grade 9: the same steps as case 0, with DGVObFond09, RBttKlassSelectOF9 and flag
            ' index 9.
            Case = 9

                If ParallelSelectedBlockObmen(9) = True Then

                    MsgBox("Сведения об избытке учебников на данной параллели уже отправленны в общую сводку.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                Dim itemCountTable09 As Integer = DGVObFond09.Rows.Count

                If itemCountTable09 = 0 Then

                    MsgBox("На данной параллели избыток учебников не выявлен. Данные в сводную таблицу не отправлены.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                RBttKlassSelectOF9.BackColor = Color.LightGreen

                Dim flds(5) As String
                Dim i As Integer


                ' Example: DGVObFond09 with 3 rows and the index at 12 fills export rows 12, 13
                ' and 14 and leaves the index at 15.
                For i = 0 To itemCountTable09 - 1 Step 1
                    StringExcelInfoObm(StringExcelIndexObm, 0) = DGVObFond09.Rows(i).Cells(0).Value
                    StringExcelInfoObm(StringExcelIndexObm, 1) = DGVObFond09.Rows(i).Cells(1).Value
                    StringExcelInfoObm(StringExcelIndexObm, 2) = DGVObFond09.Rows(i).Cells(2).Value
                    StringExcelInfoObm(StringExcelIndexObm, 3) = DGVObFond09.Rows(i).Cells(3).Value
                    StringExcelInfoObm(StringExcelIndexObm, 4) = DGVObFond09.Rows(i).Cells(4).Value

                    flds(0) = DGVObFond09.Rows(i).Cells(0).Value
                    flds(1) = DGVObFond09.Rows(i).Cells(1).Value
                    flds(2) = DGVObFond09.Rows(i).Cells(2).Value
                    flds(3) = DGVObFond09.Rows(i).Cells(3).Value
                    flds(4) = DGVObFond09.Rows(i).Cells(4).Value
                    flds(5) = DGVObFond09.Rows(i).Cells(5).Value

                    StringExcelIndexObm += 1

                    Dim lvtm12 = New ListViewItem(flds)
                    LVwObFondAll.Items.Add(lvtm12)
                    ' As in every case, the row goes into LVwObFondAll and its clone into
                    ' LVwMoveObFond, so both lists grow by the same count.
                    LVwMoveObFond.Items.Add(lvtm12.Clone)

                Next

                If AutoCreateFill = False Then RBttKlassSelectOFAll.Checked = True
                ParallelSelectedBlockObmen(9) = True

            ' Grade 10: the same steps as case 0, with DGVObFond10, RBttKlassSelectOF10 and flag
            ' index 10.
            Case = 10

                If ParallelSelectedBlockObmen(10) = True Then

                    MsgBox("Сведения об избытке учебников на данной параллели уже отправленны в общую сводку.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                Dim itemCountTable10 As Integer = DGVObFond10.Rows.Count

                If itemCountTable10 = 0 Then

                    MsgBox("На данной параллели избыток учебников не выявлен. Данные в сводную таблицу не отправлены.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                RBttKlassSelectOF10.BackColor = Color.LightGreen

                Dim flds(5) As String
                Dim i As Integer


                ' Example: with 10 rows in DGVObFond10, i runs from 0 to 9, and ten rows are
                ' appended to each list and to the export array.
                For i = 0 To itemCountTable10 - 1 Step 1
                    StringExcelInfoObm(StringExcelIndexObm, 0) = DGVObFond10.Rows(i).Cells(0).Value
                    StringExcelInfoObm(StringExcelIndexObm, 1) = DGVObFond10.Rows(i).Cells(1).Value
                    StringExcelInfoObm(StringExcelIndexObm, 2) = DGVObFond10.Rows(i).Cells(2).Value
                    StringExcelInfoObm(StringExcelIndexObm, 3) = DGVObFond10.Rows(i).Cells(3).Value
                    StringExcelInfoObm(StringExcelIndexObm, 4) = DGVObFond10.Rows(i).Cells(4).Value

                    flds(0) = DGVObFond10.Rows(i).Cells(0).Value
                    flds(1) = DGVObFond10.Rows(i).Cells(1).Value
                    flds(2) = DGVObFond10.Rows(i).Cells(2).Value
                    flds(3) = DGVObFond10.Rows(i).Cells(3).Value
                    flds(4) = DGVObFond10.Rows(i).Cells(4).Value
                    flds(5) = DGVObFond10.Rows(i).Cells(5).Value

                    StringExcelIndexObm += 1

                    Dim lvtm12 = New ListViewItem(flds)
                    LVwObFondAll.Items.Add(lvtm12)
                    LVwMoveObFond.Items.Add(lvtm12.Clone)

                Next

                If AutoCreateFill = False Then RBttKlassSelectOFAll.Checked = True
                ' Setting flag 10 has no effect on the other cases. A grade that is still False
                ' can be sent on its next click.
                ParallelSelectedBlockObmen(10) = True

            ' Grade 11: the same steps as case 0, with DGVObFond11, RBttKlassSelectOF11 and flag
            ' index 11.
            Case = 11

                If ParallelSelectedBlockObmen(11) = True Then

                    MsgBox("Сведения об избытке учебников на данной параллели уже отправленны в общую сводку.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                Dim itemCountTable11 As Integer = DGVObFond11.Rows.Count

                If itemCountTable11 = 0 Then

                    MsgBox("На данной параллели избыток учебников не выявлен. Данные в сводную таблицу не отправлены.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                RBttKlassSelectOF11.BackColor = Color.LightGreen

                Dim flds(5) As String
                Dim i As Integer


                ' Each pass touches export columns 0 to 4 of one row only. Export columns after 4,
                ' if the array has any, are not written by this handler.
                For i = 0 To itemCountTable11 - 1 Step 1
                    StringExcelInfoObm(StringExcelIndexObm, 0) = DGVObFond11.Rows(i).Cells(0).Value
                    StringExcelInfoObm(StringExcelIndexObm, 1) = DGVObFond11.Rows(i).Cells(1).Value
                    StringExcelInfoObm(StringExcelIndexObm, 2) = DGVObFond11.Rows(i).Cells(2).Value
                    StringExcelInfoObm(StringExcelIndexObm, 3) = DGVObFond11.Rows(i).Cells(3).Value
                    StringExcelInfoObm(StringExcelIndexObm, 4) = DGVObFond11.Rows(i).Cells(4).Value

                    flds(0) = DGVObFond11.Rows(i).Cells(0).Value
                    flds(1) = DGVObFond11.Rows(i).Cells(1).Value
                    flds(2) = DGVObFond11.Rows(i).Cells(2).Value
                    flds(3) = DGVObFond11.Rows(i).Cells(3).Value
                    flds(4) = DGVObFond11.Rows(i).Cells(4).Value
                    flds(5) = DGVObFond11.Rows(i).Cells(5).Value

                    StringExcelIndexObm += 1

                    Dim lvtm12 = New ListViewItem(flds)
                    LVwObFondAll.Items.Add(lvtm12)
                    LVwMoveObFond.Items.Add(lvtm12.Clone)

                Next

                If AutoCreateFill = False Then RBttKlassSelectOFAll.Checked = True
                ParallelSelectedBlockObmen(11) = True

            ' Grade 12: the same steps as case 0, with DGVObFond12, RBttKlassSelectOF12 and flag
            ' index 12.
            Case = 12

                ' 12 is the highest flag index this handler uses, so ParallelSelectedBlockObmen
                ' needs an upper bound of at least 12. With a smaller array, this line throws when
                ' grade 12 is selected.
                If ParallelSelectedBlockObmen(12) = True Then

                    MsgBox("Сведения об избытке учебников на данной параллели уже отправленны в общую сводку.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                Dim itemCountTable12 As Integer = DGVObFond12.Rows.Count

                If itemCountTable12 = 0 Then

                    MsgBox("На данной параллели избыток учебников не выявлен. Данные в сводную таблицу не отправлены.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub

                End If

                RBttKlassSelectOF12.BackColor = Color.LightGreen

                Dim flds(5) As String
                Dim i As Integer


                ' Example: with the index at 20 and 2 rows in DGVObFond12, the passes fill export
                ' rows 20 and 21 and leave the index at 22.
                For i = 0 To itemCountTable12 - 1 Step 1
                    StringExcelInfoObm(StringExcelIndexObm, 0) = DGVObFond12.Rows(i).Cells(0).Value
                    StringExcelInfoObm(StringExcelIndexObm, 1) = DGVObFond12.Rows(i).Cells(1).Value
                    StringExcelInfoObm(StringExcelIndexObm, 2) = DGVObFond12.Rows(i).Cells(2).Value
                    StringExcelInfoObm(StringExcelIndexObm, 3) = DGVObFond12.Rows(i).Cells(3).Value
                    StringExcelInfoObm(StringExcelIndexObm, 4) = DGVObFond12.Rows(i).Cells(4).Value

                    flds(0) = DGVObFond12.Rows(i).Cells(0).Value
                    flds(1) = DGVObFond12.Rows(i).Cells(1).Value
                    flds(2) = DGVObFond12.Rows(i).Cells(2).Value
                    flds(3) = DGVObFond12.Rows(i).Cells(3).Value
                    flds(4) = DGVObFond12.Rows(i).Cells(4).Value
                    flds(5) = DGVObFond12.Rows(i).Cells(5).Value

                    StringExcelIndexObm += 1

                    Dim lvtm12 = New ListViewItem(flds)
                    LVwObFondAll.Items.Add(lvtm12)
                    LVwMoveObFond.Items.Add(lvtm12.Clone)

                Next

                ' Once all thirteen grades have been sent, every click with a value from 0 to 12
                ' ends at that grade's flag check. Only a value outside 0 to 12 still reaches
                ' UntilBlock01.
                If AutoCreateFill = False Then RBttKlassSelectOFAll.Checked = True
                ParallelSelectedBlockObmen(12) = True

        End Select

        ' This line is reached after a successful send, and also when vParallelSelectedFObmen is
        ' outside 0 to 12, since no case then runs. Both refusals exit before this line and leave
        ' UntilBlock01 unchanged.
        UntilBlock01 = True

    End Sub

End Class
