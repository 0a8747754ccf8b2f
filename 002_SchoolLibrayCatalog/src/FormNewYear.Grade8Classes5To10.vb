Imports MySql.Data.MySqlClient
Imports unvell.ReoGrid
Imports unvell.ReoGrid.Actions
Imports unvell.ReoGrid.DataFormat
Imports unvell.ReoGrid.Interaction
Imports unvell.ReoGrid.Views

Partial Public Class FormNewYear
    Inherits Form

#Region "-----ПЕРЕХОД МЕЖДУ ВКЛАДКАМИ-----"

    'Нажатие на RadioButtn8s05
	Private Sub RBtt8s05_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s05.CheckedChanged
        'Делаем недоступной кнопку Подгрузки списков - pb
        BttListLoad.Enabled = False

		' This runs on every CheckedChanged, including when this button loses its check, so the
		' list load button is disabled on either edge and nothing here enables it again. The row
		' setup below runs only for the newly checked button, so the order in which the old and
		' new buttons raise their events does not matter. Class8 then equals the number of enabled
		' rows: with 5, rows 01 to 05 are enabled and rows 06 to 10 are disabled and cleared.
		If RBtt8s05.Checked = True Then
			'Выбираем 5 класс
			Class8 = 5

			'Делаем доступными: 5 а класс, 1-5 колонки
			LblKlassNum8s01.Enabled = True
			' Every handler in this region enables rows 01 to 05, so the choices in those rows
			' survive any change of count.
			LblLiter8s01.Enabled = True
			LblUchnKlv8s01.Enabled = True
			CmBxUchnKlv8s01.Enabled = True
			LblPrepod8s01.Enabled = True
			CmBxPrepod8s01.Enabled = True

			'Делаем доступными: 5 б класс, 1-5 колонки
			LblKlassNum8s02.Enabled = True
			LblLiter8s02.Enabled = True
			LblUchnKlv8s02.Enabled = True
			CmBxUchnKlv8s02.Enabled = True
			LblPrepod8s02.Enabled = True
			CmBxPrepod8s02.Enabled = True

			'Делаем доступными: 5 в класс, 1-5 колонки
			LblKlassNum8s03.Enabled = True
			LblLiter8s03.Enabled = True
			LblUchnKlv8s03.Enabled = True
			CmBxUchnKlv8s03.Enabled = True
			LblPrepod8s03.Enabled = True
			CmBxPrepod8s03.Enabled = True

			'Делаем доступными: 5 г класс, 1-5 колонки
			LblKlassNum8s04.Enabled = True
			LblLiter8s04.Enabled = True
			LblUchnKlv8s04.Enabled = True
			CmBxUchnKlv8s04.Enabled = True
			LblPrepod8s04.Enabled = True
			CmBxPrepod8s04.Enabled = True

			'Делаем доступными: 5 д класс, 1-5 колонки
			LblKlassNum8s05.Enabled = True
			LblLiter8s05.Enabled = True
			LblUchnKlv8s05.Enabled = True
			CmBxUchnKlv8s05.Enabled = True
			LblPrepod8s05.Enabled = True
			CmBxPrepod8s05.Enabled = True


			'Делаем недоступными: 6 а класс, 1-5 колонки
			LblKlassNum8s06.Enabled = False
			' Each row past the count is switched off with its labels and both combo boxes, and
			' the same rows are cleared further down. Whenever a row is added to or dropped from
			' one list, the other list has to change with it.
			LblLiter8s06.Enabled = False
			LblUchnKlv8s06.Enabled = False
			CmBxUchnKlv8s06.Enabled = False
			LblPrepod8s06.Enabled = False
			CmBxPrepod8s06.Enabled = False

			'Делаем недоступными: 6 б класс, 1-5 колонки
			LblKlassNum8s07.Enabled = False
			LblLiter8s07.Enabled = False
			LblUchnKlv8s07.Enabled = False
			CmBxUchnKlv8s07.Enabled = False
			LblPrepod8s07.Enabled = False
			CmBxPrepod8s07.Enabled = False

			'Делаем недоступными: 6 в класс, 1-5 колонки
			LblKlassNum8s08.Enabled = False
			LblLiter8s08.Enabled = False
			LblUchnKlv8s08.Enabled = False
			CmBxUchnKlv8s08.Enabled = False
			LblPrepod8s08.Enabled = False
			CmBxPrepod8s08.Enabled = False

			'Делаем недоступными: 6 г класс, 1-5 колонки
			LblKlassNum8s09.Enabled = False
			LblLiter8s09.Enabled = False
			LblUchnKlv8s09.Enabled = False
			CmBxUchnKlv8s09.Enabled = False
			LblPrepod8s09.Enabled = False
			CmBxPrepod8s09.Enabled = False

			'Делаем недоступными: 6 д класс, 1-5 колонки
			LblKlassNum8s10.Enabled = False
			LblLiter8s10.Enabled = False
			LblUchnKlv8s10.Enabled = False
			CmBxUchnKlv8s10.Enabled = False
			LblPrepod8s10.Enabled = False
			CmBxPrepod8s10.Enabled = False

			'Проверяем наличие переменной - Не литерки
			If LitersLine = False Then

				' The manual letter boxes are touched only when LitersLine is False. When it is
				' True they keep whatever Enabled state they had, even if that no longer matches
				' the count. Here boxes 01 to 05 are on and 06 to 10 are off.
				TxtBxLitMnl08s01.Enabled = True			'TxtBxLitMnl8s01
				TxtBxLitMnl08s02.Enabled = True			'TxtBxLitMnl8s02
				TxtBxLitMnl08s03.Enabled = True			'TxtBxLitMnl8s03
				TxtBxLitMnl08s04.Enabled = True			'TxtBxLitMnl8s04
				TxtBxLitMnl08s05.Enabled = True			'TxtBxLitMnl8s05
				' The letter boxes of disabled rows are only disabled. Unlike the combo boxes
				' below, their text is not cleared.
				TxtBxLitMnl08s06.Enabled = False		'TxtBxLitMnl8s06
				TxtBxLitMnl08s07.Enabled = False		'TxtBxLitMnl8s07
				TxtBxLitMnl08s08.Enabled = False		'TxtBxLitMnl8s08
				TxtBxLitMnl08s09.Enabled = False		'TxtBxLitMnl8s09
				TxtBxLitMnl08s10.Enabled = False		'TxtBxLitMnl8s10

			End If '---Конец проверки - Не литерки

			'Пустая строка
			CmBxUchnKlv8s06.Text = ""
			' Only the disabled rows 06 to 10 are cleared, and the enabled rows keep their values.
			' Choosing 5 and then a larger count brings rows 06 onward back empty, because they
			' were cleared here.
			CmBxUchnKlv8s07.Text = ""
			CmBxUchnKlv8s08.Text = ""
			CmBxUchnKlv8s09.Text = ""
			CmBxUchnKlv8s10.Text = ""

			'Индекс букв учебных предметов
			CmBxUchnKlv8s06.SelectedIndex = "-1"
			' SelectedIndex is an Integer, so the string "-1" is converted to the number -1, which
			' leaves no item selected. Clearing both the text and the index empties the box
			' whether its value was picked from the list or typed in.
			CmBxUchnKlv8s07.SelectedIndex = "-1"
			CmBxUchnKlv8s08.SelectedIndex = "-1"
			CmBxUchnKlv8s09.SelectedIndex = "-1"
			CmBxUchnKlv8s10.SelectedIndex = "-1"

			'Пустая строка
			CmBxPrepod8s06.Text = ""
			CmBxPrepod8s07.Text = ""
			CmBxPrepod8s08.Text = ""
			CmBxPrepod8s09.Text = ""
			CmBxPrepod8s10.Text = ""

			'Индекс букв учебных предметов
			CmBxPrepod8s06.SelectedIndex = "-1"
			' The teacher boxes are cleared over the same rows 06 to 10, so a disabled row keeps
			' neither a student count nor a teacher.
			CmBxPrepod8s07.SelectedIndex = "-1"
			CmBxPrepod8s08.SelectedIndex = "-1"
			CmBxPrepod8s09.SelectedIndex = "-1"
			CmBxPrepod8s10.SelectedIndex = "-1"


		End If	'---Конец - Выбираем 5 класс

	End Sub	'Private Sub RBtt8s05_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s05.CheckedChanged

    'Нажатие на RadioButtn8s06
	Private Sub RBtt8s06_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s06.CheckedChanged
        'Делаем недоступной кнопку Подгрузки списков - pb
        BttListLoad.Enabled = False

		' This follows the same pattern with Class8 = 6. Row 06 joins the enabled rows, and only
		' rows 07 to 10 are disabled and cleared. Going from 6 down to 5 clears row 06 in the
		' handler for 5.
		If RBtt8s06.Checked = True Then
			'Выбираем 6 класс
			Class8 = 6

			'Делаем доступными: 5 а класс, 1-5 колонки
			LblKlassNum8s01.Enabled = True
			LblLiter8s01.Enabled = True
			LblUchnKlv8s01.Enabled = True
			CmBxUchnKlv8s01.Enabled = True
			LblPrepod8s01.Enabled = True
			CmBxPrepod8s01.Enabled = True

			'Делаем доступными: 5 б класс, 1-5 колонки
			LblKlassNum8s02.Enabled = True
			LblLiter8s02.Enabled = True
			LblUchnKlv8s02.Enabled = True
			CmBxUchnKlv8s02.Enabled = True
			LblPrepod8s02.Enabled = True
			CmBxPrepod8s02.Enabled = True

			'Делаем доступными: 5 в класс, 1-5 колонки
			LblKlassNum8s03.Enabled = True
			LblLiter8s03.Enabled = True
			LblUchnKlv8s03.Enabled = True
			CmBxUchnKlv8s03.Enabled = True
			LblPrepod8s03.Enabled = True
			CmBxPrepod8s03.Enabled = True

			'Делаем доступными: 5 г класс, 1-5 колонки
			LblKlassNum8s04.Enabled = True
			LblLiter8s04.Enabled = True
			LblUchnKlv8s04.Enabled = True
			CmBxUchnKlv8s04.Enabled = True
			LblPrepod8s04.Enabled = True
			CmBxPrepod8s04.Enabled = True

			'Делаем доступными: 5 д класс, 1-5 колонки
			LblKlassNum8s05.Enabled = True
			LblLiter8s05.Enabled = True
			LblUchnKlv8s05.Enabled = True
			CmBxUchnKlv8s05.Enabled = True
			LblPrepod8s05.Enabled = True
			CmBxPrepod8s05.Enabled = True


			'Делаем доступными: 6 а класс, 1-5 колонки
			LblKlassNum8s06.Enabled = True
			' Row 06 is the only row whose state differs from the handler for 5.
			LblLiter8s06.Enabled = True
			LblUchnKlv8s06.Enabled = True
			CmBxUchnKlv8s06.Enabled = True
			LblPrepod8s06.Enabled = True
			CmBxPrepod8s06.Enabled = True

			'Делаем недоступными: 6 б класс, 1-5 колонки
			LblKlassNum8s07.Enabled = False
			LblLiter8s07.Enabled = False
			LblUchnKlv8s07.Enabled = False
			CmBxUchnKlv8s07.Enabled = False
			LblPrepod8s07.Enabled = False
			CmBxPrepod8s07.Enabled = False

			'Делаем недоступными: 6 в класс, 1-5 колонки
			LblKlassNum8s08.Enabled = False
			LblLiter8s08.Enabled = False
			LblUchnKlv8s08.Enabled = False
			CmBxUchnKlv8s08.Enabled = False
			LblPrepod8s08.Enabled = False
			CmBxPrepod8s08.Enabled = False

			'Делаем недоступными: 6 г класс, 1-5 колонки
			LblKlassNum8s09.Enabled = False
			LblLiter8s09.Enabled = False
			LblUchnKlv8s09.Enabled = False
			CmBxUchnKlv8s09.Enabled = False
			LblPrepod8s09.Enabled = False
			CmBxPrepod8s09.Enabled = False

			'Делаем недоступными: 6 д класс, 1-5 колонки
			LblKlassNum8s10.Enabled = False
			LblLiter8s10.Enabled = False
			LblUchnKlv8s10.Enabled = False
			CmBxUchnKlv8s10.Enabled = False
			LblPrepod8s10.Enabled = False
			CmBxPrepod8s10.Enabled = False

			'Проверяем наличие переменной - Не литерки
			If LitersLine = False Then

				TxtBxLitMnl08s01.Enabled = True			'TxtBxLitMnl8s01
				TxtBxLitMnl08s02.Enabled = True			'TxtBxLitMnl8s02
				TxtBxLitMnl08s03.Enabled = True			'TxtBxLitMnl8s03
				TxtBxLitMnl08s04.Enabled = True			'TxtBxLitMnl8s04
				TxtBxLitMnl08s05.Enabled = True			'TxtBxLitMnl8s05
				' Box 06 is on here, which keeps the letter boxes in step with the six enabled
				' rows.
				TxtBxLitMnl08s06.Enabled = True			'TxtBxLitMnl8s06
				TxtBxLitMnl08s07.Enabled = False		'TxtBxLitMnl8s07
				TxtBxLitMnl08s08.Enabled = False		'TxtBxLitMnl8s08
				TxtBxLitMnl08s09.Enabled = False		'TxtBxLitMnl8s09
				TxtBxLitMnl08s10.Enabled = False		'TxtBxLitMnl8s10

			End If '---Конец проверки - Не литерки

			'Пустая строка
			CmBxUchnKlv8s07.Text = ""
			' Clearing starts at row 07, the first disabled row. Row 06 is enabled and keeps its
			' values.
			CmBxUchnKlv8s08.Text = ""
			CmBxUchnKlv8s09.Text = ""
			CmBxUchnKlv8s10.Text = ""

			'Индекс букв учебных предметов
			CmBxUchnKlv8s07.SelectedIndex = "-1"
			CmBxUchnKlv8s08.SelectedIndex = "-1"
			CmBxUchnKlv8s09.SelectedIndex = "-1"
			CmBxUchnKlv8s10.SelectedIndex = "-1"

			'Пустая строка
			CmBxPrepod8s07.Text = ""
			CmBxPrepod8s08.Text = ""
			CmBxPrepod8s09.Text = ""
			CmBxPrepod8s10.Text = ""

			'Индекс букв учебных предметов
			CmBxPrepod8s07.SelectedIndex = "-1"
			CmBxPrepod8s08.SelectedIndex = "-1"
			CmBxPrepod8s09.SelectedIndex = "-1"
			CmBxPrepod8s10.SelectedIndex = "-1"

		End If	'---Конец - Выбираем 6 класс

	End Sub	'Private Sub RBtt8s06_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s06.CheckedChanged

    'Нажатие на RadioButtn8s07
	Private Sub RBtt8s07_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s07.CheckedChanged
        'Делаем недоступной кнопку Подгрузки списков - pb
        BttListLoad.Enabled = False

		' This follows the same pattern with Class8 = 7. Rows 01 to 07 are enabled, and rows 08 to
		' 10 are disabled and cleared. Going from 9 to 7 and back to 9 therefore returns rows 08
		' and 09 empty.
		If RBtt8s07.Checked = True Then
			'Выбираем 7 класс
			Class8 = 7

			'Делаем доступными: 5 а класс, 1-5 колонки
			LblKlassNum8s01.Enabled = True
			LblLiter8s01.Enabled = True
			LblUchnKlv8s01.Enabled = True
			CmBxUchnKlv8s01.Enabled = True
			LblPrepod8s01.Enabled = True
			CmBxPrepod8s01.Enabled = True

			'Делаем доступными: 5 б класс, 1-5 колонки
			LblKlassNum8s02.Enabled = True
			LblLiter8s02.Enabled = True
			LblUchnKlv8s02.Enabled = True
			CmBxUchnKlv8s02.Enabled = True
			LblPrepod8s02.Enabled = True
			CmBxPrepod8s02.Enabled = True

			'Делаем доступными: 5 в класс, 1-5 колонки
			LblKlassNum8s03.Enabled = True
			LblLiter8s03.Enabled = True
			LblUchnKlv8s03.Enabled = True
			CmBxUchnKlv8s03.Enabled = True
			LblPrepod8s03.Enabled = True
			CmBxPrepod8s03.Enabled = True

			'Делаем доступными: 5 г класс, 1-5 колонки
			LblKlassNum8s04.Enabled = True
			LblLiter8s04.Enabled = True
			LblUchnKlv8s04.Enabled = True
			CmBxUchnKlv8s04.Enabled = True
			LblPrepod8s04.Enabled = True
			CmBxPrepod8s04.Enabled = True

			'Делаем доступными: 5 д класс, 1-5 колонки
			LblKlassNum8s05.Enabled = True
			LblLiter8s05.Enabled = True
			LblUchnKlv8s05.Enabled = True
			CmBxUchnKlv8s05.Enabled = True
			LblPrepod8s05.Enabled = True
			CmBxPrepod8s05.Enabled = True


			'Делаем доступными: 6 а класс, 1-5 колонки
			LblKlassNum8s06.Enabled = True
			LblLiter8s06.Enabled = True
			LblUchnKlv8s06.Enabled = True
			CmBxUchnKlv8s06.Enabled = True
			LblPrepod8s06.Enabled = True
			CmBxPrepod8s06.Enabled = True

			'Делаем доступными: 6 б класс, 1-5 колонки
			LblKlassNum8s07.Enabled = True
			' Row 07 is the row this handler adds over the handler for 6.
			LblLiter8s07.Enabled = True
			LblUchnKlv8s07.Enabled = True
			CmBxUchnKlv8s07.Enabled = True
			LblPrepod8s07.Enabled = True
			CmBxPrepod8s07.Enabled = True

			'Делаем недоступными: 6 в класс, 1-5 колонки
			LblKlassNum8s08.Enabled = False
			LblLiter8s08.Enabled = False
			LblUchnKlv8s08.Enabled = False
			CmBxUchnKlv8s08.Enabled = False
			LblPrepod8s08.Enabled = False
			CmBxPrepod8s08.Enabled = False

			'Делаем недоступными: 6 г класс, 1-5 колонки
			LblKlassNum8s09.Enabled = False
			LblLiter8s09.Enabled = False
			LblUchnKlv8s09.Enabled = False
			CmBxUchnKlv8s09.Enabled = False
			LblPrepod8s09.Enabled = False
			CmBxPrepod8s09.Enabled = False

			'Делаем недоступными: 6 д класс, 1-5 колонки
			LblKlassNum8s10.Enabled = False
			LblLiter8s10.Enabled = False
			LblUchnKlv8s10.Enabled = False
			CmBxUchnKlv8s10.Enabled = False
			LblPrepod8s10.Enabled = False
			CmBxPrepod8s10.Enabled = False

			'Проверяем наличие переменной - Не литерки
			If LitersLine = False Then

				TxtBxLitMnl08s01.Enabled = True			'TxtBxLitMnl8s01
				TxtBxLitMnl08s02.Enabled = True			'TxtBxLitMnl8s02
				TxtBxLitMnl08s03.Enabled = True			'TxtBxLitMnl8s03
				TxtBxLitMnl08s04.Enabled = True			'TxtBxLitMnl8s04
				TxtBxLitMnl08s05.Enabled = True			'TxtBxLitMnl8s05
				TxtBxLitMnl08s06.Enabled = True			'TxtBxLitMnl8s06
				' Letter box 07 is on, matching the seven enabled rows.
				TxtBxLitMnl08s07.Enabled = True			'TxtBxLitMnl8s07
				TxtBxLitMnl08s08.Enabled = False		'TxtBxLitMnl8s08
				TxtBxLitMnl08s09.Enabled = False		'TxtBxLitMnl8s09
				TxtBxLitMnl08s10.Enabled = False		'TxtBxLitMnl8s10

			End If '---Конец проверки - Не литерки

			'Пустая строка
			CmBxUchnKlv8s08.Text = ""
			' Clearing starts at row 08, the first disabled row.
			CmBxUchnKlv8s09.Text = ""
			CmBxUchnKlv8s10.Text = ""

			'Индекс букв учебных предметов
			CmBxUchnKlv8s08.SelectedIndex = "-1"
			CmBxUchnKlv8s09.SelectedIndex = "-1"
			CmBxUchnKlv8s10.SelectedIndex = "-1"

			'Пустая строка
			CmBxPrepod8s08.Text = ""
			CmBxPrepod8s09.Text = ""
			CmBxPrepod8s10.Text = ""

			'Индекс букв учебных предметов
			CmBxPrepod8s08.SelectedIndex = "-1"
			CmBxPrepod8s09.SelectedIndex = "-1"
			CmBxPrepod8s10.SelectedIndex = "-1"

		End If	'---Конец - Выбираем 7 класс

	End Sub	'Private Sub RBtt8s07_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s07.CheckedChanged

    'Нажатие на RadioButtn8s08
	Private Sub RBtt8s08_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s08.CheckedChanged
        'Делаем недоступной кнопку Подгрузки списков - pb
        BttListLoad.Enabled = False

		' This follows the same pattern with Class8 = 8. Rows 01 to 08 are enabled, and only rows
		' 09 and 10 are disabled and cleared.
		If RBtt8s08.Checked = True Then
			'Выбираем 8 класс
			Class8 = 8

			'Делаем доступными: 5 а класс, 1-5 колонки
			LblKlassNum8s01.Enabled = True
			LblLiter8s01.Enabled = True
			LblUchnKlv8s01.Enabled = True
			CmBxUchnKlv8s01.Enabled = True
			LblPrepod8s01.Enabled = True
			CmBxPrepod8s01.Enabled = True

			'Делаем доступными: 5 б класс, 1-5 колонки
			LblKlassNum8s02.Enabled = True
			LblLiter8s02.Enabled = True
			LblUchnKlv8s02.Enabled = True
			CmBxUchnKlv8s02.Enabled = True
			LblPrepod8s02.Enabled = True
			CmBxPrepod8s02.Enabled = True

			'Делаем доступными: 5 в класс, 1-5 колонки
			LblKlassNum8s03.Enabled = True
			LblLiter8s03.Enabled = True
			LblUchnKlv8s03.Enabled = True
			CmBxUchnKlv8s03.Enabled = True
			LblPrepod8s03.Enabled = True
			CmBxPrepod8s03.Enabled = True

			'Делаем доступными: 5 г класс, 1-5 колонки
			LblKlassNum8s04.Enabled = True
			LblLiter8s04.Enabled = True
			LblUchnKlv8s04.Enabled = True
			CmBxUchnKlv8s04.Enabled = True
			LblPrepod8s04.Enabled = True
			CmBxPrepod8s04.Enabled = True

			'Делаем доступными: 5 д класс, 1-5 колонки
			LblKlassNum8s05.Enabled = True
			LblLiter8s05.Enabled = True
			LblUchnKlv8s05.Enabled = True
			CmBxUchnKlv8s05.Enabled = True
			LblPrepod8s05.Enabled = True
			CmBxPrepod8s05.Enabled = True


			'Делаем доступными: 6 а класс, 1-5 колонки
			LblKlassNum8s06.Enabled = True
			LblLiter8s06.Enabled = True
			LblUchnKlv8s06.Enabled = True
			CmBxUchnKlv8s06.Enabled = True
			LblPrepod8s06.Enabled = True
			CmBxPrepod8s06.Enabled = True

			'Делаем доступными: 6 б класс, 1-5 колонки
			LblKlassNum8s07.Enabled = True
			LblLiter8s07.Enabled = True
			LblUchnKlv8s07.Enabled = True
			CmBxUchnKlv8s07.Enabled = True
			LblPrepod8s07.Enabled = True
			CmBxPrepod8s07.Enabled = True

			'Делаем доступными: 6 в класс, 1-5 колонки
			LblKlassNum8s08.Enabled = True
			' Row 08 is the row this handler adds over the handler for 7.
			LblLiter8s08.Enabled = True
			LblUchnKlv8s08.Enabled = True
			CmBxUchnKlv8s08.Enabled = True
			LblPrepod8s08.Enabled = True
			CmBxPrepod8s08.Enabled = True

			'Делаем недоступными: 6 г класс, 1-5 колонки
			LblKlassNum8s09.Enabled = False
			LblLiter8s09.Enabled = False
			LblUchnKlv8s09.Enabled = False
			CmBxUchnKlv8s09.Enabled = False
			LblPrepod8s09.Enabled = False
			CmBxPrepod8s09.Enabled = False

			'Делаем недоступными: 6 д класс, 1-5 колонки
			LblKlassNum8s10.Enabled = False
			LblLiter8s10.Enabled = False
			LblUchnKlv8s10.Enabled = False
			CmBxUchnKlv8s10.Enabled = False
			LblPrepod8s10.Enabled = False
			CmBxPrepod8s10.Enabled = False

			'Проверяем наличие переменной - Не литерки
			If LitersLine = False Then

				TxtBxLitMnl08s01.Enabled = True			'TxtBxLitMnl8s01
				TxtBxLitMnl08s02.Enabled = True			'TxtBxLitMnl8s02
				TxtBxLitMnl08s03.Enabled = True			'TxtBxLitMnl8s03
				TxtBxLitMnl08s04.Enabled = True			'TxtBxLitMnl8s04
				TxtBxLitMnl08s05.Enabled = True			'TxtBxLitMnl8s05
				TxtBxLitMnl08s06.Enabled = True			'TxtBxLitMnl8s06
				TxtBxLitMnl08s07.Enabled = True			'TxtBxLitMnl8s07
				' Letter box 08 is on, matching the eight enabled rows.
				TxtBxLitMnl08s08.Enabled = True			'TxtBxLitMnl8s08
				TxtBxLitMnl08s09.Enabled = False		'TxtBxLitMnl8s09
				TxtBxLitMnl08s10.Enabled = False		'TxtBxLitMnl8s10

			End If '---Конец проверки - Не литерки

			'Пустая строка
			CmBxUchnKlv8s09.Text = ""
			' Clearing covers only rows 09 and 10. Rows 01 to 08 keep their choices.
			CmBxUchnKlv8s10.Text = ""

			'Индекс букв учебных предметов
			CmBxUchnKlv8s09.SelectedIndex = "-1"
			CmBxUchnKlv8s10.SelectedIndex = "-1"

			'Пустая строка
			CmBxPrepod8s09.Text = ""
			CmBxPrepod8s10.Text = ""

			'Индекс букв учебных предметов
			CmBxPrepod8s09.SelectedIndex = "-1"
			CmBxPrepod8s10.SelectedIndex = "-1"

		End If	'---Конец - Выбираем 8 класс

	End Sub	'Private Sub RBtt8s08_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s08.CheckedChanged

    'Нажатие на RadioButtn8s09
	Private Sub RBtt8s09_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s09.CheckedChanged
        'Делаем недоступной кнопку Подгрузки списков - pb
        BttListLoad.Enabled = False

		' This follows the same pattern with Class8 = 9. Rows 01 to 09 are enabled, and row 10 is
		' the only row disabled and cleared.
		If RBtt8s09.Checked = True Then
			'Выбираем 9 класс
			Class8 = 9

			'Делаем доступными: 5 а класс, 1-5 колонки
			LblKlassNum8s01.Enabled = True
			LblLiter8s01.Enabled = True
			LblUchnKlv8s01.Enabled = True
			CmBxUchnKlv8s01.Enabled = True
			LblPrepod8s01.Enabled = True
			CmBxPrepod8s01.Enabled = True

			'Делаем доступными: 5 б класс, 1-5 колонки
			LblKlassNum8s02.Enabled = True
			LblLiter8s02.Enabled = True
			LblUchnKlv8s02.Enabled = True
			CmBxUchnKlv8s02.Enabled = True
			LblPrepod8s02.Enabled = True
			CmBxPrepod8s02.Enabled = True

			'Делаем доступными: 5 в класс, 1-5 колонки
			LblKlassNum8s03.Enabled = True
			LblLiter8s03.Enabled = True
			LblUchnKlv8s03.Enabled = True
			CmBxUchnKlv8s03.Enabled = True
			LblPrepod8s03.Enabled = True
			CmBxPrepod8s03.Enabled = True

			'Делаем доступными: 5 г класс, 1-5 колонки
			LblKlassNum8s04.Enabled = True
			LblLiter8s04.Enabled = True
			LblUchnKlv8s04.Enabled = True
			CmBxUchnKlv8s04.Enabled = True
			LblPrepod8s04.Enabled = True
			CmBxPrepod8s04.Enabled = True

			'Делаем доступными: 5 д класс, 1-5 колонки
			LblKlassNum8s05.Enabled = True
			LblLiter8s05.Enabled = True
			LblUchnKlv8s05.Enabled = True
			CmBxUchnKlv8s05.Enabled = True
			LblPrepod8s05.Enabled = True
			CmBxPrepod8s05.Enabled = True


			'Делаем доступными: 6 а класс, 1-5 колонки
			LblKlassNum8s06.Enabled = True
			LblLiter8s06.Enabled = True
			LblUchnKlv8s06.Enabled = True
			CmBxUchnKlv8s06.Enabled = True
			LblPrepod8s06.Enabled = True
			CmBxPrepod8s06.Enabled = True

			'Делаем доступными: 6 б класс, 1-5 колонки
			LblKlassNum8s07.Enabled = True
			LblLiter8s07.Enabled = True
			LblUchnKlv8s07.Enabled = True
			CmBxUchnKlv8s07.Enabled = True
			LblPrepod8s07.Enabled = True
			CmBxPrepod8s07.Enabled = True

			'Делаем доступными: 6 в класс, 1-5 колонки
			LblKlassNum8s08.Enabled = True
			LblLiter8s08.Enabled = True
			LblUchnKlv8s08.Enabled = True
			CmBxUchnKlv8s08.Enabled = True
			LblPrepod8s08.Enabled = True
			CmBxPrepod8s08.Enabled = True

			'Делаем доступными: 6 г класс, 1-5 колонки
			LblKlassNum8s09.Enabled = True
			' Row 09 is the row this handler adds over the handler for 8.
			LblLiter8s09.Enabled = True
			LblUchnKlv8s09.Enabled = True
			CmBxUchnKlv8s09.Enabled = True
			LblPrepod8s09.Enabled = True
			CmBxPrepod8s09.Enabled = True

			'Делаем недоступными: 6 д класс, 1-5 колонки
			LblKlassNum8s10.Enabled = False
			LblLiter8s10.Enabled = False
			LblUchnKlv8s10.Enabled = False
			CmBxUchnKlv8s10.Enabled = False
			LblPrepod8s10.Enabled = False
			CmBxPrepod8s10.Enabled = False

			'Проверяем наличие переменной - Не литерки
			If LitersLine = False Then

				' With 9 rows enabled, only letter box 10 is off. Below, only the two combo boxes
				' of row 10 are cleared.
				TxtBxLitMnl08s01.Enabled = True			'TxtBxLitMnl8s01
				TxtBxLitMnl08s02.Enabled = True			'TxtBxLitMnl8s02
				TxtBxLitMnl08s03.Enabled = True			'TxtBxLitMnl8s03
				TxtBxLitMnl08s04.Enabled = True			'TxtBxLitMnl8s04
				TxtBxLitMnl08s05.Enabled = True			'TxtBxLitMnl8s05
				TxtBxLitMnl08s06.Enabled = True			'TxtBxLitMnl8s06
				TxtBxLitMnl08s07.Enabled = True			'TxtBxLitMnl8s07
				TxtBxLitMnl08s08.Enabled = True			'TxtBxLitMnl8s08
				TxtBxLitMnl08s09.Enabled = True			'TxtBxLitMnl8s09
				TxtBxLitMnl08s10.Enabled = False		'TxtBxLitMnl8s10

			End If '---Конец проверки - Не литерки

			'Пустая строка
			CmBxUchnKlv8s10.Text = ""

			'Индекс букв учебных предметов
			CmBxUchnKlv8s10.SelectedIndex = "-1"

			'Пустая строка
			CmBxPrepod8s10.Text = ""

			'Индекс букв учебных предметов
			CmBxPrepod8s10.SelectedIndex = "-1"

		End If	'---Конец - Выбираем 9 класс

	End Sub	'Private Sub RBtt8s09_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s09.CheckedChanged

    'Нажатие на RadioButtn8s10
	Private Sub RBtt8s10_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s10.CheckedChanged
        'Делаем недоступной кнопку Подгрузки списков - pb
        BttListLoad.Enabled = False

		' With Class8 = 10 every row is enabled, so nothing is disabled or cleared and the choices
		' in all ten rows are kept. This is the only handler that enables row 10.
		If RBtt8s10.Checked = True Then
			'Выбираем 10 класс
			Class8 = 10

			'Делаем доступными: 5 а класс, 1-5 колонки
			LblKlassNum8s01.Enabled = True
			LblLiter8s01.Enabled = True
			LblUchnKlv8s01.Enabled = True
			CmBxUchnKlv8s01.Enabled = True
			LblPrepod8s01.Enabled = True
			CmBxPrepod8s01.Enabled = True

			'Делаем доступными: 5 б класс, 1-5 колонки
			LblKlassNum8s02.Enabled = True
			LblLiter8s02.Enabled = True
			LblUchnKlv8s02.Enabled = True
			CmBxUchnKlv8s02.Enabled = True
			LblPrepod8s02.Enabled = True
			CmBxPrepod8s02.Enabled = True

			'Делаем доступными: 5 в класс, 1-5 колонки
			LblKlassNum8s03.Enabled = True
			LblLiter8s03.Enabled = True
			LblUchnKlv8s03.Enabled = True
			CmBxUchnKlv8s03.Enabled = True
			LblPrepod8s03.Enabled = True
			CmBxPrepod8s03.Enabled = True

			'Делаем доступными: 5 г класс, 1-5 колонки
			LblKlassNum8s04.Enabled = True
			LblLiter8s04.Enabled = True
			LblUchnKlv8s04.Enabled = True
			CmBxUchnKlv8s04.Enabled = True
			LblPrepod8s04.Enabled = True
			CmBxPrepod8s04.Enabled = True

			'Делаем доступными: 5 д класс, 1-5 колонки
			LblKlassNum8s05.Enabled = True
			LblLiter8s05.Enabled = True
			LblUchnKlv8s05.Enabled = True
			CmBxUchnKlv8s05.Enabled = True
			LblPrepod8s05.Enabled = True
			CmBxPrepod8s05.Enabled = True


			'Делаем доступными: 6 а класс, 1-5 колонки
			LblKlassNum8s06.Enabled = True
			LblLiter8s06.Enabled = True
			LblUchnKlv8s06.Enabled = True
			CmBxUchnKlv8s06.Enabled = True
			LblPrepod8s06.Enabled = True
			CmBxPrepod8s06.Enabled = True

			'Делаем доступными: 6 б класс, 1-5 колонки
			LblKlassNum8s07.Enabled = True
			LblLiter8s07.Enabled = True
			LblUchnKlv8s07.Enabled = True
			CmBxUchnKlv8s07.Enabled = True
			LblPrepod8s07.Enabled = True
			CmBxPrepod8s07.Enabled = True

			'Делаем доступными: 6 в класс, 1-5 колонки
			LblKlassNum8s08.Enabled = True
			LblLiter8s08.Enabled = True
			LblUchnKlv8s08.Enabled = True
			CmBxUchnKlv8s08.Enabled = True
			LblPrepod8s08.Enabled = True
			CmBxPrepod8s08.Enabled = True

			'Делаем доступными: 6 г класс, 1-5 колонки
			LblKlassNum8s09.Enabled = True
			LblLiter8s09.Enabled = True
			LblUchnKlv8s09.Enabled = True
			CmBxUchnKlv8s09.Enabled = True
			LblPrepod8s09.Enabled = True
			CmBxPrepod8s09.Enabled = True

			'Делаем доступными: 6 д класс, 1-5 колонки
			LblKlassNum8s10.Enabled = True
			' Row 10 is disabled by every other handler in this region, so it can only be filled
			' while 10 is checked.
			LblLiter8s10.Enabled = True
			LblUchnKlv8s10.Enabled = True
			CmBxUchnKlv8s10.Enabled = True
			LblPrepod8s10.Enabled = True
			CmBxPrepod8s10.Enabled = True

			'Проверяем наличие переменной - Не литерки
			If LitersLine = False Then

				' All ten manual letter boxes are on. With LitersLine True they are left as they
				' were, as in the other handlers.
				TxtBxLitMnl08s01.Enabled = True			'TxtBxLitMnl08s01
				TxtBxLitMnl08s02.Enabled = True			'TxtBxLitMnl08s02
				TxtBxLitMnl08s03.Enabled = True			'TxtBxLitMnl08s03
				TxtBxLitMnl08s04.Enabled = True			'TxtBxLitMnl08s04
				TxtBxLitMnl08s05.Enabled = True			'TxtBxLitMnl08s05
				TxtBxLitMnl08s06.Enabled = True			'TxtBxLitMnl08s06
				TxtBxLitMnl08s07.Enabled = True			'TxtBxLitMnl08s07
				TxtBxLitMnl08s08.Enabled = True			'TxtBxLitMnl08s08
				TxtBxLitMnl08s09.Enabled = True			'TxtBxLitMnl08s09
				TxtBxLitMnl08s10.Enabled = True			'TxtBxLitMnl08s10

			End If '---Конец проверки - Не литерки

		End If	'---Конец - Выбираем 10 класс

	End Sub	'Private Sub RBtt8s10_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt8s10.CheckedChanged

#End Region	'-----ПЕРЕХОД МЕЖДУ ВКЛАДКАМИ-----

End Class
