Partial Class frmCalendar
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me._Shape1_1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me._Shape1_0 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.cmdBefore = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me._cmdYoubi2_6 = New System.Windows.Forms.Button
        Me._cmdYoubi2_5 = New System.Windows.Forms.Button
        Me._cmdYoubi2_4 = New System.Windows.Forms.Button
        Me._cmdYoubi2_3 = New System.Windows.Forms.Button
        Me._cmdYoubi2_2 = New System.Windows.Forms.Button
        Me._cmdYoubi2_1 = New System.Windows.Forms.Button
        Me._cmdYoubi2_0 = New System.Windows.Forms.Button
        Me.cboMonth = New System.Windows.Forms.ComboBox
        Me.cboYear = New System.Windows.Forms.ComboBox
        Me.cmdSet = New System.Windows.Forms.Button
        Me._cmdYoubi1_0 = New System.Windows.Forms.Button
        Me._cmdYoubi1_6 = New System.Windows.Forms.Button
        Me._cmdYoubi1_5 = New System.Windows.Forms.Button
        Me._cmdYoubi1_4 = New System.Windows.Forms.Button
        Me._cmdYoubi1_3 = New System.Windows.Forms.Button
        Me._cmdYoubi1_2 = New System.Windows.Forms.Button
        Me._cmdYoubi1_1 = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me._optKyuuka_3 = New System.Windows.Forms.RadioButton
        Me._optKyuuka_2 = New System.Windows.Forms.RadioButton
        Me._optKyuuka_1 = New System.Windows.Forms.RadioButton
        Me._optKyuuka_0 = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me._lblDay2_41 = New System.Windows.Forms.Label
        Me._lblDay2_40 = New System.Windows.Forms.Label
        Me._lblDay2_39 = New System.Windows.Forms.Label
        Me._lblDay2_38 = New System.Windows.Forms.Label
        Me._lblDay2_37 = New System.Windows.Forms.Label
        Me._lblDay2_36 = New System.Windows.Forms.Label
        Me._lblDay2_35 = New System.Windows.Forms.Label
        Me._lblDay2_34 = New System.Windows.Forms.Label
        Me._lblDay2_33 = New System.Windows.Forms.Label
        Me._lblDay2_32 = New System.Windows.Forms.Label
        Me._lblDay2_31 = New System.Windows.Forms.Label
        Me._lblDay2_30 = New System.Windows.Forms.Label
        Me._lblDay2_29 = New System.Windows.Forms.Label
        Me._lblDay2_28 = New System.Windows.Forms.Label
        Me._lblDay2_27 = New System.Windows.Forms.Label
        Me._lblDay2_26 = New System.Windows.Forms.Label
        Me._lblDay2_25 = New System.Windows.Forms.Label
        Me._lblDay2_24 = New System.Windows.Forms.Label
        Me._lblDay2_23 = New System.Windows.Forms.Label
        Me._lblDay2_22 = New System.Windows.Forms.Label
        Me._lblDay2_21 = New System.Windows.Forms.Label
        Me._lblDay2_20 = New System.Windows.Forms.Label
        Me._lblDay2_19 = New System.Windows.Forms.Label
        Me._lblDay2_18 = New System.Windows.Forms.Label
        Me._lblDay2_17 = New System.Windows.Forms.Label
        Me._lblDay2_16 = New System.Windows.Forms.Label
        Me._lblDay2_15 = New System.Windows.Forms.Label
        Me._lblDay2_14 = New System.Windows.Forms.Label
        Me._lblDay2_13 = New System.Windows.Forms.Label
        Me._lblDay2_12 = New System.Windows.Forms.Label
        Me._lblDay2_11 = New System.Windows.Forms.Label
        Me._lblDay2_10 = New System.Windows.Forms.Label
        Me._lblDay2_9 = New System.Windows.Forms.Label
        Me._lblDay2_8 = New System.Windows.Forms.Label
        Me._lblDay2_7 = New System.Windows.Forms.Label
        Me._lblDay2_6 = New System.Windows.Forms.Label
        Me._lblDay2_5 = New System.Windows.Forms.Label
        Me._lblDay2_4 = New System.Windows.Forms.Label
        Me._lblDay2_3 = New System.Windows.Forms.Label
        Me._lblDay2_2 = New System.Windows.Forms.Label
        Me._lblDay2_1 = New System.Windows.Forms.Label
        Me._lblDay2_0 = New System.Windows.Forms.Label
        Me._lblDay1_41 = New System.Windows.Forms.Label
        Me._lblDay1_40 = New System.Windows.Forms.Label
        Me._lblDay1_39 = New System.Windows.Forms.Label
        Me._lblDay1_38 = New System.Windows.Forms.Label
        Me._lblDay1_37 = New System.Windows.Forms.Label
        Me._lblDay1_36 = New System.Windows.Forms.Label
        Me._lblDay1_35 = New System.Windows.Forms.Label
        Me._lblDay1_34 = New System.Windows.Forms.Label
        Me._lblDay1_33 = New System.Windows.Forms.Label
        Me._lblDay1_32 = New System.Windows.Forms.Label
        Me._lblDay1_31 = New System.Windows.Forms.Label
        Me._lblDay1_30 = New System.Windows.Forms.Label
        Me._lblDay1_29 = New System.Windows.Forms.Label
        Me._lblDay1_28 = New System.Windows.Forms.Label
        Me._lblDay1_27 = New System.Windows.Forms.Label
        Me._lblDay1_26 = New System.Windows.Forms.Label
        Me._lblDay1_25 = New System.Windows.Forms.Label
        Me._lblDay1_24 = New System.Windows.Forms.Label
        Me._lblDay1_23 = New System.Windows.Forms.Label
        Me._lblDay1_22 = New System.Windows.Forms.Label
        Me._lblDay1_21 = New System.Windows.Forms.Label
        Me._lblDay1_20 = New System.Windows.Forms.Label
        Me._lblDay1_19 = New System.Windows.Forms.Label
        Me._lblDay1_18 = New System.Windows.Forms.Label
        Me._lblDay1_17 = New System.Windows.Forms.Label
        Me._lblDay1_16 = New System.Windows.Forms.Label
        Me._lblDay1_15 = New System.Windows.Forms.Label
        Me._lblDay1_14 = New System.Windows.Forms.Label
        Me._lblDay1_13 = New System.Windows.Forms.Label
        Me._lblDay1_12 = New System.Windows.Forms.Label
        Me._lblDay1_11 = New System.Windows.Forms.Label
        Me._lblDay1_10 = New System.Windows.Forms.Label
        Me._lblDay1_9 = New System.Windows.Forms.Label
        Me._lblDay1_8 = New System.Windows.Forms.Label
        Me._lblDay1_7 = New System.Windows.Forms.Label
        Me._lblDay1_6 = New System.Windows.Forms.Label
        Me._lblDay1_5 = New System.Windows.Forms.Label
        Me._lblDay1_4 = New System.Windows.Forms.Label
        Me._lblDay1_3 = New System.Windows.Forms.Label
        Me._lblDay1_2 = New System.Windows.Forms.Label
        Me._lblDay1_1 = New System.Windows.Forms.Label
        Me._lblDay1_0 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdYoubi1 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.cmdYoubi2 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.lblDay1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblDay2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.optKyuuka = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Shape1 = New RectangleShapeArray(Me.components)
        Me.Frame1.SuspendLayout()
        CType(Me.cmdYoubi1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdYoubi2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optKyuuka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Shape1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me._Shape1_1, Me._Shape1_0})
        Me.ShapeContainer1.Size = New System.Drawing.Size(811, 533)
        Me.ShapeContainer1.TabIndex = 112
        Me.ShapeContainer1.TabStop = False
        '
        '_Shape1_1
        '
        Me._Shape1_1.BackColor = System.Drawing.SystemColors.Window
        Me._Shape1_1.BorderColor = System.Drawing.SystemColors.WindowText
        Me._Shape1_1.FillColor = System.Drawing.Color.Black
        Me.Shape1.SetIndex(Me._Shape1_1, CType(1, Short))
        Me._Shape1_1.Location = New System.Drawing.Point(418, 153)
        Me._Shape1_1.Name = "_Shape1_1"
        Me._Shape1_1.Size = New System.Drawing.Size(309, 233)
        '
        '_Shape1_0
        '
        Me._Shape1_0.BackColor = System.Drawing.SystemColors.Window
        Me._Shape1_0.BorderColor = System.Drawing.SystemColors.WindowText
        Me._Shape1_0.FillColor = System.Drawing.Color.Black
        Me.Shape1.SetIndex(Me._Shape1_0, CType(0, Short))
        Me._Shape1_0.Location = New System.Drawing.Point(83, 153)
        Me._Shape1_0.Name = "_Shape1_0"
        Me._Shape1_0.Size = New System.Drawing.Size(309, 233)
        '
        'cmdBefore
        '
        Me.cmdBefore.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBefore.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBefore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBefore.Location = New System.Drawing.Point(112, 84)
        Me.cmdBefore.Name = "cmdBefore"
        Me.cmdBefore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBefore.Size = New System.Drawing.Size(28, 20)
        Me.cmdBefore.TabIndex = 111
        Me.cmdBefore.TabStop = False
        Me.cmdBefore.Text = "＜"
        Me.cmdBefore.UseVisualStyleBackColor = False
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Location = New System.Drawing.Point(334, 84)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(28, 20)
        Me.cmdNext.TabIndex = 110
        Me.cmdNext.TabStop = False
        Me.cmdNext.Text = "＞"
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        '_cmdYoubi2_6
        '
        Me._cmdYoubi2_6.BackColor = System.Drawing.SystemColors.Control
        Me._cmdYoubi2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdYoubi2_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdYoubi2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYoubi2.SetIndex(Me._cmdYoubi2_6, CType(6, Short))
        Me._cmdYoubi2_6.Location = New System.Drawing.Point(686, 161)
        Me._cmdYoubi2_6.Name = "_cmdYoubi2_6"
        Me._cmdYoubi2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdYoubi2_6.Size = New System.Drawing.Size(36, 25)
        Me._cmdYoubi2_6.TabIndex = 107
        Me._cmdYoubi2_6.TabStop = False
        Me._cmdYoubi2_6.Text = "土"
        Me._cmdYoubi2_6.UseVisualStyleBackColor = False
        '
        '_cmdYoubi2_5
        '
        Me._cmdYoubi2_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmdYoubi2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdYoubi2_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdYoubi2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYoubi2.SetIndex(Me._cmdYoubi2_5, CType(5, Short))
        Me._cmdYoubi2_5.Location = New System.Drawing.Point(642, 161)
        Me._cmdYoubi2_5.Name = "_cmdYoubi2_5"
        Me._cmdYoubi2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdYoubi2_5.Size = New System.Drawing.Size(36, 25)
        Me._cmdYoubi2_5.TabIndex = 106
        Me._cmdYoubi2_5.TabStop = False
        Me._cmdYoubi2_5.Text = "金"
        Me._cmdYoubi2_5.UseVisualStyleBackColor = False
        '
        '_cmdYoubi2_4
        '
        Me._cmdYoubi2_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmdYoubi2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdYoubi2_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdYoubi2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYoubi2.SetIndex(Me._cmdYoubi2_4, CType(4, Short))
        Me._cmdYoubi2_4.Location = New System.Drawing.Point(598, 161)
        Me._cmdYoubi2_4.Name = "_cmdYoubi2_4"
        Me._cmdYoubi2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdYoubi2_4.Size = New System.Drawing.Size(36, 25)
        Me._cmdYoubi2_4.TabIndex = 105
        Me._cmdYoubi2_4.TabStop = False
        Me._cmdYoubi2_4.Text = "木"
        Me._cmdYoubi2_4.UseVisualStyleBackColor = False
        '
        '_cmdYoubi2_3
        '
        Me._cmdYoubi2_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmdYoubi2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdYoubi2_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdYoubi2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYoubi2.SetIndex(Me._cmdYoubi2_3, CType(3, Short))
        Me._cmdYoubi2_3.Location = New System.Drawing.Point(554, 161)
        Me._cmdYoubi2_3.Name = "_cmdYoubi2_3"
        Me._cmdYoubi2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdYoubi2_3.Size = New System.Drawing.Size(36, 25)
        Me._cmdYoubi2_3.TabIndex = 104
        Me._cmdYoubi2_3.TabStop = False
        Me._cmdYoubi2_3.Text = "水"
        Me._cmdYoubi2_3.UseVisualStyleBackColor = False
        '
        '_cmdYoubi2_2
        '
        Me._cmdYoubi2_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmdYoubi2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdYoubi2_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdYoubi2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYoubi2.SetIndex(Me._cmdYoubi2_2, CType(2, Short))
        Me._cmdYoubi2_2.Location = New System.Drawing.Point(510, 161)
        Me._cmdYoubi2_2.Name = "_cmdYoubi2_2"
        Me._cmdYoubi2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdYoubi2_2.Size = New System.Drawing.Size(36, 25)
        Me._cmdYoubi2_2.TabIndex = 103
        Me._cmdYoubi2_2.TabStop = False
        Me._cmdYoubi2_2.Text = "火"
        Me._cmdYoubi2_2.UseVisualStyleBackColor = False
        '
        '_cmdYoubi2_1
        '
        Me._cmdYoubi2_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdYoubi2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdYoubi2_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdYoubi2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYoubi2.SetIndex(Me._cmdYoubi2_1, CType(1, Short))
        Me._cmdYoubi2_1.Location = New System.Drawing.Point(466, 161)
        Me._cmdYoubi2_1.Name = "_cmdYoubi2_1"
        Me._cmdYoubi2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdYoubi2_1.Size = New System.Drawing.Size(36, 25)
        Me._cmdYoubi2_1.TabIndex = 102
        Me._cmdYoubi2_1.TabStop = False
        Me._cmdYoubi2_1.Text = "月"
        Me._cmdYoubi2_1.UseVisualStyleBackColor = False
        '
        '_cmdYoubi2_0
        '
        Me._cmdYoubi2_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdYoubi2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdYoubi2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdYoubi2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYoubi2.SetIndex(Me._cmdYoubi2_0, CType(0, Short))
        Me._cmdYoubi2_0.Location = New System.Drawing.Point(423, 161)
        Me._cmdYoubi2_0.Name = "_cmdYoubi2_0"
        Me._cmdYoubi2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdYoubi2_0.Size = New System.Drawing.Size(36, 25)
        Me._cmdYoubi2_0.TabIndex = 101
        Me._cmdYoubi2_0.TabStop = False
        Me._cmdYoubi2_0.Text = "日"
        Me._cmdYoubi2_0.UseVisualStyleBackColor = False
        '
        'cboMonth
        '
        Me.cboMonth.BackColor = System.Drawing.SystemColors.Window
        Me.cboMonth.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMonth.Location = New System.Drawing.Point(255, 84)
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMonth.Size = New System.Drawing.Size(40, 20)
        Me.cboMonth.TabIndex = 5
        '
        'cboYear
        '
        Me.cboYear.BackColor = System.Drawing.SystemColors.Window
        Me.cboYear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboYear.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboYear.Location = New System.Drawing.Point(174, 84)
        Me.cboYear.Name = "cboYear"
        Me.cboYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboYear.Size = New System.Drawing.Size(53, 20)
        Me.cboYear.TabIndex = 4
        '
        'cmdSet
        '
        Me.cmdSet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSet.Location = New System.Drawing.Point(628, 80)
        Me.cmdSet.Name = "cmdSet"
        Me.cmdSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSet.Size = New System.Drawing.Size(81, 33)
        Me.cmdSet.TabIndex = 3
        Me.cmdSet.Text = "登録"
        Me.cmdSet.UseVisualStyleBackColor = False
        '
        '_cmdYoubi1_0
        '
        Me._cmdYoubi1_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdYoubi1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdYoubi1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdYoubi1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYoubi1.SetIndex(Me._cmdYoubi1_0, CType(0, Short))
        Me._cmdYoubi1_0.Location = New System.Drawing.Point(88, 161)
        Me._cmdYoubi1_0.Name = "_cmdYoubi1_0"
        Me._cmdYoubi1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdYoubi1_0.Size = New System.Drawing.Size(36, 25)
        Me._cmdYoubi1_0.TabIndex = 16
        Me._cmdYoubi1_0.TabStop = False
        Me._cmdYoubi1_0.Text = "日"
        Me._cmdYoubi1_0.UseVisualStyleBackColor = False
        '
        '_cmdYoubi1_6
        '
        Me._cmdYoubi1_6.BackColor = System.Drawing.SystemColors.Control
        Me._cmdYoubi1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdYoubi1_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdYoubi1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYoubi1.SetIndex(Me._cmdYoubi1_6, CType(6, Short))
        Me._cmdYoubi1_6.Location = New System.Drawing.Point(351, 161)
        Me._cmdYoubi1_6.Name = "_cmdYoubi1_6"
        Me._cmdYoubi1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdYoubi1_6.Size = New System.Drawing.Size(36, 25)
        Me._cmdYoubi1_6.TabIndex = 15
        Me._cmdYoubi1_6.TabStop = False
        Me._cmdYoubi1_6.Text = "土"
        Me._cmdYoubi1_6.UseVisualStyleBackColor = False
        '
        '_cmdYoubi1_5
        '
        Me._cmdYoubi1_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmdYoubi1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdYoubi1_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdYoubi1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYoubi1.SetIndex(Me._cmdYoubi1_5, CType(5, Short))
        Me._cmdYoubi1_5.Location = New System.Drawing.Point(307, 161)
        Me._cmdYoubi1_5.Name = "_cmdYoubi1_5"
        Me._cmdYoubi1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdYoubi1_5.Size = New System.Drawing.Size(36, 25)
        Me._cmdYoubi1_5.TabIndex = 14
        Me._cmdYoubi1_5.TabStop = False
        Me._cmdYoubi1_5.Text = "金"
        Me._cmdYoubi1_5.UseVisualStyleBackColor = False
        '
        '_cmdYoubi1_4
        '
        Me._cmdYoubi1_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmdYoubi1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdYoubi1_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdYoubi1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYoubi1.SetIndex(Me._cmdYoubi1_4, CType(4, Short))
        Me._cmdYoubi1_4.Location = New System.Drawing.Point(263, 161)
        Me._cmdYoubi1_4.Name = "_cmdYoubi1_4"
        Me._cmdYoubi1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdYoubi1_4.Size = New System.Drawing.Size(36, 25)
        Me._cmdYoubi1_4.TabIndex = 13
        Me._cmdYoubi1_4.TabStop = False
        Me._cmdYoubi1_4.Text = "木"
        Me._cmdYoubi1_4.UseVisualStyleBackColor = False
        '
        '_cmdYoubi1_3
        '
        Me._cmdYoubi1_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmdYoubi1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdYoubi1_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdYoubi1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYoubi1.SetIndex(Me._cmdYoubi1_3, CType(3, Short))
        Me._cmdYoubi1_3.Location = New System.Drawing.Point(219, 161)
        Me._cmdYoubi1_3.Name = "_cmdYoubi1_3"
        Me._cmdYoubi1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdYoubi1_3.Size = New System.Drawing.Size(36, 25)
        Me._cmdYoubi1_3.TabIndex = 12
        Me._cmdYoubi1_3.TabStop = False
        Me._cmdYoubi1_3.Text = "水"
        Me._cmdYoubi1_3.UseVisualStyleBackColor = False
        '
        '_cmdYoubi1_2
        '
        Me._cmdYoubi1_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmdYoubi1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdYoubi1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdYoubi1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYoubi1.SetIndex(Me._cmdYoubi1_2, CType(2, Short))
        Me._cmdYoubi1_2.Location = New System.Drawing.Point(175, 161)
        Me._cmdYoubi1_2.Name = "_cmdYoubi1_2"
        Me._cmdYoubi1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdYoubi1_2.Size = New System.Drawing.Size(36, 25)
        Me._cmdYoubi1_2.TabIndex = 11
        Me._cmdYoubi1_2.TabStop = False
        Me._cmdYoubi1_2.Text = "火"
        Me._cmdYoubi1_2.UseVisualStyleBackColor = False
        '
        '_cmdYoubi1_1
        '
        Me._cmdYoubi1_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdYoubi1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdYoubi1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdYoubi1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYoubi1.SetIndex(Me._cmdYoubi1_1, CType(1, Short))
        Me._cmdYoubi1_1.Location = New System.Drawing.Point(131, 161)
        Me._cmdYoubi1_1.Name = "_cmdYoubi1_1"
        Me._cmdYoubi1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdYoubi1_1.Size = New System.Drawing.Size(36, 25)
        Me._cmdYoubi1_1.TabIndex = 10
        Me._cmdYoubi1_1.TabStop = False
        Me._cmdYoubi1_1.Text = "月"
        Me._cmdYoubi1_1.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._optKyuuka_3)
        Me.Frame1.Controls.Add(Me._optKyuuka_2)
        Me.Frame1.Controls.Add(Me._optKyuuka_1)
        Me.Frame1.Controls.Add(Me._optKyuuka_0)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(385, 72)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(223, 41)
        Me.Frame1.TabIndex = 9
        Me.Frame1.TabStop = False
        '
        '_optKyuuka_3
        '
        Me._optKyuuka_3.BackColor = System.Drawing.SystemColors.Control
        Me._optKyuuka_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKyuuka_3.ForeColor = System.Drawing.Color.LimeGreen
        Me.optKyuuka.SetIndex(Me._optKyuuka_3, CType(3, Short))
        Me._optKyuuka_3.Location = New System.Drawing.Point(171, 17)
        Me._optKyuuka_3.Name = "_optKyuuka_3"
        Me._optKyuuka_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKyuuka_3.Size = New System.Drawing.Size(47, 16)
        Me._optKyuuka_3.TabIndex = 3
        Me._optKyuuka_3.TabStop = True
        Me._optKyuuka_3.Text = "特日"
        Me._optKyuuka_3.UseVisualStyleBackColor = True
        '
        '_optKyuuka_2
        '
        Me._optKyuuka_2.BackColor = System.Drawing.SystemColors.Control
        Me._optKyuuka_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKyuuka_2.ForeColor = System.Drawing.Color.Blue
        Me.optKyuuka.SetIndex(Me._optKyuuka_2, CType(2, Short))
        Me._optKyuuka_2.Location = New System.Drawing.Point(110, 16)
        Me._optKyuuka_2.Name = "_optKyuuka_2"
        Me._optKyuuka_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKyuuka_2.Size = New System.Drawing.Size(59, 17)
        Me._optKyuuka_2.TabIndex = 2
        Me._optKyuuka_2.TabStop = True
        Me._optKyuuka_2.Text = "法定外"
        Me._optKyuuka_2.UseVisualStyleBackColor = False
        '
        '_optKyuuka_1
        '
        Me._optKyuuka_1.BackColor = System.Drawing.SystemColors.Control
        Me._optKyuuka_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKyuuka_1.ForeColor = System.Drawing.Color.Red
        Me.optKyuuka.SetIndex(Me._optKyuuka_1, CType(1, Short))
        Me._optKyuuka_1.Location = New System.Drawing.Point(59, 16)
        Me._optKyuuka_1.Name = "_optKyuuka_1"
        Me._optKyuuka_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKyuuka_1.Size = New System.Drawing.Size(49, 17)
        Me._optKyuuka_1.TabIndex = 1
        Me._optKyuuka_1.TabStop = True
        Me._optKyuuka_1.Text = "休日"
        Me._optKyuuka_1.UseVisualStyleBackColor = False
        '
        '_optKyuuka_0
        '
        Me._optKyuuka_0.BackColor = System.Drawing.SystemColors.Control
        Me._optKyuuka_0.Checked = True
        Me._optKyuuka_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKyuuka_0.ForeColor = System.Drawing.Color.Black
        Me.optKyuuka.SetIndex(Me._optKyuuka_0, CType(0, Short))
        Me._optKyuuka_0.Location = New System.Drawing.Point(8, 16)
        Me._optKyuuka_0.Name = "_optKyuuka_0"
        Me._optKyuuka_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKyuuka_0.Size = New System.Drawing.Size(49, 17)
        Me._optKyuuka_0.TabIndex = 0
        Me._optKyuuka_0.TabStop = True
        Me._optKyuuka_0.Text = "平日"
        Me._optKyuuka_0.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(418, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(309, 16)
        Me.Label7.TabIndex = 109
        Me.Label7.Text = "２００５年 ２月"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(83, 130)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(309, 16)
        Me.Label6.TabIndex = 108
        Me.Label6.Text = "２００５年 １月"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_41
        '
        Me._lblDay2_41.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_41.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_41.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_41, CType(41, Short))
        Me._lblDay2_41.Location = New System.Drawing.Point(682, 353)
        Me._lblDay2_41.Name = "_lblDay2_41"
        Me._lblDay2_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_41.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_41.TabIndex = 100
        Me._lblDay2_41.Text = "99"
        Me._lblDay2_41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_40
        '
        Me._lblDay2_40.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_40.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_40.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_40, CType(40, Short))
        Me._lblDay2_40.Location = New System.Drawing.Point(638, 353)
        Me._lblDay2_40.Name = "_lblDay2_40"
        Me._lblDay2_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_40.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_40.TabIndex = 99
        Me._lblDay2_40.Text = "99"
        Me._lblDay2_40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_39
        '
        Me._lblDay2_39.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_39.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_39.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_39, CType(39, Short))
        Me._lblDay2_39.Location = New System.Drawing.Point(594, 353)
        Me._lblDay2_39.Name = "_lblDay2_39"
        Me._lblDay2_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_39.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_39.TabIndex = 98
        Me._lblDay2_39.Text = "99"
        Me._lblDay2_39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_38
        '
        Me._lblDay2_38.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_38.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_38.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_38, CType(38, Short))
        Me._lblDay2_38.Location = New System.Drawing.Point(550, 353)
        Me._lblDay2_38.Name = "_lblDay2_38"
        Me._lblDay2_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_38.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_38.TabIndex = 97
        Me._lblDay2_38.Text = "99"
        Me._lblDay2_38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_37
        '
        Me._lblDay2_37.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_37.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_37.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_37, CType(37, Short))
        Me._lblDay2_37.Location = New System.Drawing.Point(506, 353)
        Me._lblDay2_37.Name = "_lblDay2_37"
        Me._lblDay2_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_37.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_37.TabIndex = 96
        Me._lblDay2_37.Text = "99"
        Me._lblDay2_37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_36
        '
        Me._lblDay2_36.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_36.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_36.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_36, CType(36, Short))
        Me._lblDay2_36.Location = New System.Drawing.Point(462, 353)
        Me._lblDay2_36.Name = "_lblDay2_36"
        Me._lblDay2_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_36.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_36.TabIndex = 95
        Me._lblDay2_36.Text = "99"
        Me._lblDay2_36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_35
        '
        Me._lblDay2_35.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_35.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_35.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_35, CType(35, Short))
        Me._lblDay2_35.Location = New System.Drawing.Point(418, 353)
        Me._lblDay2_35.Name = "_lblDay2_35"
        Me._lblDay2_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_35.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_35.TabIndex = 94
        Me._lblDay2_35.Text = "99"
        Me._lblDay2_35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_34
        '
        Me._lblDay2_34.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_34.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_34.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_34, CType(34, Short))
        Me._lblDay2_34.Location = New System.Drawing.Point(682, 321)
        Me._lblDay2_34.Name = "_lblDay2_34"
        Me._lblDay2_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_34.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_34.TabIndex = 93
        Me._lblDay2_34.Text = "99"
        Me._lblDay2_34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_33
        '
        Me._lblDay2_33.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_33.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_33.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_33, CType(33, Short))
        Me._lblDay2_33.Location = New System.Drawing.Point(638, 321)
        Me._lblDay2_33.Name = "_lblDay2_33"
        Me._lblDay2_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_33.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_33.TabIndex = 92
        Me._lblDay2_33.Text = "99"
        Me._lblDay2_33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_32
        '
        Me._lblDay2_32.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_32.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_32.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_32, CType(32, Short))
        Me._lblDay2_32.Location = New System.Drawing.Point(594, 321)
        Me._lblDay2_32.Name = "_lblDay2_32"
        Me._lblDay2_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_32.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_32.TabIndex = 91
        Me._lblDay2_32.Text = "99"
        Me._lblDay2_32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_31
        '
        Me._lblDay2_31.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_31.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_31, CType(31, Short))
        Me._lblDay2_31.Location = New System.Drawing.Point(550, 321)
        Me._lblDay2_31.Name = "_lblDay2_31"
        Me._lblDay2_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_31.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_31.TabIndex = 90
        Me._lblDay2_31.Text = "99"
        Me._lblDay2_31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_30
        '
        Me._lblDay2_30.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_30.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_30, CType(30, Short))
        Me._lblDay2_30.Location = New System.Drawing.Point(506, 321)
        Me._lblDay2_30.Name = "_lblDay2_30"
        Me._lblDay2_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_30.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_30.TabIndex = 89
        Me._lblDay2_30.Text = "99"
        Me._lblDay2_30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_29
        '
        Me._lblDay2_29.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_29.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_29, CType(29, Short))
        Me._lblDay2_29.Location = New System.Drawing.Point(462, 321)
        Me._lblDay2_29.Name = "_lblDay2_29"
        Me._lblDay2_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_29.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_29.TabIndex = 88
        Me._lblDay2_29.Text = "99"
        Me._lblDay2_29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_28
        '
        Me._lblDay2_28.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_28.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_28, CType(28, Short))
        Me._lblDay2_28.Location = New System.Drawing.Point(418, 321)
        Me._lblDay2_28.Name = "_lblDay2_28"
        Me._lblDay2_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_28.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_28.TabIndex = 87
        Me._lblDay2_28.Text = "99"
        Me._lblDay2_28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_27
        '
        Me._lblDay2_27.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_27.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_27, CType(27, Short))
        Me._lblDay2_27.Location = New System.Drawing.Point(682, 289)
        Me._lblDay2_27.Name = "_lblDay2_27"
        Me._lblDay2_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_27.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_27.TabIndex = 86
        Me._lblDay2_27.Text = "99"
        Me._lblDay2_27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_26
        '
        Me._lblDay2_26.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_26, CType(26, Short))
        Me._lblDay2_26.Location = New System.Drawing.Point(638, 289)
        Me._lblDay2_26.Name = "_lblDay2_26"
        Me._lblDay2_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_26.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_26.TabIndex = 85
        Me._lblDay2_26.Text = "99"
        Me._lblDay2_26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_25
        '
        Me._lblDay2_25.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_25, CType(25, Short))
        Me._lblDay2_25.Location = New System.Drawing.Point(594, 289)
        Me._lblDay2_25.Name = "_lblDay2_25"
        Me._lblDay2_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_25.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_25.TabIndex = 84
        Me._lblDay2_25.Text = "99"
        Me._lblDay2_25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_24
        '
        Me._lblDay2_24.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_24, CType(24, Short))
        Me._lblDay2_24.Location = New System.Drawing.Point(550, 289)
        Me._lblDay2_24.Name = "_lblDay2_24"
        Me._lblDay2_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_24.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_24.TabIndex = 83
        Me._lblDay2_24.Text = "99"
        Me._lblDay2_24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_23
        '
        Me._lblDay2_23.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_23, CType(23, Short))
        Me._lblDay2_23.Location = New System.Drawing.Point(506, 289)
        Me._lblDay2_23.Name = "_lblDay2_23"
        Me._lblDay2_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_23.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_23.TabIndex = 82
        Me._lblDay2_23.Text = "99"
        Me._lblDay2_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_22
        '
        Me._lblDay2_22.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_22, CType(22, Short))
        Me._lblDay2_22.Location = New System.Drawing.Point(462, 289)
        Me._lblDay2_22.Name = "_lblDay2_22"
        Me._lblDay2_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_22.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_22.TabIndex = 81
        Me._lblDay2_22.Text = "99"
        Me._lblDay2_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_21
        '
        Me._lblDay2_21.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_21, CType(21, Short))
        Me._lblDay2_21.Location = New System.Drawing.Point(418, 289)
        Me._lblDay2_21.Name = "_lblDay2_21"
        Me._lblDay2_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_21.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_21.TabIndex = 80
        Me._lblDay2_21.Text = "99"
        Me._lblDay2_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_20
        '
        Me._lblDay2_20.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_20, CType(20, Short))
        Me._lblDay2_20.Location = New System.Drawing.Point(682, 257)
        Me._lblDay2_20.Name = "_lblDay2_20"
        Me._lblDay2_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_20.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_20.TabIndex = 79
        Me._lblDay2_20.Text = "99"
        Me._lblDay2_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_19
        '
        Me._lblDay2_19.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_19, CType(19, Short))
        Me._lblDay2_19.Location = New System.Drawing.Point(638, 257)
        Me._lblDay2_19.Name = "_lblDay2_19"
        Me._lblDay2_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_19.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_19.TabIndex = 78
        Me._lblDay2_19.Text = "99"
        Me._lblDay2_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_18
        '
        Me._lblDay2_18.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_18, CType(18, Short))
        Me._lblDay2_18.Location = New System.Drawing.Point(594, 257)
        Me._lblDay2_18.Name = "_lblDay2_18"
        Me._lblDay2_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_18.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_18.TabIndex = 77
        Me._lblDay2_18.Text = "99"
        Me._lblDay2_18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_17
        '
        Me._lblDay2_17.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_17, CType(17, Short))
        Me._lblDay2_17.Location = New System.Drawing.Point(550, 257)
        Me._lblDay2_17.Name = "_lblDay2_17"
        Me._lblDay2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_17.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_17.TabIndex = 76
        Me._lblDay2_17.Text = "99"
        Me._lblDay2_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_16
        '
        Me._lblDay2_16.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_16, CType(16, Short))
        Me._lblDay2_16.Location = New System.Drawing.Point(506, 257)
        Me._lblDay2_16.Name = "_lblDay2_16"
        Me._lblDay2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_16.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_16.TabIndex = 75
        Me._lblDay2_16.Text = "99"
        Me._lblDay2_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_15
        '
        Me._lblDay2_15.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_15, CType(15, Short))
        Me._lblDay2_15.Location = New System.Drawing.Point(462, 257)
        Me._lblDay2_15.Name = "_lblDay2_15"
        Me._lblDay2_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_15.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_15.TabIndex = 74
        Me._lblDay2_15.Text = "99"
        Me._lblDay2_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_14
        '
        Me._lblDay2_14.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_14, CType(14, Short))
        Me._lblDay2_14.Location = New System.Drawing.Point(418, 257)
        Me._lblDay2_14.Name = "_lblDay2_14"
        Me._lblDay2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_14.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_14.TabIndex = 73
        Me._lblDay2_14.Text = "99"
        Me._lblDay2_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_13
        '
        Me._lblDay2_13.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_13, CType(13, Short))
        Me._lblDay2_13.Location = New System.Drawing.Point(682, 225)
        Me._lblDay2_13.Name = "_lblDay2_13"
        Me._lblDay2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_13.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_13.TabIndex = 72
        Me._lblDay2_13.Text = "99"
        Me._lblDay2_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_12
        '
        Me._lblDay2_12.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_12, CType(12, Short))
        Me._lblDay2_12.Location = New System.Drawing.Point(638, 225)
        Me._lblDay2_12.Name = "_lblDay2_12"
        Me._lblDay2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_12.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_12.TabIndex = 71
        Me._lblDay2_12.Text = "99"
        Me._lblDay2_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_11
        '
        Me._lblDay2_11.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_11, CType(11, Short))
        Me._lblDay2_11.Location = New System.Drawing.Point(594, 225)
        Me._lblDay2_11.Name = "_lblDay2_11"
        Me._lblDay2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_11.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_11.TabIndex = 70
        Me._lblDay2_11.Text = "99"
        Me._lblDay2_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_10
        '
        Me._lblDay2_10.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_10, CType(10, Short))
        Me._lblDay2_10.Location = New System.Drawing.Point(550, 225)
        Me._lblDay2_10.Name = "_lblDay2_10"
        Me._lblDay2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_10.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_10.TabIndex = 69
        Me._lblDay2_10.Text = "99"
        Me._lblDay2_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_9
        '
        Me._lblDay2_9.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_9, CType(9, Short))
        Me._lblDay2_9.Location = New System.Drawing.Point(506, 225)
        Me._lblDay2_9.Name = "_lblDay2_9"
        Me._lblDay2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_9.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_9.TabIndex = 68
        Me._lblDay2_9.Text = "99"
        Me._lblDay2_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_8
        '
        Me._lblDay2_8.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_8, CType(8, Short))
        Me._lblDay2_8.Location = New System.Drawing.Point(462, 225)
        Me._lblDay2_8.Name = "_lblDay2_8"
        Me._lblDay2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_8.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_8.TabIndex = 67
        Me._lblDay2_8.Text = "99"
        Me._lblDay2_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_7
        '
        Me._lblDay2_7.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_7, CType(7, Short))
        Me._lblDay2_7.Location = New System.Drawing.Point(418, 225)
        Me._lblDay2_7.Name = "_lblDay2_7"
        Me._lblDay2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_7.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_7.TabIndex = 66
        Me._lblDay2_7.Text = "99"
        Me._lblDay2_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_6
        '
        Me._lblDay2_6.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_6, CType(6, Short))
        Me._lblDay2_6.Location = New System.Drawing.Point(682, 193)
        Me._lblDay2_6.Name = "_lblDay2_6"
        Me._lblDay2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_6.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_6.TabIndex = 65
        Me._lblDay2_6.Text = "99"
        Me._lblDay2_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_5
        '
        Me._lblDay2_5.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_5, CType(5, Short))
        Me._lblDay2_5.Location = New System.Drawing.Point(638, 193)
        Me._lblDay2_5.Name = "_lblDay2_5"
        Me._lblDay2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_5.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_5.TabIndex = 64
        Me._lblDay2_5.Text = "99"
        Me._lblDay2_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_4
        '
        Me._lblDay2_4.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_4, CType(4, Short))
        Me._lblDay2_4.Location = New System.Drawing.Point(594, 193)
        Me._lblDay2_4.Name = "_lblDay2_4"
        Me._lblDay2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_4.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_4.TabIndex = 63
        Me._lblDay2_4.Text = "99"
        Me._lblDay2_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_3
        '
        Me._lblDay2_3.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_3, CType(3, Short))
        Me._lblDay2_3.Location = New System.Drawing.Point(550, 193)
        Me._lblDay2_3.Name = "_lblDay2_3"
        Me._lblDay2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_3.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_3.TabIndex = 62
        Me._lblDay2_3.Text = "99"
        Me._lblDay2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_2
        '
        Me._lblDay2_2.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_2, CType(2, Short))
        Me._lblDay2_2.Location = New System.Drawing.Point(506, 193)
        Me._lblDay2_2.Name = "_lblDay2_2"
        Me._lblDay2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_2.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_2.TabIndex = 61
        Me._lblDay2_2.Text = "99"
        Me._lblDay2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_1
        '
        Me._lblDay2_1.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_1, CType(1, Short))
        Me._lblDay2_1.Location = New System.Drawing.Point(462, 193)
        Me._lblDay2_1.Name = "_lblDay2_1"
        Me._lblDay2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_1.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_1.TabIndex = 60
        Me._lblDay2_1.Text = "99"
        Me._lblDay2_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay2_0
        '
        Me._lblDay2_0.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay2_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay2_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay2.SetIndex(Me._lblDay2_0, CType(0, Short))
        Me._lblDay2_0.Location = New System.Drawing.Point(418, 193)
        Me._lblDay2_0.Name = "_lblDay2_0"
        Me._lblDay2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay2_0.Size = New System.Drawing.Size(45, 33)
        Me._lblDay2_0.TabIndex = 59
        Me._lblDay2_0.Text = "99"
        Me._lblDay2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_41
        '
        Me._lblDay1_41.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_41.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_41.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_41, CType(41, Short))
        Me._lblDay1_41.Location = New System.Drawing.Point(347, 353)
        Me._lblDay1_41.Name = "_lblDay1_41"
        Me._lblDay1_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_41.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_41.TabIndex = 58
        Me._lblDay1_41.Text = "99"
        Me._lblDay1_41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_40
        '
        Me._lblDay1_40.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_40.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_40.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_40, CType(40, Short))
        Me._lblDay1_40.Location = New System.Drawing.Point(303, 353)
        Me._lblDay1_40.Name = "_lblDay1_40"
        Me._lblDay1_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_40.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_40.TabIndex = 57
        Me._lblDay1_40.Text = "99"
        Me._lblDay1_40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_39
        '
        Me._lblDay1_39.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_39.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_39.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_39, CType(39, Short))
        Me._lblDay1_39.Location = New System.Drawing.Point(259, 353)
        Me._lblDay1_39.Name = "_lblDay1_39"
        Me._lblDay1_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_39.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_39.TabIndex = 56
        Me._lblDay1_39.Text = "99"
        Me._lblDay1_39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_38
        '
        Me._lblDay1_38.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_38.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_38.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_38, CType(38, Short))
        Me._lblDay1_38.Location = New System.Drawing.Point(215, 353)
        Me._lblDay1_38.Name = "_lblDay1_38"
        Me._lblDay1_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_38.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_38.TabIndex = 55
        Me._lblDay1_38.Text = "99"
        Me._lblDay1_38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_37
        '
        Me._lblDay1_37.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_37.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_37.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_37, CType(37, Short))
        Me._lblDay1_37.Location = New System.Drawing.Point(171, 353)
        Me._lblDay1_37.Name = "_lblDay1_37"
        Me._lblDay1_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_37.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_37.TabIndex = 54
        Me._lblDay1_37.Text = "99"
        Me._lblDay1_37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_36
        '
        Me._lblDay1_36.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_36.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_36.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_36, CType(36, Short))
        Me._lblDay1_36.Location = New System.Drawing.Point(127, 353)
        Me._lblDay1_36.Name = "_lblDay1_36"
        Me._lblDay1_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_36.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_36.TabIndex = 53
        Me._lblDay1_36.Text = "99"
        Me._lblDay1_36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_35
        '
        Me._lblDay1_35.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_35.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_35.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_35, CType(35, Short))
        Me._lblDay1_35.Location = New System.Drawing.Point(83, 353)
        Me._lblDay1_35.Name = "_lblDay1_35"
        Me._lblDay1_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_35.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_35.TabIndex = 52
        Me._lblDay1_35.Text = "99"
        Me._lblDay1_35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_34
        '
        Me._lblDay1_34.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_34.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_34.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_34, CType(34, Short))
        Me._lblDay1_34.Location = New System.Drawing.Point(347, 321)
        Me._lblDay1_34.Name = "_lblDay1_34"
        Me._lblDay1_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_34.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_34.TabIndex = 51
        Me._lblDay1_34.Text = "99"
        Me._lblDay1_34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_33
        '
        Me._lblDay1_33.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_33.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_33.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_33, CType(33, Short))
        Me._lblDay1_33.Location = New System.Drawing.Point(303, 321)
        Me._lblDay1_33.Name = "_lblDay1_33"
        Me._lblDay1_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_33.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_33.TabIndex = 50
        Me._lblDay1_33.Text = "99"
        Me._lblDay1_33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_32
        '
        Me._lblDay1_32.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_32.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_32.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_32, CType(32, Short))
        Me._lblDay1_32.Location = New System.Drawing.Point(259, 321)
        Me._lblDay1_32.Name = "_lblDay1_32"
        Me._lblDay1_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_32.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_32.TabIndex = 49
        Me._lblDay1_32.Text = "99"
        Me._lblDay1_32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_31
        '
        Me._lblDay1_31.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_31.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_31, CType(31, Short))
        Me._lblDay1_31.Location = New System.Drawing.Point(215, 321)
        Me._lblDay1_31.Name = "_lblDay1_31"
        Me._lblDay1_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_31.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_31.TabIndex = 48
        Me._lblDay1_31.Text = "99"
        Me._lblDay1_31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_30
        '
        Me._lblDay1_30.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_30.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_30, CType(30, Short))
        Me._lblDay1_30.Location = New System.Drawing.Point(171, 321)
        Me._lblDay1_30.Name = "_lblDay1_30"
        Me._lblDay1_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_30.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_30.TabIndex = 47
        Me._lblDay1_30.Text = "99"
        Me._lblDay1_30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_29
        '
        Me._lblDay1_29.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_29.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_29, CType(29, Short))
        Me._lblDay1_29.Location = New System.Drawing.Point(127, 321)
        Me._lblDay1_29.Name = "_lblDay1_29"
        Me._lblDay1_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_29.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_29.TabIndex = 46
        Me._lblDay1_29.Text = "99"
        Me._lblDay1_29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_28
        '
        Me._lblDay1_28.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_28.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_28, CType(28, Short))
        Me._lblDay1_28.Location = New System.Drawing.Point(83, 321)
        Me._lblDay1_28.Name = "_lblDay1_28"
        Me._lblDay1_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_28.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_28.TabIndex = 45
        Me._lblDay1_28.Text = "99"
        Me._lblDay1_28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_27
        '
        Me._lblDay1_27.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_27.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_27, CType(27, Short))
        Me._lblDay1_27.Location = New System.Drawing.Point(347, 289)
        Me._lblDay1_27.Name = "_lblDay1_27"
        Me._lblDay1_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_27.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_27.TabIndex = 44
        Me._lblDay1_27.Text = "99"
        Me._lblDay1_27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_26
        '
        Me._lblDay1_26.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_26, CType(26, Short))
        Me._lblDay1_26.Location = New System.Drawing.Point(303, 289)
        Me._lblDay1_26.Name = "_lblDay1_26"
        Me._lblDay1_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_26.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_26.TabIndex = 43
        Me._lblDay1_26.Text = "99"
        Me._lblDay1_26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_25
        '
        Me._lblDay1_25.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_25, CType(25, Short))
        Me._lblDay1_25.Location = New System.Drawing.Point(259, 289)
        Me._lblDay1_25.Name = "_lblDay1_25"
        Me._lblDay1_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_25.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_25.TabIndex = 42
        Me._lblDay1_25.Text = "99"
        Me._lblDay1_25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_24
        '
        Me._lblDay1_24.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_24, CType(24, Short))
        Me._lblDay1_24.Location = New System.Drawing.Point(215, 289)
        Me._lblDay1_24.Name = "_lblDay1_24"
        Me._lblDay1_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_24.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_24.TabIndex = 41
        Me._lblDay1_24.Text = "99"
        Me._lblDay1_24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_23
        '
        Me._lblDay1_23.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_23, CType(23, Short))
        Me._lblDay1_23.Location = New System.Drawing.Point(171, 289)
        Me._lblDay1_23.Name = "_lblDay1_23"
        Me._lblDay1_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_23.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_23.TabIndex = 40
        Me._lblDay1_23.Text = "99"
        Me._lblDay1_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_22
        '
        Me._lblDay1_22.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_22, CType(22, Short))
        Me._lblDay1_22.Location = New System.Drawing.Point(127, 289)
        Me._lblDay1_22.Name = "_lblDay1_22"
        Me._lblDay1_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_22.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_22.TabIndex = 39
        Me._lblDay1_22.Text = "99"
        Me._lblDay1_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_21
        '
        Me._lblDay1_21.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_21, CType(21, Short))
        Me._lblDay1_21.Location = New System.Drawing.Point(83, 289)
        Me._lblDay1_21.Name = "_lblDay1_21"
        Me._lblDay1_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_21.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_21.TabIndex = 38
        Me._lblDay1_21.Text = "99"
        Me._lblDay1_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_20
        '
        Me._lblDay1_20.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_20, CType(20, Short))
        Me._lblDay1_20.Location = New System.Drawing.Point(347, 257)
        Me._lblDay1_20.Name = "_lblDay1_20"
        Me._lblDay1_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_20.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_20.TabIndex = 37
        Me._lblDay1_20.Text = "99"
        Me._lblDay1_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_19
        '
        Me._lblDay1_19.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_19, CType(19, Short))
        Me._lblDay1_19.Location = New System.Drawing.Point(303, 257)
        Me._lblDay1_19.Name = "_lblDay1_19"
        Me._lblDay1_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_19.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_19.TabIndex = 36
        Me._lblDay1_19.Text = "99"
        Me._lblDay1_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_18
        '
        Me._lblDay1_18.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_18, CType(18, Short))
        Me._lblDay1_18.Location = New System.Drawing.Point(259, 257)
        Me._lblDay1_18.Name = "_lblDay1_18"
        Me._lblDay1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_18.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_18.TabIndex = 35
        Me._lblDay1_18.Text = "99"
        Me._lblDay1_18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_17
        '
        Me._lblDay1_17.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_17, CType(17, Short))
        Me._lblDay1_17.Location = New System.Drawing.Point(215, 257)
        Me._lblDay1_17.Name = "_lblDay1_17"
        Me._lblDay1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_17.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_17.TabIndex = 34
        Me._lblDay1_17.Text = "99"
        Me._lblDay1_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_16
        '
        Me._lblDay1_16.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_16, CType(16, Short))
        Me._lblDay1_16.Location = New System.Drawing.Point(171, 257)
        Me._lblDay1_16.Name = "_lblDay1_16"
        Me._lblDay1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_16.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_16.TabIndex = 33
        Me._lblDay1_16.Text = "99"
        Me._lblDay1_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_15
        '
        Me._lblDay1_15.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_15, CType(15, Short))
        Me._lblDay1_15.Location = New System.Drawing.Point(127, 257)
        Me._lblDay1_15.Name = "_lblDay1_15"
        Me._lblDay1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_15.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_15.TabIndex = 32
        Me._lblDay1_15.Text = "99"
        Me._lblDay1_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_14
        '
        Me._lblDay1_14.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_14, CType(14, Short))
        Me._lblDay1_14.Location = New System.Drawing.Point(83, 257)
        Me._lblDay1_14.Name = "_lblDay1_14"
        Me._lblDay1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_14.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_14.TabIndex = 31
        Me._lblDay1_14.Text = "99"
        Me._lblDay1_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_13
        '
        Me._lblDay1_13.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_13, CType(13, Short))
        Me._lblDay1_13.Location = New System.Drawing.Point(347, 225)
        Me._lblDay1_13.Name = "_lblDay1_13"
        Me._lblDay1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_13.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_13.TabIndex = 30
        Me._lblDay1_13.Text = "99"
        Me._lblDay1_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_12
        '
        Me._lblDay1_12.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_12, CType(12, Short))
        Me._lblDay1_12.Location = New System.Drawing.Point(303, 225)
        Me._lblDay1_12.Name = "_lblDay1_12"
        Me._lblDay1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_12.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_12.TabIndex = 29
        Me._lblDay1_12.Text = "99"
        Me._lblDay1_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_11
        '
        Me._lblDay1_11.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_11, CType(11, Short))
        Me._lblDay1_11.Location = New System.Drawing.Point(259, 225)
        Me._lblDay1_11.Name = "_lblDay1_11"
        Me._lblDay1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_11.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_11.TabIndex = 28
        Me._lblDay1_11.Text = "99"
        Me._lblDay1_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_10
        '
        Me._lblDay1_10.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_10, CType(10, Short))
        Me._lblDay1_10.Location = New System.Drawing.Point(215, 225)
        Me._lblDay1_10.Name = "_lblDay1_10"
        Me._lblDay1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_10.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_10.TabIndex = 27
        Me._lblDay1_10.Text = "99"
        Me._lblDay1_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_9
        '
        Me._lblDay1_9.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_9, CType(9, Short))
        Me._lblDay1_9.Location = New System.Drawing.Point(171, 225)
        Me._lblDay1_9.Name = "_lblDay1_9"
        Me._lblDay1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_9.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_9.TabIndex = 26
        Me._lblDay1_9.Text = "99"
        Me._lblDay1_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_8
        '
        Me._lblDay1_8.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_8, CType(8, Short))
        Me._lblDay1_8.Location = New System.Drawing.Point(127, 225)
        Me._lblDay1_8.Name = "_lblDay1_8"
        Me._lblDay1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_8.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_8.TabIndex = 25
        Me._lblDay1_8.Text = "99"
        Me._lblDay1_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_7
        '
        Me._lblDay1_7.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_7, CType(7, Short))
        Me._lblDay1_7.Location = New System.Drawing.Point(83, 225)
        Me._lblDay1_7.Name = "_lblDay1_7"
        Me._lblDay1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_7.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_7.TabIndex = 24
        Me._lblDay1_7.Text = "99"
        Me._lblDay1_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_6
        '
        Me._lblDay1_6.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_6, CType(6, Short))
        Me._lblDay1_6.Location = New System.Drawing.Point(347, 193)
        Me._lblDay1_6.Name = "_lblDay1_6"
        Me._lblDay1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_6.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_6.TabIndex = 23
        Me._lblDay1_6.Text = "99"
        Me._lblDay1_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_5
        '
        Me._lblDay1_5.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_5, CType(5, Short))
        Me._lblDay1_5.Location = New System.Drawing.Point(303, 193)
        Me._lblDay1_5.Name = "_lblDay1_5"
        Me._lblDay1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_5.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_5.TabIndex = 22
        Me._lblDay1_5.Text = "99"
        Me._lblDay1_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_4
        '
        Me._lblDay1_4.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_4, CType(4, Short))
        Me._lblDay1_4.Location = New System.Drawing.Point(259, 193)
        Me._lblDay1_4.Name = "_lblDay1_4"
        Me._lblDay1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_4.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_4.TabIndex = 21
        Me._lblDay1_4.Text = "99"
        Me._lblDay1_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_3
        '
        Me._lblDay1_3.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_3, CType(3, Short))
        Me._lblDay1_3.Location = New System.Drawing.Point(215, 193)
        Me._lblDay1_3.Name = "_lblDay1_3"
        Me._lblDay1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_3.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_3.TabIndex = 20
        Me._lblDay1_3.Text = "99"
        Me._lblDay1_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_2
        '
        Me._lblDay1_2.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_2, CType(2, Short))
        Me._lblDay1_2.Location = New System.Drawing.Point(171, 193)
        Me._lblDay1_2.Name = "_lblDay1_2"
        Me._lblDay1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_2.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_2.TabIndex = 19
        Me._lblDay1_2.Text = "99"
        Me._lblDay1_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_1
        '
        Me._lblDay1_1.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_1, CType(1, Short))
        Me._lblDay1_1.Location = New System.Drawing.Point(127, 193)
        Me._lblDay1_1.Name = "_lblDay1_1"
        Me._lblDay1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_1.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_1.TabIndex = 18
        Me._lblDay1_1.Text = "99"
        Me._lblDay1_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDay1_0
        '
        Me._lblDay1_0.BackColor = System.Drawing.SystemColors.Menu
        Me._lblDay1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblDay1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDay1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblDay1_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDay1.SetIndex(Me._lblDay1_0, CType(0, Short))
        Me._lblDay1_0.Location = New System.Drawing.Point(83, 193)
        Me._lblDay1_0.Name = "_lblDay1_0"
        Me._lblDay1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDay1_0.Size = New System.Drawing.Size(45, 33)
        Me._lblDay1_0.TabIndex = 17
        Me._lblDay1_0.Text = "99"
        Me._lblDay1_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(300, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "月"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(234, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "年"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(312, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(189, 26)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = " カレンダー設定 "
        '
        'frmCalendar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(811, 533)
        Me.Controls.Add(Me.cmdBefore)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me._cmdYoubi2_6)
        Me.Controls.Add(Me._cmdYoubi2_5)
        Me.Controls.Add(Me._cmdYoubi2_4)
        Me.Controls.Add(Me._cmdYoubi2_3)
        Me.Controls.Add(Me._cmdYoubi2_2)
        Me.Controls.Add(Me._cmdYoubi2_1)
        Me.Controls.Add(Me._cmdYoubi2_0)
        Me.Controls.Add(Me.cboMonth)
        Me.Controls.Add(Me.cboYear)
        Me.Controls.Add(Me.cmdSet)
        Me.Controls.Add(Me._cmdYoubi1_0)
        Me.Controls.Add(Me._cmdYoubi1_6)
        Me.Controls.Add(Me._cmdYoubi1_5)
        Me.Controls.Add(Me._cmdYoubi1_4)
        Me.Controls.Add(Me._cmdYoubi1_3)
        Me.Controls.Add(Me._cmdYoubi1_2)
        Me.Controls.Add(Me._cmdYoubi1_1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me._lblDay2_41)
        Me.Controls.Add(Me._lblDay2_40)
        Me.Controls.Add(Me._lblDay2_39)
        Me.Controls.Add(Me._lblDay2_38)
        Me.Controls.Add(Me._lblDay2_37)
        Me.Controls.Add(Me._lblDay2_36)
        Me.Controls.Add(Me._lblDay2_35)
        Me.Controls.Add(Me._lblDay2_34)
        Me.Controls.Add(Me._lblDay2_33)
        Me.Controls.Add(Me._lblDay2_32)
        Me.Controls.Add(Me._lblDay2_31)
        Me.Controls.Add(Me._lblDay2_30)
        Me.Controls.Add(Me._lblDay2_29)
        Me.Controls.Add(Me._lblDay2_28)
        Me.Controls.Add(Me._lblDay2_27)
        Me.Controls.Add(Me._lblDay2_26)
        Me.Controls.Add(Me._lblDay2_25)
        Me.Controls.Add(Me._lblDay2_24)
        Me.Controls.Add(Me._lblDay2_23)
        Me.Controls.Add(Me._lblDay2_22)
        Me.Controls.Add(Me._lblDay2_21)
        Me.Controls.Add(Me._lblDay2_20)
        Me.Controls.Add(Me._lblDay2_19)
        Me.Controls.Add(Me._lblDay2_18)
        Me.Controls.Add(Me._lblDay2_17)
        Me.Controls.Add(Me._lblDay2_16)
        Me.Controls.Add(Me._lblDay2_15)
        Me.Controls.Add(Me._lblDay2_14)
        Me.Controls.Add(Me._lblDay2_13)
        Me.Controls.Add(Me._lblDay2_12)
        Me.Controls.Add(Me._lblDay2_11)
        Me.Controls.Add(Me._lblDay2_10)
        Me.Controls.Add(Me._lblDay2_9)
        Me.Controls.Add(Me._lblDay2_8)
        Me.Controls.Add(Me._lblDay2_7)
        Me.Controls.Add(Me._lblDay2_6)
        Me.Controls.Add(Me._lblDay2_5)
        Me.Controls.Add(Me._lblDay2_4)
        Me.Controls.Add(Me._lblDay2_3)
        Me.Controls.Add(Me._lblDay2_2)
        Me.Controls.Add(Me._lblDay2_1)
        Me.Controls.Add(Me._lblDay2_0)
        Me.Controls.Add(Me._lblDay1_41)
        Me.Controls.Add(Me._lblDay1_40)
        Me.Controls.Add(Me._lblDay1_39)
        Me.Controls.Add(Me._lblDay1_38)
        Me.Controls.Add(Me._lblDay1_37)
        Me.Controls.Add(Me._lblDay1_36)
        Me.Controls.Add(Me._lblDay1_35)
        Me.Controls.Add(Me._lblDay1_34)
        Me.Controls.Add(Me._lblDay1_33)
        Me.Controls.Add(Me._lblDay1_32)
        Me.Controls.Add(Me._lblDay1_31)
        Me.Controls.Add(Me._lblDay1_30)
        Me.Controls.Add(Me._lblDay1_29)
        Me.Controls.Add(Me._lblDay1_28)
        Me.Controls.Add(Me._lblDay1_27)
        Me.Controls.Add(Me._lblDay1_26)
        Me.Controls.Add(Me._lblDay1_25)
        Me.Controls.Add(Me._lblDay1_24)
        Me.Controls.Add(Me._lblDay1_23)
        Me.Controls.Add(Me._lblDay1_22)
        Me.Controls.Add(Me._lblDay1_21)
        Me.Controls.Add(Me._lblDay1_20)
        Me.Controls.Add(Me._lblDay1_19)
        Me.Controls.Add(Me._lblDay1_18)
        Me.Controls.Add(Me._lblDay1_17)
        Me.Controls.Add(Me._lblDay1_16)
        Me.Controls.Add(Me._lblDay1_15)
        Me.Controls.Add(Me._lblDay1_14)
        Me.Controls.Add(Me._lblDay1_13)
        Me.Controls.Add(Me._lblDay1_12)
        Me.Controls.Add(Me._lblDay1_11)
        Me.Controls.Add(Me._lblDay1_10)
        Me.Controls.Add(Me._lblDay1_9)
        Me.Controls.Add(Me._lblDay1_8)
        Me.Controls.Add(Me._lblDay1_7)
        Me.Controls.Add(Me._lblDay1_6)
        Me.Controls.Add(Me._lblDay1_5)
        Me.Controls.Add(Me._lblDay1_4)
        Me.Controls.Add(Me._lblDay1_3)
        Me.Controls.Add(Me._lblDay1_2)
        Me.Controls.Add(Me._lblDay1_1)
        Me.Controls.Add(Me._lblDay1_0)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalendar"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "frmCalendar"
        Me.Frame1.ResumeLayout(False)
        CType(Me.cmdYoubi1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdYoubi2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optKyuuka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Shape1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region 
End Class
