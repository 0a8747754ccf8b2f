Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Media
Partial Public Class FormChat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Encrypts or decrypts a whole file by shifting each byte by one character of the key, cycling
    ''' through the key. vAction True adds and False subtracts, so running again with the same key
    ''' and the opposite flag restores the input byte for byte.
    ''' </summary>
    Friend Sub vCopy(ByVal vKeyPass As String, ByVal vInputFile As String, ByVal vOutputFile As String, ByVal vAction As Boolean)

        Dim vReadByte As Byte()
        vReadByte = File.ReadAllBytes(vInputFile)

        ' The output buffer is the same size as the input, so each byte position maps one-to-one.
        Dim vWriteByte(vReadByte.Length - 1) As Byte
        Dim ptr_Read As Integer = 0
        Dim ptr_Write As Integer = 0
        For ptr_Write = ptr_Write To vReadByte.Length - 1
            Try
                ' Wraps the key index so a key shorter than the file repeats; for example, key
                ' "abc" over 5 bytes uses a, b, c, a, b.
                If ptr_Read >= vKeyPass.Length Then ptr_Read = 0
                vWriteByte(ptr_Write) = mConverter(vKeyPass(ptr_Read), vReadByte(ptr_Write), vAction)

                ' Keeps the form responsive during the byte-by-byte loop over large files.
                Application.DoEvents()

                ptr_Read = ptr_Read + 1
            Catch
                Using vLogFile As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    vLogFile.WriteLine(TimeString & "  " & "Система сообщений: Непредвидимая ошибка при расшифровке служебных файлов. Код ошибки 6х00001.Выход из системы сообщений." & vbNewLine)
                End Using
                MsgBox("Код ошибки 6х00001" + vbCrLf + vbCrLf + "Ошибка при расшифровке служебных файлов. Система сообщений будет закрыта.", MsgBoxStyle.Exclamation, "Система сообщений")
                StopTrayMin = False
                Me.Close()
                Exit Sub
            End Try
        Next


        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()

        ' The file is written in one go only after every byte has converted.
        File.WriteAllBytes(vOutputFile, vWriteByte)

        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Adds or subtracts the key character's code modulo 256, so the result stays in byte range.
    ''' Example: 200 with 'A' (65) gives 265 - 256 = 9, and reversing gives 9 - 65 = -56, which
    ''' becomes 256 - 56 = 200.
    ''' </summary>
    Friend Function mConverter(ByVal S As Char, ByVal Inp As Byte, ByVal vConvert As Boolean) As Byte
        If vConvert = True Then
            If Inp + Asc(S) > 255 Then
                Return Inp + Asc(S) - 256
            Else
                Return Inp + Asc(S)
            End If
        Else
            If Inp - Asc(S) < 0 Then
                Return 256 + (Inp - Asc(S))
            Else
                Return Inp - Asc(S)
            End If
        End If
    End Function

    Private Sub WhoIsOnLine()
        ' Disabled so the button cannot start another request while the query runs.
        BttWhoIsOnLine.Enabled = False
        Using vLogFile As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
            vLogFile.WriteLine(TimeString & "  " & "Выполняем попытку выяснить - кто в сети...")
        End Using

        ' Reads the whole online-users table, ordered by ID.
        Dim mCmd As New MySqlCommand("SELECT * FROM `UserOnLine` ORDER BY `ID`", SqlConnect)
        Dim dt As New DataTable
        Dim da = New MySqlDataAdapter(mCmd)
        Try
            da.Fill(dt)
            mCmd.Dispose()
            Using vLogFile As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                vLogFile.WriteLine(TimeString & "  " & "Успешно.")
            End Using
        Catch
            If SqlConnect.State = ConnectionState.Open Then SqlConnect.Close()
            Using vLogFile As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                vLogFile.WriteLine(TimeString & "  " & "Не удалось выяснить - кто в сети...")
            End Using
            TxtBoxAllDialogSrteam.Text = TxtBoxAllDialogSrteam.Text & vbNewLine & vbNewLine & "Ошибка подключения к серверу системы сообщений. Не удалось выяснить - кто в сети..." & vbNewLine & "Попытка повторного соединения." & vbNewLine & vbNewLine
            Exit Sub
        End Try

        Dim vText As String = vbNewLine & "Сейчас в сети:" & vbNewLine & vbNewLine
        ' Each row adds its second and third columns, indented, as one line.
        For i = 0 To dt.Rows.Count - 1
            vText = vText & "     " & dt(i)(1) & "   -   " & dt(i)(2) & vbNewLine

        Next

        TxtBoxWhoIsOnLine.Text = vText
        BttWhoIsOnLine.Enabled = True
    End Sub

End Class
