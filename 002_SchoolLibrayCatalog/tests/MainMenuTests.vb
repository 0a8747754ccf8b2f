Imports SchoolLibrayCatalog

<Collection("catalog")>
Public Class MainMenuTests
    <Fact>
    Public Sub EachMenuFormOpensBehindTheLicenceCheck()
        Dim general = CatalogEnv.Start()
        general.mnuPotrebnostOtherOU.Enabled = True   ' centre mode (MnuModeProgCenter) enables it
        general.mnuObespechOtherOU.Enabled = True
        Dim items = {"mnuAbonementUchenik", "mnuAbonemetPrepod", "mnuAbout", "mnuAddOnePrepod", "mnuBackUpsBD", "mnuBooksDel",
                     "mnuBooksEdit", "mnuConnctLanBD", "mnuCreateClassCard", "mnuCreateNewYear", "mnuDelOnePrepod",
                     "mnuEditListPrepod", "mnuGrantBook", "mnuHandsCreateCardBook", "mnuKSU", "mnuLicenziya", "mnuNoFPU",
                     "mnuObmenInLocal", "mnuObmenOutLocal", "mnuOpenCardKlass", "mnuOpenExistDB",
                     "mnuOpenShortDB", "mnuOtchtObespech", "mnuPostuplenie", "mnuPotrebnost", "mnuPotrebnostOtherOU", "mnuObespechOtherOU",
                     "mnuSeeExcellFile", "mnuSetEdit", "mnuSpisanie", "mnuDolghniki", "mnuOpenCardBook", "mnuCreateCardBook"}
        Dim failures As New List(Of String)
        For Each name In items
            Dim item = CType(general.GetType().GetField("_" & name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(general), ToolStripMenuItem)
            Try
                Dim seen = CatalogEnv.Answering(Sub() item.PerformClick())
                If Application.OpenForms.Count = 0 AndAlso seen.Count = 0 Then failures.Add(name & ": nothing opened")
                Console.WriteLine(name & " -> " & String.Join(" | ", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Name).Concat(seen)))
            Catch ex As Exception
                failures.Add(name & ": " & ex.GetBaseException().Message)
            End Try
            CatalogEnv.CloseForms()
        Next
        Assert.Empty(failures)
    End Sub
End Class
