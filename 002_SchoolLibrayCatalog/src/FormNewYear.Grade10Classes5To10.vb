' Lets the user choose how many rows the tenth-grade block of the form uses, from five to ten, and
' reshapes that block to match. Six radio-button handlers share one pattern. Each turns
' BttListLoad off and stores the chosen count in Class10. It then enables the label and combo-box
' rows numbered 01 up to that count and disables the rows above it. When LitersLine is False it
' also opens the manual-letter text boxes for the same rows. Finally it empties the student-count
' and teacher combos of every row above the count, so disabled rows keep no stale choices.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient

Partial Public Class FormNewYear
  Inherits System.Windows.Forms.Form

#Region "Загрузка 10-класса"
  ''' <summary>
  ''' CheckedChanged fires both when this button becomes checked and when it loses its check to
  ''' another button in its group. The statement before the If therefore disables BttListLoad on
  ''' either change. Only the checked case goes on to rebuild the rows, and nothing in this handler
  ''' enables the load button again.
  ''' </summary>
  Private Sub RBtt10s05_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt10s05.CheckedChanged
    Me.BttListLoad.Enabled = False
    If RBtt10s05.Checked = True Then
      ' The count is recorded before any control is touched. With five, rows 01 to 05 end up open
      ' and rows 06 to 10 end up closed and emptied.
      Me.Class10 = 5
      ' A row is six controls: number label, letter label, student-count label and combo, teacher
      ' label and combo. They are always switched together, so a row is either wholly open or
      ' wholly closed.
      Me.LblKlassNum10s01.Enabled = True
      Me.LblLiter10s01.Enabled = True
      Me.LblUchnKlv10s01.Enabled = True
      Me.CmBxUchnKlv10s01.Enabled = True
      Me.LblPrepod10s01.Enabled = True
      Me.CmBxPrepod10s01.Enabled = True

      Me.LblKlassNum10s02.Enabled = True
      Me.LblLiter10s02.Enabled = True
      Me.LblUchnKlv10s02.Enabled = True
      Me.CmBxUchnKlv10s02.Enabled = True
      Me.LblPrepod10s02.Enabled = True
      Me.CmBxPrepod10s02.Enabled = True

      Me.LblKlassNum10s03.Enabled = True
      Me.LblLiter10s03.Enabled = True
      Me.LblUchnKlv10s03.Enabled = True
      Me.CmBxUchnKlv10s03.Enabled = True
      Me.LblPrepod10s03.Enabled = True
      Me.CmBxPrepod10s03.Enabled = True

      Me.LblKlassNum10s04.Enabled = True
      Me.LblLiter10s04.Enabled = True
      Me.LblUchnKlv10s04.Enabled = True
      Me.CmBxUchnKlv10s04.Enabled = True
      Me.LblPrepod10s04.Enabled = True
      Me.CmBxPrepod10s04.Enabled = True

      ' Row 05 is the last open row for this choice. The first five rows are enabled by every
      ' handler in this file, because the smallest count offered is five.
      Me.LblKlassNum10s05.Enabled = True
      Me.LblLiter10s05.Enabled = True
      Me.LblUchnKlv10s05.Enabled = True
      Me.CmBxUchnKlv10s05.Enabled = True
      Me.LblPrepod10s05.Enabled = True
      Me.CmBxPrepod10s05.Enabled = True

      ' Rows above the count are disabled, not hidden. They stay on screen but cannot be edited,
      ' and their combos are emptied further down.
      Me.LblKlassNum10s06.Enabled = False
      Me.LblLiter10s06.Enabled = False
      Me.LblUchnKlv10s06.Enabled = False
      Me.CmBxUchnKlv10s06.Enabled = False
      Me.LblPrepod10s06.Enabled = False
      Me.CmBxPrepod10s06.Enabled = False

      Me.LblKlassNum10s07.Enabled = False
      Me.LblLiter10s07.Enabled = False
      Me.LblUchnKlv10s07.Enabled = False
      Me.CmBxUchnKlv10s07.Enabled = False
      Me.LblPrepod10s07.Enabled = False
      Me.CmBxPrepod10s07.Enabled = False

      Me.LblKlassNum10s08.Enabled = False
      Me.LblLiter10s08.Enabled = False
      Me.LblUchnKlv10s08.Enabled = False
      Me.CmBxUchnKlv10s08.Enabled = False
      Me.LblPrepod10s08.Enabled = False
      Me.CmBxPrepod10s08.Enabled = False

      Me.LblKlassNum10s09.Enabled = False
      Me.LblLiter10s09.Enabled = False
      Me.LblUchnKlv10s09.Enabled = False
      Me.CmBxUchnKlv10s09.Enabled = False
      Me.LblPrepod10s09.Enabled = False
      Me.CmBxPrepod10s09.Enabled = False

      Me.LblKlassNum10s10.Enabled = False
      Me.LblLiter10s10.Enabled = False
      Me.LblUchnKlv10s10.Enabled = False
      Me.CmBxUchnKlv10s10.Enabled = False
      Me.LblPrepod10s10.Enabled = False
      Me.CmBxPrepod10s10.Enabled = False

      ' The manual-letter boxes follow the same 01..N split, but only when LitersLine is False.
      ' When it is True this block is skipped and the boxes keep whatever enabled state they had
      ' before.
      If LitersLine = False Then
        Me.TxtBxLitMnl10s01.Enabled = True
        Me.TxtBxLitMnl10s02.Enabled = True
        Me.TxtBxLitMnl10s03.Enabled = True
        Me.TxtBxLitMnl10s04.Enabled = True
        Me.TxtBxLitMnl10s05.Enabled = True

        Me.TxtBxLitMnl10s06.Enabled = False
        Me.TxtBxLitMnl10s07.Enabled = False
        Me.TxtBxLitMnl10s08.Enabled = False
        Me.TxtBxLitMnl10s09.Enabled = False
        Me.TxtBxLitMnl10s10.Enabled = False
      End If
      ' Only rows above the count are emptied, and open rows keep their entries. Dropping from
      ' eight to five, for example, wipes the combos of rows 06 to 10 and leaves rows 01 to 05 as
      ' they were.
      Me.CmBxUchnKlv10s06.Text = ""
      Me.CmBxUchnKlv10s07.Text = ""
      Me.CmBxUchnKlv10s08.Text = ""
      Me.CmBxUchnKlv10s09.Text = ""            'Делаем поля пустыми
      Me.CmBxUchnKlv10s10.Text = ""

      ' The string "-1" is converted implicitly to the Integer -1, which leaves the combo with no
      ' selected item. Text and SelectedIndex are both reset so that neither typed text nor a list
      ' selection survives in a closed row.
      Me.CmBxUchnKlv10s06.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxUchnKlv10s07.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxUchnKlv10s08.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxUchnKlv10s09.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxUchnKlv10s10.SelectedIndex = "-1" ' очищаем выделение

      ' Teacher combos of the closed rows are reset the same way as the student-count combos, text
      ' first and then the selection.
      Me.CmBxPrepod10s06.Text = ""
      Me.CmBxPrepod10s07.Text = ""
      Me.CmBxPrepod10s08.Text = ""
      Me.CmBxPrepod10s09.Text = ""            'Делаем поля пустыми
      Me.CmBxPrepod10s10.Text = ""

      Me.CmBxPrepod10s06.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxPrepod10s07.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxPrepod10s08.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxPrepod10s09.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxPrepod10s10.SelectedIndex = "-1" ' очищаем выделение

    End If
  End Sub


  ''' <summary>
  ''' Same pattern as the five-row handler with the boundary moved up by one: rows 01 to 06 open,
  ''' rows 07 to 10 closed and emptied.
  ''' </summary>
  Private Sub RBtt10s06_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt10s06.CheckedChanged
    Me.BttListLoad.Enabled = False
    If RBtt10s06.Checked = True Then
      ' Class10 becomes 6 only when this button ends up checked. The unchecking call that fires
      ' for the previous button leaves Class10 alone.
      Me.Class10 = 6
      Me.LblKlassNum10s01.Enabled = True
      Me.LblLiter10s01.Enabled = True
      Me.LblUchnKlv10s01.Enabled = True
      Me.CmBxUchnKlv10s01.Enabled = True
      Me.LblPrepod10s01.Enabled = True
      Me.CmBxPrepod10s01.Enabled = True

      Me.LblKlassNum10s02.Enabled = True
      Me.LblLiter10s02.Enabled = True
      Me.LblUchnKlv10s02.Enabled = True
      Me.CmBxUchnKlv10s02.Enabled = True
      Me.LblPrepod10s02.Enabled = True
      Me.CmBxPrepod10s02.Enabled = True

      Me.LblKlassNum10s03.Enabled = True
      Me.LblLiter10s03.Enabled = True
      Me.LblUchnKlv10s03.Enabled = True
      Me.CmBxUchnKlv10s03.Enabled = True
      Me.LblPrepod10s03.Enabled = True
      Me.CmBxPrepod10s03.Enabled = True

      Me.LblKlassNum10s04.Enabled = True
      Me.LblLiter10s04.Enabled = True
      Me.LblUchnKlv10s04.Enabled = True
      Me.CmBxUchnKlv10s04.Enabled = True
      Me.LblPrepod10s04.Enabled = True
      Me.CmBxPrepod10s04.Enabled = True

      Me.LblKlassNum10s05.Enabled = True
      Me.LblLiter10s05.Enabled = True
      Me.LblUchnKlv10s05.Enabled = True
      Me.CmBxUchnKlv10s05.Enabled = True
      Me.LblPrepod10s05.Enabled = True
      Me.CmBxPrepod10s05.Enabled = True

      ' Row 06 is the row that differs from the five-row case. It is enabled here, so its earlier
      ' entries, if any, are kept.
      Me.LblKlassNum10s06.Enabled = True
      Me.LblLiter10s06.Enabled = True
      Me.LblUchnKlv10s06.Enabled = True
      Me.CmBxUchnKlv10s06.Enabled = True
      Me.LblPrepod10s06.Enabled = True
      Me.CmBxPrepod10s06.Enabled = True

      Me.LblKlassNum10s07.Enabled = False
      Me.LblLiter10s07.Enabled = False
      Me.LblUchnKlv10s07.Enabled = False
      Me.CmBxUchnKlv10s07.Enabled = False
      Me.LblPrepod10s07.Enabled = False
      Me.CmBxPrepod10s07.Enabled = False

      Me.LblKlassNum10s08.Enabled = False
      Me.LblLiter10s08.Enabled = False
      Me.LblUchnKlv10s08.Enabled = False
      Me.CmBxUchnKlv10s08.Enabled = False
      Me.LblPrepod10s08.Enabled = False
      Me.CmBxPrepod10s08.Enabled = False

      Me.LblKlassNum10s09.Enabled = False
      Me.LblLiter10s09.Enabled = False
      Me.LblUchnKlv10s09.Enabled = False
      Me.CmBxUchnKlv10s09.Enabled = False
      Me.LblPrepod10s09.Enabled = False
      Me.CmBxPrepod10s09.Enabled = False

      Me.LblKlassNum10s10.Enabled = False
      Me.LblLiter10s10.Enabled = False
      Me.LblUchnKlv10s10.Enabled = False
      Me.CmBxUchnKlv10s10.Enabled = False
      Me.LblPrepod10s10.Enabled = False
      Me.CmBxPrepod10s10.Enabled = False

      ' With LitersLine False, six letter boxes open and four close, matching the combo rows
      ' above.
      If LitersLine = False Then
        Me.TxtBxLitMnl10s01.Enabled = True
        Me.TxtBxLitMnl10s02.Enabled = True
        Me.TxtBxLitMnl10s03.Enabled = True
        Me.TxtBxLitMnl10s04.Enabled = True
        Me.TxtBxLitMnl10s05.Enabled = True
        Me.TxtBxLitMnl10s06.Enabled = True

        Me.TxtBxLitMnl10s07.Enabled = False
        Me.TxtBxLitMnl10s08.Enabled = False
        Me.TxtBxLitMnl10s09.Enabled = False
        Me.TxtBxLitMnl10s10.Enabled = False
      End If

      ' Emptying starts at row 07 because row 06 is now open. Its student count and teacher must
      ' not be wiped.
      Me.CmBxUchnKlv10s07.Text = ""
      Me.CmBxUchnKlv10s08.Text = ""
      Me.CmBxUchnKlv10s09.Text = ""            'Делаем поля пустыми
      Me.CmBxUchnKlv10s10.Text = ""

      Me.CmBxUchnKlv10s07.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxUchnKlv10s08.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxUchnKlv10s09.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxUchnKlv10s10.SelectedIndex = "-1" ' очищаем выделение

      Me.CmBxPrepod10s07.Text = ""
      Me.CmBxPrepod10s08.Text = ""
      Me.CmBxPrepod10s09.Text = ""            'Делаем поля пустыми
      Me.CmBxPrepod10s10.Text = ""

      Me.CmBxPrepod10s07.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxPrepod10s08.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxPrepod10s09.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxPrepod10s10.SelectedIndex = "-1" ' очищаем выделение

    End If
  End Sub


  ''' <summary>
  ''' Seven rows: 01 to 07 open, and 08 to 10 closed and emptied. Switching from six to seven only
  ''' opens row 07, since no open row loses data.
  ''' </summary>
  Private Sub RBtt10s07_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt10s07.CheckedChanged
    Me.BttListLoad.Enabled = False
    If RBtt10s07.Checked = True Then
      ' Each handler writes its own literal into Class10, so the field always equals the number of
      ' enabled rows right after a checked event.
      Me.Class10 = 7
      Me.LblKlassNum10s01.Enabled = True
      Me.LblLiter10s01.Enabled = True
      Me.LblUchnKlv10s01.Enabled = True
      Me.CmBxUchnKlv10s01.Enabled = True
      Me.LblPrepod10s01.Enabled = True
      Me.CmBxPrepod10s01.Enabled = True

      Me.LblKlassNum10s02.Enabled = True
      Me.LblLiter10s02.Enabled = True
      Me.LblUchnKlv10s02.Enabled = True
      Me.CmBxUchnKlv10s02.Enabled = True
      Me.LblPrepod10s02.Enabled = True
      Me.CmBxPrepod10s02.Enabled = True

      Me.LblKlassNum10s03.Enabled = True
      Me.LblLiter10s03.Enabled = True
      Me.LblUchnKlv10s03.Enabled = True
      Me.CmBxUchnKlv10s03.Enabled = True
      Me.LblPrepod10s03.Enabled = True
      Me.CmBxPrepod10s03.Enabled = True

      Me.LblKlassNum10s04.Enabled = True
      Me.LblLiter10s04.Enabled = True
      Me.LblUchnKlv10s04.Enabled = True
      Me.CmBxUchnKlv10s04.Enabled = True
      Me.LblPrepod10s04.Enabled = True
      Me.CmBxPrepod10s04.Enabled = True

      Me.LblKlassNum10s05.Enabled = True
      Me.LblLiter10s05.Enabled = True
      Me.LblUchnKlv10s05.Enabled = True
      Me.CmBxUchnKlv10s05.Enabled = True
      Me.LblPrepod10s05.Enabled = True
      Me.CmBxPrepod10s05.Enabled = True

      Me.LblKlassNum10s06.Enabled = True
      Me.LblLiter10s06.Enabled = True
      Me.LblUchnKlv10s06.Enabled = True
      Me.CmBxUchnKlv10s06.Enabled = True
      Me.LblPrepod10s06.Enabled = True
      Me.CmBxPrepod10s06.Enabled = True

      ' Row 07 joins the open rows here. It is the only change in enabled state compared with the
      ' six-row handler.
      Me.LblKlassNum10s07.Enabled = True
      Me.LblLiter10s07.Enabled = True
      Me.LblUchnKlv10s07.Enabled = True
      Me.CmBxUchnKlv10s07.Enabled = True
      Me.LblPrepod10s07.Enabled = True
      Me.CmBxPrepod10s07.Enabled = True

      ' Rows 08 to 10 are closed. Any value a user picked in them while a larger count was active
      ' is cleared just below.
      Me.LblKlassNum10s08.Enabled = False
      Me.LblLiter10s08.Enabled = False
      Me.LblUchnKlv10s08.Enabled = False
      Me.CmBxUchnKlv10s08.Enabled = False
      Me.LblPrepod10s08.Enabled = False
      Me.CmBxPrepod10s08.Enabled = False

      Me.LblKlassNum10s09.Enabled = False
      Me.LblLiter10s09.Enabled = False
      Me.LblUchnKlv10s09.Enabled = False
      Me.CmBxUchnKlv10s09.Enabled = False
      Me.LblPrepod10s09.Enabled = False
      Me.CmBxPrepod10s09.Enabled = False

      Me.LblKlassNum10s10.Enabled = False
      Me.LblLiter10s10.Enabled = False
      Me.LblUchnKlv10s10.Enabled = False
      Me.CmBxUchnKlv10s10.Enabled = False
      Me.LblPrepod10s10.Enabled = False
      Me.CmBxPrepod10s10.Enabled = False

      ' The letter boxes are switched on for rows 01 to 07 and off for 08 to 10, again only when
      ' LitersLine is False.
      If LitersLine = False Then
        Me.TxtBxLitMnl10s01.Enabled = True
        Me.TxtBxLitMnl10s02.Enabled = True
        Me.TxtBxLitMnl10s03.Enabled = True
        Me.TxtBxLitMnl10s04.Enabled = True
        Me.TxtBxLitMnl10s05.Enabled = True
        Me.TxtBxLitMnl10s06.Enabled = True
        Me.TxtBxLitMnl10s07.Enabled = True

        Me.TxtBxLitMnl10s08.Enabled = False
        Me.TxtBxLitMnl10s09.Enabled = False
        Me.TxtBxLitMnl10s10.Enabled = False
      End If
      ' Three rows lie above the count, so three student-count combos and three teacher combos are
      ' emptied.
      Me.CmBxUchnKlv10s08.Text = ""
      Me.CmBxUchnKlv10s09.Text = ""            'Делаем поля пустыми
      Me.CmBxUchnKlv10s10.Text = ""

      Me.CmBxUchnKlv10s08.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxUchnKlv10s09.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxUchnKlv10s10.SelectedIndex = "-1" ' очищаем выделение

      Me.CmBxPrepod10s08.Text = ""
      Me.CmBxPrepod10s09.Text = ""            'Делаем поля пустыми
      Me.CmBxPrepod10s10.Text = ""

      Me.CmBxPrepod10s08.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxPrepod10s09.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxPrepod10s10.SelectedIndex = "-1" ' очищаем выделение

    End If
  End Sub


  ''' <summary>
  ''' Eight rows: 01 to 08 open, and 09 and 10 closed and emptied. Going from ten down to eight
  ''' would clear only these last two rows.
  ''' </summary>
  Private Sub RBtt10s08_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt10s08.CheckedChanged
    Me.BttListLoad.Enabled = False
    If RBtt10s08.Checked = True Then
      ' Class10 is set to 8 before the controls change, in the same order as the other handlers.
      Me.Class10 = 8
      Me.LblKlassNum10s01.Enabled = True
      Me.LblLiter10s01.Enabled = True
      Me.LblUchnKlv10s01.Enabled = True
      Me.CmBxUchnKlv10s01.Enabled = True
      Me.LblPrepod10s01.Enabled = True
      Me.CmBxPrepod10s01.Enabled = True

      Me.LblKlassNum10s02.Enabled = True
      Me.LblLiter10s02.Enabled = True
      Me.LblUchnKlv10s02.Enabled = True
      Me.CmBxUchnKlv10s02.Enabled = True
      Me.LblPrepod10s02.Enabled = True
      Me.CmBxPrepod10s02.Enabled = True

      Me.LblKlassNum10s03.Enabled = True
      Me.LblLiter10s03.Enabled = True
      Me.LblUchnKlv10s03.Enabled = True
      Me.CmBxUchnKlv10s03.Enabled = True
      Me.LblPrepod10s03.Enabled = True
      Me.CmBxPrepod10s03.Enabled = True

      Me.LblKlassNum10s04.Enabled = True
      Me.LblLiter10s04.Enabled = True
      Me.LblUchnKlv10s04.Enabled = True
      Me.CmBxUchnKlv10s04.Enabled = True
      Me.LblPrepod10s04.Enabled = True
      Me.CmBxPrepod10s04.Enabled = True

      Me.LblKlassNum10s05.Enabled = True
      Me.LblLiter10s05.Enabled = True
      Me.LblUchnKlv10s05.Enabled = True
      Me.CmBxUchnKlv10s05.Enabled = True
      Me.LblPrepod10s05.Enabled = True
      Me.CmBxPrepod10s05.Enabled = True

      Me.LblKlassNum10s06.Enabled = True
      Me.LblLiter10s06.Enabled = True
      Me.LblUchnKlv10s06.Enabled = True
      Me.CmBxUchnKlv10s06.Enabled = True
      Me.LblPrepod10s06.Enabled = True
      Me.CmBxPrepod10s06.Enabled = True

      Me.LblKlassNum10s07.Enabled = True
      Me.LblLiter10s07.Enabled = True
      Me.LblUchnKlv10s07.Enabled = True
      Me.CmBxUchnKlv10s07.Enabled = True
      Me.LblPrepod10s07.Enabled = True
      Me.CmBxPrepod10s07.Enabled = True

      ' Row 08 is the newly opened row relative to the seven-row case.
      Me.LblKlassNum10s08.Enabled = True
      Me.LblLiter10s08.Enabled = True
      Me.LblUchnKlv10s08.Enabled = True
      Me.CmBxUchnKlv10s08.Enabled = True
      Me.LblPrepod10s08.Enabled = True
      Me.CmBxPrepod10s08.Enabled = True

      ' Only two rows remain above the count, 09 and 10, and both are disabled as whole rows.
      Me.LblKlassNum10s09.Enabled = False
      Me.LblLiter10s09.Enabled = False
      Me.LblUchnKlv10s09.Enabled = False
      Me.CmBxUchnKlv10s09.Enabled = False
      Me.LblPrepod10s09.Enabled = False
      Me.CmBxPrepod10s09.Enabled = False

      Me.LblKlassNum10s10.Enabled = False
      Me.LblLiter10s10.Enabled = False
      Me.LblUchnKlv10s10.Enabled = False
      Me.CmBxUchnKlv10s10.Enabled = False
      Me.LblPrepod10s10.Enabled = False
      Me.CmBxPrepod10s10.Enabled = False

      ' With LitersLine False the first eight letter boxes are enabled and the last two disabled.
      If LitersLine = False Then
        Me.TxtBxLitMnl10s01.Enabled = True
        Me.TxtBxLitMnl10s02.Enabled = True
        Me.TxtBxLitMnl10s03.Enabled = True
        Me.TxtBxLitMnl10s04.Enabled = True
        Me.TxtBxLitMnl10s05.Enabled = True
        Me.TxtBxLitMnl10s06.Enabled = True
        Me.TxtBxLitMnl10s07.Enabled = True
        Me.TxtBxLitMnl10s08.Enabled = True

        Me.TxtBxLitMnl10s09.Enabled = False
        Me.TxtBxLitMnl10s10.Enabled = False
      End If
      ' Clearing covers just rows 09 and 10. Rows 01 to 08 keep their student counts and teachers.
      Me.CmBxUchnKlv10s09.Text = ""
      Me.CmBxUchnKlv10s10.Text = ""            'Делаем поля пустыми

      Me.CmBxUchnKlv10s09.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxUchnKlv10s10.SelectedIndex = "-1" ' очищаем выделение

      Me.CmBxPrepod10s09.Text = ""
      Me.CmBxPrepod10s10.Text = ""            'Делаем поля пустыми

      Me.CmBxPrepod10s09.SelectedIndex = "-1" ' очищаем выделение
      Me.CmBxPrepod10s10.SelectedIndex = "-1" ' очищаем выделение


    End If
  End Sub


  ''' <summary>
  ''' Nine rows: everything except row 10 is open, and row 10 is the only row emptied.
  ''' </summary>
  Private Sub RBtt10s09_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt10s09.CheckedChanged
    Me.BttListLoad.Enabled = False
    If RBtt10s09.Checked = True Then
      ' Class10 becomes 9, one below the maximum handled in this file.
      Me.Class10 = 9
      Me.LblKlassNum10s01.Enabled = True
      Me.LblLiter10s01.Enabled = True
      Me.LblUchnKlv10s01.Enabled = True
      Me.CmBxUchnKlv10s01.Enabled = True
      Me.LblPrepod10s01.Enabled = True
      Me.CmBxPrepod10s01.Enabled = True

      Me.LblKlassNum10s02.Enabled = True
      Me.LblLiter10s02.Enabled = True
      Me.LblUchnKlv10s02.Enabled = True
      Me.CmBxUchnKlv10s02.Enabled = True
      Me.LblPrepod10s02.Enabled = True
      Me.CmBxPrepod10s02.Enabled = True

      Me.LblKlassNum10s03.Enabled = True
      Me.LblLiter10s03.Enabled = True
      Me.LblUchnKlv10s03.Enabled = True
      Me.CmBxUchnKlv10s03.Enabled = True
      Me.LblPrepod10s03.Enabled = True
      Me.CmBxPrepod10s03.Enabled = True

      Me.LblKlassNum10s04.Enabled = True
      Me.LblLiter10s04.Enabled = True
      Me.LblUchnKlv10s04.Enabled = True
      Me.CmBxUchnKlv10s04.Enabled = True
      Me.LblPrepod10s04.Enabled = True
      Me.CmBxPrepod10s04.Enabled = True

      Me.LblKlassNum10s05.Enabled = True
      Me.LblLiter10s05.Enabled = True
      Me.LblUchnKlv10s05.Enabled = True
      Me.CmBxUchnKlv10s05.Enabled = True
      Me.LblPrepod10s05.Enabled = True
      Me.CmBxPrepod10s05.Enabled = True

      Me.LblKlassNum10s06.Enabled = True
      Me.LblLiter10s06.Enabled = True
      Me.LblUchnKlv10s06.Enabled = True
      Me.CmBxUchnKlv10s06.Enabled = True
      Me.LblPrepod10s06.Enabled = True
      Me.CmBxPrepod10s06.Enabled = True

      Me.LblKlassNum10s07.Enabled = True
      Me.LblLiter10s07.Enabled = True
      Me.LblUchnKlv10s07.Enabled = True
      Me.CmBxUchnKlv10s07.Enabled = True
      Me.LblPrepod10s07.Enabled = True
      Me.CmBxPrepod10s07.Enabled = True

      Me.LblKlassNum10s08.Enabled = True
      Me.LblLiter10s08.Enabled = True
      Me.LblUchnKlv10s08.Enabled = True
      Me.CmBxUchnKlv10s08.Enabled = True
      Me.LblPrepod10s08.Enabled = True
      Me.CmBxPrepod10s08.Enabled = True

      ' Row 09 opens here. It is the last row that differs from the eight-row handler.
      Me.LblKlassNum10s09.Enabled = True
      Me.LblLiter10s09.Enabled = True
      Me.LblUchnKlv10s09.Enabled = True
      Me.CmBxUchnKlv10s09.Enabled = True
      Me.LblPrepod10s09.Enabled = True
      Me.CmBxPrepod10s09.Enabled = True

      ' Row 10 is the single closed row for this choice.
      Me.LblKlassNum10s10.Enabled = False
      Me.LblLiter10s10.Enabled = False
      Me.LblUchnKlv10s10.Enabled = False
      Me.CmBxUchnKlv10s10.Enabled = False
      Me.LblPrepod10s10.Enabled = False
      Me.CmBxPrepod10s10.Enabled = False

      ' All letter boxes but row 10's are enabled when LitersLine is False. When LitersLine is
      ' True they are not touched at all.
      If LitersLine = False Then
        Me.TxtBxLitMnl10s01.Enabled = True
        Me.TxtBxLitMnl10s02.Enabled = True
        Me.TxtBxLitMnl10s03.Enabled = True
        Me.TxtBxLitMnl10s04.Enabled = True
        Me.TxtBxLitMnl10s05.Enabled = True
        Me.TxtBxLitMnl10s06.Enabled = True
        Me.TxtBxLitMnl10s07.Enabled = True
        Me.TxtBxLitMnl10s08.Enabled = True
        Me.TxtBxLitMnl10s09.Enabled = True

        ' Row 10's letter box is the only one disabled in this case.
        Me.TxtBxLitMnl10s10.Enabled = False
      End If
      ' A single row lies above the count, so only row 10's two combos are reset, text first and
      ' then selection.
      Me.CmBxUchnKlv10s10.Text = ""            'Делаем поля пустыми
      Me.CmBxUchnKlv10s10.SelectedIndex = "-1" ' очищаем выделение

      Me.CmBxPrepod10s10.Text = ""            'Делаем поля пустыми
      Me.CmBxPrepod10s10.SelectedIndex = "-1" ' очищаем выделение


    End If
  End Sub


  ''' <summary>
  ''' Ten rows: every row is opened. Unlike the other five handlers, there is no emptying step,
  ''' because no row lies above the count.
  ''' </summary>
  Private Sub RBtt10s10_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt10s10.CheckedChanged
    Me.BttListLoad.Enabled = False
    If RBtt10s10.Checked = True Then
      ' Class10 takes its largest value here. The row controls run from 01 to 10, so ten is the
      ' ceiling.
      Me.Class10 = 10
      Me.LblKlassNum10s01.Enabled = True
      Me.LblLiter10s01.Enabled = True
      Me.LblUchnKlv10s01.Enabled = True
      Me.CmBxUchnKlv10s01.Enabled = True
      Me.LblPrepod10s01.Enabled = True
      Me.CmBxPrepod10s01.Enabled = True

      Me.LblKlassNum10s02.Enabled = True
      Me.LblLiter10s02.Enabled = True
      Me.LblUchnKlv10s02.Enabled = True
      Me.CmBxUchnKlv10s02.Enabled = True
      Me.LblPrepod10s02.Enabled = True
      Me.CmBxPrepod10s02.Enabled = True

      Me.LblKlassNum10s03.Enabled = True
      Me.LblLiter10s03.Enabled = True
      Me.LblUchnKlv10s03.Enabled = True
      Me.CmBxUchnKlv10s03.Enabled = True
      Me.LblPrepod10s03.Enabled = True
      Me.CmBxPrepod10s03.Enabled = True

      Me.LblKlassNum10s04.Enabled = True
      Me.LblLiter10s04.Enabled = True
      Me.LblUchnKlv10s04.Enabled = True
      Me.CmBxUchnKlv10s04.Enabled = True
      Me.LblPrepod10s04.Enabled = True
      Me.CmBxPrepod10s04.Enabled = True

      Me.LblKlassNum10s05.Enabled = True
      Me.LblLiter10s05.Enabled = True
      Me.LblUchnKlv10s05.Enabled = True
      Me.CmBxUchnKlv10s05.Enabled = True
      Me.LblPrepod10s05.Enabled = True
      Me.CmBxPrepod10s05.Enabled = True

      Me.LblKlassNum10s06.Enabled = True
      Me.LblLiter10s06.Enabled = True
      Me.LblUchnKlv10s06.Enabled = True
      Me.CmBxUchnKlv10s06.Enabled = True
      Me.LblPrepod10s06.Enabled = True
      Me.CmBxPrepod10s06.Enabled = True

      Me.LblKlassNum10s07.Enabled = True
      Me.LblLiter10s07.Enabled = True
      Me.LblUchnKlv10s07.Enabled = True
      Me.CmBxUchnKlv10s07.Enabled = True
      Me.LblPrepod10s07.Enabled = True
      Me.CmBxPrepod10s07.Enabled = True

      Me.LblKlassNum10s08.Enabled = True
      Me.LblLiter10s08.Enabled = True
      Me.LblUchnKlv10s08.Enabled = True
      Me.CmBxUchnKlv10s08.Enabled = True
      Me.LblPrepod10s08.Enabled = True
      Me.CmBxPrepod10s08.Enabled = True

      Me.LblKlassNum10s09.Enabled = True
      Me.LblLiter10s09.Enabled = True
      Me.LblUchnKlv10s09.Enabled = True
      Me.CmBxUchnKlv10s09.Enabled = True
      Me.LblPrepod10s09.Enabled = True
      Me.CmBxPrepod10s09.Enabled = True

      ' Row 10 is enabled only by this handler. Every other choice disables it and empties its
      ' combos.
      Me.LblKlassNum10s10.Enabled = True
      Me.LblLiter10s10.Enabled = True
      Me.LblUchnKlv10s10.Enabled = True
      Me.CmBxUchnKlv10s10.Enabled = True
      Me.LblPrepod10s10.Enabled = True
      Me.CmBxPrepod10s10.Enabled = True

      ' With LitersLine False all ten letter boxes are enabled and none is disabled. When
      ' LitersLine is True their state is left as it was.
      If LitersLine = False Then
        Me.TxtBxLitMnl10s01.Enabled = True
        Me.TxtBxLitMnl10s02.Enabled = True
        Me.TxtBxLitMnl10s03.Enabled = True
        Me.TxtBxLitMnl10s04.Enabled = True
        Me.TxtBxLitMnl10s05.Enabled = True
        Me.TxtBxLitMnl10s06.Enabled = True
        Me.TxtBxLitMnl10s07.Enabled = True
        Me.TxtBxLitMnl10s08.Enabled = True
        Me.TxtBxLitMnl10s09.Enabled = True
        Me.TxtBxLitMnl10s10.Enabled = True
      End If

    End If
  End Sub
#End Region

End Class
