Imports MySql.Data.MySqlClient
Imports unvell.ReoGrid
Imports unvell.ReoGrid.DataFormat
Imports System.Drawing


Partial Public Class FormNewYear
    Inherits Form

#Region "Выбор номера класса (PrkVsVwKlass)"

    ''' <summary>
    ''' Handles the choice of five parallel classes. CheckedChanged fires for the radio button that
    ''' becomes checked and also for the one that becomes unchecked, so this handler runs again with
    ''' Checked False when another count is picked.
    ''' </summary>
    Private Sub RBtt3s05_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt3s05.CheckedChanged
        ' This runs on both the checking and the unchecking pass, so any change of the class count
        ' leaves BttListLoad disabled. Nothing in this region turns it back on.
        BttListLoad.Enabled = False
        ' The unchecking pass stops here. When switching from 7 to 5, the final row state
        ' therefore comes only from this handler's checked pass, whatever order the two events
        ' arrive in.
        If RBtt3s05.Checked Then
            ' Class3 holds the chosen count, here 5. Each handler in this region writes a value
            ' from 5 to 10 equal to the number of rows it enables.
            Class3 = 5

            ' Rows 1 to 5 are switched on. Every row from 1 to 10 is set explicitly, on or off, so
            ' the result does not depend on the count picked before. A new row added to the form
            ' needs a line in every handler.
            LblKlassNum3s01.Enabled = True                                              ' 1. Номер класса видимость  - ВКЛ
            LblLiter3s01.Enabled = True                                                 ' 2. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s01.Enabled = True                                               ' 3. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s01.Enabled = True                                              ' 4. Ввод Чл. Кл. первой     - ВКЛ
            LblPrepod3s01.Enabled = True                                                ' 5. Метка Препод.           - ВКЛ
            CmBxPrepod3s01.Enabled = True                                               ' 6. Ввод Препод. первого    - ВКЛ

            LblKlassNum3s02.Enabled = True                                              ' 7. Номер класса видимость  - ВКЛ
            LblLiter3s02.Enabled = True                                                 ' 8. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s02.Enabled = True                                               ' 9. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s02.Enabled = True                                              '10. Ввод Чл. Кл. второй     - ВКЛ
            LblPrepod3s02.Enabled = True                                                '11. Метка Препод.           - ВКЛ
            CmBxPrepod3s02.Enabled = True                                               '12. Ввод Препод. второго    - ВКЛ

            LblKlassNum3s03.Enabled = True                                              '13. Номер класса видимость  - ВКЛ
            LblLiter3s03.Enabled = True                                                 '14. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s03.Enabled = True                                               '15. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s03.Enabled = True                                              '16. Ввод Чл. Кл. третьей    - ВКЛ
            LblPrepod3s03.Enabled = True                                                '17. Метка Препод.           - ВКЛ
            CmBxPrepod3s03.Enabled = True                                               '18. Ввод Препод. третьего   - ВКЛ

            LblKlassNum3s04.Enabled = True                                              '19. Номер класса видимость  - ВКЛ
            LblLiter3s04.Enabled = True                                                 '20. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s04.Enabled = True                                               '21. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s04.Enabled = True                                              '22. Ввод Чл. Кл. четвертой  - ВКЛ
            LblPrepod3s04.Enabled = True                                                '23. Метка Препод.           - ВКЛ
            CmBxPrepod3s04.Enabled = True                                               '24. Ввод Препод. четвертого - ВКЛ

            LblKlassNum3s05.Enabled = True                                             '25. Номер класса видимость  - ВКЛ
            LblLiter3s05.Enabled = True                                                '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s05.Enabled = True                                              '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s05.Enabled = True                                             '28. Ввод Чл. Кл. пятой      - ВКЛ
            LblPrepod3s05.Enabled = True                                               '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s05.Enabled = True                                              '30. Ввод Препод. пятого     - ВКЛ

            ' Rows 6 to 10 are switched off. With a count of 5, five rows are on and 10 - 5 = 5
            ' rows are off. The disabled captions grey out, so the user sees which rows belong to
            ' the grade.
            LblKlassNum3s06.Enabled = False                                             ' 1. Номер класса видимость  - ВЫКЛ
            LblLiter3s06.Enabled = False                                                ' 2. Лит. класса видимость   - ВЫКЛ
            LblUchnKlv3s06.Enabled = False                                              ' 3. Метка Чл. Кл.           - ВЫКЛ
            CmBxUchnKlv3s06.Enabled = False                                             ' 4. Ввод Чл. Кл. шестой     - ВЫКЛ
            LblPrepod3s06.Enabled = False                                               ' 5. Метка Препод.           - ВЫКЛ
            CmBxPrepod3s06.Enabled = False                                              ' 6. Ввод Препод. шестого    - ВЫКЛ

            LblKlassNum3s07.Enabled = False                                             ' 1. Номер класса видимость  - ВЫКЛ
            LblLiter3s07.Enabled = False                                                ' 2. Лит. класса видимость   - ВЫКЛ
            LblUchnKlv3s07.Enabled = False                                              ' 3. Метка Чл. Кл.           - ВЫКЛ
            CmBxUchnKlv3s07.Enabled = False                                             ' 4. Ввод Чл. Кл. седьмой    - ВЫКЛ
            LblPrepod3s07.Enabled = False                                               ' 5. Метка Препод.           - ВЫКЛ
            CmBxPrepod3s07.Enabled = False                                              ' 6. Ввод Препод. седьмого   - ВЫКЛ

            LblKlassNum3s08.Enabled = False                                             ' 1. Номер класса видимость  - ВЫКЛ
            LblLiter3s08.Enabled = False                                                ' 2. Лит. класса видимость   - ВЫКЛ
            LblUchnKlv3s08.Enabled = False                                              ' 3. Метка Чл. Кл.           - ВЫКЛ
            CmBxUchnKlv3s08.Enabled = False                                             ' 4. Ввод Чл. Кл. восьмой    - ВЫКЛ
            LblPrepod3s08.Enabled = False                                               ' 5. Метка Препод.           - ВЫКЛ
            CmBxPrepod3s08.Enabled = False                                              ' 6. Ввод Препод. восьмого   - ВЫКЛ

            LblKlassNum3s09.Enabled = False                                             ' 1. Номер класса видимость  - ВЫКЛ
            LblLiter3s09.Enabled = False                                                ' 2. Лит. класса видимость   - ВЫКЛ
            LblUchnKlv3s09.Enabled = False                                              ' 3. Метка Чл. Кл.           - ВЫКЛ
            CmBxUchnKlv3s09.Enabled = False                                             ' 4. Ввод Чл. Кл. девятой    - ВЫКЛ
            LblPrepod3s09.Enabled = False                                               ' 5. Метка Препод.           - ВЫКЛ
            CmBxPrepod3s09.Enabled = False                                              ' 6. Ввод Препод. девятого   - ВЫКЛ

            LblKlassNum3s10.Enabled = False                                             ' 1. Номер класса видимость  - ВЫКЛ
            LblLiter3s10.Enabled = False                                                ' 2. Лит. класса видимость   - ВЫКЛ
            LblUchnKlv3s10.Enabled = False                                              ' 3. Метка Чл. Кл.           - ВЫКЛ
            CmBxUchnKlv3s10.Enabled = False                                             ' 4. Ввод Чл. Кл. десятой    - ВЫКЛ
            LblPrepod3s10.Enabled = False                                               ' 5. Метка Препод.           - ВЫКЛ
            CmBxPrepod3s10.Enabled = False                                              ' 6. Ввод Препод. десятого   - ВЫКЛ

            ' Letter boxes are changed only when LitersLine is False, that is, when letters are
            ' typed by hand. When it is True, this block is skipped and the boxes keep whatever
            ' Enabled state they already had.
            If Not (LitersLine) Then
                ' The letter boxes follow the same split as the rows: boxes 1 to 5 on, 6 to 10
                ' off. A letter can be typed only in a row that is in use.
                TxtBxLitMnl03s01.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s02.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s03.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s04.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s05.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                ' Disabled letter boxes are only disabled, not emptied. Text typed into them
                ' before the count was lowered stays there.
                TxtBxLitMnl03s06.Enabled = False                                        ' 2. Ввод лит. класса          - ВЫКЛ
                TxtBxLitMnl03s07.Enabled = False                                        ' 2. Ввод лит. класса          - ВЫКЛ
                TxtBxLitMnl03s08.Enabled = False                                        ' 2. Ввод лит. класса          - ВЫКЛ
                TxtBxLitMnl03s09.Enabled = False                                        ' 2. Ввод лит. класса          - ВЫКЛ
                TxtBxLitMnl03s10.Enabled = False                                        ' 2. Ввод лит. класса          - ВЫКЛ
            End If

            ' Чистка выключенных ВЫПАДАЮЩИХ списков
            CmBxUchnKlv3s06.Text = "" : CmBxUchnKlv3s07.Text = "" : CmBxUchnKlv3s08.Text = "" : CmBxUchnKlv3s09.Text = "" : CmBxUchnKlv3s10.Text = "" : CmBxUchnKlv3s06.SelectedIndex = "-1" : CmBxUchnKlv3s07.SelectedIndex = "-1" : CmBxUchnKlv3s08.SelectedIndex = "-1" : CmBxUchnKlv3s09.SelectedIndex = "-1" : CmBxUchnKlv3s10.SelectedIndex = "-1"
            ' The teacher lists of rows 6 to 10 are reset the same way as the student-count lists
            ' on the line above. The string "-1" is converted to the Integer -1 on assignment, and
            ' index -1 means no item is selected. Clearing Text as well as SelectedIndex leaves a
            ' disabled row with neither a typed nor a picked value, so the row shows empty if the
            ' count is raised again.
            CmBxPrepod3s06.Text = "" : CmBxPrepod3s07.Text = "" : CmBxPrepod3s08.Text = "" : CmBxPrepod3s09.Text = "" : CmBxPrepod3s10.Text = "" : CmBxPrepod3s06.SelectedIndex = "-1" : CmBxPrepod3s07.SelectedIndex = "-1" : CmBxPrepod3s08.SelectedIndex = "-1" : CmBxPrepod3s09.SelectedIndex = "-1" : CmBxPrepod3s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' Handles the choice of six parallel classes. It follows the five-class handler with the
    ''' boundary moved down by one row. The unchecking pass again only disables BttListLoad.
    ''' </summary>
    Private Sub RBtt3s06_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt3s06.CheckedChanged
        ' Any change of the count, in either direction, leaves the list load disabled.
        BttListLoad.Enabled = False
        ' Only the newly checked button sets the rows. The pass for the button being unchecked
        ' ends here.
        If RBtt3s06.Checked Then
            ' Class3 = 6 matches the six rows enabled below.
            Class3 = 6

            LblKlassNum3s01.Enabled = True                                              ' 1. Номер класса видимость  - ВКЛ
            LblLiter3s01.Enabled = True                                                 ' 2. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s01.Enabled = True                                               ' 3. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s01.Enabled = True                                              ' 4. Ввод Чл. Кл. первой     - ВКЛ
            LblPrepod3s01.Enabled = True                                                ' 5. Метка Препод.           - ВКЛ
            CmBxPrepod3s01.Enabled = True                                               ' 6. Ввод Препод. первого    - ВКЛ

            LblKlassNum3s02.Enabled = True                                              ' 7. Номер класса видимость  - ВКЛ
            LblLiter3s02.Enabled = True                                                 ' 8. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s02.Enabled = True                                               ' 9. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s02.Enabled = True                                              '10. Ввод Чл. Кл. второй     - ВКЛ
            LblPrepod3s02.Enabled = True                                                '11. Метка Препод.           - ВКЛ
            CmBxPrepod3s02.Enabled = True                                               '12. Ввод Препод. второго    - ВКЛ

            LblKlassNum3s03.Enabled = True                                              '13. Номер класса видимость  - ВКЛ
            LblLiter3s03.Enabled = True                                                 '14. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s03.Enabled = True                                               '15. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s03.Enabled = True                                              '16. Ввод Чл. Кл. третьей    - ВКЛ
            LblPrepod3s03.Enabled = True                                                '17. Метка Препод.           - ВКЛ
            CmBxPrepod3s03.Enabled = True                                               '18. Ввод Препод. третьего   - ВКЛ

            LblKlassNum3s04.Enabled = True                                              '19. Номер класса видимость  - ВКЛ
            LblLiter3s04.Enabled = True                                                 '20. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s04.Enabled = True                                               '21. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s04.Enabled = True                                              '22. Ввод Чл. Кл. четвертой  - ВКЛ
            LblPrepod3s04.Enabled = True                                                '23. Метка Препод.           - ВКЛ
            CmBxPrepod3s04.Enabled = True                                               '24. Ввод Препод. четвертого - ВКЛ

            LblKlassNum3s05.Enabled = True                                             '25. Номер класса видимость  - ВКЛ
            LblLiter3s05.Enabled = True                                                '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s05.Enabled = True                                              '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s05.Enabled = True                                             '28. Ввод Чл. Кл. пятой      - ВКЛ
            LblPrepod3s05.Enabled = True                                               '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s05.Enabled = True                                              '30. Ввод Препод. пятого     - ВКЛ

            ' Row 6 joins the enabled set here. With six rows on, 10 - 6 = 4 rows remain off.
            LblKlassNum3s06.Enabled = True                                             '25. Номер класса видимость  - ВКЛ
            LblLiter3s06.Enabled = True                                                '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s06.Enabled = True                                              '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s06.Enabled = True                                             '28. Ввод Чл. Кл. шестой     - ВКЛ
            LblPrepod3s06.Enabled = True                                               '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s06.Enabled = True                                              '30. Ввод Препод. шестого    - ВКЛ

            ' Rows 7 to 10 are switched off. Each row is still set explicitly, so a switch from 9
            ' down to 6 ends in the same state as a switch from 5 up to 6.
            LblKlassNum3s07.Enabled = False                                             ' 1. Номер класса видимость  - ВЫКЛ
            LblLiter3s07.Enabled = False                                                ' 2. Лит. класса видимость   - ВЫКЛ
            LblUchnKlv3s07.Enabled = False                                              ' 3. Метка Чл. Кл.           - ВЫКЛ
            CmBxUchnKlv3s07.Enabled = False                                             ' 4. Ввод Чл. Кл. седьмой    - ВЫКЛ
            LblPrepod3s07.Enabled = False                                               ' 5. Метка Препод.           - ВЫКЛ
            CmBxPrepod3s07.Enabled = False                                              ' 6. Ввод Препод. седьмого   - ВЫКЛ

            LblKlassNum3s08.Enabled = False                                             ' 1. Номер класса видимость  - ВЫКЛ
            LblLiter3s08.Enabled = False                                                ' 2. Лит. класса видимость   - ВЫКЛ
            LblUchnKlv3s08.Enabled = False                                              ' 3. Метка Чл. Кл.           - ВЫКЛ
            CmBxUchnKlv3s08.Enabled = False                                             ' 4. Ввод Чл. Кл. восьмой    - ВЫКЛ
            LblPrepod3s08.Enabled = False                                               ' 5. Метка Препод.           - ВЫКЛ
            CmBxPrepod3s08.Enabled = False                                              ' 6. Ввод Препод. восьмого   - ВЫКЛ

            LblKlassNum3s09.Enabled = False                                             ' 1. Номер класса видимость  - ВЫКЛ
            LblLiter3s09.Enabled = False                                                ' 2. Лит. класса видимость   - ВЫКЛ
            LblUchnKlv3s09.Enabled = False                                              ' 3. Метка Чл. Кл.           - ВЫКЛ
            CmBxUchnKlv3s09.Enabled = False                                             ' 4. Ввод Чл. Кл. девятой    - ВЫКЛ
            LblPrepod3s09.Enabled = False                                               ' 5. Метка Препод.           - ВЫКЛ
            CmBxPrepod3s09.Enabled = False                                              ' 6. Ввод Препод. девятого   - ВЫКЛ

            LblKlassNum3s10.Enabled = False                                             ' 1. Номер класса видимость  - ВЫКЛ
            LblLiter3s10.Enabled = False                                                ' 2. Лит. класса видимость   - ВЫКЛ
            LblUchnKlv3s10.Enabled = False                                              ' 3. Метка Чл. Кл.           - ВЫКЛ
            CmBxUchnKlv3s10.Enabled = False                                             ' 4. Ввод Чл. Кл. десятой    - ВЫКЛ
            LblPrepod3s10.Enabled = False                                               ' 5. Метка Препод.           - ВЫКЛ
            CmBxPrepod3s10.Enabled = False                                              ' 6. Ввод Препод. десятого   - ВЫКЛ

            ' As in the other handlers, the letter boxes are changed only when letters are typed
            ' by hand. With LitersLine True, they keep their previous Enabled state.
            If Not (LitersLine) Then
                TxtBxLitMnl03s01.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s02.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s03.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s04.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s05.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                ' Letter box 6 is enabled together with row 6, so six boxes are on and four are
                ' off.
                TxtBxLitMnl03s06.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                ' Boxes 7 to 10 are disabled but keep any text already typed in them.
                TxtBxLitMnl03s07.Enabled = False                                        ' 2. Ввод лит. класса          - ВЫКЛ
                TxtBxLitMnl03s08.Enabled = False                                        ' 2. Ввод лит. класса          - ВЫКЛ
                TxtBxLitMnl03s09.Enabled = False                                        ' 2. Ввод лит. класса          - ВЫКЛ
                TxtBxLitMnl03s10.Enabled = False                                        ' 2. Ввод лит. класса          - ВЫКЛ
            End If

            ' Чистка выключенных ВЫПАДАЮЩИХ списков
            CmBxUchnKlv3s07.Text = "" : CmBxUchnKlv3s08.Text = "" : CmBxUchnKlv3s09.Text = "" : CmBxUchnKlv3s10.Text = "" : CmBxUchnKlv3s07.SelectedIndex = "-1" : CmBxUchnKlv3s08.SelectedIndex = "-1" : CmBxUchnKlv3s09.SelectedIndex = "-1" : CmBxUchnKlv3s10.SelectedIndex = "-1"
            ' Only rows 7 to 10 are cleared. Row 6 stays in use, so values picked in it survive a
            ' switch between six and any higher count. A switch down to five empties it through
            ' the five-class handler.
            CmBxPrepod3s07.Text = "" : CmBxPrepod3s08.Text = "" : CmBxPrepod3s09.Text = "" : CmBxPrepod3s10.Text = "" : CmBxPrepod3s07.SelectedIndex = "-1" : CmBxPrepod3s08.SelectedIndex = "-1" : CmBxPrepod3s09.SelectedIndex = "-1" : CmBxPrepod3s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' Handles the choice of seven parallel classes. It has the same structure as the handlers
    ''' above, with rows 1 to 7 on and 8 to 10 off.
    ''' </summary>
    Private Sub RBtt3s07_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt3s07.CheckedChanged
        ' Runs on both the checking and the unchecking pass, so the list load is disabled whenever
        ' the count moves.
        BttListLoad.Enabled = False
        ' The unchecking pass stops here. Only the checked pass changes rows, so event order
        ' between the two radio buttons does not matter.
        If RBtt3s07.Checked Then
            ' Class3 = 7 matches the seven rows enabled below.
            Class3 = 7

            LblKlassNum3s01.Enabled = True                                              ' 1. Номер класса видимость  - ВКЛ
            LblLiter3s01.Enabled = True                                                 ' 2. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s01.Enabled = True                                               ' 3. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s01.Enabled = True                                              ' 4. Ввод Чл. Кл. первой     - ВКЛ
            LblPrepod3s01.Enabled = True                                                ' 5. Метка Препод.           - ВКЛ
            CmBxPrepod3s01.Enabled = True                                               ' 6. Ввод Препод. первого    - ВКЛ

            LblKlassNum3s02.Enabled = True                                              ' 7. Номер класса видимость  - ВКЛ
            LblLiter3s02.Enabled = True                                                 ' 8. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s02.Enabled = True                                               ' 9. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s02.Enabled = True                                              '10. Ввод Чл. Кл. второй     - ВКЛ
            LblPrepod3s02.Enabled = True                                                '11. Метка Препод.           - ВКЛ
            CmBxPrepod3s02.Enabled = True                                               '12. Ввод Препод. второго    - ВКЛ

            LblKlassNum3s03.Enabled = True                                              '13. Номер класса видимость  - ВКЛ
            LblLiter3s03.Enabled = True                                                 '14. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s03.Enabled = True                                               '15. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s03.Enabled = True                                              '16. Ввод Чл. Кл. третьей    - ВКЛ
            LblPrepod3s03.Enabled = True                                                '17. Метка Препод.           - ВКЛ
            CmBxPrepod3s03.Enabled = True                                               '18. Ввод Препод. третьего   - ВКЛ

            LblKlassNum3s04.Enabled = True                                              '19. Номер класса видимость  - ВКЛ
            LblLiter3s04.Enabled = True                                                 '20. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s04.Enabled = True                                               '21. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s04.Enabled = True                                              '22. Ввод Чл. Кл. четвертой  - ВКЛ
            LblPrepod3s04.Enabled = True                                                '23. Метка Препод.           - ВКЛ
            CmBxPrepod3s04.Enabled = True                                               '24. Ввод Препод. четвертого - ВКЛ

            LblKlassNum3s05.Enabled = True                                             '25. Номер класса видимость  - ВКЛ
            LblLiter3s05.Enabled = True                                                '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s05.Enabled = True                                              '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s05.Enabled = True                                             '28. Ввод Чл. Кл. пятой      - ВКЛ
            LblPrepod3s05.Enabled = True                                               '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s05.Enabled = True                                              '30. Ввод Препод. пятого     - ВКЛ

            LblKlassNum3s06.Enabled = True                                              '25. Номер класса видимость  - ВКЛ
            LblLiter3s06.Enabled = True                                                 '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s06.Enabled = True                                               '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s06.Enabled = True                                              '28. Ввод Чл. Кл. шестой     - ВКЛ
            LblPrepod3s06.Enabled = True                                                '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s06.Enabled = True                                               '30. Ввод Препод. шестого    - ВКЛ

            ' Row 7 becomes enabled at this count. Seven rows are on and 10 - 7 = 3 rows are off.
            LblKlassNum3s07.Enabled = True                                              ' 1. Номер класса видимость  - ВКЛ
            LblLiter3s07.Enabled = True                                                 ' 2. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s07.Enabled = True                                               ' 3. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s07.Enabled = True                                              ' 4. Ввод Чл. Кл. седьмой    - ВКЛ
            LblPrepod3s07.Enabled = True                                                ' 5. Метка Препод.           - ВКЛ
            CmBxPrepod3s07.Enabled = True                                               ' 6. Ввод Препод. седьмого   - ВКЛ

            ' Rows 8 to 10 are switched off. Their lists are emptied at the end of this handler.
            LblKlassNum3s08.Enabled = False                                             ' 1. Номер класса видимость  - ВЫКЛ
            LblLiter3s08.Enabled = False                                                ' 2. Лит. класса видимость   - ВЫКЛ
            LblUchnKlv3s08.Enabled = False                                              ' 3. Метка Чл. Кл.           - ВЫКЛ
            CmBxUchnKlv3s08.Enabled = False                                             ' 4. Ввод Чл. Кл. восьмой    - ВЫКЛ
            LblPrepod3s08.Enabled = False                                               ' 5. Метка Препод.           - ВЫКЛ
            CmBxPrepod3s08.Enabled = False                                              ' 6. Ввод Препод. восьмого   - ВЫКЛ

            LblKlassNum3s09.Enabled = False                                             ' 1. Номер класса видимость  - ВЫКЛ
            LblLiter3s09.Enabled = False                                                ' 2. Лит. класса видимость   - ВЫКЛ
            LblUchnKlv3s09.Enabled = False                                              ' 3. Метка Чл. Кл.           - ВЫКЛ
            CmBxUchnKlv3s09.Enabled = False                                             ' 4. Ввод Чл. Кл. девятой    - ВЫКЛ
            LblPrepod3s09.Enabled = False                                               ' 5. Метка Препод.           - ВЫКЛ
            CmBxPrepod3s09.Enabled = False                                              ' 6. Ввод Препод. девятого   - ВЫКЛ

            LblKlassNum3s10.Enabled = False                                             ' 1. Номер класса видимость  - ВЫКЛ
            LblLiter3s10.Enabled = False                                                ' 2. Лит. класса видимость   - ВЫКЛ
            LblUchnKlv3s10.Enabled = False                                              ' 3. Метка Чл. Кл.           - ВЫКЛ
            CmBxUchnKlv3s10.Enabled = False                                             ' 4. Ввод Чл. Кл. десятой    - ВЫКЛ
            LblPrepod3s10.Enabled = False                                               ' 5. Метка Препод.           - ВЫКЛ
            CmBxPrepod3s10.Enabled = False                                              ' 6. Ввод Препод. десятого   - ВЫКЛ

            ' Letter boxes are changed only in manual letter mode. With LitersLine True, they are
            ' left as they are.
            If Not (LitersLine) Then
                TxtBxLitMnl03s01.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s02.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s03.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s04.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s05.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s06.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                ' Letter box 7 is enabled together with row 7, so seven boxes are on.
                TxtBxLitMnl03s07.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                ' Boxes 8 to 10 are disabled without clearing their text.
                TxtBxLitMnl03s08.Enabled = False                                        ' 2. Ввод лит. класса          - ВЫКЛ
                TxtBxLitMnl03s09.Enabled = False                                        ' 2. Ввод лит. класса          - ВЫКЛ
                TxtBxLitMnl03s10.Enabled = False                                        ' 2. Ввод лит. класса          - ВЫКЛ
            End If

            ' Чистка выключенных ВЫПАДАЮЩИХ списков
            CmBxUchnKlv3s08.Text = "" : CmBxUchnKlv3s09.Text = "" : CmBxUchnKlv3s10.Text = "" : CmBxUchnKlv3s08.SelectedIndex = "-1" : CmBxUchnKlv3s09.SelectedIndex = "-1" : CmBxUchnKlv3s10.SelectedIndex = "-1"
            ' The teacher lists of rows 8 to 10 are reset. Rows 1 to 7 keep their values because
            ' they stay in use. The string "-1" is converted to the Integer -1, meaning no
            ' selection.
            CmBxPrepod3s08.Text = "" : CmBxPrepod3s09.Text = "" : CmBxPrepod3s10.Text = "" : CmBxPrepod3s08.SelectedIndex = "-1" : CmBxPrepod3s09.SelectedIndex = "-1" : CmBxPrepod3s10.SelectedIndex = "-1"

        End If
    End Sub

    ''' <summary>
    ''' Handles the choice of eight parallel classes. Rows 1 to 8 are on and rows 9 and 10 are off.
    ''' </summary>
    Private Sub RBtt3s08_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt3s08.CheckedChanged
        ' The list load is disabled on every change of the count, including when this button is
        ' unchecked by picking another one.
        BttListLoad.Enabled = False
        ' Only the checked pass sets rows. The unchecked pass ends here after disabling the list
        ' load.
        If RBtt3s08.Checked Then
            ' Class3 = 8 matches the eight rows enabled below.
            Class3 = 8

            LblKlassNum3s01.Enabled = True                                              ' 1. Номер класса видимость  - ВКЛ
            LblLiter3s01.Enabled = True                                                 ' 2. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s01.Enabled = True                                               ' 3. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s01.Enabled = True                                              ' 4. Ввод Чл. Кл. первой     - ВКЛ
            LblPrepod3s01.Enabled = True                                                ' 5. Метка Препод.           - ВКЛ
            CmBxPrepod3s01.Enabled = True                                               ' 6. Ввод Препод. первого    - ВКЛ

            LblKlassNum3s02.Enabled = True                                              ' 7. Номер класса видимость  - ВКЛ
            LblLiter3s02.Enabled = True                                                 ' 8. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s02.Enabled = True                                               ' 9. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s02.Enabled = True                                              '10. Ввод Чл. Кл. второй     - ВКЛ
            LblPrepod3s02.Enabled = True                                                '11. Метка Препод.           - ВКЛ
            CmBxPrepod3s02.Enabled = True                                               '12. Ввод Препод. второго    - ВКЛ

            LblKlassNum3s03.Enabled = True                                              '13. Номер класса видимость  - ВКЛ
            LblLiter3s03.Enabled = True                                                 '14. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s03.Enabled = True                                               '15. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s03.Enabled = True                                              '16. Ввод Чл. Кл. третьей    - ВКЛ
            LblPrepod3s03.Enabled = True                                                '17. Метка Препод.           - ВКЛ
            CmBxPrepod3s03.Enabled = True                                               '18. Ввод Препод. третьего   - ВКЛ

            LblKlassNum3s04.Enabled = True                                              '19. Номер класса видимость  - ВКЛ
            LblLiter3s04.Enabled = True                                                 '20. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s04.Enabled = True                                               '21. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s04.Enabled = True                                              '22. Ввод Чл. Кл. четвертой  - ВКЛ
            LblPrepod3s04.Enabled = True                                                '23. Метка Препод.           - ВКЛ
            CmBxPrepod3s04.Enabled = True                                               '24. Ввод Препод. четвертого - ВКЛ

            LblKlassNum3s05.Enabled = True                                             '25. Номер класса видимость  - ВКЛ
            LblLiter3s05.Enabled = True                                                '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s05.Enabled = True                                              '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s05.Enabled = True                                             '28. Ввод Чл. Кл. пятой      - ВКЛ
            LblPrepod3s05.Enabled = True                                               '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s05.Enabled = True                                              '30. Ввод Препод. пятого     - ВКЛ

            LblKlassNum3s06.Enabled = True                                              '25. Номер класса видимость  - ВКЛ
            LblLiter3s06.Enabled = True                                                 '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s06.Enabled = True                                               '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s06.Enabled = True                                              '28. Ввод Чл. Кл. шестой     - ВКЛ
            LblPrepod3s06.Enabled = True                                                '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s06.Enabled = True                                               '30. Ввод Препод. шестого    - ВКЛ

            LblKlassNum3s07.Enabled = True                                              '25. Номер класса видимость  - ВКЛ
            LblLiter3s07.Enabled = True                                                 '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s07.Enabled = True                                               '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s07.Enabled = True                                              '28. Ввод Чл. Кл. седьмой    - ВКЛ
            LblPrepod3s07.Enabled = True                                                '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s07.Enabled = True                                               '30. Ввод Препод. седьмого   - ВКЛ

            ' Row 8 becomes enabled at this count. Eight rows are on and 10 - 8 = 2 rows are off.
            LblKlassNum3s08.Enabled = True                                              '25. Номер класса видимость  - ВКЛ
            LblLiter3s08.Enabled = True                                                 '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s08.Enabled = True                                               '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s08.Enabled = True                                              '28. Ввод Чл. Кл. восьмой    - ВКЛ
            LblPrepod3s08.Enabled = True                                                '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s08.Enabled = True                                               '30. Ввод Препод. восьмого   - ВКЛ

            ' Rows 9 and 10 are switched off. Each row is set explicitly, so the outcome is the
            ' same whether the previous count was higher or lower.
            LblKlassNum3s09.Enabled = False                                             ' 1. Номер класса видимость  - ВЫКЛ
            LblLiter3s09.Enabled = False                                                ' 2. Лит. класса видимость   - ВЫКЛ
            LblUchnKlv3s09.Enabled = False                                              ' 3. Метка Чл. Кл.           - ВЫКЛ
            CmBxUchnKlv3s09.Enabled = False                                             ' 4. Ввод Чл. Кл. девятой    - ВЫКЛ
            LblPrepod3s09.Enabled = False                                               ' 5. Метка Препод.           - ВЫКЛ
            CmBxPrepod3s09.Enabled = False                                              ' 6. Ввод Препод. девятого   - ВЫКЛ

            LblKlassNum3s10.Enabled = False                                             ' 1. Номер класса видимость  - ВЫКЛ
            LblLiter3s10.Enabled = False                                                ' 2. Лит. класса видимость   - ВЫКЛ
            LblUchnKlv3s10.Enabled = False                                              ' 3. Метка Чл. Кл.           - ВЫКЛ
            CmBxUchnKlv3s10.Enabled = False                                             ' 4. Ввод Чл. Кл. десятой    - ВЫКЛ
            LblPrepod3s10.Enabled = False                                               ' 5. Метка Препод.           - ВЫКЛ
            CmBxPrepod3s10.Enabled = False                                              ' 6. Ввод Препод. десятого   - ВЫКЛ

            ' Letter boxes are changed only when letters are entered by hand. With LitersLine
            ' True, they keep their earlier Enabled state.
            If Not (LitersLine) Then
                TxtBxLitMnl03s01.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s02.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s03.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s04.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s05.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s06.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s07.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                ' Letter box 8 is enabled together with row 8.
                TxtBxLitMnl03s08.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                ' Boxes 9 and 10 are disabled, but their typed text is kept.
                TxtBxLitMnl03s09.Enabled = False                                        ' 2. Ввод лит. класса          - ВЫКЛ
                TxtBxLitMnl03s10.Enabled = False                                        ' 2. Ввод лит. класса          - ВЫКЛ
            End If

            ' Чистка выключенных ВЫПАДАЮЩИХ списков
            CmBxUchnKlv3s09.Text = "" : CmBxUchnKlv3s10.Text = "" : CmBxUchnKlv3s09.SelectedIndex = "-1" : CmBxUchnKlv3s10.SelectedIndex = "-1"
            ' Only the teacher lists of rows 9 and 10 are reset. Rows 1 to 8 keep whatever was
            ' picked in them.
            CmBxPrepod3s09.Text = "" : CmBxPrepod3s10.Text = "" : CmBxPrepod3s09.SelectedIndex = "-1" : CmBxPrepod3s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' Handles the choice of nine parallel classes. Only row 10 lies beyond the count.
    ''' </summary>
    Private Sub RBtt3s09_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt3s09.CheckedChanged
        ' The list load is disabled on every change of the count, whichever button is checked or
        ' unchecked.
        BttListLoad.Enabled = False
        ' The unchecking pass ends here, so only the newly checked button decides the row state.
        If RBtt3s09.Checked Then
            ' Class3 = 9 matches the nine rows enabled below.
            Class3 = 9

            LblKlassNum3s01.Enabled = True                                              ' 1. Номер класса видимость  - ВКЛ
            LblLiter3s01.Enabled = True                                                 ' 2. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s01.Enabled = True                                               ' 3. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s01.Enabled = True                                              ' 4. Ввод Чл. Кл. первой     - ВКЛ
            LblPrepod3s01.Enabled = True                                                ' 5. Метка Препод.           - ВКЛ
            CmBxPrepod3s01.Enabled = True                                               ' 6. Ввод Препод. первого    - ВКЛ

            LblKlassNum3s02.Enabled = True                                              ' 7. Номер класса видимость  - ВКЛ
            LblLiter3s02.Enabled = True                                                 ' 8. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s02.Enabled = True                                               ' 9. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s02.Enabled = True                                              '10. Ввод Чл. Кл. второй     - ВКЛ
            LblPrepod3s02.Enabled = True                                                '11. Метка Препод.           - ВКЛ
            CmBxPrepod3s02.Enabled = True                                               '12. Ввод Препод. второго    - ВКЛ

            LblKlassNum3s03.Enabled = True                                              '13. Номер класса видимость  - ВКЛ
            LblLiter3s03.Enabled = True                                                 '14. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s03.Enabled = True                                               '15. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s03.Enabled = True                                              '16. Ввод Чл. Кл. третьей    - ВКЛ
            LblPrepod3s03.Enabled = True                                                '17. Метка Препод.           - ВКЛ
            CmBxPrepod3s03.Enabled = True                                               '18. Ввод Препод. третьего   - ВКЛ

            LblKlassNum3s04.Enabled = True                                              '19. Номер класса видимость  - ВКЛ
            LblLiter3s04.Enabled = True                                                 '20. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s04.Enabled = True                                               '21. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s04.Enabled = True                                              '22. Ввод Чл. Кл. четвертой  - ВКЛ
            LblPrepod3s04.Enabled = True                                                '23. Метка Препод.           - ВКЛ
            CmBxPrepod3s04.Enabled = True                                               '24. Ввод Препод. четвертого - ВКЛ

            LblKlassNum3s05.Enabled = True                                             '25. Номер класса видимость  - ВКЛ
            LblLiter3s05.Enabled = True                                                '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s05.Enabled = True                                              '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s05.Enabled = True                                             '28. Ввод Чл. Кл. пятой      - ВКЛ
            LblPrepod3s05.Enabled = True                                               '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s05.Enabled = True                                              '30. Ввод Препод. пятого     - ВКЛ

            LblKlassNum3s06.Enabled = True                                              '25. Номер класса видимость  - ВКЛ
            LblLiter3s06.Enabled = True                                                 '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s06.Enabled = True                                               '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s06.Enabled = True                                              '28. Ввод Чл. Кл. шестой     - ВКЛ
            LblPrepod3s06.Enabled = True                                                '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s06.Enabled = True                                               '30. Ввод Препод. шестого    - ВКЛ

            LblKlassNum3s07.Enabled = True                                              '25. Номер класса видимость  - ВКЛ
            LblLiter3s07.Enabled = True                                                 '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s07.Enabled = True                                               '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s07.Enabled = True                                              '28. Ввод Чл. Кл. седьмой    - ВКЛ
            LblPrepod3s07.Enabled = True                                                '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s07.Enabled = True                                               '30. Ввод Препод. седьмого   - ВКЛ

            LblKlassNum3s08.Enabled = True                                              '25. Номер класса видимость  - ВКЛ
            LblLiter3s08.Enabled = True                                                 '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s08.Enabled = True                                               '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s08.Enabled = True                                              '28. Ввод Чл. Кл. восьмой    - ВКЛ
            LblPrepod3s08.Enabled = True                                                '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s08.Enabled = True                                               '30. Ввод Препод. восьмого   - ВКЛ

            ' Row 9 becomes enabled at this count. Nine rows are on and 10 - 9 = 1 row is off.
            LblKlassNum3s09.Enabled = True                                              '25. Номер класса видимость  - ВКЛ
            LblLiter3s09.Enabled = True                                                 '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s09.Enabled = True                                               '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s09.Enabled = True                                              '28. Ввод Чл. Кл. девятой    - ВКЛ
            LblPrepod3s09.Enabled = True                                                '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s09.Enabled = True                                               '30. Ввод Препод. девятого   - ВКЛ

            ' Row 10 alone is switched off and emptied below.
            LblKlassNum3s10.Enabled = False                                             ' 1. Номер класса видимость  - ВЫКЛ
            LblLiter3s10.Enabled = False                                                ' 2. Лит. класса видимость   - ВЫКЛ
            LblUchnKlv3s10.Enabled = False                                              ' 3. Метка Чл. Кл.           - ВЫКЛ
            CmBxUchnKlv3s10.Enabled = False                                             ' 4. Ввод Чл. Кл. десятой    - ВЫКЛ
            LblPrepod3s10.Enabled = False                                               ' 5. Метка Препод.           - ВЫКЛ
            CmBxPrepod3s10.Enabled = False                                              ' 6. Ввод Препод. десятого   - ВЫКЛ

            ' Letter boxes are changed only in manual letter mode. With LitersLine True, they stay
            ' as they were.
            If Not (LitersLine) Then
                TxtBxLitMnl03s01.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s02.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s03.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s04.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s05.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s06.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s07.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s08.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                ' Letter box 9 is enabled together with row 9.
                TxtBxLitMnl03s09.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                ' Box 10 is disabled but keeps any text typed into it earlier.
                TxtBxLitMnl03s10.Enabled = False                                        ' 2. Ввод лит. класса          - ВЫКЛ
            End If

            ' Чистка выключенного ВЫПАДАЮЩИГО списка
            CmBxUchnKlv3s10.Text = "" : CmBxUchnKlv3s10.SelectedIndex = "-1"
            ' Only row 10's lists are reset, both typed text and selection. The string "-1"
            ' becomes the Integer -1, meaning no item is selected.
            CmBxPrepod3s10.Text = "" : CmBxPrepod3s10.SelectedIndex = "-1"
        End If
    End Sub

    ''' <summary>
    ''' Handles the choice of ten parallel classes, the largest count here. Every row on the form is
    ''' used.
    ''' </summary>
    Private Sub RBtt3s10_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt3s10.CheckedChanged
        ' The list load is disabled on every change of the count, as in the other handlers.
        BttListLoad.Enabled = False
        ' The unchecking pass ends here. Only the checked pass enables rows.
        If RBtt3s10.Checked Then
            ' Class3 = 10 matches all ten rows being enabled.
            Class3 = 10

            LblKlassNum3s01.Enabled = True                                              ' 1. Номер класса видимость  - ВКЛ
            LblLiter3s01.Enabled = True                                                 ' 2. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s01.Enabled = True                                               ' 3. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s01.Enabled = True                                              ' 4. Ввод Чл. Кл. первой     - ВКЛ
            LblPrepod3s01.Enabled = True                                                ' 5. Метка Препод.           - ВКЛ
            CmBxPrepod3s01.Enabled = True                                               ' 6. Ввод Препод. первого    - ВКЛ

            LblKlassNum3s02.Enabled = True                                              ' 7. Номер класса видимость  - ВКЛ
            LblLiter3s02.Enabled = True                                                 ' 8. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s02.Enabled = True                                               ' 9. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s02.Enabled = True                                              '10. Ввод Чл. Кл. второй     - ВКЛ
            LblPrepod3s02.Enabled = True                                                '11. Метка Препод.           - ВКЛ
            CmBxPrepod3s02.Enabled = True                                               '12. Ввод Препод. второго    - ВКЛ

            LblKlassNum3s03.Enabled = True                                              '13. Номер класса видимость  - ВКЛ
            LblLiter3s03.Enabled = True                                                 '14. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s03.Enabled = True                                               '15. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s03.Enabled = True                                              '16. Ввод Чл. Кл. третьей    - ВКЛ
            LblPrepod3s03.Enabled = True                                                '17. Метка Препод.           - ВКЛ
            CmBxPrepod3s03.Enabled = True                                               '18. Ввод Препод. третьего   - ВКЛ

            LblKlassNum3s04.Enabled = True                                              '19. Номер класса видимость  - ВКЛ
            LblLiter3s04.Enabled = True                                                 '20. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s04.Enabled = True                                               '21. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s04.Enabled = True                                              '22. Ввод Чл. Кл. четвертой  - ВКЛ
            LblPrepod3s04.Enabled = True                                                '23. Метка Препод.           - ВКЛ
            CmBxPrepod3s04.Enabled = True                                               '24. Ввод Препод. четвертого - ВКЛ

            LblKlassNum3s05.Enabled = True                                             '25. Номер класса видимость  - ВКЛ
            LblLiter3s05.Enabled = True                                                '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s05.Enabled = True                                              '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s05.Enabled = True                                             '28. Ввод Чл. Кл. пятой      - ВКЛ
            LblPrepod3s05.Enabled = True                                               '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s05.Enabled = True                                              '30. Ввод Препод. пятого     - ВКЛ

            LblKlassNum3s06.Enabled = True                                              '25. Номер класса видимость  - ВКЛ
            LblLiter3s06.Enabled = True                                                 '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s06.Enabled = True                                               '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s06.Enabled = True                                              '28. Ввод Чл. Кл. шестой     - ВКЛ
            LblPrepod3s06.Enabled = True                                                '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s06.Enabled = True                                               '30. Ввод Препод. шестого    - ВКЛ

            LblKlassNum3s07.Enabled = True                                              '25. Номер класса видимость  - ВКЛ
            LblLiter3s07.Enabled = True                                                 '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s07.Enabled = True                                               '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s07.Enabled = True                                              '28. Ввод Чл. Кл. седьмой    - ВКЛ
            LblPrepod3s07.Enabled = True                                                '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s07.Enabled = True                                               '30. Ввод Препод. седьмого   - ВКЛ

            LblKlassNum3s08.Enabled = True                                              '25. Номер класса видимость  - ВКЛ
            LblLiter3s08.Enabled = True                                                 '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s08.Enabled = True                                               '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s08.Enabled = True                                              '28. Ввод Чл. Кл. восьмой    - ВКЛ
            LblPrepod3s08.Enabled = True                                                '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s08.Enabled = True                                               '30. Ввод Препод. восьмого   - ВКЛ

            LblKlassNum3s09.Enabled = True                                              '25. Номер класса видимость  - ВКЛ
            LblLiter3s09.Enabled = True                                                 '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s09.Enabled = True                                               '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s09.Enabled = True                                              '28. Ввод Чл. Кл. девятой    - ВКЛ
            LblPrepod3s09.Enabled = True                                                '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s09.Enabled = True                                               '30. Ввод Препод. девятого   - ВКЛ

            ' Row 10 becomes enabled at this count, so all ten rows are on and 10 - 10 = 0 are
            ' off.
            LblKlassNum3s10.Enabled = True                                              '25. Номер класса видимость  - ВКЛ
            LblLiter3s10.Enabled = True                                                 '26. Лит. класса видимость   - ВКЛ
            LblUchnKlv3s10.Enabled = True                                               '27. Метка Чл. Кл.           - ВКЛ
            CmBxUchnKlv3s10.Enabled = True                                              '28. Ввод Чл. Кл. десятой    - ВКЛ
            LblPrepod3s10.Enabled = True                                                '29. Метка Препод.           - ВКЛ
            CmBxPrepod3s10.Enabled = True                                               '30. Ввод Препод. десятого   - ВКЛ

            ' Letter boxes are changed only when letters are typed by hand. With LitersLine True,
            ' they keep their earlier Enabled state.
            If Not (LitersLine) Then
                TxtBxLitMnl03s01.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s02.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s03.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s04.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s05.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s06.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s07.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s08.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                TxtBxLitMnl03s09.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
                ' All ten letter boxes are enabled. No row lies beyond the count, so this handler
                ' has no block that empties lists.
                TxtBxLitMnl03s10.Enabled = True                                         ' 2. Ввод лит. класса          - ВКЛ
            End If

        End If
    End Sub


#End Region

End Class
