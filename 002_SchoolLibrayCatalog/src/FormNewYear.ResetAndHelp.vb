' Resets a formed school year and drives several small controls on the form. BttDataReset_Click
' first reads the KlassCard ids, then asks the user how to discard the current year. With no rows
' it only confirms and calls ProcUchGodDestroy(True). With rows it either copies each row into
' [Dolgi] or adds each row's quantity back to [SchoolBook], and then calls
' ProcUchGodDestroy(False). Any path that does not exit early calls UchGodNumCreate, switches two
' FormGeneral menu items and closes the form, while the other handlers enable buttons, hide panels
' and show help on hover.
Imports System.Text
Imports SchoolLibrayCatalog.VariablesKit

Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uses UchGodVal, which is placed into the prompts as the formed year, and LclConStr, the
    ''' single connection behind every command. Fill opens and closes the connection by itself,
    ''' while the insert and update loops open it explicitly. Each log message uses a fresh
    ''' append-mode UTF-8 StreamWriter inside Using, so the file is closed between writes.
    ''' </summary>
    Private Sub BttDataReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttDataReset.Click
        ' Reads only the ids from KlassCard to learn whether any textbooks are issued. If Fill
        ' fails, the error is logged, the user is told, and the sub exits with the data unchanged.
        Dim SqlCommand11 As New OleDb.OleDbCommand("SELECT [KlassCard].[id] FROM [KlassCard]", LclConStr)
        Dim DataAdapt11 As New OleDb.OleDbDataAdapter(SqlCommand11)
        Dim Data11 As New DataTable
        Try

        DataAdapt11.Fill(Data11)
        Catch ex As Exception

        ' Strings.Left cuts the exception text to its first 250 characters, and shorter text is
        ' written whole.
        If LogEnabled Then
            Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                LogWrite.WriteLine(TimeString & "  " & "Не удалось определить - выдавались ли в классы учебники." & vbNewLine &
                                   Strings.Left(ex.ToString, 250))
            End Using
        End If
        MsgBox("Не удалось определить, выдавались ли в классы учебники. Данные учебного года не удалены.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
        Exit Sub
        End Try
        ' Chooses a path from the ids read above. If UchGodVal is empty, neither branch runs and
        ' control falls straight through to UchGodNumCreate and Close without any prompt. And
        ' evaluates both sides, which does no harm here because both are plain reads.
        If UchGodVal <> "" And Data11.Rows.Count = 0 Then
            ' With no KlassCard rows there is nothing to move or return, so one Yes/No prompt
            ' decides whether to discard the year.
            Dim Otvet As MsgBoxResult = MsgBox("В настоящее время сформирован " & UchGodVal & " учебный год." & vbNewLine &
                               "Но учебники учителям пока что не выдавались." & vbNewLine &
                               vbNewLine &
                               "Удалить данные о сформированных классах?",
                               MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo,
                               "Школьная БИБЛИОТЕКА")

            ' This entry is written after the prompt has closed, so it is logged whatever the
            ' answer was.
            If LogEnabled Then
                Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                    LogWrite.WriteLine(TimeString & "  " & "Учебники не выдавались. Запрашиваем разрешение на расформирование учебного периода...")
                End Using
            End If

            Select Case Otvet
                Case MsgBoxResult.Yes
                    If LogEnabled Then
                        Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                            LogWrite.WriteLine(TimeString & "  " & "Получено подтверждение...")
                        End Using
                    End If

                    ' True is passed only on this path, where KlassCard was empty; both paths that
                    ' first move or return rows pass False.
                    ProcUchGodDestroy(True)

                    If LogEnabled Then
                        Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                            LogWrite.WriteLine(TimeString & "  " & "Учебный период расформирован.")
                        End Using
                    End If

                Case MsgBoxResult.No

                    If LogEnabled Then
                        Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                            LogWrite.WriteLine(TimeString & "  " & "Получен отказ. Отмена операции.")
                        End Using
                    End If

                    ' Refusing changes nothing and also skips the menu changes and Close at the
                    ' end of the sub.
                    Exit Sub
            End Select
        ElseIf UchGodVal <> "" And Data11.Rows.Count > 0 Then
            If LogEnabled Then
                Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                    LogWrite.WriteLine(TimeString & "  " & "Учебники выдавались. Запрашиваем разрешение на расформирование учебного периода...")
                End Using
            End If
            ' Offers three choices. Yes copies the rows to [Dolgi] after a second confirmation, No
            ' returns the quantities to [SchoolBook] after its own confirmation, and Cancel exits.
            ' Each choice is logged before any data changes.
            Select Case MsgBox("В настоящее время сформирован " & UchGodVal & " учебный год." & vbNewLine &
                               "В один или в несколько классов выданы учебники." & vbNewLine &
                               vbNewLine &
                               "Необходимо решить, как поступить с данными о выданных учебниках?" & vbNewLine &
                               vbNewLine &
                               "СОХРАНИТЬ УДАЛЯЕМЫЕ СВЕДЕНИЯ В ТАБЛИЦЕ 'ДОЛЖНИКИ'?" & vbNewLine &
                               vbNewLine &
                               "ДА  -  переместить данные в таблицу 'ДОЛЖНИКИ'," & vbNewLine &
                               "НЕТ -  просто удалить все сведения о текущем учебном периоде," & vbNewLine &
                               "ОТМЕНА -  отказаться от удаления и выйти",
                               MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel,
                               "Школьная БИБЛИОТЕКА")
                Case MsgBoxResult.Yes
                    If LogEnabled Then
                        Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                            LogWrite.WriteLine(TimeString & "  " & "Выбрано сохранение данных в таблице задолженностей.")
                        End Using
                    End If

                    Dim Vopros = MsgBox("НЕОБХОДИМО ПОДТВЕРДИТЬ ПЕРЕМЕЩЕНИЕ ДАННЫХ." & vbNewLine &
                                        vbNewLine &
                                        "Переместить все записи о выданных учителям учебниках в таблицу ДОЛЖНИКИ?" & vbNewLine &
                                        vbNewLine,
                                        MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")

                    ' Only an explicit Yes on this second prompt goes on; No exits through the
                    ' Else without touching any data.
                    If Vopros = MsgBoxResult.Yes Then

                        If LogEnabled Then
                            Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                                LogWrite.WriteLine(TimeString & "  " & "Определяем все учебники, выданные в классы...")
                            End Using
                        End If

                        ' Reads KlassCard again with all columns, because the loop needs columns
                        ' 1, 3, 4, 5 and 6, which the id-only query did not fetch.
                        Dim SQLcommandKC = New OleDb.OleDbCommand("SELECT * FROM [KlassCard]", LclConStr)
                        Dim DataAdapt = New OleDb.OleDbDataAdapter(SQLcommandKC)
                        Dim Data = New DataTable
                        Try
                            DataAdapt.Fill(Data)
                        Catch ex As Exception

                            ' Unlike the first read, this failure is only logged and no message
                            ' box appears; no data has been changed at this point.
                            If LogEnabled Then
                                Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                                    LogWrite.WriteLine(TimeString & "  " & "Не удалось определить учебники, выданные в классы. Выход." & vbNewLine &
                                                       Strings.Left(ex.ToString, 250))
                                End Using
                            End If

                            Exit Sub
                        End Try

                        ' Maximum is set to the last row index so that Value = r reaches it on the
                        ' final row. With 4 rows, Maximum is 3 and Value steps 0, 1, 2, 3.
                        ' DoEvents lets the bar paint before the loop starts.
                        ProgBarYearDestroy.Maximum = Data.Rows.Count - 1
                        ProgBarYearDestroy.Visible = True
                        ProgBarYearDestroy.Value = 0
                        System.Windows.Forms.Application.DoEvents()

                        If LogEnabled Then
                            Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                                LogWrite.WriteLine(TimeString & "  " & "Переписываем сведения о книгах в таблицу задолженностей...")
                            End Using
                        End If

                        ' One open connection serves every insert in the loop, since
                        ' ExecuteNonQuery needs an open connection, unlike Fill.
                        LclConStr.Open()
                        For r = 0 To Data.Rows.Count - 1
                            ' Columns are read by position, so reordering the KlassCard columns
                            ' would shift these values. The implicit conversions need non-null
                            ' values of fitting types in these cells.
                            Dim Uch As String = Data.Rows(r)(1)
                            Dim Prep As Integer = Data.Rows(r)(3)
                            Dim Bn As Integer = Data.Rows(r)(4)
                            Dim Kol As Integer = Data.Rows(r)(5)
                            Dim Dat As Date = Data.Rows(r)(6)

                            ' OleDb binds ? placeholders by position, not by name, so the five
                            ' AddWithValue calls must stay in the same order as the column list.
                            Dim Command2 = New OleDb.OleDbCommand("INSERT INTO [Dolgi]([uchgod],[prepodid],[uchbnid],[kolvo],[grantdate]) VALUES (" &
                                               "?," &
                                               "?,?,?,?)", LclConStr)
                            Command2.Parameters.AddWithValue("?", Uch)
                            Command2.Parameters.AddWithValue("?", Prep)
                            Command2.Parameters.AddWithValue("?", Bn)
                            Command2.Parameters.AddWithValue("?", Kol)
                            Command2.Parameters.AddWithValue("?", Dat)

                            Try
                                Command2.ExecuteNonQuery()
                            Catch ex As Exception
                                ' A failed insert closes the connection and exits before
                                ' ProcUchGodDestroy, so the year stays formed. Rows inserted
                                ' earlier in this loop stay in [Dolgi].
                                If LclConStr.State = ConnectionState.Open Then
                                    LclConStr.Close()
                                End If

                                If LogEnabled Then
                                    Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                                        LogWrite.WriteLine(TimeString & "  " & "Не удалось записать данные в таблицу задолженностей. Выход." & vbNewLine &
                                                           Strings.Left(ex.ToString, 250))
                                    End Using
                                End If

                                Exit Sub
                            End Try

                            ' Updating Value and calling DoEvents on every row keeps the bar
                            ' current and the form responsive during a long loop.
                            ProgBarYearDestroy.Value = r
                            System.Windows.Forms.Application.DoEvents()

                        Next r
                        ' The connection is closed before ProcUchGodDestroy runs, which happens
                        ' only after every row has been inserted.
                        LclConStr.Close()

                        Call ProcUchGodDestroy(False)
                        ProgBarYearDestroy.Visible = False

                    Else
                        Exit Sub
                    End If
                Case MsgBoxResult.No
                    ' A second prompt guards this destructive path; its No keeps the formed year
                    ' for editing and exits.
                    Dim Dobl As MsgBoxResult =
                        MsgBox("Требуется подтверждение действия:" & vbNewLine &
                        vbNewLine &
                        "ДА - Стереть все данные и выбрать новый учебный период;" & vbNewLine &
                        "НЕТ - Редактировать созданный ранее учебный период." & vbNewLine &
                        vbNewLine &
                        "СТЕРЕТЬ ДАННЫЕ, ИМЕЮЩИЕСЯ в ТАБЛИЦЕ?",
                        MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
                    If Dobl = MsgBoxResult.Yes Then
                        If LogEnabled Then
                            Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                                LogWrite.WriteLine(TimeString & "  " & "Выбрано полное удаление данных текущего учебного периода.")
                            End Using
                        End If

                        ' The same full read as in the Yes branch, though only columns 4 and 5 are
                        ' used here.
                        Dim SQLcommandKC = New OleDb.OleDbCommand("SELECT * FROM [KlassCard]", LclConStr)
                        Dim DataAdapt = New OleDb.OleDbDataAdapter(SQLcommandKC)
                        Dim Data = New DataTable
                        Try
                            DataAdapt.Fill(Data)
                        Catch ex As Exception

                            If LogEnabled Then
                                Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                                    LogWrite.WriteLine(TimeString & "  " & "Не удалось определить учебники, выданные в классы. Выход." & vbNewLine &
                                                       Strings.Left(ex.ToString, 250))
                                End Using
                            End If

                            Exit Sub
                        End Try

                        ' Uses the same progress scheme as the copy loop: Maximum is the last row
                        ' index and Value follows the row index.
                        ProgBarYearDestroy.Maximum = Data.Rows.Count - 1
                        ProgBarYearDestroy.Visible = True
                        ProgBarYearDestroy.Value = 0
                        System.Windows.Forms.Application.DoEvents()

                        If LogEnabled Then
                            Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                                LogWrite.WriteLine(TimeString & "  " & "Возвращаем все выданные учебники на склад...")
                            End Using
                        End If

                        LclConStr.Open()
                        For row = 0 To Data.Rows.Count - 1

                            ' Each KlassCard row moves its quantity back by subtracting column 5
                            ' from grantou and adding it to sklad on the SchoolBook row whose id
                            ' is column 4. For example, a row with 3 in column 5 turns grantou 10
                            ' and sklad 2 into grantou 7 and sklad 5. Two rows for the same book
                            ' apply both amounts in turn.
                            Dim SqlCommand As New OleDb.OleDbCommand("UPDATE [SchoolBook] SET [grantou]=[grantou]-?, [sklad]=[sklad]+?" &
                                                                     " WHERE [SchoolBook].[id]=?", LclConStr)
                            ' Binding is again by position: the first two values fill the two
                            ' quantity placeholders and the third fills the WHERE id.
                            SqlCommand.Parameters.AddWithValue("?", Data.Rows(row)(5))
                            SqlCommand.Parameters.AddWithValue("?", Data.Rows(row)(5))
                            SqlCommand.Parameters.AddWithValue("?", Data.Rows(row)(4))
                            Try
                                SqlCommand.ExecuteNonQuery()
                            Catch ex As Exception

                                ' On failure the connection is closed and the sub exits; updates
                                ' already run stay applied and ProcUchGodDestroy is not called.
                                If LclConStr.State = ConnectionState.Open Then
                                    LclConStr.Close()
                                End If

                                If LogEnabled Then
                                    Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                                        LogWrite.WriteLine(TimeString & "  " & "Сбой при возврате учебников на склад..." & vbNewLine &
                                                           Strings.Left(ex.ToString, 250))
                                    End Using
                                End If

                                Exit Sub
                            End Try

                            ProgBarYearDestroy.Value = row
                            System.Windows.Forms.Application.DoEvents()
                        Next row
                        LclConStr.Close()

                        ' Runs only after every quantity has been returned and the connection
                        ' closed.
                        Call ProcUchGodDestroy(False)
                    Else

                        If LogEnabled Then
                            Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                                LogWrite.WriteLine(TimeString & "  " & "Получен отказ. Учебный период остался сформированным. Выход.")
                            End Using
                        End If

                        Exit Sub
                    End If
                Case MsgBoxResult.Cancel

                    ' Cancel logs the same text as the refusal in the No branch, so the two exits
                    ' cannot be told apart in the log.
                    If LogEnabled Then
                        Using LogWrite As New IO.StreamWriter(LogFilePth, True, Encoding.UTF8)
                            LogWrite.WriteLine(TimeString & "  " & "Получен отказ. Учебный период остался сформированным. Выход.")
                        End Using
                    End If

                    Exit Sub
            End Select
        End If

        ' Reached only when a destroy path completed or UchGodVal was empty; every refusal and
        ' failure exits earlier. After this, creating a new year is enabled and deleting all
        ' classes is disabled on FormGeneral.
        Call UchGodNumCreate()
        FormGeneral.mnuCreateNewYear.Enabled = True
        FormGeneral.mnuDelAllKlass.Enabled = False
        Me.Close()
    End Sub


    Private Sub ChkBox12klassSetOpen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBox12klassSetOpen.CheckedChanged
        ' The open button follows the checkbox, so it can be clicked only while the box is ticked.
        If ChkBox12klassSetOpen.Checked Then
            Btt12klassSetOpen.Enabled = True
        Else
            Btt12klassSetOpen.Enabled = False
        End If
    End Sub

    Private Sub ChkBox00klassSetOpen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBox00klassSetOpen.CheckedChanged
        ' Pairs the 00 checkbox with its open button in the same way as the 12 checkbox.
        If ChkBox00klassSetOpen.Checked Then
            Btt00klassSetOpen.Enabled = True
        Else
            Btt00klassSetOpen.Enabled = False
        End If
    End Sub

    Private Sub Btt12klassSetOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btt12klassSetOpen.Click
        ' The panel is disabled as well as hidden, so its child controls take no input; no code
        ' here shows it again. Kl12YesNo is set to a fixed marker string.
        Pan12ElementsHide.Enabled = False
        Pan12ElementsHide.Visible = False
        Kl12YesNo = "Klass12ExistsYes"
    End Sub

    Private Sub Btt00klassSetOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btt00klassSetOpen.Click
        ' Works like the 12 handler, for Pan00ElementsHide and Kl00YesNo.
        Pan00ElementsHide.Enabled = False
        Pan00ElementsHide.Visible = False
        Kl00YesNo = "Klass0ExistsYes"
    End Sub

    Private Sub LblKlassNum0s01_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKlassNum0s01.EnabledChanged
        ' Each of the thirteen LblKlassNum…s01 handlers, numbered 0 to 12, enables BttYES when its
        ' label becomes enabled. None of them disables it, so once any label is enabled BttYES
        ' stays enabled as far as these handlers go.
        If LblKlassNum0s01.Enabled Then
            BttYES.Enabled = True
        End If
    End Sub

    Private Sub LblKlassNum1s01_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKlassNum1s01.EnabledChanged
        If LblKlassNum1s01.Enabled Then
            BttYES.Enabled = True
        End If
    End Sub

    Private Sub LblKlassNum2s01_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKlassNum2s01.EnabledChanged
        If LblKlassNum2s01.Enabled Then
            BttYES.Enabled = True
        End If
    End Sub

    Private Sub LblKlassNum3s01_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKlassNum3s01.EnabledChanged
        If LblKlassNum3s01.Enabled Then
            BttYES.Enabled = True
        End If
    End Sub

    Private Sub LblKlassNum4s01_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKlassNum4s01.EnabledChanged
        If LblKlassNum4s01.Enabled Then
            BttYES.Enabled = True
        End If
    End Sub

    Private Sub LblKlassNum5s01_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKlassNum5s01.EnabledChanged
        If LblKlassNum5s01.Enabled Then
            BttYES.Enabled = True
        End If
    End Sub

    Private Sub LblKlassNum6s01_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKlassNum6s01.EnabledChanged
        If LblKlassNum6s01.Enabled Then
            BttYES.Enabled = True
        End If
    End Sub

    Private Sub LblKlassNum7s01_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKlassNum7s01.EnabledChanged
        If LblKlassNum7s01.Enabled Then
            BttYES.Enabled = True
        End If
    End Sub

    Private Sub LblKlassNum8s01_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKlassNum8s01.EnabledChanged
        If LblKlassNum8s01.Enabled Then
            BttYES.Enabled = True
        End If
    End Sub

    Private Sub LblKlassNum9s01_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKlassNum9s01.EnabledChanged
        If LblKlassNum9s01.Enabled Then
            BttYES.Enabled = True
        End If
    End Sub

    Private Sub LblKlassNum10s01_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKlassNum10s01.EnabledChanged
        If LblKlassNum10s01.Enabled Then
            BttYES.Enabled = True
        End If
    End Sub

    Private Sub LblKlassNum11s01_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKlassNum11s01.EnabledChanged
        If LblKlassNum11s01.Enabled Then
            BttYES.Enabled = True
        End If
    End Sub

    Private Sub LblKlassNum12s01_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblKlassNum12s01.EnabledChanged
        If LblKlassNum12s01.Enabled Then
            BttYES.Enabled = True
        End If
    End Sub

    Private Sub BttHelp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttHelp.MouseEnter
        ' NumPanHlp picks the help panel: 1 shows PanHelp01 and any other value shows PanHelp02.
        If NumPanHlp = 1 Then
            PanHelp01.Visible = True
            PanHelp01.Enabled = True
        Else
            PanHelp02.Visible = True
            PanHelp02.Enabled = True
        End If
        ' The header turns Coral while the pointer is over the help button and is set back to
        ' LightSkyBlue on leave. PanBttHlp is raised in the z-order after the help panel is shown.
        LblFormHeader.BackColor = Color.Coral
        PanBttHlp.BringToFront()

        ' DoEvents makes the visibility and color changes paint at once rather than after the
        ' handler returns.
        Call System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub BttHelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttHelp.MouseLeave
        ' Both panels are hidden without checking NumPanHlp, so leaving clears whichever one was
        ' shown, even if NumPanHlp changed while the pointer was over the button.
        PanHelp01.Visible = False
        PanHelp01.Enabled = False
        PanHelp02.Visible = False
        PanHelp02.Enabled = False
        LblFormHeader.BackColor = Color.LightSkyBlue

        Call System.Windows.Forms.Application.DoEvents()

    End Sub
End Class
