' Prepares report data for printing and handles the worksheet buttons of the report form.
' BttPrint_Click chooses one of five grids by the shared pair AllOrOneOU/TipOtcheta and copies
' that grid's DataTable. It binds the copy to FormX_Print.DGV_Print, sets each column's width,
' header and alignment, and lists one code per column in ListBoxColsIndex. The same pair picks the
' grid for clipboard copying, and BttClearBookExcel_Click empties it to return the form to the
' card list. The other handlers drive the ReoGrid workbook: cut/copy/paste, naming inserted
' sheets, saving to .xlsx, and clearing one sheet or the whole book while switching off
' FormGeneral's file menu items.
Partial Public Class FormOtchtPotrebnostOtherOU
    Inherits Form

    ''' <summary>
    ''' Each branch below uses its own loop counter (L, k, i, j or iColCount). The print window is
    ''' created and filled while hidden, and it is shown only when the chosen grid has rows.
    ''' </summary>
    Private Sub BttPrint_Click(sender As Object, e As EventArgs) Handles BttPrint.Click
        Dim i, j, k, L, iColCount As Integer
        ' Only one form may drive the print window at a time. This handler reads FormXPrintOpen
        ' and clears it again on each empty-grid exit.
        If FormXPrintOpen = True Then
            MsgBox("Модуль печати уже вызван с другой формы." & vbCrLf & _
                "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        ' Marks this form as the source of the print job. Every early exit below puts the flag
        ' back to False.
        FormOtchtPotrebOtherOuPrint = True

        ' The form stays disabled while the print window is open. In this handler it is re-enabled
        ' only on the empty-grid exits.
        Me.Enabled = False
        ' The print window reads the paper in its Load: the parallels reports are portrait, the rest landscape.
        PaperAlbum = (TipOtcheta <> "parallel")
        ' Show runs FormX_Print's Load, which reads PaperAlbum, and creates its controls. Hiding
        ' the window at once lets it be filled out of sight until it is shown at the end.
        FormX_Print.Show()
        FormX_Print.Visible = False
        ' The pause and DoEvents let the window finish loading and process pending messages before
        ' its controls are written to.
        Threading.Thread.Sleep(500)
        Application.DoEvents()
        FormX_Print.LblFormHeader.Text = Me.LblNameForm.Text
        ' The default footer is the form title, the first column of DT_InfoOu's first row, and
        ' today's date. The card-list branch replaces it.
        FormX_Print.TxBoxColontitul.Text = Me.LblNameForm.Text & ".  Библиотека  " & DT_InfoOu(0).Item(0) & vbCrLf & "  Состояние на " & Date.Today

        ' An empty pair means no report is open, so the card list is printed. If the pair matches
        ' none of the five branches, no table is bound and the window opens with only its header
        ' and footer set.
        If AllOrOneOU = "" And TipOtcheta = "" Then

            ' An empty grid undoes each step taken so far: it clears both flags, closes the print
            ' window and re-enables this form.
            If Me.DGV_BiblioCard.Rows.Count = 0 Then
                MsgBox("Нет доступных сведений об организациях и библиотекарях.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                FormXPrintOpen = False
                FormX_Print.Close()
                FormOtchtPotrebOtherOuPrint = False
                Me.Enabled = True
                Me.Activate()
                Exit Sub
            Else
                FormX_Print.TxBoxColontitul.Text = "Перечень образовательных учреждений" & vbCrLf & "Состояние на " & Date.Today
                'шаблон универс.
                Dim error1 As Integer
                'делаем копии обж.данных приготовленных в DataTable DT_BiblioCard
                DT_BiblioCardPrnt = New DataTable
                DT_BiblioCardPrnt.Clear()
                ' Copy gives a separate table with the same schema and rows. Columns can therefore
                ' be dropped for printing without touching DT_BiblioCard, which the card grid
                ' still shows.
                DT_BiblioCardPrnt = DT_BiblioCard.Copy()

                'удаляем из этой подготовленной таблицы ненужные поля: 1-кол=OU_Id,  2-кол=BiblId
                Try
                    ' Reading row 0, column 1 throws when the table has no rows or too few
                    ' columns, so the removal that follows runs only when that cell exists.
                    error1 = DT_BiblioCardPrnt(0).Item(1)
                    ' Column 1 is removed before column 0 so that the indexes do not shift.
                    ' Removing 0 first would move the original column 1 to index 0, and
                    ' RemoveAt(1) would then remove the original column 2.
                    DT_BiblioCardPrnt.Columns.RemoveAt(1)
                    error1 = DT_BiblioCardPrnt(0).Item(0)
                    DT_BiblioCardPrnt.Columns.RemoveAt(0)
                Catch
                    ' On an exception the columns already removed stay removed. If the first read
                    ' fails, both columns remain; if the second fails, only column 1 is gone.
                    error1 = 2648753
                End Try

                ' There are six format codes, one per column left after the two removals. The
                ' widths below add up to 250+120+180+250+120+180 = 1100 for this landscape page.
                FmtPrepare = New Integer(6 - 1) {}

                ' Clearing DataSource first drops the columns generated by an earlier binding, so
                ' the new table generates its own set.
                FormX_Print.DGV_Print.DataSource = Nothing
                FormX_Print.DGV_Print.DataSource = DT_BiblioCardPrnt
                FormX_Print.DGV_Print.ColumnHeadersHeight = 35
                FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
                FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

                ' Columns are addressed by position, so the bound table must have at least six
                ' columns in this order, or the index throws.
                FormX_Print.DGV_Print.Columns(0).Width = 250
                FormX_Print.DGV_Print.Columns(0).HeaderText = "Учреждение"
                FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                ' In every branch a TopLeft column gets code 1 and a TopCenter column gets code 2.
                FmtPrepare(0) = 1

                FormX_Print.DGV_Print.Columns(1).Width = 120
                FormX_Print.DGV_Print.Columns(1).HeaderText = "Телефон"
                FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                FmtPrepare(1) = 1

                FormX_Print.DGV_Print.Columns(2).Width = 180
                FormX_Print.DGV_Print.Columns(2).HeaderText = "Е-майл ОУ"
                FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                FmtPrepare(2) = 1

                FormX_Print.DGV_Print.Columns(3).Width = 250
                FormX_Print.DGV_Print.Columns(3).HeaderText = "Зав.библиотеки"
                FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                FmtPrepare(3) = 1

                FormX_Print.DGV_Print.Columns(4).Width = 120
                FormX_Print.DGV_Print.Columns(4).HeaderText = "Телефон"
                FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                FmtPrepare(4) = 1

                FormX_Print.DGV_Print.Columns(5).Width = 180
                FormX_Print.DGV_Print.Columns(5).HeaderText = "Е-майл"
                FormX_Print.DGV_Print.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                FmtPrepare(5) = 1

                ' Codes are appended in column order, so item n of ListBoxColsIndex belongs to
                ' column n of DGV_Print.
                For L = 0 To FmtPrepare.Length - 1
                    FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(L))
                Next L
            End If

            'сводный отчёт по данному ОУ (строки-параллели 1,2,3,4...13)
        ElseIf AllOrOneOU = "OneOuOtchet" And TipOtcheta = "parallel" Then
            ' This branch checks DGV_OneOuParallel for rows, but it prints DT_PotrebParallelOne.
            If Me.DGV_OneOuParallel.Rows.Count = 0 Then
                MsgBox("Нет доступных для печати отчетов (потребность / параллели) от выбранного ОУ.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                FormXPrintOpen = False
                FormX_Print.Close()
                FormOtchtPotrebOtherOuPrint = False
                Me.Enabled = True
                Me.Activate()
                Exit Sub
            End If
            'шаблон скороч.
            'делаем копии обж.данных приготовленных в DataTable DT_PotrebParallelOne
            DT_PotrebParallelOnePrn = New DataTable
            DT_PotrebParallelOnePrn.Clear()
            ' An independent copy, so the printed table is not the one bound to this form's grid.
            DT_PotrebParallelOnePrn = DT_PotrebParallelOne.Copy()

            ' Five columns with widths 90+330+100+100+100 = 720. PaperAlbum is False for
            ' parallels, so this page is portrait.
            FmtPrepare = New Integer(5 - 1) {}

            FormX_Print.DGV_Print.DataSource = Nothing
            FormX_Print.DGV_Print.DataSource = DT_PotrebParallelOnePrn
            FormX_Print.DGV_Print.ColumnHeadersHeight = 35
            FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
            FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

            FormX_Print.DGV_Print.Columns(0).Width = 90
            FormX_Print.DGV_Print.Columns(0).HeaderText = "Параллель"
            FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(0) = 1

            FormX_Print.DGV_Print.Columns(1).Width = 330
            FormX_Print.DGV_Print.Columns(1).HeaderText = "Предмет"
            FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(1) = 1

            FormX_Print.DGV_Print.Columns(2).Width = 100
            FormX_Print.DGV_Print.Columns(2).HeaderText = "Наличие"
            ' The three count columns are centered and get code 2. The two text columns on the
            ' left get code 1.
            FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(2) = 2

            FormX_Print.DGV_Print.Columns(3).Width = 100
            FormX_Print.DGV_Print.Columns(3).HeaderText = "Необходимо"
            FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(3) = 2

            FormX_Print.DGV_Print.Columns(4).Width = 100
            FormX_Print.DGV_Print.Columns(4).HeaderText = "Обновление"
            FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(4) = 2

            ' One code per column, in column order, as in the card-list branch.
            For k = 0 To FmtPrepare.Length - 1
                FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(k))
            Next k
            'сводный отчёт по данному ОУ (строки-Предметы)
        ElseIf AllOrOneOU = "OneOuOtchet" And TipOtcheta = "predmety" Then
            ' This branch checks DGV_OneOuPredmet for rows, but it prints DT_PotrebPredmtOne.
            If Me.DGV_OneOuPredmet.Rows.Count = 0 Then
                MsgBox("Нет доступных для печати отчетов (потребность / предметы) от выбранного ОУ.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                FormXPrintOpen = False
                FormX_Print.Close()
                FormOtchtPotrebOtherOuPrint = False
                Me.Enabled = True
                Me.Activate()
                Exit Sub
            End If
            'делаем копии обж.данных приготовленных в DataTable DT_PotrebPredmtOne
            DT_PotrebPredmtOnePrn = New DataTable
            DT_PotrebPredmtOnePrn.Clear()
            DT_PotrebPredmtOnePrn = DT_PotrebPredmtOne.Copy()

            ' There are 14 columns: the subject, then one column for each class from Кл.0 to
            ' Кл.12. The widths are 300 + 13×60 = 1080, printed landscape.
            FmtPrepare = New Integer(14 - 1) {}

            FormX_Print.DGV_Print.DataSource = Nothing
            FormX_Print.DGV_Print.DataSource = DT_PotrebPredmtOnePrn
            FormX_Print.DGV_Print.ColumnHeadersHeight = 35
            FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
            FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

            FormX_Print.DGV_Print.Columns(0).Width = 300
            FormX_Print.DGV_Print.Columns(0).HeaderText = "Предмет"
            FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(0) = 1

            ' The class columns run from index 1 to 13, so index n holds class n−1. For example,
            ' Columns(11) is Кл.10.
            FormX_Print.DGV_Print.Columns(1).Width = 60
            FormX_Print.DGV_Print.Columns(1).HeaderText = "Кл.0"
            FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(1) = 2

            FormX_Print.DGV_Print.Columns(2).Width = 60
            FormX_Print.DGV_Print.Columns(2).HeaderText = "Кл.1"
            FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(2) = 2

            FormX_Print.DGV_Print.Columns(3).Width = 60
            FormX_Print.DGV_Print.Columns(3).HeaderText = "Кл.2"
            FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(3) = 2

            FormX_Print.DGV_Print.Columns(4).Width = 60
            FormX_Print.DGV_Print.Columns(4).HeaderText = "Кл.3"
            FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(4) = 2

            FormX_Print.DGV_Print.Columns(5).Width = 60
            FormX_Print.DGV_Print.Columns(5).HeaderText = "Кл.4"
            FormX_Print.DGV_Print.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(5) = 2

            FormX_Print.DGV_Print.Columns(6).Width = 60
            FormX_Print.DGV_Print.Columns(6).HeaderText = "Кл.5"
            FormX_Print.DGV_Print.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(6) = 2

            FormX_Print.DGV_Print.Columns(7).Width = 60
            FormX_Print.DGV_Print.Columns(7).HeaderText = "Кл.6"
            FormX_Print.DGV_Print.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(7) = 2

            FormX_Print.DGV_Print.Columns(8).Width = 60
            FormX_Print.DGV_Print.Columns(8).HeaderText = "Кл.7"
            FormX_Print.DGV_Print.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(8) = 2

            FormX_Print.DGV_Print.Columns(9).Width = 60
            FormX_Print.DGV_Print.Columns(9).HeaderText = "Кл.8"
            FormX_Print.DGV_Print.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(9) = 2

            FormX_Print.DGV_Print.Columns(10).Width = 60
            FormX_Print.DGV_Print.Columns(10).HeaderText = "Кл.9"
            FormX_Print.DGV_Print.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(10) = 2

            FormX_Print.DGV_Print.Columns(11).Width = 60
            FormX_Print.DGV_Print.Columns(11).HeaderText = "Кл.10"
            FormX_Print.DGV_Print.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(11) = 2

            FormX_Print.DGV_Print.Columns(12).Width = 60
            FormX_Print.DGV_Print.Columns(12).HeaderText = "Кл.11"
            FormX_Print.DGV_Print.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(12) = 2

            FormX_Print.DGV_Print.Columns(13).Width = 60
            FormX_Print.DGV_Print.Columns(13).HeaderText = "Кл.12"
            FormX_Print.DGV_Print.Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(13) = 2

            ' One code per column: 1 for the subject, then 2 for each of the 13 class columns.
            For i = 0 To FmtPrepare.Length - 1
                FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(i))
            Next i

            'сводный отчёт по ВЫБРАННЫМ ОУ (из группировки района), (строки-параллели 1,2,3,4...13)
        ElseIf AllOrOneOU = "AllOuOtchet" And TipOtcheta = "parallel" Then
            If Me.DGV_AllOuParallel.Rows.Count = 0 Then
                MsgBox("Нет доступных для печати отчетов по потребности (сводка по МО / параллели).", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                FormXPrintOpen = False
                FormX_Print.Close()
                FormOtchtPotrebOtherOuPrint = False
                Me.Enabled = True
                Me.Activate()
                Exit Sub
            End If
            'шаблон скороч.
            'делаем копии обж.данных приготовленных в DataTable DT_PotrebParallelAll
            DT_PotrebParallelAllPrn = New DataTable
            DT_PotrebParallelAllPrn.Clear()
            DT_PotrebParallelAllPrn = DT_PotrebParallelAll.Copy()

            ' Same five widths (720 in total) and codes as the one-school parallels layout.
            FmtPrepare = New Integer(5 - 1) {}

            FormX_Print.DGV_Print.DataSource = Nothing
            FormX_Print.DGV_Print.DataSource = DT_PotrebParallelAllPrn
            FormX_Print.DGV_Print.ColumnHeadersHeight = 35
            FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
            FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

            FormX_Print.DGV_Print.Columns(0).Width = 90
            FormX_Print.DGV_Print.Columns(0).HeaderText = "Параллель"
            FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(0) = 1

            FormX_Print.DGV_Print.Columns(1).Width = 330
            FormX_Print.DGV_Print.Columns(1).HeaderText = "Предмет"
            FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(1) = 1

            FormX_Print.DGV_Print.Columns(2).Width = 100
            FormX_Print.DGV_Print.Columns(2).HeaderText = "Наличие"
            FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(2) = 2

            FormX_Print.DGV_Print.Columns(3).Width = 100
            FormX_Print.DGV_Print.Columns(3).HeaderText = "Необходимо"
            FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(3) = 2

            FormX_Print.DGV_Print.Columns(4).Width = 100
            FormX_Print.DGV_Print.Columns(4).HeaderText = "Обновление"
            FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(4) = 2

            ' Codes are appended in column order for the five columns.
            For j = 0 To FmtPrepare.Length - 1
                FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(j))
            Next j
            'сводный отчёт по ВЫБРАННЫМ ОУ (строки-Предметы)
        ElseIf AllOrOneOU = "AllOuOtchet" And TipOtcheta = "predmety" Then
            If Me.DGV_AllOuPredmet.Rows.Count = 0 Then
                MsgBox("Нет доступных для печати отчетов по потребности (сводка по МО / предметы).", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                FormXPrintOpen = False
                FormX_Print.Close()
                FormOtchtPotrebOtherOuPrint = False
                Me.Enabled = True
                Me.Activate()
                Exit Sub
            End If
            'делаем копии обж.данных приготовленных в DataTable DT_PotrebPredmtAll
            DT_PotrebPredmtAllPrn = New DataTable
            DT_PotrebPredmtAllPrn.Clear()
            DT_PotrebPredmtAllPrn = DT_PotrebPredmtAll.Copy()

            ' Same 14-column layout as the one-school subjects report: 300 + 13×60 = 1080.
            FmtPrepare = New Integer(14 - 1) {}

            FormX_Print.DGV_Print.DataSource = Nothing
            FormX_Print.DGV_Print.DataSource = DT_PotrebPredmtAllPrn
            FormX_Print.DGV_Print.ColumnHeadersHeight = 35
            FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
            FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

            FormX_Print.DGV_Print.Columns(0).Width = 300
            FormX_Print.DGV_Print.Columns(0).HeaderText = "Предмет"
            FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            FmtPrepare(0) = 1

            FormX_Print.DGV_Print.Columns(1).Width = 60
            FormX_Print.DGV_Print.Columns(1).HeaderText = "Кл.0"
            FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(1) = 2

            FormX_Print.DGV_Print.Columns(2).Width = 60
            FormX_Print.DGV_Print.Columns(2).HeaderText = "Кл.1"
            FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(2) = 2

            FormX_Print.DGV_Print.Columns(3).Width = 60
            FormX_Print.DGV_Print.Columns(3).HeaderText = "Кл.2"
            FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(3) = 2

            FormX_Print.DGV_Print.Columns(4).Width = 60
            FormX_Print.DGV_Print.Columns(4).HeaderText = "Кл.3"
            FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(4) = 2

            FormX_Print.DGV_Print.Columns(5).Width = 60
            FormX_Print.DGV_Print.Columns(5).HeaderText = "Кл.4"
            FormX_Print.DGV_Print.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(5) = 2

            FormX_Print.DGV_Print.Columns(6).Width = 60
            FormX_Print.DGV_Print.Columns(6).HeaderText = "Кл.5"
            FormX_Print.DGV_Print.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(6) = 2

            FormX_Print.DGV_Print.Columns(7).Width = 60
            FormX_Print.DGV_Print.Columns(7).HeaderText = "Кл.6"
            FormX_Print.DGV_Print.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(7) = 2

            FormX_Print.DGV_Print.Columns(8).Width = 60
            FormX_Print.DGV_Print.Columns(8).HeaderText = "Кл.7"
            FormX_Print.DGV_Print.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(8) = 2

            FormX_Print.DGV_Print.Columns(9).Width = 60
            FormX_Print.DGV_Print.Columns(9).HeaderText = "Кл.8"
            FormX_Print.DGV_Print.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(9) = 2

            FormX_Print.DGV_Print.Columns(10).Width = 60
            FormX_Print.DGV_Print.Columns(10).HeaderText = "Кл.9"
            FormX_Print.DGV_Print.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(10) = 2

            FormX_Print.DGV_Print.Columns(11).Width = 60
            FormX_Print.DGV_Print.Columns(11).HeaderText = "Кл.10"
            FormX_Print.DGV_Print.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(11) = 2

            FormX_Print.DGV_Print.Columns(12).Width = 60
            FormX_Print.DGV_Print.Columns(12).HeaderText = "Кл.11"
            FormX_Print.DGV_Print.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(12) = 2

            FormX_Print.DGV_Print.Columns(13).Width = 60
            FormX_Print.DGV_Print.Columns(13).HeaderText = "Кл.12"
            FormX_Print.DGV_Print.Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            FmtPrepare(13) = 2

            ' One code per column, in column order, for all 14 columns.
            For iColCount = 0 To FmtPrepare.Length - 1
                FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(iColCount))
            Next iColCount

        End If
        ' The window is shown only after a branch has finished without an early exit, or when no
        ' branch matched.
        FormX_Print.Visible = True
        FormX_Print.Activate()

    End Sub

    ''' <summary>
    ''' Copies the selected cells of the grid in view (the card list while no report is open), with
    ''' or without the column headers.
    ''' </summary>
    Private Sub CntxtMenuCopyRows_Click(sender As Object, e As EventArgs) Handles CntxtMenuCopyRows.Click, CntxtMenuCopyRowsAndHdr.Click
        ' The card grid is the default. The four pairs below are mutually exclusive, so at most
        ' one of them replaces it.
        Dim DgvCopy As DataGridView = DGV_BiblioCard
        If AllOrOneOU = "OneOuOtchet" And TipOtcheta = "parallel" Then DgvCopy = DGV_OneOuParallel
        If AllOrOneOU = "OneOuOtchet" And TipOtcheta = "predmety" Then DgvCopy = DGV_OneOuPredmet
        If AllOrOneOU = "AllOuOtchet" And TipOtcheta = "parallel" Then DgvCopy = DGV_AllOuParallel
        If AllOrOneOU = "AllOuOtchet" And TipOtcheta = "predmety" Then DgvCopy = DGV_AllOuPredmet
        ' Both menu items share this handler, and the sender decides whether the header row goes
        ' into the copied text.
        DgvCopy.ClipboardCopyMode = If(sender Is CntxtMenuCopyRowsAndHdr, DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText, DataGridViewClipboardCopyMode.EnableWithoutHeaderText)
        ' With no selected cells nothing is copied. Any exception from putting data on the
        ' clipboard is swallowed, and the clipboard keeps its previous contents.
        If DgvCopy.SelectedCells.Count > 0 Then
            Try
                Clipboard.SetDataObject(DgvCopy.GetClipboardContent())
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub CntxtMenuExit_Click(sender As Object, e As EventArgs) Handles CntxtMenuExit.Click
        Me.Close()
    End Sub

    Private Sub BttExclSheetCut_Click(sender As Object, e As EventArgs) Handles BttExclSheetCut.Click
        ' Each sheet button acts only when the current worksheet reports that the operation is
        ' possible, so a click on an unsuitable selection does nothing.
        If RGrid.CurrentWorksheet.CanCut Then RGrid.CurrentWorksheet.Cut()
    End Sub

    Private Sub BttExclSheetCopy_Click(sender As Object, e As EventArgs) Handles BttExclSheetCopy.Click
        If RGrid.CurrentWorksheet.CanCopy Then RGrid.CurrentWorksheet.Copy()
    End Sub

    Private Sub BttExclSheetPaste_Click(sender As Object, e As EventArgs) Handles BttExclSheetPaste.Click
        If RGrid.CurrentWorksheet.CanPaste Then RGrid.CurrentWorksheet.Paste()
    End Sub

    Private Sub BttExclSheetCut_MouseLeave(sender As Object, e As EventArgs) Handles BttExclSheetCut.MouseLeave
        ' Each sheet button turns LightBlue on MouseEnter and returns to SystemColors.Control on
        ' MouseLeave.
        BttExclSheetCut.BackColor = SystemColors.Control
    End Sub

    Private Sub BttExclSheetCut_MouseEnter(sender As Object, e As EventArgs) Handles BttExclSheetCut.MouseEnter
        BttExclSheetCut.BackColor = Color.LightBlue
    End Sub

    Private Sub BttExclSheetCopy_MouseLeave(sender As Object, e As EventArgs) Handles BttExclSheetCopy.MouseLeave
        BttExclSheetCopy.BackColor = SystemColors.Control
    End Sub

    Private Sub BttExclSheetCopy_MouseEnter(sender As Object, e As EventArgs) Handles BttExclSheetCopy.MouseEnter
        BttExclSheetCopy.BackColor = Color.LightBlue
    End Sub

    Private Sub BttExclSheetPaste_MouseLeave(sender As Object, e As EventArgs) Handles BttExclSheetPaste.MouseLeave
        BttExclSheetPaste.BackColor = SystemColors.Control
    End Sub

    Private Sub BttExclSheetPaste_MouseEnter(sender As Object, e As EventArgs) Handles BttExclSheetPaste.MouseEnter
        BttExclSheetPaste.BackColor = Color.LightBlue
    End Sub

    Private Sub RGrid_MouseEnter(sender As Object, e As EventArgs) Handles RGrid.MouseEnter
        ' Giving the grid focus on hover sends keyboard and wheel input to it without a click
        ' first.
        RGrid.Focus()
    End Sub

    ''' <summary>
    ''' A sheet added with "+" is named after the sheet count, e.g. the second becomes "Лист2".
    ''' </summary>
    Private Sub RGrid_WorksheetInserted(sender As Object, e As unvell.ReoGrid.Events.WorksheetInsertedEventArgs) Handles RGrid.WorksheetInserted
        ' The name is given to the last sheet in the collection, not the sheet carried in the
        ' event arguments. It is correct only when new sheets are added at the end.
        RGrid.Worksheets(RGrid.Worksheets.Count - 1).Name = "Лист" & CStr(RGrid.Worksheets.Count)
    End Sub

    ''' <summary>
    ''' The whole workbook is saved as .xlsx; the name offered is the report type, the school and
    ''' the year and month.
    ''' </summary>
    Private Sub BttOtchetSaveAs_Click(sender As Object, e As EventArgs) Handles BttOtchetSaveAs.Click
        ' The name joins TypeOtcheta, cell 2 of the card grid's current row, the year and the
        ' month. The month is not zero-padded, so month 3 gives "-3". A current row must exist,
        ' because its cell is read without a check.
        SaveFileDialog.FileName = TypeOtcheta & " " & DGV_BiblioCard.CurrentRow.Cells(2).Value.ToString & " " & Year(Today).ToString & "-" & Month(Today).ToString
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then
            ' The chosen path is kept in the shared field ExelFlPthSaved.
            ExelFlPthSaved = SaveFileDialog.FileName
            ' Excel2007 is the .xlsx format. Every worksheet of the workbook is written to the
            ' file, not only the current sheet.
            RGrid.Save(ExelFlPthSaved, unvell.ReoGrid.IO.FileFormat.Excel2007, System.Text.Encoding.UTF8)
        End If
    End Sub

    Private Sub BttClearSheetExcel_Click(sender As Object, e As EventArgs) Handles BttClearSheetExcel.Click
        ' Only the current sheet is reset and the other sheets keep their data, yet the open-file
        ' flag and both menu items on FormGeneral are cleared as if the book were closed.
        RGrid.CurrentWorksheet.Reset()
        vOpenFileExcel = False
        FormGeneral.mnuCloseFileExcel.Enabled = False
        FormGeneral.mnuSaveFileExcel.Enabled = False
    End Sub

    ''' <summary>
    ''' Empties the workbook and goes back to the card list with both report buttons.
    ''' </summary>
    Private Sub BttClearBookExcel_Click(sender As Object, e As EventArgs) Handles BttClearBookExcel.Click
        ' Reset empties the whole workbook. The steps below restore the report buttons, their
        ' captions and the date-range button.
        RGrid.Reset()
        vOpenFileExcel = False
        FormGeneral.mnuCloseFileExcel.Enabled = False
        FormGeneral.mnuSaveFileExcel.Enabled = False
        BttOtchetOneOU.Visible = True
        BttOtchetOneOU.Enabled = True
        BttOtchetAllOu.Visible = True
        BttOtchetAllOu.Enabled = True
        BttDateIntervalSelect.Visible = True
        BttDateIntervalSelect.Enabled = True
        BttOtchetOneOU.Text = "ОТЧЕТ   УЧРЕЖДЕНИЯ"
        BttOtchetAllOu.Text = "СВОДНЫЙ   ОТЧЕТ   МО"
        ' The sheet panel is hidden and the card panel shown again, so the user is back on the
        ' card list.
        PanExcel.Visible = False
        PanExcel.Enabled = False
        PanBiblioCard.Visible = True
        PanBiblioCard.Enabled = True
        ' With the pair empty, the print button and the copy menu fall back to the card list on
        ' their next use.
        AllOrOneOU = ""
        TipOtcheta = ""
    End Sub

End Class
