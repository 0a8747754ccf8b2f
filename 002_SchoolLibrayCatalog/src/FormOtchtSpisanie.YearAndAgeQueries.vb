Imports System.Data.OleDb

Partial Public Class FormOtchtSpisanie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Written-off books of one year, in the columns and order the auto report uses: after 31 Dec
    ''' of the year before up to and including 31 Dec of God. God = 2010 takes everything up to
    ''' 2011 and God = 0 every year; only "ВСЕ" offers the year-by-year auto report.
    ''' </summary>
    Private Sub ProcSpisSelect(RBtt As RadioButton, God As Integer)
        ' Both totals are locals that start at zero on each call, so the labels show sums for the
        ' current selection only.
        Dim SpisSumKolvo As Integer
        Dim SpisSumSumm As Decimal
        ' CheckedChanged fires on the button losing its check as well as the one gaining it, so
        ' this exit lets only the newly checked button run the query.
        If RBtt.Checked = False Then Exit Sub
        YearSelect = God
        ' On every call after the first, the old rows are cleared and the counters set to "0"
        ' before querying, so an empty period leaves a blank grid and zero totals; the first call
        ' skips this.
        If LoadFirst = False Then
            DT_Spisano.Clear()
            DGV_Spisany.DataSource = DT_Spisano
            LabelPostInfo2.Text = "0"
            LabelPostInfo3.Text = "0"
        End If
        LoadFirst = False
        BttSpisanyAutoCreate.Enabled = (God = 0) : BttSpisanyAutoCreate.Visible = (God = 0)
        BttSpisanyGoToExcel.Enabled = (God <> 0) : BttSpisanyGoToExcel.Visible = (God <> 0)
        ' OleDb matches parameters to ? markers by the order they are added, not by name. For God
        ' = 2015 the markers get 31 Dec 2014 then 31 Dec 2015. God = 2010 adds only the second
        ' date, and God = 0 adds none.
        Dim Where As String = If(God = 0, "", If(God = 2010, "WHERE [trashdate]<=? ", "WHERE ([trashdate]>? AND [trashdate]<=?) "))
        ' Column positions in this SELECT matter: Rw(5) is [Spisanie].[kolvo] and Rw(7) is
        ' [Spisanie].[summ] in the totals loop below, and the print module sets widths and headers
        ' by column index.
        Req_Spisano = New OleDbCommand("SELECT [FPU].[title],[FPU].[klass],[FPU].[autor],[Schoolbook].[kuplen],[Schoolbook].[registration],[Spisanie].[kolvo],[Schoolbook].[kolvo],[Spisanie].[summ],[Spisanie].[trashdate],[Spisanie].[reason] FROM (([Spisanie] INNER JOIN [Schoolbook] ON [Schoolbook].[id]=[Spisanie].[schoolboockid]) INNER JOIN [FPU] ON [FPU].[id]=[Spisanie].[fpuid]) " & Where & "ORDER BY [Spisanie].[trashdate],[FPU].[klass],[FPU].[title]", LclConStr)
        If God > 2010 Then Req_Spisano.Parameters.AddWithValue("@god1", New Date(God - 1, 12, 31))
        If God <> 0 Then Req_Spisano.Parameters.AddWithValue("@god2", New Date(God, 12, 31))
        DA_Spisano = New OleDbDataAdapter(Req_Spisano)
        ' A fresh table replaces DT_Spisano, so the grid must be rebound below to show it.
        DT_Spisano = New DataTable
        DA_Spisano.Fill(DT_Spisano)
        ' The new table is bound only after this check, so on an empty result the grid stays on
        ' the previous, cleared table.
        If DT_Spisano.Rows.Count = 0 Then
            MsgBox("В указанном периоде с баланса библиотеки учебники не списывались.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            BttSpisanyGoToExcel.Enabled = False : BttSpisanyAutoCreate.Enabled = False
            Exit Sub
        End If
        ' For example, rows with 3 and 5 copies worth 120.50 and 80 give totals of 8 and 200.50.
        For Each Rw As DataRow In DT_Spisano.Rows
            SpisSumKolvo += Rw(5)
            SpisSumSumm += Rw(7)
        Next
        LabelPostInfo2.Text = SpisSumKolvo
        LabelPostInfo3.Text = SpisSumSumm
        ' Binding comes before the format and resize calls so that they work on the new table's
        ' columns.
        DGV_Spisany.DataSource = DT_Spisano
        ProcDGVformatSpisany()
        ProcDGVResizeSpisany()
    End Sub

    Private Sub RBttSpisAll_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSpisAll.CheckedChanged
        ' Zero means no date filter at all; every other handler passes its own year.
        ProcSpisSelect(RBttSpisAll, 0)
    End Sub
    Private Sub RBttSpisDo2011_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSpisDo2011.CheckedChanged
        ProcSpisSelect(RBttSpisDo2011, 2010)
    End Sub
    Private Sub RBttSpis2011_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSpis2011.CheckedChanged
        ProcSpisSelect(RBttSpis2011, 2011)
    End Sub
    Private Sub RBttSpis2012_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSpis2012.CheckedChanged
        ProcSpisSelect(RBttSpis2012, 2012)
    End Sub
    Private Sub RBttSpis2013_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSpis2013.CheckedChanged
        ProcSpisSelect(RBttSpis2013, 2013)
    End Sub
    Private Sub RBttSpis2014_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSpis2014.CheckedChanged
        ProcSpisSelect(RBttSpis2014, 2014)
    End Sub
    Private Sub RBttSpis2015_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSpis2015.CheckedChanged
        ProcSpisSelect(RBttSpis2015, 2015)
    End Sub
    Private Sub RBttSpis2016_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSpis2016.CheckedChanged
        ProcSpisSelect(RBttSpis2016, 2016)
    End Sub
    Private Sub RBttSpis2017_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSpis2017.CheckedChanged
        ProcSpisSelect(RBttSpis2017, 2017)
    End Sub
    Private Sub RBttSpis2018_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSpis2018.CheckedChanged
        ProcSpisSelect(RBttSpis2018, 2018)
    End Sub
    Private Sub RBttSpis2019_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSpis2019.CheckedChanged
        ProcSpisSelect(RBttSpis2019, 2019)
    End Sub
    Private Sub RBttSpis2020_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSpis2020.CheckedChanged
        ProcSpisSelect(RBttSpis2020, 2020)
    End Sub
    Private Sub RBttSpis2021_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSpis2021.CheckedChanged
        ProcSpisSelect(RBttSpis2021, 2021)
    End Sub
    Private Sub RBttSpis2022_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSpis2022.CheckedChanged
        ProcSpisSelect(RBttSpis2022, 2022)
    End Sub
    Private Sub RBttSpis2023_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSpis2023.CheckedChanged
        ProcSpisSelect(RBttSpis2023, 2023)
    End Sub

    ''' <summary>
    ''' Outdated books still on the balance: the copies of a batch not yet written off, once its
    ''' useful life [actual] in years has run out, counted from the purchase date (as the
    ''' provision reports test [kuplen]+[actual]*365 against Date()) or from the year of edition.
    ''' </summary>
    Private Sub ProcStaryeSelect(RBtt As RadioButton, FromPurchase As Boolean)
        If RBtt.Checked = False Then Exit Sub
        ' [ostatok] is the number of copies left, and [ostsumm] prorates the batch sum by that
        ' share. With summ 1000, kolvo 40 and spisano 10 this gives 30 copies worth 750. The
        ' kolvo>spisano test drops batches that are fully written off. In the purchase branch,
        ' Date() is taken from the database clock and [actual]*365 is added to the purchase date
        ' as days, so a purchase on 1 Sep 2015 with [actual] 4 qualifies from 31 Aug 2019. In the
        ' edition branch a year is compared, so [izdan] 2015 with [actual] 5 qualifies once the
        ' current year is 2020.
        Req_Prosrocheno = New OleDbCommand("SELECT [FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel],[SchoolBook].[izdan],[SchoolBook].[kuplen],[SchoolBook].[kolvo]-[SchoolBook].[spisano] AS [ostatok],Round([SchoolBook].[summ]*([SchoolBook].[kolvo]-[SchoolBook].[spisano])/[SchoolBook].[kolvo],2) AS [ostsumm],[SchoolBook].[actual] FROM [SchoolBook] INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id] WHERE [SchoolBook].[kolvo]>[SchoolBook].[spisano] AND " &
                                           If(FromPurchase, "(([SchoolBook].[kuplen]+[SchoolBook].[actual]*365)<=Date())", "(([SchoolBook].[izdan]+[SchoolBook].[actual])<=?)") & " ORDER BY [FPU].[klass],[FPU].[title]", LclConStr)
        ' Only the edition-year branch has a ? marker, so the current year is bound only for that
        ' branch.
        If Not FromPurchase Then Req_Prosrocheno.Parameters.AddWithValue("@god", Year(Today))
        DA_Prosrocheno = New OleDbDataAdapter(Req_Prosrocheno)
        DT_Prosrocheno = New DataTable
        DA_Prosrocheno.Fill(DT_Prosrocheno)
        DGV_Starye.DataSource = DT_Prosrocheno
        ' Unlike the write-off query, an empty result shows no message; it only disables export.
        BttStaryeGoToExcel.Enabled = DT_Prosrocheno.Rows.Count > 0
        ProcDGVformatStarye()
        ProcDGVResizeStarye()
    End Sub

    Private Sub RBttDataPokupki_CheckedChanged(sender As Object, e As EventArgs) Handles RBttDataPokupki.CheckedChanged
        ' True selects the purchase-date rule, and False selects the edition-year rule.
        ProcStaryeSelect(RBttDataPokupki, True)
    End Sub
    Private Sub RBttDataIzdaniya_CheckedChanged(sender As Object, e As EventArgs) Handles RBttDataIzdaniya.CheckedChanged
        ProcStaryeSelect(RBttDataIzdaniya, False)
    End Sub

    Private Sub BttExclSheetCut_Click(sender As Object, e As System.EventArgs) Handles BttExclSheetCut.Click
        ' Each sheet action runs only when the worksheet reports it possible, so otherwise the
        ' click does nothing.
        If RGrid.CurrentWorksheet.CanCut Then RGrid.CurrentWorksheet.Cut()
    End Sub
    Private Sub BttExclSheetCopy_Click(sender As Object, e As System.EventArgs) Handles BttExclSheetCopy.Click
        If RGrid.CurrentWorksheet.CanCopy Then RGrid.CurrentWorksheet.Copy()
    End Sub
    Private Sub BttExclSheetPaste_Click(sender As Object, e As System.EventArgs) Handles BttExclSheetPaste.Click
        If RGrid.CurrentWorksheet.CanPaste Then RGrid.CurrentWorksheet.Paste()
    End Sub
    Private Sub BttExclSheetCut_MouseEnter(sender As Object, e As System.EventArgs) Handles BttExclSheetCut.MouseEnter
        ' Hover highlight: MouseEnter sets light blue and MouseLeave restores the system control
        ' colour, and the same pattern is used for each sheet button.
        BttExclSheetCut.BackColor = Color.LightBlue
    End Sub
    Private Sub BttExclSheetCut_MouseLeave(sender As Object, e As System.EventArgs) Handles BttExclSheetCut.MouseLeave
        BttExclSheetCut.BackColor = System.Drawing.SystemColors.Control
    End Sub
    Private Sub BttExclSheetCopy_MouseLeave(sender As Object, e As System.EventArgs) Handles BttExclSheetCopy.MouseLeave
        BttExclSheetCopy.BackColor = System.Drawing.SystemColors.Control
    End Sub
End Class
