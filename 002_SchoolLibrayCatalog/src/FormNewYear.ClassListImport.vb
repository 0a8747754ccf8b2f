Imports System.IO
Imports System.Text
Imports MySql.Data.MySqlClient
Imports unvell.ReoGrid


Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the class list from an .xlsx file through the ACE OLE DB provider. Each row is
    ''' checked: class name against the whitelist, teacher name not numeric, pupil count numeric and
    ''' at most 40. The first bad row stops the import with a message, and only a fully valid list
    ''' reaches the year-setup controls. No database work happens in this method.
    ''' </summary>
    Private Sub BttListLoad_Click(sender As Object, e As EventArgs) Handles BttListLoad.Click
        ' The log path and the on/off switch are both read from VariablesKit on each check. Every
        ' log write in this method follows the same steps: test the switch, open the file in
        ' append mode, write, close.
        If VariablesKit.LogEnabled = True Then
            ' Each log entry reopens the file in append mode and closes it at End Using, so lines
            ' written before an abort stay in the log. Nothing is written unless LogEnabled is
            ' True.
            Using LW As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                ' TimeString gives only the time of day, with no date. Log lines from different
                ' days can be told apart only by their order in the file.
                LW.WriteLine(TimeString & "  " & "Начинаем импорт списка классов на учебный период...")
                ' This line is written before the dialog opens, so it is in the log even when the
                ' user then cancels.
                LW.WriteLine(TimeString & "  " & "Выбор файла списка в формате XLSX.")
                LW.Dispose()
            End Using
        End If
        ' Cancelling the dialog leaves the method at once. The two opening log lines are then the
        ' only trace of the attempt, with no closing entry.
        If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only file names whose last five characters are ".xlsx", in any letter case, pass this
            ' check. The message points the user to that format.
            If LCase(Strings.Right(OpenFileDialog.FileName, 5)) <> ".xlsx" Then
                ' Only the extension is judged here, not the content. A file of another kind
                ' renamed to end in .xlsx passes this check and is caught later by the Catch
                ' around Fill.
                MsgBox("Вы пытаетесь открыть файл недопустимого формата." & vbNewLine &
                    "Возможно открытие только таблиц MicroSoft Officce Excel не старше 2007 года (формат .xlsx)", MsgBoxStyle.Information, Title:="Школьная БИБЛИОТЕКА")
                If VariablesKit.LogEnabled = True Then
                    ' This entry is written only after the user dismisses the message box, since
                    ' MsgBox waits for the user before returning.
                    Using LW As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                        LW.WriteLine(TimeString & "  " & "Не допустимый файл... выход.")
                        LW.Dispose()
                    End Using
                End If
                ' Leaving here touches neither the grid nor any class control, so whatever an
                ' earlier import put on the form stays as it was.
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        ' From here on, the chosen path is the one held in OpenFileDialog.FileName, which the
        ' connection string below reads.
        If VariablesKit.LogEnabled = True Then
            Using LW As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                LW.WriteLine(TimeString & "  " & "Загружаемм данные файла в промежуточную таблицу...")
                LW.Dispose()
            End Using
        End If
        ' Declared outside the Try so that the abort branches further down can clear it.
        Dim ShDtSt As DataSet
        ' Every step that touches the file sits inside this Try. A missing provider, a file the
        ' provider cannot open and a missing sheet all end in the same message below.
        Try
            ' The ACE provider treats the first sheet row as column headers by default, so the
            ' data starts on the second row. It infers each column's type from the leading rows,
            ' and cells that do not fit come back as DBNull. Columns are read later by position (0
            ' class, 1 teacher name, 2 pupil count), never by header text.
            Dim ConstringSh As New Data.OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" &
                                                              OpenFileDialog.FileName & "; Extended Properties = excel 12.0;")
            ' Only the worksheet named "Лист1" is read. A file whose sheet has another name fails
            ' in Fill and ends in the Catch below. Fill opens and closes the connection itself.
            Dim ComSh As New Data.OleDb.OleDbDataAdapter("select * from [Лист1$]", ConstringSh)
            ' A new DataSet is built on every click, so a second import never mixes its rows with
            ' the first. Its table becomes the grid's data source only after Fill succeeds.
            ShDtSt = New DataSet
            ' Fill adds a single table, named Table by default, so Tables(0) on the next line is
            ' that table.
            ComSh.Fill(ShDtSt)
            ' The checks that follow read cells from the grid, not from the DataSet, so rows
            ' removed from the grid are the ones that get skipped.
            DGV.DataSource = ShDtSt.Tables(0)
        Catch ex As Exception
            ' The grid is bound only after a successful Fill. A failure here therefore leaves DGV
            ' showing whatever it showed before the click.
            If VariablesKit.LogEnabled = True Then
                Using LW As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                    ' Only the first 250 characters of the exception text are written to the log.
                    LW.WriteLine(TimeString & "  " & "Загрузить данные классов из выбранного файла не удалось. Отмена импорта." & vbNewLine & Strings.Left(ex.ToString, 250))
                    LW.Dispose()
                End Using
            End If
            ' The user sees only a general message. The exception detail goes to the log alone,
            ' and only when logging is on.
            MsgBox("Не удалось скопировать данные из выбранного файла." & vbNewLine &
                   "Импорт данных остановлен.",
                   MsgBoxStyle.Exclamation, Title:="Школьная БИБЛИОТЕКА")
            Exit Sub
        End Try

        ' Walks backwards so that RemoveAt does not shift the indexes of rows still to be visited.
        ' Assigning a cell holding DBNull to a String throws, so this sweep drops every row whose
        ' first column is empty. A cell holding Nothing converts without error and is kept.
        For rw As Integer = DGV.RowCount - 1 To 0 Step -1
            Try
                Dim KlassCell As String = DGV.Rows(rw).Cells(0).Value
            Catch ex As Exception
                DGV.Rows.RemoveAt(rw)
            End Try
        Next

        ' Moves to the last row only when at least one row survived the sweep.
        If DGV.RowCount > 0 Then DGV.CurrentCell = DGV.Rows(DGV.RowCount - 1).Cells(0)

        ' The three arrays are indexed like the grid rows left after the sweep, so the class,
        ' teacher and count of row i share index i.
        Dim massClName(DGV.Rows.Count - 1) As String
        Dim massClTutor(DGV.Rows.Count - 1) As String
        ' Integer elements start at 0 and String elements at Nothing. Every element is written
        ' before the fill loop reads it, because any row that fails a check ends the method first.
        Dim massClCount(DGV.Rows.Count - 1) As Integer

        ' rwclas is reused for the three columns in turn and holds only the current cell's text.
        Dim rwclas As String
        ' Reset on every row so that a match from an earlier row cannot carry over.
        Dim num0 As Boolean

        ' With no rows left, Rows.Count - 1 is -1, so the arrays above are empty and both this
        ' loop and the fill loop skip entirely. countIsZ then stays 0, and the method ends with no
        ' message and no control set.
        For row As Integer = 0 To DGV.Rows.Count - 1
            ' Spaces anywhere are dropped before matching, so "5 А" and " 5А " both become "5А".
            ' The stripped form is the one stored and matched later.
            rwclas = Replace(DGV.Rows(row).Cells(0).Value, " ", "")
            ' Shape check before the whitelist: the first character must be a digit and the last
            ' must not be. "10А" passes, while "А10" or "10" fall to the column error branch below
            ' rather than to the unsupported-class message.
            If IsNumeric(Strings.Left(rwclas, 1)) = True And IsNumeric(Strings.Right(rwclas, 1)) = False Then
                ' num0 is reset only inside this branch. That is enough, because a row that fails
                ' the shape check leaves the method before num0 is read.
                num0 = False
                ' The match is on the whole stripped string. A cell reading "5А класс" becomes
                ' "5Акласс", which has a digit first and a non-digit last, so it passes the shape
                ' check and is then refused here with the unsupported-class message.
                Select Case rwclas
                    ' Whitelist of supported classes. Grades 0 and 12 take only the letters А to
                    ' Д, and grades 1 to 11 take А to К, with no Й. Every name here needs its own
                    ' Case in the fill loop below, so the two lists must change together.
                    Case "0А", "0Б", "0В", "0Г", "0Д", _
                         "1А", "1Б", "1В", "1Г", "1Д", "1Е", "1Ж", "1З", "1И", "1К", _
                         "2А", "2Б", "2В", "2Г", "2Д", "2Е", "2Ж", "2З", "2И", "2К", _
                         "3А", "3Б", "3В", "3Г", "3Д", "3Е", "3Ж", "3З", "3И", "3К", _
                         "4А", "4Б", "4В", "4Г", "4Д", "4Е", "4Ж", "4З", "4И", "4К", _
                         "5А", "5Б", "5В", "5Г", "5Д", "5Е", "5Ж", "5З", "5И", "5К", _
                         "6А", "6Б", "6В", "6Г", "6Д", "6Е", "6Ж", "6З", "6И", "6К", _
                         "7А", "7Б", "7В", "7Г", "7Д", "7Е", "7Ж", "7З", "7И", "7К", _
                         "8А", "8Б", "8В", "8Г", "8Д", "8Е", "8Ж", "8З", "8И", "8К", _
                         "9А", "9Б", "9В", "9Г", "9Д", "9Е", "9Ж", "9З", "9И", "9К", _
                         "10А", "10Б", "10В", "10Г", "10Д", "10Е", "10Ж", "10З", "10И", "10К", _
                         "11А", "11Б", "11В", "11Г", "11Д", "11Е", "11Ж", "11З", "11И", "11К", _
                         "12А", "12Б", "12В", "12Г", "12Д"
                        ' Letters must be the uppercase Cyrillic forms listed. A Latin letter that
                        ' looks the same is a different character and leaves num0 False.
                        num0 = True
                End Select
                ' Every row is validated before any form control is touched, so stopping here
                ' leaves the year-setup form as it was.
                If num0 = True Then
                    ' The stored form has no spaces, and that exact text is what the Select Case
                    ' in the fill loop compares against.
                    massClName(row) = rwclas
                Else
                    ' The log line and the message both name the refused class, so the user can
                    ' find the offending row in the sheet.
                    If VariablesKit.LogEnabled = True Then
                        Using LW As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                            LW.WriteLine(TimeString & "  " & "Программа не поддерживает работу с " & rwclas & " классами. Импорт списка классов отменен.")
                            LW.Dispose()
                        End Using
                    End If
                    ' The class is shown with its spaces removed, in the form that was matched.
                    MsgBox("Программа не поддерживает работу с " & rwclas & " классами. Подготовьте корректный файл списка классов.", MsgBoxStyle.Exclamation, Title:="Школьная БИБЛИОТЕКА")
                    ' Unlike the three column-error exits, this one does not clear ShDtSt. The
                    ' grid still shows the loaded table, including the rows before and after the
                    ' refused class.
                    Exit Sub
                End If
            Else
                ' This branch is reached when the class text does not start with a digit or ends
                ' with one. A cell of only spaces also lands here, since removing the spaces
                ' leaves an empty string whose first character is not numeric.
                If VariablesKit.LogEnabled = True Then
                    Using LW As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                        LW.WriteLine(TimeString & "  " & "Колонка «КЛАССЫ» содержит неподходящие данные. Импорт списка классов отменен.")
                        LW.Dispose()
                    End Using
                End If
                ' The three column messages share one layout and differ only in the column name,
                ' so the user learns which check failed but not which row. The names shown are the
                ' headers the sheet is expected to carry, although reading goes by column
                ' position.
                MsgBox("Проверьте файл с данными классов:" & vbNewLine &
                       "          колонка «КЛАССЫ» содержит неподходящие данные" & vbNewLine &
                       "Импорт данных остановлен.",
                       MsgBoxStyle.Exclamation, Title:="Школьная БИБЛИОТЕКА")
                For wraddmass As Integer = 0 To DGV.Rows.Count - 1
                    massClName(row) = ""
                    massClTutor(row) = ""
                    massClCount(row) = 0
                Next
                ' Clearing the DataSet empties the table bound to DGV, so the grid is blank after
                ' the import stops on this column.
                ShDtSt.Clear()
                ' Rows checked before this one were already stored in the arrays. The arrays are
                ' local to the method, so none of their contents reaches the form.
                Exit Sub
            End If
            ' Any non-empty text that is not numeric is accepted as a teacher name; an empty cell or
            ' one of only spaces is rejected. Whether the name belongs to a registered
            ' teacher is decided only later, by the combo box lookup.
            rwclas = Convert.ToString(DGV.Rows(row).Cells(1).Value).Trim
            ' Rejects teacher names that read as numbers, such as a pupil count typed in the wrong
            ' column.
            If IsNumeric(rwclas) = False AndAlso rwclas <> "" Then
                ' The stored name keeps its inner spaces and letter case; only its ends were
                ' trimmed. This matters because FindString in the fill loop compares from the
                ' start of each item.
                massClTutor(row) = rwclas
            Else
                ' An empty teacher cell also reaches this branch, since Convert.ToString turns
                ' both DBNull and Nothing into an empty string.
                If VariablesKit.LogEnabled = True Then
                    Using LW As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                        LW.WriteLine(TimeString & "  " & "Колонка «ФИО» содержит неподходящие данные. Импорт данных остановлен.")
                        LW.Dispose()
                    End Using
                End If
                MsgBox("Проверьте файл с данными классов:" & vbNewLine &
                       "          колонка «ФИО» содержит неподходящие данные" & vbNewLine &
                       "Импорт данных остановлен.",
                       MsgBoxStyle.Exclamation, Title:="Школьная БИБЛИОТЕКА")
                For wraddmass As Integer = 0 To DGV.Rows.Count - 1
                    massClName(row) = ""
                    massClTutor(row) = ""
                    massClCount(row) = 0
                Next
                ShDtSt.Clear()
                ' As with the class column, any teacher names already gathered are lost with the
                ' local arrays, and the form controls stay untouched.
                Exit Sub
            End If
            ' Spaces are removed before the numeric test, so "2 5" reads as 25.
            rwclas = Replace(Convert.ToString(DGV.Rows(row).Cells(2).Value), " ", "")
            ' AndAlso keeps CDbl from running on text that is not numeric. The only bound checked
            ' is the upper one, at most 40 pupils.
            If IsNumeric(rwclas) = True AndAlso CDbl(rwclas) <= 40 Then
                ' Assigning numeric text to an Integer rounds to the nearest whole number and
                ' sends exact halves to the even one. A value of 24.5 stores 24, and 25.5 stores
                ' 26.
                massClCount(row) = rwclas
            Else
                ' Example: 41 fails CDbl(rwclas) <= 40 and lands here. So does an empty cell,
                ' which Convert.ToString turns into an empty string that IsNumeric rejects.
                If VariablesKit.LogEnabled = True Then
                    Using LW As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                        LW.WriteLine(TimeString & "  " & "Колонка «Количество учеников» содержит неподходящие данные. Импорт данных остановлен.")
                        LW.Dispose()
                    End Using
                End If
                MsgBox("Проверьте файл с данными классов:" & vbNewLine &
                       "          колонка «Количество учеников» содержит неподходящие данные" & vbNewLine &
                       "Импорт данных остановлен.",
                       MsgBoxStyle.Exclamation, Title:="Школьная БИБЛИОТЕКА")
                For wraddmass As Integer = 0 To DGV.Rows.Count - 1
                    massClName(row) = ""
                    massClTutor(row) = ""
                    massClCount(row) = 0
                Next
                ShDtSt.Clear()
                Exit Sub
            End If
        Next

        ' Reaching this point means every remaining row passed all three column checks. Each index
        ' of the arrays holds a supported class, a non-numeric teacher name and a count no greater
        ' than 40.
        If VariablesKit.LogEnabled = True Then
            Using LW As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                LW.WriteLine(TimeString & "  " & "Заносим данные файла в комбобоксы формы формирования учебного периода...")
                LW.Dispose()
            End Using
        End If

        ' countIsZ counts the classes whose teacher name found no item in its combo box.
        Dim countIsZ As Integer = 0

        ' Every entry here already passed the whitelist above, so exactly one Case matches each
        ' row. A class listed twice is applied twice: the second row's teacher and count replace
        ' the first's, and each row can add to countIsZ on its own.
        For i As Integer = 0 To massClName.Length - 1
            ' The text matched here is the space-free name saved by the validation loop, the same
            ' text the whitelist accepted.
            Select Case massClName(i)
                ' Control names follow the pattern prefix + grade + "s" + slot. Slots 01 to 10
                ' follow the letters А, Б, В, Г, Д, Е, Ж, З, И, К in that order, so "7Г" uses
                ' RBtt7s04, CmBxPrepod7s04 and CmBxUchnKlv7s04. A new class needs both a Case here
                ' and an entry in the whitelist of the validation loop.
                Case "0А"
                    ' Each class sets its radio button first, then the teacher and count boxes of
                    ' the same slot.
                    RBtt0s01.Checked = True
                    ' FindString returns the index of the first item whose text begins with the
                    ' teacher name, ignoring case, or -1 when no item does. Assigning -1 clears
                    ' the selection, and the check below relies on Text then being empty. A name
                    ' that is the start of several items picks the first of them.
                    CmBxPrepod0s01.SelectedIndex = CmBxPrepod0s01.FindString(massClTutor(i))
                    ' FindString takes text, so the integer count is first turned into its decimal
                    ' string. The match is a case-insensitive prefix match on the item text. A
                    ' count of 3 therefore selects the first item whose text starts with "3", and
                    ' that item is "30" if "30" comes before "3" in the list.
                    CmBxUchnKlv0s01.SelectedIndex = CmBxUchnKlv0s01.FindString(massClCount(i))
                    ' A class counts as having an unregistered teacher only when its pupil count
                    ' was matched and its teacher was not. If neither box matched, the class adds
                    ' nothing here. Example: a count of 25 that is in the list, with a teacher
                    ' name that matches no item, adds one.
                    If CmBxUchnKlv0s01.Text <> "" And CmBxPrepod0s01.Text = "" Then
                        countIsZ += 1
                    End If
                Case "0Б"
                    RBtt0s02.Checked = True
                    CmBxPrepod0s02.SelectedIndex = CmBxPrepod0s02.FindString(massClTutor(i))
                    CmBxUchnKlv0s02.SelectedIndex = CmBxUchnKlv0s02.FindString(massClCount(i))
                    If CmBxUchnKlv0s02.Text <> "" And CmBxPrepod0s02.Text = "" Then
                        countIsZ += 1
                    End If
                Case "0В"
                    RBtt0s03.Checked = True
                    CmBxPrepod0s03.SelectedIndex = CmBxPrepod0s03.FindString(massClTutor(i))
                    CmBxUchnKlv0s03.SelectedIndex = CmBxUchnKlv0s03.FindString(massClCount(i))
                    If CmBxUchnKlv0s03.Text <> "" And CmBxPrepod0s03.Text = "" Then
                        countIsZ += 1
                    End If
                Case "0Г"
                    RBtt0s04.Checked = True
                    CmBxPrepod0s04.SelectedIndex = CmBxPrepod0s04.FindString(massClTutor(i))
                    CmBxUchnKlv0s04.SelectedIndex = CmBxUchnKlv0s04.FindString(massClCount(i))
                    If CmBxUchnKlv0s04.Text <> "" And CmBxPrepod0s04.Text = "" Then
                        countIsZ += 1
                    End If
                ' Д is the last letter for grade 0, so slot 05 is the highest this grade reaches;
                ' 0Е is refused earlier by the whitelist and never arrives here.
                Case "0Д"
                    RBtt0s05.Checked = True
                    CmBxPrepod0s05.SelectedIndex = CmBxPrepod0s05.FindString(massClTutor(i))
                    CmBxUchnKlv0s05.SelectedIndex = CmBxUchnKlv0s05.FindString(massClCount(i))
                    If CmBxUchnKlv0s05.Text <> "" And CmBxPrepod0s05.Text = "" Then
                        countIsZ += 1
                    End If

                ' Grades 1 to 11 all follow the ten-slot layout of this block, with the grade
                ' number placed between the prefix and "s", as in RBtt1s01.
                Case "1А"
                    RBtt1s01.Checked = True
                    CmBxPrepod1s01.SelectedIndex = CmBxPrepod1s01.FindString(massClTutor(i))
                    CmBxUchnKlv1s01.SelectedIndex = CmBxUchnKlv1s01.FindString(massClCount(i))
                    If CmBxUchnKlv1s01.Text <> "" And CmBxPrepod1s01.Text = "" Then
                        countIsZ += 1
                    End If
                Case "1Б"
                    RBtt1s02.Checked = True
                    CmBxPrepod1s02.SelectedIndex = CmBxPrepod1s02.FindString(massClTutor(i))
                    CmBxUchnKlv1s02.SelectedIndex = CmBxUchnKlv1s02.FindString(massClCount(i))
                    If CmBxUchnKlv1s02.Text <> "" And CmBxPrepod1s02.Text = "" Then
                        countIsZ += 1
                    End If
                Case "1В"
                    RBtt1s03.Checked = True
                    CmBxPrepod1s03.SelectedIndex = CmBxPrepod1s03.FindString(massClTutor(i))
                    CmBxUchnKlv1s03.SelectedIndex = CmBxUchnKlv1s03.FindString(massClCount(i))
                    If CmBxUchnKlv1s03.Text <> "" And CmBxPrepod1s03.Text = "" Then
                        countIsZ += 1
                    End If
                Case "1Г"
                    RBtt1s04.Checked = True
                    CmBxPrepod1s04.SelectedIndex = CmBxPrepod1s04.FindString(massClTutor(i))
                    CmBxUchnKlv1s04.SelectedIndex = CmBxUchnKlv1s04.FindString(massClCount(i))
                    If CmBxUchnKlv1s04.Text <> "" And CmBxPrepod1s04.Text = "" Then
                        countIsZ += 1
                    End If
                Case "1Д"
                    RBtt1s05.Checked = True
                    CmBxPrepod1s05.SelectedIndex = CmBxPrepod1s05.FindString(massClTutor(i))
                    CmBxUchnKlv1s05.SelectedIndex = CmBxUchnKlv1s05.FindString(massClCount(i))
                    If CmBxUchnKlv1s05.Text <> "" And CmBxPrepod1s05.Text = "" Then
                        countIsZ += 1
                    End If
                ' From Е onward the slots go beyond the five used by grades 0 and 12, so 1Е takes
                ' slot 06.
                Case "1Е"
                    RBtt1s06.Checked = True
                    CmBxPrepod1s06.SelectedIndex = CmBxPrepod1s06.FindString(massClTutor(i))
                    CmBxUchnKlv1s06.SelectedIndex = CmBxUchnKlv1s06.FindString(massClCount(i))
                    If CmBxUchnKlv1s06.Text <> "" And CmBxPrepod1s06.Text = "" Then
                        countIsZ += 1
                    End If
                Case "1Ж"
                    RBtt1s07.Checked = True
                    CmBxPrepod1s07.SelectedIndex = CmBxPrepod1s07.FindString(massClTutor(i))
                    CmBxUchnKlv1s07.SelectedIndex = CmBxUchnKlv1s07.FindString(massClCount(i))
                    If CmBxUchnKlv1s07.Text <> "" And CmBxPrepod1s07.Text = "" Then
                        countIsZ += 1
                    End If
                Case "1З"
                    RBtt1s08.Checked = True
                    CmBxPrepod1s08.SelectedIndex = CmBxPrepod1s08.FindString(massClTutor(i))
                    CmBxUchnKlv1s08.SelectedIndex = CmBxUchnKlv1s08.FindString(massClCount(i))
                    If CmBxUchnKlv1s08.Text <> "" And CmBxPrepod1s08.Text = "" Then
                        countIsZ += 1
                    End If
                Case "1И"
                    RBtt1s09.Checked = True
                    CmBxPrepod1s09.SelectedIndex = CmBxPrepod1s09.FindString(massClTutor(i))
                    CmBxUchnKlv1s09.SelectedIndex = CmBxUchnKlv1s09.FindString(massClCount(i))
                    If CmBxUchnKlv1s09.Text <> "" And CmBxPrepod1s09.Text = "" Then
                        countIsZ += 1
                    End If
                ' К takes slot 10, the one after И, because Й has no slot. A row reading 1Й is
                ' refused by the whitelist and never gets here.
                Case "1К"
                    RBtt1s10.Checked = True
                    CmBxPrepod1s10.SelectedIndex = CmBxPrepod1s10.FindString(massClTutor(i))
                    CmBxUchnKlv1s10.SelectedIndex = CmBxUchnKlv1s10.FindString(massClCount(i))
                    If CmBxUchnKlv1s10.Text <> "" And CmBxPrepod1s10.Text = "" Then
                        countIsZ += 1
                    End If

                ' Example: if a sheet lists 2А twice, with counts 25 and then 28, RBtt2s01 is set
                ' twice and CmBxUchnKlv2s01 ends on the item found for 28.
                Case "2А"
                    RBtt2s01.Checked = True
                    CmBxPrepod2s01.SelectedIndex = CmBxPrepod2s01.FindString(massClTutor(i))
                    CmBxUchnKlv2s01.SelectedIndex = CmBxUchnKlv2s01.FindString(massClCount(i))
                    If CmBxUchnKlv2s01.Text <> "" And CmBxPrepod2s01.Text = "" Then
                        countIsZ += 1
                    End If
                Case "2Б"
                    RBtt2s02.Checked = True
                    CmBxPrepod2s02.SelectedIndex = CmBxPrepod2s02.FindString(massClTutor(i))
                    CmBxUchnKlv2s02.SelectedIndex = CmBxUchnKlv2s02.FindString(massClCount(i))
                    If CmBxUchnKlv2s02.Text <> "" And CmBxPrepod2s02.Text = "" Then
                        countIsZ += 1
                    End If
                Case "2В"
                    RBtt2s03.Checked = True
                    CmBxPrepod2s03.SelectedIndex = CmBxPrepod2s03.FindString(massClTutor(i))
                    CmBxUchnKlv2s03.SelectedIndex = CmBxUchnKlv2s03.FindString(massClCount(i))
                    If CmBxUchnKlv2s03.Text <> "" And CmBxPrepod2s03.Text = "" Then
                        countIsZ += 1
                    End If
                Case "2Г"
                    RBtt2s04.Checked = True
                    CmBxPrepod2s04.SelectedIndex = CmBxPrepod2s04.FindString(massClTutor(i))
                    CmBxUchnKlv2s04.SelectedIndex = CmBxUchnKlv2s04.FindString(massClCount(i))
                    If CmBxUchnKlv2s04.Text <> "" And CmBxPrepod2s04.Text = "" Then
                        countIsZ += 1
                    End If
                Case "2Д"
                    RBtt2s05.Checked = True
                    CmBxPrepod2s05.SelectedIndex = CmBxPrepod2s05.FindString(massClTutor(i))
                    CmBxUchnKlv2s05.SelectedIndex = CmBxUchnKlv2s05.FindString(massClCount(i))
                    If CmBxUchnKlv2s05.Text <> "" And CmBxPrepod2s05.Text = "" Then
                        countIsZ += 1
                    End If
                Case "2Е"
                    RBtt2s06.Checked = True
                    CmBxPrepod2s06.SelectedIndex = CmBxPrepod2s06.FindString(massClTutor(i))
                    CmBxUchnKlv2s06.SelectedIndex = CmBxUchnKlv2s06.FindString(massClCount(i))
                    If CmBxUchnKlv2s06.Text <> "" And CmBxPrepod2s06.Text = "" Then
                        countIsZ += 1
                    End If
                Case "2Ж"
                    RBtt2s07.Checked = True
                    CmBxPrepod2s07.SelectedIndex = CmBxPrepod2s07.FindString(massClTutor(i))
                    CmBxUchnKlv2s07.SelectedIndex = CmBxUchnKlv2s07.FindString(massClCount(i))
                    If CmBxUchnKlv2s07.Text <> "" And CmBxPrepod2s07.Text = "" Then
                        countIsZ += 1
                    End If
                Case "2З"
                    RBtt2s08.Checked = True
                    CmBxPrepod2s08.SelectedIndex = CmBxPrepod2s08.FindString(massClTutor(i))
                    CmBxUchnKlv2s08.SelectedIndex = CmBxUchnKlv2s08.FindString(massClCount(i))
                    If CmBxUchnKlv2s08.Text <> "" And CmBxPrepod2s08.Text = "" Then
                        countIsZ += 1
                    End If
                Case "2И"
                    RBtt2s09.Checked = True
                    CmBxPrepod2s09.SelectedIndex = CmBxPrepod2s09.FindString(massClTutor(i))
                    CmBxUchnKlv2s09.SelectedIndex = CmBxUchnKlv2s09.FindString(massClCount(i))
                    If CmBxUchnKlv2s09.Text <> "" And CmBxPrepod2s09.Text = "" Then
                        countIsZ += 1
                    End If
                ' This Case and the whitelist entry for 2К must be exactly the same text,
                ' including the Cyrillic К. A row whose name is accepted by the whitelist but
                ' matches no Case here passes validation and then sets nothing.
                Case "2К"
                    RBtt2s10.Checked = True
                    CmBxPrepod2s10.SelectedIndex = CmBxPrepod2s10.FindString(massClTutor(i))
                    CmBxUchnKlv2s10.SelectedIndex = CmBxUchnKlv2s10.FindString(massClCount(i))
                    If CmBxUchnKlv2s10.Text <> "" And CmBxPrepod2s10.Text = "" Then
                        countIsZ += 1
                    End If

                ' A class whose teacher is found but whose count matches no item adds nothing to
                ' countIsZ. It stays on the form with an empty count box, and no message mentions
                ' it.
                Case "3А"
                    RBtt3s01.Checked = True
                    CmBxPrepod3s01.SelectedIndex = CmBxPrepod3s01.FindString(massClTutor(i))
                    CmBxUchnKlv3s01.SelectedIndex = CmBxUchnKlv3s01.FindString(massClCount(i))
                    If CmBxUchnKlv3s01.Text <> "" And CmBxPrepod3s01.Text = "" Then
                        countIsZ += 1
                    End If
                Case "3Б"
                    RBtt3s02.Checked = True
                    CmBxPrepod3s02.SelectedIndex = CmBxPrepod3s02.FindString(massClTutor(i))
                    CmBxUchnKlv3s02.SelectedIndex = CmBxUchnKlv3s02.FindString(massClCount(i))
                    If CmBxUchnKlv3s02.Text <> "" And CmBxPrepod3s02.Text = "" Then
                        countIsZ += 1
                    End If
                Case "3В"
                    RBtt3s03.Checked = True
                    CmBxPrepod3s03.SelectedIndex = CmBxPrepod3s03.FindString(massClTutor(i))
                    CmBxUchnKlv3s03.SelectedIndex = CmBxUchnKlv3s03.FindString(massClCount(i))
                    If CmBxUchnKlv3s03.Text <> "" And CmBxPrepod3s03.Text = "" Then
                        countIsZ += 1
                    End If
                Case "3Г"
                    RBtt3s04.Checked = True
                    CmBxPrepod3s04.SelectedIndex = CmBxPrepod3s04.FindString(massClTutor(i))
                    CmBxUchnKlv3s04.SelectedIndex = CmBxUchnKlv3s04.FindString(massClCount(i))
                    If CmBxUchnKlv3s04.Text <> "" And CmBxPrepod3s04.Text = "" Then
                        countIsZ += 1
                    End If
                Case "3Д"
                    RBtt3s05.Checked = True
                    CmBxPrepod3s05.SelectedIndex = CmBxPrepod3s05.FindString(massClTutor(i))
                    CmBxUchnKlv3s05.SelectedIndex = CmBxUchnKlv3s05.FindString(massClCount(i))
                    If CmBxUchnKlv3s05.Text <> "" And CmBxPrepod3s05.Text = "" Then
                        countIsZ += 1
                    End If
                Case "3Е"
                    RBtt3s06.Checked = True
                    CmBxPrepod3s06.SelectedIndex = CmBxPrepod3s06.FindString(massClTutor(i))
                    CmBxUchnKlv3s06.SelectedIndex = CmBxUchnKlv3s06.FindString(massClCount(i))
                    If CmBxUchnKlv3s06.Text <> "" And CmBxPrepod3s06.Text = "" Then
                        countIsZ += 1
                    End If
                Case "3Ж"
                    RBtt3s07.Checked = True
                    CmBxPrepod3s07.SelectedIndex = CmBxPrepod3s07.FindString(massClTutor(i))
                    CmBxUchnKlv3s07.SelectedIndex = CmBxUchnKlv3s07.FindString(massClCount(i))
                    If CmBxUchnKlv3s07.Text <> "" And CmBxPrepod3s07.Text = "" Then
                        countIsZ += 1
                    End If
                Case "3З"
                    RBtt3s08.Checked = True
                    CmBxPrepod3s08.SelectedIndex = CmBxPrepod3s08.FindString(massClTutor(i))
                    CmBxUchnKlv3s08.SelectedIndex = CmBxUchnKlv3s08.FindString(massClCount(i))
                    If CmBxUchnKlv3s08.Text <> "" And CmBxPrepod3s08.Text = "" Then
                        countIsZ += 1
                    End If
                Case "3И"
                    RBtt3s09.Checked = True
                    CmBxPrepod3s09.SelectedIndex = CmBxPrepod3s09.FindString(massClTutor(i))
                    CmBxUchnKlv3s09.SelectedIndex = CmBxUchnKlv3s09.FindString(massClCount(i))
                    If CmBxUchnKlv3s09.Text <> "" And CmBxPrepod3s09.Text = "" Then
                        countIsZ += 1
                    End If
                Case "3К"
                    RBtt3s10.Checked = True
                    CmBxPrepod3s10.SelectedIndex = CmBxPrepod3s10.FindString(massClTutor(i))
                    CmBxUchnKlv3s10.SelectedIndex = CmBxUchnKlv3s10.FindString(massClCount(i))
                    If CmBxUchnKlv3s10.Text <> "" And CmBxPrepod3s10.Text = "" Then
                        countIsZ += 1
                    End If

                ' Nothing here checks that a teacher leads only one class. A name given for both
                ' 4А and 4Б selects that teacher in both CmBxPrepod4s01 and CmBxPrepod4s02.
                Case "4А"
                    RBtt4s01.Checked = True
                    CmBxPrepod4s01.SelectedIndex = CmBxPrepod4s01.FindString(massClTutor(i))
                    CmBxUchnKlv4s01.SelectedIndex = CmBxUchnKlv4s01.FindString(massClCount(i))
                    If CmBxUchnKlv4s01.Text <> "" And CmBxPrepod4s01.Text = "" Then
                        countIsZ += 1
                    End If
                Case "4Б"
                    RBtt4s02.Checked = True
                    CmBxPrepod4s02.SelectedIndex = CmBxPrepod4s02.FindString(massClTutor(i))
                    CmBxUchnKlv4s02.SelectedIndex = CmBxUchnKlv4s02.FindString(massClCount(i))
                    If CmBxUchnKlv4s02.Text <> "" And CmBxPrepod4s02.Text = "" Then
                        countIsZ += 1
                    End If
                Case "4В"
                    RBtt4s03.Checked = True
                    CmBxPrepod4s03.SelectedIndex = CmBxPrepod4s03.FindString(massClTutor(i))
                    CmBxUchnKlv4s03.SelectedIndex = CmBxUchnKlv4s03.FindString(massClCount(i))
                    If CmBxUchnKlv4s03.Text <> "" And CmBxPrepod4s03.Text = "" Then
                        countIsZ += 1
                    End If
                Case "4Г"
                    RBtt4s04.Checked = True
                    CmBxPrepod4s04.SelectedIndex = CmBxPrepod4s04.FindString(massClTutor(i))
                    CmBxUchnKlv4s04.SelectedIndex = CmBxUchnKlv4s04.FindString(massClCount(i))
                    If CmBxUchnKlv4s04.Text <> "" And CmBxPrepod4s04.Text = "" Then
                        countIsZ += 1
                    End If
                Case "4Д"
                    RBtt4s05.Checked = True
                    CmBxPrepod4s05.SelectedIndex = CmBxPrepod4s05.FindString(massClTutor(i))
                    CmBxUchnKlv4s05.SelectedIndex = CmBxUchnKlv4s05.FindString(massClCount(i))
                    If CmBxUchnKlv4s05.Text <> "" And CmBxPrepod4s05.Text = "" Then
                        countIsZ += 1
                    End If
                Case "4Е"
                    RBtt4s06.Checked = True
                    CmBxPrepod4s06.SelectedIndex = CmBxPrepod4s06.FindString(massClTutor(i))
                    CmBxUchnKlv4s06.SelectedIndex = CmBxUchnKlv4s06.FindString(massClCount(i))
                    If CmBxUchnKlv4s06.Text <> "" And CmBxPrepod4s06.Text = "" Then
                        countIsZ += 1
                    End If
                Case "4Ж"
                    RBtt4s07.Checked = True
                    CmBxPrepod4s07.SelectedIndex = CmBxPrepod4s07.FindString(massClTutor(i))
                    CmBxUchnKlv4s07.SelectedIndex = CmBxUchnKlv4s07.FindString(massClCount(i))
                    If CmBxUchnKlv4s07.Text <> "" And CmBxPrepod4s07.Text = "" Then
                        countIsZ += 1
                    End If
                Case "4З"
                    RBtt4s08.Checked = True
                    CmBxPrepod4s08.SelectedIndex = CmBxPrepod4s08.FindString(massClTutor(i))
                    CmBxUchnKlv4s08.SelectedIndex = CmBxUchnKlv4s08.FindString(massClCount(i))
                    If CmBxUchnKlv4s08.Text <> "" And CmBxPrepod4s08.Text = "" Then
                        countIsZ += 1
                    End If
                Case "4И"
                    RBtt4s09.Checked = True
                    CmBxPrepod4s09.SelectedIndex = CmBxPrepod4s09.FindString(massClTutor(i))
                    CmBxUchnKlv4s09.SelectedIndex = CmBxUchnKlv4s09.FindString(massClCount(i))
                    If CmBxUchnKlv4s09.Text <> "" And CmBxPrepod4s09.Text = "" Then
                        countIsZ += 1
                    End If
                Case "4К"
                    RBtt4s10.Checked = True
                    CmBxPrepod4s10.SelectedIndex = CmBxPrepod4s10.FindString(massClTutor(i))
                    CmBxUchnKlv4s10.SelectedIndex = CmBxUchnKlv4s10.FindString(massClCount(i))
                    If CmBxUchnKlv4s10.Text <> "" And CmBxPrepod4s10.Text = "" Then
                        countIsZ += 1
                    End If

                ' The radio button is checked even when neither combo box finds a match. A class
                ' can therefore appear selected with both boxes empty while countIsZ stays
                ' unchanged.
                Case "5А"
                    RBtt5s01.Checked = True
                    CmBxPrepod5s01.SelectedIndex = CmBxPrepod5s01.FindString(massClTutor(i))
                    CmBxUchnKlv5s01.SelectedIndex = CmBxUchnKlv5s01.FindString(massClCount(i))
                    If CmBxUchnKlv5s01.Text <> "" And CmBxPrepod5s01.Text = "" Then
                        countIsZ += 1
                    End If
                Case "5Б"
                    RBtt5s02.Checked = True
                    CmBxPrepod5s02.SelectedIndex = CmBxPrepod5s02.FindString(massClTutor(i))
                    CmBxUchnKlv5s02.SelectedIndex = CmBxUchnKlv5s02.FindString(massClCount(i))
                    If CmBxUchnKlv5s02.Text <> "" And CmBxPrepod5s02.Text = "" Then
                        countIsZ += 1
                    End If
                Case "5В"
                    RBtt5s03.Checked = True
                    CmBxPrepod5s03.SelectedIndex = CmBxPrepod5s03.FindString(massClTutor(i))
                    CmBxUchnKlv5s03.SelectedIndex = CmBxUchnKlv5s03.FindString(massClCount(i))
                    If CmBxUchnKlv5s03.Text <> "" And CmBxPrepod5s03.Text = "" Then
                        countIsZ += 1
                    End If
                Case "5Г"
                    RBtt5s04.Checked = True
                    CmBxPrepod5s04.SelectedIndex = CmBxPrepod5s04.FindString(massClTutor(i))
                    CmBxUchnKlv5s04.SelectedIndex = CmBxUchnKlv5s04.FindString(massClCount(i))
                    If CmBxUchnKlv5s04.Text <> "" And CmBxPrepod5s04.Text = "" Then
                        countIsZ += 1
                    End If
                Case "5Д"
                    RBtt5s05.Checked = True
                    CmBxPrepod5s05.SelectedIndex = CmBxPrepod5s05.FindString(massClTutor(i))
                    CmBxUchnKlv5s05.SelectedIndex = CmBxUchnKlv5s05.FindString(massClCount(i))
                    If CmBxUchnKlv5s05.Text <> "" And CmBxPrepod5s05.Text = "" Then
                        countIsZ += 1
                    End If
                Case "5Е"
                    RBtt5s06.Checked = True
                    CmBxPrepod5s06.SelectedIndex = CmBxPrepod5s06.FindString(massClTutor(i))
                    CmBxUchnKlv5s06.SelectedIndex = CmBxUchnKlv5s06.FindString(massClCount(i))
                    If CmBxUchnKlv5s06.Text <> "" And CmBxPrepod5s06.Text = "" Then
                        countIsZ += 1
                    End If
                Case "5Ж"
                    RBtt5s07.Checked = True
                    CmBxPrepod5s07.SelectedIndex = CmBxPrepod5s07.FindString(massClTutor(i))
                    CmBxUchnKlv5s07.SelectedIndex = CmBxUchnKlv5s07.FindString(massClCount(i))
                    If CmBxUchnKlv5s07.Text <> "" And CmBxPrepod5s07.Text = "" Then
                        countIsZ += 1
                    End If
                Case "5З"
                    RBtt5s08.Checked = True
                    CmBxPrepod5s08.SelectedIndex = CmBxPrepod5s08.FindString(massClTutor(i))
                    CmBxUchnKlv5s08.SelectedIndex = CmBxUchnKlv5s08.FindString(massClCount(i))
                    If CmBxUchnKlv5s08.Text <> "" And CmBxPrepod5s08.Text = "" Then
                        countIsZ += 1
                    End If
                Case "5И"
                    RBtt5s09.Checked = True
                    CmBxPrepod5s09.SelectedIndex = CmBxPrepod5s09.FindString(massClTutor(i))
                    CmBxUchnKlv5s09.SelectedIndex = CmBxUchnKlv5s09.FindString(massClCount(i))
                    If CmBxUchnKlv5s09.Text <> "" And CmBxPrepod5s09.Text = "" Then
                        countIsZ += 1
                    End If
                Case "5К"
                    RBtt5s10.Checked = True
                    CmBxPrepod5s10.SelectedIndex = CmBxPrepod5s10.FindString(massClTutor(i))
                    CmBxUchnKlv5s10.SelectedIndex = CmBxUchnKlv5s10.FindString(massClCount(i))
                    If CmBxUchnKlv5s10.Text <> "" And CmBxPrepod5s10.Text = "" Then
                        countIsZ += 1
                    End If

                ' A count of 0 or a negative count passes validation and is searched for here as
                ' "0" or as text starting with a minus sign. If no item starts with that text, the
                ' count box is left empty.
                Case "6А"
                    RBtt6s01.Checked = True
                    CmBxPrepod6s01.SelectedIndex = CmBxPrepod6s01.FindString(massClTutor(i))
                    CmBxUchnKlv6s01.SelectedIndex = CmBxUchnKlv6s01.FindString(massClCount(i))
                    If CmBxUchnKlv6s01.Text <> "" And CmBxPrepod6s01.Text = "" Then
                        countIsZ += 1
                    End If
                Case "6Б"
                    RBtt6s02.Checked = True
                    CmBxPrepod6s02.SelectedIndex = CmBxPrepod6s02.FindString(massClTutor(i))
                    CmBxUchnKlv6s02.SelectedIndex = CmBxUchnKlv6s02.FindString(massClCount(i))
                    If CmBxUchnKlv6s02.Text <> "" And CmBxPrepod6s02.Text = "" Then
                        countIsZ += 1
                    End If
                Case "6В"
                    RBtt6s03.Checked = True
                    CmBxPrepod6s03.SelectedIndex = CmBxPrepod6s03.FindString(massClTutor(i))
                    CmBxUchnKlv6s03.SelectedIndex = CmBxUchnKlv6s03.FindString(massClCount(i))
                    If CmBxUchnKlv6s03.Text <> "" And CmBxPrepod6s03.Text = "" Then
                        countIsZ += 1
                    End If
                Case "6Г"
                    RBtt6s04.Checked = True
                    CmBxPrepod6s04.SelectedIndex = CmBxPrepod6s04.FindString(massClTutor(i))
                    CmBxUchnKlv6s04.SelectedIndex = CmBxUchnKlv6s04.FindString(massClCount(i))
                    If CmBxUchnKlv6s04.Text <> "" And CmBxPrepod6s04.Text = "" Then
                        countIsZ += 1
                    End If
                Case "6Д"
                    RBtt6s05.Checked = True
                    CmBxPrepod6s05.SelectedIndex = CmBxPrepod6s05.FindString(massClTutor(i))
                    CmBxUchnKlv6s05.SelectedIndex = CmBxUchnKlv6s05.FindString(massClCount(i))
                    If CmBxUchnKlv6s05.Text <> "" And CmBxPrepod6s05.Text = "" Then
                        countIsZ += 1
                    End If
                Case "6Е"
                    RBtt6s06.Checked = True
                    CmBxPrepod6s06.SelectedIndex = CmBxPrepod6s06.FindString(massClTutor(i))
                    CmBxUchnKlv6s06.SelectedIndex = CmBxUchnKlv6s06.FindString(massClCount(i))
                    If CmBxUchnKlv6s06.Text <> "" And CmBxPrepod6s06.Text = "" Then
                        countIsZ += 1
                    End If
                Case "6Ж"
                    RBtt6s07.Checked = True
                    CmBxPrepod6s07.SelectedIndex = CmBxPrepod6s07.FindString(massClTutor(i))
                    CmBxUchnKlv6s07.SelectedIndex = CmBxUchnKlv6s07.FindString(massClCount(i))
                    If CmBxUchnKlv6s07.Text <> "" And CmBxPrepod6s07.Text = "" Then
                        countIsZ += 1
                    End If
                Case "6З"
                    RBtt6s08.Checked = True
                    CmBxPrepod6s08.SelectedIndex = CmBxPrepod6s08.FindString(massClTutor(i))
                    CmBxUchnKlv6s08.SelectedIndex = CmBxUchnKlv6s08.FindString(massClCount(i))
                    If CmBxUchnKlv6s08.Text <> "" And CmBxPrepod6s08.Text = "" Then
                        countIsZ += 1
                    End If
                Case "6И"
                    RBtt6s09.Checked = True
                    CmBxPrepod6s09.SelectedIndex = CmBxPrepod6s09.FindString(massClTutor(i))
                    CmBxUchnKlv6s09.SelectedIndex = CmBxUchnKlv6s09.FindString(massClCount(i))
                    If CmBxUchnKlv6s09.Text <> "" And CmBxPrepod6s09.Text = "" Then
                        countIsZ += 1
                    End If
                Case "6К"
                    RBtt6s10.Checked = True
                    CmBxPrepod6s10.SelectedIndex = CmBxPrepod6s10.FindString(massClTutor(i))
                    CmBxUchnKlv6s10.SelectedIndex = CmBxUchnKlv6s10.FindString(massClCount(i))
                    If CmBxUchnKlv6s10.Text <> "" And CmBxPrepod6s10.Text = "" Then
                        countIsZ += 1
                    End If

                ' Grade 7 uses all ten slots, from RBtt7s01 for А to RBtt7s10 for К. The Case
                ' order follows the slot order, though Select Case itself does not depend on that
                ' order.
                Case "7А"
                    RBtt7s01.Checked = True
                    CmBxPrepod7s01.SelectedIndex = CmBxPrepod7s01.FindString(massClTutor(i))
                    CmBxUchnKlv7s01.SelectedIndex = CmBxUchnKlv7s01.FindString(massClCount(i))
                    If CmBxUchnKlv7s01.Text <> "" And CmBxPrepod7s01.Text = "" Then
                        countIsZ += 1
                    End If
                Case "7Б"
                    RBtt7s02.Checked = True
                    CmBxPrepod7s02.SelectedIndex = CmBxPrepod7s02.FindString(massClTutor(i))
                    CmBxUchnKlv7s02.SelectedIndex = CmBxUchnKlv7s02.FindString(massClCount(i))
                    If CmBxUchnKlv7s02.Text <> "" And CmBxPrepod7s02.Text = "" Then
                        countIsZ += 1
                    End If
                Case "7В"
                    RBtt7s03.Checked = True
                    CmBxPrepod7s03.SelectedIndex = CmBxPrepod7s03.FindString(massClTutor(i))
                    CmBxUchnKlv7s03.SelectedIndex = CmBxUchnKlv7s03.FindString(massClCount(i))
                    If CmBxUchnKlv7s03.Text <> "" And CmBxPrepod7s03.Text = "" Then
                        countIsZ += 1
                    End If
                Case "7Г"
                    RBtt7s04.Checked = True
                    CmBxPrepod7s04.SelectedIndex = CmBxPrepod7s04.FindString(massClTutor(i))
                    CmBxUchnKlv7s04.SelectedIndex = CmBxUchnKlv7s04.FindString(massClCount(i))
                    If CmBxUchnKlv7s04.Text <> "" And CmBxPrepod7s04.Text = "" Then
                        countIsZ += 1
                    End If
                Case "7Д"
                    RBtt7s05.Checked = True
                    CmBxPrepod7s05.SelectedIndex = CmBxPrepod7s05.FindString(massClTutor(i))
                    CmBxUchnKlv7s05.SelectedIndex = CmBxUchnKlv7s05.FindString(massClCount(i))
                    If CmBxUchnKlv7s05.Text <> "" And CmBxPrepod7s05.Text = "" Then
                        countIsZ += 1
                    End If
                Case "7Е"
                    RBtt7s06.Checked = True
                    CmBxPrepod7s06.SelectedIndex = CmBxPrepod7s06.FindString(massClTutor(i))
                    CmBxUchnKlv7s06.SelectedIndex = CmBxUchnKlv7s06.FindString(massClCount(i))
                    If CmBxUchnKlv7s06.Text <> "" And CmBxPrepod7s06.Text = "" Then
                        countIsZ += 1
                    End If
                Case "7Ж"
                    RBtt7s07.Checked = True
                    CmBxPrepod7s07.SelectedIndex = CmBxPrepod7s07.FindString(massClTutor(i))
                    CmBxUchnKlv7s07.SelectedIndex = CmBxUchnKlv7s07.FindString(massClCount(i))
                    If CmBxUchnKlv7s07.Text <> "" And CmBxPrepod7s07.Text = "" Then
                        countIsZ += 1
                    End If
                Case "7З"
                    RBtt7s08.Checked = True
                    CmBxPrepod7s08.SelectedIndex = CmBxPrepod7s08.FindString(massClTutor(i))
                    CmBxUchnKlv7s08.SelectedIndex = CmBxUchnKlv7s08.FindString(massClCount(i))
                    If CmBxUchnKlv7s08.Text <> "" And CmBxPrepod7s08.Text = "" Then
                        countIsZ += 1
                    End If
                Case "7И"
                    RBtt7s09.Checked = True
                    CmBxPrepod7s09.SelectedIndex = CmBxPrepod7s09.FindString(massClTutor(i))
                    CmBxUchnKlv7s09.SelectedIndex = CmBxUchnKlv7s09.FindString(massClCount(i))
                    If CmBxUchnKlv7s09.Text <> "" And CmBxPrepod7s09.Text = "" Then
                        countIsZ += 1
                    End If
                Case "7К"
                    RBtt7s10.Checked = True
                    CmBxPrepod7s10.SelectedIndex = CmBxPrepod7s10.FindString(massClTutor(i))
                    CmBxUchnKlv7s10.SelectedIndex = CmBxUchnKlv7s10.FindString(massClCount(i))
                    If CmBxUchnKlv7s10.Text <> "" And CmBxPrepod7s10.Text = "" Then
                        countIsZ += 1
                    End If

                ' The teacher box and the count box are set independently, so a miss in one does
                ' not undo a hit in the other. The check that follows reads both boxes only after
                ' both are set.
                Case "8А"
                    RBtt8s01.Checked = True
                    CmBxPrepod8s01.SelectedIndex = CmBxPrepod8s01.FindString(massClTutor(i))
                    CmBxUchnKlv8s01.SelectedIndex = CmBxUchnKlv8s01.FindString(massClCount(i))
                    If CmBxUchnKlv8s01.Text <> "" And CmBxPrepod8s01.Text = "" Then
                        countIsZ += 1
                    End If
                Case "8Б"
                    RBtt8s02.Checked = True
                    CmBxPrepod8s02.SelectedIndex = CmBxPrepod8s02.FindString(massClTutor(i))
                    CmBxUchnKlv8s02.SelectedIndex = CmBxUchnKlv8s02.FindString(massClCount(i))
                    If CmBxUchnKlv8s02.Text <> "" And CmBxPrepod8s02.Text = "" Then
                        countIsZ += 1
                    End If
                Case "8В"
                    RBtt8s03.Checked = True
                    CmBxPrepod8s03.SelectedIndex = CmBxPrepod8s03.FindString(massClTutor(i))
                    CmBxUchnKlv8s03.SelectedIndex = CmBxUchnKlv8s03.FindString(massClCount(i))
                    If CmBxUchnKlv8s03.Text <> "" And CmBxPrepod8s03.Text = "" Then
                        countIsZ += 1
                    End If
                Case "8Г"
                    RBtt8s04.Checked = True
                    CmBxPrepod8s04.SelectedIndex = CmBxPrepod8s04.FindString(massClTutor(i))
                    CmBxUchnKlv8s04.SelectedIndex = CmBxUchnKlv8s04.FindString(massClCount(i))
                    If CmBxUchnKlv8s04.Text <> "" And CmBxPrepod8s04.Text = "" Then
                        countIsZ += 1
                    End If
                Case "8Д"
                    RBtt8s05.Checked = True
                    CmBxPrepod8s05.SelectedIndex = CmBxPrepod8s05.FindString(massClTutor(i))
                    CmBxUchnKlv8s05.SelectedIndex = CmBxUchnKlv8s05.FindString(massClCount(i))
                    If CmBxUchnKlv8s05.Text <> "" And CmBxPrepod8s05.Text = "" Then
                        countIsZ += 1
                    End If
                Case "8Е"
                    RBtt8s06.Checked = True
                    CmBxPrepod8s06.SelectedIndex = CmBxPrepod8s06.FindString(massClTutor(i))
                    CmBxUchnKlv8s06.SelectedIndex = CmBxUchnKlv8s06.FindString(massClCount(i))
                    If CmBxUchnKlv8s06.Text <> "" And CmBxPrepod8s06.Text = "" Then
                        countIsZ += 1
                    End If
                Case "8Ж"
                    RBtt8s07.Checked = True
                    CmBxPrepod8s07.SelectedIndex = CmBxPrepod8s07.FindString(massClTutor(i))
                    CmBxUchnKlv8s07.SelectedIndex = CmBxUchnKlv8s07.FindString(massClCount(i))
                    If CmBxUchnKlv8s07.Text <> "" And CmBxPrepod8s07.Text = "" Then
                        countIsZ += 1
                    End If
                Case "8З"
                    RBtt8s08.Checked = True
                    CmBxPrepod8s08.SelectedIndex = CmBxPrepod8s08.FindString(massClTutor(i))
                    CmBxUchnKlv8s08.SelectedIndex = CmBxUchnKlv8s08.FindString(massClCount(i))
                    If CmBxUchnKlv8s08.Text <> "" And CmBxPrepod8s08.Text = "" Then
                        countIsZ += 1
                    End If
                Case "8И"
                    RBtt8s09.Checked = True
                    CmBxPrepod8s09.SelectedIndex = CmBxPrepod8s09.FindString(massClTutor(i))
                    CmBxUchnKlv8s09.SelectedIndex = CmBxUchnKlv8s09.FindString(massClCount(i))
                    If CmBxUchnKlv8s09.Text <> "" And CmBxPrepod8s09.Text = "" Then
                        countIsZ += 1
                    End If
                Case "8К"
                    RBtt8s10.Checked = True
                    CmBxPrepod8s10.SelectedIndex = CmBxPrepod8s10.FindString(massClTutor(i))
                    CmBxUchnKlv8s10.SelectedIndex = CmBxUchnKlv8s10.FindString(massClCount(i))
                    If CmBxUchnKlv8s10.Text <> "" And CmBxPrepod8s10.Text = "" Then
                        countIsZ += 1
                    End If

                ' Example: a sheet row "9 А" was stored as 9А, so it lands here and sets RBtt9s01,
                ' CmBxPrepod9s01 and CmBxUchnKlv9s01.
                Case "9А"
                    RBtt9s01.Checked = True
                    CmBxPrepod9s01.SelectedIndex = CmBxPrepod9s01.FindString(massClTutor(i))
                    CmBxUchnKlv9s01.SelectedIndex = CmBxUchnKlv9s01.FindString(massClCount(i))
                    If CmBxUchnKlv9s01.Text <> "" And CmBxPrepod9s01.Text = "" Then
                        countIsZ += 1
                    End If
                Case "9Б"
                    RBtt9s02.Checked = True
                    CmBxPrepod9s02.SelectedIndex = CmBxPrepod9s02.FindString(massClTutor(i))
                    CmBxUchnKlv9s02.SelectedIndex = CmBxUchnKlv9s02.FindString(massClCount(i))
                    If CmBxUchnKlv9s02.Text <> "" And CmBxPrepod9s02.Text = "" Then
                        countIsZ += 1
                    End If
                Case "9В"
                    RBtt9s03.Checked = True
                    CmBxPrepod9s03.SelectedIndex = CmBxPrepod9s03.FindString(massClTutor(i))
                    CmBxUchnKlv9s03.SelectedIndex = CmBxUchnKlv9s03.FindString(massClCount(i))
                    If CmBxUchnKlv9s03.Text <> "" And CmBxPrepod9s03.Text = "" Then
                        countIsZ += 1
                    End If
                Case "9Г"
                    RBtt9s04.Checked = True
                    CmBxPrepod9s04.SelectedIndex = CmBxPrepod9s04.FindString(massClTutor(i))
                    CmBxUchnKlv9s04.SelectedIndex = CmBxUchnKlv9s04.FindString(massClCount(i))
                    If CmBxUchnKlv9s04.Text <> "" And CmBxPrepod9s04.Text = "" Then
                        countIsZ += 1
                    End If
                Case "9Д"
                    RBtt9s05.Checked = True
                    CmBxPrepod9s05.SelectedIndex = CmBxPrepod9s05.FindString(massClTutor(i))
                    CmBxUchnKlv9s05.SelectedIndex = CmBxUchnKlv9s05.FindString(massClCount(i))
                    If CmBxUchnKlv9s05.Text <> "" And CmBxPrepod9s05.Text = "" Then
                        countIsZ += 1
                    End If
                Case "9Е"
                    RBtt9s06.Checked = True
                    CmBxPrepod9s06.SelectedIndex = CmBxPrepod9s06.FindString(massClTutor(i))
                    CmBxUchnKlv9s06.SelectedIndex = CmBxUchnKlv9s06.FindString(massClCount(i))
                    If CmBxUchnKlv9s06.Text <> "" And CmBxPrepod9s06.Text = "" Then
                        countIsZ += 1
                    End If
                Case "9Ж"
                    RBtt9s07.Checked = True
                    CmBxPrepod9s07.SelectedIndex = CmBxPrepod9s07.FindString(massClTutor(i))
                    CmBxUchnKlv9s07.SelectedIndex = CmBxUchnKlv9s07.FindString(massClCount(i))
                    If CmBxUchnKlv9s07.Text <> "" And CmBxPrepod9s07.Text = "" Then
                        countIsZ += 1
                    End If
                Case "9З"
                    RBtt9s08.Checked = True
                    CmBxPrepod9s08.SelectedIndex = CmBxPrepod9s08.FindString(massClTutor(i))
                    CmBxUchnKlv9s08.SelectedIndex = CmBxUchnKlv9s08.FindString(massClCount(i))
                    If CmBxUchnKlv9s08.Text <> "" And CmBxPrepod9s08.Text = "" Then
                        countIsZ += 1
                    End If
                Case "9И"
                    RBtt9s09.Checked = True
                    CmBxPrepod9s09.SelectedIndex = CmBxPrepod9s09.FindString(massClTutor(i))
                    CmBxUchnKlv9s09.SelectedIndex = CmBxUchnKlv9s09.FindString(massClCount(i))
                    If CmBxUchnKlv9s09.Text <> "" And CmBxPrepod9s09.Text = "" Then
                        countIsZ += 1
                    End If
                Case "9К"
                    RBtt9s10.Checked = True
                    CmBxPrepod9s10.SelectedIndex = CmBxPrepod9s10.FindString(massClTutor(i))
                    CmBxUchnKlv9s10.SelectedIndex = CmBxUchnKlv9s10.FindString(massClCount(i))
                    If CmBxUchnKlv9s10.Text <> "" And CmBxPrepod9s10.Text = "" Then
                        countIsZ += 1
                    End If

                ' For two-digit grades the control names carry both digits, as in RBtt10s01. The
                ' shape check tested only the first digit "1" and the final letter, and the
                ' whitelist then told 10А apart from 1А.
                Case "10А"
                    RBtt10s01.Checked = True
                    CmBxPrepod10s01.SelectedIndex = CmBxPrepod10s01.FindString(massClTutor(i))
                    CmBxUchnKlv10s01.SelectedIndex = CmBxUchnKlv10s01.FindString(massClCount(i))
                    If CmBxUchnKlv10s01.Text <> "" And CmBxPrepod10s01.Text = "" Then
                        countIsZ += 1
                    End If
                Case "10Б"
                    RBtt10s02.Checked = True
                    CmBxPrepod10s02.SelectedIndex = CmBxPrepod10s02.FindString(massClTutor(i))
                    CmBxUchnKlv10s02.SelectedIndex = CmBxUchnKlv10s02.FindString(massClCount(i))
                    If CmBxUchnKlv10s02.Text <> "" And CmBxPrepod10s02.Text = "" Then
                        countIsZ += 1
                    End If
                Case "10В"
                    RBtt10s03.Checked = True
                    CmBxPrepod10s03.SelectedIndex = CmBxPrepod10s03.FindString(massClTutor(i))
                    CmBxUchnKlv10s03.SelectedIndex = CmBxUchnKlv10s03.FindString(massClCount(i))
                    If CmBxUchnKlv10s03.Text <> "" And CmBxPrepod10s03.Text = "" Then
                        countIsZ += 1
                    End If
                Case "10Г"
                    RBtt10s04.Checked = True
                    CmBxPrepod10s04.SelectedIndex = CmBxPrepod10s04.FindString(massClTutor(i))
                    CmBxUchnKlv10s04.SelectedIndex = CmBxUchnKlv10s04.FindString(massClCount(i))
                    If CmBxUchnKlv10s04.Text <> "" And CmBxPrepod10s04.Text = "" Then
                        countIsZ += 1
                    End If
                Case "10Д"
                    RBtt10s05.Checked = True
                    CmBxPrepod10s05.SelectedIndex = CmBxPrepod10s05.FindString(massClTutor(i))
                    CmBxUchnKlv10s05.SelectedIndex = CmBxUchnKlv10s05.FindString(massClCount(i))
                    If CmBxUchnKlv10s05.Text <> "" And CmBxPrepod10s05.Text = "" Then
                        countIsZ += 1
                    End If
                Case "10Е"
                    RBtt10s06.Checked = True
                    CmBxPrepod10s06.SelectedIndex = CmBxPrepod10s06.FindString(massClTutor(i))
                    CmBxUchnKlv10s06.SelectedIndex = CmBxUchnKlv10s06.FindString(massClCount(i))
                    If CmBxUchnKlv10s06.Text <> "" And CmBxPrepod10s06.Text = "" Then
                        countIsZ += 1
                    End If
                Case "10Ж"
                    RBtt10s07.Checked = True
                    CmBxPrepod10s07.SelectedIndex = CmBxPrepod10s07.FindString(massClTutor(i))
                    CmBxUchnKlv10s07.SelectedIndex = CmBxUchnKlv10s07.FindString(massClCount(i))
                    If CmBxUchnKlv10s07.Text <> "" And CmBxPrepod10s07.Text = "" Then
                        countIsZ += 1
                    End If
                Case "10З"
                    RBtt10s08.Checked = True
                    CmBxPrepod10s08.SelectedIndex = CmBxPrepod10s08.FindString(massClTutor(i))
                    CmBxUchnKlv10s08.SelectedIndex = CmBxUchnKlv10s08.FindString(massClCount(i))
                    If CmBxUchnKlv10s08.Text <> "" And CmBxPrepod10s08.Text = "" Then
                        countIsZ += 1
                    End If
                Case "10И"
                    RBtt10s09.Checked = True
                    CmBxPrepod10s09.SelectedIndex = CmBxPrepod10s09.FindString(massClTutor(i))
                    CmBxUchnKlv10s09.SelectedIndex = CmBxUchnKlv10s09.FindString(massClCount(i))
                    If CmBxUchnKlv10s09.Text <> "" And CmBxPrepod10s09.Text = "" Then
                        countIsZ += 1
                    End If
                Case "10К"
                    RBtt10s10.Checked = True
                    CmBxPrepod10s10.SelectedIndex = CmBxPrepod10s10.FindString(massClTutor(i))
                    CmBxUchnKlv10s10.SelectedIndex = CmBxUchnKlv10s10.FindString(massClCount(i))
                    If CmBxUchnKlv10s10.Text <> "" And CmBxPrepod10s10.Text = "" Then
                        countIsZ += 1
                    End If

                ' 11А to 11К fill slots 01 to 10 of grade 11 just as 1А to 1К do for grade 1. The
                ' names differ only in the grade part, so copying a block means renaming all three
                ' controls.
                Case "11А"
                    RBtt11s01.Checked = True
                    CmBxPrepod11s01.SelectedIndex = CmBxPrepod11s01.FindString(massClTutor(i))
                    CmBxUchnKlv11s01.SelectedIndex = CmBxUchnKlv11s01.FindString(massClCount(i))
                    If CmBxUchnKlv11s01.Text <> "" And CmBxPrepod11s01.Text = "" Then
                        countIsZ += 1
                    End If
                Case "11Б"
                    RBtt11s02.Checked = True
                    CmBxPrepod11s02.SelectedIndex = CmBxPrepod11s02.FindString(massClTutor(i))
                    CmBxUchnKlv11s02.SelectedIndex = CmBxUchnKlv11s02.FindString(massClCount(i))
                    If CmBxUchnKlv11s02.Text <> "" And CmBxPrepod11s02.Text = "" Then
                        countIsZ += 1
                    End If
                Case "11В"
                    RBtt11s03.Checked = True
                    CmBxPrepod11s03.SelectedIndex = CmBxPrepod11s03.FindString(massClTutor(i))
                    CmBxUchnKlv11s03.SelectedIndex = CmBxUchnKlv11s03.FindString(massClCount(i))
                    If CmBxUchnKlv11s03.Text <> "" And CmBxPrepod11s03.Text = "" Then
                        countIsZ += 1
                    End If
                Case "11Г"
                    RBtt11s04.Checked = True
                    CmBxPrepod11s04.SelectedIndex = CmBxPrepod11s04.FindString(massClTutor(i))
                    CmBxUchnKlv11s04.SelectedIndex = CmBxUchnKlv11s04.FindString(massClCount(i))
                    If CmBxUchnKlv11s04.Text <> "" And CmBxPrepod11s04.Text = "" Then
                        countIsZ += 1
                    End If
                Case "11Д"
                    RBtt11s05.Checked = True
                    CmBxPrepod11s05.SelectedIndex = CmBxPrepod11s05.FindString(massClTutor(i))
                    CmBxUchnKlv11s05.SelectedIndex = CmBxUchnKlv11s05.FindString(massClCount(i))
                    If CmBxUchnKlv11s05.Text <> "" And CmBxPrepod11s05.Text = "" Then
                        countIsZ += 1
                    End If
                Case "11Е"
                    RBtt11s06.Checked = True
                    CmBxPrepod11s06.SelectedIndex = CmBxPrepod11s06.FindString(massClTutor(i))
                    CmBxUchnKlv11s06.SelectedIndex = CmBxUchnKlv11s06.FindString(massClCount(i))
                    If CmBxUchnKlv11s06.Text <> "" And CmBxPrepod11s06.Text = "" Then
                        countIsZ += 1
                    End If
                Case "11Ж"
                    RBtt11s07.Checked = True
                    CmBxPrepod11s07.SelectedIndex = CmBxPrepod11s07.FindString(massClTutor(i))
                    CmBxUchnKlv11s07.SelectedIndex = CmBxUchnKlv11s07.FindString(massClCount(i))
                    If CmBxUchnKlv11s07.Text <> "" And CmBxPrepod11s07.Text = "" Then
                        countIsZ += 1
                    End If
                Case "11З"
                    RBtt11s08.Checked = True
                    CmBxPrepod11s08.SelectedIndex = CmBxPrepod11s08.FindString(massClTutor(i))
                    CmBxUchnKlv11s08.SelectedIndex = CmBxUchnKlv11s08.FindString(massClCount(i))
                    If CmBxUchnKlv11s08.Text <> "" And CmBxPrepod11s08.Text = "" Then
                        countIsZ += 1
                    End If
                Case "11И"
                    RBtt11s09.Checked = True
                    CmBxPrepod11s09.SelectedIndex = CmBxPrepod11s09.FindString(massClTutor(i))
                    CmBxUchnKlv11s09.SelectedIndex = CmBxUchnKlv11s09.FindString(massClCount(i))
                    If CmBxUchnKlv11s09.Text <> "" And CmBxPrepod11s09.Text = "" Then
                        countIsZ += 1
                    End If
                Case "11К"
                    RBtt11s10.Checked = True
                    CmBxPrepod11s10.SelectedIndex = CmBxPrepod11s10.FindString(massClTutor(i))
                    CmBxUchnKlv11s10.SelectedIndex = CmBxUchnKlv11s10.FindString(massClCount(i))
                    If CmBxUchnKlv11s10.Text <> "" And CmBxPrepod11s10.Text = "" Then
                        countIsZ += 1
                    End If

                ' Grade 12 has five slots, like grade 0, for А to Д, matching the five names the
                ' whitelist allows for it.
                Case "12А"
                    RBtt12s01.Checked = True
                    CmBxPrepod12s01.SelectedIndex = CmBxPrepod12s01.FindString(massClTutor(i))
                    CmBxUchnKlv12s01.SelectedIndex = CmBxUchnKlv12s01.FindString(massClCount(i))
                    If CmBxUchnKlv12s01.Text <> "" And CmBxPrepod12s01.Text = "" Then
                        countIsZ += 1
                    End If
                Case "12Б"
                    RBtt12s02.Checked = True
                    CmBxPrepod12s02.SelectedIndex = CmBxPrepod12s02.FindString(massClTutor(i))
                    CmBxUchnKlv12s02.SelectedIndex = CmBxUchnKlv12s02.FindString(massClCount(i))
                    If CmBxUchnKlv12s02.Text <> "" And CmBxPrepod12s02.Text = "" Then
                        countIsZ += 1
                    End If
                Case "12В"
                    RBtt12s03.Checked = True
                    CmBxPrepod12s03.SelectedIndex = CmBxPrepod12s03.FindString(massClTutor(i))
                    CmBxUchnKlv12s03.SelectedIndex = CmBxUchnKlv12s03.FindString(massClCount(i))
                    If CmBxUchnKlv12s03.Text <> "" And CmBxPrepod12s03.Text = "" Then
                        countIsZ += 1
                    End If
                Case "12Г"
                    RBtt12s04.Checked = True
                    CmBxPrepod12s04.SelectedIndex = CmBxPrepod12s04.FindString(massClTutor(i))
                    CmBxUchnKlv12s04.SelectedIndex = CmBxUchnKlv12s04.FindString(massClCount(i))
                    If CmBxUchnKlv12s04.Text <> "" And CmBxPrepod12s04.Text = "" Then
                        countIsZ += 1
                    End If
                ' 12Д is the last Case. Every stored name already passed the whitelist and so
                ' matches one Case above, which is why Select Case needs no Case Else.
                Case "12Д"
                    RBtt12s05.Checked = True
                    CmBxPrepod12s05.SelectedIndex = CmBxPrepod12s05.FindString(massClTutor(i))
                    CmBxUchnKlv12s05.SelectedIndex = CmBxUchnKlv12s05.FindString(massClCount(i))
                    If CmBxUchnKlv12s05.Text <> "" And CmBxPrepod12s05.Text = "" Then
                        countIsZ += 1
                    End If
            End Select
        Next
        ' One unmatched teacher abandons the whole import. The user is sent to the teacher list
        ' through the main form's menu item, and this form closes, losing the values just set.
        ' With no misses, the form stays open with the imported classes selected, and this method
        ' saves nothing.
        If countIsZ > 0 Then
            ' countIsZ is tested only after every class has been placed. The form is therefore
            ' already filled when the decision to abandon it is made.
            If VariablesKit.LogEnabled = True Then
                Using LW As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                    LW.WriteLine(TimeString & "  " & "Не все преподаватели (" & countIsZ & " чел.)" &
                        " заведены в программу и поэтому не могут выступать в роли классных руководителей." &
                        " Импорт сформированных из файла классов отменен.")
                    LW.Dispose()
                End Using
            End If
            ' The number shown is the count of classes without a matched teacher. A teacher who
            ' leads two such classes is counted twice.
            MsgBox("Не все преподаватели (" & countIsZ & " чел.)" &
                " заведены в программу и поэтому не могут выступать в роли классных руководителей." & vbNewLine &
                "Импорт сформированных из файла классов будет отменен." &
                vbNewLine & vbNewLine & "Добавьте в программу всех вновь трудоустроенных учителей.",
                MsgBoxStyle.Exclamation, Title:="Школьная БИБЛИОТЕКА")
            ' The menu click runs before Close, so the teacher list is opened from the main form
            ' while this form still exists.
            FormGeneral.mnuEditListPrepod.PerformClick()
            ' Close discards everything the fill loop just placed on the form. To get the classes
            ' back after the teachers are added, the import has to be run again from the start.
            Close()
        End If
    End Sub

End Class
