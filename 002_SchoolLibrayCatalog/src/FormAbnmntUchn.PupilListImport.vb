' Imports a pupil list from an Excel .xlsx workbook into the Uchenik table of the local database,
' as part of the FormAbnmntUchn form. The click handler picks a file and reads its first sheet
' into a DataSet bound to the DGV grid. It then checks every row: column 1 must be a known class
' sign and column 0 a non-numeric name. A pairwise pass rejects identical name-and-class pairs,
' and only then are the rows inserted inside one transaction on the shared VariablesKit.LclConStr
' connection. Any failed check shows a message and stops before the database is touched, while
' progress and failures are appended to the log file.
Imports System.Data.OleDb

Partial Public Class FormAbnmntUchn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every log write opens the log file in append mode as UTF-8, and its Using block closes it at
    ''' once, so no writer stays open between steps; TimeString prefixes each line with the current
    ''' time.
    ''' </summary>
    Private Sub BttListExport_Click(sender As Object, e As EventArgs) Handles BttListExport.Click
        If VariablesKit.LogEnabled Then
            Dim flLogWrtr As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
            Using flLogWrtr
                flLogWrtr.WriteLine(TimeString & "  Начинаем импорт списка учеников...")
                flLogWrtr.WriteLine(TimeString & "  Выбор файла списка в формате XLSX.")
            End Using
        End If

        ' Cancelling the dialog leaves without any message. The extension test compares the last
        ' five characters exactly, so a name ending in ".XLSX" is refused as well as an ".xls"
        ' file.
        If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Not Strings.Right(OpenFileDialog.FileName, 5) = ".xlsx" Then
                MsgBox("Вы пытаетесь открыть файл недопустимого формата." & vbNewLine &
                       "Возможно открытие только таблиц MicroSoft Officce Excel не старше 2007 года (формат .xlsx)",
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                Dim flLogWrtr As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                Using flLogWrtr
                    flLogWrtr.WriteLine(TimeString & "  Не допустимый файл... выход.")
                End Using
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        If VariablesKit.LogEnabled Then
            Dim flLogWrtr As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
            Using flLogWrtr
                flLogWrtr.WriteLine(TimeString & "  Загружаемм данные файла в промежуточную таблицу...")
            End Using
        End If

        Dim shAdptr As OleDbDataAdapter
        Dim shDtSet As DataSet
        Dim shConStr As OleDbConnection
        Try
            ' The ACE OLEDB provider treats the workbook as a database, and the query reads the
            ' sheet named Лист1. The grid is bound to the first table, so the row checks below
            ' read from the grid rather than from the DataSet. Any error while opening or reading
            ' ends the import here.
            shConStr = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & OpenFileDialog.FileName & "; Extended Properties = excel 12.0;")
            shAdptr = New OleDbDataAdapter("select * from [Лист1$]", shConStr)
            shDtSet = New DataSet
            shAdptr.Fill(shDtSet)
            DGV.DataSource = shDtSet.Tables(0)
        Catch ex As Exception
            If VariablesKit.LogEnabled Then
                Dim flLogWrtr As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                Using flLogWrtr
                    flLogWrtr.WriteLine(TimeString &
                          "  Загрузить данные классов из выбранного файла не удалось. Отмена импорта." &
                          vbNewLine & Strings.Left(ex.ToString, 250))
                End Using
            End If
            MsgBox("Не удалось скопировать данные из выбранного файла." & vbNewLine &
                   "Импорт данных остановлен.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End Try

        ' Both arrays have one slot per grid row, so index ii in the checks and index i in the
        ' insert loop point at the same row.
        Dim sht_fio(DGV.Rows.Count - 1) As String
        Dim sht_klass(DGV.Rows.Count - 1) As String
        For ii = 0 To DGV.Rows.Count - 1
            ' Spaces are removed before testing, so " 5 А" becomes "5А". The quick test needs a
            ' digit first and a non-digit last: "10А" passes, while "10" or "А10" goes to the
            ' column error branch below.
            Dim tmpSTR As String = Replace(DGV.Rows(ii).Cells(1).Value, " ", "")
            If IsNumeric(Strings.Left(tmpSTR, 1)) And Not IsNumeric(Strings.Right(tmpSTR, 1)) Then
                Dim HaveCorClsSgn As Boolean = False
                ' The accepted signs are grades 0 and 12 with letters А to Д, and grades 1 to 11
                ' with letters А to К without Й. The list is matched exactly, so "7Ж" is kept and
                ' "7Л" stops the import with a message naming it.
                Select Case tmpSTR
                    Case "0А", "0Б", "0В", "0Г", "0Д",
                         "1А", "1Б", "1В", "1Г", "1Д", "1Е", "1Ж", "1З", "1И", "1К",
                         "2А", "2Б", "2В", "2Г", "2Д", "2Е", "2Ж", "2З", "2И", "2К",
                         "3А", "3Б", "3В", "3Г", "3Д", "3Е", "3Ж", "3З", "3И", "3К",
                         "4А", "4Б", "4В", "4Г", "4Д", "4Е", "4Ж", "4З", "4И", "4К",
                         "5А", "5Б", "5В", "5Г", "5Д", "5Е", "5Ж", "5З", "5И", "5К",
                         "6А", "6Б", "6В", "6Г", "6Д", "6Е", "6Ж", "6З", "6И", "6К",
                         "7А", "7Б", "7В", "7Г", "7Д", "7Е", "7Ж", "7З", "7И", "7К",
                         "8А", "8Б", "8В", "8Г", "8Д", "8Е", "8Ж", "8З", "8И", "8К",
                         "9А", "9Б", "9В", "9Г", "9Д", "9Е", "9Ж", "9З", "9И", "9К",
                         "10А", "10Б", "10В", "10Г", "10Д", "10Е", "10Ж", "10З", "10И", "10К",
                         "11А", "11Б", "11В", "11Г", "11Д", "11Е", "11Ж", "11З", "11И", "11К",
                         "12А", "12Б", "12В", "12Г", "12Д"
                        HaveCorClsSgn = True
                End Select

                If HaveCorClsSgn Then
                    sht_klass(ii) = tmpSTR
                Else
                    If VariablesKit.LogEnabled Then
                        Dim flLogWrtr As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        Using flLogWrtr
                            flLogWrtr.WriteLine(TimeString &
                                  "  Программа не поддерживает работу с " & tmpSTR & " классами. Импорт списка классов отменен.")
                        End Using
                    End If
                    MsgBox("Программа не поддерживает работу с " & tmpSTR & " классами. Подготовьте корректный файл списка классов.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Else
                If VariablesKit.LogEnabled Then
                    Dim flLogWrtr As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    Using flLogWrtr
                        flLogWrtr.WriteLine(TimeString &
                              "  Колонка «КЛАССЫ» содержит неподходящие данные. Импорт списка классов отменен.")
                    End Using
                End If
                MsgBox("Проверьте файл с данными классов:" & vbNewLine &
              "          колонка «КЛАССЫ» содержит неподходящие данные" & vbNewLine &
              "Импорт данных остановлен.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                For iii = 0 To DGV.Rows.Count - 1
                    sht_klass(ii) = ""
                    sht_fio(ii) = ""
                Next iii
                ' Clearing the DataSet empties the grid bound to its table, so no partly checked
                ' list is left on screen.
                shDtSet.Clear()
                Exit Sub
            End If

            ' The name is trimmed and refused only when the whole text is numeric, so "12345"
            ' stops the import while an empty cell passes.
            tmpSTR = Convert.ToString(DGV.Rows(ii).Cells(0).Value).Trim
            If Not IsNumeric(tmpSTR) Then
                sht_fio(ii) = tmpSTR
            Else
                If VariablesKit.LogEnabled Then
                    Dim flLogWrtr As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    Using flLogWrtr
                        flLogWrtr.WriteLine(TimeString &
                              "  Колонка «ФИО» содержит неподходящие данные. Импорт данных остановлен.")
                    End Using
                End If
                MsgBox("Проверьте файл с данными классов:" & vbNewLine &
              "          колонка «ФИО» содержит неподходящие данные" & vbNewLine &
              "Импорт данных остановлен.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                For jjj = 0 To DGV.Rows.Count - 1
                    sht_klass(ii) = ""
                    sht_fio(ii) = ""
                Next jjj
                shDtSet.Clear()
                Exit Sub
            End If
        Next ii

        ' Every pair of rows is compared once, with j starting after i. The comparison uses the
        ' raw cell values rather than the cleaned class, so "5А" and "5 А" count as different
        ' here. The first identical name-and-class pair found is reported and nothing is written.
        If DGV.RowCount > 1 Then
            Dim ipsName As String
            Dim ipsClass As String
            Dim itrlName As String
            Dim itrlClass As String

            For i = 0 To DGV.RowCount - 1
                ipsName = DGV.Rows(i).Cells(0).Value
                ipsClass = DGV.Rows(i).Cells(1).Value
                For j = i + 1 To DGV.RowCount - 1
                    itrlName = DGV.Rows(j).Cells(0).Value
                    itrlClass = DGV.Rows(j).Cells(1).Value
                    If ipsName = itrlName And ipsClass = itrlClass Then
                        MsgBox("В «" & ipsClass & "» классе присутствуют полные тезки: " & ipsName & "." & vbNewLine &
                               "Проверьте корректность заполнения импортируемого файла.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        Exit Sub
                    End If
                Next j
            Next i
        End If

        ' All inserts share one transaction, so either every row is committed or, on the first
        ' failure, none remain.
        VariablesKit.LclConStr.Open()
        Dim importTrn As OleDbTransaction = VariablesKit.LclConStr.BeginTransaction()
        For i = 0 To DGV.RowCount - 1
            ' OleDb binds "?" placeholders by position, so the parameters must be added in the
            ' column order fio, Klass, note; their names are only labels. The name comes from the
            ' grid cell, the class from the cleaned array, and the note gets today's date as a
            ' short string.
            Dim CustomCMD As New OleDbCommand( _
                  "INSERT INTO [Uchenik] ([fio],[Klass],[note]) VALUES (?, ?, ?)", VariablesKit.LclConStr, importTrn)
            CustomCMD.Parameters.AddWithValue("@fio", Convert.ToString(DGV.Rows(i).Cells(0).Value))
            CustomCMD.Parameters.AddWithValue("@klass", sht_klass(i))
            CustomCMD.Parameters.AddWithValue("@note", Today.ToShortDateString)
            Try
                CustomCMD.ExecuteNonQuery()
            Catch ex As Exception
                ' The rollback and close run only while the connection is open; after logging and
                ' a message the whole form is closed.
                If VariablesKit.LclConStr.State = ConnectionState.Open Then importTrn.Rollback()
                If VariablesKit.LclConStr.State = ConnectionState.Open Then VariablesKit.LclConStr.Close()
                If VariablesKit.LogEnabled Then
                    Dim flLogWrtr As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    Using flLogWrtr
                        flLogWrtr.WriteLine(TimeString & "  Абонемент: Произошел сбой при импорте сведений об учениках..." & Strings.Left(ex.ToString, 200))
                    End Using
                End If
                MsgBox("Абонемент: Произошел сбой при импорте сведений в базу данных.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                Me.Close()
                Exit Sub
            End Try
        Next
        ' The commit follows the last insert, and the connection is closed before
        ' ProcDGVUchenikFill is called.
        importTrn.Commit()
        VariablesKit.LclConStr.Close()

        ProcDGVUchenikFill()

        If VariablesKit.LogEnabled Then
            Dim flLogWrtr As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
            Using flLogWrtr
                flLogWrtr.WriteLine(TimeString & "  Абонемент: Сведения о новых учениках успешно импортированы в базу данных.")
            End Using
        End If
        MsgBox("Сведения о новых учениках успешно импортированы в базу данных.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
    End Sub
End Class
