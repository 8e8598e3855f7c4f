' Stand-in for the Visual Basic Power Packs ShapeContainer (Microsoft.VisualBasic.PowerPacks): the control
' that fills its parent and draws the shapes of its Shapes collection.
Imports System.Collections.ObjectModel

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' A control filling its parent that paints its shapes, the first in Shapes on top.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control
        Private ReadOnly mShapes As ShapeCollection

        Public Sub New()
            mShapes = New ShapeCollection(Me)
            Dock = DockStyle.Fill
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return mShapes
            End Get
        End Property

        ''' <summary>The form's automatic scaling scales the shapes with the controls.</summary>
        Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each s As Shape In mShapes
                s.Scale(factor)
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For i As Integer = mShapes.Count - 1 To 0 Step -1
                If mShapes(i).Visible Then mShapes(i).Draw(e.Graphics)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' The shapes of one container: adding a shape makes the container its Parent, removing it
    ''' clears that; either repaints the container.
    ''' </summary>
    Public Class ShapeCollection
        Inherits Collection(Of Shape)
        Private ReadOnly mOwner As ShapeContainer

        Friend Sub New(owner As ShapeContainer)
            mOwner = owner
        End Sub

        Public Sub AddRange(shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Shape)
            MyBase.InsertItem(index, item)
            item.Parent = mOwner
            mOwner.Invalidate()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Parent = Nothing
            MyBase.RemoveItem(index)
            mOwner.Invalidate()
        End Sub
    End Class

End Namespace
