Imports SchoolLibrayCatalog

''' <summary>
''' The collective server: connection, the exchange fund between two schools (each a fresh local
''' database against the same MariaDB database), bookings and their cancellation.
''' </summary>
<Collection("catalog")>
Public Class ServerTests
    ''' <summary>
    ''' These two names are also the Clients.fullname values the constructor inserts. The
    ''' constructor's cleanup finds old rows with LIKE 'Server test%', so a new school name must
    ''' keep that prefix or its rows will stay behind from run to run.
    ''' </summary>
    Const SchoolA As String = "Server test school A", SchoolB As String = "Server test school B"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test. It removes the
    ''' server rows earlier runs left, then inserts both clients and the two FpuServ entries again.
    ''' The BiblioCard delete finds its rows through a join on Clients by name, so it has to run
    ''' while those Clients rows still exist, before the Clients delete.
    ''' </summary>
    Public Sub New()
        CatalogEnv.Server("DELETE FROM `ObmenIzbtk` WHERE `numfpu` LIKE 'SRV-%'; DELETE `BiblioCard` FROM `BiblioCard` JOIN `Clients` ON `clientid`=`idclient` WHERE `fullname` LIKE 'Server test%';" &
                          "DELETE FROM `Clients` WHERE `fullname` LIKE 'Server test%'; DELETE FROM `FpuServ` WHERE `number` LIKE 'SRV-%';" &
                          "INSERT INTO `Clients` (`shortname`,`fullname`) VALUES ('School A','" & SchoolA & "'),('School B','" & SchoolB & "');" &
                          "INSERT INTO `FpuServ` (`number`,`autor`,`title`,`klass`) VALUES ('SRV-1','Author One','Algebra','7'),('SRV-2','Author Two','Geography','5')")
    End Sub

    ''' <summary>A school (fresh, or the saved database files of an earlier one) with its institution data and FPU list.</summary>
    Private Function School(name As String, Optional saved As String = Nothing) As FormGeneral
        ' Every statement below works on the databases and paths that CatalogEnv.Start has just
        ' set in VariablesKit.
        Dim general = CatalogEnv.Start()
        ' The name is set before either branch, so a school restored from saved files also carries
        ' its name in vKeyData(1).
        VariablesKit.vKeyData(1) = name
        ' The cover placeholder the installed program keeps beside the covers.
        Global.SchoolLibrayCatalog.My.Resources.Resource1.no_cover.Save(VariablesKit.FlPthCover & "_noimg.png", Drawing.Imaging.ImageFormat.Png)
        ' With saved given, the earlier school's run and history files are copied over the new
        ' ones. This lets two schools take turns on the same paths in one process. Its institution
        ' data and FPU rows then come from the copy and are not written again.
        If saved IsNot Nothing Then
            File.Copy(saved & ".run", VariablesKit.FlPthRunDB, True)
            File.Copy(saved & ".his", VariablesKit.FlPthHisDB, True)
        Else
            ' The librarian name stored here is what the card form later sends to the server.
            ' ConnectCreatesTheLibraryCardThenDisconnects reads it back from BiblioCard.bibzavfio
            ' as "Librarian of " plus the school name.
            CatalogEnv.Local("UPDATE [InfoOU] SET [fullnameou]=?,[shortnameou]=?,[bibzavfio]=?,[bibzavmail]=?,[bibzavphone]=?", name, name, "Librarian of " & name, "lib@school.test", "123")
            ' Each array holds the number, author, title, grade and predmetid. They repeat the
            ' FpuServ rows the constructor puts on the server. The tests treat these two rows as
            ' fpuid 1 (SRV-1) and fpuid 2 (SRV-2), in this insert order.
            For Each f In {({"SRV-1", "Author One", "Algebra", "7", 1}), ({"SRV-2", "Author Two", "Geography", "5", 7})}
                ' Only predmetid differs between the two rows (1 and 7). oblastid and uchstupen
                ' are the same for both.
                CatalogEnv.Local("INSERT INTO [FPU]([number],[autor],[title],[klass],[oblastid],[predmetid],[uchstupen]) VALUES (?,?,?,?,?,?,?)", f(0), f(1), f(2), f(3), 1, f(4), "ООО")
            Next
        End If
        Return general
    End Function

    ''' <summary>
    ''' Saves the school's run and history files under a name. School(name, saved) copies them back
    ''' when that school takes its next turn.
    ''' </summary>
    Private Sub Save(name As String)
        File.Copy(VariablesKit.FlPthRunDB, name & ".run", True)
        File.Copy(VariablesKit.FlPthHisDB, name & ".his", True)
    End Sub

    ''' <summary>
    ''' Returns the program's My.Forms default instances, so Frm.FormX is the same window the
    ''' program itself opened.
    ''' </summary>
    Private Function Frm() As Global.SchoolLibrayCatalog.My.MyProject.MyForms
        Return Global.SchoolLibrayCatalog.My.MyProject.Forms
    End Function

    ''' <summary>Connects as a user would: a school without a library card on the server fills it in first.</summary>
    Private Function Connect(general As FormGeneral) As List(Of String)
        ' Collects the texts of the message boxes raised by the click. A school with no card on
        ' the server gets the card form instead of a connection.
        Dim seen = CatalogEnv.Answering(Sub() general.mnuSrvConct.PerformClick())
        ' When the card form is open, its OK sends the card and the connect is clicked again. A
        ' school that already has a card skips both steps, so seen holds the first attempt's texts
        ' plus those of the retry, if any.
        If Application.OpenForms.OfType(Of FormCreateBiblioCard).Any() Then
            seen.AddRange(CatalogEnv.Answering(Sub() Frm.FormCreateBiblioCard.BttOk.PerformClick()))
            seen.AddRange(CatalogEnv.Answering(Sub() general.mnuSrvConct.PerformClick()))
        End If
        Return seen
    End Function

    ''' <summary>What the mouse does to a control: its protected On... method.</summary>
    Private Sub Raise(c As Control, method As String, e As EventArgs)
        ' The lookup matches the protected method whose single parameter is exactly e's runtime
        ' type. OnCellContentDoubleClick therefore needs a DataGridViewCellEventArgs, and
        ' OnMouseEnter or OnLostFocus needs a plain EventArgs. With any other type GetMethod finds
        ' nothing and Invoke throws.
        c.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' The exchange-fund window: the publish menu and the server-fund menu both work through this
    ''' one default instance.
    ''' </summary>
    Private Function Obmen() As FormOtchtObmen
        Return Frm.FormOtchtObmen
    End Function

    <Fact>
    Public Sub ConnectCreatesTheLibraryCardThenDisconnects()
        Dim general = School(SchoolA)
        Dim seen = Connect(general)
        ' The first connect finds no card, says so, and the retry inside Connect then connects.
        ' Both texts are matched on fragments, not whole messages.
        Assert.Contains(seen, Function(t) t.Contains("карточка Вашего учреждения на коллективном сервере не найдена"))
        Assert.Contains(seen, Function(t) t.StartsWith("Соединение с коллективным сервером установлено"))
        ' Column 0 is the new card's id and column 1 is the librarian name taken from the local
        ' InfoOU row.
        Dim card = CatalogEnv.Server("SELECT `idcard`,`bibzavfio` FROM `BiblioCard` JOIN `Clients` ON `clientid`=`idclient` WHERE `fullname`='" & SchoolA & "'")
        Assert.Equal("Librarian of " & SchoolA, card.Rows(0)(1))
        Assert.True(VariablesKit.SrvConnect)
        ' vMyCardID has to be the card just created on the server, because later offers and
        ' bookings are looked up by this id.
        Assert.Equal(CInt(card.Rows(0)(0)), VariablesKit.vMyCardID)
        Assert.True(general.mnuSrvDisConct.Enabled)
        Assert.False(general.mnuSrvConct.Enabled)

        ' Disconnecting flips SrvConnect and swaps which of the two menu items is enabled.
        CatalogEnv.Answering(Sub() general.mnuSrvDisConct.PerformClick())
        Assert.False(VariablesKit.SrvConnect)
        Assert.True(general.mnuSrvConct.Enabled)
        Assert.Equal("Соединение с сервером разорвано.", general.LblStatusProg.Text)
    End Sub

    ''' <summary>
    ''' After connecting, mnuChat starts the message system, which goes on line with its school; a
    ''' second click finds it running and starts no other.
    ''' </summary>
    <Fact>
    Public Sub ChatStartsOnceFromTheMenu()
        Dim general = School(SchoolA)
        Connect(general)
        ' What the start writes after the check: the chat and its MySql.Data beside the program (here the
        ' test runner) when missing, and slf06.slf. The program's other libraries (System.*) the chat finds
        ' through MONO_PATH; it reads the catalog's folders under its LocalApplicationData.
        Dim written As New List(Of String)
        ' Each pair is a file name and its resource bytes. A file is written only when it is
        ' missing, and only then recorded in written. The Finally block therefore deletes what
        ' this test added and nothing that was there before.
        For Each f In {({"ChatBiblio.exe", Global.SchoolLibrayCatalog.My.Resources.Resource1.ChatBiblio}), ({"MySql.Data.dll", Global.SchoolLibrayCatalog.My.Resources.Resource1.MySql_Data_dll})}
            Dim target = Path.Combine(Application.StartupPath, CStr(f(0)))
            If Not File.Exists(target) Then File.WriteAllBytes(target, f(1)) : written.Add(target)
        Next
        ' System.*.dll from the test output directory are copied here, and MONO_PATH below points
        ' the chat at this folder.
        Dim libs = Directory.CreateDirectory(Path.Combine(CatalogEnv.Root, "libs")).FullName
        For Each f In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "System.*.dll")
            File.Copy(f, Path.Combine(libs, Path.GetFileName(f)), True)
        Next
        ' vKeyData(25) goes into slf06.slf, the file the existing comment says the start writes.
        File.WriteAllText(VariablesKit.SetFilePth & "slf06.slf", VariablesKit.vKeyData(25))
        ' The chat's own settings of an earlier run: a first start holds it in a box of its own process.
        File.WriteAllLines(VariablesKit.SetFilePth & "slf05.slf", Enumerable.Repeat("True", 10).Concat({"15", "-1"}))
        ' Both variables are set on this process before the click, so the chat process the click
        ' starts inherits them.
        Environment.SetEnvironmentVariable("MONO_PATH", libs)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", CatalogEnv.Root)
        ' Emptying UserOnLine means any row seen afterwards comes from the chat this click starts.
        CatalogEnv.Server("DELETE FROM `UserOnLine`")
        CatalogEnv.Answering(Sub() general.mnuChat.PerformClick())
        ' The process is captured here so the Finally block can stop this same process whatever
        ' the assertions do.
        Dim chat = VariablesKit.myChatProcess
        Try
            ' Polls for up to 60 seconds, stopping early when the chat exits or any UserOnLine row
            ' appears. CatalogEnv.Pump(500) runs between the server checks.
            Dim until = DateTime.Now.AddSeconds(60)
            Do Until chat.HasExited OrElse CatalogEnv.Server("SELECT * FROM `UserOnLine`").Rows.Count > 0 OrElse DateTime.Now > until
                CatalogEnv.Pump(500)
            Loop
            ' Exactly one row, with school A's name. If the chat exited before going on line, the
            ' array is empty and the test fails here.
            Assert.Equal({SchoolA}, CatalogEnv.Server("SELECT `UserOU` FROM `UserOnLine`").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
            ' The second click must report that the message system is already running and keep the
            ' same Process object in myChatProcess, so no second chat is started.
            Dim seen = CatalogEnv.Answering(Sub() general.mnuChat.PerformClick())
            Assert.Contains("СИСТЕМА СООБЩЕНИЙ УЖЕ ЗАПУЩЕНА", seen)
            Assert.Same(chat, VariablesKit.myChatProcess)
            Assert.False(chat.HasExited)
        Finally
            ' The variables are cleared so later tests do not start processes with them.
            Environment.SetEnvironmentVariable("MONO_PATH", Nothing)
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", Nothing)
            ' The chat is killed through a new Process looked up by id, then the test waits on the
            ' original handle until it has exited.
            If Not chat.HasExited Then Process.GetProcessById(chat.Id).Kill() : chat.WaitForExit()
            ' Only files this test wrote are removed. Files that existed before are left alone.
            written.ForEach(AddressOf File.Delete)
        End Try
    End Sub

    <Fact>
    Public Sub PublishWithoutConnectionGivesTheCodesMessage()
        Dim general = School(SchoolA)
        ' One title with 6 copies, all on the shelf, and no connection made.
        CatalogEnv.Local("INSERT INTO [SchoolBook]([fpuid],[izdan],[kolvo],[sklad]) VALUES (1,2020,6,6)")
        CatalogEnv.Answering(Sub() general.mnuObmenOutSrv.PerformClick())
        ' The publish list already shows the one book before any server is involved.
        Assert.Equal(1, Obmen.LVwMoveObFond.Items.Count)
        ' Publishing without a connection only shows the message that no connection to the
        ' collective server is established.
        Dim seen = CatalogEnv.Answering(Sub() Obmen.BttSrvMove.PerformClick())
        Assert.Contains(seen, Function(t) t.StartsWith("Соединение с коллективным сервером не установлено."))
        ' The constructor removed every SRV- offer, so any row here would have come from this
        ' click.
        Assert.Equal(0, CatalogEnv.Server("SELECT * FROM `ObmenIzbtk` WHERE `numfpu` LIKE 'SRV-%'").Rows.Count)
    End Sub

    ''' <summary>
    ''' A publishes two titles (one with a note), B sees and books one, A sees the booking, hands the
    ''' copies over and takes the offer off, B takes them in and returns them, A takes them back.
    ''' </summary>
    <Fact>
    Public Sub TwoSchoolsExchangeThroughTheServer()
        ' The process id in the name keeps two test processes running at once from overwriting
        ' each other's saved files.
        Dim saveA = Path.Combine(Path.GetTempPath(), "srv-schoolA-" & Process.GetCurrentProcess().Id)
        Dim saveB = saveA.Replace("schoolA", "schoolB")
        ' School A: 6 algebra and 4 geography books on the shelf.
        Dim a = School(SchoolA)
        ' Both titles start with kolvo equal to sklad and grantobm 0, so nothing is lent out yet.
        CatalogEnv.Local("INSERT INTO [SchoolBook]([fpuid],[numlocal],[izdan],[kolvo],[sklad],[grantobm]) VALUES (1,'A1',2020,6,6,0),(2,'A2',2019,4,4,0)")
        Connect(a)
        ' cardA is kept because vMyCardID is overwritten once B connects.
        Dim cardA = VariablesKit.vMyCardID
        CatalogEnv.Answering(Sub() a.mnuObmenOutSrv.PerformClick())
        ' The publish menu opens the exchange window on TabPage3.
        Assert.Same(Obmen.TabPage3, Obmen.TabControl1.SelectedTab)
        Assert.Equal(2, Obmen.LVwMoveObFond.Items.Count)
        ' SubItems(5) holds the FPU number. The checked line is the one that gets the note editor:
        ' the dialog callback types "Clean copies" and accepts, while SRV-2 is published with no
        ' note.
        Obmen.LVwMoveObFond.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(5).Text = "SRV-1").Checked = True
        Dim seen = CatalogEnv.Answering(Sub() Obmen.BttSrvMove.PerformClick(), dialog:=
            Sub(f)
                Dim editor = CType(f, FormOtchtObmenSetEditor)
                editor.TxtBoxNote.Text = "Clean copies"
                editor.BttAcceptCanged.PerformClick()
            End Sub)
        ' The message counts 2 titles although only one line was checked, so publishing takes the
        ' whole list and the check only marks the line for the note.
        Assert.Contains(seen, Function(t) t.StartsWith("В обменном фонде опубликовано учебников: 2."))
        Dim offers = CatalogEnv.Server("SELECT `numfpu`,`kitall`,`orderkolvo`,`izdan`,`note` FROM `ObmenIzbtk` WHERE `cardid`=" & cardA & " ORDER BY `numfpu`")
        ' Each row is joined as numfpu|kitall|orderkolvo|izdan|note. kitall takes the shelf counts
        ' 6 and 4, orderkolvo starts at 0, and the empty note leaves nothing after the last bar.
        Assert.Equal({"SRV-1|6|0|2020|Clean copies", "SRV-2|4|0|2019|"}, offers.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
        Obmen.BttClose.PerformClick()
        ' A's files are saved with its card and published state so A can be restored after B's
        ' turn.
        Save(saveA)

        ' School B sees A's offers and books 2 algebra books.
        Dim b = School(SchoolB)
        ' B has no card yet, so Connect goes through the card form and creates one for B.
        Connect(b)
        Dim cardB = VariablesKit.vMyCardID
        CatalogEnv.Answering(Sub() b.mnuObmenInSrv.PerformClick())
        ' B sees both of A's offers in DGVsql20. Cell 10 holds the FPU number.
        Assert.Equal(2, Obmen.DGVsql20.Rows.Count)
        Dim row = Obmen.DGVsql20.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(10).Value) = "SRV-1")
        ' Making a cell current selects the row, which fills the note label and enables booking
        ' for an offer that is not B's own.
        Obmen.DGVsql20.CurrentCell = row.Cells(2)
        Assert.Equal("Clean copies", Obmen.LblNoteText.Text)
        Assert.True(Obmen.BttUchOrdering.Enabled)
        Obmen.BttUchOrdering.PerformClick()
        ' The booking limit is the 6 copies offered, with none booked yet.
        Assert.Equal(6D, Obmen.NumUpDownOrdrKolvo.Maximum)
        Obmen.NumUpDownOrdrKolvo.Value = 2
        seen = CatalogEnv.Answering(Sub() Obmen.BttKolvoAccept.PerformClick())
        Assert.Contains(seen, Function(t) t.StartsWith("Забронировано экземпляров учебника «Algebra»: 2"))
        ' The booking is written in two places: an Ordered row under B's card, and orderkolvo on
        ' A's offer raised from 0 to 2.
        Assert.Equal("2", CatalogEnv.Server("SELECT `orderkolvo` FROM `Ordered` WHERE `cardid`=" & cardB).Rows(0)(0).ToString)
        Assert.Equal("2", CatalogEnv.Server("SELECT `orderkolvo` FROM `ObmenIzbtk` WHERE `cardid`=" & cardA & " AND `numfpu`='SRV-1'").Rows(0)(0).ToString)
        Obmen.BttClose.PerformClick()
        Save(saveB)

        ' School A sees who booked, hands 2 algebra books to B and takes that offer off the server.
        a = School(SchoolA, saveA)
        Connect(a)
        CatalogEnv.Answering(Sub() a.mnuObmenInSrv.PerformClick())
        row = Obmen.DGVsql20.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(10).Value) = "SRV-1")
        Obmen.DGVsql20.CurrentCell = row.Cells(2)
        ' Booking stays disabled on an offer of one's own.
        Assert.False(Obmen.BttUchOrdering.Enabled)
        ' The double-click is raised through Raise because PerformClick cannot double-click a grid
        ' cell. It opens FormBooksObmenOrders, which names who booked (B) and the owner (A).
        CatalogEnv.Answering(Sub() Raise(Obmen.DGVsql20, "OnCellContentDoubleClick", New DataGridViewCellEventArgs(2, row.Index)))
        Assert.Contains("School B", Frm.FormBooksObmenOrders.TxBoxOrdr.Text)
        Assert.Contains("School A", Frm.FormBooksObmenOrders.TxBoxOwner.Text)
        Frm.FormBooksObmenOrders.BttClose.PerformClick()
        Obmen.BttClose.PerformClick()

        CatalogEnv.Answering(Sub() a.mnuObmenOutLocal.PerformClick())
        Dim local = Frm.FormBooksObmen
        ' In DGVExport cell 9 holds the FPU number. Choosing the SRV-1 row picks the algebra books
        ' to hand over.
        local.DGVExport.CurrentCell = local.DGVExport.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(9).Value) = "SRV-1").Cells(2)
        local.BttOtdat.PerformClick()
        local.TxtBoxExportOU.Text = "School B"
        local.NumUpDownExportKolvo.Value = 2
        CatalogEnv.Answering(Sub() local.BttExportYES.PerformClick())
        local.BttMeClose.PerformClick()
        ' Handing over 2 of the 6 moves them from the shelf to the lent count: sklad goes 6 to 4,
        ' grantobm 0 to 2.
        Assert.Equal("4|2", String.Join("|", CatalogEnv.Local("SELECT [sklad],[grantobm] FROM [SchoolBook] WHERE [fpuid]=1").Rows(0).ItemArray))

        CatalogEnv.Answering(Sub() a.mnuObmenClosePublic.PerformClick())
        Dim publicClose = Frm.FormBooksObmenPublicClose
        publicClose.DGV.CurrentCell = publicClose.DGV.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = "SRV-1").Cells(3)
        ' "Yes" answers the confirmation. The texts include a warning that 2 copies of this title
        ' are already booked.
        seen = CatalogEnv.Answering(Sub() publicClose.BttDelSelect.PerformClick(), "Yes")
        Assert.Contains(seen, Function(t) t.StartsWith("2 экз. данного учебника уже забронировно"))
        publicClose.BttClose.PerformClick()
        ' Only SRV-2 stays on the server for A.
        Assert.Equal({"SRV-2"}, CatalogEnv.Server("SELECT `numfpu` FROM `ObmenIzbtk` WHERE `cardid`=" & cardA).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
        ' Taking the offer off also removed B's booking of it.
        Assert.Equal(0, CatalogEnv.Server("SELECT * FROM `Ordered` WHERE `cardid`=" & cardB).Rows.Count)
        Save(saveA)

        ' School B takes the 2 books in, then returns every borrowed book.
        b = School(SchoolB, saveB)
        ' Taking books in is a local step, so B does not connect here.
        CatalogEnv.Answering(Sub() b.mnuObmenInLocal.PerformClick())
        local = Frm.FormBooksObmen
        local.RBttImportSetOOO.Checked = True
        ' The import list is narrowed by the radio button and the subject. The first row left is
        ' the one taken in.
        local.CbBoxPredmet.Text = "Алгебра"
        local.DGVPerechen.CurrentCell = local.DGVPerechen.Rows(0).Cells(3)
        local.BttPrinyat.PerformClick()
        local.TxtBoxOrgDonorName.Text = "School A"
        local.NumUpDwnImport.Value = 2
        ' Accepting the import opens the book card, FormBooksAdd, for the new copies.
        CatalogEnv.Answering(Sub() local.BttImportAccept.PerformClick())
        ' The book card opens on its summary; the year of publication is chosen on the first panel.
        Dim card = Frm.FormBooksAdd
        card.BttEdit.PerformClick()
        card.CmBoxYearPublish.Text = "2020"
        ' Setting Text from code raises no focus events, so OnLostFocus is raised by hand to make
        ' the card take the typed year.
        Raise(card.CmBoxYearPublish, "OnLostFocus", EventArgs.Empty)
        CatalogEnv.Answering(Sub() card.BttOK.PerformClick())
        CatalogEnv.Answering(Sub() card.BttYesAdd.PerformClick())
        ' B's new SchoolBook row for fpuid 1 has kolvo and sklad both 2.
        Assert.Equal("2|2", String.Join("|", CatalogEnv.Local("SELECT [kolvo],[sklad] FROM [SchoolBook] WHERE [fpuid]=1").Rows(0).ItemArray))
        ' ObmenImport keeps the FPU number, the count and the donor name typed above.
        Assert.Equal("SRV-1|2|School A", String.Join("|", CatalogEnv.Local("SELECT [numfpu],[kolvo],[donor] FROM [ObmenImport]").Rows(0).ItemArray))
        ' Closing every form leaves no book card or exchange window open when the next menu is
        ' used.
        CatalogEnv.CloseForms()

        ' The automatic return of borrowed books, confirmed with "Yes".
        CatalogEnv.Answering(Sub() b.mnuObmenReturnForeignAuto.PerformClick())
        seen = CatalogEnv.Answering(Sub() Frm.FormBooksObmenReturn.BttReturn.PerformClick(), "Yes")
        Assert.Contains("Все учебники успешно возвращены их владельцам.", seen)
        ' The borrowed algebra books were B's only books, so both the SchoolBook and the
        ' ObmenImport tables end up empty.
        Assert.Equal(0, CatalogEnv.Local("SELECT * FROM [SchoolBook]").Rows.Count)
        Assert.Equal(0, CatalogEnv.Local("SELECT * FROM [ObmenImport]").Rows.Count)

        ' School A takes its 2 books back by hand.
        a = School(SchoolA, saveA)
        ' A takes its copies back by hand through the same return window, in the mode for its own
        ' books.
        CatalogEnv.Answering(Sub() a.mnuObmenReturnMyHands.PerformClick())
        seen = CatalogEnv.Answering(Sub() Frm.FormBooksObmenReturn.BttReturn.PerformClick(), "Yes")
        Assert.Contains("Учебник успешно возвращен на склад библиотеки.", seen)
        ' The 2 lent copies come back to the shelf: sklad 4 to 6 and grantobm 2 to 0.
        Assert.Equal("6|0", String.Join("|", CatalogEnv.Local("SELECT [sklad],[grantobm] FROM [SchoolBook] WHERE [fpuid]=1").Rows(0).ItemArray))
        Assert.Equal(0, CatalogEnv.Local("SELECT * FROM [ObmenExport]").Rows.Count)
        For Each saved In {saveA, saveB}
            File.Delete(saved & ".run") : File.Delete(saved & ".his")
        Next
    End Sub

    ''' <summary>Handing over the last copies on the shelf empties the list, and no second transfer can be made from the old row.</summary>
    <Fact>
    Public Sub HandingOverTheLastCopiesLeavesNothingToHandOver()
        Dim a = School(SchoolA)
        ' Only one title, 6 copies, all on the shelf.
        CatalogEnv.Local("INSERT INTO [SchoolBook]([fpuid],[numlocal],[izdan],[kolvo],[sklad],[grantobm]) VALUES (1,'A1',2020,6,6,0)")
        CatalogEnv.Answering(Sub() a.mnuObmenOutLocal.PerformClick())
        Dim local = Frm.FormBooksObmen
        local.BttOtdat.PerformClick()
        local.TxtBoxExportOU.Text = "School B"
        local.NumUpDownExportKolvo.Value = 6
        ' Handing over all 6 leaves no surplus, and the message says the library fund holds no
        ' spare book at all.
        Dim seen = CatalogEnv.Answering(Sub() local.BttExportYES.PerformClick())
        Assert.Contains("В фонде библиотеки не числится ни одного лишнего учебника", seen)
        ' sklad drops to 0 and grantobm rises to 6.
        Assert.Equal("0|6", String.Join("|", CatalogEnv.Local("SELECT [sklad],[grantobm] FROM [SchoolBook]").Rows(0).ItemArray))
        ' The emptied grid and the disabled hand-over button together leave no old row to start a
        ' second transfer from.
        Assert.Equal(0, local.DGVExport.Rows.Count)
        Assert.False(local.BttOtdat.Enabled)
    End Sub

    ''' <summary>B cancels its booking of A's offer: the booked count of the offer goes back.</summary>
    <Fact>
    Public Sub BookingIsCancelledByItsSchool()
        ' A's card and an offer of 5 copies with 3 booked are written straight onto the server,
        ' without A's windows. MAX(idcard) is taken as the card just inserted.
        CatalogEnv.Server("INSERT INTO `BiblioCard` (`clientid`,`bibzavfio`,`bibzavmail`,`bibzavphone`) SELECT `idclient`,'x','x','x' FROM `Clients` WHERE `fullname`='" & SchoolA & "';" &
                          "INSERT INTO `ObmenIzbtk` (`cardid`,`numfpu`,`kitall`,`orderkolvo`) SELECT MAX(`idcard`),'SRV-2',5,3 FROM `BiblioCard`")
        Dim b = School(SchoolB)
        Connect(b)
        ' The offer's id ties the Ordered row below to this offer.
        Dim offer = CatalogEnv.Server("SELECT `id` FROM `ObmenIzbtk` WHERE `numfpu`='SRV-2'").Rows(0)(0)
        ' B's booking of 3 uses the card id Connect set, so the 3 copies booked on the offer match
        ' B's Ordered row.
        CatalogEnv.Server("INSERT INTO `Ordered` (`izbytokid`,`cardid`,`orderkolvo`) VALUES (" & offer & "," & VariablesKit.vMyCardID & ",3)")
        CatalogEnv.Answering(Sub() b.mnuOrderSrvClose.PerformClick())
        ' "Yes" confirms the cancellation. The texts name the booked title.
        Dim seen = CatalogEnv.Answering(Sub() Frm.FormBooksObmenOrderClose.BttDelSelect.PerformClick(), "Yes")
        Assert.Contains(seen, Function(t) t.Contains("Geography"))
        Assert.Equal(0, CatalogEnv.Server("SELECT * FROM `Ordered` WHERE `izbytokid`=" & offer).Rows.Count)
        ' The offer's booked count goes back by the 3 cancelled, from 3 to 0.
        Assert.Equal("0", CatalogEnv.Server("SELECT `orderkolvo` FROM `ObmenIzbtk` WHERE `id`=" & offer).Rows(0)(0).ToString)
    End Sub
    ''' <summary>A school takes back every book it lent in one go: each loan goes back to the shelf and into the history.</summary>
    <Fact>
    Public Sub OwnBooksComeBackAutomatically()
        Dim a = School(SchoolA)
        ' Title 1 has 3 on the shelf and 3 lent; title 2 has 3 on the shelf and 1 lent.
        CatalogEnv.Local("INSERT INTO [SchoolBook]([fpuid],[izdan],[kolvo],[sklad],[grantobm]) VALUES (1,2020,6,3,3),(2,2019,4,3,1)")
        ' The ObmenExport rows match those lent counts by uchebid: 3 copies of title 1 and 1 copy
        ' of title 2.
        CatalogEnv.Local("INSERT INTO [ObmenExport]([uchebid],[numfpu],[kolvo],[accept]) VALUES (1,'SRV-1',3,'Передан в School B. 01.09.2024'),(2,'SRV-2',1,'Передан в School C. 01.09.2024')")
        CatalogEnv.Answering(Sub() a.mnuObmenReturnMyAuto.PerformClick())
        Dim seen = CatalogEnv.Answering(Sub() Frm.FormBooksObmenReturn.BttReturn.PerformClick(), "Yes")
        Assert.Contains("Все учебники успешно возвращены на склад библиотеки.", seen)
        ' Each lent count goes back onto the shelf: 3+3 gives 6 and 3+1 gives 4, with grantobm 0
        ' on both.
        Assert.Equal({"1|6|0", "2|4|0"}, CatalogEnv.Local("SELECT [fpuid],[sklad],[grantobm] FROM [SchoolBook] ORDER BY [fpuid]").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
        Assert.Equal(0, CatalogEnv.Local("SELECT * FROM [ObmenExport]").Rows.Count)
    End Sub

    ''' <summary>The fund as read from the server goes to the print window; closing it gives the form back.</summary>
    <Fact>
    Public Sub PrintHandsTheFundToThePrintWindow()
        ' One offer from A, 6 copies with 2 booked, which becomes the single printed row.
        CatalogEnv.Server("INSERT INTO `BiblioCard` (`clientid`,`bibzavfio`,`bibzavmail`,`bibzavphone`) SELECT `idclient`,'x','x','x' FROM `Clients` WHERE `fullname`='" & SchoolA & "';" &
                          "INSERT INTO `ObmenIzbtk` (`cardid`,`numfpu`,`kitall`,`orderkolvo`) SELECT MAX(`idcard`),'SRV-1',6,2 FROM `BiblioCard`")
        Dim b = School(SchoolB)
        Connect(b)
        CatalogEnv.Answering(Sub() b.mnuObmenInSrv.PerformClick())
        ' The print window opens, and the exchange window is disabled until it closes.
        Obmen.BttPrint.PerformClick()
        Dim p = Frm.FormX_Print
        Assert.True(p.Visible)
        Assert.False(Obmen.Enabled)
        Assert.Equal({"Наименование", "Прл", "Автор (коллектив)", "Клв", "Бронь", "Владелец"}, p.DGV_Print.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText).ToArray())
        ' The columns are title, grade, author, kitall, orderkolvo and owner. The owner is the
        ' Clients short name, "School A", not the full name.
        Assert.Equal({"Algebra|7|Author One|6|2|School A"}, p.DGV_Print.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))).ToArray())
        ' The header text ends with the library's name, here B's full name as set in vKeyData(1).
        Assert.StartsWith("Обменный фонд: сведения с коллективного сервера.  Библиотека  " & SchoolB, p.TxBoxColontitul.Text)
        p.Close()
        Assert.True(Obmen.Enabled)
    End Sub

    ''' <summary>With nothing of its own to take off or unbook, each close button gives its form's message and the fund window stays usable.</summary>
    <Fact>
    Public Sub NothingToCloseGivesTheMessageAndKeepsTheFundWindow()
        ' The only offer is A's and nothing is booked, so B has nothing of its own to take off or
        ' unbook.
        CatalogEnv.Server("INSERT INTO `BiblioCard` (`clientid`,`bibzavfio`,`bibzavmail`,`bibzavphone`) SELECT `idclient`,'x','x','x' FROM `Clients` WHERE `fullname`='" & SchoolA & "';" &
                          "INSERT INTO `ObmenIzbtk` (`cardid`,`numfpu`,`kitall`,`orderkolvo`) SELECT MAX(`idcard`),'SRV-1',6,0 FROM `BiblioCard`")
        Dim b = School(SchoolB)
        Connect(b)
        CatalogEnv.Answering(Sub() b.mnuObmenInSrv.PerformClick())
        Dim seen = CatalogEnv.Answering(Sub() Obmen.BttClosePublic.PerformClick())
        ' Each close button shows exactly one message and opens no form.
        Assert.Equal({"Наличие учебников, опубликованных Вами в обменном фонде, не обнаружено."}, seen)
        Assert.True(Obmen.Enabled)
        seen = CatalogEnv.Answering(Sub() Obmen.BttCloseOrdrSrv.PerformClick())
        Assert.Equal({"Забронированных Вами учебников в обменном фонде не обнаружено."}, seen)
        Assert.True(Obmen.Enabled)
        ' The fund grid still lists A's single offer after both messages.
        Assert.Equal(1, Obmen.DGVsql20.Rows.Count)
    End Sub

    <Fact>
    Public Sub WindowButtonMaximizesAndRestoresTheForm()
        Dim a = School(SchoolA)
        CatalogEnv.Answering(Sub() a.mnuObmenOutSrv.PerformClick())
        ' Mouse events are raised through Raise because nothing else raises them in the test.
        Raise(Obmen.BttWinState, "OnMouseEnter", EventArgs.Empty)
        ' Entering the button shows "| |" and brings its panel to the front, child index 0.
        Assert.Equal("| |", Obmen.BttWinState.Text)
        Assert.Equal(0, Obmen.Controls.GetChildIndex(Obmen.PanBttWinState))
        ' The first click maximizes the window and switches the fund grid to fill its width. The
        ' second click restores the window.
        Obmen.BttWinState.PerformClick()
        Assert.Equal(FormWindowState.Maximized, Obmen.WindowState)
        Assert.Equal(DataGridViewAutoSizeColumnsMode.Fill, Obmen.DGVsql20.AutoSizeColumnsMode)
        Obmen.BttWinState.PerformClick()
        Assert.Equal(FormWindowState.Normal, Obmen.WindowState)
        Raise(Obmen.BttWinState, "OnMouseLeave", EventArgs.Empty)
        ' Leaving the button puts "//" back.
        Assert.Equal("//", Obmen.BttWinState.Text)
    End Sub

    <Fact>
    Public Sub DeleteSelectedTakesCheckedLinesOffThePublishList()
        Dim a = School(SchoolA)
        CatalogEnv.Local("INSERT INTO [SchoolBook]([fpuid],[izdan],[kolvo],[sklad]) VALUES (1,2020,6,6),(2,2019,4,4)")
        CatalogEnv.Answering(Sub() a.mnuObmenOutSrv.PerformClick())
        Obmen.LVwMoveObFond.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(5).Text = "SRV-1").Checked = True
        ' Removes only the checked line from the list. The unchecked SRV-2 stays.
        Obmen.BttDELItemSelection.PerformClick()
        Assert.Equal({"SRV-2"}, Obmen.LVwMoveObFond.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(5).Text).ToArray())
    End Sub

    ''' <summary>A book for a range of grades is surplus in each grade of the range, as the other reports count it.</summary>
    <Fact>
    Public Sub RangeBookCountsInEachGradeOfItsRange()
        Dim a = School(SchoolA)
        ' klass "7-8-9" names a range of grades. The row becomes fpuid 3, after the two School
        ' rows.
        CatalogEnv.Local("INSERT INTO [FPU]([number],[autor],[title],[klass],[oblastid],[predmetid],[uchstupen]) VALUES ('SRV-3','Author Three','Music','7-8-9',1,1,'ООО')")
        CatalogEnv.Local("INSERT INTO [SchoolBook]([fpuid],[izdan],[kolvo],[sklad]) VALUES (3,2021,5,5)")
        CatalogEnv.Answering(Sub() a.mnuObmenOutSrv.PerformClick())
        ' One grid per grade, from 6 to 10.
        Dim grids = {Obmen.DGVObFond06, Obmen.DGVObFond07, Obmen.DGVObFond08, Obmen.DGVObFond09, Obmen.DGVObFond10}
        ' Cell 5 holds the FPU number. SRV-3 appears once in each of grades 7, 8 and 9, and not in
        ' 6 or 10: counts 0,1,1,1,0.
        Assert.Equal({0, 1, 1, 1, 0}, grids.Select(Function(g) g.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells(5).Value) = "SRV-3")).ToArray())
    End Sub

    ''' <summary>By hand, the chosen borrowed book goes back to its owner, then the chosen lent book comes back to the shelf.</summary>
    <Fact>
    Public Sub ChosenBooksGoBackByHand()
        Dim b = School(SchoolB)
        ' Four rows, ids 1 to 4, with Date() giving today's date in Access. Rows 1 and 2 are
        ' borrowed copies with nothing lent. Rows 3 and 4 are the school's own copies with 2 and 1
        ' lent.
        CatalogEnv.Local("INSERT INTO [SchoolBook]([fpuid],[izdan],[kuplen],[kolvo],[sklad],[grantobm]) VALUES (1,2020,Date(),2,2,0),(2,2019,Date(),3,3,0),(1,2018,Date(),5,3,2),(2,2018,Date(),4,3,1)")
        ' The two imports point at rows 1 and 2.
        CatalogEnv.Local("INSERT INTO [ObmenImport]([uchebid],[numfpu],[kolvo],[donor]) VALUES (1,'SRV-1',2,'School A'),(2,'SRV-2',3,'School C')")
        ' The two exports point at rows 3 and 4, matching their grantobm counts of 2 and 1.
        CatalogEnv.Local("INSERT INTO [ObmenExport]([uchebid],[numfpu],[kolvo],[accept]) VALUES (3,'SRV-1',2,'Передан в School D. 01.09.2024'),(4,'SRV-2',1,'Передан в School E. 01.09.2024')")
        CatalogEnv.Answering(Sub() b.mnuObmenReturnForeignHands.PerformClick())
        Dim f = Frm.FormBooksObmenReturn
        ' Rows(1) is the second import, 3 geography copies from School C.
        f.DGVSeeImport.CurrentCell = f.DGVSeeImport.Rows(1).Cells(2)
        Dim seen = CatalogEnv.Answering(Sub() f.BttReturn.PerformClick(), "Yes")
        ' The confirmation names the title, its grade, the author and the 3 copies.
        Assert.Contains(seen, Function(t) t.Contains("Geography. Для 5-го класса (Author Two). Количество экземпляров: 3"))
        Assert.Contains("Учебник успешно возвращен владельцу.", seen)
        ' Returning the import deletes its SchoolBook row 2, so ids 1, 3 and 4 remain.
        Assert.Equal({"1", "3", "4"}, CatalogEnv.Local("SELECT [id] FROM [SchoolBook] ORDER BY [id]").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray())
        Assert.Equal("SRV-1", CatalogEnv.Local("SELECT [numfpu] FROM [ObmenImport]").Rows.Cast(Of DataRow).Single()(0))
        Dim his As New DataTable
        ' The history database is read through HisConStr. CatalogEnv.OleDb builds the command and
        ' the adapter, and Fill is called late-bound.
        CallByName(CatalogEnv.OleDb("OleDbDataAdapter", CatalogEnv.OleDb("OleDbCommand", "SELECT [numfpu],[title],[donor],[kolvo] FROM [Import]", VariablesKit.HisConStr)), "Fill", CallType.Method, his)
        ' The history gets one Import row with the number, title, donor and count of the returned
        ' books.
        Assert.Equal("SRV-2|Geography|School C|3", String.Join("|", his.Rows.Cast(Of DataRow).Single().ItemArray))

        f.BttSeeExport.PerformClick()
        ' Rows(1) in the export view is row 4, with 1 copy lent.
        f.DGVSeeExport.CurrentCell = f.DGVSeeExport.Rows(1).Cells(2)
        seen = CatalogEnv.Answering(Sub() f.BttReturn.PerformClick(), "Yes")
        Assert.Contains("Учебник успешно возвращен на склад библиотеки.", seen)
        ' Row 4 takes its 1 copy back (3+1 gives 4, grantobm 0). Row 3 keeps 3 on the shelf and 2
        ' lent.
        Assert.Equal({"3|3|2", "4|4|0"}, CatalogEnv.Local("SELECT [id],[sklad],[grantobm] FROM [SchoolBook] WHERE [id]>2 ORDER BY [id]").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
        Assert.Equal("SRV-1", CatalogEnv.Local("SELECT [numfpu] FROM [ObmenExport]").Rows.Cast(Of DataRow).Single()(0))
    End Sub

    ''' <summary>Borrowed books go back to their owners: the history keeps the day each came in.</summary>
    <Fact>
    Public Sub BorrowedBooksGoBackWithTheDayTheyCameIn()
        Dim b = School(SchoolB)
        ' The kuplen date given here is the day the history must keep as the day the books came
        ' in.
        CatalogEnv.Local("INSERT INTO [SchoolBook]([fpuid],[numlocal],[izdan],[kuplen],[kolvo],[sklad],[grantobm]) VALUES (1,'Обмен',2020,?,2,2,0)", New Date(2024, 3, 15))
        CatalogEnv.Local("INSERT INTO [ObmenImport]([uchebid],[numfpu],[kolvo],[donor]) VALUES (1,'SRV-1',2,'School A')")
        CatalogEnv.Answering(Sub() b.mnuObmenReturnForeignAuto.PerformClick())
        Dim seen = CatalogEnv.Answering(Sub() Frm.FormBooksObmenReturn.BttReturn.PerformClick(), "Yes")
        Assert.Contains("Все учебники успешно возвращены их владельцам.", seen)
        Dim his As New DataTable
        CallByName(CatalogEnv.OleDb("OleDbDataAdapter", CatalogEnv.OleDb("OleDbCommand", "SELECT [donor],[dateimport] FROM [Import]", VariablesKit.HisConStr)), "Fill", CallType.Method, his)
        ' The Import history row carries the donor and, as dateimport, the kuplen date of the
        ' returned SchoolBook row.
        Assert.Equal("School A " & New Date(2024, 3, 15), his.Rows(0)(0) & " " & CDate(his.Rows(0)(1)))
    End Sub
End Class
