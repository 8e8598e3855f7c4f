<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmDataInput
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
		Me.MdiParent = MDIForm1
		Me.Dock = DockStyle.Fill
		MDIForm1.Show()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
	Public WithEvents cmd正常一覧 As System.Windows.Forms.Button
	Public WithEvents cmdCardSet As System.Windows.Forms.Button
	Public WithEvents cmd月違い一覧 As System.Windows.Forms.Button
	Public WithEvents cmdマスタなし一覧 As System.Windows.Forms.Button
	Public WithEvents cmd未処理一覧 As System.Windows.Forms.Button
	Public WithEvents cmd未処理削除 As System.Windows.Forms.Button
	Public WithEvents cmdデータ処理 As System.Windows.Forms.Button
	Public WithEvents lbl月度違い数 As System.Windows.Forms.Label
	Public WithEvents _Label2_3 As System.Windows.Forms.Label
	Public WithEvents lblマスタなし数 As System.Windows.Forms.Label
	Public WithEvents _Label2_2 As System.Windows.Forms.Label
	Public WithEvents lbl正常数 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents lbl未処理数 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents cmd重複削除 As System.Windows.Forms.Button
	Public WithEvents cmd重複一覧 As System.Windows.Forms.Button
	Public WithEvents cmd収集一覧 As System.Windows.Forms.Button
	Public WithEvents cmdデータ収集 As System.Windows.Forms.Button
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents lbl重複数 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents lbl収集数 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmd正常一覧 = New System.Windows.Forms.Button
        Me.cmdCardSet = New System.Windows.Forms.Button
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.cmd月違い一覧 = New System.Windows.Forms.Button
        Me.cmdマスタなし一覧 = New System.Windows.Forms.Button
        Me.cmd未処理一覧 = New System.Windows.Forms.Button
        Me.cmd未処理削除 = New System.Windows.Forms.Button
        Me.cmdデータ処理 = New System.Windows.Forms.Button
        Me.lbl月度違い数 = New System.Windows.Forms.Label
        Me._Label2_3 = New System.Windows.Forms.Label
        Me.lblマスタなし数 = New System.Windows.Forms.Label
        Me._Label2_2 = New System.Windows.Forms.Label
        Me.lbl正常数 = New System.Windows.Forms.Label
        Me._Label2_1 = New System.Windows.Forms.Label
        Me._Label2_0 = New System.Windows.Forms.Label
        Me.lbl未処理数 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.cmd重複削除 = New System.Windows.Forms.Button
        Me.cmd重複一覧 = New System.Windows.Forms.Button
        Me.cmd収集一覧 = New System.Windows.Forms.Button
        Me.cmdデータ収集 = New System.Windows.Forms.Button
        Me._Label1_1 = New System.Windows.Forms.Label
        Me.lbl重複数 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.lbl収集数 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd正常一覧
        '
        Me.cmd正常一覧.BackColor = System.Drawing.SystemColors.Control
        Me.cmd正常一覧.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd正常一覧.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd正常一覧.Location = New System.Drawing.Point(302, 304)
        Me.cmd正常一覧.Name = "cmd正常一覧"
        Me.cmd正常一覧.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd正常一覧.Size = New System.Drawing.Size(153, 25)
        Me.cmd正常一覧.TabIndex = 25
        Me.cmd正常一覧.Text = "正常データ一覧"
        Me.cmd正常一覧.UseVisualStyleBackColor = False
        '
        'cmdCardSet
        '
        Me.cmdCardSet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCardSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCardSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCardSet.Location = New System.Drawing.Point(568, 33)
        Me.cmdCardSet.Name = "cmdCardSet"
        Me.cmdCardSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCardSet.Size = New System.Drawing.Size(120, 25)
        Me.cmdCardSet.TabIndex = 24
        Me.cmdCardSet.TabStop = False
        Me.cmdCardSet.Text = "カード番号変更"
        Me.cmdCardSet.UseVisualStyleBackColor = False
        Me.cmdCardSet.Visible = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.cmd月違い一覧)
        Me.Frame3.Controls.Add(Me.cmdマスタなし一覧)
        Me.Frame3.Controls.Add(Me.cmd未処理一覧)
        Me.Frame3.Controls.Add(Me.cmd未処理削除)
        Me.Frame3.Controls.Add(Me.cmdデータ処理)
        Me.Frame3.Controls.Add(Me.lbl月度違い数)
        Me.Frame3.Controls.Add(Me._Label2_3)
        Me.Frame3.Controls.Add(Me.lblマスタなし数)
        Me.Frame3.Controls.Add(Me._Label2_2)
        Me.Frame3.Controls.Add(Me.lbl正常数)
        Me.Frame3.Controls.Add(Me._Label2_1)
        Me.Frame3.Controls.Add(Me._Label2_0)
        Me.Frame3.Controls.Add(Me.lbl未処理数)
        Me.Frame3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(126, 216)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(561, 163)
        Me.Frame3.TabIndex = 11
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "② データ処理"
        '
        'cmd月違い一覧
        '
        Me.cmd月違い一覧.BackColor = System.Drawing.SystemColors.Control
        Me.cmd月違い一覧.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd月違い一覧.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd月違い一覧.Location = New System.Drawing.Point(360, 88)
        Me.cmd月違い一覧.Name = "cmd月違い一覧"
        Me.cmd月違い一覧.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd月違い一覧.Size = New System.Drawing.Size(169, 25)
        Me.cmd月違い一覧.TabIndex = 9
        Me.cmd月違い一覧.Text = "月度違いデータ一覧"
        Me.cmd月違い一覧.UseVisualStyleBackColor = False
        '
        'cmdマスタなし一覧
        '
        Me.cmdマスタなし一覧.BackColor = System.Drawing.SystemColors.Control
        Me.cmdマスタなし一覧.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdマスタなし一覧.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdマスタなし一覧.Location = New System.Drawing.Point(360, 24)
        Me.cmdマスタなし一覧.Name = "cmdマスタなし一覧"
        Me.cmdマスタなし一覧.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdマスタなし一覧.Size = New System.Drawing.Size(169, 25)
        Me.cmdマスタなし一覧.TabIndex = 8
        Me.cmdマスタなし一覧.Text = "マスタなしデータ一覧"
        Me.cmdマスタなし一覧.UseVisualStyleBackColor = False
        '
        'cmd未処理一覧
        '
        Me.cmd未処理一覧.BackColor = System.Drawing.SystemColors.Control
        Me.cmd未処理一覧.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd未処理一覧.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd未処理一覧.Location = New System.Drawing.Point(176, 24)
        Me.cmd未処理一覧.Name = "cmd未処理一覧"
        Me.cmd未処理一覧.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd未処理一覧.Size = New System.Drawing.Size(153, 25)
        Me.cmd未処理一覧.TabIndex = 7
        Me.cmd未処理一覧.Text = "未処理データ一覧"
        Me.cmd未処理一覧.UseVisualStyleBackColor = False
        '
        'cmd未処理削除
        '
        Me.cmd未処理削除.BackColor = System.Drawing.SystemColors.Control
        Me.cmd未処理削除.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd未処理削除.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd未処理削除.Location = New System.Drawing.Point(24, 96)
        Me.cmd未処理削除.Name = "cmd未処理削除"
        Me.cmd未処理削除.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd未処理削除.Size = New System.Drawing.Size(129, 25)
        Me.cmd未処理削除.TabIndex = 6
        Me.cmd未処理削除.Text = "データ削除"
        Me.cmd未処理削除.UseVisualStyleBackColor = False
        '
        'cmdデータ処理
        '
        Me.cmdデータ処理.BackColor = System.Drawing.SystemColors.Control
        Me.cmdデータ処理.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdデータ処理.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdデータ処理.Location = New System.Drawing.Point(24, 24)
        Me.cmdデータ処理.Name = "cmdデータ処理"
        Me.cmdデータ処理.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdデータ処理.Size = New System.Drawing.Size(129, 57)
        Me.cmdデータ処理.TabIndex = 5
        Me.cmdデータ処理.Text = "データ処理"
        Me.cmdデータ処理.UseVisualStyleBackColor = False
        '
        'lbl月度違い数
        '
        Me.lbl月度違い数.BackColor = System.Drawing.SystemColors.Window
        Me.lbl月度違い数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl月度違い数.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl月度違い数.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl月度違い数.Location = New System.Drawing.Point(472, 128)
        Me.lbl月度違い数.Name = "lbl月度違い数"
        Me.lbl月度違い数.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl月度違い数.Size = New System.Drawing.Size(57, 17)
        Me.lbl月度違い数.TabIndex = 21
        Me.lbl月度違い数.Text = "0"
        Me.lbl月度違い数.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label2_3
        '
        Me._Label2_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_3, CType(3, Short))
        Me._Label2_3.Location = New System.Drawing.Point(368, 131)
        Me._Label2_3.Name = "_Label2_3"
        Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3.Size = New System.Drawing.Size(105, 17)
        Me._Label2_3.TabIndex = 20
        Me._Label2_3.Text = "月度違いデータ数"
        '
        'lblマスタなし数
        '
        Me.lblマスタなし数.BackColor = System.Drawing.SystemColors.Window
        Me.lblマスタなし数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblマスタなし数.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblマスタなし数.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblマスタなし数.Location = New System.Drawing.Point(472, 64)
        Me.lblマスタなし数.Name = "lblマスタなし数"
        Me.lblマスタなし数.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblマスタなし数.Size = New System.Drawing.Size(57, 17)
        Me.lblマスタなし数.TabIndex = 19
        Me.lblマスタなし数.Text = "0"
        Me.lblマスタなし数.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label2_2
        '
        Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_2, CType(2, Short))
        Me._Label2_2.Location = New System.Drawing.Point(363, 67)
        Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2.Size = New System.Drawing.Size(110, 17)
        Me._Label2_2.TabIndex = 18
        Me._Label2_2.Text = "マスタなしデータ数"
        '
        'lbl正常数
        '
        Me.lbl正常数.BackColor = System.Drawing.SystemColors.Window
        Me.lbl正常数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl正常数.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl正常数.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl正常数.Location = New System.Drawing.Point(272, 128)
        Me.lbl正常数.Name = "lbl正常数"
        Me.lbl正常数.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl正常数.Size = New System.Drawing.Size(57, 17)
        Me.lbl正常数.TabIndex = 17
        Me.lbl正常数.Text = "0"
        Me.lbl正常数.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
        Me._Label2_1.Location = New System.Drawing.Point(176, 131)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(81, 17)
        Me._Label2_1.TabIndex = 16
        Me._Label2_1.Text = "正常データ数"
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
        Me._Label2_0.Location = New System.Drawing.Point(176, 67)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(93, 17)
        Me._Label2_0.TabIndex = 15
        Me._Label2_0.Text = "未処理データ数"
        '
        'lbl未処理数
        '
        Me.lbl未処理数.BackColor = System.Drawing.SystemColors.Window
        Me.lbl未処理数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl未処理数.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl未処理数.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl未処理数.Location = New System.Drawing.Point(272, 64)
        Me.lbl未処理数.Name = "lbl未処理数"
        Me.lbl未処理数.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl未処理数.Size = New System.Drawing.Size(57, 17)
        Me.lbl未処理数.TabIndex = 13
        Me.lbl未処理数.Text = "0"
        Me.lbl未処理数.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.cmd重複削除)
        Me.Frame2.Controls.Add(Me.cmd重複一覧)
        Me.Frame2.Controls.Add(Me.cmd収集一覧)
        Me.Frame2.Controls.Add(Me.cmdデータ収集)
        Me.Frame2.Controls.Add(Me._Label1_1)
        Me.Frame2.Controls.Add(Me.lbl重複数)
        Me.Frame2.Controls.Add(Me._Label1_0)
        Me.Frame2.Controls.Add(Me.lbl収集数)
        Me.Frame2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(126, 72)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(561, 128)
        Me.Frame2.TabIndex = 10
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "①データ収集"
        '
        'cmd重複削除
        '
        Me.cmd重複削除.BackColor = System.Drawing.SystemColors.Control
        Me.cmd重複削除.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd重複削除.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd重複削除.Location = New System.Drawing.Point(360, 88)
        Me.cmd重複削除.Name = "cmd重複削除"
        Me.cmd重複削除.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd重複削除.Size = New System.Drawing.Size(169, 25)
        Me.cmd重複削除.TabIndex = 4
        Me.cmd重複削除.Text = "重複データ削除"
        Me.cmd重複削除.UseVisualStyleBackColor = False
        '
        'cmd重複一覧
        '
        Me.cmd重複一覧.BackColor = System.Drawing.SystemColors.Control
        Me.cmd重複一覧.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd重複一覧.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd重複一覧.Location = New System.Drawing.Point(360, 24)
        Me.cmd重複一覧.Name = "cmd重複一覧"
        Me.cmd重複一覧.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd重複一覧.Size = New System.Drawing.Size(169, 25)
        Me.cmd重複一覧.TabIndex = 3
        Me.cmd重複一覧.Text = "重複データ一覧"
        Me.cmd重複一覧.UseVisualStyleBackColor = False
        '
        'cmd収集一覧
        '
        Me.cmd収集一覧.BackColor = System.Drawing.SystemColors.Control
        Me.cmd収集一覧.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd収集一覧.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd収集一覧.Location = New System.Drawing.Point(176, 24)
        Me.cmd収集一覧.Name = "cmd収集一覧"
        Me.cmd収集一覧.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd収集一覧.Size = New System.Drawing.Size(153, 25)
        Me.cmd収集一覧.TabIndex = 2
        Me.cmd収集一覧.Text = "収集データ一覧"
        Me.cmd収集一覧.UseVisualStyleBackColor = False
        '
        'cmdデータ収集
        '
        Me.cmdデータ収集.BackColor = System.Drawing.SystemColors.Control
        Me.cmdデータ収集.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdデータ収集.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdデータ収集.Location = New System.Drawing.Point(24, 24)
        Me.cmdデータ収集.Name = "cmdデータ収集"
        Me.cmdデータ収集.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdデータ収集.Size = New System.Drawing.Size(129, 57)
        Me.cmdデータ収集.TabIndex = 1
        Me.cmdデータ収集.Text = "データ収集開始"
        Me.cmdデータ収集.UseVisualStyleBackColor = False
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
        Me._Label1_1.Location = New System.Drawing.Point(368, 67)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(83, 17)
        Me._Label1_1.TabIndex = 23
        Me._Label1_1.Text = "重複データ数"
        '
        'lbl重複数
        '
        Me.lbl重複数.BackColor = System.Drawing.SystemColors.Window
        Me.lbl重複数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl重複数.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl重複数.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl重複数.Location = New System.Drawing.Point(472, 64)
        Me.lbl重複数.Name = "lbl重複数"
        Me.lbl重複数.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl重複数.Size = New System.Drawing.Size(57, 17)
        Me.lbl重複数.TabIndex = 22
        Me.lbl重複数.Text = "0"
        Me.lbl重複数.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
        Me._Label1_0.Location = New System.Drawing.Point(176, 67)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(83, 17)
        Me._Label1_0.TabIndex = 14
        Me._Label1_0.Text = "収集データ数"
        '
        'lbl収集数
        '
        Me.lbl収集数.BackColor = System.Drawing.SystemColors.Window
        Me.lbl収集数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl収集数.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl収集数.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl収集数.Location = New System.Drawing.Point(272, 64)
        Me.lbl収集数.Name = "lbl収集数"
        Me.lbl収集数.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl収集数.Size = New System.Drawing.Size(57, 17)
        Me.lbl収集数.TabIndex = 12
        Me.lbl収集数.Text = "0"
        Me.lbl収集数.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(336, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(145, 26)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = " データ収集 "
        '
        'frmDataInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(811, 533)
        Me.Controls.Add(Me.cmd正常一覧)
        Me.Controls.Add(Me.cmdCardSet)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Label3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmDataInput"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "frmDataInput"
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
