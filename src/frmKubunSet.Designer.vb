<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKubunSet
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		MdiParent = MDIForm1
		Me.Dock = System.Windows.Forms.DockStyle.Fill
		MDIForm1.Show()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdSet As System.Windows.Forms.Button
	Public WithEvents cmdPrint As System.Windows.Forms.Button
	Public WithEvents cbo区分 As System.Windows.Forms.ComboBox
	Public WithEvents _txtTime_15 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_14 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_13 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_12 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_11 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_10 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_9 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_8 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_7 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_6 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_5 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_4 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_3 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_2 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_1 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_16 As System.Windows.Forms.TextBox
	Public WithEvents _txtTime_0 As System.Windows.Forms.TextBox
	Public WithEvents cbo残業丸め As System.Windows.Forms.ComboBox
	Public WithEvents cbo遅早丸め As System.Windows.Forms.ComboBox
	Public WithEvents cbo就業丸め As System.Windows.Forms.ComboBox
	Public WithEvents cbo丸め As System.Windows.Forms.ComboBox
	Public WithEvents _Label1_20 As System.Windows.Forms.Label
	Public WithEvents _Label1_19 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_16 As System.Windows.Forms.Label
	Public WithEvents _Label1_15 As System.Windows.Forms.Label
	Public WithEvents _Label1_14 As System.Windows.Forms.Label
	Public WithEvents _Label1_13 As System.Windows.Forms.Label
	Public WithEvents _Label1_12 As System.Windows.Forms.Label
	Public WithEvents _Label1_11 As System.Windows.Forms.Label
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents _Label1_9 As System.Windows.Forms.Label
	Public WithEvents _Label1_18 As System.Windows.Forms.Label
	Public WithEvents _Label1_17 As System.Windows.Forms.Label
	Public WithEvents _Label1_8 As System.Windows.Forms.Label
	Public WithEvents _Label1_7 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents frameKubun As System.Windows.Forms.GroupBox
	Public CommonDialog1Print As System.Windows.Forms.PrintDialog
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_2 As System.Windows.Forms.Label
	Public WithEvents lbl日替 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents txtTime As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdSet = New System.Windows.Forms.Button
		Me.cmdPrint = New System.Windows.Forms.Button
		Me.cbo区分 = New System.Windows.Forms.ComboBox
		Me.frameKubun = New System.Windows.Forms.GroupBox
		Me._txtTime_15 = New System.Windows.Forms.TextBox
		Me._txtTime_14 = New System.Windows.Forms.TextBox
		Me._txtTime_13 = New System.Windows.Forms.TextBox
		Me._txtTime_12 = New System.Windows.Forms.TextBox
		Me._txtTime_11 = New System.Windows.Forms.TextBox
		Me.lbl日替 = New System.Windows.Forms.Label
		Me._Label2_2 = New System.Windows.Forms.Label
		Me._txtTime_10 = New System.Windows.Forms.TextBox
		Me._txtTime_9 = New System.Windows.Forms.TextBox
		Me._txtTime_8 = New System.Windows.Forms.TextBox
		Me._txtTime_7 = New System.Windows.Forms.TextBox
		Me._txtTime_6 = New System.Windows.Forms.TextBox
		Me._txtTime_5 = New System.Windows.Forms.TextBox
		Me._txtTime_4 = New System.Windows.Forms.TextBox
		Me._txtTime_3 = New System.Windows.Forms.TextBox
		Me._txtTime_2 = New System.Windows.Forms.TextBox
		Me._txtTime_1 = New System.Windows.Forms.TextBox
		Me._txtTime_16 = New System.Windows.Forms.TextBox
		Me._txtTime_0 = New System.Windows.Forms.TextBox
		Me.cbo残業丸め = New System.Windows.Forms.ComboBox
		Me.cbo遅早丸め = New System.Windows.Forms.ComboBox
		Me.cbo就業丸め = New System.Windows.Forms.ComboBox
		Me.cbo丸め = New System.Windows.Forms.ComboBox
		Me._Label1_20 = New System.Windows.Forms.Label
		Me._Label1_19 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_16 = New System.Windows.Forms.Label
		Me._Label1_15 = New System.Windows.Forms.Label
		Me._Label1_14 = New System.Windows.Forms.Label
		Me._Label1_13 = New System.Windows.Forms.Label
		Me._Label1_12 = New System.Windows.Forms.Label
		Me._Label1_11 = New System.Windows.Forms.Label
		Me._Label1_10 = New System.Windows.Forms.Label
		Me._Label1_9 = New System.Windows.Forms.Label
		Me._Label1_18 = New System.Windows.Forms.Label
		Me._Label1_17 = New System.Windows.Forms.Label
		Me._Label1_8 = New System.Windows.Forms.Label
		Me._Label1_7 = New System.Windows.Forms.Label
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._Label1_4 = New System.Windows.Forms.Label
		Me._Label1_5 = New System.Windows.Forms.Label
		Me.CommonDialog1Print = New System.Windows.Forms.PrintDialog
		Me._Label2_1 = New System.Windows.Forms.Label
		Me._Label2_0 = New System.Windows.Forms.Label
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.txtTime = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.SP区分 = New System.Windows.Forms.Label
		Me.frameKubun.SuspendLayout()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtTime, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmdSet
		'
		Me.cmdSet.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSet.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSet.Location = New System.Drawing.Point(256, 384)
		Me.cmdSet.Name = "cmdSet"
		Me.cmdSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSet.Size = New System.Drawing.Size(102, 33)
		Me.cmdSet.TabIndex = 22
		Me.cmdSet.Text = "登録"
		Me.cmdSet.UseVisualStyleBackColor = False
		'
		'cmdPrint
		'
		Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrint.Location = New System.Drawing.Point(448, 384)
		Me.cmdPrint.Name = "cmdPrint"
		Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPrint.Size = New System.Drawing.Size(102, 33)
		Me.cmdPrint.TabIndex = 23
		Me.cmdPrint.Text = "印刷"
		Me.cmdPrint.UseVisualStyleBackColor = False
		'
		'cbo区分
		'
		Me.cbo区分.BackColor = System.Drawing.SystemColors.Window
		Me.cbo区分.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbo区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbo区分.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cbo区分.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbo区分.Location = New System.Drawing.Point(322, 67)
		Me.cbo区分.Name = "cbo区分"
		Me.cbo区分.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbo区分.Size = New System.Drawing.Size(49, 21)
		Me.cbo区分.TabIndex = 0
		'
		'frameKubun
		'
		Me.frameKubun.BackColor = System.Drawing.SystemColors.Control
		Me.frameKubun.Controls.Add(Me._txtTime_15)
		Me.frameKubun.Controls.Add(Me._txtTime_14)
		Me.frameKubun.Controls.Add(Me._txtTime_13)
		Me.frameKubun.Controls.Add(Me._txtTime_12)
		Me.frameKubun.Controls.Add(Me._txtTime_11)
		Me.frameKubun.Controls.Add(Me.lbl日替)
		Me.frameKubun.Controls.Add(Me._Label2_2)
		Me.frameKubun.Controls.Add(Me._txtTime_10)
		Me.frameKubun.Controls.Add(Me._txtTime_9)
		Me.frameKubun.Controls.Add(Me._txtTime_8)
		Me.frameKubun.Controls.Add(Me._txtTime_7)
		Me.frameKubun.Controls.Add(Me._txtTime_6)
		Me.frameKubun.Controls.Add(Me._txtTime_5)
		Me.frameKubun.Controls.Add(Me._txtTime_4)
		Me.frameKubun.Controls.Add(Me._txtTime_3)
		Me.frameKubun.Controls.Add(Me._txtTime_2)
		Me.frameKubun.Controls.Add(Me._txtTime_1)
		Me.frameKubun.Controls.Add(Me._txtTime_16)
		Me.frameKubun.Controls.Add(Me._txtTime_0)
		Me.frameKubun.Controls.Add(Me.cbo残業丸め)
		Me.frameKubun.Controls.Add(Me.cbo遅早丸め)
		Me.frameKubun.Controls.Add(Me.cbo就業丸め)
		Me.frameKubun.Controls.Add(Me.cbo丸め)
		Me.frameKubun.Controls.Add(Me._Label1_20)
		Me.frameKubun.Controls.Add(Me._Label1_19)
		Me.frameKubun.Controls.Add(Me._Label1_1)
		Me.frameKubun.Controls.Add(Me._Label1_16)
		Me.frameKubun.Controls.Add(Me._Label1_15)
		Me.frameKubun.Controls.Add(Me._Label1_14)
		Me.frameKubun.Controls.Add(Me._Label1_13)
		Me.frameKubun.Controls.Add(Me._Label1_12)
		Me.frameKubun.Controls.Add(Me._Label1_11)
		Me.frameKubun.Controls.Add(Me._Label1_10)
		Me.frameKubun.Controls.Add(Me._Label1_9)
		Me.frameKubun.Controls.Add(Me._Label1_18)
		Me.frameKubun.Controls.Add(Me._Label1_17)
		Me.frameKubun.Controls.Add(Me._Label1_8)
		Me.frameKubun.Controls.Add(Me._Label1_7)
		Me.frameKubun.Controls.Add(Me._Label1_6)
		Me.frameKubun.Controls.Add(Me._Label1_0)
		Me.frameKubun.Controls.Add(Me._Label1_2)
		Me.frameKubun.Controls.Add(Me._Label1_3)
		Me.frameKubun.Controls.Add(Me._Label1_4)
		Me.frameKubun.Controls.Add(Me._Label1_5)
		Me.frameKubun.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frameKubun.Location = New System.Drawing.Point(120, 100)
		Me.frameKubun.Name = "frameKubun"
		Me.frameKubun.Padding = New System.Windows.Forms.Padding(0)
		Me.frameKubun.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frameKubun.Size = New System.Drawing.Size(577, 270)
		Me.frameKubun.TabIndex = 25
		Me.frameKubun.TabStop = False
		Me.frameKubun.Text = "区分 01"
		'
		'_txtTime_15
		'
		Me._txtTime_15.AcceptsReturn = True
		Me._txtTime_15.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_15.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_15.ForeColor = System.Drawing.Color.Black
		Me._txtTime_15.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_15, CType(15, Short))
		Me._txtTime_15.Location = New System.Drawing.Point(204, 234)
		Me._txtTime_15.MaxLength = 0
		Me._txtTime_15.Name = "_txtTime_15"
		Me._txtTime_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_15.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_15.TabIndex = 17
		'
		'_txtTime_14
		'
		Me._txtTime_14.AcceptsReturn = True
		Me._txtTime_14.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_14.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_14.ForeColor = System.Drawing.Color.Black
		Me._txtTime_14.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_14, CType(14, Short))
		Me._txtTime_14.Location = New System.Drawing.Point(144, 234)
		Me._txtTime_14.MaxLength = 0
		Me._txtTime_14.Name = "_txtTime_14"
		Me._txtTime_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_14.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_14.TabIndex = 16
		'
		'_txtTime_13
		'
		Me._txtTime_13.AcceptsReturn = True
		Me._txtTime_13.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_13.ForeColor = System.Drawing.Color.Black
		Me._txtTime_13.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_13, CType(13, Short))
		Me._txtTime_13.Location = New System.Drawing.Point(204, 210)
		Me._txtTime_13.MaxLength = 0
		Me._txtTime_13.Name = "_txtTime_13"
		Me._txtTime_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_13.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_13.TabIndex = 15
		'
		'_txtTime_12
		'
		Me._txtTime_12.AcceptsReturn = True
		Me._txtTime_12.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_12.ForeColor = System.Drawing.Color.Black
		Me._txtTime_12.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_12, CType(12, Short))
		Me._txtTime_12.Location = New System.Drawing.Point(144, 210)
		Me._txtTime_12.MaxLength = 0
		Me._txtTime_12.Name = "_txtTime_12"
		Me._txtTime_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_12.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_12.TabIndex = 14
		'
		'_txtTime_11
		'
		Me._txtTime_11.AcceptsReturn = True
		Me._txtTime_11.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_11.ForeColor = System.Drawing.Color.Black
		Me._txtTime_11.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_11, CType(11, Short))
		Me._txtTime_11.Location = New System.Drawing.Point(204, 186)
		Me._txtTime_11.MaxLength = 0
		Me._txtTime_11.Name = "_txtTime_11"
		Me._txtTime_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_11.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_11.TabIndex = 13
		'
		'lbl日替
		'
		Me.lbl日替.AutoSize = True
		Me.lbl日替.BackColor = System.Drawing.SystemColors.Control
		Me.lbl日替.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl日替.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl日替.Location = New System.Drawing.Point(430, 153)
		Me.lbl日替.Name = "lbl日替"
		Me.lbl日替.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl日替.Size = New System.Drawing.Size(31, 12)
		Me.lbl日替.TabIndex = 47
		Me.lbl日替.Text = "03:00"
		'
		'_Label2_2
		'
		Me._Label2_2.AutoSize = True
		Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_2, CType(2, Short))
		Me._Label2_2.Location = New System.Drawing.Point(344, 153)
		Me._Label2_2.Name = "_Label2_2"
		Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2.Size = New System.Drawing.Size(53, 12)
		Me._Label2_2.TabIndex = 48
		Me._Label2_2.Text = "日替時刻"
		'
		'_txtTime_10
		'
		Me._txtTime_10.AcceptsReturn = True
		Me._txtTime_10.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_10.ForeColor = System.Drawing.Color.Black
		Me._txtTime_10.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_10, CType(10, Short))
		Me._txtTime_10.Location = New System.Drawing.Point(144, 186)
		Me._txtTime_10.MaxLength = 0
		Me._txtTime_10.Name = "_txtTime_10"
		Me._txtTime_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_10.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_10.TabIndex = 12
		'
		'_txtTime_9
		'
		Me._txtTime_9.AcceptsReturn = True
		Me._txtTime_9.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_9.ForeColor = System.Drawing.Color.Black
		Me._txtTime_9.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_9, CType(9, Short))
		Me._txtTime_9.Location = New System.Drawing.Point(204, 153)
		Me._txtTime_9.MaxLength = 0
		Me._txtTime_9.Name = "_txtTime_9"
		Me._txtTime_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_9.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_9.TabIndex = 11
		'
		'_txtTime_8
		'
		Me._txtTime_8.AcceptsReturn = True
		Me._txtTime_8.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_8.ForeColor = System.Drawing.Color.Black
		Me._txtTime_8.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_8, CType(8, Short))
		Me._txtTime_8.Location = New System.Drawing.Point(144, 153)
		Me._txtTime_8.MaxLength = 0
		Me._txtTime_8.Name = "_txtTime_8"
		Me._txtTime_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_8.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_8.TabIndex = 10
		'
		'_txtTime_7
		'
		Me._txtTime_7.AcceptsReturn = True
		Me._txtTime_7.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_7.ForeColor = System.Drawing.Color.Black
		Me._txtTime_7.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_7, CType(7, Short))
		Me._txtTime_7.Location = New System.Drawing.Point(204, 129)
		Me._txtTime_7.MaxLength = 0
		Me._txtTime_7.Name = "_txtTime_7"
		Me._txtTime_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_7.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_7.TabIndex = 9
		'
		'_txtTime_6
		'
		Me._txtTime_6.AcceptsReturn = True
		Me._txtTime_6.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_6.ForeColor = System.Drawing.Color.Black
		Me._txtTime_6.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_6, CType(6, Short))
		Me._txtTime_6.Location = New System.Drawing.Point(144, 129)
		Me._txtTime_6.MaxLength = 0
		Me._txtTime_6.Name = "_txtTime_6"
		Me._txtTime_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_6.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_6.TabIndex = 8
		'
		'_txtTime_5
		'
		Me._txtTime_5.AcceptsReturn = True
		Me._txtTime_5.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_5.ForeColor = System.Drawing.Color.Black
		Me._txtTime_5.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_5, CType(5, Short))
		Me._txtTime_5.Location = New System.Drawing.Point(204, 105)
		Me._txtTime_5.MaxLength = 0
		Me._txtTime_5.Name = "_txtTime_5"
		Me._txtTime_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_5.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_5.TabIndex = 7
		'
		'_txtTime_4
		'
		Me._txtTime_4.AcceptsReturn = True
		Me._txtTime_4.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_4.ForeColor = System.Drawing.Color.Black
		Me._txtTime_4.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_4, CType(4, Short))
		Me._txtTime_4.Location = New System.Drawing.Point(144, 105)
		Me._txtTime_4.MaxLength = 0
		Me._txtTime_4.Name = "_txtTime_4"
		Me._txtTime_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_4.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_4.TabIndex = 6
		'
		'_txtTime_3
		'
		Me._txtTime_3.AcceptsReturn = True
		Me._txtTime_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_3.ForeColor = System.Drawing.Color.Black
		Me._txtTime_3.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_3, CType(3, Short))
		Me._txtTime_3.Location = New System.Drawing.Point(204, 72)
		Me._txtTime_3.MaxLength = 0
		Me._txtTime_3.Name = "_txtTime_3"
		Me._txtTime_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_3.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_3.TabIndex = 5
		'
		'_txtTime_2
		'
		Me._txtTime_2.AcceptsReturn = True
		Me._txtTime_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_2.ForeColor = System.Drawing.Color.Black
		Me._txtTime_2.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_2, CType(2, Short))
		Me._txtTime_2.Location = New System.Drawing.Point(144, 72)
		Me._txtTime_2.MaxLength = 0
		Me._txtTime_2.Name = "_txtTime_2"
		Me._txtTime_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_2.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_2.TabIndex = 4
		'
		'_txtTime_1
		'
		Me._txtTime_1.AcceptsReturn = True
		Me._txtTime_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_1.ForeColor = System.Drawing.Color.Black
		Me._txtTime_1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_1, CType(1, Short))
		Me._txtTime_1.Location = New System.Drawing.Point(204, 24)
		Me._txtTime_1.MaxLength = 0
		Me._txtTime_1.Name = "_txtTime_1"
		Me._txtTime_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_1.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_1.TabIndex = 2
		'
		'_txtTime_16
		'
		Me._txtTime_16.AcceptsReturn = True
		Me._txtTime_16.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_16.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_16.ForeColor = System.Drawing.Color.Black
		Me._txtTime_16.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_16, CType(16, Short))
		Me._txtTime_16.Location = New System.Drawing.Point(144, 48)
		Me._txtTime_16.MaxLength = 0
		Me._txtTime_16.Name = "_txtTime_16"
		Me._txtTime_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_16.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_16.TabIndex = 3
		'
		'_txtTime_0
		'
		Me._txtTime_0.AcceptsReturn = True
		Me._txtTime_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtTime_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._txtTime_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtTime_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._txtTime_0.ForeColor = System.Drawing.Color.Black
		Me._txtTime_0.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTime.SetIndex(Me._txtTime_0, CType(0, Short))
		Me._txtTime_0.Location = New System.Drawing.Point(144, 24)
		Me._txtTime_0.MaxLength = 0
		Me._txtTime_0.Name = "_txtTime_0"
		Me._txtTime_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtTime_0.Size = New System.Drawing.Size(41, 20)
		Me._txtTime_0.TabIndex = 1
		'
		'cbo残業丸め
		'
		Me.cbo残業丸め.BackColor = System.Drawing.SystemColors.Window
		Me.cbo残業丸め.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbo残業丸め.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbo残業丸め.ForeColor = System.Drawing.Color.Black
		Me.cbo残業丸め.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cbo残業丸め.Location = New System.Drawing.Point(432, 115)
		Me.cbo残業丸め.Name = "cbo残業丸め"
		Me.cbo残業丸め.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbo残業丸め.Size = New System.Drawing.Size(97, 20)
		Me.cbo残業丸め.TabIndex = 21
		'
		'cbo遅早丸め
		'
		Me.cbo遅早丸め.BackColor = System.Drawing.SystemColors.Window
		Me.cbo遅早丸め.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbo遅早丸め.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbo遅早丸め.ForeColor = System.Drawing.Color.Black
		Me.cbo遅早丸め.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cbo遅早丸め.Location = New System.Drawing.Point(432, 87)
		Me.cbo遅早丸め.Name = "cbo遅早丸め"
		Me.cbo遅早丸め.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbo遅早丸め.Size = New System.Drawing.Size(97, 20)
		Me.cbo遅早丸め.TabIndex = 20
		'
		'cbo就業丸め
		'
		Me.cbo就業丸め.BackColor = System.Drawing.SystemColors.Window
		Me.cbo就業丸め.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbo就業丸め.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbo就業丸め.ForeColor = System.Drawing.Color.Black
		Me.cbo就業丸め.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cbo就業丸め.Location = New System.Drawing.Point(432, 59)
		Me.cbo就業丸め.Name = "cbo就業丸め"
		Me.cbo就業丸め.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbo就業丸め.Size = New System.Drawing.Size(97, 20)
		Me.cbo就業丸め.TabIndex = 19
		'
		'cbo丸め
		'
		Me.cbo丸め.BackColor = System.Drawing.SystemColors.Window
		Me.cbo丸め.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbo丸め.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbo丸め.ForeColor = System.Drawing.Color.Black
		Me.cbo丸め.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.cbo丸め.Location = New System.Drawing.Point(432, 24)
		Me.cbo丸め.Name = "cbo丸め"
		Me.cbo丸め.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbo丸め.Size = New System.Drawing.Size(97, 20)
		Me.cbo丸め.TabIndex = 18
		'
		'_Label1_20
		'
		Me._Label1_20.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_20, CType(20, Short))
		Me._Label1_20.Location = New System.Drawing.Point(344, 119)
		Me._Label1_20.Name = "_Label1_20"
		Me._Label1_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_20.Size = New System.Drawing.Size(81, 12)
		Me._Label1_20.TabIndex = 46
		Me._Label1_20.Text = "残業丸め単位"
		'
		'_Label1_19
		'
		Me._Label1_19.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_19, CType(19, Short))
		Me._Label1_19.Location = New System.Drawing.Point(344, 91)
		Me._Label1_19.Name = "_Label1_19"
		Me._Label1_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_19.Size = New System.Drawing.Size(81, 12)
		Me._Label1_19.TabIndex = 45
		Me._Label1_19.Text = "遅早丸め単位"
		'
		'_Label1_1
		'
		Me._Label1_1.AutoSize = True
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
		Me._Label1_1.Location = New System.Drawing.Point(56, 51)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(77, 12)
		Me._Label1_1.TabIndex = 44
		Me._Label1_1.Text = "残業基準時数"
		'
		'_Label1_16
		'
		Me._Label1_16.AutoSize = True
		Me._Label1_16.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_16, CType(16, Short))
		Me._Label1_16.Location = New System.Drawing.Point(188, 238)
		Me._Label1_16.Name = "_Label1_16"
		Me._Label1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_16.Size = New System.Drawing.Size(17, 12)
		Me._Label1_16.TabIndex = 43
		Me._Label1_16.Text = "～"
		'
		'_Label1_15
		'
		Me._Label1_15.AutoSize = True
		Me._Label1_15.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_15, CType(15, Short))
		Me._Label1_15.Location = New System.Drawing.Point(188, 214)
		Me._Label1_15.Name = "_Label1_15"
		Me._Label1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_15.Size = New System.Drawing.Size(17, 12)
		Me._Label1_15.TabIndex = 42
		Me._Label1_15.Text = "～"
		'
		'_Label1_14
		'
		Me._Label1_14.AutoSize = True
		Me._Label1_14.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_14, CType(14, Short))
		Me._Label1_14.Location = New System.Drawing.Point(188, 190)
		Me._Label1_14.Name = "_Label1_14"
		Me._Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_14.Size = New System.Drawing.Size(17, 12)
		Me._Label1_14.TabIndex = 41
		Me._Label1_14.Text = "～"
		'
		'_Label1_13
		'
		Me._Label1_13.AutoSize = True
		Me._Label1_13.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_13, CType(13, Short))
		Me._Label1_13.Location = New System.Drawing.Point(188, 155)
		Me._Label1_13.Name = "_Label1_13"
		Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_13.Size = New System.Drawing.Size(17, 12)
		Me._Label1_13.TabIndex = 40
		Me._Label1_13.Text = "～"
		'
		'_Label1_12
		'
		Me._Label1_12.AutoSize = True
		Me._Label1_12.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_12, CType(12, Short))
		Me._Label1_12.Location = New System.Drawing.Point(188, 131)
		Me._Label1_12.Name = "_Label1_12"
		Me._Label1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_12.Size = New System.Drawing.Size(17, 12)
		Me._Label1_12.TabIndex = 39
		Me._Label1_12.Text = "～"
		'
		'_Label1_11
		'
		Me._Label1_11.AutoSize = True
		Me._Label1_11.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_11, CType(11, Short))
		Me._Label1_11.Location = New System.Drawing.Point(188, 107)
		Me._Label1_11.Name = "_Label1_11"
		Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_11.Size = New System.Drawing.Size(17, 12)
		Me._Label1_11.TabIndex = 38
		Me._Label1_11.Text = "～"
		'
		'_Label1_10
		'
		Me._Label1_10.AutoSize = True
		Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_10, CType(10, Short))
		Me._Label1_10.Location = New System.Drawing.Point(188, 75)
		Me._Label1_10.Name = "_Label1_10"
		Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_10.Size = New System.Drawing.Size(17, 12)
		Me._Label1_10.TabIndex = 37
		Me._Label1_10.Text = "～"
		'
		'_Label1_9
		'
		Me._Label1_9.AutoSize = True
		Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_9, CType(9, Short))
		Me._Label1_9.Location = New System.Drawing.Point(188, 27)
		Me._Label1_9.Name = "_Label1_9"
		Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_9.Size = New System.Drawing.Size(17, 12)
		Me._Label1_9.TabIndex = 36
		Me._Label1_9.Text = "～"
		'
		'_Label1_18
		'
		Me._Label1_18.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_18, CType(18, Short))
		Me._Label1_18.Location = New System.Drawing.Point(344, 63)
		Me._Label1_18.Name = "_Label1_18"
		Me._Label1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_18.Size = New System.Drawing.Size(81, 12)
		Me._Label1_18.TabIndex = 35
		Me._Label1_18.Text = "就業丸め単位"
		'
		'_Label1_17
		'
		Me._Label1_17.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_17, CType(17, Short))
		Me._Label1_17.Location = New System.Drawing.Point(344, 28)
		Me._Label1_17.Name = "_Label1_17"
		Me._Label1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_17.Size = New System.Drawing.Size(73, 12)
		Me._Label1_17.TabIndex = 34
		Me._Label1_17.Text = "丸め方法"
		'
		'_Label1_8
		'
		Me._Label1_8.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_8, CType(8, Short))
		Me._Label1_8.Location = New System.Drawing.Point(56, 238)
		Me._Label1_8.Name = "_Label1_8"
		Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_8.Size = New System.Drawing.Size(81, 12)
		Me._Label1_8.TabIndex = 33
		Me._Label1_8.Text = "深夜"
		'
		'_Label1_7
		'
		Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_7, CType(7, Short))
		Me._Label1_7.Location = New System.Drawing.Point(56, 214)
		Me._Label1_7.Name = "_Label1_7"
		Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_7.Size = New System.Drawing.Size(81, 12)
		Me._Label1_7.TabIndex = 32
		Me._Label1_7.Text = "残業"
		'
		'_Label1_6
		'
		Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_6, CType(6, Short))
		Me._Label1_6.Location = New System.Drawing.Point(56, 190)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_6.Size = New System.Drawing.Size(81, 12)
		Me._Label1_6.TabIndex = 31
		Me._Label1_6.Text = "早出"
		'
		'_Label1_0
		'
		Me._Label1_0.AutoSize = True
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
		Me._Label1_0.Location = New System.Drawing.Point(56, 27)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(53, 12)
		Me._Label1_0.TabIndex = 30
		Me._Label1_0.Text = "就業時間"
		'
		'_Label1_2
		'
		Me._Label1_2.AutoSize = True
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
		Me._Label1_2.Location = New System.Drawing.Point(56, 75)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(59, 12)
		Me._Label1_2.TabIndex = 29
		Me._Label1_2.Text = "遅刻・早退"
		'
		'_Label1_3
		'
		Me._Label1_3.AutoSize = True
		Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
		Me._Label1_3.Location = New System.Drawing.Point(56, 107)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(61, 12)
		Me._Label1_3.TabIndex = 28
		Me._Label1_3.Text = "休憩時間１"
		'
		'_Label1_4
		'
		Me._Label1_4.AutoSize = True
		Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
		Me._Label1_4.Location = New System.Drawing.Point(56, 131)
		Me._Label1_4.Name = "_Label1_4"
		Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_4.Size = New System.Drawing.Size(61, 12)
		Me._Label1_4.TabIndex = 27
		Me._Label1_4.Text = "休憩時間２"
		'
		'_Label1_5
		'
		Me._Label1_5.AutoSize = True
		Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_5, CType(5, Short))
		Me._Label1_5.Location = New System.Drawing.Point(56, 155)
		Me._Label1_5.Name = "_Label1_5"
		Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_5.Size = New System.Drawing.Size(61, 12)
		Me._Label1_5.TabIndex = 26
		Me._Label1_5.Text = "休憩時間３"
		'
		'_Label2_1
		'
		Me._Label2_1.AutoSize = True
		Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
		Me._Label2_1.Location = New System.Drawing.Point(282, 71)
		Me._Label2_1.Name = "_Label2_1"
		Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1.Size = New System.Drawing.Size(29, 12)
		Me._Label2_1.TabIndex = 49
		Me._Label2_1.Text = "区分"
		'
		'_Label2_0
		'
		Me._Label2_0.AutoSize = True
		Me._Label2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._Label2_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_0.ForeColor = System.Drawing.Color.White
		Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
		Me._Label2_0.Location = New System.Drawing.Point(320, 16)
		Me._Label2_0.Name = "_Label2_0"
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.Size = New System.Drawing.Size(186, 26)
		Me._Label2_0.TabIndex = 24
		Me._Label2_0.Text = " 勤務区分 設定 "
		'
		'SP区分
		'
		Me.SP区分.AutoSize = True
		Me.SP区分.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.SP区分.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SP区分.Location = New System.Drawing.Point(377, 67)
		Me.SP区分.Name = "SP区分"
		Me.SP区分.Size = New System.Drawing.Size(89, 19)
		Me.SP区分.TabIndex = 50
		Me.SP区分.Text = "特日区分"
		Me.SP区分.Visible = False
		'
		'frmKubunSet
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(811, 533)
		Me.Controls.Add(Me.SP区分)
		Me.Controls.Add(Me.cmdSet)
		Me.Controls.Add(Me.cmdPrint)
		Me.Controls.Add(Me.cbo区分)
		Me.Controls.Add(Me.frameKubun)
		Me.Controls.Add(Me._Label2_1)
		Me.Controls.Add(Me._Label2_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.MaximizeBox = False
		Me.Name = "frmKubunSet"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "frmKubunSet"
		Me.frameKubun.ResumeLayout(False)
		Me.frameKubun.PerformLayout()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtTime, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents SP区分 As System.Windows.Forms.Label
#End Region 
End Class
