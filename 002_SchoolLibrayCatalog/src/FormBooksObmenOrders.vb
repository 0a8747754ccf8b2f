' Shows who owns a textbook and which organizations have booked copies of it. On load, two ids are
' read from FormOtchtObmen (OrdOwnerCardId and OrdIzbytokId). Two parameterized MySQL queries then
' run on the shared connection JobConStr and fill DT_OwnerOU and DT_BronOU. When the form is
' shown, those tables are turned into labeled text for two text boxes. On close,
' FormOtchtObmen.Enabled is set back to True and the form disposes itself, while dragging with the
' left button anywhere on the form moves the window.
Imports System.Security
Imports MySql.Data.MySqlClient
Imports System.Text
Imports System.IO

Public Class FormBooksObmenOrders

#Region "/*=== Глобальные переменные формы ===*/"
    ''' <summary>
    ''' Built in the Shown handler from DT_OwnerOU and read only there, right before it is copied
    ''' into TxBoxOwner.
    ''' </summary>
    Dim vText_01 As String                                                               'Сведения об ОУ-владельце
    Dim vText_02 As String                                                               'Сведения об ОУ-бронировщиках
    ''' <summary>
    ''' The Shown handler reads this table by column index, so the select list order matters: 0
    ''' quantity, 1 booking date, 2 staff name, 3 e-mail, 4 phone, 5 organization short name.
    ''' </summary>
    Dim DT_BronOU As New DataTable                                                       'Сведения об ОУ-бронировщиках
    ''' <summary>
    ''' Indexed the same way in Shown: 0 staff name, 1 e-mail, 2 phone, 3 organization short name,
    ''' following the owner query's select list.
    ''' </summary>
    Dim DT_OwnerOU As New DataTable                                                      'Сведения об ОУ-владельце
#End Region 'Глобальные переменные формы

#Region "/*=== Клик по кнопке закрытия формы ===*/"
    Private Sub BttClose_Click(sender As System.Object, e As System.EventArgs) Handles BttClose.Click
        Me.Close()                                                                       'Закрыть форму
    End Sub 'Клик по кнопке закрытия формы
#End Region 'Клик по кнопке закрытия формы

#Region "/*=== Событие выгрузки формы ===*/"
    ''' <summary>
    ''' The report form's Enabled flag is restored before anything else. Dispose and GC.Collect run
    ''' last, after the optional log line is written.
    ''' </summary>
    Private Sub FormBooksObmenOrders_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        FormOtchtObmen.Enabled = True                                                    'Активизировать форму отчётов

        If LogEnabled = True Then                                                        'Если включено протоколирование. . .
            ' The log file is opened in append mode with UTF-8 and closed again by Using, so each
            ' log line opens and releases the file separately.
            Using LogWrite As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWrite.WriteLine(TimeString + "  FormBooksObmenOrders unLoad - Ok.")
            End Using
        End If
        Me.Dispose()
        GC.Collect()
    End Sub
#End Region 'Событие выгрузки формы

