Imports SchoolLibrayCatalog
Imports System.Reflection

''' <summary>
''' Textbook provision (FormOtchtObespech) and provision of all schools (FormOtchtObespechOtherOU).
''' The school: 5А (25 pupils), 5Б (20), 6А (30); "Математика 5" 30+10 copies, "История 5-6" 50,
''' "Русский язык 6" 15, as FormNewYear, FormAbnmntUchn, FormBooksAddHand, FormBooksAdd and
''' FormBooksGranted write them.
''' </summary>
<Collection("catalog")>
Public Class ProvisionTests
    ''' <summary>
    ''' Tests for the textbook provision reports: one school's report built from local data, saved
    ''' and uploaded, and the centre's view of reports sent by several schools. SchoolData fills the
    ''' local tables, Connect prepares matching server records and connects, and OpenReport or the
    ''' centre-mode helpers open the forms. Each test then chooses a report mode, drives the form's
    ''' buttons with CatalogEnv.Answering collecting the message boxes, and reads the resulting
    ''' ReoGrid worksheet, grids or server tables. Press, SaveAs and CentreMode stand in for the
    ''' mouse, the save dialog and the PIN entry.
    ''' </summary>
    Const School As String = "Municipal school No. 1"

    Private Shared Function F(Of T As Form)() As T
        ' Single throws when no form of that type is open, or when more than one is, so a stray
        ' earlier instance fails the test.
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    Private Shared Sub SchoolData()
        ' The school's card and librarian details are written here and repeated in Connect's
        ' server rows.
        CatalogEnv.Local("UPDATE [InfoOU] SET [fullnameou]=?,[shortnameou]=?,[phonesecr]=?,[mailou]=?,[bossfio]=?,[bibzavfio]=?,[bibzavmail]=?,[bibzavphone]=?",
                         School, "Школа №1", "111-11-11", "school1@example.org", "Петров П.П.", "Иванова И.И.", "lib1@example.org", "222-22-22")
        ' The pairs are Object arrays, so the pupil count needs CInt before the loop uses it.
        For Each k In {({"5А", 25}), ({"5Б", 20}), ({"6А", 30})}
            CatalogEnv.Local("INSERT INTO [UchGod] ([period],[klass],[prepodid],[uchnkolvo]) VALUES (?,?,?,?)", "2024-2025", k(0), 1, k(1))
            For p = 1 To CInt(k(1))
                ' One Uchenik row per pupil, so 5А gets 25 pupils, 5Б 20 and 6А 30, matching
                ' uchnkolvo.
                CatalogEnv.Local("INSERT INTO [Uchenik] ([fio],[Klass]) VALUES (?,?)", "Ученик " & k(0) & " " & p, k(0))
            Next
        Next
        For Each b In {({1, "Математика 5", "Виленкин Н.Я.", "5", 18}), ({2, "История 5-6", "Вигасин А.А.", "5-6", 14}), ({3, "Русский язык 6", "Баранов М.Т.", "6", 32})}
            ' FPU ids are 100 + n (101 to 103), matching the FpuServ ids that Connect writes on
            ' the server.
            CatalogEnv.Local("INSERT INTO [FPU]([id],[number],[autor],[title],[klass],[izdatel],[oblastid],[predmetid],[uchstupen],[type],[inoutfpu],[www1],[isbn],[note]) VALUES (?,?,?,?,?,'Просвещение',1,?,'ООО',2,False,'','','')",
                             100 + b(0), "1.2." & b(0), b(2), b(1), b(3), b(4))
        Next
        For Each s In {({1, 30}), ({1, 10}), ({2, 50}), ({3, 15})}
            ' Each batch puts its whole count both in kolvo and in sklad; the two batches of book
            ' 101 give mathematics 30 + 10 = 40 copies.
            CatalogEnv.Local("INSERT INTO [SchoolBook] ([fpuid],[numlocal],[izdan],[kuplen],[actual],[rate],[summ],[kolvo],[grantou],[grantobm],[spisano],[sklad],[moreparty],[registration],[obmen]) VALUES (?,'',2023,?,5,100,0,?,0,0,0,?,0,'',False)",
                             100 + s(0), Today.AddMonths(-2), s(1), s(1))
        Next
        ' Sets given to the classes: SchoolBook 1 to 5А, 2 to 5Б, 3 to 5А, 5Б and 6А, 4 to 6А.
        For Each g In {({"5А", 1}), ({"5Б", 2}), ({"5А", 3}), ({"5Б", 3}), ({"6А", 3}), ({"6А", 4})}
            ' The second value is the uchbnid of the card, taken as the SchoolBook id of the set.
            CatalogEnv.Local("INSERT INTO [KlassCard] ([uchgod],[klass],[prepodid],[uchbnid],[kolvo],[grantdate],[obmen]) VALUES ('2024-2025',?,1,?,1,?,False)", g(0), g(1), Today)
        Next
    End Sub

    ''' <summary>The school's card on the server (its three titles beside the shipped federal list, ids from 101), then mnuSrvConct.</summary>
    Private Shared Sub Connect(general As FormGeneral)
        ' The report and card tables are emptied first, so each test sees only its own uploads and
        ' schools.
        CatalogEnv.Server("DELETE FROM `OtchtObspLine`; DELETE FROM `OtchtObspPrdmt`; DELETE FROM `BiblioCard`; DELETE FROM `Clients`;" &
                          "INSERT INTO `Clients` (`idclient`,`shortname`,`fullname`,`phone1`,`email`) VALUES (1,'Школа №1','" & School & "','111-11-11','school1@example.org');" &
                          "INSERT INTO `BiblioCard` (`idcard`,`clientid`,`bibzavfio`,`bibzavphone`,`bibzavmail`) VALUES (1,1,'Иванова И.И.','222-22-22','lib1@example.org');" &
                          "REPLACE INTO `FpuServ` (`id`,`number`,`autor`,`title`,`klass`,`predmetid`) VALUES (101,'1.2.1','Виленкин Н.Я.','Математика 5','5',18),(102,'1.2.2','Вигасин А.А.','История 5-6','5-6',14),(103,'1.2.3','Баранов М.Т.','Русский язык 6','6',32)")
        ProcKit.PingServ()
        ' The connect message confirms that the menu item reached the server before any report is
        ' uploaded.
        Assert.Contains("Соединение с коллективным сервером установлено.", CatalogEnv.Answering(Sub() general.mnuSrvConct.PerformClick()))
    End Sub

    Private Shared Function OpenReport(general As FormGeneral) As FormOtchtObespech
        CatalogEnv.Answering(Sub() general.mnuOtchtObespech.PerformClick())
        Return F(Of FormOtchtObespech)()
    End Function

    ''' <summary>A click on a grid, as the mouse gives it.</summary>
    Private Shared Sub Press(c As Control)
        ' OnMouseDown is protected, so it is called through reflection with a left click at (5,
        ' 40), which runs the grid's own mouse-down handling and its handlers.
        c.GetType().GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 5, 40, 0)})
    End Sub

    ''' <summary>The save dialog keeps the name the test gave it; its Save button is pressed.</summary>
    Private Shared Sub SaveAs(d As Form)
        Dim all As New List(Of Control)
        ' The Save button can sit inside nested containers, so the whole control tree is collected
        ' recursively.
        Dim walk As Action(Of Control) = Sub(c)
                                             all.Add(c)
                                             For Each x As Control In c.Controls : walk(x) : Next
                                         End Sub
        walk(d)
        ' The "&" is removed before comparing because a mnemonic marker may precede the letter;
        ' First throws if no such button exists.
        all.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick()
    End Sub

    <Fact>
    Public Sub LineReportPerTextbookIsBuiltSavedAndUploaded()
        Dim general = CatalogEnv.Start()
        SchoolData()
        Connect(general)
        Dim form = OpenReport(general)
        form.ChkBoxSelectMode01.Checked = True
        form.BttModeAccept.PerformClick()
        ' Previous year and the school's own textbooks are the choices under test before the
        ' automatic build.
        form.RBttOldUchGod.Checked = True
        form.RBttUchbScholl.Checked = True
        CatalogEnv.Answering(Sub() form.BttAutoFirstNext.PerformClick())
        Dim ws = form.RGrd.Worksheets(0)
        ' Per textbook: parallel, pupils of its grades, copies, percent (copies / pupils, at most 100).
        Dim expected = {({"Математика 5", "5", "45", "40", "89"}), ({"История 5-6", "5-6", "75", "50", "67"}), ({"Русский язык 6", "6", "30", "15", "50"})}
        ' Rows 7 to 9 hold the three titles; columns 0, 2, 3, 4 and 5 are title, parallel, pupils,
        ' copies and percent. Mathematics: 40 / 45 = 88.9, shown as 89; history for 5-6: 50 / (45
        ' + 30) = 66.7, shown as 67.
        For r = 0 To 2
            Assert.Equal(expected(r), {ws(7 + r, 0), ws(7 + r, 2), ws(7 + r, 3), ws(7 + r, 4), ws(7 + r, 5)}.Select(Function(v) CStr(v)).ToArray())
        Next
        Assert.True(form.PanGrid.Visible)

        Dim xlsx = Path.Combine(CatalogEnv.Root, "obespech.xlsx")
        ' The file name is set before the click so that SaveAs only has to press the dialog's Save
        ' button.
        form.SaveFileDialog.FileName = xlsx
        CatalogEnv.Answering(Sub() form.BttOtchetSaveAs.PerformClick(), dialog:=AddressOf SaveAs)
        Dim back As New unvell.ReoGrid.ReoGridControl
        ' The saved workbook is loaded into a new grid, so the check covers the file itself and
        ' not the grid on the form.
        back.Load(xlsx, unvell.ReoGrid.IO.FileFormat.Excel2007)
        Assert.Equal("Русский язык 6", CStr(back.Worksheets(0)(9, 0)))
        Assert.Equal("50", CStr(back.Worksheets(0)(9, 5)))

        Dim seen = CatalogEnv.Answering(Sub() form.BttDataSrvGo.PerformClick(), "Yes")
        Assert.Contains("Передача отчета по обеспеченности Вашего ОУ учебниками на коллективный сервер успешно выполнена!", seen)
        ' Each uploaded line carries the server FPU id, parallel, pupil count and copy count of
        ' one textbook, in the order of the grid.
        Dim up = CatalogEnv.Server("SELECT `idprch`,`parallel`,`kolvouchn`,`kolvouchb` FROM `OtchtObspLine` WHERE `cardid`=1 ORDER BY `idprch`")
        Assert.Equal({"101 5 45 40", "102 5-6 75 50", "103 6 30 15"}, up.Rows.Cast(Of DataRow).Select(Function(x) String.Join(" ", x.ItemArray)).ToArray())
    End Sub

    ''' <summary>
    ''' Mode 2: the books of grades 5 and 6 are passed to the summary, the classes they were given to
    ''' are linked automatically and the report shows per subject and grade copies / pupils in %.
    ''' </summary>
    <Fact>
    Public Sub SubjectReportPerGradeFromChosenBooks()
        Dim general = CatalogEnv.Start()
        SchoolData()
        Dim form = OpenReport(general)
        form.ChkBoxSelectMode02.Checked = True
        form.BttModeAccept.PerformClick()
        For Each g In {({form.RBttKlassSelect5, form.DGV_Klass05}), ({form.RBttKlassSelect6, form.DGV_Klass06})}
            ' The pairs mix a radio button and a grid in one Object array, so each is cast back
            ' before use.
            CType(g(0), RadioButton).Checked = True
            Dim dgv = CType(g(1), DataGridView)
            ' Grade 5 lists mathematics and history, grade 6 history and Russian, two books each.
            Assert.Equal(2, dgv.Rows.Count)
            ' The grid is pressed before SelectAll, as the mouse does, and then the selected books
            ' are passed to the summary.
            Press(dgv)
            dgv.SelectAll()
            form.BttAddBookSelected.PerformClick()
        Next
        ' Heading, two books and a blank line per grade.
        Assert.Equal(8, form.LVwParallelAll.Items.Count)
        ' The second item is the first book of grade 5, history, with its 50 copies.
        Assert.Equal({"История 5-6", "50"}, {form.LVwParallelAll.Items(1).SubItems(1).Text, form.LVwParallelAll.Items(1).SubItems(3).Text})
        Dim seen = CatalogEnv.Answering(Sub() form.BttSelectedKlass.PerformClick(), "Yes")
        ' "Yes" accepts the automatic linking of the books to the classes they were issued to.
        Assert.Contains("Использовать автоматику для связки УМК с классами?", seen)
        Dim ws = form.RGrd.Worksheets(0)
        Assert.Equal("ПРЕДМЕТЫ", CStr(ws(6, 0)))
        ' History: grade 5 has 50 copies for 45 pupils (100), grade 6 the 5 left for 30 pupils (17);
        ' mathematics 40 for 45 in grade 5 (89); Russian 15 for 30 in grade 6 (50).
        Dim rows = Enumerable.Range(7, 3).Select(Function(r) CStr(ws(r, 0)) & " " & CStr(ws(r, 6)) & " " & CStr(ws(r, 7))).ToArray()
        Assert.Equal({"История 100 17", "Математика 89 ", "Русский язык  50"}, rows)
    End Sub

    ''' <summary>
    ''' Grade 3 (3А, 30 pupils) has 25 copies of «Литературное чтение 3» (subject 16); grades 5 and
    ''' 6 are as above. With subtotals, every grade shows its share as a whole percent.
    ''' </summary>
    <Fact>
    Public Sub AGradeThreeShareIsAWholePercentLikeTheOthers()
        Dim general = CatalogEnv.Start()
        SchoolData()
        ' Grade 3 gets 3А with 30 pupils and, below, book 104 with 25 copies given to 3А as
        ' SchoolBook 5.
        CatalogEnv.Local("INSERT INTO [UchGod] ([period],[klass],[prepodid],[uchnkolvo]) VALUES ('2024-2025','3А',1,30)")
        CatalogEnv.Local("INSERT INTO [FPU]([id],[number],[autor],[title],[klass],[izdatel],[oblastid],[predmetid],[uchstupen],[type],[inoutfpu],[www1],[isbn],[note]) VALUES (104,'1.1.4','Климанова Л.Ф.','Литературное чтение 3','3','Просвещение',1,16,'НОО',2,False,'','','')")
        CatalogEnv.Local("INSERT INTO [SchoolBook] ([fpuid],[numlocal],[izdan],[kuplen],[actual],[rate],[summ],[kolvo],[grantou],[grantobm],[spisano],[sklad],[moreparty],[registration],[obmen]) VALUES (104,'',2023,?,5,100,0,25,0,0,0,25,0,'',False)", Today.AddMonths(-2))
        CatalogEnv.Local("INSERT INTO [KlassCard] ([uchgod],[klass],[prepodid],[uchbnid],[kolvo],[grantdate],[obmen]) VALUES ('2024-2025','3А',1,5,1,?,False)", Today)
        Dim form = OpenReport(general)
        form.ChkBoxSelectMode02.Checked = True
        ' The second check box turns on the subtotal layout, in which grade 3 appears in column 4
        ' and grade 5 in column 7.
        form.ChkBoxSelectMode23.Checked = True
        form.BttModeAccept.PerformClick()
        For Each g In {({form.RBttKlassSelect3, form.DGV_Klass03}), ({form.RBttKlassSelect5, form.DGV_Klass05})}
            CType(g(0), RadioButton).Checked = True
            Dim dgv = CType(g(1), DataGridView)
            Press(dgv)
            dgv.SelectAll()
            form.BttAddBookSelected.PerformClick()
        Next
        CatalogEnv.Answering(Sub() form.BttSelectedKlass.PerformClick(), "Yes")
        Dim ws = form.RGrd.Worksheets(0)
        ' Grade 3 (25 copies for 30 pupils) and grade 5 (mathematics 40 for 45) in the subtotal layout.
        Dim rows = Enumerable.Range(7, 3).Select(Function(r) CStr(ws(r, 0)) & " " & CStr(ws(r, 4)) & " " & CStr(ws(r, 7))).ToArray()
        ' Literature: 25 / 30 = 83.3, shown as 83. History's 50 copies cover grade 5's 45 pupils,
        ' so it is capped at 100.
        Assert.Equal({"История  100", "Литературное чтение 83 ", "Математика  89"}, rows)
    End Sub

    ''' <summary>MnuModeProgCenter with the centre's PIN typed into FormPinInput.</summary>
    Private Shared Sub CentreMode(general As FormGeneral)
        ' The PIN form is shown while the menu click is still running, so a 50 ms timer polls the
        ' open forms and fills it in when it becomes visible.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim pin = Application.OpenForms.OfType(Of FormPinInput)().FirstOrDefault()
                               If pin Is Nothing OrElse Not pin.Visible Then Return
                               ' The timer stops before typing so the PIN is entered once, even if
                               ' another tick arrives while the form is closing.
                               t.Stop()
                               pin.TxtBoxPinInput.Text = "123456"
                               pin.BttPINaccept.PerformClick()
                           End Sub
        t.Start()
        Try
            Assert.Contains("Программа переведена в режим центра обработки отчетов.", CatalogEnv.Answering(Sub() general.MnuModeProgCenter.PerformClick()))
        Finally
            ' The timer is disposed even when the assert fails, so it cannot fire into a later
            ' test.
            t.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Two schools have sent their reports; school 2 also one two years ago. In the period from
    ''' January of this year the centre sees each school's current lines and school 2's subjects.
    ''' </summary>
    <Fact>
    Public Sub AllSchoolsFormListsEachSchoolsReportsOfThePeriod()
        Dim general = CatalogEnv.Start()
        SchoolData()
        Connect(general)
        CatalogEnv.Server("INSERT INTO `Clients` (`idclient`,`shortname`,`fullname`,`phone1`,`email`) VALUES (2,'Школа №2','Municipal school No. 2','333-33-33','school2@example.org');" &
                          "INSERT INTO `BiblioCard` (`idcard`,`clientid`,`bibzavfio`,`bibzavphone`,`bibzavmail`) VALUES (2,2,'Сидорова С.С.','444-44-44','lib2@example.org');" &
                          "INSERT INTO `OtchtObspLine` (`cardid`,`idprch`,`kolvouchb`,`parallel`,`kolvouchn`,`uchgod`) VALUES (1,101,40,'5',45,2024),(2,102,60,'5-6',70,2024);" &
                          "INSERT INTO `OtchtObspLine` (`cardid`,`idprch`,`kolvouchb`,`parallel`,`kolvouchn`,`uchgod`,`datecreate`) VALUES (2,103,10,'6',28,2022,NOW() - INTERVAL 2 YEAR);" &
                          "INSERT INTO `OtchtObspPrdmt` (`cardid`,`idprdmt`,`kls05`,`kls06`,`itg5-9`,`itgall`,`uchgod`) VALUES (2,14,100,17,58,58,2024)")
        CentreMode(general)
        CatalogEnv.Answering(Sub() general.mnuObespechOtherOU.PerformClick())
        Dim form = F(Of FormOtchtObespechOtherOU)()
        ' Cell 2 holds the short names, so row 1 is school 2 and row 0 school 1.
        Assert.Equal({"Школа №1", "Школа №2"}, form.DGV_BiblioCard.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value)).ToArray())

        form.BttDateIntervalSelect.PerformClick()
        Assert.True(form.PanDateSet.Visible)
        form.CmbBoxYearSelect.Text = CStr(Today.Year)
        form.CmbBoxMonthSelect.Text = "Январь"
        form.BttDateSetOk.PerformClick()
        Assert.False(form.PanDateSet.Visible)
        ' The label must show the first of January of the chosen year as the start of the period.
        Assert.StartsWith("Период выборки отчетов:  с 01.01." & Today.Year, form.LblPeriodSelected.Text)

        Dim lines = Function() form.DGV_OneOuLine.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))).ToArray()
        form.DGV_BiblioCard.CurrentCell = form.DGV_BiblioCard.Rows(1).Cells(2)
        CatalogEnv.Answering(Sub() form.BttOtchetOneOU.PerformClick())
        ' Only school 2's current history line is shown: its older Russian line lies outside the
        ' period.
        Assert.Equal({"1.2.2 История Вигасин А.А. 5-6 60 70"}, lines())
        form.TabCntrlOneOU.SelectedIndex = 1
        Assert.Equal("История", CStr(form.DGV_OneOuPredmet.Rows(0).Cells(0).Value))
        ' Cells 7 and 8 hold the grade 5 and grade 6 percentages that school 2 sent.
        Assert.Equal({100, 17}, {CInt(form.DGV_OneOuPredmet.Rows(0).Cells(7).Value), CInt(form.DGV_OneOuPredmet.Rows(0).Cells(8).Value)})

        ' A plain click, answering no box, comes before the next school is chosen and its report
        ' is opened.
        form.BttOtchetOneOU.PerformClick()
        form.DGV_BiblioCard.CurrentCell = form.DGV_BiblioCard.Rows(0).Cells(2)
        CatalogEnv.Answering(Sub() form.BttOtchetOneOU.PerformClick())
        Assert.Equal({"1.2.1 Математика Виленкин Н.Я. 5 40 45"}, lines())
    End Sub

    ''' <summary>
    ''' Both schools reported «Математика 5» this month; the summary of the two adds up its copies and
    ''' pupils, and averages their subject percentages.
    ''' </summary>
    <Fact>
    Public Sub SummaryOfTwoSchoolsAddsUpTheLineBothReported()
        Dim general = CatalogEnv.Start()
        SchoolData()
        Connect(general)
        CatalogEnv.Server("INSERT INTO `Clients` (`idclient`,`shortname`,`fullname`,`phone1`,`email`) VALUES (2,'Школа №2','Municipal school No. 2','333-33-33','school2@example.org');" &
                          "INSERT INTO `BiblioCard` (`idcard`,`clientid`,`bibzavfio`,`bibzavphone`,`bibzavmail`) VALUES (2,2,'Сидорова С.С.','444-44-44','lib2@example.org');" &
                          "INSERT INTO `OtchtObspLine` (`cardid`,`idprch`,`kolvouchb`,`parallel`,`kolvouchn`,`uchgod`) VALUES (1,101,40,'5',45,2024),(2,101,30,'5',25,2024),(2,102,60,'5-6',70,2024);" &
                          "INSERT INTO `OtchtObspPrdmt` (`cardid`,`idprdmt`,`kls05`,`kls06`,`uchgod`) VALUES (1,18,89,254,2024),(2,18,100,254,2024)")
        CentreMode(general)
        CatalogEnv.Answering(Sub() general.mnuObespechOtherOU.PerformClick())
        Dim form = F(Of FormOtchtObespechOtherOU)()
        form.DGV_BiblioCard.SelectAll()
        ' Every school in the grid is selected before the summary is built.
        form.BttOtchetAllOu.PerformClick()
        ' Mathematics adds school 1's 40 copies for 45 pupils to school 2's 30 for 25, giving 70
        ' and 70; history comes from school 2 alone.
        Assert.Equal({"1.2.2 История Вигасин А.А. 5-6 60 70", "1.2.1 Математика Виленкин Н.Я. 5 70 70"},
                     form.DGV_AllOuLine.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))).ToArray())
        ' The grade 5 percentages 89 and 100 average to 94.5, shown as 95; the grade 6 cell stays
        ' empty.
        Assert.Equal({"Математика", "95", ""}, {0, 7, 8}.Select(Function(k) form.DGV_AllOuPredmet.Rows(0).Cells(k).Value.ToString()).ToArray())
    End Sub

    ''' <summary>Opened from mnuSeeServFileObspchnst; grade 7 has no books.</summary>
    <Fact>
    Public Sub GradeWithoutBooksGivesTheCodesMessage()
        Dim general = CatalogEnv.Start()
        SchoolData()
        CatalogEnv.Answering(Sub() general.mnuSeeServFileObspchnst.PerformClick())
        Dim form = F(Of FormOtchtObespech)()
        ' Opening from this menu item must set the server-report check box on the form.
        Assert.True(form.ChkBoxSelectSrvOtchtSee.Checked)
        form.ChkBoxSelectMode02.Checked = True
        form.BttModeAccept.PerformClick()
        ' Choosing grade 7, which has no books, must raise only this message.
        Dim seen = CatalogEnv.Answering(Sub() form.RBttKlassSelect7.Checked = True)
        Assert.Equal({"Нет учебников на параллели 7-х классов." & vbCrLf & "Обеспеченность параллели - 0%."}, seen)
        ' Nothing is added to the summary, and the add button stays disabled because there is
        ' nothing to pick.
        Assert.Equal(0, form.LVwParallelAll.Items.Count)
        Assert.False(form.BttAddBookSelected.Enabled)
    End Sub
End Class
