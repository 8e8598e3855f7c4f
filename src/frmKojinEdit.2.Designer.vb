Partial Class frmKojinEdit
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
Me._LineV_14 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineV_13 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineV_12 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineV_11 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineV_10 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineV_9 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineV_8 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineV_7 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineV_6 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineV_5 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineV_4 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineV_3 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineV_2 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineV_1 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineV_0 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineH_0 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._LineH_1 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
Me._Line1_4 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._Line1_5 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._Line1_6 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._Line1_7 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._Line1_8 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._Line1_9 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._Line1_10 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._Line1_11 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._Line1_1 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._Line1_0 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._Line1_2 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me._Line1_3 = New Microsoft.VisualBasic.PowerPacks.LineShape
Me.Shape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
Me.picWindow = New System.Windows.Forms.Panel
Me.picSheet = New System.Windows.Forms.Panel
Me._txt入1_0 = New System.Windows.Forms.TextBox
Me._txt退2_0 = New System.Windows.Forms.TextBox
Me._txt退1_0 = New System.Windows.Forms.TextBox
Me._txt入2_0 = New System.Windows.Forms.TextBox
Me._lbl日付_0 = New System.Windows.Forms.Label
Me._lbl就業_0 = New System.Windows.Forms.Label
Me._lbl遅早_0 = New System.Windows.Forms.Label
Me._lbl早出_0 = New System.Windows.Forms.Label
Me._lbl深夜_0 = New System.Windows.Forms.Label
Me._lbl残業_0 = New System.Windows.Forms.Label
Me._lbl休日_0 = New System.Windows.Forms.Label
Me._lbl法定外_0 = New System.Windows.Forms.Label
Me._lbl合計_0 = New System.Windows.Forms.Label
Me._lbl曜日_0 = New System.Windows.Forms.Label
Me.cbo社員番号 = New System.Windows.Forms.ComboBox
Me.cmdAfter = New System.Windows.Forms.Button
Me.cmdReCalc = New System.Windows.Forms.Button
Me.cmdBefore = New System.Windows.Forms.Button
Me.lbl就業_回数 = New System.Windows.Forms.Label
Me.lbl遅早_回数 = New System.Windows.Forms.Label
Me.lbl残業_回数 = New System.Windows.Forms.Label
Me.lbl早出_回数 = New System.Windows.Forms.Label
Me.lbl深夜_回数 = New System.Windows.Forms.Label
Me.lbl休日_回数 = New System.Windows.Forms.Label
Me.lbl法定外_回数 = New System.Windows.Forms.Label
Me.lbl勤務_回数 = New System.Windows.Forms.Label
Me.lbl日替 = New System.Windows.Forms.Label
Me._Label1_2 = New System.Windows.Forms.Label
Me.lbl勤務_合計 = New System.Windows.Forms.Label
Me.lbl法定外_合計 = New System.Windows.Forms.Label
Me.lbl休日_合計 = New System.Windows.Forms.Label
Me.lbl深夜_合計 = New System.Windows.Forms.Label
Me.lbl早出_合計 = New System.Windows.Forms.Label
Me.lbl残業_合計 = New System.Windows.Forms.Label
Me.lbl遅早_合計 = New System.Windows.Forms.Label
Me.lbl就業_合計 = New System.Windows.Forms.Label
Me._Label1_3 = New System.Windows.Forms.Label
Me._Label2_12 = New System.Windows.Forms.Label
Me._Label2_5 = New System.Windows.Forms.Label
Me._Label2_7 = New System.Windows.Forms.Label
Me._Label2_8 = New System.Windows.Forms.Label
Me._Label2_9 = New System.Windows.Forms.Label
Me._Label2_10 = New System.Windows.Forms.Label
Me._Label2_11 = New System.Windows.Forms.Label
Me._Label2_6 = New System.Windows.Forms.Label
Me._Label1_0 = New System.Windows.Forms.Label
Me._Label1_1 = New System.Windows.Forms.Label
Me._Label2_0 = New System.Windows.Forms.Label
Me._Label2_1 = New System.Windows.Forms.Label
Me._Label2_2 = New System.Windows.Forms.Label
Me._Label2_3 = New System.Windows.Forms.Label
Me._Label2_4 = New System.Windows.Forms.Label
Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.Line1 = New excite100.LineShapeArray(Me.components)
Me.LineH = New excite100.LineShapeArray(Me.components)
Me.LineV = New excite100.LineShapeArray(Me.components)
Me.lbl休日 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.lbl合計 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.lbl残業 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.lbl就業 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.lbl深夜 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.lbl早出 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.lbl遅早 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.lbl日付 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.lbl法定外 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.lbl曜日 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.txt退1 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
Me.txt退2 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
Me.txt入1 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
Me.txt入2 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
Me.picWindow.SuspendLayout()
Me.picSheet.SuspendLayout()
CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Line1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.LineH, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.LineV, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.lbl休日, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.lbl合計, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.lbl残業, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.lbl就業, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.lbl深夜, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.lbl早出, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.lbl遅早, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.lbl日付, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.lbl法定外, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.lbl曜日, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txt退1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txt退2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txt入1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txt入2, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'ShapeContainer2
'
Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
Me.ShapeContainer2.Name = "ShapeContainer2"
Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me._LineV_14, Me._LineV_13, Me._LineV_12, Me._LineV_11, Me._LineV_10, Me._LineV_9, Me._LineV_8, Me._LineV_7, Me._LineV_6, Me._LineV_5, Me._LineV_4, Me._LineV_3, Me._LineV_2, Me._LineV_1, Me._LineV_0, Me._LineH_0, Me._LineH_1})
Me.ShapeContainer2.Size = New System.Drawing.Size(668, 600)
Me.ShapeContainer2.TabIndex = 54
Me.ShapeContainer2.TabStop = False
'
'_LineV_14
'
Me._LineV_14.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineV_14.Enabled = False
Me.LineV.SetIndex(Me._LineV_14, CType(14, Short))
Me._LineV_14.Name = "_LineV_14"
Me._LineV_14.X1 = 667
Me._LineV_14.X2 = 667
Me._LineV_14.Y1 = 0
Me._LineV_14.Y2 = 577
'
'_LineV_13
'
Me._LineV_13.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineV_13.Enabled = False
Me.LineV.SetIndex(Me._LineV_13, CType(13, Short))
Me._LineV_13.Name = "_LineV_13"
Me._LineV_13.X1 = 620
Me._LineV_13.X2 = 620
Me._LineV_13.Y1 = 0
Me._LineV_13.Y2 = 576
'
'_LineV_12
'
Me._LineV_12.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineV_12.Enabled = False
Me.LineV.SetIndex(Me._LineV_12, CType(12, Short))
Me._LineV_12.Name = "_LineV_12"
Me._LineV_12.X1 = 574
Me._LineV_12.X2 = 574
Me._LineV_12.Y1 = 0
Me._LineV_12.Y2 = 576
'
'_LineV_11
'
Me._LineV_11.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineV_11.Enabled = False
Me.LineV.SetIndex(Me._LineV_11, CType(11, Short))
Me._LineV_11.Name = "_LineV_11"
Me._LineV_11.X1 = 528
Me._LineV_11.X2 = 528
Me._LineV_11.Y1 = 0
Me._LineV_11.Y2 = 576
'
'_LineV_10
'
Me._LineV_10.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineV_10.Enabled = False
Me.LineV.SetIndex(Me._LineV_10, CType(10, Short))
Me._LineV_10.Name = "_LineV_10"
Me._LineV_10.X1 = 482
Me._LineV_10.X2 = 482
Me._LineV_10.Y1 = 0
Me._LineV_10.Y2 = 576
'
'_LineV_9
'
Me._LineV_9.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineV_9.Enabled = False
Me.LineV.SetIndex(Me._LineV_9, CType(9, Short))
Me._LineV_9.Name = "_LineV_9"
Me._LineV_9.X1 = 436
Me._LineV_9.X2 = 436
Me._LineV_9.Y1 = 0
Me._LineV_9.Y2 = 576
'
'_LineV_8
'
Me._LineV_8.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineV_8.Enabled = False
Me.LineV.SetIndex(Me._LineV_8, CType(8, Short))
Me._LineV_8.Name = "_LineV_8"
Me._LineV_8.X1 = 390
Me._LineV_8.X2 = 390
Me._LineV_8.Y1 = 0
Me._LineV_8.Y2 = 576
'
'_LineV_7
'
Me._LineV_7.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineV_7.Enabled = False
Me.LineV.SetIndex(Me._LineV_7, CType(7, Short))
Me._LineV_7.Name = "_LineV_7"
Me._LineV_7.X1 = 344
Me._LineV_7.X2 = 344
Me._LineV_7.Y1 = 0
Me._LineV_7.Y2 = 576
'
'_LineV_6
'
Me._LineV_6.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineV_6.Enabled = False
Me.LineV.SetIndex(Me._LineV_6, CType(6, Short))
Me._LineV_6.Name = "_LineV_6"
Me._LineV_6.X1 = 298
Me._LineV_6.X2 = 298
Me._LineV_6.Y1 = 0
Me._LineV_6.Y2 = 576
'
'_LineV_5
'
Me._LineV_5.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineV_5.Enabled = False
Me.LineV.SetIndex(Me._LineV_5, CType(5, Short))
Me._LineV_5.Name = "_LineV_5"
Me._LineV_5.X1 = 258
Me._LineV_5.X2 = 258
Me._LineV_5.Y1 = 0
Me._LineV_5.Y2 = 576
'
'_LineV_4
'
Me._LineV_4.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineV_4.Enabled = False
Me.LineV.SetIndex(Me._LineV_4, CType(4, Short))
Me._LineV_4.Name = "_LineV_4"
Me._LineV_4.X1 = 218
Me._LineV_4.X2 = 218
Me._LineV_4.Y1 = 0
Me._LineV_4.Y2 = 576
'
'_LineV_3
'
Me._LineV_3.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineV_3.Enabled = False
Me.LineV.SetIndex(Me._LineV_3, CType(3, Short))
Me._LineV_3.Name = "_LineV_3"
Me._LineV_3.X1 = 178
Me._LineV_3.X2 = 178
Me._LineV_3.Y1 = 0
Me._LineV_3.Y2 = 576
'
'_LineV_2
'
Me._LineV_2.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineV_2.Enabled = False
Me.LineV.SetIndex(Me._LineV_2, CType(2, Short))
Me._LineV_2.Name = "_LineV_2"
Me._LineV_2.X1 = 138
Me._LineV_2.X2 = 138
Me._LineV_2.Y1 = 0
Me._LineV_2.Y2 = 576
'
'_LineV_1
'
Me._LineV_1.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineV_1.Enabled = False
Me.LineV.SetIndex(Me._LineV_1, CType(1, Short))
Me._LineV_1.Name = "_LineV_1"
Me._LineV_1.X1 = 113
Me._LineV_1.X2 = 113
Me._LineV_1.Y1 = 0
Me._LineV_1.Y2 = 576
'
'_LineV_0
'
Me._LineV_0.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineV_0.Enabled = False
Me.LineV.SetIndex(Me._LineV_0, CType(0, Short))
Me._LineV_0.Name = "_LineV_0"
Me._LineV_0.X1 = 0
Me._LineV_0.X2 = 0
Me._LineV_0.Y1 = 0
Me._LineV_0.Y2 = 576
'
'_LineH_0
'
Me._LineH_0.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineH_0.Enabled = False
Me.LineH.SetIndex(Me._LineH_0, CType(0, Short))
Me._LineH_0.Name = "_LineH_0"
Me._LineH_0.X1 = 0
Me._LineH_0.X2 = 667
Me._LineH_0.Y1 = 0
Me._LineH_0.Y2 = 0
'
'_LineH_1
'
Me._LineH_1.BorderColor = System.Drawing.SystemColors.WindowText
Me._LineH_1.Enabled = False
Me.LineH.SetIndex(Me._LineH_1, CType(1, Short))
Me._LineH_1.Name = "_LineH_1"
Me._LineH_1.X1 = 0
Me._LineH_1.X2 = 667
Me._LineH_1.Y1 = 18
Me._LineH_1.Y2 = 18
'
'ShapeContainer1
'
Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
Me.ShapeContainer1.Name = "ShapeContainer1"
Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me._Line1_4, Me._Line1_5, Me._Line1_6, Me._Line1_7, Me._Line1_8, Me._Line1_9, Me._Line1_10, Me._Line1_11, Me._Line1_1, Me._Line1_0, Me._Line1_2, Me._Line1_3, Me.Shape1})
Me.ShapeContainer1.Size = New System.Drawing.Size(811, 533)
Me.ShapeContainer1.TabIndex = 39
Me.ShapeContainer1.TabStop = False
'
'_Line1_4
'
Me._Line1_4.BorderColor = System.Drawing.SystemColors.WindowText
Me.Line1.SetIndex(Me._Line1_4, CType(4, Short))
Me._Line1_4.Name = "_Line1_4"
Me._Line1_4.X1 = 370
Me._Line1_4.X2 = 370
Me._Line1_4.Y1 = 68
Me._Line1_4.Y2 = 84
'
'_Line1_5
'
Me._Line1_5.BorderColor = System.Drawing.SystemColors.WindowText
Me.Line1.SetIndex(Me._Line1_5, CType(5, Short))
Me._Line1_5.Name = "_Line1_5"
Me._Line1_5.X1 = 416
Me._Line1_5.X2 = 416
Me._Line1_5.Y1 = 68
Me._Line1_5.Y2 = 84
'
'_Line1_6
'
Me._Line1_6.BorderColor = System.Drawing.SystemColors.WindowText
Me.Line1.SetIndex(Me._Line1_6, CType(6, Short))
Me._Line1_6.Name = "_Line1_6"
Me._Line1_6.X1 = 462
Me._Line1_6.X2 = 462
Me._Line1_6.Y1 = 68
Me._Line1_6.Y2 = 84
'
'_Line1_7
'
Me._Line1_7.BorderColor = System.Drawing.SystemColors.WindowText
Me.Line1.SetIndex(Me._Line1_7, CType(7, Short))
Me._Line1_7.Name = "_Line1_7"
Me._Line1_7.X1 = 508
Me._Line1_7.X2 = 508
Me._Line1_7.Y1 = 68
Me._Line1_7.Y2 = 84
'
'_Line1_8
'
Me._Line1_8.BorderColor = System.Drawing.SystemColors.WindowText
Me.Line1.SetIndex(Me._Line1_8, CType(8, Short))
Me._Line1_8.Name = "_Line1_8"
Me._Line1_8.X1 = 554
Me._Line1_8.X2 = 554
Me._Line1_8.Y1 = 68
Me._Line1_8.Y2 = 84
'
'_Line1_9
'
Me._Line1_9.BorderColor = System.Drawing.SystemColors.WindowText
Me.Line1.SetIndex(Me._Line1_9, CType(9, Short))
Me._Line1_9.Name = "_Line1_9"
Me._Line1_9.X1 = 600
Me._Line1_9.X2 = 600
Me._Line1_9.Y1 = 68
Me._Line1_9.Y2 = 84
'
'_Line1_10
'
Me._Line1_10.BorderColor = System.Drawing.SystemColors.WindowText
Me.Line1.SetIndex(Me._Line1_10, CType(10, Short))
Me._Line1_10.Name = "_Line1_10"
Me._Line1_10.X1 = 646
Me._Line1_10.X2 = 646
Me._Line1_10.Y1 = 68
Me._Line1_10.Y2 = 84
'
'_Line1_11
'
Me._Line1_11.BorderColor = System.Drawing.SystemColors.WindowText
Me.Line1.SetIndex(Me._Line1_11, CType(11, Short))
Me._Line1_11.Name = "_Line1_11"
Me._Line1_11.X1 = 692
Me._Line1_11.X2 = 692
Me._Line1_11.Y1 = 68
Me._Line1_11.Y2 = 84
'
'_Line1_1
'
Me._Line1_1.BorderColor = System.Drawing.SystemColors.WindowText
Me.Line1.SetIndex(Me._Line1_1, CType(1, Short))
Me._Line1_1.Name = "_Line1_1"
Me._Line1_1.X1 = 250
Me._Line1_1.X2 = 250
Me._Line1_1.Y1 = 68
Me._Line1_1.Y2 = 84
'
'_Line1_0
'
Me._Line1_0.BorderColor = System.Drawing.SystemColors.WindowText
Me.Line1.SetIndex(Me._Line1_0, CType(0, Short))
Me._Line1_0.Name = "_Line1_0"
Me._Line1_0.X1 = 210
Me._Line1_0.X2 = 210
Me._Line1_0.Y1 = 68
Me._Line1_0.Y2 = 84
'
'_Line1_2
'
Me._Line1_2.BorderColor = System.Drawing.SystemColors.WindowText
Me.Line1.SetIndex(Me._Line1_2, CType(2, Short))
Me._Line1_2.Name = "_Line1_2"
Me._Line1_2.X1 = 290
Me._Line1_2.X2 = 290
Me._Line1_2.Y1 = 68
Me._Line1_2.Y2 = 84
'
'_Line1_3
'
Me._Line1_3.BorderColor = System.Drawing.SystemColors.WindowText
Me.Line1.SetIndex(Me._Line1_3, CType(3, Short))
Me._Line1_3.Name = "_Line1_3"
Me._Line1_3.X1 = 330
Me._Line1_3.X2 = 330
Me._Line1_3.Y1 = 68
Me._Line1_3.Y2 = 84
'
'Shape1
'
Me.Shape1.BackColor = System.Drawing.SystemColors.Window
Me.Shape1.BorderColor = System.Drawing.SystemColors.WindowText
Me.Shape1.Enabled = False
Me.Shape1.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me.Shape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
Me.Shape1.Location = New System.Drawing.Point(72, 68)
Me.Shape1.Name = "Shape1"
Me.Shape1.Size = New System.Drawing.Size(667, 17)
'
'picWindow
'
Me.picWindow.BackColor = System.Drawing.SystemColors.Window
Me.picWindow.Controls.Add(Me.picSheet)
Me.picWindow.Cursor = System.Windows.Forms.Cursors.Default
Me.picWindow.ForeColor = System.Drawing.SystemColors.WindowText
Me.picWindow.Location = New System.Drawing.Point(72, 84)
Me.picWindow.Name = "picWindow"
Me.picWindow.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.picWindow.Size = New System.Drawing.Size(668, 289)
Me.picWindow.TabIndex = 38
'
'picSheet
'
Me.picSheet.BackColor = System.Drawing.SystemColors.Window
Me.picSheet.Controls.Add(Me._txt入1_0)
Me.picSheet.Controls.Add(Me._txt退2_0)
Me.picSheet.Controls.Add(Me._txt退1_0)
Me.picSheet.Controls.Add(Me._txt入2_0)
Me.picSheet.Controls.Add(Me._lbl日付_0)
Me.picSheet.Controls.Add(Me._lbl就業_0)
Me.picSheet.Controls.Add(Me._lbl遅早_0)
Me.picSheet.Controls.Add(Me._lbl早出_0)
Me.picSheet.Controls.Add(Me._lbl深夜_0)
Me.picSheet.Controls.Add(Me._lbl残業_0)
Me.picSheet.Controls.Add(Me._lbl休日_0)
Me.picSheet.Controls.Add(Me._lbl法定外_0)
Me.picSheet.Controls.Add(Me._lbl合計_0)
Me.picSheet.Controls.Add(Me._lbl曜日_0)
Me.picSheet.Controls.Add(Me.ShapeContainer2)
Me.picSheet.Cursor = System.Windows.Forms.Cursors.Default
Me.picSheet.ForeColor = System.Drawing.SystemColors.WindowText
Me.picSheet.Location = New System.Drawing.Point(0, 0)
Me.picSheet.Name = "picSheet"
Me.picSheet.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.picSheet.Size = New System.Drawing.Size(668, 600)
Me.picSheet.TabIndex = 39
'
'_txt入1_0
'
Me._txt入1_0.AcceptsReturn = True
Me._txt入1_0.BackColor = System.Drawing.SystemColors.Window
Me._txt入1_0.BorderStyle = System.Windows.Forms.BorderStyle.None
Me._txt入1_0.Cursor = System.Windows.Forms.Cursors.IBeam
Me._txt入1_0.Enabled = False
Me._txt入1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._txt入1_0.ForeColor = System.Drawing.SystemColors.WindowText
Me._txt入1_0.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.txt入1.SetIndex(Me._txt入1_0, CType(0, Short))
Me._txt入1_0.Location = New System.Drawing.Point(141, 3)
Me._txt入1_0.MaxLength = 0
Me._txt入1_0.Multiline = True
Me._txt入1_0.Name = "_txt入1_0"
Me._txt入1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._txt入1_0.Size = New System.Drawing.Size(36, 13)
Me._txt入1_0.TabIndex = 53
'
'_txt退2_0
'
Me._txt退2_0.AcceptsReturn = True
Me._txt退2_0.BackColor = System.Drawing.SystemColors.Window
Me._txt退2_0.BorderStyle = System.Windows.Forms.BorderStyle.None
Me._txt退2_0.Cursor = System.Windows.Forms.Cursors.IBeam
Me._txt退2_0.Enabled = False
Me._txt退2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._txt退2_0.ForeColor = System.Drawing.SystemColors.WindowText
Me._txt退2_0.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.txt退2.SetIndex(Me._txt退2_0, CType(0, Short))
Me._txt退2_0.Location = New System.Drawing.Point(261, 3)
Me._txt退2_0.MaxLength = 0
Me._txt退2_0.Multiline = True
Me._txt退2_0.Name = "_txt退2_0"
Me._txt退2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._txt退2_0.Size = New System.Drawing.Size(36, 13)
Me._txt退2_0.TabIndex = 42
'
'_txt退1_0
'
Me._txt退1_0.AcceptsReturn = True
Me._txt退1_0.BackColor = System.Drawing.SystemColors.Window
Me._txt退1_0.BorderStyle = System.Windows.Forms.BorderStyle.None
Me._txt退1_0.Cursor = System.Windows.Forms.Cursors.IBeam
Me._txt退1_0.Enabled = False
Me._txt退1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._txt退1_0.ForeColor = System.Drawing.SystemColors.WindowText
Me._txt退1_0.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.txt退1.SetIndex(Me._txt退1_0, CType(0, Short))
Me._txt退1_0.Location = New System.Drawing.Point(181, 3)
Me._txt退1_0.MaxLength = 0
Me._txt退1_0.Multiline = True
Me._txt退1_0.Name = "_txt退1_0"
Me._txt退1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._txt退1_0.Size = New System.Drawing.Size(36, 13)
Me._txt退1_0.TabIndex = 41
'
'_txt入2_0
'
Me._txt入2_0.AcceptsReturn = True
Me._txt入2_0.BackColor = System.Drawing.SystemColors.Window
Me._txt入2_0.BorderStyle = System.Windows.Forms.BorderStyle.None
Me._txt入2_0.Cursor = System.Windows.Forms.Cursors.IBeam
Me._txt入2_0.Enabled = False
Me._txt入2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._txt入2_0.ForeColor = System.Drawing.SystemColors.WindowText
Me._txt入2_0.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.txt入2.SetIndex(Me._txt入2_0, CType(0, Short))
Me._txt入2_0.Location = New System.Drawing.Point(221, 3)
Me._txt入2_0.MaxLength = 0
Me._txt入2_0.Multiline = True
Me._txt入2_0.Name = "_txt入2_0"
Me._txt入2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._txt入2_0.Size = New System.Drawing.Size(36, 13)
Me._txt入2_0.TabIndex = 40
'
'_lbl日付_0
'
Me._lbl日付_0.BackColor = System.Drawing.Color.Transparent
Me._lbl日付_0.Cursor = System.Windows.Forms.Cursors.Default
Me._lbl日付_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._lbl日付_0.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl日付.SetIndex(Me._lbl日付_0, CType(0, Short))
Me._lbl日付_0.Location = New System.Drawing.Point(1, 3)
Me._lbl日付_0.Name = "_lbl日付_0"
Me._lbl日付_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lbl日付_0.Size = New System.Drawing.Size(112, 13)
Me._lbl日付_0.TabIndex = 52
'
'_lbl就業_0
'
Me._lbl就業_0.BackColor = System.Drawing.Color.Transparent
Me._lbl就業_0.Cursor = System.Windows.Forms.Cursors.Default
Me._lbl就業_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._lbl就業_0.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl就業.SetIndex(Me._lbl就業_0, CType(0, Short))
Me._lbl就業_0.Location = New System.Drawing.Point(299, 3)
Me._lbl就業_0.Name = "_lbl就業_0"
Me._lbl就業_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lbl就業_0.Size = New System.Drawing.Size(44, 13)
Me._lbl就業_0.TabIndex = 51
Me._lbl就業_0.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'_lbl遅早_0
'
Me._lbl遅早_0.BackColor = System.Drawing.Color.Transparent
Me._lbl遅早_0.Cursor = System.Windows.Forms.Cursors.Default
Me._lbl遅早_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._lbl遅早_0.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl遅早.SetIndex(Me._lbl遅早_0, CType(0, Short))
Me._lbl遅早_0.Location = New System.Drawing.Point(345, 3)
Me._lbl遅早_0.Name = "_lbl遅早_0"
Me._lbl遅早_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lbl遅早_0.Size = New System.Drawing.Size(45, 13)
Me._lbl遅早_0.TabIndex = 50
Me._lbl遅早_0.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'_lbl早出_0
'
Me._lbl早出_0.BackColor = System.Drawing.Color.Transparent
Me._lbl早出_0.Cursor = System.Windows.Forms.Cursors.Default
Me._lbl早出_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._lbl早出_0.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl早出.SetIndex(Me._lbl早出_0, CType(0, Short))
Me._lbl早出_0.Location = New System.Drawing.Point(437, 3)
Me._lbl早出_0.Name = "_lbl早出_0"
Me._lbl早出_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lbl早出_0.Size = New System.Drawing.Size(45, 13)
Me._lbl早出_0.TabIndex = 49
Me._lbl早出_0.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'_lbl深夜_0
'
Me._lbl深夜_0.BackColor = System.Drawing.Color.Transparent
Me._lbl深夜_0.Cursor = System.Windows.Forms.Cursors.Default
Me._lbl深夜_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._lbl深夜_0.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl深夜.SetIndex(Me._lbl深夜_0, CType(0, Short))
Me._lbl深夜_0.Location = New System.Drawing.Point(483, 3)
Me._lbl深夜_0.Name = "_lbl深夜_0"
Me._lbl深夜_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lbl深夜_0.Size = New System.Drawing.Size(45, 13)
Me._lbl深夜_0.TabIndex = 48
Me._lbl深夜_0.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'_lbl残業_0
'
Me._lbl残業_0.BackColor = System.Drawing.Color.Transparent
Me._lbl残業_0.Cursor = System.Windows.Forms.Cursors.Default
Me._lbl残業_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._lbl残業_0.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl残業.SetIndex(Me._lbl残業_0, CType(0, Short))
Me._lbl残業_0.Location = New System.Drawing.Point(391, 3)
Me._lbl残業_0.Name = "_lbl残業_0"
Me._lbl残業_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lbl残業_0.Size = New System.Drawing.Size(45, 13)
Me._lbl残業_0.TabIndex = 47
Me._lbl残業_0.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'_lbl休日_0
'
Me._lbl休日_0.BackColor = System.Drawing.Color.Transparent
Me._lbl休日_0.Cursor = System.Windows.Forms.Cursors.Default
Me._lbl休日_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._lbl休日_0.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl休日.SetIndex(Me._lbl休日_0, CType(0, Short))
Me._lbl休日_0.Location = New System.Drawing.Point(529, 3)
Me._lbl休日_0.Name = "_lbl休日_0"
Me._lbl休日_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lbl休日_0.Size = New System.Drawing.Size(45, 13)
Me._lbl休日_0.TabIndex = 46
Me._lbl休日_0.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'_lbl法定外_0
'
Me._lbl法定外_0.BackColor = System.Drawing.Color.Transparent
Me._lbl法定外_0.Cursor = System.Windows.Forms.Cursors.Default
Me._lbl法定外_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._lbl法定外_0.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl法定外.SetIndex(Me._lbl法定外_0, CType(0, Short))
Me._lbl法定外_0.Location = New System.Drawing.Point(575, 3)
Me._lbl法定外_0.Name = "_lbl法定外_0"
Me._lbl法定外_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lbl法定外_0.Size = New System.Drawing.Size(45, 13)
Me._lbl法定外_0.TabIndex = 45
Me._lbl法定外_0.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'_lbl合計_0
'
Me._lbl合計_0.BackColor = System.Drawing.Color.Transparent
Me._lbl合計_0.Cursor = System.Windows.Forms.Cursors.Default
Me._lbl合計_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._lbl合計_0.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl合計.SetIndex(Me._lbl合計_0, CType(0, Short))
Me._lbl合計_0.Location = New System.Drawing.Point(621, 3)
Me._lbl合計_0.Name = "_lbl合計_0"
Me._lbl合計_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lbl合計_0.Size = New System.Drawing.Size(45, 13)
Me._lbl合計_0.TabIndex = 44
Me._lbl合計_0.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'_lbl曜日_0
'
Me._lbl曜日_0.BackColor = System.Drawing.Color.White
Me._lbl曜日_0.Cursor = System.Windows.Forms.Cursors.Default
Me._lbl曜日_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._lbl曜日_0.ForeColor = System.Drawing.Color.Black
Me.lbl曜日.SetIndex(Me._lbl曜日_0, CType(0, Short))
Me._lbl曜日_0.Location = New System.Drawing.Point(114, 1)
Me._lbl曜日_0.Name = "_lbl曜日_0"
Me._lbl曜日_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lbl曜日_0.Size = New System.Drawing.Size(24, 17)
Me._lbl曜日_0.TabIndex = 43
Me._lbl曜日_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
'
'cbo社員番号
'
Me.cbo社員番号.BackColor = System.Drawing.SystemColors.Window
Me.cbo社員番号.Cursor = System.Windows.Forms.Cursors.Default
Me.cbo社員番号.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cbo社員番号.ForeColor = System.Drawing.SystemColors.WindowText
Me.cbo社員番号.Location = New System.Drawing.Point(224, 36)
Me.cbo社員番号.Name = "cbo社員番号"
Me.cbo社員番号.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cbo社員番号.Size = New System.Drawing.Size(194, 20)
Me.cbo社員番号.TabIndex = 3
'
'cmdAfter
'
Me.cmdAfter.BackColor = System.Drawing.SystemColors.Control
Me.cmdAfter.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdAfter.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdAfter.Location = New System.Drawing.Point(512, 34)
Me.cmdAfter.Name = "cmdAfter"
Me.cmdAfter.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdAfter.Size = New System.Drawing.Size(41, 25)
Me.cmdAfter.TabIndex = 1
Me.cmdAfter.Text = "後半"
Me.cmdAfter.UseVisualStyleBackColor = False
'
'cmdReCalc
'
Me.cmdReCalc.BackColor = System.Drawing.SystemColors.Control
Me.cmdReCalc.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdReCalc.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdReCalc.Location = New System.Drawing.Point(584, 34)
Me.cmdReCalc.Name = "cmdReCalc"
Me.cmdReCalc.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdReCalc.Size = New System.Drawing.Size(57, 25)
Me.cmdReCalc.TabIndex = 2
Me.cmdReCalc.TabStop = False
Me.cmdReCalc.Text = "再計算"
Me.cmdReCalc.UseVisualStyleBackColor = False
'
'cmdBefore
'
Me.cmdBefore.BackColor = System.Drawing.SystemColors.Control
Me.cmdBefore.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdBefore.Enabled = False
Me.cmdBefore.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdBefore.Location = New System.Drawing.Point(456, 34)
Me.cmdBefore.Name = "cmdBefore"
Me.cmdBefore.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdBefore.Size = New System.Drawing.Size(41, 25)
Me.cmdBefore.TabIndex = 0
Me.cmdBefore.Text = "前半"
Me.cmdBefore.UseVisualStyleBackColor = False
'
'lbl就業_回数
'
Me.lbl就業_回数.BackColor = System.Drawing.SystemColors.Window
Me.lbl就業_回数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl就業_回数.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl就業_回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
Me.lbl就業_回数.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl就業_回数.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl就業_回数.Location = New System.Drawing.Point(371, 381)
Me.lbl就業_回数.Name = "lbl就業_回数"
Me.lbl就業_回数.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl就業_回数.Size = New System.Drawing.Size(47, 17)
Me.lbl就業_回数.TabIndex = 37
Me.lbl就業_回数.Text = " "
Me.lbl就業_回数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lbl遅早_回数
'
Me.lbl遅早_回数.BackColor = System.Drawing.SystemColors.Window
Me.lbl遅早_回数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl遅早_回数.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl遅早_回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
Me.lbl遅早_回数.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl遅早_回数.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl遅早_回数.Location = New System.Drawing.Point(417, 381)
Me.lbl遅早_回数.Name = "lbl遅早_回数"
Me.lbl遅早_回数.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl遅早_回数.Size = New System.Drawing.Size(47, 17)
Me.lbl遅早_回数.TabIndex = 36
Me.lbl遅早_回数.Text = " "
Me.lbl遅早_回数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lbl残業_回数
'
Me.lbl残業_回数.BackColor = System.Drawing.SystemColors.Window
Me.lbl残業_回数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl残業_回数.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl残業_回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
Me.lbl残業_回数.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl残業_回数.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl残業_回数.Location = New System.Drawing.Point(463, 381)
Me.lbl残業_回数.Name = "lbl残業_回数"
Me.lbl残業_回数.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl残業_回数.Size = New System.Drawing.Size(47, 17)
Me.lbl残業_回数.TabIndex = 35
Me.lbl残業_回数.Text = " "
Me.lbl残業_回数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lbl早出_回数
'
Me.lbl早出_回数.BackColor = System.Drawing.SystemColors.Window
Me.lbl早出_回数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl早出_回数.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl早出_回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
Me.lbl早出_回数.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl早出_回数.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl早出_回数.Location = New System.Drawing.Point(509, 381)
Me.lbl早出_回数.Name = "lbl早出_回数"
Me.lbl早出_回数.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl早出_回数.Size = New System.Drawing.Size(47, 17)
Me.lbl早出_回数.TabIndex = 34
Me.lbl早出_回数.Text = " "
Me.lbl早出_回数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lbl深夜_回数
'
Me.lbl深夜_回数.BackColor = System.Drawing.SystemColors.Window
Me.lbl深夜_回数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl深夜_回数.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl深夜_回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
Me.lbl深夜_回数.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl深夜_回数.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl深夜_回数.Location = New System.Drawing.Point(555, 381)
Me.lbl深夜_回数.Name = "lbl深夜_回数"
Me.lbl深夜_回数.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl深夜_回数.Size = New System.Drawing.Size(47, 17)
Me.lbl深夜_回数.TabIndex = 33
Me.lbl深夜_回数.Text = " "
Me.lbl深夜_回数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lbl休日_回数
'
Me.lbl休日_回数.BackColor = System.Drawing.SystemColors.Window
Me.lbl休日_回数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl休日_回数.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl休日_回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
Me.lbl休日_回数.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl休日_回数.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl休日_回数.Location = New System.Drawing.Point(601, 381)
Me.lbl休日_回数.Name = "lbl休日_回数"
Me.lbl休日_回数.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl休日_回数.Size = New System.Drawing.Size(47, 17)
Me.lbl休日_回数.TabIndex = 32
Me.lbl休日_回数.Text = " "
Me.lbl休日_回数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lbl法定外_回数
'
Me.lbl法定外_回数.BackColor = System.Drawing.SystemColors.Window
Me.lbl法定外_回数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl法定外_回数.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl法定外_回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
Me.lbl法定外_回数.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl法定外_回数.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl法定外_回数.Location = New System.Drawing.Point(647, 381)
Me.lbl法定外_回数.Name = "lbl法定外_回数"
Me.lbl法定外_回数.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl法定外_回数.Size = New System.Drawing.Size(47, 17)
Me.lbl法定外_回数.TabIndex = 31
Me.lbl法定外_回数.Text = " "
Me.lbl法定外_回数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lbl勤務_回数
'
Me.lbl勤務_回数.BackColor = System.Drawing.SystemColors.Window
Me.lbl勤務_回数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl勤務_回数.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl勤務_回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
Me.lbl勤務_回数.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl勤務_回数.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl勤務_回数.Location = New System.Drawing.Point(693, 381)
Me.lbl勤務_回数.Name = "lbl勤務_回数"
Me.lbl勤務_回数.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl勤務_回数.Size = New System.Drawing.Size(47, 17)
Me.lbl勤務_回数.TabIndex = 30
Me.lbl勤務_回数.Text = " "
Me.lbl勤務_回数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lbl日替
'
Me.lbl日替.AutoSize = True
Me.lbl日替.BackColor = System.Drawing.SystemColors.Control
Me.lbl日替.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl日替.Font = New System.Drawing.Font("メイリオ", 9.0!)
Me.lbl日替.ForeColor = System.Drawing.SystemColors.ControlText
Me.lbl日替.Location = New System.Drawing.Point(725, 25)
Me.lbl日替.Name = "lbl日替"
Me.lbl日替.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl日替.Size = New System.Drawing.Size(41, 18)
Me.lbl日替.TabIndex = 29
Me.lbl日替.Text = "03:00"
'
'_Label1_2
'
Me._Label1_2.AutoSize = True
Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
Me._Label1_2.Font = New System.Drawing.Font("メイリオ", 9.0!)
Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
Me._Label1_2.Location = New System.Drawing.Point(660, 25)
Me._Label1_2.Name = "_Label1_2"
Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label1_2.Size = New System.Drawing.Size(68, 18)
Me._Label1_2.TabIndex = 28
Me._Label1_2.Text = "日替時刻："
'
'lbl勤務_合計
'
Me.lbl勤務_合計.BackColor = System.Drawing.SystemColors.Window
Me.lbl勤務_合計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl勤務_合計.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl勤務_合計.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.lbl勤務_合計.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl勤務_合計.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl勤務_合計.Location = New System.Drawing.Point(693, 397)
Me.lbl勤務_合計.Name = "lbl勤務_合計"
Me.lbl勤務_合計.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl勤務_合計.Size = New System.Drawing.Size(47, 17)
Me.lbl勤務_合計.TabIndex = 27
Me.lbl勤務_合計.Text = " "
Me.lbl勤務_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lbl法定外_合計
'
Me.lbl法定外_合計.BackColor = System.Drawing.SystemColors.Window
Me.lbl法定外_合計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl法定外_合計.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl法定外_合計.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.lbl法定外_合計.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl法定外_合計.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl法定外_合計.Location = New System.Drawing.Point(647, 397)
Me.lbl法定外_合計.Name = "lbl法定外_合計"
Me.lbl法定外_合計.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl法定外_合計.Size = New System.Drawing.Size(47, 17)
Me.lbl法定外_合計.TabIndex = 26
Me.lbl法定外_合計.Text = " "
Me.lbl法定外_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lbl休日_合計
'
Me.lbl休日_合計.BackColor = System.Drawing.SystemColors.Window
Me.lbl休日_合計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl休日_合計.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl休日_合計.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.lbl休日_合計.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl休日_合計.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl休日_合計.Location = New System.Drawing.Point(601, 397)
Me.lbl休日_合計.Name = "lbl休日_合計"
Me.lbl休日_合計.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl休日_合計.Size = New System.Drawing.Size(47, 17)
Me.lbl休日_合計.TabIndex = 25
Me.lbl休日_合計.Text = " "
Me.lbl休日_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lbl深夜_合計
'
Me.lbl深夜_合計.BackColor = System.Drawing.SystemColors.Window
Me.lbl深夜_合計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl深夜_合計.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl深夜_合計.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.lbl深夜_合計.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl深夜_合計.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl深夜_合計.Location = New System.Drawing.Point(555, 397)
Me.lbl深夜_合計.Name = "lbl深夜_合計"
Me.lbl深夜_合計.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl深夜_合計.Size = New System.Drawing.Size(47, 17)
Me.lbl深夜_合計.TabIndex = 24
Me.lbl深夜_合計.Text = " "
Me.lbl深夜_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lbl早出_合計
'
Me.lbl早出_合計.BackColor = System.Drawing.SystemColors.Window
Me.lbl早出_合計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl早出_合計.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl早出_合計.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.lbl早出_合計.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl早出_合計.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl早出_合計.Location = New System.Drawing.Point(509, 397)
Me.lbl早出_合計.Name = "lbl早出_合計"
Me.lbl早出_合計.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl早出_合計.Size = New System.Drawing.Size(47, 17)
Me.lbl早出_合計.TabIndex = 23
Me.lbl早出_合計.Text = " "
Me.lbl早出_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lbl残業_合計
'
Me.lbl残業_合計.BackColor = System.Drawing.SystemColors.Window
Me.lbl残業_合計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl残業_合計.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl残業_合計.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.lbl残業_合計.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl残業_合計.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl残業_合計.Location = New System.Drawing.Point(463, 397)
Me.lbl残業_合計.Name = "lbl残業_合計"
Me.lbl残業_合計.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl残業_合計.Size = New System.Drawing.Size(47, 17)
Me.lbl残業_合計.TabIndex = 22
Me.lbl残業_合計.Text = " "
Me.lbl残業_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lbl遅早_合計
'
Me.lbl遅早_合計.BackColor = System.Drawing.SystemColors.Window
Me.lbl遅早_合計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl遅早_合計.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl遅早_合計.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.lbl遅早_合計.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl遅早_合計.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl遅早_合計.Location = New System.Drawing.Point(417, 397)
Me.lbl遅早_合計.Name = "lbl遅早_合計"
Me.lbl遅早_合計.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl遅早_合計.Size = New System.Drawing.Size(47, 17)
Me.lbl遅早_合計.TabIndex = 21
Me.lbl遅早_合計.Text = " "
Me.lbl遅早_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'lbl就業_合計
'
Me.lbl就業_合計.BackColor = System.Drawing.SystemColors.Window
Me.lbl就業_合計.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lbl就業_合計.Cursor = System.Windows.Forms.Cursors.Default
Me.lbl就業_合計.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.lbl就業_合計.ForeColor = System.Drawing.SystemColors.WindowText
Me.lbl就業_合計.ImageAlign = System.Drawing.ContentAlignment.TopRight
Me.lbl就業_合計.Location = New System.Drawing.Point(371, 397)
Me.lbl就業_合計.Name = "lbl就業_合計"
Me.lbl就業_合計.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lbl就業_合計.Size = New System.Drawing.Size(47, 17)
Me.lbl就業_合計.TabIndex = 20
Me.lbl就業_合計.Text = " "
Me.lbl就業_合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'_Label1_3
'
Me._Label1_3.BackColor = System.Drawing.SystemColors.Window
Me._Label1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
Me._Label1_3.ForeColor = System.Drawing.SystemColors.WindowText
Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
Me._Label1_3.Location = New System.Drawing.Point(72, 397)
Me._Label1_3.Name = "_Label1_3"
Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label1_3.Size = New System.Drawing.Size(105, 17)
Me._Label1_3.TabIndex = 19
Me._Label1_3.Text = "合計"
Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label2_12
'
Me._Label2_12.AutoSize = True
Me._Label2_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me._Label2_12.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.SetIndex(Me._Label2_12, CType(12, Short))
Me._Label2_12.Location = New System.Drawing.Point(693, 71)
Me._Label2_12.Name = "_Label2_12"
Me._Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_12.Size = New System.Drawing.Size(29, 12)
Me._Label2_12.TabIndex = 18
Me._Label2_12.Text = "合計"
Me._Label2_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label2_5
'
Me._Label2_5.AutoSize = True
Me._Label2_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me._Label2_5.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.SetIndex(Me._Label2_5, CType(5, Short))
Me._Label2_5.Location = New System.Drawing.Point(371, 71)
Me._Label2_5.Name = "_Label2_5"
Me._Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_5.Size = New System.Drawing.Size(29, 12)
Me._Label2_5.TabIndex = 17
Me._Label2_5.Text = "就業"
Me._Label2_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label2_7
'
Me._Label2_7.AutoSize = True
Me._Label2_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me._Label2_7.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.SetIndex(Me._Label2_7, CType(7, Short))
Me._Label2_7.Location = New System.Drawing.Point(463, 71)
Me._Label2_7.Name = "_Label2_7"
Me._Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_7.Size = New System.Drawing.Size(29, 12)
Me._Label2_7.TabIndex = 16
Me._Label2_7.Text = "残業"
Me._Label2_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label2_8
'
Me._Label2_8.AutoSize = True
Me._Label2_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.SetIndex(Me._Label2_8, CType(8, Short))
Me._Label2_8.Location = New System.Drawing.Point(509, 71)
Me._Label2_8.Name = "_Label2_8"
Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_8.Size = New System.Drawing.Size(29, 12)
Me._Label2_8.TabIndex = 15
Me._Label2_8.Text = "早出"
Me._Label2_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label2_9
'
Me._Label2_9.AutoSize = True
Me._Label2_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me._Label2_9.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.SetIndex(Me._Label2_9, CType(9, Short))
Me._Label2_9.Location = New System.Drawing.Point(555, 71)
Me._Label2_9.Name = "_Label2_9"
Me._Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_9.Size = New System.Drawing.Size(29, 12)
Me._Label2_9.TabIndex = 14
Me._Label2_9.Text = "深夜"
Me._Label2_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label2_10
'
Me._Label2_10.AutoSize = True
Me._Label2_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me._Label2_10.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.SetIndex(Me._Label2_10, CType(10, Short))
Me._Label2_10.Location = New System.Drawing.Point(601, 71)
Me._Label2_10.Name = "_Label2_10"
Me._Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_10.Size = New System.Drawing.Size(29, 12)
Me._Label2_10.TabIndex = 13
Me._Label2_10.Text = "休日"
Me._Label2_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label2_11
'
Me._Label2_11.AutoSize = True
Me._Label2_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me._Label2_11.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.SetIndex(Me._Label2_11, CType(11, Short))
Me._Label2_11.Location = New System.Drawing.Point(647, 71)
Me._Label2_11.Name = "_Label2_11"
Me._Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_11.Size = New System.Drawing.Size(41, 12)
Me._Label2_11.TabIndex = 12
Me._Label2_11.Text = "法定外"
Me._Label2_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label2_6
'
Me._Label2_6.AutoSize = True
Me._Label2_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me._Label2_6.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.SetIndex(Me._Label2_6, CType(6, Short))
Me._Label2_6.Location = New System.Drawing.Point(417, 71)
Me._Label2_6.Name = "_Label2_6"
Me._Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_6.Size = New System.Drawing.Size(29, 12)
Me._Label2_6.TabIndex = 11
Me._Label2_6.Text = "遅早"
Me._Label2_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label1_0
'
Me._Label1_0.AutoSize = True
Me._Label1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
Me._Label1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
Me._Label1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._Label1_0.ForeColor = System.Drawing.Color.White
Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
Me._Label1_0.Location = New System.Drawing.Point(16, 16)
Me._Label1_0.Name = "_Label1_0"
Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label1_0.Size = New System.Drawing.Size(128, 26)
Me._Label1_0.TabIndex = 10
Me._Label1_0.Text = " 個人修正 "
'
'_Label1_1
'
Me._Label1_1.AutoSize = True
Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
Me._Label1_1.Location = New System.Drawing.Point(168, 40)
Me._Label1_1.Name = "_Label1_1"
Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label1_1.Size = New System.Drawing.Size(53, 12)
Me._Label1_1.TabIndex = 9
Me._Label1_1.Text = "社員番号"
'
'_Label2_0
'
Me._Label2_0.AutoSize = True
Me._Label2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
Me._Label2_0.Location = New System.Drawing.Point(73, 71)
Me._Label2_0.Name = "_Label2_0"
Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_0.Size = New System.Drawing.Size(37, 12)
Me._Label2_0.TabIndex = 8
Me._Label2_0.Text = "日　付"
Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label2_1
'
Me._Label2_1.AutoSize = True
Me._Label2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
Me._Label2_1.Location = New System.Drawing.Point(211, 71)
Me._Label2_1.Name = "_Label2_1"
Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_1.Size = New System.Drawing.Size(25, 12)
Me._Label2_1.TabIndex = 7
Me._Label2_1.Text = "入１"
Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label2_2
'
Me._Label2_2.AutoSize = True
Me._Label2_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.SetIndex(Me._Label2_2, CType(2, Short))
Me._Label2_2.Location = New System.Drawing.Point(251, 71)
Me._Label2_2.Name = "_Label2_2"
Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_2.Size = New System.Drawing.Size(25, 12)
Me._Label2_2.TabIndex = 6
Me._Label2_2.Text = "退１"
Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label2_3
'
Me._Label2_3.AutoSize = True
Me._Label2_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.SetIndex(Me._Label2_3, CType(3, Short))
Me._Label2_3.Location = New System.Drawing.Point(291, 71)
Me._Label2_3.Name = "_Label2_3"
Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_3.Size = New System.Drawing.Size(25, 12)
Me._Label2_3.TabIndex = 5
Me._Label2_3.Text = "入２"
Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label2_4
'
Me._Label2_4.AutoSize = True
Me._Label2_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.SetIndex(Me._Label2_4, CType(4, Short))
Me._Label2_4.Location = New System.Drawing.Point(331, 71)
Me._Label2_4.Name = "_Label2_4"
Me._Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_4.Size = New System.Drawing.Size(25, 12)
Me._Label2_4.TabIndex = 4
Me._Label2_4.Text = "退２"
Me._Label2_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'frmKojinEdit
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.SystemColors.Control
Me.ClientSize = New System.Drawing.Size(811, 533)
Me.Controls.Add(Me.picWindow)
Me.Controls.Add(Me.cbo社員番号)
Me.Controls.Add(Me.cmdAfter)
Me.Controls.Add(Me.cmdReCalc)
Me.Controls.Add(Me.cmdBefore)
Me.Controls.Add(Me.lbl就業_回数)
Me.Controls.Add(Me.lbl遅早_回数)
Me.Controls.Add(Me.lbl残業_回数)
Me.Controls.Add(Me.lbl早出_回数)
Me.Controls.Add(Me.lbl深夜_回数)
Me.Controls.Add(Me.lbl休日_回数)
Me.Controls.Add(Me.lbl法定外_回数)
Me.Controls.Add(Me.lbl勤務_回数)
Me.Controls.Add(Me.lbl日替)
Me.Controls.Add(Me._Label1_2)
Me.Controls.Add(Me.lbl勤務_合計)
Me.Controls.Add(Me.lbl法定外_合計)
Me.Controls.Add(Me.lbl休日_合計)
Me.Controls.Add(Me.lbl深夜_合計)
Me.Controls.Add(Me.lbl早出_合計)
Me.Controls.Add(Me.lbl残業_合計)
Me.Controls.Add(Me.lbl遅早_合計)
Me.Controls.Add(Me.lbl就業_合計)
Me.Controls.Add(Me._Label1_3)
Me.Controls.Add(Me._Label2_12)
Me.Controls.Add(Me._Label2_5)
Me.Controls.Add(Me._Label2_7)
Me.Controls.Add(Me._Label2_8)
Me.Controls.Add(Me._Label2_9)
Me.Controls.Add(Me._Label2_10)
Me.Controls.Add(Me._Label2_11)
Me.Controls.Add(Me._Label2_6)
Me.Controls.Add(Me._Label1_0)
Me.Controls.Add(Me._Label1_1)
Me.Controls.Add(Me._Label2_0)
Me.Controls.Add(Me._Label2_1)
Me.Controls.Add(Me._Label2_2)
Me.Controls.Add(Me._Label2_3)
Me.Controls.Add(Me._Label2_4)
Me.Controls.Add(Me.ShapeContainer1)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
Me.Name = "frmKojinEdit"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ShowInTaskbar = False
Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
Me.Text = "frmKojinEdit"
Me.picWindow.ResumeLayout(False)
Me.picSheet.ResumeLayout(False)
Me.picSheet.PerformLayout()
CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Line1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.LineH, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.LineV, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.lbl休日, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.lbl合計, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.lbl残業, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.lbl就業, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.lbl深夜, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.lbl早出, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.lbl遅早, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.lbl日付, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.lbl法定外, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.lbl曜日, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txt退1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txt退2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txt入1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txt入2, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
#End Region 
End Class
