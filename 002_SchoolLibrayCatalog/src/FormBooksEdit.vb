' Lets the user correct stored textbook batches on two tabs that share one set of input boxes, one
' OK button and the connection LclConStr. The first tab lists SchoolBook batches joined to their
' FPU title whose grantou and grantobm are zero and that still have copies not written off, and
' edits batch cost and copy count. The second tab lists every batch and edits the catalogue
' number, year, purchase date, term, registration basis, and the FPU class and list flag. Each
' grid's SelectionChanged copies the current row into the boxes and the v fields, and BttOk_Click
' reads the boxes back for the active tab, asks for confirmation, runs the UPDATE and reloads that
' tab. Tab one loads when the form is first shown and tab two only on its first selection, and
' LclConStr is opened and closed around each command.
Imports System.Data.OleDb

Public Class FormBooksEdit
    ''' <summary>
    ''' Adapter and table behind the first tab's grid; both are replaced on every ProcTabCenaKolvo
    ''' call, so the cell indexes read elsewhere follow that SELECT's column order.
    ''' </summary>
    Private DA_CenaKolvo As OleDbDataAdapter
    Private DT_CenaKolvo As New DataTable
    ''' <summary>
    ''' Adapter and table behind the second tab's grid, replaced on every ProcTabProchee call; cell
    ''' indexes elsewhere follow that SELECT's column order.
    ''' </summary>
    Private DA_Prochee As OleDbDataAdapter
    Private DT_Prochee As New DataTable
    ''' <summary>
    ''' Ids of the current SchoolBook row and its FPU row, written by whichever grid's selection
    ''' changed last and read again from the active tab's grid in BttOk_Click before any UPDATE is
    ''' built.
    ''' </summary>
    Private vID, vIDfpu As Integer
    ''' <summary>
    ''' vSKLAD is computed only in the first tab's branch of BttOk_Click; the others carry the
    ''' second tab's values or the edited copy count.
    ''' </summary>
    Private vIZDAN, vACTUAL, vKOLVO, vSKLAD As Integer
    Private vFPU As Boolean
    Private vKUPLEN As DateTime
    ''' <summary>
    ''' vSUMM is the whole batch cost, and vSTOIMOST is that cost divided by the copy count.
    ''' </summary>
    Private vSTOIMOST, vSUMM As Decimal
    Private vNumLocal, vKlass, vOSNOVANIEUCHETA As String
    ''' <summary>
    ''' Set once the second tab has been loaded and never cleared, so later reloads of that tab come
    ''' only from BttOk_Click.
    ''' </summary>
    Private DgvProcheeFilling As Boolean = False
    ''' <summary>
    ''' FPU number of the current row on each tab, kept so a click on the cover can build the same
    ''' image path for the zoom window.
    ''' </summary>
    Private vNumFpu01, vNumFpu02 As String

    ''' <summary>
    ''' Only a move with the left button held passes on to the window message below; any other
    ''' button returns at once.
    ''' </summary>
    Private Sub Me_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        Me.WndProc(Message.Create(Me.Handle, 161, 2, 0))
        Me.Capture = False
    End Sub
    ''' <summary>
    ''' Loads the first tab: batches with no copies granted out and with kolvo minus spisano above
    ''' zero, so kolvo 30 with spisano 30 is left out while spisano 29 is listed. On a failed Fill
    ''' it closes the connection, logs the first 250 characters of the error, shows the first 150
    ''' and returns before the grid is rebound, so the grid keeps what it showed before. Columns
    ''' come back as 0 id, 1 fpuid, 2 title, 3 klass, 4 autor, 5 summ, 6 kolvo, 7 moreparty, 8
    ''' number.
    ''' </summary>
    Sub ProcTabCenaKolvo()
        '  --------  розносим по вкладке №1  ------  Цена и количество учебников ------
        Dim sql_cmd_CenaKolvo As New OleDbCommand("SELECT [SchoolBook].[id]," & _
                                "[SchoolBook].[fpuid]," & _
                                "[FPU].[title]," & _
                                "[FPU].[klass]," & _
                                "[FPU].[autor]," & _
                                "[SchoolBook].[summ]," & _
                                "[SchoolBook].[kolvo]," & _
                                "[SchoolBook].[moreparty]," & _
                                "[FPU].[number]" & _
                             " FROM ([SchoolBook]" & _
                             " INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id])" & _
                             " WHERE ([SchoolBook].[grantou]=0" & _
                               " And [SchoolBook].[grantobm]=0" & _
                               " And ([SchoolBook].[kolvo]-[SchoolBook].[spisano]>0))" & _
                             " ORDER BY [FPU].[title]," & _
                                      "[FPU].[klass]," & _
                                      "[SchoolBook].[moreparty]", LclConStr)
        ' The adapter opens the connection for Fill when it is closed and closes it again
        ' afterwards.
        DA_CenaKolvo = New OleDbDataAdapter(sql_cmd_CenaKolvo)
        DT_CenaKolvo = New DataTable
        Try
            DA_CenaKolvo.Fill(DT_CenaKolvo)
        Catch ex As Exception
            ' The connection is closed if the failure left it open, since the explicit Open calls
            ' in BttOk_Click would fail on a connection that is already open.
            If LclConStr.State = ConnectionState.Open Then
                LclConStr.Close()
            End If
            If LogEnabled = True Then
                Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  Произошла ошибка при попытке получения сведений о выбранном учебнике." & Strings.Left(ex.ToString, 250))
                End Using
            End If
            MsgBox("Произошла ошибка при попытке получения сведений о выбранном учебнике." & vbNewLine & vbNewLine & Strings.Left(ex.ToString, 150), MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End Try

        ' Binding the new table is what puts the filtered batches on screen; the input boxes are
        ' filled only once a current row is set below.
        DGVCenaKolvo.DataSource = DT_CenaKolvo
        ' Lets pending paint messages run so the grid is drawn before any message box below stops
        ' the form.
        Application.DoEvents()

        ' The OK button and input boxes on both tabs are shared, so an empty result disables
        ' editing on both tabs until tab 2 loads rows of its own.
        If DT_CenaKolvo.Rows.Count <= 0 Then
            MsgBox("Данная форма позволит Вам отредактировать сведения лишь тех учебников, которые еще не выдавались в классы." & vbNewLine & _
                   "Если необходимо отредактировать данные учебника, который находится на руках - оформите полный возврат посредством КАРТОЧКИ КЛАССА и вернитесь к данному редактору сведений об учебнике.", _
                   MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            BttOk.Enabled = False
            TxBoxIzdan.Enabled = False
            CmBoxFPU.Enabled = False
            DtTime.Enabled = False
            TxBoxActualnost.Enabled = False
            CmBoxKlass.Enabled = False
            TxBoxSumm.Enabled = False
            TxBoxKolvo.Enabled = False
            TxBoxOsnovanieUcheta.Enabled = False
            TxBoxCatalogNum.Enabled = False

        Else
            BttOk.Enabled = True
            BttOk.Enabled = True
        End If

        ' Cell 3 (class) stays visible after the columns below are hidden; making it current
        ' raises SelectionChanged, which copies row 0 into the boxes and the v fields.
        If DGVCenaKolvo.RowCount > 0 Then
            DGVCenaKolvo.CurrentCell = DGVCenaKolvo.Rows(0).Cells(3)
        End If
        ' Id, fpuid, summ, kolvo and number are hidden but stay in the grid, because
        ' SelectionChanged and BttOk_Click still read them by index.
        DGVCenaKolvo.Columns(0).Visible = False
        DGVCenaKolvo.Columns(1).Visible = False
        DGVCenaKolvo.Columns(5).Visible = False
        DGVCenaKolvo.Columns(6).Visible = False
        DGVCenaKolvo.Columns(8).Visible = False

        DGVCenaKolvo.Columns(2).Width = 260
        DGVCenaKolvo.Columns(3).Width = 70
        DGVCenaKolvo.Columns(4).Width = 255
        DGVCenaKolvo.Columns(7).Width = 75

        DGVCenaKolvo.Columns(2).HeaderText = "Учебник"
        DGVCenaKolvo.Columns(3).HeaderText = "Кл."
        DGVCenaKolvo.Columns(4).HeaderText = "Автор(ы)"
        DGVCenaKolvo.Columns(7).HeaderText = "Прт.№"

        DGVCenaKolvo.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

    End Sub
    ''' <summary>
    ''' Fills the cost and count boxes and the matching v fields from the current row, then shows
    ''' that title's cover. With no current row, as on an empty grid, nothing changes and the boxes
    ''' keep their earlier text.
    ''' </summary>
    Private Sub DGVCenaKolvo_SelectionChanged(sender As Object, e As EventArgs) Handles DGVCenaKolvo.SelectionChanged
        If DGVCenaKolvo.CurrentRow Is Nothing Then
        Else
            TxBoxSumm.Text = DGVCenaKolvo.CurrentRow.Cells(5).Value
            TxBoxKolvo.Text = DGVCenaKolvo.CurrentRow.Cells(6).Value

            ' заполняем переменные для последующей передачи в запрос редактирования
            vID = DGVCenaKolvo.CurrentRow.Cells(0).Value
            vIDfpu = DGVCenaKolvo.CurrentRow.Cells(1).Value
            vSUMM = DGVCenaKolvo.CurrentRow.Cells(5).Value
            vKOLVO = DGVCenaKolvo.CurrentRow.Cells(6).Value
            vNumFpu01 = DGVCenaKolvo.CurrentRow.Cells(8).Value

            ' The cover file name is the FPU number with every asterisk removed plus ".jpg"; a
            ' number of AB*12 gives FlPthCover & "AB12.jpg".
            Dim imgPath As String = Replace(FlPthCover & DGVCenaKolvo.CurrentRow.Cells(8).Value.ToString, "*", "") & ".jpg"
            ' The previous image is kept and disposed only after the PictureBox holds the new one,
            ' so the box never shows an image that has already been disposed.
            Dim OldCover As System.Drawing.Image = PicBoxCoversCenaKolvo.Image
            If Not System.IO.File.Exists(imgPath) = True Then
                ' With no cover file the shared placeholder _noimg.png from the same folder is
                ' shown.
                PicBoxCoversCenaKolvo.Image = System.Drawing.Image.FromFile(FlPthCover & "_noimg.png")
            Else
                ' The inner Else is reached only if the file disappears between the two Exists
                ' checks.
                If System.IO.File.Exists(imgPath) = True Then
                    ' The decoded image is copied into a new Bitmap because an image from
                    ' Image.FromStream needs its stream for its whole life; the copy lets the
                    ' stream close at once and leaves the cover file unlocked.
                    Dim fs As New System.IO.FileStream(imgPath, IO.FileMode.Open, IO.FileAccess.Read)
                    Using StreamImg As System.Drawing.Image = System.Drawing.Image.FromStream(fs)
                        PicBoxCoversCenaKolvo.Image = New System.Drawing.Bitmap(StreamImg)
                    End Using
                    fs.Close()
                Else
                    PicBoxCoversCenaKolvo.Image = System.Drawing.Image.FromFile(FlPthCover & "_noimg.png")
                End If
            End If
            If OldCover IsNot Nothing Then OldCover.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Loads the second tab with every batch, with no filter on handed-out or written-off copies,
    ''' in the same title, class and batch order as the first tab. Columns come back as 0 id, 1
    ''' fpuid, 2 numlocal, 3 title, 4 klass, 5 autor, 6 inoutfpu, 7 kuplen, 8 actual, 9
    ''' registration, 10 moreparty, 11 izdan, 12 number. Error handling matches ProcTabCenaKolvo and
    ''' returns before the grid is rebound.
    ''' </summary>
    Sub ProcTabProchee()
        '  --------  розносим по вкладке №2  ------  Прочие сведения, кроме Цены и Количества ------
        Dim sql_cmdProchee As New OleDbCommand("SELECT [SchoolBook].[id]," & _
                                "[SchoolBook].[fpuid]," & _
                                "[SchoolBook].[numlocal]," & _
                                "[FPU].[title]," & _
                                "[FPU].[klass]," & _
                                "[FPU].[autor]," & _
                                "[FPU].[inoutfpu]," & _
                                "[SchoolBook].[kuplen]," & _
                                "[SchoolBook].[actual]," & _
                                "[SchoolBook].[registration]," & _
                                "[SchoolBook].[moreparty]," & _
                                "[SchoolBook].[izdan]," & _
                                "[FPU].[number]" & _
                             " FROM ([SchoolBook]" & _
                             " INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id])" & _
                             " ORDER BY [FPU].[title]," & _
                             "[FPU].[klass]," & _
                             "[SchoolBook].[moreparty]", LclConStr)

        DA_Prochee = New OleDbDataAdapter(sql_cmdProchee)
        DT_Prochee = New DataTable
        Try
            DA_Prochee.Fill(DT_Prochee)
        Catch ex As Exception
            If LclConStr.State = ConnectionState.Open Then
                LclConStr.Close()
            End If
            If LogEnabled = True Then
                Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  Произошла ошибка при попытке получения сведений о выбранном учебнике." & Strings.Left(ex.ToString, 250), 48, "Школьная БИБЛИОТЕКА")
                End Using
            End If
            MsgBox("Произошла ошибка при попытке получения сведений о выбранном учебнике." & vbNewLine & vbNewLine & Strings.Left(ex.ToString, 150), MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End Try

        DGVProchee.DataSource = DT_Prochee
        Application.DoEvents()

        ' An empty table disables every box on both tabs, the same set ProcTabCenaKolvo disables.
        If DT_Prochee.Rows.Count <= 0 Then
            MsgBox("Нет учебников, доступных для редактирования...", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            BttOk.Enabled = False
            TxBoxIzdan.Enabled = False
            CmBoxFPU.Enabled = False
            DtTime.Enabled = False
            TxBoxActualnost.Enabled = False
            CmBoxKlass.Enabled = False
            TxBoxSumm.Enabled = False
            TxBoxKolvo.Enabled = False
            TxBoxOsnovanieUcheta.Enabled = False
            TxBoxCatalogNum.Enabled = False
        Else
            ' Rows here enable tab 2's boxes again, which an empty tab 1 disabled.
            BttOk.Enabled = True
            ' TxBoxSumm and TxBoxKolvo are not touched here, so their enabled state still follows
            ' the first tab's result.
            TxBoxIzdan.Enabled = True
            CmBoxFPU.Enabled = True
            DtTime.Enabled = True
            TxBoxActualnost.Enabled = True
            CmBoxKlass.Enabled = True
            TxBoxOsnovanieUcheta.Enabled = True
            TxBoxCatalogNum.Enabled = True
        End If

        '  убрать видимость лишних полей; назначить ширину полей; назначить заголовки на русском
        If DGVProchee.RowCount > 0 Then
            DGVProchee.CurrentCell = DGVProchee.Rows(0).Cells(3)
        End If
        ' Id, fpuid, numlocal, inoutfpu, kuplen, actual, registration, izdan and number are hidden
        ' but still read by index in SelectionChanged and BttOk_Click; only title, class, author
        ' and batch number are shown.
        DGVProchee.Columns(0).Visible = False
        DGVProchee.Columns(1).Visible = False
        DGVProchee.Columns(2).Visible = False
        DGVProchee.Columns(6).Visible = False
        DGVProchee.Columns(7).Visible = False
        DGVProchee.Columns(8).Visible = False
        DGVProchee.Columns(9).Visible = False
        DGVProchee.Columns(11).Visible = False
        DGVProchee.Columns(12).Visible = False

        DGVProchee.Columns(3).Width = 260
        DGVProchee.Columns(4).Width = 70
        DGVProchee.Columns(5).Width = 255
        DGVProchee.Columns(10).Width = 75

        DGVProchee.Columns(3).HeaderText = "Учебник"
        DGVProchee.Columns(4).HeaderText = "Кл."
        DGVProchee.Columns(5).HeaderText = "Автор(ы)"
        DGVProchee.Columns(10).HeaderText = "Прт.№"

        DGVProchee.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

    End Sub
    ''' <summary>
    ''' Copies the current row of the second tab into its boxes, then derives the v fields from the
    ''' boxes rather than from the cells, so they hold what BttOk_Click would read back. The cover
    ''' is loaded the same way as on the first tab, into the second tab's PictureBox.
    ''' </summary>
    Private Sub DGVProchee_SelectionChanged(sender As Object, e As EventArgs) Handles DGVProchee.SelectionChanged
        If DGVProchee.CurrentRow Is Nothing Then
        Else
            TxBoxCatalogNum.Text = DGVProchee.CurrentRow.Cells(2).Value
            CmBoxKlass.Text = DGVProchee.CurrentRow.Cells(4).Value
            ' The FPU flag is shown as the combo box text "ДА" for True and "НЕТ" for False, and
            ' read back from that text below.
            If DGVProchee.CurrentRow.Cells(6).Value = False Then
                CmBoxFPU.Text = "НЕТ"
            Else
                CmBoxFPU.Text = "ДА"
            End If
            ' The purchase date must lie within the MinDate and MaxDate set in FormBooksEdit_Load
            ' for the picker to accept it.
            DtTime.Value = DGVProchee.CurrentRow.Cells(7).Value
            TxBoxActualnost.Text = DGVProchee.CurrentRow.Cells(8).Value
            TxBoxOsnovanieUcheta.Text = DGVProchee.CurrentRow.Cells(9).Value
            TxBoxIzdan.Text = DGVProchee.CurrentRow.Cells(11).Value
            ' заполняем переменные для последующей передачи в запрос редактирования
            vID = DGVProchee.CurrentRow.Cells(0).Value
            vIDfpu = DGVProchee.CurrentRow.Cells(1).Value
            ' The class is taken from the combo box's selected item, not its text, so it follows
            ' the list entry the combo box has selected.
            vKlass = CmBoxKlass.GetItemText(CmBoxKlass.SelectedItem)
            vNumLocal = TxBoxCatalogNum.Text
            vIZDAN = CInt(TxBoxIzdan.Text)
            ' Any text other than "ДА" counts as False.
            If CmBoxFPU.Text = "ДА" Then
                vFPU = True
            Else
                vFPU = False
            End If

            vKUPLEN = DtTime.Value
            vACTUAL = CInt(TxBoxActualnost.Text)
            vOSNOVANIEUCHETA = TxBoxOsnovanieUcheta.Text

            ' заполняем переменные для последующей передачи в запрос редактирования (конец)

            vNumFpu02 = DGVProchee.CurrentRow.Cells(12).Value

            ' Same path rule as on the first tab: the FPU number without asterisks, plus ".jpg",
            ' under FlPthCover.
            Dim imgPath As String = Replace(FlPthCover & DGVProchee.CurrentRow.Cells(12).Value.ToString, "*", "") & ".jpg"
            ' Disposed only after the new cover is assigned, as on the first tab.
            Dim OldCover As System.Drawing.Image = PicBoxCoversProchee.Image
            If Not System.IO.File.Exists(imgPath) = True Then
                PicBoxCoversProchee.Image = System.Drawing.Image.FromFile(FlPthCover & "_noimg.png")
            Else
                If System.IO.File.Exists(imgPath) = True Then
                    Dim fs As New System.IO.FileStream(imgPath, IO.FileMode.Open, IO.FileAccess.Read)
                    Using StreamImg As System.Drawing.Image = System.Drawing.Image.FromStream(fs)
                        PicBoxCoversProchee.Image = New System.Drawing.Bitmap(StreamImg)
                    End Using
                    fs.Close()
                Else
                    PicBoxCoversProchee.Image = System.Drawing.Image.FromFile(FlPthCover & "_noimg.png")
                End If
            End If
            If OldCover IsNot Nothing Then OldCover.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' The hint is set only when the grid has rows, so the no-books text set in FormBooksEdit_Shown
    ''' stays for an empty grid.
    ''' </summary>
    Private Sub DGVCenaKolvo_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGVCenaKolvo.MouseMove
        If Me.DGVCenaKolvo.RowCount > 0 Then
            LblBlitsHelp.Text = "ВЫБЕРИТЕ УЧЕБНИК И ИСПРАВЬТЕ НУЖНЫЕ СВЕДЕНИЯ"
        End If
    End Sub
    ''' <summary>
    ''' Same rule as the first tab's grid: an empty grid leaves the current hint alone.
    ''' </summary>
    Private Sub DGVProchee_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGVProchee.MouseMove
        If Me.DGVProchee.RowCount > 0 Then
            LblBlitsHelp.Text = "ВЫБЕРИТЕ УЧЕБНИК И ИСПРАВЬТЕ НУЖНЫЕ СВЕДЕНИЯ"
        End If
    End Sub
    ''' <summary>
    ''' Logs the unload when logging is on, clears FormBooksEditOpen, then re-enables FormGeneral
    ''' and brings it forward before this form is disposed.
    ''' </summary>
    Private Sub FormBooksEdit_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If LogEnabled = True Then
            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  FormBooksEdit unLoad - ok.")
            End Using
        End If
        FormBooksEditOpen = False
        FormGeneral.Enabled = True
        FormGeneral.Activate()
        ' выгрузка объектов формы
        Me.Dispose()
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Loading here rather than in Load means the form is already on screen when ProcTabCenaKolvo
    ''' shows a message box; the second tab is loaded later, by TabControl1_SelectedIndexChanged.
    ''' </summary>
    Private Sub FormBooksEdit_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ProcTabCenaKolvo()
        If DGVCenaKolvo.RowCount = 0 Then
            LblBlitsHelp.Text = "НЕТ НИ ОДНОГО УЧЕБНИКА, ДОСТУПНОГО ДЛЯ РЕДАКТИРОВАНИЯ"
        End If
    End Sub
    ''' <summary>
    ''' Runs before Shown, so the picker's range is in place before any SelectionChanged assigns
    ''' DtTime.Value. MaxDate of today keeps purchase dates out of the future; MinDate is set from a
    ''' string that VB converts by the current culture's date format.
    ''' </summary>
    Private Sub FormBooksEdit_Load(sender As Object, e As EventArgs) Handles Me.Load

        FormBooksEditOpen = True
        DtTime.MaxDate = Today()
        DtTime.MinDate = "01.01.2008"
        If LogEnabled = True Then
            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(vbCrLf & TimeString & "  FormBooksEdit Load - ok.")
            End Using
        End If
    End Sub


#Region "Validations of Entry Values: _KeyPress _GotFocus _LostFocus"
    ''' <summary>
    ''' Only digits and backspace (character code 8) reach the box; every other key is swallowed.
    ''' </summary>
    Private Sub TxBoxIzdan_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxBoxIzdan.KeyPress
        If IsNumeric(e.KeyChar) = False And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub
    Private Sub TxBoxIzdan_GotFocus(sender As Object, e As EventArgs) Handles TxBoxIzdan.GotFocus
        TxBoxIzdan.BackColor = Color.LemonChiffon
        LblBlitsHelp.Text = "УКАЖИТЕ ГОД ИЗАНИЯ УЧЕБНИКА (ЧЕТЫРЕХЗНАЧНОЕ ЧИСЛО)."
    End Sub
    ''' <summary>
    ''' Checks run in order: empty keeps focus without clearing; fewer than four characters clears;
    ''' a year above the current one clears; a year below 2010 clears. For example "209" fails on
    ''' length, "2009" passes length and fails the 2010 limit. Calling Focus here returns the caret
    ''' to the box, so the user cannot leave it with a rejected value.
    ''' </summary>
    Private Sub TxBoxIzdan_LostFocus(sender As Object, e As EventArgs) Handles TxBoxIzdan.LostFocus
        TxBoxIzdan.BackColor = SystemColors.Window
        If TxBoxIzdan.Text = "" Then
            TxBoxIzdan.BackColor = Color.MistyRose
            MsgBox("Год издания учебника не указан!", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            TxBoxIzdan.Focus()
        ElseIf TxBoxIzdan.TextLength < 4 Then
            TxBoxIzdan.BackColor = Color.MistyRose
            MsgBox("Год издания учебника указан с ошибкой!", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            TxBoxIzdan.Text = ""
            TxBoxIzdan.Focus()
        ElseIf CDbl(TxBoxIzdan.Text) > Year(Today) Then
            TxBoxIzdan.BackColor = Color.MistyRose
            MsgBox("Год издания учебника не может превысить текущий!", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            TxBoxIzdan.Text = ""
            TxBoxIzdan.Focus()
        ElseIf CDbl(TxBoxIzdan.Text) < 2010 Then
            TxBoxIzdan.BackColor = Color.MistyRose
            MsgBox("Ограничение: Год издания учебника не может быть меньше 2010г!", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            TxBoxIzdan.Text = ""
            TxBoxIzdan.Focus()
        Else
            LblBlitsHelp.Text = "БЛИЦ-СПРАВКА"
        End If
    End Sub

    Private Sub CmBoxFPU_GotFocus(sender As Object, e As EventArgs) Handles CmBoxFPU.GotFocus
        CmBoxFPU.BackColor = Color.LemonChiffon
        LblBlitsHelp.Text = "УКАЖИТЕ - СОСТОИТ ЛИ ДАННЫЙ УЧЕБНИК В ФПУ"
    End Sub
    ''' <summary>
    ''' Only resets the colour and the hint; the choice itself is not checked.
    ''' </summary>
    Private Sub CmBoxFPU_LostFocus(sender As Object, e As EventArgs) Handles CmBoxFPU.LostFocus
        CmBoxFPU.BackColor = SystemColors.Window
        LblBlitsHelp.Text = "БЛИЦ-СПРАВКА"
    End Sub

    ''' <summary>
    ''' Same key filter as the year box: digits and backspace only.
    ''' </summary>
    Private Sub TxBoxActualnost_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxBoxActualnost.KeyPress
        If IsNumeric(e.KeyChar) = False And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub
    Private Sub TxBoxActualnost_GotFocus(sender As Object, e As EventArgs) Handles TxBoxActualnost.GotFocus
        TxBoxActualnost.BackColor = Color.LemonChiffon
        LblBlitsHelp.Text = "УКАЖИТЕ СРОК ЭКСПЛУАТАЦИИ УЧЕБНИКА (ЦИФРА ИЗ ДИАПАЗОНА 1-9)"
    End Sub
    ''' <summary>
    ''' Rejects empty text, and any all-zero value such as "00" since CDbl turns it into 0; any
    ''' other number passes whatever its size.
    ''' </summary>
    Private Sub TxBoxActualnost_LostFocus(sender As Object, e As EventArgs) Handles TxBoxActualnost.LostFocus
        TxBoxActualnost.BackColor = SystemColors.Window
        If TxBoxActualnost.Text = "" Then
            TxBoxActualnost.BackColor = Color.MistyRose
            MsgBox("Срок актуальности учебника не указан!", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            TxBoxActualnost.Focus()
        ElseIf CDbl(TxBoxActualnost.Text) = 0 Then
            TxBoxActualnost.BackColor = Color.MistyRose
            MsgBox("Срок актуальности учебника не может иметь нулевое значение!", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            TxBoxActualnost.Text = ""
            TxBoxActualnost.Focus()
        Else
            LblBlitsHelp.Text = "БЛИЦ-СПРАВКА"
        End If
    End Sub

    ''' <summary>
    ''' Lets digits, the comma and backspace through, so the cost can carry one decimal comma.
    ''' </summary>
    Private Sub TxBoxSumm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxBoxSumm.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> "," And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub
    Private Sub TxBoxSumm_GotFocus(sender As Object, e As EventArgs) Handles TxBoxSumm.GotFocus
        TxBoxSumm.BackColor = Color.LemonChiffon
        LblBlitsHelp.Text = "УКАЖИТЕ СТОИМОСТЬ ПАРТИИ (ЦИФРЫ + ЗАПЯТАЯ + ДВЕ ЦИФРЫ)"
    End Sub
    ''' <summary>
    ''' Counts commas to judge the cost. More than one clears the box; none appends ",00", so "150"
    ''' becomes "150,00"; one comma must stand third from the end, so "150,50" passes while "150,5"
    ''' keeps its text and is flagged, since its last three characters are "0,5". BttOk_Click passes
    ''' this text to CDec, which parses by the current culture's decimal separator.
    ''' </summary>
    Private Sub TxBoxSumm_LostFocus(sender As Object, e As EventArgs) Handles TxBoxSumm.LostFocus
        TxBoxSumm.BackColor = SystemColors.Window
        Dim CommaCount As Integer = 0
        Dim vSumm00 As String
        If TxBoxSumm.Text = "" Then
            TxBoxSumm.BackColor = Color.MistyRose
            MsgBox("Стоимость учебника не указана!", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            TxBoxSumm.Focus()
        Else
            For i = 1 To TxBoxSumm.TextLength
                If Mid(TxBoxSumm.Text, i, 1) = "," Then
                    CommaCount = CommaCount + 1
                End If
            Next
            If CommaCount > 1 Then
                TxBoxSumm.BackColor = Color.MistyRose
                MsgBox("Слишком много разделителей в значении СТОИМОСТИ!", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                TxBoxSumm.Text = ""
                TxBoxSumm.Focus()
            ElseIf CommaCount = 0 Then
                TxBoxSumm.Text = TxBoxSumm.Text & ",00"
            Else
                vSumm00 = Strings.Right(TxBoxSumm.Text, 3)
                If Strings.Left(vSumm00, 1) <> "," Then
                    TxBoxSumm.BackColor = Color.MistyRose
                    TxBoxSumm.Focus()
                    MsgBox("Проверьте правильность ввода копеек в значении стоимости партии!", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                Else
                    LblBlitsHelp.Text = "БЛИЦ-СПРАВКА"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Digits and backspace only, so the count is always a whole number.
    ''' </summary>
    Private Sub TxBoxKolvo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxBoxKolvo.KeyPress
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub
    Private Sub TxBoxKolvo_GotFocus(sender As Object, e As EventArgs) Handles TxBoxKolvo.GotFocus
        TxBoxKolvo.BackColor = Color.LemonChiffon
        LblBlitsHelp.Text = "УКАЖИТЕ КОЛИЧЕСТВО ЭКЗЕМПЛЯРОВ В ВЫБРАННОЙ ПАРТИИ (ТОЛЬКО ЦИФРЫ)"
    End Sub
    ''' <summary>
    ''' Zero is checked before empty: "0" or "000" clears the box and refocuses, while an empty box
    ''' keeps focus without clearing.
    ''' </summary>
    Private Sub TxBoxKolvo_LostFocus(sender As Object, e As EventArgs) Handles TxBoxKolvo.LostFocus
        TxBoxKolvo.BackColor = SystemColors.Window
        If TxBoxKolvo.Text <> "" AndAlso CDbl(TxBoxKolvo.Text) = 0 Then
            TxBoxKolvo.BackColor = Color.MistyRose
            MsgBox("Количество учебников не может быть нулевым!", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            TxBoxKolvo.Text = ""
            TxBoxKolvo.Focus()
        ElseIf TxBoxKolvo.Text = "" Then
            TxBoxKolvo.BackColor = Color.MistyRose
            MsgBox("Количество учебников не указано!", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            TxBoxKolvo.Focus()
        End If
        LblBlitsHelp.Text = "БЛИЦ-СПРАВКА"
    End Sub

    Private Sub DtTime_GotFocus(sender As Object, e As EventArgs) Handles DtTime.GotFocus
        LblBlitsHelp.Text = "ВЫБЕРИТЕ ДАТУ ПРИОБРЕТЕНИЯ УЧЕБНИКА. ДИАПАЗОН ДАТ ОГРАНИЧЕН"
    End Sub

#End Region

    ''' <summary>
    ''' Closing raises FormClosed, which re-enables FormGeneral and disposes this form.
    ''' </summary>
    Private Sub BttESC_Click(sender As Object, e As EventArgs) Handles BttESC.Click
        Close()
    End Sub
    ''' <summary>
    ''' Same path as the escape button.
    ''' </summary>
    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Uses the grid of the active tab; with no current row there is nothing to edit and it
    ''' returns. Each branch reads the boxes into the v fields, asks for confirmation, writes only
    ''' on Yes and then reloads its own tab, which moves the selection back to row 0. Every step is
    ''' logged when LogEnabled is on.
    ''' </summary>
    Private Sub BttOk_Click(sender As Object, e As EventArgs) Handles BttOk.Click
        If If(TabControl1.SelectedIndex = 0, DGVCenaKolvo, DGVProchee).CurrentRow Is Nothing Then
            Exit Sub
        Else
            ' редактируем сведения на вкладке №1  -   Цена и количество учебников в партии
            Select Case TabControl1.SelectedIndex

                Case 0
                    ' The ids are read again from the first tab's grid, since a selection change
                    ' on the second tab may have overwritten vID and vIDfpu.
                    vID = DGVCenaKolvo.CurrentRow.Cells(0).Value
                    vIDfpu = DGVCenaKolvo.CurrentRow.Cells(1).Value
                    vSUMM = CDec(TxBoxSumm.Text)
                    vKOLVO = CInt(TxBoxKolvo.Text)
                    ' The on-shelf count is the new batch count less the copies written off. Tab 1
                    ' lists only batches not handed out to classes, so no other copies are away.
                    Dim sql_cmd_Spisano As New OleDbCommand("SELECT [spisano] FROM [SchoolBook] WHERE [id]=?", LclConStr)
                    sql_cmd_Spisano.Parameters.AddWithValue("@id", vID)
                    ' ExecuteScalar needs an open connection; it is closed straight after so the
                    ' Open before the UPDATE below does not meet an open connection.
                    LclConStr.Open()
                    ' For example, a new count of 30 with 2 copies written off gives 28 on the
                    ' shelf.
                    vSKLAD = vKOLVO - CInt(sql_cmd_Spisano.ExecuteScalar())
                    LclConStr.Close()
                    ' Per-copy price: a batch cost of 4500 with 30 copies gives 150.
                    vSTOIMOST = vSUMM / vKOLVO

                    If LogEnabled = True Then
                        Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Запрос на подтверждение исправления сведений о выбранном учебнике...")
                        End Using
                    End If

                    Dim chancel As MsgBoxResult = MsgBox("Будут внесены изменения в запись об учебнике:" & vbNewLine & DGVCenaKolvo.CurrentRow.Cells(2).Value & vbNewLine & DGVCenaKolvo.CurrentRow.Cells(3).Value & " кл." & vbNewLine & DGVCenaKolvo.CurrentRow.Cells(4).Value & vbNewLine & vbNewLine & "ИЗМЕНИТЬ ДАННЫЕ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
                    ' Any answer other than Yes only logs the refusal, leaving the database
                    ' untouched.
                    If chancel = MsgBoxResult.Yes Then
                        If LogEnabled = True Then
                            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                sw.WriteLine(TimeString & "  Получено согласие. Исправляем.")
                            End Using
                        End If
                        ' Writes the per-copy price, batch cost, copy count and shelf count to the
                        ' one SchoolBook row chosen by vID.
                        Dim sql_cmd_EditCenaKolvo As New OleDbCommand("UPDATE [SchoolBook] SET [rate]='" & vSTOIMOST & "',[summ]='" & vSUMM & "',[kolvo]=" & vKOLVO & ",[sklad]=" & vSKLAD & " WHERE [SchoolBook].[id]=" & vID, LclConStr)

                        Try
                            LclConStr.Open()
                            sql_cmd_EditCenaKolvo.ExecuteNonQuery()
                            LclConStr.Close()
                            If LogEnabled = True Then
                                Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                    sw.WriteLine(TimeString & "  Сведения о выбранном учебнике (" & DGVCenaKolvo.CurrentRow.Cells(2).Value & ") успешно исправлены.")
                                End Using
                            End If
                            MsgBox("Сведения об учебнике:" & vbNewLine & DGVCenaKolvo.CurrentRow.Cells(2).Value & vbNewLine & DGVCenaKolvo.CurrentRow.Cells(3).Value & " кл." & vbNewLine & DGVCenaKolvo.CurrentRow.Cells(4).Value & vbNewLine & vbNewLine & "успешно изменены.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        Catch ex As Exception
                            If LclConStr.State = ConnectionState.Open Then
                                LclConStr.Close()
                            End If
                            If LogEnabled = True Then
                                Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                    sw.WriteLine(TimeString & "  Произошла ошибка при попытке исправления сведений о выбранном учебнике." & Strings.Left(ex.ToString, 200), 48, "Школьная БИБЛИОТЕКА")
                                End Using
                            End If
                            MsgBox("Произошла ошибка при попытке исправления сведений о выбранном учебнике." & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                            Exit Sub
                        End Try
                        ' The reload reapplies the tab's filter, so a batch whose new count equals
                        ' its written-off copies, such as 2 with 2 written off, no longer appears.
                        ProcTabCenaKolvo()
                    Else
                        If LogEnabled = True Then
                            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                sw.WriteLine(TimeString & "  Получен отказ.")
                            End Using
                        End If
                    End If

                ' редактируем сведения на вкладке №2  -  Прочие сведения
                Case 1
                    ' заполняем переменные для последующей передачи в запрос редактирования
                    vID = DGVProchee.CurrentRow.Cells(0).Value
                    ' As on the first tab, the ids come from this tab's own grid rather than from
                    ' whatever selection ran last.
                    vIDfpu = DGVProchee.CurrentRow.Cells(1).Value
                    vKlass = CmBoxKlass.GetItemText(CmBoxKlass.SelectedItem)
                    vNumLocal = TxBoxCatalogNum.Text
                    vIZDAN = CInt(TxBoxIzdan.Text)
                    If CmBoxFPU.Text = "ДА" Then
                        vFPU = True
                    Else
                        vFPU = False
                    End If

                    vKUPLEN = DtTime.Value
                    vACTUAL = CInt(TxBoxActualnost.Text)
                    vOSNOVANIEUCHETA = TxBoxOsnovanieUcheta.Text
                    ' заполняем переменные для последующей передачи в запрос редактирования (конец)

                    If LogEnabled = True Then
                        Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Запрос на подтверждение исправления сведений о выбранном учебнике...")
                        End Using
                    End If

                    Dim chancel As MsgBoxResult = MsgBox("Будут внесены изменения в запись об учебнике:" & vbNewLine & DGVProchee.CurrentRow.Cells(3).Value & vbNewLine & DGVProchee.CurrentRow.Cells(4).Value & " кл." & vbNewLine & DGVProchee.CurrentRow.Cells(5).Value & vbNewLine & vbNewLine & "ИЗМЕНИТЬ ДАННЫЕ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
                    If chancel = MsgBoxResult.Yes Then
                        If LogEnabled = True Then
                            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                sw.WriteLine(TimeString & "  Получено согласие. Исправляем.")
                            End Using
                        End If
                        ' The batch's own fields go to the SchoolBook row, while the class and the
                        ' FPU flag go to the shared FPU row below.
                        Dim sql_cmd_EditSchoolBook As New OleDbCommand("UPDATE [SchoolBook] SET [numlocal]=?,[izdan]=" & vIZDAN & ",[kuplen]='" & vKUPLEN & "',[actual]=" & vACTUAL & ",[registration]=? WHERE [SchoolBook].[id]=" & vID, LclConStr)
                        ' OleDb binds ? markers by position, not by name, so numlocal must be
                        ' added before registration to match their order in the SQL.
                        sql_cmd_EditSchoolBook.Parameters.AddWithValue("@numlocal", vNumLocal)
                        sql_cmd_EditSchoolBook.Parameters.AddWithValue("@registration", vOSNOVANIEUCHETA)
                        ' The FPU row is shared by every SchoolBook batch with the same fpuid, so
                        ' a change of class or FPU flag shows on all of that title's batches.
                        Dim sql_cmd_EditFPU As New OleDbCommand("UPDATE [FPU] SET [klass]=?,[inoutfpu]=" & vFPU & " WHERE [FPU].[id]=" & vIDfpu, LclConStr)
                        sql_cmd_EditFPU.Parameters.AddWithValue("@klass", vKlass)
                        Try
                            ' Both updates run on one opening of the connection, SchoolBook first
                            ' and FPU second.
                            LclConStr.Open()
                            sql_cmd_EditSchoolBook.ExecuteNonQuery()
                            sql_cmd_EditFPU.ExecuteNonQuery()
                            LclConStr.Close()
                            If LogEnabled = True Then
                                Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                    sw.WriteLine(TimeString & "  Сведения о выбранном учебнике (" & DGVProchee.CurrentRow.Cells(3).Value & ") успешно исправлены.")
                                End Using
                            End If
                            MsgBox("Сведения об учебнике:" & vbNewLine & DGVProchee.CurrentRow.Cells(3).Value & vbNewLine & DGVProchee.CurrentRow.Cells(4).Value & " кл." & vbNewLine & DGVProchee.CurrentRow.Cells(5).Value & vbNewLine & vbNewLine & "успешно изменены.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        Catch ex As Exception
                            If LclConStr.State = ConnectionState.Open Then
                                LclConStr.Close()
                            End If
                            If LogEnabled = True Then
                                Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                    sw.WriteLine(TimeString & "  Произошла ошибка при попытке исправления сведений о выбранном учебнике." & Strings.Left(ex.ToString, 200), 64, "Школьная БИБЛИОТЕКА")
                                End Using
                            End If
                            MsgBox("Произошла ошибка при попытке исправления сведений о выбранном учебнике." & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                            Exit Sub
                        End Try
                        ' Reloads the second tab so the grid shows the new class and the other
                        ' edited values.
                        ProcTabProchee()
                    Else
                        If LogEnabled = True Then
                            Using sw As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                sw.WriteLine(TimeString & "  Получен отказ.")
                            End Using
                        End If
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Builds the cover path the same way as SelectionChanged and hands it to the zoom window
    ''' through ImgZoomCvr, disabling this form while that window is shown; the .jpg path is passed
    ''' even when only the placeholder is on screen.
    ''' </summary>
    Private Sub PicBoxCoversCenaKolvo_Click(sender As Object, e As EventArgs) Handles PicBoxCoversCenaKolvo.Click
        ImgZoomCvr = FlPthCover & Replace(vNumFpu01, "*", "") & ".jpg"
        Me.Enabled = False
        FormIMGZoom.Show()
        FormIMGZoom.Activate()
    End Sub

    ''' <summary>
    ''' Same as the first tab's cover, using the second tab's FPU number.
    ''' </summary>
    Private Sub PicBoxCoversProchee_Click(sender As Object, e As EventArgs) Handles PicBoxCoversProchee.Click
        ImgZoomCvr = FlPthCover & Replace(vNumFpu02, "*", "") & ".jpg"
        Me.Enabled = False
        FormIMGZoom.Show()
        FormIMGZoom.Activate()
    End Sub

    ''' <summary>
    ''' The second tab is loaded only the first time it is selected; DgvProcheeFilling then blocks
    ''' any further load from here.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 1 And DgvProcheeFilling = False Then
            DgvProcheeFilling = True
            ProcTabProchee()
        End If
    End Sub

    Private Sub DGVProchee_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVProchee.CellContentClick

    End Sub
End Class
