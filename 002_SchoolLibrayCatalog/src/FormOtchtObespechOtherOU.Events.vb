Imports MySql.Data.MySqlClient
Imports System.Text
Imports System.IO
''' <summary>
''' Handlers of the all-schools coverage form that no other piece joins: the period panel, the
''' subject tab of one school, copying without headers and printing, as FormOtchtPotrebnostOtherOU
''' handles the same controls.
''' </summary>
Partial Public Class FormOtchtObespechOtherOU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The period is chosen only in the card view; a report already shown keeps its own.
    ''' </summary>
    Private Sub PanBiblioCard_EnabledChanged(sender As Object, e As EventArgs) Handles PanBiblioCard.EnabledChanged
        BttDateIntervalSelect.Enabled = PanBiblioCard.Enabled
    End Sub

    Private Sub BttDateIntervalSelect_Click(sender As Object, e As EventArgs) Handles BttDateIntervalSelect.Click
        PanDateSet.Visible = True
        PanDateSet.Enabled = True
        PanDateSet.BringToFront()
    End Sub

    Private Sub BttDateSetClose_Click(sender As Object, e As EventArgs) Handles BttDateSetClose.Click
        BttDateSetESC.PerformClick()
    End Sub

    Private Sub BttDateSetESC_Click(sender As Object, e As EventArgs) Handles BttDateSetESC.Click
        PanDateSet.Enabled = False
        PanDateSet.Visible = False
    End Sub

    ''' <summary>
    ''' Takes the reports from the first day of the chosen month and year up to now, as
    ''' TimeIntervalCreate does for the current month; SetTimeStop keeps the choice when the views
    ''' call TimeIntervalCreate again.
    ''' </summary>
    Private Sub BttDateSetOk_Click(sender As Object, e As EventArgs) Handles BttDateSetOk.Click
        ProcMonthNum()
        ReqTimeInterval = "'" & CmbBoxYearSelect.Text & "-" & vMonthSelect & "-01 00:00:00' And now()"
        LblPeriodSelected.Text = "Период выборки отчетов:  " & "с 01." & vMonthSelect & "." & CmbBoxYearSelect.Text & " 00:00:00 " & " по  " & Now.ToString
        SetTimeStop = True
        If VariablesKit.LogEnabled Then
            Using sw As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                sw.WriteLine(TimeString & "  Интервал выборки отчетов успешно сформирован (" & ReqTimeInterval & ").")
            End Using
        End If
        BttDateSetESC.PerformClick()
    End Sub

    ''' <summary>
    ''' Tab 0 is the line report BttOtchetOneOU has loaded; the first visit to tab 1 loads the
    ''' school's subject report for ReqTimeInterval, and offers the earlier reports when it is empty.
    ''' </summary>
    Private Sub TabCntrlOneOU_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabCntrlOneOU.SelectedIndexChanged
        If DGV_BiblioCard.CurrentRow Is Nothing Then Exit Sub
        If TabCntrlOneOU.SelectedIndex = 0 Then
            LblNameForm.Text = "Отчеты по книгообеспеченности - отчет выбранного ОУ: " & DGV_BiblioCard.Rows(DGV_BiblioCard.CurrentRow.Index).Cells(2).Value
            TipOtcheta = "linebook"
            Exit Sub
        End If
        LblNameForm.Text = "Отчеты по книгообеспеченности - по предметам: " & DGV_BiblioCard.Rows(DGV_BiblioCard.CurrentRow.Index).Cells(2).Value
        TipOtcheta = "predmety"
        If FirstSearch <> True Then Exit Sub
        FirstSearch = False
        Dim predmCmd As New MySqlCommand("SELECT `UchbPredm`.`nameprdmt`,`OtchtObspPrdmt`.`kls00`,`OtchtObspPrdmt`.`kls01`,`OtchtObspPrdmt`.`kls02`,`OtchtObspPrdmt`.`kls03`,`OtchtObspPrdmt`.`kls04`,`OtchtObspPrdmt`.`itg0-4`,`OtchtObspPrdmt`.`kls05`,`OtchtObspPrdmt`.`kls06`,`OtchtObspPrdmt`.`kls07`,`OtchtObspPrdmt`.`kls08`,`OtchtObspPrdmt`.`kls09`,`OtchtObspPrdmt`.`itg5-9`,`OtchtObspPrdmt`.`kls10`,`OtchtObspPrdmt`.`kls11`,`OtchtObspPrdmt`.`kls12`,`OtchtObspPrdmt`.`itg10-12`,`OtchtObspPrdmt`.`itgall` FROM (`UchbPredm` INNER JOIN `OtchtObspPrdmt` ON `OtchtObspPrdmt`.`idprdmt`=`UchbPredm`.`id`) WHERE `OtchtObspPrdmt`.`cardid`=" & CStr(vCardID) & " And (`OtchtObspPrdmt`.`datecreate` BETWEEN " & ReqTimeInterval & ")", VariablesKit.JobConStr)
        DT_ObespechPredmtOne = New DataTable
        Try
            Call New MySqlDataAdapter(predmCmd).Fill(DT_ObespechPredmtOne)
            DGV_OneOuPredmet.DataSource = DT_ObespechPredmtOne
            If DGV_OneOuPredmet.Rows.Count <= 0 Then
                DGV_OneOuPredmet.Visible = False
                If MsgBox("Актуальных сведений по выбранному ОУ не найдено, можно проверить наличие отчетов за другие периоды." & vbCrLf & "Выполнить поиск по предыдущим периодам?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Школьная БИБЛИОТЕКА") = MsgBoxResult.Yes Then
                    SearchOld = New MySqlCommand("SELECT DISTINCT `OtchtObspPrdmt`.`datecreate` FROM `OtchtObspPrdmt` WHERE `OtchtObspPrdmt`.`cardid`=" & CStr(vCardID), VariablesKit.JobConStr)
                    SearchDateOldOtchet()
                End If
            Else
                DGV_OneOuPredmet.Visible = True
                DGVOneOuPredmtExt()
            End If
        Catch ex As Exception
            If VariablesKit.JobConStr.State = ConnectionState.Open Then VariablesKit.JobConStr.Close()
            If VariablesKit.LogEnabled Then
                Using sw As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                    sw.WriteLine(TimeString & "  Не удалось получить данные отчета учреждения (обеспеченность/предметы)..." & vbCrLf & Strings.Left(ex.ToString, 250))
                End Using
            End If
            Close()
        End Try
    End Sub

    ''' <summary>
    ''' The summary's tabs: 0 the lines, 1 the subjects, as copying and printing read TipOtcheta.
    ''' </summary>
    Private Sub TabCntrlAllOU_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabCntrlAllOU.SelectedIndexChanged
        TipOtcheta = If(TabCntrlAllOU.SelectedIndex = 1, "predmety", "linebook")
    End Sub

    ''' <summary>
    ''' The grid of the view shown: the card list while no report is built, else the report's grid.
    ''' </summary>
    Private Function DgvShown() As DataGridView
        If AllOrOneOU = "OneOuOtchet" Then Return If(TipOtcheta = "predmety", DGV_OneOuPredmet, DGV_OneOuLine)
        If AllOrOneOU = "AllOuOtchet" Then Return If(TipOtcheta = "predmety", DGV_AllOuPredmet, DGV_AllOuLine)
        Return DGV_BiblioCard
    End Function

    Private Sub CntxtMenuCopyRows_Click(sender As Object, e As System.EventArgs) Handles CntxtMenuCopyRows.Click
        Dim Dgv As DataGridView = DgvShown()
        Dgv.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        ' Mono leaves the Selected state off the cells of a selected row, so GetCellCount finds none.
        If Dgv.SelectedCells.Count > 0 Then
            Try
                Clipboard.SetDataObject(Dgv.GetClipboardContent())
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Hands a copy of the shown table (DT_...Prn) to the shared print window with the grid's own
    ''' captions; the card list loses its two ID columns. An empty report only gives a message.
    ''' </summary>
    Private Sub BttPrint_Click(sender As Object, e As EventArgs) Handles BttPrint.Click
        If FormXPrintOpen = True Then
            MsgBox("Модуль печати уже вызван с другой формы." & vbCrLf &
                "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        Dim Dgv As DataGridView = DgvShown()
        If Dgv.Rows.Count = 0 OrElse Not TypeOf Dgv.DataSource Is DataTable Then
            MsgBox("Нет доступных для печати сведений.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        FormOtchtObespechOtherOUPrint = True
        Me.Enabled = False
        PaperAlbum = (Dgv IsNot DGV_OneOuLine)
        FormX_Print.Show()
        FormX_Print.Visible = False
        Threading.Thread.Sleep(500)
        Application.DoEvents()
        FormX_Print.LblFormHeader.Text = Me.LblNameForm.Text
        FormX_Print.TxBoxColontitul.Text = Me.LblNameForm.Text & ".  Библиотека  " & DT_InfoOu(0).Item(0) & vbCrLf & "  Состояние на " & Date.Today
        Dim Prn As DataTable = CType(Dgv.DataSource, DataTable).Copy()
        Dim Skip As Integer = 0
        If Dgv Is DGV_BiblioCard Then
            FormX_Print.TxBoxColontitul.Text = "Перечень образовательных учреждений" & vbCrLf & "Состояние на " & Date.Today
            Prn.Columns.RemoveAt(1)
            Prn.Columns.RemoveAt(0)
            Skip = 2
            DT_BiblioCardPrnt = Prn
        ElseIf Dgv Is DGV_OneOuLine Then
            DT_ObespechLineOnePrn = Prn
        ElseIf Dgv Is DGV_OneOuPredmet Then
            DT_ObespechPredmtOnePrn = Prn
        ElseIf Dgv Is DGV_AllOuLine Then
            DT_ObespechLineAllPrn = Prn
        Else
            DT_ObespechPredmtAllPrn = Prn
        End If
        FmtPrepare = New Integer(Prn.Columns.Count - 1) {}
        FormX_Print.DGV_Print.DataSource = Nothing
        FormX_Print.DGV_Print.DataSource = Prn
        FormX_Print.DGV_Print.ColumnHeadersHeight = 35
        FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
        FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
        ' Text columns are left-aligned (1), the counts centred (2).
        For k As Integer = 0 To Prn.Columns.Count - 1
            Dim Numeric As Boolean = Prn.Columns(k).DataType IsNot GetType(String)
            FormX_Print.DGV_Print.Columns(k).HeaderText = Dgv.Columns(k + Skip).HeaderText
            FormX_Print.DGV_Print.Columns(k).Width = If(Numeric, 60, 250)
            FormX_Print.DGV_Print.Columns(k).DefaultCellStyle.Alignment = If(Numeric, DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.TopLeft)
            FmtPrepare(k) = If(Numeric, 2, 1)
            FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(k))
        Next
        FormX_Print.Visible = True
        FormX_Print.Activate()
    End Sub
End Class
