' Shows a dialog that can open an external help page about updating the browser, and can be closed
' by either of two buttons. Both buttons end in Me.Close, so every way of closing passes through
' FormClosed, including the window frame. FormClosed sets the shared FrmIeUpWait flag to True.
' Load, close and failed page launches are appended to the shared log file only while LogEnabled
' is true.
Imports System.IO

Public Class FormUpdateIE
    '------------------------------------------------------------------------------------------
    '----- Запуск браузера с инструкцией по обновлению Internet Explorer ----------------------
    '------------------------------------------------------------------------------------------
    Private Sub BttHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttHelp.Click
        Try
            ' The address is built from the shared IpAdrSite value, and the page opens in whatever
            ' external program the system starts for it; any launch failure is caught here so the
            ' form stays open.
            Process.Start("https://" & IpAdrSite & "/podderzhka/spravochnye-materialy/26-vstroennyj-brauzer")
        Catch ex As Exception
            If LogEnabled Then
                ' Each entry reopens the log in append mode with UTF-8 and the Using block closes
                ' it again, so nothing holds the file between writes.
                Using LogWriterLFT As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    ' Only the first 250 characters of the exception text are kept, so a
                    ' 900-character stack trace is cut to 250 while a short message is written
                    ' whole.
                    LogWriterLFT.WriteLine(TimeString & "  Не удалось запустить внешнее приложение для отображения страницы тех.поддержки..." & vbNewLine & Strings.Left(ex.ToString, 250))
                End Using
            End If
        End Try
    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub Btt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btt2.Click
        Me.Close()
    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub BttMeClose_Click(sender As Object, e As EventArgs) Handles BttMeClose.Click
        ' Delegating to Btt2 keeps a single close path; PerformClick raises Click only while Btt2
        ' is visible and enabled.
        Btt2.PerformClick()
    End Sub
    '------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Sub FormUpdateIE_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        '---- проверка как только закрылась форма - обновление не закачивается...
        '--------------------------------------------------------------------------------------
        FrmIeUpWait = True
        '--- Для ведения журнала, если включено в настройках...
        '----------------------------------------------------------------------------------------
        If LogEnabled Then
            Using LogWriterLFT As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWriterLFT.WriteLine(TimeString & "  FormUpdateIE unLoad - Ok.")
            End Using
        End If
        '--------------------------------------------------------------------------------------
    End Sub
    '------------------------------------------------------------------------------------------
    Private Sub FormUpdateIE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '--- Для ведения журнала, если включено в настройках...
        '----------------------------------------------------------------------------------------
        If LogEnabled Then
            Using LogWriterLFT As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWriterLFT.WriteLine(TimeString & "  FormUpdateIE Load - Ok.")
            End Using
        End If
        '--------------------------------------------------------------------------------------
    End Sub

End Class
