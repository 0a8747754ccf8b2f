Imports MySql.Data.MySqlClient
Imports unvell.ReoGrid
Imports unvell.ReoGrid.Formula
Imports unvell.ReoGrid.DataFormat
Imports unvell.ReoGrid.CellTypes
Imports unvell.ReoGrid.Rendering
Imports unvell.Data.Expression
Imports unvell.Common
Imports unvell.ReoGrid.Events
Imports unvell.ReoGrid.IO
Imports unvell.ReoGrid.Demo

Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One parallel class: row 1 on, rows 2 to 10 off and emptied. The other three handlers follow
    ''' the same pattern with the cut-off moved to 2, 3 and 4.
    ''' </summary>
    Private Sub RBtt7s01_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtt7s01.CheckedChanged
        ' This sits outside the If because CheckedChanged also fires on the radio that loses its
        ' check. Both handlers of a switch therefore disable the button, while only the newly
        ' checked one rebuilds the rows.
        BttListLoad.Enabled = False
        ' Only the radio that became checked reworks the rows. The one being unchecked stops after
        ' disabling the button, so the rows are set exactly once per switch.
        If RBtt7s01.Checked = True Then
            ' Class7 must match the number of enabled rows set below, here 1.
            Class7 = 1
            LblKlassNum7s01.Enabled = True 'ENABLED CLSNUM01
            LblLiter7s01.Enabled = True 'ENABLED CLSLIT01
            LblUchnKlv7s01.Enabled = True 'ENABLED CLSLEAD01
            CmBxUchnKlv7s01.Enabled = True 'ENABLED CLSLEAD01
            LblPrepod7s01.Enabled = True 'ENABLED CLSTCH01
            CmBxPrepod7s01.Enabled = True 'ENABLED CLSTCH01 
            LblKlassNum7s02.Enabled = False 'DISABLED CLSNUM02
            LblLiter7s02.Enabled = False 'DISABLED CLSLIT02
            LblUchnKlv7s02.Enabled = False 'DISABLED CLSLEAD02
            CmBxUchnKlv7s02.Enabled = False 'DISABLED CLSLEAD02
            LblPrepod7s02.Enabled = False 'DISABLED CLSTCH02
            CmBxPrepod7s02.Enabled = False 'DISABLED CLSTCH02
            LblKlassNum7s03.Enabled = False 'DISABLED CLSNUM03
            LblLiter7s03.Enabled = False 'DISABLED CLSLIT03
            LblUchnKlv7s03.Enabled = False 'DISABLED CLSLEAD03
            CmBxUchnKlv7s03.Enabled = False 'DISABLED CLSLEAD03
            LblPrepod7s03.Enabled = False 'DISABLED CLSTCH03
            CmBxPrepod7s03.Enabled = False 'DISABLED CLSTCH03
            LblKlassNum7s04.Enabled = False 'DISABLED CLSNUM04
            LblLiter7s04.Enabled = False 'DISABLED CLSLIT04
            LblUchnKlv7s04.Enabled = False 'DISABLED CLSLEAD04
            CmBxUchnKlv7s04.Enabled = False 'DISABLED CLSLEAD04
            LblPrepod7s04.Enabled = False 'DISABLED CLSTCH04
            CmBxPrepod7s04.Enabled = False 'DISABLED CLSTCH04 
            LblKlassNum7s05.Enabled = False 'DISABLED CLSNUM05
            LblLiter7s05.Enabled = False 'DISABLED CLSLIT05
            LblUchnKlv7s05.Enabled = False 'DISABLED CLSLEAD05
            CmBxUchnKlv7s05.Enabled = False 'DISABLED CLSLEAD05
            LblPrepod7s05.Enabled = False 'DISABLED CLSTCH05
            CmBxPrepod7s05.Enabled = False 'DISABLED CLSTCH05
            LblKlassNum7s06.Enabled = False 'DISABLED CLSNUM06
            LblLiter7s06.Enabled = False 'DISABLED CLSLIT06
            LblUchnKlv7s06.Enabled = False 'DISABLED CLSLEAD06
            CmBxUchnKlv7s06.Enabled = False 'DISABLED CLSLEAD06
            LblPrepod7s06.Enabled = False 'DISABLED CLSTCH06
            CmBxPrepod7s06.Enabled = False 'DISABLED CLSTCH06
            LblKlassNum7s07.Enabled = False 'DISABLED CLSNUM07
            LblLiter7s07.Enabled = False 'DISABLED CLSLIT07
            LblUchnKlv7s07.Enabled = False 'DISABLED CLSLEAD07
            CmBxUchnKlv7s07.Enabled = False 'DISABLED CLSLEAD07
            LblPrepod7s07.Enabled = False 'DISABLED CLSTCH07
            CmBxPrepod7s07.Enabled = False 'DISABLED CLSTCH07
            LblKlassNum7s08.Enabled = False 'DISABLED CLSNUM08
            LblLiter7s08.Enabled = False 'DISABLED CLSLIT08
            LblUchnKlv7s08.Enabled = False 'DISABLED CLSLEAD08
            CmBxUchnKlv7s08.Enabled = False 'DISABLED CLSLEAD08
            LblPrepod7s08.Enabled = False 'DISABLED CLSTCH08
            CmBxPrepod7s08.Enabled = False 'DISABLED CLSTCH08
            LblKlassNum7s09.Enabled = False 'DISABLED CLSNUM09
            LblLiter7s09.Enabled = False 'DISABLED CLSLIT09
            LblUchnKlv7s09.Enabled = False 'DISABLED CLSLEAD09
            CmBxUchnKlv7s09.Enabled = False 'DISABLED CLSLEAD09
            LblPrepod7s09.Enabled = False 'DISABLED CLSTCH09
            CmBxPrepod7s09.Enabled = False 'DISABLED CLSTCH09
            LblKlassNum7s10.Enabled = False 'DISABLED CLSNUM10
            LblLiter7s10.Enabled = False 'DISABLED CLSLIT10
            LblUchnKlv7s10.Enabled = False 'DISABLED CLSLEAD10
            CmBxUchnKlv7s10.Enabled = False 'DISABLED CLSLEAD10
            LblPrepod7s10.Enabled = False 'DISABLED CLSTCH10
            CmBxPrepod7s10.Enabled = False 'DISABLED CLSTCH10 
            ' With LitersLine True the manual letter boxes keep their previous Enabled state, so
            ' they can stay on for rows that were just disabled.
            If LitersLine = False Then
                TxtBxLitMnl07s01.Enabled = True 'ENABLED CLSLITMNL01
                TxtBxLitMnl07s02.Enabled = False 'DISABLED CLSLITMNL02
                TxtBxLitMnl07s03.Enabled = False 'DISABLED CLSLITMNL03
                TxtBxLitMnl07s04.Enabled = False 'DISABLED CLSLITMNL04
                TxtBxLitMnl07s05.Enabled = False 'DISABLED CLSLITMNL05
                TxtBxLitMnl07s06.Enabled = False 'DISABLED CLSLITMNL06
                TxtBxLitMnl07s07.Enabled = False 'DISABLED CLSLITMNL07
                TxtBxLitMnl07s08.Enabled = False 'DISABLED CLSLITMNL08
                TxtBxLitMnl07s09.Enabled = False 'DISABLED CLSLITMNL09
                TxtBxLitMnl07s10.Enabled = False 'DISABLED CLSLITMNL10
            End If
            ' Only rows above the chosen count are emptied, and row 1 is never cleared by any
            ' handler. Going from 3 classes down to 1 keeps the entries of row 1 and wipes rows 2
            ' and 3.
            CmBxUchnKlv7s02.Text = ""
            CmBxUchnKlv7s03.Text = ""
            CmBxUchnKlv7s04.Text = ""
            CmBxUchnKlv7s05.Text = ""
            CmBxUchnKlv7s06.Text = ""
            CmBxUchnKlv7s07.Text = ""
            CmBxUchnKlv7s08.Text = ""
            CmBxUchnKlv7s09.Text = ""
            CmBxUchnKlv7s10.Text = ""
            ' The string "-1" becomes the Integer -1 through implicit conversion, which needs
            ' Option Strict Off. SelectedIndex -1 means no item is selected, so a disabled row
            ' keeps neither typed text nor a picked item.
            CmBxUchnKlv7s02.SelectedIndex = "-1"
            CmBxUchnKlv7s03.SelectedIndex = "-1"
            CmBxUchnKlv7s04.SelectedIndex = "-1"
            CmBxUchnKlv7s05.SelectedIndex = "-1"
            CmBxUchnKlv7s06.SelectedIndex = "-1"
            CmBxUchnKlv7s07.SelectedIndex = "-1"
            CmBxUchnKlv7s08.SelectedIndex = "-1"
            CmBxUchnKlv7s09.SelectedIndex = "-1"
            CmBxUchnKlv7s10.SelectedIndex = "-1"

            ' Teacher combos are reset the same way as the pupil-count combos, text first and then
            ' selection, for the same rows 2 to 10.
            CmBxPrepod7s02.Text = ""
            CmBxPrepod7s03.Text = ""
            CmBxPrepod7s04.Text = ""
            CmBxPrepod7s05.Text = ""
            CmBxPrepod7s06.Text = ""
            CmBxPrepod7s07.Text = ""
            CmBxPrepod7s08.Text = ""
            CmBxPrepod7s09.Text = ""
            CmBxPrepod7s10.Text = ""
            CmBxPrepod7s02.SelectedIndex = "-1"
            CmBxPrepod7s03.SelectedIndex = "-1"
            CmBxPrepod7s04.SelectedIndex = "-1"
            CmBxPrepod7s05.SelectedIndex = "-1"
            CmBxPrepod7s06.SelectedIndex = "-1"
            CmBxPrepod7s07.SelectedIndex = "-1"
            CmBxPrepod7s08.SelectedIndex = "-1"
            CmBxPrepod7s09.SelectedIndex = "-1"
            CmBxPrepod7s10.SelectedIndex = "-1"
        End If
    End Sub
    ''' <summary>
    ''' Two parallel classes: rows 1 and 2 on, rows 3 to 10 off and emptied.
    ''' </summary>
    Private Sub RBtt7s02_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtt7s02.CheckedChanged
        ' This runs for both the checked and the unchecked radio, like the other handlers.
        BttListLoad.Enabled = False
        If RBtt7s02.Checked = True Then
            ' Class7 must match the two enabled rows below.
            Class7 = 2
            LblKlassNum7s01.Enabled = True 'ENABLED CLSNUM01
            LblLiter7s01.Enabled = True 'ENABLED CLSLIT01
            LblUchnKlv7s01.Enabled = True 'ENABLED CLSLEAD01
            CmBxUchnKlv7s01.Enabled = True 'ENABLED CLSLEAD01
            LblPrepod7s01.Enabled = True 'ENABLED CLSTCH01
            CmBxPrepod7s01.Enabled = True 'ENABLED CLSTCH01
            LblKlassNum7s02.Enabled = True 'ENABLED CLSNUM02
            LblLiter7s02.Enabled = True 'ENABLED CLSLIT02
            LblUchnKlv7s02.Enabled = True 'ENABLED CLSLEAD02
            CmBxUchnKlv7s02.Enabled = True 'ENABLED CLSLEAD02
            LblPrepod7s02.Enabled = True 'ENABLED CLSTCH02
            CmBxPrepod7s02.Enabled = True 'ENABLED CLSTCH02
            LblKlassNum7s03.Enabled = False 'DISABLED CLSNUM03
            LblLiter7s03.Enabled = False 'DISABLED CLSLIT03
            LblUchnKlv7s03.Enabled = False 'DISABLED CLSLEAD03
            CmBxUchnKlv7s03.Enabled = False 'DISABLED CLSLEAD03
            LblPrepod7s03.Enabled = False 'DISABLED CLSTCH03
            CmBxPrepod7s03.Enabled = False 'DISABLED CLSTCH03
            LblKlassNum7s04.Enabled = False 'DISABLED CLSNUM04
            LblLiter7s04.Enabled = False 'DISABLED CLSLIT04
            LblUchnKlv7s04.Enabled = False 'DISABLED CLSLEAD04
            CmBxUchnKlv7s04.Enabled = False 'DISABLED CLSLEAD04
            LblPrepod7s04.Enabled = False 'DISABLED CLSTCH04
            CmBxPrepod7s04.Enabled = False 'DISABLED CLSTCH04
            LblKlassNum7s05.Enabled = False 'DISABLED CLSNUM05
            LblLiter7s05.Enabled = False 'DISABLED CLSLIT05
            LblUchnKlv7s05.Enabled = False 'DISABLED CLSLEAD05
            CmBxUchnKlv7s05.Enabled = False 'DISABLED CLSLEAD05
            LblPrepod7s05.Enabled = False 'DISABLED CLSTCH05
            CmBxPrepod7s05.Enabled = False 'DISABLED CLSTCH05
            LblKlassNum7s06.Enabled = False 'DISABLED CLSNUM06
            LblLiter7s06.Enabled = False 'DISABLED CLSLIT06
            LblUchnKlv7s06.Enabled = False 'DISABLED CLSLEAD06
            CmBxUchnKlv7s06.Enabled = False 'DISABLED CLSLEAD06
            LblPrepod7s06.Enabled = False 'DISABLED CLSTCH06
            CmBxPrepod7s06.Enabled = False 'DISABLED CLSTCH06
            LblKlassNum7s07.Enabled = False 'DISABLED CLSNUM07
            LblLiter7s07.Enabled = False 'DISABLED CLSLIT07
            LblUchnKlv7s07.Enabled = False 'DISABLED CLSLEAD07
            CmBxUchnKlv7s07.Enabled = False 'DISABLED CLSLEAD07
            LblPrepod7s07.Enabled = False 'DISABLED CLSTCH07
            CmBxPrepod7s07.Enabled = False 'DISABLED CLSTCH07
            LblKlassNum7s08.Enabled = False 'DISABLED CLSNUM08
            LblLiter7s08.Enabled = False 'DISABLED CLSLIT08
            LblUchnKlv7s08.Enabled = False 'DISABLED CLSLEAD08
            CmBxUchnKlv7s08.Enabled = False 'DISABLED CLSLEAD08
            LblPrepod7s08.Enabled = False 'DISABLED CLSTCH08
            CmBxPrepod7s08.Enabled = False 'DISABLED CLSTCH08
            LblKlassNum7s09.Enabled = False 'DISABLED CLSNUM09
            LblLiter7s09.Enabled = False 'DISABLED CLSLIT09
            LblUchnKlv7s09.Enabled = False 'DISABLED CLSLEAD09
            CmBxUchnKlv7s09.Enabled = False 'DISABLED CLSLEAD09
            LblPrepod7s09.Enabled = False 'DISABLED CLSTCH09
            CmBxPrepod7s09.Enabled = False 'DISABLED CLSTCH09
            LblKlassNum7s10.Enabled = False 'DISABLED CLSNUM10
            LblLiter7s10.Enabled = False 'DISABLED CLSLIT10
            LblUchnKlv7s10.Enabled = False 'DISABLED CLSLEAD10
            CmBxUchnKlv7s10.Enabled = False 'DISABLED CLSLEAD10
            LblPrepod7s10.Enabled = False 'DISABLED CLSTCH10
            CmBxPrepod7s10.Enabled = False 'DISABLED CLSTCH10 
            ' Manual letters follow the same two-row cut-off, but only while LitersLine is False.
            If LitersLine = False Then
                TxtBxLitMnl07s01.Enabled = True 'ENABLED CLSLITMNL01
                TxtBxLitMnl07s02.Enabled = True 'ENABLED CLSLITMNL02
                TxtBxLitMnl07s03.Enabled = False 'DISABLED CLSLITMNL03
                TxtBxLitMnl07s04.Enabled = False 'DISABLED CLSLITMNL04
                TxtBxLitMnl07s05.Enabled = False 'DISABLED CLSLITMNL05
                TxtBxLitMnl07s06.Enabled = False 'DISABLED CLSLITMNL06
                TxtBxLitMnl07s07.Enabled = False 'DISABLED CLSLITMNL07
                TxtBxLitMnl07s08.Enabled = False 'DISABLED CLSLITMNL08
                TxtBxLitMnl07s09.Enabled = False 'DISABLED CLSLITMNL09
                TxtBxLitMnl07s10.Enabled = False 'DISABLED CLSLITMNL10
            End If

            ' Rows 1 and 2 keep their values. Going from 1 class to 2 brings back row 2 empty,
            ' because the one-class handler already cleared it.
            CmBxUchnKlv7s03.Text = ""
            CmBxUchnKlv7s04.Text = ""
            CmBxUchnKlv7s05.Text = ""
            CmBxUchnKlv7s06.Text = ""
            CmBxUchnKlv7s07.Text = ""
            CmBxUchnKlv7s08.Text = ""
            CmBxUchnKlv7s09.Text = ""
            CmBxUchnKlv7s10.Text = ""
            ' The implicit "-1" to Integer conversion again requires Option Strict Off.
            CmBxUchnKlv7s03.SelectedIndex = "-1"
            CmBxUchnKlv7s04.SelectedIndex = "-1"
            CmBxUchnKlv7s05.SelectedIndex = "-1"
            CmBxUchnKlv7s06.SelectedIndex = "-1"
            CmBxUchnKlv7s07.SelectedIndex = "-1"
            CmBxUchnKlv7s08.SelectedIndex = "-1"
            CmBxUchnKlv7s09.SelectedIndex = "-1"
            CmBxUchnKlv7s10.SelectedIndex = "-1"

            ' Teacher combos for rows 3 to 10 are emptied in the same order as the pupil-count
            ' combos.
            CmBxPrepod7s03.Text = ""
            CmBxPrepod7s04.Text = ""
            CmBxPrepod7s05.Text = ""
            CmBxPrepod7s06.Text = ""
            CmBxPrepod7s07.Text = ""
            CmBxPrepod7s08.Text = ""
            CmBxPrepod7s09.Text = ""
            CmBxPrepod7s10.Text = ""
            CmBxPrepod7s03.SelectedIndex = "-1"
            CmBxPrepod7s04.SelectedIndex = "-1"
            CmBxPrepod7s05.SelectedIndex = "-1"
            CmBxPrepod7s06.SelectedIndex = "-1"
            CmBxPrepod7s07.SelectedIndex = "-1"
            CmBxPrepod7s08.SelectedIndex = "-1"
            CmBxPrepod7s09.SelectedIndex = "-1"
            CmBxPrepod7s10.SelectedIndex = "-1"
        End If
    End Sub
    ''' <summary>
    ''' Three parallel classes: rows 1 to 3 on, rows 4 to 10 off and emptied.
    ''' </summary>
    Private Sub RBtt7s03_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtt7s03.CheckedChanged
        ' This runs before the Checked test so that unchecking this radio also blocks list
        ' loading.
        BttListLoad.Enabled = False
        If RBtt7s03.Checked = True Then
            ' Class7 must match the three enabled rows below.
            Class7 = 3
            LblKlassNum7s01.Enabled = True 'ENABLED CLSNUM01
            LblLiter7s01.Enabled = True 'ENABLED CLSLIT01
            LblUchnKlv7s01.Enabled = True 'ENABLED CLSLEAD01
            CmBxUchnKlv7s01.Enabled = True 'ENABLED CLSLEAD01
            LblPrepod7s01.Enabled = True 'ENABLED CLSTCH01
            CmBxPrepod7s01.Enabled = True 'ENABLED CLSTCH01
            LblKlassNum7s02.Enabled = True 'ENABLED CLSNUM02
            LblLiter7s02.Enabled = True 'ENABLED CLSLIT02
            LblUchnKlv7s02.Enabled = True 'ENABLED CLSLEAD02
            CmBxUchnKlv7s02.Enabled = True 'ENABLED CLSLEAD02
            LblPrepod7s02.Enabled = True 'ENABLED CLSTCH02
            CmBxPrepod7s02.Enabled = True 'ENABLED CLSTCH02
            LblKlassNum7s03.Enabled = True 'ENABLED CLSNUM03
            LblLiter7s03.Enabled = True 'ENABLED CLSLIT03
            LblUchnKlv7s03.Enabled = True 'ENABLED CLSLEAD03
            CmBxUchnKlv7s03.Enabled = True 'ENABLED CLSLEAD03
            LblPrepod7s03.Enabled = True 'ENABLED CLSTCH03
            CmBxPrepod7s03.Enabled = True 'ENABLED CLSTCH03
            LblKlassNum7s04.Enabled = False 'DISABLED CLSNUM04
            LblLiter7s04.Enabled = False 'DISABLED CLSLIT04
            LblUchnKlv7s04.Enabled = False 'DISABLED CLSLEAD04
            CmBxUchnKlv7s04.Enabled = False 'DISABLED CLSLEAD04
            LblPrepod7s04.Enabled = False 'DISABLED CLSTCH04
            CmBxPrepod7s04.Enabled = False 'DISABLED CLSTCH04
            LblKlassNum7s05.Enabled = False 'DISABLED CLSNUM05
            LblLiter7s05.Enabled = False 'DISABLED CLSLIT05
            LblUchnKlv7s05.Enabled = False 'DISABLED CLSLEAD05
            CmBxUchnKlv7s05.Enabled = False 'DISABLED CLSLEAD05
            LblPrepod7s05.Enabled = False 'DISABLED CLSTCH05
            CmBxPrepod7s05.Enabled = False 'DISABLED CLSTCH05
            LblKlassNum7s06.Enabled = False 'DISABLED CLSNUM06
            LblLiter7s06.Enabled = False 'DISABLED CLSLIT06
            LblUchnKlv7s06.Enabled = False 'DISABLED CLSLEAD06
            CmBxUchnKlv7s06.Enabled = False 'DISABLED CLSLEAD06
            LblPrepod7s06.Enabled = False 'DISABLED CLSTCH06
            CmBxPrepod7s06.Enabled = False 'DISABLED CLSTCH06
            LblKlassNum7s07.Enabled = False 'DISABLED CLSNUM07
            LblLiter7s07.Enabled = False 'DISABLED CLSLIT07
            LblUchnKlv7s07.Enabled = False 'DISABLED CLSLEAD07
            CmBxUchnKlv7s07.Enabled = False 'DISABLED CLSLEAD07
            LblPrepod7s07.Enabled = False 'DISABLED CLSTCH07
            CmBxPrepod7s07.Enabled = False 'DISABLED CLSTCH07
            LblKlassNum7s08.Enabled = False 'DISABLED CLSNUM08
            LblLiter7s08.Enabled = False 'DISABLED CLSLIT08
            LblUchnKlv7s08.Enabled = False 'DISABLED CLSLEAD08
            CmBxUchnKlv7s08.Enabled = False 'DISABLED CLSLEAD08
            LblPrepod7s08.Enabled = False 'DISABLED CLSTCH08
            CmBxPrepod7s08.Enabled = False 'DISABLED CLSTCH08
            LblKlassNum7s09.Enabled = False 'DISABLED CLSNUM09
            LblLiter7s09.Enabled = False 'DISABLED CLSLIT09
            LblUchnKlv7s09.Enabled = False 'DISABLED CLSLEAD09
            CmBxUchnKlv7s09.Enabled = False 'DISABLED CLSLEAD09
            LblPrepod7s09.Enabled = False 'DISABLED CLSTCH09
            CmBxPrepod7s09.Enabled = False 'DISABLED CLSTCH09
            LblKlassNum7s10.Enabled = False 'DISABLED CLSNUM10
            LblLiter7s10.Enabled = False 'DISABLED CLSLIT10
            LblUchnKlv7s10.Enabled = False 'DISABLED CLSLEAD10
            CmBxUchnKlv7s10.Enabled = False 'DISABLED CLSLEAD10
            LblPrepod7s10.Enabled = False 'DISABLED CLSTCH10
            CmBxPrepod7s10.Enabled = False 'DISABLED CLSTCH10 
            ' Manual letters follow the three-row cut-off only while LitersLine is False.
            If LitersLine = False Then
                TxtBxLitMnl07s01.Enabled = True 'ENABLED CLSLITMNL01
                TxtBxLitMnl07s02.Enabled = True 'ENABLED CLSLITMNL02
                TxtBxLitMnl07s03.Enabled = True 'ENABLED CLSLITMNL03
                TxtBxLitMnl07s04.Enabled = False 'DISABLED CLSLITMNL04
                TxtBxLitMnl07s05.Enabled = False 'DISABLED CLSLITMNL05
                TxtBxLitMnl07s06.Enabled = False 'DISABLED CLSLITMNL06
                TxtBxLitMnl07s07.Enabled = False 'DISABLED CLSLITMNL07
                TxtBxLitMnl07s08.Enabled = False 'DISABLED CLSLITMNL08
                TxtBxLitMnl07s09.Enabled = False 'DISABLED CLSLITMNL09
                TxtBxLitMnl07s10.Enabled = False 'DISABLED CLSLITMNL10
            End If

            ' Rows 1 to 3 keep their entries. Going from 4 classes to 3 wipes only row 4.
            CmBxUchnKlv7s04.Text = ""
            CmBxUchnKlv7s05.Text = ""
            CmBxUchnKlv7s06.Text = ""
            CmBxUchnKlv7s07.Text = ""
            CmBxUchnKlv7s08.Text = ""
            CmBxUchnKlv7s09.Text = ""
            CmBxUchnKlv7s10.Text = ""
            ' The implicit "-1" to Integer conversion again requires Option Strict Off.
            CmBxUchnKlv7s04.SelectedIndex = "-1"
            CmBxUchnKlv7s05.SelectedIndex = "-1"
            CmBxUchnKlv7s06.SelectedIndex = "-1"
            CmBxUchnKlv7s07.SelectedIndex = "-1"
            CmBxUchnKlv7s08.SelectedIndex = "-1"
            CmBxUchnKlv7s09.SelectedIndex = "-1"
            CmBxUchnKlv7s10.SelectedIndex = "-1"

            ' Teacher combos for rows 4 to 10 are emptied the same way.
            CmBxPrepod7s04.Text = ""
            CmBxPrepod7s05.Text = ""
            CmBxPrepod7s06.Text = ""
            CmBxPrepod7s07.Text = ""
            CmBxPrepod7s08.Text = ""
            CmBxPrepod7s09.Text = ""
            CmBxPrepod7s10.Text = ""
            CmBxPrepod7s04.SelectedIndex = "-1"
            CmBxPrepod7s05.SelectedIndex = "-1"
            CmBxPrepod7s06.SelectedIndex = "-1"
            CmBxPrepod7s07.SelectedIndex = "-1"
            CmBxPrepod7s08.SelectedIndex = "-1"
            CmBxPrepod7s09.SelectedIndex = "-1"
            CmBxPrepod7s10.SelectedIndex = "-1"
        End If
    End Sub
    ''' <summary>
    ''' Four parallel classes, the highest count offered: rows 1 to 4 on, rows 5 to 10 off and
    ''' emptied.
    ''' </summary>
    Private Sub RBtt7s04_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtt7s04.CheckedChanged
        ' This runs before the Checked test so that unchecking this radio also blocks list
        ' loading.
        BttListLoad.Enabled = False
        If RBtt7s04.Checked = True Then
            ' Class7 must match the four enabled rows below.
            Class7 = 4
            LblKlassNum7s01.Enabled = True 'ENABLED CLSNUM01
            LblLiter7s01.Enabled = True 'ENABLED CLSLIT01
            LblUchnKlv7s01.Enabled = True 'ENABLED CLSLEAD01
            CmBxUchnKlv7s01.Enabled = True 'ENABLED CLSLEAD01
            LblPrepod7s01.Enabled = True 'ENABLED CLSTCH01
            CmBxPrepod7s01.Enabled = True 'ENABLED CLSTCH01
            LblKlassNum7s02.Enabled = True 'ENABLED CLSNUM02
            LblLiter7s02.Enabled = True 'ENABLED CLSLIT02
            LblUchnKlv7s02.Enabled = True 'ENABLED CLSLEAD02
            CmBxUchnKlv7s02.Enabled = True 'ENABLED CLSLEAD02
            LblPrepod7s02.Enabled = True 'ENABLED CLSTCH02
            CmBxPrepod7s02.Enabled = True 'ENABLED CLSTCH02
            LblKlassNum7s03.Enabled = True 'ENABLED CLSNUM03
            LblLiter7s03.Enabled = True 'ENABLED CLSLIT03
            LblUchnKlv7s03.Enabled = True 'ENABLED CLSLEAD03
            CmBxUchnKlv7s03.Enabled = True 'ENABLED CLSLEAD03
            LblPrepod7s03.Enabled = True 'ENABLED CLSTCH03
            CmBxPrepod7s03.Enabled = True 'ENABLED CLSTCH03
            LblKlassNum7s04.Enabled = True 'ENABLED CLSNUM04
            LblLiter7s04.Enabled = True 'ENABLED CLSLIT04
            LblUchnKlv7s04.Enabled = True 'ENABLED CLSLEAD04
            CmBxUchnKlv7s04.Enabled = True 'ENABLED CLSLEAD04
            LblPrepod7s04.Enabled = True 'ENABLED CLSTCH04
            CmBxPrepod7s04.Enabled = True 'ENABLED CLSTCH04 
            LblKlassNum7s05.Enabled = False 'DISABLED CLSNUM05
            LblLiter7s05.Enabled = False 'DISABLED CLSLIT05
            LblUchnKlv7s05.Enabled = False 'DISABLED CLSLEAD05
            CmBxUchnKlv7s05.Enabled = False 'DISABLED CLSLEAD05
            LblPrepod7s05.Enabled = False 'DISABLED CLSTCH05
            CmBxPrepod7s05.Enabled = False 'DISABLED CLSTCH05
            LblKlassNum7s06.Enabled = False 'DISABLED CLSNUM06
            LblLiter7s06.Enabled = False 'DISABLED CLSLIT06
            LblUchnKlv7s06.Enabled = False 'DISABLED CLSLEAD06
            CmBxUchnKlv7s06.Enabled = False 'DISABLED CLSLEAD06
            LblPrepod7s06.Enabled = False 'DISABLED CLSTCH06
            CmBxPrepod7s06.Enabled = False 'DISABLED CLSTCH06
            LblKlassNum7s07.Enabled = False 'DISABLED CLSNUM07
            LblLiter7s07.Enabled = False 'DISABLED CLSLIT07
            LblUchnKlv7s07.Enabled = False 'DISABLED CLSLEAD07
            CmBxUchnKlv7s07.Enabled = False 'DISABLED CLSLEAD07
            LblPrepod7s07.Enabled = False 'DISABLED CLSTCH07
            CmBxPrepod7s07.Enabled = False 'DISABLED CLSTCH07
            LblKlassNum7s08.Enabled = False 'DISABLED CLSNUM08
            LblLiter7s08.Enabled = False 'DISABLED CLSLIT08
            LblUchnKlv7s08.Enabled = False 'DISABLED CLSLEAD08
            CmBxUchnKlv7s08.Enabled = False 'DISABLED CLSLEAD08
            LblPrepod7s08.Enabled = False 'DISABLED CLSTCH08
            CmBxPrepod7s08.Enabled = False 'DISABLED CLSTCH08
            LblKlassNum7s09.Enabled = False 'DISABLED CLSNUM09
            LblLiter7s09.Enabled = False 'DISABLED CLSLIT09
            LblUchnKlv7s09.Enabled = False 'DISABLED CLSLEAD09
            CmBxUchnKlv7s09.Enabled = False 'DISABLED CLSLEAD09
            LblPrepod7s09.Enabled = False 'DISABLED CLSTCH09
            CmBxPrepod7s09.Enabled = False 'DISABLED CLSTCH09
            LblKlassNum7s10.Enabled = False 'DISABLED CLSNUM10
            LblLiter7s10.Enabled = False 'DISABLED CLSLIT10
            LblUchnKlv7s10.Enabled = False 'DISABLED CLSLEAD10
            CmBxUchnKlv7s10.Enabled = False 'DISABLED CLSLEAD10
            LblPrepod7s10.Enabled = False 'DISABLED CLSTCH10
            CmBxPrepod7s10.Enabled = False 'DISABLED CLSTCH10 
            ' Manual letters follow the four-row cut-off only while LitersLine is False.
            If LitersLine = False Then
                TxtBxLitMnl07s01.Enabled = True 'ENABLED CLSLITMNL01
                TxtBxLitMnl07s02.Enabled = True 'ENABLED CLSLITMNL02
                TxtBxLitMnl07s03.Enabled = True 'ENABLED CLSLITMNL03
                TxtBxLitMnl07s04.Enabled = True 'ENABLED CLSLITMNL04
                TxtBxLitMnl07s05.Enabled = False 'DISABLED CLSLITMNL05
                TxtBxLitMnl07s06.Enabled = False 'DISABLED CLSLITMNL06
                TxtBxLitMnl07s07.Enabled = False 'DISABLED CLSLITMNL07
                TxtBxLitMnl07s08.Enabled = False 'DISABLED CLSLITMNL08
                TxtBxLitMnl07s09.Enabled = False 'DISABLED CLSLITMNL09
                TxtBxLitMnl07s10.Enabled = False 'DISABLED CLSLITMNL10
            End If

            ' Rows 1 to 4 keep their entries. Rows 5 to 10 are emptied even though no handler here
            ' ever enables them.
            CmBxUchnKlv7s05.Text = ""
            CmBxUchnKlv7s06.Text = ""
            CmBxUchnKlv7s07.Text = ""
            CmBxUchnKlv7s08.Text = ""
            CmBxUchnKlv7s09.Text = ""
            CmBxUchnKlv7s10.Text = ""
            ' The implicit "-1" to Integer conversion again requires Option Strict Off.
            CmBxUchnKlv7s05.SelectedIndex = "-1"
            CmBxUchnKlv7s06.SelectedIndex = "-1"
            CmBxUchnKlv7s07.SelectedIndex = "-1"
            CmBxUchnKlv7s08.SelectedIndex = "-1"
            CmBxUchnKlv7s09.SelectedIndex = "-1"
            CmBxUchnKlv7s10.SelectedIndex = "-1"

            ' Teacher combos for rows 5 to 10 are emptied the same way.
            CmBxPrepod7s05.Text = ""
            CmBxPrepod7s06.Text = ""
            CmBxPrepod7s07.Text = ""
            CmBxPrepod7s08.Text = ""
            CmBxPrepod7s09.Text = ""
            CmBxPrepod7s10.Text = ""
            CmBxPrepod7s05.SelectedIndex = "-1"
            CmBxPrepod7s06.SelectedIndex = "-1"
            CmBxPrepod7s07.SelectedIndex = "-1"
            CmBxPrepod7s08.SelectedIndex = "-1"
            CmBxPrepod7s09.SelectedIndex = "-1"
            CmBxPrepod7s10.SelectedIndex = "-1"
        End If
    End Sub
End Class
