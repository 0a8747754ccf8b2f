' Builds a grid of pupil counts per grade and letter from DT_UchKolvo, can shift that grid one
' school year forward, and then loads the school's textbook list from the Access database through
' OleDb. BttAutoFirstNext_Click runs first. It fills DGVKlassy with ProcKlassy and, for modes 13
' and 15, rotates the grid with ProcKlssNewYear and opens PanAutoKlassy. BttAutoKlassyNext_Click
' then dispatches on the same vModeSelect to ProcDGVMode12_13 or ProcDGVMode14_15. Which grades
' appear depends on the form-level flags Kl00YesNo and Kl12YesNo, and the query filter depends on
' WhereKlass and several check boxes, all of which are set outside these methods.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

#Region "СЮИТА_ПОДПРОГРАММ_1"

    ''' <summary>
    ''' Appends one row per grade to DGVKlassy: cell 0 holds the grade, cells 1 to 6 hold the pupil
    ''' counts for letters А to Е, and cell 7 holds their sum. The grade range comes from the two
    ''' flags and is 1–11, 0–11, 1–12 or 0–12; any other pair of flag values adds no rows, though
    ''' the summing loop at the end still runs. Existing rows are not cleared first, and each grade
    ''' rescans the whole of DT_UchKolvo.
    ''' </summary>
    Friend Sub ProcKlassy()

        ' --------PROCEDURE  Заполнение строк DGVKlassy "строками с данными" ----------------------

        Dim Ind_Prll As Integer = 0                    ' Вычисляется: А-1,Б-2,В-3,Г-4.....Е-6
        ' Holds the full class name from column 0 at first, then is cut down to its last
        ' character, the letter.
        Dim IShksPrll As String = ""                   ' Строка при разборе параллелей (т.к. данные приходят вида 10А    10Б)
        Dim Ind_Kolvo As Integer = 0                   ' Кол-во учащихся на основании вычисленного Ind_Prll
        Dim Ind_Klass As Integer = 0                   ' Вычисляется: номер класса

        If Kl00YesNo = "Klass0ExistsNo" And Kl12YesNo = "Klass12ExistsNo" Then
            For Counter_1 = 1 To 11                         ' Цикл: от 1 до 11 класса.

                '==== FOR  : Добавляется строка в DGVKlassy ===============================================================

                DGVKlassy.Rows.Add(Counter_1, 0, 0, 0, 0, 0, 0, 0)

                ' Each DT_UchKolvo row is read as column 0 = class name and column 1 = pupil
                ' count. A count is written only when the grade parsed from the name equals the
                ' grade of the row being built.
                For Counter_2 = 0 To DT_UchKolvo.Rows.Count - 1

                    '==== FOR  : Разбираем таблицу DT_UchKolvo ========================================================================

                    IShksPrll = DT_UchKolvo(Counter_2)(0)   ' Пример значений:  11А, 11Е, 1Б, 10Г

                    ' The grade digits are chosen by length: two characters give one digit, three
                    ' give two. Example: "10Б" has length 3, so Left(…, 2) = "10" converts to
                    ' Ind_Klass 10, and Right(…, 1) = "Б" gives Ind_Prll 2.
                    If Len(IShksPrll) = 2 Then
                        Ind_Klass = Strings.Left(IShksPrll, 1)    ' Для 2-символьных значений поля "ШКОЛА.КЛАСС" ('Вычисляем Класс')
                    Else
                        If Len(IShksPrll) = 3 Then
                            Ind_Klass = Strings.Left(IShksPrll, 2)     ' Для 3-символьных значений поля "ШКОЛА.КЛАСС" ('Вычисляем Класс')
                        End If
                    End If
                    IShksPrll = Strings.Right(IShksPrll, 1)		    ' Этот блок кода вычисляет Буква
                    ' Параллели (далее Ind_Prll=Код параллели)

                    Select Case IShksPrll
                        Case "А"
                            Ind_Prll = 1		' Определяется код параллели по заглавной буквы из строки
                        Case "Б"
                            Ind_Prll = 2
                        Case "В"
                            Ind_Prll = 3
                        Case "Г"
                            Ind_Prll = 4
                        Case "Д"
                            Ind_Prll = 5
                        Case "Е"
                            Ind_Prll = 6
                        Case Else
                    End Select
                    '=====================================================================================================

                    If Ind_Klass = Counter_1 Then
                        Ind_Kolvo = DT_UchKolvo(Counter_2)(1)
                        ' Rows in this branch start at grade 1, so grade g sits at row g - 1;
                        ' "10Б" therefore goes to Rows(9).Cells(2). A cell is overwritten rather
                        ' than added to, so a repeated class name keeps the last count read.
                        DGVKlassy.Rows(Counter_1 - 1).Cells(Ind_Prll).Value = Ind_Kolvo
                    End If

                Next

            Next
        End If


        If Kl00YesNo = "Klass0ExistsYes" And Kl12YesNo = "Klass12ExistsNo" Then
            ' With grade 0 present the first row is grade 0, so the row index equals the grade and
            ' the writes below use no -1 shift.
            For Counter_1 = 0 To 11                         ' Цикл: от 0 до 11 класса.

                '==== FOR  : Добавляется строка в DGVKlassy ===============================================

                DGVKlassy.Rows.Add(Counter_1, 0, 0, 0, 0, 0, 0, 0)

                For Counter_2 = 0 To DT_UchKolvo.Rows.Count - 1

                    '==== FOR  : Разбираем таблицу DT_UchKolvo ========================================================================

                    IShksPrll = DT_UchKolvo(Counter_2)(0)   ' Пример значений:  11А, 11Е, 1Б, 10Г

                    If Len(IShksPrll) = 2 Then
                        Ind_Klass = Strings.Left(IShksPrll, 1)    ' Для 2-символьных значений поля "ШКОЛА.КЛАСС" ('Вычисляем Класс')
                    Else
                        If Len(IShksPrll) = 3 Then
                            Ind_Klass = Strings.Left(IShksPrll, 2)     ' Для 3-символьных значений поля "ШКОЛА.КЛАСС" ('Вычисляем Класс')
                        End If
                    End If
                    IShksPrll = Strings.Right(IShksPrll, 1)		    ' Этот блок кода вычисляет Буква
                    ' Параллели (далее Ind_Prll=Код параллели)

                    Select Case IShksPrll
                        Case "А"
                            Ind_Prll = 1		' Определяется код параллели по заглавной буквы из строки
                        Case "Б"
                            Ind_Prll = 2
                        Case "В"
                            Ind_Prll = 3
                        Case "Г"
                            Ind_Prll = 4
                        Case "Д"
                            Ind_Prll = 5
                        Case "Е"
                            Ind_Prll = 6
                        Case Else
                    End Select
                    '=====================================================================================================

                    If Ind_Klass = Counter_1 Then
                        Ind_Kolvo = DT_UchKolvo(Counter_2)(1)
                        DGVKlassy.Rows(Counter_1).Cells(Ind_Prll).Value = Ind_Kolvo
                    End If

                Next

            Next
        End If


        If Kl00YesNo = "Klass0ExistsNo" And Kl12YesNo = "Klass12ExistsYes" Then
            ' Uses the same parsing as the first branch, with grade 12 as the last row; the row
            ' index is again grade - 1.
            For Counter_1 = 1 To 12                         ' Цикл: от 1 до 12 класса.

                '==== FOR  : Добавляется строка в DGVKlassy ===============================================

                DGVKlassy.Rows.Add(Counter_1, 0, 0, 0, 0, 0, 0, 0)

                For Counter_2 = 0 To DT_UchKolvo.Rows.Count - 1

                    '==== FOR  : Разбираем таблицу DT_UchKolvo ========================================================================

                    IShksPrll = DT_UchKolvo(Counter_2)(0)   ' Пример значений:  11А, 11Е, 1Б, 10Г

                    If Len(IShksPrll) = 2 Then
                        Ind_Klass = Strings.Left(IShksPrll, 1)    ' Для 2-символьных значений поля "ШКОЛА.КЛАСС" ('Вычисляем Класс')
                    Else
                        If Len(IShksPrll) = 3 Then
                            Ind_Klass = Strings.Left(IShksPrll, 2)     ' Для 3-символьных значений поля "ШКОЛА.КЛАСС" ('Вычисляем Класс')
                        End If
                    End If
                    IShksPrll = Strings.Right(IShksPrll, 1)		    ' Этот блок кода вычисляет Буква
                    ' Параллели (далее Ind_Prll=Код параллели)

                    Select Case IShksPrll
                        Case "А"
                            Ind_Prll = 1		' Определяется код параллели по заглавной буквы из строки
                        Case "Б"
                            Ind_Prll = 2
                        Case "В"
                            Ind_Prll = 3
                        Case "Г"
                            Ind_Prll = 4
                        Case "Д"
                            Ind_Prll = 5
                        Case "Е"
                            Ind_Prll = 6
                        Case Else
                    End Select
                    '=====================================================================================================

                    If Ind_Klass = Counter_1 Then
                        Ind_Kolvo = DT_UchKolvo(Counter_2)(1)
                        DGVKlassy.Rows(Counter_1 - 1).Cells(Ind_Prll).Value = Ind_Kolvo
                    End If

                Next

            Next
        End If


        If Kl00YesNo = "Klass0ExistsYes" And Kl12YesNo = "Klass12ExistsYes" Then
            ' Builds thirteen rows, grades 0 to 12, and the row index equals the grade.
            For Counter_1 = 0 To 12                         ' Цикл: от 0 до 12 класса.

                '==== FOR  : Добавляется строка в DGVKlassy ===============================================

                DGVKlassy.Rows.Add(Counter_1, 0, 0, 0, 0, 0, 0, 0)

                For Counter_2 = 0 To DT_UchKolvo.Rows.Count - 1

                    '==== FOR  : Разбираем таблицу DT_UchKolvo ========================================================================

                    IShksPrll = DT_UchKolvo(Counter_2)(0)   ' Пример значений:  11А, 11Е, 1Б, 10Г

                    If Len(IShksPrll) = 2 Then
                        Ind_Klass = Strings.Left(IShksPrll, 1)    ' Для 2-символьных значений поля "ШКОЛА.КЛАСС" ('Вычисляем Класс')
                    Else
                        If Len(IShksPrll) = 3 Then
                            Ind_Klass = Strings.Left(IShksPrll, 2)     ' Для 3-символьных значений поля "ШКОЛА.КЛАСС" ('Вычисляем Класс')
                        End If
                    End If
                    IShksPrll = Strings.Right(IShksPrll, 1)		    ' Этот блок кода вычисляет Буква
                    ' Параллели (далее Ind_Prll=Код параллели)

                    Select Case IShksPrll
                        Case "А"
                            Ind_Prll = 1		' Определяется код параллели по заглавной буквы из строки
                        Case "Б"
                            Ind_Prll = 2
                        Case "В"
                            Ind_Prll = 3
                        Case "Г"
                            Ind_Prll = 4
                        Case "Д"
                            Ind_Prll = 5
                        Case "Е"
                            Ind_Prll = 6
                        Case Else
                    End Select
                    '=====================================================================================================

                    If Ind_Klass = Counter_1 Then
                        Ind_Kolvo = DT_UchKolvo(Counter_2)(1)
                        DGVKlassy.Rows(Counter_1).Cells(Ind_Prll).Value = Ind_Kolvo
                    End If

                Next

            Next
        End If

        '=====================================================================================================
        ' Суммирование параллелей в строке

        For Counter_1 = 0 To DGVKlassy.Rows.Count - 1
            ' Cell 7 starts at 0 from Rows.Add, so adding cells 1 to 6 gives the row total.
            ' Example: 25 in А and 27 in Б with the rest at 0 gives 52.
            For Counter_Cell = 1 To 6
                DGVKlassy.Rows(Counter_1).Cells(7).Value += DGVKlassy.Rows(Counter_1).Cells(Counter_Cell).Value
            Next
        Next

        ' ----- КОНЕЦ ----- PROCEDURE  Заполнение строк DGVKlassy "строками с данными" ------------

    End Sub

    ''' <summary>
    ''' Closes the first setup panel, builds the grade grid and then branches on vModeSelect. Modes
    ''' 12 and 14 keep the current year (vNewYear False) and check a select-all radio button. Modes
    ''' 13 and 15 set vNewYear True, shift the grid to the next year and open PanAutoKlassy. Any
    ''' other mode value leaves only the filled grid.
    ''' </summary>
    Private Sub BttAutoFirstNext_Click(sender As Object, e As EventArgs) Handles BttAutoFirstNext.Click

        PanAutoFirst.Enabled = False        ' Панель отсканирована, учебного года и режим определён
        PanAutoFirst.Visible = False

        ' Must run before ProcKlssNewYear, which reads Rows(0) and so needs at least one row in
        ' DGVKlassy.
        ProcKlassy()                    ' Заполнение строк DGVKlassy "строками с данными"

        Select Case vModeSelect

            Case 12
                vNewYear = False
                RBttSchlSelctAll.Checked = True

            Case 13
                vNewYear = True
                ProcKlssNewYear()       ' Выстраиваем классы относительно перехода на 2-ое полугодие
                PanAutoKlassy.Visible = True
                PanAutoKlassy.Enabled = True
                BttAutoKlassyNext.Enabled = True

            Case 14
                vNewYear = False
                RBttFpuSelctAll.Checked = True

            Case 15
                vNewYear = True
                ProcKlssNewYear()       ' Выстраиваем классы относительно перехода на 2-ое полугодие
                PanAutoKlassy.Visible = True
                PanAutoKlassy.Enabled = True
                BttAutoKlassyNext.Enabled = True
        End Select

    End Sub 'КОНЕЦ Процедура BttAutoFirstNext_Click 

    ''' <summary>
    ''' Rotates DGVKlassy one school year forward in place. It first appends an empty row for the
    ''' lowest grade (0 or 1), then treats the grid as a queue. Each pass takes Rows(0) and does one
    ''' of three things: appends it one grade higher with its counts, appends an empty grade 10 if
    ''' it was grade 9, or drops it if it was the last grade. Example with grades 1–11: the result
    ''' reads 1 (empty), 2–9 (counts of old 1–8), 10 (empty), 11 (counts of old 10), and old 11 is
    ''' gone.
    ''' </summary>
    Friend Sub ProcKlssNewYear()

        '< Добавляется строка Следующий учебный год 0-ой проход >================================================


        DGVKlassy.Rows.Add(DGVKlassy.Rows(0).Cells(0).Value, 0, 0, 0, 0, 0, 0, 0)

        Application.DoEvents()

        If Kl12YesNo = "Klass12ExistsNo" Then

            ' The For bound is evaluated once, at loop start. After the extra row the grid holds
            ' N+1 rows, so exactly N passes run, one per original row, and the appended empty row
            ' is never taken from the front.
            For Counter_1 = 0 To DGVKlassy.Rows.Count - 2

                'Находит "12:0-0-0-0-0-0", если "конечный класс" следующий учебный год не 12 класс

                If DGVKlassy.Rows(0).Cells(0).Value <> 9 And DGVKlassy.Rows(0).Cells(0).Value <> 11 Then

                    ' Counts and the total in cell 7 move up unchanged. The copy goes to the end
                    ' of the grid, so the grades are in ascending order again once all passes
                    ' finish.
                    DGVKlassy.Rows.Add(DGVKlassy.Rows(0).Cells(0).Value + 1, DGVKlassy.Rows(0).Cells(1).Value, DGVKlassy.Rows(0).Cells(2).Value, DGVKlassy.Rows(0).Cells(3).Value, DGVKlassy.Rows(0).Cells(4).Value, DGVKlassy.Rows(0).Cells(5).Value, DGVKlassy.Rows(0).Cells(6).Value, DGVKlassy.Rows(0).Cells(7).Value)
                    DGVKlassy.Rows.RemoveAt(0)

                    ' DoEvents lets the form repaint the grid between passes; the Klass12ExistsYes
                    ' branch below does the same rotation without it.
                    Application.DoEvents()

                ElseIf DGVKlassy.Rows(0).Cells(0).Value = 9 Then

                    ' Grade 9 does not carry its counts forward: next year's grade 10 starts at
                    ' zero in every letter.
                    DGVKlassy.Rows.Add(10, 0, 0, 0, 0, 0, 0, 0)
                    DGVKlassy.Rows.RemoveAt(0)

                    Application.DoEvents()

                ElseIf DGVKlassy.Rows(0).Cells(0).Value = 11 Then

                    ' Grade 11 is the last grade in this branch, so its row is removed without
                    ' adding a successor.
                    DGVKlassy.Rows.RemoveAt(0)
                    Application.DoEvents()

                End If

            Next

        ElseIf Kl12YesNo = "Klass12ExistsYes" Then
            ' Performs the same rotation with grade 12 as the last grade: grade 11 moves up to 12
            ' and the old grade 12 row is removed.
            For Counter_1 = 0 To DGVKlassy.Rows.Count - 2

                'Находит "12:0-0-0-0-0-0", если "конечный класс" следующий учебный год 12-ый класс

                If DGVKlassy.Rows(0).Cells(0).Value <> 9 And DGVKlassy.Rows(0).Cells(0).Value <> 12 Then

                    DGVKlassy.Rows.Add(DGVKlassy.Rows(0).Cells(0).Value + 1, DGVKlassy.Rows(0).Cells(1).Value, DGVKlassy.Rows(0).Cells(2).Value, DGVKlassy.Rows(0).Cells(3).Value, DGVKlassy.Rows(0).Cells(4).Value, DGVKlassy.Rows(0).Cells(5).Value, DGVKlassy.Rows(0).Cells(6).Value, DGVKlassy.Rows(0).Cells(7).Value)
                    DGVKlassy.Rows.RemoveAt(0)

                ElseIf DGVKlassy.Rows(0).Cells(0).Value = 9 Then

                    DGVKlassy.Rows.Add(10, 0, 0, 0, 0, 0, 0, 0)
                    DGVKlassy.Rows.RemoveAt(0)

                ElseIf DGVKlassy.Rows(0).Cells(0).Value = 12 Then

                    DGVKlassy.Rows.RemoveAt(0)

                End If

            Next
        End If


        '< КОНЕЦ Перестраивание классов относительно начала 2-ого полугодия >================================================

    End Sub


    ''' <summary>
    ''' Second step of modes 13 and 15. It hides the grade panel and loads the textbook list, using
    ''' ProcDGVMode12_13 for mode 13 and ProcDGVMode14_15 for mode 15; other modes do nothing.
    ''' </summary>
    Private Sub BttAutoKlassyNext_Click(sender As Object, e As EventArgs) Handles BttAutoKlassyNext.Click

        PanAutoKlassy.Visible = False
        PanAutoKlassy.Enabled = False

        Select Case vModeSelect

            Case 13
                ProcDGVMode12_13()

            Case 15
                ProcDGVMode14_15()

        End Select

    End Sub 'КОНЕЦ Процедура BttAutoKlassyNext_Click 

    ''' <summary>
    ''' Builds one Access SQL SELECT over SchoolBook joined to FPU, fills DGVUchbSchool with the
    ''' result, formats both textbook grids and, when ChkBoxUchbShcoolAll is checked, goes straight
    ''' to the report steps. WhereKlass holds either "WHERE " alone or "WHERE " followed by a grade
    ''' condition. The two optional filters pick their leading And by comparing against that bare
    ''' form.
    ''' </summary>
    Friend Sub ProcDGVMode12_13()

        Dim Where_kolich As String = ""                                             ' "WHERE" только по классам, далее объединяем

        Dim ChkUchb_spis_old_obmen As String = ""
        Dim ChkUchb_obmen As String = ""

        '> Заполняется DGVUchbSchool относительно выбранных классов из DGVKlassy >================================

        If ChkBoxUchbShcSpisNo.Checked = True Then
            ' Subtracting spisano gives the copies still on hand. The alias keeps the column name
            ' kolvo in both cases, so grid column 5 means the same thing either way.
            Where_kolich = "[SchoolBook].[kolvo]-[SchoolBook].[spisano] as [kolvo],"
        Else
            Where_kolich = "[SchoolBook].[kolvo],"
        End If


        If ChkBoxUchbShcOldNo.Checked = True Then
            If WhereKlass = "WHERE " Then
                ' Keeps books whose purchase date plus actual years, counted as 365 days each, is
                ' still after today; Access adds a number to a date as days. Example: actual = 5
                ' moves the cutoff 1825 days past kuplen.
                ChkUchb_spis_old_obmen = "(([SchoolBook].[kuplen]+[SchoolBook].[actual]*365)>Date()) "
            ElseIf WhereKlass <> "WHERE " Then
                ChkUchb_spis_old_obmen = "And (([SchoolBook].[kuplen]+[SchoolBook].[actual]*365)>Date()) "
            End If
        Else
            ChkUchb_spis_old_obmen = ""
        End If

        If ChkBoxUchbShcObmnNo.Checked = True Then
            ' The obmen filter needs a leading And whenever anything precedes it, either a grade
            ' condition in WhereKlass or the age filter. Example: WhereKlass = "WHERE " with only
            ' this box checked gives "WHERE ([SchoolBook].[obmen]=FALSE) ".
            If ChkUchb_spis_old_obmen = "" And WhereKlass = "WHERE " Then
                ChkUchb_obmen = "([SchoolBook].[obmen]=FALSE) "
            ElseIf ChkUchb_spis_old_obmen = "" And WhereKlass <> "WHERE " Then
                ChkUchb_obmen = " And ([SchoolBook].[obmen]=FALSE) "
            ElseIf ChkUchb_spis_old_obmen <> "" Then
                ChkUchb_obmen = " And ([SchoolBook].[obmen]=FALSE) "
            End If
        Else
            ChkUchb_obmen = ""
        End If

        Try

            ' The column order id, fpuid, title, autor, klass, kolvo, predmetid fixes the indexes
            ' 0 to 6 used in the formatting below. The If drops the bare "WHERE " when no
            ' condition follows it, so the query never ends in an empty WHERE clause.
            Dim clsstrng As String = "SELECT [SchoolBook].[id],[SchoolBook].[fpuid],[FPU].[title],[FPU].[autor],[FPU].[klass]," &
            Where_kolich &
            "[FPU].[predmetid] " &
            "FROM ([SchoolBook] " &
            "INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) " &
            If(WhereKlass = "WHERE " AndAlso ChkUchb_spis_old_obmen = "" AndAlso ChkUchb_obmen = "", "", WhereKlass) & ChkUchb_spis_old_obmen & ChkUchb_obmen &
            "ORDER BY [FPU].[title],[FPU].[klass]"

            Dim clss As New OleDbCommand(clsstrng, LclConStr)
            Dim oledbAdpt As New OleDbDataAdapter(clss)
            Dim ds As New DataTable

            ' Fill opens the connection when it is closed and returns it to that state afterwards;
            ' the DataTable then becomes the grid's data source, replacing any earlier list.
            oledbAdpt.Fill(ds)
            DGVUchbSchool.DataSource = ds

        Catch ex As Exception

            ' On failure the user sees the first 150 characters of the exception. If logging is
            ' on, the first 300 characters are appended to the log file after a time stamp. Exit
            ' Sub then skips the formatting, which indexes columns the grid may not have.
            MsgBox("Не удалось получить список учебников состоящих на подотчете ОУ." & vbNewLine & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            If LogEnabled = True Then
                Using LogWriter As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogWriter.WriteLine(TimeString + "  Не удалось получить список учебников состоящих на подотчете ОУ." & vbNewLine & Strings.Left(ex.ToString, 300))
                End Using
            End If
            Exit Sub
        End Try

        '< Форматирование DGVUchbSchool >==============================================================

        DGVUchbSchool.ColumnHeadersHeight = 35
        DGVUchbSchool.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVUchbSchool.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

        ' Hides id, fpuid and predmetid; these indexes depend on the SELECT column order above.
        DGVUchbSchool.Columns(0).Visible = False
        DGVUchbSchool.Columns(1).Visible = False
        DGVUchbSchool.Columns(6).Visible = False

        DGVUchbSchool.Columns(2).HeaderText = "Наименование"
        DGVUchbSchool.Columns(3).HeaderText = "Авторский коллектив"
        DGVUchbSchool.Columns(4).HeaderText = "Параллель"
        DGVUchbSchool.Columns(5).HeaderText = "Кол-во"

        DGVUchbSchool.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGVUchbSchool.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGVUchbSchool.Columns(4).Width = 120
        DGVUchbSchool.Columns(5).Width = 120

        ' DGVUchbSchoolProm gets the same layout. Its data source is not set in this method, so it
        ' must already have at least seven columns when this runs.
        DGVUchbSchoolProm.ColumnHeadersHeight = 35
        DGVUchbSchoolProm.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVUchbSchoolProm.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

        DGVUchbSchoolProm.Columns(0).Visible = False
        DGVUchbSchoolProm.Columns(1).Visible = False
        DGVUchbSchoolProm.Columns(6).Visible = False

        DGVUchbSchoolProm.Columns(2).HeaderText = "Наименование"
        DGVUchbSchoolProm.Columns(3).HeaderText = "Авторский коллектив"
        DGVUchbSchoolProm.Columns(4).HeaderText = "Параллель"
        DGVUchbSchoolProm.Columns(5).HeaderText = "Кол-во"

        DGVUchbSchoolProm.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGVUchbSchoolProm.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGVUchbSchoolProm.Columns(4).Width = 120
        DGVUchbSchoolProm.Columns(5).Width = 120

        '< Переход к отчёту >================================================================
        '-----------------------------------------------------------------------------------

        If ChkBoxUchbShcoolAll.Checked = True Then

            ' With ChkBoxUchbShcoolAll checked, every listed textbook goes straight to the report.
            ' The setup panel is swapped for PanBackGround, and then DgvSchoolSelectAll,
            ' DgvSchoolListAdd and ProcSumMode12_13 run in that order.
            PanAuto.Enabled = False
            PanAuto.Visible = False

            PanBackGround.Visible = True
            PanBackGround.Enabled = True

            DgvSchoolSelectAll()
            DgvSchoolListAdd()
            ProcSumMode12_13()

        ElseIf ChkBoxUchbShcoolAll.Checked = False Then

            ' Unchecked: only PanAutoUchbSchool is made visible and enabled, and none of the three
            ' report calls run from here.
            PanAutoUchbSchool.Visible = True
            PanAutoUchbSchool.Enabled = True
        End If


    End Sub 'Процедура Проверяем ChkBoxUchbShcoolAll - КОНЕЦ
#End Region

End Class
