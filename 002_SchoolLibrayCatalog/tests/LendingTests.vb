Imports ClosedXML.Excel
Imports SchoolLibrayCatalog

''' <summary>Lending: teachers, classes, pupils' and teachers' loans, class sets, debtors.</summary>
<Collection("catalog")>
Public Class LendingTests
    Private Shared ReadOnly Forms As Global.SchoolLibrayCatalog.My.MyProject.MyForms = Global.SchoolLibrayCatalog.My.MyProject.Forms
    Private Const Year As String = "2024-2025"

    ''' <summary>A fresh school with the placeholder pictures the installation ships.</summary>
    Private Shared Function School() As FormGeneral
        Dim general = CatalogEnv.Start()
        Using b As New System.Drawing.Bitmap(8, 8), png As New MemoryStream
            b.Save(png, System.Drawing.Imaging.ImageFormat.Png)
            File.WriteAllBytes(VariablesKit.FlPthPhoto & "no-image-prepod.png", png.ToArray())
            File.WriteAllBytes(VariablesKit.FlPthCover & "_noimg.png", png.ToArray())
        End Using
        Return general
    End Function

    Private Shared Function Teacher(fio As String) As Integer
        CatalogEnv.Local("INSERT INTO [Prepody] ([fio],[kabinet],[photo]) VALUES (?,?,?)", fio, "12", "no-image-prepod.png")
        Return CInt(CatalogEnv.Local("SELECT [id] FROM [Prepody] WHERE [fio]=?", fio).Rows(0)(0))
    End Function

    ''' <summary>A class of the school year as FormNewYear writes it (UchGod) and as the start reads it.</summary>
    Private Shared Sub Klass(klass As String, prepodid As Integer)
        CatalogEnv.Local("INSERT INTO [UchGod] ([period],[klass],[prepodid],[uchnkolvo]) VALUES (?,?,?,?)", Year, klass, prepodid, 25)
        VariablesKit.UchGodVal = Year
    End Sub

    Private Shared Function Book(title As String, klass As String, count As Integer) As Integer
        CatalogEnv.Local("INSERT INTO [FPU] ([number],[autor],[title],[klass],[izdatel],[inoutfpu]) VALUES (?,?,?,?,?,?)", "1.1." & title, "Ivanova", title, klass, "Prosveshchenie", True)
        Dim fpuid = CatalogEnv.Local("SELECT [id] FROM [FPU] WHERE [title]=?", title).Rows(0)(0)
        CatalogEnv.Local("INSERT INTO [SchoolBook] ([fpuid],[numlocal],[izdan],[kolvo],[grantou],[sklad],[obmen]) VALUES (?,?,?,?,?,?,?)", fpuid, "K-" & title, 2020, count, 0, count, False)
        Return CInt(CatalogEnv.Local("SELECT [id] FROM [SchoolBook] WHERE [fpuid]=?", fpuid).Rows(0)(0))
    End Function

    Private Shared Function Sklad(id As Integer) As Integer
        Return CInt(CatalogEnv.Local("SELECT [sklad] FROM [SchoolBook] WHERE [id]=?", id).Rows(0)(0))
    End Function

    Private Shared Sub SelectRow(grid As DataGridView, column As Integer, value As String)
        Dim row = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(column).Value) = value)
        grid.CurrentCell = row.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
    End Sub

    ''' <summary>A workbook with sheet Лист1: a header row, then the rows.</summary>
    Private Shared Function Workbook(header As String(), ParamArray rows As String()()) As String
        Dim file = Path.Combine(VariablesKit.TmpFilePth, "list" & Environment.TickCount & ".xlsx")
        Using wb As New XLWorkbook()
            Dim ws = wb.AddWorksheet("Лист1")
            For c = 0 To header.Length - 1
                ws.Cell(1, c + 1).Value = header(c)
            Next
            For r = 0 To rows.Length - 1
                For c = 0 To rows(r).Length - 1
                    ws.Cell(r + 2, c + 1).SetValue(rows(r)(c))
                Next
            Next
            wb.SaveAs(file)
        End Using
        Return file
    End Function

    ''' <summary>Types the file's path into the open-file dialog and presses its Open button, as a user would.</summary>
    Friend Shared Function Choose(file As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim all = New List(Of Control)
                   Dim walk As Action(Of Control) = Sub(c)
                                                        all.Add(c)
                                                        For Each k As Control In c.Controls
                                                            walk(k)
                                                        Next
                                                    End Sub
                   walk(dialog)
                   all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                   all.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub TwoTeachersAreAdded()
        Dim general = School()
        For Each fio In {"Petrova Anna", "Sidorov Ivan"}
            general.mnuAddOnePrepod.PerformClick()
            Dim add = Forms.FormPrepodAdd
            add.TxBoxFIO.Text = fio
            add.TxBoxKABINET.Text = "21"
            Dim seen = CatalogEnv.Answering(Sub() add.ButtonAddAccept.PerformClick())
            Assert.Contains("Новые сведения успешно внесены в базу данных.", seen)
        Next
        Dim t = CatalogEnv.Local("SELECT [fio],[kabinet],[photo] FROM [Prepody] ORDER BY [fio]")
        Assert.Equal({"Petrova Anna", "Sidorov Ivan"}, t.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
        Assert.Equal("no-image-prepod.png", CStr(t.Rows(0)(2)))
    End Sub

    <Fact>
    Public Sub TeachersListIsImportedFromExcel()
        Dim general = School()
        general.mnuEditListPrepod.PerformClick()
        Dim file = Workbook({"ФИО", "Кабинет"}, {"Orlova Vera", "14"}, {"Belov Oleg", "2 1"})
        Dim seen = CatalogEnv.Answering(Sub() Forms.FormPrepody.BttListLoad.PerformClick(), dialog:=Choose(file))
        Assert.Contains(seen, Function(s) s.StartsWith("Импорт списка преподавателей успешно завершен."))
        Dim t = CatalogEnv.Local("SELECT [fio],[kabinet] FROM [Prepody] ORDER BY [fio]")
        Assert.Equal({"Belov Oleg", "Orlova Vera"}, t.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Sub

    <Fact>
    Public Sub TeachersPhotoIsSetInTheList()
        Dim general = School()
        Teacher("Petrova Anna")
        Dim photo = Path.Combine(VariablesKit.TmpFilePth, "petrova.png")
        File.Copy(VariablesKit.FlPthPhoto & "no-image-prepod.png", photo)
        general.mnuEditPhotoPrepod.PerformClick()
        Dim list = Forms.FormPrepody
        list.BttEditPrepod.PerformClick()
        CatalogEnv.Answering(Sub() list.BttPhotoSelect.PerformClick(), dialog:=ChoosePicture(photo))
        Dim seen = CatalogEnv.Answering(Sub() list.BttAcceptChangeListPrepod.PerformClick())
        Assert.Contains("Исправленные сведения успешно внесены в базу данных.", seen)
        Assert.Equal("petrova.png", CStr(CatalogEnv.Local("SELECT [photo] FROM [Prepody]").Rows(0)(0)))
        Assert.True(File.Exists(VariablesKit.FlPthPhoto & "petrova.png"))
    End Sub

    <Fact>
    Public Sub TeacherIsDeletedButNotAClassHead()
        Dim general = School()
        Klass("5А", Teacher("Petrova Anna"))
        Teacher("Sidorov Ivan")
        general.mnuDelOnePrepod.PerformClick()
        Dim del = Forms.FormPrepodDel
        SelectRow(del.DGVPrepodDel, 1, "Petrova Anna")
        Dim seen = CatalogEnv.Answering(Sub() del.BttAccept.PerformClick(), "Yes")
        Assert.Contains(seen, Function(s) s.Contains("является классным руководителем в 5А классе"))
        SelectRow(del.DGVPrepodDel, 1, "Sidorov Ivan")
        seen = CatalogEnv.Answering(Sub() del.BttAccept.PerformClick(), "Yes")
        Assert.Contains("Сведения о преподавателе удалены из базы данных.", seen)
        Assert.Equal({"Petrova Anna"}, CatalogEnv.Local("SELECT [fio] FROM [Prepody]").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Sub

    <Fact>
    Public Sub PupilsAreImportedFromExcel()
        Dim general = School()
        general.mnuAbonementUchenik.PerformClick()
        Dim abn = Forms.FormAbnmntUchn
        Dim file = Workbook({"ФИО", "КЛАСС"}, {"Kotov Pavel", "5А"}, {"Lisina Olga", "5 А"}, {"Mukhin Denis", "6Б"})
        Dim seen = CatalogEnv.Answering(Sub() abn.BttListExport.PerformClick(), dialog:=Choose(file))
        Assert.Contains("Сведения о новых учениках успешно импортированы в базу данных.", seen)
        Dim t = CatalogEnv.Local("SELECT [fio],[Klass] FROM [Uchenik] ORDER BY [fio]")
        Assert.Equal({"Kotov Pavel|5А", "Lisina Olga|5А", "Mukhin Denis|6Б"}, t.Rows.Cast(Of DataRow)().Select(Function(r) r(0) & "|" & r(1)))
        Assert.Equal(3, abn.DGVUchenikSelect.RowCount)
    End Sub

    <Fact>
    Public Sub BookIsLentToAPupilAndReturned()
        Dim general = School()
        Dim id = Book("Matematika", "5", 20)
        CatalogEnv.Local("INSERT INTO [Uchenik] ([fio],[Klass]) VALUES (?,?)", "Kotov Pavel", "5А")
        general.mnuAbonementUchenik.PerformClick()
        Dim abn = Forms.FormAbnmntUchn
        abn.BttUchenikSelect.PerformClick()
        abn.NumUpDownUchebGrant.Value = 2
        Dim seen = CatalogEnv.Answering(Sub() abn.BttUchebGrant.PerformClick(), "Yes")
        Assert.Contains("Учебник успешно выдан.", seen)
        Dim loan = CatalogEnv.Local("SELECT [kolvo],[returndate] FROM [AbnmUchnk]")
        Assert.Equal(2, CInt(loan.Rows(0)(0)))
        Assert.Equal(Today.AddDays(1), CDate(loan.Rows(0)(1)).Date)
        Assert.Equal(18, Sklad(id))

        abn.BttPersonalCard.PerformClick()
        Assert.Equal(1, abn.DGVPersonalCard.RowCount)
        abn.BttUchebReturn.PerformClick()
        seen = CatalogEnv.Answering(Sub() abn.BttKolvoYes.PerformClick())
        Assert.Contains("Учебник успешно возвращен на склад. Количество экземпляров: 2", seen)
        Assert.Equal(0, CatalogEnv.Local("SELECT [id] FROM [AbnmUchnk]").Rows.Count)
        Assert.Equal(20, Sklad(id))
    End Sub

    <Fact>
    Public Sub BookIsLentToATeacherAndReturned()
        Dim general = School()
        Dim id = Book("Fizika", "7", 10)
        Teacher("Petrova Anna")
        general.mnuAbonemetPrepod.PerformClick()
        Dim abn = Forms.FormAbnmntPrep
        abn.BttPrepodSelect.PerformClick()
        abn.NUpDwnUchebGrant.Value = 3
        CatalogEnv.Answering(Sub() abn.BttUchebGrant.PerformClick(), "Yes")
        Assert.Equal(3, CInt(CatalogEnv.Local("SELECT [kolvo] FROM [AbnmPrepd]").Rows(0)(0)))
        Assert.Equal(7, Sklad(id))

        abn.BttPersonalCard.PerformClick()
        abn.BttUchebReturn.PerformClick()
        CatalogEnv.Answering(Sub() abn.BttKolvoYes.PerformClick())
        Assert.Equal(0, CatalogEnv.Local("SELECT [id] FROM [AbnmPrepd]").Rows.Count)
        Assert.Equal(10, Sklad(id))
    End Sub

    <Fact>
    Public Sub SetIsGrantedToAClassAndReturnedFromItsCard()
        Dim general = School()
        Dim id = Book("Russkij", "5", 40)
        Dim prepod = Teacher("Petrova Anna")
        Klass("5А", prepod)
        general.mnuGrantBook.PerformClick()
        Dim grant = Forms.FormBooksGranted
        grant.BttYES1.PerformClick()
        grant.NumUpDwKolvo.Value = 25
        Dim seen = CatalogEnv.Answering(Sub() grant.BttGRANTED.PerformClick(), "Yes")
        Assert.Contains(seen, Function(s) s.StartsWith("В 5А класс выдан учебник:"))
        Dim card = CatalogEnv.Local("SELECT [uchgod],[klass],[prepodid],[kolvo] FROM [KlassCard] WHERE [uchbnid]=?", id)
        Assert.Equal({Year, "5А", CStr(prepod), "25"}, card.Rows(0).ItemArray.Select(Function(x) CStr(x)))
        Assert.Equal(15, Sklad(id))
        grant.Close()

        general.mnuReturnBook.PerformClick()
        Dim klassCard = Forms.FormKlassCard
        klassCard.BttKlassSelect.PerformClick()
        Assert.Equal(1, klassCard.DGV.RowCount)
        CatalogEnv.Answering(Sub() klassCard.BttBooksReturn.PerformClick(), "Yes")
        CatalogEnv.Answering(Sub() klassCard.BttBooksReturnAccept.PerformClick())
        Assert.Equal(0, CatalogEnv.Local("SELECT [id] FROM [KlassCard]").Rows.Count)
        Assert.Equal(40, Sklad(id))
    End Sub

    <Fact>
    Public Sub MoreCopiesForOneClassLeaveTheOtherClassOfItsTeacherAlone()
        Dim general = School()
        Book("Matematika", "5", 40)
        Dim prepod = Teacher("Petrova Anna")
        Klass("5А", prepod)
        Klass("5Б", prepod)
        general.mnuGrantBook.PerformClick()
        Dim grant = Forms.FormBooksGranted
        For Each issue In {Tuple.Create("5А", 10), Tuple.Create("5Б", 8), Tuple.Create("5А", 5)}
            SelectRow(grant.DGVKlassSelect, 2, issue.Item1)
            grant.BttYES1.PerformClick()
            grant.NumUpDwKolvo.Value = issue.Item2
            CatalogEnv.Answering(Sub() grant.BttGRANTED.PerformClick(), "Yes")
            grant.BttBack.PerformClick()
        Next
        Dim cards = CatalogEnv.Local("SELECT [klass],[kolvo] FROM [KlassCard] ORDER BY [klass]")
        Assert.Equal({"5А 15", "5Б 8"}, cards.Rows.Cast(Of DataRow)().Select(Function(r) r(0) & " " & r(1)))
        grant.Close()
    End Sub

    <Fact>
    Public Sub SetIsRefusedWhenTheClassNeedsMoreThanTheStoreHoldsAfterALookAtTheExchangeFund()
        Dim general = School()
        Dim id = Book("Fizika", "5", 12)
        Klass("5А", Teacher("Petrova Anna"))
        general.mnuGrantBook.PerformClick()
        Dim grant = Forms.FormBooksGranted
        grant.BttYES1.PerformClick()
        grant.BttObmennikON.PerformClick()
        grant.NumUpDwKolvoObmen.Value = 5
        grant.BttObmennikOFF.PerformClick()
        Assert.Equal(25D, grant.NumUpDwKolvo.Value)
        Dim seen = CatalogEnv.Answering(Sub() grant.BttGRANTED.PerformClick(), "Yes")
        Assert.Equal(12, Sklad(id))
        Assert.StartsWith("На библиотечном складе образовался дефицит учебника", seen.Single())
        Assert.Equal(0, CatalogEnv.Local("SELECT [id] FROM [KlassCard]").Rows.Count)
        grant.Close()
    End Sub

    <Fact>
    Public Sub ClassCardEditorHandsTheClassAndItsBooksToAnotherTeacher()
        Dim general = School()
        Dim id = Book("Biologiya", "5", 30)
        Klass("5А", Teacher("Petrova Anna"))
        Dim sidorov = Teacher("Sidorov Ivan")
        CatalogEnv.Local("INSERT INTO [KlassCard] ([uchgod],[klass],[prepodid],[uchbnid],[kolvo],[grantdate]) SELECT ?,?,[prepodid],?,?,? FROM [UchGod]", Year, "5А", id, 25, Today)
        general.mnuCreateClassCard.PerformClick()
        Dim edit = Forms.FormKlassCardEdit
        edit.BttKlassSelect.PerformClick()
        SelectRow(edit.DGV_NewPrepod, 1, "Sidorov Ivan")
        Dim seen = CatalogEnv.Answering(Sub() edit.BttAccept.PerformClick())
        Assert.Contains(seen, Function(s) s.StartsWith("В  5А  класс назначен новый классный руководитель:" & vbNewLine & "Sidorov Ivan"))
        Assert.Equal(sidorov, CInt(CatalogEnv.Local("SELECT [prepodid] FROM [UchGod]").Rows(0)(0)))
        Assert.Equal(sidorov, CInt(CatalogEnv.Local("SELECT [prepodid] FROM [KlassCard]").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub OverdueLoanIsAmongTheDebtors()
        Dim general = School()
        Dim id = Book("Istoriya", "6", 5)
        CatalogEnv.Local("INSERT INTO [Uchenik] ([fio],[Klass]) VALUES (?,?)", "Mukhin Denis", "6Б")
        Dim pupil = CatalogEnv.Local("SELECT [id] FROM [Uchenik]").Rows(0)(0)
        CatalogEnv.Local("INSERT INTO [AbnmUchnk] ([uchbid],[kolvo],[uchnikid],[grantdate],[returndate],[reminder]) VALUES (?,?,?,?,?,?)", id, 1, pupil, Today.AddDays(-30), Today.AddDays(-2), True)

        general.ProcSeeDolgi()
        Dim panel = CType(general.DGVDlgAbnmUch.DataSource, DataTable)
        Assert.Equal({"Mukhin Denis", "6Б", "Istoriya"}, panel.Rows.Cast(Of DataRow)().Single().ItemArray.Take(3).Select(Function(x) CStr(x)))

        general.mnuDolghniki.PerformClick()
        Dim dolg = Forms.FormDolghniki
        dolg.BttSeeUchn_klss.PerformClick()
        Assert.Equal(1, dolg.DGVAbnmUchn.RowCount)
        Assert.Equal("Mukhin Denis", CStr(dolg.DGVAbnmUchn.Rows(0).Cells(4).Value))
        Assert.Equal("Задолженность учеников(абнмт): позиций - 1 (количество учебников - 1)", dolg.LblStatInfo.Text)
        dolg.BttDolgClear.PerformClick()
        Assert.Equal(id, dolg.TrUchbnId)
        Assert.Equal(CInt(pupil), dolg.TrUchnkId)
        Assert.True(Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Name = "FormAbnmntUchn"))
    End Sub

    <Fact>
    Public Sub PupilWithoutANameIsRefused()
        Dim general = School()
        general.mnuAbonementUchenik.PerformClick()
        Dim abn = Forms.FormAbnmntUchn
        abn.BttAddNewUchenik.PerformClick()
        Dim seen = CatalogEnv.Answering(Sub() abn.BttAddUchenikYES.PerformClick())
        Assert.Equal({"Укажите ФИО Ученика."}, seen)
        Assert.Equal(0, CatalogEnv.Local("SELECT [id] FROM [Uchenik]").Rows.Count)
    End Sub

    ''' <summary>A pupil added by hand to a list of three shows in the grid, and the panel is usable again.</summary>
    <Fact>
    Public Sub PupilIsAddedByHandToAList()
        Dim general = School()
        For Each p In {"Kotov Pavel", "Lisina Olga", "Mukhin Denis"}
            CatalogEnv.Local("INSERT INTO [Uchenik] ([fio],[Klass]) VALUES (?,?)", p, "5А")
        Next
        general.mnuAbonementUchenik.PerformClick()
        Dim abn = Forms.FormAbnmntUchn
        abn.BttAddNewUchenik.PerformClick()
        abn.TxtBoxFIO.Text = "Orlov Ivan"
        abn.CmbBoxKlass.Text = "7"
        Dim seen = CatalogEnv.Answering(Sub() abn.BttAddUchenikYES.PerformClick())
        Assert.Contains("Сведения о новом ученике успешно добавлены в базу данных.", seen)
        Assert.Contains("Orlov Ivan|7А", abn.DGVUchenikSelect.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value & "|" & r.Cells(2).Value)))
        Assert.True(abn.DGVUchenikSelect.Enabled And abn.BttAddNewUchenik.Enabled And abn.BttEditUchenik.Enabled)
    End Sub

    ''' <summary>A teacher's row clicked in the list is copied by «Копировать строки» (under Mono the clicked row's cells don't count as selected).</summary>
    <Fact>
    Public Sub ClickedTeacherRowIsCopied()
        Dim general = School()
        Teacher("Petrova Anna")
        Dim id = Teacher("Sidorov Ivan")
        general.mnuEditListPrepod.PerformClick()
        Dim list = Forms.FormPrepody
        Dim row = list.DGV.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "Sidorov Ivan")
        Dim cell = list.DGV.GetCellDisplayRectangle(1, row.Index, False)
        GetType(DataGridView).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list.DGV, {New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0)})
        Clipboard.SetText("nothing copied")
        list.CntxtMenuCopy.PerformClick()
        Assert.Equal(id & vbTab & "Sidorov Ivan" & vbTab & "12" & vbTab & "no-image-prepod.png", Clipboard.GetText().TrimEnd())
    End Sub

    ''' <summary>Choosing the pupil list again and cancelling the dialog imports nothing more.</summary>
    <Fact>
    Public Sub CancelledSecondPupilImportAddsNobody()
        Dim general = School()
        general.mnuAbonementUchenik.PerformClick()
        Dim abn = Forms.FormAbnmntUchn
        Dim file = Workbook({"ФИО", "КЛАСС"}, {"Kotov Pavel", "5А"}, {"Lisina Olga", "5А"})
        CatalogEnv.Answering(Sub() abn.BttListExport.PerformClick(), dialog:=Choose(file))
        CatalogEnv.Answering(Sub() abn.BttListExport.PerformClick())
        Assert.Equal(2, CatalogEnv.Local("SELECT [id] FROM [Uchenik]").Rows.Count)
    End Sub

    ''' <summary>A teacher who takes more of a book he holds gets the new return date the prompt announces.</summary>
    <Fact>
    Public Sub MoreOfAHeldBookMovesTheTeachersReturnDate()
        Dim general = School()
        Book("Fizika", "7", 10)
        Teacher("Petrova Anna")
        general.mnuAbonemetPrepod.PerformClick()
        Dim abn = Forms.FormAbnmntPrep
        abn.BttPrepodSelect.PerformClick()
        abn.NUpDwnUchebGrant.Value = 3
        CatalogEnv.Answering(Sub() abn.BttUchebGrant.PerformClick(), "Yes")
        abn.DtTimPickUchebReturn.Value = Today.AddDays(20)
        abn.NUpDwnUchebGrant.Value = 2
        Dim seen = CatalogEnv.Answering(Sub() abn.BttUchebGrant.PerformClick(), "Yes")
        Assert.Contains(seen, Function(s) s.Contains("Начальная дата напоминаний сместится на"))
        Dim loan = CatalogEnv.Local("SELECT [kolvo],[returndate] FROM [AbnmPrepd]")
        Assert.Equal(5, CInt(loan.Rows(0)(0)))
        Assert.Equal(Today.AddDays(20), CDate(loan.Rows(0)(1)).Date)
    End Sub

    ''' <summary>Opening the photo dialog and cancelling it, then saving, keeps the teacher's photo file.</summary>
    <Fact>
    Public Sub CancelledPhotoChoiceKeepsTheTeachersPhoto()
        Dim general = School()
        Dim id = Teacher("Petrova Anna")
        File.Copy(VariablesKit.FlPthPhoto & "no-image-prepod.png", VariablesKit.FlPthPhoto & "petrova.png")
        CatalogEnv.Local("UPDATE [Prepody] SET [photo]=? WHERE [id]=?", "petrova.png", id)
        general.mnuEditPhotoPrepod.PerformClick()
        Dim list = Forms.FormPrepody
        list.BttEditPrepod.PerformClick()
        CatalogEnv.Answering(Sub() list.BttPhotoSelect.PerformClick())
        list.TxBoxKabinet.Text = "31"
        Dim seen = CatalogEnv.Answering(Sub() list.BttAcceptChangeListPrepod.PerformClick())
        Assert.Contains("Исправленные сведения успешно внесены в базу данных.", seen)
        Assert.Equal({"31", "petrova.png"}, CatalogEnv.Local("SELECT [kabinet],[photo] FROM [Prepody]").Rows(0).ItemArray.Select(Function(x) CStr(x)))
        Assert.True(File.Exists(VariablesKit.FlPthPhoto & "petrova.png"))
    End Sub

    ''' <summary>
    ''' Choose for a picture: Mono's file dialog makes thumbnails of the pictures of the folder typed in
    ''' and hangs when Open is pressed before they are done, so they are given time first.
    ''' </summary>
    Private Shared Function ChoosePicture(file As String) As Action(Of Form)
        Return Sub(dialog)
                   dialog.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)().Prepend(c)).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                   CatalogEnv.Pump(500)
                   Choose(file)(dialog)
               End Sub
    End Function

    ''' <summary>
    ''' A new teacher's photo is chosen, then one whose name another teacher's photo has, which is
    ''' not renamed (refused, or the rename panel cancelled): the teacher is added with the first photo.
    ''' </summary>
    <Fact>
    Public Sub ClashingPhotoNotRenamedLeavesTheOneChosenBefore()
        Dim general = School()
        File.Copy(VariablesKit.FlPthPhoto & "no-image-prepod.png", VariablesKit.FlPthPhoto & "portrait.png")
        ' The dialog gives the pictures' paths with the system's separator, as the picture box needs them.
        Dim folder = VariablesKit.TmpFilePth.Replace("\"c, Path.DirectorySeparatorChar)
        Dim clash = Path.Combine(folder, "portrait.png")
        File.Copy(VariablesKit.FlPthPhoto & "no-image-prepod.png", clash)
        For Each fio In {"Petrova Anna", "Sidorov Ivan"}
            Dim own = Path.Combine(folder, fio.Split(" "c)(1) & ".png")
            Using b As New System.Drawing.Bitmap(fio.Length, 4)
                b.Save(own, System.Drawing.Imaging.ImageFormat.Png)
            End Using
            general.mnuAddOnePrepod.PerformClick()
            Dim add = Forms.FormPrepodAdd
            add.TxBoxFIO.Text = fio
            add.TxBoxKABINET.Text = "21"
            CatalogEnv.Answering(Sub() add.BttPhotoSelect.PerformClick(), dialog:=ChoosePicture(own))
            If fio = "Petrova Anna" Then
                CatalogEnv.Answering(Sub() add.BttPhotoSelect.PerformClick(), "Cancel", ChoosePicture(clash))
            Else
                CatalogEnv.Answering(Sub() add.BttPhotoSelect.PerformClick(), "OK", ChoosePicture(clash))
                add.ButtonNewNamePhotoCancel.PerformClick()
            End If
            Dim seen = CatalogEnv.Answering(Sub() add.ButtonAddAccept.PerformClick())
            Assert.Equal({"Новые сведения успешно внесены в базу данных."}, seen)
            Assert.Equal(Path.GetFileName(own), CStr(CatalogEnv.Local("SELECT [photo] FROM [Prepody] WHERE [fio]=?", fio).Rows(0)(0)))
            Assert.Equal(File.ReadAllBytes(own), File.ReadAllBytes(VariablesKit.FlPthPhoto & Path.GetFileName(own)))
        Next
    End Sub

    ''' <summary>The chosen photo is moved away before the teacher is added: the teacher is added and the failed copy is told.</summary>
    <Fact>
    Public Sub TeacherIsAddedWhenItsPhotoCannotBeCopied()
        Dim general = School()
        ' The dialog gives the picture's path with the system's separator, as the picture box needs it.
        Dim photo = Path.Combine(VariablesKit.TmpFilePth.Replace("\"c, Path.DirectorySeparatorChar), "orlova.png")
        File.Copy(VariablesKit.FlPthPhoto & "no-image-prepod.png", photo)
        general.mnuAddOnePrepod.PerformClick()
        Dim add = Forms.FormPrepodAdd
        add.TxBoxFIO.Text = "Orlova Vera"
        add.TxBoxKABINET.Text = "21"
        CatalogEnv.Answering(Sub() add.BttPhotoSelect.PerformClick(), dialog:=ChoosePicture(photo))
        File.Move(photo, photo & ".moved")
        Dim seen = CatalogEnv.Answering(Sub() add.ButtonAddAccept.PerformClick())
        Assert.StartsWith("Не удалось скопировать фотографию преподавателя", seen(0))
        Assert.Equal("Новые сведения успешно внесены в базу данных.", seen(1))
        Assert.Equal(1, CatalogEnv.Local("SELECT [fio] FROM [Prepody]").Rows.Count)
        Assert.True(add.IsDisposed)
    End Sub

    ''' <summary>After one book of a disbanded class is partly returned, «return all» clears every debt and stocks the rest once.</summary>
    <Fact>
    Public Sub ClassDebtsAreAllReturnedAfterAPartialReturn()
        Dim general = School()
        Dim id = Book("Geografiya", "9", 30)
        Dim prepod = Teacher("Petrova Anna")
        CatalogEnv.Local("UPDATE [SchoolBook] SET [sklad]=?,[grantou]=? WHERE [id]=?", 5, 25, id)
        CatalogEnv.Local("INSERT INTO [Dolgi] ([uchgod],[prepodid],[uchbnid],[kolvo],[grantdate]) VALUES (?,?,?,?,?)", "2023-2024", prepod, id, 25, Today.AddYears(-1))
        general.mnuDolghniki.PerformClick()
        Dim dolg = Forms.FormDolghniki
        CatalogEnv.Answering(Sub() dolg.BttDolgClear.PerformClick(), "Yes")
        dolg.RBttKlssRetrnSelect.Checked = True
        dolg.NmUpDnKlssRetrn.Value = 5
        dolg.BttKlssRetrnAccpt.PerformClick()
        Assert.Equal(10, Sklad(id))
        CatalogEnv.Answering(Sub() dolg.BttDolgClearAll.PerformClick(), "Yes")
        Assert.Equal(0, CatalogEnv.Local("SELECT [id] FROM [Dolgi]").Rows.Count)
        Assert.Equal(30, Sklad(id))
    End Sub
End Class
