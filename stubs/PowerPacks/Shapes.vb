' Stand-in for the line and oval shapes of Microsoft.VisualBasic.PowerPacks, which no package
' registry serves. Only the members that the program's designers and code use are here: a
' container control that paints its shapes, and the line and oval shapes themselves.
Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    Public MustInherit Class Shape
        Friend Container As ShapeContainer
        Private _visible As Boolean = True
        Private _borderColor As Color = SystemColors.WindowText

        Public Property Name As String

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(ByVal value As Color)
                _borderColor = value
                Changed()
            End Set
        End Property

        Protected Sub Changed()
            If Container IsNot Nothing Then Container.Invalidate()
        End Sub

        Friend MustOverride Sub Paint(ByVal g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape
        Private _x1, _y1, _x2, _y2 As Integer

        Public Property X1 As Integer
            Get
                Return _x1
            End Get
            Set(ByVal value As Integer)
                _x1 = value
                Changed()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return _y1
            End Get
            Set(ByVal value As Integer)
                _y1 = value
                Changed()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return _x2
            End Get
            Set(ByVal value As Integer)
                _x2 = value
                Changed()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return _y2
            End Get
            Set(ByVal value As Integer)
                _y2 = value
                Changed()
            End Set
        End Property

        Friend Overrides Sub Paint(ByVal g As Graphics)
            Using p As New Pen(BorderColor)
                g.DrawLine(p, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    Public Class OvalShape
        Inherits Shape
        Private _bounds As New Rectangle(0, 0, 75, 23)
        Private _backColor As Color = SystemColors.Control
        Private _backStyle As BackStyle = BackStyle.Transparent

        Public Property Location As Point
            Get
                Return _bounds.Location
            End Get
            Set(ByVal value As Point)
                _bounds.Location = value
                Changed()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return _bounds.Size
            End Get
            Set(ByVal value As Size)
                _bounds.Size = value
                Changed()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(ByVal value As Color)
                _backColor = value
                Changed()
            End Set
        End Property

        Public Property BackStyle As BackStyle
            Get
                Return _backStyle
            End Get
            Set(ByVal value As BackStyle)
                _backStyle = value
                Changed()
            End Set
        End Property

        Friend Overrides Sub Paint(ByVal g As Graphics)
            If BackStyle = BackStyle.Opaque Then
                Using b As New SolidBrush(BackColor)
                    g.FillEllipse(b, _bounds)
                End Using
            End If
            Using p As New Pen(BorderColor)
                g.DrawEllipse(p, _bounds)
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)
        Private ReadOnly _owner As ShapeContainer

        Friend Sub New(ByVal owner As ShapeContainer)
            _owner = owner
        End Sub

        Public Sub AddRange(ByVal shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
            item.Container = _owner
            MyBase.InsertItem(index, item)
            _owner.Invalidate()
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits UserControl
        Private ReadOnly _shapes As ShapeCollection

        Public Sub New()
            _shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            BackColor = Color.Transparent
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return _shapes
            End Get
        End Property

        ''' <summary>
        ''' Only painting is imitated here. The real ShapeContainer also passes mouse input to the
        ''' shape under the pointer, so its shapes raise Click and similar events, which these stub
        ''' shapes lack. Every outline here is drawn with a one-pixel solid pen, where the real
        ''' shapes honour BorderWidth and BorderStyle.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' The designers list shapes front first, so they are painted from the last one back.
            For i As Integer = _shapes.Count - 1 To 0 Step -1
                If _shapes(i).Visible Then _shapes(i).Paint(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
