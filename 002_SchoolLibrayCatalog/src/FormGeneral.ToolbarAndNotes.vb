' Part of the main form that wires the toolbar, personal notes and message panels to the rest of
' the program. Each pair of 32- and 48-pixel toolbar buttons gets the same tooltip text on
' MouseEnter. On Click, most buttons forward to a menu item through PerformClick, so the menu
' handler holds the real logic. A timer periodically polls a notes table over the shared OleDb
' connection LclMsgStr and runs short worker threads that the UI thread waits for by pumping
' messages. A notes HTML page gets click handlers on named elements, and a click deletes the
' matching note by its row in DTNotes.
Imports System.IO.IsolatedStorage
Imports System.Threading
Imports System.Data.OleDb
Partial Public Class FormGeneral
    Inherits System.Windows.Forms.Form


#Region "Вызовы событий мышки для основного меню"


#Region "События обновления ToolTip при наведении курсора мыши на пиктограммы основного меню"

    'поменялось состояние - отключение от сервера
    Private Sub mnuSrvDisConct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSrvDisConct.Click
        ' The steps below run in this order: switch to client mode, block centre mode, clear the
        ' connection flag, then save settings. ProcSaveSet therefore sees SrvConnect already False
        ' and the SetDfltVal value already raised by one.
        LblStatusProg.Text = "Соединение с сервером разорвано."
        ' Raises the client-mode menu item's Click first, while centre mode is still enabled, so
        ' that the client-mode handler runs before centre mode is locked out.
        MnuModeProgClient.PerformClick()
        MnuModeProgCenter.Enabled = False
        SrvConnect = False
        SetDfltVal = SetDfltVal + 1
        ProcSaveSet()
        ' Only the Connect command stays available after a disconnect, and the pair of status
        ' pictures is swapped to show the offline state.
        mnuSrvConct.Enabled = True
        mnuSrvDisConct.Enabled = False
        PicBoxSrvCnctOff.Visible = True
        PicBoxSrvCnctOn.Visible = False
        ' Pumps pending window messages so that the icon swap and status text repaint before the
        ' exchange form is updated.
        System.Windows.Forms.Application.DoEvents()
        ' The exchange report form's indicators are only touched while the open flag says that
        ' form is shown. All three server boxes turn red, and the "not connected" labels replace
        ' the "connected" ones.
        If FormOtchtObmenOpen = True Then
            FormOtchtObmen.PicBoxServerConnect1.BackColor = Color.Red
            FormOtchtObmen.PicBoxServerConnect2.BackColor = Color.Red
            FormOtchtObmen.PicBoxServerConnect3.BackColor = Color.Red
            FormOtchtObmen.LblSrvNoConnect1.Visible = True
            FormOtchtObmen.LblSrvNoConnect2.Visible = True
            FormOtchtObmen.LblSrvYesConnect1.Visible = False
            FormOtchtObmen.LblSrvYesConnect2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Every MouseEnter handler in this region re-assigns the text of the shared ToolTip1 for its
    ''' own button. The 32-pixel set below and the 48-pixel set further down carry identical texts,
    ''' so either toolbar size shows the same hint.
    ''' </summary>
    Private Sub BttMnuOpenFile32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOpenFile32.MouseEnter
        ToolTip1.SetToolTip(BttMnuOpenFile32, "Открыть файл .xlsx")
    End Sub

    Private Sub BttMnuSaveFile32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSaveFile32.MouseEnter
        ToolTip1.SetToolTip(BttMnuSaveFile32, "Сохранить файл")
    End Sub

    Private Sub BttMnuEditListPrepod32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuEditListPrepod32.MouseEnter
        ToolTip1.SetToolTip(BttMnuEditListPrepod32, "Редактировать лист преподавателей")
    End Sub

    Private Sub BttMnuAddOnePrepod32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuAddOnePrepod32.MouseEnter
        ToolTip1.SetToolTip(BttMnuAddOnePrepod32, "Добавить одного преподавателя")
    End Sub

    Private Sub BttMnuRemoveOnePrepod32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuRemoveOnePrepod32.MouseEnter
        ToolTip1.SetToolTip(BttMnuRemoveOnePrepod32, "Удалить одного преподавателя")
    End Sub

    Private Sub BttMnuEditPhotoPrepod32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuEditPhotoPrepod32.MouseEnter
        ToolTip1.SetToolTip(BttMnuEditPhotoPrepod32, "Изменить фото преподавателя")
    End Sub

    Private Sub BttMnuCreateNewUchYear32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuCreateNewUchYear32.MouseEnter
        ToolTip1.SetToolTip(BttMnuCreateNewUchYear32, "Сформировать новый учебный год")
    End Sub

    Private Sub BttMnuDestroyUchYear32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuDestroyUchYear32.MouseEnter
        ToolTip1.SetToolTip(BttMnuDestroyUchYear32, "Расформировать учебный год")
    End Sub

    Private Sub BttMnuOpenKlassCard32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOpenKlassCard32.MouseEnter
        ToolTip1.SetToolTip(BttMnuOpenKlassCard32, "Открыть картотеку классов")
    End Sub

    Private Sub BttMnuEditKlassCard32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuEditKlassCard32.MouseEnter
        ToolTip1.SetToolTip(BttMnuEditKlassCard32, "Редактировать карточку класса")
    End Sub

    Private Sub BttMnuSeeExistDB32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSeeExistDB32.MouseEnter
        ToolTip1.SetToolTip(BttMnuSeeExistDB32, "Подробные сведения")
    End Sub

    Private Sub BttMnuSeeShortDB32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSeeShortDB32.MouseEnter
        ToolTip1.SetToolTip(BttMnuSeeShortDB32, "Краткие сведения")
    End Sub

    Private Sub BttMnuCreateBookCard32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuCreateBookCard32.MouseEnter
        ToolTip1.SetToolTip(BttMnuCreateBookCard32, "Создать карточку учебников")
    End Sub

    Private Sub BttMnuOpenListBookCard32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOpenListBookCard32.MouseEnter
        ToolTip1.SetToolTip(BttMnuOpenListBookCard32, "Открыть картотеку учебников")
    End Sub


    ''' <summary>
    ''' This handler and the following 32-pixel handlers up to the reports button follow the same
    ''' pattern. Only the button and its text differ.
    ''' </summary>
    Private Sub BttMnuBookGranted32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuBookGranted32.MouseEnter
        ToolTip1.SetToolTip(BttMnuBookGranted32, "Выдать учебники")
    End Sub

    Private Sub BttMnuSelectionBooks32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSelectionBooks32.MouseEnter
        ToolTip1.SetToolTip(BttMnuSelectionBooks32, "Подбор учебников")
    End Sub

    Private Sub BttMnuDolgInfo32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuDolgInfo32.MouseEnter
        ToolTip1.SetToolTip(BttMnuDolgInfo32, "Сведения о должниках")
    End Sub

    Private Sub BttMnuPostuplenie32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuPostuplenie32.MouseEnter
        ToolTip1.SetToolTip(BttMnuPostuplenie32, "Поступление учебников")
    End Sub

    Private Sub BttMnuPotrebnost32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuPotrebnost32.MouseEnter
        ToolTip1.SetToolTip(BttMnuPotrebnost32, "Общая потребность")
    End Sub

    Private Sub BttMnuObmen32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuObmen32.MouseEnter
        ToolTip1.SetToolTip(BttMnuObmen32, "Обменный фонд")
    End Sub

    Private Sub BttMnuSpisanie32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSpisanie32.MouseEnter
        ToolTip1.SetToolTip(BttMnuSpisanie32, "Списание")
    End Sub

    Private Sub BttMnuOtchtObespech32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOtchtObespech32.MouseEnter
        ToolTip1.SetToolTip(BttMnuOtchtObespech32, "Книгообеспеченность")
    End Sub

    Private Sub BttMnuOtchety32_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOtchety32.MouseEnter
        ToolTip1.SetToolTip(BttMnuOtchety32, "Форма просмотра отчетов")
    End Sub

    ''' <summary>
    ''' The 48-pixel toolbar mirrors the 32-pixel one button for button. A changed hint has to be
    ''' edited in both places to stay consistent.
    ''' </summary>
    Private Sub BttMnuOpenFile48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOpenFile48.MouseEnter
        ToolTip1.SetToolTip(BttMnuOpenFile48, "Открыть файл .xlsx")
    End Sub

    Private Sub BttMnuSaveFile48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSaveFile48.MouseEnter
        ToolTip1.SetToolTip(BttMnuSaveFile48, "Сохранить файл")
    End Sub

    Private Sub BttMnuEditListPrepod48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuEditListPrepod48.MouseEnter
        ToolTip1.SetToolTip(BttMnuEditListPrepod48, "Редактировать лист преподавателей")
    End Sub

    Private Sub BttMnuAddOnePrepod48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuAddOnePrepod48.MouseEnter
        ToolTip1.SetToolTip(BttMnuAddOnePrepod48, "Добавить одного преподавателя")
    End Sub

    Private Sub BttMnuRemoveOnePrepod48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuRemoveOnePrepod48.MouseEnter
        ToolTip1.SetToolTip(BttMnuRemoveOnePrepod48, "Удалить одного преподавателя")
    End Sub

    Private Sub BttMnuEditPhotoPrepod48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuEditPhotoPrepod48.MouseEnter
        ToolTip1.SetToolTip(BttMnuEditPhotoPrepod48, "Изменить фото преподавателя")
    End Sub

    Private Sub BttMnuCreateNewUchYear48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuCreateNewUchYear48.MouseEnter
        ToolTip1.SetToolTip(BttMnuCreateNewUchYear48, "Сформировать новый учебный год")
    End Sub

    Private Sub BttMnuDestroyUchYear48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuDestroyUchYear48.MouseEnter
        ToolTip1.SetToolTip(BttMnuDestroyUchYear48, "Расформировать учебный год")
    End Sub

    Private Sub BttMnuOpenKlassCard48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOpenKlassCard48.MouseEnter
        ToolTip1.SetToolTip(BttMnuOpenKlassCard48, "Открыть картотеку классов")
    End Sub

    Private Sub BttMnuEditKlassCard48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuEditKlassCard48.MouseEnter
        ToolTip1.SetToolTip(BttMnuEditKlassCard48, "Редактировать карточку класса")
    End Sub

    Private Sub BttMnuSeeExistDB48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSeeExistDB48.MouseEnter
        ToolTip1.SetToolTip(BttMnuSeeExistDB48, "Подробные сведения")
    End Sub

    Private Sub BttMnuSeeShortDB48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSeeShortDB48.MouseEnter
        ToolTip1.SetToolTip(BttMnuSeeShortDB48, "Краткие сведения")
    End Sub

    Private Sub BttMnuCreateBookCard48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuCreateBookCard48.MouseEnter
        ToolTip1.SetToolTip(BttMnuCreateBookCard48, "Создать карточку учебников")
    End Sub

    Private Sub BttMnuOpenListBookCard48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOpenListBookCard48.MouseEnter
        ToolTip1.SetToolTip(BttMnuOpenListBookCard48, "Открыть картотеку учебников")
    End Sub

    ''' <summary>
    ''' The texts for these larger buttons match their 32-pixel twins word for word.
    ''' </summary>
    Private Sub BttMnuBookGranted48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuBookGranted48.MouseEnter
        ToolTip1.SetToolTip(BttMnuBookGranted48, "Выдать учебники")
    End Sub

    Private Sub BttMnuSelectionBooks48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSelectionBooks48.MouseEnter
        ToolTip1.SetToolTip(BttMnuSelectionBooks48, "Подбор учебников")
    End Sub


    Private Sub BttMnuDolgInfo48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuDolgInfo48.MouseEnter
        ToolTip1.SetToolTip(BttMnuDolgInfo48, "Сведения о должниках")
    End Sub

    Private Sub BttMnuPostuplenie48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuPostuplenie48.MouseEnter
        ToolTip1.SetToolTip(BttMnuPostuplenie48, "Поступление учебников")
    End Sub

    Private Sub BttMnuPotrebnost48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuPotrebnost48.MouseEnter
        ToolTip1.SetToolTip(BttMnuPotrebnost48, "Общая потребность")
    End Sub

    Private Sub BttMnuObmen48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuObmen48.MouseEnter
        ToolTip1.SetToolTip(BttMnuObmen48, "Обменный фонд")
    End Sub

    Private Sub BttMnuSpisanie48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSpisanie48.MouseEnter
        ToolTip1.SetToolTip(BttMnuSpisanie48, "Списание")
    End Sub

    Private Sub BttMnuOtchtObespech48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOtchtObespech48.MouseEnter
        ToolTip1.SetToolTip(BttMnuOtchtObespech48, "Книгообеспеченность")
    End Sub

    ''' <summary>
    ''' Last tooltip of the 48-pixel set. The text matches BttMnuOtchety32.
    ''' </summary>
    Private Sub BttMnuOtchety48_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOtchety48.MouseEnter
        ToolTip1.SetToolTip(BttMnuOtchety48, "Форма просмотра отчетов")
    End Sub

#End Region

    ''' <summary>
    ''' Opening a file calls ProcedureOpenFileExcel directly. The other toolbar buttons go through a
    ''' menu item's PerformClick instead.
    ''' </summary>
    Private Sub BttMnuOpenFile32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOpenFile32.Click
        ProcedureOpenFileExcel()
    End Sub

    Private Sub BttMnuOpenFile48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOpenFile48.Click
        ProcedureOpenFileExcel()
    End Sub

    ''' <summary>
    ''' Both save buttons raise mnuSaveFileExcel's Click, so saving from the toolbar runs exactly
    ''' the same handler as the menu.
    ''' </summary>
    Private Sub BttMnuSaveFile32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSaveFile32.Click
        mnuSaveFileExcel.PerformClick()
    End Sub

    Private Sub BttMnuSaveFile48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSaveFile48.Click
        mnuSaveFileExcel.PerformClick()
    End Sub

    ''' <summary>
    ''' From here on, each 32/48 button pair raises one shared menu item. A behaviour change belongs
    ''' in that menu item's handler, not in these stubs.
    ''' </summary>
    Private Sub BttMnuEditListPrepod32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuEditListPrepod32.Click
        mnuEditListPrepod.PerformClick()
    End Sub

    Private Sub BttMnuEditListPrepod48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuEditListPrepod48.Click
        mnuEditListPrepod.PerformClick()
    End Sub

    Private Sub BttMnuAddOnePrepod32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuAddOnePrepod32.Click
        mnuAddOnePrepod.PerformClick()
    End Sub

    Private Sub BttMnuAddOnePrepod48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuAddOnePrepod48.Click
        mnuAddOnePrepod.PerformClick()
    End Sub

    ''' <summary>
    ''' Both remove-teacher buttons route to mnuDelOnePrepod.
    ''' </summary>
    Private Sub BttMnuRemoveOnePrepod32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuRemoveOnePrepod32.Click
        mnuDelOnePrepod.PerformClick()
    End Sub
    Private Sub BttMnuRemoveOnePrepod48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuRemoveOnePrepod48.Click
        mnuDelOnePrepod.PerformClick()
    End Sub

    Private Sub BttMnuEditPhotoPrepod32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuEditPhotoPrepod32.Click
        mnuEditPhotoPrepod.PerformClick()
    End Sub

    Private Sub BttMnuEditPhotoPrepod48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuEditPhotoPrepod48.Click
        mnuEditPhotoPrepod.PerformClick()
    End Sub

    ''' <summary>
    ''' Both new-year buttons route to mnuCreateNewYear.
    ''' </summary>
    Private Sub BttMnuCreateNewUchYear32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuCreateNewUchYear32.Click
        mnuCreateNewYear.PerformClick()
    End Sub

    Private Sub BttMnuCreateNewUchYear48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuCreateNewUchYear48.Click
        mnuCreateNewYear.PerformClick()
    End Sub

    ''' <summary>
    ''' The buttons named for disbanding the school year raise mnuDelAllKlass.
    ''' </summary>
    Private Sub BttMnuDestroyUchYear32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuDestroyUchYear32.Click
        mnuDelAllKlass.PerformClick()
    End Sub

    Private Sub BttMnuDestroyUchYear48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuDestroyUchYear48.Click
        mnuDelAllKlass.PerformClick()
    End Sub


    Private Sub BttMnuOpenKlassCard32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOpenKlassCard32.Click
        mnuOpenCardKlass.PerformClick()
    End Sub

    Private Sub BttMnuOpenKlassCard48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOpenKlassCard48.Click
        mnuOpenCardKlass.PerformClick()
    End Sub

    ''' <summary>
    ''' The edit-class-card buttons raise mnuCreateClassCard, the same item a menu user would pick.
    ''' </summary>
    Private Sub BttMnuEditKlassCard32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuEditKlassCard32.Click
        mnuCreateClassCard.PerformClick()
    End Sub

    Private Sub BttMnuEditKlassCard48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuEditKlassCard48.Click
        mnuCreateClassCard.PerformClick()
    End Sub

    ''' <summary>
    ''' The create-book-card buttons raise mnuRealTimeFPU.
    ''' </summary>
    Private Sub BttMnuCreateBookCard32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuCreateBookCard32.Click
        mnuRealTimeFPU.PerformClick()
    End Sub

    Private Sub BttMnuCreateBookCard48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuCreateBookCard48.Click
        mnuRealTimeFPU.PerformClick()
    End Sub

    ''' <summary>
    ''' Detailed and short views map to two different menu items: mnuOpenExistDB here and
    ''' mnuOpenShortDB below.
    ''' </summary>
    Private Sub BttMnuSeeExistDB32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSeeExistDB32.Click
        mnuOpenExistDB.PerformClick()
    End Sub

    Private Sub BttMnuSeeExistDB48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSeeExistDB48.Click
        mnuOpenExistDB.PerformClick()
    End Sub

    Private Sub BttMnuSeeShortDB32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSeeShortDB32.Click
        mnuOpenShortDB.PerformClick()
    End Sub

    Private Sub BttMnuSeeShortDB48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSeeShortDB48.Click
        mnuOpenShortDB.PerformClick()
    End Sub

    Private Sub BttMnuOpenListBookCard32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOpenListBookCard32.Click
        mnuOpenCardBook.PerformClick()
    End Sub

    Private Sub BttMnuOpenListBookCard48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOpenListBookCard48.Click
        mnuOpenCardBook.PerformClick()
    End Sub


    ''' <summary>
    ''' The issue-textbooks buttons raise mnuGrantBook.
    ''' </summary>
    Private Sub BttMnuBookGranted32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuBookGranted32.Click
        mnuGrantBook.PerformClick()
    End Sub

    Private Sub BttMnuBookGranted48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuBookGranted48.Click
        mnuGrantBook.PerformClick()
    End Sub

    Private Sub BttMnuSelectionBooks32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSelectionBooks32.Click
        mnuSelectBooks.PerformClick()
    End Sub

    Private Sub BttMnuSelectionBooks48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSelectionBooks48.Click
        mnuSelectBooks.PerformClick()
    End Sub

    ''' <summary>
    ''' The debtor buttons raise mnuDolghniki.
    ''' </summary>
    Private Sub BttMnuDolgInfo32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuDolgInfo32.Click
        mnuDolghniki.PerformClick()
    End Sub

    Private Sub BttMnuDolgInfo48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuDolgInfo48.Click
        mnuDolghniki.PerformClick()
    End Sub

    Private Sub BttMnuPostuplenie32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuPostuplenie32.Click
        mnuPostuplenie.PerformClick()
    End Sub

    Private Sub BttMnuPostuplenie48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuPostuplenie48.Click
        mnuPostuplenie.PerformClick()
    End Sub

    Private Sub BttMnuPotrebnost32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuPotrebnost32.Click
        mnuPotrebnost.PerformClick()
    End Sub

    Private Sub BttMnuPotrebnost48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuPotrebnost48.Click
        mnuPotrebnost.PerformClick()
    End Sub

    Private Sub BttMnuObmen32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuObmen32.Click
        mnuObmen.PerformClick()
    End Sub

    Private Sub BttMnuObmen48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuObmen48.Click
        mnuObmen.PerformClick()
    End Sub

    Private Sub BttMnuSpisanie32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSpisanie32.Click
        mnuSpisanie.PerformClick()
    End Sub

    Private Sub BttMnuSpisanie48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuSpisanie48.Click
        mnuSpisanie.PerformClick()
    End Sub

    Private Sub BttMnuOtchtObespech32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOtchtObespech32.Click
        mnuOtchtObespech.PerformClick()
    End Sub

    Private Sub BttMnuOtchtObespech48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOtchtObespech48.Click
        mnuOtchtObespech.PerformClick()
    End Sub

    ''' <summary>
    ''' The report-viewer buttons raise mnuSeeExcellFile.
    ''' </summary>
    Private Sub BttMnuOtchety32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOtchety32.Click
        mnuSeeExcellFile.PerformClick()
    End Sub

    Private Sub BttMnuOtchety48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMnuOtchety48.Click
        mnuSeeExcellFile.PerformClick()
    End Sub

#End Region


#Region "Блокировка выбранной записи от удаления"

    ''' <summary>
    ''' Both lock-record buttons route to mnuBlackRec. The locking itself happens in that menu
    ''' item's handler.
    ''' </summary>
    Private Sub BttBlackRec32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttBlackRec32.Click
        mnuBlackRec.PerformClick()
    End Sub

    Private Sub BttBlackRec48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttBlackRec48.Click
        mnuBlackRec.PerformClick()
    End Sub

#End Region


#Region "Личные заметки"
    ''' <summary>
    ''' Reads the due personal notes and decides whether to bring up the note alarm form. The timer
    ''' calls it every MyNotesTim*59 seconds.
    ''' </summary>
    Private Sub ProcMyNotes()
        ' If the alarm form is already open, the method returns without querying, so the alarm is
        ' not opened again while it is showing.
        If FormNotesAlarmOpen = True Then Exit Sub
        ' The busy picture is made visible and painted with DoEvents before the blocking query,
        ' because Fill holds the UI thread until it returns.
        PicBoxSeeNotes.Visible = True
        System.Windows.Forms.Application.DoEvents()
        'отобразить личные заметки
        Dim cmds As New OleDbCommand("SELECT * FROM [MyNotes] WHERE [MyNotes].[notes]=TRUE And ([MyNotes].[datenotes]<=Now()) ORDER BY [MyNotes].[datenotes]", LclMsgStr)
        Dim dass As New OleDbDataAdapter(cmds)
        Dim dtss As New DataTable
        Try
            ' Fill opens the shared connection itself when it is closed and closes it again
            ' afterwards, so no explicit Open is needed here.
            dass.Fill(dtss)
        Catch ex As Exception
            ' A failed read is written to the log file only when logging is on, trimmed to the
            ' first 200 characters. The table stays empty, so the method ends at the row check
            ' below without showing anything.
            If LogEnabled = True Then
                Using sSs As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8) 'создаем файл
                    sSs.WriteLine(TimeString & "  General. Произошел сбой при получении данных о персональных заметках:" & vbNewLine & Strings.Left(ex.ToString, 200))
                End Using
            End If
        End Try
        ' The busy picture is hidden whether or not the query succeeded.
        PicBoxSeeNotes.Visible = False
        System.Windows.Forms.Application.DoEvents()
        ' With no rows returned, no alarm is shown in either mode.
        If dtss.Rows.Count <= 0 Then Exit Sub

        ' When MyNotesOld is True, any returned note is enough to show and focus the alarm form.
        If MyNotesOld = True Then
            FormNoteAlarm.Show()
            FormNoteAlarm.Activate()
        End If
        ' When MyNotesOld is False, the alarm is shown only if some row's column 6 is less than
        ' two hours ahead of now. For example, a value three hours in the past gives −3 and
        ' triggers it, while one five hours ahead gives 5 and does not.
        If MyNotesOld = False Then
            For i As Integer = 0 To dtss.Rows.Count - 1
                If DateDiff(DateInterval.Hour, Now, dtss(i)(6)) < 2 Then
                    FormNoteAlarm.Show()
                    FormNoteAlarm.Activate()
                    ' One Show is enough, so the loop stops at the first qualifying row.
                    Exit For
                End If
            Next
        End If

    End Sub
#End Region


#Region "Обновление сообщений разработчика в следующей версии программы"
    'обновить сообщения разработчика в следующей версии программы
    Private Sub ProcMsgProgTh()
        ' Runs on a worker thread, so NavigateInfo is marshalled to the browser's UI thread
        ' through Invoke. Invoke waits for the UI thread, which can answer only because the timer
        ' handler keeps pumping messages while it waits.
        Try
            WebBrInfo.Invoke(New DoSeMkDevelop(AddressOf NavigateInfo))
        Catch
        End Try
        ' The flag is set even when Invoke threw, so the waiting loop in the timer always ends.
        MsgProgSubEnded = True
    End Sub

#End Region


#Region "Обновление новостей города на странице городского опорного центра"
    ''' <summary>
    ''' Sets only the completion flag, so the timer's wait loop for the city messages ends as soon
    ''' as this thread starts.
    ''' </summary>
    Private Sub ProcMsgCityTh()
        MsgCitySubEnded = True
    End Sub

#End Region


#Region "Таймер таймер таймер таймер таймер таймер таймер таймер таймер"
    ''' <summary>
    ''' Each tick checks three independent intervals against their own start times: developer
    ''' messages, city messages and personal notes.
    ''' </summary>
    Private Sub TimerNotes_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerNotes.Tick
        'Таймер проверки оповещения

        If DateDiff(DateInterval.Second, TimrMsgProgStrt, Now) >= MsgProgTim * 59 Then
            ' The interval is MsgProgTim*59 seconds; for example, MsgProgTim = 10 gives 590
            ' seconds. The start time is reset before the wait loop, so a tick that fires again
            ' inside DoEvents does not pass this check and start a second thread.
            TimrMsgProgStrt = Now
            MsgProgSubEnded = False
            ' A background thread does not keep the process alive if the form closes while it
            ' runs.
            th_MsgProg = New Thread(AddressOf ProcMsgProgTh)
            th_MsgProg.IsBackground = True
            th_MsgProg.Start()
            ' The UI thread spins on DoEvents until the worker sets the flag. Without the pumping,
            ' the worker's Invoke onto this same thread could never complete.
            While MsgProgSubEnded = False
                Application.DoEvents()
            End While
            ' Abort is called only after the flag shows that the worker's body has run. The
            ' new-message panel is then refreshed.
            th_MsgProg.Abort()
            ProcPanInfoNewMsg()
        End If

        ' Same pattern for city news, with its own interval, MsgCityTim*59 seconds, and its own
        ' start time reset before the wait.
        If DateDiff(DateInterval.Second, TimrMsgCityStrt, Now) >= MsgCityTim * 59 Then
            TimrMsgCityStrt = Now
            MsgCitySubEnded = False
            th_MsgCity = New Thread(AddressOf ProcMsgCityTh)
            th_MsgCity.IsBackground = True
            th_MsgCity.Start()
            While MsgCitySubEnded = False
                Application.DoEvents()
            End While
            th_MsgCity.Abort()
        End If

        ' Notes run synchronously on the UI thread every MyNotesTim*59 seconds. The start time is
        ' updated before ProcMyNotes, whose DoEvents calls could otherwise let a nested tick run
        ' it again.
        If DateDiff(DateInterval.Second, TimrMyNotesStrt, Now) >= MyNotesTim * 59 Then
            TimrMyNotesStrt = Now
            ProcMyNotes()
        End If

    End Sub

#End Region


#Region "Отключение скроллирования таблицы должников при остановке курсора над таблицей"

    ''' <summary>
    ''' The debtor grid takes focus whenever the pointer moves over it, so keyboard and wheel input
    ''' go to the grid rather than another control.
    ''' </summary>
    Private Sub DGV_Dolgi_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGVDlgKlss.MouseMove
        DGVDlgKlss.Focus()
    End Sub

#End Region


#Region "Кнопка на панели, чтобы вызвать окно Формы новой заметки"

    ''' <summary>
    ''' The new-note form opens modally, owned by this form, and this call returns only when it is
    ''' closed.
    ''' </summary>
    Private Sub BttCreateNwNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttCreateNwNote.Click
        FormNoteCreate.ShowDialog(Me)
    End Sub

#End Region


#Region "Нажатие на кнопку вкладок - общие сообщения разработчика, сообщения опорного центра"

    ''' <summary>
    ''' The chosen tab button turns Silver and the other is reset to Gainsboro. A Coral colour on
    ''' the other button is left as it is, so that highlight survives the switch.
    ''' </summary>
    Private Sub BttMsgAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMsgAll.Click 'выбираем сообщения разработчика

        BttMsgAll.BackColor = Color.Silver
        If BttMsgCity.BackColor <> Color.Coral Then BttMsgCity.BackColor = Color.Gainsboro
        ' Both browsers share one area, and bringing one to the front is what switches the visible
        ' tab.
        WebBrInfo.BringToFront()
        PicBoxNew01.Visible = False
    End Sub

    Private Sub BttMsgCity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMsgCity.Click 'выбираем сообщения опорного центра

        BttMsgCity.BackColor = Color.Silver
        If BttMsgAll.BackColor <> Color.Coral Then BttMsgAll.BackColor = Color.Gainsboro
        ' The city page is loaded again on every click. Its path is built from IpAdrSite and
        ' vKeyData(27) with each dot replaced by a hyphen, so "12.3" becomes the segment "12-3".
        WebBrInfoCity.Navigate("http://" & IpAdrSite & "/html/inform/" & vKeyData(27).Replace(".", "-") & "/index.html")
        WebBrInfoCity.BringToFront()
        PicBoxNew01.Visible = False

    End Sub

#End Region


#Region "Добавление обработчиков событий HTML-таблицы на страницах Лички и Ленты в Хтмл формате"

    ''' <summary>
    ''' Runs after each page load because a reload gives new element objects. Every id listed in
    ''' WebBttName is looked up, and the ones found get elmHTML_Click attached, while missing ids
    ''' are skipped.
    ''' </summary>
    Private Sub WebBrNotes_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrNotes.DocumentCompleted
        If WebBrNotes.Document IsNot Nothing Then
            For i As Integer = 0 To WebBttName.Length - 1
                ' elmHTML is a form field reused for each lookup. The handler stays attached to
                ' the element, not to the field.
                elmHTML = WebBrNotes.Document.GetElementById(WebBttName(i))
                If Not elmHTML Is Nothing Then
                    AddHandler elmHTML.Click, AddressOf elmHTML_Click
                End If
            Next i
        End If
    End Sub


    ''' <summary>
    ''' Deletes the note whose row number is encoded at the end of the clicked element's id, then
    ''' rebuilds the notes page.
    ''' </summary>
    Private Sub elmHTML_Click(ByVal sender As Object, ByVal e As HtmlElementEventArgs)
        'проверяем, что нажато, на какую строку таблицы и какую ячейку этой строки нажали
        Dim NoteRow As String = Strings.Right(CType(sender, HtmlElement).Id, 4)
        ' The trailing digits are found by trying the last 4, then 3, 2 and 1 characters. For the
        ' id "del15", "el15" and "l15" are not numeric, but "15" is, so row 15 is used.
        If Not IsNumeric(NoteRow) Then NoteRow = Strings.Right(CType(sender, HtmlElement).Id, 3)
        If Not IsNumeric(NoteRow) Then NoteRow = Strings.Right(CType(sender, HtmlElement).Id, 2)
        If Not IsNumeric(NoteRow) Then NoteRow = Strings.Right(CType(sender, HtmlElement).Id, 1)
        'если IsNumeric(NoteRow), то нажали на номер id коллонки таблицы записей в Общей ленте
        Dim idt As Integer = DTNotes(CType(NoteRow, Integer))(0)

        ' OleDb binds "?" parameters by position, not by name, so "@id" is only a label for the
        ' single value.
        Dim cdmp As New OleDb.OleDbCommand("DELETE FROM [MyNotes] WHERE ([id]=?)", LclMsgStr)
        cdmp.Parameters.AddWithValue("@id", idt)
        Try
            ' The shared connection is opened explicitly here, and Finally closes it even when the
            ' delete fails, so later Fill calls find it closed again.
            LclMsgStr.Open()
            cdmp.ExecuteNonQuery()
        Catch ex As Exception
            ' A failed delete is reported to the user with the first 150 characters of the
            ' exception instead of being logged.
            MsgBox("Не удалось удалить выбранную запись из книги:" & vbNewLine & vbNewLine & Strings.Left(ex.ToString, 150), vbInformation, "Школьная БИБЛИОТЕКА")
        Finally
            LclMsgStr.Close()
        End Try

        ' The page is regenerated after the attempt, whether the delete succeeded or not. The
        ' following DocumentCompleted then attaches the click handlers again.
        HtmlPageCreate()


    End Sub

#End Region

End Class
