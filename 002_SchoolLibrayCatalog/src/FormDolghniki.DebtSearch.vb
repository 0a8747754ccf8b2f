' Finds outstanding textbook debts for teachers, pupils and class teachers, and shows each kind in
' its own grid on this form. Each search procedure runs a fixed OleDb join plus an optional SQL
' condition held in a shared field: PromDolgPrpd, PromDolgUchn or PromDolgKlass, where "-1" means
' no extra condition. It fills a fresh DataTable, formats the grid columns by position and writes
' a totals line to LblStatInfo. Radio-button handlers set the condition and then call the search,
' and Load chooses the visible panel from DolgSeePan. Closing clears FormDolghnikiOpen, writes a
' log line and gives control back to FormGeneral.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class FormDolghniki
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists teacher loans from AbnmPrepd whose return date is already past, with the teacher's
    ''' name and room and the textbook's title, class and author. The result replaces DT_AbnPrpd and
    ''' is bound to DGVAbnmPrpd.
    ''' </summary>
    Public Sub ProcPrpdDolgSearch()
        Dim ComSQVL As New OleDbCommand("")
        Dim DAptr As OleDbDataAdapter
        DT_AbnPrpd = New DataTable()
        If PromDolgPrpd = "-1" Then
            ' "-1" means no filter: only the overdue test applies, with returndate converted by
            ' CDate and compared with the database's current time.
            ComSQVL = New OleDbCommand("SELECT [AbnmPrepd].[uchbid],[AbnmPrepd].[grantdate],[AbnmPrepd].[returndate],[AbnmPrepd].[prepodid],[Prepody].[fio],[Prepody].[kabinet],[AbnmPrepd].[kolvo],[FPU].[title],[FPU].[klass],[FPU].[autor] FROM (([Prepody] INNER JOIN [AbnmPrepd] ON [Prepody].[id]=[AbnmPrepd].[prepodid]) INNER JOIN [SchoolBook] ON [AbnmPrepd].[uchbid]=[SchoolBook].[id]) INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id] WHERE CDate([AbnmPrepd].[returndate])<Now", LclConStr)
        ElseIf PromDolgPrpd <> "-1" Then
            ' PromDolgPrpd is pasted in verbatim after "And", so it must be a complete SQL boolean
            ' expression over the joined tables, such as "([FPU].[klass]='1' Or
            ' [FPU].[klass]='1-2')".
            ComSQVL = New OleDbCommand("SELECT [AbnmPrepd].[uchbid],[AbnmPrepd].[grantdate],[AbnmPrepd].[returndate],[AbnmPrepd].[prepodid],[Prepody].[fio],[Prepody].[kabinet],[AbnmPrepd].[kolvo],[FPU].[title],[FPU].[klass],[FPU].[autor] FROM (([Prepody] INNER JOIN [AbnmPrepd] ON [Prepody].[id]=[AbnmPrepd].[prepodid]) INNER JOIN [SchoolBook] ON [AbnmPrepd].[uchbid]=[SchoolBook].[id]) INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id] WHERE (CDate([AbnmPrepd].[returndate])<Now) And " & PromDolgPrpd, LclConStr)
        End If
        DAptr = New OleDbDataAdapter(ComSQVL)
        DAptr.Fill(DT_AbnPrpd)
        ' An empty result still binds the empty table, so the grid drops its old rows. The method
        ' then leaves before the column setup, with a message naming PrpdKlssSelect when a filter
        ' was in force.
        If DT_AbnPrpd.Rows.Count = 0 And PromDolgPrpd <> "-1" Then
            DGVAbnmPrpd.DataSource = DT_AbnPrpd
            LblNoDolgPrpd.Visible = True
            LblStatInfo.Text = "Задолженностей преподавателей(абнмт) по учебникам для " & PrpdKlssSelect & "-ых классов не обнаружено."
            Exit Sub
        ElseIf DT_AbnPrpd.Rows.Count = 0 And PromDolgPrpd = "-1" Then
            DGVAbnmPrpd.DataSource = DT_AbnPrpd
            LblNoDolgPrpd.Visible = True
            LblStatInfo.Text = "Задолженностей преподавателей(абнмт) по учебникам не обнаружено."
            Exit Sub
        ElseIf DT_AbnPrpd.Rows.Count > 0 Then
            LblNoDolgPrpd.Visible = False
        End If
        ' The column indexes below follow the SELECT list order: 0 uchbid and 3 prepodid are
        ' hidden ids, and 6 is kolvo. Reordering the query means renumbering these lines.
        DGVAbnmPrpd.DataSource = DT_AbnPrpd
        DGVAbnmPrpd.Columns(0).Visible = False
        DGVAbnmPrpd.Columns(3).Visible = False
        DGVAbnmPrpd.ColumnHeadersHeight = 35
        DGVAbnmPrpd.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVAbnmPrpd.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
        DGVAbnmPrpd.Columns(1).HeaderText = "Выдан"
        DGVAbnmPrpd.Columns(2).HeaderText = "Возврат"
        DGVAbnmPrpd.Columns(4).HeaderText = "ФИО"
        DGVAbnmPrpd.Columns(5).HeaderText = "Каб."
        DGVAbnmPrpd.Columns(6).HeaderText = "Кол-во"
        DGVAbnmPrpd.Columns(7).HeaderText = "Учебник"
        DGVAbnmPrpd.Columns(8).HeaderText = "Кл."
        DGVAbnmPrpd.Columns(9).HeaderText = "Автор(ы)"
        DGVAbnmPrpd.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVAbnmPrpd.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVAbnmPrpd.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVAbnmPrpd.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVAbnmPrpd.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' The grid fills its width, but the date, room, count and class columns size to their
        ' visible content so the text columns take the remaining space.
        DGVAbnmPrpd.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DGVAbnmPrpd.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        DGVAbnmPrpd.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        DGVAbnmPrpd.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        DGVAbnmPrpd.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        DGVAbnmPrpd.Columns(8).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

        Dim SumKol As Integer = 0
        Dim SumPos As Integer = DT_AbnPrpd.Rows.Count
        Dim colorSts As Color
        Dim MrkStatus As String

        ' Adds up kolvo (column 6) over all rows; for example, two overdue loans of 3 and 5 books
        ' give "позиций - 2 (количество учебников - 8)".
        For R = 0 To DT_AbnPrpd.Rows.Count - 1
            SumKol += DT_AbnPrpd.AsEnumerable().ElementAtOrDefault(R)(6)
        Next
        MrkStatus = "Задолженность учителей(абнмт): позиций - " & SumPos & " (количество учебников - " & SumKol & ")"
        If SumPos = 0 Then
            LblStatInfo.ForeColor = Color.DarkGreen
            LblStatInfo.Text = "Задолженностей учителей(абнмт) перед библиотекой нет."
        Else
            LblStatInfo.ForeColor = Color.DarkRed
            LblStatInfo.Text = MrkStatus
        End If
    End Sub
    ''' <summary>
    ''' Does the same for pupil loans in AbnmUchnk, joined to Uchenik, filling DT_AbnUchn and
    ''' DGVAbnmUchn; the filter field is PromDolgUchn.
    ''' </summary>
    Public Sub ProcUchnDolgSearch()
        Dim ComSQVL As New OleDbCommand("")
        Dim DAptr As OleDbDataAdapter
        DT_AbnUchn = New DataTable()
        If PromDolgUchn = "-1" Then
            ComSQVL = New OleDbCommand("SELECT [AbnmUchnk].[uchbid],[AbnmUchnk].[grantdate],[AbnmUchnk].[returndate],[AbnmUchnk].[uchnikid],[Uchenik].[fio],[Uchenik].[Klass],[AbnmUchnk].[kolvo],[FPU].[title],[FPU].[klass],[FPU].[autor] FROM (([Uchenik] INNER JOIN [AbnmUchnk] ON [Uchenik].[id]=[AbnmUchnk].[uchnikid]) INNER JOIN [SchoolBook] ON [AbnmUchnk].[uchbid]=[SchoolBook].[id]) INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id] WHERE CDate([AbnmUchnk].[returndate])<Now", LclConStr)
        ElseIf PromDolgUchn <> "-1" Then
            ComSQVL = New OleDbCommand("SELECT [AbnmUchnk].[uchbid],[AbnmUchnk].[grantdate],[AbnmUchnk].[returndate],[AbnmUchnk].[uchnikid],[Uchenik].[fio],[Uchenik].[Klass],[AbnmUchnk].[kolvo],[FPU].[title],[FPU].[klass],[FPU].[autor] FROM (([Uchenik] INNER JOIN [AbnmUchnk] ON [Uchenik].[id]=[AbnmUchnk].[uchnikid]) INNER JOIN [SchoolBook] ON [AbnmUchnk].[uchbid]=[SchoolBook].[id]) INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id] WHERE (CDate([AbnmUchnk].[returndate])<Now) And " & PromDolgUchn, LclConStr)
        End If
        DAptr = New OleDbDataAdapter(ComSQVL)
        DAptr.Fill(DT_AbnUchn)
        ' Unlike the teacher search, an empty result also pops up a message box before the empty
        ' table is bound and the method exits.
        If DT_AbnUchn.Rows.Count = 0 And PromDolgUchn <> "-1" Then
            MsgBox("Задолженностей учеников по учебникам для " & UchnKlssSelect & "-ых классов не обнаружено.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            DGVAbnmUchn.DataSource = DT_AbnUchn
            LblNoDolgUchn.Visible = True
            LblStatInfo.Text = "Задолженностей учеников(абнмт) по учебникам для " & UchnKlssSelect & "-ых классов не обнаружено."
            Exit Sub
        ElseIf DT_AbnUchn.Rows.Count = 0 And PromDolgUchn = "-1" Then
            MsgBox("Задолженностей учеников не обнаружено.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            DGVAbnmUchn.DataSource = DT_AbnUchn
            LblNoDolgUchn.Visible = True
            LblStatInfo.Text = "Задолженностей учеников(абнмт) не обнаружено."
            Exit Sub
        ElseIf DT_AbnUchn.Rows.Count > 0 Then
            LblNoDolgUchn.Visible = False
        End If
        DGVAbnmUchn.DataSource = DT_AbnUchn
        DGVAbnmUchn.Columns(0).Visible = False
        DGVAbnmUchn.Columns(3).Visible = False
        DGVAbnmUchn.ColumnHeadersHeight = 35
        DGVAbnmUchn.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVAbnmUchn.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
        DGVAbnmUchn.Columns(1).HeaderText = "Выдан"
        DGVAbnmUchn.Columns(2).HeaderText = "Возврат"
        DGVAbnmUchn.Columns(4).HeaderText = "ФИО"
        ' Column 5 holds the pupil's own class from Uchenik, while column 8 is the class the
        ' textbook is meant for.
        DGVAbnmUchn.Columns(5).HeaderText = "Кл."
        DGVAbnmUchn.Columns(6).HeaderText = "Кол-во"
        DGVAbnmUchn.Columns(7).HeaderText = "Учебник"
        DGVAbnmUchn.Columns(8).HeaderText = "Кл."
        DGVAbnmUchn.Columns(9).HeaderText = "Автор(ы)"
        DGVAbnmUchn.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVAbnmUchn.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVAbnmUchn.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVAbnmUchn.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVAbnmUchn.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVAbnmUchn.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DGVAbnmUchn.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        DGVAbnmUchn.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        DGVAbnmUchn.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        DGVAbnmUchn.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        DGVAbnmUchn.Columns(8).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

        Dim SumKol As Integer = 0
        Dim SumPos As Integer = DT_AbnUchn.Rows.Count
        Dim colorSts As Color
        Dim MrkStatus As String

        ' Sums kolvo (column 6) over all pupil rows in the same way as the teacher search.
        For R = 0 To DT_AbnUchn.Rows.Count - 1
            SumKol += DT_AbnUchn.AsEnumerable().ElementAtOrDefault(R)(6)
        Next
        MrkStatus = "Задолженность учеников(абнмт): позиций - " & SumPos & " (количество учебников - " & SumKol & ")"
        If SumPos = 0 Then
            LblStatInfo.ForeColor = Color.DarkGreen
            LblStatInfo.Text = "Задолженностей учеников(абнмт) нет."
        Else
            LblStatInfo.ForeColor = Color.DarkRed
            LblStatInfo.Text = MrkStatus
        End If
    End Sub
    ''' <summary>
    ''' Lists the Dolgi records joined to teacher and textbook data, with no overdue-date test,
    ''' sorted by title and then class. The result goes to DT_Klass and DGVKlass.
    ''' </summary>
    Public Sub ProcKlssDolgSearch()
        Dim ComSQVL As New OleDbCommand("")
        Dim DAptr As OleDbDataAdapter
        DT_Klass = New DataTable()
        If PromDolgKlass = "-1" Then
            ComSQVL = New OleDbCommand("SELECT [Dolgi].[uchgod],[Prepody].[fio],[FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel],[Dolgi].[Kolvo],[Dolgi].[grantdate],[Dolgi].[uchbnid],[Dolgi].[prepodid],[Dolgi].[id] FROM ((([Dolgi] INNER JOIN [Prepody] ON [Prepody].[id]=[Dolgi].[prepodid]) INNER JOIN [SchoolBook] ON [SchoolBook].[id]=[Dolgi].[uchbnid]) INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) ORDER BY [FPU].[title],[FPU].[klass]", LclConStr)
        ElseIf PromDolgKlass <> "-1" Then
            ' Here PromDolgKlass forms the whole WHERE clause, not an extra "And" term, so any
            ' text placed in that field is the full condition.
            ComSQVL = New OleDbCommand("SELECT [Dolgi].[uchgod],[Prepody].[fio],[FPU].[title],[FPU].[klass],[FPU].[autor],[FPU].[izdatel],[Dolgi].[Kolvo],[Dolgi].[grantdate],[Dolgi].[uchbnid],[Dolgi].[prepodid],[Dolgi].[id] FROM ((([Dolgi] INNER JOIN [Prepody] ON [Prepody].[id]=[Dolgi].[prepodid]) INNER JOIN [SchoolBook] ON [SchoolBook].[id]=[Dolgi].[uchbnid]) INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid])WHERE " & PromDolgKlass & " ORDER BY [FPU].[title],[FPU].[klass]", LclConStr)
        End If
        DAptr = New OleDbDataAdapter(ComSQVL)
        DAptr.Fill(DT_Klass)
        ' On an empty result DGVKlass is not rebound. The handlers in this file set its DataSource
        ' to Nothing before calling, so the grid shows empty.
        If DT_Klass.Rows.Count = 0 And PromDolgKlass <> "-1" Then
            LblStatInfo.Text = "Задолженностей классных руководителей по учебникам для " & KlassSelected & "-ых классов не обнаружено."
            LblNoDolgKlss.Visible = True
            Exit Sub
        ElseIf DT_Klass.Rows.Count = 0 And PromDolgKlass = "-1" Then
            LblStatInfo.Text = "Задолженностей классных руководителей по учебникам не обнаружено."
            LblNoDolgKlss.Visible = True
            Exit Sub
        ElseIf DT_Klass.Rows.Count > 0 Then
            LblNoDolgKlss.Visible = False
        End If

        DGVKlass.DataSource = DT_Klass
        ' Columns 8 to 10 are uchbnid, prepodid and the Dolgi id; they are hidden from view but
        ' remain in DT_Klass.
        DGVKlass.Columns(8).Visible = False
        DGVKlass.Columns(9).Visible = False
        DGVKlass.Columns(10).Visible = False
        DGVKlass.ColumnHeadersHeight = 35
        DGVKlass.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVKlass.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
        DGVKlass.Columns(0).HeaderText = "Уч.Год"
        DGVKlass.Columns(1).HeaderText = "Преподаватель"
        DGVKlass.Columns(2).HeaderText = "Предмет"
        DGVKlass.Columns(3).HeaderText = "Класс"
        DGVKlass.Columns(4).HeaderText = "Автор"
        DGVKlass.Columns(5).HeaderText = "Издатель"
        DGVKlass.Columns(6).HeaderText = "Кол-во"
        DGVKlass.Columns(7).HeaderText = "Выдан"
        DGVKlass.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVKlass.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVKlass.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVKlass.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVKlass.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DGVKlass.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        DGVKlass.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        DGVKlass.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        DGVKlass.Columns(7).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

        Dim SumKol As Integer = 0
        Dim SumPos As Integer = DT_Klass.Rows.Count
        Dim colorSts As Color
        Dim MrkStatus As String

        ' Column 6 here is Dolgi.Kolvo; the sum gives the total number of books behind the SumPos
        ' records.
        For R = 0 To DT_Klass.Rows.Count - 1
            SumKol += DT_Klass.AsEnumerable().ElementAtOrDefault(R)(6)
        Next
        MrkStatus = "Задолженность классных руководителей: позиций - " & SumPos & " (количество учебников - " & SumKol & ")"
        If SumPos = 0 Then
            LblStatInfo.Text = "Задолженностей нет."
        Else
            LblStatInfo.ForeColor = Color.DarkRed
            LblStatInfo.Text = MrkStatus
        End If
    End Sub

    ''' <summary>
    ''' Opens the settings flow as a child of FormGeneral and disables both FormGeneral and this
    ''' form while it is open. It is refused while the PIN lock flag is set.
    ''' </summary>
    Private Sub FormDolghnikiButtonReminderON_Click(sender As System.Object, e As System.EventArgs)
        If FrmSetBlck Then
            ' The lock message gives the next allowed attempt as the lock time FrmSetBlTm plus
            ' three minutes.
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine & "Повторная попытка возможна не ранее, чем в " & FrmSetBlTm.AddMinutes(3), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        ' Without PINs, or with full edit rights already granted, FormPreference opens directly;
        ' with PINs on and no edit rights, FormAccsSet opens instead.
        If PinsUseYes = False Then
            FormGeneral.Enabled = False
            FormPreference.Show(FormGeneral)
            FormPreference.Activate()
            Enabled = False
        ElseIf PinsUseYes = True And SetEditAll = False Then
            FormGeneral.Enabled = False
            FormAccsSet.Show(FormGeneral)
            FormAccsSet.Activate()
            Enabled = False
        ElseIf PinsUseYes = True And SetEditAll = True Then
            FormGeneral.Enabled = False
            FormPreference.Show(FormGeneral)
            FormPreference.Activate()
            Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Clears the open flag so other code can tell this form is gone, then appends a line to the
    ''' log if logging is on.
    ''' </summary>
    Private Sub FormDolghniki_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormDolghnikiOpen = False
        If LogEnabled Then
            Using LogFileEdit As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                LogFileEdit.WriteLine(TimeString & "  FormDolghniki unLoad - Ok.")
            End Using
        End If
        ' FormGeneral is re-enabled and focused only when ModeReminderEdit is off; otherwise it
        ' stays disabled for whatever set that mode.
        If ModeReminderEdit = False Then
            FormGeneral.Enabled = True
            FormGeneral.Focus()
        End If
        ' The form disposes itself on close, and a collection is forced right after to reclaim its
        ' grids and tables.
        Dispose()
        GC.Collect()
    End Sub
    Private Sub FormDolghniki_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
        ' A double-click on the form body does the same as clicking BttWinState.
        BttWinState.PerformClick()
    End Sub
    Private Sub FormDolghniki_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = MouseButtons.Left Then
            ' Sends WM_NCLBUTTONDOWN (&HA1) with HTCAPTION (2) to the form's own window procedure,
            ' so a left-button drag anywhere on the form moves it as a title-bar drag would.
            ' Capture is then released.
            Me.WndProc(Message.Create(Handle, &HA1, CType(2, System.IntPtr), CType(0, System.IntPtr)))
            Capture = False
        End If
    End Sub
    ''' <summary>
    ''' Shows only the panel named by DolgSeePan and titles the form to match. If the value matches
    ''' no case, the panel visibility is left as designed.
    ''' </summary>
    Private Sub FormDolghniki_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        MinMax = False
        Select Case DolgSeePan
            Case "PanKlass"
                PanKlass.Visible = True
                PanAbnmUchn.Visible = False
                PanAbnmPrpd.Visible = False
                LblNameForm.Text = "Просмотр не погашенных задолженностей: КЛАССЫ"
                ' Checking the radio button raises its CheckedChanged event; for the class panel
                ' this runs the unfiltered search, so the grid is filled as the form loads.
                RBttKlssFullInfo.Checked = True
            Case "PanPrpd"
                PanKlass.Visible = False
                PanAbnmUchn.Visible = False
                PanAbnmPrpd.Visible = True
                LblNameForm.Text = "Просмотр не погашенных задолженностей: УЧИТЕЛЯ"
                RBttPrpdFullInfo.Checked = True
            Case "PanUchnk"
                PanKlass.Visible = False
                PanAbnmUchn.Visible = True
                PanAbnmPrpd.Visible = False
                LblNameForm.Text = "Просмотр не погашенных задолженностей: ОБУЧАЮЩИЕСЯ"
                RBttUchnFullInfo.Checked = True
        End Select
        FormDolghnikiOpen = True
        If LogEnabled Then
            Using LogFileEdit As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                ' The leading vbNewLine separates each opening of this form from earlier entries
                ' in the log.
                LogFileEdit.WriteLine(vbNewLine & TimeString & "  FormDolghniki Load - Ok.")
            End Using
        End If
    End Sub
    Private Sub FormDolghniki_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        ' On return to the normal window state, the three grids stop auto-sizing so columns keep
        ' their current widths. The search procedures switch Fill mode back on.
        If WindowState = FormWindowState.Normal Then
            DGVKlass.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DGVAbnmPrpd.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DGVAbnmUchn.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            MinMax = False
        End If
    End Sub
    Private Sub RBttKlssFullInfo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBttKlssFullInfo.CheckedChanged
        ' CheckedChanged fires on both the button losing and the one gaining the check, so only
        ' the newly checked one runs the search.
        If RBttKlssFullInfo.Checked Then
            ' The DataSource is detached before Rows.Clear, since rows of a bound grid cannot be
            ' cleared directly.
            DGVKlass.DataSource = Nothing
            DGVKlass.Rows.Clear()
            ' "-1" makes ProcKlssDolgSearch run without a WHERE clause.
            PromDolgKlass = "-1"
            ProcKlssDolgSearch()
            ' BttDolgClear is enabled only when the search left rows in the grid.
            If DGVKlass.Rows.Count > 0 Then BttDolgClear.Enabled = True Else BttDolgClear.Enabled = False
        End If
    End Sub
    Private Sub RbttP0kl_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbttP0kl.CheckedChanged
        If RbttP0kl.Checked Then
            DGVKlass.DataSource = Nothing
            DGVKlass.Rows.Clear()
            ' The literal "0" becomes the entire WHERE condition, and KlassSelected 0 is the
            ' number shown in the empty-result message.
            PromDolgKlass = "0"
            KlassSelected = 0
            ProcKlssDolgSearch()
            If DGVKlass.Rows.Count > 0 Then BttDolgClear.Enabled = True Else BttDolgClear.Enabled = False
        End If
    End Sub
    Private Sub RbttP1kl_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbttP1kl.CheckedChanged
        If RbttP1kl.Checked Then
            DGVKlass.DataSource = Nothing
            DGVKlass.Rows.Clear()
            ' Matches textbooks for the first class, including combined ranges stored as '1-2' and
            ' '1-2-3-4'. KlassSelected 1 yields "для 1-ых классов" in the empty-result message.
            PromDolgKlass = "([FPU].[klass]='1' Or [FPU].[klass]='1-2' Or [FPU].[klass]='1-2-3-4')"
            KlassSelected = 1
            ProcKlssDolgSearch()
            If DGVKlass.Rows.Count > 0 Then BttDolgClear.Enabled = True Else BttDolgClear.Enabled = False
        End If
    End Sub
End Class
