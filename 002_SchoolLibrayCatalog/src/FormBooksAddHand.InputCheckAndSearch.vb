' Drives the hand-entry form for adding a textbook: it highlights input fields on focus, checks
' the required fields, picks a cover image and searches the database for similar textbooks before
' adding. Control passes through panels in a fixed order. PanPrepare holds the inputs, BttOK
' validates them and copies them into the "2" fields on PanRecAdd, and BttYesAdd reads only those
' copies. BttYesAdd resolves subject and area ids over the OleDb connection LclConStr, queries
' FPU, and shows either PanSearchResult or PanBookAdd. Form-level state shared here includes
' vPrdmtID, CoverSelected, OpenFPU, LogEnabled and LogFilePth.
Imports System.Data.OleDb
Imports System.Data
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Text
Imports System.Threading.Thread

Partial Public Class FormBooksAddHand
    Inherits System.Windows.Forms.Form

#Region "Обработка введённой информации"

#Region "ComboboxKatalogSellerseByMySelection"

    ''' <summary>
    ''' Maps the selected subject text to a fixed numeric id from 1 to 41, numbered in the
    ''' alphabetical order of the names listed. For example, "Биология" gives 3 and "Экономика"
    ''' gives 41.
    ''' </summary>
    Private Sub CmbBoxPredmt_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbBoxPredmt.SelectedIndexChanged

        ' The match is exact and case-sensitive on the combobox text. Text that matches no Case
        ' leaves vPrdmtID at its previous value rather than resetting it.
        Select Case CmbBoxPredmt.Text

            Case "Алгебра"
                vPrdmtID = 1
            Case "Астрономия"
                vPrdmtID = 2
            Case "Биология"
                vPrdmtID = 3
            Case "Введение в естественно-научные предметы"
                vPrdmtID = 4
            Case "Всеобщая история"
                vPrdmtID = 5
            Case "Второй иностранный язык"
                vPrdmtID = 6
            Case "География"
                vPrdmtID = 7
            Case "Геометрия"
                vPrdmtID = 8
            Case "Естествознание"
                vPrdmtID = 9
            Case "Изобразительное искусство"
                vPrdmtID = 10
            Case "Иностранный язык"
                vPrdmtID = 11
            Case "Информатика"
                vPrdmtID = 12
            Case "Искусство"
                vPrdmtID = 13
            Case "История"
                vPrdmtID = 14
            Case "Литература"
                vPrdmtID = 15
            Case "Литературное чтение"
                vPrdmtID = 16
            Case "Литературное чтение на родном языке"
                vPrdmtID = 17
            Case "Математика"
                vPrdmtID = 18
            Case "Математика: алгебра и начала математического анализа, геометрия"
                vPrdmtID = 19
            Case "Мировая художественная культура"
                vPrdmtID = 20
            Case "Музыка"
                vPrdmtID = 21
            Case "Обществознание"
                vPrdmtID = 22
            Case "Окружающий мир"
                vPrdmtID = 23
            Case "ОРКСЭ"
                vPrdmtID = 24
            Case "Основы безопасности жизнедеятельности"
                vPrdmtID = 25
            Case "ОДНКР"
                vPrdmtID = 26
            Case "Право"
                vPrdmtID = 27
            Case "Природоведение"
                vPrdmtID = 28
            Case "Родная литература"
                vPrdmtID = 29
            Case "Родной язык"
                vPrdmtID = 30
            Case "Россия в мире"
                vPrdmtID = 31
            Case "Русский язык"
                vPrdmtID = 32
            Case "Русский язык и литература"
                vPrdmtID = 33
            Case "Технология"
                vPrdmtID = 34
            Case "Физика"
                vPrdmtID = 35
            Case "Физическая культура"
                vPrdmtID = 36
            Case "Химия"
                vPrdmtID = 37
            Case "Черчение"
                vPrdmtID = 38
            Case "Чтение"
                vPrdmtID = 39
            Case "Экология"
                vPrdmtID = 40
            Case "Экономика"
                vPrdmtID = 41
        End Select

    End Sub

    ''' <summary>
    ''' Every input control in this region uses the same pair of handlers: Ivory while focused and
    ''' WhiteSmoke after focus leaves, so the active field stands out.
    ''' </summary>
    Private Sub CmbBoxPredmt_GotFocus(sender As Object, e As System.EventArgs) Handles CmbBoxPredmt.GotFocus
        CmbBoxPredmt.BackColor = Color.Ivory
    End Sub

    Private Sub CmbBoxPredmt_LostFocus(sender As Object, e As System.EventArgs) Handles CmbBoxPredmt.LostFocus
        CmbBoxPredmt.BackColor = Color.WhiteSmoke
    End Sub


    Private Sub CmbBoxKlass_GotFocus(sender As Object, e As System.EventArgs) Handles CmbBoxKlass.GotFocus
        CmbBoxKlass.BackColor = Color.Ivory
    End Sub

    Private Sub CmbBoxKlass_LostFocus(sender As Object, e As System.EventArgs) Handles CmbBoxKlass.LostFocus
        CmbBoxKlass.BackColor = Color.WhiteSmoke
    End Sub


    Private Sub TxBoxAutor_GotFocus(sender As Object, e As System.EventArgs) Handles TxBoxAutor.GotFocus
        TxBoxAutor.BackColor = Color.Ivory
    End Sub

    Private Sub TxBoxAutor_LostFocus(sender As Object, e As System.EventArgs) Handles TxBoxAutor.LostFocus
        TxBoxAutor.BackColor = Color.WhiteSmoke
    End Sub


    Private Sub CmbBoxIzdat_GotFocus(sender As Object, e As System.EventArgs) Handles CmbBoxIzdat.GotFocus
        CmbBoxIzdat.BackColor = Color.Ivory
    End Sub

    Private Sub CmbBoxIzdat_LostFocus(sender As Object, e As System.EventArgs) Handles CmbBoxIzdat.LostFocus
        CmbBoxIzdat.BackColor = Color.WhiteSmoke
    End Sub


    Private Sub TxBoxWWW_GotFocus(sender As Object, e As System.EventArgs) Handles TxBoxWWW.GotFocus
        TxBoxWWW.BackColor = Color.Ivory
    End Sub

    Private Sub TxBoxWWW_LostFocus(sender As Object, e As System.EventArgs) Handles TxBoxWWW.LostFocus
        TxBoxWWW.BackColor = Color.WhiteSmoke
    End Sub


    Private Sub TxBoxISBN_GotFocus(sender As Object, e As System.EventArgs) Handles TxBoxISBN.GotFocus
        TxBoxISBN.BackColor = Color.Ivory
    End Sub

    Private Sub TxBoxISBN_LostFocus(sender As Object, e As System.EventArgs) Handles TxBoxISBN.LostFocus
        TxBoxISBN.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub TxBoxNote_GotFocus(sender As Object, e As System.EventArgs) Handles TxBoxNote.GotFocus
        TxBoxNote.BackColor = Color.Ivory
    End Sub

    Private Sub TxBoxNote_LostFocus(sender As Object, e As System.EventArgs) Handles TxBoxNote.LostFocus
        TxBoxNote.BackColor = Color.WhiteSmoke
    End Sub

#End Region


    ''' <summary>
    ''' Returns from the confirmation panel to the input panel so the user can correct values. The
    ''' field values themselves are kept.
    ''' </summary>
    Private Sub BttEdit_Click(sender As System.Object, e As System.EventArgs) Handles BttEdit.Click
        PanPrepare.Enabled = True
        PanPrepare.Visible = True
        PanRecAdd.Visible = False
        PanRecAdd.Enabled = False
    End Sub

    ''' <summary>
    ''' Checks the required fields in a fixed order: title, subject area, subject, class, author,
    ''' publisher and then ISBN. It stops at the first empty one. Each value that passes is copied
    ''' into its "2" counterpart at once, so an early exit leaves the earlier copies already
    ''' updated. Only exact empty text counts as missing; a field of spaces passes.
    ''' </summary>
    Private Sub BttOK_Click(sender As System.Object, e As System.EventArgs) Handles BttOK.Click
        '===============================================================БЛОК проверки заполнения обязательных полей

        If TxBoxUchbnkTitle.Text = "" Then
            ' MistyRose shows while the modal message box is open. After the box closes, the field
            ' is set back to Ivory and focused so the user can type the value.
            TxBoxUchbnkTitle.BackColor = Color.MistyRose
            MsgBox("Не указано наименование добавляемого учебника", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            TxBoxUchbnkTitle.BackColor = Color.Ivory
            TxBoxUchbnkTitle.Focus()
            Exit Sub
        Else
            TxBoxUchbn2.Text = TxBoxUchbnkTitle.Text
        End If

        If CmbBoxPredmtOblast.Text = "" Then
            CmbBoxPredmtOblast.BackColor = Color.MistyRose
            MsgBox("Не выбрана предметная область добавляемого учебника", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            CmbBoxPredmtOblast.BackColor = Color.Ivory
            CmbBoxPredmtOblast.Focus()
            Exit Sub
        Else
            TxBoxPredmtOblast2.Text = CmbBoxPredmtOblast.Text
        End If

        If CmbBoxPredmt.Text = "" Then
            CmbBoxPredmt.BackColor = Color.MistyRose
            MsgBox("Не выбран предмет добавляемого учебника", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            CmbBoxPredmt.BackColor = Color.Ivory
            CmbBoxPredmt.Focus()
            Exit Sub
        Else
            TxBoxPredmt2.Text = CmbBoxPredmt.Text
        End If

        If CmbBoxKlass.Text = "" Then
            CmbBoxKlass.BackColor = Color.MistyRose
            MsgBox("Не выбрана параллель добавляемого учебника", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            CmbBoxKlass.BackColor = Color.Ivory
            CmbBoxKlass.Focus()
            Exit Sub
        Else
            TxBoxKlass2.Text = CmbBoxKlass.Text
        End If

        If TxBoxAutor.Text = "" Then
            TxBoxAutor.BackColor = Color.MistyRose
            MsgBox("Не указан автор (коллектив авторов) добавляемого учебника", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            TxBoxAutor.BackColor = Color.Ivory
            TxBoxAutor.Focus()
            Exit Sub
        Else
            TxBoxAutor2.Text = TxBoxAutor.Text
        End If

        If CmbBoxIzdat.Text = "" Then
            CmbBoxIzdat.BackColor = Color.MistyRose
            MsgBox("Не указан издатель добавляемого учебника", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            CmbBoxIzdat.BackColor = Color.Ivory
            CmbBoxIzdat.Focus()
            Exit Sub
        Else
            TxBoxIzdat2.Text = CmbBoxIzdat.Text
        End If

        ' The web address is optional. When it is empty, a fixed default address is copied
        ' instead.
        If TxBoxWWW.Text = "" Then
            TxBoxWWW2.Text = "https://yandex.ru/"
        Else
            TxBoxWWW2.Text = TxBoxWWW.Text
        End If

        ' The note is optional. When it is empty, a default note ending with today's date is used.
        If TxBoxNote.Text = "" Then
            TxBoxNote2.Text = "Самостоятельно добавлен в базу данных " & Today
        Else
            TxBoxNote2.Text = TxBoxNote.Text
        End If

        ' ISBN is checked after the optional fields, so their defaults are already copied when
        ' this check fails. The final panel switch runs only when all seven required checks pass.
        If TxBoxISBN.Text = "" Then
            TxBoxISBN.BackColor = Color.MistyRose
            MsgBox("Не указан номер ISBN добавляемого учебника", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            TxBoxISBN.BackColor = Color.Ivory
            TxBoxISBN.Focus()
            Exit Sub
        Else
            LblISBN2.Text = TxBoxISBN.Text
        End If

        '=============================================================КОНЕЦ БЛОКА проверки заполнения обязательных полей

        PanPrepare.Enabled = False
        PanPrepare.Visible = False
        PanRecAdd.Visible = True
        PanRecAdd.Enabled = True

    End Sub

    ''' <summary>
    ''' Loads a chosen .jpg as the cover into both the selection box and the preview box on the
    ''' confirmation panel. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub PicBoxCoverSelect_Click(sender As System.Object, e As System.EventArgs) Handles PicBoxCoverSelect.Click

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The extension test ignores case. Only names ending in ".jpg" pass,
            ' so ".jpeg" triggers the message.
            If Microsoft.VisualBasic.Right(OpenFileDialog1.FileName, 4).ToLowerInvariant() <> ".jpg" Then
                MsgBox("Вы пытаетесь открыть файл недопустимого формата." & vbNewLine &
                       "Возможно открытие только изображений (формат .jpg)", MsgBoxStyle.Information, ("Школьная БИБЛИОТЕКА"))
                Exit Sub
            End If

            Try
                ' The old images are held so they can be disposed only after both new loads
                ' succeed. If either load throws, the old images stay referenced and are not
                ' disposed.
                Dim oldCoverSelect As Image = PicBoxCoverSelect.Image
                Dim oldCover2 As Image = PicBoxCover2.Image
                ' The file is loaded twice, so each PictureBox owns its own Image object and
                ' disposing one never affects the other.
                PicBoxCoverSelect.Image = Image.FromFile(OpenFileDialog1.FileName)
                PicBoxCover2.Image = Image.FromFile(OpenFileDialog1.FileName)
                CoverSelected = True
                ' CoverSelected is set only after both loads succeed, so a failed load keeps its
                ' previous value.
                If oldCoverSelect IsNot Nothing Then oldCoverSelect.Dispose()
                If oldCover2 IsNot Nothing Then oldCover2.Dispose()
            Catch ex As Exception

                ' A specific message is shown when the failing method is WinIOError. Any other load
                ' error shows a general message, and CoverSelected keeps its previous value.
                If ex.TargetSite.Name = "WinIOError" Then
                    MsgBox("Не удалось открыть данный файл. Возможно он занят другим приложением. Проверьте - не открыт ли выбранный файл в MsExcel.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                Else
                    MsgBox("Не удалось загрузить выбранный файл как изображение. Обложка не изменена.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                End If

            End Try
        Else
        End If

    End Sub

    ''' <summary>
    ''' Searches the working database for textbooks similar to the confirmed entry. While it runs,
    ''' input panels and the close button are disabled and a searching notice is shown. Any database
    ''' failure logs the error, restores the panels and exits without changing the grid.
    ''' </summary>
    Private Sub BttYesAdd_Click(sender As System.Object, e As System.EventArgs) Handles BttYesAdd.Click

        PanRecAdd.Enabled = False
        PanBttClose.Enabled = False

        PanSearchNote.Visible = True
        PanSearchNote.Enabled = True

        ' DoEvents lets the form repaint so the notice appears before the blocking database calls.
        ' The calls repeated between steps keep the UI responsive.
        System.Windows.Forms.Application.DoEvents()

        '=========================================================================== ВЫЯСНЯЕМ ID предмета учебника
        Dim cmd1 As New OleDbCommand("SELECT [UchPredmet].[id] FROM [UchPredmet] WHERE [predmet]=?", LclConStr) 'Команда на выборку
        ' OleDb parameters are positional, so each "?" binds to the parameters in the order they
        ' are added.
        cmd1.Parameters.AddWithValue("?", TxBoxPredmt2.Text)
        Dim da1 As New OleDbDataAdapter(cmd1) 'Адаптер - передаточное устройство БД (ADO)
        Dim dt1 As New DataTable() 'Таблица для хранения и обработки выборки

        System.Windows.Forms.Application.DoEvents()

        ' The subject id is looked up by the subject's text, not taken from vPrdmtID.
        Try 'Пробуем достать ID предмета
            da1.Fill(dt1) 'Выполняем выборочное заполнение таблицы dt1 данными, которые адаптер da1 достал по команде cmd1

        Catch ex As Exception
            ' The log is appended in UTF-8 only when logging is enabled. Only the first 200
            ' characters of the exception text are kept.
            If LogEnabled = True Then
                Using wrtr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    wrtr.WriteLine(TimeString & "  Не удалось выяснить ID предмета. Сбой при подключении к БД." & vbNewLine & Microsoft.VisualBasic.Left(ex.ToString, 200))
                End Using
            End If
            ' Undoes the busy state set at the start so the user can try again or close the form.
            PanSearchNote.Enabled = False
            PanSearchNote.Visible = False
            PanRecAdd.Enabled = True
            PanBttClose.Enabled = True
            Exit Sub
        End Try

        '==========================================================================================================КОНЕЦ БЛОКА

        System.Windows.Forms.Application.DoEvents()

        '=========================================================================== ВЫЯСНЯЕМ ID учебной области учебника
        Dim cmd2 As New OleDbCommand("SELECT [UchOblast].[id] FROM [UchOblast] WHERE [oblast]=?", LclConStr) 'Команда на выборку
        ' Looks up the subject area id the same way, by the text copied onto the confirmation
        ' panel.
        cmd2.Parameters.AddWithValue("?", TxBoxPredmtOblast2.Text)
        Dim da2 As New OleDbDataAdapter(cmd2) 'Адаптер - передаточное устройство БД (ADO)
        Dim dt2 As New DataTable() 'Таблица для хранения и обработки выборки

        System.Windows.Forms.Application.DoEvents()

        Try 'Пробуем достать ID предметной области
            da2.Fill(dt2) 'Выполняем выборочное заполнение таблицы dt2 данными, которые адаптер da2 достал по команде cmd2

        Catch ex As Exception
            If LogEnabled = True Then
                Using wrtr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    wrtr.WriteLine(TimeString & "  Не удалось выяснить ID предметной области. Сбой при подключении к БД." & vbNewLine & Microsoft.VisualBasic.Left(ex.ToString, 200))
                End Using
            End If
            PanSearchNote.Enabled = False
            PanSearchNote.Visible = False
            PanRecAdd.Enabled = True
            PanBttClose.Enabled = True
            Exit Sub
        End Try

        System.Windows.Forms.Application.DoEvents()

        '==========================================================================================================КОНЕЦ БЛОКА

        '=========================================================================== Ищем в рабочей БД аналогичные добавляемому учебники
        Dim cmd3 As New OleDbCommand("SELECT [FPU].[id],[FPU].[number],[FPU].[autor],[FPU].[title],[FPU].[klass] FROM [FPU] WHERE ([FPU].[autor]=?) Or ([FPU].[autor]=? And [FPU].[title]=?) Or ([FPU].[autor]=? And [FPU].[oblastid]=?) Or ([FPU].[autor]=? And [FPU].[predmetid]=?) Or ([FPU].[title]=? And [FPU].[klass]=?) Or ([FPU].[predmetid]=? And [FPU].[klass]=?)", LclConStr) 'Команда на выборку
        ' The eleven values bind in the query's order. Because the first condition matches on
        ' author alone, the next three are covered by it. In effect a row matches on the same
        ' author, or the same title and class, or the same subject id and class. For example, a
        ' book by a different author with the same title and class 5 still matches.
        cmd3.Parameters.AddWithValue("?", TxBoxAutor2.Text)
        cmd3.Parameters.AddWithValue("?", TxBoxAutor2.Text)
        cmd3.Parameters.AddWithValue("?", TxBoxUchbn2.Text)
        cmd3.Parameters.AddWithValue("?", TxBoxAutor2.Text)
        ' Reads the first row of each lookup directly, so the subject and subject area text must
        ' each match at least one row.
        cmd3.Parameters.AddWithValue("?", dt2(0)(0))
        cmd3.Parameters.AddWithValue("?", TxBoxAutor2.Text)
        cmd3.Parameters.AddWithValue("?", dt1(0)(0))
        cmd3.Parameters.AddWithValue("?", TxBoxUchbn2.Text)
        cmd3.Parameters.AddWithValue("?", TxBoxKlass2.Text)
        cmd3.Parameters.AddWithValue("?", dt1(0)(0))
        cmd3.Parameters.AddWithValue("?", TxBoxKlass2.Text)
        Dim da3 As New OleDbDataAdapter(cmd3) 'Адаптер - передаточное устройство БД (ADO)
        Dim dt3 As New DataTable() 'Таблица для хранения и обработки выборки


        System.Windows.Forms.Application.DoEvents()

        Try
            da3.Fill(dt3) 'Выполняем выборочное заполнение таблицы dt3 данными, которые адаптер da3 достал по команде cmd3

        Catch ex As Exception

            If LclConStr.State = ConnectionState.Open Then
                LclConStr.Close()
            End If

            If LogEnabled = True Then
                Using wrtr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    wrtr.WriteLine(TimeString & "  Не удалось определить наличие добавляемого учебника в рабочей базе данных. Сбой при подключении к БД." & vbNewLine & Microsoft.VisualBasic.Left(ex.ToString, 200))
                End Using
            End If
            PanSearchNote.Enabled = False
            PanSearchNote.Visible = False
            PanRecAdd.Enabled = True
            PanBttClose.Enabled = True
            Exit Sub
        End Try

        System.Windows.Forms.Application.DoEvents()

        ' Binding the result table to the grid also creates its columns, which the styling below
        ' refers to by index.
        DGV_BD.DataSource = dt3

        System.Windows.Forms.Application.DoEvents()


        '=========================================================================== Блок - СЛУЧАЙ НАЙДЕНЫ В БД ПОДХОДЯШИЕ УЧЕБНИКИ
        If DGV_BD.RowCount > 0 Then

            ' Makes sure a current row exists by selecting the author cell of the first row.
            If DGV_BD.CurrentRow Is Nothing = True Then
                DGV_BD.CurrentCell = DGV_BD.Rows(0).Cells(2)
            End If

            DGV_BD.ColumnHeadersHeight = 30
            DGV_BD.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
            DGV_BD.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

            ' The first two columns, id and number, stay in the data but are hidden. Only author,
            ' title and class are shown, with author and title sharing the remaining width.
            DGV_BD.Columns(0).Visible = False
            DGV_BD.Columns(1).Visible = False
            DGV_BD.Columns(2).HeaderText = "Автор(ы)"
            DGV_BD.Columns(3).HeaderText = "Учебник"
            DGV_BD.Columns(4).HeaderText = "Класс"
            DGV_BD.Columns(4).Width = 100

            DGV_BD.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DGV_BD.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            PanSearchNote.Enabled = False
            PanSearchNote.Visible = False
            PanRecAdd.Visible = False
            PanBttClose.Enabled = True
            PanSearchResult.Visible = True
            PanSearchResult.Enabled = True

            '=========================================================================== КОНЕЦ Блока - СЛУЧАЙ НАЙДЕНЫ В БД ПОДХОДЯШИЕ УЧЕБНИКИ
        Else
            '=========================================================================== Блок - СЛУЧАЙ НЕ НАЙДЕНО В БД ПОДХОДЯШИХ УЧЕБНИКОВ
            PanSearchNote.Enabled = False
            ' With no matches, the form skips the result list and goes straight to the add panel
            ' with an explanatory message.
            PanSearchNote.Visible = False
            PanRecAdd.Visible = False
            PanBttClose.Enabled = True
            LblPanBookAddtInfo.BackColor = Color.White
            LblPanBookAddtInfo.Text = "В рабочей базе данных не обнаружено подходящих под условия запроса учебников." & vbNewLine & vbNewLine & "Еще раз проверьте вновь добавляемые сведения на предмет отсутствия оЧепятак и нажмите кнопку «ДОБАВИТЬ УЧЕБНИК»"

            ' Fills the add panel's labels before the panel is shown.
            ProcFillLabel()

            PanBookAdd.Visible = True
            PanBookAdd.Enabled = True

        End If

        '=========================================================================== КОНЕЦ Блока - СЛУЧАЙ НЕ НАЙДЕНО В БД ПОДХОДЯШИХ УЧЕБНИКОВ

    End Sub

    Private Sub BttCloseForm_Click(sender As System.Object, e As System.EventArgs) Handles BttCloseForm.Click
        ' Sets OpenFPU before closing so code outside this form can see how it was closed.
        OpenFPU = True
        Me.Close()
    End Sub

#End Region

End Class
