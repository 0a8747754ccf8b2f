Option Explicit On

Imports System.Drawing
Imports System.IO
Imports System.Data.OleDb
Public Class FormBooksAdd

    ' ПЕРЕМЕЩЕНИЕ ФОРМЫ ЗА КРАЙ ЭКРАНА ЛЮБОЙ СТОРОНЫ

    Private Sub Me_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' &HA1 is WM_NCLBUTTONDOWN and 2 is HTCAPTION. The form reports a press on its caption, so
        ' Windows drags the window from any point of the client area. Capture is released so the
        ' system move loop gets the mouse.
        If e.Button = MouseButtons.Left Then
            Me.WndProc(Message.Create(Me.Handle, &HA1, 2, 0))
            Me.Capture = False
        End If
    End Sub


    Dim AutoAdd As Boolean
    Dim DateNow As Date
    Dim Price As Decimal
    ''' <summary>
    ''' Batch number for this fpuid, 1 for the first batch.
    ''' </summary>
    Dim vMoreParty As Integer

    '
    ' РАБОТА ПРИ ЗАКРЫТИИ ФОРМЫ
    '
    '-----------------------------------
    Private Sub FormBooksAdd_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim Cover1 As Image = PicBoxCover1.Image
        Dim Cover2 As Image = PicBoxCover2.Image
        PicBoxCover1.Image = Nothing
        PicBoxCover2.Image = Nothing
        If Cover1 IsNot Nothing Then Cover1.Dispose()
        If Cover2 IsNot Nothing Then Cover2.Dispose()
        ' ПРИ ВЫЗОВЕ ИЗ КАРТОЧКИ УЧЕБНИКА ОТКРЫВАЕМ ПРЕДЫДУЩЕЕ ОКНО И ЗАКРЫВАЕМ ТЕКУЩЕЕ
        If FormBooksCardOpen = True Then
            ' Callers are checked in the order card, FPU list, exchange form. Only the first flag
            ' that is set decides which window gets control back.
            If LogEnabled = True Then
                Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFile.WriteLine(TimeString & "  FormBooksAdd unLoad - Ok.")
                End Using
            End If
            FormGeneral.ProcOpenFormUchCard()
            FormBooksCardOpen = False
            Me.Dispose()
            GC.Collect()
        ElseIf FormFpuOpen = True Then
            If LogEnabled = True Then
                Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFile.WriteLine(TimeString & "  FormBooksAdd unLoad - Ok.")
                End Using
            End If
            FormFPU.Enabled = True
            FormFPU.Focus()
            Me.Dispose()
            GC.Collect()
        ElseIf FormBooksObmenOpen = True Then
            If LogEnabled = True Then
                Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFile.WriteLine(TimeString & "  FormBooksAdd unLoad - Ok.")
                End Using
            End If
            FormBooksObmen.Enabled = True
            FormBooksObmen.Focus()
            Me.Dispose()
            GC.Collect()
        Else
            ' ДЛЯ ОБЕПЕЧЕНИЯ УДОБСТВА И ПОВЫШЕНИЯ ЭФФЕКТИВНОСТИ РАБОТЫ ПРИ ПОВТОРНОМ ВВОДЕ УЧЕБНИКОВ
            ' ДОЛЖНЫ ПРИСУТСТВОВАТЬ ВОЗМОЖНОСТИ ОТКРЫТЫЕ ФОРМ НАХОДИТЬСЯ В АКТИВНОМ СОСТОЯНИИ
            If FormFpuOpen = False And FormBooksCardOpen = False And FormBooksObmenOpen = False Then
                If LogEnabled = True Then
                    Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFile.WriteLine(TimeString & "  FormBooksAdd unLoad - Ok.")
                    End Using
                End If
                FormGeneral.Enabled = True
                FormGeneral.Focus()
            ElseIf LogEnabled = True Then
                Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFile.WriteLine(TimeString & "  FormBooksAdd unLoad - Ok.")
                End Using
            End If
            ' Only this branch clears FormBooksAddOpen.
            FormBooksAddOpen = False
            Me.Dispose()
            GC.Collect()
        End If
    End Sub                          'Если форма открылась из карточки учебника - открываем ее и закрываем текущее окно


    '
    ' РАБОТА ПРИ ЗАГРУЗКЕ ФОРМЫ
    '
    '----------------------------------
    Private Sub FormBooksAdd_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        FormBooksAddOpen = True
        If LogEnabled = True Then
            Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFile.WriteLine(vbCrLf & TimeString & "  FormBooksAdd Load - Ok.")
            End Using
        End If

        ' Lets the form paint before the database queries below block the UI thread.
        System.Windows.Forms.Application.DoEvents()


        ' Определяем тип вносимых данных и настраиваем форму под них
        If ObmenState = True Then
            If LogEnabled = True Then
                Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFile.WriteLine(TimeString & "  Создание карточки учебника, принятого из обменного фонда...")
                End Using
            End If

            LblNameForm.BackColor = System.Drawing.Color.Coral
            LblNameForm.Text = "Создание карточки учебника, принятого из обменного фонда"

            CmBoxYearPublish.Text = CStr(Now.Year)

            FormAddBooksLabel7.Text = "Принят"                                                      'Подпись к полю "Куплен" меняем на "Принят"

            TxBoxDocs.ReadOnly = True
            ' Now.Date is turned into text by the current culture.
            TxBoxDocs.Text = "Принят из обменного фонда " & Now.Date & ". Владелец: " & FormBooksObmen.TxtBoxOrgDonorName.Text & "."
            TxBoxDocs2.Text = "Принят из обменного фонда " & Now.Date & ". Владелец: " & FormBooksObmen.TxtBoxOrgDonorName.Text & "."

            TxBoxKolvo.ReadOnly = True
            ' The number of copies comes from the exchange form and cannot be edited here.
            TxBoxKolvo.Text = CStr(FormBooksObmen.NumUpDwnImport.Value)
            TxBoxKolvo2.Text = CStr(FormBooksObmen.NumUpDwnImport.Value)

            TxBoxPrice.ReadOnly = True
            ' Exchange batches cost nothing, get a fixed service life of 5 and the catalogue
            ' number "Обмен". These fields are made read-only above and below.
            TxBoxPrice.Text = "0"
            TxBoxSumm2.Text = "0"

            TxBoxLifeTime.ReadOnly = True
            TxBoxLifeTime.Text = "5"
            TxBoxActual2.Text = "5"

            TxBoxKatalog.ReadOnly = True
            TxBoxKatalog.Text = "Обмен"
            LblKatalog.Text = "Обмен"

            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Application.DoEvents()

        Else
            If LogEnabled = True Then
                Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFile.WriteLine(TimeString & "  Создание карточки купленного учебника...")
                End Using
            End If
        End If

        System.Windows.Forms.Application.DoEvents()                                                       'Обеспечиваем отзывчивость интерфейса для пользователя


        ' MaxDate is set before Value because the designer caps the picker at the end of 2025, and
        ' assigning today's date first would throw once today is past that cap. MinDate, ten years
        ' back, comes last so the value already set stays inside the range.
        DtTimPicker.MaxDate = Today
        DtTimPicker.Value = Today
        DtTimPicker.MinDate = Today.AddYears(-10)
        ' DateNow keeps the moment of loading, and BttOK refuses a purchase date after it.
        DateNow = Now


        TxBoxUchbnk.Text = FrmFpuTitl
        TxBoxUchbn2.Text = FrmFpuTitl

        ' Загружаем учебный предмет из БД

        Dim PredmDB As New OleDbCommand("SELECT [predmet] FROM [UchPredmet] WHERE [UchPredmet].[id]=" & FrmFpuPrdmID, LclConStr)
        Dim PredmDBadapt As New OleDbDataAdapter(PredmDB)
        Dim PredmDBtbl As New DataTable
        PredmDBadapt.Fill(PredmDBtbl)
        ' With no row for FrmFpuPrdmID, row 0 does not exist and Load throws. A DBNull value fails
        ' in CStr as well.
        TxBoxPredmet.Text = CStr(PredmDBtbl(0)(0))


        ' Загружаем предметную область из БД

        Dim OblastDB As New OleDbCommand("SELECT [oblast] FROM [UchOblast] WHERE [UchOblast].[id]=" & FrmFpuOblID, LclConStr)
        Dim OblastDBadapt As New OleDbDataAdapter(OblastDB)
        Dim OblastDBtbl As New DataTable
        OblastDBadapt.Fill(OblastDBtbl)
        ' Same rule for FrmFpuOblID.
        TxBoxOblast.Text = CStr(OblastDBtbl(0)(0))


        TxBoxKlass.Text = FrmFpuKlss
        TxBoxKlass2.Text = FrmFpuKlss

        TxBoxAutor.Text = FrmFpuAutr
        TxBoxAutor2.Text = FrmFpuAutr

        TxBoxIzdat.Text = FrmFpuIzdt
        TxBoxIzdat2.Text = FrmFpuIzdt

        ' Setting the list here does not fill TxBoxIzdan2 by itself, so it is copied below as
        ' well as in CmBoxYearPublish_LostFocus. BttOK refuses to continue while TxBoxIzdan2 is empty.
        CmBoxYearPublish.Text = CStr(Now.Year)
        TxBoxIzdan2.Text = CmBoxYearPublish.Text

        ' Проверяем наличие обложки учебника и загружаем ее в интерфейс программы
        If File.Exists(FlPthCover & Replace(FrmFpuNumb, "*", "") & ".jpg") = True Then
            ' Each picture box loads its own Bitmap, and Bitmap.FromFile keeps the file open for
            ' as long as the image lives. Asterisks are removed from FrmFpuNumb to form the file
            ' name.
            PicBoxCover1.Image = Bitmap.FromFile(FlPthCover & Replace(FrmFpuNumb, "*", "") & ".jpg")
            PicBoxCover2.Image = Bitmap.FromFile(FlPthCover & Replace(FrmFpuNumb, "*", "") & ".jpg")
        Else
            ' _noimg.png must exist in FlPthCover, otherwise FromFile throws and Load stops.
            PicBoxCover1.Image = Bitmap.FromFile(FlPthCover & "_noimg.png")
            PicBoxCover2.Image = Bitmap.FromFile(FlPthCover & "_noimg.png")
        End If

        ' Определяем состояние учебника в отношении перечня
        If FrmFpuSost = True Then
            ' Учебник входит в перечень
            LabelPerchenYES.Visible = True
            LabelPerchenNO.Visible = False
        Else
            LabelPerchenYES.Visible = False
            LabelPerchenNO.Visible = True
        End If

        ' Выводим ISBN в ярлык
        LblKatalog.Text = FrmFpuISBN


    End Sub


    Private Sub BttESC_Click(sender As System.Object, e As System.EventArgs) Handles BttESC.Click
        Me.Close()
    End Sub

    Private Sub BttClose_Click(sender As System.Object, e As System.EventArgs) Handles BttClose.Click
        ' BttClose is also the form's CancelButton, so Esc takes this same path through BttESC to
        ' Me.Close.
        BttESC.PerformClick()
    End Sub


    ' При получении фокуса - МЕНЯЕМ ЦВЕТ ПОЛЯ НА ЖЕЛТЫЙ
    Private Sub TxBoxAutor_GotFocus(sender As Object, e As System.EventArgs) Handles TxBoxAutor.GotFocus
        TxBoxAutor.BackColor = Color.FromArgb(255, 255, 192)
    End Sub

    Private Sub TxBoxAutor_LostFocus(sender As Object, e As EventArgs) Handles TxBoxAutor.LostFocus
        ' TxBoxAutor is read-only, so this only trims the loaded text and mirrors it to the
        ' summary.
        Dim CorrText As String = TxBoxAutor.Text          'При потере факуса удаляем пробелы вначале и в конце строки
        CorrText = Trim(CorrText)
        TxBoxAutor.Text = CorrText
        TxBoxAutor.BackColor = Color.FromKnownColor(KnownColor.Window)
        TxBoxAutor2.Text = CorrText
    End Sub


    ' При получении фокуса - МЕНЯЕМ ЦВЕТ ПОЛЯ НА ЖЕЛТЫЙ
    Private Sub TxBoxIzdat_GotFocus(sender As Object, e As System.EventArgs) Handles TxBoxIzdat.GotFocus
        TxBoxIzdat.BackColor = Color.FromArgb(255, 255, 192)
    End Sub


    Private Sub TxBoxIzdat_LostFocus(sender As Object, e As EventArgs) Handles TxBoxIzdat.LostFocus
        Dim CorrText As String = TxBoxIzdat.Text          'При потере факуса удаляем пробелы вначале и в конце строки
        CorrText = Trim(CorrText)
        TxBoxIzdat.Text = CorrText
        TxBoxIzdat.BackColor = Color.FromKnownColor(KnownColor.Window)
        TxBoxIzdat2.Text = CorrText
    End Sub


    ' При получении фокуса - МЕНЯЕМ ЦВЕТ ПОЛЯ НА ЖЕЛТЫЙ
    Private Sub DtTimPicker_GotFocus(sender As Object, e As System.EventArgs) Handles DtTimPicker.GotFocus
        DtTimPicker.CalendarTitleBackColor = Color.FromArgb(255, 255, 192)
    End Sub


    Private Sub DtTimPicker_LostFocus(sender As Object, e As System.EventArgs) Handles DtTimPicker.LostFocus
        DtTimPicker.BackColor = Color.FromKnownColor(KnownColor.Window)
        TxBoxKuplen2.Text = DtTimPicker.Text
    End Sub


    ' При получении фокуса - МЕНЯЕМ ЦВЕТ ПОЛЯ НА ЖЕЛТЫЙ
    Private Sub TxBoxPrice_GotFocus(sender As Object, e As System.EventArgs) Handles TxBoxPrice.GotFocus
        TxBoxPrice.BackColor = Color.FromArgb(255, 255, 192)
    End Sub


    Private Sub TxBoxPrice_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxBoxPrice.KeyPress
        ' Typing accepts only digits, the comma and Backspace (code 8). The comma is the only
        ' decimal separator accepted, so Convert.ToDecimal in BttOK depends on a culture that
        ' reads the comma as the decimal point.
        If Char.IsDigit(e.KeyChar) = False And e.KeyChar <> "," And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub


    Private Sub TxBoxPrice_LostFocus(sender As Object, e As EventArgs) Handles TxBoxPrice.LostFocus
        TxBoxPrice.BackColor = Color.FromKnownColor(KnownColor.Window)
        Dim CopName As String
        Dim Count As Integer = 0

        ' Проверки корректности введенных данных в поле СТОИМОСТИ
        If TxBoxPrice.Text = "" Then
            TxBoxPrice.BackColor = Color.MistyRose
            MsgBox("Стоимость учебника не указана!", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            TxBoxPrice.Focus()
        Else
            For i As Integer = 1 To TxBoxPrice.TextLength
                If Mid(TxBoxPrice.Text, i, 1) = "," Then
                    Count += 1
                End If
            Next
            If Count > 1 Then
                ' Корректировка дубликата запятой в СТОИМОСТИ
                TxBoxPrice.BackColor = Color.MistyRose
                MsgBox("Слишком много разделителей в значении СТОИМОСТИ!", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                ' More than one comma clears the whole field rather than guessing which one was
                ' meant.
                TxBoxPrice.Text = ""                                                        'Если допущена гораздо более серьезная ошибка, например введено дополнительное значение числа, корректировать ввод нет смысла - его нужно удалить и ввести заново. Но допустимая ошибка не более одной точки - допускается поставить ее в любом месте
                TxBoxPrice.Focus()
            Else
                If Count = 0 Then
                    ' A whole number gets kopecks appended: "150" becomes "150,00".
                    TxBoxPrice.Text = TxBoxPrice.Text & ",00"
                End If
                ' The last three characters must start with the comma, so exactly two kopeck
                ' digits are needed: "150,5" is refused and "150,50" passes. Only a passing value
                ' reaches TxBoxSumm2.
                CopName = Microsoft.VisualBasic.Right(TxBoxPrice.Text, 3)
                If Microsoft.VisualBasic.Left(CopName, 1) <> "," Then
                    TxBoxPrice.BackColor = Color.MistyRose
                    TxBoxPrice.Focus()
                    MsgBox("Проверьте правильность ввода копеек в значении СТОИМОСТИ!", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")

                Else
                    TxBoxSumm2.Text = TxBoxPrice.Text
                End If
            End If
        End If
    End Sub


    ' При получении фокуса - МЕНЯЕМ ЦВЕТ ПОЛЯ НА ЖЕЛТЫЙ
    Private Sub TxBoxKolvo_GotFocus(sender As Object, e As System.EventArgs) Handles TxBoxKolvo.GotFocus
        TxBoxKolvo.BackColor = Color.FromArgb(255, 255, 192)
    End Sub


    Private Sub TxBoxKolvo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxBoxKolvo.KeyPress
        ' Digits and Backspace only. With MaxLength 4 the count is at most 9999.
        If Char.IsDigit(e.KeyChar) = False And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub


    Private Sub TxBoxKolvo_LostFocus(sender As Object, e As EventArgs) Handles TxBoxKolvo.LostFocus
        Dim CorrText As String = TxBoxKolvo.Text
        TxBoxKolvo.BackColor = Color.FromKnownColor(KnownColor.Window)
        CorrText = Trim(CorrText)
        TxBoxKolvo.Text = CorrText
        TxBoxKolvo2.Text = CorrText
    End Sub


    ' При получении фокуса - МЕНЯЕМ ЦВЕТ ПОЛЯ НА ЖЕЛТЫЙ
    Private Sub TxBoxLifeTime_GotFocus(sender As Object, e As System.EventArgs) Handles TxBoxLifeTime.GotFocus
        TxBoxLifeTime.BackColor = Color.FromArgb(255, 255, 192)
    End Sub


    Private Sub TxBoxLifeTime_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxBoxLifeTime.KeyPress
        ' Digits and Backspace only and MaxLength 1, so the value is 0 to 9. BttOK refuses an empty value or 0.
        If Char.IsDigit(e.KeyChar) = False And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub


    Private Sub TxBoxLifeTime_LostFocus(sender As Object, e As System.EventArgs) Handles TxBoxLifeTime.LostFocus
        TxBoxLifeTime.BackColor = Color.FromKnownColor(KnownColor.Window)
        TxBoxActual2.Text = TxBoxLifeTime.Text
    End Sub


    ' При получении фокуса - МЕНЯЕМ ЦВЕТ ПОЛЯ НА ЖЕЛТЫЙ
    Private Sub TxBoxDocs_GotFocus(sender As Object, e As System.EventArgs) Handles TxBoxDocs.GotFocus
        TxBoxDocs.BackColor = Color.FromArgb(255, 255, 192)
    End Sub


    Private Sub TxBoxDocs_LostFocus(sender As Object, e As System.EventArgs) Handles TxBoxDocs.LostFocus
        TxBoxDocs.BackColor = Color.FromKnownColor(KnownColor.Window)
        TxBoxDocs2.Text = TxBoxDocs.Text
    End Sub


    Private Sub CmBoxYearPublish_LostFocus(sender As Object, e As System.EventArgs) Handles CmBoxYearPublish.LostFocus
        TxBoxIzdan2.Text = CmBoxYearPublish.Text
    End Sub


    Private Sub BttOK_Click(sender As System.Object, e As System.EventArgs) Handles BttOK.Click

        ' The summary boxes are filled by LostFocus handlers, and clicking this button takes focus
        ' first, so the field being edited is copied before the checks below read them. The
        ' purchase date is rebuilt from Value because the picker may never have lost focus.
        TxBoxKuplen2.Text = CStr(DtTimPicker.Value.Date)

        ' Проверки на корректность введенных в поля значений

        If TxBoxIzdan2.Text = "" Then
            MsgBox("Следует выбрать ГОД ПУБЛИКАЦИИ учебника.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            CmBoxYearPublish.Focus()
        ElseIf TxBoxPrice.Text = "" Then
            MsgBox("Следует указать СУММУ, либо установить '0', если учебник получен в качестве пожертвования.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        ElseIf DtTimPicker.Value.Date > DateNow Then
            MsgBox("Следует указать верную ДАТУ ПРИОБРЕТЕНИЯ учебника.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")

        ElseIf TxBoxKolvo.Text = "" Then
            MsgBox("Следует указать КОЛИЧЕСТВО ЭКЗЕМПЛЯРОВ учебника.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            TxBoxKolvo.Focus()
        ElseIf TxBoxActual2.Text = "" Or TxBoxActual2.Text = "0" Then
            MsgBox("Следует указать СРОК ЭКСПЛУАТАЦИИ учебника.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            TxBoxLifeTime.Focus()

        Else
            ' Zero copies are allowed after a notice, and Price is then not recomputed.
            If CDbl(TxBoxKolvo.Text) = 0 Then
                MsgBox("Карточка с нулевым количеством экземпляров." & vbNewLine & vbNewLine &
                                    "В дальнейшем количество, сумму и основание учета можно будет исправить в редакторе карточек учебников",
                                    MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            End If

            If TxBoxDocs.Text = "" Then
                ' An empty basis is saved as "---", while TxBoxDocs itself stays empty.
                TxBoxDocs2.Text = "---"
            End If

            ' Both panels sit at the same place and size, and only one is visible and enabled at a
            ' time.
            GrBoxPrepare.Enabled = False
            GrBoxPrepare.Visible = False
            GrBoxWrite.Visible = True
            GrBoxWrite.Enabled = True


            If CDbl(TxBoxKolvo2.Text) <> 0 Then
                ' Price is the cost per copy: a sum of 1500,00 for 30 copies gives 50. With zero
                ' copies Price keeps its earlier value, which is 0 on the first pass.
                Price = Convert.ToDecimal(TxBoxSumm2.Text) / CDec(Convert.ToInt32(TxBoxKolvo2.Text))
            End If

            If ObmenState = True Then
                ' Load ends by writing the ISBN into LblKatalog, so an exchange batch gets its
                ' catalogue label reset here. The label is what BttYesAdd saves as numlocal.
                LblKatalog.Text = "Обмен"
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Application.DoEvents()
            End If
        End If
    End Sub


    Private Sub BttNoAdd_Click(sender As System.Object, e As System.EventArgs) Handles BttEdit.Click

        GrBoxPrepare.Enabled = True
        GrBoxPrepare.Visible = True
        GrBoxWrite.Visible = False
        GrBoxWrite.Enabled = False

        LabelPerchenYES.Visible = False
        LabelPerchenNO.Visible = False

    End Sub


    Private Sub BttYesAdd_Click(sender As System.Object, e As System.EventArgs) Handles BttYesAdd.Click

        If LogEnabled = True Then
            Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFile.WriteLine(TimeString & "  Проверяем отсутствие данного учебника в базе данных...")
            End Using
        End If

        Dim SelectMoreParty_CMD As New OleDbCommand("SELECT [SchoolBook].[moreparty] FROM [SchoolBook] WHERE [SchoolBook].[fpuid] =" & FrmFpuID, LclConStr)

        Dim SelectMoreParty_ADP As New OleDbDataAdapter(SelectMoreParty_CMD)

        Dim SelectMoreParty_TBL As New DataTable

        SelectMoreParty_ADP.Fill(SelectMoreParty_TBL)
        System.Windows.Forms.Application.DoEvents()

        If SelectMoreParty_TBL.Rows.Count > 0 Then
            If LogEnabled = True Then
                Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFile.WriteLine(TimeString & "  Учебник найден. Определяем номер последней партии...")
                End Using
            End If

            Dim SelectMaxMoreParty_CMD As New OleDbCommand("SELECT MAX([SchoolBook].[moreparty]) AS MaxParty FROM [SchoolBook] WHERE [SchoolBook].[fpuid] =" & FrmFpuID, LclConStr)
            Dim SelectMaxMoreParty_ADP As New OleDbDataAdapter(SelectMaxMoreParty_CMD)
            Dim SelectMaxMoreParty_TBL As New DataTable
            SelectMaxMoreParty_ADP.Fill(SelectMaxMoreParty_TBL)
            System.Windows.Forms.Application.DoEvents()

            ' The next batch number is one past the highest so far: batches 1 and 2 give 3.
            vMoreParty = CInt((SelectMaxMoreParty_TBL(0)(0)) + 1)
        Else
            ' No row for this fpuid, so this is the first batch.
            vMoreParty = 1
        End If


        ' A repeat batch needs explicit consent. Cancel leaves without saving, and the form stays
        ' on the confirmation panel.
        If vMoreParty > 1 Then
            Dim vAtt As MsgBoxResult
            vAtt = MsgBox("Выбранный учебник уже присутствует в фонде библиотеки. Информация о нем доступна для обработки и анализа." & vbNewLine & vbNewLine &
                          "Если продолжить - будет создана идентичная запись о данном учебнике с пометкой разных партий. Учитывайте это при формировании отчетов." & vbNewLine & vbNewLine &
                          "ПРОДОЛЖИТЬ?", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")

            If LogEnabled = True Then
                Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFile.WriteLine(TimeString & "  Предлагаем сохранить запись с пометкой разных партий...")
                End Using
            End If

            If vAtt = vbOK Then
                If LogEnabled = True Then
                    Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFile.WriteLine(TimeString & "  Получено согласие.")
                    End Using
                End If
                ' OleDb binds the question marks by position and ignores the parameter names. The
                ' AddWithValue calls must stay in the order numlocal, izdan, kuplen, actual, rate,
                ' summ, kolvo, sklad, registration. ObmenState is spliced in as the text True or
                ' False.
                Dim SaveMoreBook_CMD As New OleDbCommand("INSERT INTO [SchoolBook] ([fpuid],[numlocal],[izdan],[kuplen],[actual],[rate],[summ],[kolvo],[grantou],[grantobm],[spisano],[sklad],[moreparty],[registration],[obmen]) VALUES (" &
                    FrmFpuID & ",?,?,?,?,?,?,?,0,0,0,?," & vMoreParty & ",?," & ObmenState & ")", LclConStr)
                ' numlocal comes from LblKatalog. It holds the ISBN until something is typed into
                ' TxBoxKatalog, and the typed catalogue number after that.
                SaveMoreBook_CMD.Parameters.AddWithValue("@numlocal", LblKatalog.Text)
                SaveMoreBook_CMD.Parameters.AddWithValue("@izdan", TxBoxIzdan2.Text)
                SaveMoreBook_CMD.Parameters.AddWithValue("@kuplen", TxBoxKuplen2.Text)
                SaveMoreBook_CMD.Parameters.AddWithValue("@actual", TxBoxActual2.Text)
                ' rate is sent as text formatted by the current culture.
                SaveMoreBook_CMD.Parameters.AddWithValue("@rate", CStr(Price))
                SaveMoreBook_CMD.Parameters.AddWithValue("@summ", TxBoxSumm2.Text)
                SaveMoreBook_CMD.Parameters.AddWithValue("@kolvo", TxBoxKolvo2.Text)
                SaveMoreBook_CMD.Parameters.AddWithValue("@sklad", TxBoxKolvo2.Text)
                SaveMoreBook_CMD.Parameters.AddWithValue("@registration", TxBoxDocs2.Text)

                Try
                    LclConStr.Open()
                    SaveMoreBook_CMD.ExecuteNonQuery()
                    LclConStr.Close()
                    MsgBox("Новая запись об учебнике успешно добавлена в базу данных.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")

                    If LogEnabled = True Then
                        Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            LogFile.WriteLine(TimeString & "  Новая запись об учебнике успешно добавлена в базу данных.")
                        End Using
                    End If

                Catch ex As Exception
                    ' Only the first 150 characters of the exception go into the message, and 200
                    ' go into the log.
                    MsgBox("Не удалось добавить новую запись в базу данных." & Microsoft.VisualBasic.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    If LogEnabled = True Then
                        Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            LogFile.WriteLine(TimeString & "  Не удалось добавить новую запись в базу данных." & Microsoft.VisualBasic.Left(ex.ToString, 200))
                        End Using
                    End If
                    If ObmenState = True Then Exit Sub
                Finally
                    If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
                End Try
            Else
                If LogEnabled = True Then
                    Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFile.WriteLine(TimeString & "  Получен отказ.")
                    End Using
                End If
                Exit Sub
            End If
        Else
            ' Same positional binding as the repeat-batch insert. sklad starts equal to kolvo, and
            ' grantou, grantobm and spisano start at 0.
            Dim SaveBook_CMD As New OleDbCommand("INSERT INTO [SchoolBook]([fpuid],[numlocal],[izdan],[kuplen],[actual],[rate],[summ],[kolvo],[grantou],[grantobm],[spisano],[sklad],[moreparty],[registration],[obmen]) VALUES (" &
                    FrmFpuID & ",?,?,?,?,?,?,?,0,0,0,?," & vMoreParty & ",?," & ObmenState & ")", LclConStr)
            SaveBook_CMD.Parameters.AddWithValue("@numlocal", LblKatalog.Text)
            SaveBook_CMD.Parameters.AddWithValue("@izdan", TxBoxIzdan2.Text)
            SaveBook_CMD.Parameters.AddWithValue("@kuplen", TxBoxKuplen2.Text)
            SaveBook_CMD.Parameters.AddWithValue("@actual", TxBoxActual2.Text)
            SaveBook_CMD.Parameters.AddWithValue("@rate", CStr(Price))
            SaveBook_CMD.Parameters.AddWithValue("@summ", TxBoxSumm2.Text)
            SaveBook_CMD.Parameters.AddWithValue("@kolvo", TxBoxKolvo2.Text)
            SaveBook_CMD.Parameters.AddWithValue("@sklad", TxBoxKolvo2.Text)
            SaveBook_CMD.Parameters.AddWithValue("@registration", TxBoxDocs2.Text)
            Try
                LclConStr.Open()
                SaveBook_CMD.ExecuteNonQuery()
                LclConStr.Close()
                MsgBox("Новая запись об учебнике успешно добавлена в базу данных.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")

                If LogEnabled = True Then
                    Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFile.WriteLine(TimeString & "  Новая запись об учебнике успешно добавлена в базу данных.")
                    End Using
                End If

            Catch ex As Exception
                MsgBox("Не удалось добавить новую запись в базу данных." & Microsoft.VisualBasic.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                If LogEnabled = True Then
                    Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFile.WriteLine(TimeString & "  Не удалось добавить новую запись в базу данных." & Microsoft.VisualBasic.Left(ex.ToString, 200))
                    End Using
                End If
                If ObmenState = True Then Exit Sub
            Finally
                If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
            End Try
        End If

        If ObmenState = True Then

            ' The exchange row is linked to the highest id for this fpuid. That holds only when
            ' the insert above produced the newest row.
            Dim SelectLastBook_CMD As New OleDbCommand("SELECT MAX([SchoolBook].[id]) AS id FROM [SchoolBook] WHERE [fpuid] =" & FrmFpuID, LclConStr)
            Dim SelectLastBook_ADP As New OleDbDataAdapter(SelectLastBook_CMD)
            Dim SelectLastBook_TBL As New DataTable
            SelectLastBook_ADP.Fill(SelectLastBook_TBL)

            Dim vLastBookID As Integer = CInt(SelectLastBook_TBL(0)(0))

            Dim SelectUchbnNum_CMD As New OleDbCommand("SELECT [FPU].[number] FROM [FPU] WHERE [id] =" & FrmFpuID, LclConStr)
            Dim SelectUchbnNum_ADP As New OleDbDataAdapter(SelectUchbnNum_CMD)
            Dim SelectUchbnNum_TBL As New DataTable
            SelectUchbnNum_ADP.Fill(SelectUchbnNum_TBL)
            Dim vUchbnNum As String = CStr(SelectUchbnNum_TBL(0)(0))

            ' uchebid, returndate and reminder are spliced into the text. numfpu, kolvo and donor
            ' are bound by position in that order.
            Dim ins_obmenfond_CMD As New OleDbCommand("INSERT INTO [ObmenImport] ([uchebid],[numfpu],[kolvo],[donor],[returndate],[reminder] ) VALUES (" & SelectLastBook_TBL(0)(0) & ",?,?,?,'" & FormBooksObmen.DtTimStartRemindImport.Value & "'," & RemindObmImp & ")", LclConStr) 'Сохраняем информацию об учебнике в таблицу обменного фонда
            ins_obmenfond_CMD.Parameters.AddWithValue("@numfpu", vUchbnNum)
            ins_obmenfond_CMD.Parameters.AddWithValue("@kolvo", TxBoxKolvo2.Text)
            ' Concatenating with "" turns Nothing into an empty string.
            ins_obmenfond_CMD.Parameters.AddWithValue("@donor", OrgDonorName & "")
            Try
                LclConStr.Open()
                ins_obmenfond_CMD.ExecuteNonQuery()
                LclConStr.Close()
                If LogEnabled = True Then
                    Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFile.WriteLine(TimeString & "  Новая запись об учебнике успешно добавлена в таблицу обменного фонда.")
                    End Using
                End If
            Catch ex As Exception
                LclConStr.Close()
                MsgBox("Не удалось добавить новую запись в таблицу обменного фонда." & Microsoft.VisualBasic.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                If LogEnabled = True Then
                    Using LogFile = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFile.WriteLine(TimeString & "  Не удалось добавить новую запись в таблицу обменного фонда." & Microsoft.VisualBasic.Left(ex.ToString, 200))
                    End Using
                End If
            End Try
        End If
        ' Open lists are refilled so the new batch shows without reopening them.
        If FormViewBDOpen = True Then
            FormViewBD.ProcFillGridAllDB()
        End If
        If FormViewBDminOpen = True Then
            FormViewBDmin.ProcFillGridminDB()
        End If
        ' Close runs FormClosed, which hands control back to the calling form.
        Me.Close()

    End Sub


    Private Sub FormAddBooksTextBoxKlass_LostFocus(sender As Object, e As System.EventArgs) Handles TxBoxKlass.LostFocus
        TxBoxKlass2.BackColor = Color.FromKnownColor(KnownColor.Window)
    End Sub


    Private Sub TxBoxKatalog_GotFocus(sender As Object, e As System.EventArgs) Handles TxBoxKatalog.GotFocus
        TxBoxKatalog.BackColor = Color.FromArgb(255, 255, 192)
    End Sub

    Private Sub TxBoxKatalog_LostFocus(sender As Object, e As System.EventArgs) Handles TxBoxKatalog.LostFocus
        TxBoxKatalog.BackColor = Color.FromKnownColor(KnownColor.Window)
    End Sub

    Private Sub TxBoxKatalog_TextChanged(sender As Object, e As System.EventArgs) Handles TxBoxKatalog.TextChanged
        LblKatalog.Text = TxBoxKatalog.Text
    End Sub

    Private Sub PicBoxCover1_Click(sender As Object, e As System.EventArgs) Handles PicBoxCover1.Click
        ImgZoomCvr = FlPthCover & Replace(FrmFpuNumb, "*", "") & ".jpg"
        ' This form stays disabled while the zoom window is open.
        Me.Enabled = False
        FormIMGZoom.Show()
        FormIMGZoom.Activate()
    End Sub

    Private Sub PicBoxCover1_MouseEnter(sender As Object, e As System.EventArgs) Handles PicBoxCover1.MouseEnter
        LblSizeUp.Visible = True
    End Sub

    Private Sub PicBoxCover1_MouseLeave(sender As Object, e As System.EventArgs) Handles PicBoxCover1.MouseLeave
        LblSizeUp.Visible = False
    End Sub

    Private Sub BttPrint_Click(sender As Object, e As EventArgs)
        If FormXPrintOpen = True Then
            MsgBox("Модуль печати уже вызван с другой формы." & vbNewLine &
                   "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.",
                   MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            FormBooksAddPrint = True
            Me.Enabled = False
            FormX_Print.Show()
            FormX_Print.Activate()
        End If
    End Sub

End Class