#Region "/*=== Событие загрузки формы ===*/"
    ''' <summary>
    ''' Runs the owner query first and the booking query second; both read ids that FormOtchtObmen
    ''' must set before this form loads. If the owner query fails, the handler exits before the
    ''' booking query, so DT_BronOU stays empty and Shown displays "НЕТ  ДАННЫХ" for it.
    ''' </summary>
    Private Sub FormBooksObmenOrders_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        If LogEnabled = True Then                                                        'Если включено протоколирование. . .
            Using LogWrite As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWrite.WriteLine(vbNewLine + TimeString + "  FormBooksObmenOrders Load - Ok.")
            End Using
        End If

        Dim AdapterOwner As MySqlDataAdapter                                             'Адаптер таблицы БД MySql – Владельцы
        Dim CommandOwner As MySqlCommand                                                 'Объявление команды
        CommandOwner = New MySqlCommand("SELECT `BiblioCard`.`bibzavfio`," +
                                        "`BiblioCard`.`bibzavmail`," +
                                        "`BiblioCard`.`bibzavphone`," +
                                        "`Clients`.`shortname` " +
                                        "FROM (`BiblioCard` INNER JOIN `Clients` " +
                                        "ON `BiblioCard`.`clientid` = `Clients`.`idclient`) " +
                                        "WHERE `BiblioCard`.`idcard`=@ownercardid",
                                        JobConStr)
        ' Passing the id as a parameter keeps the value out of the SQL text.
        CommandOwner.Parameters.AddWithValue("@ownercardid", FormOtchtObmen.OrdOwnerCardId)
        AdapterOwner = New MySqlDataAdapter(CommandOwner)                                'Объявление адаптера
        ' CommandTimeout is in seconds, so 10000 lets the query run for about 2.8 hours before the
        ' provider gives up.
        AdapterOwner.SelectCommand.CommandTimeout = 10000                                'Таймаут
        Try
            ' A DataAdapter opens a closed connection for the fill and closes it again. The catch
            ' closes JobConStr itself in case the failure left it open.
            AdapterOwner.Fill(DT_OwnerOU)                                                'Заполнение таблицы
        Catch ex As Exception                                                            'При ошибке выполнения команды. . .
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()             'если есть подключение к БД закрыть его!
            MsgBox("Код ошибки 2х015" & vbNewLine & "Произошла ошибка при обращении к серверной базе данных. Не удалось получить данные об организации - владельце учебника.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            If LogEnabled = True Then                                                    'если включено протоколирование. . .
                Using LogWrite As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    ' Only the first 250 characters of the exception text go to the log, which
                    ' keeps each entry short.
                    LogWrite.WriteLine(TimeString + "  Не удалось получить данные об организации - владельце учебника." + vbNewLine + Microsoft.VisualBasic.Left(ex.ToString, 250))
                End Using
            End If
            ' Leaving here keeps the form open; the Shown handler then renders whatever rows the
            ' tables hold.
            Exit Sub
        End Try

        Dim Adapter As MySqlDataAdapter                                                  'Адаптер таблицы БД MySql - Бронирования
        Dim Command As MySqlCommand                                                      'Объявление команды
        ' Each booking row is joined to the booker's library card and then to that card's
        ' organization. Rows are sorted by the full organization name, although only the short
        ' name is selected and displayed.
        Command = New MySqlCommand("SELECT `Ordered`.`orderkolvo`," +
                                   "`Ordered`.`orderdate`," +
                                   "`BiblioCard`.`bibzavfio`," +
                                   "`BiblioCard`.`bibzavmail`," +
                                   "`BiblioCard`.`bibzavphone`," +
                                   "`Clients`.`shortname` " +
                                   "FROM ((`Ordered` INNER JOIN `BiblioCard` " +
                                   "ON `Ordered`.`cardid` = `BiblioCard`.`idcard`) " +
                                   "INNER JOIN `Clients` ON `Clients`.`idclient` = `BiblioCard`.`clientid`) " +
                                   "WHERE `Ordered`.`izbytokid`=@izbytokid " +
                                   "ORDER BY `Clients`.`fullname`",
                                   JobConStr)
        ' OrdIzbytokId picks the surplus record whose bookings are listed; a record with no
        ' bookings yields an empty table.
        Command.Parameters.AddWithValue("@izbytokid", FormOtchtObmen.OrdIzbytokId)
        Adapter = New MySqlDataAdapter(Command)                                          'Объявление адаптера
        Adapter.SelectCommand.CommandTimeout = 10000                                     'Таймаут
        Try
            Adapter.Fill(DT_BronOU)                                                      'Заполнение таблицы
        Catch ex As Exception                                                            'При ошибке выполнения команды. . .
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()             'если есть подключение к БД закрыть его!
            MsgBox("Код ошибки 2х011" & vbNewLine & "Произошла ошибка при обращении к серверной базе данных. Не удалось получить данные о бронировании учебника.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            If LogEnabled = True Then                                                    'если включено протоколирование. . .
                Using LogWrite As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogWrite.WriteLine(TimeString + "  Не удалось получить данные о бронировании учебника." + vbNewLine + Microsoft.VisualBasic.Left(ex.ToString, 250))
                End Using
            End If
            Exit Sub
        End Try

    End Sub
#End Region 'Событие загрузки формы

#Region "/*=== Перетаскивание ===*/"
    '/* Перетаскивание */
    Private Sub FormBooksObmenOrders_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Any button other than the left one is ignored, so only left-button drags move the
        ' window.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Sends the form the message &HA1 (WM_NCLBUTTONDOWN) with hit-test value 2 (HTCAPTION).
        ' Windows then treats the press as a click on the title bar and starts moving the window.
        Me.WndProc(Message.Create(Me.Handle, &HA1, New IntPtr(2), IntPtr.Zero))
        Me.Capture = False
    End Sub
#End Region 'Перетаскивание

#Region "/*=== Событие, возникающее после отображения формы ===*/"
    ''' <summary>
    ''' Runs after Load has filled, or partly filled, both tables, and only formats their contents;
    ''' no database access happens here.
    ''' </summary>
    Private Sub FormBooksObmenOrders_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown

        ' An empty table yields the placeholder "НЕТ  ДАННЫХ"; otherwise the text starts empty and
        ' the loop below appends to it.
        If DT_OwnerOU.Rows.Count <= 0 Then                                               'Если ОУ - владелец не обнаружены. . .
            vText_01 = "НЕТ  ДАННЫХ"                                                     'Значение по умолчанию
        Else vText_01 = ""                                                               'Обнулить значение
        End If
        ' Each owner row adds four labeled lines. The phone line is written without a trailing
        ' line break.
        For i = 0 To DT_OwnerOU.Rows.Count - 1                                           'Цикл по ОУ-владельцам
            vText_01 = vText_01 + "Организация: . . . . . " + DT_OwnerOU(i)(3).ToString + vbNewLine
            vText_01 = vText_01 + "Сотрудник: . . . . . . " + DT_OwnerOU(i)(0).ToString + vbNewLine
            vText_01 = vText_01 + "e-mail:. . . . . . . . " + DT_OwnerOU(i)(1).ToString + vbNewLine
            vText_01 = vText_01 + "телефон: . . . . . . . " + DT_OwnerOU(i)(2).ToString
        Next

        If DT_BronOU.Rows.Count <= 0 Then                                                'Если не обнаружены бронировщики-перезаказчики. . .
            vText_02 = "НЕТ  ДАННЫХ"                                                     'Значение по умолчанию
        Else vText_02 = ""                                                               'Обнулить значение
        End If
        ' Each booking adds six labeled lines plus a dashed separator, so two bookings produce
        ' fourteen lines, each ending with a line break.
        For i = 0 To DT_BronOU.Rows.Count - 1
            vText_02 = vText_02 + "Организация: . . . . . " + DT_BronOU(i)(5).ToString + vbNewLine
            vText_02 = vText_02 + "Сотрудник: . . . . . . " + DT_BronOU(i)(2).ToString + vbNewLine
            vText_02 = vText_02 + "e-mail:. . . . . . . . " + DT_BronOU(i)(3).ToString + vbNewLine
            vText_02 = vText_02 + "телефон: . . . . . . . " + DT_BronOU(i)(4).ToString + vbNewLine
            vText_02 = vText_02 + "Забронировано: . . . . " + DT_BronOU(i)(0).ToString + vbNewLine
            vText_02 = vText_02 + "Дата бронирования: . . " + DT_BronOU(i)(1).ToString + vbNewLine
            vText_02 = vText_02 + "- - - - -   - - - - -   - - - - -   - - - - -   - - - - -" + vbNewLine
        Next
        ' The text boxes are assigned only here, so they show the data as loaded in Load and are
        ' not refreshed while the form stays open.
        TxBoxOwner.Text = vText_01
        TxBoxOrdr.Text = vText_02

    End Sub
#End Region 'Событие, возникающее после отображения формы
End Class
