Partial Class frmFileOut
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.Panel
	Public WithEvents _Frame2_0 As System.Windows.Forms.GroupBox
	Public WithEvents _Label2_8 As System.Windows.Forms.Label
	Public WithEvents Frame2 As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
	Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents cbo範囲社員 As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents cbo範囲日付 As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents chk項目 As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Public WithEvents cmdDateSel1 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents optファイル種別 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents opt給与ソフト As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents opt集計 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents opt対象社員 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents opt対象日 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents opt複数社員 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents opt複数日付 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
#End Region 
End Class
