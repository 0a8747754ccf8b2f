Imports System.Data.OleDb
Imports System.IO
Partial Public Class FormGeneral
    Inherits System.Windows.Forms.Form

    '### Пробный вариант Создание html-страниц в temp
    Friend Sub HtmlPageCreate()

        'Инфо для выборки заметок пользователя  
        Dim CmdNotes As New OleDbCommand("SELECT * FROM [MyNotes] ORDER BY " _
                                         & "[MyNotes].[datecreate] Desc", LclMsgStr)
        Dim DANotes As New OleDbDataAdapter(CmdNotes)
        ' DTNotes is a field, not a local, and is refilled on every call. Its row order (newest
        ' datecreate first) must stay the same as the button indices written into the page.
        DTNotes = New DataTable
        DANotes.Fill(DTNotes)

        'Стилевое, заголовочное оформление страници
        Dim WebBrPage As String, WebBrHeader As String, WebBrStyle As String

        'Стилевое оформление заметок и сообщений
        Dim WebBrNoteBody As String

        'Надпись об отсутствии заметок
        If DTNotes.Rows.Count <= 0 Then
            ' The label covers the empty case. The page is still generated and loaded, with an
            ' empty body.
            LblNoNotes.Visible = True
        Else
            LblNoNotes.Visible = False
        End If

        'Заголовок страници, стилизация, и тело страници
        WebBrHeader = "<!DOCTYPE HTML>" & vbNewLine & "<html lang=""ru-ru"" Dir=""ltr""" _
            & vbNewLine & "<head><meta http-equiv=""content-type""content=""text/html; " _
            & "charset=utf-8""/>"

        WebBrStyle = "<style>" & vbNewLine & "body {font-size:14px; font-family: Helvetica, Tahoma" _
            & ", Verdana, Arial; color: #555;}" & vbNewLine _
            & "h3 {text-align: right; font-size: 16px; font-weight: 600; color: #150b8f; " _
            & "padding: 20px 5px 0 0; line-height: 18px;}" & vbNewLine _
            & "h4 {color: #ccc;}" & vbNewLine _
            & "p {text-align: justify; text-indent: 15px;}" & vbNewLine _
            & ".pps {font-style: italic;}" & vbNewLine _
            & ".msg {background-color: #e3e3e3; width: 99%; padding: 5px; border: 1px solid " _
            & "#000; margin-bottom: 10px;}" & vbNewLine _
            & ".hdr, .bdy, .ps {background-color: #f2f2f2; width: 100%;}" & vbNewLine _
            & ".bdy, .ps {margin-bottom: 5px; pddding: 5px;}" & vbNewLine _
            & ".hdr {margin-bottom: 5px;}" & vbNewLine _
            & ".crt {color: #1D67A4; width:35%; padding: 8px 5px 0 30px; " _
            & "float: left; background-image: url(slf32.slf); background-repeat: no-repeat; " _
            & "height: 25px;}" & vbNewLine _
            & ".alr, .alrgry {color: #9C290A; width:40%; " _
            & "padding: 8px 5px 0 30px; background-repeat: no-repeat; height: 25px;}" & vbNewLine _
            & ".alr {background-image: url(slf31.slf);}" & vbNewLine _
            & ".alrgry {background-image: url(slf33.slf);}" & vbNewLine _
            & ".btt {float: right; margin-top: -10px; margin-bottom: - 10px;}" & vbNewLine _
            & "</style>" & vbNewLine & "</head>" & vbNewLine & vbNewLine & "<body>"

        WebBrNoteBody = ""
        WebBrPage = ""

        'Массив имён для виртуальных кнопок
        ReDim WebBttName(DTNotes.Rows.Count - 1)

        'Формирование блоков заметок
        For CountWebNote As Integer = 0 To DTNotes.Rows.Count - 1
            WebBrNoteBody &= "<div class=""msg"">" & vbNewLine
            ' Columns are read by position from SELECT *, so reordering the MyNotes columns
            ' silently changes which field lands in each block.
            WebBrNoteBody &= "<div class=""hdr""><h3>" & HtmlText(DTNotes.AsEnumerable.ElementAtOrDefault(CountWebNote).Item(2)) & "</h3></div>" & vbNewLine
            WebBrNoteBody &= "<div class=""crt"">" & HtmlText(DTNotes.AsEnumerable.ElementAtOrDefault(CountWebNote).Item(1)) & "</div>" & vbNewLine
            ' Column 6 is shown only when column 5 is True. Otherwise a fixed grey "no reminder"
            ' block takes its place.
            If DTNotes.AsEnumerable.ElementAtOrDefault(CountWebNote).Item(5) = True Then
                WebBrNoteBody &= "<div class=""alr"">" & HtmlText(DTNotes.AsEnumerable.ElementAtOrDefault(CountWebNote).Item(6)) & "</div>" & vbNewLine
            Else
                WebBrNoteBody &= "<div class=""alrgry"">" & "Без напоминания" & "</div>" & vbNewLine
            End If

            WebBrNoteBody &= "<div class=""bdy""><p>" & vbNewLine & HtmlText(DTNotes.AsEnumerable.ElementAtOrDefault(CountWebNote).Item(3)) & vbNewLine & "</p></div>" & vbNewLine

            ' The italic P.S. block is added only when column 4 is present and not empty. Notes
            ' without it get no empty block.
            If Not IsNothing(DTNotes.AsEnumerable.ElementAtOrDefault(CountWebNote).Item(4)) And DTNotes.AsEnumerable.ElementAtOrDefault(CountWebNote).Item(4) <> "" Then
                WebBrNoteBody &= "<div class=""ps""><p class=""pps"">" & vbNewLine & HtmlText(DTNotes.AsEnumerable.ElementAtOrDefault(CountWebNote).Item(4)) & vbNewLine & "</p></div>" & vbNewLine
            End If

            ' CountWebNote is used for both name and id, and it must match the WebBttName entry
            ' set on the next line.
            WebBrNoteBody = WebBrNoteBody & "<form><button class=""btt"" name=""enter" & CountWebNote & _
                """ id=""enter" & CountWebNote & """> Удалить заметку </button></form>"
            WebBttName(CountWebNote) = "enter" & CountWebNote.ToString
            WebBrNoteBody = WebBrNoteBody + "</div>" & vbNewLine
        Next

        'Создание html-страници
        WebBrPage = WebBrHeader & vbNewLine & WebBrStyle & vbNewLine & WebBrNoteBody _
            & vbNewLine & "</body>"
        ' The page is written to a file under SetFilePth instead of being set as text, so the
        ' relative url(...) images in the style sheet resolve against that same folder. Each call
        ' overwrites the previous file.
        System.IO.File.WriteAllText(SetFilePth & "slf29.slf", WebBrPage)
        WebBrNotes.Navigate(SetFilePth & "slf29.slf")
    End Sub

    'Текст поля заметки для вывода в html-страницу
    Private Function HtmlText(value As Object) As String
        ' Nothing and DBNull both become an empty string. Everything else is HTML-encoded, so note
        ' text containing < or & shows literally and does not become markup.
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return System.Net.WebUtility.HtmlEncode(CStr(value))
    End Function

    'При выборки захолустья пред.блока - классы
    Private Sub BttSeeDlgKlss_Click(sender As Object, e As EventArgs) Handles BttSeeDlgKlss.Click
        ' Exactly one of the three grids is visible at a time, and the info label is hidden
        ' whenever one is shown.
        LblDolgSeeInfo.Visible = False
        DGVDlgKlss.Visible = True
        DGVDlgAbnmPrpd.Visible = False
        DGVDlgAbnmUch.Visible = False
    End Sub

    'При выборки захолустья пред.блока - преподаватели
    Private Sub BttSeeDlgAbnmPrpd_Click(sender As Object, e As EventArgs) Handles BttSeeDlgAbnmPrpd.Click
        LblDolgSeeInfo.Visible = False
        DGVDlgKlss.Visible = False
        DGVDlgAbnmPrpd.Visible = True
        DGVDlgAbnmUch.Visible = False
    End Sub

    'При выборки захолустья пред.блока - читатели              
    Private Sub BttSeeDlgAbnmUch_Click(sender As Object, e As EventArgs) Handles BttSeeDlgAbnmUch.Click
        LblDolgSeeInfo.Visible = False
        DGVDlgKlss.Visible = False
        DGVDlgAbnmPrpd.Visible = False
        DGVDlgAbnmUch.Visible = True
    End Sub

    'Открытие окна оформления задолженности по выбранной фамилии(читатель)
    Private Sub DGVDlgAbnmUch_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) _
        Handles DGVDlgAbnmUch.CellContentDoubleClick

        ' DolgSeePan is assigned before ProcFrmDolgOpen is called. The other two grids follow the
        ' same order with their own values.
        DolgSeePan = "PanUchnk"
        Call ProcFrmDolgOpen()
    End Sub

    'Открытие окна оформления задолженности по выбранной фамилии(преподаватель)
    Private Sub DGVDlgAbnmPrpd_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) _
        Handles DGVDlgAbnmPrpd.CellContentDoubleClick

        DolgSeePan = "PanPrpd"
        Call ProcFrmDolgOpen()
    End Sub

    'Открытие окна оформления задолженности по выбранной фамилии(класс)
    Private Sub DGVDlgKlss_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) _
        Handles DGVDlgKlss.CellContentDoubleClick

        DolgSeePan = "PanKlass"
        Call ProcFrmDolgOpen()
    End Sub

    'Событие появления переносной подписи в окне "ДЛЯ БИБЛИОТЕКАРЯ"
    Private Sub PicBoxSeeDolg_MouseEnter(sender As Object, e As EventArgs) Handles PicBoxSeeDolg.MouseEnter

        LblStatusInfoMove.Text = "Имеются не погашенные задолженности..."
        ' The loop runs synchronously on the UI thread until the label's right edge passes the
        ' picture box's left edge. With PicBoxSeeDolg.Left 400 and a label width of 150, it stops
        ' at Left 249.
        While Not LblStatusInfoMove.Left < PicBoxSeeDolg.Left - LblStatusInfoMove.Width
            LblStatusInfoMove.Left -= 1
        End While
    End Sub

    'Событие ухода переносной подписи в окне "ДЛЯ БИБЛИОТЕКАРЯ"
    Private Sub PicBoxSeeDolg_MouseLeave(sender As Object, e As EventArgs) Handles PicBoxSeeDolg.MouseLeave

        ' This loop moves the label right until it is more than 32 pixels past the picture box.
        ' With Left 400 it stops at 433.
        While Not LblStatusInfoMove.Left > PicBoxSeeDolg.Left + 32
            LblStatusInfoMove.Left += 1
        End While
    End Sub

    '=== Блок управления панелями быстрых заметок ===
    'Сброс цвета боксу текста для быстрых заметок стандартным (белым) цветом
    Private Sub BttBlRec01Wite_Click(sender As Object, e As EventArgs) Handles BttBlRec01Wite.Click
        PanBlackRec01_1.BackColor = Color.White
    End Sub
    'Изменение цвета боксу текста для быстрых заметок на светло-зеленый
    Private Sub BttBlRec01Green_Click(sender As Object, e As EventArgs) Handles BttBlRec01Green.Click
        ' Light green. The orange shade on the Red buttons is 255, 240, 225, and the same values
        ' are used for all three panels.
        PanBlackRec01_1.BackColor = Color.FromArgb(240, 255, 192)
    End Sub
    'Изменение цвета боксу текста для быстрых заметок на оранжевый
    Private Sub BttBlRec01Red_Click(sender As Object, e As EventArgs) Handles BttBlRec01Red.Click
        PanBlackRec01_1.BackColor = Color.FromArgb(255, 240, 225)
    End Sub
    'Сброс цвета боксу текста для быстрых заметок стандартным (белым) цветом
    Private Sub BttBlRec02Wite_Click(sender As Object, e As EventArgs) Handles BttBlRec02Wite.Click
        PanBlackRec02_1.BackColor = Color.White
    End Sub
    'Изменение цвета боксу текста для быстрых заметок на светло-зеленый
    Private Sub BttBlRec02Green_Click(sender As Object, e As EventArgs) Handles BttBlRec02Green.Click
        PanBlackRec02_1.BackColor = Color.FromArgb(240, 255, 192)
    End Sub
    'Изменение цвета боксу текста для быстрых заметок на оранжевый
    Private Sub BttBlRec02Red_Click(sender As Object, e As EventArgs) Handles BttBlRec02Red.Click
        PanBlackRec02_1.BackColor = Color.FromArgb(255, 240, 225)
    End Sub
    'Сброс цвета боксу текста для быстрых заметок стандартным (белым) цветом
    Private Sub BttBlRec03Wite_Click(sender As Object, e As EventArgs) Handles BttBlRec03Wite.Click
        PanBlackRec03_1.BackColor = Color.White
    End Sub
    'Изменение цвета боксу текста для быстрых заметок на светло-зеленый
    Private Sub BttBlRec03Green_Click(sender As Object, e As EventArgs) Handles BttBlRec03Green.Click
        PanBlackRec03_1.BackColor = Color.FromArgb(240, 255, 192)
    End Sub
    'Изменение цвета боксу текста для быстрых заметок на оранжевый
    Private Sub BttBlRec03Red_Click(sender As Object, e As EventArgs) Handles BttBlRec03Red.Click
        PanBlackRec03_1.BackColor = Color.FromArgb(255, 240, 225)
    End Sub

    '*** Кнопки управления кол-во открытий закладок "ЧЁРНЫЙ ЯЩИК" ***
    Private Sub BttBlRecMinus01_Click(sender As Object, e As EventArgs) Handles BttBlRecMinus01.Click
        PanBlackRec01.Visible = False                   'Прячем бокс -(Закладка)Чёрного ящика - 1
        ' The menu check is cleared only when the count reaches exactly zero, meaning the last
        ' open panel has been closed.
        BlackRecKolvo -= 1                              'Уменьшаем счётчик открытых закладок "ЧЁРНЫЙ ЯЩИК"
        ' The text and colour are reset so that the next time the panel opens it starts empty and
        ' white.
        TxBoxBlackRec01.Text = ""                       'Очищаем от головы данные бокса
        PanBlackRec01_1.BackColor = Color.White         'Меняем цвет бокса на стандартный(белый)
        If BlackRecKolvo = 0 Then mnuBlackRec.Checked = False       'Галочку кол-во открытых заметок в пункте меню
    End Sub

    'Изменение цвета ...
    Private Sub BttBlRecMinus01_MouseEnter(sender As Object, e As EventArgs) Handles BttBlRecMinus01.MouseEnter
        BttBlRecMinus01.ForeColor = Color.White          'окрашиваем текст крестика в белый цвет
    End Sub

    'Изменение цвета ...
    Private Sub BttBlRecMinus01_MouseLeave(sender As Object, e As EventArgs) Handles BttBlRecMinus01.MouseLeave
        BttBlRecMinus01.ForeColor = Color.Black          'обратно окрашиваем текст крестика в черный цвет
    End Sub


    Private Sub BttBlRecMinus02_Click(sender As Object, e As EventArgs) Handles BttBlRecMinus02.Click
        PanBlackRec02.Visible = False                   'Прячем бокс -(Закладка)Чёрного ящика - 2
        BlackRecKolvo -= 1                              'Уменьшаем счётчик открытых закладок "ЧЁРНЫЙ ЯЩИК"
        TxBoxBlackRec02.Text = ""                       'Очищаем от головы данные бокса -2(Текст-бокса)
        PanBlackRec02_1.BackColor = Color.White         'Меняем цвет бокса на стандартный(белый)
        If BlackRecKolvo = 0 Then mnuBlackRec.Checked = False       'Галочку кол-во открытых заметок в пункте меню
    End Sub

    'Изменение цвета ...
    Private Sub BttBlRecMinus02_MouseEnter(sender As Object, e As EventArgs) Handles BttBlRecMinus02.MouseEnter
        BttBlRecMinus02.ForeColor = Color.White          'окрашиваем текст крестика в белый цвет
    End Sub

    'Изменение цвета ...
    Private Sub BttBlRecMinus02_MouseLeave(sender As Object, e As EventArgs) Handles BttBlRecMinus02.MouseLeave
        BttBlRecMinus02.ForeColor = Color.Black          'обратно окрашиваем текст крестика в черный цвет
    End Sub

    Private Sub BttBlRecMinus03_Click(sender As Object, e As EventArgs) Handles BttBlRecMinus03.Click
        PanBlackRec03.Visible = False                   'Прячем бокс -(Закладка)Чёрного ящика - 3
        BlackRecKolvo -= 1                              'Уменьшаем счётчик открытых закладок "ЧЁРНЫЙ ЯЩИК"
        TxBoxBlackRec03.Text = ""                       'Очищаем от головы данные бокса -3(Текст-бокса)
        PanBlackRec03_1.BackColor = Color.White         'Меняем цвет бокса на стандартный(белый)
        If BlackRecKolvo = 0 Then mnuBlackRec.Checked = False       'Галочку кол-во открытых заметок в пункте меню
    End Sub

    'Изменение цвета ...
    Private Sub BttBlRecMinus03_MouseEnter(sender As Object, e As EventArgs) Handles BttBlRecMinus03.MouseEnter
        BttBlRecMinus03.ForeColor = Color.White          'окрашиваем текст крестика в белый цвет
    End Sub

    'Изменение цвета ...
    Private Sub BttBlRecMinus03_MouseLeave(sender As Object, e As EventArgs) Handles BttBlRecMinus03.MouseLeave
        BttBlRecMinus03.ForeColor = Color.Black          'обратно окрашиваем текст крестика в черный цвет
    End Sub
    '=== Блок управления панелями быстрых заметок КОНЕЦ===

    'Контроль за перемещ. бокса-1 за границей frmPanCont
    Private Sub PanBlackRec01_LocationChanged(sender As Object, e As EventArgs) Handles PanBlackRec01.LocationChanged

        Dim WidthCentr, HeightCentr As Integer              ' центр границ frmPanCont

        ' Width / 2 is a Double, and Convert.ToInt32 rounds halves to even. A width of 201 gives
        ' 100 (100.5 rounds down), while 203 gives 102 (101.5 rounds up).
        WidthCentr = Convert.ToInt32(Me.PanBlackRec01.Width / 2)
        HeightCentr = Convert.ToInt32(Me.PanBlackRec01.Height / 2)

        ' A panel may go past the edges of FrmGnrSizX/FrmGnrSizY by up to half its own size. For a
        ' 200x100 panel, Left below -100 or Top below -50 sends it back to the centre.
        If Me.PanBlackRec01.Top < -HeightCentr Or _
        Me.PanBlackRec01.Left < -WidthCentr Or _
        Me.PanBlackRec01.Top > FrmGnrSizY - HeightCentr Or _
        Me.PanBlackRec01.Left > FrmGnrSizX - WidthCentr Then

            ' Setting Location raises LocationChanged again. The centred point lies inside the
            ' bounds checked above, so that nested call does not reset the panel again.
            Me.PanBlackRec01.Location = New Point(FrmGnrSizX / 2 - WidthCentr, FrmGnrSizY / 2 - HeightCentr)
            ' Dragging is stopped here so the next MouseMove does not carry the recentred panel
            ' back toward the cursor.
            isMouseDown = False
            PanBlackRec01.Cursor = Cursors.Default
        End If
    End Sub

    'Перемещение панели -1 Чёрного Ящика
    Private Sub PanBlackRec01_MouseDown(sender As Object, e As MouseEventArgs) Handles PanBlackRec01.MouseDown

        ' The panel is raised for any mouse button, but only the left button starts a drag.
        PanBlackRec01.BringToFront()                'выводим на передний план бокс -1 Заметки
        If e.Button = Windows.Forms.MouseButtons.Left Then      'если нажата ЛКМ
            isMouseDown = True                          'присвоить переменной Движения - Правда
            ' StartPoint is in panel coordinates. The panel moves with the cursor, so each
            ' MouseMove applies only the new offset from the grab point. Grabbing at (10,5) and
            ' moving to (14,5) shifts Left by 4.
            StartPoint = e.Location                     'устанавливаем координаты начального положения бокса
            PanBlackRec01.Cursor = Cursors.SizeAll      'устанавливаем курсор в виде все стороны
        End If
    End Sub

    Private Sub PanBlackRec01_MouseMove(sender As Object, e As MouseEventArgs) Handles PanBlackRec01.MouseMove

        ' isMouseDown is one flag shared by all three panels. Only one drag can be in progress at
        ' a time.
        If isMouseDown Then                         'если переменная Движения - Правда
            Me.PanBlackRec01.Left += e.X - StartPoint.X     'Переопределяем координаты бокса-Чёрного ящика
            Me.PanBlackRec01.Top += e.Y - StartPoint.Y
        End If
    End Sub

    Private Sub PanBlackRec01_MouseUp(sender As Object, e As MouseEventArgs) Handles PanBlackRec01.MouseUp

        isMouseDown = False                         'присвоить переменной Движения - Ложь
        PanBlackRec01.Cursor = Cursors.Default      'устанавливаем курсор в виде стрелки
    End Sub

    'Контроль за перемещ. бокса-2 за границей frmPanCont
    Private Sub PanBlackRec02_LocationChanged(sender As Object, e As EventArgs) Handles PanBlackRec02.LocationChanged

        Dim WidthCentr, HeightCentr As Integer              ' центр границ frmPanCont
        WidthCentr = Convert.ToInt32(Me.PanBlackRec02.Width / 2)
        HeightCentr = Convert.ToInt32(Me.PanBlackRec02.Height / 2)

        If Me.PanBlackRec02.Top < -HeightCentr Or _
        Me.PanBlackRec02.Left < -WidthCentr Or _
        Me.PanBlackRec02.Top > FrmGnrSizY - HeightCentr Or _
        Me.PanBlackRec02.Left > FrmGnrSizX - WidthCentr Then

            Me.PanBlackRec02.Location = New Point(FrmGnrSizX / 2 - WidthCentr, FrmGnrSizY / 2 - HeightCentr)
            isMouseDown = False
            PanBlackRec02.Cursor = Cursors.Default
        End If
    End Sub

    'Перемещение панели -2 Чёрного Ящика
    Private Sub PanBlackRec02_MouseDown(sender As Object, e As MouseEventArgs) Handles PanBlackRec02.MouseDown
        PanBlackRec02.BringToFront()                'выводим на передний план бокс -2 Заметки

        If e.Button = Windows.Forms.MouseButtons.Left Then      'если нажата ЛКМ
            isMouseDown = True                          'присвоить переменной Движения - Правда
            StartPoint = e.Location                     'устанавливаем координаты начального положения бокса
            PanBlackRec02.Cursor = Cursors.SizeAll      'устанавливаем курсор в виде все стороны
        End If
    End Sub

    Private Sub PanBlackRec02_MouseMove(sender As Object, e As MouseEventArgs) Handles PanBlackRec02.MouseMove

        If isMouseDown Then                         'если переменная Движения - Правда
            Me.PanBlackRec02.Left += e.X - StartPoint.X     'Переопределяем координаты бокса-Чёрного ящика
            Me.PanBlackRec02.Top += e.Y - StartPoint.Y
        End If
    End Sub

    Private Sub PanBlackRec02_MouseUp(sender As Object, e As MouseEventArgs) Handles PanBlackRec02.MouseUp

        isMouseDown = False                         'присвоить переменной Движения - Ложь
        PanBlackRec02.Cursor = Cursors.Default      'устанавливаем курсор в виде стрелки
    End Sub

    'Контроль за перемещ. бокса-3 за границей frmPanCont
    Private Sub PanBlackRec03_LocationChanged(sender As Object, e As EventArgs) Handles PanBlackRec03.LocationChanged

        Dim WidthCentr, HeightCentr As Integer              ' центр границ frmPanCont
        WidthCentr = Convert.ToInt32(Me.PanBlackRec03.Width / 2)
        HeightCentr = Convert.ToInt32(Me.PanBlackRec03.Height / 2)

        If Me.PanBlackRec03.Top < -HeightCentr Or _
        Me.PanBlackRec03.Left < -WidthCentr Or _
        Me.PanBlackRec03.Top > FrmGnrSizY - HeightCentr Or _
        Me.PanBlackRec03.Left > FrmGnrSizX - WidthCentr Then

            Me.PanBlackRec03.Location = New Point(FrmGnrSizX / 2 - WidthCentr, FrmGnrSizY / 2 - HeightCentr)
            isMouseDown = False
            PanBlackRec03.Cursor = Cursors.Default
        End If
    End Sub

    'Перемещение панели -3 Чёрного Ящика
    Private Sub PanBlackRec03_MouseDown(sender As Object, e As MouseEventArgs) Handles PanBlackRec03.MouseDown
        PanBlackRec03.BringToFront()                'выводим на передний план бокс -3 Заметки

        If e.Button = Windows.Forms.MouseButtons.Left Then      'если нажата ЛКМ
            isMouseDown = True                          'присвоить переменной Движения - Правда
            StartPoint = e.Location                     'устанавливаем координаты начального положения бокса
            PanBlackRec03.Cursor = Cursors.SizeAll      'устанавливаем курсор в виде все стороны
        End If
    End Sub

    Private Sub PanBlackRec03_MouseMove(sender As Object, e As MouseEventArgs) Handles PanBlackRec03.MouseMove

        If isMouseDown Then                         'если переменная Движения - Правда
            Me.PanBlackRec03.Left += e.X - StartPoint.X     'Переопределяем координаты бокса-Чёрного ящика
            Me.PanBlackRec03.Top += e.Y - StartPoint.Y
        End If
    End Sub

    Private Sub PanBlackRec03_MouseUp(sender As Object, e As MouseEventArgs) Handles PanBlackRec03.MouseUp
        isMouseDown = False                         'присвоить переменной Движения - Ложь
        PanBlackRec03.Cursor = Cursors.Default      'устанавливаем курсор в виде стрелки
    End Sub

    'Изменение цвета текста ярлыка при наведении на него
    Private Sub LblStatusBiblioCard_MouseEnter(sender As Object, e As EventArgs) Handles LblStatusProg.MouseEnter
        LblStatusProg.LinkColor = Color.Blue
    End Sub

    'Изменение цвета текста ярлыка при уходе с него
    Private Sub LblStatusBiblioCard_MouseLeave(sender As Object, e As EventArgs) Handles LblStatusProg.MouseLeave
        LblStatusProg.LinkColor = Color.Gray
    End Sub

    'Переход на справку при нажатии на ярлык "Библиотечная карточка"
    Private Sub LblStatusBiblioCard_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LblStatusProg.LinkClicked
        ' The link reuses the help button's Click handler instead of repeating its logic.
        BttSeeHelper.PerformClick()
    End Sub

    'При нажатии на ярлык "Лицензия" вкладки о программе
    Private Sub LblStatusLicKey_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LblStatusLicKey.LinkClicked
        ' The licence link runs the same handler as the licence menu item.
        mnuLicenziya.PerformClick()
    End Sub

    'Перевод фокуса на Menu при входжении в область Menu
    Private Sub Menu1_MouseEnter(sender As Object, e As EventArgs) Handles Menu1.MouseEnter
        Menu1.Focus()
    End Sub

    'Перевод фокуса на TPanSmall при входжении в область TPanSmall
    Private Sub TPanSmall_MouseEnter(sender As Object, e As EventArgs) Handles TPanSmall.MouseEnter
        TPanSmall.Focus()
    End Sub

    'Перевод фокуса на TPanLarge при входжении в область TPanLarge
    Private Sub TPanLarge_MouseEnter(sender As Object, e As EventArgs) Handles TPanLarge.MouseEnter
        TPanLarge.Focus()
    End Sub

    'Вывод в статусную строку адреса подключения букнатора к БД при входжении в фокус
    Private Sub PicBoxLanDbConnct_MouseEnter(sender As Object, e As EventArgs) Handles PicBoxLanDbConnct.MouseEnter

        LblStatusInfoMove.Text = "Подключена удаленная база данных: " + FlPthRunDB
        ' The same slide as for the debt icon: it stops one pixel past PicBoxLanDbConnct.Left
        ' minus the label width.
        While Not LblStatusInfoMove.Left < PicBoxLanDbConnct.Left - LblStatusInfoMove.Width
            LblStatusInfoMove.Left -= 1
        End While
    End Sub

    'Вывод в статусную строку адреса подключения букнатора к БД при выходе из фокуса
    Private Sub PicBoxLanDbConnct_MouseLeave(sender As Object, e As EventArgs) Handles PicBoxLanDbConnct.MouseLeave

        ' The return point here is 100 pixels past the icon, not 32, because the database address
        ' text is longer.
        While Not LblStatusInfoMove.Left > PicBoxLanDbConnct.Left + 100
            LblStatusInfoMove.Left += 1
        End While
    End Sub

    'Контроль включения серверного режима при активации автозапуска
    Private Sub PicBoxSrvCnctOn_EnabledChanged(sender As Object, e As EventArgs) Handles PicBoxSrvCnctOn.EnabledChanged

        ' Only one of the two mode items is enabled at a time. Which one depends on whether that
        ' file exists in SetFilePth. When the icon is disabled, both items are off.
        If PicBoxSrvCnctOn.Enabled = True Then

            If File.Exists(SetFilePth & "slf35.slf") = True Then
                MnuModeProgClient.Enabled = False
                MnuModeProgCenter.Enabled = True
            Else
                MnuModeProgClient.Enabled = True
                MnuModeProgCenter.Enabled = False
            End If
        Else
            MnuModeProgClient.Enabled = False
            MnuModeProgCenter.Enabled = False
        End If
    End Sub

    'Программно-задаваемый таймер серверного соединения в клиентском режиме
    Private Sub TimerInetConnect_Tick(sender As Object, e As EventArgs) Handles TimerTestInet.Tick
        ' Each tick adds one. The thresholds below count ticks, not seconds.
        TimrPingSrv += 1

        'Вывод сообщения об разр. соед. с БД в Клиент-серверном режиме, при кол-во таймера-20 сек
        If DBaseError = True And TimrPingSrv >= 20 Then
            ' The flag is cleared before the modal box opens, so each raised error is shown only
            ' once.
            DBaseError = False
            MsgBox(DBErrorTxt, MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
        End If

        'Проверка соединения с сервером каждые 30 тиков
        If TimrPingSrv >= 30 Then
            ' The counter is reset before ProcSrvStandBy is called, so the next check comes 30
            ' ticks after this one.
            TimrPingSrv = 0
            Call ProcSrvStandBy()
        End If
    End Sub

    'Загрузка страници обновления программы для вкладки "О Программе"
    Private Sub NavigateVerPO()
        ' The address is built from IpAdrSite over plain http. The same pattern is used for the
        ' help and info pages.
        WebBrVerPO.Navigate("http://" & IpAdrSite & "/html/version/index.html")
    End Sub

    'Загрузка полной справки для вкладки в "Основном меню"
    Private Sub NavigateHelp()
        WebBrHelp.Navigate("http://" & IpAdrSite & "/html/help/index.html")
    End Sub

    'Загрузка страници "Информация для всего города" в webBrowser
    Private Sub NavigateInfo()
        WebBrInfo.Navigate("http://" & IpAdrSite & "/html/inform/all-city/index.html")
    End Sub

End Class
