' Partial code of the form for adding a book by hand, covering the confirmation summary, window
' behaviour, input highlighting and the subject-area picker. ProcFillLabel copies the entered
' fields into paired header and value labels. The load and close handlers set and clear
' VariablesKit.FormBooksAddHandOpen and, when logging is on, append one line each to the log file.
' Choosing a subject area sets vOblstID and rebuilds the subject list. Both toolbar close buttons
' end in Me.Close, so every close goes through the FormClosed handler.
Imports System.IO
Imports System.Text

Partial Public Class FormBooksAddHand
    Inherits System.Windows.Forms.Form

    '******************************************************************
    'Заполняем информацию о книге для проверки при добавлении в базу
    '******************************************************************
    Private Sub ProcFillLabel()
        ' Header captions are rewritten on every call, and values are copied verbatim, so empty
        ' inputs give empty value labels. The labels show what was typed only at the moment of the
        ' call, so it must run after the text boxes are filled and again after any edit.
        LblNewBookInfoTitleHdr.Text = "Наименование:"
        LblNewBookInfoTitle.Text = TxBoxUchbn2.Text
        LblNewBookInfoKlassHdr.Text = "Класс:"
        LblNewBookInfoKlass.Text = TxBoxKlass2.Text
        LblNewBookInfoAutorHdr.Text = "Автор(ы):"
        LblNewBookInfoAutor.Text = TxBoxAutor2.Text
        LblNewBookInfoOblastHdr.Text = "Предметная область:"
        LblNewBookInfoOblast.Text = TxBoxPredmtOblast2.Text
        LblNewBookInfoPrdmtHdr.Text = "Предмет:"
        LblNewBookInfoPrdmt.Text = TxBoxPredmt2.Text
        LblNewBookInfoIzdatHdr.Text = "Издательство:"
        LblNewBookInfoIzdat.Text = TxBoxIzdat2.Text
        LblNewBookInfoWWWHdr.Text = "Страница в сети:"
        LblNewBookInfoWWW.Text = TxBoxWWW2.Text
        LblNewBookInfoNoteHdr.Text = "Примечание:"
        LblNewBookInfoNote.Text = TxBoxNote2.Text
        LblNewBookInfoISBNHdr.Text = "ISBN:"
        ' ISBN is the one value taken from a label rather than a text box.
        LblNewBookInfoISBN.Text = LblISBN2.Text
    End Sub

    '===============================================================
    '    ф о р м о й
    '===============================================================

    Private Sub FormBooksAddHand_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Gives control back to the main form before this form is disposed.
        FormGeneral.Enabled = True
        FormGeneral.Focus()
        If VariablesKit.LogEnabled = True Then
            ' The log is opened in append mode with UTF-8 and closed at once by Using, so each
            ' event adds one line without keeping the file locked.
            Using sw As StreamWriter = New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                sw.WriteLine(TimeString & "  FormBooksAddHand unLoad - Ok.")
            End Using
        End If
        ' The open flag is cleared before the menu click below, so any code run by that click
        ' already sees this form as closed.
        VariablesKit.FormBooksAddHandOpen = False
        If OpenFPU = True Then
            ' PerformClick runs the handler of FormGeneral's mnuCreateCardBook item as if the user
            ' had clicked it.
            FormGeneral.mnuCreateCardBook.PerformClick()
        End If
        ' Dispose and a forced collection come last, after the log write and the menu click have
        ' finished using the form.
        Me.Dispose()
        GC.Collect()
    End Sub

    Private Sub Me_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Only a left-button drag moves the window; other buttons and plain hovering return at
        ' once.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Sends the window the Win32 non-client left-button-down message with the caption hit-test
        ' code. Windows then treats the press as a grab of the title bar and moves the form with
        ' the mouse.
        Me.WndProc(Message.Create(Me.Handle, &HA1, CType(2, IntPtr), CType(0, IntPtr)))
        Me.Capture = False
    End Sub

    ''' <summary>
    ''' Sets the open flag so other code can tell this form is showing.
    ''' </summary>
    Private Sub FormBooksAddHand_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VariablesKit.FormBooksAddHandOpen = True
        If VariablesKit.LogEnabled = True Then
            Using sw As StreamWriter = New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                ' The leading newline puts a blank line in the log before each load entry,
                ' separating sessions from the unload line written on close.
                sw.WriteLine(vbNewLine & TimeString & "  FormBooksAddHand Load - Ok.")
            End Using
        End If
        ' Processes pending window messages so the form can repaint before loading goes on.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    '==============================================================
    '   э л е м е н т ы     т у л б а р  а
    '===============================================================

    'Кнопка закрыть
    Private Sub BttESC_Click(sender As Object, e As EventArgs) Handles BttESC.Click
        ' Routes Escape through the Close button, so both paths share one close sequence.
        BttClose.PerformClick()
    End Sub

    '===============================================================
    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub

    '===============================================================
    '   э л е м е н т ы      ф о р м ы
    '===============================================================
    Private Sub TxBoxUchbnkTitle_GotFocus(sender As Object, e As EventArgs) Handles TxBoxUchbnkTitle.GotFocus
        ' Ivory marks the focused field, and WhiteSmoke restores it on leaving; the area combo box
        ' below uses the same pair.
        TxBoxUchbnkTitle.BackColor = Color.Ivory
    End Sub

    '===============================================================
    Private Sub TxBoxUchbnkTitle_LostFocus(sender As Object, e As EventArgs) Handles TxBoxUchbnkTitle.LostFocus
        TxBoxUchbnkTitle.BackColor = Color.WhiteSmoke
    End Sub

    '===============================================================
    Private Sub CmbBoxPredmtOblast_GotFocus(sender As Object, e As EventArgs) Handles CmbBoxPredmtOblast.GotFocus
        CmbBoxPredmtOblast.BackColor = Color.Ivory
    End Sub

    '===============================================================
    Private Sub CmbBoxPredmtOblast_LostFocus(sender As Object, e As EventArgs) Handles CmbBoxPredmtOblast.LostFocus
        CmbBoxPredmtOblast.BackColor = Color.WhiteSmoke
    End Sub

    '===============================================================
    ''' <summary>
    ''' Matches the exact area text. Any text not listed leaves both vOblstID and the subject list
    ''' unchanged.
    ''' </summary>
    Private Sub CmbBoxPredmtOblast_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBoxPredmtOblast.SelectedIndexChanged
        ' Each listed area sets vOblstID from 1 to 11, in the order of the cases. For example,
        ' choosing "Искусство" gives vOblstID = 2 and a subject list of four items.
        Select Case CmbBoxPredmtOblast.Text
            Case ""
                ' An empty area empties the subject list but keeps the previous vOblstID.
                CmbBoxPredmt.Items.Clear()
                CmbBoxPredmt.Text = ""

            Case "Естественнонаучные предметы"
                vOblstID = 1
                ' Clearing the items and the text before adding new ones ensures that no subject
                ' from the earlier area stays selected or listed.
                CmbBoxPredmt.Items.Clear()
                CmbBoxPredmt.Text = ""
                CmbBoxPredmt.Items.Add("Астрономия")
                CmbBoxPredmt.Items.Add("Биология")
                CmbBoxPredmt.Items.Add("Введение в естественно-научные предметы")
                CmbBoxPredmt.Items.Add("Естествознание")
                CmbBoxPredmt.Items.Add("Природоведение")
                CmbBoxPredmt.Items.Add("Физика")
                CmbBoxPredmt.Items.Add("Химия")

            Case "Искусство"
                vOblstID = 2
                CmbBoxPredmt.Items.Clear()
                CmbBoxPredmt.Text = ""
                CmbBoxPredmt.Items.Add("Изобразительное искусство")
                CmbBoxPredmt.Items.Add("Искусство")
                CmbBoxPredmt.Items.Add("Мировая художественная культура")
                CmbBoxPredmt.Items.Add("Музыка")

            Case "Математика и информатика"
                vOblstID = 3
                CmbBoxPredmt.Items.Clear()
                CmbBoxPredmt.Text = ""
                CmbBoxPredmt.Items.Add("Алгебра")
                CmbBoxPredmt.Items.Add("Геометрия")
                CmbBoxPredmt.Items.Add("Информатика")
                CmbBoxPredmt.Items.Add("Математика")
                CmbBoxPredmt.Items.Add("Математика: алгебра и начала математического анализа, геометрия")

            Case "Общественнонаучные предметы"
                vOblstID = 4
                CmbBoxPredmt.Items.Clear()
                CmbBoxPredmt.Text = ""
                CmbBoxPredmt.Items.Add("Всеобщая история")
                CmbBoxPredmt.Items.Add("География")
                CmbBoxPredmt.Items.Add("История")
                CmbBoxPredmt.Items.Add("Обществознание")
                CmbBoxPredmt.Items.Add("Право")
                CmbBoxPredmt.Items.Add("Россия в мире")
                CmbBoxPredmt.Items.Add("Экономика")

            Case "Обществознание и естествознание"
                vOblstID = 5
                CmbBoxPredmt.Items.Clear()
                CmbBoxPredmt.Text = ""
                ' Several areas offer a single subject, sometimes with the same name as the area
                ' itself, as with ОДНКР, ОРКСЭ, Технология and Черчение.
                CmbBoxPredmt.Items.Add("Окружающий мир")

            Case "ОДНКР"
                vOblstID = 6
                CmbBoxPredmt.Items.Clear()
                CmbBoxPredmt.Text = ""
                CmbBoxPredmt.Items.Add("ОДНКР")

            Case "ОРКСЭ"
                vOblstID = 7
                CmbBoxPredmt.Items.Clear()
                CmbBoxPredmt.Text = ""
                CmbBoxPredmt.Items.Add("ОРКСЭ")

            Case "Технология"
                vOblstID = 8
                CmbBoxPredmt.Items.Clear()
                CmbBoxPredmt.Text = ""
                CmbBoxPredmt.Items.Add("Технология")

            Case "Физическая культура, экология и ОБЖ"
                vOblstID = 9
                CmbBoxPredmt.Items.Clear()
                CmbBoxPredmt.Text = ""
                CmbBoxPredmt.Items.Add("Основы безопасности жизнедеятельности")
                CmbBoxPredmt.Items.Add("Физическая культура")
                CmbBoxPredmt.Items.Add("Экология")

            Case "Филология"
                vOblstID = 10
                CmbBoxPredmt.Items.Clear()
                CmbBoxPredmt.Text = ""
                CmbBoxPredmt.Items.Add("Второй иностранный язык")
                CmbBoxPredmt.Items.Add("Иностранный язык")
                CmbBoxPredmt.Items.Add("Литература")
                CmbBoxPredmt.Items.Add("Литературное чтение")
                CmbBoxPredmt.Items.Add("Литературное чтение на родном языке")
                CmbBoxPredmt.Items.Add("Родная литература")
                CmbBoxPredmt.Items.Add("Родной язык")
                CmbBoxPredmt.Items.Add("Русский язык")
                CmbBoxPredmt.Items.Add("Русский язык и литература")
                CmbBoxPredmt.Items.Add("Чтение")

            Case "Черчение"
                ' The last listed area takes the highest ID, 11.
                vOblstID = 11
                CmbBoxPredmt.Items.Clear()
                CmbBoxPredmt.Text = ""
                CmbBoxPredmt.Items.Add("Черчение")

        End Select
    End Sub

    '===============================================================
    '   к н о п к и   э л е м е н т о в   ф о р м ы
    '===============================================================

End Class
