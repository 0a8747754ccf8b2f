' Fills the header part of the exchange-fund report grid, then cleans up when the form closes.
' ProcObmnHdrCreate writes title, institution name, contact lines and column headings into
' StringExcelInfoObm at fixed row indexes and marks rows in IndexRowsPool5Obm. It leaves
' StringExcelIndexObm at 8, so whatever writes the book data next continues from there. On close
' the form clears its open flag, optionally appends a log line, re-enables FormGeneral and
' disposes itself.
Partial Public Class FormOtchtObmen
    Inherits System.Windows.Forms.Form

    Private WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape

    Public Sub ProcObmnHdrCreate()
        ' The title goes in row 0, column 0. Rows 1 and 5 are never written, so they stay as gaps
        ' between the header blocks.
        StringExcelIndexObm = 0
        StringExcelInfoObm(StringExcelIndexObm, 0) = "ОБМЕННЫЙ  ФОНД  УЧЕБНОЙ  ЛИТЕРАТУРЫ"  '--> 26 05 2017
        IndexRowsPool5Obm(StringExcelIndexObm) = 1

        StringExcelIndexObm = 2
        ' If the label still shows its placeholder text, no institution name has been set, so a
        ' warning row is written in its place.
        If LblShrtNameOU.Text = "НАИМЕНОВАНИЕ ОУ" Then
            StringExcelInfoObm(StringExcelIndexObm, 0) = "НАИМЕНОВАНИЕ ОУ НЕ УКАЗАНО. ВОСПОЛЬЗУЙТЕСЬ НАСТРОЙКАМИ ПРОГРАММЫ ДЛЯ УКАЗАНИЯ ДАННЫХ О ВАШЕМ ОУ"   '--> 26 05 2017
            IndexRowsPool5Obm(StringExcelIndexObm) = 1
        Else
            StringExcelInfoObm(StringExcelIndexObm, 0) = LblShrtNameOU.Text
            IndexRowsPool5Obm(StringExcelIndexObm) = 1
        End If

        StringExcelIndexObm = 3
        ' The director and library contact rows are assembled from module-level values, with fixed
        ' spacing between the fields on a single line.
        StringExcelInfoObm(StringExcelIndexObm, 0) = "Директор: " + vBossFIO + "            Телефон приемной: " + vPhoneSecretar + "        e-mail: " + vEmailOU
        IndexRowsPool5Obm(StringExcelIndexObm) = 1

        StringExcelIndexObm = 4
        StringExcelInfoObm(StringExcelIndexObm, 0) = "Зав.библиотеки: " + vBiblioZavFIO + "        Телефон: " + vBiblioZavPhone + "        e-mail: " + vBiblioZavEmail
        IndexRowsPool5Obm(StringExcelIndexObm) = 1

        StringExcelIndexObm = 6   'Пропускаем строку
        ' Row 6 is the only header row that fills more than column 0: the five headings occupy
        ' columns 0 to 4.
        StringExcelInfoObm(StringExcelIndexObm, 0) = "НАИМЕНОВАНИЕ УЧЕБНИКА"   'Создаем заголовки нашей таблицы
        StringExcelInfoObm(StringExcelIndexObm, 1) = "АВТОР (АВТОРСКИЙ КОЛЛЕКТИВ)"
        StringExcelInfoObm(StringExcelIndexObm, 2) = "КЛАСС"
        StringExcelInfoObm(StringExcelIndexObm, 3) = "ИЗБЫТОК"
        StringExcelInfoObm(StringExcelIndexObm, 4) = "ИЗДАН"
        StringExcelIndexObm = 7
        IndexRowsPool5Obm(StringExcelIndexObm) = 1

        ' Ends with the index at 8, so the next rows written into the grid follow directly after
        ' the header.
        StringExcelIndexObm = 8     'Следующей строкой со следующего шага будет строка информации по книгам
    End Sub


    Private Sub FormOtchtObmen_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        VariablesKit.FormOtchtObmenOpen = False
        If VariablesKit.LogEnabled Then
            ' The True argument opens the log file for appending in UTF-8, so earlier entries are
            ' kept.
            Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString + "  FormOtchtObmen unLoad - Ok.")
            End Using
        End If
        ' FormGeneral is re-enabled before this form disposes itself and forces a garbage
        ' collection.
        FormGeneral.Enabled = True
        Dispose()
        GC.Collect()
    End Sub

End Class
