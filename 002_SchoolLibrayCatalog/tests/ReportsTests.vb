Imports System.Drawing
Imports System.Drawing.Printing
Imports SchoolLibrayCatalog

''' <summary>
''' Reports on a school that bought books in 2019 and 2020 and wrote some off in both years:
''' Алгебра 7 (2019: 10 copies for 3000, edition 2018, 5 years; 2020: 15 copies for 4500,
''' edition 2020, 10 years), Биология 6 (2019: 8 copies for 2000, edition 2010, 12 years);
''' written off 2 Алгебра in 2019 (600), 3 Биология (750) and 1 Алгебра of 2020 (300) in 2020.
''' </summary>
<Collection("catalog")>
Public Class ReportsTests
    ''' <summary>
    ''' The program's default form instances; each test opens a report from the main menu and then
    ''' reads that report's form through this property.
    ''' </summary>
    ReadOnly Forms As SchoolLibrayCatalog.My.MyProject.MyForms = Global.SchoolLibrayCatalog.My.MyProject.Forms

    ''' <summary>Books written as FormBooksAddHand, FormBooksAdd and FormBooksSpisanie write them.</summary>
    Private Function School() As FormGeneral
        ' Start returns the main window. Every statement after it writes rows through
        ' CatalogEnv.Local, which takes positional ? parameters in order.
        Dim general = CatalogEnv.Start()
        ' Fills the school's info row: short name, head librarian, mail and phone.
        CatalogEnv.Local("UPDATE [InfoOU] SET [shortnameou]=?,[bibzavfio]=?,[bibzavmail]=?,[bibzavphone]=?", "МБОУ СОШ №1", "Иванова А.П.", "lib@school.test", "123-45-67")
        ProcKit.PrepareConnect()
        ' Area and subject ids are placed into the text with String.Format as {0} and {1}. Type is
        ' 2 and inoutfpu is False in every row. Биология gets area 2, which is why choosing
        ' «Искусство» later shows only it.
        Dim fpu = "INSERT INTO [FPU]([number],[autor],[title],[klass],[izdatel],[oblastid],[predmetid],[uchstupen],[type],[inoutfpu],[www1],[isbn],[note]) VALUES (?,?,?,?,?,{0},{1},?,2,False,?,?,?)"
        ' The SchoolBook rows below point at these titles as fpuid 1 and 2, so the two inserts
        ' must keep this order.
        CatalogEnv.Local(String.Format(fpu, 1, 1), "s.1", "Макарычев Ю.Н.", "Алгебра", "7", "Просвещение", "", "", "", "")
        CatalogEnv.Local(String.Format(fpu, 2, 3), "s.2", "Пасечник В.В.", "Биология", "6", "Дрофа", "", "", "", "")
        ' Values after fpuid are numlocal, izdan (edition year), kuplen (purchase date), actual
        ' (years in use), rate, summ, kolvo, sklad and registration. grantou, grantobm and spisano
        ' start at 0.
        Dim book = "INSERT INTO [SchoolBook] ([fpuid],[numlocal],[izdan],[kuplen],[actual],[rate],[summ],[kolvo],[grantou],[grantobm],[spisano],[sklad],[moreparty],[registration],[obmen]) VALUES ({0},?,?,?,?,?,?,?,0,0,0,?,0,?,False)"
        ' Rate is the price of one copy: 3000 / 10 = 300. The same holds for B-1 (2000 / 8 = 250)
        ' and A-2 (4500 / 15 = 300).
        CatalogEnv.Local(String.Format(book, 1), "A-1", "2018", CStr(New Date(2019, 3, 15)), "5", CStr(300D), "3000", "10", "10", "Накладная 1")
        CatalogEnv.Local(String.Format(book, 2), "B-1", "2010", CStr(New Date(2019, 9, 20)), "12", CStr(250D), "2000", "8", "8", "Накладная 2")
        CatalogEnv.Local(String.Format(book, 1), "A-2", "2020", CStr(New Date(2020, 2, 10)), "10", CStr(300D), "4500", "15", "15", "Накладная 3")
        ' Each array holds the SchoolBook id, fpuid, copies, sum, then the write-off year, month
        ' and day. The first entry writes off 2 copies of A-1 for 600 on 2019-11-05.
        For Each w In {({1, 1, 2, 600, 2019, 11, 5}), ({2, 2, 3, 750, 2020, 5, 12}), ({3, 1, 1, 300, 2020, 12, 1})}
            ' numlocal becomes "N" plus the book id. purchdate is the same fixed date in all three
            ' rows.
            CatalogEnv.Local("INSERT INTO [Spisanie] ([schoolboockid],[fpuid],[numlocal],[numparty],[kolvo],[summ],[purchdate],[trashdate],[reason]) VALUES (?,?,?,?,?,?,?,?,?)",
                             w(0), w(1), "N" & w(0), 0, w(2), w(3), New Date(2019, 3, 15), New Date(w(4), w(5), w(6)), "Ветхость")
            ' Keeps the book row in step with its write-off: spisano goes up and sklad goes down
            ' by the same count. For A-1, sklad goes from 10 to 8.
            CatalogEnv.Local("UPDATE [SchoolBook] SET [spisano]=[spisano]+?,[sklad]=[sklad]-? WHERE [id]=?", w(2), w(2), w(0))
        Next
        Return general
    End Function

    ''' <summary>
    ''' Joins the captions with "/", so a test can check several total labels in one assertion.
    ''' </summary>
    Private Function Labels(ParamArray l() As Label) As String
        Return String.Join("/", l.Select(Function(x) x.Text))
    End Function

    <Fact>
    Public Sub ArrivalsByYearAllYearsAndSubjectGoToTheSpreadsheet()
        Dim general = School()
        ' Answering runs the click and returns what the message boxes shown during it said; later
        ' tests read that list.
        CatalogEnv.Answering(Sub() general.mnuPostuplenie.PerformClick())
        Dim f = Forms.FormOtchtPostuplenie
        ' With all years shown: 3 purchases, 10+8+15 = 33 copies and 3000+2000+4500 = 9500.
        Assert.Equal("3/33/9500", Labels(f.LabelPostInfo2, f.LabelPostInfo3, f.LabelPostInfo4))
        f.RBttPost2019.Checked = True
        ' In 2019 only A-1 and B-1 count: 2 purchases, 10+8 = 18 copies, 3000+2000 = 5000.
        Assert.Equal("2/18/5000", Labels(f.LabelPostInfo2, f.LabelPostInfo3, f.LabelPostInfo4))
        f.BttMoveToExcel.PerformClick()
        Dim sheet = f.RGrid.CurrentWorksheet
        ' The transfer switches the form to its spreadsheet tab, index 2.
        Assert.Equal(2, f.TabControl1.SelectedIndex)
        ' Report layout: the title is in row 9, the titles follow one per row, and the totals row
        ' after them holds copies in column 5 and the sum in column 6.
        Assert.Equal("Учебники, поступившие в 2019-м году", sheet(9, 0))
        Assert.Equal({"Алгебра", "Биология"}, {sheet(10, 0), sheet(11, 0)})
        Assert.Equal({"18", "5000"}, {sheet(12, 5), CStr(CDec(sheet(12, 6)))})
        f.TabControl1.SelectedIndex = 1
        ' Gives the form time to fill the subject grid after the tab change, before a row is
        ' picked.
        CatalogEnv.Pump(200)
        ' Picking Алгебра lists both of its purchases, A-1 and A-2.
        f.DGVSelectPredmt.CurrentCell = f.DGVSelectPredmt.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = "Алгебра").Cells(1)
        Assert.Equal(2, f.DGV_PostUchbnk.RowCount)
        f.RbttPostSelectOblast.Checked = True
        f.ListBoxPostSelectOblast.SelectedIndex = f.ListBoxPostSelectOblast.FindStringExact("Искусство")
        Assert.Equal("Биология", f.DGV_PostUchbnk.Rows.Cast(Of DataGridViewRow).Single().Cells(0).Value)
    End Sub

    <Fact>
    Public Sub ArrivalsAutoReportListsEachYearFromTheStartYear()
        Dim general = School()
        CatalogEnv.Answering(Sub() general.mnuPostuplenie.PerformClick())
        Dim f = Forms.FormOtchtPostuplenie
        f.NmUDPostStartYear.Value = 2019
        ' The automatic report goes year by year from the start year. 2021 has no purchases, so it
        ' says so in a message box instead of writing a block.
        Dim seen = CatalogEnv.Answering(Sub() f.BttAutoCreate.PerformClick())
        Assert.Contains("В 2021-м году учебники на учет библиотеки не поступали.", seen)
        Dim sheet = f.RGrid.CurrentWorksheet
        Dim col0 = Enumerable.Range(0, 40).Select(Function(r) CStr(sheet(r, 0))).ToList()
        ' The 2019 block has its title in row 9, two titles in rows 10 and 11, and its total in
        ' row 12.
        Assert.Equal(12, col0.IndexOf("Итого в 2019 году поступило:"))
        ' Only A-2 was bought in 2020, so the copies column of that total shows 15.
        Assert.Equal("15", sheet(col0.IndexOf("Итого в 2020 году поступило:"), 5))
    End Sub

    <Fact>
    Public Sub AYearWithoutArrivalsSaysSoAndOffersNoTransfer()
        Dim general = School()
        CatalogEnv.Answering(Sub() general.mnuPostuplenie.PerformClick())
        Dim f = Forms.FormOtchtPostuplenie
        ' Nothing was bought in 2015: the check shows one message, zeroes the labels and leaves
        ' nothing to transfer.
        Dim seen = CatalogEnv.Answering(Sub() f.RBttPost2015.Checked = True)
        Assert.Equal({"В указанном периоде учебники не приобретались."}, seen)
        Assert.Equal("0/0/0", Labels(f.LabelPostInfo2, f.LabelPostInfo3, f.LabelPostInfo4))
        Assert.False(f.BttMoveToExcel.Enabled)
    End Sub

    <Fact>
    Public Sub WriteOffSummaryByYearAndOutdatedByPurchaseOrEditionDate()
        Dim general = School()
        CatalogEnv.Answering(Sub() general.mnuSpisanie.PerformClick())
        Dim f = Forms.FormOtchtSpisanie
        ' All write-offs: 2+3+1 = 6 copies, 600+750+300 = 1650. For 2020 only the last two count:
        ' 4 copies and 1050.
        Assert.Equal("6/1650", Labels(f.LabelPostInfo2, f.LabelPostInfo3))
        f.RBttSpis2020.Checked = True
        Assert.Equal("4/1050", Labels(f.LabelPostInfo2, f.LabelPostInfo3))
        f.TabControl1.SelectedIndex = 1
        ' The outdated tab opens counting service years from the purchase date.
        Assert.True(f.RBttDataPokupki.Checked)
        ' Purchase year plus years in use gives A-1 2024, B-1 2031 and A-2 2030, so only A-1 is
        ' listed. Cell 6 shows what is left of it: 10 - 2 = 8.
        Assert.Equal({"Алгебра|8"}, f.DGV_Starye.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & "|" & r.Cells(6).Value))
        f.RBttDataIzdaniya.Checked = True
        ' Edition year plus years in use gives B-1 2022, A-1 2023 and A-2 2030. B-1 shows its
        ' stock 8 - 3 = 5 and A-1 shows 8.
        Assert.Equal({"Биология|5", "Алгебра|8"}, f.DGV_Starye.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & "|" & r.Cells(6).Value))
    End Sub

    <Fact>
    Public Sub LedgerShowsTheBalanceOfEachYear()
        Dim general = School()
        CatalogEnv.Answering(Sub() general.mnuKSU.PerformClick())
        Dim f = Forms.FormKSU
        ' Maps each caption in column 1 of the totals grid to its text in column 2, skipping rows
        ' with no caption.
        Dim itg = f.DgvItg.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells(1).Value) <> "").ToDictionary(Function(r) CStr(r.Cells(1).Value), Function(r) CStr(r.Cells(2).Value), StringComparer.Ordinal)
        ' The 2020 balance is 33 - 6 = 27 copies and 9500 - 1650 = 7850. The 2019 balance is 18 -
        ' 2 = 16 and 5000 - 600 = 4400. No books are held before 2019.
        Assert.StartsWith("27 экземпляров,   на сумму 7850", itg("Состоит на 2020 год"))
        Assert.StartsWith("16 экземпляров,   на сумму 4400", itg("Состоит на 2019 год"))
        Assert.StartsWith("0 экземпляров", itg("Состоит на 2018 год"))
        Assert.StartsWith("4 экземпляров,   на сумму 1050", itg("Выбыло за 2020 год"))
    End Sub

    ''' <summary>Fills in a file dialog as a user would: types the name (the second plain combo box, after the file types) and presses its button.</summary>
    Private Shared Sub PickFile(dlg As Form, path As String)
        ' The dialog's controls, nested ones included, in the order Flatten yields them.
        Dim all = Flatten(dlg).ToList()
        ' The exact type test leaves out classes derived from ComboBox. ElementAt(1) throws if the
        ' dialog has fewer than two plain combo boxes.
        all.Where(Function(c) c.GetType() Is GetType(ComboBox)).ElementAt(1).Text = path
        ' One lookup serves both open and save dialogs, since their buttons differ only in
        ' caption.
        all.OfType(Of Button)().First(Function(b) b.Text.Contains("Open") Or b.Text.Contains("Save")).PerformClick()
    End Sub
    Private Shared Function Flatten(c As Control) As IEnumerable(Of Control)
        ' Depth first: each control comes just before its own children, at any depth.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Flatten(x)))
    End Function

    <Fact>
    Public Sub SavedReportOpensAgainInTheReportViewer()
        Dim general = School()
        CatalogEnv.Answering(Sub() general.mnuPostuplenie.PerformClick())
        Dim f = Forms.FormOtchtPostuplenie
        f.RBttPost2020.Checked = True
        f.BttMoveToExcel.PerformClick()
        Dim file = Path.Combine(VariablesKit.TmpFilePth, "postuplenie.xlsx")
        ' The save dialog is filled by PickFile, so the report lands in the temporary folder.
        CatalogEnv.Answering(Sub() f.BttOtchetSaveAs.PerformClick(), dialog:=Sub(d) PickFile(d, file))
        Assert.True(IO.File.Exists(file))
        CatalogEnv.Answering(Sub() general.mnuSeeExcellFile.PerformClick(), dialog:=Sub(d) PickFile(d, file))
        Dim x = Forms.FormOtchtExcel
        Assert.False(x.LblMssgNotFile.Visible)
        ' The reopened file keeps the report layout: the title in row 9 and the first title in row
        ' 10.
        Assert.Equal("Учебники, поступившие в 2020-м году", x.RGrid.CurrentWorksheet(9, 0))
        Assert.Equal("Алгебра", x.RGrid.CurrentWorksheet(10, 0))
        Assert.True(VariablesKit.vOpenFileExcel)
        ' The report forms switch the menu of the program's main window, FormGeneral's default instance.
        Assert.True(Forms.FormGeneral.mnuSaveFileExcel.Enabled)
        ' Closing the file through the main menu clears the flag that the viewer form is open.
        Forms.FormGeneral.mnuCloseFileExcel.PerformClick()
        Assert.False(VariablesKit.FormOtchtExcelOpen)
    End Sub

    <Fact>
    Public Sub SavedLedgerEndsWithTheCurrentBalance()
        Dim general = School()
        CatalogEnv.Answering(Sub() general.mnuKSU.PerformClick())
        Dim f = Forms.FormKSU
        Dim file = Path.Combine(VariablesKit.TmpFilePth, "ksu.xlsx")
        CatalogEnv.Answering(Sub() f.BttFileSave.PerformClick(), dialog:=Sub(d) PickFile(d, file))
        Dim back As New unvell.ReoGrid.ReoGridControl
        ' The saved ledger is read back into a separate grid control, apart from the form's own.
        back.Load(file, unvell.ReoGrid.IO.FileFormat.Excel2007)
        ' The totals start at row 6 of «Итоги учета», in the tab's order.
        Dim ws = back.Worksheets(2)
        ' The totals start at row index 6, so the last of the grid's n rows is at 5 + n.
        Dim last = 5 + f.DgvItg.Rows.Count
        ' The two last totals rows are the 2020 write-off and the 2020 balance, in that order.
        Assert.Equal({"Выбыло за 2020 год", "Состоит на 2020 год"}, {CStr(ws(last - 1, 0)), CStr(ws(last, 0))})
        Assert.StartsWith("27 экземпляров,   на сумму 7850", CStr(ws(last, 1)))
    End Sub

    <Fact>
    Public Sub TheLedgerViewerOpensAOneSheetWorkbookTwice()
        Dim general = School()
        Dim book As New unvell.ReoGrid.ReoGridControl
        book.CurrentWorksheet(0, 0) = "Алгебра"
        Dim file = Path.Combine(VariablesKit.TmpFilePth, "odin.xlsx")
        book.Save(file, unvell.ReoGrid.IO.FileFormat.Excel2007)
        CatalogEnv.Answering(Sub() general.mnuKSU.PerformClick())
        Dim f = Forms.FormKSU
        ' Tab 3 holds the ledger's file viewer and its open button.
        f.TabContrl.SelectedIndex = 3
        CatalogEnv.Answering(Sub() f.BttFileOpen.PerformClick(), dialog:=Sub(d) PickFile(d, file))
        ' A second open of the same file must replace the sheets, not add them, so one sheet
        ' remains.
        CatalogEnv.Answering(Sub() f.BttFileOpen.PerformClick(), dialog:=Sub(d) PickFile(d, file))
        Assert.Equal(1, f.RGrid.Worksheets.Count)
        Assert.Equal("Алгебра", CStr(f.RGrid.Worksheets(0)(0, 0)))
    End Sub

    <Fact>
    Public Sub ASheetAddedToAWorkbookFromExcelGetsAFreeNameAndTheBookSaves()
        Dim general = School()
        ' A workbook whose first sheet was deleted in Excel: its sheets are «Лист2» and «Лист3».
        Dim book As New unvell.ReoGrid.ReoGridControl
        ' Renaming the only sheet leaves the book with no «Лист1».
        book.CurrentWorksheet.Name = "Лист2"
        book.CurrentWorksheet(0, 0) = "Алгебра"
        book.AddWorksheet(book.CreateWorksheet("Лист3"))
        Dim file = Path.Combine(VariablesKit.TmpFilePth, "kniga.xlsx")
        book.Save(file, unvell.ReoGrid.IO.FileFormat.Excel2007)
        CatalogEnv.Answering(Sub() general.mnuSeeExcellFile.PerformClick(), dialog:=Sub(d) PickFile(d, file))
        Dim x = Forms.FormOtchtExcel
        ' The user adds a sheet with the new-sheet tab and saves the book under another name.
        x.RGrid.AddWorksheet(x.RGrid.CreateWorksheet())
        Dim saved = Path.Combine(VariablesKit.TmpFilePth, "kniga2.xlsx")
        CatalogEnv.Answering(Sub() x.ButtonOtchetSaveAs.PerformClick(), dialog:=Sub(d) PickFile(d, saved))
        Dim back As New unvell.ReoGrid.ReoGridControl
        back.Load(saved, unvell.ReoGrid.IO.FileFormat.Excel2007)
        ' Both old sheet names and their order survive the save.
        Assert.Equal({"Лист2", "Лист3", "Лист4"}, Enumerable.Range(0, back.Worksheets.Count).Select(Function(i) back.Worksheets(i).Name).ToArray())
        Assert.Equal("Алгебра", CStr(back.Worksheets(0)(0, 0)))
    End Sub

    <Fact>
    Public Sub ArrivalsOf2022And2023CanBeChosenInLaterYears()
        Dim general = School()
        CatalogEnv.Answering(Sub() general.mnuPostuplenie.PerformClick())
        Dim f = Forms.FormOtchtPostuplenie
        Assert.True(f.RBttPost2022.Enabled, "2022")
        Assert.True(f.RBttPost2023.Enabled, "2023")
    End Sub

    <Fact>
    Public Sub TheViewerRefusesAFileThatIsNotXlsx()
        Dim general = School()
        Dim file = Path.Combine(VariablesKit.TmpFilePth, "list.txt")
        ' The file has content but is not a workbook, and its extension is .txt.
        IO.File.WriteAllText(file, "x")
        Dim seen = CatalogEnv.Answering(Sub() general.mnuSeeExcellFile.PerformClick(), dialog:=Sub(d) PickFile(d, file))
        Assert.Contains(seen, Function(s) s.StartsWith("Вы пытаетесь открыть файл недопустимого формата."))
        Assert.True(Forms.FormOtchtExcel.LblMssgNotFile.Visible)
    End Sub

    ''' <summary>
    ''' Opens the print window's preview and returns copies of the pages it rendered: its
    ''' PrintPreviewControl keeps them only until the dialog closes.
    ''' </summary>
    Private Shared Function PreviewedPages(p As FormX_Print) As Bitmap()
        ' Filled inside the dialog callback, while the preview still holds its pages.
        Dim pages As Bitmap() = Nothing
        CatalogEnv.Answering(Sub() p.BttPrintSee.PerformClick(), dialog:=Sub(d)
                                                                            ' Gives the preview a second to render its pages
                                                                            ' before they are read.
                                                                            CatalogEnv.Pump(1000)
                                                                            Dim ctl = p.PrintPreviewDialog1.PrintPreviewControl
                                                                            ' Reflection finds the first non-public field of
                                                                            ' type PreviewPageInfo() and copies each page image
                                                                            ' into a new Bitmap, so the copies outlive the
                                                                            ' dialog.
                                                                            pages = ctl.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                                                                Where(Function(fi) fi.FieldType Is GetType(PreviewPageInfo())).Select(Function(fi) CType(fi.GetValue(ctl), PreviewPageInfo())).First().
                                                                                Select(Function(pg) New Bitmap(pg.Image)).ToArray()
                                                                            ' Closing the preview ends the dialog, and with it
                                                                            ' the Answering call.
                                                                            d.Close()
                                                                        End Sub)
        Return pages
    End Function

    <Fact>
    Public Sub PrintPreviewOfTheWriteOffTableRendersItsRows()
        Dim general = School()
        CatalogEnv.Answering(Sub() general.mnuSpisanie.PerformClick())
        Dim f = Forms.FormOtchtSpisanie
        ' The print window opens and the report form stays disabled until it closes, as the checks
        ' below show.
        f.BttPrint.PerformClick()
        Dim p = Forms.FormX_Print
        Assert.True(p.Visible)
        Assert.False(f.Enabled)
        ' One grid row for each of the three write-offs.
        Assert.Equal(3, p.DGV_Print.RowCount)
        Dim pages = PreviewedPages(p)
        Dim page = pages(0)
        Assert.Equal(1, pages.Length)
        ' The write-off table is printed on a landscape page (PaperAlbum).
        Assert.True(page.Width > page.Height)
        ' The table's rules: its left border is the first tall dark column; a rule is a row of the
        ' page dark over the first 400 points from it: above and below the header and below each row.
        Using bmp = page
            ' x is the first pixel column with more than 50 pixels darker than 0.3.
            Dim x = Enumerable.Range(0, bmp.Width).First(Function(i) Enumerable.Range(0, bmp.Height).Count(Function(y) bmp.GetPixel(i, y).GetBrightness() < 0.3) > 50)
            ' Counts pixel rows whose 400 pixels from x are all darker than 0.5. The expected 5
            ' are the rules above and below the header and below each of the three rows. A rule
            ' two pixels thick would count twice.
            Dim lines = Enumerable.Range(0, bmp.Height).Count(Function(y) Enumerable.Range(x, 400).All(Function(i) bmp.GetPixel(i, y).GetBrightness() < 0.5))
            Assert.Equal(5, lines)
        End Using
        p.Close()
        Assert.True(f.Enabled)
    End Sub

    <Fact>
    Public Sub EscOfTheFontPanelRestoresTheRowHeightAndDeleteRemovesTheSelectedRow()
        Dim general = School()
        CatalogEnv.Answering(Sub() general.mnuKSU.PerformClick())
        Forms.FormKSU.BttPrint.PerformClick()
        Dim p = Forms.FormX_Print
        ' The height before any change, kept for the comparison after Esc.
        Dim height = p.DGV_Print.Rows(0).Height
        p.BttFontSet.PerformClick()
        p.NumUpDwnHeightRowDGV.Value = height + 10
        ' Esc undoes the height set on the panel, so every row must be back at the old height.
        p.BttFontSetEsc.PerformClick()
        Assert.All(p.DGV_Print.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal(height, r.Height))
        ' The first row stays current while the user selects the last one alone (ctrl-click).
        Dim texts = Function() p.DGV_Print.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.FormattedValue))).ToList()
        Dim rows = texts()
        ' The current cell stays in row 0 while only row 2 is selected, so the check shows which
        ' of the two the deletion follows.
        p.DGV_Print.CurrentCell = p.DGV_Print.Rows(0).Cells(0)
        p.DGV_Print.Rows(0).Selected = False
        p.DGV_Print.Rows(2).Selected = True
        ' "Yes" answers the confirmation.
        Assert.Contains("Удалить выбранную строку?", CatalogEnv.Answering(Sub() p.BttDelRow.PerformClick(), "Yes"))
        ' The expected table is the old one without its third row.
        rows.RemoveAt(2)
        Assert.Equal(rows, texts())
        p.Close()
    End Sub

    ''' <summary>A school that has written nothing off previews the ledger's write-off tab, and sets its font, without an error.</summary>
    <Fact>
    Public Sub TheLedgerOfASchoolWithoutWriteOffsPreviewsItsWriteOffTab()
        ' Start alone, without School, leaves the catalog with no write-offs.
        Dim general = CatalogEnv.Start()
        CatalogEnv.Answering(Sub() general.mnuKSU.PerformClick())
        Dim f = Forms.FormKSU
        ' Tab 1 is the write-off tab, which prints here with no rows.
        f.TabContrl.SelectedIndex = 1
        f.BttPrint.PerformClick()
        Dim p = Forms.FormX_Print
        Assert.Equal(0, p.DGV_Print.RowCount)
        ' The preview tells of a page that failed in a message box, answered here.
        Dim seen As List(Of String) = Nothing
        CatalogEnv.Answering(Sub() p.BttPrintSee.PerformClick(), dialog:=Sub(d)
                                                                            ' The inner Answering pumps messages for a second
                                                                            ' and activates each form handed to its callback.
                                                                            ' The test expects exactly one entry, the preview
                                                                            ' dialog's Name.
                                                                            seen = CatalogEnv.Answering(Sub() CatalogEnv.Pump(1000), dialog:=Sub(x) x.Activate())
                                                                            d.Close()
                                                                        End Sub)
        Assert.Equal({p.PrintPreviewDialog1.Name}, seen)
        p.BttFontSet.PerformClick()
        p.BttFontSetEsc.PerformClick()
        ' After Esc the data panel is enabled again, even though the table has no rows.
        Assert.True(p.PanPrintData.Enabled)
        p.Close()
        Assert.True(f.Enabled)
    End Sub

    ''' <summary>A table whose last row fills the page to its bottom margin prints on that one page.</summary>
    <Fact>
    Public Sub ATableThatFillsThePageNeedsNoSecondPage()
        ' A grid with one column and three rows, with no row for new entries.
        Dim grid As New DataGridView With {.ColumnCount = 1, .AllowUserToAddRows = False}
        grid.Rows.Add(3)
        ReDim FmtPrepare(0)
        FmtPrepare(0) = 1
        Dim h = grid.Rows(0).Height
        ' The first page starts 5 below the top margin: the header and three rows end at its bottom.
        Using bmp As New Bitmap(400, 400), g = Graphics.FromImage(bmp), doc As New PrintDocument
            ' The margin rectangle is 5 + 4 × h high: the 5-point start, the header and three
            ' rows, assuming the header is as tall as a row. With h = 22 it is 93.
            Dim e As New PrintPageEventArgs(g, New Rectangle(0, 0, 300, 5 + 4 * h), New Rectangle(0, 0, 400, 400), doc.DefaultPageSettings)
            ' printDoc is called directly with built page arguments, with no print window.
            Call New PrintDGV().printDoc(doc, grid, e)
            ' The table fits exactly, so no second page is asked for.
            Assert.False(e.HasMorePages)
        End Using
    End Sub

    <Fact>
    Public Sub OutdatedByEditionDateGoToTheSpreadsheetUnderTheEditionTitle()
        Dim general = School()
        CatalogEnv.Answering(Sub() general.mnuSpisanie.PerformClick())
        Dim f = Forms.FormOtchtSpisanie
        f.TabControl1.SelectedIndex = 1
        f.RBttDataIzdaniya.Checked = True
        ' The sheet's heading follows the chosen date basis, here the edition date.
        f.BttStaryeGoToExcel.PerformClick()
        Dim sheet = f.RGrid.CurrentWorksheet
        Dim col0 = Enumerable.Range(0, 20).Select(Function(r) CStr(sheet(r, 0))).ToList()
        Assert.Contains("Устаревшие учебники (с момента издания)", col0)
        Assert.DoesNotContain("Устаревшие учебники (с момента приобретения)", col0)
    End Sub

    <Fact>
    Public Sub ALandscapeReportPrintedAfterAPortraitOneIsPreviewedLandscape()
        Dim general = School()
        ' The ledger is printed on a portrait page; the user closes its print window.
        CatalogEnv.Answering(Sub() general.mnuKSU.PerformClick())
        Forms.FormKSU.BttPrint.PerformClick()
        ' The ledger's print document starts in portrait.
        Assert.False(Forms.FormX_Print.PrintDocument1.DefaultPageSettings.Landscape)
        Forms.FormX_Print.BttClose.PerformClick()
        ' The close button clears the flag that the print window is open.
        Assert.False(VariablesKit.FormXPrintOpen)
        ' The list of titles outside the federal list is printed on a landscape page (PaperAlbum).
        general.mnuNoFPU.PerformClick()
        ' Gives the list form time to load before its filter is set.
        CatalogEnv.Pump(200)
        Dim fpu = Forms.FormFPU
        ' Showing all types lists both inserted titles, the two rows checked below.
        fpu.RbttFPUTypeAll.Checked = True
        fpu.BttPrint.PerformClick()
        Dim p = Forms.FormX_Print
        Assert.Equal(2, p.DGV_Print.RowCount)
        Dim page = PreviewedPages(p)(0).Size
        ' The page must be landscape even though the print window last printed in portrait.
        Assert.True(page.Width > page.Height, "the page previewed is " & page.ToString())
        p.Close()
        ' Closing the print window enables the list form again.
        Assert.True(fpu.Enabled)
    End Sub
End Class
