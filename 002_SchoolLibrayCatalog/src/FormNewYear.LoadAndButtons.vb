' Builds the class list of a school year from a form with two panels: a year panel, then a classes
' panel. Load checks two one-line setting files and loads teacher names into a list through a
' temporary file. It then reads any rows already in UchGod and uses CrtUchGod to pick either the
' forming mode or the disbanding mode. The user picks a period, either from the current date or by
' hand, and moves on to the classes panel. There the radio buttons set how many classes each
' parallel has. BttYES_Click checks every switched-on row, rewrites UchGod, saves the two settings
' and closes the form. The handlers share form- or module-level state: UchGodAccept, UchGodAuto,
' god, Class0..Class12, FirstSelect and FirstOpenMe, and Load must run first to set them.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reports a class with no teacher chosen. It re-enables the four buttons that BttYES_Click
    ''' disabled on entry, so the user can fix the row and press apply again.
    ''' </summary>
    Private Sub ProcMsgPrepodNO()
        MsgBox("Не выбран преподаватель одного из классов." & vbNewLine & "Проверьте введенные данные.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        BttYES.Enabled = True
        BttBack.Enabled = True
        BttESC.Enabled = True
        BttMeClose.Enabled = True
    End Sub
    ''' <summary>
    ''' Same recovery as ProcMsgPrepodNO, but for a class whose pupil count is empty or parses to
    ''' zero.
    ''' </summary>
    Private Sub ProcMsgUchKolvoNO()
        MsgBox("Не указано количество учащихся в одном из классов." & vbNewLine & "Проверьте введенные данные.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        BttYES.Enabled = True
        BttBack.Enabled = True
        BttESC.Enabled = True
        BttMeClose.Enabled = True
    End Sub

    ''' <summary>
    ''' Gives control back to FormGeneral by enabling it and focusing it. The optional log line is
    ''' written before Dispose releases this form.
    ''' </summary>
    Private Sub FormNewYear_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormGeneral.Enabled = True
        FormGeneral.Activate()
        FormGeneral.Focus()
        If LogEnabled = True Then
            Using LogFile As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFile.WriteLine(TimeString & "  FormNewYear unLoad Ok")
            End Using
        End If
        Dispose()
        GC.Collect()
    End Sub

    Private Sub FormNewYear_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If LogEnabled = True Then
            Using LogFile As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFile.WriteLine(TimeString & "  FormNewYear start loading...")
            End Using
        End If
        ' Reset on every opening, so BttSelectUchGod_Click runs ProcDownloadSTRinAllLISTBOX only
        ' once per opening.
        FirstSelect = True

        ' The slf12.slf setting file must exist. Only its first line is read. If the file is
        ' missing, error 0х105 closes the form before anything else loads.
        If File.Exists(SetFilePth & "\slf12.slf") = True Then
            Using LoadKlPsd0 As New System.IO.StreamReader(SetFilePth & "\slf12.slf", System.Text.Encoding.UTF8)
                Kl00YesNo = LoadKlPsd0.ReadLine()
                LoadKlPsd0.Close()
            End Using
        Else
            MsgBox("Целостность программы нарушена. Модуль формирования учебного года будет закрыт." & vbNewLine & _
                   "Код ошибки: 0х105", MsgBoxStyle.Critical, "Школьная БИБЛИОТЕКА")
            Me.Close()
            Exit Sub
        End If

        ' ReadLine returns Nothing on an empty file, and VB compares Nothing as equal to "". So an
        ' empty file and an empty first line both get the default Klass0ExistsNo written back to
        ' the file.
        If Kl00YesNo = "" Then
            Using R0 As New System.IO.StreamWriter(SetFilePth & "\slf12.slf", False, System.Text.Encoding.UTF8)
                R0.WriteLine("Klass0ExistsNo")
            End Using
            Kl00YesNo = "Klass0ExistsNo"
            Application.DoEvents()
        End If
        ' Only the two known values are accepted. Any other text in the file is treated as a
        ' broken setting and closes the form with 0х106.
        If Kl00YesNo = "Klass0ExistsNo" Then
            Pan00ElementsHide.Visible = True
            Pan00ElementsHide.Enabled = True
        ElseIf Kl00YesNo = "Klass0ExistsYes" Then
            Pan00ElementsHide.Visible = False
            Pan00ElementsHide.Enabled = False
        Else
            MsgBox("Целостность программы нарушена. Модуль формирования учебного года будет закрыт." & vbNewLine & "Код ошибки: 0х106", MsgBoxStyle.Critical, "Школьная БИБЛИОТЕКА")
            Me.Close()
            Exit Sub
        End If

        ' Same scheme for slf13.slf and Kl12YesNo, which controls Pan12ElementsHide, with its own
        ' error codes 0х102 and 0х103.
        If File.Exists(SetFilePth & "\slf13.slf") = True Then
            Using LoadKlPsd12 As New System.IO.StreamReader(SetFilePth & "\slf13.slf", System.Text.Encoding.UTF8)
                Kl12YesNo = LoadKlPsd12.ReadLine()
                LoadKlPsd12.Close()
            End Using
        Else
            MsgBox("Код ошибки: 0х102" & vbNewLine & _
                   "Целостность программы нарушена. Модуль формирования учебного года будет закрыт.", _
                   MsgBoxStyle.Critical, "Школьная БИБЛИОТЕКА")
            Me.Close()
            Exit Sub
        End If

        If Kl12YesNo = "" Then
            Using R12 As New System.IO.StreamWriter(SetFilePth & "\slf13.slf", False, System.Text.Encoding.UTF8)
                R12.WriteLine("Klass12ExistsNo")
            End Using
            Kl12YesNo = "Klass12ExistsNo"
            Application.DoEvents()
        End If
        If Kl12YesNo = "Klass12ExistsNo" Then
            Pan12ElementsHide.Visible = True
            Pan12ElementsHide.Enabled = True
        ElseIf Kl12YesNo = "Klass12ExistsYes" Then
            Pan12ElementsHide.Visible = False
            Pan12ElementsHide.Enabled = False
        Else
            MsgBox("Код ошибки: 0х103" & vbNewLine & "Целостность программы нарушена. Модуль формирования учебного года будет закрыт.", MsgBoxStyle.Critical, "Школьная БИБЛИОТЕКА")
            Me.Close()
            Exit Sub
        End If

        ' OleDbDataAdapter.Fill opens and closes the connection by itself when the connection is
        ' closed. That is why there is no explicit Open here.
        Dim CommandPrepody As New OleDbCommand("SELECT [fio] FROM [Prepody]", LclConStr)
        Dim pers_table As New DataTable()
        Dim datad As New OleDbDataAdapter(CommandPrepody)
        datad.Fill(pers_table)

        ' Teacher names are appended one per line to SysFilePth, which serves as a staging buffer
        ' between the query and the list box.
        For j01 = 0 To pers_table.Rows.Count - 1
            Using J01RWCable As New System.IO.StreamWriter(SysFilePth, True, System.Text.Encoding.UTF8)
                J01RWCable.WriteLine(pers_table.Rows(j01)(0))
            End Using
        Next j01

        ' The buffer already starts with the single empty line written below on the previous
        ' opening. For example, with two teachers the file reads back as three lines: a blank
        ' line, then the two names. The blank first item is selected and removed, which leaves the
        ' two names.
        ListBoxItemsPrepare.Items.AddRange(File.ReadAllLines(SysFilePth, System.Text.Encoding.UTF8))
        ListBoxItemsPrepare.SetSelected(0, True)
        If ListBoxItemsPrepare.SelectedItem = "" Then
            ListBoxItemsPrepare.Items.RemoveAt(ListBoxItemsPrepare.SelectedIndex)
        End If

        ' Truncates the buffer back to one empty line. This restores the state the read above
        ' expects at the next opening.
        Using J02RWCable As New System.IO.StreamWriter(SysFilePth, False, System.Text.Encoding.UTF8)
            J02RWCable.WriteLine("")
        End Using

        ProcPrepodComboOFF()
        ProcUchnKolvoComboOFF()

        If LogEnabled = True Then
            Using LogFile As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFile.WriteLine(TimeString & "  Определяем был ли сформирован учебный год ранее.")
            End Using
        End If

        ' The WHERE clause joins the two tables, so only UchGod rows whose prepodid matches a
        ' teacher id are returned, each with the teacher's name.
        Dim CommandLd As New OleDbCommand("SELECT [UchGod].[period],[UchGod].[klass],[UchGod].[uchnkolvo],[Prepody].[fio] FROM [UchGod],[Prepody] WHERE [Prepody].[id]=[UchGod].[prepodid]", LclConStr)
        Dim DataAdapterLd As OleDbDataAdapter
        DataAdapterLd = New OleDbDataAdapter(CommandLd)
        Dim TableLd As New DataTable

        Try
            DataAdapterLd.Fill(TableLd)
        Catch ex As Exception
            ' Closing an open connection here keeps the later LclConStr.Open in BttYES_Click from
            ' failing on an already open connection.
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
            If LogEnabled = True Then
                Using LogFile As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFile.WriteLine(TimeString & "  Не удалось определить был ли сформирован учебный год ранее. Выход." & vbNewLine & Strings.Left(ex.ToString, 250))
                End Using
            End If
            MsgBox("Не удалось определить был ли сформирован учебный год ранее. Форма будет закрыта.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            Me.Close()
            Exit Sub
        End Try

        ' All four list boxes share one DataTable, and so they share one currency manager in the
        ' form's BindingContext. Selecting a row in ListBoxUchGod moves the other three to the
        ' same row.
        ListBoxUchGod.DataSource = TableLd
        ListBoxUchGod.ValueMember = "period"
        ListBoxKlassy.DataSource = TableLd
        ListBoxKlassy.ValueMember = "klass"
        ListBoxUchnKolvo.DataSource = TableLd
        ListBoxUchnKolvo.ValueMember = "uchnkolvo"
        ListBoxPrepody.DataSource = TableLd
        ListBoxPrepody.ValueMember = "fio"

        LblDateNow.Text = LblDateNow.Text & "   " & Today

        ' A False CrtUchGod means forming a period. A True value means disbanding an existing one.
        If CrtUchGod = False Then
            If LogEnabled = True Then
                Using LogFile As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFile.WriteLine(TimeString & "  Формирование нового учебного периода...")
                End Using
            End If
            ' If rows already exist, the first row's period is adopted. Copying it into UchGodAuto
            ' makes the automatic-year paths in BttSelectUchGod_Click and BttYES_Click reuse that
            ' period instead of one computed from the date.
            If ListBoxUchGod.Items.Count > 0 Then
                ListBoxUchGod.SetSelected(0, True)
                UchGodAccept = ListBoxUchGod.Text

                LblNowYear.Text = UchGodAccept
                ChBoxYearManual.Enabled = False
                MsgBox("Учтите:" & vbNewLine & "Учебный период " & UchGodAccept & "г. уже сформирован и данные в таблице классов существуют!" _
                       & vbNewLine & vbNewLine & "Сейчас Вы не можете начать формирование нового учебного периода без полного удаления всех, введенных ранее данных, но можете добавить новые или отредактировать уже существующие записи в таблице.", _
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")

                FirstOpenMe = 1
                LblUchGodSelected.Text = "ВЫБРАН " & UchGodAccept & " УЧЕБНЫЙ ГОД"

                UchGodAuto = UchGodAccept
                BttListLoad.Enabled = False

            ElseIf ListBoxUchGod.Items.Count <= 0 Then
                FirstOpenMe = 0
                UchGodNumCreate()
                BttListLoad.Enabled = True
            End If
            LblUchGodSelected.Visible = True
            LblHelpDestroyHeader.Visible = False
            LblHelpDestroyedAllKlass.Visible = False
            BttDataReset.Visible = False
            BttDataReset.Enabled = False
        ElseIf CrtUchGod = True Then
            If LogEnabled = True Then
                Using LogFile As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFile.WriteLine(TimeString & "  Расформирование учебного периода...")
                End Using
            End If
            ' The disbanding mode selects row 0 and reads its period, so it relies on at least one
            ' existing row.
            ListBoxUchGod.SetSelected(0, True)
            UchGodAccept = ListBoxUchGod.Text
            LblNowYear.Text = UchGodAccept

            BttDataReset.Visible = True
            BttDataReset.Enabled = True
            ChBoxYearManual.Enabled = False
            ChBoxYearManual.Visible = True
            LblHelpDestroyHeader.Visible = True
            LblHelpDestroyedAllKlass.Visible = True
            BttSelectUchGod.Enabled = False
            BttSelectUchGod.Visible = False
        End If

        PanUchGod.Visible = True
        PanUchGod.Enabled = True
        ' Only the rows are cleared here. The names already copied into ListBoxItemsPrepare stay.
        pers_table.Clear()

        If LogEnabled = True Then
            Using LogFile As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFile.WriteLine(TimeString & "  FormNewYear Load Ok")
            End Using
        End If

    End Sub

    ''' <summary>
    ''' The school year is taken to start in month 5. In VB, + binds tighter than &amp;, so god + 1
    ''' is added before joining. In month 4 of year Y the result is "Y-1" joined to "Y". From month
    ''' 5 on it is "Y" joined to "Y+1". The fields mes and god keep these values for other handlers.
    ''' </summary>
    Private Sub UchGodNumCreate()
        mes = Month(Today)
        god = Year(Today)
        If mes >= 5 Then
            UchGodAuto = god & "-" & god + 1
        Else
            UchGodAuto = god - 1 & "-" & god
        End If
        LblNowYear.Text = UchGodAuto
        LblUchGodSelected.Text = "ВЫБРАН " & UchGodAuto & " УЧЕБНЫЙ ГОД"
    End Sub

    Private Sub ChBoxYearManual_CheckedChanged(sender As Object, e As EventArgs) Handles ChBoxYearManual.CheckedChanged
        If ChBoxYearManual.Checked = True Then
            CmbBoxYearSelect.Enabled = True
            CmbBoxYearSelect.Focus()
            ' god still holds the calendar year set by the last UchGodNumCreate call, which
            ' becomes the suggested start year.
            CmbBoxYearSelect.Text = god
            LblEndUchGod.Visible = True
        Else
            CmbBoxYearSelect.Enabled = False
            CmbBoxYearSelect.Text = ""
            LblEndUchGod.Visible = False
            ' Unchecking drops the manual choice and recomputes the automatic period from today's
            ' date.
            UchGodNumCreate()
            LblUchGodSelected.Text = "ВЫБРАН " & UchGodAuto & " УЧЕБНЫЙ ГОД"
        End If
    End Sub

    ''' <summary>
    ''' The end year is always the start year plus one. Choosing start year Y shows "- Y+1" and sets
    ''' UchGodAccept to "Y-Y+1" with the numbers filled in. BttYES_Click uses that value only while
    ''' the manual box stays checked.
    ''' </summary>
    Private Sub CmbBoxYearSelect_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBoxYearSelect.SelectedIndexChanged
        UchGodHand = CmbBoxYearSelect.Text
        LblEndUchGod.Text = "- " & UchGodHand + 1
        LblUchGodSelected.Text = "ВЫБРАН " & UchGodHand & "-" & UchGodHand + 1 & " УЧЕБНЫЙ ГОД"
        UchGodAccept = UchGodHand.ToString & "-" & (UchGodHand + 1).ToString
    End Sub

    Private Sub BttMeClose_Click(sender As Object, e As EventArgs) Handles BttMeClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Brings PanBttClose above the other controls while the pointer is over the close button.
    ''' </summary>
    Private Sub BttMeClose_MouseEnter(sender As Object, e As EventArgs) Handles BttMeClose.MouseEnter
        PanBttClose.BringToFront()
    End Sub

    Private Sub BttExit_Click(sender As Object, e As EventArgs) Handles BttExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Moves from the year panel to the classes panel. The first press after Load also fills the
    ''' lists through ProcDownloadSTRinAllLISTBOX.
    ''' </summary>
    Private Sub BttSelectUchGod_Click(sender As Object, e As EventArgs) Handles BttSelectUchGod.Click
        If FirstSelect = True Then
            ProcDownloadSTRinAllLISTBOX()
            FirstSelect = False
        End If

        ProcFirstOpenMe()
        PanUchGod.Enabled = False
        PanUchGod.Visible = False
        PanClassy.Visible = True
        PanClassy.Enabled = True
        NumPanHlp = 2
        ' The label already holds its base text, which BttBack_Click restores. The period is
        ' appended once per visit, so the text does not pile up over repeated visits.
        Dim UchGodWrite As String = LblUchGodCreateInfo.Text
        If ChBoxYearManual.Checked = True Then
            UchGodWrite = UchGodWrite & UchGodAccept & " ГОД"
            LblUchGodCreateInfo.Text = UchGodWrite
        Else
            UchGodWrite = UchGodWrite & UchGodAuto & " ГОД"
            LblUchGodCreateInfo.Text = UchGodWrite
        End If

        If LitersLine = False Then BttListLoad.Enabled = False


    End Sub

    ''' <summary>
    ''' Returns to the year panel. Each return raises FirstOpenMe, which Load starts at 0 or 1.
    ''' </summary>
    Private Sub BttBack_Click(sender As Object, e As EventArgs) Handles BttBack.Click
        PanClassy.Enabled = False
        PanClassy.Visible = False
        PanUchGod.Visible = True
        PanUchGod.Enabled = True
        NumPanHlp = 1
        LblUchGodCreateInfo.Text = "ФОРМИРУЕМ КЛАССЫ на "
        FirstOpenMe = FirstOpenMe + 1
    End Sub

    Private Sub BttESC_Click(sender As Object, e As EventArgs) Handles BttESC.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' ПРИМЕНИТЬ: every class switched on in the parallels (Class0..Class12 rows, the letter of its
    ''' LblLiter label) is written to UchGod for the chosen year with its pupil count and form
    ''' teacher; the rows of a year formed before are replaced. A class without a teacher or a pupil
    ''' count stops before any write with ProcMsgPrepodNO or ProcMsgUchKolvoNO.
    ''' </summary>
    Private Sub BttYES_Click(sender As Object, e As EventArgs) Handles BttYES.Click
        ' These four buttons stay disabled until the save fails, a check fails or the form closes.
        ' That blocks a second apply or leaving the form mid-write.
        BttYES.Enabled = False
        BttBack.Enabled = False
        BttESC.Enabled = False
        BttMeClose.Enabled = False
        ' A snapshot of how many classes each parallel 0..12 has. Only rows 1..count of each
        ' parallel are read and saved.
        Dim Klassov() As Integer = {Class0, Class1, Class2, Class3, Class4, Class5, Class6, Class7, Class8, Class9, Class10, Class11, Class12}
        Dim Vsego As Integer = 0
        For k = 0 To 12
            For s = 1 To Klassov(k)
                ' The control suffix is built from the parallel and a two-digit row. For example,
                ' k = 3 and s = 2 give "3s02", which names CmBxPrepod3s02, LblLiter3s02 and
                ' CmBxUchnKlv3s02.
                Dim Nm As String = k & "s" & Format(s, "00")
                ' Controls.Find with True also searches nested containers, and (0) takes the first
                ' control with that name.
                FioComboText(k, s) = Controls.Find("CmBxPrepod" & Nm, True)(0).Text
                LiterComboText(k, s) = Controls.Find("LblLiter" & Nm, True)(0).Text
                ' Val reads the leading number of the text. "25" and "25 чел" both give 25, while
                ' empty or non-numeric text gives 0 and fails the check below.
                KolvoUchenikovComboText(k, s) = CInt(Val(Controls.Find("CmBxUchnKlv" & Nm, True)(0).Text))
                ' Every switched-on row is checked before the database is touched. One bad row
                ' leaves UchGod unchanged.
                If FioComboText(k, s) = "" Then
                    ProcMsgPrepodNO()
                    Exit Sub
                ElseIf KolvoUchenikovComboText(k, s) = 0 Then
                    ProcMsgUchKolvoNO()
                    Exit Sub
                End If
                Vsego += 1
            Next
        Next
        ' Without a manual year the automatic one is written. When Load adopted an existing
        ' period, UchGodAuto equals that period.
        If ChBoxYearManual.Checked = False Then UchGodAccept = UchGodAuto
        Try
            LclConStr.Open()
            ' Clears the whole UchGod table, not only one period, before the new classes are
            ' inserted.
            Dim Udalenie As New OleDbCommand("DELETE FROM [UchGod]", LclConStr)
            Udalenie.ExecuteNonQuery()
            For k = 0 To 12
                For s = 1 To Klassov(k)
                    ' OleDb binds ? placeholders by position, so the parameters must be added in
                    ' the same order as the placeholders in each statement.
                    Dim Prepod As New OleDbCommand("SELECT [id] FROM [Prepody] WHERE [fio]=?", LclConStr)
                    Prepod.Parameters.AddWithValue("?", FioComboText(k, s))
                    Dim Zapis As New OleDbCommand("INSERT INTO [UchGod] ([period],[klass],[prepodid],[uchnkolvo]) VALUES (?,?,?,?)", LclConStr)
                    Zapis.Parameters.AddWithValue("?", UchGodAccept)
                    ' The class name joins the parallel number and the letter from the label. For
                    ' example, parallel 5 with letter А is stored as "5А".
                    Zapis.Parameters.AddWithValue("?", k & LiterComboText(k, s))
                    ' ExecuteScalar returns the first column of the first row, so with duplicate
                    ' names the first matching teacher id is stored.
                    Zapis.Parameters.AddWithValue("?", Prepod.ExecuteScalar())
                    Zapis.Parameters.AddWithValue("?", KolvoUchenikovComboText(k, s))
                    Zapis.ExecuteNonQuery()
                Next
            Next
            LclConStr.Close()
        Catch ex As Exception
            ' On any failure the open connection is closed, the error is logged (cut to 250
            ' characters), and the buttons come back so the user can retry.
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
            If LogEnabled = True Then
                Using LogFile As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFile.WriteLine(TimeString & "  Не удалось записать классы учебного года." & vbNewLine & Strings.Left(ex.ToString, 250))
                End Using
            End If
            MsgBox("Не удалось записать данные о классах. Учебный год не сформирован.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            BttYES.Enabled = True
            BttBack.Enabled = True
            BttESC.Enabled = True
            BttMeClose.Enabled = True
            Exit Sub
        End Try
        ' Kept for the next opening, which reads the two settings back in Load.
        File.WriteAllText(SetFilePth & "\slf12.slf", Kl00YesNo, System.Text.Encoding.UTF8)
        File.WriteAllText(SetFilePth & "\slf13.slf", Kl12YesNo, System.Text.Encoding.UTF8)
        ' UchGodVal takes the period just written for use outside this form. The delete-all menu
        ' item in FormGeneral is enabled now that classes exist.
        UchGodVal = UchGodAccept
        If LogEnabled = True Then
            Using LogFile As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFile.WriteLine(TimeString & "  Сформирован " & UchGodAccept & " учебный год, классов: " & Vsego)
            End Using
        End If
        MsgBox(UchGodAccept & " учебный год сформирован.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        FormGeneral.mnuDelAllKlass.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button being unchecked and for the one being checked, so
    ''' only the checked one acts. Picking 1 sets Class0 to 1, enables row 1 of parallel 0 and
    ''' disables rows 2 to 5.
    ''' </summary>
    Private Sub RBtt0s01_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt0s01.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt0s01.Checked = True Then
            Class0 = 1
            LblKlassNum0s01.Enabled = True
            LblLiter0s01.Enabled = True
            LblUchnKlv0s01.Enabled = True
            CmBxUchnKlv0s01.Enabled = True
            LblPrepod0s01.Enabled = True
            CmBxPrepod0s01.Enabled = True
            LblKlassNum0s02.Enabled = False
            LblLiter0s02.Enabled = False
            LblUchnKlv0s02.Enabled = False
            CmBxUchnKlv0s02.Enabled = False
            LblPrepod0s02.Enabled = False
            CmBxPrepod0s02.Enabled = False
            LblKlassNum0s03.Enabled = False
            LblLiter0s03.Enabled = False
            LblUchnKlv0s03.Enabled = False
            CmBxUchnKlv0s03.Enabled = False
            LblPrepod0s03.Enabled = False
            CmBxPrepod0s03.Enabled = False
            LblKlassNum0s04.Enabled = False
            LblLiter0s04.Enabled = False
            LblUchnKlv0s04.Enabled = False
            CmBxUchnKlv0s04.Enabled = False
            LblPrepod0s04.Enabled = False
            CmBxPrepod0s04.Enabled = False
            LblKlassNum0s05.Enabled = False
            LblLiter0s05.Enabled = False
            LblUchnKlv0s05.Enabled = False
            CmBxUchnKlv0s05.Enabled = False
            LblPrepod0s05.Enabled = False
            CmBxPrepod0s05.Enabled = False

            ' Rows above the chosen count are blanked, so a row that is enabled again later starts
            ' empty. Row 1 keeps its entries.
            CmBxUchnKlv0s02.Text = ""
            CmBxUchnKlv0s03.Text = ""
            CmBxUchnKlv0s04.Text = ""
            CmBxUchnKlv0s05.Text = ""
            ' The string "-1" is converted to the Integer -1, which clears the selection of each
            ' combo.
            CmBxUchnKlv0s02.SelectedIndex = "-1"
            CmBxUchnKlv0s03.SelectedIndex = "-1"
            CmBxUchnKlv0s04.SelectedIndex = "-1"
            CmBxUchnKlv0s05.SelectedIndex = "-1"
            CmBxPrepod0s02.Text = ""
            CmBxPrepod0s03.Text = ""
            CmBxPrepod0s04.Text = ""
            CmBxPrepod0s05.Text = ""
            CmBxPrepod0s02.SelectedIndex = "-1"
            CmBxPrepod0s03.SelectedIndex = "-1"
            CmBxPrepod0s04.SelectedIndex = "-1"
            CmBxPrepod0s05.SelectedIndex = "-1"

        End If
    End Sub

    ''' <summary>
    ''' Picking 2 sets Class0 to 2, keeps rows 1 and 2 active, and disables and blanks rows 3 to 5.
    ''' </summary>
    Private Sub RBtt0s02_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt0s02.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt0s02.Checked = True Then
            Class0 = 2
            LblKlassNum0s01.Enabled = True
            LblLiter0s01.Enabled = True
            LblUchnKlv0s01.Enabled = True
            CmBxUchnKlv0s01.Enabled = True
            LblPrepod0s01.Enabled = True
            CmBxPrepod0s01.Enabled = True
            LblKlassNum0s02.Enabled = True
            LblLiter0s02.Enabled = True
            LblUchnKlv0s02.Enabled = True
            CmBxUchnKlv0s02.Enabled = True
            LblPrepod0s02.Enabled = True
            CmBxPrepod0s02.Enabled = True
            LblKlassNum0s03.Enabled = False
            LblLiter0s03.Enabled = False
            LblUchnKlv0s03.Enabled = False
            CmBxUchnKlv0s03.Enabled = False
            LblPrepod0s03.Enabled = False
            CmBxPrepod0s03.Enabled = False
            LblKlassNum0s04.Enabled = False
            LblLiter0s04.Enabled = False
            LblUchnKlv0s04.Enabled = False
            CmBxUchnKlv0s04.Enabled = False
            LblPrepod0s04.Enabled = False
            CmBxPrepod0s04.Enabled = False
            LblKlassNum0s05.Enabled = False
            LblLiter0s05.Enabled = False
            LblUchnKlv0s05.Enabled = False
            CmBxUchnKlv0s05.Enabled = False
            LblPrepod0s05.Enabled = False
            CmBxPrepod0s05.Enabled = False

            LblKlassNum0s05.Enabled = False
            LblLiter0s05.Enabled = False
            LblUchnKlv0s05.Enabled = False
            CmBxUchnKlv0s05.Enabled = False
            LblPrepod0s05.Enabled = False
            CmBxPrepod0s05.Enabled = False

            CmBxUchnKlv0s03.Text = ""
            CmBxUchnKlv0s04.Text = ""
            CmBxUchnKlv0s05.Text = ""
            CmBxUchnKlv0s03.SelectedIndex = "-1"
            CmBxUchnKlv0s04.SelectedIndex = "-1"
            CmBxUchnKlv0s05.SelectedIndex = "-1"
            CmBxPrepod0s03.Text = ""
            CmBxPrepod0s04.Text = ""
            CmBxPrepod0s05.Text = ""
            CmBxPrepod0s03.SelectedIndex = "-1"
            CmBxPrepod0s04.SelectedIndex = "-1"
            CmBxPrepod0s05.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' Picking 3 sets Class0 to 3, keeps rows 1 to 3 active, and disables and blanks rows 4 and 5.
    ''' </summary>
    Private Sub RBtt0s03_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt0s03.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt0s03.Checked = True Then
            Class0 = 3
            LblKlassNum0s01.Enabled = True
            LblLiter0s01.Enabled = True
            LblUchnKlv0s01.Enabled = True
            CmBxUchnKlv0s01.Enabled = True
            LblPrepod0s01.Enabled = True
            CmBxPrepod0s01.Enabled = True
            LblKlassNum0s02.Enabled = True
            LblLiter0s02.Enabled = True
            LblUchnKlv0s02.Enabled = True
            CmBxUchnKlv0s02.Enabled = True
            LblPrepod0s02.Enabled = True
            CmBxPrepod0s02.Enabled = True
            LblKlassNum0s03.Enabled = True
            LblLiter0s03.Enabled = True
            LblUchnKlv0s03.Enabled = True
            CmBxUchnKlv0s03.Enabled = True
            LblPrepod0s03.Enabled = True
            CmBxPrepod0s03.Enabled = True
            LblKlassNum0s04.Enabled = False
            LblLiter0s04.Enabled = False
            LblUchnKlv0s04.Enabled = False
            CmBxUchnKlv0s04.Enabled = False
            LblPrepod0s04.Enabled = False
            CmBxPrepod0s04.Enabled = False
            LblKlassNum0s05.Enabled = False
            LblLiter0s05.Enabled = False
            LblUchnKlv0s05.Enabled = False
            CmBxUchnKlv0s05.Enabled = False
            LblPrepod0s05.Enabled = False
            CmBxPrepod0s05.Enabled = False

            CmBxUchnKlv0s04.Text = ""
            CmBxUchnKlv0s05.Text = ""
            CmBxUchnKlv0s04.SelectedIndex = "-1"
            CmBxUchnKlv0s05.SelectedIndex = "-1"
            CmBxPrepod0s04.Text = ""
            CmBxPrepod0s05.Text = ""
            CmBxPrepod0s04.SelectedIndex = "-1"
            CmBxPrepod0s05.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' Picking 4 sets Class0 to 4, keeps rows 1 to 4 active, and disables and blanks row 5 only.
    ''' </summary>
    Private Sub RBtt0s04_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt0s04.CheckedChanged
        BttListLoad.Enabled = False
        If RBtt0s04.Checked = True Then
            Class0 = 4
            LblKlassNum0s01.Enabled = True
            LblLiter0s01.Enabled = True
            LblUchnKlv0s01.Enabled = True
            CmBxUchnKlv0s01.Enabled = True
            LblPrepod0s01.Enabled = True
            CmBxPrepod0s01.Enabled = True
            LblKlassNum0s02.Enabled = True
            LblLiter0s02.Enabled = True
            LblUchnKlv0s02.Enabled = True
            CmBxUchnKlv0s02.Enabled = True
            LblPrepod0s02.Enabled = True
            CmBxPrepod0s02.Enabled = True
            LblKlassNum0s03.Enabled = True
            LblLiter0s03.Enabled = True
            LblUchnKlv0s03.Enabled = True
            CmBxUchnKlv0s03.Enabled = True
            LblPrepod0s03.Enabled = True
            CmBxPrepod0s03.Enabled = True
            LblKlassNum0s04.Enabled = True
            LblLiter0s04.Enabled = True
            LblUchnKlv0s04.Enabled = True
            CmBxUchnKlv0s04.Enabled = True
            LblPrepod0s04.Enabled = True
            CmBxPrepod0s04.Enabled = True
            LblKlassNum0s05.Enabled = False
            LblLiter0s05.Enabled = False
            LblUchnKlv0s05.Enabled = False
            CmBxUchnKlv0s05.Enabled = False
            LblPrepod0s05.Enabled = False
            CmBxPrepod0s05.Enabled = False

            CmBxUchnKlv0s05.Text = ""
            CmBxUchnKlv0s05.SelectedIndex = "-1"
            CmBxPrepod0s05.Text = ""
            CmBxPrepod0s05.SelectedIndex = "-1"
        End If
    End Sub

End Class
