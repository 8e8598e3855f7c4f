' Stand-in for the Visual Basic Power Packs shapes (Microsoft.VisualBasic.PowerPacks): Shape, LineShape,
' RectangleShape and FillStyle, drawn by the ShapeContainer they belong to.
Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' How a rectangle's inside is painted: Solid fills it with FillColor, Transparent leaves it open.
    ''' </summary>
    Public Enum FillStyle
        Solid = 0
        Transparent = 1
    End Enum

    ''' <summary>
    ''' The common part of the shapes: the container that draws them, their name, border colour,
    ''' visibility and enabled state. Every change repaints the container.
    ''' </summary>
    Public MustInherit Class Shape
        Private mParent As ShapeContainer
        Private mBorderColor As Color = SystemColors.WindowText
        Private mVisible As Boolean = True
        Private mEnabled As Boolean = True

        Public Property Name As String

        ''' <summary>
        ''' The container whose Shapes collection holds this shape; set by that collection.
        ''' </summary>
        Public Property Parent As ShapeContainer
            Get
                Return mParent
            End Get
            Friend Set(value As ShapeContainer)
                mParent = value
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return mBorderColor
            End Get
            Set(value As Color)
                mBorderColor = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' Kept for the callers; a shape takes no input here, so it changes nothing drawn.
        ''' </summary>
        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
            End Set
        End Property

        Protected Sub Changed()
            If mParent IsNot Nothing Then mParent.Invalidate()
        End Sub

        Friend MustOverride Sub Draw(g As Graphics)

        Friend MustOverride Sub Scale(factor As SizeF)
    End Class

    ''' <summary>
    ''' A line from (X1, Y1) to (X2, Y2) in the container's pixels, one pixel wide in BorderColor.
    ''' </summary>
    Public Class LineShape
        Inherits Shape
        Private mX1, mY1, mX2, mY2 As Integer

        Public Property X1 As Integer
            Get
                Return mX1
            End Get
            Set(value As Integer)
                mX1 = value
                Changed()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return mY1
            End Get
            Set(value As Integer)
                mY1 = value
                Changed()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return mX2
            End Get
            Set(value As Integer)
                mX2 = value
                Changed()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return mY2
            End Get
            Set(value As Integer)
                mY2 = value
                Changed()
            End Set
        End Property

        Friend Overrides Sub Draw(g As Graphics)
            Using pen As New Pen(BorderColor)
                g.DrawLine(pen, mX1, mY1, mX2, mY2)
            End Using
        End Sub

        Friend Overrides Sub Scale(factor As SizeF)
            mX1 = CInt(mX1 * factor.Width)
            mX2 = CInt(mX2 * factor.Width)
            mY1 = CInt(mY1 * factor.Height)
            mY2 = CInt(mY2 * factor.Height)
            Changed()
        End Sub
    End Class

    ''' <summary>
    ''' A rectangle at Location with Size: filled with FillColor when FillStyle is Solid, then
    ''' bordered in BorderColor. BackColor is kept but, as the back style stays transparent, not
    ''' painted.
    ''' </summary>
    Public Class RectangleShape
        Inherits Shape
        Private mLocation As Point
        Private mSize As Size
        Private mFillColor As Color = Color.Black
        Private mFillStyle As FillStyle = FillStyle.Transparent

        Public Property BackColor As Color

        Public Property Location As Point
            Get
                Return mLocation
            End Get
            Set(value As Point)
                mLocation = value
                Changed()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return mSize
            End Get
            Set(value As Size)
                mSize = value
                Changed()
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return mFillColor
            End Get
            Set(value As Color)
                mFillColor = value
                Changed()
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return mFillStyle
            End Get
            Set(value As FillStyle)
                mFillStyle = value
                Changed()
            End Set
        End Property

        Friend Overrides Sub Draw(g As Graphics)
            If mFillStyle = FillStyle.Solid Then
                Using brush As New SolidBrush(mFillColor)
                    g.FillRectangle(brush, mLocation.X, mLocation.Y, mSize.Width, mSize.Height)
                End Using
            End If
            Using pen As New Pen(BorderColor)
                g.DrawRectangle(pen, mLocation.X, mLocation.Y, mSize.Width - 1, mSize.Height - 1)
            End Using
        End Sub

        Friend Overrides Sub Scale(factor As SizeF)
            mLocation = New Point(CInt(mLocation.X * factor.Width), CInt(mLocation.Y * factor.Height))
            mSize = New Size(CInt(mSize.Width * factor.Width), CInt(mSize.Height * factor.Height))
            Changed()
        End Sub
    End Class

End Namespace
