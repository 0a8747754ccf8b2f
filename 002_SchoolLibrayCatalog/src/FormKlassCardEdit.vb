' Lets a user pick a class from the school-year list, review the textbooks recorded on its class
' teacher's card, and move the class and all of that card's textbooks to another teacher. It also
' edits a class's pupil count. Every query runs through the shared connection LclConStr and reads
' from the tables UchGod, Prepody, KlassCard, SchoolBook and FPU. Grids are filled by
' OleDbDataAdapter, which handles the connection itself, while each UPDATE opens and closes
' LclConStr by hand. The form toggles between the class-selection panel and the card panel, and a
' small overlay handles the pupil count. The rest of the code reads the grids' current rows by
' fixed column index.
Imports System.Data.OleDb
Public Class FormKlassCardEdit
    ''' <summary>
    ''' Counts successful teacher changes; it goes up by one after each completed transfer in
    ''' BttAccept_Click.
    ''' </summary>
    Dim FormReLoaded As Int32 = 0
    Dim vKlassCard As String
    ''' <summary>
    ''' Pupil count of the class when the count editor was opened; NumUpDownObuchKlv_ValueChanged
    ''' compares against it to decide whether saving is allowed.
    ''' </summary>
    Dim ObuchKlvOld As Integer

    ''' <summary>
    ''' Fills DGV_Klassy with every school-year row joined to its teacher, shows the first teacher's
    ''' photo and lays out the grid; called on load, after a teacher change and after a pupil-count
    ''' edit.
    ''' </summary>
    Private Sub LoadDGVKlassy()
        Dim MyDataAdapter As OleDbDataAdapter
        Dim MyCommand As OleDbCommand         'Объявляем переменную где будет хранится наш запрос
        Dim MyDataTable As DataTable            'Объявляем новую таблицу

        ' Column order matters: the rest of the form reads cells 0 (prepodid), 3 (photo file
        ' name), 4 (class) and 5 (pupil count) by index. The inner join drops UchGod rows whose
        ' teacher id has no Prepody row.
        MyCommand = New OleDbCommand("SELECT [UchGod].[prepodid],[UchGod].[period],[Prepody].[fio],[Prepody].[photo],[UchGod].[klass],[UchGod].[uchnkolvo] " & _
                        "FROM ([UchGod] " & _
                            "INNER JOIN [Prepody] ON [Prepody].[id]=[UchGod].[prepodid])", LclConStr)

        MyDataAdapter = New OleDbDataAdapter(MyCommand)

        MyDataTable = New DataTable
        MyDataAdapter.Fill(MyDataTable)

        DGV_Klassy.DataSource = MyDataTable

        ' The current cell is put on column 2, the teacher name, which is the first column left
        ' visible after columns 0 and 1 are hidden below.
        If DGV_Klassy.Rows.Count > 0 Then _
            DGV_Klassy.CurrentCell = DGV_Klassy(2, 0)

        ' With an empty result there is no current row, so the photo and column setup are skipped
        ' and the grid keeps its default columns.
        If Nothing Is DGV_Klassy.CurrentRow Then
            ' Типа защиты от падения при незаполненной таблице
        Else
            ' The photo path is FlPthPhoto followed by the stored file name; a missing file clears
            ' the picture instead of failing.
            If (IO.File.Exists(FlPthPhoto & DGV_Klassy.CurrentRow.Cells(3).Value)) Then
                Dim FileOpener As New IO.FileStream(FlPthPhoto & DGV_Klassy.CurrentRow.Cells(3).Value, IO.FileMode.Open, IO.FileAccess.Read)
                Using TmpImg As Image = Image.FromStream(FileOpener)
                    ' The image is copied into a new Bitmap so the picture box no longer depends
                    ' on the file stream, which is closed right after.
                    PicBoxPrepodPhoto.Image = New Bitmap(TmpImg)
                End Using
                FileOpener.Close()
            Else
                PicBoxPrepodPhoto.Image = Nothing
            End If

            ' Настройка отображения главной формы
            LblUchGodVal.Text = UchGodVal
            DGV_Klassy.Columns(0).Visible = False
            DGV_Klassy.Columns(1).Visible = False
            DGV_Klassy.Columns(3).Visible = False
            DGV_Klassy.Columns(2).Width = 500
            DGV_Klassy.Columns(4).Width = 120
            DGV_Klassy.Columns(5).Width = 100

            DGV_Klassy.ColumnHeadersHeight = 35
            DGV_Klassy.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
            DGV_Klassy.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
            DGV_Klassy.Columns(2).HeaderText = "Классный руководитель"
            DGV_Klassy.Columns(4).HeaderText = "Класс"
            DGV_Klassy.Columns(5).HeaderText = "Обуч."
        End If
    End Sub

    ''' <summary>
    ''' Acts only while the left button is held: it passes a synthesized message for the form's own
    ''' handle to WndProc, then releases mouse capture.
    ''' </summary>
    Private Sub Me_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        Me.WndProc(Message.Create(Me.Handle, &HA1, 2, 0))
        Me.Capture = False
    End Sub

    ''' <summary>
    ''' On close, logs the unload, re-enables and focuses FormGeneral, disposes this form and forces
    ''' a garbage collection.
    ''' </summary>
    Private Sub FormKlassCardEdit_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If LogEnabled Then
            Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWriter.WriteLine(TimeString & "  " & "FormKlassCardEdit unLoad - Ok.")
            End Using
        End If

        FormGeneral.Enabled = True
        FormGeneral.Focus()
        Me.Dispose()
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Starts on the class-selection panel; the handler is called again from BttAccept_Click to
    ''' reload the class list after a teacher change.
    ''' </summary>
    Private Sub FormKlassCardEdit_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        PanKlassSelect.Visible = True
        PanKlassSelect.Enabled = True

        If LogEnabled Then
            Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWriter.WriteLine(vbNewLine & TimeString & "  " & "FormKlassCardEdit Load - Ok.")
            End Using
        End If

        LoadDGVKlassy()
    End Sub

    Private Sub BttESC1_Click(sender As System.Object, e As System.EventArgs) Handles BttESC1.Click
        Me.Close()
    End Sub

    Private Sub BttESC2_Click(sender As System.Object, e As System.EventArgs) Handles BttESC2.Click
        Me.Close()
    End Sub

    Private Sub BttClose_Click(sender As System.Object, e As System.EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Raises the panel behind the close button while the pointer is over it.
    ''' </summary>
    Private Sub BttClose_MouseEnter(sender As System.Object, e As System.EventArgs) Handles BttClose.MouseEnter
        PanBttClose.BringToFront()
    End Sub

    ''' <summary>
    ''' Shows the help panel and highlights the title while the pointer is on the help button;
    ''' DoEvents lets the panel paint at once.
    ''' </summary>
    Private Sub BttHelp_MouseEnter(sender As System.Object, e As System.EventArgs) Handles BttHelp.MouseEnter
        PanHelp.Visible = True
        PanHelp.Enabled = True
        LblNameForm.BackColor = Color.Coral
        PanBttHlp.BringToFront()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Hides the help panel and restores the title colour when the pointer leaves the help button.
    ''' </summary>
    Private Sub BttHelp_MouseLeave(sender As System.Object, e As System.EventArgs) Handles BttHelp.MouseLeave
        PanHelp.Visible = False
        PanHelp.Enabled = False
        LblNameForm.BackColor = Color.LightSkyBlue
        Application.DoEvents()
    End Sub

    Private Sub DGV_Uchebnik_MouseEnter(sender As Object, e As EventArgs) Handles DGV_Uchebnik.MouseEnter
        DGV_Uchebnik.Focus()
    End Sub

    ''' <summary>
    ''' Moves from class selection to the card of the selected class. It loads the textbooks held
    ''' under that class's teacher and the full teacher list used to choose a replacement. Nothing
    ''' happens when the class grid has no current row.
    ''' </summary>
    Private Sub BttKlassSelect_Click(sender As Object, e As EventArgs) Handles BttKlassSelect.Click
        If Nothing Is DGV_Klassy.CurrentRow Then Exit Sub
        PanKlassSelect.Enabled = False
        PanKlassSelect.Visible = False
        ' Escape now closes the form through BttESC2 while the card panel is shown; BttBack_Click
        ' puts BttESC1 back.
        Me.CancelButton = BttESC2
        PanCardData.Visible = True
        PanCardData.Enabled = True

        LabelSelectedKlass.Text = DGV_Klassy.CurrentRow.Cells(4).Value
        LblNameForm.Text = "Карточка  " & DGV_Klassy.CurrentRow.Cells(4).Value & "  класса"

        ' Both picture boxes now refer to the same Image object as the selected-class photo.
        PictureBoxPrepodPhoto2.Image = PicBoxPrepodPhoto.Image

        Dim MyDataAdapter As OleDbDataAdapter
        Dim MyCommand As OleDbCommand         'Объявляем переменную где будет хранится наш запрос
        Dim MyDataTable As DataTable            'Объявляем новую таблицу

        ' Card rows are matched by teacher id, not by class: KlassCard.prepodid must equal the
        ' selected row's prepodid (cell 0). Columns come back as 0 SchoolBook id, 1 title, 2
        ' class, 3 author, 4 publisher, 5 quantity, 6 KlassCard id.
        MyCommand = New OleDbCommand("SELECT [SchoolBook].[id],[FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel],[KlassCard].[kolvo],[KlassCard].[id] " & _
                                     "FROM ([SchoolBook] " & _
                                        "INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id]) " & _
                                            "INNER JOIN [KlassCard] ON ([KlassCard].[prepodid] = ? AND [KlassCard].[uchbnid] = [SchoolBook].[id])", LclConStr)
        MyCommand.Parameters.AddWithValue("?", DGV_Klassy.CurrentRow.Cells(0).Value)

        MyDataAdapter = New OleDbDataAdapter(MyCommand)
        MyDataTable = New DataTable
        MyDataAdapter.Fill(MyDataTable)

        DGV_Uchebnik.DataSource = MyDataTable

        If DGV_Uchebnik.Rows.Count > 0 Then _
            DGV_Uchebnik.CurrentCell = DGV_Uchebnik(1, 0)

        DGV_Uchebnik.ColumnHeadersHeight = 35
        DGV_Uchebnik.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGV_Uchebnik.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

        DGV_Uchebnik.Columns(1).HeaderText = "Предмет"
        DGV_Uchebnik.Columns(2).HeaderText = "Кл."
        DGV_Uchebnik.Columns(3).HeaderText = "Автор"
        DGV_Uchebnik.Columns(4).HeaderText = "Издатель"
        DGV_Uchebnik.Columns(5).HeaderText = "Кол-во"
        ' The two id columns stay in the table but are hidden from view.
        DGV_Uchebnik.Columns(0).Visible = False
        DGV_Uchebnik.Columns(6).Visible = False

        DGV_Uchebnik.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_Uchebnik.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DGV_Uchebnik.Columns(1).Width = 250
        DGV_Uchebnik.Columns(2).Width = 60
        DGV_Uchebnik.Columns(3).Width = 245
        DGV_Uchebnik.Columns(4).Width = 150
        DGV_Uchebnik.Columns(5).Width = 60

        '--------------------------------------------------------------------------------

        Dim MyDataAdapter2 As OleDbDataAdapter
        Dim MyCommand2 As OleDbCommand         'Объявляем переменную где будет хранится наш запрос
        Dim MyDataTable2 As DataTable            'Объявляем новую таблицу

        ' All teachers are listed, including the current one; BttAccept_Click refuses a
        ' replacement who already leads a class. Column 0 is the id, 1 the name, 2 the room and 3
        ' the photo file name read by DGV_NewPrepod_SelectionChanged, so Prepody needs at least
        ' four columns in that order.
        MyCommand2 = New OleDbCommand("SELECT * FROM [Prepody]", LclConStr)
        MyDataAdapter2 = New OleDbDataAdapter(MyCommand2)
        MyDataTable2 = New DataTable
        MyDataAdapter2.Fill(MyDataTable2)

        DGV_NewPrepod.DataSource = MyDataTable2

        DGV_NewPrepod.ColumnHeadersHeight = 35
        DGV_NewPrepod.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGV_NewPrepod.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

        DGV_NewPrepod.Columns(1).HeaderText = "Преподаватель"
        DGV_NewPrepod.Columns(2).HeaderText = "Каб.№"
        DGV_NewPrepod.Columns(0).Visible = False
        DGV_NewPrepod.Columns(3).Visible = False

        DGV_NewPrepod.Columns(1).Width = 585
        DGV_NewPrepod.Columns(2).Width = 180

        If DGV_NewPrepod.Rows.Count > 0 Then _
            DGV_NewPrepod.CurrentCell = DGV_NewPrepod(1, 0)
    End Sub

    ''' <summary>
    ''' Returns from the card panel to class selection and restores the Escape and Enter buttons and
    ''' the title text.
    ''' </summary>
    Private Sub BttBack_Click(sender As Object, e As EventArgs) Handles BttBack.Click
        PanCardData.Visible = False
        PanCardData.Enabled = False

        PanKlassSelect.Enabled = True
        PanKlassSelect.Visible = True
        Me.CancelButton = BttESC1
        Me.AcceptButton = BttKlassSelect

        LblNameForm.Text = "Редактор карточек классов (смена классного руководителя)"
    End Sub

    ''' <summary>
    ''' A double click on a class cell does the same as pressing the select button, including its
    ''' empty-grid guard.
    ''' </summary>
    Private Sub DGV_Klassy_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV_Klassy.CellContentDoubleClick
        BttKlassSelect.PerformClick()
    End Sub

    Private Sub DGV_Klassy_MouseEnter(sender As Object, e As EventArgs) Handles DGV_Klassy.MouseEnter
        DGV_Klassy.Focus()
    End Sub

    ''' <summary>
    ''' Keeps the photo in step with the selected class, the same way as LoadDGVKlassy; with no
    ''' current row nothing changes.
    ''' </summary>
    Private Sub DGV_Klassy_SelectionChanged(sender As Object, e As EventArgs) Handles DGV_Klassy.SelectionChanged
        If Nothing Is DGV_Klassy.CurrentRow Then
            ' Типа защиты от падения при незаполненной таблице
        Else
            If (IO.File.Exists(FlPthPhoto & DGV_Klassy.CurrentRow.Cells(3).Value)) Then
                Dim FileOpener As New IO.FileStream(FlPthPhoto & DGV_Klassy.CurrentRow.Cells(3).Value, IO.FileMode.Open, IO.FileAccess.Read)
                Using TmpImg As Image = Image.FromStream(FileOpener)
                    PicBoxPrepodPhoto.Image = New Bitmap(TmpImg)
                End Using
                FileOpener.Close()
            Else
                PicBoxPrepodPhoto.Image = Nothing
            End If
        End If
    End Sub

    Private Sub DGV_NewPrepod_MouseEnter(sender As Object, e As EventArgs) Handles DGV_NewPrepod.MouseEnter
        DGV_NewPrepod.Focus()
    End Sub

    ''' <summary>
    ''' Shows the photo of the candidate teacher from cell 3 of the teacher list, or clears it when
    ''' the file is absent.
    ''' </summary>
    Private Sub DGV_NewPrepod_SelectionChanged(sender As Object, e As EventArgs) Handles DGV_NewPrepod.SelectionChanged
        If Nothing Is DGV_NewPrepod.CurrentRow Then
            ' Типа защиты от падения при незаполненной таблице
        Else
            If (IO.File.Exists(FlPthPhoto & DGV_NewPrepod.CurrentRow.Cells(3).Value)) Then
                Dim FileOpener As New IO.FileStream(FlPthPhoto & DGV_NewPrepod.CurrentRow.Cells(3).Value, IO.FileMode.Open, IO.FileAccess.Read)
                Using TmpImg As Image = Image.FromStream(FileOpener)
                    PictureBoxNewPrepodPhoto.Image = New Bitmap(TmpImg)
                End Using
                FileOpener.Close()
            Else
                PictureBoxNewPrepodPhoto.Image = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hands the selected class and its card to the teacher chosen in DGV_NewPrepod. It first
    ''' blocks a candidate who already has a UchGod row. Then it repoints every KlassCard row and
    ''' every UchGod row of the old teacher id to the new one, refreshes the form and reports the
    ''' result.
    ''' </summary>
    Private Sub BttAccept_Click(sender As Object, e As EventArgs) Handles BttAccept.Click
        ' Проверяем есть ли на старом руководителе учебники задолженности
        Dim MyDataAdapter As OleDbDataAdapter
        Dim MyCommand As OleDbCommand         'Объявляем переменную где будет хранится наш запрос
        Dim MyDataTable As DataTable            'Объявляем новую таблицу

        ' Only the row count of this result is used, to tell whether the old teacher has any
        ' textbooks on card.
        MyCommand = New OleDbCommand("SELECT [uchbnid] FROM [KlassCard] WHERE [prepodid] = ?", LclConStr)
        MyCommand.Parameters.AddWithValue("?", DGV_Klassy.CurrentRow.Cells(0).Value)

        MyDataAdapter = New OleDbDataAdapter(MyCommand)
        MyDataTable = New DataTable
        MyDataAdapter.Fill(MyDataTable)
        'Проверка ----------------------------------------------------------------------------
        Dim Kl As String = DGV_Klassy.CurrentRow.Cells(4).Value

        ' Ids are compared as late-bound values: for example old 7 and new 12 continue with the
        ' transfer, while 7 and 7 fall to the last branch and cancel.
        If DGV_Klassy.CurrentRow.Cells(0).Value <> DGV_NewPrepod.CurrentRow.Cells(0).Value Then
            ' Проверяющие условия --------------------------------------------------------------
            ' Проверяем чтобы новый руководитель класса не был классным в другом классе
            Dim MyDataAdapter1 As OleDbDataAdapter
            Dim MyCommand1 As OleDbCommand         'Объявляем переменную где будет хранится наш запрос
            Dim MyDataTable1 As DataTable            'Объявляем новую таблицу

            MyCommand1 = New OleDbCommand("SELECT [UchGod].[prepodid],[UchGod].[klass] FROM [UchGod] " & _
                                         "WHERE [UchGod].[prepodid]=?", LclConStr)
            MyCommand1.Parameters.AddWithValue("?", DGV_NewPrepod.CurrentRow.Cells(0).Value)

            MyDataAdapter1 = New OleDbDataAdapter(MyCommand1)
            MyDataTable1 = New DataTable
            MyDataAdapter1.Fill(MyDataTable1)
            ' Any UchGod row for the candidate stops the change; the message names the class from
            ' the first such row.
            If MyDataTable1.Rows.Count > 0 Then
                MsgBox("Выбранный преподаватель является классным руководителем" & vbNewLine &
                       "в " & MyDataTable1.Rows(0).Item(1) & " классе" & vbNewLine &
                       vbNewLine &
                       "Выберите другого преподавателя в нижнем списке.",
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                Exit Sub
            End If
            ' ----------------------------------------------------------------------------------
            ' Производим запись о передаче в профильную таблицу и у фрейма:
            If MyDataTable.Rows.Count > 0 Then
                ' Передача учебников от преп. к преп. в таблице "KlassCard"
                Dim MyCommand2 As OleDbCommand
                ' Moves every card row of the old teacher at once; for example three textbook rows
                ' under id 7 all get id 12.
                MyCommand2 = New OleDbCommand("UPDATE [KlassCard] SET [prepodid] = ?" &
                                             " WHERE [KlassCard].[prepodid] = ?", LclConStr)
                MyCommand2.Parameters.AddWithValue("?", DGV_NewPrepod.CurrentRow.Cells(0).Value)
                MyCommand2.Parameters.AddWithValue("?", DGV_Klassy.CurrentRow.Cells(0).Value)

                Try
                    LclConStr.Open()
                    MyCommand2.ExecuteNonQuery()
                    LclConStr.Close()
                Catch ex As Exception
                    If LclConStr.State = ConnectionState.Open Then _
                        LclConStr.Close()

                    If LogEnabled Then
                        Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            LogWriter.WriteLine(TimeString & "  " & "Не удалось передать учебники на подотчет нового преподавателя..." & vbNewLine & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    MsgBox("Не удалось передать учебники на подотчет нового преподавателя..." & vbNewLine & Strings.Left(ex.ToString, 200), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    ' A failure here ends the handler before UchGod is touched, so the class stays
                    ' with the old teacher.
                    Exit Sub
                End Try
            ElseIf MyDataTable.Rows.Count = 0 Then    ' Если задолж. нет то просто пишем лог, инфо-сообщение не выводим.. и делаем передачу классного рук-ва
                If LogEnabled Then
                    Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogWriter.WriteLine(TimeString & "  " & "Выбранному преподавателю (в класс) выдача учебников не осуществлялась. Задолженностей не обнаружено. Будет произведена простая передача классного руководства.")
                    End Using
                End If
                ' With no textbooks on card only the class leadership moves; the user is still
                ' told so before the update runs.
                MsgBox("Выбранному преподавателю выдача учебников не осуществлялась. Задолженностей не обнаружено. Будет произведена простая передача классного руководства.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            End If
            ' Передача классного руководителя учебного период (таблица "UchGod")
            Dim MyCommand1A As OleDbCommand
            ' Changes every UchGod row of the old teacher, so all periods that teacher led pass to
            ' the new one. If this step fails after the card rows were moved, those card rows stay
            ' under the new teacher.
            MyCommand1A = New OleDbCommand("UPDATE [UchGod] SET [prepodid] = ?" &
                                           " WHERE [UchGod].[prepodid] = ?", LclConStr)
            MyCommand1A.Parameters.AddWithValue("?", DGV_NewPrepod.CurrentRow.Cells(0).Value)
            MyCommand1A.Parameters.AddWithValue("?", DGV_Klassy.CurrentRow.Cells(0).Value)

            Try
                LclConStr.Open()
                MyCommand1A.ExecuteNonQuery()
                LclConStr.Close()
            Catch ex As Exception
                If LclConStr.State = ConnectionState.Open Then _
                    LclConStr.Close()

                If LogEnabled Then
                    Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogWriter.WriteLine(TimeString & "  " & "Не удалось изменить преподавателя в таблице учебного периода..." & vbNewLine & Strings.Left(ex.ToString, 250))
                    End Using
                End If
                MsgBox("Не удалось изменить преподавателя в таблице учебного периода..." & vbNewLine & Strings.Left(ex.ToString, 200), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                Exit Sub
            End Try
            ' Обновление формы.
            FormReLoaded = FormReLoaded + 1
            ' Reruns the load handler to refill the class grid, then goes back to class selection.
            ' DGV_NewPrepod is not reloaded, so its current row still names the new teacher for
            ' the message and log below.
            FormKlassCardEdit_Load(sender, e)
            BttBack.PerformClick()
            MsgBox("В  " & Kl & "  класс назначен новый классный руководитель:" & vbNewLine &
                   DGV_NewPrepod.CurrentRow.Cells(1).Value & vbNewLine &
                   "Все учебники переданы на подотчет данного педагога.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")

            If LogEnabled Then
                Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogWriter.WriteLine(TimeString & "  " &
                                        "В " & Kl & " класс назначен новый классный руководитель: " & DGV_NewPrepod.CurrentRow.Cells(1).Value & ". Все учебники переданы на подотчет данного педагога.")
                End Using
            End If
        ElseIf DGV_Klassy.CurrentRow.Cells(0).Value = DGV_NewPrepod.CurrentRow.Cells(0).Value Then
            MsgBox("Выбран один и тот же преподаватель в качестве замещаемого и замещающего." &
                   " Действие отменено.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        End If
    End Sub

    ''' <summary>
    ''' Opens the pupil-count overlay for the selected class and locks the class grid and its
    ''' buttons until the overlay is closed.
    ''' </summary>
    Private Sub BttObuchKlvEdit_Click(sender As Object, e As EventArgs) Handles BttObuchKlvEdit.Click
        If Nothing Is DGV_Klassy.CurrentRow Then
            '  Защита от падения
        Else
            PanObuchKlvBack.Visible = True
            PanObuchKlvBack.Enabled = True
            PanObuchKlv.Visible = True
            PanObuchKlv.Enabled = True

            DGV_Klassy.Enabled = False
            BttKlassSelect.Enabled = False
            BttObuchKlvEdit.Enabled = False

            ' ObuchKlvOld is stored before the spinner is set, so the ValueChanged handler already
            ' compares against the new class; for example 25 and 25 leave saving disabled. If the
            ' spinner already holds that value no ValueChanged fires and the Ok button keeps its
            ' previous state. The count must fall within the spinner's Minimum and Maximum, or
            ' setting Value throws.
            ObuchKlvOld = DGV_Klassy.Rows(DGV_Klassy.CurrentRow.Index).Cells(5).Value
            NumUpDownObuchKlv.Value = DGV_Klassy.Rows(DGV_Klassy.CurrentRow.Index).Cells(5).Value
            LblKlassName.Text = "Класс " & DGV_Klassy.Rows(DGV_Klassy.CurrentRow.Index).Cells(4).Value

        End If
    End Sub

    ''' <summary>
    ''' Closes the overlay without saving and unlocks the class grid and buttons.
    ''' </summary>
    Private Sub BttObuchKlvEsc_Click(sender As Object, e As EventArgs) Handles BttObuchKlvEsc.Click
        PanObuchKlv.Visible = False
        PanObuchKlv.Enabled = False
        PanObuchKlvBack.Visible = False
        PanObuchKlvBack.Enabled = False

        DGV_Klassy.Enabled = True
        BttKlassSelect.Enabled = True
        BttObuchKlvEdit.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes the spinner value as the new pupil count, then reloads the class grid. Either way the
    ''' overlay is closed and the grid and buttons are unlocked again.
    ''' </summary>
    Private Sub BttObuchKlvOk_Click(sender As Object, e As EventArgs) Handles BttObuchKlvOk.Click
        If LogEnabled Then
            Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWriter.WriteLine(TimeString & "  " & "Попытка изменения количества обучающихся в " & DGV_Klassy.Rows(DGV_Klassy.CurrentRow.Index).Cells(4).Value & " классе...")
            End Using
        End If

        Dim CrID As Integer = DGV_Klassy.CurrentRow.Index
        Dim KlCrName As String = DGV_Klassy.Rows(DGV_Klassy.CurrentRow.Index).Cells(4).Value

        Dim MyCommand As OleDbCommand         'Объявляем переменную где будет хранится наш запрос

        ' Rows are matched by class name, not by period, so every UchGod row with that class name
        ' gets the new count.
        MyCommand = New OleDbCommand("UPDATE [UchGod] SET [uchnkolvo] = ?" &
                                     " WHERE [UchGod].[klass] = ?", LclConStr)
        MyCommand.Parameters.AddWithValue("?", NumUpDownObuchKlv.Value)
        MyCommand.Parameters.AddWithValue("?", KlCrName)

        Try
            LclConStr.Open()
            MyCommand.ExecuteNonQuery()
            LclConStr.Close()
        Catch ex As Exception
            If LclConStr.State = ConnectionState.Open Then _
                LclConStr.Close()

            If LogEnabled Then
                Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogWriter.WriteLine(TimeString & "  " & "Не удалось изменить количество обучающихся в " & KlCrName & " классе..." & vbNewLine & Strings.Left(ex.ToString, 250))
                End Using
            End If

            MsgBox("Не удалось изменить количество обучающихся в " & KlCrName & " классе..." & vbNewLine & Strings.Left(ex.ToString, 200), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")

            PanObuchKlv.Visible = False
            PanObuchKlv.Enabled = False
            PanObuchKlvBack.Visible = False
            PanObuchKlvBack.Enabled = False

            DGV_Klassy.Enabled = True
            BttKlassSelect.Enabled = True
            BttObuchKlvEdit.Enabled = True
            ' After a failed update nothing is reloaded and the grid still shows the old count.
            Exit Sub
        End Try
        If LogEnabled Then
            Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWriter.WriteLine(TimeString & "  " & "В " & KlCrName & " классе количество обучающихся исправлено на " & NumUpDownObuchKlv.Value)
            End Using
        End If
        MsgBox("В " & KlCrName & " классе количество обучающихся исправлено на " & NumUpDownObuchKlv.Value, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")

        PanObuchKlv.Visible = False
        PanObuchKlv.Enabled = False
        PanObuchKlvBack.Visible = False
        PanObuchKlvBack.Enabled = False

        DGV_Klassy.Enabled = True
        BttKlassSelect.Enabled = True
        BttObuchKlvEdit.Enabled = True

        ' The reload puts fresh values in the grid; the current cell then goes to the class column
        ' of the first row, not back to the edited class.
        Call LoadDGVKlassy()

        DGV_Klassy.CurrentCell = DGV_Klassy(4, 0)
    End Sub

    ''' <summary>
    ''' Saving is allowed only when the spinner differs from the count stored on opening; for
    ''' example 25 to 26 enables Ok, and going back to 25 disables it again.
    ''' </summary>
    Private Sub NumUpDownObuchKlv_ValueChanged(sender As Object, e As EventArgs) Handles NumUpDownObuchKlv.ValueChanged
        If NumUpDownObuchKlv.Value <> ObuchKlvOld Then
            BttObuchKlvOk.Enabled = True
        Else
            BttObuchKlvOk.Enabled = False
        End If
    End Sub

End Class
