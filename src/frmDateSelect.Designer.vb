<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDateSelect
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _chkDay_41 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_40 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_39 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_38 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_37 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_36 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_35 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_34 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_33 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_32 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_31 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_30 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_29 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_28 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_27 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_26 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_25 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_24 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_23 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_22 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_21 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_20 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_19 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_18 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_17 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_16 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_15 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_14 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_13 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_12 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_11 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_10 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_9 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_8 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_7 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_6 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_5 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_4 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_3 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_2 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_1 As System.Windows.Forms.CheckBox
    Public WithEvents _chkDay_0 As System.Windows.Forms.CheckBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdBefore As System.Windows.Forms.Button
    Public WithEvents cmdNext As System.Windows.Forms.Button
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents lblMonth As System.Windows.Forms.Label
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents chkDay As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._chkDay_41 = New System.Windows.Forms.CheckBox
        Me._chkDay_40 = New System.Windows.Forms.CheckBox
        Me._chkDay_39 = New System.Windows.Forms.CheckBox
        Me._chkDay_38 = New System.Windows.Forms.CheckBox
        Me._chkDay_37 = New System.Windows.Forms.CheckBox
        Me._chkDay_36 = New System.Windows.Forms.CheckBox
        Me._chkDay_35 = New System.Windows.Forms.CheckBox
        Me._chkDay_34 = New System.Windows.Forms.CheckBox
        Me._chkDay_33 = New System.Windows.Forms.CheckBox
        Me._chkDay_32 = New System.Windows.Forms.CheckBox
        Me._chkDay_31 = New System.Windows.Forms.CheckBox
        Me._chkDay_30 = New System.Windows.Forms.CheckBox
        Me._chkDay_29 = New System.Windows.Forms.CheckBox
        Me._chkDay_28 = New System.Windows.Forms.CheckBox
        Me._chkDay_27 = New System.Windows.Forms.CheckBox
        Me._chkDay_26 = New System.Windows.Forms.CheckBox
        Me._chkDay_25 = New System.Windows.Forms.CheckBox
        Me._chkDay_24 = New System.Windows.Forms.CheckBox
        Me._chkDay_23 = New System.Windows.Forms.CheckBox
        Me._chkDay_22 = New System.Windows.Forms.CheckBox
        Me._chkDay_21 = New System.Windows.Forms.CheckBox
        Me._chkDay_20 = New System.Windows.Forms.CheckBox
        Me._chkDay_19 = New System.Windows.Forms.CheckBox
        Me._chkDay_18 = New System.Windows.Forms.CheckBox
        Me._chkDay_17 = New System.Windows.Forms.CheckBox
        Me._chkDay_16 = New System.Windows.Forms.CheckBox
        Me._chkDay_15 = New System.Windows.Forms.CheckBox
        Me._chkDay_14 = New System.Windows.Forms.CheckBox
        Me._chkDay_13 = New System.Windows.Forms.CheckBox
        Me._chkDay_12 = New System.Windows.Forms.CheckBox
        Me._chkDay_11 = New System.Windows.Forms.CheckBox
        Me._chkDay_10 = New System.Windows.Forms.CheckBox
        Me._chkDay_9 = New System.Windows.Forms.CheckBox
        Me._chkDay_8 = New System.Windows.Forms.CheckBox
        Me._chkDay_7 = New System.Windows.Forms.CheckBox
        Me._chkDay_6 = New System.Windows.Forms.CheckBox
        Me._chkDay_5 = New System.Windows.Forms.CheckBox
        Me._chkDay_4 = New System.Windows.Forms.CheckBox
        Me._chkDay_3 = New System.Windows.Forms.CheckBox
        Me._chkDay_2 = New System.Windows.Forms.CheckBox
        Me._chkDay_1 = New System.Windows.Forms.CheckBox
        Me._chkDay_0 = New System.Windows.Forms.CheckBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdBefore = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me._Label1_6 = New System.Windows.Forms.Label
        Me._Label1_5 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.lblMonth = New System.Windows.Forms.Label
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.chkDay = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_chkDay_41
        '
        Me._chkDay_41.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_41.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_41.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_41.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_41, CType(41, Short))
        Me._chkDay_41.Location = New System.Drawing.Point(165, 144)
        Me._chkDay_41.Name = "_chkDay_41"
        Me._chkDay_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_41.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_41.TabIndex = 43
        Me._chkDay_41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_41.UseVisualStyleBackColor = False
        '
        '_chkDay_40
        '
        Me._chkDay_40.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_40.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_40.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_40.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_40, CType(40, Short))
        Me._chkDay_40.Location = New System.Drawing.Point(139, 144)
        Me._chkDay_40.Name = "_chkDay_40"
        Me._chkDay_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_40.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_40.TabIndex = 42
        Me._chkDay_40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_40.UseVisualStyleBackColor = False
        '
        '_chkDay_39
        '
        Me._chkDay_39.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_39.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_39.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_39.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_39, CType(39, Short))
        Me._chkDay_39.Location = New System.Drawing.Point(113, 144)
        Me._chkDay_39.Name = "_chkDay_39"
        Me._chkDay_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_39.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_39.TabIndex = 41
        Me._chkDay_39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_39.UseVisualStyleBackColor = False
        '
        '_chkDay_38
        '
        Me._chkDay_38.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_38.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_38.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_38.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_38, CType(38, Short))
        Me._chkDay_38.Location = New System.Drawing.Point(87, 144)
        Me._chkDay_38.Name = "_chkDay_38"
        Me._chkDay_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_38.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_38.TabIndex = 40
        Me._chkDay_38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_38.UseVisualStyleBackColor = False
        '
        '_chkDay_37
        '
        Me._chkDay_37.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_37.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_37.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_37.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_37, CType(37, Short))
        Me._chkDay_37.Location = New System.Drawing.Point(61, 144)
        Me._chkDay_37.Name = "_chkDay_37"
        Me._chkDay_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_37.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_37.TabIndex = 39
        Me._chkDay_37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_37.UseVisualStyleBackColor = False
        '
        '_chkDay_36
        '
        Me._chkDay_36.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_36.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_36.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_36.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_36, CType(36, Short))
        Me._chkDay_36.Location = New System.Drawing.Point(35, 144)
        Me._chkDay_36.Name = "_chkDay_36"
        Me._chkDay_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_36.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_36.TabIndex = 38
        Me._chkDay_36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_36.UseVisualStyleBackColor = False
        '
        '_chkDay_35
        '
        Me._chkDay_35.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_35.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_35.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_35.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_35, CType(35, Short))
        Me._chkDay_35.Location = New System.Drawing.Point(9, 144)
        Me._chkDay_35.Name = "_chkDay_35"
        Me._chkDay_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_35.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_35.TabIndex = 37
        Me._chkDay_35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_35.UseVisualStyleBackColor = False
        '
        '_chkDay_34
        '
        Me._chkDay_34.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_34.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_34.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_34, CType(34, Short))
        Me._chkDay_34.Location = New System.Drawing.Point(165, 124)
        Me._chkDay_34.Name = "_chkDay_34"
        Me._chkDay_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_34.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_34.TabIndex = 36
        Me._chkDay_34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_34.UseVisualStyleBackColor = False
        '
        '_chkDay_33
        '
        Me._chkDay_33.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_33.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_33.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_33, CType(33, Short))
        Me._chkDay_33.Location = New System.Drawing.Point(139, 124)
        Me._chkDay_33.Name = "_chkDay_33"
        Me._chkDay_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_33.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_33.TabIndex = 35
        Me._chkDay_33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_33.UseVisualStyleBackColor = False
        '
        '_chkDay_32
        '
        Me._chkDay_32.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_32.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_32.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_32, CType(32, Short))
        Me._chkDay_32.Location = New System.Drawing.Point(113, 124)
        Me._chkDay_32.Name = "_chkDay_32"
        Me._chkDay_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_32.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_32.TabIndex = 34
        Me._chkDay_32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_32.UseVisualStyleBackColor = False
        '
        '_chkDay_31
        '
        Me._chkDay_31.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_31.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_31, CType(31, Short))
        Me._chkDay_31.Location = New System.Drawing.Point(87, 124)
        Me._chkDay_31.Name = "_chkDay_31"
        Me._chkDay_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_31.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_31.TabIndex = 33
        Me._chkDay_31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_31.UseVisualStyleBackColor = False
        '
        '_chkDay_30
        '
        Me._chkDay_30.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_30.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_30.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_30, CType(30, Short))
        Me._chkDay_30.Location = New System.Drawing.Point(61, 124)
        Me._chkDay_30.Name = "_chkDay_30"
        Me._chkDay_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_30.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_30.TabIndex = 32
        Me._chkDay_30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_30.UseVisualStyleBackColor = False
        '
        '_chkDay_29
        '
        Me._chkDay_29.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_29.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_29.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_29, CType(29, Short))
        Me._chkDay_29.Location = New System.Drawing.Point(35, 124)
        Me._chkDay_29.Name = "_chkDay_29"
        Me._chkDay_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_29.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_29.TabIndex = 31
        Me._chkDay_29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_29.UseVisualStyleBackColor = False
        '
        '_chkDay_28
        '
        Me._chkDay_28.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_28.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_28, CType(28, Short))
        Me._chkDay_28.Location = New System.Drawing.Point(9, 124)
        Me._chkDay_28.Name = "_chkDay_28"
        Me._chkDay_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_28.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_28.TabIndex = 30
        Me._chkDay_28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_28.UseVisualStyleBackColor = False
        '
        '_chkDay_27
        '
        Me._chkDay_27.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_27.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_27, CType(27, Short))
        Me._chkDay_27.Location = New System.Drawing.Point(165, 104)
        Me._chkDay_27.Name = "_chkDay_27"
        Me._chkDay_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_27.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_27.TabIndex = 29
        Me._chkDay_27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_27.UseVisualStyleBackColor = False
        '
        '_chkDay_26
        '
        Me._chkDay_26.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_26.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_26, CType(26, Short))
        Me._chkDay_26.Location = New System.Drawing.Point(139, 104)
        Me._chkDay_26.Name = "_chkDay_26"
        Me._chkDay_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_26.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_26.TabIndex = 28
        Me._chkDay_26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_26.UseVisualStyleBackColor = False
        '
        '_chkDay_25
        '
        Me._chkDay_25.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_25.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_25, CType(25, Short))
        Me._chkDay_25.Location = New System.Drawing.Point(113, 104)
        Me._chkDay_25.Name = "_chkDay_25"
        Me._chkDay_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_25.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_25.TabIndex = 27
        Me._chkDay_25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_25.UseVisualStyleBackColor = False
        '
        '_chkDay_24
        '
        Me._chkDay_24.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_24.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_24, CType(24, Short))
        Me._chkDay_24.Location = New System.Drawing.Point(87, 104)
        Me._chkDay_24.Name = "_chkDay_24"
        Me._chkDay_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_24.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_24.TabIndex = 26
        Me._chkDay_24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_24.UseVisualStyleBackColor = False
        '
        '_chkDay_23
        '
        Me._chkDay_23.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_23.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_23, CType(23, Short))
        Me._chkDay_23.Location = New System.Drawing.Point(61, 104)
        Me._chkDay_23.Name = "_chkDay_23"
        Me._chkDay_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_23.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_23.TabIndex = 25
        Me._chkDay_23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_23.UseVisualStyleBackColor = False
        '
        '_chkDay_22
        '
        Me._chkDay_22.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_22.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_22, CType(22, Short))
        Me._chkDay_22.Location = New System.Drawing.Point(35, 104)
        Me._chkDay_22.Name = "_chkDay_22"
        Me._chkDay_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_22.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_22.TabIndex = 24
        Me._chkDay_22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_22.UseVisualStyleBackColor = False
        '
        '_chkDay_21
        '
        Me._chkDay_21.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_21.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_21, CType(21, Short))
        Me._chkDay_21.Location = New System.Drawing.Point(9, 104)
        Me._chkDay_21.Name = "_chkDay_21"
        Me._chkDay_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_21.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_21.TabIndex = 23
        Me._chkDay_21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_21.UseVisualStyleBackColor = False
        '
        '_chkDay_20
        '
        Me._chkDay_20.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_20.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_20, CType(20, Short))
        Me._chkDay_20.Location = New System.Drawing.Point(165, 84)
        Me._chkDay_20.Name = "_chkDay_20"
        Me._chkDay_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_20.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_20.TabIndex = 22
        Me._chkDay_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_20.UseVisualStyleBackColor = False
        '
        '_chkDay_19
        '
        Me._chkDay_19.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_19.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_19, CType(19, Short))
        Me._chkDay_19.Location = New System.Drawing.Point(139, 84)
        Me._chkDay_19.Name = "_chkDay_19"
        Me._chkDay_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_19.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_19.TabIndex = 21
        Me._chkDay_19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_19.UseVisualStyleBackColor = False
        '
        '_chkDay_18
        '
        Me._chkDay_18.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_18.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_18, CType(18, Short))
        Me._chkDay_18.Location = New System.Drawing.Point(113, 84)
        Me._chkDay_18.Name = "_chkDay_18"
        Me._chkDay_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_18.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_18.TabIndex = 20
        Me._chkDay_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_18.UseVisualStyleBackColor = False
        '
        '_chkDay_17
        '
        Me._chkDay_17.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_17.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_17, CType(17, Short))
        Me._chkDay_17.Location = New System.Drawing.Point(87, 84)
        Me._chkDay_17.Name = "_chkDay_17"
        Me._chkDay_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_17.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_17.TabIndex = 19
        Me._chkDay_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_17.UseVisualStyleBackColor = False
        '
        '_chkDay_16
        '
        Me._chkDay_16.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_16.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_16, CType(16, Short))
        Me._chkDay_16.Location = New System.Drawing.Point(61, 84)
        Me._chkDay_16.Name = "_chkDay_16"
        Me._chkDay_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_16.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_16.TabIndex = 18
        Me._chkDay_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_16.UseVisualStyleBackColor = False
        '
        '_chkDay_15
        '
        Me._chkDay_15.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_15.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_15, CType(15, Short))
        Me._chkDay_15.Location = New System.Drawing.Point(35, 84)
        Me._chkDay_15.Name = "_chkDay_15"
        Me._chkDay_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_15.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_15.TabIndex = 17
        Me._chkDay_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_15.UseVisualStyleBackColor = False
        '
        '_chkDay_14
        '
        Me._chkDay_14.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_14.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_14, CType(14, Short))
        Me._chkDay_14.Location = New System.Drawing.Point(9, 84)
        Me._chkDay_14.Name = "_chkDay_14"
        Me._chkDay_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_14.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_14.TabIndex = 16
        Me._chkDay_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_14.UseVisualStyleBackColor = False
        '
        '_chkDay_13
        '
        Me._chkDay_13.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_13.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_13, CType(13, Short))
        Me._chkDay_13.Location = New System.Drawing.Point(165, 64)
        Me._chkDay_13.Name = "_chkDay_13"
        Me._chkDay_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_13.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_13.TabIndex = 15
        Me._chkDay_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_13.UseVisualStyleBackColor = False
        '
        '_chkDay_12
        '
        Me._chkDay_12.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_12.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_12, CType(12, Short))
        Me._chkDay_12.Location = New System.Drawing.Point(139, 64)
        Me._chkDay_12.Name = "_chkDay_12"
        Me._chkDay_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_12.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_12.TabIndex = 14
        Me._chkDay_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_12.UseVisualStyleBackColor = False
        '
        '_chkDay_11
        '
        Me._chkDay_11.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_11.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_11, CType(11, Short))
        Me._chkDay_11.Location = New System.Drawing.Point(113, 64)
        Me._chkDay_11.Name = "_chkDay_11"
        Me._chkDay_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_11.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_11.TabIndex = 13
        Me._chkDay_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_11.UseVisualStyleBackColor = False
        '
        '_chkDay_10
        '
        Me._chkDay_10.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_10.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_10, CType(10, Short))
        Me._chkDay_10.Location = New System.Drawing.Point(87, 64)
        Me._chkDay_10.Name = "_chkDay_10"
        Me._chkDay_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_10.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_10.TabIndex = 12
        Me._chkDay_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_10.UseVisualStyleBackColor = False
        '
        '_chkDay_9
        '
        Me._chkDay_9.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_9.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_9, CType(9, Short))
        Me._chkDay_9.Location = New System.Drawing.Point(61, 64)
        Me._chkDay_9.Name = "_chkDay_9"
        Me._chkDay_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_9.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_9.TabIndex = 11
        Me._chkDay_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_9.UseVisualStyleBackColor = False
        '
        '_chkDay_8
        '
        Me._chkDay_8.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_8.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_8, CType(8, Short))
        Me._chkDay_8.Location = New System.Drawing.Point(35, 64)
        Me._chkDay_8.Name = "_chkDay_8"
        Me._chkDay_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_8.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_8.TabIndex = 10
        Me._chkDay_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_8.UseVisualStyleBackColor = False
        '
        '_chkDay_7
        '
        Me._chkDay_7.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_7.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_7, CType(7, Short))
        Me._chkDay_7.Location = New System.Drawing.Point(9, 64)
        Me._chkDay_7.Name = "_chkDay_7"
        Me._chkDay_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_7.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_7.TabIndex = 9
        Me._chkDay_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_7.UseVisualStyleBackColor = False
        '
        '_chkDay_6
        '
        Me._chkDay_6.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_6.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_6, CType(6, Short))
        Me._chkDay_6.Location = New System.Drawing.Point(165, 44)
        Me._chkDay_6.Name = "_chkDay_6"
        Me._chkDay_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_6.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_6.TabIndex = 8
        Me._chkDay_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_6.UseVisualStyleBackColor = False
        '
        '_chkDay_5
        '
        Me._chkDay_5.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_5.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_5, CType(5, Short))
        Me._chkDay_5.Location = New System.Drawing.Point(139, 44)
        Me._chkDay_5.Name = "_chkDay_5"
        Me._chkDay_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_5.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_5.TabIndex = 7
        Me._chkDay_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_5.UseVisualStyleBackColor = False
        '
        '_chkDay_4
        '
        Me._chkDay_4.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_4, CType(4, Short))
        Me._chkDay_4.Location = New System.Drawing.Point(113, 44)
        Me._chkDay_4.Name = "_chkDay_4"
        Me._chkDay_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_4.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_4.TabIndex = 6
        Me._chkDay_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_4.UseVisualStyleBackColor = False
        '
        '_chkDay_3
        '
        Me._chkDay_3.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_3, CType(3, Short))
        Me._chkDay_3.Location = New System.Drawing.Point(87, 44)
        Me._chkDay_3.Name = "_chkDay_3"
        Me._chkDay_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_3.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_3.TabIndex = 5
        Me._chkDay_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_3.UseVisualStyleBackColor = False
        '
        '_chkDay_2
        '
        Me._chkDay_2.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_2, CType(2, Short))
        Me._chkDay_2.Location = New System.Drawing.Point(61, 44)
        Me._chkDay_2.Name = "_chkDay_2"
        Me._chkDay_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_2.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_2.TabIndex = 4
        Me._chkDay_2.Text = "03"
        Me._chkDay_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_2.UseVisualStyleBackColor = False
        '
        '_chkDay_1
        '
        Me._chkDay_1.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_1, CType(1, Short))
        Me._chkDay_1.Location = New System.Drawing.Point(35, 44)
        Me._chkDay_1.Name = "_chkDay_1"
        Me._chkDay_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_1.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_1.TabIndex = 3
        Me._chkDay_1.Text = "02"
        Me._chkDay_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_1.UseVisualStyleBackColor = False
        '
        '_chkDay_0
        '
        Me._chkDay_0.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkDay_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkDay_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkDay_0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._chkDay_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDay.SetIndex(Me._chkDay_0, CType(0, Short))
        Me._chkDay_0.Location = New System.Drawing.Point(9, 44)
        Me._chkDay_0.Name = "_chkDay_0"
        Me._chkDay_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkDay_0.Size = New System.Drawing.Size(30, 22)
        Me._chkDay_0.TabIndex = 2
        Me._chkDay_0.Text = "01"
        Me._chkDay_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkDay_0.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(9, 171)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(186, 18)
        Me.cmdCancel.TabIndex = 44
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdBefore
        '
        Me.cmdBefore.AutoSize = True
        Me.cmdBefore.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBefore.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBefore.Enabled = False
        Me.cmdBefore.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdBefore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBefore.Location = New System.Drawing.Point(12, 2)
        Me.cmdBefore.Name = "cmdBefore"
        Me.cmdBefore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBefore.Size = New System.Drawing.Size(28, 22)
        Me.cmdBefore.TabIndex = 0
        Me.cmdBefore.Text = "＜"
        Me.cmdBefore.UseVisualStyleBackColor = False
        '
        'cmdNext
        '
        Me.cmdNext.AutoSize = True
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.Enabled = False
        Me.cmdNext.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Location = New System.Drawing.Point(161, 2)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(28, 22)
        Me.cmdNext.TabIndex = 1
        Me.cmdNext.Text = "＞"
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_6, CType(6, Short))
        Me._Label1_6.Location = New System.Drawing.Point(167, 28)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(24, 17)
        Me._Label1_6.TabIndex = 52
        Me._Label1_6.Text = "土"
        Me._Label1_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_5, CType(5, Short))
        Me._Label1_5.Location = New System.Drawing.Point(141, 28)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(24, 17)
        Me._Label1_5.TabIndex = 51
        Me._Label1_5.Text = "金"
        Me._Label1_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
        Me._Label1_4.Location = New System.Drawing.Point(115, 28)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(24, 17)
        Me._Label1_4.TabIndex = 50
        Me._Label1_4.Text = "木"
        Me._Label1_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
        Me._Label1_3.Location = New System.Drawing.Point(89, 28)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(24, 17)
        Me._Label1_3.TabIndex = 49
        Me._Label1_3.Text = "水"
        Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
        Me._Label1_2.Location = New System.Drawing.Point(63, 28)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(24, 17)
        Me._Label1_2.TabIndex = 48
        Me._Label1_2.Text = "火"
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
        Me._Label1_1.Location = New System.Drawing.Point(37, 28)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(24, 17)
        Me._Label1_1.TabIndex = 47
        Me._Label1_1.Text = "月"
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
        Me._Label1_0.Location = New System.Drawing.Point(11, 28)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(24, 17)
        Me._Label1_0.TabIndex = 46
        Me._Label1_0.Text = "日"
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblMonth
        '
        Me.lblMonth.BackColor = System.Drawing.SystemColors.Control
        Me.lblMonth.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonth.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMonth.ForeColor = System.Drawing.Color.Blue
        Me.lblMonth.Location = New System.Drawing.Point(45, 5)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonth.Size = New System.Drawing.Size(111, 17)
        Me.lblMonth.TabIndex = 45
        Me.lblMonth.Text = "2005年 07月"
        Me.lblMonth.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmDateSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(204, 221)
        Me.ControlBox = False
        Me.Controls.Add(Me._chkDay_41)
        Me.Controls.Add(Me._chkDay_40)
        Me.Controls.Add(Me._chkDay_39)
        Me.Controls.Add(Me._chkDay_38)
        Me.Controls.Add(Me._chkDay_37)
        Me.Controls.Add(Me._chkDay_36)
        Me.Controls.Add(Me._chkDay_35)
        Me.Controls.Add(Me._chkDay_34)
        Me.Controls.Add(Me._chkDay_33)
        Me.Controls.Add(Me._chkDay_32)
        Me.Controls.Add(Me._chkDay_31)
        Me.Controls.Add(Me._chkDay_30)
        Me.Controls.Add(Me._chkDay_29)
        Me.Controls.Add(Me._chkDay_28)
        Me.Controls.Add(Me._chkDay_27)
        Me.Controls.Add(Me._chkDay_26)
        Me.Controls.Add(Me._chkDay_25)
        Me.Controls.Add(Me._chkDay_24)
        Me.Controls.Add(Me._chkDay_23)
        Me.Controls.Add(Me._chkDay_22)
        Me.Controls.Add(Me._chkDay_21)
        Me.Controls.Add(Me._chkDay_20)
        Me.Controls.Add(Me._chkDay_19)
        Me.Controls.Add(Me._chkDay_18)
        Me.Controls.Add(Me._chkDay_17)
        Me.Controls.Add(Me._chkDay_16)
        Me.Controls.Add(Me._chkDay_15)
        Me.Controls.Add(Me._chkDay_14)
        Me.Controls.Add(Me._chkDay_13)
        Me.Controls.Add(Me._chkDay_12)
        Me.Controls.Add(Me._chkDay_11)
        Me.Controls.Add(Me._chkDay_10)
        Me.Controls.Add(Me._chkDay_9)
        Me.Controls.Add(Me._chkDay_8)
        Me.Controls.Add(Me._chkDay_7)
        Me.Controls.Add(Me._chkDay_6)
        Me.Controls.Add(Me._chkDay_5)
        Me.Controls.Add(Me._chkDay_4)
        Me.Controls.Add(Me._chkDay_3)
        Me.Controls.Add(Me._chkDay_2)
        Me.Controls.Add(Me._chkDay_1)
        Me.Controls.Add(Me._chkDay_0)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdBefore)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me._Label1_6)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me.lblMonth)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDateSelect"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "日付選択"
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
