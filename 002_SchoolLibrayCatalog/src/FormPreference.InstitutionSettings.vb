' Drives the institution part of the preferences form. The radio buttons for the number of book
' storages enable or disable the four storage-name boxes. The lettering and auto-update toggles
' move the shared counter SetDfltVal, whose value decides whether BttSetDefault is enabled. The
' contact text boxes show a gray "Нет данных" placeholder whenever they are empty.
' BttBiblioCardEdit_Click checks the required fields, passes the librarian contacts on through
' shared variables and hands over to FormCreateBiblioCard. ProcNameOU copies every box into shared
' variables and writes them to the InfoOU table. Log lines are appended to LogFilePth only while
' both LogEnabled and FormPreferenceOpen are True.
Imports System.IO
Imports System.Data.OleDb
Imports unvell.ReoGrid
Imports unvell.ReoGrid.CellTypes
Partial Public Class FormPreference
    Inherits System.Windows.Forms.Form

    'Переменные для сохранения в InfoOU

    'Для пересчета количества книгохранилищ
    Private Sub RBttKrpsKlv02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttKrpsKlv02.CheckedChanged
        ' CheckedChanged also fires on the button that is being turned off, and then this handler
        ' does nothing, so only the newly chosen count changes the boxes. Boxes 3 and 4 are
        ' disabled and reset to the labels "корп3" and "корп4", so names typed for a larger count
        ' do not stay behind.
        If RBttKrpsKlv02.Checked = True Then
            TxBoxKorpKlv01.Enabled = True
            TxBoxKorpKlv02.Enabled = True
            TxBoxKorpKlv03.Enabled = False
            TxBoxKorpKlv03.Text = "корп3"
            TxBoxKorpKlv04.Enabled = False
            TxBoxKorpKlv04.Text = "корп4"
            ' And evaluates both flags, and changes made while FormPreferenceOpen is False are
            ' never logged. Each message opens LogFilePth in append mode as UTF-8, writes one
            ' time-stamped line, and closes the file again when Using ends.
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using wrtr As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    wrtr.WriteLine(TimeString & "  В организации действуют два книгохранилища.")
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' With three storages, boxes 1 to 3 keep their text and only box 4 is disabled and reset to
    ''' its label.
    ''' </summary>
    Private Sub RBttKrpsKlv03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttKrpsKlv03.CheckedChanged
        If RBttKrpsKlv03.Checked = True Then
            TxBoxKorpKlv01.Enabled = True
            TxBoxKorpKlv02.Enabled = True
            TxBoxKorpKlv03.Enabled = True
            TxBoxKorpKlv04.Enabled = False
            TxBoxKorpKlv04.Text = "корп4"
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using wrtr As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    wrtr.WriteLine(TimeString & "  В организации действуют три книгохранилища.")
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' With four storages every box is enabled and no text is reset, so names already entered are
    ''' kept.
    ''' </summary>
    Private Sub RBttKrpsKlv04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttKrpsKlv04.CheckedChanged
        If RBttKrpsKlv04.Checked = True Then
            TxBoxKorpKlv01.Enabled = True
            TxBoxKorpKlv02.Enabled = True
            TxBoxKorpKlv03.Enabled = True
            TxBoxKorpKlv04.Enabled = True
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using wrtr As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    wrtr.WriteLine(TimeString & "  В организации действуют четыре книгохранилища.")
                End Using
            End If
        End If
    End Sub

    'Линейная и нелинейная литерация классов
    Private Sub RBttLiteryLine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttLiteryLine.CheckedChanged
        ' SetDfltVal is shared with RdBttAutoUpdateON_CheckedChanged: each option subtracts 1 when
        ' it turns on and adds 1 when it turns off. Example: from a count of 0, choosing nonlinear
        ' lettering gives 1, turning auto-update off gives 2, and going back to linear gives 1, so
        ' BttSetDefault stays enabled until the count returns to 0.
        If RBttLiteryLine.Checked = True Then
            ' The count only moves while FormPreferenceOpen is True, so checks made while it is
            ' False leave SetDfltVal unchanged.
            If FormPreferenceOpen = True Then
                SetDfltVal -= 1
            End If
            ' The button state is recomputed even when the count did not move, so it always
            ' matches the current value of SetDfltVal.
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using wrtr As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    wrtr.WriteLine(TimeString & "  Использовать в работе программы линейную литерацию классов на параллелях (1А, 1Б, 1В и т.д.).")
                End Using
            End If
        Else
            ' This branch runs when the linear button turns off, which is the switch to nonlinear
            ' lettering, and it mirrors the decrement above.
            If FormPreferenceOpen = True Then
                SetDfltVal += 1
            End If
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using wrtr As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    wrtr.WriteLine(TimeString & "  Использовать в работе программы нелинейную литерацию классов на параллелях (1А, 1К, 1И и т.д.).")
                End Using
            End If
        End If
    End Sub

    '/////////////////////////////////////////////////////////////////////////////
    'Методы обработки сведений о Вашем образовательном учреждении
    '/////////////////////////////////////////////////////////////////////////////
    '/////////////////////////////////////////////////////////////////////////////
    'Организация вводимых данных значением по-умолчанию
    Private Sub TxBoxShortNameOU_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxShortNameOU.GotFocus
        ' Clears the placeholder so the user types into an empty box. Text equal to "Нет данных"
        ' counts as the placeholder, even if the user typed it.
        If TxBoxShortNameOU.Text = "Нет данных" Then
            TxBoxShortNameOU.Text = ""
        End If
    End Sub
    Private Sub TxBoxShortNameOU_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxShortNameOU.LostFocus
        ' Only a truly empty box gets the placeholder back; spaces alone count as a value.
        If TxBoxShortNameOU.Text = "" Then
            TxBoxShortNameOU.Text = "Нет данных"
        End If
    End Sub
    ''' <summary>
    ''' The secretary phone, email, site and head-of-school fields below use the same clear-on-focus
    ''' and restore-on-leave cycle.
    ''' </summary>
    Private Sub TxBoxPhoneSecretar_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxPhoneSecretar.GotFocus
        If TxBoxPhoneSecretar.Text = "Нет данных" Then
            TxBoxPhoneSecretar.Text = ""
        End If
    End Sub
    Private Sub TxBoxPhoneSecretar_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxPhoneSecretar.LostFocus
        If TxBoxPhoneSecretar.Text = "" Then
            TxBoxPhoneSecretar.Text = "Нет данных"
        End If
    End Sub
    Private Sub TxBoxEmailOU_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxEmailOU.GotFocus
        If TxBoxEmailOU.Text = "Нет данных" Then
            TxBoxEmailOU.Text = ""
        End If
    End Sub
    Private Sub TxBoxEmailOU_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxEmailOU.LostFocus
        If TxBoxEmailOU.Text = "" Then
            TxBoxEmailOU.Text = "Нет данных"
        End If
    End Sub
    ''' <summary>
    ''' A site left blank keeps "Нет данных" as its text, and ProcNameOU saves that text as is.
    ''' </summary>
    Private Sub TxBoxSiteOU_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxSiteOU.GotFocus
        If TxBoxSiteOU.Text = "Нет данных" Then
            TxBoxSiteOU.Text = ""
        End If
    End Sub
    Private Sub TxBoxSiteOU_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxSiteOU.LostFocus
        If TxBoxSiteOU.Text = "" Then
            TxBoxSiteOU.Text = "Нет данных"
        End If
    End Sub
    ''' <summary>
    ''' The head-of-school fields are optional: BttBiblioCardEdit_Click does not check them.
    ''' </summary>
    Private Sub TxBoxBossFIO_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBossFIO.GotFocus
        If TxBoxBossFIO.Text = "Нет данных" Then
            TxBoxBossFIO.Text = ""
        End If
    End Sub
    Private Sub TxBoxBossFIO_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBossFIO.LostFocus
        If TxBoxBossFIO.Text = "" Then
            TxBoxBossFIO.Text = "Нет данных"
        End If
    End Sub
    Private Sub TxBoxBossDolgnost_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBossDolgnost.GotFocus
        If TxBoxBossDolgnost.Text = "Нет данных" Then
            TxBoxBossDolgnost.Text = ""
        End If
    End Sub
    Private Sub TxBoxBossDolgnost_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBossDolgnost.LostFocus
        If TxBoxBossDolgnost.Text = "" Then
            TxBoxBossDolgnost.Text = "Нет данных"
        End If
    End Sub
    Private Sub TxBoxBossKontakty_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBossKontakty.GotFocus
        If TxBoxBossKontakty.Text = "Нет данных" Then
            TxBoxBossKontakty.Text = ""
        End If
    End Sub
    Private Sub TxBoxBossKontakty_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBossKontakty.LostFocus
        If TxBoxBossKontakty.Text = "" Then
            TxBoxBossKontakty.Text = "Нет данных"
        End If
    End Sub
    ''' <summary>
    ''' The librarian name, email and phone boxes are three of the four fields that
    ''' BttBiblioCardEdit_Click requires to be filled.
    ''' </summary>
    Private Sub TxBoxBiblioZavFIO_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBiblioZavFIO.GotFocus
        If TxBoxBiblioZavFIO.Text = "Нет данных" Then
            TxBoxBiblioZavFIO.Text = ""
        End If
    End Sub
    Private Sub TxBoxBiblioZavFIO_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBiblioZavFIO.LostFocus
        If TxBoxBiblioZavFIO.Text = "" Then
            TxBoxBiblioZavFIO.Text = "Нет данных"
        End If
    End Sub
    Private Sub TxBoxBiblioZavEmail_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBiblioZavEmail.GotFocus
        If TxBoxBiblioZavEmail.Text = "Нет данных" Then
            TxBoxBiblioZavEmail.Text = ""
        End If
    End Sub
    Private Sub TxBoxBiblioZavEmail_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBiblioZavEmail.LostFocus
        If TxBoxBiblioZavEmail.Text = "" Then
            TxBoxBiblioZavEmail.Text = "Нет данных"
        End If
    End Sub
    Private Sub TxBoxBiblioZavPhone_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBiblioZavPhone.GotFocus
        If TxBoxBiblioZavPhone.Text = "Нет данных" Then
            TxBoxBiblioZavPhone.Text = ""
        End If
    End Sub
    Private Sub TxBoxBiblioZavPhone_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBiblioZavPhone.LostFocus
        If TxBoxBiblioZavPhone.Text = "" Then
            TxBoxBiblioZavPhone.Text = "Нет данных"
        End If
    End Sub
    '/////////////////////////////////////////////////////////////////////////////
    'Организация цвета шрифта значений по-умолчанию в текстовых полях
    Private Sub TxBoxShortNameOU_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxShortNameOU.TextChanged
        ' GotFocus clearing and LostFocus restoring both change Text, so this handler runs on each
        ' and recolors the box: gray for the placeholder, black for real input.
        If TxBoxShortNameOU.Text = "Нет данных" Then
            TxBoxShortNameOU.ForeColor = System.Drawing.Color.DarkGray
        Else
            TxBoxShortNameOU.ForeColor = System.Drawing.Color.Black
        End If
        ' The short name and the three librarian fields are the values checked before card
        ' editing. Any change to one of them while TxBoxsForReady is True disables
        ' BttBiblioCardEdit.
        If TxBoxsForReady = True Then
            BttBiblioCardEdit.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Fields outside the card check only recolor and never touch BttBiblioCardEdit.
    ''' </summary>
    Private Sub TxBoxPhoneSecretar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxPhoneSecretar.TextChanged
        If TxBoxPhoneSecretar.Text = "Нет данных" Then
            TxBoxPhoneSecretar.ForeColor = System.Drawing.Color.DarkGray
        Else
            TxBoxPhoneSecretar.ForeColor = System.Drawing.Color.Black
        End If
    End Sub
    Private Sub TxBoxEmailOU_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxEmailOU.TextChanged
        If TxBoxEmailOU.Text = "Нет данных" Then
            TxBoxEmailOU.ForeColor = System.Drawing.Color.DarkGray
        Else
            TxBoxEmailOU.ForeColor = System.Drawing.Color.Black
        End If
    End Sub
    Private Sub TxBoxSiteOU_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxSiteOU.TextChanged
        If TxBoxSiteOU.Text = "Нет данных" Then
            TxBoxSiteOU.ForeColor = System.Drawing.Color.DarkGray
        Else
            TxBoxSiteOU.ForeColor = System.Drawing.Color.Black
        End If
    End Sub
    ''' <summary>
    ''' The head-of-school fields are not checked before card editing, so this handler does not
    ''' touch BttBiblioCardEdit.
    ''' </summary>
    Private Sub TxBoxBossFIO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBossFIO.TextChanged
        If TxBoxBossFIO.Text = "Нет данных" Then
            TxBoxBossFIO.ForeColor = System.Drawing.Color.DarkGray
        Else
            TxBoxBossFIO.ForeColor = System.Drawing.Color.Black
        End If
    End Sub
    Private Sub TxBoxBossDolgnost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBossDolgnost.TextChanged
        If TxBoxBossDolgnost.Text = "Нет данных" Then
            TxBoxBossDolgnost.ForeColor = System.Drawing.Color.DarkGray
        Else
            TxBoxBossDolgnost.ForeColor = System.Drawing.Color.Black
        End If
    End Sub
    Private Sub TxBoxBossKontakty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBossKontakty.TextChanged
        If TxBoxBossKontakty.Text = "Нет данных" Then
            TxBoxBossKontakty.ForeColor = System.Drawing.Color.DarkGray
        Else
            TxBoxBossKontakty.ForeColor = System.Drawing.Color.Black
        End If
    End Sub
    Private Sub TxBoxBiblioZavFIO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBiblioZavFIO.TextChanged
        If TxBoxBiblioZavFIO.Text = "Нет данных" Then
            TxBoxBiblioZavFIO.ForeColor = System.Drawing.Color.DarkGray
        Else
            TxBoxBiblioZavFIO.ForeColor = System.Drawing.Color.Black
        End If
        ' Same gating as for the short name: editing the librarian name disables card editing
        ' while TxBoxsForReady is True.
        If TxBoxsForReady = True Then
            BttBiblioCardEdit.Enabled = False
        End If
    End Sub
    Private Sub TxBoxBiblioZavEmail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBiblioZavEmail.TextChanged
        If TxBoxBiblioZavEmail.Text = "Нет данных" Then
            TxBoxBiblioZavEmail.ForeColor = System.Drawing.Color.DarkGray
        Else
            TxBoxBiblioZavEmail.ForeColor = System.Drawing.Color.Black
        End If
        ' Editing the librarian email gates card editing the same way.
        If TxBoxsForReady = True Then
            BttBiblioCardEdit.Enabled = False
        End If
    End Sub
    Private Sub TxBoxBiblioZavPhone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxBoxBiblioZavPhone.TextChanged
        If TxBoxBiblioZavPhone.Text = "Нет данных" Then
            TxBoxBiblioZavPhone.ForeColor = System.Drawing.Color.DarkGray
        Else
            TxBoxBiblioZavPhone.ForeColor = System.Drawing.Color.Black
        End If
        ' Editing the librarian phone gates card editing the same way.
        If TxBoxsForReady = True Then
            BttBiblioCardEdit.Enabled = False
        End If
    End Sub
    '/////////////////////////////////////////////////////////////////////////////
    'Сохранение сведений о Вашем образовательном учреждении
    Private Sub BttBiblioCardEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttBiblioCardEdit.Click
        ' Or evaluates all four tests, so a placeholder in any one of them blocks the action. A
        ' box left blank already holds "Нет данных" from LostFocus, so the check catches it.
        If TxBoxShortNameOU.Text = "Нет данных" Or TxBoxBiblioZavFIO.Text = "Нет данных" Or TxBoxBiblioZavEmail.Text = "Нет данных" Or TxBoxBiblioZavPhone.Text = "Нет данных" Then
            MsgBox("Указаны не все данные о Вашем образовательном учреждении", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            ' The warning appears before anything is changed, and closing the message box
            ' continues the action.
            MsgBox("ОБРАТИТЕ ВНИМАНИЕ:" & vbNewLine & "Если сведения в коллективной базе данных будут отличаться от сведений в Вашей базе - соединение с сервером будет автоматически разорвано.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            ' The librarian contacts and the two flags are set before Show, so they already hold
            ' these values when FormCreateBiblioCard starts. BibNewCard False paired with
            ' BttBiblioCardEditAccept True means an existing card is being edited.
            BiblioFio = TxBoxBiblioZavFIO.Text
            BiblioMail = TxBoxBiblioZavEmail.Text
            BiblioPhne = TxBoxBiblioZavPhone.Text
            BttBiblioCardEditAccept = True
            BibNewCard = False
            ' The card form is shown with FormGeneral as its owner, not this form, so the Close
            ' below does not take it down as well.
            FormCreateBiblioCard.Show(FormGeneral)

            Me.Close()
        End If
    End Sub

    '/////////////////////////////////////////////////////////////////////////////
    '/////////////////////////////////////////////////////////////////////////////
    Private Sub RdBttAutoUpdateON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdBttAutoUpdateON.CheckedChanged
        ' Uses the same SetDfltVal bookkeeping as the lettering toggle: turning auto-update on
        ' subtracts 1 and turning it off adds 1.
        If RdBttAutoUpdateON.Checked = True Then
            If FormPreferenceOpen = True Then
                SetDfltVal -= 1
            End If
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using wrtr As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    wrtr.WriteLine(TimeString & "  Выбран автоматичексий поиск обновлений программы и ФПУ при каждом запуске.")
                End Using
            End If
        Else
            ' This branch runs when auto-update is switched off, meaning updates are checked only
            ' on demand.
            If FormPreferenceOpen = True Then
                SetDfltVal += 1
            End If
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using wrtr As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    wrtr.WriteLine(TimeString & "  Выбран ручной режим проверки наличия обновлений программы и ФПУ по требованию.")
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' Can be called from anywhere in the project. It stores the current box texts, placeholders
    ''' included, in shared variables and then persists them. The shared variables are set before
    ''' the database write, so they hold the new values even if the write fails.
    ''' </summary>
    Friend Sub ProcNameOU()
        FullNameOU = TxBoxFullNameOU.Text
        ShortNameOU = TxBoxShortNameOU.Text
        PhoneSecretar = TxBoxPhoneSecretar.Text
        EmailOU = TxBoxEmailOU.Text
        SiteOU = TxBoxSiteOU.Text
        BossFIO = TxBoxBossFIO.Text
        BossDolgnost = TxBoxBossDolgnost.Text
        BossKontakty = TxBoxBossKontakty.Text
        BiblioZavFIO = TxBoxBiblioZavFIO.Text
        BiblioZavEmail = TxBoxBiblioZavEmail.Text
        BiblioZavPhone = TxBoxBiblioZavPhone.Text
        ' The UPDATE has no WHERE clause, so it writes the same values into every row of InfoOU.
        Dim cmd As New OleDbCommand("UPDATE [InfoOU] SET [fullnameou] = ?, [shortnameou] = ?, [phonesecr] = ?, [mailou] = ?, " & _
                                     "[siteou] = ?, [bossfio] = ?, [bossdolgn] = ?, [bosskontact] = ?, " & _
                                     "[bibzavfio] = ?, [bibzavmail] = ?, [bibzavphone] = ?", LclConStr)
        ' OleDb binds ? markers by position and ignores the parameter names, so these Add calls
        ' must stay in the same order as the columns in the SQL text.
        cmd.Parameters.AddWithValue("@fullnameou", TxBoxFullNameOU.Text)
        cmd.Parameters.AddWithValue("@shortnameou", TxBoxShortNameOU.Text)
        cmd.Parameters.AddWithValue("@phonesecr", TxBoxPhoneSecretar.Text)
        cmd.Parameters.AddWithValue("@mailou", TxBoxEmailOU.Text)
        cmd.Parameters.AddWithValue("@siteou", TxBoxSiteOU.Text)
        cmd.Parameters.AddWithValue("@bossfio", TxBoxBossFIO.Text)
        cmd.Parameters.AddWithValue("@bossdolgn", TxBoxBossDolgnost.Text)
        cmd.Parameters.AddWithValue("@bosskontact", TxBoxBossKontakty.Text)
        cmd.Parameters.AddWithValue("@bibzavfio", TxBoxBiblioZavFIO.Text)
        cmd.Parameters.AddWithValue("@bibzavmail", TxBoxBiblioZavEmail.Text)
        cmd.Parameters.AddWithValue("@bibzavphone", TxBoxBiblioZavPhone.Text)
        ' LclConStr is the connection the command runs on, and it must be closed when this method
        ' is called. Open sits outside the Try, so if it fails the exception propagates and
        ' nothing is written. Once the connection is open, Finally closes it even if
        ' ExecuteNonQuery throws.
        LclConStr.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            LclConStr.Close()
        End Try
    End Sub
End Class
