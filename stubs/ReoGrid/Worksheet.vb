' Stand-in for the worksheet side of unvell.ReoGrid (the spreadsheet control is not to be had here):
' Worksheet, its cells and their styles, data formats, merged ranges, column widths and row heights,
' RangePosition and the enumerations the catalog's reports set. Written from the catalog's calls.
Imports System.Globalization
Imports unvell.ReoGrid.DataFormat

Namespace unvell.ReoGrid

    Public Enum ReoGridHorAlign
        General
        Left
        Center
        Right
    End Enum

    Public Enum ReoGridVerAlign
        General
        Top
        Middle
        Bottom
    End Enum

    Public Enum TextWrapMode
        NoWrap
        WordBreak
    End Enum

    ''' <summary>
    ''' Only one setting is defined here, whereas ReoGrid's WorksheetSettings holds many values that
    ''' combine as bit flags.
    ''' </summary>
    Public Enum WorksheetSettings
        Edit_AllowAdjustRowHeight
    End Enum

    ''' <summary>A block of cells: first row, first column, number of rows and columns (-1: to the sheet's end).</summary>
    Public Structure RangePosition
        ''' <summary>
        ''' These four values can be read only inside this assembly, unlike ReoGrid, where Row, Col,
        ''' Rows and Cols are public properties.
        ''' </summary>
        Friend ReadOnly Row, Col, Rows, Cols As Integer

        Public Sub New(row As Integer, col As Integer, rows As Integer, cols As Integer)
            Me.Row = row : Me.Col = col : Me.Rows = rows : Me.Cols = cols
        End Sub

        Public Shared ReadOnly EntireRange As New RangePosition(0, 0, -1, -1)

        Public Shared Function FromCellPosition(row As Integer, col As Integer, rows As Integer, cols As Integer) As RangePosition
            Return New RangePosition(row, col, rows, cols)
        End Function

        Friend Function EndRow(sheet As Worksheet) As Integer
            Return If(Rows < 0, sheet.RowCount, Row + Rows) - 1
        End Function

        Friend Function EndCol(sheet As Worksheet) As Integer
            Return If(Cols < 0, sheet.ColumnCount, Col + Cols) - 1
        End Function

        Friend Function Contains(r As Integer, c As Integer) As Boolean
            Return r >= Row AndAlso c >= Col AndAlso (Rows < 0 OrElse r < Row + Rows) AndAlso (Cols < 0 OrElse c < Col + Cols)
        End Function
    End Structure

    Public Class CellStyle
        Public Property HAlign As ReoGridHorAlign
        Public Property VAlign As ReoGridVerAlign
        Public Property Bold As Boolean
        Public Property BackColor As Color = Color.Empty
        Public Property FontName As String
        Public Property FontSize As Single
        Public Property TextWrap As TextWrapMode
    End Class

    Public Class Cell
        Friend ReadOnly Sheet As Worksheet
        Friend ReadOnly Row, Col As Integer
        Friend Data As Object
        Friend Format As CellDataFormatFlag?     ' Nothing: the sheet's own format
        Friend FormatArgs As Object

        Public ReadOnly Property Style As New CellStyle()

        Friend Sub New(sheet As Worksheet, row As Integer, col As Integer)
            Me.Sheet = sheet : Me.Row = row : Me.Col = col
        End Sub

        Public Property DataFormat As CellDataFormatFlag
            Get
                Return If(Format, Sheet.DefaultFormat)
            End Get
            Set(value As CellDataFormatFlag)
                Format = value : FormatArgs = Nothing
            End Set
        End Property

        Friend ReadOnly Property Args As Object
            Get
                Return If(Format.HasValue, FormatArgs, Sheet.DefaultArgs)
            End Get
        End Property

        ''' <summary>The value as the data format reads it: Text keeps text; numbers and dates written as text are read as such.</summary>
        Friend ReadOnly Property TypedValue As Object
            Get
                Dim s = TryCast(Data, String), n As Double, d As Date
                Select Case DataFormat
                    Case CellDataFormatFlag.Text
                        Return If(Data Is Nothing, Nothing, CStr(Data))
                    Case CellDataFormatFlag.DateTime
                        If s IsNot Nothing AndAlso Date.TryParse(s, d) Then Return d
                    Case Else
                        If s IsNot Nothing AndAlso (Double.TryParse(s, NumberStyles.Float, CultureInfo.CurrentCulture, n) OrElse
                            Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, n)) Then Return n
                End Select
                Return Data
            End Get
        End Property

        Friend ReadOnly Property Decimals As Integer
            Get
                Dim a = TryCast(Args, NumberDataFormatter.NumberFormatArgs)
                Return If(a Is Nothing, 2, a.DecimalPlaces)
            End Get
        End Property

        Friend ReadOnly Property DisplayText As String
            Get
                Dim v = TypedValue
                If v Is Nothing Then Return ""
                Select Case DataFormat
                    Case CellDataFormatFlag.Number
                        If IsNumber(v) Then Return CDbl(v).ToString("F" & Decimals)
                    Case CellDataFormatFlag.Currency
                        If IsNumber(v) Then Return CDbl(v).ToString("C")
                    Case CellDataFormatFlag.DateTime
                        If TypeOf v Is Date Then Return CDate(v).ToShortDateString()
                End Select
                Return Convert.ToString(v)
            End Get
        End Property

        Friend Shared Function IsNumber(v As Object) As Boolean
            Dim t = Type.GetTypeCode(v.GetType())
            Return t >= TypeCode.SByte AndAlso t <= TypeCode.Decimal
        End Function
    End Class

    Public Class ColumnHeader
        Private ReadOnly sheet As Worksheet, index As Integer
        Friend Sub New(sheet As Worksheet, index As Integer)
            Me.sheet = sheet : Me.index = index
        End Sub
        Public Property Width As Integer
            Get
                Return sheet.ColWidths(index)
            End Get
            Set(value As Integer)
                sheet.SetColumnsWidth(index, 1, value)
            End Set
        End Property
    End Class

    Public Class RowHeader
        Private ReadOnly sheet As Worksheet, index As Integer
        Friend Sub New(sheet As Worksheet, index As Integer)
            Me.sheet = sheet : Me.index = index
        End Sub
        Public Property Height As Integer
            Get
                Return sheet.RowHeights(index)
            End Get
            Set(value As Integer)
                sheet.SetRowsHeight(index, 1, value)
            End Set
        End Property
    End Class

    Public Class ColumnHeaderCollection
        Private ReadOnly sheet As Worksheet
        Friend Sub New(sheet As Worksheet)
            Me.sheet = sheet
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As ColumnHeader
            Get
                Return New ColumnHeader(sheet, index)
            End Get
        End Property
    End Class

    Public Class RowHeaderCollection
        Private ReadOnly sheet As Worksheet
        Friend Sub New(sheet As Worksheet)
            Me.sheet = sheet
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As RowHeader
            Get
                Return New RowHeader(sheet, index)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend Const DefaultRows As Integer = 200, DefaultCols As Integer = 100, DefaultColWidth As Integer = 70, DefaultRowHeight As Integer = 20
        Friend Owner As ReoGridControl
        Private _name As String
        Friend ReadOnly CellMap As New Dictionary(Of Long, Cell)
        Friend ReadOnly Merges As New List(Of RangePosition)
        Friend ReadOnly ColWidths As New List(Of Integer), RowHeights As New List(Of Integer)
        Friend ReadOnly Settings As New HashSet(Of WorksheetSettings)
        Friend DefaultFormat As CellDataFormatFlag, DefaultArgs As Object
        Friend Selection As New RangePosition(0, 0, 1, 1)

        Public ReadOnly Property ColumnHeaders As ColumnHeaderCollection
        Public ReadOnly Property RowHeaders As RowHeaderCollection

        Friend Sub New(name As String)
            _name = name
            ColumnHeaders = New ColumnHeaderCollection(Me)
            RowHeaders = New RowHeaderCollection(Me)
            Reset()
        End Sub

        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = value : Changed()
            End Set
        End Property

        ''' <summary>
        ''' This property is read-only here, unlike ReoGrid, where RowCount can be set; in this stub
        ''' only Resize, AppendRows and the growth on writing a cell change it.
        ''' </summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return RowHeights.Count
            End Get
        End Property

        ''' <summary>
        ''' ColumnCount is internal to this assembly here, whereas ReoGrid exposes it publicly and
        ''' lets it be set.
        ''' </summary>
        Friend ReadOnly Property ColumnCount As Integer
            Get
                Return ColWidths.Count
            End Get
        End Property

        Friend Shared Function Key(row As Integer, col As Integer) As Long
            Return CLng(row) << 16 Or col
        End Function

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.SheetChanged(Me)
        End Sub

        Public ReadOnly Property Cells(row As Integer, col As Integer) As Cell
            Get
                Dim c As Cell = Nothing
                If Not CellMap.TryGetValue(Key(row, col), c) Then
                    Grow(row + 1, col + 1)
                    c = New Cell(Me, row, col)
                    CellMap.Add(Key(row, col), c)
                End If
                Changed()     ' a cell is fetched to be changed: its value, style or format
                Return c
            End Get
        End Property

        Default Public Property Item(row As Integer, col As Integer) As Object
            Get
                Dim c As Cell = Nothing
                Return If(CellMap.TryGetValue(Key(row, col), c), c.Data, Nothing)
            End Get
            Set(value As Object)
                Cells(row, col).Data = If(TypeOf value Is DBNull, Nothing, value)
            End Set
        End Property

        Public Sub Reset()
            CellMap.Clear() : Merges.Clear() : Settings.Clear()
            ColWidths.Clear() : RowHeights.Clear()
            DefaultFormat = CellDataFormatFlag.General : DefaultArgs = Nothing
            Selection = New RangePosition(0, 0, 1, 1)
            Resize(DefaultRows, DefaultCols)
        End Sub

        Public Sub Resize(rows As Integer, cols As Integer)
            For Each k In CellMap.Where(Function(p) p.Value.Row >= rows OrElse p.Value.Col >= cols).Select(Function(p) p.Key).ToList()
                CellMap.Remove(k)
            Next
            Merges.RemoveAll(Function(m) m.Row + m.Rows > rows OrElse m.Col + m.Cols > cols)
            SetCount(RowHeights, rows, DefaultRowHeight)
            SetCount(ColWidths, cols, DefaultColWidth)
            Changed()
        End Sub

        Private Shared Sub SetCount(list As List(Of Integer), n As Integer, size As Integer)
            If list.Count > n Then list.RemoveRange(n, list.Count - n)
            While list.Count < n
                list.Add(size)
            End While
        End Sub

        Friend Sub Grow(rows As Integer, cols As Integer)
            If rows > RowCount OrElse cols > ColumnCount Then Resize(Math.Max(rows, RowCount), Math.Max(cols, ColumnCount))
        End Sub

        Public Sub AppendRows(count As Integer)
            Resize(RowCount + count, ColumnCount)
        End Sub

        Public Sub SetColumnsWidth(col As Integer, count As Integer, width As Integer)
            Grow(0, col + count)
            For i = col To col + count - 1
                ColWidths(i) = width
            Next
            Changed()
        End Sub

        Public Sub SetRowsHeight(row As Integer, count As Integer, height As Integer)
            Grow(row + count, 0)
            For i = row To row + count - 1
                RowHeights(i) = height
            Next
            Changed()
        End Sub

        Public Sub MergeRange(range As RangePosition)
            Dim m As New RangePosition(range.Row, range.Col, range.EndRow(Me) - range.Row + 1, range.EndCol(Me) - range.Col + 1)
            Grow(m.Row + m.Rows, m.Col + m.Cols)
            Merges.RemoveAll(Function(o) o.Row < m.Row + m.Rows AndAlso m.Row < o.Row + o.Rows AndAlso o.Col < m.Col + m.Cols AndAlso m.Col < o.Col + o.Cols)
            Merges.Add(m)
            Changed()
        End Sub

        ''' <summary>The merged range that covers (row, col); Nothing if none.</summary>
        Friend Function MergeOf(row As Integer, col As Integer) As RangePosition?
            For Each m In Merges
                If m.Contains(row, col) Then Return m
            Next
            Return Nothing
        End Function

        Public Sub SetRangeDataFormat(range As RangePosition, format As CellDataFormatFlag, Optional args As Object = Nothing)
            If range.Rows < 0 AndAlso range.Cols < 0 Then
                DefaultFormat = format : DefaultArgs = args
                For Each c In CellMap.Values
                    c.Format = Nothing
                Next
            Else
                For r = range.Row To range.EndRow(Me)
                    For c = range.Col To range.EndCol(Me)
                        With Cells(r, c)
                            .Format = format : .FormatArgs = args
                        End With
                    Next
                Next
            End If
            Changed()
        End Sub

        Public Sub SetSettings(setting As WorksheetSettings, value As Boolean)
            If value Then Settings.Add(setting) Else Settings.Remove(setting)
        End Sub

        Public Function CanCut() As Boolean
            Return CanCopy()
        End Function

        Public Function CanCopy() As Boolean
            Return Selection.Rows > 0 AndAlso Selection.Cols > 0
        End Function

        Public Function CanPaste() As Boolean
            Return Clipboard.ContainsText()
        End Function

        ''' <summary>Puts the selected cells' shown text on the clipboard, tab between columns, a line per row.</summary>
        Public Sub Copy()
            Dim sb As New System.Text.StringBuilder()
            For r = Selection.Row To Selection.EndRow(Me)
                For c = Selection.Col To Selection.EndCol(Me)
                    Dim cell As Cell = Nothing
                    If c > Selection.Col Then sb.Append(vbTab)
                    If CellMap.TryGetValue(Key(r, c), cell) Then sb.Append(cell.DisplayText)
                Next
                sb.Append(vbCrLf)
            Next
            Clipboard.SetText(sb.ToString())
        End Sub

        Public Sub Cut()
            Copy()
            ClearSelection()
        End Sub

        Friend Sub ClearSelection()
            For r = Selection.Row To Selection.EndRow(Me)
                For c = Selection.Col To Selection.EndCol(Me)
                    If CellMap.ContainsKey(Key(r, c)) Then CellMap(Key(r, c)).Data = Nothing
                Next
            Next
            Changed()
        End Sub

        ''' <summary>Writes the clipboard's text table from the selection's first cell on.</summary>
        Public Sub Paste()
            Dim lines = Clipboard.GetText().Replace(vbCrLf, vbLf).TrimEnd(ControlChars.Lf).Split(ControlChars.Lf)
            For i = 0 To lines.Length - 1
                Dim parts = lines(i).Split(ControlChars.Tab)
                For j = 0 To parts.Length - 1
                    Item(Selection.Row + i, Selection.Col + j) = parts(j)
                Next
            Next
        End Sub
    End Class

End Namespace

Namespace unvell.ReoGrid.DataFormat

    ''' <summary>
    ''' This enumeration has no Percent value, unlike ReoGrid's CellDataFormatFlag.
    ''' </summary>
    Public Enum CellDataFormatFlag
        General
        Number
        DateTime
        Currency
        Text
    End Enum

    Public Class NumberDataFormatter
        Public Class NumberFormatArgs
            Public Property DecimalPlaces As Short = 2
        End Class
    End Class

End Namespace
