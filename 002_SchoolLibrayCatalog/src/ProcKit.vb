Imports System.IO
Imports System.Text
Imports MySql.Data.MySqlClient

''' <summary>
''' Procedures several forms call: the settings file slf01.slf, the network and collective server
''' checks, the module versions, the licence status and the connection to the collective server.
''' </summary>
Module ProcKit

    Friend Sub LogLine(ByVal vText As String)
        If LogEnabled Then
            Using sw As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                sw.WriteLine(TimeString & "  " & vText)
            End Using
        End If
    End Sub

#Region "Настройки программы (slf01.slf)"
    ''' <summary>
    ''' Writes the settings to slf01.slf, one value a line, in the order ProcReadSet reads them. The
    ''' PIN stays in slf02.slf, the building names in slf37.slf and the info panel in slf18.slf.
    ''' </summary>
    Friend Sub ProcSaveSet()
        Using sw As New StreamWriter(SetFilePth & "slf01.slf", False, Encoding.UTF8)
            For Each SetVal As Object In New Object() {LogEnabled, LogClrTerm, LogFileMax, DtbsSeeAll, DtbEditAll, SetEditAll,
                DefSetAcсs, PinsUseYes, ModeAccess, UserPinShw, SrvConnect, SetDfltVal, RmnDlgMode, RmnDlgDate, RmnDlgDtOk,
                IntrfcPref, ToolPanVis, ToolPanSiz, AutoUpdate, MsgProgTim, MsgCityTim, MyNotesTim, MyNotesOld, LitersLine, KorpsKolvo}
                sw.WriteLine(SetVal)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Reads back what ProcSaveSet wrote, and the PIN from the first line of slf02.slf. A damaged
    ''' file is replaced by the default settings.
    ''' </summary>
    Friend Sub ProcReadSet()
        Try
            Dim s() As String = File.ReadAllLines(SetFilePth & "slf01.slf", Encoding.UTF8)
            LogEnabled = CBool(s(0)) : LogClrTerm = CInt(s(1)) : LogFileMax = CInt(s(2))
            DtbsSeeAll = CBool(s(3)) : DtbEditAll = CBool(s(4)) : SetEditAll = CBool(s(5)) : DefSetAcсs = CBool(s(6))
            PinsUseYes = CBool(s(7)) : ModeAccess = CBool(s(8)) : UserPinShw = CBool(s(9)) : SrvConnect = CBool(s(10))
            SetDfltVal = CInt(s(11)) : RmnDlgMode = CInt(s(12)) : RmnDlgDate = CDate(s(13)) : RmnDlgDtOk = CDate(s(14))
            IntrfcPref = CInt(s(15)) : ToolPanVis = CBool(s(16)) : ToolPanSiz = s(17) : AutoUpdate = CBool(s(18))
            MsgProgTim = CInt(s(19)) : MsgCityTim = CInt(s(20)) : MyNotesTim = CInt(s(21)) : MyNotesOld = CBool(s(22))
            LitersLine = CBool(s(23)) : KorpsKolvo = CInt(s(24))
        Catch ex As Exception
            LogLine("Ошибка чтения файла настроек. Приняты настройки по умолчанию." & vbNewLine & Strings.Left(ex.ToString, 250))
            FormPreference.ProcSetDefault()
        End Try
        If File.Exists(SetFilePth & "slf02.slf") Then
            Using sr As New StreamReader(SetFilePth & "slf02.slf", Encoding.UTF8)
                UserPinVal = sr.ReadLine()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Whether the access settings are the defaults ProcSetDefault gives (no password, no PIN).
    ''' </summary>
    Friend Function SetDefault() As Boolean
        Return Not ModeAccess And Not PinsUseYes And DtbsSeeAll And DtbEditAll And SetEditAll And Not UserPinShw
    End Function

    ''' <summary>
    ''' Checks the access menu items of the mode in force; the item that would choose it again is
    ''' disabled.
    ''' </summary>
    Friend Sub ProcMnuItemChecked()
        With FormGeneral
            .mnuModeAccessPas.Checked = ModeAccess : .mnuModeAccessPas.Enabled = Not ModeAccess
            .mnuModeAccessNoPas.Checked = Not ModeAccess : .mnuModeAccessNoPas.Enabled = ModeAccess
            .mnuModeEditPin.Checked = Not DtbEditAll : .mnuModeEditPin.Enabled = DtbEditAll
            .mnuModeEditNoPin.Checked = DtbEditAll : .mnuModeEditNoPin.Enabled = Not DtbEditAll
            .mnuDtbSeePin.Checked = Not DtbsSeeAll : .mnuDtbSeePin.Enabled = DtbsSeeAll
            .mnuDtbSeeNoPin.Checked = DtbsSeeAll : .mnuDtbSeeNoPin.Enabled = Not DtbsSeeAll
        End With
    End Sub
#End Region

#Region "Сеть, Интернет, коллективный сервер"
    ''' <summary>
    ''' The site named by IpAdrSite (slf36.slf) answers a ping (InetOkYa1) or its web port
    ''' (InetOkYa2). Either one counts as a working Internet connection.
    ''' </summary>
    Friend Sub PingInet()
        InetOkYa1 = False : InetOkYa2 = False
        Try
            InetOkYa1 = (New Net.NetworkInformation.Ping().Send(IpAdrSite, 2000).Status = Net.NetworkInformation.IPStatus.Success)
        Catch
        End Try
        Try
            Using tcp As New Net.Sockets.TcpClient
                InetOkYa2 = tcp.ConnectAsync(IpAdrSite, 80).Wait(2000) AndAlso tcp.Connected
            End Using
        Catch
        End Try
        IntConnct = InetOkYa1 Or InetOkYa2
        DisConn02 = Not IntConnct
        LogLine(If(IntConnct, "Сайт программы доступен.", "Сайт программы недоступен: нет подключения к сети Интернет."))
    End Sub

    ''' <summary>
    ''' The collective server answers when JobConStr opens.
    ''' </summary>
    Friend Sub PingServ()
        Try
            JobConStr.Open()
            ServerOk = True
        Catch ex As Exception
            ServerOk = False
            LogLine("Коллективный сервер недоступен." & vbNewLine & Strings.Left(ex.ToString, 250))
        Finally
            If JobConStr IsNot Nothing AndAlso JobConStr.State = ConnectionState.Open Then JobConStr.Close()
        End Try
        DisConn03 = Not ServerOk
        If ServerOk Then LogLine("Коллективный сервер доступен.")
    End Sub

    ''' <summary>
    ''' Reads the StandBy flag of the collective database into SrvDbOnOf. While connected, a
    ''' closed or silent server raises DBaseError, and the timer shows DBErrorTxt.
    ''' </summary>
    Friend Sub ProcSrvStandBy()
        SrvDbOnOf = False
        If ServerOk Then
            Dim tbl As New DataTable
            Try
                Call New MySqlDataAdapter(New MySqlCommand("SELECT `StandBy`.`dbonoff` FROM `StandBy`", JobConStr)).Fill(tbl)
                SrvDbOnOf = CBool(tbl.Rows(0)(0))
            Catch ex As Exception
                If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                LogLine("Не удалось выяснить доступность коллективной базы данных." & vbNewLine & Strings.Left(ex.ToString, 250))
            End Try
        End If
        If SrvConnect And Not SrvDbOnOf Then
            DBaseError = True
            DBErrorTxt = "Коллективная база данных недоступна, либо находится на техобслуживании." & vbNewLine &
                         "Операции с коллективным сервером временно невозможны."
        End If
    End Sub

    ''' <summary>
    ''' Fills DT_InfoOu from the local [InfoOU] (columns in the order the print headers read them)
    ''' and sets InfoOu when the name and the librarian's contacts are filled in.
    ''' </summary>
    Private Sub ProcInfoOuRead()
        DT_InfoOu = New DataTable
        Try
            Call New OleDb.OleDbDataAdapter(New OleDb.OleDbCommand("SELECT [InfoOU].[shortnameou],[InfoOU].[bibzavfio]," &
                "[InfoOU].[bibzavmail],[InfoOU].[bibzavphone],[InfoOU].[bossdolgn],[InfoOU].[bossfio],[InfoOU].[phonesecr]," &
                "[InfoOU].[mailou] FROM [InfoOU]", LclConStr)).Fill(DT_InfoOu)
        Catch ex As Exception
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
            LogLine("Не удалось прочитать сведения об учреждении." & vbNewLine & Strings.Left(ex.ToString, 250))
        End Try
        InfoOu = DT_InfoOu.Rows.Count > 0
        If InfoOu Then
            For i As Integer = 0 To 3
                If DT_InfoOu.Rows(0)(i).ToString = "Нет данных" Or DT_InfoOu.Rows(0)(i).ToString = "" Then InfoOu = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Prepares the connection: reads the institution's data, and with automatic connection
    ''' (SrvConnect) connects at once and switches the main window's indicators.
    ''' </summary>
    Friend Sub PrepareConnect()
        ProcInfoOuRead()
        If SrvConnect And InfoOu And ServerOk And FormGeneral.mnuSrvConct.Enabled Then
            ProcSrvDBCnct()
            If InfoOu Then
                FormGeneral.mnuSrvConct.Enabled = False
                FormGeneral.mnuSrvDisConct.Enabled = True
                FormGeneral.PicBoxSrvCnctOff.Visible = False
                FormGeneral.PicBoxSrvCnctOn.Visible = True
                FormGeneral.PicBoxSrvCnctOn.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Connects to the collective server: finds the library card of this institution (Clients.fullname
    ''' is the key's vKeyData(1)) and compares it with the local data. InfoOu stays True only when the
    ''' card is found and matches; vMyCardID then names it and SessionOk is set.
    ''' </summary>
    Friend Sub ProcSrvDBCnct()
        ProcInfoOuRead()
        If Not InfoOu Then
            MsgBox("Указаны не полные сведения об учреждении на вкладке настроек «Общие сведения»." & vbNewLine &
                   "Подключение к коллективному серверу невозможно.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        Dim cmd As New MySqlCommand("SELECT `BiblioCard`.`idcard`,`BiblioCard`.`bibzavfio`,`BiblioCard`.`bibzavmail`," &
            "`BiblioCard`.`bibzavphone` FROM `BiblioCard` INNER JOIN `Clients` ON `BiblioCard`.`clientid`=`Clients`.`idclient` " &
            "WHERE `Clients`.`fullname`=@fullname", JobConStr)
        cmd.Parameters.AddWithValue("@fullname", vKeyData(1))
        Dim tbl As New DataTable
        Try
            Call New MySqlDataAdapter(cmd).Fill(tbl)
        Catch ex As Exception
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
            InfoOu = False : SessionOk = False
            LogLine("Не удалось подключиться к коллективному серверу." & vbNewLine & Strings.Left(ex.ToString, 250))
            MsgBox("Коллективный сервер временно недоступен." & vbNewLine & "Попробуйте подключиться позже.",
                   MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End Try
        SessionOk = True
        If tbl.Rows.Count = 0 Then
            InfoOu = False
            BiblioFio = DT_InfoOu.Rows(0)(1).ToString : BiblioMail = DT_InfoOu.Rows(0)(2).ToString : BiblioPhne = DT_InfoOu.Rows(0)(3).ToString
            BibNewCard = True
            LogLine("Библиотечная карточка учреждения на коллективном сервере не найдена.")
            MsgBox("Библиотечная карточка Вашего учреждения на коллективном сервере не найдена." & vbNewLine &
                   "Заполните карточку для подключения к серверу.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            FormCreateBiblioCard.Show(FormGeneral)
            Exit Sub
        End If
        For i As Integer = 1 To 3
            If tbl.Rows(0)(i).ToString <> DT_InfoOu.Rows(0)(i).ToString Then InfoOu = False
        Next
        If Not InfoOu Then
            LogLine("Сведения об учреждении в коллективной и локальной базах данных различаются.")
            MsgBox("Сведения о Вашем учреждении в коллективной базе данных отличаются от сведений в Вашей базе." & vbNewLine &
                   "Соединение с сервером не установлено.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        vMyCardID = CInt(tbl.Rows(0)(0))
        LogLine("Соединение с коллективным сервером установлено.")
    End Sub

    ''' <summary>
    ''' Whether textbooks published under this card (vMyCardID) are in the exchange fund.
    ''' </summary>
    Friend Sub ProcObmenPublicSearch(ByRef vFound As Boolean)
        vFound = False
        Dim cmd As New MySqlCommand("SELECT COUNT(*) FROM `ObmenIzbtk` WHERE `ObmenIzbtk`.`cardid`=@cardid", JobConStr)
        cmd.Parameters.AddWithValue("@cardid", vMyCardID)
        Try
            JobConStr.Open()
            vFound = CInt(cmd.ExecuteScalar()) > 0
        Catch ex As Exception
            MsgBox("Код ошибки 2х018-1" & vbNewLine & "Произошла ошибка при обращении к серверной базе данных." & vbNewLine &
                   "Не удалось выяснить наличие учебников, опубликованных Вами в обменном фонде.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            LogLine("Не удалось выяснить наличие учебников, опубликованных в обменном фонде текущим клиентом." & vbNewLine & Strings.Left(ex.ToString, 250))
        Finally
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
        End Try
    End Sub
#End Region

#Region "Версии модулей"
    ''' <summary>
    ''' The kernel's version and date: the running program's file.
    ''' </summary>
    Friend Sub VersionProgramm(ByRef vVers As String, ByRef vDate As String)
        vVers = FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion
        vDate = File.GetLastWriteTime(Application.ExecutablePath).ToShortDateString
    End Sub

    ''' <summary>
    ''' The local list's version and date: the [Version] row of the running database.
    ''' </summary>
    Friend Sub VersionPerechen(ByRef vVers As String, ByRef vDate As String)
        Dim tbl As New DataTable
        Try
            Call New OleDb.OleDbDataAdapter(New OleDb.OleDbCommand("SELECT [Version].[fpu],[Version].[datefpu] FROM [Version]", LclConStr)).Fill(tbl)
            vVers = tbl.Rows(0)(0).ToString
            vDate = If(IsDate(tbl.Rows(0)(1)), CDate(tbl.Rows(0)(1)).ToShortDateString, tbl.Rows(0)(1).ToString)
        Catch ex As Exception
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
            vVers = "000000" : vDate = "- - -"
            LogLine("Не удалось выяснить версию локального перечня." & vbNewLine & Strings.Left(ex.ToString, 250))
        End Try
    End Sub

    ''' <summary>
    ''' The update module's version and date: SLCUp.exe in the program folder.
    ''' </summary>
    Friend Sub VersionUpdatMod(ByRef vVers As String, ByRef vDate As String)
        If File.Exists(KernellPth & "\SLCUp.exe") Then
            vVers = FileVersionInfo.GetVersionInfo(KernellPth & "\SLCUp.exe").FileVersion
            vDate = File.GetLastWriteTime(KernellPth & "\SLCUp.exe").ToShortDateString
        Else
            vVers = "0.0.0.000" : vDate = "- - -"
        End If
    End Sub

    ''' <summary>
    ''' One column of the collective server's [Version] row; vDefault when the server is not there.
    ''' </summary>
    Private Function SrvVersion(ByVal vColumn As String, ByVal vDefault As String) As String
        If Not ServerOk Then Return vDefault
        Dim tbl As New DataTable
        Try
            Call New MySqlDataAdapter(New MySqlCommand("SELECT `Version`.`" & vColumn & "` FROM `Version`", JobConStr)).Fill(tbl)
            Return tbl.Rows(0)(0).ToString
        Catch ex As Exception
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
            LogLine("Не удалось выяснить версию на сервере обновлений (" & vColumn & ")." & vbNewLine & Strings.Left(ex.ToString, 250))
            Return vDefault
        End Try
    End Function

    Friend Sub NewVersionSLC(ByRef vVers As String)
        vVers = SrvVersion("biblversn", "0.0.0.000")
    End Sub

    Friend Sub NewVersionFPU(ByRef vVers As String)
        vVers = SrvVersion("fpuversn", "100000")
    End Sub

    Friend Sub NewVersionUPD(ByRef vVers As String)
        vVers = SrvVersion("biblupdtversn", "0.0.0.000")
    End Sub
#End Region

#Region "Лицензия"
    ''' <summary>
    ''' The key's registration on the collective server (ProgramReg, by the key's vKeyData(24)) gives
    ''' DateKeyReg and the days left, SrokDayDif. A key the server does not know, or no server, leaves
    ''' SrokDayDif at 0: the licence counts as expired.
    ''' </summary>
    Friend Sub StatusLicKey()
        DateKeyReg = "" : SrokDayDif = 0
        Dim tbl As New DataTable
        If ServerOk Then
            Dim cmd As New MySqlCommand("SELECT `ProgramReg`.`datereg`,`ProgramReg`.`dateend` FROM `ProgramReg` WHERE `ProgramReg`.`keyid`=@keyid", JobConStr)
            cmd.Parameters.AddWithValue("@keyid", vKeyData(24))
            Try
                Call New MySqlDataAdapter(cmd).Fill(tbl)
            Catch ex As Exception
                If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                LogLine("Не удалось получить сведения о регистрации лицензионного ключа." & vbNewLine & Strings.Left(ex.ToString, 250))
            End Try
        End If
        If tbl.Rows.Count > 0 Then
            DateKeyReg = CDate(tbl.Rows(0)(0)).ToShortDateString
            SrokDayDif = DateDiff(DateInterval.Day, Now, CDate(tbl.Rows(0)(1)))
        End If
        LogLine("Лицензионный ключ: осталось дней лицензионного периода - " & SrokDayDif)
    End Sub

    ''' <summary>
    ''' The period written in the key (vKeyData(5): years, or "Бессрочно") also bounds the days left,
    ''' counted from the registration date.
    ''' </summary>
    Friend Sub ProcKeyControl()
        If IsNumeric(vKeyData(5)) And IsDate(DateKeyReg) Then
            Dim KeyDays As Integer = DateDiff(DateInterval.Day, Now, CDate(DateKeyReg).AddYears(CInt(vKeyData(5))))
            If KeyDays < SrokDayDif Then SrokDayDif = KeyDays
        End If
        LogLine("Проверка срока использования программы: осталось дней - " & SrokDayDif)
    End Sub
#End Region

    ''' <summary>
    ''' The running database must answer; otherwise DBaseError is raised and the timer shows
    ''' DBErrorTxt.
    ''' </summary>
    Friend Sub ProcLocalDBSearchError()
        Try
            Call New OleDb.OleDbDataAdapter(New OleDb.OleDbCommand("SELECT COUNT(*) FROM [SchoolBook]", LclConStr)).Fill(New DataTable)
            LogLine("Файл рабочей базы данных доступен.")
        Catch ex As Exception
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
            DBaseError = True
            DBErrorTxt = "Произошла ошибка при обращении к файлу базы данных." & vbNewLine & "Проверьте доступность базы данных и перезапустите программу."
            LogLine("Файл рабочей базы данных недоступен." & vbNewLine & Strings.Left(ex.ToString, 250))
        End Try
    End Sub

End Module
