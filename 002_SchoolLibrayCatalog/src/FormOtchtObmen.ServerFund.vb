Imports MySql.Data.MySqlClient

''' <summary>
''' The exchange fund on the collective server: publishing the surplus (tab "Передать в фонд"),
''' reading and booking the fund (tab "Состояние фонда"), the grade selection 0 to 11 and the
''' window buttons.
''' </summary>
Partial Public Class FormOtchtObmen
    Inherits System.Windows.Forms.Form

#Region "Выбор параллели 0-11"
    Private Sub RBttKlassSelectOF0_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttKlassSelectOF0.CheckedChanged
        ProcKlassSelectOF(0, RBttKlassSelectOF0, GrBoxOF00, DGVObFond00, "([FPU].[klass]='0')")
    End Sub
    Private Sub RBttKlassSelectOF1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttKlassSelectOF1.CheckedChanged
        ProcKlassSelectOF(1, RBttKlassSelectOF1, GrBoxOF01, DGVObFond01, "([FPU].[klass]='1' Or [FPU].[klass]='1-2' Or [FPU].[klass]='1-2-3-4')")
    End Sub
    Private Sub RBttKlassSelectOF2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttKlassSelectOF2.CheckedChanged
        ProcKlassSelectOF(2, RBttKlassSelectOF2, GrBoxOF02, DGVObFond02, "([FPU].[klass]='2' Or [FPU].[klass]='1-2' Or [FPU].[klass]='1-2-3-4')")
    End Sub
    Private Sub RBttKlassSelectOF3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttKlassSelectOF3.CheckedChanged
        ProcKlassSelectOF(3, RBttKlassSelectOF3, GrBoxOF03, DGVObFond03, "([FPU].[klass]='3' Or [FPU].[klass]='3-4' Or [FPU].[klass]='1-2-3-4')")
    End Sub
    Private Sub RBttKlassSelectOF4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttKlassSelectOF4.CheckedChanged
        ProcKlassSelectOF(4, RBttKlassSelectOF4, GrBoxOF04, DGVObFond04, "([FPU].[klass]='4' Or [FPU].[klass]='3-4' Or [FPU].[klass]='4-5' Or [FPU].[klass]='1-2-3-4')")
    End Sub
    Private Sub RBttKlassSelectOF5_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttKlassSelectOF5.CheckedChanged
        ProcKlassSelectOF(5, RBttKlassSelectOF5, GrBoxOF05, DGVObFond05, "([FPU].[klass]='5' Or [FPU].[klass]='4-5' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9')")
    End Sub
    Private Sub RBttKlassSelectOF6_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttKlassSelectOF6.CheckedChanged
        ProcKlassSelectOF(6, RBttKlassSelectOF6, GrBoxOF06, DGVObFond06, "([FPU].[klass]='6' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7')")
    End Sub
    Private Sub RBttKlassSelectOF7_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttKlassSelectOF7.CheckedChanged
        ProcKlassSelectOF(7, RBttKlassSelectOF7, GrBoxOF07, DGVObFond07, "([FPU].[klass]='7' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7' Or [FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9')")
    End Sub
    Private Sub RBttKlassSelectOF8_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttKlassSelectOF8.CheckedChanged
        ProcKlassSelectOF(8, RBttKlassSelectOF8, GrBoxOF08, DGVObFond08, "([FPU].[klass]='8' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9' Or [FPU].[klass]='8-9')")
    End Sub
    Private Sub RBttKlassSelectOF9_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttKlassSelectOF9.CheckedChanged
        ProcKlassSelectOF(9, RBttKlassSelectOF9, GrBoxOF09, DGVObFond09, "([FPU].[klass]='9' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='7-8-9' Or [FPU].[klass]='8-9')")
    End Sub
    Private Sub RBttKlassSelectOF10_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttKlassSelectOF10.CheckedChanged
        ProcKlassSelectOF(10, RBttKlassSelectOF10, GrBoxOF10, DGVObFond10, "([FPU].[klass]='10' Or [FPU].[klass]='10-11')")
    End Sub
    Private Sub RBttKlassSelectOF11_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttKlassSelectOF11.CheckedChanged
        ProcKlassSelectOF(11, RBttKlassSelectOF11, GrBoxOF11, DGVObFond11, "([FPU].[klass]='11' Or [FPU].[klass]='10-11')")
    End Sub

    ''' <summary>
    ''' The grade-12 selection for grades 0 to 11: shows the grade's panel and fills its grid with
    ''' the stock on the shelf per FPU number, less the reserve. As in the sibling reports, a grade
    ''' takes its own books and every range that holds it (WhereKlass).
    ''' </summary>
    Private Sub ProcKlassSelectOF(ByVal vKlass As Integer, ByVal RBtt As RadioButton, ByVal GrBox As GroupBox, ByVal DGV As DataGridView, ByVal WhereKlass As String)
        ' A radio button raises CheckedChanged both when it is checked and when it is unchecked,
        ' so only the newly checked grade goes on and the grid is built once per switch.
        If RBtt.Checked = False Then Exit Sub
        ' Rows and columns are both cleared so that reselecting a grade does not append a second
        ' set of the six columns added below.
        DGV.Rows.Clear()
        DGV.Columns.Clear()
        BttClearSelectedObFond.Enabled = False
        BttReportObFond.Enabled = True : BttReportObFond.Visible = True
        BttObmenMoveToExcel.Enabled = False : BttObmenMoveToExcel.Visible = False
        BttAutoCreateObFond.Enabled = False
        ' The chosen grade is kept in form state, and the label shows that grade's pupil total
        ' from the Load tally. For grade 0 this reads 0 when grade 0 is switched off, because Load
        ' then skips those rows.
        vParallelSelectedFObmen = vKlass
        LblParallelUchKlvVal.Text = ParallelUchKlv(vKlass)
        ' Lets the label and buttons repaint before the panels switch and the query runs.
        Application.DoEvents()
        ' The loop covers all fourteen panels, including grade 12 and "All", so only the panel
        ' passed in stays enabled and visible.
        For Each Box As GroupBox In {GrBoxOF00, GrBoxOF01, GrBoxOF02, GrBoxOF03, GrBoxOF04, GrBoxOF05, GrBoxOF06, GrBoxOF07, GrBoxOF08, GrBoxOF09, GrBoxOF10, GrBoxOF11, GrBoxOF12, GrBoxOFAll}
            Box.Enabled = Box Is GrBox : Box.Visible = Box Is GrBox
        Next
        Application.DoEvents()

        ' The inner join keeps only school books linked to an FPU entry, and sklad > 0 drops
        ' titles with nothing on the shelf. WhereKlass arrives in parentheses because AND binds
        ' tighter than OR; without them the stock test would apply only to the last grade
        ' alternative.
        Dim cb As New OleDb.OleDbCommand("SELECT [FPU].[title],[FPU].[autor],[FPU].[klass],[SchoolBook].[sklad],[SchoolBook].[izdan],[FPU].[number] " &
            "FROM [SchoolBook] INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id] WHERE " & WhereKlass & " AND [SchoolBook].[sklad]>0", LclConStr)
        Dim ds As New DataTable
        Call New OleDb.OleDbDataAdapter(cb).Fill(ds)
        ' When the grade has no stock, a message is shown and the grid stays empty with no
        ' columns, since both were cleared above.
        If ds.Rows.Count = 0 Then
            MsgBox("На параллели " & vKlass & "-х классов избытка учебников не выявлено.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        DGV.Columns.Add("Column0", "НАИМЕНОВАНИЕ УЧЕБНИКА")
        DGV.Columns.Add("Column1", "АВТОР")
        DGV.Columns.Add("Column2", "КЛАСС")
        DGV.Columns.Add("Column3", "ИЗБЫТОК")
        DGV.Columns.Add("Column4", "ИЗДАН")
        DGV.Columns.Add("Column5", "№ в ФПУ")
        DGV.ColumnHeadersHeight = 35
        DGV.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGV.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
        DGV.Columns(0).Width = 250 : DGV.Columns(1).Width = 250 : DGV.Columns(2).Width = 70 : DGV.Columns(3).Width = 100 : DGV.Columns(4).Width = 120
        ' Centres the grade, surplus and year columns (indexes 2 to 4). The FPU-number column
        ' keeps its default width and alignment.
        For c As Integer = 2 To 4
            DGV.Columns(c).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
        Next
        ' As for grade 12: the rows of one FPU number are summed, the reserve is taken once, and a
        ' reserve above the stock shows as 0.
        For Each Grp In ds.AsEnumerable().GroupBy(Function(r) CStr(r(5)))
            Dim First As DataRow = Grp.First()
            ' Worked example: two rows with the same FPU number have 3 and 4 on the shelf and the
            ' reserve is 2, so the grid shows 3 + 4 − 2 = 5. Title, author, grade and year come
            ' from the group's first row.
            Dim vCountOfRows As Integer = Grp.Sum(Function(r) CInt(r(3))) - NumUpDownRezervKolvo.Value
            If vCountOfRows < 0 Then vCountOfRows = 0
            DGV.Rows.Add(First(0), First(1), First(2), vCountOfRows, First(4), First(5))
        Next
    End Sub
#End Region

#Region "Передать в фонд"
    ''' <summary>
    ''' Publishes the list LVwMoveObFond under this library's card (vMyCardID). A checked line
    ''' first gets its note in FormOtchtObmenSetEditor through the transit labels. A title this
    ''' card published before takes the new surplus; its bookings stay.
    ''' </summary>
    Private Sub BttSrvMove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttSrvMove.Click
        ' Without a server connection nothing is built or sent.
        If SrvConnect = False Then
            MsgBox("Соединение с коллективным сервером не установлено." & vbNewLine &
                   "Воспользуйтесь меню: 'Правка >>> Подключиться к серверу'", vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        PanPrBar.Visible = True : PanPrBarShadow.Visible = True
        ' The bar's maximum is the number of list lines. It advances once for every line,
        ' including skipped ones, so it ends full.
        PrBarRecord.Maximum = LVwMoveObFond.Items.Count : PrBarRecord.Value = 0
        ' One command collects the statements for every line. Each line's parameters carry the
        ' suffix x (@num0, @kit0, @num1 …) so their values stay apart, while @cardid is shared and
        ' added once after the loop.
        Dim Cmd As New MySqlCommand("", JobConStr)
        ' x counts the lines placed in the batch and doubles as the parameter suffix.
        Dim x As Integer = 0
        ' A title for a range of grades stands on one line per grade; the server keeps one row per FPU number.
        Dim Published As New HashSet(Of String)
        For Each Itm As ListViewItem In LVwMoveObFond.Items
            PrBarRecord.Value += 1
            ' A surplus of 0 (all the stock kept in reserve) is not published.
            If Val(Itm.SubItems(3).Text) <= 0 Then Continue For
            ' The note is cleared for each line, so an unchecked line is sent with an empty note
            ' rather than the previous line's note.
            LblTransitNote.Text = ""
            If Itm.Checked Then
                LblTransitUchName.Text = Itm.SubItems(0).Text : LblTransitAutor.Text = Itm.SubItems(1).Text
                LblTransitKlass.Text = Itm.SubItems(2).Text : LblTransitKitKolvo.Text = Itm.SubItems(3).Text
                LblTransitNumberFPU.Text = Itm.SubItems(5).Text
                ' ShowDialog blocks the loop until the editor closes, so checked lines are edited
                ' one at a time in list order.
                FormOtchtObmenSetEditor.ShowDialog(Me)
            End If
            ' The UPDATE and the conditional INSERT together work as an upsert keyed on cardid and
            ' numfpu: an existing row gets the new kitall, izdan and note, and a missing row is
            ' created. When one FPU number stands on several lines, the statements run in order,
            ' so the last such line's values remain.
            Cmd.CommandText &= "UPDATE `ObmenIzbtk` SET `kitall`=@kit" & x & ",`izdan`=@izd" & x & ",`note`=@note" & x & " WHERE `cardid`=@cardid AND `numfpu`=@num" & x & ";" &
                "INSERT INTO `ObmenIzbtk` (`cardid`,`numfpu`,`kitall`,`izdan`,`note`) SELECT @cardid,@num" & x & ",@kit" & x & ",@izd" & x & ",@note" & x &
                " FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM `ObmenIzbtk` WHERE `cardid`=@cardid AND `numfpu`=@num" & x & ");"
            Cmd.Parameters.AddWithValue("@num" & x, Itm.SubItems(5).Text)
            ' Val reads the leading number of the text; non-numeric text yields 0, and CInt turns
            ' the result into an integer.
            Cmd.Parameters.AddWithValue("@kit" & x, CInt(Val(Itm.SubItems(3).Text)))
            Cmd.Parameters.AddWithValue("@izd" & x, CInt(Val(Itm.SubItems(4).Text)))
            Cmd.Parameters.AddWithValue("@note" & x, LblTransitNote.Text)
            ' The set counts each FPU number once, however many grade lines carry it.
            Published.Add(Itm.SubItems(5).Text)
            x += 1
        Next
        Cmd.Parameters.AddWithValue("@cardid", vMyCardID)
        ' When every line was skipped, the command text is empty and the server is not contacted.
        If x > 0 Then
            Try
                JobConStr.Open()
                ' All the batched statements, separated by semicolons, go to the server in one
                ' ExecuteNonQuery on one opened connection.
                Cmd.ExecuteNonQuery()
                JobConStr.Close()
            Catch ex As Exception
                ' The close is conditional because Open itself may be what threw.
                If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                PanPrBar.Visible = False : PanPrBarShadow.Visible = False
                MsgBox("Произошла ошибка при обращении к серверной базе данных." & vbNewLine & "Не удалось опубликовать сведения об избытке учебников.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                ' Only the first 250 characters of the exception text are logged.
                ProcLogObmen("Не удалось опубликовать сведения об избытке учебников в обменном фонде." & vbNewLine & Strings.Left(ex.ToString, 250))
                Exit Sub
            End Try
        End If
        PanPrBar.Visible = False : PanPrBarShadow.Visible = False
        If x = 0 Then
            MsgBox("Избытка учебников для публикации в обменном фонде не выявлено.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        ' After a successful publish the button stays disabled, so the same list cannot be sent
        ' again straight away.
        BttSrvMove.Enabled = False
        ProcLogObmen("В обменном фонде опубликовано учебников: " & Published.Count)
        MsgBox("В обменном фонде опубликовано учебников: " & Published.Count & "." & vbNewLine & "Автоудаление данных с сервера: " & LblPublicationDateOff.Text, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
    End Sub

    ''' <summary>
    ''' The checked lines leave the list to be published.
    ''' </summary>
    Private Sub BttDELItemSelection_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttDELItemSelection.Click
        ' The loop runs backwards because RemoveAt shifts later items down. A forward loop would
        ' skip the item right after each removed one.
        For i As Integer = LVwMoveObFond.Items.Count - 1 To 0 Step -1
            If LVwMoveObFond.Items(i).Checked Then LVwMoveObFond.Items.RemoveAt(i)
        Next
    End Sub

    Private Sub BttExportHandMode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttExportHandMode.Click
        ' This form closes first, then the main menu item for the local (hand) export mode is
        ' clicked.
        Me.Close()
        FormGeneral.mnuObmenOutLocal.PerformClick()
    End Sub

    Private Sub LVwMoveObFond_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles LVwMoveObFond.MouseEnter
        ' The list takes keyboard focus as soon as the pointer enters it, so it accepts input
        ' without a click first.
        LVwMoveObFond.Focus()
    End Sub
#End Region

#Region "Состояние фонда"
    ''' <summary>
    ''' Reads the exchange fund of all libraries into DGVsql20 (own records hidden on request).
    ''' Shown waits for UntilBlock02, so every way out sets it.
    ''' </summary>
    Private Sub BttSrvReading_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttSrvReading.Click
        If SrvConnect = False Then
            MsgBox("Соединение с коллективным сервером не установлено." & vbNewLine &
                   "Воспользуйтесь меню: 'Правка >>> Подключиться к серверу'", vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            ' Shown's wait loop for the server read ends only when UntilBlock02 is True, so this
            ' early exit sets it too.
            UntilBlock02 = True
            Exit Sub
        End If
        PanProgressBar2.Visible = True : PanProgressBar2Shadow.Visible = True : ProgBarRead.Value = 0
        Application.DoEvents()
        ' Columns by position: 0 id, 1 cardid, 2 title, 3 klass, 4 autor, 5 kitall, 6 orderkolvo,
        ' 7 izdan, 8 owner, 9 note, 10 numfpu.
        Dim Cmd As New MySqlCommand("SELECT `ObmenIzbtk`.`id`,`ObmenIzbtk`.`cardid`,`FpuServ`.`title`,`FpuServ`.`klass`,`FpuServ`.`autor`," &
            "`ObmenIzbtk`.`kitall`,`ObmenIzbtk`.`orderkolvo`,`ObmenIzbtk`.`izdan`,`Clients`.`shortname`,`ObmenIzbtk`.`note`,`ObmenIzbtk`.`numfpu` " &
            "FROM (((`ObmenIzbtk` INNER JOIN `FpuServ` ON `ObmenIzbtk`.`numfpu`=`FpuServ`.`number`) INNER JOIN `BiblioCard` ON `ObmenIzbtk`.`cardid`=`BiblioCard`.`idcard`) " &
            "INNER JOIN `Clients` ON `BiblioCard`.`clientid`=`Clients`.`idclient`) WHERE `ObmenIzbtk`.`cardid`<>@hidecard ORDER BY `FpuServ`.`klass`,`FpuServ`.`title`", JobConStr)
        ' With "hide mine" checked, this library's own card is filtered out. Otherwise −1 is
        ' passed, so only a card whose id is −1 would be left out.
        Cmd.Parameters.AddWithValue("@hidecard", If(RBttOwnerMeHide.Checked, vMyCardID, -1))
        Dim Tbl As New DataTable
        Try
            ' A data adapter opens a closed connection for the fill and closes it again
            ' afterwards, so no explicit Open is needed here.
            Using Adp As New MySqlDataAdapter(Cmd)
                Adp.Fill(Tbl)
            End Using
        Catch ex As Exception
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
            PanProgressBar2.Visible = False : PanProgressBar2Shadow.Visible = False
            MsgBox("Произошла ошибка при обращении к серверной базе данных." & vbNewLine & "Не удалось получить сведения об обменном фонде.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            ProcLogObmen("Не удалось получить сведения об обменном фонде." & vbNewLine & Strings.Left(ex.ToString, 250))
            UntilBlock02 = True
            Exit Sub
        End Try
        ' The data comes in one fill, so the bar jumps straight from 0 to full.
        ProgBarRead.Value = ProgBarRead.Maximum
        ' Binding creates one column per SELECT field, in order. Headers are then set by position,
        ' and an empty header hides its column: id, cardid, note and numfpu. Hidden columns stay
        ' in the rows, so SelectionChanged can still read cells 0, 1 and 9.
        DGVsql20.DataSource = Tbl
        Dim Hdr() As String = {"", "", "Наименование", "Класс", "Автор(ы)", "Избыток", "Бронь", "Издан", "Владелец", "", ""}
        For i As Integer = 0 To Hdr.Length - 1
            DGVsql20.Columns(i).HeaderText = Hdr(i)
            DGVsql20.Columns(i).Visible = Hdr(i) <> ""
        Next
        ' Runs the Resize logic to set fixed widths when the window is in its normal state. It
        ' does nothing when the table has no current row.
        FormOtchtObmen_Resize(Me, EventArgs.Empty)
        PanProgressBar2.Visible = False : PanProgressBar2Shadow.Visible = False
        ' Enabling PanOwner is what lets the owner radio buttons trigger a new read from then on.
        PanOwner.Enabled = True : BttCloseOrdrSrv.Enabled = True : BttClosePublic.Enabled = True : BttPrint.Enabled = True
        If Tbl.Rows.Count = 0 Then
            BttUchOrdering.Enabled = False
            LblNoteText.Text = ""
            MsgBox("Опубликованных учебников в обменном фонде не обнаружено.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        End If
        ' The successful path also releases Shown's wait.
        UntilBlock02 = True
    End Sub

    Private Sub RBttUchOwnerAll_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBttUchOwnerAll.CheckedChanged
        ' Fires for both buttons of the pair; before the first reading the panel is disabled.
        If PanOwner.Enabled Then BttSrvReading_Click(BttSrvReading, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The selected record gives FormBooksObmenOrders its ids. Another library's record with free
    ''' copies can be booked.
    ''' </summary>
    Private Sub DGVsql20_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DGVsql20.SelectionChanged
        ' With no current row, for example after an empty read, booking is switched off.
        If DGVsql20.CurrentRow Is Nothing Then
            BttUchOrdering.Enabled = False
            Exit Sub
        End If
        With DGVsql20.CurrentRow
            OrdIzbytokId = .Cells(0).Value
            OrdOwnerCardId = .Cells(1).Value
            LblNoteText.Text = .Cells(9).Value.ToString
            ' Worked example: kitall 10 and orderkolvo 7 leave 3 free copies, so booking is
            ' enabled unless the record's cardid is this library's own. With kitall 5 and
            ' orderkolvo 5 nothing is free, and the button is disabled.
            BttUchOrdering.Enabled = CInt(.Cells(1).Value) <> vMyCardID And CInt(.Cells(5).Value) - CInt(.Cells(6).Value) > 0
        End With
    End Sub

    Private Sub DGVsql20_CellContentDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGVsql20.CellContentDoubleClick
        ' A negative row index means the header was double-clicked.
        If e.RowIndex < 0 Then Exit Sub
        ' FormBooksObmenOrders reads OrdIzbytokId and OrdOwnerCardId and enables this form when it closes.
        Me.Enabled = False
        FormBooksObmenOrders.Show(Me)
        FormBooksObmenOrders.Activate()
    End Sub

    Private Sub DGVsql20_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DGVsql20.CurrentCellDirtyStateChanged
        ' A cell edit is committed as soon as the cell turns dirty, so a change reaches the bound
        ' table without leaving the cell.
        If DGVsql20.IsCurrentCellDirty Then DGVsql20.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub DGVsql20_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles DGVsql20.MouseEnter
        ' The grid takes focus when the pointer enters it, like the publish list.
        DGVsql20.Focus()
    End Sub

    Private Sub BttUchOrdering_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttUchOrdering.Click
        If DGVsql20.CurrentRow Is Nothing Then Exit Sub
        NumUpDownOrdrKolvo.Minimum = 1
        ' The spinner's upper limit is the free count, e.g. 10 − 7 = 3. SelectionChanged enables
        ' the button only when that count is above 0, so the maximum is never below the minimum of
        ' 1.
        NumUpDownOrdrKolvo.Maximum = CInt(DGVsql20.CurrentRow.Cells(5).Value) - CInt(DGVsql20.CurrentRow.Cells(6).Value)
        NumUpDownOrdrKolvo.Value = 1
        ' The panels behind the quantity box are disabled so the selected record, and with it
        ' OrdIzbytokId, cannot change while a quantity is chosen.
        GrBoxOFSrvSee.Enabled = False : GrBoxSetObFondSrvSee.Enabled = False
        PanOrdrKlvoSelect.Visible = True : PanOrdrKlvoSelect.Enabled = True
        PanOrdrKlvoSelect.BringToFront()
    End Sub

    ''' <summary>
    ''' Books NumUpDownOrdrKolvo copies of the selected record for this library: one Ordered row
    ''' per record and library, and the record's orderkolvo grows by the same number.
    ''' </summary>
    Private Sub BttKolvoAccept_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttKolvoAccept.Click
        ' The first statement creates a zero-count Ordered row only if this card has none for the
        ' record. The second adds the quantity and stamps the date, and the third raises the
        ' record's own orderkolvo. Example: booking 2 and later 3 leaves 5 in both Ordered and
        ' ObmenIzbtk.
        Dim Cmd As New MySqlCommand("INSERT INTO `Ordered` (`izbytokid`,`cardid`,`orderkolvo`) SELECT @izb,@cardid,0 FROM DUAL " &
            "WHERE NOT EXISTS (SELECT 1 FROM `Ordered` WHERE `izbytokid`=@izb AND `cardid`=@cardid);" &
            "UPDATE `Ordered` SET `orderkolvo`=`orderkolvo`+@kolvo,`orderdate`=NOW() WHERE `izbytokid`=@izb AND `cardid`=@cardid;" &
            "UPDATE `ObmenIzbtk` SET `orderkolvo`=`orderkolvo`+@kolvo WHERE `id`=@izb", JobConStr)
        Cmd.Parameters.AddWithValue("@izb", OrdIzbytokId)
        Cmd.Parameters.AddWithValue("@cardid", vMyCardID)
        ' The spinner's Decimal value is converted to an integer for the parameter.
        Cmd.Parameters.AddWithValue("@kolvo", CInt(NumUpDownOrdrKolvo.Value))
        Try
            JobConStr.Open()
            Cmd.ExecuteNonQuery()
            JobConStr.Close()
        Catch ex As Exception
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
            MsgBox("Произошла ошибка при обращении к серверной базе данных." & vbNewLine & "Не удалось забронировать учебник.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            ProcLogObmen("Не удалось забронировать учебник обменного фонда." & vbNewLine & Strings.Left(ex.ToString, 250))
            Exit Sub
        End Try
        ProcLogObmen("Забронировано экземпляров учебника обменного фонда: " & NumUpDownOrdrKolvo.Value)
        MsgBox("Забронировано экземпляров учебника «" & DGVsql20.CurrentRow.Cells(2).Value & "»: " & NumUpDownOrdrKolvo.Value, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        ' The quantity box closes first, then the fund is read again so the free counts and the
        ' booking button reflect the new booking.
        BttKolvoESC_Click(BttKolvoESC, EventArgs.Empty)
        BttSrvReading_Click(BttSrvReading, EventArgs.Empty)
    End Sub

    Private Sub BttKolvoESC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttKolvoESC.Click
        PanOrdrKlvoSelect.Visible = False : PanOrdrKlvoSelect.Enabled = False
        GrBoxOFSrvSee.Enabled = True : GrBoxSetObFondSrvSee.Enabled = True
    End Sub

    Private Sub BttOrdrClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttOrdrClose.Click
        BttKolvoESC_Click(BttKolvoESC, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The bookings of this library and its publications are edited in their own dialogs, opened
    ''' as the main menu opens them (this form disabled, Show), since they close themselves when
    ''' there is nothing to show. When they close the fund is read again. They enable the main
    ''' window when they close; it stays disabled while this form is open.
    ''' </summary>
    Private Sub BttCloseOrdrSrv_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttCloseOrdrSrv.Click
        Me.Enabled = False
        AddHandler FormBooksObmenOrderClose.FormClosed, AddressOf ProcCloseFormClosed
        FormBooksObmenOrderClose.Show(Me)
        FormBooksObmenOrderClose.Activate()
    End Sub

    Private Sub BttClosePublic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttClosePublic.Click
        Me.Enabled = False
        AddHandler FormBooksObmenPublicClose.FormClosed, AddressOf ProcCloseFormClosed
        FormBooksObmenPublicClose.Show(Me)
        FormBooksObmenPublicClose.Activate()
    End Sub

    Private Sub ProcCloseFormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' The main window is disabled again before this form is re-enabled, keeping it locked
        ' while this form stays open.
        FormGeneral.Enabled = False
        Me.Enabled = True
        BttSrvReading_Click(BttSrvReading, EventArgs.Empty)
    End Sub

    Private Sub BttImportLocalMode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttImportLocalMode.Click
        ' Same pattern as the export button: this form closes, then the main menu's local import
        ' item is clicked.
        Me.Close()
        FormGeneral.mnuObmenInLocal.PerformClick()
    End Sub
#End Region

#Region "Окно"
    Private Sub BttClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub

    Private Sub BttClose_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BttClose.MouseEnter
        PanBttClose.BringToFront()
    End Sub

    Private Sub BttWinState_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttWinState.Click
        ' MinMax is True while maximized by this button; Resize puts the widths back on restore.
        If MinMax = False Then
            Me.WindowState = FormWindowState.Maximized
            ' Maximizing raises Resize, but that handler acts only in the Normal state, so Fill
            ' mode stays while the window is maximized.
            DGVsql20.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            MinMax = True
        Else
            ' Restoring raises Resize, which switches the grid back to the fixed column widths.
            Me.WindowState = FormWindowState.Normal
            MinMax = False
        End If
    End Sub

    Private Sub BttWinState_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BttWinState.MouseEnter
        PanBttWinState.BringToFront()
        BttWinState.Text = "| |"
    End Sub

    Private Sub BttWinState_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub

    Private Sub RGrid_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles RGrid.MouseEnter
        RGrid.Focus()
    End Sub

    ''' <summary>
    ''' Prints the fund as read from the server through FormX_Print, which enables this form again.
    ''' </summary>
    Private Sub BttPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttPrint.Click
        ' The shared flag allows only one print module at a time across forms.
        If FormXPrintOpen = True Then
            MsgBox("Модуль печати уже вызван с другой формы." & vbCrLf &
                   "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        FormOtchtObmenPrint = True
        Me.Enabled = False
        PaperAlbum = True
        ' The print form is shown so its Load runs and its controls exist, then hidden while they
        ' are filled. DoEvents processes the pending messages first.
        FormX_Print.Show()
        FormX_Print.Visible = False
        Application.DoEvents()
        FormX_Print.LblFormHeader.Text = LblNameForm.Text
        FormX_Print.TxBoxColontitul.Text = "Обменный фонд: сведения с коллективного сервера.  Библиотека  " & LblShrtNameOU.Text & vbCrLf & "  Состояние на " & Date.Today
        ' BttPrint is enabled only after a server read, so DataSource already holds the read table
        ' here. ToTable copies just the six named columns in this order, so print column i matches
        ' Hdr(i) and Wdt(i).
        FormX_Print.DGV_Print.DataSource = CType(DGVsql20.DataSource, DataTable).DefaultView.ToTable(False, "title", "klass", "autor", "kitall", "orderkolvo", "shortname")
        Dim Hdr() As String = {"Наименование", "Прл", "Автор (коллектив)", "Клв", "Бронь", "Владелец"}
        Dim Wdt() As Integer = {260, 60, 300, 60, 60, 260}
        ReDim FmtPrepare(5)
        For i As Integer = 0 To 5
            FormX_Print.DGV_Print.Columns(i).HeaderText = Hdr(i)
            FormX_Print.DGV_Print.Columns(i).Width = Wdt(i)
            ' Columns 0, 2 and 5 (title, authors, owner) get code 1 and the rest get code 2. The
            ' same codes are passed to the print form through ListBoxColsIndex.
            FmtPrepare(i) = If(i = 0 Or i = 2 Or i = 5, 1, 2)
            FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(i))
        Next
        FormX_Print.Visible = True
        FormX_Print.Activate()
    End Sub

    Private Sub ProcLogObmen(ByVal vText As String)
        ' Appends one timestamped line to the log file, and only when logging is enabled.
        If LogEnabled Then Using sw As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8) : sw.WriteLine(TimeString & "  " & vText) : End Using
    End Sub
#End Region

End Class
