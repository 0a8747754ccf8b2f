' Shows the library's textbook batches in a top grid and, for the selected batch, where its copies
' are: issued to classes, to teachers and to pupils, written off, lent to the exchange fund, and
' owed by disbanded classes. Each of these has its own grid behind a strip of tab buttons. Load
' fills the top list. Each change of the current row reruns six queries keyed by the hidden
' SchoolBook id and reloads the cover picture. Navigation buttons open another form owned by
' FormGeneral and close this one, some of them first setting flags that FormClosed reads to decide
' whether FormGeneral is enabled again. The print button copies the selected batch and its issue
' grids into the shared print form, and most steps append a timestamped line to the shared log
' file when logging is on.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text

Public Class FormBooksCard
	Dim ImgAddressProm As String
	''' <summary>
	''' Adapter for the book list. ProcFillDGVUchbnk replaces it on every call, so it belongs to the
	''' last list query run.
	''' </summary>
	Dim DA_ListDB As New OleDbDataAdapter
	''' <summary>
	''' Table bound to DGVUchbnkSelect. The selection handler checks its row count before running
	''' any detail query, so it is assigned before the grid is bound.
	''' </summary>
	Dim DT_ListDB As DataTable
	Dim indexrow As Int32
	''' <summary>
	''' Set by BttADDBooks_Click just before Close, so that FormClosed keeps FormGeneral disabled
	''' while the federal list form is open. A new instance starts with it False.
	''' </summary>
	Dim FPUOpen As Boolean
	''' <summary>
	''' Set only by BttNotifSet_Click and read in FormClosed to keep FormGeneral disabled.
	''' </summary>
	Dim PrefOpen As Boolean
	''' <summary>
	''' True while BttWinState_Click has the window maximized. Load resets it to False, so the first
	''' click on that button after opening always maximizes.
	''' </summary>
	Dim MinMax As Boolean

	Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
		If e.Button = MouseButtons.Left Then
			' Sends the non-client left-button-down message (&HA1) with the caption hit-test code
			' (2) to the form's own window procedure. A left-drag anywhere on the form surface
			' then moves the window as a title-bar drag would, and capture is released afterwards
			' so the form does not keep the mouse.
			Me.WndProc(Message.Create(Me.Handle, &HA1, CType(2, IntPtr), CType(0, IntPtr)))
			Me.Capture = False
		End If
	End Sub

	''' <summary>
	''' Indices follow the SELECT order in ProcFillDGVUchbnk: numlocal, title, klass, autor, kolvo,
	''' grantou, sklad, number, id, kuplen. Columns 7 and 8 are hidden but still read by code: 7
	''' gives the cover file name and 8 is the key for the detail queries. Column 9 is shown only
	''' while maximized. Reordering that SELECT shifts every index here and in the selection and
	''' print handlers.
	''' </summary>
	Private Sub ProcViewTopDGV()
		'==Оформление верхнего DGV
		DGVUchbnkSelect.ColumnHeadersHeight = 35
		DGVUchbnkSelect.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
		DGVUchbnkSelect.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
		DGVUchbnkSelect.Columns(0).HeaderText = "Ктлж.№"
		DGVUchbnkSelect.Columns(1).HeaderText = "Учебник"
		DGVUchbnkSelect.Columns(2).HeaderText = "Класс"
		DGVUchbnkSelect.Columns(3).HeaderText = "Автор"
		DGVUchbnkSelect.Columns(4).HeaderText = "Колво"
		DGVUchbnkSelect.Columns(5).HeaderText = "Выдано"
		DGVUchbnkSelect.Columns(6).HeaderText = "Склад"
		DGVUchbnkSelect.Columns(9).HeaderText = "Куплен"
		DGVUchbnkSelect.Columns(0).Width = 90
		DGVUchbnkSelect.Columns(1).Width = 190
		DGVUchbnkSelect.Columns(2).Width = 70
		DGVUchbnkSelect.Columns(3).Width = 205
		DGVUchbnkSelect.Columns(4).Width = 70
		DGVUchbnkSelect.Columns(5).Width = 70
		DGVUchbnkSelect.Columns(6).Width = 70
		DGVUchbnkSelect.Columns(7).Visible = False
		DGVUchbnkSelect.Columns(8).Visible = False
		DGVUchbnkSelect.Columns(9).Visible = False
	End Sub

	''' <summary>
	''' Indices match the class query in DGVUchbnkSelect_SelectionChanged: fio, klass, kabinet,
	''' kolvo, grantdate. That handler calls this after each rebinding, so a changed query must keep
	''' these five columns in this order.
	''' </summary>
	Private Sub ProcViewDGVKlass()
		'==Оформление DGVKlass
		DGVKlass.ColumnHeadersHeight = 35
		DGVKlass.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
		DGVKlass.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
		DGVKlass.Columns(0).HeaderText = "Преподаватель"
		DGVKlass.Columns(1).HeaderText = "Класс"
		DGVKlass.Columns(2).HeaderText = "Кабинет"
		DGVKlass.Columns(3).HeaderText = "Выдано"
		DGVKlass.Columns(4).HeaderText = "Дата выдачи"
		DGVKlass.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVKlass.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVKlass.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVKlass.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVKlass.Columns(0).Width = 325
		DGVKlass.Columns(1).Width = 100
		DGVKlass.Columns(2).Width = 100
		DGVKlass.Columns(3).Width = 100
		DGVKlass.Columns(4).Width = 140
	End Sub

	''' <summary>
	''' Column 0 is AbnmPrepd.prepodid and is hidden but kept, so that indices 1 to 4 (fio, kabinet,
	''' kolvo, grantdate) line up with what BttPrint_Click reads by index.
	''' </summary>
	Private Sub ProcViewDGVPrepod()
		'==Оформление DGVPrepod
		DGVPrepod.ColumnHeadersHeight = 35
		DGVPrepod.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
		DGVPrepod.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
		DGVPrepod.Columns(0).Visible = False
		DGVPrepod.Columns(1).HeaderText = "Преподаватель"
		DGVPrepod.Columns(2).HeaderText = "Кабинет"
		DGVPrepod.Columns(3).HeaderText = "Выдано"
		DGVPrepod.Columns(4).HeaderText = "Дата выдачи"
		DGVPrepod.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVPrepod.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVPrepod.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVPrepod.Columns(1).Width = 385
		DGVPrepod.Columns(2).Width = 120
		DGVPrepod.Columns(3).Width = 120
		DGVPrepod.Columns(4).Width = 140
	End Sub

	''' <summary>
	''' Same scheme as the teacher grid: hidden uchnikid at 0, then fio, Klass, kolvo, grantdate.
	''' BttPrint_Click reads cells 1 to 4 by these indices.
	''' </summary>
	Private Sub ProcViewDGVUchenik()
		'==Оформление DGVUchenik
		DGVUchenik.ColumnHeadersHeight = 35
		DGVUchenik.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
		DGVUchenik.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
		DGVUchenik.Columns(0).Visible = False
		DGVUchenik.Columns(1).HeaderText = "Ученик"
		DGVUchenik.Columns(2).HeaderText = "Класс"
		DGVUchenik.Columns(3).HeaderText = "Выдано"
		DGVUchenik.Columns(4).HeaderText = "Дата выдачи"
		DGVUchenik.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVUchenik.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVUchenik.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVUchenik.Columns(1).Width = 385
		DGVUchenik.Columns(2).Width = 120
		DGVUchenik.Columns(3).Width = 120
		DGVUchenik.Columns(4).Width = 140
	End Sub

	''' <summary>
	''' Columns follow the write-off query: trashdate, numparty, kolvo, reason. The print handler
	''' reads cells 0, 2 and 3 by index.
	''' </summary>
	Private Sub ProcViewDGVSpisano()
		'==Оформление DGVSpisano
		DGVSpisano.ColumnHeadersHeight = 35
		DGVSpisano.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
		DGVSpisano.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
		DGVSpisano.Columns(0).HeaderText = "Дата"
		DGVSpisano.Columns(1).HeaderText = "Партия"
		DGVSpisano.Columns(2).HeaderText = "Колво"
		DGVSpisano.Columns(3).HeaderText = "Причина списания"
		DGVSpisano.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVSpisano.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVSpisano.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVSpisano.Columns(0).Width = 140
		DGVSpisano.Columns(1).Width = 105
		DGVSpisano.Columns(2).Width = 120
		DGVSpisano.Columns(3).Width = 400
	End Sub

	''' <summary>
	''' Three columns from the ObmenExport query (accept, kolvo, returndate), which BttPrint_Click
	''' also reads as cells 0 to 2.
	''' </summary>
	Private Sub ProcViewDGVExprtObmn()
		'==Оформление DGVObmen
		DGVObmen.ColumnHeadersHeight = 35
		DGVObmen.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
		DGVObmen.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
		DGVObmen.Columns(0).HeaderText = "Организация"
		DGVObmen.Columns(1).HeaderText = "Колво"
		DGVObmen.Columns(2).HeaderText = "Возврат"
		DGVObmen.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVObmen.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVObmen.Columns(0).Width = 505
		DGVObmen.Columns(1).Width = 120
		DGVObmen.Columns(2).Width = 140
	End Sub

	''' <summary>
	''' Columns from the debts query: Prepody fio and kabinet, then Dolgi uchgod, kolvo and
	''' grantdate.
	''' </summary>
	Private Sub ProcViewDGVDolgi()
		'==Оформление DGVDolgi
		DGVDolg.ColumnHeadersHeight = 35
		DGVDolg.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
		DGVDolg.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
		DGVDolg.Columns(0).HeaderText = "Преподаватель"
		DGVDolg.Columns(1).HeaderText = "Кабинет"
		DGVDolg.Columns(2).HeaderText = "Уч.год"
		DGVDolg.Columns(3).HeaderText = "Выдано"
		DGVDolg.Columns(4).HeaderText = "Дата выдачи"
		DGVDolg.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVDolg.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVDolg.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVDolg.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DGVDolg.Columns(0).Width = 325
		DGVDolg.Columns(1).Width = 100
		DGVDolg.Columns(2).Width = 100
		DGVDolg.Columns(3).Width = 100
		DGVDolg.Columns(4).Width = 140
	End Sub

	''' <summary>
	''' Loads the whole book list, with three outcomes. A query failure logs and shows a truncated
	''' exception text, disables deletion and leaves the procedure. An empty result prompts for a
	''' first card and disables deletion. Any other result enables deletion and styles the columns.
	''' </summary>
	Private Sub ProcFillDGVUchbnk()
		' The inner join keeps only SchoolBook rows whose fpuid matches an FPU id. Sorting by
		' class and then by title fixes the row order of the top grid.
		Dim CmndView As New OleDbCommand("SELECT [SchoolBook].[numlocal]," +
									 "[FPU].[title]," +
									 "[FPU].[klass]," +
									 "[FPU].[autor]," +
									 "[SchoolBook].[kolvo]," +
									 "[SchoolBook].[grantou]," +
									 "[SchoolBook].[sklad]," +
									 "[FPU].[number]," +
									 "[SchoolBook].[id]," +
									 "[SchoolBook].[kuplen]" +
									" FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid])" +
									" ORDER BY [FPU].[klass],[FPU].[title]", LclConStr)
		' Fill opens the shared connection when it is closed and returns it to its previous state,
		' so these queries need no explicit Open or Close.
		DA_ListDB = New OleDbDataAdapter(CmndView)
		DT_ListDB = New DataTable

		' Each log entry opens the log file in append mode as UTF-8 and closes it at End Using, so
		' a line is on disk as soon as it is written. The same pattern repeats throughout the
		' form.
		If LogEnabled Then
			Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
				LogWriter.WriteLine(TimeString + "  Определяем количество учебников в библиотечнм фонде...")
			End Using
		End If

		Try
			DA_ListDB.Fill(DT_ListDB)
			' DT_ListDB already points at the new table here, so a SelectionChanged raised by this
			' binding sees the new row count.
			DGVUchbnkSelect.DataSource = DT_ListDB

			If LogEnabled Then
				Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
					LogWriter.WriteLine(TimeString + "  Успешно.")
				End Using
			End If

		Catch ex As Exception
			If LogEnabled Then
				Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
					' Strings.Left caps the logged text at 200 characters and the message box text
					' below at 150. Shorter exception text is kept whole.
					LogWriter.WriteLine(TimeString + "  Произошла ошибка при обращении к базе данных." + vbNewLine + Strings.Left(ex.ToString, 200))
				End Using
			End If
			MsgBox("Произошла ошибка при обращении к базе данных" + Strings.Left(ex.ToString, 150))
			BttDELBooks.Enabled = False
			Exit Sub
		End Try

		' A failed query has already left the procedure above, so only an empty list ends here
		' with the prompt to create a card.
		If DT_ListDB.Rows.Count <= 0 Then
			MsgBox("Для продолжения работы необходимо создать хотя бы одну карточку учебника! Используйте кнопку 'ДОБАВИТЬ УЧЕБНИК'.", vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
			If LogEnabled Then
				Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
					LogWriter.WriteLine(TimeString + "  Не создано ни одной карточки учебника.")
				End Using
			End If
			BttDELBooks.Enabled = False
		Else
			BttDELBooks.Enabled = True
			' Styling runs only when rows exist. An empty but bound grid keeps its default
			' headers.
			ProcViewTopDGV()
		End If
	End Sub

	''' <summary>
	''' Decides the main form's state. FormClosing has already cleared FormBooksCardOpen, so
	''' FormGeneral is enabled and focused only when FPUOpen, PrefOpen, FormBooksSpisanieOpen and
	''' FormBooksGrantOpen are all False. Any one of them set keeps it disabled. Example: after
	''' BttADDBooks_Click, FPUOpen is True, so the second branch runs and FormGeneral stays
	''' disabled.
	''' </summary>
	Private Sub FormBooksCard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		If FormBooksCardOpen = False And FPUOpen = False And PrefOpen = False And FormBooksSpisanieOpen = False And FormBooksGrantOpen = False Then
			FormGeneral.Enabled = True
			FormGeneral.Activate()
			FormGeneral.Focus()
		ElseIf FormBooksSpisanieOpen Or FPUOpen Or PrefOpen Or FormBooksGrantOpen Then
			FormGeneral.Enabled = False
		End If
		If LogEnabled Then
			Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
				LogWriter.WriteLine(TimeString + "  FormBooksCard unLoad - Ok.")
			End Using
		End If
		' Disposing the default instance means the next reference to FormBooksCard builds a new
		' one. Its Load reruns the list query and its fields start from their defaults.
		Me.Dispose()
		GC.Collect()
	End Sub

	Private Sub FormBooksCard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' Cleared here because FormClosing runs before FormClosed, whose first test needs this
		' flag to be False.
		FormBooksCardOpen = False
		Application.DoEvents()
	End Sub

	Private Sub FormBooksCard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Set on every load and cleared in FormClosing, so it is True only while this form is
		' open.
		FormBooksCardOpen = True
		If LogEnabled Then
			Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
				LogWriter.WriteLine(vbNewLine + TimeString + "  FormBooksCard Load - Ok.")
			End Using
		End If
		MinMax = False

		' Binding the list can raise SelectionChanged, which runs the detail queries and loads the
		' cover for the current row.
		ProcFillDGVUchbnk()

	End Sub

	Private Sub BttDELBooks_Click(sender As System.Object, e As System.EventArgs) Handles BttDELBooks.Click
		If LogEnabled Then
			Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
				LogWriter.WriteLine(TimeString + "  Переход к форме удаления учебников.")
			End Using
		End If
		' The next form is shown before this one closes, so the closing logic runs with it already
		' open. The button writes off, whatever mode the menu's reversal left.
		WriteActOff = True
		' Passing FormGeneral as owner keeps the new window above the main one. The other
		' navigation buttons do the same.
		FormBooksSpisanie.Show(FormGeneral)
		Me.Close()
	End Sub

	Private Sub BttADDBooks_Click(sender As System.Object, e As System.EventArgs) Handles BttADDBooks.Click
		If LogEnabled Then
			Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
				LogWriter.WriteLine(TimeString + "  Переход к форме федерального перечня.")
			End Using
		End If
		' Set before Close so that FormClosed keeps FormGeneral disabled while FormFPU is open.
		FPUOpen = True
		FormFPU.Show(FormGeneral)
		Me.Close()
	End Sub

	Private Sub FormBooksCard_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
		' A row count above zero means the grid was bound, so columns 0 to 9 exist for
		' ProcViewTopDGV. After a failed list query the grid has no columns, and the restyle is
		' skipped.
		If DGVUchbnkSelect.RowCount > 0 Then
			ProcViewTopDGV()
		End If
	End Sub

	''' <summary>
	''' Refreshes every detail grid for the current row. Each of the six queries is bound to its
	''' grid. Its tab button turns maroon and enabled when the grid has rows, and grey and disabled
	''' when it does not. The first non-empty grid in the order classes, teachers, pupils,
	''' write-offs, exchange, debts is brought forward by PerformClick, because each later block
	''' clicks only when all earlier grids are empty. The cover picture is reloaded last.
	''' </summary>
	Private Sub DGVUchbnkSelect_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles DGVUchbnkSelect.SelectionChanged
		If DGVUchbnkSelect.CurrentRow Is Nothing Then
		Else
			' Moves the tab strip back to the class layout before the buttons are recomputed.
			' PerformClick raises Click only when the button can be selected, so after a row that
			' left this button disabled the call does nothing.
			BttDgvKlassy.PerformClick()

			' Only these three buttons are reset up front. The write-off, exchange and debt
			' buttons are set by their own blocks below on every pass.
			BttDgvKlassy.Enabled = False
			BttDgvPrepd.Enabled = False
			BttDgvUchnk.Enabled = False
			' When DT_ListDB has no rows, nothing below runs, and the detail grids and the cover
			' keep what they showed before.
			If DT_ListDB.Rows.Count > 0 Then
				' Cell 8 is SchoolBook.id. Converting it to Int32 means each query below embeds
				' only a decimal integer.
				Dim UchebID As Int32 = DGVUchbnkSelect.CurrentRow.Cells(8).Value '/// ID выбранного учебника

				'//====
				'//Типа Выдано в классы
				If LogEnabled Then
					Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
						LogWriter.WriteLine(TimeString + "  Выборка классов, в которые выдан данный учебник...")
					End Using
				End If
				' Lists the KlassCard rows for this batch, with the teacher joined through
				' prepodid, in the column order ProcViewDGVKlass indexes.
				Dim CmndViewDGVKlass As New OleDbCommand("SELECT [Prepody].[fio]," +
															"[KlassCard].[klass]," +
															"[Prepody].[kabinet]," +
															"[KlassCard].[kolvo]," +
															"[KlassCard].[grantdate]" +
														   " FROM ([KlassCard] INNER JOIN [Prepody] ON [KlassCard].[prepodid]=[Prepody].[id])" +
														   " WHERE ([KlassCard].[uchbnid]=" + UchebID.ToString + ")", LclConStr)
				Dim KA_ListDB As New OleDbDataAdapter(CmndViewDGVKlass)
				Dim KT_ListDB As New DataTable
				' A failed detail query is reported but does not stop the handler. The table stays
				' empty, the grid is bound to it, its tab turns grey, and the remaining queries
				' still run.
				Try
					KA_ListDB.Fill(KT_ListDB)
				Catch ex As Exception
					MsgBox("Произошла ошибка при обращении к базе данных" + Strings.Left(ex.ToString, 150))
					If LogEnabled Then
						Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
							LogWriter.WriteLine(TimeString + "  Произошла ошибка при обращении к базе данных" + Strings.Left(ex.ToString, 250))
						End Using
					End If
				End Try

				DGVKlass.DataSource = KT_ListDB

				' Classes come first in the priority order, so a non-empty class grid is always
				' the one brought to the front.
				If DGVKlass.Rows.Count > 0 Then
					BttDgvKlassy.Enabled = True
					BttDgvKlassy.ForeColor = Color.Maroon
					BttDgvKlassy.PerformClick()
				Else
					BttDgvKlassy.Enabled = False
					BttDgvKlassy.ForeColor = Color.Gray
				End If

				ProcViewDGVKlass()
				'//====

				'//Выдано учителям(не загодя)
				If LogEnabled Then
					Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
						LogWriter.WriteLine(TimeString + "  Выборка учителей, которым выдан данный учебник по абонементу...")
					End Using
				End If
				' Teacher subscriptions from AbnmPrepd for this batch. prepodid comes first and is
				' hidden by ProcViewDGVPrepod.
				Dim CmndViewDGVPrepod As New OleDbCommand("SELECT [AbnmPrepd].[prepodid]," +
															"[Prepody].[fio]," +
															"[Prepody].[kabinet]," +
															"[AbnmPrepd].[kolvo]," +
															"[AbnmPrepd].[grantdate]" +
														    " FROM [AbnmPrepd] INNER JOIN [Prepody] ON [AbnmPrepd].[prepodid]=[Prepody].[id]" +
														    " WHERE ([AbnmPrepd].[uchbid]=" + UchebID.ToString + ")", LclConStr)
				Dim RA_ListDB As New OleDbDataAdapter(CmndViewDGVPrepod)
				Dim RT_ListDB As New DataTable
				Try
					RA_ListDB.Fill(RT_ListDB)
				Catch ex As Exception
					MsgBox("Произошла ошибка при обращении к базе данных" + Strings.Left(ex.ToString, 150))
					If LogEnabled Then
						Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
							LogWriter.WriteLine(TimeString + "  Произошла ошибка при обращении к базе данных" + Strings.Left(ex.ToString, 250))
						End Using
					End If
				End Try
				DGVPrepod.DataSource = RT_ListDB
				If DGVPrepod.Rows.Count > 0 Then
					BttDgvPrepd.Enabled = True
					BttDgvPrepd.ForeColor = Color.Maroon
					' Clicked only when the class grid is empty, so the first non-empty grid in
					' tab order stays on top.
					If DGVKlass.Rows.Count = 0 Then
						BttDgvPrepd.PerformClick()
					End If
				Else
					BttDgvPrepd.Enabled = False
					BttDgvPrepd.ForeColor = Color.Gray
				End If
				ProcViewDGVPrepod()
				'/====

				'//Выдано ученикам индивидуально
				If LogEnabled Then
					Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
						LogWriter.WriteLine(TimeString + "  Выборка учеников, которым выдан данный учебник по абонементу...")
					End Using
				End If
				' Pupil subscriptions from AbnmUchnk, joined to Uchenik through uchnikid. The
				' leading id column is hidden by ProcViewDGVUchenik.
				Dim CmndViewDGVUchenik As New OleDbCommand("SELECT [AbnmUchnk].[uchnikid]," +
																"[Uchenik].[fio]," +
																"[Uchenik].[Klass]," +
																"[AbnmUchnk].[kolvo]," +
																"[AbnmUchnk].[grantdate]" +
																" FROM [AbnmUchnk] INNER JOIN [Uchenik] ON [AbnmUchnk].[uchnikid]=[Uchenik].[id]" +
														   " WHERE ([AbnmUchnk].[uchbid]=" + UchebID.ToString + ")", LclConStr)
				Dim UA_ListDB As New OleDbDataAdapter(CmndViewDGVUchenik)
				Dim UT_ListDB As New DataTable
				Try
					UA_ListDB.Fill(UT_ListDB)
				Catch ex As Exception
					MsgBox("Произошла ошибка при обращении к базе данных" + Strings.Left(ex.ToString, 150))
					If LogEnabled Then
						Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
							LogWriter.WriteLine(TimeString + "  Произошла ошибка при обращении к базе данных" + Strings.Left(ex.ToString, 250))
						End Using
					End If
				End Try
				DGVUchenik.DataSource = UT_ListDB
				If DGVUchenik.Rows.Count > 0 Then
					BttDgvUchnk.Enabled = True
					BttDgvUchnk.ForeColor = Color.Maroon
					' Example: classes 0 rows, teachers 0 rows, pupils 3 rows. Pupils are the
					' first non-empty grid, so this tab is selected.
					If DGVKlass.Rows.Count = 0 And DGVPrepod.Rows.Count = 0 Then
						BttDgvUchnk.PerformClick()
					End If
				Else
					BttDgvUchnk.Enabled = False
					BttDgvUchnk.ForeColor = Color.Gray
				End If
				ProcViewDGVUchenik()
				'/===

				'//Выбираем наличие списанных экземпляров в выбранной партии
				If LogEnabled Then
					Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
						LogWriter.WriteLine(TimeString + "  Выясняем наличие списанных экземпляров в выбранной партии...")
					End Using
				End If
				' Write-off records are matched on the schoolboockid column of Spisanie.
				Dim CmndViewDGVSpisano As New OleDbCommand("SELECT [Spisanie].[trashdate],[Spisanie].[numparty],[Spisanie].[kolvo],[Spisanie].[reason]" +
															   " FROM [Spisanie]" +
															   " WHERE ([Spisanie].[schoolboockid]=" + UchebID.ToString + ")", LclConStr)
				Dim SA_ListDB As New OleDbDataAdapter(CmndViewDGVSpisano)
				Dim ST_ListDB As New DataTable
				Try
					SA_ListDB.Fill(ST_ListDB)
				Catch ex As Exception
					MsgBox("Произошла ошибка при обращении к базе данных" + Strings.Left(ex.ToString, 150))
					If LogEnabled Then
						Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
							LogWriter.WriteLine(TimeString + "  Произошла ошибка при обращении к базе данных" + Strings.Left(ex.ToString, 250))
						End Using
					End If
				End Try
				DGVSpisano.DataSource = ST_ListDB
				If DGVSpisano.Rows.Count > 0 Then
					BttDgvSpisano.Enabled = True
					BttDgvSpisano.ForeColor = Color.Maroon
					' Chosen only when all three issue grids above are empty.
					If DGVKlass.Rows.Count = 0 And DGVPrepod.Rows.Count = 0 And DGVUchenik.Rows.Count = 0 Then
						BttDgvSpisano.PerformClick()
					End If
				Else
					BttDgvSpisano.Enabled = False
					BttDgvSpisano.ForeColor = Color.Gray
				End If
				ProcViewDGVSpisano() '///оформление
				'/===

				'//Выясняем количество экземпляров выбранного учебника, переданных в обменный фонд
				If LogEnabled Then
					Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
						LogWriter.WriteLine(TimeString + "  Выясняем количество экземпляров выбранного учебника, переданных в обменный фонд...")
					End Using
				End If
				' Exchange-fund transfers for this batch. This query has no join, so rows come
				' straight from ObmenExport.
				Dim CmndViewDGVobmen As New OleDbCommand("SELECT [ObmenExport].[accept],[ObmenExport].[kolvo],[ObmenExport].[returndate] FROM [ObmenExport] WHERE [ObmenExport].[uchebid]=" + UchebID.ToString, LclConStr)
				Dim DOA_ListDB As New OleDbDataAdapter(CmndViewDGVobmen)
				Dim DOT_ListDB As New DataTable
				Try
					DOA_ListDB.Fill(DOT_ListDB)
				Catch ex As Exception
					MsgBox("Произошла ошибка при обращении к базе данных" + Strings.Left(ex.ToString, 150))
					If LogEnabled Then
						Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
							LogWriter.WriteLine(TimeString + "  Произошла ошибка при обращении к базе данных" + Strings.Left(ex.ToString, 250))
						End Using
					End If
				End Try
				DGVObmen.DataSource = DOT_ListDB
				If DGVObmen.Rows.Count > 0 Then
					BttDgvObmen.Enabled = True
					BttDgvObmen.ForeColor = Color.Maroon
					' Selected only when the four grids before it are all empty.
					If DGVKlass.Rows.Count = 0 And DGVPrepod.Rows.Count = 0 And DGVUchenik.Rows.Count = 0 And DGVSpisano.Rows.Count = 0 Then
						BttDgvObmen.PerformClick()
					End If
				Else
					BttDgvObmen.Enabled = False
					BttDgvObmen.ForeColor = Color.Gray
				End If
				ProcViewDGVExprtObmn() '///оформление
				'/===

				'//Выясняем невыплаченные долги расформированных классов
				If LogEnabled Then
					Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
						LogWriter.WriteLine(TimeString + "  Выборка не погашенных задолженностей расформированных классов...")
					End Using
				End If
				' Outstanding debts in Dolgi for this batch, with the teacher's name and room
				' joined through prepodid.
				Dim CmndViewDGVDolgi As New OleDbCommand("SELECT [Prepody].[fio],[Prepody].[kabinet],[Dolgi].[uchgod],[Dolgi].[kolvo],[Dolgi].[grantdate]" +
														 " FROM [Dolgi] INNER JOIN [Prepody] ON [Dolgi].[prepodid]=[Prepody].[id]" +
														 " WHERE [Dolgi].[uchbnid]=" + UchebID.ToString, LclConStr)
				Dim RDA_ListDB As New OleDbDataAdapter(CmndViewDGVDolgi)
				Dim RDT_ListDB As New DataTable
				Try
					RDA_ListDB.Fill(RDT_ListDB)
				Catch ex As Exception
					MsgBox("Произошла ошибка при обращении к базе данных" + Strings.Left(ex.ToString, 150))
					If LogEnabled Then
						Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
							LogWriter.WriteLine(TimeString + "  Произошла ошибка при обращении к базе данных" + Strings.Left(ex.ToString, 250))
						End Using
					End If
				End Try
				DGVDolg.DataSource = RDT_ListDB
				If DGVDolg.Rows.Count > 0 Then
					BttDgvDolg.Enabled = True
					BttDgvDolg.ForeColor = Color.Maroon
					' Debts come last in the order. If all six grids are empty, no tab is clicked
					' and the class layout set at the top of the handler remains.
					If DGVKlass.Rows.Count = 0 And DGVPrepod.Rows.Count = 0 And DGVUchenik.Rows.Count = 0 And DGVSpisano.Rows.Count = 0 And DGVObmen.Rows.Count = 0 Then
						BttDgvDolg.PerformClick()
					End If
				Else
					BttDgvDolg.Enabled = False
					BttDgvDolg.ForeColor = Color.Gray
				End If
				ProcViewDGVDolgi() '///оформление
				'/===


				'//Обложка выбранного учебника
				Dim PicPath As String = FlPthCover + Replace(DGVUchbnkSelect.CurrentRow.Cells(7).Value.ToString, "*", "") + ".jpg"
				' Stored in the shared ImgZoomCvr even when the file is missing, so it can name a
				' file that does not exist.
				ImgZoomCvr = PicPath
				' The previous image is kept and disposed only after the PictureBox holds its
				' replacement, so the box never shows a disposed image.
				Dim OldImg As Image = PicBoxCOVERmin.Image
				If Not System.IO.File.Exists(PicPath) Then
					' A missing cover shows the _noimg.png placeholder from the same folder.
					PicBoxCOVERmin.Image = Image.FromFile(FlPthCover + "_noimg.png")
				ElseIf System.IO.File.Exists(PicPath) Then
					' Image.FromStream needs its stream for the image's whole life. Copying into a
					' new Bitmap lets the stream, and with it the file, close at End Using while
					' the copy stays usable.
					Using fs As New System.IO.FileStream(PicPath, IO.FileMode.Open, IO.FileAccess.Read)
						Using StreamImg As Image = Image.FromStream(fs)
							PicBoxCOVERmin.Image = New Bitmap(StreamImg)
						End Using
					End Using
				Else
					PicBoxCOVERmin.Image = Image.FromFile(FlPthCover + "_noimg.png")
				End If
				If OldImg IsNot Nothing Then OldImg.Dispose()
				'/===
			End If
		End If
	End Sub

	''' <summary>
	''' Opens the class issue form only when an academic year value exists and SchoolBook has at
	''' least one row. Otherwise it shows the matching instruction and stays on this form.
	''' </summary>
	Private Sub BttAbnmtKlss_Click(sender As System.Object, e As System.EventArgs) Handles BttAbnmtKlss.Click
		If UchGodVal = "" Then '/// Проверяем сформирован ли учебный год
			MsgBox("УЧЕБНЫЙ ГОД НЕ СФОРМИРОВАН!" + vbNewLine +
				   "Воспользуйтесь:" + vbNewLine +
				   "Меню 'КЛАССЫ' >> Сформировать классы на год" + vbNewLine +
				   "и сформируйте классы на учебный год.", vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
			If LogEnabled Then
				Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
					LogWriter.WriteLine(TimeString + "  Учебный год не сформирован. Выдавать некуда.")
				End Using
			End If
		Else '/// Проверяем наличие учебников в базе
			Dim CmndUchebnikChk As New OleDbCommand("SELECT [id] FROM [SchoolBook]", LclConStr)
			Dim DA_UchebnikChk As New OleDbDataAdapter(CmndUchebnikChk)
			Dim DT_UchebnikChk As New DataTable
			' This Fill sits outside any Try, so a database error here comes out of the click
			' handler as an exception rather than as a message box.
			DA_UchebnikChk.Fill(DT_UchebnikChk)
			If DT_UchebnikChk.Rows.Count = 0 Then
				MsgBox("Таблица с данными об учебниках пуста." + vbNewLine +
					   "Воспользуйтесь:" + vbNewLine +
					   "Меню УЧЕБНИКИ >> СОЗДАТЬ КАРТОЧКУ УЧЕБНИКА" + vbNewLine +
					   "и введите данные об имеющихся в библиотеке учебниках.", vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
				If LogEnabled Then
					Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
						LogWriter.WriteLine(TimeString + "  Таблица с данными об учебниках пуста. Выдавать нечего.")
					End Using
				End If
			Else
				If LogEnabled Then
					Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
						LogWriter.WriteLine(TimeString + "  Переход к форме выдачи учебников.")
					End Using
				End If
				' The replacement form is shown with FormGeneral as owner and activated before
				' this one closes. No flag of this form is set here, so FormClosed settles
				' FormGeneral's state from the shared flags alone.
				FormBooksGranted.Show(FormGeneral)
				FormBooksGranted.Activate()
				Me.Close()
			End If
		End If
	End Sub

	''' <summary>
	''' Same emptiness check as the class button but without the academic-year test. It opens the
	''' pupil subscription form.
	''' </summary>
	Private Sub BttAbnmtUchnk_Click(sender As System.Object, e As System.EventArgs) Handles BttAbnmtUchnk.Click
		Dim CmndUchebnikChk As New OleDbCommand("SELECT [id] FROM [SchoolBook]", LclConStr)
		Dim DA_UchebnikChk As New OleDbDataAdapter(CmndUchebnikChk)
		Dim DT_UchebnikChk As New DataTable
		DA_UchebnikChk.Fill(DT_UchebnikChk)
		If DT_UchebnikChk.Rows.Count = 0 Then
			MsgBox("Таблица с данными об учебниках пуста." + vbNewLine +
				   "Воспользуйтесь:" + vbNewLine +
				   "Меню УЧЕБНИКИ >> СОЗДАТЬ КАРТОЧКУ УЧЕБНИКА" + vbNewLine +
				   "и введите данные об имеющихся в библиотеке учебниках.", vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
			If LogEnabled Then
				Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
					LogWriter.WriteLine(TimeString + "  Таблица с данными об учебниках пуста. Выдавать нечего.")
				End Using
			End If
		Else
			If LogEnabled Then
				Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
					LogWriter.WriteLine(TimeString + "  Переход к форме выдачи учебников ученикам.")
				End Using
			End If
			FormAbnmntUchn.Show(FormGeneral)
			FormAbnmntUchn.Activate()
			Me.Close()
		End If
	End Sub

	''' <summary>
	''' Same pattern for the teacher subscription form: it needs at least one SchoolBook row and
	''' sets no flag before closing.
	''' </summary>
	Private Sub BttAbnmtPrepd_Click(sender As System.Object, e As System.EventArgs) Handles BttAbnmtPrepd.Click
		Dim CmndUchebnikChk As New OleDbCommand("SELECT [id] FROM [SchoolBook]", LclConStr)
		Dim DA_UchebnikChk As New OleDbDataAdapter(CmndUchebnikChk)
		Dim DT_UchebnikChk As New DataTable
		DA_UchebnikChk.Fill(DT_UchebnikChk)
		If DT_UchebnikChk.Rows.Count = 0 Then
			MsgBox("Таблица с данными об учебниках пуста." + vbNewLine +
				   "Воспользуйтесь:" + vbNewLine +
				   "Меню УЧЕБНИКИ >> СОЗДАТЬ КАРТОЧКУ УЧЕБНИКА" + vbNewLine +
				   "и введите данные об имеющихся в библиотеке учебниках.", vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
			If LogEnabled Then
				Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
					LogWriter.WriteLine(TimeString + "  Таблица с данными об учебниках пуста. Выдавать нечего.")
				End Using
			End If
		Else
			If LogEnabled Then
				Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
					LogWriter.WriteLine(TimeString + "  Переход к форме выдачи учебников учителям.")
				End Using
			End If
			FormAbnmntPrep.Show(FormGeneral)
			FormAbnmntPrep.Activate()
			Me.Close()
		End If
	End Sub

	Private Sub DGVKlass_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVKlass.MouseEnter
		' Focusing the grid under the pointer sends keyboard and wheel input to it without a
		' click. The handlers below do the same for the other grids.
		DGVKlass.Focus()
	End Sub

	Private Sub DGVPrepod_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVPrepod.MouseEnter
		DGVPrepod.Focus()
	End Sub

	Private Sub DGVUchenik_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVUchenik.MouseEnter
		DGVUchenik.Focus()
	End Sub

	Private Sub DGVSpisano_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVSpisano.MouseEnter
		DGVSpisano.Focus()
	End Sub

	Private Sub DGVObmen_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVObmen.MouseEnter
		DGVObmen.Focus()
	End Sub

	Private Sub DGVUchbnkSelect_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVUchbnkSelect.MouseEnter
		DGVUchbnkSelect.Focus()
	End Sub

	Private Sub BttExit_Click(sender As System.Object, e As System.EventArgs) Handles BttExit.Click
		Me.Close()
	End Sub

	Private Sub BttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClose.Click
		Me.Close()
	End Sub

	''' <summary>
	''' Toggles between maximized and normal layouts using MinMax, which decides the branch and is
	''' flipped at the end of each one.
	''' </summary>
	Private Sub BttWinState_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttWinState.Click
		If MinMax = False Then
			Me.WindowState = FormWindowState.Maximized
			' Fill stretches columns over the wider window, replacing the fixed widths, and the
			' purchase column 9 is shown.
			DGVUchbnkSelect.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
			DGVKlass.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
			DGVPrepod.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
			DGVUchenik.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
			DGVSpisano.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
			DGVObmen.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
			DGVDolg.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
			DGVUchbnkSelect.Columns(9).Visible = True
			MinMax = True
		ElseIf MinMax = True Then
			Me.WindowState = FormWindowState.Normal
			' Restoring turns auto-size off and reapplies fixed widths only for the top and class
			' grids. ProcViewTopDGV also hides column 9 again.
			DGVUchbnkSelect.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
			DGVKlass.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
			DGVPrepod.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
			DGVUchenik.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
			DGVSpisano.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
			DGVObmen.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
			DGVDolg.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
			DGVUchbnkSelect.Columns(9).Visible = False
			ProcViewTopDGV()
			ProcViewDGVKlass()
			MinMax = False
		End If
	End Sub

	Private Sub BttClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttClose.MouseEnter
		PanBttClose.BringToFront()
	End Sub

	Private Sub BttWinState_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttWinState.MouseEnter
		PanBttWinState.BringToFront()
		BttWinState.Text = "| |"
	End Sub

	Private Sub BttWinState_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttWinState.MouseLeave
		BttWinState.Text = "//"
	End Sub

	Private Sub BttNotifSet_Click(sender As System.Object, e As System.EventArgs) Handles BttNotifSet.Click
		' ModeReminderEdit is a shared flag set before FormPreference opens. PrefOpen makes
		' FormClosed keep FormGeneral disabled instead of enabling it again.
		ModeReminderEdit = True
		FormGeneral.Enabled = False
		PrefOpen = True
		FormPreference.Show(FormGeneral)
		Me.Close()
	End Sub

	''' <summary>
	''' The tab strip hangs 100 px left of DGVKlass, with one button every 24 px. The selected tab
	''' sits at X and the rest are indented 5 px, so the chosen one sticks out. Example: DGVKlass at
	''' (300, 200) puts this button at (200, 200), the teacher button at (205, 224), and so on down
	''' to the debt button at (205, 320).
	''' </summary>
	Private Sub BttDgvKlassy_Click(sender As System.Object, e As System.EventArgs) Handles BttDgvKlassy.Click
		Dim X As Integer = DGVKlass.Location.X - 100
		Dim Y As Integer = DGVKlass.Location.Y
		BttDgvKlassy.Location = New Point(X, Y)
		BttDgvPrepd.Location = New Point(X + 5, Y + 24)
		BttDgvUchnk.Location = New Point(X + 5, Y + 24 + 24)
		BttDgvSpisano.Location = New Point(X + 5, Y + 24 + 24 + 24)
		BttDgvObmen.Location = New Point(X + 5, Y + 24 + 24 + 24 + 24)
		BttDgvDolg.Location = New Point(X + 5, Y + 24 + 24 + 24 + 24 + 24)
		DGVKlass.BringToFront()
	End Sub

	''' <summary>
	''' Same layout, with the teacher tab at X and the rest indented. Every tab handler measures
	''' from DGVKlass, so the strip stays in one place whichever grid is in front.
	''' </summary>
	Private Sub BttDgvPrepd_Click(sender As System.Object, e As System.EventArgs) Handles BttDgvPrepd.Click
		Dim X As Integer = DGVKlass.Location.X - 100
		Dim Y As Integer = DGVKlass.Location.Y
		BttDgvKlassy.Location = New Point(X + 5, Y)
		BttDgvPrepd.Location = New Point(X, Y + 24)
		BttDgvUchnk.Location = New Point(X + 5, Y + 24 + 24)
		BttDgvSpisano.Location = New Point(X + 5, Y + 24 + 24 + 24)
		BttDgvObmen.Location = New Point(X + 5, Y + 24 + 24 + 24 + 24)
		BttDgvDolg.Location = New Point(X + 5, Y + 24 + 24 + 24 + 24 + 24)
		' Raising the chosen grid in the z-order is what switches the visible tab. The other five
		' handlers follow this pattern for their own grid.
		DGVPrepod.BringToFront()
	End Sub

	Private Sub BttDgvUchnk_Click(sender As System.Object, e As System.EventArgs) Handles BttDgvUchnk.Click
		Dim X As Integer = DGVKlass.Location.X - 100
		Dim Y As Integer = DGVKlass.Location.Y
		BttDgvKlassy.Location = New Point(X + 5, Y)
		BttDgvPrepd.Location = New Point(X + 5, Y + 24)
		BttDgvUchnk.Location = New Point(X, Y + 24 + 24)
		BttDgvSpisano.Location = New Point(X + 5, Y + 24 + 24 + 24)
		BttDgvObmen.Location = New Point(X + 5, Y + 24 + 24 + 24 + 24)
		BttDgvDolg.Location = New Point(X + 5, Y + 24 + 24 + 24 + 24 + 24)
		DGVUchenik.BringToFront()
	End Sub

	Private Sub BttDgvSpisano_Click(sender As System.Object, e As System.EventArgs) Handles BttDgvSpisano.Click
		Dim X As Integer = DGVKlass.Location.X - 100
		Dim Y As Integer = DGVKlass.Location.Y
		BttDgvKlassy.Location = New Point(X + 5, Y)
		BttDgvPrepd.Location = New Point(X + 5, Y + 24)
		BttDgvUchnk.Location = New Point(X + 5, Y + 24 + 24)
		BttDgvSpisano.Location = New Point(X, Y + 24 + 24 + 24)
		BttDgvObmen.Location = New Point(X + 5, Y + 24 + 24 + 24 + 24)
		BttDgvDolg.Location = New Point(X + 5, Y + 24 + 24 + 24 + 24 + 24)
		DGVSpisano.BringToFront()
	End Sub

	Private Sub BttDgvObmen_Click(sender As System.Object, e As System.EventArgs) Handles BttDgvObmen.Click
		Dim X As Integer = DGVKlass.Location.X - 100
		Dim Y As Integer = DGVKlass.Location.Y
		BttDgvKlassy.Location = New Point(X + 5, Y)
		BttDgvPrepd.Location = New Point(X + 5, Y + 24)
		BttDgvUchnk.Location = New Point(X + 5, Y + 24 + 24)
		BttDgvSpisano.Location = New Point(X + 5, Y + 24 + 24 + 24)
		BttDgvObmen.Location = New Point(X, Y + 24 + 24 + 24 + 24)
		BttDgvDolg.Location = New Point(X + 5, Y + 24 + 24 + 24 + 24 + 24)
		DGVObmen.BringToFront()
	End Sub

	Private Sub BttDgvDolg_Click(sender As System.Object, e As System.EventArgs) Handles BttDgvDolg.Click
		Dim X As Integer = DGVKlass.Location.X - 100
		Dim Y As Integer = DGVKlass.Location.Y
		BttDgvKlassy.Location = New Point(X + 5, Y)
		BttDgvPrepd.Location = New Point(X + 5, Y + 24)
		BttDgvUchnk.Location = New Point(X + 5, Y + 24 + 24)
		BttDgvSpisano.Location = New Point(X + 5, Y + 24 + 24 + 24)
		BttDgvObmen.Location = New Point(X + 5, Y + 24 + 24 + 24 + 24)
		BttDgvDolg.Location = New Point(X, Y + 24 + 24 + 24 + 24 + 24)
		DGVDolg.BringToFront()
	End Sub

	Private Sub PicBoxCOVERmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicBoxCOVERmin.Click
		If LogEnabled Then
			Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
				LogWriter.WriteLine(TimeString + "  Переход к форме увеличенной обложки.")
			End Using
		End If

		' The zoom window is shown without an owner. Disabling this form blocks input to it while
		' that window is up.
		FormIMGZoom.Show()
		FormIMGZoom.Activate()
		Me.Enabled = False
	End Sub

	Private Sub DGVUchbnkSelect_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVUchbnkSelect.CellContentClick
	End Sub

	''' <summary>
	''' Fills the shared print form from the selected batch. It is skipped when another form already
	''' holds the print module or when the book list is empty.
	''' </summary>
	Private Sub BttPrint_Click(sender As System.Object, e As System.EventArgs) Handles BttPrint.Click
		If FormXPrintOpen Then
			MsgBox("Модуль печати уже вызван с другой формы." + vbNewLine +
						"Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.",
										vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
		Else
			If DGVUchbnkSelect.Rows.Count = 0 Then
				MsgBox("Сводная таблица учебников пуста.", vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
			Else
				' Sets the shared FormBooksCardPrint flag and disables this form before the print
				' form is filled.
				FormBooksCardPrint = True
				Me.Enabled = False
				PaperAlbum = False
				' Show creates and loads the print form. It is hidden while its labels and grid
				' are filled and made visible at the end, so only the finished layout appears.
				FormX_Print.Show()
				FormX_Print.Visible = False
				FormX_Print.LblFormHeader.Text = "Состояние партии учебника: хранение, выдача, списание."
				' The running header uses title, class and author from the current row, today's
				' date, and the first cell of the first row of DT_InfoOu.
				FormX_Print.TxBoxColontitul.Text = DGVUchbnkSelect.CurrentRow.Cells(1).Value &
									",   для " & DGVUchbnkSelect.CurrentRow.Cells(2).Value & " кл.,   " &
									DGVUchbnkSelect.CurrentRow.Cells(3).Value & vbNewLine &
								   "Состояние на " & Date.Today & ".   Библиотека  " & DT_InfoOu(0)(0) '///вывод значения, сохраненного в настройках, из DataTable

				' The summary block reads the purchase value (cell 9), total (4), issued (5) and
				' in stock (6). Cell 9 is read even while that column is hidden.
				FormX_Print.LblBlock3.Text = "---------------------------------------------------------------------------------------------------------------" & vbNewLine &
											 "Приобретен " & DGVUchbnkSelect.CurrentRow.Cells(9).Value & " в количестве " & DGVUchbnkSelect.CurrentRow.Cells(4).Value & " шт. " &
											 "Выдано в ОУ: " & DGVUchbnkSelect.CurrentRow.Cells(5).Value & " шт. " &
											 "На складе: " & DGVUchbnkSelect.CurrentRow.Cells(6).Value & " шт." & vbNewLine &
											 "---------------------------------------------------------------------------------------------------------------"

				FormX_Print.LblBlock4.Text = "Место нахождения всех экземпляров (списания, классы, абонемент)"
				If DGVSpisano.Rows.Count > 0 Then
					Dim SpsnTxt As String = ""
					For I = 0 To DGVSpisano.Rows.Count - 1
						' One line per write-off row. The reason is cut to 45 characters and
						' "...»" is always appended. Example: two rows give two lines, each ending
						' in a line break.
						SpsnTxt = SpsnTxt & "Списано " & DGVSpisano.Rows(I).Cells(0).Value & "г.  " & DGVSpisano.Rows(I).Cells(2).Value & " шт." &
												  " по причине «" & Strings.Left(DGVSpisano.Rows(I).Cells(3).Value, 45) & "...»" & vbNewLine
					Next
					FormX_Print.LblBlock5.Text = SpsnTxt
				Else
					FormX_Print.LblBlock5.Text = "Ни один экземпляр данного учебника еше не списан..."
				End If

				If DGVObmen.Rows.Count > 0 Then
					Dim ExprtTxt As String = "Обменный фонд:" + vbNewLine
					For I = 0 To DGVObmen.Rows.Count - 1
						ExprtTxt = ExprtTxt & DGVObmen.Rows(I).Cells(0).Value & "  " & DGVObmen.Rows(I).Cells(1).Value & " шт. до  " &
												  DGVObmen.Rows(I).Cells(2).Value & "г." & vbNewLine
					Next
					FormX_Print.LblBlock6.Text = ExprtTxt
				Else
					FormX_Print.LblBlock6.Text = "Ни один экземпляр данного учебника не передавался в обменный фонд..."
				End If

				' Clearing DataSource leaves the grid unbound, so columns and rows can be added by
				' hand.
				FormX_Print.DGV_Print.DataSource = Nothing
				' Columns.Add receives the index as the column name and a placeholder header. The
				' headers are replaced in the formatting block below.
				FormX_Print.DGV_Print.Columns.Add(0, "fio")
				FormX_Print.DGV_Print.Columns.Add(1, "klass")
				FormX_Print.DGV_Print.Columns.Add(2, "kbnt")
				FormX_Print.DGV_Print.Columns.Add(3, "kolvo")
				FormX_Print.DGV_Print.Columns.Add(4, "data")

				If DGVKlass.RowCount > 0 Then
					For A = 0 To DGVKlass.RowCount - 1
						' Class rows put the teacher's name after the "Клс.: " prefix. Teacher and
						' pupil rows fill the column they lack with "- - -", so every row has five
						' cells.
						FormX_Print.DGV_Print.Rows.Add("Клс.: " & DGVKlass.Rows(A).Cells(0).Value, _
							DGVKlass.Rows(A).Cells(1).Value, _
							DGVKlass.Rows(A).Cells(2).Value, _
							DGVKlass.Rows(A).Cells(3).Value, _
							Replace(DGVKlass.Rows(A).Cells(4).Value, "0-00-00", ""))
					Next
				Else
					' An empty section still adds one placeholder row, so the printed table always
					' shows all three sections.
					FormX_Print.DGV_Print.Rows.Add("Учебник не выдавался в классы...", "- - -", "- - -", "- - -", "- - -")
				End If

				If DGVPrepod.RowCount > 0 Then
					For B = 0 To DGVPrepod.RowCount - 1
						FormX_Print.DGV_Print.Rows.Add("Прп.: " & DGVPrepod.Rows(B).Cells(1).Value, _
							"- - -", _
							DGVPrepod.Rows(B).Cells(2).Value, _
							DGVPrepod.Rows(B).Cells(3).Value, _
							Replace(DGVPrepod.Rows(B).Cells(4).Value, "0-00-00", ""))
					Next
				Else
					FormX_Print.DGV_Print.Rows.Add("Учебник не выдавался преподавателям...", "- - -", "- - -", "- - -", "- - -")
				End If

				If DGVUchenik.RowCount > 0 Then
					For C = 0 To DGVUchenik.RowCount - 1
						FormX_Print.DGV_Print.Rows.Add("Учн.: " & DGVUchenik.Rows(C).Cells(1).Value, _
						   DGVUchenik.Rows(C).Cells(2).Value, _
						   "- - -", _
						   DGVUchenik.Rows(C).Cells(3).Value, _
						   Replace(DGVUchenik.Rows(C).Cells(4).Value, "0-00-00", ""))
					Next
				Else
					FormX_Print.DGV_Print.Rows.Add("Учебник не выдавался обучающимся...", "- - -", "- - -", "- - -", "- - -")
				End If
				' ReDim with upper bound 4 gives five slots, one per print column, and discards
				' any earlier contents.
				ReDim FmtPrepare(4)

				'//Оформление
				FormX_Print.DGV_Print.ColumnHeadersHeight = 35
				FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
				FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

				FormX_Print.DGV_Print.Columns(0).Width = 380
				FormX_Print.DGV_Print.Columns(0).HeaderText = "Ф.И.О."
				FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
				' Column 0 gets 1 and the other columns 2, each in the same step as its alignment:
				' TopLeft for 1, TopCenter for 2.
				FmtPrepare(0) = 1
				FormX_Print.DGV_Print.Columns(1).Width = 80
				FormX_Print.DGV_Print.Columns(1).HeaderText = "Класс"
				FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
				FmtPrepare(1) = 2
				FormX_Print.DGV_Print.Columns(2).Width = 80
				FormX_Print.DGV_Print.Columns(2).HeaderText = "Кабнт"
				FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
				FmtPrepare(2) = 2
				FormX_Print.DGV_Print.Columns(3).Width = 80
				FormX_Print.DGV_Print.Columns(3).HeaderText = "Колво"
				FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
				FmtPrepare(3) = 2
				FormX_Print.DGV_Print.Columns(4).Width = 80
				FormX_Print.DGV_Print.Columns(4).HeaderText = "Дата"
				FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
				FmtPrepare(4) = 2
				'//Оформление

				For T = 0 To FmtPrepare.Count - 1
					' The five codes go into ListBoxColsIndex in column order, one item per print
					' column.
					FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(T))
				Next
				FormX_Print.Visible = True
				FormX_Print.Activate()
			End If
		End If
	End Sub
End Class
