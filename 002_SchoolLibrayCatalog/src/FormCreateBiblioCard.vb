'Карточка библиотеки в коллективной базе данных: сведения о заведующем библиотекой, принятые в настройках
'(FormPreference, кнопка BttBiblioCardEdit: BiblioFio, BiblioMail, BiblioPhne), записываются в карточку ОУ на сервере.
Public Class FormCreateBiblioCard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the librarian's name, e-mail and phone taken from shared settings; this form only
    ''' displays them and writes them to the server.
    ''' </summary>
    Dim LblCard As New Label With {.Location = New Point(15, 15), .Size = New Size(430, 110), .Font = New Font("Microsoft Sans Serif", 10.0!)}
    Friend WithEvents BttOk As New Button With {.Text = "СОХРАНИТЬ", .Location = New Point(215, 135), .Size = New Size(110, 34)}
    Friend WithEvents BttESC As New Button With {.Text = "ОТМЕНА", .Location = New Point(335, 135), .Size = New Size(110, 34)}

    Public Sub New()
        Text = "Карточка библиотеки на коллективном сервере"
        ClientSize = New Size(460, 185)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange(New Control() {LblCard, BttOk, BttESC})
    End Sub

    Private Sub FormCreateBiblioCard_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ProcLog(vbNewLine & TimeString & "  FormCreateBiblioCard Load - Ok.")
        ' The text uses the shared BiblioFio, BiblioMail and BiblioPhne values as they are when
        ' the form loads.
        LblCard.Text = "Заведующий библиотекой:  " & BiblioFio & vbNewLine & vbNewLine & "e-mail:  " & BiblioMail & vbNewLine & vbNewLine & "Телефон:  " & BiblioPhne
    End Sub

    Private Sub BttOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttOk.Click
        ' By default this updates the existing card whose idcard equals vMyCardID; the INSERT
        ' below replaces this text when BibNewCard is set.
        Dim Cmd As New MySql.Data.MySqlClient.MySqlCommand("UPDATE `BiblioCard` SET `bibzavfio`=@fio,`bibzavmail`=@mail,`bibzavphone`=@phone WHERE `idcard`=@idcard", JobConStr)
        'Карточки еще нет (ProcSrvDBCnct): новая карточка для учреждения из реестра клиентов (Clients.fullname = vKeyData(1))
        If BibNewCard Then Cmd.CommandText = "INSERT INTO `BiblioCard` (`clientid`,`bibzavfio`,`bibzavmail`,`bibzavphone`) SELECT `idclient`,@fio,@mail,@phone FROM `Clients` WHERE `fullname`=@fullname"
        ' All five named parameters are added whichever text is used; each statement refers only
        ' to the names it contains.
        Cmd.Parameters.AddWithValue("@fullname", vKeyData(1))
        Cmd.Parameters.AddWithValue("@fio", BiblioFio)
        Cmd.Parameters.AddWithValue("@mail", BiblioMail)
        Cmd.Parameters.AddWithValue("@phone", BiblioPhne)
        Cmd.Parameters.AddWithValue("@idcard", vMyCardID)
        Try
            JobConStr.Open()
            ' An INSERT that matches no Clients row affects 0 rows and is turned into an
            ' exception, so the catch reports it and BibNewCard stays set. An UPDATE that affects
            ' 0 rows is not treated as an error. After success BibNewCard is cleared, so later
            ' saves update the card.
            If Cmd.ExecuteNonQuery() = 0 And BibNewCard Then Throw New InvalidOperationException("Учреждение «" & vKeyData(1) & "» не найдено в реестре клиентов коллективного сервера.")
            JobConStr.Close()
            BibNewCard = False
        Catch ex As Exception
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
            MsgBox("Произошла ошибка при обращении к серверной базе данных." & vbNewLine & "Не удалось сохранить сведения о библиотеке.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            ProcLog(TimeString & "  Не удалось сохранить карточку библиотеки на сервере." & vbNewLine & Strings.Left(ex.ToString, 250))
            Exit Sub
        End Try
        ProcLog(TimeString & "  Карточка библиотеки на сервере обновлена.")
        MsgBox("Сведения о библиотеке сохранены в коллективной базе данных.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        ' The form closes only after a successful save; on error it stays open for another try.
        Me.Close()
    End Sub

    Private Sub BttESC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttESC.Click
        Me.Close()
    End Sub

    Private Sub ProcLog(ByVal vText As String)
        If LogEnabled Then Using sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8) : sw.WriteLine(vText) : End Using
    End Sub

    ''' <summary>
    ''' Re-enables and activates FormGeneral, then disposes this form.
    ''' </summary>
    Private Sub FormCreateBiblioCard_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ProcLog(TimeString & "  FormCreateBiblioCard unLoad - Ok.")
        FormGeneral.Enabled = True
        FormGeneral.Activate()
        Me.Dispose()
    End Sub
End Class
