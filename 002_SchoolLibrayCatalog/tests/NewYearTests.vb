Imports SchoolLibrayCatalog

''' <summary>
''' The new school year (FormNewYear): forming the classes of a year from the year choice, the
''' classes per parallel, pupil counts and form teachers; clearing the year (mnuDelAllKlass).
''' </summary>
<Collection("catalog")>
Public Class NewYearTests
    ''' <summary>
    ''' Tests for forming and clearing a school year's classes, driven through FormNewYear as a user
    ''' would. The constructor starts the catalog, writes the two flag files that mark both
    ''' class-existence settings as unset, and adds five teachers in a fixed order. Each test
    ''' reaches the form through a FormGeneral menu item, sets the radio buttons and combo boxes,
    ''' then presses the apply or reset button inside CatalogEnv.Answering, which collects the
    ''' message boxes raised on the way. Results are checked by reading the UchGod table joined to
    ''' Prepody and VariablesKit.UchGodVal.
    ''' </summary>
    Private ReadOnly general As FormGeneral
    ''' <summary>
    ''' Inserted in this order, so their Prepody ids run 1 to 5 (Teachers(1) has id 2, which the
    ''' test that seeds a formed year relies on).
    ''' </summary>
    Private ReadOnly Teachers() As String = {"Иванова А.П.", "Петров Б.С.", "Сидорова В.К.", "Кузнецов Г.Д.", "Смирнова Д.Е."}

    Public Sub New()
        general = CatalogEnv.Start()
        ' What FormGeneral's start writes when the two files are missing (FormGeneral.FormLoad.vb).
        File.WriteAllText(VariablesKit.SetFilePth & "slf12.slf", "Klass0ExistsNo")
        File.WriteAllText(VariablesKit.SetFilePth & "slf13.slf", "Klass12ExistsNo")
        For Each fio In Teachers
            CatalogEnv.Local("INSERT INTO [Prepody] ([fio],[kabinet],[photo]) VALUES (?,?,?)", fio, "101", "")
        Next
    End Sub

    ''' <summary>Opens the form from the menu and moves on to the classes, as a user would.</summary>
    Private Function OpenClasses(Optional year As String = Nothing) As FormNewYear
        ' The menu click is wrapped in Answering so that any message box shown while the form
        ' opens is collected for the assert message instead of blocking the test.
        Dim seen = CatalogEnv.Answering(Sub() general.mnuCreateNewYear.PerformClick())
        Dim f = Global.SchoolLibrayCatalog.My.MyProject.Forms.FormNewYear
        Assert.True(f.Visible, String.Join(" | ", seen))
        If year IsNot Nothing Then
            ' The manual-year check box is ticked first so that the year combo accepts the chosen
            ' year; when no year is given, the form keeps the year it offers itself.
            f.ChBoxYearManual.Checked = True
            f.CmbBoxYearSelect.SelectedItem = year
        End If
        f.BttSelectUchGod.PerformClick()
        ' Class selection for grade 5 sits on TP05, so that tab is brought to the front before the
        ' tests touch its controls.
        f.TabControl1.SelectedTab = f.TP05
        Return f
    End Function

    Private Function UchGod() As DataTable
        ' Ordering by klass makes the row order stable, so whole arrays of classes, teachers and
        ' counts can be compared at once.
        Return CatalogEnv.Local("SELECT [UchGod].[period],[UchGod].[klass],[UchGod].[uchnkolvo],[Prepody].[fio] FROM [UchGod] INNER JOIN [Prepody] ON [Prepody].[id]=[UchGod].[prepodid] ORDER BY [UchGod].[klass]")
    End Function

    <Fact>
    Public Sub FormsTheClassesOfTheNewYear()
        Dim f = OpenClasses("2023")
        Dim period = "2023-2024"
        Assert.Equal("ФОРМИРУЕМ КЛАССЫ на 2023-2024 ГОД", f.LblUchGodCreateInfo.Text)
        ' Choosing seven classes and then dropping back to five must disable the seventh teacher
        ' combo and clear its selection, so a teacher picked for a removed class is not carried
        ' along.
        f.RBtt5s07.Checked = True
        f.CmBxPrepod5s07.SelectedIndex = 0
        f.RBtt5s05.Checked = True
        Assert.False(f.CmBxPrepod5s07.Enabled)
        Assert.Equal(-1, f.CmBxPrepod5s07.SelectedIndex)
        Dim combos = {f.CmBxPrepod5s01, f.CmBxPrepod5s02, f.CmBxPrepod5s03, f.CmBxPrepod5s04, f.CmBxPrepod5s05}
        Dim counts = {f.CmBxUchnKlv5s01, f.CmBxUchnKlv5s02, f.CmBxUchnKlv5s03, f.CmBxUchnKlv5s04, f.CmBxUchnKlv5s05}
        For i = 0 To 4
            combos(i).SelectedItem = Teachers(i)
            ' Pupil counts are 20 + i, which gives 20 to 24 for 5А to 5Д.
            counts(i).SelectedItem = CStr(20 + i)
        Next
        Assert.True(f.BttYES.Enabled)
        Dim seen = CatalogEnv.Answering(Sub() f.BttYES.PerformClick())
        Assert.Contains(seen, Function(m) m.Contains(period & " учебный год сформирован."))
        Dim t = UchGod()
        Assert.Equal({"5А", "5Б", "5В", "5Г", "5Д"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("klass"))).ToArray())
        Assert.Equal(Teachers, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("fio"))).ToArray())
        Assert.Equal({20, 21, 22, 23, 24}, t.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("uchnkolvo"))).ToArray())
        Assert.All(t.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(period, CStr(r("period"))))
        ' Applying also makes the new period the current year and closes the form.
        Assert.Equal(period, VariablesKit.UchGodVal)
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub AClassWithoutTeacherOrPupilCountIsNotWritten()
        Dim f = OpenClasses()
        ' Five classes are chosen but no teacher or count is set; the teacher check comes first
        ' and must stop the apply before the count check runs.
        f.RBtt5s05.Checked = True
        Dim seen = CatalogEnv.Answering(Sub() f.BttYES.PerformClick())
        Assert.Contains(seen, Function(t) t.StartsWith("Не выбран преподаватель одного из классов."))
        For Each c In {f.CmBxPrepod5s01, f.CmBxPrepod5s02, f.CmBxPrepod5s03, f.CmBxPrepod5s04, f.CmBxPrepod5s05}
            ' Once every class has a teacher, the same click must now stop on the missing pupil
            ' count.
            c.SelectedIndex = 0
        Next
        seen = CatalogEnv.Answering(Sub() f.BttYES.PerformClick())
        Assert.Contains(seen, Function(t) t.StartsWith("Не указано количество учащихся в одном из классов."))
        ' After both refusals the button stays usable and UchGod is still empty.
        Assert.True(f.BttYES.Enabled)
        Assert.Equal(0, CatalogEnv.Local("SELECT [id] FROM [UchGod]").Rows.Count)
    End Sub

    <Fact>
    Public Sub AFormedYearOpensWithItsClassesAndApplyingReplacesThem()
        ' Seeds class 5А with prepodid 2 (Teachers(1)) and 30 pupils, so the form must open with
        ' one class selected and that teacher shown.
        CatalogEnv.Local("INSERT INTO [UchGod] ([period],[klass],[prepodid],[uchnkolvo]) VALUES (?,?,?,?)", "2024-2025", "5А", 2, 30)
        Dim f = OpenClasses()
        Assert.True(f.RBtt5s01.Checked)
        Assert.Equal(Teachers(1), f.CmBxPrepod5s01.Text)
        f.RBtt5s02.Checked = True
        f.CmBxPrepod5s02.SelectedItem = Teachers(4)
        f.CmBxUchnKlv5s02.SelectedItem = "18"
        CatalogEnv.Answering(Sub() f.BttYES.PerformClick())
        ' Only two rows are expected, so applying rewrites the year's classes: 5А keeps its seeded
        ' values and 5Б is added. Each row is joined as period|klass|uchnkolvo|fio.
        Assert.Equal({"2024-2025|5А|30|" & Teachers(1), "2024-2025|5Б|18|" & Teachers(4)},
                     UchGod().Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
    End Sub

    ''' <summary>A class list whose teacher cell is left empty stops the import with the teacher column's message.</summary>
    <Fact>
    Public Sub AClassListWithAnEmptyTeacherCellIsRefused()
        Dim list = Path.Combine(VariablesKit.TmpFilePth, "klassy.xlsx")
        Using wb As New ClosedXML.Excel.XLWorkbook()
            Dim ws = wb.AddWorksheet("Лист1")
            ' A header row, one complete class and a 5Б row whose teacher cell is left empty.
            Dim rows = {({"Класс", "ФИО", "Учеников"}), ({"5А", Teachers(0), "25"}), ({"5Б", "", "24"})}
            For r = 0 To rows.Length - 1
                For c = 0 To 2
                    ' Empty strings are never written, so the teacher cell of 5Б stays truly blank
                    ' in the workbook.
                    If rows(r)(c) <> "" Then ws.Cell(r + 1, c + 1).SetValue(rows(r)(c))
                Next
            Next
            wb.SaveAs(list)
        End Using
        Dim f = OpenClasses()
        ' The file dialog opened by the load button is answered with LendingTests.Choose for the
        ' saved path.
        Dim seen = CatalogEnv.Answering(Sub() f.BttListLoad.PerformClick(), dialog:=LendingTests.Choose(list))
        Assert.Contains(seen, Function(t) t.Contains("колонка «ФИО» содержит неподходящие данные"))
        ' The refused list must not select a second class.
        Assert.False(f.RBtt5s02.Checked)
    End Sub

    <Fact>
    Public Sub ClearingTheYearRemovesItsClasses()
        For i = 0 To 1
            ' Inserts 7А and 7Б ("АБ"(i) picks the letter) with teachers 1 and 2, 25 pupils each.
            CatalogEnv.Local("INSERT INTO [UchGod] ([period],[klass],[prepodid],[uchnkolvo]) VALUES (?,?,?,?)", "2024-2025", "7" & "АБ"(i), i + 1, 25)
        Next
        ' The reset form shows and clears the current year, so it is set to the period of the
        ' seeded rows.
        VariablesKit.UchGodVal = "2024-2025"
        CatalogEnv.Answering(Sub() general.mnuDelAllKlass.PerformClick())
        Dim f = Global.SchoolLibrayCatalog.My.MyProject.Forms.FormNewYear
        Assert.Equal("2024-2025", f.LblNowYear.Text)
        ' "Yes" answers the delete confirmation; after it the rows and the current year must both
        ' be gone.
        Dim seen = CatalogEnv.Answering(Sub() f.BttDataReset.PerformClick(), "Yes")
        Assert.Contains(seen, Function(t) t.Contains("Удалить данные о сформированных классах?"))
        Assert.Contains(seen, Function(t) t.StartsWith("Данные о 2024-2025 учебном периоде удалены."))
        Assert.Equal(0, CatalogEnv.Local("SELECT [id] FROM [UchGod]").Rows.Count)
        Assert.Equal("", VariablesKit.UchGodVal)
    End Sub

    ''' <summary>When the class cards cannot be read, the year and its issued books stay as they are.</summary>
    <Fact>
    Public Sub AnUnreadableClassCardTableLeavesTheYearFormed()
        CatalogEnv.Local("INSERT INTO [UchGod] ([period],[klass],[prepodid],[uchnkolvo]) VALUES (?,?,?,?)", "2024-2025", "7А", 1, 25)
        ' One class card shows that textbooks were issued to 7А in that year.
        CatalogEnv.Local("INSERT INTO [KlassCard] ([uchgod],[klass],[prepodid],[uchbnid],[kolvo],[grantdate]) VALUES (?,?,?,?,?,?)", "2024-2025", "7А", 1, 1, 25, Today)
        VariablesKit.UchGodVal = "2024-2025"
        CatalogEnv.Answering(Sub() general.mnuDelAllKlass.PerformClick())
        Dim f = Global.SchoolLibrayCatalog.My.MyProject.Forms.FormNewYear
        ' The card table is renamed after the form has opened, so only the reset's check for
        ' issued books fails to read it.
        CatalogEnv.Local("ALTER TABLE [KlassCard] RENAME TO [KlassCardHeld]")
        Dim seen = CatalogEnv.Answering(Sub() f.BttDataReset.PerformClick(), "Yes")
        Assert.Contains(seen, Function(t) t.StartsWith("Не удалось определить, выдавались ли в классы учебники."))
        ' The failed check must stop the reset: the class row and the current year both stay.
        Assert.Equal(1, CatalogEnv.Local("SELECT [id] FROM [UchGod]").Rows.Count)
        Assert.Equal("2024-2025", VariablesKit.UchGodVal)
    End Sub
End Class
