' Records one textbook row for a provision report each time the user moves on to the next
' textbook. The click handler refuses to go on while the total pupil count is zero. NextUchbnk
' then writes the textbook's class number, copy count, pupil count and subject ID into the shared
' arrays PredmtArryInt and PredmtArryTxt at row Iteration. A lookup keyed by class, title and
' author lets a textbook chosen again use up its remaining copies rather than count them twice,
' and consecutive rows with the same subject and class are folded together. The class selection
' controls are then reset and WiteAction1 is raised.
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.InteropServices.Marshal
Imports unvell.ReoGrid
Imports unvell.ReoGrid.IO.OpenXML.Schema
Imports MySql.Data
Imports MySql.Data.MySqlClient
Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' NextUchbnk leaves LblUchnAllKolvo at "0", so this check also blocks a second press until
    ''' classes are chosen again.
    ''' </summary>
    Private Sub BttNextUchbnk_Click(sender As Object, e As EventArgs) Handles BttNextUchbnk.Click
        If LblUchnAllKolvo.Text = "0" Then
            MsgBox("Не выбран ни один класс. С нулевым количеством учеников обеспеченность расчитать не возможно.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        NextUchbnk()
    End Sub

    Private Sub NextUchbnk()
        ' The key is the plain concatenation of class, title and author, so the same textbook on
        ' the same class always finds its earlier entry.
        Dim multiCheck As String = LblUchbnkKlass.Text & LblUchbnkName.Text & LblUchbnkAutor.Text
        Dim uchbIndx As Integer = 65000
        uchbIndx = Array.IndexOf(UchbMultArr, multiCheck)
        ' A new key is appended at UchbMultIndx with the full copy count from column 3 of the
        ' selected parallel. The pupil count is also stored there for a later draw-down.
        If uchbIndx = -1 Then
            UchbMultArr(UchbMultIndx) = multiCheck
            ' Needs an item selected in LVwParallelAll, and the label and subitem texts must be
            ' integers or Convert.ToInt32 throws.
            UchbMultKlvo(UchbMultIndx) = Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(3).Text)
            UchnMultKlvo(UchbMultIndx) = Convert.ToInt32(LblUchnAllKolvo.Text)
            UchbMultIndx = UchbMultIndx + 1
        Else
            ' A repeat use subtracts the previous use's pupils from the copies still held, then
            ' stores the current pupils. For example, 30 copies used first by 12 pupils and then
            ' by 10 give 30-12=18 here, and a third use gives 18-10=8.
            UchbMultKlvo(uchbIndx) = UchbMultKlvo(uchbIndx) - UchnMultKlvo(uchbIndx)
            UchnMultKlvo(uchbIndx) = Convert.ToInt32(LblUchnAllKolvo.Text)
            ' The remainder is clamped so a shortage shows as zero copies rather than a negative
            ' count.
            If UchbMultKlvo(uchbIndx) < 0 Then UchbMultKlvo(uchbIndx) = 0
        End If

        'Число класса на котором будет учиться учебник.
        PredmtArryInt(Iteration, 0) = Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(0).Text)
        If uchbIndx = -1 Then
            'Количетво учебников на параллели.
            PredmtArryInt(Iteration, 1) = Convert.ToInt32(LVwParallelAll.SelectedItems(0).SubItems(3).Text)
        Else
            ' A repeat use reports only the copies left after the earlier uses, not the full
            ' stock.
            PredmtArryInt(Iteration, 1) = UchbMultKlvo(uchbIndx)
        End If
        'Количество учеников.
        PredmtArryInt(Iteration, 2) = Convert.ToInt32(LblUchnAllKolvo.Text)
        'ID предмета, которому относятся выбранные классы.
        PredmtArryInt(Iteration, 3) = Convert.ToInt32(LblUchbnkPredmet.Text)
        'Списываем в двухмерой массив.
        'Название учебника
        PredmtArryTxt(Iteration, 0) = LblUchbnkName.Text
        'Автор
        PredmtArryTxt(Iteration, 1) = LblUchbnkAutor.Text
        'Номер и буква, класс на котором начнется учиться ученик с выданным учебником.
        PredmtArryTxt(Iteration, 2) = LblUchbnkKlass.Text

        'Если предмет и класс совпадают с предыдущей строкой, то количество учебников и учеников записать под одним номером строки.
        If Iteration > 0 Then
            ' An example: the previous row has subject 5, class 7 and 10 copies for 12 pupils, and
            ' the current row has subject 5, class 7 and 20 copies for 25 pupils. The previous row
            ' becomes 30 copies for 37 pupils.
            If PredmtArryInt(Iteration, 3) = PredmtArryInt(Iteration - 1, 3) And PredmtArryInt(Iteration, 0) = PredmtArryInt(Iteration - 1, 0) Then
                PredmtArryInt(Iteration - 1, 1) = PredmtArryInt(Iteration - 1, 1) + PredmtArryInt(Iteration, 1)
                PredmtArryInt(Iteration - 1, 2) = PredmtArryInt(Iteration - 1, 2) + PredmtArryInt(Iteration, 2)

                ' The absorbed row has 999 in every integer column, while its text columns keep
                ' the current textbook's title, author and class.
                PredmtArryInt(Iteration, 0) = 999
                PredmtArryInt(Iteration, 1) = 999
                PredmtArryInt(Iteration, 2) = 999
                PredmtArryInt(Iteration, 3) = 999
                ' The surviving row now covers more than one textbook, so its title and author are
                ' replaced by summary texts.
                PredmtArryTxt(Iteration - 1, 0) = "Несколько учебников на параллели"
                PredmtArryTxt(Iteration - 1, 1) = "Разные авторы"
                ' SameName counts how many rows have been folded into an earlier one.
                SameName = SameName + 1
                Threading.Thread.Sleep(100)
            End If
        End If
        ' This runs after the merge check, so any merge above compared the subject ID as it was
        ' read from LblUchbnkPredmet.
        If vModeSelect = 41 Or vModeSelect = 63 Or vModeSelect = 64 Or vModeSelect = 86 Then
            ' Right and Left take six characters, the length of "Азбука". Any title that starts or
            ' ends with it in either capitalisation matches, e.g. "Русская азбука", and the row is
            ' renamed and given subject ID 0.
            If Microsoft.VisualBasic.Right(LblUchbnkName.Text, 6) = "Азбука" Or Microsoft.VisualBasic.Right(LblUchbnkName.Text, 6) = "азбука" Or Microsoft.VisualBasic.Left(LblUchbnkName.Text, 6) = "Азбука" Or Microsoft.VisualBasic.Left(LblUchbnkName.Text, 6) = "азбука" Or LblUchbnkName.Text = "Азбука" Then
                PredmtArryTxt(Iteration, 0) = "Азбука"
                PredmtArryInt(Iteration, 3) = 0
            End If
        End If

        ' Every class check box is cleared so the next textbook starts with no classes selected.
        ChkBox00a.Checked = False : ChkBox00b.Checked = False : ChkBox00v.Checked = False : ChkBox00g.Checked = False : ChkBox00d.Checked = False
        ChkBox01a.Checked = False : ChkBox01b.Checked = False : ChkBox01v.Checked = False : ChkBox01g.Checked = False : ChkBox01d.Checked = False : ChkBox01e.Checked = False
        ChkBox02a.Checked = False : ChkBox02b.Checked = False : ChkBox02v.Checked = False : ChkBox02g.Checked = False : ChkBox02d.Checked = False : ChkBox02e.Checked = False
        ChkBox03a.Checked = False : ChkBox03b.Checked = False : ChkBox03v.Checked = False : ChkBox03g.Checked = False : ChkBox03d.Checked = False : ChkBox03e.Checked = False
        ChkBox04a.Checked = False : ChkBox04b.Checked = False : ChkBox04v.Checked = False : ChkBox04g.Checked = False : ChkBox04d.Checked = False : ChkBox04e.Checked = False
        ChkBox05a.Checked = False : ChkBox05b.Checked = False : ChkBox05v.Checked = False : ChkBox05g.Checked = False : ChkBox05d.Checked = False : ChkBox05e.Checked = False
        ChkBox06a.Checked = False : ChkBox06b.Checked = False : ChkBox06v.Checked = False : ChkBox06g.Checked = False : ChkBox06d.Checked = False : ChkBox06e.Checked = False
        ChkBox07a.Checked = False : ChkBox07b.Checked = False : ChkBox07v.Checked = False : ChkBox07g.Checked = False : ChkBox07d.Checked = False : ChkBox07e.Checked = False
        ChkBox08a.Checked = False : ChkBox08b.Checked = False : ChkBox08v.Checked = False : ChkBox08g.Checked = False : ChkBox08d.Checked = False : ChkBox08e.Checked = False
        ChkBox09a.Checked = False : ChkBox09b.Checked = False : ChkBox09v.Checked = False : ChkBox09g.Checked = False : ChkBox09d.Checked = False : ChkBox09e.Checked = False
        ChkBox10a.Checked = False : ChkBox10b.Checked = False : ChkBox10v.Checked = False : ChkBox10g.Checked = False : ChkBox10d.Checked = False : ChkBox10e.Checked = False
        ChkBox11a.Checked = False : ChkBox11b.Checked = False : ChkBox11v.Checked = False : ChkBox11g.Checked = False : ChkBox11d.Checked = False : ChkBox11e.Checked = False
        ChkBox12a.Checked = False : ChkBox12b.Checked = False : ChkBox12v.Checked = False : ChkBox12g.Checked = False : ChkBox12d.Checked = False

        ' Each class panel is disabled and tinted, so the panels stay closed until other code
        ' re-enables them.
        PanChkKlasses00.BackColor = Color.MistyRose : PanChkKlasses00.Enabled = False : PanChkKlasses01.BackColor = Color.MistyRose : PanChkKlasses01.Enabled = False : PanChkKlasses02.BackColor = Color.MistyRose : PanChkKlasses02.Enabled = False : PanChkKlasses03.BackColor = Color.MistyRose : PanChkKlasses03.Enabled = False : PanChkKlasses04.BackColor = Color.MistyRose : PanChkKlasses04.Enabled = False : PanChkKlasses05.BackColor = Color.MistyRose : PanChkKlasses05.Enabled = False : PanChkKlasses06.BackColor = Color.MistyRose : PanChkKlasses06.Enabled = False : PanChkKlasses07.BackColor = Color.MistyRose : PanChkKlasses07.Enabled = False : PanChkKlasses08.BackColor = Color.MistyRose : PanChkKlasses08.Enabled = False : PanChkKlasses09.BackColor = Color.MistyRose : PanChkKlasses09.Enabled = False : PanChkKlasses10.BackColor = Color.MistyRose : PanChkKlasses10.Enabled = False : PanChkKlasses11.BackColor = Color.MistyRose : PanChkKlasses11.Enabled = False : PanChkKlasses12.BackColor = Color.MistyRose : PanChkKlasses12.Enabled = False

        ' The Integer 0 becomes the text "0", which is the exact value the click handler's guard
        ' tests.
        LblUchnKlassKolvo.Text = 0 : LblUchnAllKolvo.Text = 0

        WiteAction1 = True
    End Sub

End Class
