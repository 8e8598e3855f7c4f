Partial Class frmListEdit
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード" 
    Public WithEvents _Line1_12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_0 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Label2_4 As System.Windows.Forms.Label
    Public WithEvents _Label2_3 As System.Windows.Forms.Label
    Public WithEvents _Label2_2 As System.Windows.Forms.Label
    Public WithEvents _Label2_1 As System.Windows.Forms.Label
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents _Label2_6 As System.Windows.Forms.Label
    Public WithEvents _Line1_1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Label2_10 As System.Windows.Forms.Label
    Public WithEvents _Label2_11 As System.Windows.Forms.Label
    Public WithEvents _Label2_14 As System.Windows.Forms.Label
    Public WithEvents _Label2_15 As System.Windows.Forms.Label
    Public WithEvents _Label2_16 As System.Windows.Forms.Label
    Public WithEvents _Label2_7 As System.Windows.Forms.Label
    Public WithEvents _Label2_8 As System.Windows.Forms.Label
    Public WithEvents _Line1_11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents lbl日替 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents Shape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Line1 As LineShapeArray
    Public WithEvents LineH As LineShapeArray
    Public WithEvents LineV As LineShapeArray
    Public WithEvents lbl休日 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl合計 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl残業 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl氏名 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl社員番号 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl就業 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl深夜 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl早出 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl遅早 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl法定外 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents txt退1 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents txt退2 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents txt入1 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents txt入2 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
#End Region 
End Class
