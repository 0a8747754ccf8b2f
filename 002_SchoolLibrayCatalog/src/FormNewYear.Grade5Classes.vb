' Lets the user pick, with ten radio buttons, how many class rows from 1 to 10 are active. Each
' row is a class number label, a letter label, a pupil-count label and combo box, a teacher label
' and combo box, and a manual letter text box. Every handler first turns BttListLoad off, and only
' when its own button becomes checked does it store the count in Class5, enable rows 1 to n,
' disable the rest and empty their two combo boxes. The handlers for 1 to 4 rows name each control
' directly, while those for 5 to 10 pass their button and count to ProcKlass5Rows, which walks a
' table of the same controls.
Imports MySql.Data.MySqlClient
Imports System.Security.Permissions

Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------------------------------------------------------------

    ''' <summary>
    ''' // Обработка события изменения состояния переключателя начальных классов: нажат ли переключатель начальных классов
    ''' (для 1х классов)
    ''' </summary>
    ''' <param name="sender">Переключатель начальных классов</param>
    ''' <param name="e">Обычное состояние элемента управления</param>
    ''' <remarks>Обработка метода в форме</remarks>
    Private Sub RBtt5s01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt5s01.CheckedChanged
        ' Тушение кнопки обработки текста
        BttListLoad.Enabled = False


        ' Проверка на закрашенность и отмена всех кнопок, если одного из вариантов выбрана
        If RBtt5s01.Checked Then
            ' Запись в переменную класса
            Class5 = 1

            ' The Checked test above means this block runs only for the button being selected; the
            ' button being deselected raises CheckedChanged too, but for it only BttListLoad is
            ' switched off. With a count of 1, row 1's six label and combo box controls are the
            ' only ones turned on.
            LblKlassNum5s01.Enabled = True
            LblLiter5s01.Enabled = True
            LblUchnKlv5s01.Enabled = True
            CmBxUchnKlv5s01.Enabled = True
            LblPrepod5s01.Enabled = True
            CmBxPrepod5s01.Enabled = True

            ' Rows 2 to 10 are switched off, so after choosing 1 only row 1 accepts input, even if
            ' a larger count was chosen before.
            LblKlassNum5s02.Enabled = False
            LblLiter5s02.Enabled = False
            LblUchnKlv5s02.Enabled = False
            CmBxUchnKlv5s02.Enabled = False
            LblPrepod5s02.Enabled = False
            CmBxPrepod5s02.Enabled = False

            LblKlassNum5s03.Enabled = False
            LblLiter5s03.Enabled = False
            LblUchnKlv5s03.Enabled = False
            CmBxUchnKlv5s03.Enabled = False
            LblPrepod5s03.Enabled = False
            CmBxPrepod5s03.Enabled = False

            LblKlassNum5s04.Enabled = False
            LblLiter5s04.Enabled = False
            LblUchnKlv5s04.Enabled = False
            CmBxUchnKlv5s04.Enabled = False
            LblPrepod5s04.Enabled = False
            CmBxPrepod5s04.Enabled = False

            LblKlassNum5s05.Enabled = False
            LblLiter5s05.Enabled = False
            LblUchnKlv5s05.Enabled = False
            CmBxUchnKlv5s05.Enabled = False
            LblPrepod5s05.Enabled = False
            CmBxPrepod5s05.Enabled = False

            LblKlassNum5s06.Enabled = False
            LblLiter5s06.Enabled = False
            LblUchnKlv5s06.Enabled = False
            CmBxUchnKlv5s06.Enabled = False
            LblPrepod5s06.Enabled = False
            CmBxPrepod5s06.Enabled = False

            LblKlassNum5s07.Enabled = False
            LblLiter5s07.Enabled = False
            LblUchnKlv5s07.Enabled = False
            CmBxUchnKlv5s07.Enabled = False
            LblPrepod5s07.Enabled = False
            CmBxPrepod5s07.Enabled = False

            LblKlassNum5s08.Enabled = False
            LblLiter5s08.Enabled = False
            LblUchnKlv5s08.Enabled = False
            CmBxUchnKlv5s08.Enabled = False
            LblPrepod5s08.Enabled = False
            CmBxPrepod5s08.Enabled = False

            LblKlassNum5s09.Enabled = False
            LblLiter5s09.Enabled = False
            LblUchnKlv5s09.Enabled = False
            CmBxUchnKlv5s09.Enabled = False
            LblPrepod5s09.Enabled = False
            CmBxPrepod5s09.Enabled = False

            LblKlassNum5s10.Enabled = False
            LblLiter5s10.Enabled = False
            LblUchnKlv5s10.Enabled = False
            CmBxUchnKlv5s10.Enabled = False
            LblPrepod5s10.Enabled = False
            CmBxPrepod5s10.Enabled = False

            ' The manual letter boxes follow the same 1-to-n rule only when LitersLine is False;
            ' when it is True this block is skipped and each text box keeps whatever Enabled state
            ' it already had.
            If VariablesKit.LitersLine = False Then
                ' Текстовые поля
                TxtBxLitMnl05s01.Enabled = True
                ' Every letter box after the first is disabled, matching the rows switched off
                ' above.
                TxtBxLitMnl05s02.Enabled = False
                TxtBxLitMnl05s03.Enabled = False
                TxtBxLitMnl05s04.Enabled = False
                TxtBxLitMnl05s05.Enabled = False
                TxtBxLitMnl05s06.Enabled = False
                TxtBxLitMnl05s07.Enabled = False
                TxtBxLitMnl05s08.Enabled = False
                TxtBxLitMnl05s09.Enabled = False
                TxtBxLitMnl05s10.Enabled = False
            End If

            ' Only the rows that were disabled are emptied; row 1 keeps its pupil count and
            ' teacher, so moving from a larger count down to 1 loses nothing in the row still in
            ' use.
            CmBxUchnKlv5s02.Text = ""
            CmBxUchnKlv5s03.Text = ""
            CmBxUchnKlv5s04.Text = ""
            CmBxUchnKlv5s05.Text = ""
            CmBxUchnKlv5s06.Text = ""
            CmBxUchnKlv5s07.Text = ""
            CmBxUchnKlv5s08.Text = ""
            CmBxUchnKlv5s09.Text = ""
            CmBxUchnKlv5s10.Text = ""

            ' After the text is blanked the selection is also dropped, so no list item stays
            ' selected in a hidden row. The string "-1" is turned into the Integer -1 by Visual
            ' Basic's implicit conversion.
            CmBxUchnKlv5s02.SelectedIndex = "-1"
            CmBxUchnKlv5s03.SelectedIndex = "-1"
            CmBxUchnKlv5s04.SelectedIndex = "-1"
            CmBxUchnKlv5s05.SelectedIndex = "-1"
            CmBxUchnKlv5s06.SelectedIndex = "-1"
            CmBxUchnKlv5s07.SelectedIndex = "-1"
            CmBxUchnKlv5s08.SelectedIndex = "-1"
            CmBxUchnKlv5s09.SelectedIndex = "-1"
            CmBxUchnKlv5s10.SelectedIndex = "-1"

            ' Teacher combo boxes of rows 2 to 10 are blanked the same way as the pupil-count
            ' boxes just above.
            CmBxPrepod5s02.Text = ""
            CmBxPrepod5s03.Text = ""
            CmBxPrepod5s04.Text = ""
            CmBxPrepod5s05.Text = ""
            CmBxPrepod5s06.Text = ""
            CmBxPrepod5s07.Text = ""
            CmBxPrepod5s08.Text = ""
            CmBxPrepod5s09.Text = ""
            CmBxPrepod5s10.Text = ""

            CmBxPrepod5s02.SelectedIndex = "-1"
            CmBxPrepod5s03.SelectedIndex = "-1"
            CmBxPrepod5s04.SelectedIndex = "-1"
            CmBxPrepod5s05.SelectedIndex = "-1"
            CmBxPrepod5s06.SelectedIndex = "-1"
            CmBxPrepod5s07.SelectedIndex = "-1"
            CmBxPrepod5s08.SelectedIndex = "-1"
            CmBxPrepod5s09.SelectedIndex = "-1"
            CmBxPrepod5s10.SelectedIndex = "-1"
        End If

    End Sub

    '----------------------------------------------

    ''' <summary>
    ''' // Обработка события изменения состояния переключателя начальных классов: нажат ли переключатель начальных классов
    ''' (для 2х классов)
    ''' </summary>
    ''' <param name="sender">Переключатель начальных классов</param>
    ''' <param name="e">Обычное состояние элемента управления</param>
    ''' <remarks>Обработка метода в форме</remarks>
    Private Sub RBtt5s02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt5s02.CheckedChanged
        ' Тушение кнопки обработки текста
        BttListLoad.Enabled = False


        ' Проверка на закрашенность и отмена всех кнопок, если одного из вариантов выбрана
        If RBtt5s02.Checked Then
            ' Class5 holds the number of active rows, here 2, the same value the matching radio
            ' button stands for.
            Class5 = 2

            ' For a count of 2, rows 1 and 2 are enabled; row 1 is set again here because the
            ' previous choice may have been any count.
            LblKlassNum5s01.Enabled = True
            LblLiter5s01.Enabled = True
            LblUchnKlv5s01.Enabled = True
            CmBxUchnKlv5s01.Enabled = True
            LblPrepod5s01.Enabled = True
            CmBxPrepod5s01.Enabled = True

            LblKlassNum5s02.Enabled = True
            LblLiter5s02.Enabled = True
            LblUchnKlv5s02.Enabled = True
            CmBxUchnKlv5s02.Enabled = True
            LblPrepod5s02.Enabled = True
            CmBxPrepod5s02.Enabled = True

            ' Rows 3 to 10 are turned off; each handler sets all ten rows so that the result never
            ' depends on which button was checked before.
            LblKlassNum5s03.Enabled = False
            LblLiter5s03.Enabled = False
            LblUchnKlv5s03.Enabled = False
            CmBxUchnKlv5s03.Enabled = False
            LblPrepod5s03.Enabled = False
            CmBxPrepod5s03.Enabled = False

            LblKlassNum5s04.Enabled = False
            LblLiter5s04.Enabled = False
            LblUchnKlv5s04.Enabled = False
            CmBxUchnKlv5s04.Enabled = False
            LblPrepod5s04.Enabled = False
            CmBxPrepod5s04.Enabled = False

            LblKlassNum5s05.Enabled = False
            LblLiter5s05.Enabled = False
            LblUchnKlv5s05.Enabled = False
            CmBxUchnKlv5s05.Enabled = False
            LblPrepod5s05.Enabled = False
            CmBxPrepod5s05.Enabled = False

            LblKlassNum5s06.Enabled = False
            LblLiter5s06.Enabled = False
            LblUchnKlv5s06.Enabled = False
            CmBxUchnKlv5s06.Enabled = False
            LblPrepod5s06.Enabled = False
            CmBxPrepod5s06.Enabled = False

            LblKlassNum5s07.Enabled = False
            LblLiter5s07.Enabled = False
            LblUchnKlv5s07.Enabled = False
            CmBxUchnKlv5s07.Enabled = False
            LblPrepod5s07.Enabled = False
            CmBxPrepod5s07.Enabled = False

            LblKlassNum5s08.Enabled = False
            LblLiter5s08.Enabled = False
            LblUchnKlv5s08.Enabled = False
            CmBxUchnKlv5s08.Enabled = False
            LblPrepod5s08.Enabled = False
            CmBxPrepod5s08.Enabled = False

            LblKlassNum5s09.Enabled = False
            LblLiter5s09.Enabled = False
            LblUchnKlv5s09.Enabled = False
            CmBxUchnKlv5s09.Enabled = False
            LblPrepod5s09.Enabled = False
            CmBxPrepod5s09.Enabled = False

            LblKlassNum5s10.Enabled = False
            LblLiter5s10.Enabled = False
            LblUchnKlv5s10.Enabled = False
            CmBxUchnKlv5s10.Enabled = False
            LblPrepod5s10.Enabled = False
            CmBxPrepod5s10.Enabled = False

            ' With LitersLine False, letter boxes 1 and 2 are enabled and 3 to 10 disabled, the
            ' same split as the rows above.
            If VariablesKit.LitersLine = False Then
                ' Текстовые поля
                TxtBxLitMnl05s01.Enabled = True
                TxtBxLitMnl05s02.Enabled = True
                TxtBxLitMnl05s03.Enabled = False
                TxtBxLitMnl05s04.Enabled = False
                TxtBxLitMnl05s05.Enabled = False
                TxtBxLitMnl05s06.Enabled = False
                TxtBxLitMnl05s07.Enabled = False
                TxtBxLitMnl05s08.Enabled = False
                TxtBxLitMnl05s09.Enabled = False
                TxtBxLitMnl05s10.Enabled = False
            End If

            ' Rows 3 to 10 lose their pupil-count and teacher entries; rows 1 and 2 keep theirs.
            ' For example, going from 3 classes to 2 clears row 3 only.
            CmBxUchnKlv5s03.Text = ""
            CmBxUchnKlv5s04.Text = ""
            CmBxUchnKlv5s05.Text = ""
            CmBxUchnKlv5s06.Text = ""
            CmBxUchnKlv5s07.Text = ""
            CmBxUchnKlv5s08.Text = ""
            CmBxUchnKlv5s09.Text = ""
            CmBxUchnKlv5s10.Text = ""

            ' Text is cleared before SelectedIndex is reset, the same order used in every handler
            ' and in ProcKlass5Rows.
            CmBxUchnKlv5s03.SelectedIndex = "-1"
            CmBxUchnKlv5s04.SelectedIndex = "-1"
            CmBxUchnKlv5s05.SelectedIndex = "-1"
            CmBxUchnKlv5s06.SelectedIndex = "-1"
            CmBxUchnKlv5s07.SelectedIndex = "-1"
            CmBxUchnKlv5s08.SelectedIndex = "-1"
            CmBxUchnKlv5s09.SelectedIndex = "-1"
            CmBxUchnKlv5s10.SelectedIndex = "-1"

            CmBxPrepod5s03.Text = ""
            CmBxPrepod5s04.Text = ""
            CmBxPrepod5s05.Text = ""
            CmBxPrepod5s06.Text = ""
            CmBxPrepod5s07.Text = ""
            CmBxPrepod5s08.Text = ""
            CmBxPrepod5s09.Text = ""
            CmBxPrepod5s10.Text = ""

            ' Teacher selections for rows 3 to 10 are dropped to match the cleared pupil counts.
            CmBxPrepod5s03.SelectedIndex = "-1"
            CmBxPrepod5s04.SelectedIndex = "-1"
            CmBxPrepod5s05.SelectedIndex = "-1"
            CmBxPrepod5s06.SelectedIndex = "-1"
            CmBxPrepod5s07.SelectedIndex = "-1"
            CmBxPrepod5s08.SelectedIndex = "-1"
            CmBxPrepod5s09.SelectedIndex = "-1"
            CmBxPrepod5s10.SelectedIndex = "-1"
        End If

    End Sub

    '----------------------------------------------

    ''' <summary>
    ''' // Обработка события изменения состояния переключателя начальных классов: нажат ли переключатель начальных классов
    ''' (для 3х классов)
    ''' </summary>
    ''' <param name="sender">Переключатель начальных классов</param>
    ''' <param name="e">Обычное состояние элемента управления</param>
    ''' <remarks>Обработка метода в форме</remarks>
    Private Sub RBtt5s03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt5s03.CheckedChanged
        ' Тушение кнопки обработки текста
        BttListLoad.Enabled = False


        ' Проверка на закрашенность и отмена всех кнопок, если одного из вариантов выбрана
        If RBtt5s03.Checked Then
            ' Count 3: rows 1 to 3 become active and the other seven are switched off below.
            Class5 = 3

            LblKlassNum5s01.Enabled = True
            LblLiter5s01.Enabled = True
            LblUchnKlv5s01.Enabled = True
            CmBxUchnKlv5s01.Enabled = True
            LblPrepod5s01.Enabled = True
            CmBxPrepod5s01.Enabled = True

            LblKlassNum5s02.Enabled = True
            LblLiter5s02.Enabled = True
            LblUchnKlv5s02.Enabled = True
            CmBxUchnKlv5s02.Enabled = True
            LblPrepod5s02.Enabled = True
            CmBxPrepod5s02.Enabled = True

            ' Row 3 joins rows 1 and 2; all six of its controls are enabled together.
            LblKlassNum5s03.Enabled = True
            LblLiter5s03.Enabled = True
            LblUchnKlv5s03.Enabled = True
            CmBxUchnKlv5s03.Enabled = True
            LblPrepod5s03.Enabled = True
            CmBxPrepod5s03.Enabled = True

            ' Rows 4 to 10 are disabled; their entries are cleared further down so that no value
            ' stays in a row that cannot be edited.
            LblKlassNum5s04.Enabled = False
            LblLiter5s04.Enabled = False
            LblUchnKlv5s04.Enabled = False
            CmBxUchnKlv5s04.Enabled = False
            LblPrepod5s04.Enabled = False
            CmBxPrepod5s04.Enabled = False

            LblKlassNum5s05.Enabled = False
            LblLiter5s05.Enabled = False
            LblUchnKlv5s05.Enabled = False
            CmBxUchnKlv5s05.Enabled = False
            LblPrepod5s05.Enabled = False
            CmBxPrepod5s05.Enabled = False

            LblKlassNum5s06.Enabled = False
            LblLiter5s06.Enabled = False
            LblUchnKlv5s06.Enabled = False
            CmBxUchnKlv5s06.Enabled = False
            LblPrepod5s06.Enabled = False
            CmBxPrepod5s06.Enabled = False

            LblKlassNum5s07.Enabled = False
            LblLiter5s07.Enabled = False
            LblUchnKlv5s07.Enabled = False
            CmBxUchnKlv5s07.Enabled = False
            LblPrepod5s07.Enabled = False
            CmBxPrepod5s07.Enabled = False

            LblKlassNum5s08.Enabled = False
            LblLiter5s08.Enabled = False
            LblUchnKlv5s08.Enabled = False
            CmBxUchnKlv5s08.Enabled = False
            LblPrepod5s08.Enabled = False
            CmBxPrepod5s08.Enabled = False

            LblKlassNum5s09.Enabled = False
            LblLiter5s09.Enabled = False
            LblUchnKlv5s09.Enabled = False
            CmBxUchnKlv5s09.Enabled = False
            LblPrepod5s09.Enabled = False
            CmBxPrepod5s09.Enabled = False

            LblKlassNum5s10.Enabled = False
            LblLiter5s10.Enabled = False
            LblUchnKlv5s10.Enabled = False
            CmBxUchnKlv5s10.Enabled = False
            LblPrepod5s10.Enabled = False
            CmBxPrepod5s10.Enabled = False

            ' Letter boxes 1 to 3 follow the three active rows while LitersLine is False.
            If VariablesKit.LitersLine = False Then
                ' Текстовые поля
                TxtBxLitMnl05s01.Enabled = True
                TxtBxLitMnl05s02.Enabled = True
                TxtBxLitMnl05s03.Enabled = True
                TxtBxLitMnl05s04.Enabled = False
                TxtBxLitMnl05s05.Enabled = False
                TxtBxLitMnl05s06.Enabled = False
                TxtBxLitMnl05s07.Enabled = False
                TxtBxLitMnl05s08.Enabled = False
                TxtBxLitMnl05s09.Enabled = False
                TxtBxLitMnl05s10.Enabled = False
            End If

            ' The clearing starts at row 4, one past the chosen count, so rows 1 to 3 keep what
            ' the user entered.
            CmBxUchnKlv5s04.Text = ""
            CmBxUchnKlv5s05.Text = ""
            CmBxUchnKlv5s06.Text = ""
            CmBxUchnKlv5s07.Text = ""
            CmBxUchnKlv5s08.Text = ""
            CmBxUchnKlv5s09.Text = ""
            CmBxUchnKlv5s10.Text = ""

            CmBxUchnKlv5s04.SelectedIndex = "-1"
            CmBxUchnKlv5s05.SelectedIndex = "-1"
            CmBxUchnKlv5s06.SelectedIndex = "-1"
            CmBxUchnKlv5s07.SelectedIndex = "-1"
            CmBxUchnKlv5s08.SelectedIndex = "-1"
            CmBxUchnKlv5s09.SelectedIndex = "-1"
            CmBxUchnKlv5s10.SelectedIndex = "-1"

            CmBxPrepod5s04.Text = ""
            CmBxPrepod5s05.Text = ""
            CmBxPrepod5s06.Text = ""
            CmBxPrepod5s07.Text = ""
            CmBxPrepod5s08.Text = ""
            CmBxPrepod5s09.Text = ""
            CmBxPrepod5s10.Text = ""

            ' Teacher selections from row 4 onward are reset to no item.
            CmBxPrepod5s04.SelectedIndex = "-1"
            CmBxPrepod5s05.SelectedIndex = "-1"
            CmBxPrepod5s06.SelectedIndex = "-1"
            CmBxPrepod5s07.SelectedIndex = "-1"
            CmBxPrepod5s08.SelectedIndex = "-1"
            CmBxPrepod5s09.SelectedIndex = "-1"
            CmBxPrepod5s10.SelectedIndex = "-1"
        End If

    End Sub

    '----------------------------------------------

    ''' <summary>
    ''' // Обработка события изменения состояния переключателя начальных классов: нажат ли переключатель начальных классов
    ''' (для 4х классов)
    ''' </summary>
    ''' <param name="sender">Переключатель начальных классов</param>
    ''' <param name="e">Обычное состояние элемента управления</param>
    ''' <remarks>Обработка метода в форме</remarks>
    Private Sub RBtt5s04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt5s04.CheckedChanged
        ' Тушение кнопки обработки текста
        BttListLoad.Enabled = False
        ' Проверка на закрашенность и отмена всех кнопок, если одного из вариантов выбрана
        If RBtt5s04.Checked Then
            ' Count 4 is the largest value handled inline; counts 5 to 10 use ProcKlass5Rows
            ' further down.
            Class5 = 4

            LblKlassNum5s01.Enabled = True
            LblLiter5s01.Enabled = True
            LblUchnKlv5s01.Enabled = True
            CmBxUchnKlv5s01.Enabled = True
            LblPrepod5s01.Enabled = True
            CmBxPrepod5s01.Enabled = True

            LblKlassNum5s02.Enabled = True
            LblLiter5s02.Enabled = True
            LblUchnKlv5s02.Enabled = True
            CmBxUchnKlv5s02.Enabled = True
            LblPrepod5s02.Enabled = True
            CmBxPrepod5s02.Enabled = True

            LblKlassNum5s03.Enabled = True
            LblLiter5s03.Enabled = True
            LblUchnKlv5s03.Enabled = True
            CmBxUchnKlv5s03.Enabled = True
            LblPrepod5s03.Enabled = True
            CmBxPrepod5s03.Enabled = True

            ' Row 4 is the last enabled row for this choice.
            LblKlassNum5s04.Enabled = True
            LblLiter5s04.Enabled = True
            LblUchnKlv5s04.Enabled = True
            CmBxUchnKlv5s04.Enabled = True
            LblPrepod5s04.Enabled = True
            CmBxPrepod5s04.Enabled = True

            ' Rows 5 to 10 are disabled here; RBtt5s05..RBtt5s10 enable them.
            LblKlassNum5s05.Enabled = False
            LblLiter5s05.Enabled = False
            LblUchnKlv5s05.Enabled = False
            CmBxUchnKlv5s05.Enabled = False
            LblPrepod5s05.Enabled = False
            CmBxPrepod5s05.Enabled = False

            LblKlassNum5s06.Enabled = False
            LblLiter5s06.Enabled = False
            LblUchnKlv5s06.Enabled = False
            CmBxUchnKlv5s06.Enabled = False
            LblPrepod5s06.Enabled = False
            CmBxPrepod5s06.Enabled = False

            LblKlassNum5s07.Enabled = False
            LblLiter5s07.Enabled = False
            LblUchnKlv5s07.Enabled = False
            CmBxUchnKlv5s07.Enabled = False
            LblPrepod5s07.Enabled = False
            CmBxPrepod5s07.Enabled = False

            LblKlassNum5s08.Enabled = False
            LblLiter5s08.Enabled = False
            LblUchnKlv5s08.Enabled = False
            CmBxUchnKlv5s08.Enabled = False
            LblPrepod5s08.Enabled = False
            CmBxPrepod5s08.Enabled = False

            LblKlassNum5s09.Enabled = False
            LblLiter5s09.Enabled = False
            LblUchnKlv5s09.Enabled = False
            CmBxUchnKlv5s09.Enabled = False
            LblPrepod5s09.Enabled = False
            CmBxPrepod5s09.Enabled = False

            LblKlassNum5s10.Enabled = False
            LblLiter5s10.Enabled = False
            LblUchnKlv5s10.Enabled = False
            CmBxUchnKlv5s10.Enabled = False
            LblPrepod5s10.Enabled = False
            CmBxPrepod5s10.Enabled = False

            ' Letter boxes 1 to 4 are enabled and 5 to 10 disabled when LitersLine is False.
            If VariablesKit.LitersLine = False Then
                ' Текстовые поля
                TxtBxLitMnl05s01.Enabled = True
                TxtBxLitMnl05s02.Enabled = True
                TxtBxLitMnl05s03.Enabled = True
                TxtBxLitMnl05s04.Enabled = True
                TxtBxLitMnl05s05.Enabled = False
                TxtBxLitMnl05s06.Enabled = False
                TxtBxLitMnl05s07.Enabled = False
                TxtBxLitMnl05s08.Enabled = False
                TxtBxLitMnl05s09.Enabled = False
                TxtBxLitMnl05s10.Enabled = False
            End If

            ' Rows 5 to 10 are emptied, the same rows that were disabled above.
            CmBxUchnKlv5s05.Text = ""
            CmBxUchnKlv5s06.Text = ""
            CmBxUchnKlv5s07.Text = ""
            CmBxUchnKlv5s08.Text = ""
            CmBxUchnKlv5s09.Text = ""
            CmBxUchnKlv5s10.Text = ""

            CmBxUchnKlv5s05.SelectedIndex = "-1"
            CmBxUchnKlv5s06.SelectedIndex = "-1"
            CmBxUchnKlv5s07.SelectedIndex = "-1"
            CmBxUchnKlv5s08.SelectedIndex = "-1"
            CmBxUchnKlv5s09.SelectedIndex = "-1"
            CmBxUchnKlv5s10.SelectedIndex = "-1"

            CmBxPrepod5s05.Text = ""
            CmBxPrepod5s06.Text = ""
            CmBxPrepod5s07.Text = ""
            CmBxPrepod5s08.Text = ""
            CmBxPrepod5s09.Text = ""
            CmBxPrepod5s10.Text = ""

            ' Teacher selections in rows 5 to 10 are dropped, which ends the reset of the unused
            ' rows.
            CmBxPrepod5s05.SelectedIndex = "-1"
            CmBxPrepod5s06.SelectedIndex = "-1"
            CmBxPrepod5s07.SelectedIndex = "-1"
            CmBxPrepod5s08.SelectedIndex = "-1"
            CmBxPrepod5s09.SelectedIndex = "-1"
            CmBxPrepod5s10.SelectedIndex = "-1"
        End If

    End Sub

    ''' <summary>
    ''' The handlers for 5 to 10 rows pass their own radio button and its count, so ProcKlass5Rows
    ''' can test that button's Checked state and use the count as the row limit.
    ''' </summary>
    Private Sub RBtt5s05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt5s05.CheckedChanged
        ProcKlass5Rows(RBtt5s05, 5)
    End Sub

    ''' <summary>
    ''' Count 6: rows 1 to 6 are enabled and rows 7 to 10 are cleared.
    ''' </summary>
    Private Sub RBtt5s06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt5s06.CheckedChanged
        ProcKlass5Rows(RBtt5s06, 6)
    End Sub

    ''' <summary>
    ''' Count 7: rows 1 to 7 are enabled and rows 8 to 10 are cleared.
    ''' </summary>
    Private Sub RBtt5s07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt5s07.CheckedChanged
        ProcKlass5Rows(RBtt5s07, 7)
    End Sub

    ''' <summary>
    ''' Count 8: rows 1 to 8 are enabled and rows 9 and 10 are cleared.
    ''' </summary>
    Private Sub RBtt5s08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt5s08.CheckedChanged
        ProcKlass5Rows(RBtt5s08, 8)
    End Sub

    ''' <summary>
    ''' Count 9: rows 1 to 9 are enabled and row 10 is cleared.
    ''' </summary>
    Private Sub RBtt5s09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt5s09.CheckedChanged
        ProcKlass5Rows(RBtt5s09, 9)
    End Sub

    Private Sub RBtt5s10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtt5s10.CheckedChanged
        ' Count 10: every row is enabled and none is cleared, because s >= n never holds when s
        ' only goes up to 9.
        ProcKlass5Rows(RBtt5s10, 10)
    End Sub

    ''' <summary>
    ''' Five to ten fifth-grade classes, laid out as RBtt6s05..RBtt6s10 do for the sixth grade:
    ''' rows 1 to n (and their letter boxes while LitersLine is False) on, the rest off and emptied.
    ''' </summary>
    Private Sub ProcKlass5Rows(ByVal RBtt As RadioButton, ByVal n As Integer)
        ' The button is turned off before the Checked test, so it also goes off when the call
        ' comes from the radio button being deselected.
        BttListLoad.Enabled = False
        ' For a deselected button nothing else changes; the layout is then set by the handler of
        ' the newly checked button.
        If RBtt.Checked = False Then Exit Sub
        ' n is both the value stored in Class5 and the number of rows kept active.
        Class5 = n
        ' Each inner array is one row in a fixed order: 0 class number label, 1 letter label, 2
        ' pupil-count label, 3 pupil-count combo box, 4 teacher label, 5 teacher combo box, 6
        ' manual letter box. The indexes below depend on this order.
        Dim Rows()() As Control = {
            New Control() {LblKlassNum5s01, LblLiter5s01, LblUchnKlv5s01, CmBxUchnKlv5s01, LblPrepod5s01, CmBxPrepod5s01, TxtBxLitMnl05s01},
            New Control() {LblKlassNum5s02, LblLiter5s02, LblUchnKlv5s02, CmBxUchnKlv5s02, LblPrepod5s02, CmBxPrepod5s02, TxtBxLitMnl05s02},
            New Control() {LblKlassNum5s03, LblLiter5s03, LblUchnKlv5s03, CmBxUchnKlv5s03, LblPrepod5s03, CmBxPrepod5s03, TxtBxLitMnl05s03},
            New Control() {LblKlassNum5s04, LblLiter5s04, LblUchnKlv5s04, CmBxUchnKlv5s04, LblPrepod5s04, CmBxPrepod5s04, TxtBxLitMnl05s04},
            New Control() {LblKlassNum5s05, LblLiter5s05, LblUchnKlv5s05, CmBxUchnKlv5s05, LblPrepod5s05, CmBxPrepod5s05, TxtBxLitMnl05s05},
            New Control() {LblKlassNum5s06, LblLiter5s06, LblUchnKlv5s06, CmBxUchnKlv5s06, LblPrepod5s06, CmBxPrepod5s06, TxtBxLitMnl05s06},
            New Control() {LblKlassNum5s07, LblLiter5s07, LblUchnKlv5s07, CmBxUchnKlv5s07, LblPrepod5s07, CmBxPrepod5s07, TxtBxLitMnl05s07},
            New Control() {LblKlassNum5s08, LblLiter5s08, LblUchnKlv5s08, CmBxUchnKlv5s08, LblPrepod5s08, CmBxPrepod5s08, TxtBxLitMnl05s08},
            New Control() {LblKlassNum5s09, LblLiter5s09, LblUchnKlv5s09, CmBxUchnKlv5s09, LblPrepod5s09, CmBxPrepod5s09, TxtBxLitMnl05s09},
            New Control() {LblKlassNum5s10, LblLiter5s10, LblUchnKlv5s10, CmBxUchnKlv5s10, LblPrepod5s10, CmBxPrepod5s10, TxtBxLitMnl05s10}}
        ' s is the zero-based row index, so row s is active when s < n. For n = 7, rows at s =
        ' 0..6 (rows 01 to 07) are enabled, and s = 7..9 (rows 08 to 10) are disabled and cleared.
        For s = 0 To 9
            ' Only indexes 0 to 5 are always switched; the letter box at index 6 is handled on its
            ' own because it depends on LitersLine.
            For c = 0 To 5
                Rows(s)(c).Enabled = s < n
            Next
            ' When LitersLine is True the letter box keeps its current Enabled state, as it does
            ' in the inline handlers for 1 to 4.
            If VariablesKit.LitersLine = False Then Rows(s)(6).Enabled = s < n
            ' Only rows past the chosen count are emptied; active rows keep their pupil count and
            ' teacher.
            If s >= n Then
                ' Indexes 3 and 5 pick the two combo boxes of the row; the loop variable is typed
                ' ComboBox, so each of those positions must hold a ComboBox or the conversion
                ' fails at run time.
                For Each Cb As ComboBox In {Rows(s)(3), Rows(s)(5)}
                    ' The text is blanked first so that no typed value remains in a disabled box.
                    Cb.Text = ""
                    ' The selection is then reset to no item, giving the same end state as the
                    ' inline handlers.
                    Cb.SelectedIndex = -1
                Next
            End If
        Next
    End Sub

    '----------------------------------------------

End Class
