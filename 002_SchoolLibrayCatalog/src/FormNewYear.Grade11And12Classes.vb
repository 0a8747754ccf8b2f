' Keeps the grade 11 and grade 12 class rows in step with the radio buttons that pick how many
' parallel classes to set up. The grade 11 buttons offer five to ten classes and the grade 12
' button offers one. Each handler first disables BttListLoad. Then, only for the button that
' became checked, it stores the count in Class11 or Class12, enables the label and combo box row
' of every class up to that count, disables the rows above it and empties their student-count and
' teacher combo boxes. Every grade 11 handler sets the enabled state of all ten rows, so which
' rows are enabled depends only on the last checked button.
Option Strict Off
Option Explicit On

Partial Public Class FormNewYear
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Handles the five-class choice for grade 11.
	''' </summary>
	Private Sub RBtt11s05_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt11s05.CheckedChanged
		
		' This runs before the Checked test, so the load button is switched off on both sides of a
		' change, including when this button loses its check to another count.
		BttListLoad.Enabled = False
		
		' CheckedChanged also fires on the button losing its check. This guard keeps that call
		' from redoing the layout, so the newly checked button's handler alone decides which rows
		' are live.
		If RBtt11s05.Checked = True Then
			' Class11 holds the number of grade 11 rows in use. Here it is 5, so rows 01 to 05 are
			' live and 06 to 10 are not.
			Class11 = 5
			
			' Every grade 11 handler in this file enables rows 01 to 05, because the smallest
			' count offered here is five.
			LblKlassNum11s01.Enabled = True
			LblLiter11s01.Enabled = True
			LblUchnKlv11s01.Enabled = True
			CmBxUchnKlv11s01.Enabled = True
			LblPrepod11s01.Enabled = True
			CmBxPrepod11s01.Enabled = True
			
			LblKlassNum11s02.Enabled = True
			LblLiter11s02.Enabled = True
			LblUchnKlv11s02.Enabled = True
			CmBxUchnKlv11s02.Enabled = True
			LblPrepod11s02.Enabled = True
			CmBxPrepod11s02.Enabled = True
			
			LblKlassNum11s03.Enabled = True
			LblLiter11s03.Enabled = True
			LblUchnKlv11s03.Enabled = True
			CmBxUchnKlv11s03.Enabled = True
			LblPrepod11s03.Enabled = True
			CmBxPrepod11s03.Enabled = True
			
			LblKlassNum11s04.Enabled = True
			LblLiter11s04.Enabled = True
			LblUchnKlv11s04.Enabled = True
			CmBxUchnKlv11s04.Enabled = True
			LblPrepod11s04.Enabled = True
			CmBxPrepod11s04.Enabled = True
			
			LblKlassNum11s05.Enabled = True
			LblLiter11s05.Enabled = True
			LblUchnKlv11s05.Enabled = True
			CmBxUchnKlv11s05.Enabled = True
			LblPrepod11s05.Enabled = True
			CmBxPrepod11s05.Enabled = True
			
			
			' Rows above the chosen count are disabled. Each row is a number label, a letter
			' label, a student-count label and combo box, and a teacher label and combo box.
			LblKlassNum11s06.Enabled = False
			LblLiter11s06.Enabled = False
			LblUchnKlv11s06.Enabled = False
			CmBxUchnKlv11s06.Enabled = False
			LblPrepod11s06.Enabled = False
			CmBxPrepod11s06.Enabled = False
			
			LblKlassNum11s07.Enabled = False
			LblLiter11s07.Enabled = False
			LblUchnKlv11s07.Enabled = False
			CmBxUchnKlv11s07.Enabled = False
			LblPrepod11s07.Enabled = False
			CmBxPrepod11s07.Enabled = False
			
			LblKlassNum11s08.Enabled = False
			LblLiter11s08.Enabled = False
			LblUchnKlv11s08.Enabled = False
			CmBxUchnKlv11s08.Enabled = False
			LblPrepod11s08.Enabled = False
			CmBxPrepod11s08.Enabled = False
			
			LblKlassNum11s09.Enabled = False
			LblLiter11s09.Enabled = False
			LblUchnKlv11s09.Enabled = False
			CmBxUchnKlv11s09.Enabled = False
			LblPrepod11s09.Enabled = False
			CmBxPrepod11s09.Enabled = False
			
			LblKlassNum11s10.Enabled = False
			LblLiter11s10.Enabled = False
			LblUchnKlv11s10.Enabled = False
			CmBxUchnKlv11s10.Enabled = False
			LblPrepod11s10.Enabled = False
			CmBxPrepod11s10.Enabled = False
			
			' The manual letter boxes follow the same cut-off only while LitersLine is False. When
			' it is True they keep whatever enabled state they already had, whatever count is
			' chosen.
			If VariablesKit.LitersLine = False Then '«лита€ нумераци€ классов
				TxtBxLitMnl11s01.Enabled = True
				TxtBxLitMnl11s02.Enabled = True
				TxtBxLitMnl11s03.Enabled = True
				TxtBxLitMnl11s04.Enabled = True
				TxtBxLitMnl11s05.Enabled = True
				TxtBxLitMnl11s06.Enabled = False
				TxtBxLitMnl11s07.Enabled = False
				TxtBxLitMnl11s08.Enabled = False
				TxtBxLitMnl11s09.Enabled = False
				TxtBxLitMnl11s10.Enabled = False
			End If '«лита€ нумераци€ классов
			
			'очищаем и деактуализируем не нужные списки и пол€
			CmBxUchnKlv11s06.Text = ""
			CmBxUchnKlv11s07.Text = ""
			CmBxUchnKlv11s08.Text = ""
			CmBxUchnKlv11s09.Text = ""
			CmBxUchnKlv11s10.Text = ""
			' Option Strict Off lets the string "-1" convert implicitly to the Integer -1, which
			' clears the selection. Under Option Strict On these assignments would not compile.
			CmBxUchnKlv11s06.SelectedIndex = "-1"
			CmBxUchnKlv11s07.SelectedIndex = "-1"
			CmBxUchnKlv11s08.SelectedIndex = "-1"
			CmBxUchnKlv11s09.SelectedIndex = "-1"
			CmBxUchnKlv11s10.SelectedIndex = "-1"
			
			
			' Teacher choices for the dropped rows are emptied the same way. Live rows are never
			' cleared, so going from nine classes down to five wipes rows 06 to 09 while rows 01
			' to 05 keep their entries.
			CmBxPrepod11s06.Text = ""
			CmBxPrepod11s07.Text = ""
			CmBxPrepod11s08.Text = ""
			CmBxPrepod11s09.Text = ""
			CmBxPrepod11s10.Text = ""
			CmBxPrepod11s06.SelectedIndex = "-1"
			CmBxPrepod11s07.SelectedIndex = "-1"
			CmBxPrepod11s08.SelectedIndex = "-1"
			CmBxPrepod11s09.SelectedIndex = "-1"
			CmBxPrepod11s10.SelectedIndex = "-1"
		End If
	End Sub
	
	''' <summary>
	''' Handles the six-class choice. It matches the five-class handler with one more row: rows 01
	''' to 06 are enabled, and rows 07 to 10 are disabled and emptied.
	''' </summary>
	Private Sub RBtt11s06_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt11s06.CheckedChanged
		
		BttListLoad.Enabled = False
		
		If RBtt11s06.Checked = True Then
			' Worked case: after switching from 5 to 6, Class11 becomes 6. Row 06 comes back
			' enabled but empty, because the five-class handler had cleared its combo boxes.
			Class11 = 6
			
			LblKlassNum11s01.Enabled = True
			LblLiter11s01.Enabled = True
			LblUchnKlv11s01.Enabled = True
			CmBxUchnKlv11s01.Enabled = True
			LblPrepod11s01.Enabled = True
			CmBxPrepod11s01.Enabled = True
			
			LblKlassNum11s02.Enabled = True
			LblLiter11s02.Enabled = True
			LblUchnKlv11s02.Enabled = True
			CmBxUchnKlv11s02.Enabled = True
			LblPrepod11s02.Enabled = True
			CmBxPrepod11s02.Enabled = True
			
			LblKlassNum11s03.Enabled = True
			LblLiter11s03.Enabled = True
			LblUchnKlv11s03.Enabled = True
			CmBxUchnKlv11s03.Enabled = True
			LblPrepod11s03.Enabled = True
			CmBxPrepod11s03.Enabled = True
			
			LblKlassNum11s04.Enabled = True
			LblLiter11s04.Enabled = True
			LblUchnKlv11s04.Enabled = True
			CmBxUchnKlv11s04.Enabled = True
			LblPrepod11s04.Enabled = True
			CmBxPrepod11s04.Enabled = True
			
			LblKlassNum11s05.Enabled = True
			LblLiter11s05.Enabled = True
			LblUchnKlv11s05.Enabled = True
			CmBxUchnKlv11s05.Enabled = True
			LblPrepod11s05.Enabled = True
			CmBxPrepod11s05.Enabled = True
			
			' Row 06 is the only row whose state differs from the five-class layout.
			LblKlassNum11s06.Enabled = True
			LblLiter11s06.Enabled = True
			LblUchnKlv11s06.Enabled = True
			CmBxUchnKlv11s06.Enabled = True
			LblPrepod11s06.Enabled = True
			CmBxPrepod11s06.Enabled = True
			
			' Rows 07 to 10 stay off. Their order here mirrors the enable block, one six-control
			' group per row.
			LblKlassNum11s07.Enabled = False
			LblLiter11s07.Enabled = False
			LblUchnKlv11s07.Enabled = False
			CmBxUchnKlv11s07.Enabled = False
			LblPrepod11s07.Enabled = False
			CmBxPrepod11s07.Enabled = False
			
			LblKlassNum11s08.Enabled = False
			LblLiter11s08.Enabled = False
			LblUchnKlv11s08.Enabled = False
			CmBxUchnKlv11s08.Enabled = False
			LblPrepod11s08.Enabled = False
			CmBxPrepod11s08.Enabled = False
			
			LblKlassNum11s09.Enabled = False
			LblLiter11s09.Enabled = False
			LblUchnKlv11s09.Enabled = False
			CmBxUchnKlv11s09.Enabled = False
			LblPrepod11s09.Enabled = False
			CmBxPrepod11s09.Enabled = False
			
			LblKlassNum11s10.Enabled = False
			LblLiter11s10.Enabled = False
			LblUchnKlv11s10.Enabled = False
			CmBxUchnKlv11s10.Enabled = False
			LblPrepod11s10.Enabled = False
			CmBxPrepod11s10.Enabled = False
			
			' With letters entered by hand, box 06 joins boxes 01 to 05 and boxes 07 to 10 stay
			' disabled. Only the enabled state changes here; any text in the disabled boxes is
			' kept.
			If VariablesKit.LitersLine = False Then '«лита€ нумераци€ классов
				TxtBxLitMnl11s01.Enabled = True
				TxtBxLitMnl11s02.Enabled = True
				TxtBxLitMnl11s03.Enabled = True
				TxtBxLitMnl11s04.Enabled = True
				TxtBxLitMnl11s05.Enabled = True
				TxtBxLitMnl11s06.Enabled = True
				TxtBxLitMnl11s07.Enabled = False
				TxtBxLitMnl11s08.Enabled = False
				TxtBxLitMnl11s09.Enabled = False
				TxtBxLitMnl11s10.Enabled = False
			End If '«лита€ нумераци€ классов
			
			'очищаем и деактуализируем не нужные списки и пол€
			CmBxUchnKlv11s07.Text = ""
			CmBxUchnKlv11s08.Text = ""
			CmBxUchnKlv11s09.Text = ""
			CmBxUchnKlv11s10.Text = ""
			CmBxUchnKlv11s07.SelectedIndex = "-1"
			CmBxUchnKlv11s08.SelectedIndex = "-1"
			CmBxUchnKlv11s09.SelectedIndex = "-1"
			CmBxUchnKlv11s10.SelectedIndex = "-1"
			
			' Teacher combos of rows 07 to 10 lose both their typed text and their selected item,
			' so a row left hidden carries no stale teacher.
			CmBxPrepod11s07.Text = ""
			CmBxPrepod11s08.Text = ""
			CmBxPrepod11s09.Text = ""
			CmBxPrepod11s10.Text = ""
			CmBxPrepod11s07.SelectedIndex = "-1"
			CmBxPrepod11s08.SelectedIndex = "-1"
			CmBxPrepod11s09.SelectedIndex = "-1"
			CmBxPrepod11s10.SelectedIndex = "-1"
		End If
	End Sub
	
	''' <summary>
	''' Handles the seven-class choice: rows 01 to 07 live, and rows 08 to 10 disabled and emptied.
	''' </summary>
	Private Sub RBtt11s07_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt11s07.CheckedChanged
		
		BttListLoad.Enabled = False
		
		If RBtt11s07.Checked = True Then
			' Worked case: checking this button after the nine-class one sets Class11 to 7. Rows
			' 08 and 09 lose their entries, and rows 01 to 07 keep theirs.
			Class11 = 7
			
			LblKlassNum11s01.Enabled = True
			LblLiter11s01.Enabled = True
			LblUchnKlv11s01.Enabled = True
			CmBxUchnKlv11s01.Enabled = True
			LblPrepod11s01.Enabled = True
			CmBxPrepod11s01.Enabled = True
			
			LblKlassNum11s02.Enabled = True
			LblLiter11s02.Enabled = True
			LblUchnKlv11s02.Enabled = True
			CmBxUchnKlv11s02.Enabled = True
			LblPrepod11s02.Enabled = True
			CmBxPrepod11s02.Enabled = True
			
			LblKlassNum11s03.Enabled = True
			LblLiter11s03.Enabled = True
			LblUchnKlv11s03.Enabled = True
			CmBxUchnKlv11s03.Enabled = True
			LblPrepod11s03.Enabled = True
			CmBxPrepod11s03.Enabled = True
			
			LblKlassNum11s04.Enabled = True
			LblLiter11s04.Enabled = True
			LblUchnKlv11s04.Enabled = True
			CmBxUchnKlv11s04.Enabled = True
			LblPrepod11s04.Enabled = True
			CmBxPrepod11s04.Enabled = True
			
			LblKlassNum11s05.Enabled = True
			LblLiter11s05.Enabled = True
			LblUchnKlv11s05.Enabled = True
			CmBxUchnKlv11s05.Enabled = True
			LblPrepod11s05.Enabled = True
			CmBxPrepod11s05.Enabled = True
			
			LblKlassNum11s06.Enabled = True
			LblLiter11s06.Enabled = True
			LblUchnKlv11s06.Enabled = True
			CmBxUchnKlv11s06.Enabled = True
			LblPrepod11s06.Enabled = True
			CmBxPrepod11s06.Enabled = True
			
			' Row 07 becomes editable here. If it is reached by going up from a smaller count, it
			' is blank, because it was cleared on the way down.
			LblKlassNum11s07.Enabled = True
			LblLiter11s07.Enabled = True
			LblUchnKlv11s07.Enabled = True
			CmBxUchnKlv11s07.Enabled = True
			LblPrepod11s07.Enabled = True
			CmBxPrepod11s07.Enabled = True
			
			' Rows 08 to 10 are disabled so they cannot be edited while the count is 7.
			LblKlassNum11s08.Enabled = False
			LblLiter11s08.Enabled = False
			LblUchnKlv11s08.Enabled = False
			CmBxUchnKlv11s08.Enabled = False
			LblPrepod11s08.Enabled = False
			CmBxPrepod11s08.Enabled = False
			
			LblKlassNum11s09.Enabled = False
			LblLiter11s09.Enabled = False
			LblUchnKlv11s09.Enabled = False
			CmBxUchnKlv11s09.Enabled = False
			LblPrepod11s09.Enabled = False
			CmBxPrepod11s09.Enabled = False
			
			LblKlassNum11s10.Enabled = False
			LblLiter11s10.Enabled = False
			LblUchnKlv11s10.Enabled = False
			CmBxUchnKlv11s10.Enabled = False
			LblPrepod11s10.Enabled = False
			CmBxPrepod11s10.Enabled = False
			
			' The manual letter boxes are enabled for 01 to 07 and disabled for 08 to 10, again
			' only when LitersLine is False.
			If VariablesKit.LitersLine = False Then '«лита€ нумераци€ классов
				TxtBxLitMnl11s01.Enabled = True
				TxtBxLitMnl11s02.Enabled = True
				TxtBxLitMnl11s03.Enabled = True
				TxtBxLitMnl11s04.Enabled = True
				TxtBxLitMnl11s05.Enabled = True
				TxtBxLitMnl11s06.Enabled = True
				TxtBxLitMnl11s07.Enabled = True
				TxtBxLitMnl11s08.Enabled = False
				TxtBxLitMnl11s09.Enabled = False
				TxtBxLitMnl11s10.Enabled = False
			End If '«лита€ нумераци€ классов
			
			'очищаем и деактуализируем не нужные списки и пол€
			CmBxUchnKlv11s08.Text = ""
			CmBxUchnKlv11s09.Text = ""
			CmBxUchnKlv11s10.Text = ""
			CmBxUchnKlv11s08.SelectedIndex = "-1"
			CmBxUchnKlv11s09.SelectedIndex = "-1"
			CmBxUchnKlv11s10.SelectedIndex = "-1"
			
			' The same reset is applied to the teacher combos of rows 08 to 10.
			CmBxPrepod11s08.Text = ""
			CmBxPrepod11s09.Text = ""
			CmBxPrepod11s10.Text = ""
			CmBxPrepod11s08.SelectedIndex = "-1"
			CmBxPrepod11s09.SelectedIndex = "-1"
			CmBxPrepod11s10.SelectedIndex = "-1"
		End If
	End Sub
	
	''' <summary>
	''' Handles the eight-class choice: rows 01 to 08 live, and rows 09 and 10 disabled and emptied.
	''' </summary>
	Private Sub RBtt11s08_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt11s08.CheckedChanged
		
		BttListLoad.Enabled = False
		
		If RBtt11s08.Checked = True Then
			' Class11 = 8. For example, moving from 10 down to 8 clears only rows 09 and 10.
			Class11 = 8
			
			LblKlassNum11s01.Enabled = True
			LblLiter11s01.Enabled = True
			LblUchnKlv11s01.Enabled = True
			CmBxUchnKlv11s01.Enabled = True
			LblPrepod11s01.Enabled = True
			CmBxPrepod11s01.Enabled = True
			
			LblKlassNum11s02.Enabled = True
			LblLiter11s02.Enabled = True
			LblUchnKlv11s02.Enabled = True
			CmBxUchnKlv11s02.Enabled = True
			LblPrepod11s02.Enabled = True
			CmBxPrepod11s02.Enabled = True
			
			LblKlassNum11s03.Enabled = True
			LblLiter11s03.Enabled = True
			LblUchnKlv11s03.Enabled = True
			CmBxUchnKlv11s03.Enabled = True
			LblPrepod11s03.Enabled = True
			CmBxPrepod11s03.Enabled = True
			
			LblKlassNum11s04.Enabled = True
			LblLiter11s04.Enabled = True
			LblUchnKlv11s04.Enabled = True
			CmBxUchnKlv11s04.Enabled = True
			LblPrepod11s04.Enabled = True
			CmBxPrepod11s04.Enabled = True
			
			LblKlassNum11s05.Enabled = True
			LblLiter11s05.Enabled = True
			LblUchnKlv11s05.Enabled = True
			CmBxUchnKlv11s05.Enabled = True
			LblPrepod11s05.Enabled = True
			CmBxPrepod11s05.Enabled = True
			
			LblKlassNum11s06.Enabled = True
			LblLiter11s06.Enabled = True
			LblUchnKlv11s06.Enabled = True
			CmBxUchnKlv11s06.Enabled = True
			LblPrepod11s06.Enabled = True
			CmBxPrepod11s06.Enabled = True
			
			LblKlassNum11s07.Enabled = True
			LblLiter11s07.Enabled = True
			LblUchnKlv11s07.Enabled = True
			CmBxUchnKlv11s07.Enabled = True
			LblPrepod11s07.Enabled = True
			CmBxPrepod11s07.Enabled = True
			
			' Row 08 is the only row whose state differs from the seven-class layout.
			LblKlassNum11s08.Enabled = True
			LblLiter11s08.Enabled = True
			LblUchnKlv11s08.Enabled = True
			CmBxUchnKlv11s08.Enabled = True
			LblPrepod11s08.Enabled = True
			CmBxPrepod11s08.Enabled = True
			
			' Only the last two rows remain disabled at this count.
			LblKlassNum11s09.Enabled = False
			LblLiter11s09.Enabled = False
			LblUchnKlv11s09.Enabled = False
			CmBxUchnKlv11s09.Enabled = False
			LblPrepod11s09.Enabled = False
			CmBxPrepod11s09.Enabled = False
			
			LblKlassNum11s10.Enabled = False
			LblLiter11s10.Enabled = False
			LblUchnKlv11s10.Enabled = False
			CmBxUchnKlv11s10.Enabled = False
			LblPrepod11s10.Enabled = False
			CmBxPrepod11s10.Enabled = False
			
			' In manual letter mode, boxes 01 to 08 are editable and boxes 09 and 10 are not.
			If VariablesKit.LitersLine = False Then '«лита€ нумераци€ классов
				TxtBxLitMnl11s01.Enabled = True
				TxtBxLitMnl11s02.Enabled = True
				TxtBxLitMnl11s03.Enabled = True
				TxtBxLitMnl11s04.Enabled = True
				TxtBxLitMnl11s05.Enabled = True
				TxtBxLitMnl11s06.Enabled = True
				TxtBxLitMnl11s07.Enabled = True
				TxtBxLitMnl11s08.Enabled = True
				TxtBxLitMnl11s09.Enabled = False
				TxtBxLitMnl11s10.Enabled = False
			End If '«лита€ нумераци€ классов
			
			'очищаем и деактуализируем не нужные списки и пол€
			CmBxUchnKlv11s09.Text = ""
			CmBxUchnKlv11s10.Text = ""
			CmBxUchnKlv11s09.SelectedIndex = "-1"
			CmBxUchnKlv11s10.SelectedIndex = "-1"
			
			' The teacher combos of rows 09 and 10 are cleared in the same way.
			CmBxPrepod11s09.Text = ""
			CmBxPrepod11s10.Text = ""
			CmBxPrepod11s09.SelectedIndex = "-1"
			CmBxPrepod11s10.SelectedIndex = "-1"
		End If
	End Sub
	
	''' <summary>
	''' Handles the nine-class choice: rows 01 to 09 live, and only row 10 disabled and emptied.
	''' </summary>
	Private Sub RBtt11s09_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt11s09.CheckedChanged
		
		BttListLoad.Enabled = False
		
		If RBtt11s09.Checked = True Then
			' Class11 = 9, one below the largest grade 11 count offered.
			Class11 = 9
			
			LblKlassNum11s01.Enabled = True
			LblLiter11s01.Enabled = True
			LblUchnKlv11s01.Enabled = True
			CmBxUchnKlv11s01.Enabled = True
			LblPrepod11s01.Enabled = True
			CmBxPrepod11s01.Enabled = True
			
			LblKlassNum11s02.Enabled = True
			LblLiter11s02.Enabled = True
			LblUchnKlv11s02.Enabled = True
			CmBxUchnKlv11s02.Enabled = True
			LblPrepod11s02.Enabled = True
			CmBxPrepod11s02.Enabled = True
			
			LblKlassNum11s03.Enabled = True
			LblLiter11s03.Enabled = True
			LblUchnKlv11s03.Enabled = True
			CmBxUchnKlv11s03.Enabled = True
			LblPrepod11s03.Enabled = True
			CmBxPrepod11s03.Enabled = True
			
			LblKlassNum11s04.Enabled = True
			LblLiter11s04.Enabled = True
			LblUchnKlv11s04.Enabled = True
			CmBxUchnKlv11s04.Enabled = True
			LblPrepod11s04.Enabled = True
			CmBxPrepod11s04.Enabled = True
			
			LblKlassNum11s05.Enabled = True
			LblLiter11s05.Enabled = True
			LblUchnKlv11s05.Enabled = True
			CmBxUchnKlv11s05.Enabled = True
			LblPrepod11s05.Enabled = True
			CmBxPrepod11s05.Enabled = True
			
			LblKlassNum11s06.Enabled = True
			LblLiter11s06.Enabled = True
			LblUchnKlv11s06.Enabled = True
			CmBxUchnKlv11s06.Enabled = True
			LblPrepod11s06.Enabled = True
			CmBxPrepod11s06.Enabled = True
			
			LblKlassNum11s07.Enabled = True
			LblLiter11s07.Enabled = True
			LblUchnKlv11s07.Enabled = True
			CmBxUchnKlv11s07.Enabled = True
			LblPrepod11s07.Enabled = True
			CmBxPrepod11s07.Enabled = True
			
			LblKlassNum11s08.Enabled = True
			LblLiter11s08.Enabled = True
			LblUchnKlv11s08.Enabled = True
			CmBxUchnKlv11s08.Enabled = True
			LblPrepod11s08.Enabled = True
			CmBxPrepod11s08.Enabled = True
			
			' Row 09 is the only row whose state differs from the eight-class layout.
			LblKlassNum11s09.Enabled = True
			LblLiter11s09.Enabled = True
			LblUchnKlv11s09.Enabled = True
			CmBxUchnKlv11s09.Enabled = True
			LblPrepod11s09.Enabled = True
			CmBxPrepod11s09.Enabled = True
			
			' Row 10 is the single row left disabled at this count.
			LblKlassNum11s10.Enabled = False
			LblLiter11s10.Enabled = False
			LblUchnKlv11s10.Enabled = False
			CmBxUchnKlv11s10.Enabled = False
			LblPrepod11s10.Enabled = False
			CmBxPrepod11s10.Enabled = False
			
			' In manual letter mode, every box except box 10 is enabled.
			If VariablesKit.LitersLine = False Then '«лита€ нумераци€ классов
				TxtBxLitMnl11s01.Enabled = True
				TxtBxLitMnl11s02.Enabled = True
				TxtBxLitMnl11s03.Enabled = True
				TxtBxLitMnl11s04.Enabled = True
				TxtBxLitMnl11s05.Enabled = True
				TxtBxLitMnl11s06.Enabled = True
				TxtBxLitMnl11s07.Enabled = True
				TxtBxLitMnl11s08.Enabled = True
				TxtBxLitMnl11s09.Enabled = True
				TxtBxLitMnl11s10.Enabled = False
			End If '«лита€ нумераци€ классов
			
			'очищаем и деактуализируем не нужные списки и пол€
			CmBxUchnKlv11s10.Text = ""
			CmBxUchnKlv11s10.SelectedIndex = "-1"
			
			CmBxPrepod11s10.Text = ""
			CmBxPrepod11s10.SelectedIndex = "-1"
		End If
	End Sub
	
	''' <summary>
	''' Handles the ten-class choice, the largest grade 11 count, which enables all ten rows.
	''' </summary>
	Private Sub RBtt11s10_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt11s10.CheckedChanged
		
		BttListLoad.Enabled = False
		
		If RBtt11s10.Checked = True Then
			' Class11 = 10 leaves no row above the count, so this handler has no clearing step and
			' no combo box is reset.
			Class11 = 10
			
			LblKlassNum11s01.Enabled = True
			LblLiter11s01.Enabled = True
			LblUchnKlv11s01.Enabled = True
			CmBxUchnKlv11s01.Enabled = True
			LblPrepod11s01.Enabled = True
			CmBxPrepod11s01.Enabled = True
			
			LblKlassNum11s02.Enabled = True
			LblLiter11s02.Enabled = True
			LblUchnKlv11s02.Enabled = True
			CmBxUchnKlv11s02.Enabled = True
			LblPrepod11s02.Enabled = True
			CmBxPrepod11s02.Enabled = True
			
			LblKlassNum11s03.Enabled = True
			LblLiter11s03.Enabled = True
			LblUchnKlv11s03.Enabled = True
			CmBxUchnKlv11s03.Enabled = True
			LblPrepod11s03.Enabled = True
			CmBxPrepod11s03.Enabled = True
			
			LblKlassNum11s04.Enabled = True
			LblLiter11s04.Enabled = True
			LblUchnKlv11s04.Enabled = True
			CmBxUchnKlv11s04.Enabled = True
			LblPrepod11s04.Enabled = True
			CmBxPrepod11s04.Enabled = True
			
			LblKlassNum11s05.Enabled = True
			LblLiter11s05.Enabled = True
			LblUchnKlv11s05.Enabled = True
			CmBxUchnKlv11s05.Enabled = True
			LblPrepod11s05.Enabled = True
			CmBxPrepod11s05.Enabled = True
			
			LblKlassNum11s06.Enabled = True
			LblLiter11s06.Enabled = True
			LblUchnKlv11s06.Enabled = True
			CmBxUchnKlv11s06.Enabled = True
			LblPrepod11s06.Enabled = True
			CmBxPrepod11s06.Enabled = True
			
			LblKlassNum11s07.Enabled = True
			LblLiter11s07.Enabled = True
			LblUchnKlv11s07.Enabled = True
			CmBxUchnKlv11s07.Enabled = True
			LblPrepod11s07.Enabled = True
			CmBxPrepod11s07.Enabled = True
			
			LblKlassNum11s08.Enabled = True
			LblLiter11s08.Enabled = True
			LblUchnKlv11s08.Enabled = True
			CmBxUchnKlv11s08.Enabled = True
			LblPrepod11s08.Enabled = True
			CmBxPrepod11s08.Enabled = True
			
			LblKlassNum11s09.Enabled = True
			LblLiter11s09.Enabled = True
			LblUchnKlv11s09.Enabled = True
			CmBxUchnKlv11s09.Enabled = True
			LblPrepod11s09.Enabled = True
			CmBxPrepod11s09.Enabled = True
			
			' Row 10 is switched on only by this handler. Every smaller count disables it.
			LblKlassNum11s10.Enabled = True
			LblLiter11s10.Enabled = True
			LblUchnKlv11s10.Enabled = True
			CmBxUchnKlv11s10.Enabled = True
			LblPrepod11s10.Enabled = True
			CmBxPrepod11s10.Enabled = True
			
			' In manual letter mode, all ten boxes are enabled.
			If VariablesKit.LitersLine = False Then '«лита€ нумераци€ классов
				TxtBxLitMnl11s01.Enabled = True
				TxtBxLitMnl11s02.Enabled = True
				TxtBxLitMnl11s03.Enabled = True
				TxtBxLitMnl11s04.Enabled = True
				TxtBxLitMnl11s05.Enabled = True
				TxtBxLitMnl11s06.Enabled = True
				TxtBxLitMnl11s07.Enabled = True
				TxtBxLitMnl11s08.Enabled = True
				TxtBxLitMnl11s09.Enabled = True
				TxtBxLitMnl11s10.Enabled = True
			End If '«лита€ нумераци€ классов
		End If
	End Sub
	
	''' <summary>
	''' Handles the one-class choice for grade 12, which has five rows rather than ten. It follows
	''' the same pattern but has no LitersLine block, so the grade 12 rows have no manual letter
	''' boxes to toggle here.
	''' </summary>
	Private Sub RBtt12s01_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt12s01.CheckedChanged
		
		' As in the grade 11 handlers, the load button is disabled whether this button gains or
		' loses its check.
		BttListLoad.Enabled = False
		
		' This guard limits the layout change to the moment the button becomes checked.
		If RBtt12s01.Checked = True Then
			' Class12 holds the grade 12 count, kept apart from Class11. Here it is 1, so only row
			' 01 of grade 12 is live.
			Class12 = 1
			
			' Row 01 is the only grade 12 row enabled at this count.
			LblKlassNum12s01.Enabled = True
			LblLiter12s01.Enabled = True
			LblUchnKlv12s01.Enabled = True
			CmBxUchnKlv12s01.Enabled = True
			LblPrepod12s01.Enabled = True
			CmBxPrepod12s01.Enabled = True
			
			' Rows 02 to 05 of grade 12 are disabled. For example, switching from a larger count
			' to this one leaves only row 01 editable.
			LblKlassNum12s02.Enabled = False
			LblLiter12s02.Enabled = False
			LblUchnKlv12s02.Enabled = False
			CmBxUchnKlv12s02.Enabled = False
			LblPrepod12s02.Enabled = False
			CmBxPrepod12s02.Enabled = False
			
			LblKlassNum12s03.Enabled = False
			LblLiter12s03.Enabled = False
			LblUchnKlv12s03.Enabled = False
			CmBxUchnKlv12s03.Enabled = False
			LblPrepod12s03.Enabled = False
			CmBxPrepod12s03.Enabled = False
			
			LblKlassNum12s04.Enabled = False
			LblLiter12s04.Enabled = False
			LblUchnKlv12s04.Enabled = False
			CmBxUchnKlv12s04.Enabled = False
			LblPrepod12s04.Enabled = False
			CmBxPrepod12s04.Enabled = False
			
			LblKlassNum12s05.Enabled = False
			LblLiter12s05.Enabled = False
			LblUchnKlv12s05.Enabled = False
			CmBxUchnKlv12s05.Enabled = False
			LblPrepod12s05.Enabled = False
			CmBxPrepod12s05.Enabled = False
			
			'очищаем и деактуализируем неиспользуемые пол€
			CmBxUchnKlv12s02.Text = ""
			CmBxUchnKlv12s03.Text = ""
			CmBxUchnKlv12s04.Text = ""
			CmBxUchnKlv12s05.Text = ""
			' The string "-1" is converted to an Integer because Option Strict is Off, and it
			' leaves no item selected.
			CmBxUchnKlv12s02.SelectedIndex = "-1"
			CmBxUchnKlv12s03.SelectedIndex = "-1"
			CmBxUchnKlv12s04.SelectedIndex = "-1"
			CmBxUchnKlv12s05.SelectedIndex = "-1"
			
			' Teacher combos of rows 02 to 05 are emptied the same way, so a disabled row holds no
			' teacher from an earlier, larger count.
			CmBxPrepod12s02.Text = ""
			CmBxPrepod12s03.Text = ""
			CmBxPrepod12s04.Text = ""
			CmBxPrepod12s05.Text = ""
			CmBxPrepod12s02.SelectedIndex = "-1"
			CmBxPrepod12s03.SelectedIndex = "-1"
			CmBxPrepod12s04.SelectedIndex = "-1"
			CmBxPrepod12s05.SelectedIndex = "-1"
		End If
	End Sub
End Class
