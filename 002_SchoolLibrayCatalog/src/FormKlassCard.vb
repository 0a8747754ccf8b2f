' A WinForms window that works with class cards. The user first picks a class-teacher pair from
' the school year table, then views the textbooks recorded on that teacher's class card. From
' there the user can move books from the teacher's account back to library stock, either one title
' at a time through a quantity dialog or all titles at once, or send the card to the print form.
' ProcRTFInfo copies the current card row into the form fields, and the return handlers later read
' those fields. The card must therefore be loaded and a row made current before any return runs.
Imports System.Data.OleDb
Imports System.IO
Imports System.IO.FileStream
Imports System.Text
Imports System.Drawing
Imports System.Drawing.Image
Public Class FormKlassCard

    ''' <summary>
    ''' Per-title values that ProcRTFInfo copies from the current DGV row;
    ''' BttBooksReturnAccept_Click reads Ucheb_ID, KlsCrdRecID, KlassKolvo, SkladKolvo and VydanoOU
    ''' from here rather than from the grid.
    ''' </summary>
    Dim Ucheb_ID As Integer
    Dim UchebIzdan As Integer
    Dim KlassKolvo As Integer
    Dim SkladKolvo As Integer
    Dim Spisano As Integer
    Dim UchebKolvoAll As Integer
    Dim VsegoVydanoKolvo As Integer
    Dim KlsCrdRecID As Integer
    Dim VydanoOU As Integer
    Dim VydanoObmn As Integer

    Dim UchebName As String
    Dim UchebKlass As String
    Dim UchebAvtor As String
    Dim UchebIzdat As String
    Dim Ucheb_FPU As String
    Dim vKlassCard As String
    Dim RTBUchebINFO As String
    Dim NumKTLG As String

    ''' <summary>
    ''' DT_UchbData holds the class card query result bound to DGV; DT_UchbPrnt is a copy of it with
    ''' columns removed for printing, so trimming it never changes the on-screen grid.
    ''' </summary>
    Dim DT_UchbData As New DataTable
    Dim DT_UchbPrnt As New DataTable

    Private Sub Me_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Only a left-button move reaches this point; it hands a constructed window message to the
        ' form's own WndProc and then releases mouse capture.
        Me.WndProc(Message.Create(Me.Handle, &HA1, CType(2, IntPtr), CType(0, IntPtr)))
        Me.Capture = False

    End Sub

    ''' <summary>
    ''' Runs after FormClosing has cleared FormKlassCardOpen; hands focus back to FormGeneral, which
    ''' is re-enabled here because this form is shown while it is disabled.
    ''' </summary>
    Private Sub FormKlassCard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If LogEnabled = True Then
            Using swLogFile As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                swLogFile.WriteLine(vbCrLf & TimeString & "  FormKlassCard unLoad - Ok.")
            End Using
        End If
        FormGeneral.Enabled = True
        FormGeneral.Activate()
        Me.Dispose()
        GC.Collect()
    End Sub
    Private Sub FormKlassCard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FormKlassCardOpen = False
    End Sub

    Private Sub FormKlassCard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The open flag is set on load and cleared in FormClosing, so other forms can tell whether
        ' this window exists.
        FormKlassCardOpen = True
        GrBoxKlassSelect.Visible = True
        GrBoxKlassSelect.Enabled = True
        If LogEnabled = True Then
            Using swLogFile As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                swLogFile.WriteLine(vbCrLf & TimeString & "  FormKlassCard Load - Ok.")
            End Using
        End If
        ' Column order of this result is relied on by index below: 2 is the teacher name, 3 the
        ' photo file name, 4 the class, and 6 the teacher id that BttKlassSelect_Click passes as
        ' the card filter.
        Dim CmdSelectKlass As New OleDbCommand("SELECT [UchGod].[prepodid],[UchGod].[period],[Prepody].[fio],[Prepody].[photo],[UchGod].[klass],[UchGod].[uchnkolvo],[Prepody].[id] FROM [UchGod] INNER JOIN [Prepody] ON [Prepody].[id] = [UchGod].[prepodid]", LclConStr)
        Dim DataAdapter As New OleDbDataAdapter(CmdSelectKlass)
        Dim DataTable As New DataTable
        DataAdapter.Fill(DataTable)
        DGV_KlassSelect.DataSource = DataTable
        ' Making cell (2,0) current selects the first row, so a photo and header are shown without
        ' a click; the check avoids indexing an empty grid.
        If DGV_KlassSelect.Rows.Count > 0 Then
            DGV_KlassSelect.CurrentCell = DGV_KlassSelect(2, 0)
        End If
        ' With no class rows the method returns here, before the header text, visibility and width
        ' settings below are applied.
        If DGV_KlassSelect.CurrentRow Is Nothing Then
            Exit Sub
        End If
        If File.Exists(FlPthPhoto & DGV_KlassSelect.CurrentRow.Cells(3).Value) = True Then
            ' The photo is copied into a new Bitmap so the stream can be closed; an image built by
            ' Image.FromStream needs its stream to stay open for as long as it is used.
            Dim fsPhoto As New IO.FileStream(FlPthPhoto & DGV_KlassSelect.CurrentRow.Cells(3).Value, IO.FileMode.Open, IO.FileAccess.Read)
            Using imgPhoto As Drawing.Image = Drawing.Image.FromStream(fsPhoto)
                PicBoxPrepodPhoto.Image = New Bitmap(imgPhoto)
            End Using
            fsPhoto.Close()
        Else
            PicBoxPrepodPhoto.Image = Nothing
        End If
        LblUchGodVal.Text = UchGodVal
        DGV_KlassSelect.ColumnHeadersHeight = 35
        DGV_KlassSelect.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGV_KlassSelect.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

        DGV_KlassSelect.Columns(2).HeaderText = "Классный руководитель"
        DGV_KlassSelect.Columns(4).HeaderText = "Класс"

        ' Only the teacher name (2) and class (4) columns stay visible; the hidden ones are still
        ' read by index.
        DGV_KlassSelect.Columns(0).Visible = False
        DGV_KlassSelect.Columns(1).Visible = False
        DGV_KlassSelect.Columns(3).Visible = False
        DGV_KlassSelect.Columns(5).Visible = False
        DGV_KlassSelect.Columns(6).Visible = False

        DGV_KlassSelect.Columns(2).Width = 540
        DGV_KlassSelect.Columns(4).Width = 180
    End Sub

    Private Sub DGV_KlassSelect_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV_KlassSelect.CellContentDoubleClick
        ' Double-clicking a cell's content does the same as pressing the select button.
        BttKlassSelect.PerformClick()
    End Sub
    Private Sub DGV_KlassSelect_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV_KlassSelect.SelectionChanged
        If DGV_KlassSelect.CurrentRow Is Nothing Then
            Exit Sub
        End If
        ' Same photo loading as in the Load handler, repeated for each selection change; a missing
        ' or empty file name clears the picture.
        If File.Exists(FlPthPhoto & DGV_KlassSelect.CurrentRow.Cells(3).Value) = True Then
            Dim fsPhoto As New IO.FileStream(FlPthPhoto & DGV_KlassSelect.CurrentRow.Cells(3).Value, IO.FileMode.Open, IO.FileAccess.Read)
            Using imgPhoto As Drawing.Image = Drawing.Image.FromStream(fsPhoto)
                PicBoxPrepodPhoto.Image = New Bitmap(imgPhoto)
            End Using
            fsPhoto.Close()
        Else
            PicBoxPrepodPhoto.Image = Nothing
        End If
        LblUchGodVal.Text = UchGodVal

        ' Both header labels show the teacher name from column 2 of the selected class row.
        LblPhotoHeader.Text = DGV_KlassSelect.CurrentRow.Cells(2).Value

        LblPhotoHeader2.Text = DGV_KlassSelect.CurrentRow.Cells(2).Value
    End Sub
    Private Sub BttESC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttESC1.Click
        Me.Close()
    End Sub

    Private Sub BttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub
    Private Sub BttESC2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttESC2.Click
        Me.Close()
    End Sub


    Private Sub BttKlassSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttKlassSelect.Click
        If DGV_KlassSelect.CurrentRow Is Nothing Then
            Exit Sub
        End If
        PicBoxCOVERmin.Image = Nothing
        GrBoxKlassSelect.Enabled = False
        GrBoxKlassSelect.Visible = False
        ' Lets the hidden selection panel repaint away before the card query runs.
        Application.DoEvents()
        Me.CancelButton = BttESC2
        GrBoxCardData.Enabled = True
        GrBoxCardData.Visible = True
        LblNameForm.Text = "Карточка  " & DGV_KlassSelect.CurrentRow.Cells(4).Value & "  класса"
        PicBoxPrepodPhoto2.Image = PicBoxPrepodPhoto.Image
        BttBooksReturn.Enabled = True
        BttBack.Enabled = True
        BttESC2.Enabled = True
        Dim vKlassCard As String = DGV_KlassSelect.CurrentRow.Cells(4).Value

        ' Result columns by index: 0 fpuid, 1 book id, 2 card record id, 3 FPU number, 4 title, 5
        ' class, 6 author, 7 publisher, 8 year, 9 card quantity, 10 inoutfpu flag, 11 sklad, 12
        ' book kolvo, 13 spisano, 14 grantou, 15 grantobm, 16 numlocal. ProcRTFInfo, the
        ' return-all loop and printing all depend on this order.
        Dim CmdSelectData As New OleDbCommand("SELECT [SchoolBook].[fpuid],[SchoolBook].[id],[KlassCard].[id],[FPU].[number],[FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel],[SchoolBook].[izdan],[KlassCard].[kolvo],[FPU].[inoutfpu],[SchoolBook].[sklad],[SchoolBook].[kolvo],[SchoolBook].[spisano],[SchoolBook].[grantou],[SchoolBook].[grantobm],[SchoolBook].[numlocal] FROM ([SchoolBook] INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id]) INNER JOIN [KlassCard] ON [KlassCard].[uchbnid]=[SchoolBook].[id] WHERE [KlassCard].[prepodid]=?", LclConStr)
        ' OleDb binds ? placeholders by position, so this single parameter fills the prepodid
        ' filter whatever its name.
        CmdSelectData.Parameters.AddWithValue("@prepodid", DGV_KlassSelect.CurrentRow.Cells(6).Value)
        Dim DTA_UchbData As New OleDbDataAdapter(CmdSelectData)
        DT_UchbData = New DataTable
        DTA_UchbData.Fill(DT_UchbData)
        DGV.DataSource = DT_UchbData
        DGV.ColumnHeadersHeight = 35
        DGV.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGV.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

        DGV.Columns(4).HeaderText = "Учебник"
        DGV.Columns(5).HeaderText = "Кл."
        DGV.Columns(6).HeaderText = "Автор"
        DGV.Columns(7).HeaderText = "Издатель"
        DGV.Columns(9).HeaderText = "Кол-во"

        DGV.Columns(0).Visible = False
        DGV.Columns(1).Visible = False
        DGV.Columns(2).Visible = False
        DGV.Columns(3).Visible = False
        DGV.Columns(8).Visible = False
        DGV.Columns(10).Visible = False
        DGV.Columns(11).Visible = False
        DGV.Columns(12).Visible = False
        DGV.Columns(13).Visible = False
        DGV.Columns(14).Visible = False
        DGV.Columns(15).Visible = False
        DGV.Columns(16).Visible = False

        DGV.Columns(4).Width = 255
        DGV.Columns(5).Width = 60
        DGV.Columns(6).Width = 240
        DGV.Columns(7).Width = 150
        DGV.Columns(9).Width = 60

        ' A non-empty card gets its first title made current and its details shown; an empty card
        ' clears the details box and disables returning.
        If DGV.Rows.Count > 0 Then
            DGV.CurrentCell = DGV.Rows(0).Cells(4)
            PanPrint.Enabled = True
            ProcRTFInfo()
        Else
            RTBUchebINFO = ""
            RTxBoxUchebINFO.Text = RTBUchebINFO
            BttBooksReturn.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Requires DGV.CurrentRow to be set; both callers ensure this first. Values are read by the
    ''' column indices of the card query, and column 10 is expected to be a boolean.
    ''' </summary>
    Private Sub ProcRTFInfo()
        Ucheb_ID = DGV.CurrentRow.Cells(1).Value
        KlsCrdRecID = DGV.CurrentRow.Cells(2).Value
        UchebName = DGV.CurrentRow.Cells(4).Value
        UchebKlass = DGV.CurrentRow.Cells(5).Value
        UchebAvtor = DGV.CurrentRow.Cells(6).Value
        UchebIzdat = DGV.CurrentRow.Cells(7).Value
        UchebIzdan = DGV.CurrentRow.Cells(8).Value
        KlassKolvo = DGV.CurrentRow.Cells(9).Value
        If DGV.CurrentRow.Cells(10).Value = True Then
            Ucheb_FPU = "ДА"
        Else
            Ucheb_FPU = "НЕТ"
        End If
        SkladKolvo = DGV.CurrentRow.Cells(11).Value
        UchebKolvoAll = DGV.CurrentRow.Cells(12).Value
        Spisano = DGV.CurrentRow.Cells(13).Value
        VydanoOU = DGV.CurrentRow.Cells(14).Value
        VydanoObmn = DGV.CurrentRow.Cells(15).Value
        NumKTLG = DGV.CurrentRow.Cells(16).Value
        ' The yes/no marker is replaced by a full sentence for the details text.
        If Ucheb_FPU = "ДА" Then
            Ucheb_FPU = "Учебник состоит в государственном перечне учебников"
        Else
            Ucheb_FPU = "Учебник исключен из государственного перечня учебников"
        End If
        ' For example, title "Algebra", class "7", year 2019 gives a first line of "УЧЕБНИК:"
        ' followed by "Algebra (для 7-х классов).", then author, publisher and year, catalogue
        ' number, and the FPU sentence lines.
        RTBUchebINFO = "УЧЕБНИК:       " & UchebName & " (для " & UchebKlass & "-х классов)." & vbCrLf & "АВТОР(ы):       " & UchebAvtor & vbCrLf & "ИЗДАТЕЛЬ:    " & UchebIzdat & "            ГОД ИЗДАНИЯ:   " & UchebIzdan & "            КАТАЛОЖНЫЙ №:   " & NumKTLG & vbCrLf & vbCrLf & Ucheb_FPU
        RTxBoxUchebINFO.Text = RTBUchebINFO
        BttBooksReturn.Enabled = True
    End Sub

    Private Sub BttBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttBack.Click
        ' Reverses BttKlassSelect_Click: printing is disabled, the card panel is hidden, the
        ' selection panel comes back with its own Cancel and Accept buttons, and the grid is
        ' unbound.
        PanPrint.Enabled = False
        GrBoxCardData.Visible = False
        GrBoxCardData.Enabled = False
        GrBoxKlassSelect.Enabled = True
        GrBoxKlassSelect.Visible = True
        Me.CancelButton = BttESC1
        Me.AcceptButton = BttKlassSelect
        DGV.DataSource = Nothing
        PicBoxCOVERmin.Image = Nothing
        LblNameForm.Text = "Картотека классов (просмотр, возврат)"
    End Sub

    Private Sub DGV_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV.SelectionChanged
        If DGV.CurrentRow Is Nothing Then
            Exit Sub
        End If
        ' The old cover is disposed only after the new one is assigned, so the picture box never
        ' holds a disposed image; Image.FromFile keeps its file locked until the image is
        ' disposed.
        Dim OldCover As Drawing.Image = PicBoxCOVERmin.Image
        If File.Exists(FlPthCover & Replace(DGV.CurrentRow.Cells(3).Value.ToString, "*", "") & ".jpg") = True Then
            PicBoxCOVERmin.Image = Drawing.Image.FromFile(FlPthCover & Replace(DGV.CurrentRow.Cells(3).Value.ToString, "*", "") & ".jpg")
        Else
            PicBoxCOVERmin.Image = Drawing.Image.FromFile(FlPthCover & "_noimg.png")
        End If
        If OldCover IsNot Nothing Then OldCover.Dispose()

        ' Refreshes the fields and details text for the new row, which the return handlers then
        ' use.
        ProcRTFInfo()
    End Sub

    Private Sub BttBooksReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttBooksReturn.Click
        Dim CmdDelKlassCard As OleDbCommand
        Dim CmdUpdtSB As OleDbCommand
        Dim MsgReult As MsgBoxResult
        ' Unchecked means a single title: after confirmation, the quantity dialog opens preset to
        ' the full card quantity. Checked means every title on the card is returned at once, with
        ' no quantity choice.
        If ChkBoxReturnAll.Checked = False Then
            MsgReult = MsgBox("Перевести учебник     " & UchebName & " для " & UchebKlass & "-х классов." & vbCrLf & "АВТОР:  " & UchebAvtor & "," & vbCrLf & "ИЗДАТЕЛЬСТВО:  " & UchebIzdat & ",      ГОД ИЗДАНИЯ:  " & UchebIzdan & vbCrLf & "с подотчета преподавателя - " & DGV_KlassSelect.CurrentRow.Cells(2).Value & vbCrLf & "на подотчет библиотеки?", vbYesNo + MsgBoxStyle.Question, "Школьная БИБЛИОТЕКА")
            If MsgReult = MsgBoxResult.Yes Then
                GrBoxBooksReturnShadow.BringToFront()
                GrBoxBooksReturn.BringToFront()
                BttBooksReturnCancel.Enabled = True
                BttBooksReturnAccept.Enabled = True
                NumUpDownReturn.Enabled = False
                ' Maximum is set to the card quantity, so NumericUpDown clamps the returned amount
                ' to at most what the class holds.
                NumUpDownReturn.Maximum = KlassKolvo
                NumUpDownReturn.Value = KlassKolvo
                RdBttReturnSelect.Checked = False
                RdBttReturnAll.Checked = True
                GrBoxBooksReturn.Enabled = True
                GrBoxBooksReturn.Visible = True
                GrBoxBooksReturnShadow.Enabled = True
                GrBoxBooksReturnShadow.Visible = True
                ' The card controls are locked while the dialog is open; only its Accept or Cancel
                ' re-enables them.
                DGV.Enabled = False
                BttClose.Enabled = False
                BttBooksReturn.Enabled = False
                BttBack.Enabled = False
                BttESC2.Enabled = False
            ElseIf MsgReult = MsgBoxResult.No Then
                MsgBox("УЧЕБНИКИ ОСТАВЛЕНЫ НА ПОДОТЧЕТЕ ПРЕПОДАВАТЕЛЯ", vbInformation, "Школьная БИБЛИОТЕКА")
            Else
            End If
        ElseIf ChkBoxReturnAll.Checked = True Then
            Dim I As Integer
            MsgReult = MsgBox("Перевести все учебники с подотчета преподавателя - " & vbCrLf & DGV_KlassSelect.CurrentRow.Cells(2).Value & vbCrLf & "на подотчет библиотеки?", vbYesNo + MsgBoxStyle.Question, "Школьная БИБЛИОТЕКА")
            If MsgReult = MsgBoxResult.Yes Then
                ' Rows are walked from last to first so RemoveAt(I) never shifts a row that is
                ' still to be visited.
                For I = DGV.RowCount - 1 To 0 Step -1
                    ' The row is made current because the values below are read through
                    ' CurrentRow; this also fires DGV_SelectionChanged, which reloads the cover
                    ' and the fields.
                    DGV.CurrentCell = DGV(4, I)
                    CmdUpdtSB = New OleDbCommand("UPDATE [SchoolBook] SET [sklad]=?,[grantou]=? WHERE [SchoolBook].[id]=?", LclConStr)
                    ' The card quantity goes back to stock and comes off the issued count: sklad
                    ' 10, kolvo 25 and grantou 40 become sklad 35 and grantou 15.
                    CmdUpdtSB.Parameters.AddWithValue("@sklad", DGV.CurrentRow.Cells(11).Value + DGV.CurrentRow.Cells(9).Value)
                    CmdUpdtSB.Parameters.AddWithValue("@grantou", DGV.CurrentRow.Cells(14).Value - DGV.CurrentRow.Cells(9).Value)
                    CmdUpdtSB.Parameters.AddWithValue("@id", DGV.CurrentRow.Cells(1).Value)
                    ' Each statement opens and closes the shared connection itself; the Finally
                    ' block closes it even if the command throws.
                    LclConStr.Open()
                    Try
                        CmdUpdtSB.ExecuteNonQuery()
                    Finally
                        LclConStr.Close()
                    End Try
                    Application.DoEvents()
                    ' After the stock update, the card record (column 2) is deleted, because the
                    ' class no longer holds any copies of this title.
                    CmdDelKlassCard = New OleDbCommand("DELETE FROM [KlassCard] WHERE [KlassCard].[id]=?", LclConStr)
                    CmdDelKlassCard.Parameters.AddWithValue("@id", DGV.CurrentRow.Cells(2).Value)
                    LclConStr.Open()
                    Try
                        CmdDelKlassCard.ExecuteNonQuery()
                    Finally
                        LclConStr.Close()
                    End Try
                    Application.DoEvents()
                    DGV.Rows.RemoveAt(I)
                    Application.DoEvents()
                Next
                RTxBoxUchebINFO.Text = ""
                ChkBoxReturnAll.Checked = False
                BttBooksReturn.Enabled = False
                MsgBox("ВСЕ УЧЕБНИКИ УСПЕШНО ВОЗВРАЩЕНЫ НА СКЛАД", vbInformation, "Школьная БИБЛИОТЕКА")
                ' With every row gone, the form returns to class selection.
                BttBack.PerformClick()
            ElseIf MsgReult = MsgBoxResult.No Then
                MsgBox("УЧЕБНИКИ ОСТАВЛЕНЫ НА ПОДОТЧЕТЕ ПРЕПОДАВАТЕЛЯ", vbInformation, "Школьная БИБЛИОТЕКА")
            Else
            End If
        End If
    End Sub

    Private Sub BttBooksReturn_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttBooksReturn.MouseEnter
        BttBooksReturn.BackColor = Color.CornflowerBlue
        ChkBoxReturnAll.ForeColor = Color.Black
    End Sub
    Private Sub BttBooksReturn_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttBooksReturn.MouseLeave
        BttBooksReturn.BackColor = Color.LightSkyBlue
        ChkBoxReturnAll.ForeColor = Color.DimGray
    End Sub

    Private Sub ChkBoxReturnAll_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxReturnAll.MouseEnter
        ChkBoxReturnAll.ForeColor = Color.Black
    End Sub
    Private Sub ChkBoxReturnAll_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxReturnAll.MouseLeave
        ChkBoxReturnAll.ForeColor = Color.DimGray
    End Sub

    ''' <summary>
    ''' Undoes the lock-out from BttBooksReturn_Click without touching the database; RdBttReturnAll
    ''' is assigned last so it is the one left checked for the next opening.
    ''' </summary>
    Private Sub BttBooksReturnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttBooksReturnCancel.Click
        RdBttReturnSelect.Checked = True
        RdBttReturnAll.Checked = True
        GrBoxBooksReturn.Enabled = False
        GrBoxBooksReturnShadow.Visible = False
        GrBoxBooksReturn.Visible = False
        GrBoxBooksReturnShadow.Enabled = False
        GrBoxCardData.Enabled = True
        DGV.Enabled = True
        BttClose.Enabled = True
        BttBooksReturn.Enabled = True
        BttBack.Enabled = True
        BttESC2.Enabled = True
    End Sub

    Private Sub RdBttReturnAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdBttReturnAll.CheckedChanged
        ' The "all" mode returns the whole card quantity, so the counter is fixed at KlassKolvo.
        NumUpDownReturn.Value = KlassKolvo
        NumUpDownReturn.Enabled = False
    End Sub
    Private Sub RdBttReturnSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdBttReturnSelect.CheckedChanged
        ' The "select" mode starts at the full quantity but lets the user lower it, down to the
        ' Minimum of the control and up to the Maximum set when the dialog opened.
        NumUpDownReturn.Value = KlassKolvo
        NumUpDownReturn.Enabled = True
    End Sub

    Private Sub BttBooksReturnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttBooksReturnAccept.Click
        ' Stock rises and the issued count falls by the chosen amount n, starting from the values
        ' ProcRTFInfo read: with SkladKolvo 10, VydanoOU 40 and n 5, sklad becomes 15 and grantou
        ' 35.
        SkladKolvo = SkladKolvo + NumUpDownReturn.Value
        VsegoVydanoKolvo = VydanoOU - NumUpDownReturn.Value
        Dim CmdUpdate2 As New OleDbCommand("UPDATE [SchoolBook] SET [sklad] = ?, [grantou] = ? WHERE [id] = ?", LclConStr)
        CmdUpdate2.Parameters.AddWithValue("@sklad", SkladKolvo)
        CmdUpdate2.Parameters.AddWithValue("@grantou", VsegoVydanoKolvo)
        CmdUpdate2.Parameters.AddWithValue("@id", Ucheb_ID)
        LclConStr.Open()
        Try
            CmdUpdate2.ExecuteNonQuery()
        Finally
            LclConStr.Close()
        End Try

        ' Because n never exceeds the card quantity, the remainder is 0 or more: 25 minus 5 leaves
        ' a card of 20, while 25 minus 25 deletes the card record.
        KlassKolvo = KlassKolvo - NumUpDownReturn.Value
        Select Case KlassKolvo
            Case Is > 0
                Dim CmdUpdate As New OleDbCommand("UPDATE [KlassCard] SET [kolvo] = ? WHERE [KlassCard].[id] = ?", LclConStr)
                CmdUpdate.Parameters.AddWithValue("@kolvo", KlassKolvo)
                CmdUpdate.Parameters.AddWithValue("@id", KlsCrdRecID)
                LclConStr.Open()
                Try
                    CmdUpdate.ExecuteNonQuery()
                Finally
                    LclConStr.Close()
                End Try
            Case 0
                Dim CmdDelette As New OleDbCommand("DELETE FROM [KlassCard] WHERE [KlassCard].[id] = ?", LclConStr)
                CmdDelette.Parameters.AddWithValue("@id", KlsCrdRecID)
                LclConStr.Open()
                Try
                    CmdDelette.ExecuteNonQuery()
                Finally
                    LclConStr.Close()
                End Try
        End Select

        ' Open database view windows are disposed and shown again, so that (through the VB default
        ' form instance) they are rebuilt with the updated quantities; Me.Focus keeps this window
        ' in front.
        If FormViewBDOpen = True Then
            FormViewBD.Dispose()
            FormViewBD.Show(FormGeneral)
            Me.Focus()
        End If
        If FormViewBDminOpen = True Then
            FormViewBDmin.Dispose()
            FormViewBDmin.Show(FormGeneral)
            Me.Focus()
        End If

        RdBttReturnSelect.Checked = True
        RdBttReturnAll.Checked = True
        GrBoxBooksReturn.Enabled = False
        GrBoxBooksReturnShadow.Visible = False
        GrBoxBooksReturn.Visible = False
        GrBoxBooksReturnShadow.Enabled = False
        ' After a single return the grid is unbound and the form goes back to class selection, so
        ' the card has to be reselected to see the new quantities.
        DGV.DataSource = Nothing
        GrBoxCardData.Enabled = False
        GrBoxCardData.Visible = False
        GrBoxKlassSelect.Enabled = True
        GrBoxKlassSelect.Visible = True
        DGV.Enabled = True
        BttClose.Enabled = True
        BttBooksReturn.Enabled = True
        BttBack.Enabled = True
        BttESC2.Enabled = True
        MsgBox("УЧЕБНИКИ ПЕРЕВЕДЕНЫ НА ПОДОТЧЕТ БИБЛИОТЕКИ", vbInformation, "Школьная БИБЛИОТЕКА")
    End Sub


    Private Sub BttPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttPrint.Click

        ' Only one print session may exist at a time, since the print form is shared by several
        ' forms.
        If FormXPrintOpen = True Then
            MsgBox("Модуль печати уже вызван с другой формы." & vbCrLf & "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.", vbInformation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        If DGV.Rows.Count = 0 Then
            MsgBox("Карточка выбранного преподавателя пуста.", vbInformation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        ' FormKlassCardPrint and PaperAlbum are global flags set before the print form is shown;
        ' this form stays disabled while printing is prepared.
        FormKlassCardPrint = True
        Me.Enabled = False
        PaperAlbum = False
        ' The print form is shown and then hidden at once so it is loaded before its controls are
        ' filled; the pause and DoEvents let that loading finish.
        FormX_Print.Show()
        FormX_Print.Visible = False

        Threading.Thread.Sleep(500)
        Application.DoEvents()

        FormX_Print.LblFormHeader.Text = LblNameForm.Text
        ' The header line holds the teacher name, the first cell of DT_InfoOu and today's date.
        FormX_Print.TxBoxColontitul.Text = DGV_KlassSelect.CurrentRow.Cells(2).Value & ".  Библиотека  " & DT_InfoOu.AsEnumerable()(0)(0) & vbCrLf & "  Состояние на " & Date.Today

        DT_UchbPrnt = New DataTable
        DT_UchbPrnt.Clear()
        ' A copy is taken so that removing columns does not affect DT_UchbData, which is still
        ' bound to DGV.
        DT_UchbPrnt = DT_UchbData.Copy


        Dim NumKTLG As String
        Try
            ' Columns are removed from the highest index down so each index still points at the
            ' intended column; what remains is title, class, author, publisher and card quantity,
            ' now at indices 0 to 4. If anything throws, NumKTLG becomes "error".
            NumKTLG = DT_UchbPrnt.AsEnumerable()(0)(16)
            DT_UchbPrnt.Columns.RemoveAt(16)
            DT_UchbPrnt.Columns.RemoveAt(15)
            DT_UchbPrnt.Columns.RemoveAt(14)
            DT_UchbPrnt.Columns.RemoveAt(13)
            DT_UchbPrnt.Columns.RemoveAt(12)
            DT_UchbPrnt.Columns.RemoveAt(11)
            DT_UchbPrnt.Columns.RemoveAt(10)
            DT_UchbPrnt.Columns.RemoveAt(8)
            DT_UchbPrnt.Columns.RemoveAt(3)
            DT_UchbPrnt.Columns.RemoveAt(2)
            DT_UchbPrnt.Columns.RemoveAt(1)
            DT_UchbPrnt.Columns.RemoveAt(0)
        Catch
            NumKTLG = "error"
        End Try

        ' Five slots, one alignment code per remaining print column, in the same order as the
        ' DGV_Print columns.
        FmtPrepare = New Integer(4) {}

        'настройка  печ таблицы с данными 
        FormX_Print.DGV_Print.DataSource = Nothing
        FormX_Print.DGV_Print.DataSource = DT_UchbPrnt

        FormX_Print.DGV_Print.ColumnHeadersHeight = 35
        FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
        FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

        FormX_Print.DGV_Print.Columns(0).Width = 250
        FormX_Print.DGV_Print.Columns(0).HeaderText = "Наименование"
        FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        FmtPrepare(0) = 1 'Align left (для первого упр)
        FormX_Print.DGV_Print.Columns(1).Width = 60
        FormX_Print.DGV_Print.Columns(1).HeaderText = "Прл"
        FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
        FmtPrepare(1) = 2 'Align center (для второго упр)
        FormX_Print.DGV_Print.Columns(2).Width = 210
        FormX_Print.DGV_Print.Columns(2).HeaderText = "Автор (коллектив)"
        FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        FmtPrepare(2) = 1 'Align left (для третьего упр)
        FormX_Print.DGV_Print.Columns(3).Width = 120
        FormX_Print.DGV_Print.Columns(3).HeaderText = "Издатель"
        FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        FmtPrepare(3) = 1 'Align left (для упр 3)
        FormX_Print.DGV_Print.Columns(4).Width = 60
        FormX_Print.DGV_Print.Columns(4).HeaderText = "Клв"
        FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        FmtPrepare(4) = 3 'Align right (для 4 упр)

        Dim tmpChngeNext As Integer
        ' The codes are passed to the print form through ListBoxColsIndex, one item per column in
        ' column order.
        For tmpChngeNext = 0 To FmtPrepare.Count - 1
            FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(tmpChngeNext))
        Next
        ' The print form is shown only after it has been fully set up.
        FormX_Print.Visible = True
        FormX_Print.Activate()

    End Sub


    Private Sub CntxtMenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtMenuExit.Click
        Me.Close()
    End Sub
    Private Sub CntxtMenuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtMenuCopy.Click
        ' Copies the selected cells without header text; any clipboard exception is caught and
        ' ignored, so nothing is copied and no error is shown.
        Me.DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        If Me.DGV.SelectedCells.Count > 0 Then
            Try
                Clipboard.SetDataObject(Me.DGV.GetClipboardContent())
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub CntxtMenuCopyRowsAndHdr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtMenuCopyRowsAndHdr.Click
        ' Same as CntxtMenuCopy_Click but always includes the column headers in the copied text.
        Me.DGV.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        If Me.DGV.SelectedCells.Count > 0 Then
            Try
                Clipboard.SetDataObject(Me.DGV.GetClipboardContent())
            Catch ex As Exception
            End Try
        End If
    End Sub

End Class
