Partial Class frmDataList
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで必要です。"
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Public WithEvents Line3, Line2, _Line1_0, _Line1_4, _Line1_6, _Line1_7 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _Shape1_1, Shape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents _Label1_0, _Label1_1, _Label1_2, _Label1_3, _Label1_4, _Label1_5, _Label1_6, _Label1_7, _Label1_8, _Label1_9, _Label1_10, _Label1_11, _Label1_12, _Label1_13 As System.Windows.Forms.Label
	Public WithEvents _Label2_0, _Label2_1, _Label2_2, _Label2_3, _Label2_5, _Label2_8, _Label2_10 As System.Windows.Forms.Label
	Public WithEvents _Label4_0, _Label4_1, _Label4_2, _Label4_3, _Label4_4, _Label4_5, _Label4_6, _Label4_7, _Label4_8, _Label4_9, _Label4_10, _Label4_11, _Label4_12, _Label4_13 As System.Windows.Forms.Label
	Public WithEvents _Label5_0, _Label5_1, _Label5_2, _Label5_3, _Label5_4, _Label5_5, _Label5_6, _Label5_7, _Label5_8, _Label5_9, _Label5_10, _Label5_11, _Label5_12, _Label5_13 As System.Windows.Forms.Label
	Public WithEvents _Label6_0, _Label6_1, _Label6_2, _Label6_3, _Label6_4, _Label6_5, _Label6_6, _Label6_7, _Label6_8, _Label6_9, _Label6_10, _Label6_11, _Label6_12, _Label6_13 As System.Windows.Forms.Label
	Public WithEvents _Label7_0, _Label7_1, _Label7_2, _Label7_3, _Label7_4, _Label7_5, _Label7_6, _Label7_7, _Label7_8, _Label7_9, _Label7_10, _Label7_11, _Label7_12, _Label7_13 As System.Windows.Forms.Label
	Public WithEvents _Label8_0, _Label8_1, _Label8_2, _Label8_3, _Label8_4, _Label8_5, _Label8_6, _Label8_7, _Label8_8, _Label8_9, _Label8_10, _Label8_11, _Label8_12, _Label8_13 As System.Windows.Forms.Label
	Public WithEvents Line1 As excite100.LineShapeArray
	Public WithEvents Shape1 As excite100.RectangleShapeArray
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
		Me.Line3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
		Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
		Me._Line1_0 = New Microsoft.VisualBasic.PowerPacks.LineShape()
		Me._Shape1_1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
		Me._Line1_7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
		Me._Line1_6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
		Me._Line1_4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
		Me.Shape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
		Me.cmdNext = New System.Windows.Forms.Button()
		Me.cmdBefore = New System.Windows.Forms.Button()
		Me.cmdClose = New System.Windows.Forms.Button()
		Me._Label5_13 = New System.Windows.Forms.Label()
		Me._Label5_12 = New System.Windows.Forms.Label()
		Me._Label5_11 = New System.Windows.Forms.Label()
		Me._Label5_10 = New System.Windows.Forms.Label()
		Me._Label5_9 = New System.Windows.Forms.Label()
		Me._Label5_8 = New System.Windows.Forms.Label()
		Me._Label5_7 = New System.Windows.Forms.Label()
		Me._Label5_6 = New System.Windows.Forms.Label()
		Me._Label5_5 = New System.Windows.Forms.Label()
		Me._Label5_4 = New System.Windows.Forms.Label()
		Me._Label5_3 = New System.Windows.Forms.Label()
		Me._Label5_2 = New System.Windows.Forms.Label()
		Me._Label5_1 = New System.Windows.Forms.Label()
		Me._Label5_0 = New System.Windows.Forms.Label()
		Me._Label4_13 = New System.Windows.Forms.Label()
		Me._Label4_12 = New System.Windows.Forms.Label()
		Me._Label4_11 = New System.Windows.Forms.Label()
		Me._Label4_10 = New System.Windows.Forms.Label()
		Me._Label4_9 = New System.Windows.Forms.Label()
		Me._Label4_8 = New System.Windows.Forms.Label()
		Me._Label4_7 = New System.Windows.Forms.Label()
		Me._Label4_6 = New System.Windows.Forms.Label()
		Me._Label4_5 = New System.Windows.Forms.Label()
		Me._Label4_4 = New System.Windows.Forms.Label()
		Me._Label4_3 = New System.Windows.Forms.Label()
		Me._Label4_2 = New System.Windows.Forms.Label()
		Me._Label4_1 = New System.Windows.Forms.Label()
		Me._Label4_0 = New System.Windows.Forms.Label()
		Me._Label2_2 = New System.Windows.Forms.Label()
		Me._Label2_1 = New System.Windows.Forms.Label()
		Me._Label2_0 = New System.Windows.Forms.Label()
		Me._Label8_13 = New System.Windows.Forms.Label()
		Me._Label8_12 = New System.Windows.Forms.Label()
		Me._Label8_11 = New System.Windows.Forms.Label()
		Me._Label8_10 = New System.Windows.Forms.Label()
		Me._Label8_9 = New System.Windows.Forms.Label()
		Me._Label8_8 = New System.Windows.Forms.Label()
		Me._Label8_7 = New System.Windows.Forms.Label()
		Me._Label8_6 = New System.Windows.Forms.Label()
		Me._Label8_5 = New System.Windows.Forms.Label()
		Me._Label8_4 = New System.Windows.Forms.Label()
		Me._Label8_3 = New System.Windows.Forms.Label()
		Me._Label8_2 = New System.Windows.Forms.Label()
		Me._Label8_1 = New System.Windows.Forms.Label()
		Me._Label7_13 = New System.Windows.Forms.Label()
		Me._Label7_12 = New System.Windows.Forms.Label()
		Me._Label7_11 = New System.Windows.Forms.Label()
		Me._Label7_10 = New System.Windows.Forms.Label()
		Me._Label7_9 = New System.Windows.Forms.Label()
		Me._Label7_8 = New System.Windows.Forms.Label()
		Me._Label7_7 = New System.Windows.Forms.Label()
		Me._Label7_6 = New System.Windows.Forms.Label()
		Me._Label7_5 = New System.Windows.Forms.Label()
		Me._Label7_4 = New System.Windows.Forms.Label()
		Me._Label7_3 = New System.Windows.Forms.Label()
		Me._Label7_2 = New System.Windows.Forms.Label()
		Me._Label7_1 = New System.Windows.Forms.Label()
		Me._Label7_0 = New System.Windows.Forms.Label()
		Me._Label6_13 = New System.Windows.Forms.Label()
		Me._Label6_12 = New System.Windows.Forms.Label()
		Me._Label6_11 = New System.Windows.Forms.Label()
		Me._Label6_10 = New System.Windows.Forms.Label()
		Me._Label6_9 = New System.Windows.Forms.Label()
		Me._Label6_8 = New System.Windows.Forms.Label()
		Me._Label6_7 = New System.Windows.Forms.Label()
		Me._Label6_6 = New System.Windows.Forms.Label()
		Me._Label6_5 = New System.Windows.Forms.Label()
		Me._Label6_4 = New System.Windows.Forms.Label()
		Me._Label6_3 = New System.Windows.Forms.Label()
		Me._Label6_2 = New System.Windows.Forms.Label()
		Me._Label6_1 = New System.Windows.Forms.Label()
		Me._Label6_0 = New System.Windows.Forms.Label()
		Me._Label2_10 = New System.Windows.Forms.Label()
		Me._Label1_0 = New System.Windows.Forms.Label()
		Me._Label2_8 = New System.Windows.Forms.Label()
		Me._Label1_1 = New System.Windows.Forms.Label()
		Me._Label1_2 = New System.Windows.Forms.Label()
		Me._Label1_3 = New System.Windows.Forms.Label()
		Me._Label1_4 = New System.Windows.Forms.Label()
		Me._Label1_5 = New System.Windows.Forms.Label()
		Me._Label1_6 = New System.Windows.Forms.Label()
		Me._Label1_7 = New System.Windows.Forms.Label()
		Me._Label1_8 = New System.Windows.Forms.Label()
		Me._Label1_9 = New System.Windows.Forms.Label()
		Me._Label1_10 = New System.Windows.Forms.Label()
		Me._Label1_11 = New System.Windows.Forms.Label()
		Me._Label1_12 = New System.Windows.Forms.Label()
		Me._Label1_13 = New System.Windows.Forms.Label()
		Me._Label8_0 = New System.Windows.Forms.Label()
		Me._Label2_3 = New System.Windows.Forms.Label()
		Me._Label2_5 = New System.Windows.Forms.Label()
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label4 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label5 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label6 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label7 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label8 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Line1 = New excite100.LineShapeArray(Me.components)
		Me.Shape1 = New excite100.RectangleShapeArray(Me.components)
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Line1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Shape1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line3, Me.Line2, Me._Line1_0, Me._Shape1_1, Me._Line1_7, Me._Line1_6, Me._Line1_4, Me.Shape3})
		Me.ShapeContainer1.Size = New System.Drawing.Size(449, 345)
		Me.ShapeContainer1.TabIndex = 94
		Me.ShapeContainer1.TabStop = False
		'
		'Line3
		'
		Me.Line3.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line3.Name = "Line3"
		Me.Line3.X1 = 66
		Me.Line3.X2 = 130
		Me.Line3.Y1 = 104
		Me.Line3.Y2 = 104
		'
		'Line2
		'
		Me.Line2.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line2.Name = "Line2"
		Me.Line2.X1 = 210
		Me.Line2.X2 = 210
		Me.Line2.Y1 = 104
		Me.Line2.Y2 = 80
		'
		'_Line1_0
		'
		Me._Line1_0.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_0, CType(0, Short))
		Me._Line1_0.Name = "_Line1_0"
		Me._Line1_0.X1 = 66
		Me._Line1_0.X2 = 66
		Me._Line1_0.Y1 = 80
		Me._Line1_0.Y2 = 104
		'
		'_Shape1_1
		'
		Me._Shape1_1.BackColor = System.Drawing.SystemColors.Window
		Me._Shape1_1.BorderColor = System.Drawing.SystemColors.WindowText
		Me._Shape1_1.FillColor = System.Drawing.Color.Black
		Me.Shape1.SetIndex(Me._Shape1_1, CType(1, Short))
		Me._Shape1_1.Location = New System.Drawing.Point(122, 80)
		Me._Shape1_1.Name = "_Shape1_1"
		Me._Shape1_1.Size = New System.Drawing.Size(313, 25)
		'
		'_Line1_7
		'
		Me._Line1_7.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_7, CType(7, Short))
		Me._Line1_7.Name = "_Line1_7"
		Me._Line1_7.X1 = 402
		Me._Line1_7.X2 = 402
		Me._Line1_7.Y1 = 80
		Me._Line1_7.Y2 = 104
		'
		'_Line1_6
		'
		Me._Line1_6.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_6, CType(6, Short))
		Me._Line1_6.Name = "_Line1_6"
		Me._Line1_6.X1 = 314
		Me._Line1_6.X2 = 314
		Me._Line1_6.Y1 = 80
		Me._Line1_6.Y2 = 104
		'
		'_Line1_4
		'
		Me._Line1_4.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_4, CType(4, Short))
		Me._Line1_4.Name = "_Line1_4"
		Me._Line1_4.X1 = -48
		Me._Line1_4.X2 = -48
		Me._Line1_4.Y1 = 120
		Me._Line1_4.Y2 = 136
		'
		'Shape3
		'
		Me.Shape3.BackColor = System.Drawing.SystemColors.Window
		Me.Shape3.BorderColor = System.Drawing.SystemColors.WindowText
		Me.Shape3.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Shape3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.Shape3.Location = New System.Drawing.Point(13, 80)
		Me.Shape3.Name = "Shape3"
		Me.Shape3.Size = New System.Drawing.Size(422, 248)
		'
		'cmdNext
		'
		Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
		Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdNext.Enabled = False
		Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdNext.Location = New System.Drawing.Point(296, 48)
		Me.cmdNext.Name = "cmdNext"
		Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdNext.Size = New System.Drawing.Size(41, 25)
		Me.cmdNext.TabIndex = 2
		Me.cmdNext.Text = "次頁"
		Me.cmdNext.UseVisualStyleBackColor = False
		'
		'cmdBefore
		'
		Me.cmdBefore.BackColor = System.Drawing.SystemColors.Control
		Me.cmdBefore.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdBefore.Enabled = False
		Me.cmdBefore.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdBefore.Location = New System.Drawing.Point(240, 48)
		Me.cmdBefore.Name = "cmdBefore"
		Me.cmdBefore.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdBefore.Size = New System.Drawing.Size(41, 25)
		Me.cmdBefore.TabIndex = 1
		Me.cmdBefore.Text = "前頁"
		Me.cmdBefore.UseVisualStyleBackColor = False
		'
		'cmdClose
		'
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Location = New System.Drawing.Point(352, 48)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(73, 25)
		Me.cmdClose.TabIndex = 0
		Me.cmdClose.Text = "閉じる"
		Me.cmdClose.UseVisualStyleBackColor = False
		'
		'_Label5_13
		'
		Me._Label5_13.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label5_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label5_13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.SetIndex(Me._Label5_13, CType(13, Short))
		Me._Label5_13.Location = New System.Drawing.Point(122, 312)
		Me._Label5_13.Name = "_Label5_13"
		Me._Label5_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_13.Size = New System.Drawing.Size(89, 17)
		Me._Label5_13.TabIndex = 93
		Me._Label5_13.Text = "Label5"
		Me._Label5_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label5_12
		'
		Me._Label5_12.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label5_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label5_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.SetIndex(Me._Label5_12, CType(12, Short))
		Me._Label5_12.Location = New System.Drawing.Point(122, 296)
		Me._Label5_12.Name = "_Label5_12"
		Me._Label5_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_12.Size = New System.Drawing.Size(89, 17)
		Me._Label5_12.TabIndex = 92
		Me._Label5_12.Text = "Label5"
		Me._Label5_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label5_11
		'
		Me._Label5_11.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label5_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label5_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.SetIndex(Me._Label5_11, CType(11, Short))
		Me._Label5_11.Location = New System.Drawing.Point(122, 280)
		Me._Label5_11.Name = "_Label5_11"
		Me._Label5_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_11.Size = New System.Drawing.Size(89, 17)
		Me._Label5_11.TabIndex = 91
		Me._Label5_11.Text = "Label5"
		Me._Label5_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label5_10
		'
		Me._Label5_10.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label5_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label5_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.SetIndex(Me._Label5_10, CType(10, Short))
		Me._Label5_10.Location = New System.Drawing.Point(122, 264)
		Me._Label5_10.Name = "_Label5_10"
		Me._Label5_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_10.Size = New System.Drawing.Size(89, 17)
		Me._Label5_10.TabIndex = 90
		Me._Label5_10.Text = "Label5"
		Me._Label5_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label5_9
		'
		Me._Label5_9.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label5_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label5_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.SetIndex(Me._Label5_9, CType(9, Short))
		Me._Label5_9.Location = New System.Drawing.Point(122, 248)
		Me._Label5_9.Name = "_Label5_9"
		Me._Label5_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_9.Size = New System.Drawing.Size(89, 17)
		Me._Label5_9.TabIndex = 89
		Me._Label5_9.Text = "Label5"
		Me._Label5_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label5_8
		'
		Me._Label5_8.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label5_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label5_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.SetIndex(Me._Label5_8, CType(8, Short))
		Me._Label5_8.Location = New System.Drawing.Point(122, 232)
		Me._Label5_8.Name = "_Label5_8"
		Me._Label5_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_8.Size = New System.Drawing.Size(89, 17)
		Me._Label5_8.TabIndex = 88
		Me._Label5_8.Text = "Label5"
		Me._Label5_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label5_7
		'
		Me._Label5_7.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label5_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label5_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.SetIndex(Me._Label5_7, CType(7, Short))
		Me._Label5_7.Location = New System.Drawing.Point(122, 216)
		Me._Label5_7.Name = "_Label5_7"
		Me._Label5_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_7.Size = New System.Drawing.Size(89, 17)
		Me._Label5_7.TabIndex = 87
		Me._Label5_7.Text = "Label5"
		Me._Label5_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label5_6
		'
		Me._Label5_6.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label5_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label5_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.SetIndex(Me._Label5_6, CType(6, Short))
		Me._Label5_6.Location = New System.Drawing.Point(122, 200)
		Me._Label5_6.Name = "_Label5_6"
		Me._Label5_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_6.Size = New System.Drawing.Size(89, 17)
		Me._Label5_6.TabIndex = 86
		Me._Label5_6.Text = "Label5"
		Me._Label5_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label5_5
		'
		Me._Label5_5.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label5_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label5_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.SetIndex(Me._Label5_5, CType(5, Short))
		Me._Label5_5.Location = New System.Drawing.Point(122, 184)
		Me._Label5_5.Name = "_Label5_5"
		Me._Label5_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_5.Size = New System.Drawing.Size(89, 17)
		Me._Label5_5.TabIndex = 85
		Me._Label5_5.Text = "Label5"
		Me._Label5_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label5_4
		'
		Me._Label5_4.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label5_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label5_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.SetIndex(Me._Label5_4, CType(4, Short))
		Me._Label5_4.Location = New System.Drawing.Point(122, 168)
		Me._Label5_4.Name = "_Label5_4"
		Me._Label5_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_4.Size = New System.Drawing.Size(89, 17)
		Me._Label5_4.TabIndex = 84
		Me._Label5_4.Text = "Label5"
		Me._Label5_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label5_3
		'
		Me._Label5_3.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label5_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label5_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.SetIndex(Me._Label5_3, CType(3, Short))
		Me._Label5_3.Location = New System.Drawing.Point(122, 152)
		Me._Label5_3.Name = "_Label5_3"
		Me._Label5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_3.Size = New System.Drawing.Size(89, 17)
		Me._Label5_3.TabIndex = 83
		Me._Label5_3.Text = "Label5"
		Me._Label5_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label5_2
		'
		Me._Label5_2.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label5_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label5_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.SetIndex(Me._Label5_2, CType(2, Short))
		Me._Label5_2.Location = New System.Drawing.Point(122, 136)
		Me._Label5_2.Name = "_Label5_2"
		Me._Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_2.Size = New System.Drawing.Size(89, 17)
		Me._Label5_2.TabIndex = 82
		Me._Label5_2.Text = "Label5"
		Me._Label5_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label5_1
		'
		Me._Label5_1.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label5_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label5_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.SetIndex(Me._Label5_1, CType(1, Short))
		Me._Label5_1.Location = New System.Drawing.Point(122, 120)
		Me._Label5_1.Name = "_Label5_1"
		Me._Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_1.Size = New System.Drawing.Size(89, 17)
		Me._Label5_1.TabIndex = 81
		Me._Label5_1.Text = "Label5"
		Me._Label5_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label5_0
		'
		Me._Label5_0.BackColor = System.Drawing.SystemColors.Window
		Me._Label5_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label5_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label5_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.SetIndex(Me._Label5_0, CType(0, Short))
		Me._Label5_0.Location = New System.Drawing.Point(122, 104)
		Me._Label5_0.Name = "_Label5_0"
		Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label5_0.Size = New System.Drawing.Size(89, 17)
		Me._Label5_0.TabIndex = 80
		Me._Label5_0.Text = "Label5"
		Me._Label5_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label4_13
		'
		Me._Label4_13.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label4_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label4_13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.SetIndex(Me._Label4_13, CType(13, Short))
		Me._Label4_13.Location = New System.Drawing.Point(66, 312)
		Me._Label4_13.Name = "_Label4_13"
		Me._Label4_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_13.Size = New System.Drawing.Size(57, 17)
		Me._Label4_13.TabIndex = 79
		Me._Label4_13.Text = "9999"
		Me._Label4_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label4_12
		'
		Me._Label4_12.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label4_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label4_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.SetIndex(Me._Label4_12, CType(12, Short))
		Me._Label4_12.Location = New System.Drawing.Point(66, 296)
		Me._Label4_12.Name = "_Label4_12"
		Me._Label4_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_12.Size = New System.Drawing.Size(57, 17)
		Me._Label4_12.TabIndex = 78
		Me._Label4_12.Text = "9999"
		Me._Label4_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label4_11
		'
		Me._Label4_11.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label4_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label4_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.SetIndex(Me._Label4_11, CType(11, Short))
		Me._Label4_11.Location = New System.Drawing.Point(66, 280)
		Me._Label4_11.Name = "_Label4_11"
		Me._Label4_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_11.Size = New System.Drawing.Size(57, 17)
		Me._Label4_11.TabIndex = 77
		Me._Label4_11.Text = "9999"
		Me._Label4_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label4_10
		'
		Me._Label4_10.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label4_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label4_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.SetIndex(Me._Label4_10, CType(10, Short))
		Me._Label4_10.Location = New System.Drawing.Point(66, 264)
		Me._Label4_10.Name = "_Label4_10"
		Me._Label4_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_10.Size = New System.Drawing.Size(57, 17)
		Me._Label4_10.TabIndex = 76
		Me._Label4_10.Text = "9999"
		Me._Label4_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label4_9
		'
		Me._Label4_9.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label4_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label4_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.SetIndex(Me._Label4_9, CType(9, Short))
		Me._Label4_9.Location = New System.Drawing.Point(66, 248)
		Me._Label4_9.Name = "_Label4_9"
		Me._Label4_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_9.Size = New System.Drawing.Size(57, 17)
		Me._Label4_9.TabIndex = 75
		Me._Label4_9.Text = "9999"
		Me._Label4_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label4_8
		'
		Me._Label4_8.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label4_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label4_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.SetIndex(Me._Label4_8, CType(8, Short))
		Me._Label4_8.Location = New System.Drawing.Point(66, 232)
		Me._Label4_8.Name = "_Label4_8"
		Me._Label4_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_8.Size = New System.Drawing.Size(57, 17)
		Me._Label4_8.TabIndex = 74
		Me._Label4_8.Text = "9999"
		Me._Label4_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label4_7
		'
		Me._Label4_7.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label4_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label4_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.SetIndex(Me._Label4_7, CType(7, Short))
		Me._Label4_7.Location = New System.Drawing.Point(66, 216)
		Me._Label4_7.Name = "_Label4_7"
		Me._Label4_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_7.Size = New System.Drawing.Size(57, 17)
		Me._Label4_7.TabIndex = 73
		Me._Label4_7.Text = "9999"
		Me._Label4_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label4_6
		'
		Me._Label4_6.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label4_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label4_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.SetIndex(Me._Label4_6, CType(6, Short))
		Me._Label4_6.Location = New System.Drawing.Point(66, 200)
		Me._Label4_6.Name = "_Label4_6"
		Me._Label4_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_6.Size = New System.Drawing.Size(57, 17)
		Me._Label4_6.TabIndex = 72
		Me._Label4_6.Text = "9999"
		Me._Label4_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label4_5
		'
		Me._Label4_5.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label4_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label4_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.SetIndex(Me._Label4_5, CType(5, Short))
		Me._Label4_5.Location = New System.Drawing.Point(66, 184)
		Me._Label4_5.Name = "_Label4_5"
		Me._Label4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_5.Size = New System.Drawing.Size(57, 17)
		Me._Label4_5.TabIndex = 71
		Me._Label4_5.Text = "9999"
		Me._Label4_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label4_4
		'
		Me._Label4_4.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label4_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label4_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.SetIndex(Me._Label4_4, CType(4, Short))
		Me._Label4_4.Location = New System.Drawing.Point(66, 168)
		Me._Label4_4.Name = "_Label4_4"
		Me._Label4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_4.Size = New System.Drawing.Size(57, 17)
		Me._Label4_4.TabIndex = 70
		Me._Label4_4.Text = "9999"
		Me._Label4_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label4_3
		'
		Me._Label4_3.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label4_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label4_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.SetIndex(Me._Label4_3, CType(3, Short))
		Me._Label4_3.Location = New System.Drawing.Point(66, 152)
		Me._Label4_3.Name = "_Label4_3"
		Me._Label4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_3.Size = New System.Drawing.Size(57, 17)
		Me._Label4_3.TabIndex = 69
		Me._Label4_3.Text = "9999"
		Me._Label4_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label4_2
		'
		Me._Label4_2.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label4_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label4_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.SetIndex(Me._Label4_2, CType(2, Short))
		Me._Label4_2.Location = New System.Drawing.Point(66, 136)
		Me._Label4_2.Name = "_Label4_2"
		Me._Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_2.Size = New System.Drawing.Size(57, 17)
		Me._Label4_2.TabIndex = 68
		Me._Label4_2.Text = "9999"
		Me._Label4_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label4_1
		'
		Me._Label4_1.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label4_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.SetIndex(Me._Label4_1, CType(1, Short))
		Me._Label4_1.Location = New System.Drawing.Point(66, 120)
		Me._Label4_1.Name = "_Label4_1"
		Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_1.Size = New System.Drawing.Size(57, 17)
		Me._Label4_1.TabIndex = 67
		Me._Label4_1.Text = "9999"
		Me._Label4_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label4_0
		'
		Me._Label4_0.BackColor = System.Drawing.SystemColors.Window
		Me._Label4_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label4_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.SetIndex(Me._Label4_0, CType(0, Short))
		Me._Label4_0.Location = New System.Drawing.Point(66, 104)
		Me._Label4_0.Name = "_Label4_0"
		Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_0.Size = New System.Drawing.Size(57, 17)
		Me._Label4_0.TabIndex = 66
		Me._Label4_0.Text = "9999"
		Me._Label4_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label2_2
		'
		Me._Label2_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_2, CType(2, Short))
		Me._Label2_2.Location = New System.Drawing.Point(69, 88)
		Me._Label2_2.Name = "_Label2_2"
		Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2.Size = New System.Drawing.Size(53, 12)
		Me._Label2_2.TabIndex = 65
		Me._Label2_2.Text = "端末番号"
		Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_1
		'
		Me._Label2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
		Me._Label2_1.Location = New System.Drawing.Point(125, 88)
		Me._Label2_1.Name = "_Label2_1"
		Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1.Size = New System.Drawing.Size(85, 12)
		Me._Label2_1.TabIndex = 64
		Me._Label2_1.Text = "端末名称"
		Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_0
		'
		Me._Label2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
		Me._Label2_0.Location = New System.Drawing.Point(317, 88)
		Me._Label2_0.Name = "_Label2_0"
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.Size = New System.Drawing.Size(85, 12)
		Me._Label2_0.TabIndex = 63
		Me._Label2_0.Text = "カード番号"
		Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label8_13
		'
		Me._Label8_13.BackColor = System.Drawing.SystemColors.Window
		Me._Label8_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label8_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label8_13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.SetIndex(Me._Label8_13, CType(13, Short))
		Me._Label8_13.Location = New System.Drawing.Point(13, 312)
		Me._Label8_13.Name = "_Label8_13"
		Me._Label8_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_13.Size = New System.Drawing.Size(54, 17)
		Me._Label8_13.TabIndex = 62
		Me._Label8_13.Text = "99999"
		Me._Label8_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label8_12
		'
		Me._Label8_12.BackColor = System.Drawing.SystemColors.Window
		Me._Label8_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label8_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label8_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.SetIndex(Me._Label8_12, CType(12, Short))
		Me._Label8_12.Location = New System.Drawing.Point(13, 296)
		Me._Label8_12.Name = "_Label8_12"
		Me._Label8_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_12.Size = New System.Drawing.Size(54, 17)
		Me._Label8_12.TabIndex = 61
		Me._Label8_12.Text = "99999"
		Me._Label8_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label8_11
		'
		Me._Label8_11.BackColor = System.Drawing.SystemColors.Window
		Me._Label8_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label8_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label8_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.SetIndex(Me._Label8_11, CType(11, Short))
		Me._Label8_11.Location = New System.Drawing.Point(13, 280)
		Me._Label8_11.Name = "_Label8_11"
		Me._Label8_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_11.Size = New System.Drawing.Size(54, 17)
		Me._Label8_11.TabIndex = 60
		Me._Label8_11.Text = "99999"
		Me._Label8_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label8_10
		'
		Me._Label8_10.BackColor = System.Drawing.SystemColors.Window
		Me._Label8_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label8_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label8_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.SetIndex(Me._Label8_10, CType(10, Short))
		Me._Label8_10.Location = New System.Drawing.Point(13, 264)
		Me._Label8_10.Name = "_Label8_10"
		Me._Label8_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_10.Size = New System.Drawing.Size(54, 17)
		Me._Label8_10.TabIndex = 59
		Me._Label8_10.Text = "99999"
		Me._Label8_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label8_9
		'
		Me._Label8_9.BackColor = System.Drawing.SystemColors.Window
		Me._Label8_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label8_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label8_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.SetIndex(Me._Label8_9, CType(9, Short))
		Me._Label8_9.Location = New System.Drawing.Point(13, 248)
		Me._Label8_9.Name = "_Label8_9"
		Me._Label8_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_9.Size = New System.Drawing.Size(54, 17)
		Me._Label8_9.TabIndex = 58
		Me._Label8_9.Text = "99999"
		Me._Label8_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label8_8
		'
		Me._Label8_8.BackColor = System.Drawing.SystemColors.Window
		Me._Label8_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label8_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label8_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.SetIndex(Me._Label8_8, CType(8, Short))
		Me._Label8_8.Location = New System.Drawing.Point(13, 232)
		Me._Label8_8.Name = "_Label8_8"
		Me._Label8_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_8.Size = New System.Drawing.Size(54, 17)
		Me._Label8_8.TabIndex = 57
		Me._Label8_8.Text = "99999"
		Me._Label8_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label8_7
		'
		Me._Label8_7.BackColor = System.Drawing.SystemColors.Window
		Me._Label8_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label8_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label8_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.SetIndex(Me._Label8_7, CType(7, Short))
		Me._Label8_7.Location = New System.Drawing.Point(13, 216)
		Me._Label8_7.Name = "_Label8_7"
		Me._Label8_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_7.Size = New System.Drawing.Size(54, 17)
		Me._Label8_7.TabIndex = 56
		Me._Label8_7.Text = "99999"
		Me._Label8_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label8_6
		'
		Me._Label8_6.BackColor = System.Drawing.SystemColors.Window
		Me._Label8_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label8_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label8_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.SetIndex(Me._Label8_6, CType(6, Short))
		Me._Label8_6.Location = New System.Drawing.Point(13, 200)
		Me._Label8_6.Name = "_Label8_6"
		Me._Label8_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_6.Size = New System.Drawing.Size(54, 17)
		Me._Label8_6.TabIndex = 55
		Me._Label8_6.Text = "99999"
		Me._Label8_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label8_5
		'
		Me._Label8_5.BackColor = System.Drawing.SystemColors.Window
		Me._Label8_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label8_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label8_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.SetIndex(Me._Label8_5, CType(5, Short))
		Me._Label8_5.Location = New System.Drawing.Point(13, 184)
		Me._Label8_5.Name = "_Label8_5"
		Me._Label8_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_5.Size = New System.Drawing.Size(54, 17)
		Me._Label8_5.TabIndex = 54
		Me._Label8_5.Text = "99999"
		Me._Label8_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label8_4
		'
		Me._Label8_4.BackColor = System.Drawing.SystemColors.Window
		Me._Label8_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label8_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label8_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.SetIndex(Me._Label8_4, CType(4, Short))
		Me._Label8_4.Location = New System.Drawing.Point(13, 168)
		Me._Label8_4.Name = "_Label8_4"
		Me._Label8_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_4.Size = New System.Drawing.Size(54, 17)
		Me._Label8_4.TabIndex = 53
		Me._Label8_4.Text = "99999"
		Me._Label8_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label8_3
		'
		Me._Label8_3.BackColor = System.Drawing.SystemColors.Window
		Me._Label8_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label8_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label8_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.SetIndex(Me._Label8_3, CType(3, Short))
		Me._Label8_3.Location = New System.Drawing.Point(13, 152)
		Me._Label8_3.Name = "_Label8_3"
		Me._Label8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_3.Size = New System.Drawing.Size(54, 17)
		Me._Label8_3.TabIndex = 52
		Me._Label8_3.Text = "99999"
		Me._Label8_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label8_2
		'
		Me._Label8_2.BackColor = System.Drawing.SystemColors.Window
		Me._Label8_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label8_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label8_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.SetIndex(Me._Label8_2, CType(2, Short))
		Me._Label8_2.Location = New System.Drawing.Point(13, 136)
		Me._Label8_2.Name = "_Label8_2"
		Me._Label8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_2.Size = New System.Drawing.Size(54, 17)
		Me._Label8_2.TabIndex = 51
		Me._Label8_2.Text = "99999"
		Me._Label8_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label8_1
		'
		Me._Label8_1.BackColor = System.Drawing.SystemColors.Window
		Me._Label8_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label8_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label8_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.SetIndex(Me._Label8_1, CType(1, Short))
		Me._Label8_1.Location = New System.Drawing.Point(13, 120)
		Me._Label8_1.Name = "_Label8_1"
		Me._Label8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_1.Size = New System.Drawing.Size(54, 17)
		Me._Label8_1.TabIndex = 50
		Me._Label8_1.Text = "99999"
		Me._Label8_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label7_13
		'
		Me._Label7_13.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label7_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label7_13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.SetIndex(Me._Label7_13, CType(13, Short))
		Me._Label7_13.Location = New System.Drawing.Point(402, 312)
		Me._Label7_13.Name = "_Label7_13"
		Me._Label7_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_13.Size = New System.Drawing.Size(34, 17)
		Me._Label7_13.TabIndex = 49
		Me._Label7_13.Text = "99"
		Me._Label7_13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'_Label7_12
		'
		Me._Label7_12.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label7_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label7_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.SetIndex(Me._Label7_12, CType(12, Short))
		Me._Label7_12.Location = New System.Drawing.Point(402, 296)
		Me._Label7_12.Name = "_Label7_12"
		Me._Label7_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_12.Size = New System.Drawing.Size(34, 17)
		Me._Label7_12.TabIndex = 48
		Me._Label7_12.Text = "99"
		Me._Label7_12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'_Label7_11
		'
		Me._Label7_11.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label7_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label7_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.SetIndex(Me._Label7_11, CType(11, Short))
		Me._Label7_11.Location = New System.Drawing.Point(402, 280)
		Me._Label7_11.Name = "_Label7_11"
		Me._Label7_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_11.Size = New System.Drawing.Size(34, 17)
		Me._Label7_11.TabIndex = 47
		Me._Label7_11.Text = "99"
		Me._Label7_11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'_Label7_10
		'
		Me._Label7_10.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label7_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label7_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.SetIndex(Me._Label7_10, CType(10, Short))
		Me._Label7_10.Location = New System.Drawing.Point(402, 264)
		Me._Label7_10.Name = "_Label7_10"
		Me._Label7_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_10.Size = New System.Drawing.Size(34, 17)
		Me._Label7_10.TabIndex = 46
		Me._Label7_10.Text = "99"
		Me._Label7_10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'_Label7_9
		'
		Me._Label7_9.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label7_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label7_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.SetIndex(Me._Label7_9, CType(9, Short))
		Me._Label7_9.Location = New System.Drawing.Point(402, 248)
		Me._Label7_9.Name = "_Label7_9"
		Me._Label7_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_9.Size = New System.Drawing.Size(34, 17)
		Me._Label7_9.TabIndex = 45
		Me._Label7_9.Text = "99"
		Me._Label7_9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'_Label7_8
		'
		Me._Label7_8.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label7_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label7_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.SetIndex(Me._Label7_8, CType(8, Short))
		Me._Label7_8.Location = New System.Drawing.Point(402, 232)
		Me._Label7_8.Name = "_Label7_8"
		Me._Label7_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_8.Size = New System.Drawing.Size(34, 17)
		Me._Label7_8.TabIndex = 44
		Me._Label7_8.Text = "99"
		Me._Label7_8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'_Label7_7
		'
		Me._Label7_7.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label7_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label7_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.SetIndex(Me._Label7_7, CType(7, Short))
		Me._Label7_7.Location = New System.Drawing.Point(402, 216)
		Me._Label7_7.Name = "_Label7_7"
		Me._Label7_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_7.Size = New System.Drawing.Size(34, 17)
		Me._Label7_7.TabIndex = 43
		Me._Label7_7.Text = "99"
		Me._Label7_7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'_Label7_6
		'
		Me._Label7_6.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label7_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label7_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.SetIndex(Me._Label7_6, CType(6, Short))
		Me._Label7_6.Location = New System.Drawing.Point(402, 200)
		Me._Label7_6.Name = "_Label7_6"
		Me._Label7_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_6.Size = New System.Drawing.Size(34, 17)
		Me._Label7_6.TabIndex = 42
		Me._Label7_6.Text = "99"
		Me._Label7_6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'_Label7_5
		'
		Me._Label7_5.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label7_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label7_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.SetIndex(Me._Label7_5, CType(5, Short))
		Me._Label7_5.Location = New System.Drawing.Point(402, 184)
		Me._Label7_5.Name = "_Label7_5"
		Me._Label7_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_5.Size = New System.Drawing.Size(34, 17)
		Me._Label7_5.TabIndex = 41
		Me._Label7_5.Text = "99"
		Me._Label7_5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'_Label7_4
		'
		Me._Label7_4.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label7_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label7_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.SetIndex(Me._Label7_4, CType(4, Short))
		Me._Label7_4.Location = New System.Drawing.Point(402, 168)
		Me._Label7_4.Name = "_Label7_4"
		Me._Label7_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_4.Size = New System.Drawing.Size(34, 17)
		Me._Label7_4.TabIndex = 40
		Me._Label7_4.Text = "99"
		Me._Label7_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'_Label7_3
		'
		Me._Label7_3.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label7_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label7_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.SetIndex(Me._Label7_3, CType(3, Short))
		Me._Label7_3.Location = New System.Drawing.Point(402, 152)
		Me._Label7_3.Name = "_Label7_3"
		Me._Label7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_3.Size = New System.Drawing.Size(34, 17)
		Me._Label7_3.TabIndex = 39
		Me._Label7_3.Text = "99"
		Me._Label7_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'_Label7_2
		'
		Me._Label7_2.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label7_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label7_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.SetIndex(Me._Label7_2, CType(2, Short))
		Me._Label7_2.Location = New System.Drawing.Point(402, 136)
		Me._Label7_2.Name = "_Label7_2"
		Me._Label7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_2.Size = New System.Drawing.Size(34, 17)
		Me._Label7_2.TabIndex = 38
		Me._Label7_2.Text = "99"
		Me._Label7_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'_Label7_1
		'
		Me._Label7_1.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label7_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label7_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.SetIndex(Me._Label7_1, CType(1, Short))
		Me._Label7_1.Location = New System.Drawing.Point(402, 120)
		Me._Label7_1.Name = "_Label7_1"
		Me._Label7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_1.Size = New System.Drawing.Size(34, 17)
		Me._Label7_1.TabIndex = 37
		Me._Label7_1.Text = "99"
		Me._Label7_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'_Label7_0
		'
		Me._Label7_0.BackColor = System.Drawing.SystemColors.Window
		Me._Label7_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label7_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label7_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label7_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.SetIndex(Me._Label7_0, CType(0, Short))
		Me._Label7_0.Location = New System.Drawing.Point(402, 104)
		Me._Label7_0.Name = "_Label7_0"
		Me._Label7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label7_0.Size = New System.Drawing.Size(34, 17)
		Me._Label7_0.TabIndex = 36
		Me._Label7_0.Text = "99"
		Me._Label7_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'_Label6_13
		'
		Me._Label6_13.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label6_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.SetIndex(Me._Label6_13, CType(13, Short))
		Me._Label6_13.Location = New System.Drawing.Point(314, 312)
		Me._Label6_13.Name = "_Label6_13"
		Me._Label6_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_13.Size = New System.Drawing.Size(89, 17)
		Me._Label6_13.TabIndex = 35
		Me._Label6_13.Text = "9999"
		Me._Label6_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label6_12
		'
		Me._Label6_12.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label6_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.SetIndex(Me._Label6_12, CType(12, Short))
		Me._Label6_12.Location = New System.Drawing.Point(314, 296)
		Me._Label6_12.Name = "_Label6_12"
		Me._Label6_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_12.Size = New System.Drawing.Size(89, 17)
		Me._Label6_12.TabIndex = 34
		Me._Label6_12.Text = "9999"
		Me._Label6_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label6_11
		'
		Me._Label6_11.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label6_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.SetIndex(Me._Label6_11, CType(11, Short))
		Me._Label6_11.Location = New System.Drawing.Point(314, 280)
		Me._Label6_11.Name = "_Label6_11"
		Me._Label6_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_11.Size = New System.Drawing.Size(89, 17)
		Me._Label6_11.TabIndex = 33
		Me._Label6_11.Text = "9999"
		Me._Label6_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label6_10
		'
		Me._Label6_10.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label6_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.SetIndex(Me._Label6_10, CType(10, Short))
		Me._Label6_10.Location = New System.Drawing.Point(314, 264)
		Me._Label6_10.Name = "_Label6_10"
		Me._Label6_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_10.Size = New System.Drawing.Size(89, 17)
		Me._Label6_10.TabIndex = 32
		Me._Label6_10.Text = "9999"
		Me._Label6_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label6_9
		'
		Me._Label6_9.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label6_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.SetIndex(Me._Label6_9, CType(9, Short))
		Me._Label6_9.Location = New System.Drawing.Point(314, 248)
		Me._Label6_9.Name = "_Label6_9"
		Me._Label6_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_9.Size = New System.Drawing.Size(89, 17)
		Me._Label6_9.TabIndex = 31
		Me._Label6_9.Text = "9999"
		Me._Label6_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label6_8
		'
		Me._Label6_8.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label6_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.SetIndex(Me._Label6_8, CType(8, Short))
		Me._Label6_8.Location = New System.Drawing.Point(314, 232)
		Me._Label6_8.Name = "_Label6_8"
		Me._Label6_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_8.Size = New System.Drawing.Size(89, 17)
		Me._Label6_8.TabIndex = 30
		Me._Label6_8.Text = "9999"
		Me._Label6_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label6_7
		'
		Me._Label6_7.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label6_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.SetIndex(Me._Label6_7, CType(7, Short))
		Me._Label6_7.Location = New System.Drawing.Point(314, 216)
		Me._Label6_7.Name = "_Label6_7"
		Me._Label6_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_7.Size = New System.Drawing.Size(89, 17)
		Me._Label6_7.TabIndex = 29
		Me._Label6_7.Text = "9999"
		Me._Label6_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label6_6
		'
		Me._Label6_6.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label6_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.SetIndex(Me._Label6_6, CType(6, Short))
		Me._Label6_6.Location = New System.Drawing.Point(314, 200)
		Me._Label6_6.Name = "_Label6_6"
		Me._Label6_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_6.Size = New System.Drawing.Size(89, 17)
		Me._Label6_6.TabIndex = 28
		Me._Label6_6.Text = "9999"
		Me._Label6_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label6_5
		'
		Me._Label6_5.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label6_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.SetIndex(Me._Label6_5, CType(5, Short))
		Me._Label6_5.Location = New System.Drawing.Point(314, 184)
		Me._Label6_5.Name = "_Label6_5"
		Me._Label6_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_5.Size = New System.Drawing.Size(89, 17)
		Me._Label6_5.TabIndex = 27
		Me._Label6_5.Text = "9999"
		Me._Label6_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label6_4
		'
		Me._Label6_4.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label6_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.SetIndex(Me._Label6_4, CType(4, Short))
		Me._Label6_4.Location = New System.Drawing.Point(314, 168)
		Me._Label6_4.Name = "_Label6_4"
		Me._Label6_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_4.Size = New System.Drawing.Size(89, 17)
		Me._Label6_4.TabIndex = 26
		Me._Label6_4.Text = "9999"
		Me._Label6_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label6_3
		'
		Me._Label6_3.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label6_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.SetIndex(Me._Label6_3, CType(3, Short))
		Me._Label6_3.Location = New System.Drawing.Point(314, 152)
		Me._Label6_3.Name = "_Label6_3"
		Me._Label6_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_3.Size = New System.Drawing.Size(89, 17)
		Me._Label6_3.TabIndex = 25
		Me._Label6_3.Text = "9999"
		Me._Label6_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label6_2
		'
		Me._Label6_2.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label6_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.SetIndex(Me._Label6_2, CType(2, Short))
		Me._Label6_2.Location = New System.Drawing.Point(314, 136)
		Me._Label6_2.Name = "_Label6_2"
		Me._Label6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_2.Size = New System.Drawing.Size(89, 17)
		Me._Label6_2.TabIndex = 24
		Me._Label6_2.Text = "9999"
		Me._Label6_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label6_1
		'
		Me._Label6_1.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label6_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.SetIndex(Me._Label6_1, CType(1, Short))
		Me._Label6_1.Location = New System.Drawing.Point(314, 120)
		Me._Label6_1.Name = "_Label6_1"
		Me._Label6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_1.Size = New System.Drawing.Size(89, 17)
		Me._Label6_1.TabIndex = 23
		Me._Label6_1.Text = "9999"
		Me._Label6_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label6_0
		'
		Me._Label6_0.BackColor = System.Drawing.SystemColors.Window
		Me._Label6_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label6_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.SetIndex(Me._Label6_0, CType(0, Short))
		Me._Label6_0.Location = New System.Drawing.Point(314, 104)
		Me._Label6_0.Name = "_Label6_0"
		Me._Label6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_0.Size = New System.Drawing.Size(89, 17)
		Me._Label6_0.TabIndex = 22
		Me._Label6_0.Text = "9999"
		Me._Label6_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label2_10
		'
		Me._Label2_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_10, CType(10, Short))
		Me._Label2_10.Location = New System.Drawing.Point(405, 88)
		Me._Label2_10.Name = "_Label2_10"
		Me._Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_10.Size = New System.Drawing.Size(30, 12)
		Me._Label2_10.TabIndex = 21
		Me._Label2_10.Text = "入退"
		Me._Label2_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
		Me._Label1_0.Location = New System.Drawing.Point(210, 104)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(105, 17)
		Me._Label1_0.TabIndex = 20
		Me._Label1_0.Text = "Label1"
		Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label2_8
		'
		Me._Label2_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_8, CType(8, Short))
		Me._Label2_8.Location = New System.Drawing.Point(213, 88)
		Me._Label2_8.Name = "_Label2_8"
		Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_8.Size = New System.Drawing.Size(101, 12)
		Me._Label2_8.TabIndex = 19
		Me._Label2_8.Text = "日     時"
		Me._Label2_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
		Me._Label1_1.Location = New System.Drawing.Point(210, 120)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(105, 17)
		Me._Label1_1.TabIndex = 18
		Me._Label1_1.Text = "Label1"
		Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_2
		'
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
		Me._Label1_2.Location = New System.Drawing.Point(210, 136)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(105, 17)
		Me._Label1_2.TabIndex = 17
		Me._Label1_2.Text = "Label1"
		Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_3
		'
		Me._Label1_3.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
		Me._Label1_3.Location = New System.Drawing.Point(210, 152)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(105, 17)
		Me._Label1_3.TabIndex = 16
		Me._Label1_3.Text = "Label1"
		Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_4
		'
		Me._Label1_4.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
		Me._Label1_4.Location = New System.Drawing.Point(210, 168)
		Me._Label1_4.Name = "_Label1_4"
		Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_4.Size = New System.Drawing.Size(105, 17)
		Me._Label1_4.TabIndex = 15
		Me._Label1_4.Text = "Label1"
		Me._Label1_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_5
		'
		Me._Label1_5.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.SetIndex(Me._Label1_5, CType(5, Short))
		Me._Label1_5.Location = New System.Drawing.Point(210, 184)
		Me._Label1_5.Name = "_Label1_5"
		Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_5.Size = New System.Drawing.Size(105, 17)
		Me._Label1_5.TabIndex = 14
		Me._Label1_5.Text = "Label1"
		Me._Label1_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_6
		'
		Me._Label1_6.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.SetIndex(Me._Label1_6, CType(6, Short))
		Me._Label1_6.Location = New System.Drawing.Point(210, 200)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_6.Size = New System.Drawing.Size(105, 17)
		Me._Label1_6.TabIndex = 13
		Me._Label1_6.Text = "Label1"
		Me._Label1_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_7
		'
		Me._Label1_7.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.SetIndex(Me._Label1_7, CType(7, Short))
		Me._Label1_7.Location = New System.Drawing.Point(210, 216)
		Me._Label1_7.Name = "_Label1_7"
		Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_7.Size = New System.Drawing.Size(105, 17)
		Me._Label1_7.TabIndex = 12
		Me._Label1_7.Text = "Label1"
		Me._Label1_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_8
		'
		Me._Label1_8.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.SetIndex(Me._Label1_8, CType(8, Short))
		Me._Label1_8.Location = New System.Drawing.Point(210, 232)
		Me._Label1_8.Name = "_Label1_8"
		Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_8.Size = New System.Drawing.Size(105, 17)
		Me._Label1_8.TabIndex = 11
		Me._Label1_8.Text = "Label1"
		Me._Label1_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_9
		'
		Me._Label1_9.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.SetIndex(Me._Label1_9, CType(9, Short))
		Me._Label1_9.Location = New System.Drawing.Point(210, 248)
		Me._Label1_9.Name = "_Label1_9"
		Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_9.Size = New System.Drawing.Size(105, 17)
		Me._Label1_9.TabIndex = 10
		Me._Label1_9.Text = "Label1"
		Me._Label1_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_10
		'
		Me._Label1_10.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.SetIndex(Me._Label1_10, CType(10, Short))
		Me._Label1_10.Location = New System.Drawing.Point(210, 264)
		Me._Label1_10.Name = "_Label1_10"
		Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_10.Size = New System.Drawing.Size(105, 17)
		Me._Label1_10.TabIndex = 9
		Me._Label1_10.Text = "Label1"
		Me._Label1_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_11
		'
		Me._Label1_11.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.SetIndex(Me._Label1_11, CType(11, Short))
		Me._Label1_11.Location = New System.Drawing.Point(210, 280)
		Me._Label1_11.Name = "_Label1_11"
		Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_11.Size = New System.Drawing.Size(105, 17)
		Me._Label1_11.TabIndex = 8
		Me._Label1_11.Text = "Label1"
		Me._Label1_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_12
		'
		Me._Label1_12.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label1_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.SetIndex(Me._Label1_12, CType(12, Short))
		Me._Label1_12.Location = New System.Drawing.Point(210, 296)
		Me._Label1_12.Name = "_Label1_12"
		Me._Label1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_12.Size = New System.Drawing.Size(105, 17)
		Me._Label1_12.TabIndex = 7
		Me._Label1_12.Text = "Label1"
		Me._Label1_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label1_13
		'
		Me._Label1_13.BackColor = System.Drawing.SystemColors.Window
		Me._Label1_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.SetIndex(Me._Label1_13, CType(13, Short))
		Me._Label1_13.Location = New System.Drawing.Point(210, 312)
		Me._Label1_13.Name = "_Label1_13"
		Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_13.Size = New System.Drawing.Size(105, 17)
		Me._Label1_13.TabIndex = 6
		Me._Label1_13.Text = "Label1"
		Me._Label1_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label8_0
		'
		Me._Label8_0.BackColor = System.Drawing.SystemColors.Window
		Me._Label8_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label8_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label8_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label8_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.SetIndex(Me._Label8_0, CType(0, Short))
		Me._Label8_0.Location = New System.Drawing.Point(13, 104)
		Me._Label8_0.Name = "_Label8_0"
		Me._Label8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label8_0.Size = New System.Drawing.Size(54, 17)
		Me._Label8_0.TabIndex = 5
		Me._Label8_0.Text = "99999"
		Me._Label8_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'_Label2_3
		'
		Me._Label2_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_3, CType(3, Short))
		Me._Label2_3.Location = New System.Drawing.Point(14, 88)
		Me._Label2_3.Name = "_Label2_3"
		Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3.Size = New System.Drawing.Size(50, 12)
		Me._Label2_3.TabIndex = 4
		Me._Label2_3.Text = "NO"
		Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label2_5
		'
		Me._Label2_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._Label2_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_5.ForeColor = System.Drawing.Color.White
		Me.Label2.SetIndex(Me._Label2_5, CType(5, Short))
		Me._Label2_5.Location = New System.Drawing.Point(123, 13)
		Me._Label2_5.Name = "_Label2_5"
		Me._Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_5.Size = New System.Drawing.Size(203, 21)
		Me._Label2_5.TabIndex = 3
		Me._Label2_5.Text = " 　　　　タイトル　　　　 "
		Me._Label2_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'frmDataList
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(449, 345)
		Me.Controls.Add(Me.cmdNext)
		Me.Controls.Add(Me.cmdBefore)
		Me.Controls.Add(Me.cmdClose)
		Me.Controls.Add(Me._Label5_13)
		Me.Controls.Add(Me._Label5_12)
		Me.Controls.Add(Me._Label5_11)
		Me.Controls.Add(Me._Label5_10)
		Me.Controls.Add(Me._Label5_9)
		Me.Controls.Add(Me._Label5_8)
		Me.Controls.Add(Me._Label5_7)
		Me.Controls.Add(Me._Label5_6)
		Me.Controls.Add(Me._Label5_5)
		Me.Controls.Add(Me._Label5_4)
		Me.Controls.Add(Me._Label5_3)
		Me.Controls.Add(Me._Label5_2)
		Me.Controls.Add(Me._Label5_1)
		Me.Controls.Add(Me._Label5_0)
		Me.Controls.Add(Me._Label4_13)
		Me.Controls.Add(Me._Label4_12)
		Me.Controls.Add(Me._Label4_11)
		Me.Controls.Add(Me._Label4_10)
		Me.Controls.Add(Me._Label4_9)
		Me.Controls.Add(Me._Label4_8)
		Me.Controls.Add(Me._Label4_7)
		Me.Controls.Add(Me._Label4_6)
		Me.Controls.Add(Me._Label4_5)
		Me.Controls.Add(Me._Label4_4)
		Me.Controls.Add(Me._Label4_3)
		Me.Controls.Add(Me._Label4_2)
		Me.Controls.Add(Me._Label4_1)
		Me.Controls.Add(Me._Label4_0)
		Me.Controls.Add(Me._Label2_2)
		Me.Controls.Add(Me._Label2_1)
		Me.Controls.Add(Me._Label2_0)
		Me.Controls.Add(Me._Label8_13)
		Me.Controls.Add(Me._Label8_12)
		Me.Controls.Add(Me._Label8_11)
		Me.Controls.Add(Me._Label8_10)
		Me.Controls.Add(Me._Label8_9)
		Me.Controls.Add(Me._Label8_8)
		Me.Controls.Add(Me._Label8_7)
		Me.Controls.Add(Me._Label8_6)
		Me.Controls.Add(Me._Label8_5)
		Me.Controls.Add(Me._Label8_4)
		Me.Controls.Add(Me._Label8_3)
		Me.Controls.Add(Me._Label8_2)
		Me.Controls.Add(Me._Label8_1)
		Me.Controls.Add(Me._Label7_13)
		Me.Controls.Add(Me._Label7_12)
		Me.Controls.Add(Me._Label7_11)
		Me.Controls.Add(Me._Label7_10)
		Me.Controls.Add(Me._Label7_9)
		Me.Controls.Add(Me._Label7_8)
		Me.Controls.Add(Me._Label7_7)
		Me.Controls.Add(Me._Label7_6)
		Me.Controls.Add(Me._Label7_5)
		Me.Controls.Add(Me._Label7_4)
		Me.Controls.Add(Me._Label7_3)
		Me.Controls.Add(Me._Label7_2)
		Me.Controls.Add(Me._Label7_1)
		Me.Controls.Add(Me._Label7_0)
		Me.Controls.Add(Me._Label6_13)
		Me.Controls.Add(Me._Label6_12)
		Me.Controls.Add(Me._Label6_11)
		Me.Controls.Add(Me._Label6_10)
		Me.Controls.Add(Me._Label6_9)
		Me.Controls.Add(Me._Label6_8)
		Me.Controls.Add(Me._Label6_7)
		Me.Controls.Add(Me._Label6_6)
		Me.Controls.Add(Me._Label6_5)
		Me.Controls.Add(Me._Label6_4)
		Me.Controls.Add(Me._Label6_3)
		Me.Controls.Add(Me._Label6_2)
		Me.Controls.Add(Me._Label6_1)
		Me.Controls.Add(Me._Label6_0)
		Me.Controls.Add(Me._Label2_10)
		Me.Controls.Add(Me._Label1_0)
		Me.Controls.Add(Me._Label2_8)
		Me.Controls.Add(Me._Label1_1)
		Me.Controls.Add(Me._Label1_2)
		Me.Controls.Add(Me._Label1_3)
		Me.Controls.Add(Me._Label1_4)
		Me.Controls.Add(Me._Label1_5)
		Me.Controls.Add(Me._Label1_6)
		Me.Controls.Add(Me._Label1_7)
		Me.Controls.Add(Me._Label1_8)
		Me.Controls.Add(Me._Label1_9)
		Me.Controls.Add(Me._Label1_10)
		Me.Controls.Add(Me._Label1_11)
		Me.Controls.Add(Me._Label1_12)
		Me.Controls.Add(Me._Label1_13)
		Me.Controls.Add(Me._Label8_0)
		Me.Controls.Add(Me._Label2_3)
		Me.Controls.Add(Me._Label2_5)
		Me.Controls.Add(Me.ShapeContainer1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(299, 85)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmDataList"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "データ一覧"
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Line1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Shape1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
