Imports System.Globalization
Imports System.Reflection
Imports SchoolLibrayCatalog

''' <summary>
''' Book cards: titles added from the federal list and by hand, the card with its cover, the fund
''' views, editing, write-off and its reversal, deletion. The school's computer reads numbers and
''' dates the Russian way, as the program expects.
''' </summary>
<Collection("catalog")>
Public Class BooksTests
    Private ReadOnly general As FormGeneral

    Public Sub New()
        ' The program parses and formats numbers and dates by the current culture, so with ru-RU
        ' "8250,50" is read as 8250.5 and CStr(Today) gives a Russian-style date string.
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("ru-RU")
        ' xUnit builds a new instance for every test, so each test starts from fresh folders, a
        ' fresh working database and reset globals; the catalog collection keeps these tests from
        ' running in parallel over that shared static state.
        CatalogEnv.Start()
        ' The program's main window is FormGeneral's default instance, the one its forms enable again.
        general = Global.SchoolLibrayCatalog.My.MyProject.Forms.FormGeneral
        general.Enabled = True
        ' A fresh start: no window open (earlier tests dispose their windows without closing them).
        For Each flag In GetType(VariablesKit).GetFields().Where(Function(x) x.FieldType Is GetType(Boolean) AndAlso x.Name.EndsWith("Open"))
            ' The fields are static, hence the Nothing target; a flag left True would make a menu
            ' item act as if its window were still open.
            flag.SetValue(Nothing, False)
        Next
        ' The covers package puts the placeholder cover into the covers folder.
        Using f As New FileStream(VariablesKit.FlPthCover & "_noimg.png", FileMode.Create)
            ' FileMode.Create overwrites any file already at that path, so every test sees the
            ' same placeholder image.
            Global.SchoolLibrayCatalog.My.Resources.Resource1.no_cover.Save(f, Drawing.Imaging.ImageFormat.Png)
        End Using
        ' Two rows of the federal list, as FormCreateDB.CreateLocalFPU copies them from FpuServ.
        For Each row In {({"1.1.1.1.1.1", "Канакина В.П.", "Русский язык", "1", 10, 32}), ({"1.1.2.1.1.1", "Моро М.И.", "Математика", "2", 3, 18})}
            ' The "?" markers bind by position, so the six row values must stay in the order
            ' number, autor, title, klass, oblastid, predmetid; the publisher, level, type 1 and
            ' inoutfpu True are the same for both rows.
            CatalogEnv.Local("INSERT INTO [FPU]([number],[autor],[title],[klass],[izdatel],[oblastid],[predmetid],[uchstupen],[type],[inoutfpu],[www1],[isbn],[note]) VALUES (?,?,?,?,'Просвещение',?,?,'НОО',1,True,'about:blank','978-5-09','')",
                             row(0), row(1), row(2), row(3), row(4), row(5))
        Next
    End Sub

    ''' <summary>
    ''' Returns Nothing when no window of type T is open, which lets tests assert that a form has
    ''' closed.
    ''' </summary>
    Private Shared Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    Private Shared Function Grid(f As Form) As DataGridView
        ' Takes the first grid in the form's Controls collection and throws if the form has none.
        Return f.Controls.OfType(Of DataGridView)().First()
    End Function

    ''' <summary>Types into a field and moves on, as a user tabbing through a form.</summary>
    Private Shared Sub Type(box As Control, text As String)
        ' The box keeps the focus after its text is set, so the form's leave and validation
        ' handlers for it run only once another control is focused; that is why callers focus
        ' BttOK or another box before acting.
        box.Focus()
        box.Text = text
        ' Lets queued window messages and handlers run before the next step.
        CatalogEnv.Pump(20)
    End Sub

    Private Shared Sub Choose(g As DataGridView, title As String)
        ' Picks the first row with any cell equal to the title (Equals tolerates Nothing values)
        ' and throws if none matches; the first visible cell is used because a hidden cell cannot
        ' be made current, and changing CurrentCell raises the selection events the forms react
        ' to.
        g.CurrentCell = g.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(c) Equals(c.Value, title))).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
    End Sub

    Private Shared Sub ClickPicture(p As PictureBox)
        ' PictureBox has no PerformClick and OnClick is protected, so it is invoked through
        ' reflection to raise the Click handlers; the pump then lets the zoom window open or
        ' close.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(p, {EventArgs.Empty})
        CatalogEnv.Pump(100)
    End Sub

    ''' <summary>Copies of a listed title in the fund, as FormBooksAdd writes them.</summary>
    Private Shared Sub Stock(title As String, kolvo As Integer)
        ' Inserts one party for each FPU row with that title; parameters follow the markers:
        ' kuplen, the multiplier of summ, kolvo, sklad, title. With kolvo 25 the row gets summ
        ' 1250, rate 50, sklad 25 and spisano 0.
        CatalogEnv.Local("INSERT INTO [SchoolBook]([fpuid],[numlocal],[izdan],[kuplen],[actual],[rate],[summ],[kolvo],[grantou],[grantobm],[spisano],[sklad],[moreparty],[registration],[obmen]) " &
                         "SELECT [id],'K-'||[id],2020,?,5,50,50*?,?,0,0,0,?,1,'Накладная',False FROM [FPU] WHERE [title]=?", CStr(Today), kolvo, kolvo, kolvo, title)
    End Sub

    ''' <summary>Writes off copies of a title for wear, through FormBooksSpisanie as the menu opens it.</summary>
    Private Sub WriteOff(title As String, kolvo As Integer)
        ' The menu item opens FormBooksSpisanie in write-off mode, the mode the title assertion in
        ' WriteOffAndItsReversal checks.
        general.mnuWriteOff.PerformClick()
        Dim spis = Open(Of FormBooksSpisanie)()
        Choose(Grid(spis), title)
        spis.NmUpDnKolvo.Value = kolvo
        spis.TxBoxReason.Text = "Ветхость"
        ' Each message box the OK raises is answered with its first button.
        CatalogEnv.Answering(Sub() spis.BttOk.PerformClick())
        ' Closing the form before returning leaves no write-off window open for the menu calls
        ' that follow.
        spis.BttESC.PerformClick()
    End Sub

    Private Shared Function Book(title As String) As DataRow
        ' Returns Nothing when no party of the title exists, which the delete tests rely on.
        Return CatalogEnv.Local("SELECT [SchoolBook].* FROM [SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid] WHERE [FPU].[title]=?", title).Rows.Cast(Of DataRow).FirstOrDefault()
    End Function

    ''' <summary>FormBooksAdd: the user fills the card of the chosen title and saves it.</summary>
    Private Shared Sub FillCard(price As String, kolvo As String, katalog As String)
        Dim add = Open(Of FormBooksAdd)()
        ' The year is set both as the selected item and as typed text, so the form sees a value
        ' whichever of the two it reads.
        add.CmBoxYearPublish.SelectedItem = "2020"
        Type(add.CmBoxYearPublish, "2020")
        Type(add.TxBoxPrice, price)
        Type(add.TxBoxKolvo, kolvo)
        Type(add.TxBoxLifeTime, "5")
        Type(add.TxBoxKatalog, katalog)
        Type(add.TxBoxDocs, "Накладная 7")
        add.BttOK.Focus()
        ' A complete card raises no message box on OK, only the confirmation step answered by
        ' BttYesAdd.
        Assert.Empty(CatalogEnv.Answering(Sub() add.BttOK.PerformClick()))
        ' Confirming raises exactly one message, the success text, after which the form closes.
        Assert.Equal({"Новая запись об учебнике успешно добавлена в базу данных."}, CatalogEnv.Answering(Sub() add.BttYesAdd.PerformClick()))
        Assert.Null(Open(Of FormBooksAdd)())
    End Sub

    ''' <summary>
    ''' The list holds the two constructor rows; the card saved for the second one must carry the
    ''' typed values.
    ''' </summary>
    <Fact>
    Public Sub AddsATitleFromTheFederalList()
        general.mnuCreateCardBook.PerformClick()
        CatalogEnv.Pump(200)
        Dim fpu = Open(Of FormFPU)()
        Assert.Equal(2, fpu.DGV.Rows.Count)
        Choose(fpu.DGV, "Математика")
        fpu.BttBooksAdd.PerformClick()
        Assert.Equal("Математика", Open(Of FormBooksAdd)().TxBoxUchbnk.Text)
        ' Price 1500 for 30 copies gives rate 1500 / 30 = 50, which the next assertions check
        ' together with sklad equal to kolvo.
        FillCard("1500", "30", "K-2")
        Dim b = Book("Математика")
        Assert.Equal({"K-2", "2020", "30", "30", "1500", "50", "Накладная 7"}, {b("numlocal"), b("izdan"), b("kolvo"), b("sklad"), b("summ"), b("rate"), b("registration")}.Select(Function(x) CStr(x)))
        ' The list window is re-enabled once the add form closes.
        Assert.True(fpu.Enabled)
    End Sub

    <Fact>
    Public Sub AddsATitleByHandAndThenItsCopies()
        general.mnuHandsCreateCardBook.PerformClick()
        Dim hand = Open(Of FormBooksAddHand)()
        hand.TxBoxUchbnkTitle.Text = "Литературное чтение"
        hand.CmbBoxPredmtOblast.SelectedItem = "Филология"
        hand.CmbBoxPredmt.SelectedItem = "Литературное чтение"
        hand.CmbBoxKlass.SelectedItem = "3"
        hand.TxBoxAutor.Text = "Климанова Л.Ф."
        hand.CmbBoxIzdat.Text = "Просвещение"
        hand.TxBoxISBN.Text = "978-5-09-071234-5"
        ' With a title filled in, OK shows the confirmation panel; yes then shows the panel that
        ' adds the entry.
        hand.BttOK.PerformClick()
        Assert.True(hand.PanRecAdd.Visible)
        hand.BttYesAdd.PerformClick()
        Assert.True(hand.PanBookAdd.Visible)
        Dim seen = CatalogEnv.Answering(Sub() hand.BttBookAdd.PerformClick())
        ' Several boxes may appear; only the last one names the added entry.
        Assert.Equal("В локальный перечень программы добавлена запись об учебнике:   Литературное чтение 3", seen.Last())
        Dim t = CatalogEnv.Local("SELECT [autor],[klass],[izdatel],[oblastid],[predmetid],[uchstupen],[type],[inoutfpu],[isbn],[number] FROM [FPU] WHERE [title]='Литературное чтение'")
        ' Take(9) skips number, which is checked separately; Booleans become "1"/"0" because CStr
        ' would give "True"/"False". Type 2 and inoutfpu False set this entry apart from the
        ' constructor rows, which have type 1 and True.
        Assert.Equal({"Климанова Л.Ф.", "3", "Просвещение", "10", "16", "НОО", "2", "0", "978-5-09-071234-5"}, t.Rows(0).ItemArray.Take(9).Select(Function(x) If(TypeOf x Is Boolean, If(CBool(x), "1", "0"), CStr(x))))
        Assert.StartsWith("s.", CStr(t.Rows(0)("number")))
        ' The title is outside the federal list: its copies are added from "not in the list".
        general.mnuNoFPU.PerformClick()
        CatalogEnv.Pump(200)
        Dim fpu = Open(Of FormFPU)()
        fpu.RbttFPUTypeAll.Checked = True
        ' Only the hand-made entry appears in this view, even with all types chosen; Cells(3) is
        ' the title column.
        Assert.Equal({"Литературное чтение"}, fpu.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value)))
        Choose(fpu.DGV, "Литературное чтение")
        fpu.BttBooksAdd.PerformClick()
        Assert.True(Open(Of FormBooksAdd)().LabelPerchenNO.Visible)
        FillCard("900", "12", "K-3")
        Assert.Equal(12, CInt(Book("Литературное чтение")("sklad")))
    End Sub

    <Fact>
    Public Sub RequestToAddATitleWithoutItsNameGetsTheProgramsMessage()
        general.mnuReqAddInFPU.PerformClick()
        Dim hand = Open(Of FormBooksAddHand)()
        Assert.NotNull(hand)
        ' Without a title, OK raises exactly this one message and the confirmation panel stays
        ' hidden.
        Assert.Equal({"Не указано наименование добавляемого учебника"}, CatalogEnv.Answering(Sub() hand.BttOK.PerformClick()))
        Assert.False(hand.PanRecAdd.Visible)
    End Sub

    <Fact>
    Public Sub FederalListBookPageAndHelpOpenFromTheList()
        general.mnuRealTimeFPU.PerformClick()
        CatalogEnv.Pump(200)
        Dim fpu = Open(Of FormFPU)()
        ' With no row selected, the details button gives a message instead of opening the book
        ' page.
        fpu.DGV.ClearSelection()
        Assert.Equal({"Для просмотра дополнительных сведений необходимо выбрать учебник."}, CatalogEnv.Answering(Sub() fpu.BttBrowserON.PerformClick()))
        fpu.DGV.Rows(0).Selected = True
        fpu.BttBrowserON.PerformClick()
        CatalogEnv.Pump(200)
        Assert.NotNull(Open(Of FormFPUBrows)())
        ' The page window disables the list while it is open; closing it must enable the list
        ' again, and the help window behaves the same way.
        Assert.False(fpu.Enabled)
        Open(Of FormFPUBrows)().BttClose.PerformClick()
        Assert.True(fpu.Enabled)
        fpu.BttHelp.PerformClick()
        Assert.NotNull(Open(Of FormFPUHelp)())
        Open(Of FormFPUHelp)().BttClose.PerformClick()
        Assert.True(fpu.Enabled)
    End Sub

    <Fact>
    Public Sub CardShowsTheFundAndZoomsTheCover()
        Stock("Русский язык", 25)
        Stock("Математика", 30)
        ' The cover is named by the list number of the Математика row; both streams are disposed
        ' before the card reads the file.
        Using cover As New Drawing.Bitmap(120, 160), f As New FileStream(VariablesKit.FlPthCover & "1.1.2.1.1.1.jpg", FileMode.Create)
            cover.Save(f, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        general.mnuOpenCardBook.PerformClick()
        CatalogEnv.Pump(200)
        Dim card = Open(Of FormBooksCard)()
        Assert.Equal({"Русский язык", "Математика"}, card.DGVUchbnkSelect.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
        Choose(card.DGVUchbnkSelect, "Математика")
        ' The 120×160 size shows the card loaded this file rather than the placeholder.
        Assert.Equal(New Drawing.Size(120, 160), card.PicBoxCOVERmin.Image.Size)
        ClickPicture(card.PicBoxCOVERmin)
        Dim zoom = Open(Of FormIMGZoom)()
        Assert.Equal(New Drawing.Size(120, 160), zoom.PicBoxCOVER.Image.Size)
        ' The zoom window disables the card, and a click on the zoomed picture closes it and
        ' enables the card again.
        Assert.False(card.Enabled)
        ClickPicture(zoom.PicBoxCOVER)
        Assert.Null(Open(Of FormIMGZoom)())
        Assert.True(card.Enabled)
    End Sub

    <Fact>
    Public Sub CardOfAnEmptyFundAsksForTheFirstTitle()
        ' With no parties the card still opens after its message, but with the write-off button
        ' disabled.
        Dim seen = CatalogEnv.Answering(Sub() general.mnuOpenCardBook.PerformClick())
        Assert.Equal({"Для продолжения работы необходимо создать хотя бы одну карточку учебника! Используйте кнопку 'ДОБАВИТЬ УЧЕБНИК'."}, seen)
        Assert.False(Open(Of FormBooksCard)().BttDELBooks.Enabled)
    End Sub

    <Fact>
    Public Sub CoversDownloadNeedsTheInternet()
        ' With IntConnct False the menu shows the message and attempts no download.
        VariablesKit.IntConnct = False
        Assert.Equal({"Отстутствует подключение к сети Интернет. Выполнить загрузку пакета изображений невозможно."},
                     CatalogEnv.Answering(Sub() general.mnuDowloadCovers.PerformClick()))
    End Sub

    <Fact>
    Public Sub FundViewsShowEachPartyAndEachTitle()
        Stock("Русский язык", 25)
        Stock("Математика", 30)
        Stock("Математика", 10)
        general.mnuOpenExistDB.PerformClick()
        CatalogEnv.Pump(200)
        Dim all = Grid(Open(Of FormViewBD)())
        ' The full view has one row per party, so Математика appears twice, 30 and 10.
        Assert.Equal({"Русский язык 25", "Математика 30", "Математика 10"}, all.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value & " " & r.Cells(8).Value))
        general.mnuOpenShortDB.PerformClick()
        CatalogEnv.Pump(200)
        Dim brief = Grid(Open(Of FormViewBDmin)())
        ' The short view has one row per title, so the two Математика parties add up: 30 + 10 =
        ' 40.
        Assert.Equal({"Русский язык 25", "Математика 40"}, brief.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & " " & r.Cells(4).Value))
    End Sub

    <Fact>
    Public Sub EditChangesTheCountAndSumOfAParty()
        Stock("Русский язык", 25)
        Stock("Математика", 30)
        general.mnuBooksEdit.PerformClick()
        CatalogEnv.Pump(200)
        Dim edit = Open(Of FormBooksEdit)()
        Choose(edit.DGVCenaKolvo, "Математика")
        Type(edit.TxBoxSumm, "3000")
        Type(edit.TxBoxKolvo, "0")
        ' A zero kolvo is reported when the focus leaves the box, so the focus change itself runs
        ' inside Answering.
        Assert.Equal({"Количество учебников не может быть нулевым!"}, CatalogEnv.Answering(Sub() edit.TxBoxSumm.Focus()))
        Type(edit.TxBoxKolvo, "40")
        edit.BttOk.Focus()
        Dim seen = CatalogEnv.Answering(Sub() edit.BttOk.PerformClick())
        Assert.StartsWith("Будут внесены изменения в запись об учебнике:" & vbNewLine & "Математика", seen(0))
        Dim b = Book("Математика")
        ' The new sum divided by the new count gives rate 3000 / 40 = 75; sklad follows kolvo
        ' because nothing was written off.
        Assert.Equal({"40", "40", "3000", "75"}, {b("kolvo"), b("sklad"), b("summ"), b("rate")}.Select(Function(x) CStr(x)))
        ' Only the chosen party changes; the other keeps its 25.
        Assert.Equal(25, CInt(Book("Русский язык")("kolvo")))
    End Sub

    <Fact>
    Public Sub SumsKeepTheirKopecksWhenAddedAndEdited()
        general.mnuCreateCardBook.PerformClick()
        CatalogEnv.Pump(200)
        Dim fpu = Open(Of FormFPU)()
        Choose(fpu.DGV, "Математика")
        fpu.BttBooksAdd.PerformClick()
        FillCard("8250,50", "25", "K-2")
        ' "8250,50" is read under ru-RU as 8250.5, and 8250.5 / 25 = 330.02, so the kopecks
        ' survive in both summ and rate.
        Assert.Equal({8250.5D, 330.02D}, {CDec(Book("Математика")("summ")), CDec(Book("Математика")("rate"))})
        ' Closes the list and any other window before the editor opens.
        CatalogEnv.CloseForms()
        general.mnuBooksEdit.PerformClick()
        CatalogEnv.Pump(200)
        Dim edit = Open(Of FormBooksEdit)()
        Choose(edit.DGVCenaKolvo, "Математика")
        Type(edit.TxBoxSumm, "9000,75")
        edit.BttOk.Focus()
        CatalogEnv.Answering(Sub() edit.BttOk.PerformClick())
        Assert.Equal(9000.75D, CDec(Book("Математика")("summ")))
    End Sub

    <Fact>
    Public Sub WriteOffAndItsReversal()
        Stock("Математика", 30)
        general.mnuWriteOff.PerformClick()
        Dim spis = Open(Of FormBooksSpisanie)()
        Assert.Equal("Списание учебников", spis.Text)
        Choose(Grid(spis), "Математика")
        spis.NmUpDnKolvo.Value = 3
        ' A write-off without a reason raises this message and changes nothing.
        Assert.Equal({"Укажите причину списания учебников."}, CatalogEnv.Answering(Sub() spis.BttOk.PerformClick()))
        spis.TxBoxReason.Text = "Ветхость"
        CatalogEnv.Answering(Sub() spis.BttOk.PerformClick())
        Dim b = Book("Математика")
        ' Three copies of 30 written off leave sklad 30 − 3 = 27.
        Assert.Equal({"3", "27"}, {CStr(b("spisano")), CStr(b("sklad"))})
        Assert.Equal("Ветхость 3", CatalogEnv.Local("SELECT [reason]||' '||[kolvo] FROM [Spisanie]").Rows(0)(0))
        spis.BttESC.PerformClick()
        Assert.True(general.Enabled)
        general.mnuWriteOffReturn.PerformClick()
        spis = Open(Of FormBooksSpisanie)()
        Assert.Equal("Отмена списания учебников", spis.Text)
        Choose(Grid(spis), "Математика")
        ' The reversal sets spisano back to 0, returns the copies to sklad and deletes the
        ' Spisanie row.
        CatalogEnv.Answering(Sub() spis.BttOk.PerformClick())
        b = Book("Математика")
        Assert.Equal({"0", "30"}, {CStr(b("spisano")), CStr(b("sklad"))})
        Assert.Equal(0, CatalogEnv.Local("SELECT * FROM [Spisanie]").Rows.Count)
        spis.BttESC.PerformClick()
        ' The card's "СПИСАТЬ УЧЕБНИК" writes off, whatever mode the menu left.
        general.mnuOpenCardBook.PerformClick()
        Open(Of FormBooksCard)().BttDELBooks.PerformClick()
        Assert.Equal("Списание учебников", Open(Of FormBooksSpisanie)().Text)
    End Sub

    <Fact>
    Public Sub DeletesAPartyAfterShowingItsDetails()
        Stock("Русский язык", 25)
        Stock("Математика", 30)
        general.mnuBooksDel.PerformClick()
        Dim del = Open(Of FormBooksDel)()
        Assert.Equal(2, del.DGVMTO.Rows.Count)
        Choose(del.DGVMTO, "Математика")
        del.BttSharedInfo.PerformClick()
        Dim info = Open(Of FormBooksDelInfo)()
        Assert.Equal({"Математика", "30"}, {info.LblUchbnk.Text, info.TxtKolvoSklad.Text})
        info.BttClose.PerformClick()
        ' Closing the details window enables the delete form again.
        Assert.True(del.Enabled)
        Dim seen = CatalogEnv.Answering(Sub() del.BttDelUch.PerformClick())
        ' The confirmation box comes first and is answered with its first button; the last message
        ' reports the deletion.
        Assert.Equal("Выбранный учебник успешно удален из базы данных.", seen.Last())
        Assert.Null(Book("Математика"))
        Assert.NotNull(Book("Русский язык"))
        ' After the delete the grid reloads and lists only the remaining party.
        Assert.Equal(1, del.DGVMTO.Rows.Count)
    End Sub

    <Fact>
    Public Sub EditOfAPartlyWrittenOffPartyKeepsTheWrittenOffCopiesOutOfStore()
        Stock("Математика", 40)
        WriteOff("Математика", 4)
        general.mnuBooksEdit.PerformClick()
        CatalogEnv.Pump(200)
        Dim edit = Open(Of FormBooksEdit)()
        ' Each triple is summ, kolvo and the expected sklad: with 4 copies written off, kolvo 40
        ' gives 40 − 4 = 36 and kolvo 45 gives 45 − 4 = 41, while spisano stays at 4.
        For Each change In {({"2400", "40", "36"}), ({"2700", "45", "41"})}
            ' The row is chosen again on each pass because saving may reload the grid.
            Choose(edit.DGVCenaKolvo, "Математика")
            Type(edit.TxBoxSumm, change(0))
            Type(edit.TxBoxKolvo, change(1))
            edit.BttOk.Focus()
            ' "Yes" answers the confirmation box the save raises.
            CatalogEnv.Answering(Sub() edit.BttOk.PerformClick(), "Yes")
            Dim b = Book("Математика")
            Assert.Equal({change(1), "4", change(2), change(0)}, {b("kolvo"), b("spisano"), b("sklad"), b("summ")}.Select(Function(x) CStr(x)))
        Next
    End Sub

    <Fact>
    Public Sub FederalListShowsEveryTitleAgainWhenTheAreaFilterIsTurnedOff()
        general.mnuCreateCardBook.PerformClick()
        CatalogEnv.Pump(200)
        Dim fpu = Open(Of FormFPU)()
        fpu.ChkBoxOblast.Checked = True
        Choose(fpu.DGV_Oblast, "Математика и информатика")
        Assert.Equal({"Математика"}, fpu.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value)))
        fpu.ChkBoxOblast.Checked = False
        ' Unchecking the area filter brings both rows back.
        Assert.Equal(2, fpu.DGV.Rows.Count)
    End Sub

    <Fact>
    Public Sub DeleteFormNamesTheFundItShowsAndKeepsTheIdHiddenAfterADelete()
        Stock("Русский язык", 25)
        Stock("Математика", 30)
        general.mnuBooksDel.PerformClick()
        Dim del = Open(Of FormBooksDel)()
        Assert.Equal("Удаление сведений об учебниках: собственный фонд", del.LblNameForm.Text)
        Choose(del.DGVMTO, "Математика")
        CatalogEnv.Answering(Sub() del.BttDelUch.PerformClick())
        Assert.Null(Book("Математика"))
        ' After the delete rebuilds the grid, the id column stays hidden and the title column
        ' keeps its header.
        Assert.False(del.DGVMTO.Columns(0).Visible)
        Assert.Equal("Учебник", del.DGVMTO.Columns(2).HeaderText)
    End Sub

    <Fact>
    Public Sub EditOfABookHandedOutToClassesSavesItsOtherDetails()
        Stock("Математика", 30)
        ' Every copy is with the classes, as FormBooksGranted leaves the party: the first tab lists nothing.
        CatalogEnv.Local("UPDATE [SchoolBook] SET [grantou]=[kolvo],[sklad]=0")
        ' Opening the editor may raise message boxes when the first tab is empty; Answering
        ' dismisses them.
        CatalogEnv.Answering(Sub() general.mnuBooksEdit.PerformClick())
        Dim edit = Open(Of FormBooksEdit)()
        ' The second tab lists parties whatever is in sklad; the pump lets it fill before a row is
        ' chosen.
        edit.TabControl1.SelectedIndex = 1
        CatalogEnv.Pump(100)
        Choose(edit.DGVProchee, "Математика")
        Assert.True(edit.TxBoxCatalogNum.Enabled)
        Type(edit.TxBoxCatalogNum, "K-77")
        edit.BttOk.Focus()
        Dim seen = CatalogEnv.Answering(Sub() edit.BttOk.PerformClick(), "Yes")
        Assert.StartsWith("Будут внесены изменения в запись об учебнике:" & vbNewLine & "Математика", seen(0))
        Assert.Equal("K-77", CStr(Book("Математика")("numlocal")))
    End Sub

    <Fact>
    Public Sub DetailsShowABookWhoseListEntryHasNoIsbn()
        ' FormCreateDB copies the server's list as it is: an entry without an ISBN keeps it NULL.
        CatalogEnv.Local("UPDATE [FPU] SET [isbn]=NULL")
        Stock("Математика", 30)
        Stock("Математика", 10)
        WriteOff("Математика", 3)
        general.mnuBooksDel.PerformClick()
        Dim del = Open(Of FormBooksDel)()
        Choose(del.DGVMTO, "Математика")
        del.BttSharedInfo.PerformClick()
        Dim info = Open(Of FormBooksDelInfo)()
        ' A NULL isbn shows as an empty field rather than failing.
        Assert.Equal({"Математика", "", "10"}, {info.LblUchbnk.Text, info.TxtISBN.Text, info.TxtKolvoSklad.Text})
        info.BttClose.PerformClick()
        ' After BttSPS the same details button fills the second set of fields, including the
        ' reason from the write-off.
        del.BttSPS.PerformClick()
        del.BttSharedInfo.PerformClick()
        info = Open(Of FormBooksDelInfo)()
        Assert.Equal({"Математика", "", "Ветхость"}, {info.LblUchbnk2.Text, info.TxtISBN2.Text, info.TxtReason.Text})
    End Sub
End Class
