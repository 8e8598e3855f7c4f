''' <summary>
''' A control array of line shapes as VB6 had them: the designer numbers the lines with SetIndex,
''' and Load/Unload add and remove numbered copies of line 0 at run time.
''' </summary>
Public Class LineShapeArray
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize

    Private ReadOnly mItems As New Dictionary(Of Short, Microsoft.VisualBasic.PowerPacks.LineShape)

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        Container.Add(Me)
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    ''' <summary>
    ''' Gives the line its number in the array.
    ''' </summary>
    Public Sub SetIndex(ByVal Shape As Microsoft.VisualBasic.PowerPacks.LineShape, ByVal Index As Short)
        mItems(Index) = Shape
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Short) As Microsoft.VisualBasic.PowerPacks.LineShape
        Get
            Return mItems(Index)
        End Get
    End Property

    ''' <summary>
    ''' Makes line Index as a copy of line 0 (ends, colour, enabled) in the same container; as in
    ''' VB6 the new line starts hidden.
    ''' </summary>
    Public Sub Load(ByVal Index As Short)
        Dim First As Microsoft.VisualBasic.PowerPacks.LineShape = mItems(0)
        Dim NewLine As New Microsoft.VisualBasic.PowerPacks.LineShape
        NewLine.Name = First.Name
        NewLine.BorderColor = First.BorderColor
        NewLine.Enabled = First.Enabled
        NewLine.Visible = False
        NewLine.X1 = First.X1
        NewLine.Y1 = First.Y1
        NewLine.X2 = First.X2
        NewLine.Y2 = First.Y2
        mItems.Add(Index, NewLine)
        First.Parent.Shapes.Add(NewLine)
    End Sub

    ''' <summary>
    ''' Takes line Index out of its container and out of the array.
    ''' </summary>
    Public Sub Unload(ByVal Index As Short)
        Dim Line As Microsoft.VisualBasic.PowerPacks.LineShape = mItems(Index)
        Line.Parent.Shapes.Remove(Line)
        mItems.Remove(Index)
    End Sub
End Class
