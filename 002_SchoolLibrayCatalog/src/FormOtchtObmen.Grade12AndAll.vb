' Handles two radio buttons on the textbook-exchange form: one for the grade-12 parallel and one
' for the combined all-grades view. The grade-12 handler queries the OleDb database at LclConStr
' for FPU-linked books with stock above zero. It merges rows that share an FPU number, subtracts
' the reserve set in NumUpDownRezervKolvo and lists the surplus in DGVObFond12. Both handlers
' store the chosen parallel in vParallelSelectedFObmen (12 or 13), show the ParallelUchKlv count
' for it, and leave only their own group box visible.
Imports System.Data.OleDb
Partial Public Class FormOtchtObmen
    Inherits System.Windows.Forms.Form

    Private Sub RBttKlassSelectOF12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttKlassSelectOF12.CheckedChanged
        ' CheckedChanged fires on both check and uncheck, so this guard runs the rebuild only when
        ' the button becomes checked and Select12Kls is False.
        If RBttKlassSelectOF12.Checked = True And Select12Kls = False Then
            Dim vNameUch() As String
            Dim vAvtorUch() As String
            Dim vClassUch() As String
            Dim vIzbytokUch() As Integer
            Dim vVsegoUch() As Integer
            Dim vDFPU() As String
            Dim vRowUch() As DataRow
            Dim ds As DataTable
            Dim da As OleDbDataAdapter
            Dim cb As OleDbCommand
            Dim BDN As Integer
            Dim BDI As Integer

            Dim vCountOfRows As Integer
            Dim I As Integer


            ' Columns are cleared as well as rows because they are re-added below, and a repeat
            ' selection would otherwise duplicate them.
            DGVObFond12.Rows.Clear()
            DGVObFond12.Columns.Clear()

            BttClearSelectedObFond.Enabled = False
            BttReportObFond.Enabled = True
            BttReportObFond.Visible = True

            ' The grade-12 view offers only the report; Excel export and auto-creation are enabled
            ' by the all-grades handler instead.
            BttObmenMoveToExcel.Enabled = False
            BttObmenMoveToExcel.Visible = False

            BttAutoCreateObFond.Enabled = False
            ' 12 records the grade-12 selection; the all-grades handler stores 13 in the same
            ' variable.
            vParallelSelectedFObmen = 12
            LblParallelUchKlvVal.Text = ParallelUchKlv(12)
            ' DoEvents lets the form repaint the button and label changes before the group boxes
            ' switch and the query runs.
            Application.DoEvents()

            'Format Group Box
            GrBoxOF00.Enabled = False
            GrBoxOF00.Visible = False

            GrBoxOF01.Enabled = False
            GrBoxOF01.Visible = False

            GrBoxOF02.Enabled = False
            GrBoxOF02.Visible = False

            GrBoxOF03.Enabled = False
            GrBoxOF03.Visible = False

            GrBoxOF04.Enabled = False
            GrBoxOF04.Visible = False

            GrBoxOF05.Enabled = False
            GrBoxOF05.Visible = False

            GrBoxOF06.Enabled = False
            GrBoxOF06.Visible = False

            GrBoxOF07.Enabled = False
            GrBoxOF07.Visible = False

            GrBoxOF08.Enabled = False
            GrBoxOF08.Visible = False

            GrBoxOF09.Enabled = False
            GrBoxOF09.Visible = False

            GrBoxOF10.Enabled = False
            GrBoxOF10.Visible = False

            GrBoxOF11.Enabled = False
            GrBoxOF11.Visible = False

            GrBoxOF12.Enabled = True
            GrBoxOF12.Visible = True

            GrBoxOFAll.Enabled = False
            GrBoxOFAll.Visible = False

            Application.DoEvents()

            ' When Uchet12Only is False, books marked '11' and '10-11' are counted toward the
            ' grade-12 surplus too; in both branches only rows with sklad above zero are fetched.
            If Uchet12Only = False Then
                WhereStrReq = "([FPU].[klass]='11' AND [SchoolBook].[sklad]>0) Or ([FPU].[klass]='10-11' AND [SchoolBook].[sklad]>0) " _
                              & "Or ([FPU].[klass]='12' AND [SchoolBook].[sklad]>0)"
            ElseIf Uchet12Only = True Then
                WhereStrReq = "([FPU].[klass]='12' AND [SchoolBook].[sklad]>0)"
            End If

            cb = New OleDbCommand("SELECT [FPU].[title],[FPU].[autor],[FPU].[klass],[SchoolBook].[sklad],[SchoolBook].[izdan],[FPU].[number] " _
                                  & "FROM [SchoolBook] INNER JOIN [FPU] ON [SchoolBook].[fpuid]=[FPU].[id] WHERE " & WhereStrReq, LclConStr)

            da = New OleDbDataAdapter(cb)
            ds = New DataTable()
            da.Fill(ds)
            ' With no matching rows the user is told no surplus was found, and the grid stays
            ' empty with no columns.
            If ds.Rows.Count = 0 Then
                MsgBox("На параллели 12-х классов избытка учебников не выявлено.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                Exit Sub
            Else
                ' ReDim n gives an upper bound of n, so each array gets Rows.Count + 1 slots. The
                ' last slot keeps its default (Nothing or 0) and is the one reached by the inner
                ' loop's upper bound below.
                ReDim vNameUch(ds.Rows.Count)
                ReDim vClassUch(ds.Rows.Count)
                ReDim vAvtorUch(ds.Rows.Count)
                ReDim vIzbytokUch(ds.Rows.Count)
                ReDim vVsegoUch(ds.Rows.Count)
                ReDim vDFPU(ds.Rows.Count)
                ReDim vRowUch(ds.Rows.Count)
                For BDN = 0 To ds.Rows.Count - 1
                    ' Indexes follow the SELECT order: sklad goes to vIzbytokUch, izdan to
                    ' vVsegoUch (shown under ИЗДАН), and the FPU number to vDFPU, which is the
                    ' grouping key.
                    vNameUch(BDN) = ds.AsEnumerable(BDN)(0)
                    vAvtorUch(BDN) = ds.AsEnumerable(BDN)(1)
                    vClassUch(BDN) = ds.AsEnumerable(BDN)(2)
                    vIzbytokUch(BDN) = ds.AsEnumerable(BDN)(3)
                    vVsegoUch(BDN) = ds.AsEnumerable(BDN)(4)
                    vDFPU(BDN) = ds.AsEnumerable(BDN)(5)
                Next BDN
                DGVObFond12.Columns.Add("Column0", "НАИМЕНОВАНИЕ УЧЕБНИКА")
                DGVObFond12.Columns.Add("Column1", "АВТОР")
                DGVObFond12.Columns.Add("Column2", "КЛАСС")
                DGVObFond12.Columns.Add("Column3", "ИЗБЫТОК")
                DGVObFond12.Columns.Add("Column4", "ИЗДАН")
                DGVObFond12.Columns.Add("Column5", "№ в ФПУ")

                DGVObFond12.ColumnHeadersHeight = 35
                DGVObFond12.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                DGVObFond12.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                DGVObFond12.Columns(0).Width = 250
                DGVObFond12.Columns(1).Width = 250
                DGVObFond12.Columns(2).Width = 70
                DGVObFond12.Columns(3).Width = 100
                DGVObFond12.Columns(4).Width = 120
                DGVObFond12.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
                DGVObFond12.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
                DGVObFond12.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter

                For BDI = 0 To ds.Rows.Count - 1
                    ' An empty name marks a row already folded into an earlier row with the same
                    ' FPU number, so each number yields a single grid row.
                    If vNameUch(BDI) <> "" Then
                        vCountOfRows = vIzbytokUch(BDI)

                        ' Only later rows are scanned, so the first occurrence supplies the
                        ' group's title, author, class and izdan. Example: three rows with one
                        ' number and sklad 5, 3, 4 give 12 on the first row, and the other two are
                        ' blanked.
                        For I = BDI + 1 To ds.Rows.Count
                            If vDFPU(BDI) = vDFPU(I) Then
                                vCountOfRows = vCountOfRows + vIzbytokUch(I)
                                vNameUch(I) = ""
                                Application.DoEvents()
                            End If
                        Next

                        ' The reserve is subtracted once per group, not per row. With a reserve of
                        ' 2 the example above shows 10; with a reserve of 15 it would be -3, which
                        ' is clamped to 0.
                        vCountOfRows = vCountOfRows - NumUpDownRezervKolvo.Value

                        If vCountOfRows < 0 Then vCountOfRows = 0

                        DGVObFond12.Rows.Add(vNameUch(BDI), vAvtorUch(BDI), vClassUch(BDI), vCountOfRows, vVsegoUch(BDI),
                                             vDFPU(BDI))
                    End If
                Next
                ds.Dispose()
            End If
        End If
    End Sub
    Private Sub RBttKlassSelectOFAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttKlassSelectOFAll.CheckedChanged
        ' The same check/uncheck guard applies, but without the Select12Kls test; this handler
        ' runs no query and only switches the interface.
        If RBttKlassSelectOFAll.Checked = True Then
            'Format Ul Menu
            BttClearSelectedObFond.Enabled = True
            ' Export and list-editing buttons turn on only when LVwObFondAll already holds items;
            ' otherwise the report button keeps whatever state it had.
            If LVwObFondAll.Items.Count > 0 Then
                BttReportObFond.Enabled = False
                BttReportObFond.Visible = False
                BttObmenMoveToExcel.Enabled = True
                BttObmenMoveToExcel.Visible = True
                BttSrvMove.Enabled = True
                BttChekedAll.Enabled = True
                BttChekedNull.Enabled = True
                BttDELItemSelection.Enabled = True
            End If
            BttAutoCreateObFond.Enabled = True

            ' 13 marks the all-grades selection for the rest of the form.
            vParallelSelectedFObmen = 13
            LblParallelUchKlvVal.Text = ParallelUchKlv(13)

            'Format Group Box
            GrBoxOF00.Enabled = False
            GrBoxOF00.Visible = False

            GrBoxOF01.Enabled = False
            GrBoxOF01.Visible = False

            GrBoxOF02.Enabled = False
            GrBoxOF02.Visible = False

            GrBoxOF03.Enabled = False
            GrBoxOF03.Visible = False

            GrBoxOF04.Enabled = False
            GrBoxOF04.Visible = False

            GrBoxOF05.Enabled = False
            GrBoxOF05.Visible = False

            GrBoxOF06.Enabled = False
            GrBoxOF06.Visible = False

            GrBoxOF07.Enabled = False
            GrBoxOF07.Visible = False

            GrBoxOF08.Enabled = False
            GrBoxOF08.Visible = False

            GrBoxOF09.Enabled = False
            GrBoxOF09.Visible = False

            GrBoxOF10.Enabled = False
            GrBoxOF10.Visible = False

            GrBoxOF11.Enabled = False
            GrBoxOF11.Visible = False

            GrBoxOF12.Enabled = False
            GrBoxOF12.Visible = False

            GrBoxOFAll.Enabled = True
            GrBoxOFAll.Visible = True
        End If
    End Sub
End Class
