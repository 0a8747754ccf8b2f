Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Text

Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

#Region "Выборка и отображение ранее сохраненного отчета"
    Private Sub BttSeeSrv_Click(sender As System.Object, e As System.EventArgs) Handles BttSeeSrv.Click
        ' The grid is cleared first so a failed or empty lookup never leaves the previous report
        ' on screen.
        DGVSeeSrv.DataSource = Nothing
        ' With neither option chosen the grade-level report is used, so the Select Case always
        ' runs a branch with a valid choice.
        If ((Not RBttSeeSrvPrll.Checked) And (Not RBttSeeSrvPrdmt.Checked)) Then
            RBttSeeSrvPrll.Checked = True
        End If
        Dim YrOfSrv As Integer = Year(DtTimeSeeSrv.Value) 'получение выбранного года
        Dim MthOfSrv As Integer = Month(DtTimeSeeSrv.Value) 'получение выбранного месяца
        'начало - выводим ранее выгруженный отчет по выбранному параметру, При ПРЛЛ:
        Select Case RBttSeeSrvPrll.Checked
            Case True
                ' klvmin is selected twice, as klvuchnk and as klvmin. Column positions 0–6 are
                ' fixed by this SELECT order, and the clamp, the sum and the headers below address
                ' columns by index. Reordering the list breaks all of them.
                Dim SqlCmdSeeSrv As String = "SELECT `OtchtPotrbParallel`.`parallel`,`OtchtPotrbParallel`.`klvmin` as `klvuchnk`,`OtchtPotrbParallel`.`prdmtname`,`OtchtPotrbParallel`.`klvis`,`OtchtPotrbParallel`.`klvmin`,`OtchtPotrbParallel`.`klvmin`-`OtchtPotrbParallel`.`klvis` as `nedosttk`,`OtchtPotrbParallel`.`klvnew` FROM `OtchtPotrbParallel` WHERE `cardid`=@cardid AND (MONTH(`datecreate`)=@mth AND YEAR(`datecreate`) =@yr)"
                Dim CmdSeeSrv As New MySqlCommand(SqlCmdSeeSrv, JobConStr)
                CmdSeeSrv.Parameters.AddWithValue("@cardid", vMyCardID)
                ' Only month and year are compared, so any report saved on any day of the chosen
                ' month matches.
                CmdSeeSrv.Parameters.AddWithValue("@mth", Month(DtTimeSeeSrv.Value))
                CmdSeeSrv.Parameters.AddWithValue("@yr", Year(DtTimeSeeSrv.Value))
                Dim DataAdpSeeSrv As New MySqlDataAdapter(CmdSeeSrv)
                Dim DataTblSeeSrv As New DataTable
                Try
                    DataAdpSeeSrv.Fill(DataTblSeeSrv)
                Catch ex As Exception
                    ' The shared connection is closed if the failed Fill left it open, so the next
                    ' query starts from a closed state.
                    If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                    ' The message shows at most 150 characters of the exception text, and the log
                    ' line keeps at most 250.
                    MsgBox("Возникла непредвиденная ошибка при попытке получить ранее выгруженный отчет." & vbCrLf & vbCrLf & Microsoft.VisualBasic.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    If LogEnabled Then
                        ' The log is opened in append mode as UTF-8, so earlier entries are kept.
                        Using SorLogInh As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            SorLogInh.WriteLine(TimeString & "  " & "Возникла непредвиденная ошибка при попытке получить ранее выгруженный отчет. " & vbCrLf & Microsoft.VisualBasic.Left(ex.ToString, 250))
                        End Using
                    End If
                    Exit Sub
                End Try
                ' No saved report for that month shows the notice and logo instead of the grid,
                ' which stays empty.
                If DataTblSeeSrv.Rows.Count = 0 Then
                    LblNoSrvOtchet.Visible = True
                    PicBoxLogoSeeSrv.Visible = True
                    Exit Sub
                Else
                    LblNoSrvOtchet.Visible = False
                    PicBoxLogoSeeSrv.Visible = False
                End If
                For i = 0 To DataTblSeeSrv.Rows.Count - 1
                    ' A negative shortage means stock exceeds the minimum. It is clamped to 0 so a
                    ' surplus in one subject never lowers the need. For example, klvmin 25 and
                    ' klvis 30 give -5, which is stored as 0.
                    If DataTblSeeSrv(i).Item(5) < 0 Then
                        DataTblSeeSrv(i).Item(5) = 0
                    End If
                Next
                ' Added only after the clamp, so it becomes column index 7. Need = shortage +
                ' klvnew. For example, shortage 5 and klvnew 3 give 8.
                DataTblSeeSrv.Columns.Add("potrebnst", Type.GetType("System.Int32"))
                For k = 0 To DataTblSeeSrv.Rows.Count - 1
                    DataTblSeeSrv(k).Item(7) = DataTblSeeSrv(k).Item(5) + DataTblSeeSrv(k).Item(6)
                Next
                DGVSeeSrv.DataSource = DataTblSeeSrv
                DGVSeeSrv.ColumnHeadersHeight = 30
                DGVSeeSrv.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                DGVSeeSrv.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                DGVSeeSrv.Columns(0).HeaderText = "ПРЛЛ"
                DGVSeeSrv.Columns(1).HeaderText = "УЧН КЛВ"
                DGVSeeSrv.Columns(2).HeaderText = "Наименование предмета"
                DGVSeeSrv.Columns(3).HeaderText = "Налич."
                DGVSeeSrv.Columns(4).HeaderText = "Необх."
                DGVSeeSrv.Columns(5).HeaderText = "Недост."
                DGVSeeSrv.Columns(6).HeaderText = "Обновл."
                DGVSeeSrv.Columns(7).HeaderText = "ПОТРЕБН"
                DGVSeeSrv.Columns(0).Width = 60
                DGVSeeSrv.Columns(1).Width = 80
                DGVSeeSrv.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                DGVSeeSrv.Columns(3).Width = 60
                DGVSeeSrv.Columns(4).Width = 60
                DGVSeeSrv.Columns(5).Width = 60
                DGVSeeSrv.Columns(6).Width = 60
                DGVSeeSrv.Columns(7).Width = 100
                'При ПРДМТ: 
            Case False
                ' The 14 columns are the subject name and kl00..kl12, one per grade. Headers and
                ' widths below are set by position, so the SELECT order must match.
                Dim SqlCmdSeeSrv As String = "SELECT `OtchtPotrbPredmet`.`prdmtname`,`OtchtPotrbPredmet`.`kl00`,`OtchtPotrbPredmet`.`kl01`,`OtchtPotrbPredmet`.`kl02`,`OtchtPotrbPredmet`.`kl03`,`OtchtPotrbPredmet`.`kl04`,`OtchtPotrbPredmet`.`kl05`,`OtchtPotrbPredmet`.`kl06`,`OtchtPotrbPredmet`.`kl07`,`OtchtPotrbPredmet`.`kl08`,`OtchtPotrbPredmet`.`kl09`,`OtchtPotrbPredmet`.`kl10`,`OtchtPotrbPredmet`.`kl11`,`OtchtPotrbPredmet`.`kl12` FROM `OtchtPotrbPredmet` WHERE `cardid`=@cardid AND (MONTH(`OtchtPotrbPredmet`.`datecreate`)=@mth AND YEAR(`OtchtPotrbPredmet`.`datecreate`) =@yr)"
                Dim CmdSeeSrv As New MySqlCommand(SqlCmdSeeSrv, JobConStr)
                CmdSeeSrv.Parameters.AddWithValue("@cardid", vMyCardID)
                CmdSeeSrv.Parameters.AddWithValue("@mth", Month(DtTimeSeeSrv.Value))
                CmdSeeSrv.Parameters.AddWithValue("@yr", Year(DtTimeSeeSrv.Value))
                Dim DataAdpSeeSrv As New MySqlDataAdapter(CmdSeeSrv)
                Dim DataTblSeeSrv As New DataTable
                Try
                    DataAdpSeeSrv.Fill(DataTblSeeSrv)
                Catch ex As Exception
                    If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                    MsgBox("Возникла непредвиденная ошибка при попытке получить ранее выгруженный отчет." & vbCrLf & vbCrLf & Microsoft.VisualBasic.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    If LogEnabled Then
                        Using SorLogInh As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            SorLogInh.WriteLine(TimeString & "  " & "Возникла непредвиденная ошибка при попытке получить ранее выгруженный отчет. " & vbCrLf & Microsoft.VisualBasic.Left(ex.ToString, 250))
                        End Using
                    End If
                    Exit Sub
                End Try
                If DataTblSeeSrv.Rows.Count = 0 Then
                    LblNoSrvOtchet.Visible = True
                    PicBoxLogoSeeSrv.Visible = True
                    Exit Sub
                Else
                    LblNoSrvOtchet.Visible = False
                    PicBoxLogoSeeSrv.Visible = False
                End If
                DGVSeeSrv.DataSource = DataTblSeeSrv
                DGVSeeSrv.ColumnHeadersHeight = 30
                DGVSeeSrv.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                DGVSeeSrv.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                DGVSeeSrv.Columns(0).HeaderText = "Наименование предмета"
                DGVSeeSrv.Columns(1).HeaderText = "Кл.00"
                DGVSeeSrv.Columns(2).HeaderText = "Кл.01"
                DGVSeeSrv.Columns(3).HeaderText = "Кл.02"
                DGVSeeSrv.Columns(4).HeaderText = "Кл.03"
                DGVSeeSrv.Columns(5).HeaderText = "Кл.04"
                DGVSeeSrv.Columns(6).HeaderText = "Кл.05"
                DGVSeeSrv.Columns(7).HeaderText = "Кл.06"
                DGVSeeSrv.Columns(8).HeaderText = "Кл.07"
                DGVSeeSrv.Columns(9).HeaderText = "Кл.08"
                DGVSeeSrv.Columns(10).HeaderText = "Кл.09"
                DGVSeeSrv.Columns(11).HeaderText = "Кл.10"
                DGVSeeSrv.Columns(12).HeaderText = "Кл.11"
                DGVSeeSrv.Columns(13).HeaderText = "Кл.12"
                DGVSeeSrv.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                DGVSeeSrv.Columns(1).Width = 60
                DGVSeeSrv.Columns(2).Width = 60
                DGVSeeSrv.Columns(3).Width = 60
                DGVSeeSrv.Columns(4).Width = 60
                DGVSeeSrv.Columns(5).Width = 60
                DGVSeeSrv.Columns(6).Width = 60
                DGVSeeSrv.Columns(7).Width = 60
                DGVSeeSrv.Columns(8).Width = 60
                DGVSeeSrv.Columns(9).Width = 60
                DGVSeeSrv.Columns(10).Width = 60
                DGVSeeSrv.Columns(11).Width = 60
                DGVSeeSrv.Columns(12).Width = 60
                DGVSeeSrv.Columns(13).Width = 60
        End Select
        'конец блока - выводим ранее выгруженный отчет по выбранному параметру
    End Sub
#End Region

#Region "При наведении на таблицу - обновляем"
    ''' <summary>
    ''' Focus moves to the grid on hover so the mouse wheel scrolls it without a click first.
    ''' </summary>
    Private Sub DGVSeeSrv_MouseEnter(sender As System.Object, e As System.EventArgs) Handles DGVSeeSrv.MouseEnter
        DGVSeeSrv.Focus()
    End Sub
#End Region

#Region "Вызываем форму для подготовки к печати"
    Private Sub BttPrint_Click(sender As System.Object, e As System.EventArgs) Handles BttPrint.Click
        ' Only one print-preparation window may be open at a time, across all forms that share
        ' this flag.
        If FormXPrintOpen Then
            MsgBox("Модуль печати уже вызван с другой формы." & vbCrLf & "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            ' Set before Show so the flag is already in place when the print window loads.
            FormOtchtPotrebnostPrint = True
            ' Input on this form is blocked while the print window is open.
            Me.Enabled = False
            FormX_Print.Show()
            FormX_Print.Activate()
        End If
    End Sub
#End Region

End Class
