' Stand-in for unvell.ReoGrid.ReoGridControl (the spreadsheet control is not to be had here): a control
' that holds the worksheets, paints the current one (headers, grid lines, text, merged cells, selection)
' with the sheet tabs below, lets the user select, edit, resize columns and switch or add sheets, and
' saves and loads the workbook as .xlsx. Written from the catalog's calls.
Imports unvell.ReoGrid.Events

Namespace unvell.ReoGrid

    Public Class WorksheetCollection
        Private ReadOnly list As List(Of Worksheet)
        Friend Sub New(list As List(Of Worksheet))
            Me.list = list
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Worksheet
            Get
                Return list(index)
            End Get
        End Property
    End Class

    Public Class ReoGridControl
        Inherits Control

        Private Const RowHeadW As Integer = 40, ColHeadH As Integer = 20, TabH As Integer = 22, Grip As Integer = 3
        Private Shared ReadOnly GridPen As New Pen(Color.FromArgb(210, 214, 222)), SelPen As New Pen(Color.FromArgb(40, 90, 200), 2)
        Private ReadOnly sheets As New List(Of Worksheet)
        Private _current As Worksheet
        Private ReadOnly vs As New VScrollBar(), hs As New HScrollBar()
        Private ReadOnly editor As New TextBox() With {.Visible = False}
        Private ReadOnly fonts As New Dictionary(Of String, System.Drawing.Font)
        Private ReadOnly tabRects As New List(Of Rectangle)
        Private topRow, leftCol, editRow, editCol, anchorRow, anchorCol As Integer
        Private dragCol As Integer = -1, dragRow As Integer = -1, selecting As Boolean

        Public Event WorksheetInserted As EventHandler(Of WorksheetInsertedEventArgs)

        Public ReadOnly Property Worksheets As WorksheetCollection
        Public Property Script As String
        Public Property SheetTabVisible As Boolean = True
        Public Property SheetTabWidth As Integer = 400
        Public Property SheetTabNewButtonVisible As Boolean = True
        Public Property ShowScrollEndSpacing As Boolean = True
        Public Property SheetTabContextMenuStrip As ContextMenuStrip
        Public Property RowHeaderContextMenuStrip As ContextMenuStrip
        Public Property ColumnHeaderContextMenuStrip As ContextMenuStrip
        Public Property LeadHeaderContextMenuStrip As ContextMenuStrip

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            Worksheets = New WorksheetCollection(sheets)
            vs.LargeChange = 10 : hs.LargeChange = 5
            Controls.AddRange(New Control() {vs, hs, editor})
            AddHandler vs.ValueChanged, AddressOf Scrolled
            AddHandler hs.ValueChanged, AddressOf Scrolled
            AddHandler editor.KeyDown, AddressOf Editor_KeyDown
            AddHandler editor.Leave, Sub() EndEdit(True)
            Reset()
        End Sub

        Public Property CurrentWorksheet As Worksheet
            Get
                Return _current
            End Get
            Set(value As Worksheet)
                EndEdit(True)
                _current = value
                vs.Value = 0 : hs.Value = 0
                SheetChanged(value)
            End Set
        End Property

        Public Function CreateWorksheet(Optional name As String = Nothing) As Worksheet
            Return New Worksheet(If(name, "Sheet" & (sheets.Count + 1)))
        End Function

        Public Sub AddWorksheet(sheet As Worksheet)
            sheet.Owner = Me
            sheets.Add(sheet)
            If _current Is Nothing Then CurrentWorksheet = sheet Else Invalidate()
            RaiseEvent WorksheetInserted(Me, New WorksheetInsertedEventArgs() With {.Worksheet = sheet})
        End Sub

        Public Function GetWorksheetByName(name As String) As Worksheet
            Return sheets.Find(Function(s) String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function RemoveWorksheet(index As Integer) As Boolean
            Dim sheet = sheets(index)
            sheets.RemoveAt(index) : sheet.Owner = Nothing
            If sheet Is _current Then CurrentWorksheet = If(sheets.Count = 0, Nothing, sheets(Math.Min(index, sheets.Count - 1)))
            Invalidate()
            Return True
        End Function

        Private Sub ClearSheets()
            EndEdit(False)
            For Each s In sheets : s.Owner = Nothing : Next
            sheets.Clear() : _current = Nothing
        End Sub

        ''' <summary>Clears the workbook down to one empty sheet.</summary>
        Public Sub Reset()
            ClearSheets()
            Dim sheet = CreateWorksheet()
            sheet.Owner = Me : sheets.Add(sheet)
            CurrentWorksheet = sheet
        End Sub

        ''' <summary>
        ''' The format and encoding arguments are ignored and every sheet is written as .xlsx,
        ''' unlike ReoGrid, whose Save writes the format asked for, such as CSV.
        ''' </summary>
        Public Sub Save(path As String, format As IO.FileFormat, Optional encoding As System.Text.Encoding = Nothing)
            EndEdit(True)
            IO.XlsxFile.Save(sheets, path)
        End Sub

        ''' <summary>Replaces the workbook with the file's sheets, each inserted as an added sheet is.</summary>
        Public Sub Load(path As String, format As IO.FileFormat, Optional encoding As System.Text.Encoding = Nothing)
            ' Format and encoding are ignored here too, so the file is always read as .xlsx,
            ' whereas ReoGrid reads the format it is given.
            Dim loaded = IO.XlsxFile.Load(path)
            ClearSheets()
            For Each s In loaded : AddWorksheet(s) : Next
        End Sub

        Friend Sub SheetChanged(sheet As Worksheet)
            If sheet IsNot Nothing AndAlso sheet Is _current Then
                SetMax(vs, sheet.RowCount - 1 + If(ShowScrollEndSpacing, vs.LargeChange - 1, 0))
                SetMax(hs, sheet.ColumnCount - 1 + If(ShowScrollEndSpacing, hs.LargeChange - 1, 0))
            End If
            Invalidate()
        End Sub

        Private Shared Sub SetMax(bar As ScrollBar, max As Integer)
            If bar.Maximum <> max Then bar.Maximum = Math.Max(0, max)
        End Sub

        Private Sub Scrolled(sender As Object, e As EventArgs)
            EndEdit(True)
            topRow = vs.Value : leftCol = hs.Value
            Invalidate()
        End Sub

        '---------------------------------------------------------------- geometry
        Private ReadOnly Property BottomH As Integer
            Get
                Return Math.Max(hs.Height, If(SheetTabVisible, TabH, 0))
            End Get
        End Property

        Private ReadOnly Property TabsW As Integer
            Get
                Return If(SheetTabVisible, Math.Min(SheetTabWidth, Width \ 2), 0)
            End Get
        End Property

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            vs.SetBounds(Width - vs.Width, 0, vs.Width, Math.Max(0, Height - BottomH))
            hs.SetBounds(TabsW, Height - BottomH, Math.Max(0, Width - TabsW - vs.Width), BottomH)
        End Sub

        Private Function ColX(c As Integer) As Integer
            Dim x = RowHeadW
            For i = leftCol To c - 1 : x += _current.ColWidths(i) : Next
            For i = c To leftCol - 1 : x -= _current.ColWidths(i) : Next
            Return x
        End Function

        Private Function RowY(r As Integer) As Integer
            Dim y = ColHeadH
            For i = topRow To r - 1 : y += _current.RowHeights(i) : Next
            For i = r To topRow - 1 : y -= _current.RowHeights(i) : Next
            Return y
        End Function

        Private Function RangeRect(m As RangePosition) As Rectangle
            Return Rectangle.FromLTRB(ColX(m.Col), RowY(m.Row), ColX(m.Col + m.Cols), RowY(m.Row + m.Rows))
        End Function

        Private Function CellRect(r As Integer, c As Integer) As Rectangle
            Return RangeRect(If(_current.MergeOf(r, c), New RangePosition(r, c, 1, 1)))
        End Function

        ''' <summary>The row or column under pos (the last one past the end).</summary>
        Private Shared Function IndexAt(pos As Integer, start As Integer, first As Integer, sizes As List(Of Integer)) As Integer
            For i = first To sizes.Count - 1
                start += sizes(i)
                If pos < start Then Return i
            Next
            Return sizes.Count - 1
        End Function

        ''' <summary>The row or column whose far border is under pos; -1 if none.</summary>
        Private Shared Function EdgeAt(pos As Integer, start As Integer, first As Integer, sizes As List(Of Integer)) As Integer
            For i = first To sizes.Count - 1
                start += sizes(i)
                If Math.Abs(pos - start) <= Grip Then Return i
                If start > pos Then Exit For
            Next
            Return -1
        End Function

        Private Shared Function ColName(c As Integer) As String
            Dim s = ""
            c += 1
            While c > 0
                c -= 1 : s = ChrW(65 + c Mod 26) & s : c \= 26
            End While
            Return s
        End Function

        '---------------------------------------------------------------- painting
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.Clear(BackColor)
            If _current IsNot Nothing Then PaintSheet(g, _current)
            If SheetTabVisible Then PaintTabs(g)
        End Sub

        Private Sub PaintSheet(g As Graphics, sh As Worksheet)
            Dim view As New Rectangle(RowHeadW, ColHeadH, Width - vs.Width - RowHeadW, Height - BottomH - ColHeadH)
            Dim xs As New List(Of Integer) From {RowHeadW}, ys As New List(Of Integer) From {ColHeadH}
            For c = leftCol To sh.ColumnCount - 1
                If xs(xs.Count - 1) >= view.Right Then Exit For
                xs.Add(xs(xs.Count - 1) + sh.ColWidths(c))
            Next
            For r = topRow To sh.RowCount - 1
                If ys(ys.Count - 1) >= view.Bottom Then Exit For
                ys.Add(ys(ys.Count - 1) + sh.RowHeights(r))
            Next
            Dim lastRow = topRow + ys.Count - 2, lastCol = leftCol + xs.Count - 2
            g.FillRectangle(Brushes.White, view)
            g.SetClip(view)
            For i = 0 To ys.Count - 2
                For j = 0 To xs.Count - 2
                    If sh.MergeOf(topRow + i, leftCol + j) Is Nothing Then PaintCell(g, sh, topRow + i, leftCol + j, Rectangle.FromLTRB(xs(j), ys(i), xs(j + 1), ys(i + 1)))
                Next
            Next
            For Each m In sh.Merges
                If m.Row <= lastRow AndAlso m.Row + m.Rows > topRow AndAlso m.Col <= lastCol AndAlso m.Col + m.Cols > leftCol Then PaintCell(g, sh, m.Row, m.Col, RangeRect(m))
            Next
            Dim sel = sh.Selection
            g.DrawRectangle(SelPen, If(sel.Rows = 1 AndAlso sel.Cols = 1, CellRect(sel.Row, sel.Col), RangeRect(sel)))
            g.ResetClip()
            For j = 0 To xs.Count - 2
                PaintHeader(g, Rectangle.FromLTRB(xs(j), 0, xs(j + 1), ColHeadH), ColName(leftCol + j))
            Next
            For i = 0 To ys.Count - 2
                PaintHeader(g, Rectangle.FromLTRB(0, ys(i), RowHeadW, ys(i + 1)), CStr(topRow + i + 1))
            Next
            PaintHeader(g, New Rectangle(0, 0, RowHeadW, ColHeadH), "")
        End Sub

        Private Sub PaintHeader(g As Graphics, rect As Rectangle, text As String)
            g.FillRectangle(SystemBrushes.Control, rect)
            g.DrawRectangle(SystemPens.ControlDark, rect)
            TextRenderer.DrawText(g, text, Font, rect, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

        Private Sub PaintCell(g As Graphics, sh As Worksheet, r As Integer, c As Integer, rect As Rectangle)
            Dim cell As Cell = Nothing
            sh.CellMap.TryGetValue(Worksheet.Key(r, c), cell)
            If cell Is Nothing OrElse cell.Style.BackColor.IsEmpty Then
                g.FillRectangle(Brushes.White, rect)
            Else
                Using b As New SolidBrush(cell.Style.BackColor) : g.FillRectangle(b, rect) : End Using
            End If
            g.DrawRectangle(GridPen, rect)
            If cell Is Nothing Then Return
            Dim text = cell.DisplayText, st = cell.Style, v = cell.TypedValue
            If text = "" Then Return
            Dim flags = TextFormatFlags.NoPrefix Or If(st.TextWrap = TextWrapMode.WordBreak, TextFormatFlags.WordBreak, TextFormatFlags.SingleLine)
            Select Case st.HAlign
                Case ReoGridHorAlign.Center : flags = flags Or TextFormatFlags.HorizontalCenter
                Case ReoGridHorAlign.Right : flags = flags Or TextFormatFlags.Right
                Case ReoGridHorAlign.General : If Cell.IsNumber(v) OrElse TypeOf v Is Date Then flags = flags Or TextFormatFlags.Right
            End Select
            Select Case st.VAlign
                Case ReoGridVerAlign.Top
                Case ReoGridVerAlign.Middle : flags = flags Or TextFormatFlags.VerticalCenter
                Case Else : flags = flags Or TextFormatFlags.Bottom
            End Select
            Dim state = g.Save()
            g.IntersectClip(rect)
            TextRenderer.DrawText(g, text, CellFont(st), Rectangle.Inflate(rect, -2, -1), Color.Black, flags)
            g.Restore(state)
        End Sub

        Private Function CellFont(st As CellStyle) As System.Drawing.Font
            Dim name = If(st.FontName, Font.Name), size = If(st.FontSize > 0, st.FontSize, Font.Size)
            Dim key = name & "|" & size & "|" & st.Bold, f As System.Drawing.Font = Nothing
            If Not fonts.TryGetValue(key, f) Then
                f = New System.Drawing.Font(name, size, If(st.Bold, FontStyle.Bold, FontStyle.Regular))
                fonts.Add(key, f)
            End If
            Return f
        End Function

        Private Sub PaintTabs(g As Graphics)
            tabRects.Clear()
            Dim y = Height - BottomH, x = 2
            g.SetClip(New Rectangle(0, y, TabsW, BottomH))
            g.FillRectangle(SystemBrushes.Control, 0, y, TabsW, BottomH)
            Dim names = sheets.Select(Function(s) s.Name).ToList()
            If SheetTabNewButtonVisible Then names.Add("+")
            For i = 0 To names.Count - 1
                Dim r As New Rectangle(x, y, TextRenderer.MeasureText(names(i), Font).Width + 12, BottomH - 2)
                tabRects.Add(r)
                g.FillRectangle(If(i < sheets.Count AndAlso sheets(i) Is _current, Brushes.White, SystemBrushes.ControlLight), r)
                g.DrawRectangle(SystemPens.ControlDark, r)
                TextRenderer.DrawText(g, names(i), Font, r, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
                x = r.Right + 1
            Next
            g.ResetClip()
        End Sub

        '---------------------------------------------------------------- mouse and keys
        Private Sub ShowMenu(menu As ContextMenuStrip, e As MouseEventArgs)
            If menu IsNot Nothing AndAlso e.Button = MouseButtons.Right Then menu.Show(Me, e.Location)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            EndEdit(True)
            For i = 0 To tabRects.Count - 1
                If tabRects(i).Contains(e.Location) Then
                    If i < sheets.Count Then CurrentWorksheet = sheets(i) Else AddWorksheet(CreateWorksheet())
                    ShowMenu(SheetTabContextMenuStrip, e)
                    Return
                End If
            Next
            Dim sh = _current
            If sh Is Nothing OrElse e.Y >= Height - BottomH Then Return
            Dim r = IndexAt(e.Y, ColHeadH, topRow, sh.RowHeights), c = IndexAt(e.X, RowHeadW, leftCol, sh.ColWidths)
            If e.Y < ColHeadH AndAlso e.X < RowHeadW Then
                ShowMenu(LeadHeaderContextMenuStrip, e)
            ElseIf e.Y < ColHeadH Then
                If e.Button = MouseButtons.Right Then ShowMenu(ColumnHeaderContextMenuStrip, e) : Return
                dragCol = EdgeAt(e.X, RowHeadW, leftCol, sh.ColWidths)
                If dragCol < 0 Then sh.Selection = New RangePosition(0, c, sh.RowCount, 1)
            ElseIf e.X < RowHeadW Then
                If e.Button = MouseButtons.Right Then ShowMenu(RowHeaderContextMenuStrip, e) : Return
                If sh.Settings.Contains(WorksheetSettings.Edit_AllowAdjustRowHeight) Then dragRow = EdgeAt(e.Y, ColHeadH, topRow, sh.RowHeights)
                If dragRow < 0 Then sh.Selection = New RangePosition(r, 0, 1, sh.ColumnCount)
            ElseIf e.Button = MouseButtons.Left Then
                If (ModifierKeys And Keys.Shift) = 0 Then anchorRow = r : anchorCol = c
                SelectTo(r, c) : selecting = True
            End If
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim sh = _current
            If sh Is Nothing Then Return
            If dragCol >= 0 Then
                sh.SetColumnsWidth(dragCol, 1, Math.Max(5, e.X - ColX(dragCol)))
            ElseIf dragRow >= 0 Then
                sh.SetRowsHeight(dragRow, 1, Math.Max(5, e.Y - RowY(dragRow)))
            ElseIf selecting Then
                SelectTo(IndexAt(e.Y, ColHeadH, topRow, sh.RowHeights), IndexAt(e.X, RowHeadW, leftCol, sh.ColWidths))
            Else
                Cursor = If(e.Y < ColHeadH AndAlso e.X > RowHeadW AndAlso EdgeAt(e.X, RowHeadW, leftCol, sh.ColWidths) >= 0, Cursors.VSplit, Cursors.Default)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            dragCol = -1 : dragRow = -1 : selecting = False
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            If _current IsNot Nothing AndAlso e.X > RowHeadW AndAlso e.Y > ColHeadH AndAlso e.Y < Height - BottomH Then BeginEdit(Nothing)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            vs.Value = Math.Max(0, Math.Min(vs.Maximum - vs.LargeChange + 1, topRow - Math.Sign(e.Delta) * 3))
        End Sub

        Private Sub SelectTo(r As Integer, c As Integer)
            _current.Selection = New RangePosition(Math.Min(r, anchorRow), Math.Min(c, anchorCol), Math.Abs(r - anchorRow) + 1, Math.Abs(c - anchorCol) + 1)
            Invalidate()
        End Sub

        Private Sub MoveSelection(dr As Integer, dc As Integer)
            Dim s = _current.Selection
            anchorRow = Math.Max(0, Math.Min(_current.RowCount - 1, s.Row + dr))
            anchorCol = Math.Max(0, Math.Min(_current.ColumnCount - 1, s.Col + dc))
            SelectTo(anchorRow, anchorCol)
            If anchorRow < topRow OrElse RowY(anchorRow + 1) > Height - BottomH Then vs.Value = Math.Min(vs.Maximum - vs.LargeChange + 1, Math.Max(0, anchorRow - If(dr > 0, 5, 0)))
            If anchorCol < leftCol OrElse ColX(anchorCol + 1) > Width - vs.Width Then hs.Value = Math.Min(hs.Maximum - hs.LargeChange + 1, Math.Max(0, anchorCol - If(dc > 0, 2, 0)))
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Dim k = keyData And Keys.KeyCode
            Return (k >= Keys.Left AndAlso k <= Keys.Down) OrElse MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If _current Is Nothing Then Return
            ' Only these keys are handled, so Ctrl+Z and Ctrl+Y do nothing here, unlike ReoGrid,
            ' which undoes and redoes edits with them.
            Select Case e.KeyCode
                Case Keys.Up : MoveSelection(-1, 0)
                Case Keys.Down, Keys.Enter : MoveSelection(1, 0)
                Case Keys.Left : MoveSelection(0, -1)
                Case Keys.Right : MoveSelection(0, 1)
                Case Keys.F2 : BeginEdit(Nothing)
                Case Keys.Delete : _current.ClearSelection()
                Case Keys.C : If e.Control Then _current.Copy()
                Case Keys.X : If e.Control Then _current.Cut()
                Case Keys.V : If e.Control AndAlso _current.CanPaste() Then _current.Paste()
            End Select
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If _current IsNot Nothing AndAlso Not Char.IsControl(e.KeyChar) Then BeginEdit(e.KeyChar) : e.Handled = True
        End Sub

        '---------------------------------------------------------------- cell editing
        Private Sub BeginEdit(text As String)
            editRow = _current.Selection.Row : editCol = _current.Selection.Col
            Dim cell As Cell = Nothing
            editor.Font = If(_current.CellMap.TryGetValue(Worksheet.Key(editRow, editCol), cell), CellFont(cell.Style), Font)
            editor.Bounds = CellRect(editRow, editCol)
            editor.Text = If(text, Convert.ToString(_current(editRow, editCol)))
            editor.Visible = True : editor.Focus()
            editor.SelectionStart = editor.TextLength
        End Sub

        Private Sub EndEdit(commit As Boolean)
            If Not editor.Visible Then Return
            editor.Visible = False
            If commit AndAlso _current IsNot Nothing Then _current(editRow, editCol) = editor.Text
        End Sub

        Private Sub Editor_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode <> Keys.Enter AndAlso e.KeyCode <> Keys.Escape Then Return
            e.SuppressKeyPress = True
            EndEdit(e.KeyCode = Keys.Enter)
            Focus()
            If e.KeyCode = Keys.Enter Then MoveSelection(1, 0)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each f In fonts.Values : f.Dispose() : Next
                fonts.Clear()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace

Namespace unvell.ReoGrid.Events

    Public Class WorksheetInsertedEventArgs
        Inherits EventArgs
        Public Property Worksheet As Worksheet
    End Class

End Namespace
