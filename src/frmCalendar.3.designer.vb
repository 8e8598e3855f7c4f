Partial Class frmCalendar
    Inherits System.Windows.Forms.Form

    Public WithEvents optKyuuka As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Shape1 As RectangleShapeArray
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
End Class
