' Handles the form's class-filter and display controls: picking the 12th-grade or all-classes
' panel, toggling the query filters, and maximizing or restoring the window. The 12th-grade
' handler builds a WHERE clause from the shared fragments WhereKlass, WherePlus, WhereObmen,
' WhereOlded and WhereSpisn and the column list RequestSpisn. It reads SchoolBook joined with FPU
' over LclConStr, rewrites the Tr_12 table over TmpConStr, and binds the result to DGV_Klass12.
' The filter checkboxes only rewrite those fragments or ReqType, then re-run the reading through
' BttDataNewReading. The window button and the Resize handler share the MinMax flag to switch
' between a stretched layout and a fixed one.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports unvell.ReoGrid
Imports unvell.ReoGrid.IO

Partial Public Class FormOtchtObespech
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Переключатель на панели "Класс для отчета" - 12-й класс выбран.
	''' </summary>
	Private Sub RBttKlassSelect12_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelect12.CheckedChanged
		' Nothing happens at all unless the 12th-grade flag holds exactly this text, so not even
		' the wait picture is shown.
		If Kl12YesNo <> "Klass12ExistsYes" Then Exit Sub
		PicBoxWite.Visible = True
		Call Application.DoEvents()
		' CheckedChanged also fires on the button that loses the check, and in that case only the
		' wait picture is hidden.
		If RBttKlassSelect12.Checked Then
			BttSelectedKlass.Enabled = False
			BttAddBookSelected.Enabled = False
			BttSelectedClear.Enabled = False
			GrBoxKlass12.Enabled = True
			GrBoxKlass12.Visible = True
			GrBoxKlass00.Enabled = False
			GrBoxKlass00.Visible = False
			GrBoxKlass01.Enabled = False
			GrBoxKlass01.Visible = False
			GrBoxKlass02.Enabled = False
			GrBoxKlass02.Visible = False
			GrBoxKlass03.Enabled = False
			GrBoxKlass03.Visible = False
			GrBoxKlass04.Enabled = False
			GrBoxKlass04.Visible = False
			GrBoxKlass05.Enabled = False
			GrBoxKlass05.Visible = False
			GrBoxKlass06.Enabled = False
			GrBoxKlass06.Visible = False
			GrBoxKlass07.Enabled = False
			GrBoxKlass07.Visible = False
			GrBoxKlass08.Enabled = False
			GrBoxKlass08.Visible = False
			GrBoxKlass09.Enabled = False
			GrBoxKlass09.Visible = False
			GrBoxKlass10.Enabled = False
			GrBoxKlass10.Visible = False
			GrBoxKlass11.Enabled = False
			GrBoxKlass11.Visible = False
			GrBoxKlassAll.Enabled = False
			GrBoxKlassAll.Visible = False
			' Index 12 picks this parallel; the all-classes handler uses 13.
			vParallelObespechSelect = 12
			LblParallelUchKolvoValue.Text = ParallelUchKolvo(12)
			Call Application.DoEvents()
			' WherePlus is emptied before ProcWherePlus sees it, so no fragment from an earlier
			' run is carried over.
			WherePlus = ""
			ProcWherePlus(WherePlus)
			' When the flag is off, 11th-grade and '10-11' textbooks also count toward the
			' 12th-grade parallel.
			If Books12Only = True Then
				WhereKlass = "([FPU].[klass]='12')"
			Else
				WhereKlass = "([FPU].[klass]='12' Or [FPU].[klass]='11' Or [FPU].[klass]='10-11')"
			End If
			' Every later fragment starts with " And ", so they can only be appended after this
			' class condition.
			WhereKlass = WhereKlass + WherePlus
			' ReqType 0 copies each SchoolBook row as it is, and 1 merges equal books. Any other
			' value skips both branches.
			Select Case ReqType
				Case 0
					' Tr_12 is emptied first so a new run never adds onto the rows of the last
					' one.
					Dim oLdbCmnd_DELETE = New OleDbCommand("DELETE * FROM [Tr_12]", TmpConStr)
					TmpConStr.Open()
					oLdbCmnd_DELETE.ExecuteNonQuery()
					TmpConStr.Close()
					Call Application.DoEvents()
					' The result columns are, in order: id, title, autor, klass, kolvo, grantobm,
					' spisano, predmetid. The indexes used below depend on this order, and both
					' forms of RequestSpisn keep it.
					Dim OleDbCommand_SB = New OleDbCommand("SELECT " & RequestSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn, LclConStr)
					Dim OleDbDaAdap_SB = New OleDbDataAdapter(OleDbCommand_SB)
					Dim OleDbDaTable_SB = New DataTable
					OleDbDaAdap_SB.Fill(OleDbDaTable_SB)
					' Leaving here skips the line that disables BttDataNewReading. Tr_12 is
					' already emptied, so the grid is cleared.
					If OleDbDaTable_SB.Rows.Count = 0 Then
						DGV_Klass12.DataSource = Nothing
						PicBoxWite.Visible = False
						Call MsgBox("Нет учебников на параллели 12-х классов." + vbNewLine + "Обеспеченность параллели - 0%.", vbInformation, "Школьная БИБЛИОТЕКА")
						Exit Sub
					End If
					For ixtt00 = 0 To OleDbDaTable_SB.Rows.Count - 1
						' Columns 1 to 7 are copied one row at a time, with grantobm stored as
						' obmnexp. The SchoolBook id in column 0 is not kept.
						Dim oLdbCmnd_tt00 = New OleDbCommand("INSERT INTO [Tr_12] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmet]) VALUES (?,?,?,?,?,?,?)", TmpConStr)
						oLdbCmnd_tt00.Parameters.AddWithValue("@title", OleDbDaTable_SB(ixtt00).Item(1))
						oLdbCmnd_tt00.Parameters.AddWithValue("@autor", OleDbDaTable_SB(ixtt00).Item(2))
						oLdbCmnd_tt00.Parameters.AddWithValue("@klass", OleDbDaTable_SB(ixtt00).Item(3))
						oLdbCmnd_tt00.Parameters.AddWithValue("@kolvo", OleDbDaTable_SB(ixtt00).Item(4))
						oLdbCmnd_tt00.Parameters.AddWithValue("@obmnexp", OleDbDaTable_SB(ixtt00).Item(5))
						oLdbCmnd_tt00.Parameters.AddWithValue("@spisano", OleDbDaTable_SB(ixtt00).Item(6))
						oLdbCmnd_tt00.Parameters.AddWithValue("@predmet", OleDbDaTable_SB(ixtt00).Item(7))
						' The connection is opened and closed around each insert, so every row is
						' its own round trip.
						TmpConStr.Open()
						oLdbCmnd_tt00.ExecuteNonQuery()
						TmpConStr.Close()
					Next
					Call Application.DoEvents()
					Dim oLdbCmnd_SELECT_TR_12 = New OleDbCommand("SELECT * FROM [Tr_12]", TmpConStr)
					Dim oLdbDaAdap_SELECT_TR_12 = New OleDbDataAdapter(oLdbCmnd_SELECT_TR_12)
					Dim oLdbDaTabl_SELECT_TR_12 = New DataTable
					oLdbDaAdap_SELECT_TR_12.Fill(oLdbDaTabl_SELECT_TR_12)
					Call Application.DoEvents()
					' The grid shows the Tr_12 rows as read back, not the query result itself.
					DGV_Klass12.DataSource = oLdbDaTabl_SELECT_TR_12
					DGV_Klass12.ColumnHeadersHeight = 35
					DGV_Klass12.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
					DGV_Klass12.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("", 10)
					DGV_Klass12.Columns(1).HeaderText = "Наименование"
					DGV_Klass12.Columns(2).HeaderText = "Автор(ы)"
					DGV_Klass12.Columns(4).HeaderText = "Колво"
					' Only columns 1, 2 and 4 stay visible: title, authors and count. The indexes
					' follow the column order of Tr_12.
					DGV_Klass12.Columns(0).Visible = False
					DGV_Klass12.Columns(3).Visible = False
					DGV_Klass12.Columns(5).Visible = False
					DGV_Klass12.Columns(6).Visible = False
					DGV_Klass12.Columns(7).Visible = False
					DGV_Klass12.Columns(1).Width = 300
					DGV_Klass12.Columns(2).Width = 300
					DGV_Klass12.Columns(4).Width = 100
				Case 1
					Dim oLdbCmnd_DELETE = New OleDbCommand("DELETE * FROM [Tr_12]", TmpConStr)
					TmpConStr.Open()
					oLdbCmnd_DELETE.ExecuteNonQuery()
					TmpConStr.Close()
					Call Application.DoEvents()
					Dim OleDbCommand_SB = New OleDbCommand("SELECT " & RequestSpisn & "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE " & WhereKlass & WhereObmen & WhereOlded & WhereSpisn, LclConStr)
					Dim OleDbDaAdap_SB = New OleDbDataAdapter(OleDbCommand_SB)
					Dim OleDbDaTable_SB = New DataTable
					OleDbDaAdap_SB.Fill(OleDbDaTable_SB)
					Call Application.DoEvents()
					If OleDbDaTable_SB.Rows.Count = 0 Then
						DGV_Klass12.DataSource = Nothing
						PicBoxWite.Visible = False
						Call MsgBox("Нет учебников на параллели 12-х классов." + vbNewLine + "Обеспеченность параллели - 0%.", vbInformation, "Школьная БИБЛИОТЕКА")
						Exit Sub
					End If
					' Every array is sized to the row count. Parallel slot i holds the fields of
					' result row i.
					Dim vArr_Title(OleDbDaTable_SB.Rows.Count - 1) As String
					Dim vArr_Klass(OleDbDaTable_SB.Rows.Count - 1) As String
					Dim vArr_Autor(OleDbDaTable_SB.Rows.Count - 1) As String
					Dim vArr_Kolvo(OleDbDaTable_SB.Rows.Count - 1) As Integer
					Dim vArr_FpuId(OleDbDaTable_SB.Rows.Count - 1) As Integer
					Dim vArr_PredmetId(OleDbDaTable_SB.Rows.Count - 1) As Integer
					Dim vArrCnt As Integer = 0
					Dim vArr_Rows(OleDbDaTable_SB.Rows.Count - 1) As DataRow
					For Ixt = 0 To OleDbDaTable_SB.Rows.Count - 1
						vArrCnt = vArrCnt + 1
						vArr_FpuId(Ixt) = CInt(OleDbDaTable_SB(Ixt).Item(0))
						vArr_Title(Ixt) = CStr(OleDbDaTable_SB(Ixt).Item(1))
						vArr_Autor(Ixt) = CStr(OleDbDaTable_SB(Ixt).Item(2))
						vArr_Klass(Ixt) = CStr(OleDbDaTable_SB(Ixt).Item(3))
						vArr_Kolvo(Ixt) = CInt(OleDbDaTable_SB(Ixt).Item(4))
						' predmetid is assigned without CInt, so the array's Integer type does the
						' conversion.
						vArr_PredmetId(Ixt) = OleDbDaTable_SB(Ixt).Item(7)
					Next
					Dim Kolvo As Integer
					Dim OldArg As String
					Dim NewArg As String
					Dim STitle As String
					Dim SKlass As String
					Dim SAutor As String
					Dim PredmetId As Integer
					' Rows that share title, class and author are merged into one Tr_12 row with
					' their counts added. Example: A/12/X with 5, A/12/X with 3 and B/12/Y with 2
					' give two rows, A with 8 and B with 2.
					For IxtKolvo = 0 To vArrCnt - 1
						' An empty title marks a row already folded into an earlier one, and such
						' a row is passed over. A row whose title is empty in the data is passed
						' over too.
						If vArr_Title(IxtKolvo) <> "" Then
							Kolvo = CInt(OleDbDaTable_SB(IxtKolvo).Item(4))
							OldArg = vArr_Title(IxtKolvo) + vArr_Klass(IxtKolvo) + vArr_Autor(IxtKolvo)
							STitle = vArr_Title(IxtKolvo)
							SKlass = vArr_Klass(IxtKolvo)
							SAutor = vArr_Autor(IxtKolvo)
							PredmetId = vArr_PredmetId(IxtKolvo)
							' Only later rows are scanned. Each match is counted once and then
							' blanked so the outer loop skips it.
							For IxtKolvPlus = IxtKolvo + 1 To vArrCnt - 1
								NewArg = vArr_Title(IxtKolvPlus) + vArr_Klass(IxtKolvPlus) + vArr_Autor(IxtKolvPlus)
								If OldArg = NewArg Then
									Kolvo = Kolvo + vArr_Kolvo(IxtKolvPlus)
									vArr_Title(IxtKolvPlus) = ""
								End If
							Next
							' Merged rows store 0 for obmnexp and spisano, because those per-copy
							' values are not summed.
							Dim oLdbCmnd_UPD_TR12 = New OleDbCommand("INSERT INTO [Tr_12] ([title],[autor],[klass],[kolvo],[obmnexp],[spisano],[predmet]) VALUES (?,?,?,?,0,0,?)", TmpConStr)
							oLdbCmnd_UPD_TR12.Parameters.AddWithValue("@title", STitle)
							oLdbCmnd_UPD_TR12.Parameters.AddWithValue("@autor", SAutor)
							oLdbCmnd_UPD_TR12.Parameters.AddWithValue("@klass", SKlass)
							oLdbCmnd_UPD_TR12.Parameters.AddWithValue("@kolvo", Kolvo)
							oLdbCmnd_UPD_TR12.Parameters.AddWithValue("@predmet", PredmetId)
							TmpConStr.Open()
							oLdbCmnd_UPD_TR12.ExecuteNonQuery()
							TmpConStr.Close()
							Call Application.DoEvents()
						End If
					Next
					Dim oLdbCmnd_SELECT_TR_12 = New OleDbCommand("SELECT * FROM [Tr_12]", TmpConStr)
					Dim oLdbDaAdap_SELECT_TR_12 = New OleDbDataAdapter(oLdbCmnd_SELECT_TR_12)
					Dim oLdbDaTabl_SELECT_TR_12 = New DataTable
					oLdbDaAdap_SELECT_TR_12.Fill(oLdbDaTabl_SELECT_TR_12)
					Call Application.DoEvents()
					DGV_Klass12.DataSource = oLdbDaTabl_SELECT_TR_12
					DGV_Klass12.ColumnHeadersHeight = 35
					DGV_Klass12.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
					DGV_Klass12.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("", 10)
					DGV_Klass12.Columns(1).HeaderText = "Наименование"
					DGV_Klass12.Columns(2).HeaderText = "Автор(ы)"
					DGV_Klass12.Columns(4).HeaderText = "Колво"
					DGV_Klass12.Columns(0).Visible = False
					DGV_Klass12.Columns(3).Visible = False
					DGV_Klass12.Columns(5).Visible = False
					DGV_Klass12.Columns(6).Visible = False
					DGV_Klass12.Columns(7).Visible = False
					DGV_Klass12.Columns(1).Width = 300
					DGV_Klass12.Columns(2).Width = 300
					DGV_Klass12.Columns(4).Width = 100
			End Select
			' Sorting by title only runs after a branch has bound the grid. Both empty-result
			' paths exit before this line.
			DGV_Klass12.Sort(DGV_Klass12.Columns(1), ListSortDirection.Ascending)
			' The reload button stays disabled until a filter checkbox enables it again.
			BttDataNewReading.Enabled = False
		End If
		PicBoxWite.Visible = False
		Call Application.DoEvents()
	End Sub

	Private Sub RadioButtonKlassSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKlassSelectAll.CheckedChanged
		BttAddBookSelected.Enabled = False
		' The select and clear buttons are enabled when the list already has items or when
		' vModeSelect is one of these four values. This check runs on both check and uncheck.
		If LVwParallelAll.Items.Count > 0 Or vModeSelect = 42 Or vModeSelect = 63 Or vModeSelect = 65 Or vModeSelect = 86 Then
			BttSelectedKlass.Enabled = True
			BttSelectedClear.Enabled = True
		Else
			BttSelectedKlass.Enabled = False
			BttSelectedClear.Enabled = False
		End If
		If RBttKlassSelectAll.Checked Then
			GrBoxKlassAll.Enabled = True
			GrBoxKlassAll.Visible = True
			GrBoxKlass00.Enabled = False
			GrBoxKlass00.Visible = False
			GrBoxKlass01.Enabled = False
			GrBoxKlass01.Visible = False
			GrBoxKlass02.Enabled = False
			GrBoxKlass02.Visible = False
			GrBoxKlass03.Enabled = False
			GrBoxKlass03.Visible = False
			GrBoxKlass04.Enabled = False
			GrBoxKlass04.Visible = False
			GrBoxKlass05.Enabled = False
			GrBoxKlass05.Visible = False
			GrBoxKlass06.Enabled = False
			GrBoxKlass06.Visible = False
			GrBoxKlass07.Enabled = False
			GrBoxKlass07.Visible = False
			GrBoxKlass08.Enabled = False
			GrBoxKlass08.Visible = False
			GrBoxKlass09.Enabled = False
			GrBoxKlass09.Visible = False
			GrBoxKlass10.Enabled = False
			GrBoxKlass10.Visible = False
			GrBoxKlass11.Enabled = False
			GrBoxKlass11.Visible = False
			GrBoxKlass12.Enabled = False
			GrBoxKlass12.Visible = False
			' 13 stands for all classes together, one past the last single parallel.
			vParallelObespechSelect = 13
			LblParallelUchKolvoValue.Text = ParallelUchKolvo(13)
			Call Application.DoEvents()
		End If
	End Sub

	Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
		Me.Close()
	End Sub

	Private Sub BttClose_MouseEnter(sender As Object, e As EventArgs) Handles BttClose.MouseEnter
		PanBttClose.BringToFront()
	End Sub

	Private Sub BttWinState_Click(sender As Object, e As EventArgs) Handles BttWinState.Click
		' MinMax records whether this button last maximized the window.
		If MinMax = False Then
			' The panel width is taken before and after maximizing, so its growth can be shared
			' out among the class panels.
			Dim Sz01 = PanKlassesSelect.Size.Width
			' Resize is raised during this assignment while MinMax is still False, so that handler
			' leaves the layout alone.
			Me.WindowState = FormWindowState.Maximized
			MinMax = True
			Dim Sz02 = PanKlassesSelect.Size.Width
			' Panel n moves right by n twelfths of the growth. Panel 00 stays put. Example: a
			' width going from 1000 to 1600 gives 50, so panel 12 moves 600. Assigning the Double
			' quotient to an Integer rounds it.
			Dim SzMexk As Integer = (Sz02 - Sz01) / 12
			PanChkKlasses01.Left = PanChkKlasses01.Left + SzMexk * 1
			PanChkKlasses02.Left = PanChkKlasses02.Left + SzMexk * 2
			PanChkKlasses03.Left = PanChkKlasses03.Left + SzMexk * 3
			PanChkKlasses04.Left = PanChkKlasses04.Left + SzMexk * 4
			PanChkKlasses05.Left = PanChkKlasses05.Left + SzMexk * 5
			PanChkKlasses06.Left = PanChkKlasses06.Left + SzMexk * 6
			PanChkKlasses07.Left = PanChkKlasses07.Left + SzMexk * 7
			PanChkKlasses08.Left = PanChkKlasses08.Left + SzMexk * 8
			PanChkKlasses09.Left = PanChkKlasses09.Left + SzMexk * 9
			PanChkKlasses10.Left = PanChkKlasses10.Left + SzMexk * 10
			PanChkKlasses11.Left = PanChkKlasses11.Left + SzMexk * 11
			PanChkKlasses12.Left = PanChkKlasses12.Left + SzMexk * 12
			' Two boxes across leave three 30-pixel gaps, hence minus 90, halved. Example: 1600
			' gives 755 each, and box 02 starts at 30+755+30 = 815.
			ChkBoxSelectMode01.Size = New Size((Sz02 - 90) / 2, 150)
			ChkBoxSelectMode02.Size = New Size((Sz02 - 90) / 2, 150)
			ChkBoxSelectMode02.Left = 30 + ChkBoxSelectMode01.Size.Width + 30
			' Three boxes across leave four 30-pixel gaps, hence minus 120, divided by three.
			ChkBoxSelectMode21.Size = New Size((Sz02 - 120) / 3, 150)
			ChkBoxSelectMode22.Size = New Size((Sz02 - 120) / 3, 150)
			ChkBoxSelectMode22.Left = 30 + ChkBoxSelectMode21.Size.Width + 30
			ChkBoxSelectMode23.Size = New Size((Sz02 - 120) / 3, 150)
			ChkBoxSelectMode23.Left = 30 + ChkBoxSelectMode21.Size.Width + 30 + ChkBoxSelectMode22.Size.Width + 30
			' The picture overlays sit one pixel inside the left edge of their checkbox so they
			' move with it.
			PicBoxLock22.Left = ChkBoxSelectMode22.Left + 1
			PicBoxLock23.Left = ChkBoxSelectMode23.Left + 1
			PicBoxNoSelect22.Left = ChkBoxSelectMode22.Left + 1
			PicBoxNoSelect23.Left = ChkBoxSelectMode23.Left + 1
			PicBoxNoSelectMove22.Left = ChkBoxSelectMode22.Left + 1
			PicBoxNoSelectMove23.Left = ChkBoxSelectMode23.Left + 1
			PicBoxSelect22.Left = ChkBoxSelectMode22.Left + 1
			PicBoxSelect23.Left = ChkBoxSelectMode23.Left + 1
		Else
			' Restoring raises Resize while MinMax is still True, so that handler puts back the
			' fixed layout. It also clears MinMax, as the next line does.
			Me.WindowState = FormWindowState.Normal
			MinMax = False
		End If
	End Sub

	Private Sub BttWinState_MouseEnter(sender As Object, e As EventArgs) Handles BttWinState.MouseEnter
		PanBttWinState.BringToFront()
		BttWinState.Text = "| |"
	End Sub

	Private Sub BttWinState_MouseLeave(sender As Object, e As EventArgs) Handles BttWinState.MouseLeave
		BttWinState.Text = "//"
	End Sub

	Private Sub FormOtchtObespech_Resize(sender As Object, e As EventArgs) Handles Me.Resize
		' Any resize while MinMax is True resets every control to the fixed normal-size positions.
		' These are panels 80 pixels apart from 25, at top 280, and checkboxes at fixed widths.
		If MinMax = True Then
			PanChkKlasses00.Left = 25
			PanChkKlasses00.Top = 280
			PanChkKlasses01.Left = 105
			PanChkKlasses01.Top = 280
			PanChkKlasses02.Left = 185
			PanChkKlasses02.Top = 280
			PanChkKlasses03.Left = 265
			PanChkKlasses03.Top = 280
			PanChkKlasses04.Left = 345
			PanChkKlasses04.Top = 280
			PanChkKlasses05.Left = 425
			PanChkKlasses05.Top = 280
			PanChkKlasses06.Left = 505
			PanChkKlasses06.Top = 280
			PanChkKlasses07.Left = 585
			PanChkKlasses07.Top = 280
			PanChkKlasses08.Left = 665
			PanChkKlasses08.Top = 280
			PanChkKlasses09.Left = 745
			PanChkKlasses09.Top = 280
			PanChkKlasses10.Left = 825
			PanChkKlasses10.Top = 280
			PanChkKlasses11.Left = 905
			PanChkKlasses11.Top = 280
			PanChkKlasses12.Left = 985
			PanChkKlasses12.Top = 280
			ChkBoxSelectMode02.Left = 550
			ChkBoxSelectMode01.Size = New Size(500, 150)
			ChkBoxSelectMode02.Size = New Size(500, 150)
			ChkBoxSelectMode21.Size = New Size(325, 150)
			ChkBoxSelectMode22.Size = New Size(330, 150)
			ChkBoxSelectMode23.Size = New Size(325, 150)
			ChkBoxSelectMode21.Left = 30
			ChkBoxSelectMode22.Left = 375
			ChkBoxSelectMode23.Left = 725
			PicBoxLock21.Left = ChkBoxSelectMode21.Left + 1
			PicBoxLock22.Left = ChkBoxSelectMode22.Left + 1
			PicBoxLock23.Left = ChkBoxSelectMode23.Left + 1
			PicBoxNoSelect22.Left = ChkBoxSelectMode22.Left + 1
			PicBoxNoSelect23.Left = ChkBoxSelectMode23.Left + 1
			PicBoxNoSelectMove22.Left = ChkBoxSelectMode22.Left + 1
			PicBoxNoSelectMove23.Left = ChkBoxSelectMode23.Left + 1
			PicBoxSelect22.Left = ChkBoxSelectMode22.Left + 1
			PicBoxSelect23.Left = ChkBoxSelectMode23.Left + 1
			' Clearing the flag means the next window-button click maximizes again.
			MinMax = False
		End If
	End Sub

	Private Sub ChkBoxReqType_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBoxReqType.CheckedChanged
		If ChkBoxReqType.Checked Then
			ReqType = 1
		ElseIf ChkBoxReqType.Checked = False Then
			ReqType = 0
		End If
		' PerformClick raises Click only on an enabled button, so the button is enabled first. The
		' 12th-grade handler disables it again after a successful read.
		BttDataNewReading.Enabled = True
		BttDataNewReading.PerformClick()
	End Sub

	Private Sub ChkBoxObmen_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBoxObmen.CheckedChanged
		If ChkBoxObmen.Checked Then
			ReqObmen = True
			' Checked includes exchange books by dropping the filter. Unchecked keeps only rows
			' where obmen is FALSE.
			WhereObmen = ""
		Else
			ReqObmen = False
			WhereObmen = " And ([SchoolBook].[obmen]=FALSE)"
		End If
		BttDataNewReading.Enabled = True
		BttDataNewReading.PerformClick()
	End Sub

	Private Sub ChkBoxOlded_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBoxOlded.CheckedChanged
		If ChkBoxOlded.Checked Then
			' Keeps books whose purchase date plus actual years of 365 days is still after today.
			' For example, actual 5 keeps a book for 1825 days after kuplen.
			WhereOlded = " And (([SchoolBook].[kuplen]+[SchoolBook].[actual]*365)>Date())"
		Else
			WhereOlded = ""
		End If
		BttDataNewReading.Enabled = True
		BttDataNewReading.PerformClick()
	End Sub

	Private Sub ChkBoxSpisannye_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBoxSpisannye.CheckedChanged
		If ChkBoxSpisannye.Checked Then
			' Checked reports kolvo minus spisano under the name kolvo and drops rows with nothing
			' left. For example, 30 with 10 written off gives 20, and 30 with 30 is excluded. The
			' trailing space is needed because "FROM" is appended straight after this string.
			RequestSpisn = "[SchoolBook].[id],[FPU].[title],[FPU].[autor],[FPU].[klass],[SchoolBook].[kolvo]-[SchoolBook].[spisano] as [kolvo],[SchoolBook].[grantobm],[SchoolBook].[spisano],[FPU].[predmetid] "
			WhereSpisn = " And ([SchoolBook].[kolvo]-[SchoolBook].[spisano])>0"
		Else
			' Unchecked keeps the raw kolvo in the same column position, so index 4 still means
			' the count.
			RequestSpisn = "[SchoolBook].[id],[FPU].[title],[FPU].[autor],[FPU].[klass],[SchoolBook].[kolvo],[SchoolBook].[grantobm],[SchoolBook].[spisano],[FPU].[predmetid] "
			WhereSpisn = ""
		End If
		BttDataNewReading.Enabled = True
		BttDataNewReading.PerformClick()
	End Sub

End Class
