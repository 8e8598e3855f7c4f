''' <summary>
''' A control array of rectangle shapes as VB6 had them: the designer numbers the rectangles with
''' SetIndex.
''' </summary>
Public Class RectangleShapeArray
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize

    Private ReadOnly mItems As New Dictionary(Of Short, Microsoft.VisualBasic.PowerPacks.RectangleShape)

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        Container.Add(Me)
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    ''' <summary>
    ''' Gives the rectangle its number in the array.
    ''' </summary>
    Public Sub SetIndex(ByVal Shape As Microsoft.VisualBasic.PowerPacks.RectangleShape, ByVal Index As Short)
        mItems(Index) = Shape
    End Sub
End Class
