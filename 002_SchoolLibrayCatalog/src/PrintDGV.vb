' Prints a DataGridView page by page from a PrintDocument's PrintPage handler, with a stack of
' txtBlock headings above the table on the first page. printDoc is called once per page. The
' fields curPage, mRow and yy carry the page number, the next grid row and the vertical position
' from one call to the next, so one instance serves one print run and pages must be requested in
' order. PrintTable draws a grey header row, then bordered cells row by row. It sets HasMorePages
' when the bottom margin is reached and can also write a page number.
Imports System.Drawing.Printing

Public Class PrintDGV

    ''' <summary>
    ''' txtB1 to txtB6 are the heading blocks printed in order at the top of page one; txtB3 to
    ''' txtB6 are created and used only when FormBooksCardPrint is true, otherwise they stay
    ''' Nothing.
    ''' </summary>
    Dim txtB1 As txtBlock
    Dim txtB2 As txtBlock
    Dim txtB3 As txtBlock
    Dim txtB4 As txtBlock
    Dim txtB5 As txtBlock
    Dim txtB6 As txtBlock

    Dim curPage As Integer
    ''' <summary>
    ''' Index of the next grid row to draw; it is kept across pages and reset to 0 once the last row
    ''' is printed.
    ''' </summary>
    Dim mRow As Integer

    ''' <summary>
    ''' One format is shared by every cell and its Alignment is overwritten per cell, so a column
    ''' whose FmtPrepare code is not 1, 2 or 3 keeps the alignment of the previous cell.
    ''' </summary>
    Dim fmt As New StringFormat
    Dim yy As Single
    ''' <summary>
    ''' When true, the next row drawn in PrintTable is rendered as a grey header instead of data;
    ''' start is true only until the first header is drawn at the top of the table.
    ''' </summary>
    Dim newpage As Boolean
    Dim start As Boolean
    ''' <summary>
    ''' Horizontal offset added to the left margin for every header and data row.
    ''' </summary>
    Dim dx As Single

    Sub New()
        yy = 0
        txtB1 = New txtBlock("")
        txtB2 = New txtBlock("")

        If FormBooksCardPrint Then
            txtB3 = New txtBlock("")
            txtB4 = New txtBlock("")
            txtB5 = New txtBlock("")
            txtB6 = New txtBlock("")
        End If

        curPage = 1
        mRow = 0
        fmt.FormatFlags = StringFormatFlags.NoClip Or StringFormatFlags.LineLimit Or StringFormatFlags.FitBlackBox
        fmt.LineAlignment = StringAlignment.Center
        fmt.Alignment = StringAlignment.Near
        fmt.Trimming = StringTrimming.EllipsisCharacter
        dx = 0
        start = True
        newpage = True
    End Sub

    Sub New(tB1 As txtBlock, tB2 As txtBlock, tB3 As txtBlock, tB4 As txtBlock, _
            tB5 As txtBlock, tB6 As txtBlock, Optional dxL As Single = 0)
        ' Runs the parameterless constructor first so the format, counters and flags are set
        ' before the supplied blocks replace the empty ones.
        Call Me.New()
        txtB1 = tB1
        txtB2 = tB2

        If FormBooksCardPrint Then
            txtB3 = tB3
            txtB4 = tB4
            txtB5 = tB5
            txtB6 = tB6
        End If

        dx = dxL
    End Sub

    Dim _isPagesNumShow As Boolean = False
    Public Property isPagesNumShow As Boolean
        Set(ByVal value As Boolean)
            _isPagesNumShow = value
        End Set
        Get
            Return _isPagesNumShow
        End Get
    End Property

    Public Sub printDoc(pDoc As PrintDocument, DGV As DataGridView, ee As System.Drawing.Printing.PrintPageEventArgs)
        Dim lm As Single = ee.MarginBounds.Left
        Dim rm As Single = ee.MarginBounds.Right
        Dim tm As Single = ee.MarginBounds.Top
        Dim bm As Single = ee.MarginBounds.Bottom

        If curPage = 1 Then
            yy = tm
            yy = txtB1.printBlock(ee.Graphics, lm, rm, yy)

            ' Turns the title into a single space, which printBlock treats as a 5-unit gap, so the
            ' next call only adds spacing below the title; the caller's block keeps the space
            ' afterwards.
            txtB1.text = " "
            yy = txtB1.printBlock(ee.Graphics, lm, rm, yy)

            yy = txtB2.printBlock(ee.Graphics, lm, rm, yy)

            If FormBooksCardPrint Then
                yy = txtB3.printBlock(ee.Graphics, lm, rm, yy)
                yy = txtB4.printBlock(ee.Graphics, lm, rm, yy)
                yy = txtB5.printBlock(ee.Graphics, lm, rm, yy)
                yy = txtB6.printBlock(ee.Graphics, lm, rm, yy)
            End If
        End If

        ' The table continues at yy, which is the bottom of the headings on page one and the top
        ' margin on later pages.
        PrintTable(DGV, lm, bm, dx, ee)
    End Sub

    ' метод printTable позволяет распечатать таблицу (допускается разрыв таблицы на следующую страницу):
    Private Sub PrintTable(DGV As DataGridView, xL As Single, yB As Single, dx As Single, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim hgt As Single
        Dim dr As DataGridViewRow
        Dim xm As Single
        Dim BCell As DataGridViewCell
        If start AndAlso DGV.RowCount > 0 Then
            ' The header borrows the cell sizes of row mRow, so a grid without rows prints no
            ' table.
            dr = DGV.Rows(mRow)
            xm = xL + dx
            hgt = 0.0
            For Each BCell In dr.Cells
                Select Case FmtPrepare(BCell.ColumnIndex)
                    Case 1
                        fmt.Alignment = StringAlignment.Near
                    Case 2
                        fmt.Alignment = StringAlignment.Center
                    Case 3
                        fmt.Alignment = StringAlignment.Far
                End Select

                Dim rSt As RectangleF = New RectangleF(xm, yy, BCell.Size.Width, BCell.Size.Height)

                e.Graphics.FillRectangle(Brushes.LightGray, rSt.Left, rSt.Top, rSt.Width, rSt.Height)
                e.Graphics.DrawRectangle(Pens.Black, rSt.Left, rSt.Top, rSt.Width, rSt.Height)
                e.Graphics.DrawString(DGV.Columns(BCell.ColumnIndex).HeaderText, DGV.ColumnHeadersDefaultCellStyle.Font, Brushes.Black, rSt, fmt)
                xm = xm + rSt.Width
                hgt = Math.Max(hgt, rSt.Height)
            Next
            ' Clearing newpage stops the row loop from drawing a second header right under this
            ' one.
            newpage = False
            yy = yy + hgt
            start = False
        End If

        While (mRow < DGV.RowCount)
            dr = DGV.Rows(mRow)
            xm = xL + dx
            hgt = 0.0

            For Each BCell In dr.Cells
                ' определяем геометрию ячейки:
                Dim rSt As RectangleF = New RectangleF(xm, yy, BCell.Size.Width, BCell.Size.Height)
                ' задаём выравнивание в ячейке:
                Select Case FmtPrepare(BCell.ColumnIndex)
                    Case 1
                        fmt.Alignment = StringAlignment.Near
                    Case 2
                        fmt.Alignment = StringAlignment.Center
                    Case 3
                        fmt.Alignment = StringAlignment.Far
                End Select

                ' On a continued page the first pass draws column headers in this row's cell
                ' geometry instead of its values, always centered.
                If newpage Then
                    fmt.Alignment = StringAlignment.Center
                    e.Graphics.FillRectangle(Brushes.LightGray, rSt.Left, rSt.Top, rSt.Width, rSt.Height)
                    e.Graphics.DrawRectangle(Pens.Black, rSt.Left, rSt.Top, rSt.Width, rSt.Height)
                    e.Graphics.DrawString(DGV.Columns(BCell.ColumnIndex).HeaderText, DGV.ColumnHeadersDefaultCellStyle.Font, Brushes.Black, rSt, fmt)
                Else
                    e.Graphics.DrawRectangle(Pens.Black, rSt.Left, rSt.Top, rSt.Width, rSt.Height)
                    e.Graphics.DrawString(DGV.Rows(BCell.RowIndex).Cells(BCell.ColumnIndex).FormattedValue.ToString(), _
                                          DGV.DefaultCellStyle.Font, Brushes.Black, rSt, fmt)
                End If

                xm = xm + rSt.Width
                hgt = Math.Max(hgt, rSt.Height)
            Next
            newpage = False
            yy = yy + hgt
            mRow = mRow + 1

            ' yy already includes this row, so the test asks whether another row of the same
            ' height still fits: with yy 950, hgt 60 and yB 1000, 1010 exceeds the margin and the
            ' page ends; after the last row no break is taken.
            If yy + hgt > yB AndAlso mRow < DGV.RowCount Then
                If _isPagesNumShow Then
                    ' Ends at the right margin, centered in the bottom margin. A page height of
                    ' 1100 with yB 1000 gives y 1050.
                    fmt.Alignment = StringAlignment.Far
                    e.Graphics.DrawString("-" + curPage.ToString + "-", DGV.DefaultCellStyle.Font, Brushes.Black,
                                          e.MarginBounds.Right, yB + (e.PageBounds.Height - yB) / 2, fmt)
                End If

                e.HasMorePages = True
                ' Steps back one row because the next page spends its first loop pass on the
                ' header, which also increments mRow; the header borrows the size of the row just
                ' printed and no data row is skipped.
                mRow = mRow - 1
                newpage = True
                curPage = curPage + 1
                ' The next call resumes at the top margin, and the headings are not repeated
                ' because curPage is no longer 1.
                yy = e.MarginBounds.Top
                Return
            End If
        End While

        ' The last page is numbered here because the loop ends without taking the page-break
        ' branch.
        If _isPagesNumShow Then
            fmt.Alignment = StringAlignment.Far
            e.Graphics.DrawString("-" + curPage.ToString + "-", DGV.DefaultCellStyle.Font, Brushes.Black,
                                  e.MarginBounds.Right, yB + (e.PageBounds.Height - yB) / 2, fmt)
        End If

        ' Resetting the row index after the final page puts the table back at its first row.
        mRow = 0
    End Sub

End Class
