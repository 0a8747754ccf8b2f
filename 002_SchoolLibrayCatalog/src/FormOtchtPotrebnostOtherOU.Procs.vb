''' <summary>
''' The header rows of the needs report for one institution, as FormOtchtObespechOtherOU writes its own.
''' </summary>
Partial Public Class FormOtchtPotrebnostOtherOU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes rows 0 to 6 of the buffer of the current report (title, institution and contacts from
    ''' the selected card row, column captions in row 6) and leaves the index at 7; the data start one
    ''' row past it.
    ''' </summary>
    Private Sub ProcExcelHdrCreate()
        If AllOrOneOU = "OneOuOtchet" And TipOtcheta = "parallel" Then
            ParallDataRows(0, 0) = "Текущая потребность (по параллелям)"
            ParallDataRows(2, 0) = CStr(DGV_BiblioCard.CurrentRow.Cells(2).Value)
            ParallDataRows(3, 0) = "Телефон приемной: " & DGV_BiblioCard.CurrentRow.Cells(3).Value & "        e-mail: " & DGV_BiblioCard.CurrentRow.Cells(4).Value
            ParallDataRows(4, 0) = "Зав.библиотеки: " & DGV_BiblioCard.CurrentRow.Cells(5).Value & "        Телефон: " &
                                   DGV_BiblioCard.CurrentRow.Cells(6).Value & "        e-mail: " & DGV_BiblioCard.CurrentRow.Cells(7).Value
            For i As Integer = 0 To 4
                ParallDataRows(6, i) = DGV_OneOuParallel.Columns(i).HeaderText
            Next
            ParallRowsIndexExcel = 7
        End If
        If AllOrOneOU = "OneOuOtchet" And TipOtcheta = "predmety" Then
            PredmtDataRows(0, 0) = "Текущая потребность (по предметам)"
            PredmtDataRows(2, 0) = CStr(DGV_BiblioCard.CurrentRow.Cells(2).Value)
            PredmtDataRows(3, 0) = "Телефон приемной: " & DGV_BiblioCard.CurrentRow.Cells(3).Value & "        e-mail: " & DGV_BiblioCard.CurrentRow.Cells(4).Value
            PredmtDataRows(4, 0) = "Зав.библиотеки: " & DGV_BiblioCard.CurrentRow.Cells(5).Value & "        Телефон: " &
                                   DGV_BiblioCard.CurrentRow.Cells(6).Value & "        e-mail: " & DGV_BiblioCard.CurrentRow.Cells(7).Value
            For i As Integer = 0 To 13
                PredmtDataRows(6, i) = DGV_OneOuPredmet.Columns(i).HeaderText
            Next
            PredmtRowsIndexExcel = 7
        End If
    End Sub
End Class
