Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    'Переменная состояния массива кол-ва класса согласно локальному номеру потоков
    'Переменная состояния проверки выполняется ли в настоящий момент автозаполнение ячеек
    'Переменная индекса выбранной строки таблицы обеспеченности

#Region "ПАРАЛЛЕЛЬ 7-ХЫХ КЛАССОВ"
    ''' <summary>
    ''' Handles a double-click on the grade 7 grid and adds a four-field row to LVwParallel7. With
    ''' ChkBoxJoinUchbPrdm unchecked the row is a book, keyed by grid columns 1 to 3. When checked,
    ''' it is a subject, keyed by column 1 alone, and in autofill mode a needed-copies figure is
    ''' also written to PrdmData.
    ''' </summary>
    Private Sub DGV_Klass07_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass07.MouseDoubleClick
        ' Without this guard CurrentRow is Nothing and RowGridSelect has no row to point at, so
        ' the cell reads below would throw.
        If DGV_Klass07.Rows.Count = 0 Then Return 'Если нет записей в таблицы учебн. и/или обеспеченности
        If Not ChkBoxJoinUchbPrdm.Checked Then 'Если таблицы обрабатываются отдельно
            Dim jrData(3) As String 'Новая строка для ListView
            ' During autofill the handler is driven from code, so the row comes from RowGridSelect
            ' rather than from the row the user clicked.
            If AutoCreateFill Then 'Если автозаполнение 
                jrData(0) = DGV_Klass07.Rows(RowGridSelect).Cells(1).Value 'Вид учебного пособия
                jrData(1) = DGV_Klass07.Rows(RowGridSelect).Cells(2).Value 'Название учебного пособия
                jrData(2) = DGV_Klass07.Rows(RowGridSelect).Cells(3).Value 'Автор учебного пособия
                jrData(3) = DGV_Klass07.Rows(RowGridSelect).Cells(4).Value
            ElseIf Not AutoCreateFill Then 'Если автозаполнение оключено
                jrData(0) = DGV_Klass07.CurrentRow.Cells(1).Value 'Вид учебного пособия
                jrData(1) = DGV_Klass07.CurrentRow.Cells(2).Value 'Название учебного пособия
                jrData(2) = DGV_Klass07.CurrentRow.Cells(3).Value 'Автор учебного пособия
                jrData(3) = DGV_Klass07.CurrentRow.Cells(4).Value
            End If
            ' Column 4 is left out of the key, so the same book with a different count still
            ' counts as a duplicate. The fields are joined with no separator, so only the combined
            ' text is compared.
            Dim jrCompareUchb As String = jrData(0) + jrData(1) + jrData(2) 'Устанавливаем строку проверки дублирования для таблицы учебных комплексов
            ' Duplicates are rejected only on a manual click. During autofill the loop never
            ' exits, and every call appends a row, even a repeated one.
            For i = 0 To LVwParallel7.Items.Count - 1
                Dim ArCompareUchb = LVwParallel7.Items(i).SubItems(0).Text + LVwParallel7.Items(i).SubItems(1).Text + LVwParallel7.Items(i).SubItems(2).Text 'Записи ListView для проверки
                'Если запись содержится, то сообщаем об этом
                If jrCompareUchb = ArCompareUchb And Not AutoCreateFill Then
                    MsgBox("Данный учебник уже внесен в список отчета по параллели 7-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            'Передаем сформированный массив в новую строку списковой таблицы
            Dim NewItem = New ListViewItem(jrData)
            ' ListViewItem puts jrData(0) in the item text, which is also SubItems(0), so the key
            ' loop above reads the same fields this row stores.
            LVwParallel7.Items.Add(NewItem)
        Else 'Если поля обрабатаываются совместно
            Dim jrDataPrd(3) As String 'Перменная массива предмета
            If AutoCreateFill Then 'Если автозаполнение 
                jrDataPrd(0) = DGV_Klass07.Rows(RowGridSelect).Cells(1).Value 'Вид учебного пособия
                ' Subject rows keep the name empty, so the subject key reduces to column 1 and
                ' matches existing subject rows, whose second field is empty too.
                jrDataPrd(1) = "" 'Название учебного пособия
                jrDataPrd(2) = DGV_Klass07.Rows(RowGridSelect).Cells(3).Value 'Автор учебного пособия
                ' Each autofill call writes one PrdmData row: the grade in column 0, copies needed
                ' in column 1 and grid column 7 in column 2. It is written before the duplicate
                ' loop, which cannot exit in autofill mode, so each PrdmData row is paired with
                ' one ListView row.
                jrDataPrd(3) = DGV_Klass07.Rows(RowGridSelect).Cells(4).Value
                'Обновляем массив 
                PrdmData(StrExlIdPrdmt, 0) = 7
                ' Pupils in the grade minus column 4, floored at zero. PrlUchnkKlv is indexed by
                ' grade number, so it needs an upper bound of at least 10. Example: 60 pupils and
                ' 50 in column 4 give 10, while 70 in column 4 gives 0 rather than -10.
                Dim OstaltsCount7 As Integer = CInt(PrlUchnkKlv(7) - DGV_Klass07.Rows(RowGridSelect).Cells(4).Value)
                If OstaltsCount7 < 0 Then OstaltsCount7 = 0
                ' The renewal share of column 4, rounded up so any fraction counts as a whole
                ' copy. Example: 47 at 15 percent is 7.05, which gives 8.
                Dim NewCount7 As Integer = Math.Ceiling(CDec(DGV_Klass07.Rows(RowGridSelect).Cells(4).Value) * UpDwnNewPercent.Value / 100)
                ' Need is the shortfall plus the renewal share. Example: 60 pupils, 50 in column 4
                ' and 20 percent give 10 + 10 = 20.
                PrdmData(StrExlIdPrdmt, 1) = OstaltsCount7 + NewCount7
                PrdmData(StrExlIdPrdmt, 2) = DGV_Klass07.Rows(RowGridSelect).Cells(7).Value
                ' PrdmData must already have a row at this new index before the next autofill
                ' call.
                StrExlIdPrdmt += 1
            ElseIf Not AutoCreateFill Then 'Если автозаполнение оключено
                ' Manual subject picks go only to the ListView; PrdmData and StrExlIdPrdmt stay
                ' unchanged.
                jrDataPrd(0) = DGV_Klass07.CurrentRow.Cells(1).Value 'Вид учебного пособия
                jrDataPrd(1) = "" 'Название учебного пособия
                jrDataPrd(2) = DGV_Klass07.CurrentRow.Cells(3).Value 'Автор учебного пособия
                jrDataPrd(3) = DGV_Klass07.CurrentRow.Cells(4).Value
            End If
            Dim jrComparePrd As String = jrDataPrd(0) + jrDataPrd(1) 'Устанавливаем строку проверки дублирования для таблицы предметов
            ' Only the first two fields are compared, so a subject already in the list is rejected
            ' whatever its author or count.
            For i = 0 To LVwParallel7.Items.Count - 1
                Dim ArComparePrd = LVwParallel7.Items(i).SubItems(0).Text + LVwParallel7.Items(i).SubItems(1).Text 'Записи ListView для проверки
                'Если запись содержится, то сообщаем об этом
                If jrComparePrd = ArComparePrd And Not AutoCreateFill Then
                    MsgBox("Данный предмет уже внесен в список отчета по параллели 7-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            'Передаем сформированный массив в новую строку списковой таблицы
            LVwParallel7.Items.Add(New ListViewItem(jrDataPrd))
        End If
    End Sub
#End Region
#Region "ПАРАЛЛЕЛЬ 8-ХЫХ КЛАССОВ"
    ''' <summary>
    ''' Same steps and rules as the grade 7 handler, against DGV_Klass08 and LVwParallel8.
    ''' </summary>
    Private Sub DGV_Klass08_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass08.MouseDoubleClick
        If DGV_Klass08.Rows.Count = 0 Then Return 'Если нет записей в таблицы учебн. и/или обеспеченности
        If Not ChkBoxJoinUchbPrdm.Checked Then 'Если таблицы обрабатываются отдельно
            Dim jrData(3) As String 'Новая строка для ListView
            If AutoCreateFill Then 'Если автозаполнение 
                jrData(0) = DGV_Klass08.Rows(RowGridSelect).Cells(1).Value 'Вид учебного пособия
                jrData(1) = DGV_Klass08.Rows(RowGridSelect).Cells(2).Value 'Название учебного пособия
                jrData(2) = DGV_Klass08.Rows(RowGridSelect).Cells(3).Value 'Автор учебного пособия
                jrData(3) = DGV_Klass08.Rows(RowGridSelect).Cells(4).Value
            ElseIf Not AutoCreateFill Then 'Если автозаполнение оключено
                jrData(0) = DGV_Klass08.CurrentRow.Cells(1).Value 'Вид учебного пособия
                jrData(1) = DGV_Klass08.CurrentRow.Cells(2).Value 'Название учебного пособия
                jrData(2) = DGV_Klass08.CurrentRow.Cells(3).Value 'Автор учебного пособия
                jrData(3) = DGV_Klass08.CurrentRow.Cells(4).Value
            End If
            Dim jrCompareUchb As String = jrData(0) + jrData(1) + jrData(2) 'Устанавливаем строку проверки дублирования для таблицы учебных комплексов
            For i = 0 To LVwParallel8.Items.Count - 1
                Dim ArCompareUchb = LVwParallel8.Items(i).SubItems(0).Text + LVwParallel8.Items(i).SubItems(1).Text + LVwParallel8.Items(i).SubItems(2).Text 'Записи ListView для проверки
                'Если запись содержится, то сообщаем об этом
                If jrCompareUchb = ArCompareUchb And Not AutoCreateFill Then
                    MsgBox("Данный учебник уже внесен в список отчета по параллели 8-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            'Передаем сформированный массив в новую строку списковой таблицы
            LVwParallel8.Items.Add(New ListViewItem(jrData))
        Else 'Если поля обрабатаываются совместно
            Dim jrDataPrd(3) As String 'Перменная массива предмета
            If AutoCreateFill Then 'Если автозаполнение 
                jrDataPrd(0) = DGV_Klass08.Rows(RowGridSelect).Cells(1).Value 'Вид учебного пособия
                jrDataPrd(1) = "" 'Название учебного пособия
                jrDataPrd(2) = DGV_Klass08.Rows(RowGridSelect).Cells(3).Value 'Автор учебного пособия
                jrDataPrd(3) = DGV_Klass08.Rows(RowGridSelect).Cells(4).Value
                'Обновляем массив 
                PrdmData(StrExlIdPrdmt, 0) = 8
                ' Same shortfall, floor and round-up rules as for grade 7, using the pupil count
                ' at PrlUchnkKlv(8) and recording 8 as the grade.
                Dim OstaltsCount8 As Integer = CInt(PrlUchnkKlv(8) - DGV_Klass08.Rows(RowGridSelect).Cells(4).Value)
                If OstaltsCount8 < 0 Then OstaltsCount8 = 0
                Dim NewCount8 As Integer = Math.Ceiling(CDec(DGV_Klass08.Rows(RowGridSelect).Cells(4).Value) * UpDwnNewPercent.Value / 100)
                PrdmData(StrExlIdPrdmt, 1) = OstaltsCount8 + NewCount8
                PrdmData(StrExlIdPrdmt, 2) = DGV_Klass08.Rows(RowGridSelect).Cells(7).Value
                StrExlIdPrdmt += 1
            ElseIf Not AutoCreateFill Then 'Если автозаполнение оключено
                jrDataPrd(0) = DGV_Klass08.CurrentRow.Cells(1).Value 'Вид учебного пособия
                jrDataPrd(1) = "" 'Название учебного пособия
                jrDataPrd(2) = DGV_Klass08.CurrentRow.Cells(3).Value 'Автор учебного пособия
                jrDataPrd(3) = DGV_Klass08.CurrentRow.Cells(4).Value
            End If
            Dim jrComparePrd As String = jrDataPrd(0) + jrDataPrd(1) 'Устанавливаем строку проверки дублирования для таблицы предметов
            For i = 0 To LVwParallel8.Items.Count - 1
                Dim ArComparePrd = LVwParallel8.Items(i).SubItems(0).Text + LVwParallel8.Items(i).SubItems(1).Text 'Записи ListView для проверки
                'Если запись содержится, то сообщаем об этом
                If jrComparePrd = ArComparePrd And Not AutoCreateFill Then
                    MsgBox("Данный предмет уже внесен в список отчета по параллели 8-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            'Передаем сформированный массив в новую строку списковой таблицы
            LVwParallel8.Items.Add(New ListViewItem(jrDataPrd))
        End If
    End Sub
#End Region
#Region "ПАРАЛЛЕЛЬ 9-ХЫХ КЛАССОВ"
    ''' <summary>
    ''' Same steps and rules as the grade 7 handler, against DGV_Klass09 and LVwParallel9.
    ''' </summary>
    Private Sub DGV_Klass09_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass09.MouseDoubleClick
        If DGV_Klass09.Rows.Count = 0 Then Return 'Если нет записей в таблицы учебн. и/или обеспеченности
        If Not ChkBoxJoinUchbPrdm.Checked Then 'Если таблицы обрабатываются отдельно
            Dim jrData(3) As String 'Новая строка для ListView
            If AutoCreateFill Then 'Если автозаполнение 
                jrData(0) = DGV_Klass09.Rows(RowGridSelect).Cells(1).Value 'Вид учебного пособия
                jrData(1) = DGV_Klass09.Rows(RowGridSelect).Cells(2).Value 'Название учебного пособия
                jrData(2) = DGV_Klass09.Rows(RowGridSelect).Cells(3).Value 'Автор учебного пособия
                jrData(3) = DGV_Klass09.Rows(RowGridSelect).Cells(4).Value
            ElseIf Not AutoCreateFill Then 'Если автозаполнение оключено
                jrData(0) = DGV_Klass09.CurrentRow.Cells(1).Value 'Вид учебного пособия
                jrData(1) = DGV_Klass09.CurrentRow.Cells(2).Value 'Название учебного пособия
                jrData(2) = DGV_Klass09.CurrentRow.Cells(3).Value 'Автор учебного пособия
                jrData(3) = DGV_Klass09.CurrentRow.Cells(4).Value
            End If
            Dim jrCompareUchb As String = jrData(0) + jrData(1) + jrData(2) 'Устанавливаем строку проверки дублирования для таблицы учебных комплексов
            For i = 0 To LVwParallel9.Items.Count - 1
                Dim ArCompareUchb = LVwParallel9.Items(i).SubItems(0).Text + LVwParallel9.Items(i).SubItems(1).Text + LVwParallel9.Items(i).SubItems(2).Text 'Записи ListView для проверки
                'Если запись содержится, то сообщаем об этом
                If jrCompareUchb = ArCompareUchb And Not AutoCreateFill Then
                    MsgBox("Данный учебник уже внесен в список отчета по параллели 9-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            'Передаем сформированный массив в новую строку списковой таблицы
            LVwParallel9.Items.Add(New ListViewItem(jrData))
        Else 'Если поля обрабатаываются совместно
            Dim jrDataPrd(3) As String 'Перменная массива предмета
            If AutoCreateFill Then 'Если автозаполнение 
                jrDataPrd(0) = DGV_Klass09.Rows(RowGridSelect).Cells(1).Value 'Вид учебного пособия
                jrDataPrd(1) = "" 'Название учебного пособия
                jrDataPrd(2) = DGV_Klass09.Rows(RowGridSelect).Cells(3).Value 'Автор учебного пособия
                jrDataPrd(3) = DGV_Klass09.Rows(RowGridSelect).Cells(4).Value
                'Обновляем массив 
                PrdmData(StrExlIdPrdmt, 0) = 9
                ' Same shortfall, floor and round-up rules as for grade 7, using the pupil count
                ' at PrlUchnkKlv(9) and recording 9 as the grade.
                Dim OstaltsCount9 As Integer = CInt(PrlUchnkKlv(9) - DGV_Klass09.Rows(RowGridSelect).Cells(4).Value)
                If OstaltsCount9 < 0 Then OstaltsCount9 = 0
                Dim NewCount9 As Integer = Math.Ceiling(CDec(DGV_Klass09.Rows(RowGridSelect).Cells(4).Value) * UpDwnNewPercent.Value / 100)
                PrdmData(StrExlIdPrdmt, 1) = OstaltsCount9 + NewCount9
                PrdmData(StrExlIdPrdmt, 2) = DGV_Klass09.Rows(RowGridSelect).Cells(7).Value
                StrExlIdPrdmt += 1
            ElseIf Not AutoCreateFill Then 'Если автозаполнение оключено
                jrDataPrd(0) = DGV_Klass09.CurrentRow.Cells(1).Value 'Вид учебного пособия
                jrDataPrd(1) = "" 'Название учебного пособия
                jrDataPrd(2) = DGV_Klass09.CurrentRow.Cells(3).Value 'Автор учебного пособия
                jrDataPrd(3) = DGV_Klass09.CurrentRow.Cells(4).Value
            End If
            Dim jrComparePrd As String = jrDataPrd(0) + jrDataPrd(1) 'Устанавливаем строку проверки дублирования для таблицы предметов
            For i = 0 To LVwParallel9.Items.Count - 1
                Dim ArComparePrd = LVwParallel9.Items(i).SubItems(0).Text + LVwParallel9.Items(i).SubItems(1).Text 'Записи ListView для проверки
                'Если запись содержится, то сообщаем об этом
                If jrComparePrd = ArComparePrd And Not AutoCreateFill Then
                    MsgBox("Данный предмет уже внесен в список отчета по параллели 9-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            'Передаем сформированный массив в новую строку списковой таблицы
            LVwParallel9.Items.Add(New ListViewItem(jrDataPrd))
        End If
    End Sub
#End Region
#Region "ПАРАЛЛЕЛЬ 10-ХЫХ КЛАССОВ"
    ''' <summary>
    ''' Same steps and rules as the grade 7 handler, against DGV_Klass10 and LVwParallel10.
    ''' </summary>
    Private Sub DGV_Klass10_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass10.MouseDoubleClick
        If DGV_Klass10.Rows.Count = 0 Then Return 'Если нет записей в таблицы учебн. и/или обеспеченности
        If Not ChkBoxJoinUchbPrdm.Checked Then 'Если таблицы обрабатываются отдельно
            Dim jrData(3) As String 'Новая строка для ListView
            If AutoCreateFill Then 'Если автозаполнение 
                jrData(0) = DGV_Klass10.Rows(RowGridSelect).Cells(1).Value 'Вид учебного пособия
                jrData(1) = DGV_Klass10.Rows(RowGridSelect).Cells(2).Value 'Название учебного пособия
                jrData(2) = DGV_Klass10.Rows(RowGridSelect).Cells(3).Value 'Автор учебного пособия
                jrData(3) = DGV_Klass10.Rows(RowGridSelect).Cells(4).Value
            ElseIf Not AutoCreateFill Then 'Если автозаполнение оключено
                jrData(0) = DGV_Klass10.CurrentRow.Cells(1).Value 'Вид учебного пособия
                jrData(1) = DGV_Klass10.CurrentRow.Cells(2).Value 'Название учебного пособия
                jrData(2) = DGV_Klass10.CurrentRow.Cells(3).Value 'Автор учебного пособия
                jrData(3) = DGV_Klass10.CurrentRow.Cells(4).Value
            End If
            Dim jrCompareUchb As String = jrData(0) + jrData(1) + jrData(2) 'Устанавливаем строку проверки дублирования для таблицы учебных комплексов
            For i = 0 To LVwParallel10.Items.Count - 1
                Dim ArCompareUchb = LVwParallel10.Items(i).SubItems(0).Text + LVwParallel10.Items(i).SubItems(1).Text + LVwParallel10.Items(i).SubItems(2).Text 'Записи ListView для проверки
                'Если запись содержится, то сообщаем об этом
                If jrCompareUchb = ArCompareUchb And Not AutoCreateFill Then
                    MsgBox("Данный учебник уже внесен в список отчета по параллели 10-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            'Передаем сформированный массив в новую строку списковой таблицы
            LVwParallel10.Items.Add(New ListViewItem(jrData))
        Else 'Если поля обрабатаываются совместно
            Dim jrDataPrd(3) As String 'Перменная массива предмета
            If AutoCreateFill Then 'Если автозаполнение 
                jrDataPrd(0) = DGV_Klass10.Rows(RowGridSelect).Cells(1).Value 'Вид учебного пособия
                jrDataPrd(1) = "" 'Название учебного пособия
                jrDataPrd(2) = DGV_Klass10.Rows(RowGridSelect).Cells(3).Value 'Автор учебного пособия
                jrDataPrd(3) = DGV_Klass10.Rows(RowGridSelect).Cells(4).Value
                'Обновляем массив 
                PrdmData(StrExlIdPrdmt, 0) = 10
                ' Same shortfall, floor and round-up rules as for grade 7, using the pupil count
                ' at PrlUchnkKlv(10) and recording 10 as the grade. This is the highest index read
                ' from PrlUchnkKlv.
                Dim OstaltsCount10 As Integer = CInt(PrlUchnkKlv(10) - DGV_Klass10.Rows(RowGridSelect).Cells(4).Value)
                If OstaltsCount10 < 0 Then OstaltsCount10 = 0
                Dim NewCount10 As Integer = Math.Ceiling(CDec(DGV_Klass10.Rows(RowGridSelect).Cells(4).Value) * UpDwnNewPercent.Value / 100)
                PrdmData(StrExlIdPrdmt, 1) = OstaltsCount10 + NewCount10
                PrdmData(StrExlIdPrdmt, 2) = DGV_Klass10.Rows(RowGridSelect).Cells(7).Value
                StrExlIdPrdmt += 1
            ElseIf Not AutoCreateFill Then 'Если автозаполнение оключено
                jrDataPrd(0) = DGV_Klass10.CurrentRow.Cells(1).Value 'Вид учебного пособия
                jrDataPrd(1) = "" 'Название учебного пособия
                jrDataPrd(2) = DGV_Klass10.CurrentRow.Cells(3).Value 'Автор учебного пособия
                jrDataPrd(3) = DGV_Klass10.CurrentRow.Cells(4).Value
            End If
            Dim jrComparePrd As String = jrDataPrd(0) + jrDataPrd(1) 'Устанавливаем строку проверки дублирования для таблицы предметов
            For i = 0 To LVwParallel10.Items.Count - 1
                Dim ArComparePrd = LVwParallel10.Items(i).SubItems(0).Text + LVwParallel10.Items(i).SubItems(1).Text 'Записи ListView для проверки
                'Если запись содержится, то сообщаем об этом
                If jrComparePrd = ArComparePrd And Not AutoCreateFill Then
                    MsgBox("Данный предмет уже внесен в список отчета по параллели 10-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            'Передаем сформированный массив в новую строку списковой таблицы
            LVwParallel10.Items.Add(New ListViewItem(jrDataPrd))
        End If
    End Sub
#End Region
End Class
