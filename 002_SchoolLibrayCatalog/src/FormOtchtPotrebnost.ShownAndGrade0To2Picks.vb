' Runs when the needs-report form is shown and handles double-clicks on the grade grids for
' parallels 0, 1 and 2. On show it logs, restores the option controls from the settings file
' slf21.slf (or writes a default file), loads the UchPredmet table into DT_UchPrdmt, rebuilds two
' worksheets in RGrd and only then calls ProcPotrebView. Each double-click handler copies the
' chosen grid row into the matching LVwParallel list, either as a textbook row with its class or,
' in joined mode, as a subject row with the class left blank. The row comes from RowGridSelect
' when AutoCreateFill is set and from the grid's current row otherwise. In joined auto-fill mode a
' handler also appends one record to the shared PrdmData array at StrExlIdPrdmt and then advances
' that index.
Imports System.Data.OleDb
Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    Private Sub FormOtchtPotrebnost_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' The writer is created only when logging is on, so it is only disposed inside that same
        ' branch.
        Dim Log_sw As System.IO.StreamWriter
        If LogEnabled = True Then
            ' The True argument opens the log in append mode, so each time the form is shown one
            ' more line is added to the existing file.
            Log_sw = New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
            Try
                Log_sw.WriteLine(TimeString + "  " + "FormOtchtPotrebnost Load - Ok.")
            Finally
                ' Dispose runs in Finally so the log file handle is released even if WriteLine
                ' throws.
                If Log_sw IsNot Nothing Then Log_sw.Dispose()
            End Try
        End If

        RBttKlassSelectAll.Checked = True

        ' The reload button stays disabled until ChkBoxJoinUchbPrdm changes, because that handler
        ' enables it and clicks it.
        BttDataNewReading.Enabled = False
        ' This flag and the menu item below are shared with other forms, so they are set before
        ' any settings or data are loaded.
        FormOtchtPotrebnostOpen = True
        FormGeneral.mnuCloseFileExcel.Enabled = True

        ' The settings file holds one value per line in fixed order: four RbttNo buttons, four
        ' RbttGnrlMetod buttons, four RbttKlv buttons, four up-down values, ChkBoxItog,
        ' ChkBoxAzbukaType, then an optional ChkBoxTehnoX2 line. Reordering the reads breaks every
        ' existing file.
        If System.IO.File.Exists(SetFilePth + "\slf21.slf") = True Then
            Dim tmp_sr As System.IO.StreamReader
            Try
                tmp_sr = New System.IO.StreamReader(SetFilePth + "\slf21.slf", System.Text.Encoding.UTF8)
                Try
                    ' ReadLine returns text, and VB converts it implicitly, so "True" or "False"
                    ' becomes the Boolean. A line that does not convert throws, which skips the
                    ' remaining reads and lands in the outer Catch.
                    RbttNoIzo.Checked = tmp_sr.ReadLine()
                    RbttNoMus.Checked = tmp_sr.ReadLine()
                    RbttNoTech.Checked = tmp_sr.ReadLine()
                    RbttNoFiz.Checked = tmp_sr.ReadLine()
                    RbttGnrlMetodIZO.Checked = tmp_sr.ReadLine()
                    RbttGnrlMetodMus.Checked = tmp_sr.ReadLine()
                    RbttGnrlMetodTech.Checked = tmp_sr.ReadLine()
                    RbttGnrlMetodFiz.Checked = tmp_sr.ReadLine()
                    RbttKlvIzo.Checked = tmp_sr.ReadLine()
                    RbttKlvMus.Checked = tmp_sr.ReadLine()
                    RbttKlvTech.Checked = tmp_sr.ReadLine()
                    RbttKlvFiz.Checked = tmp_sr.ReadLine()
                    ' The text is converted to the control's Decimal Value. A value outside the
                    ' control's Minimum to Maximum range throws and also leads to the outer Catch,
                    ' which rewrites the whole file.
                    UpDwnKlvIzo.Value = tmp_sr.ReadLine()
                    UpDwnKlvMusic.Value = tmp_sr.ReadLine()
                    UpDwnKlvTechno.Value = tmp_sr.ReadLine()
                    UpDwnKlvFizra.Value = tmp_sr.ReadLine()
                    ChkBoxItog.Checked = tmp_sr.ReadLine()
                    ChkBoxAzbukaType.Checked = tmp_sr.ReadLine()
                    ' The default file has only 18 lines, so this 19th read can be missing or
                    ' unconvertible. That failure is caught here, which checks the box instead of
                    ' letting the outer Catch overwrite the rest of the file.
                    Try
                        ChkBoxTehnoX2.Checked = tmp_sr.ReadLine()
                    Catch ex As Exception
                        ChkBoxTehnoX2.Checked = True
                    End Try
                    ' Close is followed by Dispose in Finally; disposing an already closed reader
                    ' does nothing more.
                    tmp_sr.Close()
                Finally
                    If tmp_sr IsNot Nothing Then tmp_sr.Dispose()
                End Try
            Catch
                '<Otchet Potrebnost>
                System.IO.File.WriteAllText(SetFilePth + "\slf21.slf", "True" + vbCrLf + _
                                     "True" + vbCrLf + _
                                     "True" + vbCrLf + _
                                     "True" + vbCrLf + _
                                     "False" + vbCrLf + _
                                     "False" + vbCrLf + _
                                     "False" + vbCrLf + _
                                     "False" + vbCrLf + _
                                     "False" + vbCrLf + _
                                     "False" + vbCrLf + _
                                     "False" + vbCrLf + _
                                     "False" + vbCrLf + _
                                     "1" + vbCrLf + _
                                     "1" + vbCrLf + _
                                     "1" + vbCrLf + _
                                     "1" + vbCrLf + _
                                     "True" + vbCrLf + _
                                     "True")
                ' This runs after the file is rewritten with the same defaults as the missing-file
                ' branch. Only the RbttNo buttons, the up-downs and the two check boxes are reset
                ' here. The RbttGnrlMetod and RbttKlv buttons and ChkBoxTehnoX2 keep whatever the
                ' partial read had already set.
                RbttNoIzo.Checked = True
                RbttNoMus.Checked = True
                RbttNoTech.Checked = True
                RbttNoFiz.Checked = True

                UpDwnKlvIzo.Value = 1
                UpDwnKlvMusic.Value = 1
                UpDwnKlvTechno.Value = 1
                UpDwnKlvFizra.Value = 1

                ChkBoxItog.Checked = True
                ChkBoxAzbukaType.Checked = True
            End Try
        Else

            ' First run without a settings file: it writes 18 lines, with four True, eight False,
            ' four "1", then two True. On the next show the missing 19th line falls to the
            ' ChkBoxTehnoX2 fallback.
            System.IO.File.WriteAllText(SetFilePth + "\slf21.slf", "True" + vbCrLf + _
                                 "True" + vbCrLf + _
                                 "True" + vbCrLf + _
                                 "True" + vbCrLf + _
                                 "False" + vbCrLf + _
                                 "False" + vbCrLf + _
                                 "False" + vbCrLf + _
                                 "False" + vbCrLf + _
                                 "False" + vbCrLf + _
                                 "False" + vbCrLf + _
                                 "False" + vbCrLf + _
                                 "False" + vbCrLf + _
                                 "1" + vbCrLf + _
                                 "1" + vbCrLf + _
                                 "1" + vbCrLf + _
                                 "1" + vbCrLf + _
                                 "True" + vbCrLf + _
                                 "True")

            ' The controls are set to match the values just written, so the form and the file
            ' agree on this first run.
            RbttNoIzo.Checked = True
            RbttNoMus.Checked = True
            RbttNoTech.Checked = True
            RbttNoFiz.Checked = True

            UpDwnKlvIzo.Value = 1
            UpDwnKlvMusic.Value = 1
            UpDwnKlvTechno.Value = 1
            UpDwnKlvFizra.Value = 1

            ChkBoxItog.Checked = True
            ChkBoxAzbukaType.Checked = True
        End If


        ' SELECT * loads every subject row. The data adapter opens and closes the connection
        ' itself if it is closed.
        Dim OtcPotrb As New OleDbCommand("SELECT * FROM [UchPredmet]", LclConStr)
        Dim DAdOtcPotrb As New OleDbDataAdapter(OtcPotrb)
        ' Fill adds the rows to whatever DT_UchPrdmt already holds.
        DAdOtcPotrb.Fill(DT_UchPrdmt)

        ' Worksheet 0 is removed first, and then two new sheets are created and added in order, so
        ' the parallels sheet comes before the subjects sheet. Each name is assigned after its
        ' sheet has been added.
        RGrd.RemoveWorksheet(0)
        RgList01 = RGrd.CreateWorksheet("list01")
        RGrd.AddWorksheet(RgList01)
        RgList01.Name = "Лист1-Параллели"
        RgList02 = RGrd.CreateWorksheet("list02")
        RGrd.AddWorksheet(RgList02)
        RgList02.Name = "Лист2-Предметы"
        ' ProcPotrebView runs last, after the settings, the subject table and both sheets are in
        ' place.
        ProcPotrebView()

    End Sub

    ''' <summary>
    ''' Joined mode narrows columns 0 and 2 and hides column 3 with a width of zero. Separate mode
    ''' restores all three widths. Both branches then enable and click BttDataNewReading, so the
    ''' lists are reread for the new mode.
    ''' </summary>
    Private Sub ChkBoxJoinUchbPrdm_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBoxJoinUchbPrdm.CheckedChanged
        If ChkBoxJoinUchbPrdm.Checked = True Then
            LVwParllAll.Columns(0).Width = 120
            LVwParllAll.Columns(2).Width = 150
            LVwParllAll.Columns(3).Width = 0
            BttDataNewReading.Enabled = True
            BttDataNewReading.PerformClick()
        Else
            LVwParllAll.Columns(0).Width = 180
            LVwParllAll.Columns(2).Width = 250
            LVwParllAll.Columns(3).Width = 250
            BttDataNewReading.Enabled = True
            BttDataNewReading.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' This handler and the twelve that follow give a grid focus as soon as the pointer moves over
    ''' it, so wheel and keyboard input go to that grid without a click first.
    ''' </summary>
    Private Sub DGV_Klass00_Bottom_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass00.MouseMove
        DGV_Klass00.Focus()
    End Sub

    Private Sub DGV_Klass01_Bottom_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass01.MouseMove
        DGV_Klass01.Focus()
    End Sub

    Private Sub DGV_Klass02_Bottom_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass02.MouseMove
        DGV_Klass02.Focus()
    End Sub

    Private Sub DGV_Klass03_Bottom_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass03.MouseMove
        DGV_Klass03.Focus()
    End Sub

    Private Sub DGV_Klass04_Bottom_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass04.MouseMove
        DGV_Klass04.Focus()
    End Sub

    Private Sub DGV_Klass05_Bottom_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass05.MouseMove
        DGV_Klass05.Focus()
    End Sub

    Private Sub DGV_Klass06_Bottom_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass06.MouseMove
        DGV_Klass06.Focus()
    End Sub

    Private Sub DGV_Klass07_Bottom_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass07.MouseMove
        DGV_Klass07.Focus()
    End Sub

    Private Sub DGV_Klass08_Bottom_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass08.MouseMove
        DGV_Klass08.Focus()
    End Sub

    Private Sub DGV_Klass09_Bottom_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass09.MouseMove
        DGV_Klass09.Focus()
    End Sub

    Private Sub DGV_Klass10_Bottom_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass10.MouseMove
        DGV_Klass10.Focus()
    End Sub

    Private Sub DGV_Klass11_Bottom_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass11.MouseMove
        DGV_Klass11.Focus()
    End Sub

    Private Sub DGV_Klass12_Bottom_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass12.MouseMove
        DGV_Klass12.Focus()
    End Sub

    ''' <summary>
    ''' Double-click handler for the grade 0 grid. Only this handler has the Kl00YesNo guard, so it
    ''' does nothing when that flag says grade 0 classes are absent.
    ''' </summary>
    Private Sub DGV_Klass00_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles DGV_Klass00.MouseDoubleClick
        '<Отчет Потребность> <Двойной клик на строку в гриде Общего списка параллели 00-ых классов>=========================
        '*****************************************************************************************************************
        If Kl00YesNo = "Klass0ExistsNo" Then
            Exit Sub
        End If

        ' An empty grid has no row to copy.
        If DGV_Klass00.Rows.Count = 0 Then Exit Sub

        ' In separate mode a row is keyed by name, class and group. In joined mode the class is
        ' blank, so rows of the same subject merge.
        If ChkBoxJoinUchbPrdm.Checked = False Then
            Dim SizeArray As Integer = 4
            ' Дополняем 0-ой параллельный список
            Dim StrListParll(SizeArray - 1) As String
            ' Auto-fill callers choose the row through the shared RowGridSelect index, while a
            ' manual double-click uses the row under the cursor. Cells 1 to 4 are copied, and cell
            ' 0 is never copied.
            If AutoCreateFill = True Then
                StrListParll(0) = DGV_Klass00.Rows(RowGridSelect).Cells(1).Value      ' Название
                StrListParll(1) = DGV_Klass00.Rows(RowGridSelect).Cells(2).Value      ' Класс
                StrListParll(2) = DGV_Klass00.Rows(RowGridSelect).Cells(3).Value      ' Група
                StrListParll(3) = DGV_Klass00.Rows(RowGridSelect).Cells(4).Value      ' К-во
            ElseIf AutoCreateFill = False Then
                StrListParll(0) = DGV_Klass00.CurrentRow.Cells(1).Value      ' Название
                StrListParll(1) = DGV_Klass00.CurrentRow.Cells(2).Value      ' Класс
                StrListParll(2) = DGV_Klass00.CurrentRow.Cells(3).Value      ' Група
                StrListParll(3) = DGV_Klass00.CurrentRow.Cells(4).Value      ' К-во
            End If
            ' The duplicate key is the three texts joined with no separator. Equal concatenations
            ' count as the same entry even when the split between the parts differs.
            Dim StrListJoin01 As String = (StrListParll(0) + StrListParll(1) + StrListParll(2)) ' Соединяем актуальный список в строку
            For IdxStrParll As Integer = 0 To LVwParallel0.Items.Count - 1    ' Параллельный расстояние по всем строкам на целостность добавленного списка предмета
                Dim StrListJoin02 As String = (LVwParallel0.Items(IdxStrParll).SubItems(0).Text + LVwParallel0.Items(IdxStrParll).SubItems(1).Text + LVwParallel0.Items(IdxStrParll).SubItems(2).Text)     ' соединяем СТРОКУ из таблицы в строку
                ' Duplicates are rejected only on a manual double-click. In auto-fill mode the
                ' check never fires, and every row passes. Both sides of And are always evaluated.
                If StrListJoin01 = StrListJoin02 And AutoCreateFill = False Then      ' Сравниваем строки
                    ' Exit Sub stops the handler before the item is added, so the list stays
                    ' unchanged.
                    MsgBox("Данный учебник уже внесен в список отчета по параллели 0-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
                Else

                End If
            Next

            ' The four-element array becomes one ListViewItem, and its elements fill the columns
            ' in order.
            LVwParallel0.Items.Add(New ListViewItem(StrListParll))
            '.......................................................................................
        Else ' Если таблица ... предметно-классная

            Dim SizeArray As Integer = 4
            ' Дополняем 0-ой параллельный список
            Dim StrListParll(SizeArray - 1) As String
            ' Blanking the class makes the list entry independent of which class of the parallel
            ' the row came from.
            If AutoCreateFill = True Then
                StrListParll(0) = DGV_Klass00.Rows(RowGridSelect).Cells(1).Value      ' Название
                StrListParll(1) = ""      ' Класс
                StrListParll(2) = DGV_Klass00.Rows(RowGridSelect).Cells(3).Value      ' Група
                StrListParll(3) = DGV_Klass00.Rows(RowGridSelect).Cells(4).Value      ' К-во

                '............................
                '<Подсчет-процентовки-необходимости-учебников>
                '*****************************************************************************************

                ' Номер закладки (соответствует классности)
                PrdmData(StrExlIdPrdmt, 0) = 0
                ' Shortage equals PrlUchnkKlv(0) minus the column 4 count, clamped at zero.
                ' Example: 50 and 42 give 8, while 50 and 60 give -10, which becomes 0.
                Dim Nndd4Uchbnk As Integer = PrlUchnkKlv(0) - DGV_Klass00.Rows(RowGridSelect).Cells(4).Value
                If Nndd4Uchbnk < 0 Then Nndd4Uchbnk = 0
                ' Reserve copies are a percentage of the column 4 count, rounded up. It is taken in
                ' Decimal, so 28 copies at 25 percent give exactly 7. Example: 52 pupils at
                ' 10 percent gives 5.2, which becomes 6.
                Dim SkolkoNuznoSverh As Integer = CInt(Math.Ceiling(CDec(DGV_Klass00.Rows(RowGridSelect).Cells(4).Value) * UpDwnNewPercent.Value / 100))
                ' The stored need is the shortage plus the rounded-up reserve. Example:
                ' PrlUchnkKlv(0) of 50, count 42 and 10 percent give 8 plus Ceiling(4.2), which is
                ' 5, for a total of 13.
                PrdmData(StrExlIdPrdmt, 1) = Nndd4Uchbnk + SkolkoNuznoSverh
                ' Column 2 of the record takes grid cell 7, a cell that is never shown in the
                ' list.
                PrdmData(StrExlIdPrdmt, 2) = DGV_Klass00.Rows(RowGridSelect).Cells(7).Value
                ' StrExlIdPrdmt is shared by all three handlers, so records from different
                ' parallels go into consecutive PrdmData rows. Column 0 tells them apart.
                StrExlIdPrdmt += 1
                '.........................................................................................

            ElseIf AutoCreateFill = False Then
                ' A manual double-click in joined mode adds the row to the list but writes nothing
                ' to PrdmData. Only auto-fill records needs.
                StrListParll(0) = DGV_Klass00.CurrentRow.Cells(1).Value      ' Название
                StrListParll(1) = ""      ' Класс
                StrListParll(2) = DGV_Klass00.CurrentRow.Cells(3).Value      ' Група
                StrListParll(3) = DGV_Klass00.CurrentRow.Cells(4).Value      ' К-во
            End If

            ' With the class blank, the key is effectively the name alone, so on a manual click
            ' two groups of the same subject count as duplicates.
            Dim StrListJoin01 As String = (StrListParll(0) + StrListParll(1)) ' Соединяем актуальный список в строку

            For IdxStrParll As Integer = 0 To LVwParallel0.Items.Count - 1    ' Параллельный расстояние по всем строкам на целостность добавленного списка предмета
                Dim StrListJoin02 As String = (LVwParallel0.Items(IdxStrParll).SubItems(0).Text + LVwParallel0.Items(IdxStrParll).SubItems(1).Text)     ' соединяем СТРОКУ из таблицы в строку
                If StrListJoin01 = StrListJoin02 And AutoCreateFill = False Then      ' Сравниваем строки
                    MsgBox("Данный предмет уже внесен в список отчета по параллели 0-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
                Else

                End If
            Next

            ' Auto-fill always reaches this line, because its duplicate check cannot exit.
            LVwParallel0.Items.Add(New ListViewItem(StrListParll))
            '...................................................
        End If

    End Sub

    ''' <summary>
    ''' Same logic as the grade 0 handler, but for parallel 1, writing to LVwParallel1, tagging
    ''' records with 1 and using PrlUchnkKlv(1). It has no class-existence guard.
    ''' </summary>
    Private Sub DGV_Klass01_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles DGV_Klass01.MouseDoubleClick
        '<Отчет Потребность> <Двойной клик на строку в гриде Общего списка параллели 01-ых классов>=========================
        '*****************************************************************************************************************
        If DGV_Klass01.Rows.Count = 0 Then Exit Sub

        ' Separate mode keeps the class column, so the same textbook can appear once per class and
        ' group.
        If ChkBoxJoinUchbPrdm.Checked = False Then
            Dim SizeArray As Integer = 4
            ' Дополняем 1-ый параллельный список
            Dim StrListParll(SizeArray - 1) As String
            ' RowGridSelect must point to a valid row of this grid when auto-fill is on.
            If AutoCreateFill = True Then
                StrListParll(0) = DGV_Klass01.Rows(RowGridSelect).Cells(1).Value      ' Название
                StrListParll(1) = DGV_Klass01.Rows(RowGridSelect).Cells(2).Value      ' Класс
                StrListParll(2) = DGV_Klass01.Rows(RowGridSelect).Cells(3).Value      ' Група
                StrListParll(3) = DGV_Klass01.Rows(RowGridSelect).Cells(4).Value      ' К-во
            ElseIf AutoCreateFill = False Then
                StrListParll(0) = DGV_Klass01.CurrentRow.Cells(1).Value      ' Название
                StrListParll(1) = DGV_Klass01.CurrentRow.Cells(2).Value      ' Класс
                StrListParll(2) = DGV_Klass01.CurrentRow.Cells(3).Value      ' Група
                StrListParll(3) = DGV_Klass01.CurrentRow.Cells(4).Value      ' К-во
            End If
            ' The key is built from the same three parts as the list item's first three subitems,
            ' so new rows are compared like with like.
            Dim StrListJoin01 As String = (StrListParll(0) + StrListParll(1) + StrListParll(2)) ' Соединяем актуальный список в строку
            For IdxStrParll As Integer = 0 To LVwParallel1.Items.Count - 1    ' Параллельный расстояние по всем строкам на целостность добавленного списка предмета
                Dim StrListJoin02 As String = (LVwParallel1.Items(IdxStrParll).SubItems(0).Text + LVwParallel1.Items(IdxStrParll).SubItems(1).Text + LVwParallel1.Items(IdxStrParll).SubItems(2).Text)     ' соединяем СТРОКУ из таблицы в строку
                ' This check is skipped during auto-fill, so repeated automatic runs can add the
                ' same row again.
                If StrListJoin01 = StrListJoin02 And AutoCreateFill = False Then      ' Сравниваем строки
                    MsgBox("Данный учебник уже внесен в список отчета по параллели 1-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
                Else

                End If
            Next

            ' The row is added only after the loop has found no manual duplicate.
            LVwParallel1.Items.Add(New ListViewItem(StrListParll))
            '.......................................................................................
        Else ' Если таблица ... предметно-классная

            Dim SizeArray As Integer = 4
            ' Дополняем 1-ый параллельный список
            Dim StrListParll(SizeArray - 1) As String
            ' In joined auto-fill mode the list item and the PrdmData record are both built from
            ' the same RowGridSelect row.
            If AutoCreateFill = True Then
                StrListParll(0) = DGV_Klass01.Rows(RowGridSelect).Cells(1).Value      ' Название
                StrListParll(1) = ""      ' Класс
                StrListParll(2) = DGV_Klass01.Rows(RowGridSelect).Cells(3).Value      ' Група
                StrListParll(3) = DGV_Klass01.Rows(RowGridSelect).Cells(4).Value      ' К-во

                '............................
                '<Подсчет-процентовки-необходимости-учебников> 
                '*****************************************************************************************

                ' Номер закладки (соответствует классности)
                PrdmData(StrExlIdPrdmt, 0) = 1
                ' Same clamped shortage, based on PrlUchnkKlv(1). Example: 30 with a count of 25
                ' gives 5.
                Dim Nndd4Uchbnk As Integer = PrlUchnkKlv(1) - DGV_Klass01.Rows(RowGridSelect).Cells(4).Value
                If Nndd4Uchbnk < 0 Then Nndd4Uchbnk = 0
                ' Same rounded-up reserve as for grade 0. Example: 25 at 10 percent is 2.5, which
                ' becomes 3, so with the shortage of 5 the stored need is 8.
                Dim SkolkoNuznoSverh As Integer = CInt(Math.Ceiling(CDec(DGV_Klass01.Rows(RowGridSelect).Cells(4).Value) * UpDwnNewPercent.Value / 100))
                PrdmData(StrExlIdPrdmt, 1) = Nndd4Uchbnk + SkolkoNuznoSverh
                PrdmData(StrExlIdPrdmt, 2) = DGV_Klass01.Rows(RowGridSelect).Cells(7).Value
                ' The shared index moves on only when a record is written, so manual clicks do not
                ' use up PrdmData rows.
                StrExlIdPrdmt += 1
                '.........................................................................................

            ElseIf AutoCreateFill = False Then
                StrListParll(0) = DGV_Klass01.CurrentRow.Cells(1).Value      ' Название
                StrListParll(1) = ""      ' Класс
                StrListParll(2) = DGV_Klass01.CurrentRow.Cells(3).Value      ' Група
                StrListParll(3) = DGV_Klass01.CurrentRow.Cells(4).Value      ' К-во
            End If

            ' Blank class plus name means a manual click on another group of the same subject is
            ' refused.
            Dim StrListJoin01 As String = (StrListParll(0) + StrListParll(1)) ' Соединяем актуальный список в строку

            For IdxStrParll As Integer = 0 To LVwParallel1.Items.Count - 1    ' Параллельный расстояние по всем строкам на целостность добавленного списка предмета
                Dim StrListJoin02 As String = (LVwParallel1.Items(IdxStrParll).SubItems(0).Text + LVwParallel1.Items(IdxStrParll).SubItems(1).Text)     ' соединяем СТРОКУ из таблицы в строку
                If StrListJoin01 = StrListJoin02 And AutoCreateFill = False Then      ' Сравниваем строки
                    MsgBox("Данный предмет уже внесен в список отчета по параллели 1-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
                Else

                End If
            Next

            ' In joined mode the list shows a blank class cell for every row.
            LVwParallel1.Items.Add(New ListViewItem(StrListParll))
            '...................................................
        End If
    End Sub

    ''' <summary>
    ''' Same logic for parallel 2: it fills LVwParallel2, tags records with 2 and uses
    ''' PrlUchnkKlv(2). There is no class-existence guard.
    ''' </summary>
    Private Sub DGV_Klass02_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles DGV_Klass02.MouseDoubleClick
        '<Отчет Потребность> <Двойной клик на строку в гриде Общего списка параллели 02-ых классов>=========================
        '*****************************************************************************************************************
        If DGV_Klass02.Rows.Count = 0 Then Exit Sub

        ' The mode is read on every double-click, so toggling ChkBoxJoinUchbPrdm changes how later
        ' rows are keyed and filled.
        If ChkBoxJoinUchbPrdm.Checked = False Then
            Dim SizeArray As Integer = 4
            ' Дополняем 2-ой параллельный список
            Dim StrListParll(SizeArray - 1) As String
            ' Auto-fill reads the row at RowGridSelect, and a manual click reads CurrentRow, which
            ' is the row that was double-clicked.
            If AutoCreateFill = True Then
                StrListParll(0) = DGV_Klass02.Rows(RowGridSelect).Cells(1).Value      ' Название
                StrListParll(1) = DGV_Klass02.Rows(RowGridSelect).Cells(2).Value      ' Класс
                StrListParll(2) = DGV_Klass02.Rows(RowGridSelect).Cells(3).Value      ' Група
                StrListParll(3) = DGV_Klass02.Rows(RowGridSelect).Cells(4).Value      ' К-во
            ElseIf AutoCreateFill = False Then
                StrListParll(0) = DGV_Klass02.CurrentRow.Cells(1).Value      ' Название
                StrListParll(1) = DGV_Klass02.CurrentRow.Cells(2).Value      ' Класс
                StrListParll(2) = DGV_Klass02.CurrentRow.Cells(3).Value      ' Група
                StrListParll(3) = DGV_Klass02.CurrentRow.Cells(4).Value      ' К-во
            End If
            ' Without separators, name, class and group are compared only as one combined text.
            Dim StrListJoin01 As String = (StrListParll(0) + StrListParll(1) + StrListParll(2)) ' Соединяем актуальный список в строку
            For IdxStrParll As Integer = 0 To LVwParallel2.Items.Count - 1    ' Параллельный расстояние по всем строкам на целостность добавленного списка предмета
                Dim StrListJoin02 As String = (LVwParallel2.Items(IdxStrParll).SubItems(0).Text + LVwParallel2.Items(IdxStrParll).SubItems(1).Text + LVwParallel2.Items(IdxStrParll).SubItems(2).Text)     ' соединяем СТРОКУ из таблицы в строку
                ' A manual duplicate shows the message and stops, so nothing is added.
                If StrListJoin01 = StrListJoin02 And AutoCreateFill = False Then      ' Сравниваем строки
                    MsgBox("Данный учебник уже внесен в список отчета по параллели 2-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
                Else

                End If
            Next

            ' Separate mode never writes to PrdmData, in either auto-fill or manual use.
            LVwParallel2.Items.Add(New ListViewItem(StrListParll))
            '.......................................................................................
        Else ' Если таблица ... предметно-классная

            Dim SizeArray As Integer = 4
            ' Дополняем 2-ой параллельный список
            Dim StrListParll(SizeArray - 1) As String
            ' Only this auto-fill branch records needs for parallel 2.
            If AutoCreateFill = True Then
                StrListParll(0) = DGV_Klass02.Rows(RowGridSelect).Cells(1).Value      ' Название
                StrListParll(1) = ""      ' Класс
                StrListParll(2) = DGV_Klass02.Rows(RowGridSelect).Cells(3).Value      ' Група
                StrListParll(3) = DGV_Klass02.Rows(RowGridSelect).Cells(4).Value      ' К-во

                '............................
                '<Подсчет-процентовки-необходимости-учебников> 
                '*****************************************************************************************

                ' Номер закладки (соответствует классности)
                PrdmData(StrExlIdPrdmt, 0) = 2
                ' Shortage against PrlUchnkKlv(2), never below zero. Example: 28 with a count of
                ' 30 gives -2, which becomes 0, so only the reserve remains.
                Dim Nndd4Uchbnk As Integer = PrlUchnkKlv(2) - DGV_Klass02.Rows(RowGridSelect).Cells(4).Value
                If Nndd4Uchbnk < 0 Then Nndd4Uchbnk = 0
                ' Continuing that example: a count of 30 at 10 percent gives exactly 3, so the
                ' stored need is 0 plus 3, which is 3.
                Dim SkolkoNuznoSverh As Integer = CInt(Math.Ceiling(CDec(DGV_Klass02.Rows(RowGridSelect).Cells(4).Value) * UpDwnNewPercent.Value / 100))
                PrdmData(StrExlIdPrdmt, 1) = Nndd4Uchbnk + SkolkoNuznoSverh
                PrdmData(StrExlIdPrdmt, 2) = DGV_Klass02.Rows(RowGridSelect).Cells(7).Value
                ' After this increment the index points to the next free PrdmData row for
                ' whichever handler runs next.
                StrExlIdPrdmt += 1
                '.........................................................................................

            ElseIf AutoCreateFill = False Then
                StrListParll(0) = DGV_Klass02.CurrentRow.Cells(1).Value      ' Название
                StrListParll(1) = ""      ' Класс
                StrListParll(2) = DGV_Klass02.CurrentRow.Cells(3).Value      ' Група
                StrListParll(3) = DGV_Klass02.CurrentRow.Cells(4).Value      ' К-во
            End If

            ' Joined-mode key: subject name followed by the empty class text.
            Dim StrListJoin01 As String = (StrListParll(0) + StrListParll(1)) ' Соединяем актуальный список в строку

            For IdxStrParll As Integer = 0 To LVwParallel2.Items.Count - 1    ' Параллельный расстояние по всем строкам на целостность добавленного списка предмета
                Dim StrListJoin02 As String = (LVwParallel2.Items(IdxStrParll).SubItems(0).Text + LVwParallel2.Items(IdxStrParll).SubItems(1).Text)     ' соединяем СТРОКУ из таблицы в строку
                If StrListJoin01 = StrListJoin02 And AutoCreateFill = False Then      ' Сравниваем строки
                    ' The message names the subject, because in joined mode rows stand for
                    ' subjects, not textbooks.
                    MsgBox("Данный предмет уже внесен в список отчета по параллели 2-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
                Else

                End If
            Next

            ' The row is appended to the end of LVwParallel2.
            LVwParallel2.Items.Add(New ListViewItem(StrListParll))
            '...................................................
        End If
    End Sub

End Class
