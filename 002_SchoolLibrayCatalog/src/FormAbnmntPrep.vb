' Runs the teacher lending desk of the school library: a teacher is picked from a list, then
' textbooks in stock are lent to that teacher and books the teacher holds are taken back. Three
' grids are fed by OleDb queries over the shared connection LclConStr: all teachers, books with
' stock above zero, and the chosen teacher's card of held books. Each grid is rebuilt by its own
' Fill method after every change. Lending and returning both change a row in AbnmPrepd and the
' sklad and grantou counters of the same SchoolBook row, so the two tables move together. Panels
' are swapped by visibility, and the form's CancelButton is moved so Esc steps back out of
' whichever panel is in front. The card can also be handed to FormX_Print as a seven-column table.
Imports System.Data.OleDb
Imports System.Threading
Imports System.IO


Public Class FormAbnmntPrep
    ''' <summary>
    ''' Data behind DGVPrepodSelect; a new table is built on each ProcDGVPrepodFill call.
    ''' </summary>
    Dim DT_AbnmtPrepSelect As DataTable
    ''' <summary>
    ''' Data behind DGVUchebGrant, the books with stock above zero; replaced on every
    ''' ProcDGVUchebMainFill call so the grid shows the counters as they stand after the last write.
    ''' </summary>
    Dim DT_PrpdAbntUchbnk As DataTable
    Dim vPrepodID As Integer 'локальное значение идентификатор преподавателя
    Dim vUchebID As Integer 'локальное значение идентификатор учебника
    Dim vKolvoVydachi As Integer 'локальное значение количество экземпляров выдаваемых учебников
    ''' <summary>
    ''' Set in BttUchebGrant_Click to the grid's grantou plus the lent count, then written to
    ''' SchoolBook.grantou.
    ''' </summary>
    Dim vUchebVydano As Integer 'локальное значение количество экземпляров выданных универсальный учебник
    ''' <summary>
    ''' Set in BttUchebGrant_Click to the grid's sklad minus the lent count, then written to
    ''' SchoolBook.sklad and shown in the success message.
    ''' </summary>
    Dim vUchebSklad As Integer 'локальное значение количество экземпляров учебника на складе
    Dim vDataVydachi As Date 'дата выдачи учебного материала
    Dim vDataReturn As Date 'дата возврата учебного материала
    ''' <summary>
    ''' Flipped by every SizeChanged event and read by BttWinState_Click to choose between
    ''' maximizing and restoring; the size change caused by that choice flips it again.
    ''' </summary>
    Dim MinMax As Boolean 'проверка сосотояния формы развернуто\не развернуто
    ''' <summary>
    ''' Set once the card has been loaded in BttPersonalCard_Click; until then ProcPersnlCardView is
    ''' not run on restore.
    ''' </summary>
    Dim MinMaxPersonalCard As Boolean 'проверка какая таблица раздвинута в развернутой форме
    ''' <summary>
    ''' Set after the book grid is filled in BttPrepodSelect_Click; before that the grid has no
    ''' columns for ProcUchebnView to index.
    ''' </summary>
    Dim MinMaxUchbnk As Boolean 'проверка какая таблица раздвинута в развернутой форме
    ''' <summary>
    ''' Rows of the selected teacher's card; BttKolvoYes_Click reads them through DGVPersonalCard,
    ''' and BttPrint_Click copies this table for printing.
    ''' </summary>
    Dim DT_PrepPersnlCard As DataTable
    Dim DT_PrintCard As DataTable
    ''' <summary>
    ''' A double-click on the form's own surface does the same as the maximize/restore button.
    ''' </summary>
    Private Sub FormAbnmntPrep_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
        '//\\ развернуть на весь экран, двойной клик мыши
        BttWinState.PerformClick()
    End Sub
    Private Sub FormAbnmntPrep_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        '//\\ при изменении размера окна - переключение признака состояния формы
        If MinMax = False Then
            MinMax = True
        Else
            MinMax = False
        End If
    End Sub
    ''' <summary>
    ''' This runs on MouseMove only while the left button is held. Capture is released
    ''' right after the message is passed to WndProc.
    ''' </summary>
    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        '//\\ передвижение формы при щелчке и перемещении мыши
        If e.Button = MouseButtons.Left Then
            Me.WndProc(Message.Create(Me.Handle, &HA1, CType(2, IntPtr), IntPtr.Zero))
            Me.Capture = False
        End If
    End Sub
    ''' <summary>
    ''' Loads every AbnmPrepd row of the teacher selected in DGVPrepodSelect, joined to its
    ''' SchoolBook and FPU rows, and binds the result to DGVPersonalCard. The SELECT order fixes the
    ''' indexes used across the form: 0 loan id, 1 book id, 8 to 10 SchoolBook kolvo, grantou and
    ''' sklad, 11 copies held, 12 and 13 grant and return dates. Inner joins leave out loan rows
    ''' whose book or FPU row is missing.
    ''' </summary>
    Sub ProcDGVPersnlCard()
        '//\\ вывод  таблицы на форму персональная карточка педагога ПОЛЬЗОВАТЕЛЬ
        Dim LclCommand As OleDbCommand
        Dim LclPrepPersnlCard As OleDbDataAdapter
        LclCommand = New OleDbCommand("SELECT [AbnmPrepd].[id],[AbnmPrepd].[uchbid],[SchoolBook].[fpuid]," _
                                      & "[SchoolBook].[numlocal],[FPU].[title],[FPU].[klass],[FPU].[autor]," _
                                      & "[FPU].[izdatel],[SchoolBook].[kolvo],[SchoolBook].[grantou]," _
                                      & "[SchoolBook].[sklad],[AbnmPrepd].[kolvo],[AbnmPrepd].[grantdate]," _
                                      & "[AbnmPrepd].[returndate] " _
                                      & "FROM (([AbnmPrepd] " _
                                      & "INNER JOIN [SchoolBook] ON [SchoolBook].[id]=[AbnmPrepd].[uchbid]) " _
                                      & "INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) " _
                                      & "WHERE [AbnmPrepd].[prepodid]=?", LclConStr)
        ' OleDb binds '?' placeholders by position, so only the order of added parameters matters,
        ' not the name. A current row in DGVPrepodSelect is required here.
        LclCommand.Parameters.AddWithValue("@prepodid", DGVPrepodSelect.CurrentRow.Cells(0).Value)
        LclPrepPersnlCard = New OleDbDataAdapter(LclCommand)
        ' A fresh table on every call, so rows of a teacher selected earlier do not remain in the
        ' card.
        DT_PrepPersnlCard = New DataTable
        LclPrepPersnlCard.Fill(DT_PrepPersnlCard)
        DGVPersonalCard.DataSource = DT_PrepPersnlCard

        ' Visibility is set both ways on every fill because an earlier empty fill may have hidden
        ' every column of this grid.
        If DGVPersonalCard.Rows.Count > 0 Then
            DGVPersonalCard.Columns(0).Visible = False
            DGVPersonalCard.Columns(1).Visible = False
            DGVPersonalCard.Columns(2).Visible = False
            DGVPersonalCard.Columns(8).Visible = False
            DGVPersonalCard.Columns(9).Visible = False
            DGVPersonalCard.Columns(10).Visible = False

            DGVPersonalCard.Columns(3).Visible = True
            DGVPersonalCard.Columns(4).Visible = True
            DGVPersonalCard.Columns(5).Visible = True
            DGVPersonalCard.Columns(6).Visible = True
            DGVPersonalCard.Columns(7).Visible = True
            DGVPersonalCard.Columns(11).Visible = True
            DGVPersonalCard.Columns(12).Visible = True
            DGVPersonalCard.Columns(13).Visible = True
            ' Column 3 is the first visible column. A cell in a hidden column cannot become the
            ' current cell, so the visibility lines above have to run before this one.
            DGVPersonalCard.CurrentCell = DGVPersonalCard.Rows(0).Cells(3)
            ' Returns are enabled only while the card has at least one row.
            BttUchebReturn.Enabled = True
            ProcPersnlCardView()
        Else
            ' Even with no rows, the filled DataTable carries all 14 columns from the query, so
            ' the grid has columns to hide and the empty card shows no headers.
            DGVPersonalCard.Columns(0).Visible = False
            DGVPersonalCard.Columns(1).Visible = False
            DGVPersonalCard.Columns(2).Visible = False
            DGVPersonalCard.Columns(3).Visible = False
            DGVPersonalCard.Columns(4).Visible = False
            DGVPersonalCard.Columns(5).Visible = False
            DGVPersonalCard.Columns(6).Visible = False
            DGVPersonalCard.Columns(7).Visible = False
            DGVPersonalCard.Columns(8).Visible = False
            DGVPersonalCard.Columns(9).Visible = False
            DGVPersonalCard.Columns(10).Visible = False
            DGVPersonalCard.Columns(11).Visible = False
            DGVPersonalCard.Columns(12).Visible = False
            DGVPersonalCard.Columns(13).Visible = False

            ' Disabled so the return panel cannot be opened on an empty card. PerformClick from
            ' the double-click handler does nothing on a disabled button.
            BttUchebReturn.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Fixed widths, header texts and header style for the visible card columns. BttWinState_Click
    ''' runs this again after a restore switches the grid back from Fill mode. The indexes follow
    ''' the column order of the ProcDGVPersnlCard query.
    ''' </summary>
    Private Sub ProcPersnlCardView()
        DGVPersonalCard.Columns(3).Width() = 90
        DGVPersonalCard.Columns(4).Width() = 170
        DGVPersonalCard.Columns(5).Width() = 60
        DGVPersonalCard.Columns(6).Width() = 180
        DGVPersonalCard.Columns(7).Width() = 110


        DGVPersonalCard.Columns(11).Width() = 80
        DGVPersonalCard.Columns(12).Width() = 80
        DGVPersonalCard.Columns(13).Width() = 80
        'increase size The height of all columns 
        DGVPersonalCard.ColumnHeadersHeight = 35
        '//change the backcolor and size of all columns 
        DGVPersonalCard.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVPersonalCard.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
        DGVPersonalCard.Columns(3).HeaderText() = "Ктлж.№"
        DGVPersonalCard.Columns(4).HeaderText() = "Предмет"
        DGVPersonalCard.Columns(5).HeaderText() = "Кл."
        DGVPersonalCard.Columns(6).HeaderText() = "Автор"
        DGVPersonalCard.Columns(7).HeaderText() = "Издатель"
        DGVPersonalCard.Columns(11).HeaderText() = "Колво"
        DGVPersonalCard.Columns(12).HeaderText() = "Выдан"
        DGVPersonalCard.Columns(13).HeaderText() = "Возврат"
    End Sub
    ''' <summary>
    ''' The LEFT JOIN keeps teachers who have no UchGod row. Their klass is null and is shown as the
    ''' NullValue text set in ProcPrepodView. A teacher with several UchGod rows appears once for
    ''' each of them.
    ''' </summary>
    Sub ProcDGVPrepodFill()
        '//\\ вывод  таблицы на форму абонемент - преподаватели
        Dim LclCommand As OleDbCommand
        Dim LclAbonemPrepodSelect As OleDbDataAdapter
        LclCommand = New OleDbCommand("SELECT [Prepody].[id],[Prepody].[fio],[Prepody].[kabinet]," _
                                      & "[Prepody].[photo],[UchGod].[klass]" _
                                      & " FROM [Prepody]" _
                                      & " LEFT JOIN [UchGod] ON [Prepody].[id]=[UchGod].[prepodid]", LclConStr)

        LclAbonemPrepodSelect = New OleDbDataAdapter(LclCommand)
        DT_AbnmtPrepSelect = New DataTable
        LclAbonemPrepodSelect.Fill(DT_AbnmtPrepSelect)
        DGVPrepodSelect.DataSource = DT_AbnmtPrepSelect

        ' With an empty list the selection button stays disabled, so neither it nor the
        ' double-click shortcut acts without a current teacher.
        If DGVPrepodSelect.Rows.Count > 0 Then
            ' Starts on the name column, which stays visible after ProcPrepodView hides column 0.
            DGVPrepodSelect.CurrentCell = DGVPrepodSelect.Rows(0).Cells(1)
            ProcPrepodView()
            BttPrepodSelect.Enabled = True
        Else
            BttPrepodSelect.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Indexes follow the ProcDGVPrepodFill query. Column 0 (id) and column 3 (photo file name) are
    ''' hidden but are still read by the selection and grant handlers.
    ''' </summary>
    Private Sub ProcPrepodView()
        DGVPrepodSelect.Columns(1).Width() = 472
        DGVPrepodSelect.Columns(2).Width() = 100
        DGVPrepodSelect.Columns(4).Width() = 150
        'increase size The height of all columns 
        DGVPrepodSelect.ColumnHeadersHeight = 35
        '//change the backcolor and size of all columns 
        DGVPrepodSelect.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVPrepodSelect.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
        DGVPrepodSelect.Columns(1).HeaderText() = "Преподаватель"
        DGVPrepodSelect.Columns(2).HeaderText() = "Каб."
        DGVPrepodSelect.Columns(4).HeaderText() = "Класс"
        DGVPrepodSelect.Columns(0).Visible = False
        DGVPrepodSelect.Columns(3).Visible = False
        ' Text shown for teachers whose LEFT JOIN found no UchGod row.
        DGVPrepodSelect.Columns(4).DefaultCellStyle.NullValue() = "без руководства"
    End Sub
    ''' <summary>
    ''' Lists only SchoolBook rows with sklad above zero, so a book whose last copy was lent drops
    ''' out at the refill that follows each grant. A returned book comes back at the refill after a
    ''' return. Column order: 0 id, 1 FPU number (cover file name), 2 local number, 3 title, 4
    ''' class, 5 author, 6 publisher, 7 to 9 kolvo, grantou, sklad.
    ''' </summary>
    Sub ProcDGVUchebMainFill()
        '//\\ вывод основной таблицы на форму выдача учебника ПОЛЬЗОВАТЕЛЬ

        If LogEnabled = True Then
            ' The log file is opened for append in UTF-8 for this single line and is closed again
            ' by the Using block.
            Using SW As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                SW.WriteLine(TimeString & "  " & "Выбираем доступные для выдачи учебники...")
            End Using
        End If

        Dim LclCommand As OleDbCommand
        Dim LclUchebnMain As OleDbDataAdapter
        LclCommand = New OleDbCommand("SELECT " _
                                       & "[SchoolBook].[id],[FPU].[number],[SchoolBook].[numlocal],[FPU].[title]," _
                                       & "[FPU].[klass],[FPU].[autor],[FPU].[izdatel],[SchoolBook].[kolvo]," _
                                       & "[SchoolBook].[grantou],[SchoolBook].[sklad] " _
                                       & "FROM ([SchoolBook]" _
                                       & " INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid])" _
                                       & " WHERE [SchoolBook].[sklad] > 0", LclConStr)
        LclUchebnMain = New OleDbDataAdapter(LclCommand)
        DT_PrpdAbntUchbnk = New DataTable
        LclUchebnMain.Fill(DT_PrpdAbntUchbnk)
        DGVUchebGrant.DataSource = DT_PrpdAbntUchbnk

        If DGVUchebGrant.Rows.Count > 0 Then
            ' Column 2 is the first visible column once ProcUchebnView has hidden columns 0 and 1.
            DGVUchebGrant.CurrentCell = DGVUchebGrant.Rows(0).Cells(2)
            ProcUchebnView()
            BttUchebGrant.Enabled = True
        Else
            ' With nothing in stock, lending is disabled. The cover picture and the spinner keep
            ' their last values, because SelectionChanged returns early when there is no current
            ' row.
            BttUchebGrant.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Hides the ids and the three counters that the grant handler still reads from the row. It
    ''' runs on restore only after MinMaxUchbnk has been set.
    ''' </summary>
    Private Sub ProcUchebnView()
        DGVUchebGrant.Columns(2).Width() = 90
        DGVUchebGrant.Columns(3).Width() = 200
        DGVUchebGrant.Columns(4).Width() = 50
        DGVUchebGrant.Columns(5).Width() = 230
        DGVUchebGrant.Columns(6).Width() = 150
        'increase size The height of all columns 
        DGVUchebGrant.ColumnHeadersHeight = 35
        'change the backcolor and size of all columns 
        DGVUchebGrant.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVUchebGrant.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
        DGVUchebGrant.Columns(2).HeaderText() = "Кат.№"
        DGVUchebGrant.Columns(3).HeaderText() = "Учебник"
        DGVUchebGrant.Columns(4).HeaderText() = "Кл."
        DGVUchebGrant.Columns(5).HeaderText() = "Автор"
        DGVUchebGrant.Columns(6).HeaderText() = "Издательство"
        DGVUchebGrant.Columns(0).Visible = False
        DGVUchebGrant.Columns(1).Visible = False
        DGVUchebGrant.Columns(7).Visible = False
        DGVUchebGrant.Columns(8).Visible = False
        DGVUchebGrant.Columns(9).Visible = False
    End Sub
    '\\\\Загрузка формы 
    Private Sub FormAbonementPrepod_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '//\\ при закрытии формы
        If LogEnabled = True Then
            Using sw As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  " & "FormAbonementPrepod unLoad - Ok.")
            End Using
        End If

        FormAbnmntPrepOpen = False ' переменная состояния формы открыта\закрыта
        FormGeneral.Enabled = True
        FormGeneral.Focus()
    End Sub
    ''' <summary>
    ''' Starts on the teacher list with the lending panel hidden and disabled, sets the range of the
    ''' return-date picker, then fills the teacher grid.
    ''' </summary>
    Private Sub FormAbonementPrepod_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        '//\\ отображение окна после его открытия

        PanBookGrant.Enabled = False
        PanBookGrant.Visible = False
        PanPrepodSelect.Visible = True
        PanPrepodSelect.Enabled = True

        vDataVydachi = Today
        ' The range is set before Value, so the default of today plus 10 days falls inside it.
        ' With MinDate at tomorrow the picker offers dates from the next day up to six years
        ' ahead.
        DtTimPickUchebReturn.MaxDate = vDataVydachi.AddYears(6)
        DtTimPickUchebReturn.MinDate = vDataVydachi.AddDays(1)
        DtTimPickUchebReturn.Value = vDataVydachi.AddDays(10)
        ProcDGVPrepodFill()
        ProcPrepodView()
    End Sub

    ''' <summary>
    ''' Both flags start false so a restore does not format grids that have not been filled yet.
    ''' </summary>
    Private Sub FormAbonementPrepod_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '//\\ начальная настройка признаков и запись в журнал при загрузке формы
        MinMaxPersonalCard = False 'проверка какая таблица раздвинута в развернутой форме
        MinMaxUchbnk = False 'проверка какая таблица раздвинута в развернутой форме

        If LogEnabled = True Then
            Using sw As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(vbNewLine & TimeString & "  " & "FormAbonementPrepod Load - Ok...")
            End Using
        End If

        FormAbnmntPrepOpen = True 'переменная состояния формы открыта\закрыта
    End Sub

    ''' <summary>
    ''' Makes the same panel switch as BttBack_Click but leaves CancelButton unchanged.
    ''' </summary>
    Private Sub BttBackSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttBackSpace.Click
        '//\\ выход из таблицы выдачи учебника
        PanBookGrant.Enabled = False
        PanBookGrant.Visible = False
        PanPrepodSelect.Visible = True
        PanPrepodSelect.Enabled = True
    End Sub

    ''' <summary>
    ''' Switches to the lending panel, then loads the book grid and the teacher's card in that
    ''' order. DoEvents after each step lets the panels repaint between queries. The card is filled
    ''' here while its panel is still hidden, so printing and the card grid already hold the chosen
    ''' teacher.
    ''' </summary>
    Private Sub BttPrepodSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttPrepodSelect.Click

        PanBookGrant.Visible = True
        PanBookGrant.Enabled = True
        PanPrepodSelect.Enabled = False
        PanPrepodSelect.Visible = False
        Application.DoEvents()

        ProcDGVUchebMainFill()
        Application.DoEvents()
        ' Set after the fill, so a later restore can apply fixed widths to columns that now exist.
        MinMaxUchbnk = True
        ProcDGVPersnlCard()
        Application.DoEvents()
        ' Initial copy of the count; BttUchebGrant_Click reads the spinner again before it writes.
        vKolvoVydachi = CInt(NUpDwnUchebGrant.Value)

        ' From here Esc triggers BttBack and returns to the teacher list.
        Me.CancelButton = BttBack
    End Sub

    ''' <summary>
    ''' Focus follows the mouse, so keyboard and wheel input reach this grid without a click.
    ''' </summary>
    Private Sub DGVUchebGrant_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGVUchebGrant.MouseEnter
        DGVUchebGrant.Focus()
    End Sub

    ''' <summary>
    ''' A rebind can leave the grid with no current row for a moment; the handler does nothing then.
    ''' </summary>
    Private Sub DGVUchebGrant_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGVUchebGrant.SelectionChanged
        If DGVUchebGrant.CurrentRow Is Nothing Then
            Exit Sub
        End If

        ' Id of the book that BttUchebGrant_Click will lend.
        vUchebID = CInt(DGVUchebGrant.CurrentRow.Cells(0).Value)

        LblSkladInfo.Text = DGVUchebGrant.CurrentRow.Cells(9).Value
        ' The book list holds only rows with sklad above zero, so Maximum is at least 1 and a
        ' Value of 1 is always in range. The count lent cannot exceed the stock shown in the
        ' label.
        NUpDwnUchebGrant.Maximum = CDec(DGVUchebGrant.CurrentRow.Cells(9).Value)
        NUpDwnUchebGrant.Value = 1

        ' The old image is kept and disposed only after the new one is assigned, so the PictureBox
        ' never shows a disposed image. Image.FromFile keeps its file open until the image is
        ' disposed.
        Dim OldCover As Image = PicBoxUchebGrant.Image
        If IO.File.Exists(FlPthCover & Replace(DGVUchebGrant.CurrentRow.Cells(1).Value.ToString, "*", "") & ".jpg") = True Then
            PicBoxUchebGrant.Image = Image.FromFile(FlPthCover + Replace(DGVUchebGrant.CurrentRow.Cells(1).Value.ToString, "*", "") & ".jpg")
        Else
            PicBoxUchebGrant.Image = Image.FromFile(FlPthCover + "_noimg.png")
        End If
        If OldCover IsNot Nothing Then OldCover.Dispose()
    End Sub

    Private Sub BttESC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttESC.Click
        '//\\ закрытие формы
        Me.Close()
    End Sub

    Private Sub BttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClose.Click
        '//\\ закрытие формы
        Me.Close()
    End Sub

    Private Sub BttClose_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClose.MouseEnter
        Panel2.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the card over the lending panel, which is disabled rather than hidden. The card is
    ''' reloaded for the current teacher and flagged so a restore applies its fixed widths.
    ''' </summary>
    Private Sub BttPersonalCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttPersonalCard.Click
        PanBookGrant.Enabled = False
        PanPersonalCard.Visible = True
        PanPersonalCard.Enabled = True
        ' The teacher's name from the list becomes the card title; BttPrint_Click uses the same
        ' label as the print header.
        LblFIO.Text = DGVPrepodSelect.CurrentRow.Cells(1).Value
        ProcDGVPersnlCard()
        MinMaxPersonalCard = True
        Me.CancelButton = BttPersonalCardExit
    End Sub

    ''' <summary>
    ''' Closes the card, gives input back to the lending panel and makes Esc go back to the teacher
    ''' list again.
    ''' </summary>
    Private Sub BttPersonalCardExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttPersonalCardExit.Click
        PanBookGrant.Enabled = True
        PanPersonalCard.Visible = False
        PanPersonalCard.Enabled = False
        Me.CancelButton = BttBack
    End Sub

    ''' <summary>
    ''' Opens the quantity panel for the selected card row. The card grid, its exit button and this
    ''' button are locked so the row cannot change while a return is pending. BttKolvoNo_Click and
    ''' BttKolvoYes_Click remove the locks.
    ''' </summary>
    Private Sub BttUchebReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttUchebReturn.Click
        '//\\ процедура возврата учебника
        PanKolvoBack.Visible = True
        PanKolvoBack.Enabled = True
        BttUchebReturn.Enabled = False
        BttPersonalCardExit.Enabled = False
        DGVPersonalCard.Enabled = False
        ' Maximum is the number of copies this teacher holds (column 11), and the value starts at
        ' all of them. For example, a teacher holding 4 copies is offered 1 to 4, with 4 preset.
        NUpDwnKolvo.Maximum = CDec(DGVPersonalCard.Rows(DGVPersonalCard.CurrentRow.Index).Cells(11).Value)
        NUpDwnKolvo.Value = NUpDwnKolvo.Maximum
        NUpDwnKolvo.Focus()
        Me.CancelButton = BttKolvoNo
    End Sub

    ''' <summary>
    ''' The MinMax flag picks the action. Maximizing switches all three grids to Fill mode.
    ''' Restoring turns autosizing off and applies the fixed layouts again.
    ''' </summary>
    Private Sub BttWinState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttWinState.Click
        If MinMax = False Then
            Me.WindowState = FormWindowState.Maximized
            DGVPrepodSelect.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            DGVUchebGrant.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            DGVPersonalCard.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Else
            Me.WindowState = FormWindowState.Normal

            DGVPrepodSelect.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DGVPersonalCard.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DGVUchebGrant.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

            ' Fixed widths are applied again only to grids that have been filled. The book and
            ' card grids have no columns to index before their first fill.
            ProcPrepodView()
            If MinMaxUchbnk = True Then
                ProcUchebnView()
            End If
            If MinMaxPersonalCard = True Then
                ProcPersnlCardView()
            End If
        End If
    End Sub

    Private Sub BttWinState_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttWinState.MouseEnter
        PanBttWinState.BringToFront()
        BttWinState.Text = "| |"
    End Sub

    Private Sub BttWinState_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub

    ''' <summary>
    ''' A double-click on a teacher row acts like the selection button and is ignored while that
    ''' button is disabled.
    ''' </summary>
    Private Sub DGVPrepodSelect_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGVPrepodSelect.CellMouseDoubleClick
        BttPrepodSelect.PerformClick()
    End Sub

    Private Sub DGVPrepodSelect_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGVPrepodSelect.MouseEnter
        DGVPrepodSelect.Focus()
    End Sub

    ''' <summary>
    ''' Puts the teacher's name and class in the title and loads the photo whose file name is in
    ''' hidden column 3.
    ''' </summary>
    Private Sub DGVPrepodSelect_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGVPrepodSelect.SelectionChanged
        If DGVPrepodSelect.CurrentRow Is Nothing Then
            Exit Sub
        End If
        LblNameForm.Text = "Абонемент: преподаватели     (" & DGVPrepodSelect.CurrentRow.Cells(1).Value & " - " & DGVPrepodSelect.CurrentRow.Cells(4).Value & ")"
        ' The old photo is disposed only after the replacement is in place, so its file is
        ' released without the PictureBox ever showing a disposed image.
        Dim OldPhoto As Image = PicBoxPrepodSelect.Image
        ' The file name is appended to FlPthPhoto as stored. When there is no such file the
        ' placeholder picture is shown.
        If IO.File.Exists(FlPthPhoto & DGVPrepodSelect.CurrentRow.Cells(3).Value) = True Then
            PicBoxPrepodSelect.Image = Image.FromFile(FlPthPhoto & DGVPrepodSelect.CurrentRow.Cells(3).Value)
        Else
            PicBoxPrepodSelect.Image = Image.FromFile(FlPthPhoto & "no-image-prepod.png")
        End If
        If OldPhoto IsNot Nothing Then OldPhoto.Dispose()
    End Sub

    ''' <summary>
    ''' Returns to the teacher list and makes Esc close the form again.
    ''' </summary>
    Private Sub BttBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttBack.Click
        PanBookGrant.Visible = False
        PanBookGrant.Enabled = False
        PanPrepodSelect.Enabled = True
        PanPrepodSelect.Visible = True
        Me.CancelButton = BttESC
    End Sub


    ''' <summary>
    ''' Lends the spinner's count of the selected book to the selected teacher. If an AbnmPrepd row
    ''' already exists for this book and teacher, it is topped up after two confirmations; otherwise
    ''' a new row is inserted after one. In both cases SchoolBook's sklad falls and grantou rises by
    ''' the same count, and the book grid is refilled. The card grid is not refreshed here.
    ''' </summary>
    Private Sub BttUchebGrant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttUchebGrant.Click
        If DGVUchebGrant.CurrentRow Is Nothing Then
            Exit Sub
        End If
        vUchebID = CInt(DGVUchebGrant.CurrentRow.Cells(0).Value)
        vKolvoVydachi = CInt(NUpDwnUchebGrant.Value)
        vPrepodID = CInt(DGVPrepodSelect.CurrentRow.Cells(0).Value)
        vDataVydachi = Today
        ' A return date equal to today stops the grant with a message before anything is written.
        If DtTimPickUchebReturn.Value = vDataVydachi Then
            MsgBox("Дата выдачи и дата возврата совпадают. Учебник не выдан!", vbInformation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        vDataReturn = DtTimPickUchebReturn.Value

        Dim LclUpdateAbnmntPrps As OleDbCommand
        Dim LclAbnmtPrepodGrant As OleDbDataAdapter 'проверка наличия учебника в записях преподавателя
        Dim LclCheckAbnmntPrps As OleDbCommand 'проверка наличия учебника в записях преподавателя
        Dim LclCheckAbnmntPrpsTable As DataTable 'проверка наличия учебника в записях преподавателя

        ' Looks for an existing loan of this book to this teacher. The parameters are added in
        ' placeholder order: book id first, teacher id second.
        LclCheckAbnmntPrps = New OleDbCommand("SELECT [AbnmPrepd].[kolvo] FROM [AbnmPrepd] WHERE [AbnmPrepd].[uchbid]=?" & " AND [AbnmPrepd].[prepodid]=?", LclConStr)
        LclCheckAbnmntPrps.Parameters.AddWithValue("@uchbid", vUchebID)
        LclCheckAbnmntPrps.Parameters.AddWithValue("@prepodid", DGVPrepodSelect.CurrentRow.Cells(0).Value)
        LclAbnmtPrepodGrant = New OleDbDataAdapter(LclCheckAbnmntPrps)
        LclCheckAbnmntPrpsTable = New DataTable
        LclAbnmtPrepodGrant.Fill(LclCheckAbnmntPrpsTable)

        '==================================================================================
        If LclCheckAbnmntPrpsTable.Rows.Count > 0 Then
            '-------------------------------------------------------------------------------
            '//\\ преподаватель уже имеет выданный данный учебник: знач - выбираем учебник из таблицы АбонементПреподаватель и увеличиваем количество
            '   затем вычитаем из таблицы основной учебник 
            Select Case MsgBox("Преподавателю - " & DGVPrepodSelect.CurrentRow.Cells(1).Value & vbNewLine _
                               & "Уже выдан учебник - " & DGVUchebGrant.CurrentRow.Cells(3).Value & vbNewLine _
                               & "количество экземпляров - " & LclCheckAbnmntPrpsTable(0)(0) & vbNewLine _
                               & "Начальная дата напоминаний сместится на " & DtTimPickUchebReturn.Value & vbNewLine _
                               & vbNewLine & "Добавить к указанному количеству экземпляров еще - " & NUpDwnUchebGrant.Value & "?", _
                               vbYesNo + vbInformation, "Школьная БИБЛИОТЕКА")

                ' The first dialog shows the count already held and asks to add more. The second
                ' dialog, worded like a new loan, confirms the grant itself. Answering No at
                ' either dialog leaves before any write.
                Case vbYes
                    Select Case MsgBox("Производится выдача учебника: " & vbNewLine _
                                   & DGVUchebGrant.CurrentRow.Cells(3).Value & vbNewLine _
                                   & "Для " & DGVUchebGrant.CurrentRow.Cells(4).Value & "-го класса" & vbNewLine _
                                   & "Преподавателю:" & vbNewLine _
                                   & DGVPrepodSelect.CurrentRow.Cells(1).Value & vbNewLine & "" & vbNewLine & "ПОДТВЕРЖДАЕТЕ ВЫДАЧУ?", _
                                   vbYesNo + vbInformation, "Школьная БИБЛИОТЕКА")
                        Case vbYes
                            LclUpdateAbnmntPrps = New OleDbCommand("UPDATE [AbnmPrepd] SET [kolvo]=?,[returndate]=?" _
                                                                   & " WHERE [AbnmPrepd].[uchbid]=? AND [AbnmPrepd].[prepodid]=?", LclConStr)
                            ' The new held count is the stored kolvo plus the spinner value; for
                            ' example, 4 held plus 5 more gives 9. Only returndate is replaced,
                            ' and the original grantdate is kept.
                            LclUpdateAbnmntPrps.Parameters.AddWithValue("@kolvo", CInt(LclCheckAbnmntPrpsTable(0)(0) + NUpDwnUchebGrant.Value))
                            ' Dates are passed as strings produced by CStr, so their format
                            ' follows the current culture.
                            LclUpdateAbnmntPrps.Parameters.AddWithValue("@returndate", CStr(vDataReturn))
                            LclUpdateAbnmntPrps.Parameters.AddWithValue("@uchbid", vUchebID)
                            LclUpdateAbnmntPrps.Parameters.AddWithValue("@prepodid", DGVPrepodSelect.CurrentRow.Cells(0).Value)
                            ' The shared connection is opened only for this command and closed
                            ' straight after, so the SchoolBook update below can open it again.
                            LclConStr.Open()
                            LclUpdateAbnmntPrps.ExecuteNonQuery()
                            LclConStr.Close()

                            ' The counters come from the grid row as it was loaded and are not
                            ' re-read from the database. For example, grantou 3 and sklad 12 with
                            ' 5 lent give grantou 8 and sklad 7.
                            vUchebVydano = CInt(DGVUchebGrant.CurrentRow.Cells(8).Value + vKolvoVydachi)
                            vUchebSklad = CInt(DGVUchebGrant.CurrentRow.Cells(9).Value - vKolvoVydachi)

                            Dim UpdSchoolBookRead As OleDbCommand
                            UpdSchoolBookRead = New OleDbCommand("UPDATE [SchoolBook] SET [sklad]=?" _
                                                                 & ",[grantou]=?" _
                                                                 & " WHERE [SchoolBook].[id]=?", LclConStr)
                            UpdSchoolBookRead.Parameters.AddWithValue("@sklad", vUchebSklad)
                            UpdSchoolBookRead.Parameters.AddWithValue("@grantou", vUchebVydano)
                            UpdSchoolBookRead.Parameters.AddWithValue("@id", vUchebID)
                            LclConStr.Open()
                            UpdSchoolBookRead.ExecuteNonQuery()
                            LclConStr.Close()

                            MsgBox("Учебник успешно выдан." & vbNewLine & "Доступных для выдачи экземпляров на складе - " & CStr(vUchebSklad), vbInformation, "Школьная БИБЛИОТЕКА")

                        Case vbNo
                            Exit Sub
                    End Select
                    ' Refills the book list so the counters in the grid match the database, and a
                    ' book with no stock left disappears.
                    ProcDGVUchebMainFill()
                Case vbNo

                    Exit Sub
            End Select
            '-------------------------------------------------------------------------------
        Else
            '//\\ преподаватель принимает учебник первый раз (таблицы АбонементПреподаватель нет такой записи) - 
            '   записываем новую запись в таблицу АбонементПреподаватель; вычитаем из таблицы основной учебнк
            Select Case MsgBox("Производится выдача учебника: " & vbNewLine _
                       & DGVUchebGrant.CurrentRow.Cells(3).Value & vbNewLine _
                       & "Для " & DGVUchebGrant.CurrentRow.Cells(4).Value & "-го класса" & vbNewLine _
                       & "Преподавателю:" & vbNewLine _
                       & DGVPrepodSelect.CurrentRow.Cells(1).Value & vbNewLine & "" & vbNewLine & "ПОДТВЕРЖДАЕТЕ ВЫДАЧУ?", _
                       vbYesNo + vbInformation, "Школьная БИБЛИОТЕКА")
                Case vbYes
                    Dim LclInsertAbnmntPrps As OleDbCommand 'внесение новой записи в БД\АбонементПреподаватель
                    ' A new loan row stores today as the grant date, the chosen return date and
                    ' reminder set to True.
                    LclInsertAbnmntPrps = New OleDbCommand("INSERT INTO [AbnmPrepd]([uchbid],[kolvo],[prepodid]," _
                                                         & "[grantdate],[returndate],[reminder])" _
                                                         & " VALUES(?,?,?,?,?,True)", LclConStr)
                    LclInsertAbnmntPrps.Parameters.AddWithValue("@uchbid", vUchebID)
                    LclInsertAbnmntPrps.Parameters.AddWithValue("@kolvo", vKolvoVydachi)
                    LclInsertAbnmntPrps.Parameters.AddWithValue("@prepodid", vPrepodID)
                    LclInsertAbnmntPrps.Parameters.AddWithValue("@grantdate", CStr(vDataVydachi))
                    LclInsertAbnmntPrps.Parameters.AddWithValue("@returndate", CStr(vDataReturn))

                    LclConStr.Open()
                    LclInsertAbnmntPrps.ExecuteNonQuery()
                    LclConStr.Close()
                    ' Same counter arithmetic as the top-up branch, based on the grid row as
                    ' loaded.
                    vUchebVydano = CInt(DGVUchebGrant.CurrentRow.Cells(8).Value + vKolvoVydachi)
                    vUchebSklad = CInt(DGVUchebGrant.CurrentRow.Cells(9).Value - vKolvoVydachi)
                    Dim UpdSchoolBookRead As OleDbCommand
                    UpdSchoolBookRead = New OleDbCommand("UPDATE [SchoolBook] SET [sklad]=?" _
                                                         & ",[grantou]=?" _
                                                         & " WHERE [SchoolBook].[id]=?", LclConStr)
                    UpdSchoolBookRead.Parameters.AddWithValue("@sklad", vUchebSklad)
                    UpdSchoolBookRead.Parameters.AddWithValue("@grantou", vUchebVydano)
                    UpdSchoolBookRead.Parameters.AddWithValue("@id", vUchebID)
                    LclConStr.Open()
                    UpdSchoolBookRead.ExecuteNonQuery()
                    LclConStr.Close()
                    MsgBox("Учебник успешно выдан." & vbNewLine & "Доступных для выдачи экземпляров на складе - " & CStr(vUchebSklad), vbInformation, "Школьная БИБЛИОТЕКА")
                    ' Refilled after a new loan, as after a top-up.
                    ProcDGVUchebMainFill()
                Case vbNo

                    Exit Sub
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Closing the quantity panel is treated the same as answering No.
    ''' </summary>
    Private Sub BttKolvoClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttKolvoClose.Click
        BttKolvoNo.PerformClick()
    End Sub

    ''' <summary>
    ''' Hides the quantity panel without writing and removes the locks set by BttUchebReturn_Click.
    ''' Esc then closes the card again.
    ''' </summary>
    Private Sub BttKolvoNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttKolvoNo.Click
        PanKolvoBack.Visible = False
        PanKolvoBack.Enabled = False
        BttUchebReturn.Enabled = True
        BttPersonalCardExit.Enabled = True
        DGVPersonalCard.Enabled = True
        Me.CancelButton = BttPersonalCardExit
    End Sub

    Private Sub BttKolvoYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttKolvoYes.Click
        ' Each of the three writes in this handler has its own Try that only writes to the log
        ' when LogEnabled. A failed step closes the connection, reports the failure and stops
        ' the handler before the later steps and the success message.
        Try
            ' Stock comes back first. On the SchoolBook row whose id is the card's column 1, sklad
            ' (column 10) rises and grantou (column 9) falls by the returned count; for example,
            ' sklad 7 and grantou 8 with 3 returned give 10 and 5. If a later step fails, this
            ' update stays in the database.
            Dim LclUpdateSchoolBook As OleDbCommand
            LclUpdateSchoolBook = New OleDbCommand("UPDATE [SchoolBook] SET [sklad]=?" _
                                                   & ",[grantou]=?" _
                                                   & " WHERE [SchoolBook].[id]=?", LclConStr)
            LclUpdateSchoolBook.Parameters.AddWithValue("@sklad", CInt(DGVPersonalCard.CurrentRow.Cells(10).Value + NUpDwnKolvo.Value))
            LclUpdateSchoolBook.Parameters.AddWithValue("@grantou", CInt(DGVPersonalCard.CurrentRow.Cells(9).Value - NUpDwnKolvo.Value))
            LclUpdateSchoolBook.Parameters.AddWithValue("@id", DGVPersonalCard.CurrentRow.Cells(1).Value)

            LclConStr.Open()
            LclUpdateSchoolBook.ExecuteNonQuery()
            LclConStr.Close()
        Catch ex As Exception
            If LogEnabled = True Then
                Using sw As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  Сбой при попытке повысить количество остатка учебников на складе." & Strings.Left(ex.ToString, 200))
                End Using
            End If
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
            MsgBox("Сбой при возврате учебника. Операция прервана.", vbExclamation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End Try

        ' Copies left equal the held count (column 11) minus the returned count. Above zero, the
        ' loan row keeps the rest; for example, 4 held with 3 returned leaves 1. Because the
        ' spinner's maximum is the held count, the result is never negative, and exactly one of
        ' this branch and the next one applies.
        If (DGVPersonalCard.CurrentRow.Cells(11).Value - NUpDwnKolvo.Value) > 0 Then
            Try
                Dim LclUpdatePrepodAbnmntAdd As OleDbCommand
                LclUpdatePrepodAbnmntAdd = New OleDbCommand("UPDATE [AbnmPrepd] SET [kolvo]=?" _
                                                            & " WHERE ([AbnmPrepd].[id]=?" _
                                                            & ")", LclConStr)
                LclUpdatePrepodAbnmntAdd.Parameters.AddWithValue("@kolvo", CInt(DGVPersonalCard.CurrentRow.Cells(11).Value - NUpDwnKolvo.Value))
                LclUpdatePrepodAbnmntAdd.Parameters.AddWithValue("@id", DGVPersonalCard.CurrentRow.Cells(0).Value)
                LclConStr.Open()
                LclUpdatePrepodAbnmntAdd.ExecuteNonQuery()
                LclConStr.Close()
            Catch ex As Exception
                If LogEnabled = True Then
                    Using sw As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        sw.WriteLine(TimeString & "  Сбой при попытке снизить количество учебников в таблице Абонемент - Преподаватели." & Strings.Left(ex.ToString, 200))
                    End Using
                End If
                If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
                MsgBox("Сбой при возврате учебника. Операция прервана.", vbExclamation, "Школьная БИБЛИОТЕКА")
                Exit Sub
            End Try
        End If
        ' When nothing is left, the loan row is deleted. The return button is disabled because the
        ' selected row will be gone after the refill.
        If (DGVPersonalCard.CurrentRow.Cells(11).Value - NUpDwnKolvo.Value) = 0 Then
            Try
                Dim LclDeletePrepodAbnmntAdd As OleDbCommand
                LclDeletePrepodAbnmntAdd = New OleDbCommand("DELETE * FROM [AbnmPrepd] WHERE ([AbnmPrepd].[id]=?" _
                                                            & ")", LclConStr)
                LclDeletePrepodAbnmntAdd.Parameters.AddWithValue("@id", DGVPersonalCard.CurrentRow.Cells(0).Value)

                LclConStr.Open()
                LclDeletePrepodAbnmntAdd.ExecuteNonQuery()
                LclConStr.Close()
            Catch ex As Exception
                If LogEnabled = True Then
                    Using sw As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        sw.WriteLine(TimeString & "  Сбой при попытке удалить запись из таблицы Абонемент - Преподаватели." & Strings.Left(ex.ToString, 200))
                    End Using
                End If
                If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
                MsgBox("Сбой при возврате учебника. Операция прервана.", vbExclamation, "Школьная БИБЛИОТЕКА")
                Exit Sub
            End Try
            BttUchebReturn.Enabled = False
        End If
        ' After a full success the card and the book list are reloaded, so a returned book
        ' reappears in stock and the card drops or shrinks its row.
        MsgBox("Учебник успешно возвращен на склад. Количество экземпляров: " & NUpDwnKolvo.Value, vbInformation, "Школьная БИБЛИОТЕКА")
        ProcDGVPersnlCard()
        ProcDGVUchebMainFill()
        PanKolvoBack.Visible = False
        PanKolvoBack.Enabled = False

        BttPersonalCardExit.Enabled = True
        DGVPersonalCard.Enabled = True
        Me.CancelButton = BttPersonalCardExit
    End Sub

    ''' <summary>
    ''' Fills in the whole held count in one click.
    ''' </summary>
    Private Sub BttKolvoAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttKolvoAll.Click
        NUpDwnKolvo.Value = NUpDwnKolvo.Maximum
    End Sub

    Private Sub DGVPersonalCard_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGVPersonalCard.MouseEnter
        DGVPersonalCard.Focus()
    End Sub

    ''' <summary>
    ''' A double-click on card content acts like the return button and is ignored while that button
    ''' is disabled.
    ''' </summary>
    Private Sub DGVPersonalCard_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVPersonalCard.CellContentDoubleClick

        BttUchebReturn.PerformClick()


    End Sub

    ''' <summary>
    ''' Sets the return date to the next 31 May. In a month after May, for example September, the
    ''' year is moved on by one; from January to May the current year is used.
    ''' </summary>
    Private Sub BttEndGod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttEndGod.Click
        Dim OY As Integer 'выбор ближайшей даты конца учебного года
        OY = Today.Year
        '// если месяц сегодня больше 5 то делаем подгонку даты конца учебного года на 1 год больше
        If Today.Month > 5 Then OY += 1
        ' The date string is built in day.month.year order and parsed by CDate.
        DtTimPickUchebReturn.Value = CDate("31.5." & OY.ToString & " 0:00:00")
    End Sub

    ''' <summary>
    ''' Prepares FormX_Print with the current teacher's card. This form is disabled while the print
    ''' module is in use, and printing is refused if the module is already open from another form or
    ''' if the card is empty.
    ''' </summary>
    Private Sub BttPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttPrint.Click
        If FormXPrintOpen = True Then
            MsgBox("Модуль печати уже вызван с другой формы." _
                   & vbNewLine & "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.", _
                   vbInformation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If DGVPersonalCard.Rows.Count = 0 Then
            MsgBox("Карточка преподавателя пуста", vbInformation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' Marks this form as the caller of the print module.
        FormAbnmntPrepPrint = True 'переменная состояния формы открыта\закрыта. обнаружен вызов печати с данной формы
        Me.Enabled = False 'делаем форму не активной на время работы модуля печати
        PaperAlbum = True
        ' The print form is shown and hidden at once so its controls exist before they are filled.
        ' The pause and DoEvents let it finish loading, and it is made visible only at the end.
        FormX_Print.Show()
        FormX_Print.Visible = False

        Thread.Sleep(500)
        Application.DoEvents()

        FormX_Print.LblFormHeader.Text = LblFIO.Text 'заголовок Фамилия преподавателя
        ' The footer combines the header label without its colon, the first cell of DT_InfoOu and
        ' today's date.
        FormX_Print.TxBoxColontitul.Text = Replace(LblFIOHeader.Text, ":", "") & ".  Библиотека  " & DT_InfoOu(0)(0) _
                                          & vbNewLine & "  Состояние на " & Date.Today 'колонтитул отчета

        DT_PrintCard = New DataTable
        DT_PrintCard.Clear() 'очистка от предыдущего вывода
        ' Prints from a copy, so removing columns below leaves the table bound to DGVPersonalCard
        ' untouched. The new table and Clear above are replaced by this copy.
        DT_PrintCard = DT_PrepPersnlCard.Copy()
        Dim LclNmbr As String
        Try
            LclNmbr = DT_PrintCard(0)(10)
            ' Columns are removed from the highest index down so earlier indexes do not shift.
            ' That leaves title, class, author, publisher, copies held, grant date and return
            ' date: seven columns, indexed 0 to 6 below.
            DT_PrintCard.Columns.RemoveAt(10)
            DT_PrintCard.Columns.RemoveAt(9)
            DT_PrintCard.Columns.RemoveAt(8)
            DT_PrintCard.Columns.RemoveAt(3)
            DT_PrintCard.Columns.RemoveAt(2)
            DT_PrintCard.Columns.RemoveAt(1)
            DT_PrintCard.Columns.RemoveAt(0)
        Catch ex As Exception
            LclNmbr = "error"
        End Try

        ' Seven slots, indexes 0 to 6, one for each printed column.
        ReDim FmtPrepare(6)

        FormX_Print.DGV_Print.DataSource = Nothing
        FormX_Print.DGV_Print.DataSource = DT_PrintCard

        FormX_Print.DGV_Print.ColumnHeadersHeight = 35
        FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
        FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

        FormX_Print.DGV_Print.Columns(0).Width() = 260
        FormX_Print.DGV_Print.Columns(0).HeaderText() = "Наименование"
        FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment() = DataGridViewContentAlignment.TopLeft
        ' FmtPrepare stores 1 for each column aligned TopLeft and 2 for each column aligned
        ' TopCenter, in column order.
        FmtPrepare(0) = 1

        FormX_Print.DGV_Print.Columns(1).Width() = 80
        FormX_Print.DGV_Print.Columns(1).HeaderText() = "Прл"
        FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment() = DataGridViewContentAlignment.TopCenter
        FmtPrepare(1) = 2

        FormX_Print.DGV_Print.Columns(2).Width() = 320
        FormX_Print.DGV_Print.Columns(2).HeaderText() = "Автор (коллектив)"
        FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment() = DataGridViewContentAlignment.TopLeft
        FmtPrepare(2) = 1

        FormX_Print.DGV_Print.Columns(3).Width() = 200
        FormX_Print.DGV_Print.Columns(3).HeaderText() = "Издатель"
        FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment() = DataGridViewContentAlignment.TopLeft
        FmtPrepare(3) = 1

        FormX_Print.DGV_Print.Columns(4).Width() = 80
        FormX_Print.DGV_Print.Columns(4).HeaderText() = "Клв"
        FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment() = DataGridViewContentAlignment.TopCenter
        FmtPrepare(4) = 2

        FormX_Print.DGV_Print.Columns(5).Width() = 80
        FormX_Print.DGV_Print.Columns(5).HeaderText() = "Выдан"
        FormX_Print.DGV_Print.Columns(5).DefaultCellStyle.Alignment() = DataGridViewContentAlignment.TopCenter
        FmtPrepare(5) = 2

        FormX_Print.DGV_Print.Columns(6).Width() = 80
        FormX_Print.DGV_Print.Columns(6).HeaderText() = "Возврат"
        FormX_Print.DGV_Print.Columns(6).DefaultCellStyle.Alignment() = DataGridViewContentAlignment.TopCenter
        FmtPrepare(6) = 2

        ' Passes the per-column codes to the print form's ListBoxColsIndex in column order.
        For i = 0 To (FmtPrepare.Count - 1) Step 1
            FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(i))
        Next

        ' The print form is revealed only after its grid, header, footer and column codes are all
        ' set.
        FormX_Print.Visible = True
        FormX_Print.Activate()
    End Sub


End Class
