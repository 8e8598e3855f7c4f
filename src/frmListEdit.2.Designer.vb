Partial Class frmListEdit
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
		Me._LineH_1 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineH_0 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineV_0 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineV_1 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineV_2 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineV_3 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineV_4 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineV_5 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineV_6 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineV_7 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineV_8 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineV_9 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineV_10 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineV_11 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineV_12 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineV_13 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._LineV_14 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
		Me._Line1_12 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._Line1_3 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._Line1_2 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._Line1_0 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._Line1_1 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._Line1_11 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._Line1_10 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._Line1_9 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._Line1_8 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._Line1_7 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._Line1_6 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._Line1_5 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me._Line1_4 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.Shape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.picWindow = New System.Windows.Forms.Panel
		Me.picSheet = New System.Windows.Forms.Panel
		Me._txt入2_0 = New System.Windows.Forms.TextBox
		Me._txt退1_0 = New System.Windows.Forms.TextBox
		Me._txt退2_0 = New System.Windows.Forms.TextBox
		Me._txt入1_0 = New System.Windows.Forms.TextBox
		Me._lbl氏名_0 = New System.Windows.Forms.Label
		Me._lbl合計_0 = New System.Windows.Forms.Label
		Me._lbl法定外_0 = New System.Windows.Forms.Label
		Me._lbl休日_0 = New System.Windows.Forms.Label
		Me._lbl残業_0 = New System.Windows.Forms.Label
		Me._lbl深夜_0 = New System.Windows.Forms.Label
		Me._lbl早出_0 = New System.Windows.Forms.Label
		Me._lbl遅早_0 = New System.Windows.Forms.Label
		Me._lbl就業_0 = New System.Windows.Forms.Label
		Me._lbl社員番号_0 = New System.Windows.Forms.Label
		Me.cmdDateSel = New System.Windows.Forms.Button
		Me.cboDate = New System.Windows.Forms.ComboBox
		Me.cmdNext = New System.Windows.Forms.Button
		Me.cmdBefore = New System.Windows.Forms.Button
		Me.VScroll1 = New System.Windows.Forms.VScrollBar
		Me.cmdReCalc = New System.Windows.Forms.Button
		Me._Label2_5 = New System.Windows.Forms.Label
		Me._Label2_4 = New System.Windows.Forms.Label
		Me._Label2_3 = New System.Windows.Forms.Label
		Me._Label2_2 = New System.Windows.Forms.Label
		Me._Label2_1 = New System.Windows.Forms.Label
		Me._Label2_0 = New System.Windows.Forms.Label
		Me._Label2_6 = New System.Windows.Forms.Label
		Me._Label2_10 = New System.Windows.Forms.Label
		Me._Label2_11 = New System.Windows.Forms.Label
		Me._Label2_14 = New System.Windows.Forms.Label
		Me._Label2_15 = New System.Windows.Forms.Label
		Me._Label2_16 = New System.Windows.Forms.Label
		Me._Label2_7 = New System.Windows.Forms.Label
		Me._Label2_8 = New System.Windows.Forms.Label
		Me.lbl日替 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Line1 = New LineShapeArray(components)
		Me.LineH = New LineShapeArray(components)
		Me.LineV = New LineShapeArray(components)
		Me.lbl休日 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.lbl合計 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.lbl残業 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.lbl氏名 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.lbl社員番号 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.lbl就業 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.lbl深夜 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.lbl早出 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.lbl遅早 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.lbl法定外 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.txt退1 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.txt退2 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.txt入1 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.txt入2 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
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
		CType(Me.lbl氏名, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lbl社員番号, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lbl就業, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lbl深夜, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lbl早出, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lbl遅早, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lbl法定外, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me._LineH_1, Me._LineH_0, Me._LineV_0, Me._LineV_1, Me._LineV_2, Me._LineV_3, Me._LineV_4, Me._LineV_5, Me._LineV_6, Me._LineV_7, Me._LineV_8, Me._LineV_9, Me._LineV_10, Me._LineV_11, Me._LineV_12, Me._LineV_13, Me._LineV_14})
		Me.ShapeContainer2.Size = New System.Drawing.Size(688, 600)
		Me.ShapeContainer2.TabIndex = 26
		Me.ShapeContainer2.TabStop = False
		'
		'_LineH_1
		'
		Me._LineH_1.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineH_1.Enabled = False
		Me.LineH.SetIndex(Me._LineH_1, CType(1, Short))
		Me._LineH_1.Name = "_LineH_1"
		Me._LineH_1.X1 = 0
		Me._LineH_1.X2 = 687
		Me._LineH_1.Y1 = 18
		Me._LineH_1.Y2 = 18
		'
		'_LineH_0
		'
		Me._LineH_0.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineH_0.Enabled = False
		Me.LineH.SetIndex(Me._LineH_0, CType(0, Short))
		Me._LineH_0.Name = "_LineH_0"
		Me._LineH_0.X1 = 0
		Me._LineH_0.X2 = 687
		Me._LineH_0.Y1 = 0
		Me._LineH_0.Y2 = 0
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
		Me._LineV_0.Y2 = 586
		'
		'_LineV_1
		'
		Me._LineV_1.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineV_1.Enabled = False
		Me.LineV.SetIndex(Me._LineV_1, CType(1, Short))
		Me._LineV_1.Name = "_LineV_1"
		Me._LineV_1.X1 = 55
		Me._LineV_1.X2 = 55
		Me._LineV_1.Y1 = 0
		Me._LineV_1.Y2 = 586
		'
		'_LineV_2
		'
		Me._LineV_2.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineV_2.Enabled = False
		Me.LineV.SetIndex(Me._LineV_2, CType(2, Short))
		Me._LineV_2.Name = "_LineV_2"
		Me._LineV_2.X1 = 147
		Me._LineV_2.X2 = 147
		Me._LineV_2.Y1 = 0
		Me._LineV_2.Y2 = 586
		'
		'_LineV_3
		'
		Me._LineV_3.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineV_3.Enabled = False
		Me.LineV.SetIndex(Me._LineV_3, CType(3, Short))
		Me._LineV_3.Name = "_LineV_3"
		Me._LineV_3.X1 = 192
		Me._LineV_3.X2 = 192
		Me._LineV_3.Y1 = 0
		Me._LineV_3.Y2 = 586
		'
		'_LineV_4
		'
		Me._LineV_4.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineV_4.Enabled = False
		Me.LineV.SetIndex(Me._LineV_4, CType(4, Short))
		Me._LineV_4.Name = "_LineV_4"
		Me._LineV_4.X1 = 237
		Me._LineV_4.X2 = 237
		Me._LineV_4.Y1 = 0
		Me._LineV_4.Y2 = 586
		'
		'_LineV_5
		'
		Me._LineV_5.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineV_5.Enabled = False
		Me.LineV.SetIndex(Me._LineV_5, CType(5, Short))
		Me._LineV_5.Name = "_LineV_5"
		Me._LineV_5.X1 = 282
		Me._LineV_5.X2 = 282
		Me._LineV_5.Y1 = 0
		Me._LineV_5.Y2 = 586
		'
		'_LineV_6
		'
		Me._LineV_6.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineV_6.Enabled = False
		Me.LineV.SetIndex(Me._LineV_6, CType(6, Short))
		Me._LineV_6.Name = "_LineV_6"
		Me._LineV_6.X1 = 327
		Me._LineV_6.X2 = 327
		Me._LineV_6.Y1 = 0
		Me._LineV_6.Y2 = 586
		'
		'_LineV_7
		'
		Me._LineV_7.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineV_7.Enabled = False
		Me.LineV.SetIndex(Me._LineV_7, CType(7, Short))
		Me._LineV_7.Name = "_LineV_7"
		Me._LineV_7.X1 = 372
		Me._LineV_7.X2 = 372
		Me._LineV_7.Y1 = 0
		Me._LineV_7.Y2 = 586
		'
		'_LineV_8
		'
		Me._LineV_8.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineV_8.Enabled = False
		Me.LineV.SetIndex(Me._LineV_8, CType(8, Short))
		Me._LineV_8.Name = "_LineV_8"
		Me._LineV_8.X1 = 417
		Me._LineV_8.X2 = 417
		Me._LineV_8.Y1 = 0
		Me._LineV_8.Y2 = 586
		'
		'_LineV_9
		'
		Me._LineV_9.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineV_9.Enabled = False
		Me.LineV.SetIndex(Me._LineV_9, CType(9, Short))
		Me._LineV_9.Name = "_LineV_9"
		Me._LineV_9.X1 = 462
		Me._LineV_9.X2 = 462
		Me._LineV_9.Y1 = 0
		Me._LineV_9.Y2 = 586
		'
		'_LineV_10
		'
		Me._LineV_10.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineV_10.Enabled = False
		Me.LineV.SetIndex(Me._LineV_10, CType(10, Short))
		Me._LineV_10.Name = "_LineV_10"
		Me._LineV_10.X1 = 507
		Me._LineV_10.X2 = 507
		Me._LineV_10.Y1 = 0
		Me._LineV_10.Y2 = 586
		'
		'_LineV_11
		'
		Me._LineV_11.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineV_11.Enabled = False
		Me.LineV.SetIndex(Me._LineV_11, CType(11, Short))
		Me._LineV_11.Name = "_LineV_11"
		Me._LineV_11.X1 = 552
		Me._LineV_11.X2 = 552
		Me._LineV_11.Y1 = 0
		Me._LineV_11.Y2 = 586
		'
		'_LineV_12
		'
		Me._LineV_12.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineV_12.Enabled = False
		Me.LineV.SetIndex(Me._LineV_12, CType(12, Short))
		Me._LineV_12.Name = "_LineV_12"
		Me._LineV_12.X1 = 597
		Me._LineV_12.X2 = 597
		Me._LineV_12.Y1 = 0
		Me._LineV_12.Y2 = 586
		'
		'_LineV_13
		'
		Me._LineV_13.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineV_13.Enabled = False
		Me.LineV.SetIndex(Me._LineV_13, CType(13, Short))
		Me._LineV_13.Name = "_LineV_13"
		Me._LineV_13.X1 = 642
		Me._LineV_13.X2 = 642
		Me._LineV_13.Y1 = 0
		Me._LineV_13.Y2 = 586
		'
		'_LineV_14
		'
		Me._LineV_14.BorderColor = System.Drawing.SystemColors.WindowText
		Me._LineV_14.Enabled = False
		Me.LineV.SetIndex(Me._LineV_14, CType(14, Short))
		Me._LineV_14.Name = "_LineV_14"
		Me._LineV_14.X1 = 687
		Me._LineV_14.X2 = 687
		Me._LineV_14.Y1 = 0
		Me._LineV_14.Y2 = 586
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me._Line1_12, Me._Line1_3, Me._Line1_2, Me._Line1_0, Me._Line1_1, Me._Line1_11, Me._Line1_10, Me._Line1_9, Me._Line1_8, Me._Line1_7, Me._Line1_6, Me._Line1_5, Me._Line1_4, Me.Shape3})
		Me.ShapeContainer1.Size = New System.Drawing.Size(811, 533)
		Me.ShapeContainer1.TabIndex = 40
		Me.ShapeContainer1.TabStop = False
		'
		'_Line1_12
		'
		Me._Line1_12.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_12, CType(12, Short))
		Me._Line1_12.Name = "_Line1_12"
		Me._Line1_12.X1 = 105
		Me._Line1_12.X2 = 105
		Me._Line1_12.Y1 = 84
		Me._Line1_12.Y2 = 103
		'
		'_Line1_3
		'
		Me._Line1_3.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_3, CType(3, Short))
		Me._Line1_3.Name = "_Line1_3"
		Me._Line1_3.X1 = 332
		Me._Line1_3.X2 = 332
		Me._Line1_3.Y1 = 84
		Me._Line1_3.Y2 = 103
		'
		'_Line1_2
		'
		Me._Line1_2.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_2, CType(2, Short))
		Me._Line1_2.Name = "_Line1_2"
		Me._Line1_2.X1 = 287
		Me._Line1_2.X2 = 287
		Me._Line1_2.Y1 = 84
		Me._Line1_2.Y2 = 103
		'
		'_Line1_0
		'
		Me._Line1_0.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_0, CType(0, Short))
		Me._Line1_0.Name = "_Line1_0"
		Me._Line1_0.X1 = 197
		Me._Line1_0.X2 = 197
		Me._Line1_0.Y1 = 84
		Me._Line1_0.Y2 = 103
		'
		'_Line1_1
		'
		Me._Line1_1.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_1, CType(1, Short))
		Me._Line1_1.Name = "_Line1_1"
		Me._Line1_1.X1 = 242
		Me._Line1_1.X2 = 242
		Me._Line1_1.Y1 = 84
		Me._Line1_1.Y2 = 103
		'
		'_Line1_11
		'
		Me._Line1_11.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_11, CType(11, Short))
		Me._Line1_11.Name = "_Line1_11"
		Me._Line1_11.X1 = 692
		Me._Line1_11.X2 = 692
		Me._Line1_11.Y1 = 84
		Me._Line1_11.Y2 = 103
		'
		'_Line1_10
		'
		Me._Line1_10.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_10, CType(10, Short))
		Me._Line1_10.Name = "_Line1_10"
		Me._Line1_10.X1 = 647
		Me._Line1_10.X2 = 647
		Me._Line1_10.Y1 = 85
		Me._Line1_10.Y2 = 104
		'
		'_Line1_9
		'
		Me._Line1_9.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_9, CType(9, Short))
		Me._Line1_9.Name = "_Line1_9"
		Me._Line1_9.X1 = 602
		Me._Line1_9.X2 = 602
		Me._Line1_9.Y1 = 84
		Me._Line1_9.Y2 = 103
		'
		'_Line1_8
		'
		Me._Line1_8.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_8, CType(8, Short))
		Me._Line1_8.Name = "_Line1_8"
		Me._Line1_8.X1 = 557
		Me._Line1_8.X2 = 557
		Me._Line1_8.Y1 = 84
		Me._Line1_8.Y2 = 103
		'
		'_Line1_7
		'
		Me._Line1_7.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_7, CType(7, Short))
		Me._Line1_7.Name = "_Line1_7"
		Me._Line1_7.X1 = 512
		Me._Line1_7.X2 = 512
		Me._Line1_7.Y1 = 84
		Me._Line1_7.Y2 = 103
		'
		'_Line1_6
		'
		Me._Line1_6.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_6, CType(6, Short))
		Me._Line1_6.Name = "_Line1_6"
		Me._Line1_6.X1 = 467
		Me._Line1_6.X2 = 467
		Me._Line1_6.Y1 = 84
		Me._Line1_6.Y2 = 103
		'
		'_Line1_5
		'
		Me._Line1_5.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_5, CType(5, Short))
		Me._Line1_5.Name = "_Line1_5"
		Me._Line1_5.X1 = 422
		Me._Line1_5.X2 = 422
		Me._Line1_5.Y1 = 84
		Me._Line1_5.Y2 = 103
		'
		'_Line1_4
		'
		Me._Line1_4.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_4, CType(4, Short))
		Me._Line1_4.Name = "_Line1_4"
		Me._Line1_4.X1 = 377
		Me._Line1_4.X2 = 377
		Me._Line1_4.Y1 = 84
		Me._Line1_4.Y2 = 103
		'
		'Shape3
		'
		Me.Shape3.BackColor = System.Drawing.SystemColors.Window
		Me.Shape3.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Shape3.Enabled = False
		Me.Shape3.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Shape3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.Shape3.Location = New System.Drawing.Point(50, 84)
		Me.Shape3.Name = "Shape3"
		Me.Shape3.Size = New System.Drawing.Size(687, 18)
		'
		'picWindow
		'
		Me.picWindow.BackColor = System.Drawing.SystemColors.Window
		Me.picWindow.Controls.Add(Me.picSheet)
		Me.picWindow.Cursor = System.Windows.Forms.Cursors.Default
		Me.picWindow.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picWindow.Location = New System.Drawing.Point(50, 102)
		Me.picWindow.Name = "picWindow"
		Me.picWindow.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picWindow.Size = New System.Drawing.Size(688, 289)
		Me.picWindow.TabIndex = 10
		'
		'picSheet
		'
		Me.picSheet.BackColor = System.Drawing.SystemColors.Window
		Me.picSheet.Controls.Add(Me._txt入2_0)
		Me.picSheet.Controls.Add(Me._txt退1_0)
		Me.picSheet.Controls.Add(Me._txt退2_0)
		Me.picSheet.Controls.Add(Me._txt入1_0)
		Me.picSheet.Controls.Add(Me._lbl氏名_0)
		Me.picSheet.Controls.Add(Me._lbl合計_0)
		Me.picSheet.Controls.Add(Me._lbl法定外_0)
		Me.picSheet.Controls.Add(Me._lbl休日_0)
		Me.picSheet.Controls.Add(Me._lbl残業_0)
		Me.picSheet.Controls.Add(Me._lbl深夜_0)
		Me.picSheet.Controls.Add(Me._lbl早出_0)
		Me.picSheet.Controls.Add(Me._lbl遅早_0)
		Me.picSheet.Controls.Add(Me._lbl就業_0)
		Me.picSheet.Controls.Add(Me._lbl社員番号_0)
		Me.picSheet.Controls.Add(Me.ShapeContainer2)
		Me.picSheet.Cursor = System.Windows.Forms.Cursors.Default
		Me.picSheet.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picSheet.Location = New System.Drawing.Point(0, 0)
		Me.picSheet.Name = "picSheet"
		Me.picSheet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picSheet.Size = New System.Drawing.Size(688, 600)
		Me.picSheet.TabIndex = 11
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
		Me._txt入2_0.Location = New System.Drawing.Point(239, 3)
		Me._txt入2_0.MaxLength = 0
		Me._txt入2_0.Multiline = True
		Me._txt入2_0.Name = "_txt入2_0"
		Me._txt入2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txt入2_0.Size = New System.Drawing.Size(42, 13)
		Me._txt入2_0.TabIndex = 15
		Me._txt入2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
		Me._txt退1_0.Location = New System.Drawing.Point(194, 3)
		Me._txt退1_0.MaxLength = 0
		Me._txt退1_0.Multiline = True
		Me._txt退1_0.Name = "_txt退1_0"
		Me._txt退1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txt退1_0.Size = New System.Drawing.Size(42, 13)
		Me._txt退1_0.TabIndex = 14
		Me._txt退1_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
		Me._txt退2_0.Location = New System.Drawing.Point(284, 3)
		Me._txt退2_0.MaxLength = 0
		Me._txt退2_0.Multiline = True
		Me._txt退2_0.Name = "_txt退2_0"
		Me._txt退2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txt退2_0.Size = New System.Drawing.Size(42, 13)
		Me._txt退2_0.TabIndex = 13
		Me._txt退2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
		Me._txt入1_0.Location = New System.Drawing.Point(149, 3)
		Me._txt入1_0.Margin = New System.Windows.Forms.Padding(0)
		Me._txt入1_0.MaxLength = 0
		Me._txt入1_0.Multiline = True
		Me._txt入1_0.Name = "_txt入1_0"
		Me._txt入1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txt入1_0.Size = New System.Drawing.Size(42, 13)
		Me._txt入1_0.TabIndex = 12
		Me._txt入1_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_lbl氏名_0
		'
		Me._lbl氏名_0.AutoEllipsis = True
		Me._lbl氏名_0.BackColor = System.Drawing.Color.Transparent
		Me._lbl氏名_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lbl氏名_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lbl氏名_0.ForeColor = System.Drawing.Color.Black
		Me.lbl氏名.SetIndex(Me._lbl氏名_0, CType(0, Short))
		Me._lbl氏名_0.Location = New System.Drawing.Point(56, 1)
		Me._lbl氏名_0.Name = "_lbl氏名_0"
		Me._lbl氏名_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lbl氏名_0.Size = New System.Drawing.Size(91, 15)
		Me._lbl氏名_0.TabIndex = 25
		Me._lbl氏名_0.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'_lbl合計_0
		'
		Me._lbl合計_0.BackColor = System.Drawing.Color.Transparent
		Me._lbl合計_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lbl合計_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lbl合計_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lbl合計.SetIndex(Me._lbl合計_0, CType(0, Short))
		Me._lbl合計_0.Location = New System.Drawing.Point(644, 3)
		Me._lbl合計_0.Name = "_lbl合計_0"
		Me._lbl合計_0.Size = New System.Drawing.Size(42, 13)
		Me._lbl合計_0.TabIndex = 24
		Me._lbl合計_0.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'_lbl法定外_0
		'
		Me._lbl法定外_0.BackColor = System.Drawing.Color.Transparent
		Me._lbl法定外_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lbl法定外_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lbl法定外_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lbl法定外.SetIndex(Me._lbl法定外_0, CType(0, Short))
		Me._lbl法定外_0.Location = New System.Drawing.Point(599, 3)
		Me._lbl法定外_0.Name = "_lbl法定外_0"
		Me._lbl法定外_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lbl法定外_0.Size = New System.Drawing.Size(42, 13)
		Me._lbl法定外_0.TabIndex = 23
		Me._lbl法定外_0.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'_lbl休日_0
		'
		Me._lbl休日_0.BackColor = System.Drawing.Color.Transparent
		Me._lbl休日_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lbl休日_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lbl休日_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lbl休日.SetIndex(Me._lbl休日_0, CType(0, Short))
		Me._lbl休日_0.Location = New System.Drawing.Point(554, 3)
		Me._lbl休日_0.Name = "_lbl休日_0"
		Me._lbl休日_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lbl休日_0.Size = New System.Drawing.Size(42, 13)
		Me._lbl休日_0.TabIndex = 22
		Me._lbl休日_0.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'_lbl残業_0
		'
		Me._lbl残業_0.BackColor = System.Drawing.Color.Transparent
		Me._lbl残業_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lbl残業_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lbl残業_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lbl残業.SetIndex(Me._lbl残業_0, CType(0, Short))
		Me._lbl残業_0.Location = New System.Drawing.Point(419, 3)
		Me._lbl残業_0.Name = "_lbl残業_0"
		Me._lbl残業_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lbl残業_0.Size = New System.Drawing.Size(42, 13)
		Me._lbl残業_0.TabIndex = 21
		Me._lbl残業_0.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'_lbl深夜_0
		'
		Me._lbl深夜_0.BackColor = System.Drawing.Color.Transparent
		Me._lbl深夜_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lbl深夜_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lbl深夜_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lbl深夜.SetIndex(Me._lbl深夜_0, CType(0, Short))
		Me._lbl深夜_0.Location = New System.Drawing.Point(509, 3)
		Me._lbl深夜_0.Name = "_lbl深夜_0"
		Me._lbl深夜_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lbl深夜_0.Size = New System.Drawing.Size(42, 13)
		Me._lbl深夜_0.TabIndex = 20
		Me._lbl深夜_0.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'_lbl早出_0
		'
		Me._lbl早出_0.BackColor = System.Drawing.Color.Transparent
		Me._lbl早出_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lbl早出_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lbl早出_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lbl早出.SetIndex(Me._lbl早出_0, CType(0, Short))
		Me._lbl早出_0.Location = New System.Drawing.Point(464, 3)
		Me._lbl早出_0.Name = "_lbl早出_0"
		Me._lbl早出_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lbl早出_0.Size = New System.Drawing.Size(42, 13)
		Me._lbl早出_0.TabIndex = 19
		Me._lbl早出_0.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'_lbl遅早_0
		'
		Me._lbl遅早_0.BackColor = System.Drawing.Color.Transparent
		Me._lbl遅早_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lbl遅早_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lbl遅早_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lbl遅早.SetIndex(Me._lbl遅早_0, CType(0, Short))
		Me._lbl遅早_0.Location = New System.Drawing.Point(374, 3)
		Me._lbl遅早_0.Name = "_lbl遅早_0"
		Me._lbl遅早_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lbl遅早_0.Size = New System.Drawing.Size(42, 13)
		Me._lbl遅早_0.TabIndex = 18
		Me._lbl遅早_0.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'_lbl就業_0
		'
		Me._lbl就業_0.BackColor = System.Drawing.Color.Transparent
		Me._lbl就業_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lbl就業_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lbl就業_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lbl就業.SetIndex(Me._lbl就業_0, CType(0, Short))
		Me._lbl就業_0.Location = New System.Drawing.Point(329, 3)
		Me._lbl就業_0.Name = "_lbl就業_0"
		Me._lbl就業_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lbl就業_0.Size = New System.Drawing.Size(42, 13)
		Me._lbl就業_0.TabIndex = 17
		Me._lbl就業_0.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'_lbl社員番号_0
		'
		Me._lbl社員番号_0.BackColor = System.Drawing.Color.Transparent
		Me._lbl社員番号_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lbl社員番号_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lbl社員番号_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lbl社員番号.SetIndex(Me._lbl社員番号_0, CType(0, Short))
		Me._lbl社員番号_0.Location = New System.Drawing.Point(1, 1)
		Me._lbl社員番号_0.Name = "_lbl社員番号_0"
		Me._lbl社員番号_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lbl社員番号_0.Size = New System.Drawing.Size(53, 15)
		Me._lbl社員番号_0.TabIndex = 16
		Me._lbl社員番号_0.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'cmdDateSel
		'
		Me.cmdDateSel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDateSel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDateSel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdDateSel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDateSel.Location = New System.Drawing.Point(254, 53)
		Me.cmdDateSel.Name = "cmdDateSel"
		Me.cmdDateSel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDateSel.Size = New System.Drawing.Size(21, 18)
		Me.cmdDateSel.TabIndex = 9
		Me.cmdDateSel.TabStop = False
		Me.cmdDateSel.Text = "▼"
		Me.cmdDateSel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.cmdDateSel.UseVisualStyleBackColor = False
		'
		'cboDate
		'
		Me.cboDate.BackColor = System.Drawing.SystemColors.Window
		Me.cboDate.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboDate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cboDate.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboDate.Location = New System.Drawing.Point(192, 51)
		Me.cboDate.Name = "cboDate"
		Me.cboDate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboDate.Size = New System.Drawing.Size(84, 21)
		Me.cboDate.TabIndex = 0
		'
		'cmdNext
		'
		Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
		Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdNext.Location = New System.Drawing.Point(290, 52)
		Me.cmdNext.Name = "cmdNext"
		Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdNext.Size = New System.Drawing.Size(32, 19)
		Me.cmdNext.TabIndex = 3
		Me.cmdNext.TabStop = False
		Me.cmdNext.Text = "＞"
		Me.cmdNext.UseVisualStyleBackColor = False
		'
		'cmdBefore
		'
		Me.cmdBefore.BackColor = System.Drawing.SystemColors.Control
		Me.cmdBefore.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdBefore.Enabled = False
		Me.cmdBefore.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdBefore.Location = New System.Drawing.Point(146, 52)
		Me.cmdBefore.Name = "cmdBefore"
		Me.cmdBefore.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdBefore.Size = New System.Drawing.Size(32, 19)
		Me.cmdBefore.TabIndex = 2
		Me.cmdBefore.TabStop = False
		Me.cmdBefore.Text = "＜"
		Me.cmdBefore.UseVisualStyleBackColor = False
		'
		'VScroll1
		'
		Me.VScroll1.Cursor = System.Windows.Forms.Cursors.Default
		Me.VScroll1.LargeChange = 16
		Me.VScroll1.Location = New System.Drawing.Point(741, 102)
		Me.VScroll1.Maximum = 31
		Me.VScroll1.Name = "VScroll1"
		Me.VScroll1.Size = New System.Drawing.Size(16, 290)
		Me.VScroll1.TabIndex = 8
		'
		'cmdReCalc
		'
		Me.cmdReCalc.BackColor = System.Drawing.SystemColors.Control
		Me.cmdReCalc.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdReCalc.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdReCalc.Location = New System.Drawing.Point(504, 48)
		Me.cmdReCalc.Name = "cmdReCalc"
		Me.cmdReCalc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdReCalc.Size = New System.Drawing.Size(57, 25)
		Me.cmdReCalc.TabIndex = 1
		Me.cmdReCalc.TabStop = False
		Me.cmdReCalc.Text = "再計算"
		Me.cmdReCalc.UseVisualStyleBackColor = False
		'
		'_Label2_5
		'
		Me._Label2_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_5, CType(5, Short))
		Me._Label2_5.Location = New System.Drawing.Point(106, 89)
		Me._Label2_5.Name = "_Label2_5"
		Me._Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_5.Size = New System.Drawing.Size(90, 12)
		Me._Label2_5.TabIndex = 39
		Me._Label2_5.Text = "氏　名"
		Me._Label2_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_4
		'
		Me._Label2_4.AutoSize = True
		Me._Label2_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_4, CType(4, Short))
		Me._Label2_4.Location = New System.Drawing.Point(335, 89)
		Me._Label2_4.Name = "_Label2_4"
		Me._Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_4.Size = New System.Drawing.Size(25, 12)
		Me._Label2_4.TabIndex = 38
		Me._Label2_4.Text = "退２"
		Me._Label2_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_3
		'
		Me._Label2_3.AutoSize = True
		Me._Label2_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_3, CType(3, Short))
		Me._Label2_3.Location = New System.Drawing.Point(289, 89)
		Me._Label2_3.Name = "_Label2_3"
		Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3.Size = New System.Drawing.Size(25, 12)
		Me._Label2_3.TabIndex = 37
		Me._Label2_3.Text = "入２"
		Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_2
		'
		Me._Label2_2.AutoSize = True
		Me._Label2_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_2, CType(2, Short))
		Me._Label2_2.Location = New System.Drawing.Point(243, 89)
		Me._Label2_2.Name = "_Label2_2"
		Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2.Size = New System.Drawing.Size(25, 12)
		Me._Label2_2.TabIndex = 36
		Me._Label2_2.Text = "退１"
		Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_1
		'
		Me._Label2_1.AutoSize = True
		Me._Label2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
		Me._Label2_1.Location = New System.Drawing.Point(199, 89)
		Me._Label2_1.Name = "_Label2_1"
		Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1.Size = New System.Drawing.Size(25, 12)
		Me._Label2_1.TabIndex = 35
		Me._Label2_1.Text = "入１"
		Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'_Label2_0
		'
		Me._Label2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
		Me._Label2_0.Location = New System.Drawing.Point(52, 89)
		Me._Label2_0.Name = "_Label2_0"
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.Size = New System.Drawing.Size(53, 12)
		Me._Label2_0.TabIndex = 34
		Me._Label2_0.Text = "社員番号"
		Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_6
		'
		Me._Label2_6.AutoSize = True
		Me._Label2_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_6, CType(6, Short))
		Me._Label2_6.Location = New System.Drawing.Point(423, 89)
		Me._Label2_6.Name = "_Label2_6"
		Me._Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_6.Size = New System.Drawing.Size(29, 12)
		Me._Label2_6.TabIndex = 33
		Me._Label2_6.Text = "遅早"
		Me._Label2_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_10
		'
		Me._Label2_10.AutoSize = True
		Me._Label2_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_10, CType(10, Short))
		Me._Label2_10.Location = New System.Drawing.Point(650, 89)
		Me._Label2_10.Name = "_Label2_10"
		Me._Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_10.Size = New System.Drawing.Size(41, 12)
		Me._Label2_10.TabIndex = 32
		Me._Label2_10.Text = "法定外"
		Me._Label2_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_11
		'
		Me._Label2_11.AutoSize = True
		Me._Label2_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_11, CType(11, Short))
		Me._Label2_11.Location = New System.Drawing.Point(605, 89)
		Me._Label2_11.Name = "_Label2_11"
		Me._Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_11.Size = New System.Drawing.Size(29, 12)
		Me._Label2_11.TabIndex = 31
		Me._Label2_11.Text = "休日"
		Me._Label2_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_14
		'
		Me._Label2_14.AutoSize = True
		Me._Label2_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_14, CType(14, Short))
		Me._Label2_14.Location = New System.Drawing.Point(560, 89)
		Me._Label2_14.Name = "_Label2_14"
		Me._Label2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_14.Size = New System.Drawing.Size(29, 12)
		Me._Label2_14.TabIndex = 30
		Me._Label2_14.Text = "深夜"
		Me._Label2_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_15
		'
		Me._Label2_15.AutoSize = True
		Me._Label2_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_15, CType(15, Short))
		Me._Label2_15.Location = New System.Drawing.Point(513, 89)
		Me._Label2_15.Name = "_Label2_15"
		Me._Label2_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_15.Size = New System.Drawing.Size(29, 12)
		Me._Label2_15.TabIndex = 29
		Me._Label2_15.Text = "早出"
		Me._Label2_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_16
		'
		Me._Label2_16.AutoSize = True
		Me._Label2_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_16, CType(16, Short))
		Me._Label2_16.Location = New System.Drawing.Point(470, 89)
		Me._Label2_16.Name = "_Label2_16"
		Me._Label2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_16.Size = New System.Drawing.Size(29, 12)
		Me._Label2_16.TabIndex = 28
		Me._Label2_16.Text = "残業"
		Me._Label2_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_7
		'
		Me._Label2_7.AutoSize = True
		Me._Label2_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_7, CType(7, Short))
		Me._Label2_7.Location = New System.Drawing.Point(378, 89)
		Me._Label2_7.Name = "_Label2_7"
		Me._Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_7.Size = New System.Drawing.Size(29, 12)
		Me._Label2_7.TabIndex = 27
		Me._Label2_7.Text = "就業"
		Me._Label2_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_8
		'
		Me._Label2_8.AutoSize = True
		Me._Label2_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_8, CType(8, Short))
		Me._Label2_8.Location = New System.Drawing.Point(699, 89)
		Me._Label2_8.Name = "_Label2_8"
		Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_8.Size = New System.Drawing.Size(29, 12)
		Me._Label2_8.TabIndex = 26
		Me._Label2_8.Text = "合計"
		Me._Label2_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
		Me.lbl日替.TabIndex = 7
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
		Me._Label1_2.TabIndex = 6
		Me._Label1_2.Text = "日替時刻："
		'
		'_Label1_1
		'
		Me._Label1_1.AutoSize = True
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
		Me._Label1_1.Location = New System.Drawing.Point(200, 37)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(41, 12)
		Me._Label1_1.TabIndex = 5
		Me._Label1_1.Text = "修正日"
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
		Me._Label1_0.TabIndex = 4
		Me._Label1_0.Text = " 一覧修正 "
		'
		'frmListEdit
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(811, 533)
		Me.Controls.Add(Me.picWindow)
		Me.Controls.Add(Me.cmdDateSel)
		Me.Controls.Add(Me.cboDate)
		Me.Controls.Add(Me.cmdNext)
		Me.Controls.Add(Me.cmdBefore)
		Me.Controls.Add(Me.VScroll1)
		Me.Controls.Add(Me.cmdReCalc)
		Me.Controls.Add(Me._Label2_5)
		Me.Controls.Add(Me._Label2_4)
		Me.Controls.Add(Me._Label2_3)
		Me.Controls.Add(Me._Label2_2)
		Me.Controls.Add(Me._Label2_1)
		Me.Controls.Add(Me._Label2_0)
		Me.Controls.Add(Me._Label2_6)
		Me.Controls.Add(Me._Label2_10)
		Me.Controls.Add(Me._Label2_11)
		Me.Controls.Add(Me._Label2_14)
		Me.Controls.Add(Me._Label2_15)
		Me.Controls.Add(Me._Label2_16)
		Me.Controls.Add(Me._Label2_7)
		Me.Controls.Add(Me._Label2_8)
		Me.Controls.Add(Me.lbl日替)
		Me.Controls.Add(Me._Label1_2)
		Me.Controls.Add(Me._Label1_1)
		Me.Controls.Add(Me._Label1_0)
		Me.Controls.Add(Me.ShapeContainer1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "frmListEdit"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "frmListEdit"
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
		CType(Me.lbl氏名, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lbl社員番号, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lbl就業, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lbl深夜, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lbl早出, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lbl遅早, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lbl法定外, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txt退1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txt退2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txt入1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txt入2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
