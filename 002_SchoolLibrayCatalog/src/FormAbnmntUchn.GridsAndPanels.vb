Partial Public Class FormAbnmntUchn
    Inherits System.Windows.Forms.Form

    Private Sub Me_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Sending WM_NCLBUTTONDOWN with HTCAPTION makes the form behave as if its title bar were
        ' grabbed, so the borderless window can be dragged from any point on its surface.
        If e.Button = MouseButtons.Left Then
            Capture = False
            WndProc(Message.Create(Handle, 161, New IntPtr(2), IntPtr.Zero))
        End If
    End Sub

    Private Sub ProcUchnikView()

        DGVUchenikSelect.Columns(1).Width = 300
        DGVUchenikSelect.Columns(2).Width = 70
        DGVUchenikSelect.Columns(3).Width = 300
        DGVUchenikSelect.ColumnHeadersHeight = 35
        DGVUchenikSelect.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVUchenikSelect.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
        DGVUchenikSelect.Columns(1).HeaderText = "Ученик"
        DGVUchenikSelect.Columns(2).HeaderText = "Класс"
        DGVUchenikSelect.Columns(3).HeaderText = "Доп. сведения"
        ' Column 0 holds the pupil id that the personal card query filters on, so it is hidden
        ' rather than removed.
        DGVUchenikSelect.Columns(0).Visible = False

    End Sub

    Private Sub ProcUchebnView()
        DGVUchebGrant.Columns(2).Width = 80
        DGVUchebGrant.Columns(3).Width = 170
        DGVUchebGrant.Columns(4).Width = 50
        DGVUchebGrant.Columns(5).Width = 180
        DGVUchebGrant.Columns(6).Width = 110

        DGVUchebGrant.ColumnHeadersHeight = 35
        DGVUchebGrant.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVUchebGrant.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
        DGVUchebGrant.Columns(2).HeaderText = "Кат.№"
        DGVUchebGrant.Columns(3).HeaderText = "Учебник"
        DGVUchebGrant.Columns(4).HeaderText = "Кл."
        DGVUchebGrant.Columns(5).HeaderText = "Автор"
        DGVUchebGrant.Columns(6).HeaderText = "Издательство"

        ' The hidden columns are still read by code: 0 is the stock id, 1 the catalogue number
        ' used for the cover, and 9 the stock count.
        DGVUchebGrant.Columns(0).Visible = False
        DGVUchebGrant.Columns(1).Visible = False
        DGVUchebGrant.Columns(7).Visible = False
        DGVUchebGrant.Columns(8).Visible = False
        DGVUchebGrant.Columns(9).Visible = False

    End Sub

    Public Sub ProcPersonalCardView()

        DGVPersonalCard.Columns(0).Visible = False
        DGVPersonalCard.Columns(1).Visible = False
        DGVPersonalCard.Columns(2).Visible = False
        DGVPersonalCard.Columns(3).Visible = True
        DGVPersonalCard.Columns(4).Visible = True
        DGVPersonalCard.Columns(5).Visible = True
        DGVPersonalCard.Columns(6).Visible = True
        DGVPersonalCard.Columns(7).Visible = True
        DGVPersonalCard.Columns(8).Visible = False
        DGVPersonalCard.Columns(9).Visible = False
        DGVPersonalCard.Columns(10).Visible = False
        DGVPersonalCard.Columns(11).Visible = True
        DGVPersonalCard.Columns(12).Visible = True
        DGVPersonalCard.Columns(13).Visible = True

        DGVPersonalCard.Columns(3).Width = 80
        DGVPersonalCard.Columns(4).Width = 180
        DGVPersonalCard.Columns(5).Width = 60
        DGVPersonalCard.Columns(6).Width = 180
        DGVPersonalCard.Columns(7).Width = 110
        DGVPersonalCard.Columns(11).Width = 80
        DGVPersonalCard.Columns(12).Width = 80
        DGVPersonalCard.Columns(13).Width = 80

        DGVPersonalCard.ColumnHeadersHeight = 35
        DGVPersonalCard.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVPersonalCard.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
        DGVPersonalCard.Columns(3).HeaderText = "Ктлж.№"
        DGVPersonalCard.Columns(4).HeaderText = "Предмет"
        DGVPersonalCard.Columns(5).HeaderText = "Кл."
        DGVPersonalCard.Columns(6).HeaderText = "Автор"
        DGVPersonalCard.Columns(7).HeaderText = "Издатель"
        DGVPersonalCard.Columns(11).HeaderText = "Колво"
        DGVPersonalCard.Columns(12).HeaderText = "Выдан"
        DGVPersonalCard.Columns(13).HeaderText = "Возврат"


    End Sub

    Public Sub ProcPersnlCardData()

        ' The view procedures address columns by position, so this column order must not change.
        ' Index 8 is the stock copy count and index 11 is the quantity issued to this pupil, which
        ' is shown as "Колво".
        Dim ComUchnkPersonalCard As New OleDb.OleDbCommand("SELECT [AbnmUchnk].[id],[AbnmUchnk].[uchbid],[SchoolBook].[fpuid],[SchoolBook].[numlocal],[FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel],[SchoolBook].[kolvo],[SchoolBook].[grantou],[SchoolBook].[sklad],[AbnmUchnk].[kolvo],[AbnmUchnk].[grantdate],[AbnmUchnk].[returndate] " &
                                                           "FROM (([AbnmUchnk] INNER JOIN [SchoolBook] ON [SchoolBook].[id]=[AbnmUchnk].[uchbid]) INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id]) " &
                                                           "WHERE [AbnmUchnk].[uchnikid]=" & Val(DGVUchenikSelect.CurrentRow.Cells(0).Value) &
                                                           " ORDER BY [FPU].[klass],[FPU].[title]", LclConStr)
        Dim DtAdaptrUchnkPersnlCard As New OleDb.OleDbDataAdapter(ComUchnkPersonalCard)
        DT_UchnkPrsnlCard = New DataTable
        DtAdaptrUchnkPersnlCard.Fill(DT_UchnkPrsnlCard)
        DGVPersonalCard.DataSource = DT_UchnkPrsnlCard

        If DGVPersonalCard.Rows.Count > 0 Then
            ProcPersonalCardView()
            ' Column 3 is the first visible column. Making a hidden cell current throws, so this
            ' must stay on a column that ProcPersonalCardView leaves visible.
            DGVPersonalCard.CurrentCell = DGVPersonalCard.Rows(0).Cells(3)
            BttUchebReturn.Enabled = True
        Else
            ' With no issued books, every column is hidden so no empty headers show, and returns
            ' are disabled because there is nothing to return.
            DGVPersonalCard.Columns(0).Visible = False
            DGVPersonalCard.Columns(1).Visible = False
            DGVPersonalCard.Columns(2).Visible = False
            DGVPersonalCard.Columns(3).Visible = False
            DGVPersonalCard.Columns(4).Visible = False
            DGVPersonalCard.Columns(5).Visible = False
            DGVPersonalCard.Columns(6).Visible = False
            DGVPersonalCard.Columns(7).Visible = False
            DGVPersonalCard.Columns(8).Visible = False
            DGVPersonalCard.Columns(9).Visible = False
            DGVPersonalCard.Columns(10).Visible = False
            DGVPersonalCard.Columns(11).Visible = False
            DGVPersonalCard.Columns(12).Visible = False
            DGVPersonalCard.Columns(13).Visible = False
            BttUchebReturn.Enabled = False
        End If

    End Sub

    Public Sub ProcDGVUchenikFill()

        Dim ComDGVUchenikSelect As New OleDb.OleDbCommand(
                                 "SELECT * FROM [Uchenik] ORDER BY [Uchenik].[Klass],[Uchenik].[fio]", LclConStr)
        Dim DtAdapterDGVUchenik As New OleDb.OleDbDataAdapter(ComDGVUchenikSelect)
        DT_Ucheniki = New DataTable
        DtAdapterDGVUchenik.Fill(DT_Ucheniki)
        DGVUchenikSelect.DataSource = DT_Ucheniki
        ProcUchnikView()
        If DGVUchenikSelect.Rows.Count > 0 Then
            ' Cell 1 is used because column 0 (the pupil id) is hidden by ProcUchnikView.
            DGVUchenikSelect.CurrentCell = DGVUchenikSelect.Rows(0).Cells(1)
            BttListExport.Enabled = True
            BttUchenikSelect.Enabled = True
            BttEditUchenik.Enabled = True
            BttDelUchenik.Enabled = True
        Else
            BttListExport.Enabled = False
            BttUchenikSelect.Enabled = False
            BttEditUchenik.Enabled = False
            BttDelUchenik.Enabled = False
        End If
        ' This flag signals the Shown handler that the pupil list has been loaded.
        vDGVFill = True

    End Sub

    Public Sub ProcDGVUchebMainFill()

        If LogEnabled = True Then
            ' The log is opened in append mode and closed after each line, so the file is not held
            ' open between writes.
            Using LogW = New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogW.WriteLine(TimeString & "  Выбираем доступные для выдачи учебники...")
            End Using
        End If
        Dim ComGetUchebGrantQuery As New OleDb.OleDbCommand(
            "SELECT [SchoolBook].[id],[FPU].[number],[SchoolBook].[numlocal],[FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel],[SchoolBook].[kolvo],[SchoolBook].[grantou],[SchoolBook].[sklad] " &
            "FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE [SchoolBook].[sklad] > 0 " &
            "ORDER BY [FPU].[klass],[FPU].[title]", LclConStr)
        Dim DataAdapterGrantUchebn As New OleDb.OleDbDataAdapter(ComGetUchebGrantQuery)
        DT_UchnikAbntUchbnk = New DataTable
        DataAdapterGrantUchebn.Fill(DT_UchnikAbntUchbnk)
        DGVUchebGrant.DataSource = DT_UchnikAbntUchbnk
        If DGVUchebGrant.Rows.Count > 0 Then
            ' Cell 2 stays visible after ProcUchebnView hides columns 0 and 1, so it can be made
            ' current before those columns are hidden.
            DGVUchebGrant.CurrentCell = DGVUchebGrant.Rows(0).Cells(2)
            ProcUchebnView()
            BttUchebGrant.Enabled = True

        Else
            BttUchebGrant.Enabled = False
        End If
    End Sub

    Private Sub FormAbnmntUchn_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If LogEnabled = True Then
            Using LogW = New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogW.WriteLine(vbCrLf & TimeString & "  FormAbnmntUchnik unLoad - Ok.")
            End Using
        End If
        ' The open flag is cleared and the main form is re-enabled before this form is disposed.
        FormAbnmntUchnOpen = False
        FormGeneral.Enabled = True
        FormGeneral.Focus()
        Me.Dispose()
        GC.Collect()

    End Sub

    Private Sub FormAbnmntUchn_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        vDGVFill = False
        FormAbnmntUchnOpen = True
        If LogEnabled = True Then
            Using LogW = New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogW.WriteLine(TimeString & "  FormAbnmntUchnik Load - Ok.")
            End Using
        End If
    End Sub

    Private Sub Me_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Me.MouseDoubleClick
        BttWinState.PerformClick()
    End Sub

    Private Sub Me_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        If MinMax = False Then
            MinMax = True
        Else : MinMax = False
        End If
    End Sub

    Private Sub FormAbnmntUchn_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        PanBookGranted.Enabled = False
        PanBookGranted.Visible = False
        PanUchenikSelect.Visible = True
        PanUchenikSelect.Enabled = True
        ' The issue date is fixed when the form is shown and does not advance if the form stays
        ' open past midnight.
        vDataVydachi = Today
        ' MaxDate is set before MinDate and Value is set last, so every assignment falls inside
        ' the range already in effect. The return date must be from tomorrow up to six years
        ' ahead.
        DtTimPickUchebReturn.MaxDate = vDataVydachi.AddYears(6)
        DtTimPickUchebReturn.MinDate = vDataVydachi.AddDays(1)
        DtTimPickUchebReturn.Value = vDataVydachi.AddDays(1)

        ProcDGVUchenikFill()
        Do Until vDGVFill = True
            Application.DoEvents()
        Loop
        ' The flag is cleared so that the next fill can signal again.
        vDGVFill = False
        If DGVUchenikSelect.RowCount = 0 Then
            BttListExport.Enabled = True
            BttGoNextKlass.Enabled = False
        Else
            BttListExport.Enabled = False
            BttGoNextKlass.Enabled = False
        End If


    End Sub

    Private Sub BttBackSpace_Click(sender As Object, e As EventArgs) Handles BttBackSpace.Click
        PanBookGranted.Enabled = False
        PanBookGranted.Visible = False
        PanUchenikSelect.Visible = True
        PanUchenikSelect.Enabled = True
        ' Esc goes back to the pupil list on the book panel and triggers BttESC on the pupil
        ' panel.
        Me.CancelButton = BttESC
    End Sub

    Private Sub BttUchenikSelect_Click(sender As Object, e As EventArgs) Handles BttUchenikSelect.Click
        PanBookGranted.Visible = True
        PanBookGranted.Enabled = True

        PanUchenikSelect.Enabled = False
        PanUchenikSelect.Visible = False
        ' This lets the panel switch paint before the stock query runs.
        Application.DoEvents()
        ProcDGVUchebMainFill()
        ' Filling the grid raises SelectionChanged, which resets the counter to 1. So this reads 1
        ' when books are in stock, and the previous value otherwise.
        vKolvoVydachi = CInt(NumUpDownUchebGrant.Value)
        Me.CancelButton = BttBackSpace
    End Sub

    Private Sub DGVUchebGrant_MouseEnter(sender As Object, e As EventArgs) Handles DGVUchebGrant.MouseEnter
        ' Focusing on hover lets the mouse wheel scroll the grid without a click first.
        DGVUchebGrant.Focus()
    End Sub

    Private Sub DGVUchebGrant_SelectionChanged(sender As Object, e As EventArgs) Handles DGVUchebGrant.SelectionChanged
        ' CurrentRow is Nothing while the grid is being rebound or is empty.
        If DGVUchebGrant.CurrentRow Is Nothing Then
            Exit Sub
        End If
        vUchebID = DGVUchebGrant.CurrentRow.Cells(0).Value
        LblSkladInfo.Text = Val(DGVUchebGrant.CurrentRow.Cells(9).Value)
        ' The query only returns rows with sklad > 0, so Maximum is at least 1 and setting Value
        ' to 1 stays within range.
        NumUpDownUchebGrant.Maximum = Val(DGVUchebGrant.CurrentRow.Cells(9).Value)
        NumUpDownUchebGrant.Value = 1
        ' The cover file is FPU.number with "*" removed plus ".jpg". For example, "1.2.3*" becomes
        ' "1.2.3.jpg". FlPthCover is concatenated directly, so it must end with a path separator.
        Dim oldImg As Image = PicBoxUchebGrant.Image
        If System.IO.File.Exists(FlPthCover & Replace(DGVUchebGrant.CurrentRow.Cells(1).Value.ToString, "*", "") & ".jpg") Then
            PicBoxUchebGrant.Image = Image.FromFile(FlPthCover & Replace(DGVUchebGrant.CurrentRow.Cells(1).Value.ToString, "*", "") & ".jpg")
        Else : PicBoxUchebGrant.Image = Image.FromFile(FlPthCover & "_noimg.png")
        End If
        If oldImg IsNot Nothing Then oldImg.Dispose()
    End Sub

    Private Sub BttAddNewUchenik_Click(sender As Object, e As EventArgs) Handles BttAddNewUchenik.Click
        PanAddNewUchenik.Enabled = True
        BttAddUchenikNO.Visible = True
        BttAddUchenikYES.Visible = True
        PanAddNewUchenik.BackColor = SystemColors.GradientInactiveCaption
        LblNewUchenikHeader.ForeColor = Color.Black
        TxtBoxFIO.Text = ""
        CmbBoxKlass.Text = "1"
        CmbBoxLitera.Text = "А"
        TxtBoxDopInfo.Text = ""
        TxtBoxFIO.Focus()
        ' Everything else is locked while the pupil form is open, so the current pupil row cannot
        ' change under an edit.
        DGVUchenikSelect.Enabled = False
        BttESC.Enabled = False
        BttDelUchenik.Enabled = False
        BttAddNewUchenik.Enabled = False
        BttUchenikSelect.Enabled = False
        BttEditUchenik.Enabled = False
        BttListExport.Enabled = False
        PanBttWinState.Enabled = False
        PanClose.Enabled = False
        UpdteNewAdd = True
    End Sub

    Private Sub BttEditUchenik_Click(sender As Object, e As EventArgs) Handles BttEditUchenik.Click
        PanAddNewUchenik.Enabled = True
        BttAddUchenikNO.Visible = True
        BttAddUchenikYES.Visible = True
        PanAddNewUchenik.BackColor = SystemColors.GradientInactiveCaption
        LblNewUchenikHeader.ForeColor = Color.Black
        TxtBoxFIO.Focus()
        DGVUchenikSelect.Enabled = False
        BttESC.Enabled = False
        BttDelUchenik.Enabled = False
        BttAddNewUchenik.Enabled = False
        BttUchenikSelect.Enabled = False
        BttEditUchenik.Enabled = False
        BttListExport.Enabled = False
        PanBttWinState.Enabled = False
        PanClose.Enabled = False
        ' This is True after the add button and False after the edit button, which tells them
        ' apart.
        UpdteNewAdd = False
        TxtBoxFIO.Text = DGVUchenikSelect.CurrentRow.Cells(1).Value.ToString
        Dim vNextKlass As Integer = 1
        Dim vNextKlssLtr As String = "А"
        Dim vNextKlssFull As String = "1А"
        vNextKlssFull = DGVUchenikSelect.CurrentRow.Cells(2).Value.ToString
        ' A two-character class such as "5Б" splits into 5 and "Б", and a three-character one such
        ' as "10А" into 10 and "А". Any other length leaves the combo boxes unchanged. A non-digit
        ' class number fails the conversion to Integer.
        If Len(vNextKlssFull) = 2 Then
            vNextKlass = Strings.Left(vNextKlssFull, 1)
            vNextKlssLtr = Strings.Right(vNextKlssFull, 1)
            CmbBoxKlass.Text = vNextKlass
            CmbBoxLitera.Text = vNextKlssLtr
        ElseIf Len(vNextKlssFull) = 3 Then
            vNextKlass = Strings.Left(vNextKlssFull, 2)
            vNextKlssLtr = Strings.Right(vNextKlssFull, 1)
            CmbBoxKlass.Text = vNextKlass
            CmbBoxLitera.Text = vNextKlssLtr
        End If
        ' Additional information may be NULL in the table, and DBNull cannot be assigned to Text.
        If IsDBNull(DGVUchenikSelect.CurrentRow.Cells(3).Value) = True Then
            TxtBoxDopInfo.Text = ""
        Else : TxtBoxDopInfo.Text = DGVUchenikSelect.CurrentRow.Cells(3).Value
        End If
    End Sub

    Private Sub BttAddUchenikNO_Click(sender As Object, e As EventArgs) Handles BttAddUchenikNO.Click
        PanAddNewUchenik.Enabled = False
        BttAddUchenikNO.Visible = False
        BttAddUchenikYES.Visible = False
        PanAddNewUchenik.BackColor = SystemColors.Control
        LblNewUchenikHeader.ForeColor = Color.Gray
        DGVUchenikSelect.Enabled = True
        BttESC.Enabled = True
        BttAddNewUchenik.Enabled = True
        PanBttWinState.Enabled = True
        PanClose.Enabled = True
        If DGVUchenikSelect.RowCount > 0 Then
            BttListExport.Enabled = False
            BttDelUchenik.Enabled = True
            BttUchenikSelect.Enabled = True
            BttEditUchenik.Enabled = True
        Else
            BttListExport.Enabled = True
            BttDelUchenik.Enabled = False
            BttUchenikSelect.Enabled = False
            BttEditUchenik.Enabled = False
        End If
        CmbBoxKlass.Text = "1"
        CmbBoxLitera.Text = "А"
        ' This resets the stored class to match the combo box defaults just restored.
        vKlassNewUchenik = "1А"
        TxtBoxFIO.Text = ""

    End Sub

End Class
