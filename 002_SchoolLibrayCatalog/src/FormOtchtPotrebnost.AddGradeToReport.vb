' Builds a combined textbook-need report one parallel (grade 0 to 12) at a time. OtchetAddBook
' reads the list view chosen by vParallelPotrebSelect and appends blocks to LVwParllAll: a header,
' one row per item of that list, a total row and a blank separator. It mirrors the same cells into
' the shared array StrExlInfoParll at the form-level row cursor StrExlIdParll. The cursor persists
' between calls, so each block lands after the previous one and the order of calls fixes the order
' of blocks. IdRowPool9Parll and IdRowPool4Parll flag the header, separator and total rows of the
' array. Once a parallel is added, BlockParll stops it from being added again.
Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

#Region "ОТЧЕТ 'ПОТРЕБНОСТЬ В УЧЕБНИКАХ'"
    'ИНФОРМАЦИЯ из ПОТРЕБНОСТИ - в ПАРАЛЛЕЛИ ПО КЛАССНО СЕЛЕКТОР 
    ' в информацию по параллели - значения "Инф по ВСЕМ классам"
    Private Sub OtchetAddBook()

        ' Each Case handles one parallel number from 0 to 12, with its own list view LVwParallelN,
        ' its own count PrlUchnkKlv(N) and its own flag BlockParll(N). A value outside 0 to 12
        ' matches no Case, and the method returns without changing anything.
        Select Case vParallelPotrebSelect 'Проверка выбранной параллели

            ' Preparatory parallel. Every later Case repeats these steps and differs only in the
            ' list view, the index into PrlUchnkKlv and BlockParll, the captions, and the value
            ' written to the separator flag.
            Case 0
                ' The guard is checked before anything else, so an already added parallel is
                ' refused even if its list view has changed since. Nothing is written to either
                ' table on this path.
                If BlockParll(0) Then
                    MsgBox("Сведения об учебниках для подготовительных классов уже переданы на вкладку сводной информации." &
                              vbNewLine & "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" &
                              vbNewLine & "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", vbInformation, "Школьная БИБЛИОТЕКА")
                    ' Exit Select skips both the empty-list check and the building below.
                    ' StrExlIdParll, LVwParllAll and StrExlInfoParll stay exactly as they were.
                    Exit Select
                End If

                ' And does not short-circuit, so both operands are evaluated. The block is skipped
                ' only when the list is empty and AutoCreateFill is False. With AutoCreateFill
                ' True, an empty list still yields a header, a total row of zeros and the
                ' separator rows.
                If LVwParallel0.Items.Count = 0 And AutoCreateFill = False Then 'ПАРАЛЛЕЛЬ пустая, т.е начальные условия

                    ' On this path neither BlockParll(0) nor the cursor changes, so the user can
                    ' fill the list and call again.
                    MsgBox("Подготовительные классы: Для передачи данных в шаблон отчета необходимо выбрать учебники на данной параллели." & vbNewLine & "Информация по подготовительным классам в отчет не добавлена.", vbInformation, "Школьная БИБЛИОТЕКА")

                Else
                    ' The radio button turns green before any row is written, which marks the
                    ' parallel as sent in the selector.
                    RBttKlassSelect0.BackColor = Color.LightGreen

                    ' The accumulators for the total row start at zero for each call: raw stock,
                    ' the repeated pupil count, clamped shortfalls, reserves and needs.
                    Dim SumRP As Integer = 0
                    Dim KolInDb As Integer
                    Dim Bd0ExlEndStr As Integer
                    Dim SumRP_Utc As Integer
                    Dim PrlPrcnt As Integer
                    Dim NeedOnPrnt_All As Integer

                    Dim i As Integer
                    Dim j As Integer
                    Dim StrIdParll As Integer

                    ' This is the number of rows in the source list, used as column 4 of the total
                    ' row. Every data row puts 1 in that column, so the value equals that column's
                    ' sum.
                    Bd0ExlEndStr = LVwParallel0.Items.Count 'Номер строки листа Excel заполнение для параллели
                    StrIdParll = StrExlIdParll 'Номер строки листа Excel для учеников на параллели

                    'Номера шапки таблицы (заливка строк, значения должны быть уникальны)
                    i = LVwParllAll.Items.Count
                    ' The index equals the current count, so the header is appended at the end of
                    ' the combined list. The same caption goes into column 0 of the array row at
                    ' the cursor; the other columns of that row are not touched here.
                    LVwParllAll.Items.Insert(i, "ПАРАЛЛЕЛЬ ПОДГОТОВИТЕЛЬНЫХ КЛАССОВ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ПАРАЛЛЕЛЬ ПОДГОТОВИТЕЛЬНЫХ КЛАССОВ"
                    ' The header row of the array is flagged 1 in IdRowPool9Parll. The row that
                    ' follows each separator is flagged 1 as well, further down.
                    IdRowPool9Parll(StrExlIdParll) = 1
                    ' The cursor moves to the first data row. The next line saves that position,
                    ' so j minus StrIdParll gives a zero-based index into LVwParallel0.
                    StrExlIdParll += 1

                    StrIdParll = StrExlIdParll

                    ' The bounds are evaluated once on entry, so StrExlIdParll growing inside the
                    ' loop does not extend it. Example: a cursor of 5 and 3 source rows give j =
                    ' 5, 6, 7. These read source rows 0, 1, 2, write array rows 5, 6, 7, and leave
                    ' the cursor at 8 for the total. With 0 rows the start exceeds the end and the
                    ' body never runs.
                    For j = StrExlIdParll To StrExlIdParll + LVwParallel0.Items.Count - 1 Step 1
                        i = LVwParllAll.Items.Count
                        ' Column 0 of every data row holds the parallel number itself, here "0",
                        ' not a running row number.
                        LVwParllAll.Items.Insert(i, CStr(vParallelPotrebSelect))
                        StrExlInfoParll(StrExlIdParll, 0) = CStr(vParallelPotrebSelect)
                        ' Column 1 repeats the parallel-wide count PrlUchnkKlv(0) on every row,
                        ' and column 6 repeats it again further down.
                        LVwParllAll.Items(i).SubItems.Add(PrlUchnkKlv(0))
                        StrExlInfoParll(StrExlIdParll, 1) = CStr(PrlUchnkKlv(0))
                        ' Source sub-items 0, 1 and 3 go to columns 2, 3 and 5. Source sub-item 2
                        ' is not carried into the report.
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel0.Items(j - StrIdParll).SubItems(0))
                        StrExlInfoParll(StrExlIdParll, 2) = LVwParallel0.Items(j - StrIdParll).SubItems(0).Text
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel0.Items(j - StrIdParll).SubItems(1))
                        StrExlInfoParll(StrExlIdParll, 3) = LVwParallel0.Items(j - StrIdParll).SubItems(1).Text
                        ' Because this constant 1 is on every row, the total row can put the plain
                        ' row count in column 4.
                        LVwParllAll.Items(i).SubItems.Add("1") 'Кол-во экз. у уч-ка
                        StrExlInfoParll(StrExlIdParll, 4) = "1"
                        ' The same source text is parsed three more times below: for the
                        ' shortfall, the reserve and the stock sum. Non-numeric text makes CDbl or
                        ' CDec throw, and the rows already inserted for this parallel stay in both
                        ' tables.
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel0.Items(j - StrIdParll).SubItems(3))
                        StrExlInfoParll(StrExlIdParll, 5) = LVwParallel0.Items(j - StrIdParll).SubItems(3).Text
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(0)))
                        StrExlInfoParll(StrExlIdParll, 6) = CStr(PrlUchnkKlv(0))
                        ' The shortfall is the count minus the stock, computed as Double and
                        ' converted to Integer on assignment. Example: a count of 25 with stock 18
                        ' gives 7. Stock 30 gives -5, which the next line clamps to 0.
                        Dim UchnkKlv As Integer = PrlUchnkKlv(0) - CDbl(LVwParallel0.Items(j - StrIdParll).SubItems(3).Text)
                        ' The clamp keeps surplus stock from lowering the need or the totals. From
                        ' here on UchnkKlv is 0 or more.
                        If UchnkKlv < 0 Then UchnkKlv = 0
                        LVwParllAll.Items(i).SubItems.Add(CStr(UchnkKlv))
                        StrExlInfoParll(StrExlIdParll, 7) = CStr(UchnkKlv)
                        ' Reserve is stock times the percent from UpDwnNewPercent divided by 100,
                        ' rounded up. It is read when the grade is added, so a later change to the
                        ' percent does not touch rows already added. Examples: stock 18 at 10
                        ' percent gives 1.8, so 2; stock 0 gives 0. The product is taken in
                        ' Decimal before dividing, so a whole result stays whole: stock 7 at 100
                        ' percent gives exactly 7.
                        Dim KolOtddtsPrcnt As Integer = Math.Ceiling(CDec(LVwParallel0.Items(j - StrIdParll).SubItems(3).Text) * UpDwnNewPercent.Value / 100)
                        ' Column 8 gets the rounded-up reserve, which is also summed into PrlPrcnt
                        ' for the total row.
                        LVwParllAll.Items(i).SubItems.Add(CStr(KolOtddtsPrcnt)) 'Выделение класто с последующим выдаванием
                        StrExlInfoParll(StrExlIdParll, 8) = CStr(KolOtddtsPrcnt)
                        ' The row's need: a shortfall of 7 plus a reserve of 2 gives 9 in the
                        ' first branch. With a shortfall of 0 the else branch gives the reserve
                        ' alone. The first branch would give the same, because the shortfall
                        ' cannot be negative here.
                        Dim NeedOnPrnt As Integer
                        If UchnkKlv > 0 Then
                            NeedOnPrnt = UchnkKlv + KolOtddtsPrcnt 'Читатели из учебного класса + последуюище классы 
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt))
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        Else
                            NeedOnPrnt = KolOtddtsPrcnt
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt)) 'Потребность
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        End If

                        ' SumRP adds the raw stock, not the clamped figure, so it can exceed the
                        ' count times the row count when some rows hold surplus.
                        SumRP += CDbl(LVwParallel0.Items(j - StrIdParll).SubItems(3).Text)
                        ' SubItems(6) of the new item is column 6, because sub-item 0 is the item
                        ' text. That column holds PrlUchnkKlv(0) again, so KolInDb ends as the
                        ' count times the rows: 25 × 3 = 75.
                        KolInDb += CDbl(LVwParllAll.Items(i).SubItems(6).Text)

                        ' Each row's need is its shortfall plus its reserve. So after the loop
                        ' NeedOnPrnt_All always equals SumRP_Utc plus PrlPrcnt.
                        SumRP_Utc += UchnkKlv
                        PrlPrcnt += KolOtddtsPrcnt
                        NeedOnPrnt_All += NeedOnPrnt

                        ' The cursor advances one array row per source row, and the list view
                        ' gains exactly one item per pass.
                        StrExlIdParll += 1
                    Next

                    ' The total row goes right after the last data row, at the array index the
                    ' loop left in StrExlIdParll.
                    i = LVwParllAll.Items.Count
                    LVwParllAll.Items.Insert(i, "ИТОГО по 0-м КЛАССАМ:  ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ИТОГО по 0-ым КЛАССАМ:  "
                    ' The list view's total shows PrlUchnkKlv(0) in column 1, while the array's
                    ' column 1 is set to an empty string on the next line.
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(0)))
                    StrExlInfoParll(StrExlIdParll, 1) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 2) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 3) = ""
                    ' Worked totals for three rows with a count of 25, stocks 18, 30 and 10, and a
                    ' 10 percent reserve. Column 4 is 3 and column 5 is 58. Column 6 is 75. The
                    ' shortfalls 7, 0 and 15 give 22, the reserves 2, 3 and 1 give 6, and the
                    ' needs 9, 3 and 16 give 28.
                    LVwParllAll.Items(i).SubItems.Add(CStr(Bd0ExlEndStr)) 'Итого №1 Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 4) = CStr(Bd0ExlEndStr)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP))
                    StrExlInfoParll(StrExlIdParll, 5) = CStr(SumRP)  'Итого №2 Кол-во уч.
                    LVwParllAll.Items(i).SubItems.Add(CStr(KolInDb))  'Итого №3 Кол-во уч.из библ.
                    StrExlInfoParll(StrExlIdParll, 6) = CStr(KolInDb)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP_Utc))
                    StrExlInfoParll(StrExlIdParll, 7) = CStr(SumRP_Utc)
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlPrcnt))    'К продвижению
                    StrExlInfoParll(StrExlIdParll, 8) = CStr(PrlPrcnt)
                    LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt_All))  'Итого №3 Потребность на параллель
                    StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt_All)
                    ' The total row is flagged in IdRowPool4Parll, which is separate from the
                    ' header and separator flags in IdRowPool9Parll.
                    IdRowPool4Parll(StrExlIdParll) = 1

                    ' After the total the cursor steps past two more array rows. The first gets
                    ' this parallel's separator value, 0 here, and the second gets 1; neither gets
                    ' text in StrExlInfoParll. The next parallel's header starts on the row after
                    ' them.
                    StrExlIdParll += 1 'Пустая строка между параллелями
                    ' Only one blank item is added to the list view. It goes at i + 1, which is
                    ' the end, because i is the total just appended. The array advances one row
                    ' more per block than the list view does.
                    LVwParllAll.Items.Insert(i + 1, "")
                    IdRowPool9Parll(StrExlIdParll) = 0
                    StrExlIdParll += 1
                    IdRowPool9Parll(StrExlIdParll) = 1
                    StrExlIdParll += 1

                    ' After a successful add the selector switches to the all-classes option.
                    RBttKlassSelectAll.Checked = True
                    ' Once set, any later call with vParallelPotrebSelect = 0 stops at the guard
                    ' at the top of this Case.
                    BlockParll(0) = True
                    ' Disabling the group box also disables the controls inside it.
                    GrBoxSet.Enabled = False
                End If

            ' First grades: the same sequence as Case 0, reading LVwParallel1 and PrlUchnkKlv(1)
            ' and guarded by BlockParll(1).
            Case 1
                ' When BlockParll(1) is already set, the message names the reset control on the
                ' all-classes tab and nothing is written.
                If BlockParll(1) Then
                    MsgBox("Сведения об учебниках для 1-х классов уже переданы на вкладку сводной информации." &
                              vbNewLine & "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" &
                              vbNewLine & "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", vbInformation, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If

                ' An empty LVwParallel1 with AutoCreateFill False ends here with a message.
                ' BlockParll(1) stays False, so the add can be retried.
                If LVwParallel1.Items.Count = 0 And AutoCreateFill = False Then 'ПАРАЛЛЕЛЬ пустая, т.е начальные условия

                    MsgBox("1-е классы: Для передачи данных в шаблон отчета необходимо выбрать учебники на данной параллели." & vbNewLine & "Информация по 1-м классам в отчет не добавлена.", vbInformation, "Школьная БИБЛИОТЕКА")

                Else
                    ' The first-grade radio button is painted before the tables are touched.
                    RBttKlassSelect1.BackColor = Color.LightGreen

                    Dim SumRP As Integer = 0   'Регистр. потр-ть всей парал. на 1 клплассах
                    Dim KolInDb As Integer 'Кол-во имеющейся литературы на всей параллели 1-их классоров
                    Dim Bd0ExlEndStr As Integer 'Номер строки листа Excel заполнение для параллели
                    Dim SumRP_Utc As Integer
                    Dim PrlPrcnt As Integer
                    Dim NeedOnPrnt_All As Integer

                    Dim i As Integer
                    Dim j As Integer
                    Dim StrIdParll As Integer 'Номер строки листа Excel для учеников на параллели

                    ' The row count is captured before the header is written and becomes column 4
                    ' of the total row.
                    Bd0ExlEndStr = LVwParallel1.Items.Count 'Номер строки листа Excel заполнение для параллели

                    'Номера шапки таблицы (заливка строк, значения должны быть уникальны)
                    i = LVwParllAll.Items.Count
                    ' The header caption is appended to the end of LVwParllAll and copied into
                    ' column 0 of the array row at the cursor.
                    LVwParllAll.Items.Insert(i, "ПАРАЛЛЕЛЬ 1-х КЛАССОВ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ПАРАЛЛЕЛЬ 1-х КЛАССОВ"
                    ' The header's array row is flagged 1, the same flag used for the row after
                    ' each separator.
                    IdRowPool9Parll(StrExlIdParll) = 1

                    ' In this Case StrIdParll is set only after the cursor has moved past the
                    ' header. That is the value the loop's offset j minus StrIdParll needs.
                    StrExlIdParll += 1
                    StrIdParll = StrExlIdParll

                    ' Example: a header written at array row 20 moves the cursor to 21. With 2
                    ' source rows, j runs 21 and 22, reading LVwParallel1 rows 0 and 1, and the
                    ' total lands on row 23.
                    For j = StrExlIdParll To StrExlIdParll + LVwParallel1.Items.Count - 1 Step 1
                        i = LVwParllAll.Items.Count
                        ' Column 0 is the selected parallel number as text, here "1".
                        LVwParllAll.Items.Insert(i, CStr(vParallelPotrebSelect))
                        StrExlInfoParll(StrExlIdParll, 0) = CStr(vParallelPotrebSelect)
                        ' The parallel-wide count fills column 1 here and column 6 below on every
                        ' data row.
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(1)))
                        StrExlInfoParll(StrExlIdParll, 1) = CStr(PrlUchnkKlv(1))
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel1.Items(j - StrIdParll).SubItems(0)) 'Читательский билет
                        StrExlInfoParll(StrExlIdParll, 2) = LVwParallel1.Items(j - StrIdParll).SubItems(0).Text
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel1.Items(j - StrIdParll).SubItems(1)) 'ФИО
                        StrExlInfoParll(StrExlIdParll, 3) = LVwParallel1.Items(j - StrIdParll).SubItems(1).Text
                        ' The constant 1 per row makes the total's column 4 equal the row count.
                        LVwParllAll.Items(i).SubItems.Add("1") 'Кол-во экз. учебника у уч-ка
                        StrExlInfoParll(StrExlIdParll, 4) = "1"
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel1.Items(j - StrIdParll).SubItems(3)) 'Осталось учебников в классах
                        StrExlInfoParll(StrExlIdParll, 5) = LVwParallel1.Items(j - StrIdParll).SubItems(3).Text
                        ' This copy of PrlUchnkKlv(1) in column 6 is what KolInDb reads back from
                        ' the list item after the row is built.
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(1)))
                        StrExlInfoParll(StrExlIdParll, 6) = CStr(PrlUchnkKlv(1))
                        ' Example with PrlUchnkKlv(1) = 28: stock 20 gives a shortfall of 8 and
                        ' stock 28 gives 0. Stock 31 gives -3, which is clamped to 0 on the next
                        ' line.
                        Dim UchnkKlv As Integer = PrlUchnkKlv(1) - CDbl(LVwParallel1.Items(j - StrIdParll).SubItems(3).Text)
                        If UchnkKlv < 0 Then UchnkKlv = 0

                        LVwParllAll.Items(i).SubItems.Add(CStr(UchnkKlv)) 'Кол-во учеников в параллели
                        StrExlInfoParll(StrExlIdParll, 7) = CStr(UchnkKlv)
                        ' This uses the same rounded-up reserve as the preparatory parallel, with
                        ' UpDwnNewPercent read for every row. At 15 percent, stock 20 gives
                        ' exactly 3 and stock 28 gives 4.2, rounded up to 5.
                        Dim KolOtddtsPrcnt As Integer = Math.Ceiling(CDec(LVwParallel1.Items(j - StrIdParll).SubItems(3).Text) * UpDwnNewPercent.Value / 100)
                        LVwParllAll.Items(i).SubItems.Add(CStr(KolOtddtsPrcnt)) 'Выделение класто с последующим выдаванием
                        StrExlInfoParll(StrExlIdParll, 8) = CStr(KolOtddtsPrcnt)
                        Dim NeedOnPrnt As Integer
                        ' With those figures, the first row needs 8 + 3 = 11. The second has no
                        ' shortfall and takes the else branch, needing only its reserve of 5.
                        If UchnkKlv > 0 Then
                            NeedOnPrnt = UchnkKlv + KolOtddtsPrcnt 'Читатели из учебного класса + последуюище классы 
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt))
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        Else
                            NeedOnPrnt = KolOtddtsPrcnt
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt)) 'Потребность
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        End If

                        ' The raw stock is summed, including any surplus that the shortfall clamp
                        ' ignored.
                        SumRP += CDbl(LVwParallel1.Items(j - StrIdParll).SubItems(3).Text)
                        ' Column 6 of the new item is PrlUchnkKlv(1), so two rows give KolInDb = 2
                        ' × 28 = 56.
                        KolInDb += CDbl(LVwParllAll.Items(i).SubItems(6).Text)

                        SumRP_Utc += UchnkKlv
                        PrlPrcnt += KolOtddtsPrcnt
                        NeedOnPrnt_All += NeedOnPrnt

                        ' Each pass moves the cursor one row, keeping the array index in step with
                        ' j.
                        StrExlIdParll += 1
                    Next

                    i = LVwParllAll.Items.Count
                    ' With the two rows above, the first-grade total reads: count 2, stock 48,
                    ' column 6 56, shortfall 8, reserve 8, need 16. That is 8 + 8, as the per-row
                    ' identity requires.
                    LVwParllAll.Items.Insert(i, "ИТОГО по 1-м КЛАССАМ:  ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ИТОГО по 1-м КЛАССАМ:  "
                    ' Here too the list view shows the count in column 1 while the array cell for
                    ' column 1 is set to an empty string.
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(1)))
                    StrExlInfoParll(StrExlIdParll, 1) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 2) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 3) = ""
                    LVwParllAll.Items(i).SubItems.Add(CStr(Bd0ExlEndStr)) 'Итого №1 Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 4) = CStr(Bd0ExlEndStr)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP)) 'Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 5) = CStr(SumRP)  'Итого №2 Кол-во уч.
                    LVwParllAll.Items(i).SubItems.Add(CStr(KolInDb))  'Итого №3 Кол-во уч.из библ.
                    StrExlInfoParll(StrExlIdParll, 6) = CStr(KolInDb)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP_Utc))
                    StrExlInfoParll(StrExlIdParll, 7) = CStr(SumRP_Utc)
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlPrcnt))    'К продвижению
                    StrExlInfoParll(StrExlIdParll, 8) = CStr(PrlPrcnt)
                    LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt_All))  'Итого №3 Потребность на параллель
                    StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt_All)
                    ' The total row's flag sits at the same array index as the total's text in
                    ' StrExlInfoParll.
                    IdRowPool4Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1 'Пустая строка между параллелями
                    ' The single blank list item is appended after the total. The array skips two
                    ' rows for the same gap.
                    LVwParllAll.Items.Insert(i + 1, "")
                    ' The separator row of this parallel is marked 102 in IdRowPool9Parll, a value
                    ' that no other Case writes. The row after it is marked 1, like a header row.
                    IdRowPool9Parll(StrExlIdParll) = 102
                    StrExlIdParll += 1
                    IdRowPool9Parll(StrExlIdParll) = 1
                    StrExlIdParll += 1

                    ' The selector moves to the all-classes option, and the group box is disabled
                    ' two lines later.
                    RBttKlassSelectAll.Checked = True
                    ' The first grades cannot be added again while this flag stays True.
                    BlockParll(1) = True
                    GrBoxSet.Enabled = False
                End If

            ' Second grades: LVwParallel2 and PrlUchnkKlv(2), guarded by BlockParll(2).
            Case 2
                ' A repeated request for the second grades shows the reset hint and leaves every
                ' table and the cursor untouched.
                If BlockParll(2) Then
                    MsgBox("Сведения об учебниках для 2-х классов уже переданы на вкладку сводной информации." &
                              vbNewLine & "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" &
                              vbNewLine & "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", vbInformation, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If

                ' An empty second-grade list is accepted only when AutoCreateFill is True.
                ' Otherwise the user is asked to pick textbooks first.
                If LVwParallel2.Items.Count = 0 And AutoCreateFill = False Then 'ПАРАЛЛЕЛЬ пустая, т.е начальные условия

                    MsgBox("2-е классы: Для передачи данных в шаблон отчета необходимо выбрать учебники на данной параллели." & vbNewLine & "Информация по 2-м классам в отчет не добавлена.", vbInformation, "Школьная БИБЛИОТЕКА")

                Else
                    ' The green radio button for the second grades signals that this block has
                    ' been sent.
                    RBttKlassSelect2.BackColor = Color.LightGreen
                    Dim SumRP As Integer = 0
                    Dim KolInDb As Integer
                    Dim Bd0ExlEndStr As Integer
                    Dim SumRP_Utc As Integer
                    Dim PrlPrcnt As Integer
                    Dim NeedOnPrnt_All As Integer

                    Dim i As Integer
                    Dim j As Integer
                    Dim StrIdParll As Integer

                    ' The row count of LVwParallel2 is taken before anything is inserted. It is
                    ' shown as column 4 of the total.
                    Bd0ExlEndStr = LVwParallel2.Items.Count 'Номер строки листа Excel заполнение для параллели
                    ' StrIdParll is assigned here and again after the header. Only the second
                    ' value is used by the loop.
                    StrIdParll = StrExlIdParll 'Номер строки листа Excel для учеников на параллели

                    'Номера шапки таблицы (заливка строк, значения должны быть уникальны)
                    i = LVwParllAll.Items.Count
                    ' The header goes to the end of LVwParllAll and to column 0 of the array row
                    ' at the cursor.
                    LVwParllAll.Items.Insert(i, "ПАРАЛЛЕЛЬ 2-х КЛАССОВ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ПАРАЛЛЕЛЬ 2-х КЛАССОВ"
                    IdRowPool9Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1
                    ' The saved position is the first data row, so source row 0 maps to array row
                    ' StrIdParll.
                    StrIdParll = StrExlIdParll

                    ' Example for a two-row list: a cursor of 40 after the header gives j = 40 and
                    ' 41, reading LVwParallel2 rows 0 and 1. The total goes to array row 42.
                    For j = StrExlIdParll To StrExlIdParll + LVwParallel2.Items.Count - 1 Step 1
                        i = LVwParllAll.Items.Count
                        ' Column 0 holds "2" on each of these data rows.
                        LVwParllAll.Items.Insert(i, CStr(vParallelPotrebSelect))
                        StrExlInfoParll(StrExlIdParll, 0) = CStr(vParallelPotrebSelect)
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(2)))
                        StrExlInfoParll(StrExlIdParll, 1) = CStr(PrlUchnkKlv(2))
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel2.Items(j - StrIdParll).SubItems(0)) 'Читательский билет
                        StrExlInfoParll(StrExlIdParll, 2) = LVwParallel2.Items(j - StrIdParll).SubItems(0).Text
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel2.Items(j - StrIdParll).SubItems(1)) 'ФИО
                        StrExlInfoParll(StrExlIdParll, 3) = LVwParallel2.Items(j - StrIdParll).SubItems(1).Text
                        LVwParllAll.Items(i).SubItems.Add("1") 'Кол-во экз. учебника у уч-ка
                        StrExlInfoParll(StrExlIdParll, 4) = "1"
                        ' The stock text is stored as-is in both tables. It is parsed only for the
                        ' shortfall, the reserve and the sums.
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel2.Items(j - StrIdParll).SubItems(3)) 'Осталось учебников в классах
                        StrExlInfoParll(StrExlIdParll, 5) = LVwParallel2.Items(j - StrIdParll).SubItems(3).Text
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(2)))
                        StrExlInfoParll(StrExlIdParll, 6) = CStr(PrlUchnkKlv(2))
                        ' Example with PrlUchnkKlv(2) = 30: stock 30 gives a shortfall of 0, and
                        ' stock 12 gives 18.
                        Dim UchnkKlv As Integer = PrlUchnkKlv(2) - CDbl(LVwParallel2.Items(j - StrIdParll).SubItems(3).Text) 'Кол-во учеников в параллели
                        If UchnkKlv < 0 Then UchnkKlv = 0

                        LVwParllAll.Items(i).SubItems.Add(CStr(UchnkKlv))
                        StrExlInfoParll(StrExlIdParll, 7) = CStr(UchnkKlv)
                        ' At 20 percent, stock 12 gives 2.4, rounded up to 3, and stock 30 gives
                        ' exactly 6.
                        Dim KolOtddtsPrcnt As Integer = Math.Ceiling(CDec(LVwParallel2.Items(j - StrIdParll).SubItems(3).Text) * UpDwnNewPercent.Value / 100)
                        LVwParllAll.Items(i).SubItems.Add(CStr(KolOtddtsPrcnt)) 'Выделение класто с последующим выдаванием
                        StrExlInfoParll(StrExlIdParll, 8) = CStr(KolOtddtsPrcnt)
                        Dim NeedOnPrnt As Integer
                        ' Continuing the example, the first row needs only its reserve of 6,
                        ' through the else branch. The second needs 18 + 3 = 21.
                        If UchnkKlv > 0 Then
                            NeedOnPrnt = UchnkKlv + KolOtddtsPrcnt 'Читатели из учебного класса + последуюище классы 
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt))
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        Else
                            NeedOnPrnt = KolOtddtsPrcnt
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt)) 'Потребность
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        End If

                        ' SumRP collects the unclamped stock, 30 + 12 = 42 in this example.
                        SumRP += CDbl(LVwParallel2.Items(j - StrIdParll).SubItems(3).Text)
                        ' KolInDb adds column 6 of the new item, PrlUchnkKlv(2), on each pass: 2 ×
                        ' 30 = 60.
                        KolInDb += CDbl(LVwParllAll.Items(i).SubItems(6).Text)

                        SumRP_Utc += UchnkKlv
                        PrlPrcnt += KolOtddtsPrcnt
                        ' The three running sums stay consistent: the need sum always equals the
                        ' shortfall sum plus the reserve sum.
                        NeedOnPrnt_All += NeedOnPrnt

                        StrExlIdParll += 1
                    Next

                    i = LVwParllAll.Items.Count
                    ' Totals for the two-row example: count 2, stock 42, column 6 60, shortfall
                    ' 18, reserve 9, need 27.
                    LVwParllAll.Items.Insert(i, "ИТОГО по 2-м КЛАССАМ:  ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ИТОГО по 2-м КЛАССАМ:  "
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(2)))
                    StrExlInfoParll(StrExlIdParll, 1) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 2) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 3) = ""
                    ' Column 4 of the total is the source row count, matching the sum of the 1s in
                    ' the data rows.
                    LVwParllAll.Items(i).SubItems.Add(CStr(Bd0ExlEndStr)) 'Итого №1 Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 4) = CStr(Bd0ExlEndStr)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP)) 'Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 5) = CStr(SumRP)  'Итого №2 Кол-во уч.
                    LVwParllAll.Items(i).SubItems.Add(CStr(KolInDb))  'Итого №3 Кол-во уч.из библ.
                    StrExlInfoParll(StrExlIdParll, 6) = CStr(KolInDb)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP_Utc))
                    StrExlInfoParll(StrExlIdParll, 7) = CStr(SumRP_Utc)
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlPrcnt))    'К продвижению
                    StrExlInfoParll(StrExlIdParll, 8) = CStr(PrlPrcnt)
                    LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt_All))  'Итого №3 Потребность на параллель
                    StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt_All)
                    ' The total row of the second grades is flagged in IdRowPool4Parll.
                    IdRowPool4Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1 'Пустая строка между параллелями
                    ' This blank list item is appended directly after the second-grade total.
                    LVwParllAll.Items.Insert(i + 1, "")
                    ' The separator row of the second grades is marked 103, and the row after it
                    ' is marked 1 on the next lines.
                    IdRowPool9Parll(StrExlIdParll) = 103
                    StrExlIdParll += 1
                    IdRowPool9Parll(StrExlIdParll) = 1
                    StrExlIdParll += 1

                    ' Control returns to the all-classes view once the block has been appended.
                    RBttKlassSelectAll.Checked = True
                    ' Later calls for parallel 2 stop at the guard while this stays True.
                    BlockParll(2) = True
                    GrBoxSet.Enabled = False
                End If

            ' Third grades: LVwParallel3, PrlUchnkKlv(3) and BlockParll(3).
            Case 3
                ' An already added third-grade block cannot be appended a second time, so the
                ' totals are never doubled by repeated clicks.
                If BlockParll(3) Then
                    MsgBox("Сведения об учебниках для 3-х классов уже переданы на вкладку сводной информации." &
                              vbNewLine & "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" &
                              vbNewLine & "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", vbInformation, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If

                ' Both conditions are evaluated. A non-empty list, or AutoCreateFill True, leads
                ' to the build below.
                If LVwParallel3.Items.Count = 0 And AutoCreateFill = False Then 'ПАРАЛЛЕЛЬ пустая, т.е начальные условия

                    MsgBox("3-е классы: Для передачи данных в шаблон отчета необходимо выбрать учебники на данной параллели." & vbNewLine & "Информация по 3-м классам в отчет не добавлена.", vbInformation, "Школьная БИБЛИОТЕКА")

                Else
                    ' The third-grade radio button is coloured before any insert.
                    RBttKlassSelect3.BackColor = Color.LightGreen
                    Dim SumRP As Integer = 0
                    Dim KolInDb As Integer
                    Dim Bd0ExlEndStr As Integer
                    Dim SumRP_Utc As Integer
                    Dim PrlPrcnt As Integer
                    Dim NeedOnPrnt_All As Integer

                    Dim i As Integer
                    Dim j As Integer
                    Dim StrIdParll As Integer

                    ' The number of source rows is fixed here and does not change during the loop.
                    Bd0ExlEndStr = LVwParallel3.Items.Count 'Номер строки листа Excel заполнение для параллели
                    StrIdParll = StrExlIdParll 'Номер строки листа Excel для учеников на параллели

                    'Номера шапки таблицы (заливка строк, значения должны быть уникальны)
                    i = LVwParllAll.Items.Count
                    ' The header caption is written to the end of the combined list and to the
                    ' array at the current cursor.
                    LVwParllAll.Items.Insert(i, "ПАРАЛЛЕЛЬ 3-х КЛАССОВ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ПАРАЛЛЕЛЬ 3-х КЛАССОВ"
                    IdRowPool9Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1
                    ' After this assignment, j minus StrIdParll runs from 0 up to the source count
                    ' minus 1.
                    StrIdParll = StrExlIdParll

                    ' The loop runs once per LVwParallel3 row, in list order, so the report keeps
                    ' the source order of the textbooks.
                    For j = StrExlIdParll To StrExlIdParll + LVwParallel3.Items.Count - 1 Step 1
                        i = LVwParllAll.Items.Count
                        ' Every data row of this block carries "3" in column 0.
                        LVwParllAll.Items.Insert(i, CStr(vParallelPotrebSelect))
                        StrExlInfoParll(StrExlIdParll, 0) = CStr(vParallelPotrebSelect)
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(3)))
                        StrExlInfoParll(StrExlIdParll, 1) = CStr(PrlUchnkKlv(3))
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel3.Items(j - StrIdParll).SubItems(0)) 'Читательский билет
                        StrExlInfoParll(StrExlIdParll, 2) = LVwParallel3.Items(j - StrIdParll).SubItems(0).Text
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel3.Items(j - StrIdParll).SubItems(1)) 'ФИО
                        StrExlInfoParll(StrExlIdParll, 3) = LVwParallel3.Items(j - StrIdParll).SubItems(1).Text
                        LVwParllAll.Items(i).SubItems.Add("1") 'Кол-во экз. учебника у уч-ка
                        StrExlInfoParll(StrExlIdParll, 4) = "1"
                        ' Column 5 receives source sub-item 3, the value that every later
                        ' calculation on this row reads.
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel3.Items(j - StrIdParll).SubItems(3)) 'Осталось учебников в классах
                        StrExlInfoParll(StrExlIdParll, 5) = LVwParallel3.Items(j - StrIdParll).SubItems(3).Text
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(3)))
                        StrExlInfoParll(StrExlIdParll, 6) = CStr(PrlUchnkKlv(3))
                        ' Example with PrlUchnkKlv(3) = 27: a stock of 0 gives a full shortfall of
                        ' 27, and a stock of 27 gives 0.
                        Dim UchnkKlv As Integer = PrlUchnkKlv(3) - CDbl(LVwParallel3.Items(j - StrIdParll).SubItems(3).Text) 'Кол-во учеников в параллели
                        If UchnkKlv < 0 Then UchnkKlv = 0

                        LVwParllAll.Items(i).SubItems.Add(CStr(UchnkKlv))
                        StrExlInfoParll(StrExlIdParll, 7) = CStr(UchnkKlv)
                        ' A stock of 0 gives a reserve of 0 whatever the percent, so a row with no
                        ' stock needs exactly its shortfall: 27 here.
                        Dim KolOtddtsPrcnt As Integer = Math.Ceiling(CDec(LVwParallel3.Items(j - StrIdParll).SubItems(3).Text) * UpDwnNewPercent.Value / 100)
                        LVwParllAll.Items(i).SubItems.Add(CStr(KolOtddtsPrcnt)) 'Выделение класто с последующим выдаванием
                        StrExlInfoParll(StrExlIdParll, 8) = CStr(KolOtddtsPrcnt)
                        Dim NeedOnPrnt As Integer
                        ' Stock 27 at 10 percent gives a reserve of 3, so that row needs 3 through
                        ' the else branch. The zero-stock row needs 27 through the first branch.
                        If UchnkKlv > 0 Then
                            NeedOnPrnt = UchnkKlv + KolOtddtsPrcnt 'Читатели из учебного класса + последуюище классы 
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt))
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        Else
                            NeedOnPrnt = KolOtddtsPrcnt
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt)) 'Потребность
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        End If

                        ' Stock sum for the example: 0 + 27 = 27.
                        SumRP += CDbl(LVwParallel3.Items(j - StrIdParll).SubItems(3).Text)
                        ' KolInDb adds 27 per row, so two rows give 54.
                        KolInDb += CDbl(LVwParllAll.Items(i).SubItems(6).Text)

                        SumRP_Utc += UchnkKlv
                        PrlPrcnt += KolOtddtsPrcnt
                        ' Need sum for the example: 27 + 3 = 30, equal to the shortfall sum 27
                        ' plus the reserve sum 3.
                        NeedOnPrnt_All += NeedOnPrnt

                        StrExlIdParll += 1
                    Next

                    i = LVwParllAll.Items.Count
                    ' The third-grade total is appended after the last data row, at the cursor the
                    ' loop left.
                    LVwParllAll.Items.Insert(i, "ИТОГО по 3-м КЛАССАМ:  ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ИТОГО по 3-м КЛАССАМ:  "
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(3)))
                    StrExlInfoParll(StrExlIdParll, 1) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 2) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 3) = ""
                    ' For the two-row example this cell reads 2, the number of source rows.
                    LVwParllAll.Items(i).SubItems.Add(CStr(Bd0ExlEndStr)) 'Итого №1 Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 4) = CStr(Bd0ExlEndStr)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP)) 'Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 5) = CStr(SumRP)  'Итого №2 Кол-во уч.
                    LVwParllAll.Items(i).SubItems.Add(CStr(KolInDb))  'Итого №3 Кол-во уч.из библ.
                    StrExlInfoParll(StrExlIdParll, 6) = CStr(KolInDb)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP_Utc))
                    StrExlInfoParll(StrExlIdParll, 7) = CStr(SumRP_Utc)
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlPrcnt))    'К продвижению
                    StrExlInfoParll(StrExlIdParll, 8) = CStr(PrlPrcnt)
                    LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt_All))  'Итого №3 Потребность на параллель
                    StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt_All)
                    ' The array row holding the third-grade total is flagged in IdRowPool4Parll.
                    IdRowPool4Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1 'Пустая строка между параллелями
                    ' The blank list item is appended after the total. In the array, two rows are
                    ' consumed below.
                    LVwParllAll.Items.Insert(i + 1, "")
                    ' The third-grade separator is marked 104 in IdRowPool9Parll.
                    IdRowPool9Parll(StrExlIdParll) = 104
                    StrExlIdParll += 1
                    IdRowPool9Parll(StrExlIdParll) = 1
                    StrExlIdParll += 1

                    ' A successful add always ends by selecting the all-classes option and locking
                    ' the settings group.
                    RBttKlassSelectAll.Checked = True
                    ' BlockParll(3) now stops further third-grade adds.
                    BlockParll(3) = True
                    GrBoxSet.Enabled = False
                End If

            ' Fourth grades: LVwParallel4, PrlUchnkKlv(4) and BlockParll(4).
            Case 4
                ' The fourth-grade guard works like the others: a message, then Exit Select, with
                ' no state change.
                If BlockParll(4) Then
                    MsgBox("Сведения об учебниках для 4-х классов уже переданы на вкладку сводной информации." &
                              vbNewLine & "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" &
                              vbNewLine & "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", vbInformation, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If

                ' Without textbooks and without AutoCreateFill, nothing is added for the fourth
                ' grades.
                If LVwParallel4.Items.Count = 0 And AutoCreateFill = False Then 'ПАРАЛЛЕЛЬ пустая, т.е начальные условия

                    MsgBox("4-е классы: Для передачи данных в шаблон отчета необходимо выбрать учебники на данной параллели." & vbNewLine & "Информация по 4-м классам в отчет не добавлена.", vbInformation, "Школьная БИБЛИОТЕКА")

                Else
                    ' The fourth-grade radio button is marked green.
                    RBttKlassSelect4.BackColor = Color.LightGreen
                    Dim SumRP As Integer = 0
                    Dim KolInDb As Integer
                    Dim Bd0ExlEndStr As Integer
                    Dim SumRP_Utc As Integer
                    Dim PrlPrcnt As Integer
                    Dim NeedOnPrnt_All As Integer

                    Dim i As Integer
                    Dim j As Integer
                    Dim StrIdParll As Integer

                    ' The fourth-grade row count feeds column 4 of the total row.
                    Bd0ExlEndStr = LVwParallel4.Items.Count 'Номер строки листа Excel заполнение для параллели
                    StrIdParll = StrExlIdParll 'Номер строки листа Excel для учеников на параллели

                    'Номера шапки таблицы (заливка строк, значения должны быть уникальны)
                    i = LVwParllAll.Items.Count
                    ' The header for the fourth grades is appended and mirrored into the array.
                    LVwParllAll.Items.Insert(i, "ПАРАЛЛЕЛЬ 4-х КЛАССОВ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ПАРАЛЛЕЛЬ 4-х КЛАССОВ"
                    IdRowPool9Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1
                    ' This is the array index of the first fourth-grade data row, and the loop's
                    ' offset base.
                    StrIdParll = StrExlIdParll

                    ' Example: a cursor of 60 with 3 source rows gives j = 60, 61, 62 and a total
                    ' on row 63.
                    For j = StrExlIdParll To StrExlIdParll + LVwParallel4.Items.Count - 1 Step 1
                        i = LVwParllAll.Items.Count
                        LVwParllAll.Items.Insert(i, CStr(vParallelPotrebSelect))
                        StrExlInfoParll(StrExlIdParll, 0) = CStr(vParallelPotrebSelect)
                        ' Column 1 carries PrlUchnkKlv(4) on every fourth-grade row.
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(4)))
                        StrExlInfoParll(StrExlIdParll, 1) = CStr(PrlUchnkKlv(4))
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel4.Items(j - StrIdParll).SubItems(0)) 'Читательский билет
                        StrExlInfoParll(StrExlIdParll, 2) = LVwParallel4.Items(j - StrIdParll).SubItems(0).Text
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel4.Items(j - StrIdParll).SubItems(1)) 'ФИО
                        StrExlInfoParll(StrExlIdParll, 3) = LVwParallel4.Items(j - StrIdParll).SubItems(1).Text
                        LVwParllAll.Items(i).SubItems.Add("1") 'Кол-во экз. учебника у уч-ка
                        StrExlInfoParll(StrExlIdParll, 4) = "1"
                        ' Column 5 is the source's sub-item 3 for this row.
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel4.Items(j - StrIdParll).SubItems(3)) 'Осталось учебников в классах
                        StrExlInfoParll(StrExlIdParll, 5) = LVwParallel4.Items(j - StrIdParll).SubItems(3).Text
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(4)))
                        StrExlInfoParll(StrExlIdParll, 6) = CStr(PrlUchnkKlv(4))
                        ' Example with PrlUchnkKlv(4) = 24 and stocks 24, 20 and 40: the
                        ' shortfalls are 0, 4 and -16, and the last is clamped to 0.
                        Dim UchnkKlv As Integer = PrlUchnkKlv(4) - CDbl(LVwParallel4.Items(j - StrIdParll).SubItems(3).Text) 'Кол-во учеников в параллели
                        If UchnkKlv < 0 Then UchnkKlv = 0

                        LVwParllAll.Items(i).SubItems.Add(CStr(UchnkKlv))
                        StrExlInfoParll(StrExlIdParll, 7) = CStr(UchnkKlv)
                        ' With UpDwnNewPercent at 0, every reserve is 0 and each row's need equals
                        ' its shortfall.
                        Dim KolOtddtsPrcnt As Integer = Math.Ceiling(CDec(LVwParallel4.Items(j - StrIdParll).SubItems(3).Text) * UpDwnNewPercent.Value / 100)
                        LVwParllAll.Items(i).SubItems.Add(CStr(KolOtddtsPrcnt)) 'Выделение класто с последующим выдаванием
                        StrExlInfoParll(StrExlIdParll, 8) = CStr(KolOtddtsPrcnt)
                        Dim NeedOnPrnt As Integer
                        ' At 0 percent the example needs 0, 4 and 0. The zero-shortfall rows take
                        ' the else branch and get their reserve of 0.
                        If UchnkKlv > 0 Then
                            NeedOnPrnt = UchnkKlv + KolOtddtsPrcnt 'Читатели из учебного класса + последуюище классы 
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt))
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        Else
                            NeedOnPrnt = KolOtddtsPrcnt
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt)) 'Потребность
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        End If

                        ' The stock sum for the example is 84. Surplus stock still counts here,
                        ' even though it was clamped out of the shortfall.
                        SumRP += CDbl(LVwParallel4.Items(j - StrIdParll).SubItems(3).Text)
                        ' KolInDb is 24 per row, 72 for three rows.
                        KolInDb += CDbl(LVwParllAll.Items(i).SubItems(6).Text)

                        SumRP_Utc += UchnkKlv
                        PrlPrcnt += KolOtddtsPrcnt
                        ' The need sum for the example is 4, which equals the shortfall sum of 4
                        ' because the reserves sum to 0.
                        NeedOnPrnt_All += NeedOnPrnt

                        StrExlIdParll += 1
                    Next

                    i = LVwParllAll.Items.Count
                    ' The fourth-grade total row is placed right after the data rows.
                    LVwParllAll.Items.Insert(i, "ИТОГО по 4-м КЛАССАМ:  ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ИТОГО по 4-м КЛАССАМ:  "
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(4)))
                    StrExlInfoParll(StrExlIdParll, 1) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 2) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 3) = ""
                    ' This cell holds 3 in the fourth-grade example, the number of source rows.
                    LVwParllAll.Items(i).SubItems.Add(CStr(Bd0ExlEndStr)) 'Итого №1 Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 4) = CStr(Bd0ExlEndStr)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP)) 'Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 5) = CStr(SumRP)  'Итого №2 Кол-во уч.
                    LVwParllAll.Items(i).SubItems.Add(CStr(KolInDb))  'Итого №3 Кол-во уч.из библ.
                    StrExlInfoParll(StrExlIdParll, 6) = CStr(KolInDb)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP_Utc))
                    StrExlInfoParll(StrExlIdParll, 7) = CStr(SumRP_Utc)
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlPrcnt))    'К продвижению
                    StrExlInfoParll(StrExlIdParll, 8) = CStr(PrlPrcnt)
                    LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt_All))  'Итого №3 Потребность на параллель
                    StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt_All)
                    ' The fourth-grade total is flagged in IdRowPool4Parll.
                    IdRowPool4Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1 'Пустая строка между параллелями
                    ' One blank list item follows the fourth-grade total.
                    LVwParllAll.Items.Insert(i + 1, "")
                    ' The separator row for the fourth grades carries 105.
                    IdRowPool9Parll(StrExlIdParll) = 105
                    StrExlIdParll += 1
                    IdRowPool9Parll(StrExlIdParll) = 1
                    StrExlIdParll += 1

                    ' After the fourth grades are added, the view returns to all classes and the
                    ' settings group is disabled.
                    RBttKlassSelectAll.Checked = True
                    ' From here on, fourth-grade adds are refused until the flag is cleared.
                    BlockParll(4) = True
                    GrBoxSet.Enabled = False
                End If

            ' Fifth grades: LVwParallel5, PrlUchnkKlv(5) and BlockParll(5).
            Case 5
                ' A second fifth-grade add is stopped here, before any list view or array is
                ' changed.
                If BlockParll(5) Then
                    MsgBox("Сведения об учебниках для 5-х классов уже переданы на вкладку сводной информации." &
                              vbNewLine & "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" &
                              vbNewLine & "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", vbInformation, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If

                ' An empty fifth-grade list with AutoCreateFill False produces only the message.
                If LVwParallel5.Items.Count = 0 And AutoCreateFill = False Then 'ПАРАЛЛЕЛЬ пустая, т.е начальные условия

                    MsgBox("5-е классы: Для передачи данных в шаблон отчета необходимо выбрать учебники на данной параллели." & vbNewLine & "Информация по 5-м классам в отчет не добавлена.", vbInformation, "Школьная БИБЛИОТЕКА")

                Else
                    ' The fifth-grade radio button turns green.
                    RBttKlassSelect5.BackColor = Color.LightGreen
                    Dim SumRP As Integer = 0
                    Dim KolInDb As Integer
                    Dim Bd0ExlEndStr As Integer
                    Dim SumRP_Utc As Integer
                    Dim PrlPrcnt As Integer
                    Dim NeedOnPrnt_All As Integer

                    Dim i As Integer
                    Dim j As Integer
                    Dim StrIdParll As Integer

                    ' The fifth-grade row count is captured for the total's column 4.
                    Bd0ExlEndStr = LVwParallel5.Items.Count 'Номер строки листа Excel заполнение для параллели
                    StrIdParll = StrExlIdParll 'Номер строки листа Excel для учеников на параллели

                    'Номера шапки таблицы (заливка строк, значения должны быть уникальны)
                    i = LVwParllAll.Items.Count
                    ' The fifth-grade header is appended and copied into the array at the cursor.
                    LVwParllAll.Items.Insert(i, "ПАРАЛЛЕЛЬ 5-х КЛАССОВ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ПАРАЛЛЕЛЬ 5-х КЛАССОВ"
                    IdRowPool9Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1
                    ' The offset base is the first data row of this block.
                    StrIdParll = StrExlIdParll

                    ' Example: a cursor of 80 and one source row give a single pass with j = 80,
                    ' and the total is written to row 81.
                    For j = StrExlIdParll To StrExlIdParll + LVwParallel5.Items.Count - 1 Step 1
                        i = LVwParllAll.Items.Count
                        ' Column 0 reads "5" for every fifth-grade data row.
                        LVwParllAll.Items.Insert(i, CStr(vParallelPotrebSelect))
                        StrExlInfoParll(StrExlIdParll, 0) = CStr(vParallelPotrebSelect)
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(5)))
                        StrExlInfoParll(StrExlIdParll, 1) = CStr(PrlUchnkKlv(5))
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel5.Items(j - StrIdParll).SubItems(0)) 'Читательский билет
                        StrExlInfoParll(StrExlIdParll, 2) = LVwParallel5.Items(j - StrIdParll).SubItems(0).Text
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel5.Items(j - StrIdParll).SubItems(1)) 'ФИО
                        StrExlInfoParll(StrExlIdParll, 3) = LVwParallel5.Items(j - StrIdParll).SubItems(1).Text
                        LVwParllAll.Items(i).SubItems.Add("1") 'Кол-во экз. учебника у уч-ка
                        StrExlInfoParll(StrExlIdParll, 4) = "1"
                        ' Column 5 takes source sub-item 3, the figure parsed below.
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel5.Items(j - StrIdParll).SubItems(3)) 'Осталось учебников в классах
                        StrExlInfoParll(StrExlIdParll, 5) = LVwParallel5.Items(j - StrIdParll).SubItems(3).Text
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(5)))
                        StrExlInfoParll(StrExlIdParll, 6) = CStr(PrlUchnkKlv(5))
                        ' Example with PrlUchnkKlv(5) = 26 and a stock of 26: the shortfall is
                        ' exactly 0.
                        Dim UchnkKlv As Integer = PrlUchnkKlv(5) - CDbl(LVwParallel5.Items(j - StrIdParll).SubItems(3).Text) 'Кол-во учеников в параллели
                        If UchnkKlv < 0 Then UchnkKlv = 0

                        LVwParllAll.Items(i).SubItems.Add(CStr(UchnkKlv))
                        StrExlInfoParll(StrExlIdParll, 7) = CStr(UchnkKlv)
                        ' At 100 percent the reserve equals the whole stock, so a stock of 26
                        ' gives a reserve of 26 and a need of 26.
                        Dim KolOtddtsPrcnt As Integer = Math.Ceiling(CDec(LVwParallel5.Items(j - StrIdParll).SubItems(3).Text) * UpDwnNewPercent.Value / 100)
                        LVwParllAll.Items(i).SubItems.Add(CStr(KolOtddtsPrcnt)) 'Выделение класто с последующим выдаванием
                        StrExlInfoParll(StrExlIdParll, 8) = CStr(KolOtddtsPrcnt)
                        Dim NeedOnPrnt As Integer
                        ' Shortfall 0 sends this row to the else branch, where the need is the
                        ' reserve alone.
                        If UchnkKlv > 0 Then
                            NeedOnPrnt = UchnkKlv + KolOtddtsPrcnt 'Читатели из учебного класса + последуюище классы 
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt))
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        Else
                            NeedOnPrnt = KolOtddtsPrcnt
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt)) 'Потребность
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        End If

                        ' Stock sum for the one-row example: 26.
                        SumRP += CDbl(LVwParallel5.Items(j - StrIdParll).SubItems(3).Text)
                        ' KolInDb equals PrlUchnkKlv(5) for a single row: 26.
                        KolInDb += CDbl(LVwParllAll.Items(i).SubItems(6).Text)

                        SumRP_Utc += UchnkKlv
                        PrlPrcnt += KolOtddtsPrcnt
                        ' NeedOnPrnt_All is 26, the shortfall sum 0 plus the reserve sum 26.
                        NeedOnPrnt_All += NeedOnPrnt

                        StrExlIdParll += 1
                    Next
                    i = LVwParllAll.Items.Count
                    ' The fifth-grade total follows its data rows.
                    LVwParllAll.Items.Insert(i, "ИТОГО по 5-м КЛАССАМ:  ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ИТОГО по 5-м КЛАССАМ:  "
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(5)))
                    StrExlInfoParll(StrExlIdParll, 1) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 2) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 3) = ""
                    ' This cell is 1 for the one-row example.
                    LVwParllAll.Items(i).SubItems.Add(CStr(Bd0ExlEndStr)) 'Итого №1 Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 4) = CStr(Bd0ExlEndStr)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP)) 'Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 5) = CStr(SumRP)  'Итого №2 Кол-во уч.
                    LVwParllAll.Items(i).SubItems.Add(CStr(KolInDb))  'Итого №3 Кол-во уч.из библ.
                    StrExlInfoParll(StrExlIdParll, 6) = CStr(KolInDb)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP_Utc))
                    StrExlInfoParll(StrExlIdParll, 7) = CStr(SumRP_Utc)
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlPrcnt))    'К продвижению
                    StrExlInfoParll(StrExlIdParll, 8) = CStr(PrlPrcnt)
                    LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt_All))  'Итого №3 Потребность на параллель
                    StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt_All)
                    ' The fifth-grade total row is flagged.
                    IdRowPool4Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1 'Пустая строка между параллелями
                    ' A single blank line separates the fifth grades in the list view.
                    LVwParllAll.Items.Insert(i + 1, "")
                    ' The fifth-grade separator value is 106.
                    IdRowPool9Parll(StrExlIdParll) = 106
                    StrExlIdParll += 1
                    IdRowPool9Parll(StrExlIdParll) = 1
                    StrExlIdParll += 1

                    ' The view switches to all classes after the fifth grades are appended.
                    RBttKlassSelectAll.Checked = True
                    ' BlockParll(5) now refuses further fifth-grade adds.
                    BlockParll(5) = True
                    GrBoxSet.Enabled = False
                End If

            ' Sixth grades: LVwParallel6, PrlUchnkKlv(6) and BlockParll(6).
            Case 6
                ' The sixth-grade guard stops a repeated add before any insert.
                If BlockParll(6) Then
                    MsgBox("Сведения об учебниках для 6-х классов уже переданы на вкладку сводной информации." &
                               vbNewLine & "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" &
                               vbNewLine & "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", vbInformation, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If

                ' An empty sixth-grade list is rejected unless AutoCreateFill is True.
                If LVwParallel6.Items.Count = 0 And AutoCreateFill = False Then 'ПАРАЛЛЕЛЬ пустая, т.е начальные условия

                    MsgBox("6-е классы: Для передачи данных в шаблон отчета необходимо выбрать учебники на данной параллели." & vbNewLine & "Информация по 6-м классам в отчет не добавлена.", vbInformation, "Школьная БИБЛИОТЕКА")

                Else
                    ' The sixth-grade radio button is painted green.
                    RBttKlassSelect6.BackColor = Color.LightGreen
                    Dim SumRP As Integer = 0
                    Dim KolInDb As Integer
                    Dim Bd0ExlEndStr As Integer
                    Dim SumRP_Utc As Integer
                    Dim PrlPrcnt As Integer
                    Dim NeedOnPrnt_All As Integer

                    Dim i As Integer
                    Dim j As Integer
                    Dim StrIdParll As Integer

                    ' The sixth-grade row count is saved for the total.
                    Bd0ExlEndStr = LVwParallel6.Items.Count 'Номер строки листа Excel заполнение для параллели
                    StrIdParll = StrExlIdParll 'Номер строки листа Excel для учеников на параллели

                    'Номера шапки таблицы (заливка строк, значения должны быть уникальны)
                    i = LVwParllAll.Items.Count
                    ' The sixth-grade header is appended to both tables.
                    LVwParllAll.Items.Insert(i, "ПАРАЛЛЕЛЬ 6-х КЛАССОВ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ПАРАЛЛЕЛЬ 6-х КЛАССОВ"
                    IdRowPool9Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1
                    ' StrIdParll marks the array index of the first sixth-grade data row.
                    StrIdParll = StrExlIdParll

                    ' Example: a cursor of 100 and 2 source rows give j = 100 and 101, with the
                    ' total on row 102.
                    For j = StrExlIdParll To StrExlIdParll + LVwParallel6.Items.Count - 1 Step 1
                        i = LVwParllAll.Items.Count
                        ' Each sixth-grade data row shows "6" in column 0.
                        LVwParllAll.Items.Insert(i, CStr(vParallelPotrebSelect))
                        StrExlInfoParll(StrExlIdParll, 0) = CStr(vParallelPotrebSelect)
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(6)))
                        StrExlInfoParll(StrExlIdParll, 1) = CStr(PrlUchnkKlv(6))
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel6.Items(j - StrIdParll).SubItems(0)) 'Читательский билет
                        StrExlInfoParll(StrExlIdParll, 2) = LVwParallel6.Items(j - StrIdParll).SubItems(0).Text
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel6.Items(j - StrIdParll).SubItems(1)) 'ФИО
                        StrExlInfoParll(StrExlIdParll, 3) = LVwParallel6.Items(j - StrIdParll).SubItems(1).Text
                        LVwParllAll.Items(i).SubItems.Add("1") 'Кол-во экз. учебника у уч-ка
                        StrExlInfoParll(StrExlIdParll, 4) = "1"
                        ' Column 5 holds the source's sub-item 3.
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel6.Items(j - StrIdParll).SubItems(3)) 'Осталось учебников в классах
                        StrExlInfoParll(StrExlIdParll, 5) = LVwParallel6.Items(j - StrIdParll).SubItems(3).Text
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(6)))
                        StrExlInfoParll(StrExlIdParll, 6) = CStr(PrlUchnkKlv(6))
                        ' Example with PrlUchnkKlv(6) = 22 and stocks 10 and 15: the shortfalls
                        ' are 12 and 7.
                        Dim UchnkKlv As Integer = PrlUchnkKlv(6) - CDbl(LVwParallel6.Items(j - StrIdParll).SubItems(3).Text) 'Кол-во учеников в параллели
                        If UchnkKlv < 0 Then UchnkKlv = 0

                        LVwParllAll.Items(i).SubItems.Add(CStr(UchnkKlv))
                        StrExlInfoParll(StrExlIdParll, 7) = CStr(UchnkKlv)
                        ' At 25 percent, stock 10 gives 2.5, rounded up to 3, and stock 15 gives
                        ' 3.75, rounded up to 4.
                        Dim KolOtddtsPrcnt As Integer = Math.Ceiling(CDec(LVwParallel6.Items(j - StrIdParll).SubItems(3).Text) * UpDwnNewPercent.Value / 100)
                        LVwParllAll.Items(i).SubItems.Add(CStr(KolOtddtsPrcnt)) 'Выделение класто с последующим выдаванием
                        StrExlInfoParll(StrExlIdParll, 8) = CStr(KolOtddtsPrcnt)
                        Dim NeedOnPrnt As Integer
                        ' Both example rows have a shortfall, so both take the first branch: 12 +
                        ' 3 = 15 and 7 + 4 = 11.
                        If UchnkKlv > 0 Then
                            NeedOnPrnt = UchnkKlv + KolOtddtsPrcnt 'Читатели из учебного класса + последуюище классы 
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt))
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        Else
                            NeedOnPrnt = KolOtddtsPrcnt
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt)) 'Потребность
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        End If

                        ' Stock sum for the example: 25.
                        SumRP += CDbl(LVwParallel6.Items(j - StrIdParll).SubItems(3).Text)
                        ' KolInDb for two rows at 22 is 44.
                        KolInDb += CDbl(LVwParllAll.Items(i).SubItems(6).Text)

                        SumRP_Utc += UchnkKlv
                        PrlPrcnt += KolOtddtsPrcnt
                        ' The need sum is 26, the shortfall sum 19 plus the reserve sum 7.
                        NeedOnPrnt_All += NeedOnPrnt

                        StrExlIdParll += 1
                    Next
                    i = LVwParllAll.Items.Count
                    ' The sixth-grade total row comes next.
                    LVwParllAll.Items.Insert(i, "ИТОГО по 6-м КЛАССАМ:  ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ИТОГО по 6-м КЛАССАМ:  "
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(6)))
                    StrExlInfoParll(StrExlIdParll, 1) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 2) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 3) = ""
                    ' This cell is 2 in the two-row sixth-grade example.
                    LVwParllAll.Items(i).SubItems.Add(CStr(Bd0ExlEndStr)) 'Итого №1 Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 4) = CStr(Bd0ExlEndStr)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP)) 'Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 5) = CStr(SumRP)  'Итого №2 Кол-во уч.
                    LVwParllAll.Items(i).SubItems.Add(CStr(KolInDb))  'Итого №3 Кол-во уч.из библ.
                    StrExlInfoParll(StrExlIdParll, 6) = CStr(KolInDb)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP_Utc))
                    StrExlInfoParll(StrExlIdParll, 7) = CStr(SumRP_Utc)
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlPrcnt))    'К продвижению
                    StrExlInfoParll(StrExlIdParll, 8) = CStr(PrlPrcnt)
                    LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt_All))  'Итого №3 Потребность на параллель
                    StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt_All)
                    ' The sixth-grade total is flagged in IdRowPool4Parll.
                    IdRowPool4Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1 'Пустая строка между параллелями
                    ' A blank list item is appended after the sixth-grade total.
                    LVwParllAll.Items.Insert(i + 1, "")
                    ' The sixth-grade separator carries 107.
                    IdRowPool9Parll(StrExlIdParll) = 107
                    StrExlIdParll += 1
                    IdRowPool9Parll(StrExlIdParll) = 1
                    StrExlIdParll += 1

                    ' The selector returns to all classes after the sixth grades are added.
                    RBttKlassSelectAll.Checked = True
                    ' The sixth grades are now blocked from a second add.
                    BlockParll(6) = True
                    GrBoxSet.Enabled = False
                End If

            ' Seventh grades: LVwParallel7, PrlUchnkKlv(7) and BlockParll(7).
            Case 7
                ' Seventh-grade data already sent leads to the reset hint and an early exit from
                ' the Select.
                If BlockParll(7) Then
                    MsgBox("Сведения об учебниках для 7-х классов уже переданы на вкладку сводной информации." &
                               vbNewLine & "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" &
                               vbNewLine & "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", vbInformation, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If

                ' The seventh-grade empty-list check works the same way as for the earlier
                ' parallels.
                If LVwParallel7.Items.Count = 0 And AutoCreateFill = False Then 'ПАРАЛЛЕЛЬ пустая, т.е начальные условия

                    MsgBox("7-е классы: Для передачи данных в шаблон отчета необходимо выбрать учебники на данной параллели." & vbNewLine & "Информация по 7-м классам в отчет не добавлена.", vbInformation, "Школьная БИБЛИОТЕКА")

                Else
                    ' The seventh-grade radio button is marked as sent.
                    RBttKlassSelect7.BackColor = Color.LightGreen
                    Dim SumRP As Integer = 0
                    Dim KolInDb As Integer
                    Dim Bd0ExlEndStr As Integer
                    Dim SumRP_Utc As Integer
                    Dim PrlPrcnt As Integer
                    Dim NeedOnPrnt_All As Integer

                    Dim i As Integer
                    Dim j As Integer
                    Dim StrIdParll As Integer

                    ' The seventh-grade row count is captured for column 4 of the total.
                    Bd0ExlEndStr = LVwParallel7.Items.Count 'Номер строки листа Excel заполнение для параллели
                    StrIdParll = StrExlIdParll 'Номер строки листа Excel для учеников на параллели

                    'Номера шапки таблицы (заливка строк, значения должны быть уникальны)
                    i = LVwParllAll.Items.Count
                    ' The seventh-grade header is appended to the list view and the array.
                    LVwParllAll.Items.Insert(i, "ПАРАЛЛЕЛЬ 7-х КЛАССОВ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ПАРАЛЛЕЛЬ 7-х КЛАССОВ"
                    IdRowPool9Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1
                    ' The offset base is set to the first seventh-grade data row.
                    StrIdParll = StrExlIdParll

                    ' With AutoCreateFill True and an empty LVwParallel7, this loop does not run.
                    ' The total row then shows 0 in every summed column.
                    For j = StrExlIdParll To StrExlIdParll + LVwParallel7.Items.Count - 1 Step 1
                        i = LVwParllAll.Items.Count
                        ' Column 0 is "7" on each seventh-grade data row.
                        LVwParllAll.Items.Insert(i, CStr(vParallelPotrebSelect))
                        StrExlInfoParll(StrExlIdParll, 0) = CStr(vParallelPotrebSelect)
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(7)))
                        StrExlInfoParll(StrExlIdParll, 1) = CStr(PrlUchnkKlv(7))
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel7.Items(j - StrIdParll).SubItems(0)) 'Читательский билет
                        StrExlInfoParll(StrExlIdParll, 2) = LVwParallel7.Items(j - StrIdParll).SubItems(0).Text
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel7.Items(j - StrIdParll).SubItems(1)) 'ФИО
                        StrExlInfoParll(StrExlIdParll, 3) = LVwParallel7.Items(j - StrIdParll).SubItems(1).Text
                        LVwParllAll.Items(i).SubItems.Add("1") 'Кол-во экз. учебника у уч-ка
                        StrExlInfoParll(StrExlIdParll, 4) = "1"
                        ' Column 5 carries source sub-item 3 into the report.
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel7.Items(j - StrIdParll).SubItems(3)) 'Осталось учебников в классах
                        StrExlInfoParll(StrExlIdParll, 5) = LVwParallel7.Items(j - StrIdParll).SubItems(3).Text
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(7)))
                        StrExlInfoParll(StrExlIdParll, 6) = CStr(PrlUchnkKlv(7))
                        ' Example with PrlUchnkKlv(7) = 30 and stock 29: the shortfall is 1.
                        Dim UchnkKlv As Integer = PrlUchnkKlv(7) - CDbl(LVwParallel7.Items(j - StrIdParll).SubItems(3).Text) 'Кол-во учеников в параллели
                        If UchnkKlv < 0 Then UchnkKlv = 0

                        LVwParllAll.Items(i).SubItems.Add(CStr(UchnkKlv))
                        StrExlInfoParll(StrExlIdParll, 7) = CStr(UchnkKlv)
                        ' At 5 percent, stock 29 gives 1.45, rounded up to 2.
                        Dim KolOtddtsPrcnt As Integer = Math.Ceiling(CDec(LVwParallel7.Items(j - StrIdParll).SubItems(3).Text) * UpDwnNewPercent.Value / 100)
                        LVwParllAll.Items(i).SubItems.Add(CStr(KolOtddtsPrcnt)) 'Выделение класто с последующим выдаванием
                        StrExlInfoParll(StrExlIdParll, 8) = CStr(KolOtddtsPrcnt)
                        Dim NeedOnPrnt As Integer
                        ' That row needs 1 + 2 = 3 through the first branch.
                        If UchnkKlv > 0 Then
                            NeedOnPrnt = UchnkKlv + KolOtddtsPrcnt 'Читатели из учебного класса + последуюище классы 
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt))
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        Else
                            NeedOnPrnt = KolOtddtsPrcnt
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt)) 'Потребность
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        End If

                        ' The stock sum adds 29 for this row.
                        SumRP += CDbl(LVwParallel7.Items(j - StrIdParll).SubItems(3).Text)
                        ' KolInDb adds 30 for this row.
                        KolInDb += CDbl(LVwParllAll.Items(i).SubItems(6).Text)

                        SumRP_Utc += UchnkKlv
                        PrlPrcnt += KolOtddtsPrcnt
                        ' The need sum grows by 3.
                        NeedOnPrnt_All += NeedOnPrnt

                        StrExlIdParll += 1
                    Next
                    i = LVwParllAll.Items.Count
                    ' The seventh-grade total is appended after its data rows.
                    LVwParllAll.Items.Insert(i, "ИТОГО по 7-м КЛАССАМ:  ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ИТОГО по 7-м КЛАССАМ:  "
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(7)))
                    StrExlInfoParll(StrExlIdParll, 1) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 2) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 3) = ""
                    ' For an empty list this cell is 0; otherwise it is the number of source rows.
                    LVwParllAll.Items(i).SubItems.Add(CStr(Bd0ExlEndStr)) 'Итого №1 Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 4) = CStr(Bd0ExlEndStr)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP)) 'Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 5) = CStr(SumRP)  'Итого №2 Кол-во уч.
                    LVwParllAll.Items(i).SubItems.Add(CStr(KolInDb))  'Итого №3 Кол-во уч.из библ.
                    StrExlInfoParll(StrExlIdParll, 6) = CStr(KolInDb)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP_Utc))
                    StrExlInfoParll(StrExlIdParll, 7) = CStr(SumRP_Utc)
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlPrcnt))    'К продвижению
                    StrExlInfoParll(StrExlIdParll, 8) = CStr(PrlPrcnt)
                    LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt_All))  'Итого №3 Потребность на параллель
                    StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt_All)
                    ' The seventh-grade total row is flagged.
                    IdRowPool4Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1 'Пустая строка между параллелями
                    ' The blank list line follows the seventh-grade total.
                    LVwParllAll.Items.Insert(i + 1, "")
                    ' The seventh-grade separator is marked 108.
                    IdRowPool9Parll(StrExlIdParll) = 108
                    StrExlIdParll += 1
                    IdRowPool9Parll(StrExlIdParll) = 1
                    StrExlIdParll += 1

                    ' The view switches back to all classes.
                    RBttKlassSelectAll.Checked = True
                    ' The seventh grades are now locked against re-adding.
                    BlockParll(7) = True
                    GrBoxSet.Enabled = False
                End If

            ' Eighth grades: LVwParallel8, PrlUchnkKlv(8) and BlockParll(8).
            Case 8
                ' The eighth-grade guard refuses a second add and changes no state.
                If BlockParll(8) Then
                    MsgBox("Сведения об учебниках для 8-х классов уже переданы на вкладку сводной информации." &
                               vbNewLine & "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" &
                               vbNewLine & "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", vbInformation, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If

                ' The message below is shown only for an empty list when AutoCreateFill is False.
                If LVwParallel8.Items.Count = 0 And AutoCreateFill = False Then 'ПАРАЛЛЕЛЬ пустая, т.е начальные условия

                    MsgBox("8-е классы: Для передачи данных в шаблон отчета необходимо выбрать учебники на данной параллели." & vbNewLine & "Информация по 8-м классам в отчет не добавлена.", vbInformation, "Школьная БИБЛИОТЕКА")

                Else
                    ' The eighth-grade radio button turns green.
                    RBttKlassSelect8.BackColor = Color.LightGreen
                    Dim SumRP As Integer = 0
                    Dim KolInDb As Integer
                    Dim Bd0ExlEndStr As Integer
                    Dim SumRP_Utc As Integer
                    Dim PrlPrcnt As Integer
                    Dim NeedOnPrnt_All As Integer

                    Dim i As Integer
                    Dim j As Integer
                    Dim StrIdParll As Integer

                    ' The eighth-grade row count is captured for the total.
                    Bd0ExlEndStr = LVwParallel8.Items.Count 'Номер строки листа Excel заполнение для параллели
                    StrIdParll = StrExlIdParll 'Номер строки листа Excel для учеников на параллели

                    'Номера шапки таблицы (заливка строк, значения должны быть уникальны)
                    i = LVwParllAll.Items.Count
                    ' The eighth-grade header goes to the end of both tables.
                    LVwParllAll.Items.Insert(i, "ПАРАЛЛЕЛЬ 8-х КЛАССОВ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ПАРАЛЛЕЛЬ 8-х КЛАССОВ"
                    IdRowPool9Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1
                    ' StrIdParll is the first eighth-grade data row, so j minus StrIdParll starts
                    ' at 0.
                    StrIdParll = StrExlIdParll

                    ' Example: a cursor of 130 and 4 source rows give j = 130 to 133, with the
                    ' total on row 134.
                    For j = StrExlIdParll To StrExlIdParll + LVwParallel8.Items.Count - 1 Step 1
                        i = LVwParllAll.Items.Count
                        ' Column 0 reads "8" on each row of this block.
                        LVwParllAll.Items.Insert(i, CStr(vParallelPotrebSelect))
                        StrExlInfoParll(StrExlIdParll, 0) = CStr(vParallelPotrebSelect)
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(8)))
                        StrExlInfoParll(StrExlIdParll, 1) = CStr(PrlUchnkKlv(8))
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel8.Items(j - StrIdParll).SubItems(0)) 'Читательский билет
                        StrExlInfoParll(StrExlIdParll, 2) = LVwParallel8.Items(j - StrIdParll).SubItems(0).Text
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel8.Items(j - StrIdParll).SubItems(1)) 'ФИО
                        StrExlInfoParll(StrExlIdParll, 3) = LVwParallel8.Items(j - StrIdParll).SubItems(1).Text
                        LVwParllAll.Items(i).SubItems.Add("1") 'Кол-во экз. учебника у уч-ка
                        StrExlInfoParll(StrExlIdParll, 4) = "1"
                        ' Column 5 receives source sub-item 3.
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel8.Items(j - StrIdParll).SubItems(3)) 'Осталось учебников в классах
                        StrExlInfoParll(StrExlIdParll, 5) = LVwParallel8.Items(j - StrIdParll).SubItems(3).Text
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(8)))
                        StrExlInfoParll(StrExlIdParll, 6) = CStr(PrlUchnkKlv(8))
                        ' Example with PrlUchnkKlv(8) = 25 and stocks 5, 25, 25 and 50: the
                        ' shortfalls are 20, 0, 0 and 0, since -25 is clamped.
                        Dim UchnkKlv As Integer = PrlUchnkKlv(8) - CDbl(LVwParallel8.Items(j - StrIdParll).SubItems(3).Text) 'Кол-во учеников в параллели
                        If UchnkKlv < 0 Then UchnkKlv = 0

                        LVwParllAll.Items(i).SubItems.Add(CStr(UchnkKlv))
                        StrExlInfoParll(StrExlIdParll, 7) = CStr(UchnkKlv)
                        ' At 10 percent the reserves are 1, 3, 3 and 5: 0.5 and 2.5 round up,
                        ' while 5.0 stays 5.
                        Dim KolOtddtsPrcnt As Integer = Math.Ceiling(CDec(LVwParallel8.Items(j - StrIdParll).SubItems(3).Text) * UpDwnNewPercent.Value / 100)
                        LVwParllAll.Items(i).SubItems.Add(CStr(KolOtddtsPrcnt)) 'Выделение класто с последующим выдаванием
                        StrExlInfoParll(StrExlIdParll, 8) = CStr(KolOtddtsPrcnt)
                        Dim NeedOnPrnt As Integer
                        ' The needs are 21, 3, 3 and 5. Only the first row has a shortfall and
                        ' takes this branch.
                        If UchnkKlv > 0 Then
                            NeedOnPrnt = UchnkKlv + KolOtddtsPrcnt 'Читатели из учебного класса + последуюище классы 
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt))
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        Else
                            NeedOnPrnt = KolOtddtsPrcnt
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt)) 'Потребность
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        End If

                        ' The stock sum for the example is 105, counting the surplus of the last
                        ' row.
                        SumRP += CDbl(LVwParallel8.Items(j - StrIdParll).SubItems(3).Text)
                        ' KolInDb is 25 × 4 = 100.
                        KolInDb += CDbl(LVwParllAll.Items(i).SubItems(6).Text)

                        SumRP_Utc += UchnkKlv
                        PrlPrcnt += KolOtddtsPrcnt
                        ' The need sum is 32, the shortfall sum 20 plus the reserve sum 12.
                        NeedOnPrnt_All += NeedOnPrnt

                        StrExlIdParll += 1
                    Next
                    i = LVwParllAll.Items.Count
                    ' The eighth-grade total is appended after the four data rows.
                    LVwParllAll.Items.Insert(i, "ИТОГО по 8-м КЛАССАМ:  ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ИТОГО по 8-м КЛАССАМ:  "
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(8)))
                    StrExlInfoParll(StrExlIdParll, 1) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 2) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 3) = ""
                    ' This cell is 4 in the eighth-grade example.
                    LVwParllAll.Items(i).SubItems.Add(CStr(Bd0ExlEndStr)) 'Итого №1 Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 4) = CStr(Bd0ExlEndStr)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP)) 'Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 5) = CStr(SumRP)  'Итого №2 Кол-во уч.
                    LVwParllAll.Items(i).SubItems.Add(CStr(KolInDb))  'Итого №3 Кол-во уч.из библ.
                    StrExlInfoParll(StrExlIdParll, 6) = CStr(KolInDb)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP_Utc))
                    StrExlInfoParll(StrExlIdParll, 7) = CStr(SumRP_Utc)
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlPrcnt))    'К продвижению
                    StrExlInfoParll(StrExlIdParll, 8) = CStr(PrlPrcnt)
                    LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt_All))  'Итого №3 Потребность на параллель
                    StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt_All)
                    ' The eighth-grade total row is flagged.
                    IdRowPool4Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1 'Пустая строка между параллелями
                    ' A blank list line follows the eighth-grade total.
                    LVwParllAll.Items.Insert(i + 1, "")
                    ' The eighth-grade separator value is 109.
                    IdRowPool9Parll(StrExlIdParll) = 109
                    StrExlIdParll += 1
                    IdRowPool9Parll(StrExlIdParll) = 1
                    StrExlIdParll += 1

                    ' After the add, the view returns to all classes.
                    RBttKlassSelectAll.Checked = True
                    ' BlockParll(8) now stops repeat adds for the eighth grades.
                    BlockParll(8) = True
                    GrBoxSet.Enabled = False
                End If

            ' Ninth grades: LVwParallel9, PrlUchnkKlv(9) and BlockParll(9).
            Case 9
                ' Once the ninth grades are sent, only the message is shown here.
                If BlockParll(9) Then
                    MsgBox("Сведения об учебниках для 9-х классов уже переданы на вкладку сводной информации." &
                               vbNewLine & "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" &
                               vbNewLine & "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", vbInformation, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If

                ' An empty ninth-grade list and AutoCreateFill False leave everything unchanged
                ' apart from the message.
                If LVwParallel9.Items.Count = 0 And AutoCreateFill = False Then 'ПАРАЛЛЕЛЬ пустая, т.е начальные условия

                    MsgBox("9-е классы: Для передачи данных в шаблон отчета необходимо выбрать учебники на данной параллели." & vbNewLine & "Информация по 9-м классам в отчет не добавлена.", vbInformation, "Школьная БИБЛИОТЕКА")

                Else
                    ' The ninth-grade radio button is coloured green.
                    RBttKlassSelect9.BackColor = Color.LightGreen
                    Dim SumRP As Integer = 0
                    Dim KolInDb As Integer
                    Dim Bd0ExlEndStr As Integer
                    Dim SumRP_Utc As Integer
                    Dim PrlPrcnt As Integer
                    Dim NeedOnPrnt_All As Integer

                    Dim i As Integer
                    Dim j As Integer
                    Dim StrIdParll As Integer

                    ' The ninth-grade row count is saved for the total's column 4.
                    Bd0ExlEndStr = LVwParallel9.Items.Count 'Номер строки листа Excel заполнение для параллели
                    StrIdParll = StrExlIdParll 'Номер строки листа Excel для учеников на параллели

                    'Номера шапки таблицы (заливка строк, значения должны быть уникальны)
                    i = LVwParllAll.Items.Count
                    ' The ninth-grade header is appended and mirrored.
                    LVwParllAll.Items.Insert(i, "ПАРАЛЛЕЛЬ 9-х КЛАССОВ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ПАРАЛЛЕЛЬ 9-х КЛАССОВ"
                    IdRowPool9Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1
                    ' The offset base is set to the first ninth-grade data row.
                    StrIdParll = StrExlIdParll

                    ' Example: a cursor of 160 with 2 source rows gives j = 160 and 161, with the
                    ' total on row 162.
                    For j = StrExlIdParll To StrExlIdParll + LVwParallel9.Items.Count - 1 Step 1
                        i = LVwParllAll.Items.Count
                        ' Column 0 holds "9" for this block.
                        LVwParllAll.Items.Insert(i, CStr(vParallelPotrebSelect))
                        StrExlInfoParll(StrExlIdParll, 0) = CStr(vParallelPotrebSelect)
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(9)))
                        StrExlInfoParll(StrExlIdParll, 1) = CStr(PrlUchnkKlv(9))
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel9.Items(j - StrIdParll).SubItems(0)) 'Читательский билет
                        StrExlInfoParll(StrExlIdParll, 2) = LVwParallel9.Items(j - StrIdParll).SubItems(0).Text
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel9.Items(j - StrIdParll).SubItems(1)) 'ФИО
                        StrExlInfoParll(StrExlIdParll, 3) = LVwParallel9.Items(j - StrIdParll).SubItems(1).Text
                        LVwParllAll.Items(i).SubItems.Add("1") 'Кол-во экз. учебника у уч-ка
                        StrExlInfoParll(StrExlIdParll, 4) = "1"
                        ' Column 5 is filled from source sub-item 3.
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel9.Items(j - StrIdParll).SubItems(3)) 'Осталось учебников в классах
                        StrExlInfoParll(StrExlIdParll, 5) = LVwParallel9.Items(j - StrIdParll).SubItems(3).Text
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(9)))
                        StrExlInfoParll(StrExlIdParll, 6) = CStr(PrlUchnkKlv(9))
                        ' Example with PrlUchnkKlv(9) = 20 and stocks 8 and 16: the shortfalls are
                        ' 12 and 4.
                        Dim UchnkKlv As Integer = PrlUchnkKlv(9) - CDbl(LVwParallel9.Items(j - StrIdParll).SubItems(3).Text) 'Кол-во учеников в параллели
                        If UchnkKlv < 0 Then UchnkKlv = 0

                        LVwParllAll.Items(i).SubItems.Add(CStr(UchnkKlv))
                        StrExlInfoParll(StrExlIdParll, 7) = CStr(UchnkKlv)
                        ' At 30 percent, stock 8 gives 2.4, rounded up to 3, and stock 16 gives
                        ' 4.8, rounded up to 5.
                        Dim KolOtddtsPrcnt As Integer = Math.Ceiling(CDec(LVwParallel9.Items(j - StrIdParll).SubItems(3).Text) * UpDwnNewPercent.Value / 100)
                        LVwParllAll.Items(i).SubItems.Add(CStr(KolOtddtsPrcnt)) 'Выделение класто с последующим выдаванием
                        StrExlInfoParll(StrExlIdParll, 8) = CStr(KolOtddtsPrcnt)
                        Dim NeedOnPrnt As Integer
                        ' Both rows take this branch: 12 + 3 = 15 and 4 + 5 = 9.
                        If UchnkKlv > 0 Then
                            NeedOnPrnt = UchnkKlv + KolOtddtsPrcnt 'Читатели из учебного класса + последуюище классы 
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt))
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        Else
                            NeedOnPrnt = KolOtddtsPrcnt
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt)) 'Потребность
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        End If

                        ' The stock sum is 24.
                        SumRP += CDbl(LVwParallel9.Items(j - StrIdParll).SubItems(3).Text)
                        ' KolInDb is 40 for two rows at 20.
                        KolInDb += CDbl(LVwParllAll.Items(i).SubItems(6).Text)

                        SumRP_Utc += UchnkKlv
                        PrlPrcnt += KolOtddtsPrcnt
                        ' The need sum is 24, the shortfall sum 16 plus the reserve sum 8.
                        NeedOnPrnt_All += NeedOnPrnt

                        StrExlIdParll += 1
                    Next
                    i = LVwParllAll.Items.Count
                    ' The ninth-grade total is appended.
                    LVwParllAll.Items.Insert(i, "ИТОГО по 9-м КЛАССАМ:  ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ИТОГО по 9-м КЛАССАМ:  "
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(9)))
                    StrExlInfoParll(StrExlIdParll, 1) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 2) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 3) = ""
                    ' This cell is 2 in the ninth-grade example.
                    LVwParllAll.Items(i).SubItems.Add(CStr(Bd0ExlEndStr)) 'Итого №1 Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 4) = CStr(Bd0ExlEndStr)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP)) 'Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 5) = CStr(SumRP)  'Итого №2 Кол-во уч.
                    LVwParllAll.Items(i).SubItems.Add(CStr(KolInDb))  'Итого №3 Кол-во уч.из библ.
                    StrExlInfoParll(StrExlIdParll, 6) = CStr(KolInDb)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP_Utc))
                    StrExlInfoParll(StrExlIdParll, 7) = CStr(SumRP_Utc)
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlPrcnt))    'К продвижению
                    StrExlInfoParll(StrExlIdParll, 8) = CStr(PrlPrcnt)
                    LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt_All))  'Итого №3 Потребность на параллель
                    StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt_All)
                    ' The ninth-grade total is flagged in IdRowPool4Parll.
                    IdRowPool4Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1 'Пустая строка между параллелями
                    ' A blank list line follows the ninth-grade total.
                    LVwParllAll.Items.Insert(i + 1, "")
                    ' The ninth-grade separator is marked 110.
                    IdRowPool9Parll(StrExlIdParll) = 110
                    StrExlIdParll += 1
                    IdRowPool9Parll(StrExlIdParll) = 1
                    StrExlIdParll += 1

                    ' The view switches to all classes once the ninth grades are in.
                    RBttKlassSelectAll.Checked = True
                    ' The ninth grades cannot be added again while this flag is True.
                    BlockParll(9) = True
                    GrBoxSet.Enabled = False
                End If

            ' Tenth grades: LVwParallel10, PrlUchnkKlv(10) and BlockParll(10).
            Case 10
                ' A second tenth-grade add is refused here.
                If BlockParll(10) Then
                    MsgBox("Сведения об учебниках для 10-х классов уже переданы на вкладку сводной информации." &
                               vbNewLine & "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" &
                               vbNewLine & "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", vbInformation, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If

                ' The tenth-grade empty-list check uses the same rule as the other parallels.
                If LVwParallel10.Items.Count = 0 And AutoCreateFill = False Then 'ПАРАЛЛЕЛЬ пустая, т.е начальные условия

                    MsgBox("10-е классы: Для передачи данных в шаблон отчета необходимо выбрать учебники на данной параллели." & vbNewLine & "Информация по 10-м классам в отчет не добавлена.", vbInformation, "Школьная БИБЛИОТЕКА")

                Else
                    ' The tenth-grade radio button is painted green.
                    RBttKlassSelect10.BackColor = Color.LightGreen
                    Dim SumRP As Integer = 0
                    Dim KolInDb As Integer
                    Dim Bd0ExlEndStr As Integer
                    Dim SumRP_Utc As Integer
                    Dim PrlPrcnt As Integer
                    Dim NeedOnPrnt_All As Integer

                    Dim i As Integer
                    Dim j As Integer
                    Dim StrIdParll As Integer

                    ' The tenth-grade row count is captured for the total.
                    Bd0ExlEndStr = LVwParallel10.Items.Count 'Номер строки листа Excel заполнение для параллели
                    StrIdParll = StrExlIdParll 'Номер строки листа Excel для учеников на параллели

                    'Номера шапки таблицы (заливка строк, значения должны быть уникальны)
                    i = LVwParllAll.Items.Count
                    ' The tenth-grade header is appended to both tables.
                    LVwParllAll.Items.Insert(i, "ПАРАЛЛЕЛЬ 10-х КЛАССОВ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ПАРАЛЛЕЛЬ 10-х КЛАССОВ"
                    IdRowPool9Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1
                    ' This is the first tenth-grade data row and the offset base for the loop.
                    StrIdParll = StrExlIdParll

                    ' Example: a cursor of 190 and 3 rows give j = 190 to 192, with the total on
                    ' row 193.
                    For j = StrExlIdParll To StrExlIdParll + LVwParallel10.Items.Count - 1 Step 1
                        i = LVwParllAll.Items.Count
                        ' Column 0 holds "10" on each tenth-grade row.
                        LVwParllAll.Items.Insert(i, CStr(vParallelPotrebSelect))
                        StrExlInfoParll(StrExlIdParll, 0) = CStr(vParallelPotrebSelect)
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(10)))
                        StrExlInfoParll(StrExlIdParll, 1) = CStr(PrlUchnkKlv(10))
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel10.Items(j - StrIdParll).SubItems(0)) 'Читательский билет
                        StrExlInfoParll(StrExlIdParll, 2) = LVwParallel10.Items(j - StrIdParll).SubItems(0).Text
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel10.Items(j - StrIdParll).SubItems(1)) 'ФИО
                        StrExlInfoParll(StrExlIdParll, 3) = LVwParallel10.Items(j - StrIdParll).SubItems(1).Text
                        LVwParllAll.Items(i).SubItems.Add("1") 'Кол-во экз. учебника у уч-ка
                        StrExlInfoParll(StrExlIdParll, 4) = "1"
                        ' Column 5 takes source sub-item 3.
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel10.Items(j - StrIdParll).SubItems(3)) 'Осталось учебников в классах
                        StrExlInfoParll(StrExlIdParll, 5) = LVwParallel10.Items(j - StrIdParll).SubItems(3).Text
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(10)))
                        StrExlInfoParll(StrExlIdParll, 6) = CStr(PrlUchnkKlv(10))
                        ' Example with PrlUchnkKlv(10) = 18 and stocks 18, 9 and 0: the shortfalls
                        ' are 0, 9 and 18.
                        Dim UchnkKlv As Integer = PrlUchnkKlv(10) - CDbl(LVwParallel10.Items(j - StrIdParll).SubItems(3).Text) 'Кол-во учеников в параллели
                        If UchnkKlv < 0 Then UchnkKlv = 0

                        LVwParllAll.Items(i).SubItems.Add(CStr(UchnkKlv))
                        StrExlInfoParll(StrExlIdParll, 7) = CStr(UchnkKlv)
                        ' At 50 percent the reserves are 9, 5 (4.5 rounded up) and 0.
                        Dim KolOtddtsPrcnt As Integer = Math.Ceiling(CDec(LVwParallel10.Items(j - StrIdParll).SubItems(3).Text) * UpDwnNewPercent.Value / 100)
                        LVwParllAll.Items(i).SubItems.Add(CStr(KolOtddtsPrcnt)) 'Выделение класто с последующим выдаванием
                        StrExlInfoParll(StrExlIdParll, 8) = CStr(KolOtddtsPrcnt)
                        Dim NeedOnPrnt As Integer
                        ' The needs are 9 (else branch), 14 and 18.
                        If UchnkKlv > 0 Then
                            NeedOnPrnt = UchnkKlv + KolOtddtsPrcnt 'Читатели из учебного класса + последуюище классы 
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt))
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        Else
                            NeedOnPrnt = KolOtddtsPrcnt
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt)) 'Потребность
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        End If

                        ' The stock sum is 27.
                        SumRP += CDbl(LVwParallel10.Items(j - StrIdParll).SubItems(3).Text)
                        ' KolInDb is 18 × 3 = 54.
                        KolInDb += CDbl(LVwParllAll.Items(i).SubItems(6).Text)

                        SumRP_Utc += UchnkKlv
                        PrlPrcnt += KolOtddtsPrcnt
                        ' The need sum is 41, the shortfall sum 27 plus the reserve sum 14.
                        NeedOnPrnt_All += NeedOnPrnt

                        StrExlIdParll += 1
                    Next
                    i = LVwParllAll.Items.Count
                    ' The tenth-grade total follows its data rows.
                    LVwParllAll.Items.Insert(i, "ИТОГО по 10-м КЛАССАМ:  ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ИТОГО по 10-м КЛАССАМ:  "
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(10)))
                    StrExlInfoParll(StrExlIdParll, 1) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 2) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 3) = ""
                    ' This cell is 3 in the tenth-grade example.
                    LVwParllAll.Items(i).SubItems.Add(CStr(Bd0ExlEndStr)) 'Итого №1 Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 4) = CStr(Bd0ExlEndStr)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP)) 'Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 5) = CStr(SumRP)  'Итого №2 Кол-во уч.
                    LVwParllAll.Items(i).SubItems.Add(CStr(KolInDb))  'Итого №3 Кол-во уч.из библ.
                    StrExlInfoParll(StrExlIdParll, 6) = CStr(KolInDb)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP_Utc))
                    StrExlInfoParll(StrExlIdParll, 7) = CStr(SumRP_Utc)
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlPrcnt))    'К продвижению
                    StrExlInfoParll(StrExlIdParll, 8) = CStr(PrlPrcnt)
                    LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt_All))  'Итого №3 Потребность на параллель
                    StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt_All)
                    ' The tenth-grade total row is flagged.
                    IdRowPool4Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1 'Пустая строка между параллелями
                    ' A blank list line follows the tenth-grade total.
                    LVwParllAll.Items.Insert(i + 1, "")
                    ' The tenth-grade separator carries 111.
                    IdRowPool9Parll(StrExlIdParll) = 111
                    StrExlIdParll += 1
                    IdRowPool9Parll(StrExlIdParll) = 1
                    StrExlIdParll += 1

                    ' The view returns to all classes after the tenth grades.
                    RBttKlassSelectAll.Checked = True
                    ' BlockParll(10) now refuses repeat adds for the tenth grades.
                    BlockParll(10) = True
                    GrBoxSet.Enabled = False
                End If

            ' Eleventh grades: LVwParallel11, PrlUchnkKlv(11) and BlockParll(11).
            Case 11
                ' Already sent eleventh-grade data triggers the reset hint and an exit with no
                ' changes.
                If BlockParll(11) Then
                    MsgBox("Сведения об учебниках для 11-х классов уже переданы на вкладку сводной информации." _
                               & vbNewLine & "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" _
                               & vbNewLine & "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", vbInformation, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If

                ' An empty eleventh-grade list is added only when AutoCreateFill is True.
                If LVwParallel11.Items.Count = 0 And AutoCreateFill = False Then 'ПАРАЛЛЕЛЬ пустая, т.е начальные условия

                    MsgBox("11-е классы: Для передачи данных в шаблон отчета необходимо выбрать учебники на данной параллели." & vbNewLine & "Информация по 11-м классам в отчет не добавлена.", vbInformation, "Школьная БИБЛИОТЕКА")

                Else
                    ' The eleventh-grade radio button turns green.
                    RBttKlassSelect11.BackColor = Color.LightGreen
                    Dim SumRP As Integer = 0
                    Dim KolInDb As Integer
                    Dim Bd0ExlEndStr As Integer
                    Dim SumRP_Utc As Integer
                    Dim PrlPrcnt As Integer
                    Dim NeedOnPrnt_All As Integer

                    Dim i As Integer
                    Dim j As Integer
                    Dim StrIdParll As Integer

                    ' The eleventh-grade row count is saved for the total.
                    Bd0ExlEndStr = LVwParallel11.Items.Count 'Номер строки листа Excel заполнение для параллели
                    StrIdParll = StrExlIdParll 'Номер строки листа Excel для учеников на параллели

                    'Номера шапки таблицы (заливка строк, значения должны быть уникальны)
                    i = LVwParllAll.Items.Count
                    ' The eleventh-grade header is appended and copied into the array.
                    LVwParllAll.Items.Insert(i, "ПАРАЛЛЕЛЬ 11-х КЛАССОВ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ПАРАЛЛЕЛЬ 11-х КЛАССОВ"
                    IdRowPool9Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1
                    ' StrIdParll marks the first eleventh-grade data row.
                    StrIdParll = StrExlIdParll

                    ' Example: a cursor of 220 and 2 rows give j = 220 and 221, with the total on
                    ' row 222.
                    For j = StrExlIdParll To StrExlIdParll + LVwParallel11.Items.Count - 1 Step 1
                        i = LVwParllAll.Items.Count
                        ' Column 0 is "11" on each of these rows.
                        LVwParllAll.Items.Insert(i, CStr(vParallelPotrebSelect))
                        StrExlInfoParll(StrExlIdParll, 0) = CStr(vParallelPotrebSelect)
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(11)))
                        StrExlInfoParll(StrExlIdParll, 1) = CStr(PrlUchnkKlv(11))
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel11.Items(j - StrIdParll).SubItems(0)) 'Читательский билет
                        StrExlInfoParll(StrExlIdParll, 2) = LVwParallel11.Items(j - StrIdParll).SubItems(0).Text
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel11.Items(j - StrIdParll).SubItems(1)) 'ФИО
                        StrExlInfoParll(StrExlIdParll, 3) = LVwParallel11.Items(j - StrIdParll).SubItems(1).Text
                        LVwParllAll.Items(i).SubItems.Add("1") 'Кол-во экз. учебника у уч-ка
                        StrExlInfoParll(StrExlIdParll, 4) = "1"
                        ' Column 5 is copied from source sub-item 3.
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel11.Items(j - StrIdParll).SubItems(3)) 'Осталось учебников в классах
                        StrExlInfoParll(StrExlIdParll, 5) = LVwParallel11.Items(j - StrIdParll).SubItems(3).Text
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(11)))
                        StrExlInfoParll(StrExlIdParll, 6) = CStr(PrlUchnkKlv(11))
                        ' Example with PrlUchnkKlv(11) = 15 and stocks 14 and 3: the shortfalls
                        ' are 1 and 12.
                        Dim UchnkKlv As Integer = PrlUchnkKlv(11) - CDbl(LVwParallel11.Items(j - StrIdParll).SubItems(3).Text) 'Кол-во учеников в параллели
                        If UchnkKlv < 0 Then UchnkKlv = 0

                        LVwParllAll.Items(i).SubItems.Add(CStr(UchnkKlv))
                        StrExlInfoParll(StrExlIdParll, 7) = CStr(UchnkKlv)
                        ' At 10 percent, stock 14 gives 1.4, rounded up to 2, and stock 3 gives
                        ' 0.3, rounded up to 1. Any stock above 0 yields a reserve of at least 1
                        ' when the percent is above 0.
                        Dim KolOtddtsPrcnt As Integer = Math.Ceiling(CDec(LVwParallel11.Items(j - StrIdParll).SubItems(3).Text) * UpDwnNewPercent.Value / 100)
                        LVwParllAll.Items(i).SubItems.Add(CStr(KolOtddtsPrcnt)) 'Выделение класто с последующим выдаванием
                        StrExlInfoParll(StrExlIdParll, 8) = CStr(KolOtddtsPrcnt)
                        Dim NeedOnPrnt As Integer
                        ' The needs are 1 + 2 = 3 and 12 + 1 = 13.
                        If UchnkKlv > 0 Then
                            NeedOnPrnt = UchnkKlv + KolOtddtsPrcnt 'Читатели из учебного класса + последуюище классы 
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt))
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        Else
                            NeedOnPrnt = KolOtddtsPrcnt
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt)) 'Потребность
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        End If

                        ' The stock sum is 17.
                        SumRP += CDbl(LVwParallel11.Items(j - StrIdParll).SubItems(3).Text)
                        ' KolInDb is 30 for two rows at 15.
                        KolInDb += CDbl(LVwParllAll.Items(i).SubItems(6).Text)

                        SumRP_Utc += UchnkKlv
                        PrlPrcnt += KolOtddtsPrcnt
                        ' The need sum is 16, the shortfall sum 13 plus the reserve sum 3.
                        NeedOnPrnt_All += NeedOnPrnt

                        StrExlIdParll += 1
                    Next
                    i = LVwParllAll.Items.Count
                    ' The eleventh-grade total is appended.
                    LVwParllAll.Items.Insert(i, "ИТОГО по 11-м КЛАССАМ:  ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ИТОГО по 11-м КЛАССАМ:  "
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(11)))
                    StrExlInfoParll(StrExlIdParll, 1) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 2) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 3) = ""
                    ' This cell is 2 in the eleventh-grade example.
                    LVwParllAll.Items(i).SubItems.Add(CStr(Bd0ExlEndStr)) 'Итого №1 Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 4) = CStr(Bd0ExlEndStr)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP)) 'Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 5) = CStr(SumRP)  'Итого №2 Кол-во уч.
                    LVwParllAll.Items(i).SubItems.Add(CStr(KolInDb))  'Итого №3 Кол-во уч.из библ.
                    StrExlInfoParll(StrExlIdParll, 6) = CStr(KolInDb)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP_Utc))
                    StrExlInfoParll(StrExlIdParll, 7) = CStr(SumRP_Utc)
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlPrcnt))    'К продвижению
                    StrExlInfoParll(StrExlIdParll, 8) = CStr(PrlPrcnt)
                    LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt_All))  'Итого №3 Потребность на параллель
                    StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt_All)
                    ' The eleventh-grade total is flagged.
                    IdRowPool4Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1 'Пустая строка между параллелями
                    ' A blank list line follows the eleventh-grade total.
                    LVwParllAll.Items.Insert(i + 1, "")
                    ' The eleventh-grade separator is marked 112.
                    IdRowPool9Parll(StrExlIdParll) = 112
                    StrExlIdParll += 1
                    IdRowPool9Parll(StrExlIdParll) = 1
                    StrExlIdParll += 1

                    ' The view switches to all classes.
                    RBttKlassSelectAll.Checked = True
                    ' The eleventh grades are locked against another add.
                    BlockParll(11) = True
                    GrBoxSet.Enabled = False
                End If

            ' Twelfth grades, the last parallel handled: LVwParallel12, PrlUchnkKlv(12) and
            ' BlockParll(12).
            Case 12
                ' A repeated twelfth-grade add stops here with the reset hint.
                If BlockParll(12) Then
                    MsgBox("Сведения об учебниках для 12-х классов уже переданы на вкладку сводной информации." _
                               & vbNewLine & "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" _
                               & vbNewLine & "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", vbInformation, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If

                ' An empty twelfth-grade list with AutoCreateFill False only shows the message.
                If LVwParallel12.Items.Count = 0 And AutoCreateFill = False Then 'ПАРАЛЛЕЛЬ пустая, т.е начальные условия

                    MsgBox("12-е классы: Для передачи данных в шаблон отчета необходимо выбрать учебники на данной параллели." & vbNewLine & "Информация по 12-м классам в отчет не добавлена.", vbInformation, "Школьная БИБЛИОТЕКА")

                Else
                    ' The twelfth-grade radio button is painted green.
                    RBttKlassSelect12.BackColor = Color.LightGreen
                    Dim SumRP As Integer = 0
                    Dim KolInDb As Integer
                    Dim Bd0ExlEndStr As Integer
                    Dim SumRP_Utc As Integer
                    Dim PrlPrcnt As Integer
                    Dim NeedOnPrnt_All As Integer

                    Dim i As Integer
                    Dim j As Integer
                    Dim StrIdParll As Integer

                    ' The twelfth-grade row count is captured for the total.
                    Bd0ExlEndStr = LVwParallel12.Items.Count 'Номер строки листа Excel заполнение для параллели
                    StrIdParll = StrExlIdParll 'Номер строки листа Excel для учеников на параллели

                    'Номера шапки таблицы (заливка строк, значения должны быть уникальны)
                    i = LVwParllAll.Items.Count
                    ' The twelfth-grade header is appended to both tables.
                    LVwParllAll.Items.Insert(i, "ПАРАЛЛЕЛЬ 12-х КЛАССОВ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ПАРАЛЛЕЛЬ 12-х КЛАССОВ"
                    IdRowPool9Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1
                    ' StrIdParll is the first twelfth-grade data row.
                    StrIdParll = StrExlIdParll

                    ' Example: a cursor of 250 and 1 row give j = 250, with the total on row 251.
                    For j = StrExlIdParll To StrExlIdParll + LVwParallel12.Items.Count - 1 Step 1
                        i = LVwParllAll.Items.Count
                        ' Column 0 reads "12" for this block.
                        LVwParllAll.Items.Insert(i, CStr(vParallelPotrebSelect))
                        StrExlInfoParll(StrExlIdParll, 0) = CStr(vParallelPotrebSelect)
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(12)))
                        StrExlInfoParll(StrExlIdParll, 1) = CStr(PrlUchnkKlv(12))
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel12.Items(j - StrIdParll).SubItems(0)) 'Читательский билет
                        StrExlInfoParll(StrExlIdParll, 2) = LVwParallel12.Items(j - StrIdParll).SubItems(0).Text
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel12.Items(j - StrIdParll).SubItems(1)) 'ФИО
                        StrExlInfoParll(StrExlIdParll, 3) = LVwParallel12.Items(j - StrIdParll).SubItems(1).Text
                        LVwParllAll.Items(i).SubItems.Add("1") 'Кол-во экз. учебника у уч-ка
                        StrExlInfoParll(StrExlIdParll, 4) = "1"
                        ' Column 5 holds source sub-item 3.
                        LVwParllAll.Items(i).SubItems.Add(LVwParallel12.Items(j - StrIdParll).SubItems(3)) 'Осталось учебников в классах
                        StrExlInfoParll(StrExlIdParll, 5) = LVwParallel12.Items(j - StrIdParll).SubItems(3).Text
                        LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(12)))
                        StrExlInfoParll(StrExlIdParll, 6) = CStr(PrlUchnkKlv(12))
                        ' Example with PrlUchnkKlv(12) = 12 and stock 7: the shortfall is 5.
                        Dim UchnkKlv As Integer = PrlUchnkKlv(12) - CDbl(LVwParallel12.Items(j - StrIdParll).SubItems(3).Text) 'Кол-во учеников в параллели
                        If UchnkKlv < 0 Then UchnkKlv = 0

                        LVwParllAll.Items(i).SubItems.Add(CStr(UchnkKlv))
                        StrExlInfoParll(StrExlIdParll, 7) = CStr(UchnkKlv)
                        ' At 20 percent, stock 7 gives 1.4, rounded up to 2.
                        Dim KolOtddtsPrcnt As Integer = Math.Ceiling(CDec(LVwParallel12.Items(j - StrIdParll).SubItems(3).Text) * UpDwnNewPercent.Value / 100)
                        LVwParllAll.Items(i).SubItems.Add(CStr(KolOtddtsPrcnt)) 'Выделение класто с последующим выдаванием
                        StrExlInfoParll(StrExlIdParll, 8) = CStr(KolOtddtsPrcnt)
                        Dim NeedOnPrnt As Integer
                        ' The need is 5 + 2 = 7.
                        If UchnkKlv > 0 Then
                            NeedOnPrnt = UchnkKlv + KolOtddtsPrcnt  'Читатели из учебного класса + последуюище классы 
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt))
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        Else
                            NeedOnPrnt = KolOtddtsPrcnt
                            LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt)) 'Потребность
                            StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt)
                        End If

                        ' The stock sum is 7 and KolInDb is 12 for the single row.
                        SumRP += CDbl(LVwParallel12.Items(j - StrIdParll).SubItems(3).Text)
                        KolInDb += CDbl(LVwParllAll.Items(i).SubItems(6).Text)
                        SumRP_Utc += UchnkKlv
                        PrlPrcnt += KolOtddtsPrcnt
                        ' The need sum is 7, the shortfall sum 5 plus the reserve sum 2.
                        NeedOnPrnt_All += NeedOnPrnt

                        StrExlIdParll += 1
                    Next
                    i = LVwParllAll.Items.Count
                    ' The twelfth-grade total is appended after its single data row.
                    LVwParllAll.Items.Insert(i, "ИТОГО по 12-м КЛАССАМ:  ")
                    StrExlInfoParll(StrExlIdParll, 0) = "ИТОГО по 12-м КЛАССАМ:  "
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlUchnkKlv(12)))
                    StrExlInfoParll(StrExlIdParll, 1) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 2) = ""
                    LVwParllAll.Items(i).SubItems.Add("")
                    StrExlInfoParll(StrExlIdParll, 3) = ""
                    ' This cell is 1 in the one-row twelfth-grade example.
                    LVwParllAll.Items(i).SubItems.Add(CStr(Bd0ExlEndStr)) 'Итого №1 Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 4) = CStr(Bd0ExlEndStr)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP)) 'Кол-во учебников
                    StrExlInfoParll(StrExlIdParll, 5) = CStr(SumRP)  'Итого №2 Кол-во уч.
                    LVwParllAll.Items(i).SubItems.Add(CStr(KolInDb))  'Итого №3 Кол-во уч.из библ.
                    StrExlInfoParll(StrExlIdParll, 6) = CStr(KolInDb)
                    LVwParllAll.Items(i).SubItems.Add(CStr(SumRP_Utc))
                    StrExlInfoParll(StrExlIdParll, 7) = CStr(SumRP_Utc)
                    LVwParllAll.Items(i).SubItems.Add(CStr(PrlPrcnt))    'К продвижению
                    StrExlInfoParll(StrExlIdParll, 8) = CStr(PrlPrcnt)
                    LVwParllAll.Items(i).SubItems.Add(CStr(NeedOnPrnt_All))  'Итого №3 Потребность на параллель
                    StrExlInfoParll(StrExlIdParll, 9) = CStr(NeedOnPrnt_All)
                    ' The twelfth-grade total row is flagged.
                    IdRowPool4Parll(StrExlIdParll) = 1

                    StrExlIdParll += 1 'Пустая строка между параллелями
                    ' A blank list line follows the twelfth-grade total.
                    LVwParllAll.Items.Insert(i + 1, "")
                    ' The twelfth-grade separator is marked 2, which is distinct from the values
                    ' the other Cases write.
                    IdRowPool9Parll(StrExlIdParll) = 2
                    StrExlIdParll += 1
                    IdRowPool9Parll(StrExlIdParll) = 1
                    StrExlIdParll += 1

                    ' The view returns to all classes after the twelfth grades are added.
                    RBttKlassSelectAll.Checked = True
                    ' BlockParll(12) now stops repeat adds for the twelfth grades.
                    BlockParll(12) = True
                    GrBoxSet.Enabled = False
                End If
        End Select
    End Sub
#End Region

End Class
