' Loads subject textbook lists into grids, finishes the wizard that counts textbooks needed "on
' the cabinet", and tracks which report mode is chosen through radio buttons. Each VisibleChanged
' handler reloads its grid when its panel is shown. It runs two queries on LclConStr: one for the
' subject's titles and one for the SchoolBook copy counts net of written-off copies. It then
' matches the two in memory to give one count per title. The radio handlers enable
' BttAutoFirstNext and keep vModeSelect as a running sum of flags for the chosen options.
Imports System.Data.OleDb
Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds up the need column (index 4, loaded as 0 for each row) over every PE row, which is the
    ''' last subject in the wizard. A zero total only triggers a notice. The wizard still finishes
    ''' and returns to the main selection panel either way.
    ''' </summary>
    Private Sub BttNextUchbFizra_Click(sender As Object, e As EventArgs) Handles BttNextUchbFizra.Click
        '*****************************************
        'BttNextUchbFIZRA
        Dim vSumm = 0
        Dim i = 0
        While i <= (DGVFIZRA.RowCount - 1)
            vSumm += DGVFIZRA.Rows.Item(i).Cells(4).Value
            i += 1
        End While
        ' There is no Exit Sub here, so the completion message below also shows after this one.
        If vSumm = 0 Then MsgBox("Ни в одной строке не указана потребность в учебниках 'на кабинет'.", vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
        MsgBox("Все предметы выбраны. Работа мастера подсчета учебников 'на кабинет' завершена.", vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
        ' Swaps the panels back: the other-subject panel is hidden, and the main selection panel
        ' and the class button become usable again.
        PanUchbSelectOther.Visible = False
        PanUchbSelect.Visible = True
        PanUchbSelect.Enabled = True
        BttSelectedKlass.Enabled = True
    End Sub

    ''' <summary>
    ''' VisibleChanged fires on both show and hide, and only showing reloads. The grid is cleared
    ''' first so that showing the panel again does not duplicate rows.
    ''' </summary>
    Private Sub PanUchbSelectIZO_VisibleChanged(sender As Object, e As EventArgs) Handles PanUchbSelectIZO.VisibleChanged
        '*****************************************
        '*****************************************
        'кол-во учебников PanUchbSelectIZO по кабинетам
        If PanUchbSelectIZO.Visible = True Then
            DGVIZO.Rows.Clear()
            ' Titles of subject 10, sorted by author then class. Columns 0 to 3 are id, title,
            ' author and class, and the loop below reads them by position.
            Dim vCmd = New OleDbCommand("SELECT [FPU].[id],[FPU].[title],[FPU].[autor],[FPU].[klass] FROM [FPU] WHERE [FPU].[predmetid]=10 ORDER BY [FPU].[autor],[FPU].[klass]", LclConStr)
            Dim vDtap = New OleDbDataAdapter(vCmd)
            Dim vDtt = New DataTable
            vDtap.Fill(vDtt)
            ' Gives one row per SchoolBook record of this subject, with stock taken as kolvo minus
            ' spisano. Several records may share one fpuid, so the loop below sums them. The WHERE
            ' only repeats the join condition.
            Dim vCmdKab = New OleDbCommand("SELECT [SchoolBook].[fpuid],[SchoolBook].[kolvo]-[SchoolBook].[spisano] as [kolvo] FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE [SchoolBook].[fpuid]=[FPU].[id] And [FPU].[predmetid]=10 ORDER BY [FPU].[autor],[FPU].[klass]", LclConStr)
            Dim vDtapKab = New OleDbDataAdapter(vCmdKab)
            Dim vDttKab = New DataTable
            vDtapKab.Fill(vDttKab)
            Dim vFpuId As Int32
            Dim vFpuKabId As Int32
            Dim vKol As Int32
            ' For each title, every stock row is scanned and the matching ones are summed. For
            ' example, two records for fpuid 7 with 30-2 and 15-0 give 28+15=43. A title with no
            ' stock records gets 0. Cost grows as titles times stock rows.
            For IFpu = 0 To (vDtt.Rows.Count - 1)
                vKol = 0
                vFpuId = vDtt(IFpu)(0)
                For IFpuKab = 0 To (vDttKab.Rows.Count - 1)
                    vFpuKabId = vDttKab(IFpuKab)(0)
                    If vFpuId = vFpuKabId Then vKol += vDttKab(IFpuKab)(1)
                Next
                ' Grid columns are title, author, class, net stock, and a need of 0 that the
                ' user's entries replace.
                DGVIZO.Rows.Add(vDtt(IFpu)(1), vDtt(IFpu)(2), vDtt(IFpu)(3), vKol, 0)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same load as the art panel, but for subject 21 into DGVMUSIC.
    ''' </summary>
    Private Sub PanUchbSelectMusic_VisibleChanged(sender As Object, e As EventArgs) Handles PanUchbSelectMusic.VisibleChanged
        '*****************************************
        '*****************************************
        'кол-во учебников PanUchbSelectMusic по кабинетам
        If PanUchbSelectMusic.Visible = True Then
            DGVMUSIC.Rows.Clear()
            Dim vCmd = New OleDbCommand("SELECT [FPU].[id],[FPU].[title],[FPU].[autor],[FPU].[klass] FROM [FPU] WHERE [FPU].[predmetid]=21 ORDER BY [FPU].[autor],[FPU].[klass]", LclConStr)
            Dim vDtap = New OleDbDataAdapter(vCmd)
            Dim vDtt = New DataTable
            vDtap.Fill(vDtt)
            ' The subject filter must match the one in the title query above, or titles would get
            ' counts of 0.
            Dim vCmdKab = New OleDbCommand("SELECT [SchoolBook].[fpuid],[SchoolBook].[kolvo]-[SchoolBook].[spisano] as [kolvo] FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE [SchoolBook].[fpuid]=[FPU].[id] And [FPU].[predmetid]=21 ORDER BY [FPU].[autor],[FPU].[klass]", LclConStr)
            Dim vDtapKab = New OleDbDataAdapter(vCmdKab)
            Dim vDttKab = New DataTable
            vDtapKab.Fill(vDttKab)
            Dim vFpuId As Int32
            Dim vFpuKabId As Int32
            Dim vKol As Int32
            For IFpu = 0 To (vDtt.Rows.Count - 1)
                vKol = 0
                vFpuId = vDtt(IFpu)(0)
                For IFpuKab = 0 To (vDttKab.Rows.Count - 1)
                    vFpuKabId = vDttKab(IFpuKab)(0)
                    If vFpuId = vFpuKabId Then vKol += vDttKab(IFpuKab)(1)
                Next
                DGVMUSIC.Rows.Add(vDtt(IFpu)(1), vDtt(IFpu)(2), vDtt(IFpu)(3), vKol, 0)
            Next

        End If
    End Sub

    ''' <summary>
    ''' Same load pattern for subject 34 into DGVTECHNO.
    ''' </summary>
    Private Sub PanUchbSelectTechno_VisibleChanged(sender As Object, e As EventArgs) Handles PanUchbSelectTechno.VisibleChanged
        '*****************************************
        '*****************************************
        'кол-во учебников PanUchbSelectTechno по кабинетам
        If PanUchbSelectTechno.Visible = True Then
            DGVTECHNO.Rows.Clear()
            Dim vCmd = New OleDbCommand("SELECT [FPU].[id],[FPU].[title],[FPU].[autor],[FPU].[klass] FROM [FPU] WHERE [FPU].[predmetid]=34 ORDER BY [FPU].[autor],[FPU].[klass]", LclConStr)
            Dim vDtap = New OleDbDataAdapter(vCmd)
            Dim vDtt = New DataTable
            vDtap.Fill(vDtt)
            Dim vCmdKab = New OleDbCommand("SELECT [SchoolBook].[fpuid],[SchoolBook].[kolvo]-[SchoolBook].[spisano] as [kolvo] FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE [SchoolBook].[fpuid]=[FPU].[id] And [FPU].[predmetid]=34 ORDER BY [FPU].[autor],[FPU].[klass]", LclConStr)
            Dim vDtapKab = New OleDbDataAdapter(vCmdKab)
            Dim vDttKab = New DataTable
            vDtapKab.Fill(vDttKab)
            Dim vFpuId As Int32
            Dim vFpuKabId As Int32
            Dim vKol As Int32
            For IFpu = 0 To (vDtt.Rows.Count - 1)
                vKol = 0
                vFpuId = vDtt(IFpu)(0)
                For IFpuKab = 0 To (vDttKab.Rows.Count - 1)
                    vFpuKabId = vDttKab(IFpuKab)(0)
                    If vFpuId = vFpuKabId Then vKol += vDttKab(IFpuKab)(1)
                Next
                DGVTECHNO.Rows.Add(vDtt(IFpu)(1), vDtt(IFpu)(2), vDtt(IFpu)(3), vKol, 0)
            Next

        End If
    End Sub

    ''' <summary>
    ''' Same load pattern for subject 36. BttNextUchbFizra later sums column 4 of this grid.
    ''' </summary>
    Private Sub PanUchbSelectFizra_VisibleChanged(sender As Object, e As EventArgs) Handles PanUchbSelectFizra.VisibleChanged
        '*****************************************
        '*****************************************
        'кол-во учебников PanUchbSelectFizra по кабинетам
        If PanUchbSelectFizra.Visible = True Then
            DGVFIZRA.Rows.Clear()
            Dim vCmd = New OleDbCommand("SELECT [FPU].[id],[FPU].[title],[FPU].[autor],[FPU].[klass] FROM [FPU] WHERE [FPU].[predmetid]=36 ORDER BY [FPU].[autor],[FPU].[klass]", LclConStr)
            Dim vDtap = New OleDbDataAdapter(vCmd)
            Dim vDtt = New DataTable
            vDtap.Fill(vDtt)
            Dim vCmdKab = New OleDbCommand("SELECT [SchoolBook].[fpuid],[SchoolBook].[kolvo]-[SchoolBook].[spisano] as [kolvo] FROM ([SchoolBook] INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) WHERE [SchoolBook].[fpuid]=[FPU].[id] And [FPU].[predmetid]=36 ORDER BY [FPU].[autor],[FPU].[klass]", LclConStr)
            Dim vDtapKab = New OleDbDataAdapter(vCmdKab)
            Dim vDttKab = New DataTable
            vDtapKab.Fill(vDttKab)
            Dim vFpuId As Int32
            Dim vFpuKabId As Int32
            Dim vKol As Int32
            For IFpu = 0 To (vDtt.Rows.Count - 1)
                vKol = 0
                vFpuId = vDtt(IFpu)(0)
                For IFpuKab = 0 To (vDttKab.Rows.Count - 1)
                    vFpuKabId = vDttKab(IFpuKab)(0)
                    If vFpuId = vFpuKabId Then vKol += vDttKab(IFpuKab)(1)
                Next
                ' The trailing 0 is the column that the finish button totals.
                DGVFIZRA.Rows.Add(vDtt(IFpu)(1), vDtt(IFpu)(2), vDtt(IFpu)(3), vKol, 0)
            Next

        End If

    End Sub

    ''' <summary>
    ''' The next button is enabled only once both a year (old or new) and a source (school or FPU)
    ''' are checked. Nothing here disables it again. Choosing the old year leaves vModeSelect
    ''' unchanged, so it adds 0 to the mode.
    ''' </summary>
    Private Sub RBttOldUchGod_CheckedChanged(sender As Object, e As EventArgs) Handles RBttOldUchGod.CheckedChanged
        '**************************************************
        'RBttOldUchGod
        If RBttOldUchGod.Checked = True Then
            If (RBttUchbScholl.Checked = True) Or (RBttUchbFPU.Checked = True) Then BttAutoFirstNext.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' vModeSelect is a sum of flags: new year 1, school stock 2, FPU list 4. For example, new year
    ''' plus FPU gives 5. CheckedChanged also fires when a radio is unchecked, so the Else branch
    ''' takes the flag back out. The sum stays right only while every add is paired with that
    ''' uncheck event.
    ''' </summary>
    Private Sub RBttNewUchGod_CheckedChanged(sender As Object, e As EventArgs) Handles RBttNewUchGod.CheckedChanged
        '**************************************************
        'RBttNewUchGod
        If RBttNewUchGod.Checked = True Then
            If (RBttUchbScholl.Checked = True) Or (RBttUchbFPU.Checked = True) Then BttAutoFirstNext.Enabled = True
            vModeSelect += 1
        Else : vModeSelect -= 1
        End If

    End Sub

    ''' <summary>
    ''' Checking the school source adds 2 and enables its four filter checkboxes. Unchecking it
    ''' subtracts 2 and disables them, but does not clear their checked state.
    ''' </summary>
    Private Sub RBttUchbScholl_CheckedChanged(sender As Object, e As EventArgs) Handles RBttUchbScholl.CheckedChanged
        '**************************************************
        'RBttUchbScholl
        If RBttUchbScholl.Checked = True Then
            If (RBttOldUchGod.Checked = True) Or (RBttNewUchGod.Checked = True) Then BttAutoFirstNext.Enabled = True
            vModeSelect += 2
            ChkBoxUchbShcoolAll.Enabled = True
            ChkBoxUchbShcSpisNo.Enabled = True
            ChkBoxUchbShcObmnNo.Enabled = True
            ChkBoxUchbShcOldNo.Enabled = True
        Else : vModeSelect -= 2
            ChkBoxUchbShcoolAll.Enabled = False
            ChkBoxUchbShcSpisNo.Enabled = False
            ChkBoxUchbShcObmnNo.Enabled = False
            ChkBoxUchbShcOldNo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the school handler with flag 4 and the four FPU filter checkboxes. Their checked
    ''' state also survives being disabled.
    ''' </summary>
    Private Sub RBttUchbFPU_CheckedChanged(sender As Object, e As EventArgs) Handles RBttUchbFPU.CheckedChanged
        '**************************************************
        'RBttUchbFPU
        If RBttUchbFPU.Checked = True Then
            If (RBttOldUchGod.Checked = True) Or (RBttNewUchGod.Checked = True) Then BttAutoFirstNext.Enabled = True
            vModeSelect += 4
            ChkBoxUchbFPUSelect.Enabled = True
            ChkBoxUchbFpuSpisNo.Enabled = True
            ChkBoxUchbFpuObmnNo.Enabled = True
            ChkBoxUchbFpuOldNo.Enabled = True
        Else : vModeSelect -= 4
            ChkBoxUchbFPUSelect.Enabled = False
            ChkBoxUchbFpuSpisNo.Enabled = False
            ChkBoxUchbFpuObmnNo.Enabled = False
            ChkBoxUchbFpuOldNo.Enabled = False
        End If

    End Sub

End Class
