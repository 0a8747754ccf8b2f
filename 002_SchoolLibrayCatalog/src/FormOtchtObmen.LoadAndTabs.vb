' Sets up a report form that loads school details and per-grade pupil totals from a local OleDb
' database, manages the window and tabs, and can start a report build or a server read on its own
' when it opens. Load fills shared fields and the ParallelUchKlv and KlassInParallel arrays, sets
' default radio choices, and builds the exchange-fund table header. Shown then updates the server
' indicators and, depending on VariablesKit.FrmOpnAcss, clicks a button and waits on the
' UntilBlock01 or UntilBlock02 flag. The 12th-grade radio handlers re-trigger RBttKlassSelectOF12
' so that a change to Uchet12Only takes effect.
Partial Public Class FormOtchtObmen
    Inherits System.Windows.Forms.Form

    Private Sub FormOtchtObmen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim UchKlass As Integer
        Dim ParllAdapt1 As OleDb.OleDbDataAdapter
        Dim FirmInfRed1 As OleDb.OleDbDataAdapter
        Dim ParllInfRed1 As DataTable
        Dim ParallStrVal As String
        Dim FirmInfRed11 As DataTable
        Dim ParllInfo1 As OleDb.OleDbCommand
        Dim InfoOUCmd1 As OleDb.OleDbCommand
        Dim iUchCl As Integer
        Dim ParallIValue As Integer
        Dim iUchPr As Integer
        Dim iUchPr1 As Integer
        Dim iUchPr2 As Integer
        Dim iUchPr4 As Integer

        If VariablesKit.LogEnabled = True Then
            Using swLogFl As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                swLogFl.WriteLine(vbCrLf & TimeString & "  FormOtchtObmen start loading...")
            End Using
        End If

        MinMax = False

        VariablesKit.FormOtchtObmenOpen = True
        ' The main form stays disabled while this form is open, and
        ' VariablesKit.FormOtchtObmenOpen records that state for other code.
        FormGeneral.Enabled = False

        ' Select12Kls stays True while the default radio states below are set, and is reset to
        ' False at the end of Load.
        Select12Kls = True

        RealTimeGod = Year(Today)

        RGrid.CurrentWorksheet.Name = "Лист1"
        '------------------- Access to InfoOU table
        InfoOUCmd1 = New OleDb.OleDbCommand("SELECT [InfoOU].[shortnameou],[InfoOU].[phonesecr],[InfoOU].[mailou],[InfoOU].[bossfio],[InfoOU].[bibzavfio],[InfoOU].[bibzavmail],[InfoOU].[bibzavphone] FROM [InfoOU]", VariablesKit.LclConStr)
        FirmInfRed1 = New OleDb.OleDbDataAdapter(InfoOUCmd1)
        FirmInfRed11 = New DataTable
        ' Only the first row of InfoOU is read, so the table must hold at least one row or the
        ' indexing below fails. "Нет данных" is the stored placeholder for a missing short name.
        FirmInfRed1.Fill(FirmInfRed11)

        If FirmInfRed11(0)(0) = "Нет данных" Then
            LblShrtNameOU.Text = "Наименование ОУ не указано в настройках"
        Else
            LblShrtNameOU.Text = FirmInfRed11(0)(0)
        End If
        vPhoneSecretar = FirmInfRed11(0)(1)
        vEmailOU = FirmInfRed11(0)(2)
        vBossFIO = FirmInfRed11(0)(3)
        vBiblioZavFIO = FirmInfRed11(0)(4)
        vBiblioZavEmail = FirmInfRed11(0)(5)
        vBiblioZavPhone = FirmInfRed11(0)(6)
        '------------------- Access to UchGod table
        ParllInfo1 = New OleDb.OleDbCommand("SELECT [UchGod].[klass],[UchGod].[uchnkolvo] FROM [UchGod]", VariablesKit.LclConStr)
        ParllAdapt1 = New OleDb.OleDbDataAdapter(ParllInfo1)
        ParllInfRed1 = New DataTable
        ParllAdapt1.Fill(ParllInfRed1)

        ' Indexes 0 to 12 are grades and index 13 holds the school total. Both arrays are cleared
        ' here because the loops below add to them with +=.
        For iUchCl = 0 To 13
            ParallelUchKlv(iUchCl) = 0
            KlassInParallel(iUchCl) = 0
        Next

        ' The grade is taken from the class name. A two-character name such as "5А" gives 5, and a
        ' three-character name such as "10Б" gives 10. Any other length gives -1, which matches no
        ' Case and is skipped.
        For iUchPr = 0 To ParllInfRed1.Rows.Count - 1
            ParallStrVal = ParllInfRed1(iUchPr)(0)
            If Len(ParallStrVal) = 2 Then
                ParallIValue = CInt(Microsoft.VisualBasic.Left(ParallStrVal, 1))
            ElseIf Len(ParallStrVal) = 3 Then
                ParallIValue = CInt(Microsoft.VisualBasic.Left(ParallStrVal, 2))
            Else
                ParallIValue = -1
            End If

            Select Case ParallIValue

                Case Is = 0

                    ' Grade 0 is counted only when the settings say it exists. Otherwise its slots
                    ' stay 0.
                    If VariablesKit.Kl00YesNo = "Klass0ExistsYes" Then
                        ParallelUchKlv(0) += ParllInfRed1(iUchPr)(1)
                        KlassInParallel(0) += 1
                    End If

                Case Is = 1

                    ParallelUchKlv(1) += ParllInfRed1(iUchPr)(1)
                    KlassInParallel(1) += 1

                Case Is = 2

                    ParallelUchKlv(2) += ParllInfRed1(iUchPr)(1)
                    KlassInParallel(2) += 1

                Case Is = 3

                    ParallelUchKlv(3) += ParllInfRed1(iUchPr)(1)
                    KlassInParallel(3) += 1

                Case Is = 4

                    ParallelUchKlv(4) += ParllInfRed1(iUchPr)(1)
                    KlassInParallel(4) += 1

                Case Is = 5

                    ParallelUchKlv(5) += ParllInfRed1(iUchPr)(1)
                    KlassInParallel(5) += 1

                Case Is = 6

                    ParallelUchKlv(6) += ParllInfRed1(iUchPr)(1)
                    KlassInParallel(6) += 1

                Case Is = 7

                    ParallelUchKlv(7) += ParllInfRed1(iUchPr)(1)
                    KlassInParallel(7) += 1

                Case Is = 8

                    ParallelUchKlv(8) += ParllInfRed1(iUchPr)(1)
                    KlassInParallel(8) += 1

                Case Is = 9

                    ParallelUchKlv(9) += ParllInfRed1(iUchPr)(1)
                    KlassInParallel(9) += 1

                Case Is = 10

                    ParallelUchKlv(10) += ParllInfRed1(iUchPr)(1)
                    KlassInParallel(10) += 1

                Case Is = 11

                    ParallelUchKlv(11) += ParllInfRed1(iUchPr)(1)
                    KlassInParallel(11) += 1

                Case Is = 12

                    ' Grade 12 follows the same rule and depends on its own setting.
                    If VariablesKit.Kl12YesNo = "Klass12ExistsYes" Then
                        ParallelUchKlv(12) += ParllInfRed1(iUchPr)(1)
                        KlassInParallel(12) += 1
                    End If

            End Select

        Next

        ' The four branches pick which grades go into the total at index 13. For example, with
        ' grade 0 off and grade 12 on, classes 5А (25 pupils) and 5Б (27) plus 12А (20) give a
        ' total of 72.
        If VariablesKit.Kl00YesNo <> "Klass0ExistsYes" And VariablesKit.Kl12YesNo <> "Klass12ExistsYes" Then
            For iUchPr1 = 1 To 11
                ParallelUchKlv(13) += ParallelUchKlv(iUchPr1)
            Next
        ElseIf VariablesKit.Kl00YesNo = "Klass0ExistsYes" And VariablesKit.Kl12YesNo <> "Klass12ExistsYes" Then
            For iUchPr2 = 0 To 11
                ParallelUchKlv(13) += ParallelUchKlv(iUchPr2)
            Next
        ElseIf VariablesKit.Kl00YesNo <> "Klass0ExistsYes" And VariablesKit.Kl12YesNo = "Klass12ExistsYes" Then
            For iUchPr4 = 1 To 12
                ParallelUchKlv(13) += ParallelUchKlv(iUchPr4)
            Next
        ElseIf VariablesKit.Kl00YesNo = "Klass0ExistsYes" And VariablesKit.Kl12YesNo = "Klass12ExistsYes" Then
            For iUchPr3 As Integer = 0 To 12
                ParallelUchKlv(13) += ParallelUchKlv(iUchPr3)
            Next
        End If

        If VariablesKit.Kl00YesNo <> "Klass0ExistsYes" Then
            RBttKlassSelectOF0.Enabled = False
        End If

        If VariablesKit.Kl00YesNo = "Klass0ExistsYes" Then
            RBttKlassSelectOF0.Enabled = True
        End If

        ' Only the exact values "Klass12ExistsNo" and "Klass12ExistsYes" change these controls.
        ' Any other value leaves their designer state unchanged.
        If VariablesKit.Kl12YesNo = "Klass12ExistsNo" Then
            RBttKlassSelectOF12.Enabled = False
            Rbtt12onlyYes.Enabled = False
            Rbtt12onlyNo.Enabled = False
        End If

        If VariablesKit.Kl12YesNo = "Klass12ExistsYes" Then
            RBttKlassSelectOF12.Enabled = True
            Rbtt12onlyYes.Enabled = True
            Rbtt12onlyNo.Enabled = True
        End If

        ' Setting this radio runs Rbtt12onlyYes_CheckedChanged, which sets Uchet12Only to True
        ' before the header is built.
        Rbtt12onlyYes.Checked = True

        'Создание заголовка таблицы для обменного фонда
        ProcObmnHdrCreate()

        RBttKlassSelectOFAll.Checked = True

        Select12Kls = False

    End Sub

    ''' <summary>
    ''' A double-click on the form body does the same as the window-state button.
    ''' </summary>
    Private Sub FormOtchtObmen_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick

        BttWinState.PerformClick()

    End Sub

    ''' <summary>
    ''' Holding the left button sends the form a non-client left-button-down message (&amp;HA1) with
    ''' hit-test 2, the caption. Windows then moves the window as though its title bar were dragged.
    ''' Capture is then released.
    ''' </summary>
    Private Sub FormOtchtObmen_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        If e.Button = MouseButtons.Left Then
            Me.WndProc(Message.Create(Me.Handle, &HA1, New IntPtr(2), New IntPtr(0)))

            Me.Capture = False
        End If

    End Sub

    Private Sub FormOtchtObmen_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Column sizes are reset only in the normal window state. MinMax is cleared so other code
        ' knows the window is no longer maximised.
        If Me.WindowState = FormWindowState.Normal Then
            MinMax = False
            'Автоматическое масштабирование таблицы в окне программы
            If DGVsql20.CurrentRow Is Nothing Then Exit Sub

            DGVsql20.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

            DGVsql20.Columns(2).Width = 240
            DGVsql20.Columns(3).Width = 65
            DGVsql20.Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DGVsql20.Columns(5).Width = 90
            DGVsql20.Columns(7).Width = 60

        End If

    End Sub
    '--------------------- Действия при появлении НОВОЙ ФОРМЫ
    Private Sub FormOtchtObmen_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim TxtFontClr As System.Drawing.Color

        If VariablesKit.LogEnabled = True Then
            Using swLogFl As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                swLogFl.WriteLine(TimeString & "  FormOtchtObmen Load - Ok.")
            End Using
        End If

        ' All three indicators and both label pairs change together, so they always show the same
        ' connection state.
        If VariablesKit.SrvConnect = False Then
            PicBoxServerConnect1.BackColor = Color.Red
            PicBoxServerConnect2.BackColor = Color.Red
            PicBoxServerConnect3.BackColor = Color.Red
            LblSrvNoConnect1.Visible = True
            LblSrvNoConnect2.Visible = True
            LblSrvYesConnect1.Visible = False
            LblSrvYesConnect2.Visible = False
        ElseIf VariablesKit.SrvConnect = True Then
            PicBoxServerConnect1.BackColor = Color.Green
            PicBoxServerConnect2.BackColor = Color.Green
            PicBoxServerConnect3.BackColor = Color.Green
            LblSrvNoConnect1.Visible = False
            LblSrvNoConnect2.Visible = False
            LblSrvYesConnect1.Visible = True
            LblSrvYesConnect2.Visible = True
        End If

        ' The label shows 31 May of the year made by the last four characters of the school year.
        ' For example, "2023-2024" gives "2024.05.31".
        LblPublicationDateOff.Text = Microsoft.VisualBasic.Right(VariablesKit.UchGodVal, 4) & ".05.31"

        ' Without a school short name, a prompt points to the settings tab and the automatic
        ' actions below are not run.
        If LblShrtNameOU.Text = "Наименование ОУ не указано в настройках" Then
            MsgBox("ОБРАТИТЕ ВНИМАНИЕ:" & vbCrLf &
                   "В настройках программы не указано сокращенное наименование организации." & vbCrLf &
                   "Воспользуйтесь Меню 'ПРАВКА' >>> 'УСТАНОВКИ' >>> вкладка 'ОБЩИЕ СВЕДЕНИЯ'.", vbOKOnly + vbInformation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' FrmOpnAcss chooses an automatic start. "FormOtchtObmen01" builds the exchange fund on
        ' the first tab and then shows the third tab. "FormOtchtObmen02" reads from the server on
        ' the fourth tab.
        If VariablesKit.FrmOpnAcss = "FormOtchtObmen01" Then
            TabControl1.SelectedTab = TabPage1
            UntilBlock01 = False
            Call BttAutoCreateObFond.PerformClick()
            ' PerformClick runs the button handler, then this loop keeps processing messages until
            ' UntilBlock01 becomes True. If nothing sets the flag, Shown does not return.
            While UntilBlock01 <> True
                Application.DoEvents()
            End While
            TabControl1.SelectedTab = TabPage3
        ElseIf VariablesKit.FrmOpnAcss = "FormOtchtObmen02" Then
            TabControl1.SelectedTab = TabPage4
            UntilBlock02 = False
            Call BttSrvReading.PerformClick()
            ' Same wait as above, using UntilBlock02 for the server read.
            While UntilBlock02 <> True
                Application.DoEvents()
            End While
        End If

    End Sub

    Private Sub TabControl1_Selected(sender As Object, e As TabControlEventArgs) Handles TabControl1.Selected

        ' The form title follows the selected tab index. Returning to the analysis tab also resets
        ' the class filter to all grades.
        Select Case TabControl1.SelectedIndex

            Case 0
                LblNameForm.Text = "Обменный фонд: АНАЛИЗ"
                RBttKlassSelectOFAll.Checked = True

            Case 1
                LblNameForm.Text = "Обменный фонд: ОТЧЕТ"

            Case 2
                LblNameForm.Text = "Обменный фонд: ПЕРЕДАТЬ"

            Case 3
                LblNameForm.Text = "Обменный фонд: СОСТОЯНИЕ"

        End Select

    End Sub

    Private Sub Rbtt12onlyYes_CheckedChanged(sender As Object, e As EventArgs) Handles Rbtt12onlyYes.CheckedChanged

        If Rbtt12onlyYes.Checked = True Then
            Uchet12Only = True

            ' Setting Checked to the value it already has does not raise CheckedChanged. Clearing
            ' the radio and setting it again forces its handler to run with the new Uchet12Only
            ' value.
            RBttKlassSelectOF12.Checked = False
            RBttKlassSelectOF12.Checked = True

        End If

    End Sub

    Private Sub Rbtt12onlyNo_CheckedChanged(sender As Object, e As EventArgs) Handles Rbtt12onlyNo.CheckedChanged

        If Rbtt12onlyNo.Checked = True Then
            Uchet12Only = False

            ' Same forced re-check as above, this time with Uchet12Only set to False.
            RBttKlassSelectOF12.Checked = False
            RBttKlassSelectOF12.Checked = True

        End If


    End Sub

End Class
