Partial Class frmFileOut
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me._chk項目_9 = New System.Windows.Forms.CheckBox
        Me._chk項目_8 = New System.Windows.Forms.CheckBox
        Me._chk項目_7 = New System.Windows.Forms.CheckBox
        Me._chk項目_6 = New System.Windows.Forms.CheckBox
        Me._chk項目_5 = New System.Windows.Forms.CheckBox
        Me._chk項目_4 = New System.Windows.Forms.CheckBox
        Me._chk項目_3 = New System.Windows.Forms.CheckBox
        Me._chk項目_2 = New System.Windows.Forms.CheckBox
        Me._chk項目_1 = New System.Windows.Forms.CheckBox
        Me._chk項目_0 = New System.Windows.Forms.CheckBox
        Me.cmdFileOut = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me._optファイル種別_2 = New System.Windows.Forms.RadioButton
        Me._optファイル種別_1 = New System.Windows.Forms.RadioButton
        Me._optファイル種別_0 = New System.Windows.Forms.RadioButton
        Me._Frame2_2 = New System.Windows.Forms.GroupBox
        Me.Frame7 = New System.Windows.Forms.Panel
        Me._opt給与ソフト_2 = New System.Windows.Forms.RadioButton
        Me._opt給与ソフト_1 = New System.Windows.Forms.RadioButton
        Me._opt給与ソフト_0 = New System.Windows.Forms.RadioButton
        Me._opt集計_1 = New System.Windows.Forms.RadioButton
        Me._opt集計_0 = New System.Windows.Forms.RadioButton
        Me._opt集計_2 = New System.Windows.Forms.RadioButton
        Me._Frame2_1 = New System.Windows.Forms.GroupBox
        Me._opt対象日_2 = New System.Windows.Forms.RadioButton
        Me._opt対象日_1 = New System.Windows.Forms.RadioButton
        Me._opt対象日_0 = New System.Windows.Forms.RadioButton
        Me.Frame11 = New System.Windows.Forms.Panel
        Me._cmdDateSel1_1 = New System.Windows.Forms.Button
        Me._cbo範囲日付_1 = New System.Windows.Forms.ComboBox
        Me._cmdDateSel1_0 = New System.Windows.Forms.Button
        Me._cbo範囲日付_0 = New System.Windows.Forms.ComboBox
        Me.lst任意日付 = New System.Windows.Forms.CheckedListBox
        Me._opt複数日付_1 = New System.Windows.Forms.RadioButton
        Me._opt複数日付_0 = New System.Windows.Forms.RadioButton
        Me._Label2_1 = New System.Windows.Forms.Label
        Me.Frame10 = New System.Windows.Forms.Panel
        Me.cmdDateSel = New System.Windows.Forms.Button
        Me.cbo日付 = New System.Windows.Forms.ComboBox
        Me._Frame2_0 = New System.Windows.Forms.GroupBox
        Me.Frame3 = New System.Windows.Forms.Panel
        Me.cbo社員番号 = New System.Windows.Forms.ComboBox
        Me._opt対象社員_0 = New System.Windows.Forms.RadioButton
        Me._opt対象社員_1 = New System.Windows.Forms.RadioButton
        Me._opt対象社員_2 = New System.Windows.Forms.RadioButton
        Me.Frame4 = New System.Windows.Forms.Panel
        Me._cbo範囲社員_1 = New System.Windows.Forms.ComboBox
        Me._cbo範囲社員_0 = New System.Windows.Forms.ComboBox
        Me._opt複数社員_0 = New System.Windows.Forms.RadioButton
        Me._opt複数社員_1 = New System.Windows.Forms.RadioButton
        Me.lst任意社員 = New System.Windows.Forms.CheckedListBox
        Me._Label2_0 = New System.Windows.Forms.Label
        Me._Label2_8 = New System.Windows.Forms.Label
        Me.Frame2 = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(Me.components)
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.cbo範囲社員 = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.cbo範囲日付 = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.chk項目 = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.cmdDateSel1 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.optファイル種別 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.opt給与ソフト = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.opt集計 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.opt対象社員 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.opt対象日 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.opt複数社員 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.opt複数日付 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Frame5.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me._Frame2_2.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me._Frame2_1.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame10.SuspendLayout()
        Me._Frame2_0.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        CType(Me.Frame2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo範囲社員, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo範囲日付, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk項目, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdDateSel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optファイル種別, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opt給与ソフト, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opt集計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opt対象社員, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opt対象日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opt複数社員, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opt複数日付, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CommonDialog1Save
        '
        Me.CommonDialog1Save.Filter = Ini_Ext_標準
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me._chk項目_9)
        Me.Frame5.Controls.Add(Me._chk項目_8)
        Me.Frame5.Controls.Add(Me._chk項目_7)
        Me.Frame5.Controls.Add(Me._chk項目_6)
        Me.Frame5.Controls.Add(Me._chk項目_5)
        Me.Frame5.Controls.Add(Me._chk項目_4)
        Me.Frame5.Controls.Add(Me._chk項目_3)
        Me.Frame5.Controls.Add(Me._chk項目_2)
        Me.Frame5.Controls.Add(Me._chk項目_1)
        Me.Frame5.Controls.Add(Me._chk項目_0)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(600, 133)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(95, 256)
        Me.Frame5.TabIndex = 32
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "出力項目"
        '
        '_chk項目_9
        '
        Me._chk項目_9.BackColor = System.Drawing.SystemColors.Control
        Me._chk項目_9.Checked = True
        Me._chk項目_9.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chk項目_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk項目_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk項目.SetIndex(Me._chk項目_9, CType(9, Short))
        Me._chk項目_9.Location = New System.Drawing.Point(9, 228)
        Me._chk項目_9.Name = "_chk項目_9"
        Me._chk項目_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk項目_9.Size = New System.Drawing.Size(54, 17)
        Me._chk項目_9.TabIndex = 42
        Me._chk項目_9.TabStop = False
        Me._chk項目_9.Text = "合計"
        Me._chk項目_9.UseVisualStyleBackColor = False
        '
        '_chk項目_8
        '
        Me._chk項目_8.BackColor = System.Drawing.SystemColors.Control
        Me._chk項目_8.Checked = True
        Me._chk項目_8.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chk項目_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk項目_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk項目.SetIndex(Me._chk項目_8, CType(8, Short))
        Me._chk項目_8.Location = New System.Drawing.Point(9, 205)
        Me._chk項目_8.Name = "_chk項目_8"
        Me._chk項目_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk項目_8.Size = New System.Drawing.Size(57, 17)
        Me._chk項目_8.TabIndex = 41
        Me._chk項目_8.TabStop = False
        Me._chk項目_8.Text = "法定外"
        Me._chk項目_8.UseVisualStyleBackColor = False
        '
        '_chk項目_7
        '
        Me._chk項目_7.BackColor = System.Drawing.SystemColors.Control
        Me._chk項目_7.Checked = True
        Me._chk項目_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chk項目_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk項目_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk項目.SetIndex(Me._chk項目_7, CType(7, Short))
        Me._chk項目_7.Location = New System.Drawing.Point(9, 182)
        Me._chk項目_7.Name = "_chk項目_7"
        Me._chk項目_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk項目_7.Size = New System.Drawing.Size(54, 17)
        Me._chk項目_7.TabIndex = 40
        Me._chk項目_7.TabStop = False
        Me._chk項目_7.Text = "休日"
        Me._chk項目_7.UseVisualStyleBackColor = False
        '
        '_chk項目_6
        '
        Me._chk項目_6.BackColor = System.Drawing.SystemColors.Control
        Me._chk項目_6.Checked = True
        Me._chk項目_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chk項目_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk項目_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk項目.SetIndex(Me._chk項目_6, CType(6, Short))
        Me._chk項目_6.Location = New System.Drawing.Point(9, 158)
        Me._chk項目_6.Name = "_chk項目_6"
        Me._chk項目_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk項目_6.Size = New System.Drawing.Size(54, 17)
        Me._chk項目_6.TabIndex = 39
        Me._chk項目_6.TabStop = False
        Me._chk項目_6.Text = "深夜"
        Me._chk項目_6.UseVisualStyleBackColor = False
        '
        '_chk項目_5
        '
        Me._chk項目_5.BackColor = System.Drawing.SystemColors.Control
        Me._chk項目_5.Checked = True
        Me._chk項目_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chk項目_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk項目_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk項目.SetIndex(Me._chk項目_5, CType(5, Short))
        Me._chk項目_5.Location = New System.Drawing.Point(9, 135)
        Me._chk項目_5.Name = "_chk項目_5"
        Me._chk項目_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk項目_5.Size = New System.Drawing.Size(54, 17)
        Me._chk項目_5.TabIndex = 38
        Me._chk項目_5.TabStop = False
        Me._chk項目_5.Text = "早出"
        Me._chk項目_5.UseVisualStyleBackColor = False
        '
        '_chk項目_4
        '
        Me._chk項目_4.BackColor = System.Drawing.SystemColors.Control
        Me._chk項目_4.Checked = True
        Me._chk項目_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chk項目_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk項目_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk項目.SetIndex(Me._chk項目_4, CType(4, Short))
        Me._chk項目_4.Location = New System.Drawing.Point(9, 112)
        Me._chk項目_4.Name = "_chk項目_4"
        Me._chk項目_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk項目_4.Size = New System.Drawing.Size(54, 17)
        Me._chk項目_4.TabIndex = 37
        Me._chk項目_4.TabStop = False
        Me._chk項目_4.Text = "残業"
        Me._chk項目_4.UseVisualStyleBackColor = False
        '
        '_chk項目_3
        '
        Me._chk項目_3.BackColor = System.Drawing.SystemColors.Control
        Me._chk項目_3.Checked = True
        Me._chk項目_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chk項目_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk項目_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk項目.SetIndex(Me._chk項目_3, CType(3, Short))
        Me._chk項目_3.Location = New System.Drawing.Point(9, 88)
        Me._chk項目_3.Name = "_chk項目_3"
        Me._chk項目_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk項目_3.Size = New System.Drawing.Size(54, 17)
        Me._chk項目_3.TabIndex = 36
        Me._chk項目_3.TabStop = False
        Me._chk項目_3.Text = "遅早"
        Me._chk項目_3.UseVisualStyleBackColor = False
        '
        '_chk項目_2
        '
        Me._chk項目_2.BackColor = System.Drawing.SystemColors.Control
        Me._chk項目_2.Checked = True
        Me._chk項目_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chk項目_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk項目_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk項目.SetIndex(Me._chk項目_2, CType(2, Short))
        Me._chk項目_2.Location = New System.Drawing.Point(9, 65)
        Me._chk項目_2.Name = "_chk項目_2"
        Me._chk項目_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk項目_2.Size = New System.Drawing.Size(54, 17)
        Me._chk項目_2.TabIndex = 35
        Me._chk項目_2.TabStop = False
        Me._chk項目_2.Text = "就業"
        Me._chk項目_2.UseVisualStyleBackColor = False
        '
        '_chk項目_1
        '
        Me._chk項目_1.BackColor = System.Drawing.SystemColors.Control
        Me._chk項目_1.Checked = True
        Me._chk項目_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chk項目_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk項目_1.Enabled = False
        Me._chk項目_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk項目.SetIndex(Me._chk項目_1, CType(1, Short))
        Me._chk項目_1.Location = New System.Drawing.Point(9, 42)
        Me._chk項目_1.Name = "_chk項目_1"
        Me._chk項目_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk項目_1.Size = New System.Drawing.Size(54, 17)
        Me._chk項目_1.TabIndex = 34
        Me._chk項目_1.TabStop = False
        Me._chk項目_1.Text = "入退2"
        Me._chk項目_1.UseVisualStyleBackColor = False
        '
        '_chk項目_0
        '
        Me._chk項目_0.BackColor = System.Drawing.SystemColors.Control
        Me._chk項目_0.Checked = True
        Me._chk項目_0.CheckState = System.Windows.Forms.CheckState.Checked
        Me._chk項目_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk項目_0.Enabled = False
        Me._chk項目_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk項目.SetIndex(Me._chk項目_0, CType(0, Short))
        Me._chk項目_0.Location = New System.Drawing.Point(9, 18)
        Me._chk項目_0.Name = "_chk項目_0"
        Me._chk項目_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk項目_0.Size = New System.Drawing.Size(54, 17)
        Me._chk項目_0.TabIndex = 33
        Me._chk項目_0.TabStop = False
        Me._chk項目_0.Text = "入退1"
        Me._chk項目_0.UseVisualStyleBackColor = False
        '
        'cmdFileOut
        '
        Me.cmdFileOut.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFileOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFileOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFileOut.Location = New System.Drawing.Point(464, 70)
        Me.cmdFileOut.Name = "cmdFileOut"
        Me.cmdFileOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFileOut.Size = New System.Drawing.Size(233, 49)
        Me.cmdFileOut.TabIndex = 27
        Me.cmdFileOut.Text = "ファイル書き込み"
        Me.cmdFileOut.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._optファイル種別_2)
        Me.Frame1.Controls.Add(Me._optファイル種別_1)
        Me.Frame1.Controls.Add(Me._optファイル種別_0)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(112, 64)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(313, 57)
        Me.Frame1.TabIndex = 26
        Me.Frame1.TabStop = False
        '
        '_optファイル種別_2
        '
        Me._optファイル種別_2.BackColor = System.Drawing.SystemColors.Control
        Me._optファイル種別_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optファイル種別_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optファイル種別.SetIndex(Me._optファイル種別_2, CType(2, Short))
        Me._optファイル種別_2.Location = New System.Drawing.Point(216, 24)
        Me._optファイル種別_2.Name = "_optファイル種別_2"
        Me._optファイル種別_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optファイル種別_2.Size = New System.Drawing.Size(86, 17)
        Me._optファイル種別_2.TabIndex = 2
        Me._optファイル種別_2.TabStop = True
        Me._optファイル種別_2.Text = "集計ファイル"
        Me._optファイル種別_2.UseVisualStyleBackColor = False
        '
        '_optファイル種別_1
        '
        Me._optファイル種別_1.BackColor = System.Drawing.SystemColors.Control
        Me._optファイル種別_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optファイル種別_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optファイル種別.SetIndex(Me._optファイル種別_1, CType(1, Short))
        Me._optファイル種別_1.Location = New System.Drawing.Point(120, 24)
        Me._optファイル種別_1.Name = "_optファイル種別_1"
        Me._optファイル種別_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optファイル種別_1.Size = New System.Drawing.Size(86, 17)
        Me._optファイル種別_1.TabIndex = 1
        Me._optファイル種別_1.TabStop = True
        Me._optファイル種別_1.Text = "日報ファイル"
        Me._optファイル種別_1.UseVisualStyleBackColor = False
        '
        '_optファイル種別_0
        '
        Me._optファイル種別_0.BackColor = System.Drawing.SystemColors.Control
        Me._optファイル種別_0.Checked = True
        Me._optファイル種別_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optファイル種別_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optファイル種別.SetIndex(Me._optファイル種別_0, CType(0, Short))
        Me._optファイル種別_0.Location = New System.Drawing.Point(24, 24)
        Me._optファイル種別_0.Name = "_optファイル種別_0"
        Me._optファイル種別_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optファイル種別_0.Size = New System.Drawing.Size(86, 17)
        Me._optファイル種別_0.TabIndex = 0
        Me._optファイル種別_0.TabStop = True
        Me._optファイル種別_0.Text = "個人ファイル"
        Me._optファイル種別_0.UseVisualStyleBackColor = False
        '
        '_Frame2_2
        '
        Me._Frame2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_2.Controls.Add(Me.Frame7)
        Me._Frame2_2.Controls.Add(Me._opt集計_1)
        Me._Frame2_2.Controls.Add(Me._opt集計_0)
        Me._Frame2_2.Controls.Add(Me._opt集計_2)
        Me._Frame2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.SetIndex(Me._Frame2_2, CType(2, Short))
        Me._Frame2_2.Location = New System.Drawing.Point(112, 134)
        Me._Frame2_2.Name = "_Frame2_2"
        Me._Frame2_2.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_2.Size = New System.Drawing.Size(452, 256)
        Me._Frame2_2.TabIndex = 46
        Me._Frame2_2.TabStop = False
        Me._Frame2_2.Text = Ini_Fname_集計
        Me._Frame2_2.Visible = False
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me._opt給与ソフト_2)
        Me.Frame7.Controls.Add(Me._opt給与ソフト_1)
        Me.Frame7.Controls.Add(Me._opt給与ソフト_0)
        Me.Frame7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(40, 128)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(393, 116)
        Me.Frame7.TabIndex = 49
        Me.Frame7.Visible = False
        '
        '_opt給与ソフト_2
        '
        Me._opt給与ソフト_2.BackColor = System.Drawing.SystemColors.Control
        Me._opt給与ソフト_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt給与ソフト_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt給与ソフト.SetIndex(Me._opt給与ソフト_2, CType(1, Short))
        Me._opt給与ソフト_2.Location = New System.Drawing.Point(8, 48)
        Me._opt給与ソフト_2.Name = "_opt給与ソフト_2"
        Me._opt給与ソフト_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt給与ソフト_2.Size = New System.Drawing.Size(94, 17)
        Me._opt給与ソフト_2.TabIndex = 53
        Me._opt給与ソフト_2.Text = "PCA給与"
        Me._opt給与ソフト_2.UseVisualStyleBackColor = False
        '
        '_opt給与ソフト_1
        '
        Me._opt給与ソフト_1.BackColor = System.Drawing.SystemColors.Control
        Me._opt給与ソフト_1.Checked = True
        Me._opt給与ソフト_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt給与ソフト_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt給与ソフト.SetIndex(Me._opt給与ソフト_1, CType(0, Short))
        Me._opt給与ソフト_1.Location = New System.Drawing.Point(8, 8)
        Me._opt給与ソフト_1.Name = "_opt給与ソフト_1"
        Me._opt給与ソフト_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt給与ソフト_1.Size = New System.Drawing.Size(94, 17)
        Me._opt給与ソフト_1.TabIndex = 51
        Me._opt給与ソフト_1.TabStop = True
        Me._opt給与ソフト_1.Text = "給与奉行21"
        Me._opt給与ソフト_1.UseVisualStyleBackColor = False
        '
        '_opt給与ソフト_0
        '
        Me._opt給与ソフト_0.BackColor = System.Drawing.SystemColors.Control
        Me._opt給与ソフト_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt給与ソフト_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt給与ソフト.SetIndex(Me._opt給与ソフト_0, CType(2, Short))
        Me._opt給与ソフト_0.Location = New System.Drawing.Point(8, 88)
        Me._opt給与ソフト_0.Name = "_opt給与ソフト_0"
        Me._opt給与ソフト_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt給与ソフト_0.Size = New System.Drawing.Size(94, 17)
        Me._opt給与ソフト_0.TabIndex = 50
        Me._opt給与ソフト_0.Text = "給料王"
        Me._opt給与ソフト_0.UseVisualStyleBackColor = False
        Me._opt給与ソフト_0.Visible = False
        '
        '_opt集計_1
        '
        Me._opt集計_1.BackColor = System.Drawing.SystemColors.Control
        Me._opt集計_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt集計_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt集計.SetIndex(Me._opt集計_1, CType(1, Short))
        Me._opt集計_1.Location = New System.Drawing.Point(24, 105)
        Me._opt集計_1.Name = "_opt集計_1"
        Me._opt集計_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt集計_1.Size = New System.Drawing.Size(141, 17)
        Me._opt集計_1.TabIndex = 48
        Me._opt集計_1.Text = "給与ソフトフォーマット"
        Me._opt集計_1.UseVisualStyleBackColor = False
        '
        '_opt集計_0
        '
        Me._opt集計_0.BackColor = System.Drawing.SystemColors.Control
        Me._opt集計_0.Checked = True
        Me._opt集計_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt集計_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt集計.SetIndex(Me._opt集計_0, CType(0, Short))
        Me._opt集計_0.Location = New System.Drawing.Point(24, 25)
        Me._opt集計_0.Name = "_opt集計_0"
        Me._opt集計_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt集計_0.Size = New System.Drawing.Size(141, 17)
        Me._opt集計_0.TabIndex = 47
        Me._opt集計_0.TabStop = True
        Me._opt集計_0.Text = "eXcite規定フォーマットA"
        Me._opt集計_0.UseVisualStyleBackColor = False
        '
        '_opt集計_2
        '
        Me._opt集計_2.BackColor = System.Drawing.SystemColors.Control
        Me._opt集計_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt集計_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt集計.SetIndex(Me._opt集計_2, CType(2, Short))
        Me._opt集計_2.Location = New System.Drawing.Point(24, 65)
        Me._opt集計_2.Name = "_opt集計_2"
        Me._opt集計_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt集計_2.Size = New System.Drawing.Size(141, 17)
        Me._opt集計_2.TabIndex = 51
        Me._opt集計_2.Text = "eXcite規定フォーマットB"
        Me._opt集計_2.UseVisualStyleBackColor = False
        '
        '_Frame2_1
        '
        Me._Frame2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_1.Controls.Add(Me._opt対象日_2)
        Me._Frame2_1.Controls.Add(Me._opt対象日_1)
        Me._Frame2_1.Controls.Add(Me._opt対象日_0)
        Me._Frame2_1.Controls.Add(Me.Frame11)
        Me._Frame2_1.Controls.Add(Me.Frame10)
        Me._Frame2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.SetIndex(Me._Frame2_1, CType(1, Short))
        Me._Frame2_1.Location = New System.Drawing.Point(112, 134)
        Me._Frame2_1.Name = "_Frame2_1"
        Me._Frame2_1.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_1.Size = New System.Drawing.Size(452, 256)
        Me._Frame2_1.TabIndex = 28
        Me._Frame2_1.TabStop = False
        Me._Frame2_1.Text = "日付け指定"
        Me._Frame2_1.Visible = False
        '
        '_opt対象日_2
        '
        Me._opt対象日_2.BackColor = System.Drawing.SystemColors.Control
        Me._opt対象日_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt対象日_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt対象日.SetIndex(Me._opt対象日_2, CType(2, Short))
        Me._opt対象日_2.Location = New System.Drawing.Point(24, 65)
        Me._opt対象日_2.Name = "_opt対象日_2"
        Me._opt対象日_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt対象日_2.Size = New System.Drawing.Size(73, 17)
        Me._opt対象日_2.TabIndex = 13
        Me._opt対象日_2.TabStop = True
        Me._opt対象日_2.Text = "複数日付"
        Me._opt対象日_2.UseVisualStyleBackColor = False
        '
        '_opt対象日_1
        '
        Me._opt対象日_1.BackColor = System.Drawing.SystemColors.Control
        Me._opt対象日_1.Checked = True
        Me._opt対象日_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt対象日_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt対象日.SetIndex(Me._opt対象日_1, CType(1, Short))
        Me._opt対象日_1.Location = New System.Drawing.Point(24, 25)
        Me._opt対象日_1.Name = "_opt対象日_1"
        Me._opt対象日_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt対象日_1.Size = New System.Drawing.Size(65, 17)
        Me._opt対象日_1.TabIndex = 12
        Me._opt対象日_1.TabStop = True
        Me._opt対象日_1.Text = "１日"
        Me._opt対象日_1.UseVisualStyleBackColor = False
        '
        '_opt対象日_0
        '
        Me._opt対象日_0.BackColor = System.Drawing.SystemColors.Control
        Me._opt対象日_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt対象日_0.Enabled = False
        Me._opt対象日_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt対象日.SetIndex(Me._opt対象日_0, CType(0, Short))
        Me._opt対象日_0.Location = New System.Drawing.Point(24, 210)
        Me._opt対象日_0.Name = "_opt対象日_0"
        Me._opt対象日_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt対象日_0.Size = New System.Drawing.Size(81, 17)
        Me._opt対象日_0.TabIndex = 14
        Me._opt対象日_0.TabStop = True
        Me._opt対象日_0.Text = "１ヶ月"
        Me._opt対象日_0.UseVisualStyleBackColor = False
        Me._opt対象日_0.Visible = False
        '
        'Frame11
        '
        Me.Frame11.BackColor = System.Drawing.SystemColors.Control
        Me.Frame11.Controls.Add(Me._cmdDateSel1_1)
        Me.Frame11.Controls.Add(Me._cbo範囲日付_1)
        Me.Frame11.Controls.Add(Me._cmdDateSel1_0)
        Me.Frame11.Controls.Add(Me._cbo範囲日付_0)
        Me.Frame11.Controls.Add(Me.lst任意日付)
        Me.Frame11.Controls.Add(Me._opt複数日付_1)
        Me.Frame11.Controls.Add(Me._opt複数日付_0)
        Me.Frame11.Controls.Add(Me._Label2_1)
        Me.Frame11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame11.Location = New System.Drawing.Point(39, 87)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame11.Size = New System.Drawing.Size(393, 128)
        Me.Frame11.TabIndex = 30
        Me.Frame11.Visible = False
        '
        '_cmdDateSel1_1
        '
        Me._cmdDateSel1_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdDateSel1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdDateSel1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdDateSel1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDateSel1.SetIndex(Me._cmdDateSel1_1, CType(1, Short))
        Me._cmdDateSel1_1.Location = New System.Drawing.Point(363, 9)
        Me._cmdDateSel1_1.Name = "_cmdDateSel1_1"
        Me._cmdDateSel1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdDateSel1_1.Size = New System.Drawing.Size(19, 18)
        Me._cmdDateSel1_1.TabIndex = 45
        Me._cmdDateSel1_1.TabStop = False
        Me._cmdDateSel1_1.Text = "▼"
        Me._cmdDateSel1_1.UseVisualStyleBackColor = False
        '
        '_cbo範囲日付_1
        '
        Me._cbo範囲日付_1.BackColor = System.Drawing.SystemColors.Window
        Me._cbo範囲日付_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cbo範囲日付_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cbo範囲日付_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cbo範囲日付_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo範囲日付.SetIndex(Me._cbo範囲日付_1, CType(1, Short))
        Me._cbo範囲日付_1.Location = New System.Drawing.Point(255, 7)
        Me._cbo範囲日付_1.Name = "_cbo範囲日付_1"
        Me._cbo範囲日付_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cbo範囲日付_1.Size = New System.Drawing.Size(129, 21)
        Me._cbo範囲日付_1.TabIndex = 19
        '
        '_cmdDateSel1_0
        '
        Me._cmdDateSel1_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdDateSel1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdDateSel1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdDateSel1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDateSel1.SetIndex(Me._cmdDateSel1_0, CType(0, Short))
        Me._cmdDateSel1_0.Location = New System.Drawing.Point(213, 9)
        Me._cmdDateSel1_0.Name = "_cmdDateSel1_0"
        Me._cmdDateSel1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdDateSel1_0.Size = New System.Drawing.Size(19, 18)
        Me._cmdDateSel1_0.TabIndex = 44
        Me._cmdDateSel1_0.TabStop = False
        Me._cmdDateSel1_0.Text = "▼"
        Me._cmdDateSel1_0.UseVisualStyleBackColor = False
        '
        '_cbo範囲日付_0
        '
        Me._cbo範囲日付_0.BackColor = System.Drawing.SystemColors.Window
        Me._cbo範囲日付_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cbo範囲日付_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cbo範囲日付_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cbo範囲日付_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo範囲日付.SetIndex(Me._cbo範囲日付_0, CType(0, Short))
        Me._cbo範囲日付_0.Location = New System.Drawing.Point(105, 7)
        Me._cbo範囲日付_0.Name = "_cbo範囲日付_0"
        Me._cbo範囲日付_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cbo範囲日付_0.Size = New System.Drawing.Size(129, 21)
        Me._cbo範囲日付_0.TabIndex = 18
        '
        'lst任意日付
        '
        Me.lst任意日付.BackColor = System.Drawing.SystemColors.Window
        Me.lst任意日付.Cursor = System.Windows.Forms.Cursors.Default
        Me.lst任意日付.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lst任意日付.Location = New System.Drawing.Point(105, 48)
        Me.lst任意日付.Name = "lst任意日付"
        Me.lst任意日付.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lst任意日付.Size = New System.Drawing.Size(129, 74)
        Me.lst任意日付.Sorted = True
        Me.lst任意日付.TabIndex = 20
        Me.lst任意日付.Visible = False
        '
        '_opt複数日付_1
        '
        Me._opt複数日付_1.BackColor = System.Drawing.SystemColors.Control
        Me._opt複数日付_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt複数日付_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt複数日付.SetIndex(Me._opt複数日付_1, CType(1, Short))
        Me._opt複数日付_1.Location = New System.Drawing.Point(8, 48)
        Me._opt複数日付_1.Name = "_opt複数日付_1"
        Me._opt複数日付_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt複数日付_1.Size = New System.Drawing.Size(73, 17)
        Me._opt複数日付_1.TabIndex = 16
        Me._opt複数日付_1.TabStop = True
        Me._opt複数日付_1.Text = "任意指定"
        Me._opt複数日付_1.UseVisualStyleBackColor = False
        '
        '_opt複数日付_0
        '
        Me._opt複数日付_0.BackColor = System.Drawing.SystemColors.Control
        Me._opt複数日付_0.Checked = True
        Me._opt複数日付_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt複数日付_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt複数日付.SetIndex(Me._opt複数日付_0, CType(0, Short))
        Me._opt複数日付_0.Location = New System.Drawing.Point(8, 8)
        Me._opt複数日付_0.Name = "_opt複数日付_0"
        Me._opt複数日付_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt複数日付_0.Size = New System.Drawing.Size(73, 17)
        Me._opt複数日付_0.TabIndex = 15
        Me._opt複数日付_0.TabStop = True
        Me._opt複数日付_0.Text = "範囲指定"
        Me._opt複数日付_0.UseVisualStyleBackColor = False
        '
        '_Label2_1
        '
        Me._Label2_1.AutoSize = True
        Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
        Me._Label2_1.Location = New System.Drawing.Point(240, 14)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(17, 12)
        Me._Label2_1.TabIndex = 31
        Me._Label2_1.Text = "～"
        '
        'Frame10
        '
        Me.Frame10.BackColor = System.Drawing.SystemColors.Control
        Me.Frame10.Controls.Add(Me.cmdDateSel)
        Me.Frame10.Controls.Add(Me.cbo日付)
        Me.Frame10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame10.Location = New System.Drawing.Point(104, 17)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame10.Size = New System.Drawing.Size(185, 40)
        Me.Frame10.TabIndex = 29
        '
        'cmdDateSel
        '
        Me.cmdDateSel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDateSel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDateSel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdDateSel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDateSel.Location = New System.Drawing.Point(148, 10)
        Me.cmdDateSel.Name = "cmdDateSel"
        Me.cmdDateSel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDateSel.Size = New System.Drawing.Size(19, 18)
        Me.cmdDateSel.TabIndex = 43
        Me.cmdDateSel.TabStop = False
        Me.cmdDateSel.Text = "▼"
        Me.cmdDateSel.UseVisualStyleBackColor = False
        '
        'cbo日付
        '
        Me.cbo日付.BackColor = System.Drawing.SystemColors.Window
        Me.cbo日付.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo日付.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo日付.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo日付.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo日付.Location = New System.Drawing.Point(40, 8)
        Me.cbo日付.Name = "cbo日付"
        Me.cbo日付.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo日付.Size = New System.Drawing.Size(129, 21)
        Me.cbo日付.TabIndex = 17
        '
        '_Frame2_0
        '
        Me._Frame2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_0.Controls.Add(Me.Frame3)
        Me._Frame2_0.Controls.Add(Me._opt対象社員_0)
        Me._Frame2_0.Controls.Add(Me._opt対象社員_1)
        Me._Frame2_0.Controls.Add(Me._opt対象社員_2)
        Me._Frame2_0.Controls.Add(Me.Frame4)
        Me._Frame2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.SetIndex(Me._Frame2_0, CType(0, Short))
        Me._Frame2_0.Location = New System.Drawing.Point(112, 134)
        Me._Frame2_0.Name = "_Frame2_0"
        Me._Frame2_0.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_0.Size = New System.Drawing.Size(452, 256)
        Me._Frame2_0.TabIndex = 22
        Me._Frame2_0.TabStop = False
        Me._Frame2_0.Text = "社員指定"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.cbo社員番号)
        Me.Frame3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(104, 40)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(321, 56)
        Me.Frame3.TabIndex = 25
        Me.Frame3.Visible = False
        '
        'cbo社員番号
        '
        Me.cbo社員番号.BackColor = System.Drawing.SystemColors.Window
        Me.cbo社員番号.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo社員番号.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo社員番号.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo社員番号.Location = New System.Drawing.Point(24, 22)
        Me.cbo社員番号.Name = "cbo社員番号"
        Me.cbo社員番号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo社員番号.Size = New System.Drawing.Size(137, 20)
        Me.cbo社員番号.TabIndex = 8
        '
        '_opt対象社員_0
        '
        Me._opt対象社員_0.BackColor = System.Drawing.SystemColors.Control
        Me._opt対象社員_0.Checked = True
        Me._opt対象社員_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt対象社員_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt対象社員.SetIndex(Me._opt対象社員_0, CType(0, Short))
        Me._opt対象社員_0.Location = New System.Drawing.Point(24, 25)
        Me._opt対象社員_0.Name = "_opt対象社員_0"
        Me._opt対象社員_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt対象社員_0.Size = New System.Drawing.Size(81, 17)
        Me._opt対象社員_0.TabIndex = 3
        Me._opt対象社員_0.TabStop = True
        Me._opt対象社員_0.Text = "全社員"
        Me._opt対象社員_0.UseVisualStyleBackColor = False
        '
        '_opt対象社員_1
        '
        Me._opt対象社員_1.BackColor = System.Drawing.SystemColors.Control
        Me._opt対象社員_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt対象社員_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt対象社員.SetIndex(Me._opt対象社員_1, CType(1, Short))
        Me._opt対象社員_1.Location = New System.Drawing.Point(24, 65)
        Me._opt対象社員_1.Name = "_opt対象社員_1"
        Me._opt対象社員_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt対象社員_1.Size = New System.Drawing.Size(65, 17)
        Me._opt対象社員_1.TabIndex = 4
        Me._opt対象社員_1.TabStop = True
        Me._opt対象社員_1.Text = "社員"
        Me._opt対象社員_1.UseVisualStyleBackColor = False
        '
        '_opt対象社員_2
        '
        Me._opt対象社員_2.BackColor = System.Drawing.SystemColors.Control
        Me._opt対象社員_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt対象社員_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt対象社員.SetIndex(Me._opt対象社員_2, CType(2, Short))
        Me._opt対象社員_2.Location = New System.Drawing.Point(24, 105)
        Me._opt対象社員_2.Name = "_opt対象社員_2"
        Me._opt対象社員_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt対象社員_2.Size = New System.Drawing.Size(97, 17)
        Me._opt対象社員_2.TabIndex = 5
        Me._opt対象社員_2.TabStop = True
        Me._opt対象社員_2.Text = "複数社員"
        Me._opt対象社員_2.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me._cbo範囲社員_1)
        Me.Frame4.Controls.Add(Me._cbo範囲社員_0)
        Me.Frame4.Controls.Add(Me._opt複数社員_0)
        Me.Frame4.Controls.Add(Me._opt複数社員_1)
        Me.Frame4.Controls.Add(Me.lst任意社員)
        Me.Frame4.Controls.Add(Me._Label2_0)
        Me.Frame4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(40, 128)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(393, 125)
        Me.Frame4.TabIndex = 23
        Me.Frame4.Visible = False
        '
        '_cbo範囲社員_1
        '
        Me._cbo範囲社員_1.BackColor = System.Drawing.SystemColors.Window
        Me._cbo範囲社員_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cbo範囲社員_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cbo範囲社員_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo範囲社員.SetIndex(Me._cbo範囲社員_1, CType(1, Short))
        Me._cbo範囲社員_1.Location = New System.Drawing.Point(248, 5)
        Me._cbo範囲社員_1.Name = "_cbo範囲社員_1"
        Me._cbo範囲社員_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cbo範囲社員_1.Size = New System.Drawing.Size(137, 20)
        Me._cbo範囲社員_1.TabIndex = 10
        '
        '_cbo範囲社員_0
        '
        Me._cbo範囲社員_0.BackColor = System.Drawing.SystemColors.Window
        Me._cbo範囲社員_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cbo範囲社員_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cbo範囲社員_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo範囲社員.SetIndex(Me._cbo範囲社員_0, CType(0, Short))
        Me._cbo範囲社員_0.Location = New System.Drawing.Point(88, 5)
        Me._cbo範囲社員_0.Name = "_cbo範囲社員_0"
        Me._cbo範囲社員_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cbo範囲社員_0.Size = New System.Drawing.Size(137, 20)
        Me._cbo範囲社員_0.TabIndex = 9
        '
        '_opt複数社員_0
        '
        Me._opt複数社員_0.BackColor = System.Drawing.SystemColors.Control
        Me._opt複数社員_0.Checked = True
        Me._opt複数社員_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt複数社員_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt複数社員.SetIndex(Me._opt複数社員_0, CType(0, Short))
        Me._opt複数社員_0.Location = New System.Drawing.Point(8, 8)
        Me._opt複数社員_0.Name = "_opt複数社員_0"
        Me._opt複数社員_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt複数社員_0.Size = New System.Drawing.Size(73, 17)
        Me._opt複数社員_0.TabIndex = 6
        Me._opt複数社員_0.TabStop = True
        Me._opt複数社員_0.Text = "範囲指定"
        Me._opt複数社員_0.UseVisualStyleBackColor = False
        '
        '_opt複数社員_1
        '
        Me._opt複数社員_1.BackColor = System.Drawing.SystemColors.Control
        Me._opt複数社員_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt複数社員_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt複数社員.SetIndex(Me._opt複数社員_1, CType(1, Short))
        Me._opt複数社員_1.Location = New System.Drawing.Point(8, 48)
        Me._opt複数社員_1.Name = "_opt複数社員_1"
        Me._opt複数社員_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt複数社員_1.Size = New System.Drawing.Size(73, 17)
        Me._opt複数社員_1.TabIndex = 7
        Me._opt複数社員_1.TabStop = True
        Me._opt複数社員_1.Text = "任意指定"
        Me._opt複数社員_1.UseVisualStyleBackColor = False
        '
        'lst任意社員
        '
        Me.lst任意社員.BackColor = System.Drawing.SystemColors.Window
        Me.lst任意社員.Cursor = System.Windows.Forms.Cursors.Default
        Me.lst任意社員.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lst任意社員.Location = New System.Drawing.Point(88, 48)
        Me.lst任意社員.Name = "lst任意社員"
        Me.lst任意社員.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lst任意社員.Size = New System.Drawing.Size(137, 74)
        Me.lst任意社員.Sorted = True
        Me.lst任意社員.TabIndex = 11
        Me.lst任意社員.Visible = False
        '
        '_Label2_0
        '
        Me._Label2_0.AutoSize = True
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
        Me._Label2_0.Location = New System.Drawing.Point(232, 10)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(17, 12)
        Me._Label2_0.TabIndex = 24
        Me._Label2_0.Text = "～"
        '
        '_Label2_8
        '
        Me._Label2_8.AutoSize = True
        Me._Label2_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label2_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label2_8.ForeColor = System.Drawing.Color.White
        Me.Label2.SetIndex(Me._Label2_8, CType(8, Short))
        Me._Label2_8.Location = New System.Drawing.Point(328, 16)
        Me._Label2_8.Name = "_Label2_8"
        Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_8.Size = New System.Drawing.Size(163, 26)
        Me._Label2_8.TabIndex = 21
        Me._Label2_8.Text = " ファイル出力 "
        Me._Label2_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmFileOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(811, 533)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.cmdFileOut)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me._Frame2_2)
        Me.Controls.Add(Me._Frame2_1)
        Me.Controls.Add(Me._Frame2_0)
        Me.Controls.Add(Me._Label2_8)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmFileOut"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "frmFileOut"
        Me.Frame5.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me._Frame2_2.ResumeLayout(False)
        Me.Frame7.ResumeLayout(False)
        Me._Frame2_1.ResumeLayout(False)
        Me.Frame11.ResumeLayout(False)
        Me.Frame11.PerformLayout()
        Me.Frame10.ResumeLayout(False)
        Me._Frame2_0.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        CType(Me.Frame2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo範囲社員, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo範囲日付, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk項目, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdDateSel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optファイル種別, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opt給与ソフト, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opt集計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opt対象社員, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opt対象日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opt複数社員, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opt複数日付, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
