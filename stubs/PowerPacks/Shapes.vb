' Stand-in for Microsoft.VisualBasic.PowerPacks (ShapeContainer, Shape, LineShape): the PowerPacks
' library is not to be had here. Only the members the catalog's designers set; the container paints
' its line shapes on itself.
Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Inherits System.ComponentModel.Component

        Private _borderColor As Color = SystemColors.ControlText
        Private _borderStyle As Drawing2D.DashStyle = Drawing2D.DashStyle.Solid
        Private _borderWidth As Integer = 1

        Public Property Name As String
        ''' <summary>
        ''' The cursor is stored but never applied, so the pointer does not change over the line,
        ''' unlike PowerPacks, where a shape shows its Cursor.
        ''' </summary>
        Public Property Cursor As Cursor = Cursors.Default
        Friend Parent As ShapeContainer

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value
                Repaint()
            End Set
        End Property

        Public Property BorderStyle As Drawing2D.DashStyle
            Get
                Return _borderStyle
            End Get
            Set(value As Drawing2D.DashStyle)
                _borderStyle = value
                Repaint()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return _borderWidth
            End Get
            Set(value As Integer)
                _borderWidth = value
                Repaint()
            End Set
        End Property

        Protected Sub Repaint()
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Sub

        Friend MustOverride Sub Draw(g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape

        Private _x1, _y1, _x2, _y2 As Integer

        Public Property X1 As Integer
            Get
                Return _x1
            End Get
            Set(value As Integer)
                _x1 = value
                Repaint()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return _y1
            End Get
            Set(value As Integer)
                _y1 = value
                Repaint()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return _x2
            End Get
            Set(value As Integer)
                _x2 = value
                Repaint()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return _y2
            End Get
            Set(value As Integer)
                _y2 = value
                Repaint()
            End Set
        End Property

        Friend Overrides Sub Draw(g As Graphics)
            Using pen As New Pen(BorderColor, BorderWidth)
                pen.DashStyle = BorderStyle
                g.DrawLine(pen, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)

        Private ReadOnly _owner As ShapeContainer

        Friend Sub New(owner As ShapeContainer)
            _owner = owner
        End Sub

        Public Sub AddRange(shapes As Shape())
            For Each s In shapes
                Add(s)
            Next
        End Sub

        ''' <summary>
        ''' Only insertion sets Parent and repaints; removing a shape neither clears its Parent nor
        ''' repaints the container, unlike PowerPacks, where a removed shape disappears at once.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As Shape)
            item.Parent = _owner
            MyBase.InsertItem(index, item)
            _owner.Invalidate()
        End Sub
    End Class

    ' Covers its parent, lets the mouse through and draws the shapes it holds.
    Public Class ShapeContainer
        Inherits UserControl

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = Color.Transparent
            Dock = DockStyle.Fill
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If Parent IsNot Nothing Then SendToBack()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s In Shapes
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
