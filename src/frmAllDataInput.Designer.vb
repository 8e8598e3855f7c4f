<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAllDataInput
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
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
	Public WithEvents cmdHelp As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdデータ収集 As System.Windows.Forms.Button
	Public WithEvents cmd収集一覧 As System.Windows.Forms.Button
	Public WithEvents opt全データ As System.Windows.Forms.RadioButton
	Public WithEvents opt当月 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdファイル出力 As System.Windows.Forms.Button
	Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
	Public WithEvents lbl収集数 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAllDataInput))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdデータ収集 = New System.Windows.Forms.Button
        Me.cmd収集一覧 = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.opt全データ = New System.Windows.Forms.RadioButton
        Me.opt当月 = New System.Windows.Forms.RadioButton
        Me.cmdファイル出力 = New System.Windows.Forms.Button
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog
        Me.lbl収集数 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "全データ収集"
        Me.ClientSize = New System.Drawing.Size(409, 225)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.ControlBox = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmAllDataInput"
        Me.cmdHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdHelp.Text = "ヘルプ"
        Me.cmdHelp.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdHelp.Size = New System.Drawing.Size(85, 28)
        Me.cmdHelp.Location = New System.Drawing.Point(272, 184)
        Me.cmdHelp.TabIndex = 9
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.CausesValidation = True
        Me.cmdHelp.Enabled = True
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.TabStop = True
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCancel.Size = New System.Drawing.Size(85, 28)
        Me.cmdCancel.Location = New System.Drawing.Point(162, 184)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.CausesValidation = True
        Me.cmdCancel.Enabled = True
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.TabStop = True
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdデータ収集.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdデータ収集.Text = "データ収集開始"
        Me.cmdデータ収集.Size = New System.Drawing.Size(145, 49)
        Me.cmdデータ収集.Location = New System.Drawing.Point(240, 24)
        Me.cmdデータ収集.TabIndex = 2
        Me.cmdデータ収集.BackColor = System.Drawing.SystemColors.Control
        Me.cmdデータ収集.CausesValidation = True
        Me.cmdデータ収集.Enabled = True
        Me.cmdデータ収集.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdデータ収集.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdデータ収集.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdデータ収集.TabStop = True
        Me.cmdデータ収集.Name = "cmdデータ収集"
        Me.cmd収集一覧.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd収集一覧.Text = "収集データ一覧"
        Me.cmd収集一覧.Size = New System.Drawing.Size(145, 25)
        Me.cmd収集一覧.Location = New System.Drawing.Point(240, 88)
        Me.cmd収集一覧.TabIndex = 3
        Me.cmd収集一覧.BackColor = System.Drawing.SystemColors.Control
        Me.cmd収集一覧.CausesValidation = True
        Me.cmd収集一覧.Enabled = True
        Me.cmd収集一覧.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd収集一覧.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd収集一覧.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd収集一覧.TabStop = True
        Me.cmd収集一覧.Name = "cmd収集一覧"
        Me.Frame1.Text = "収集形式"
        Me.Frame1.Size = New System.Drawing.Size(193, 129)
        Me.Frame1.Location = New System.Drawing.Point(24, 16)
        Me.Frame1.TabIndex = 6
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Enabled = True
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Visible = True
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.Name = "Frame1"
        Me.opt全データ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.opt全データ.Text = "すべてのデータ"
        Me.opt全データ.Size = New System.Drawing.Size(105, 17)
        Me.opt全データ.Location = New System.Drawing.Point(24, 56)
        Me.opt全データ.TabIndex = 1
        Me.opt全データ.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.opt全データ.BackColor = System.Drawing.SystemColors.Control
        Me.opt全データ.CausesValidation = True
        Me.opt全データ.Enabled = True
        Me.opt全データ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt全データ.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt全データ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt全データ.Appearance = System.Windows.Forms.Appearance.Normal
        Me.opt全データ.TabStop = True
        Me.opt全データ.Checked = False
        Me.opt全データ.Visible = True
        Me.opt全データ.Name = "opt全データ"
        Me.opt当月.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.opt当月.Text = "当月のみ"
        Me.opt当月.Size = New System.Drawing.Size(105, 17)
        Me.opt当月.Location = New System.Drawing.Point(24, 24)
        Me.opt当月.TabIndex = 0
        Me.opt当月.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.opt当月.BackColor = System.Drawing.SystemColors.Control
        Me.opt当月.CausesValidation = True
        Me.opt当月.Enabled = True
        Me.opt当月.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt当月.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt当月.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt当月.Appearance = System.Windows.Forms.Appearance.Normal
        Me.opt当月.TabStop = True
        Me.opt当月.Checked = False
        Me.opt当月.Visible = True
        Me.opt当月.Name = "opt当月"
        Me.cmdファイル出力.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdファイル出力.Text = "ファイル出力"
        Me.cmdファイル出力.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdファイル出力.Size = New System.Drawing.Size(85, 28)
        Me.cmdファイル出力.Location = New System.Drawing.Point(52, 184)
        Me.cmdファイル出力.TabIndex = 4
        Me.cmdファイル出力.BackColor = System.Drawing.SystemColors.Control
        Me.cmdファイル出力.CausesValidation = True
        Me.cmdファイル出力.Enabled = True
        Me.cmdファイル出力.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdファイル出力.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdファイル出力.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdファイル出力.TabStop = True
        Me.cmdファイル出力.Name = "cmdファイル出力"
        Me.CommonDialog1Save.Filter = "データファイル（csv形式）|*.csv|テキスト(txt形式)|*.txt"
        Me.lbl収集数.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbl収集数.BackColor = System.Drawing.SystemColors.Window
        Me.lbl収集数.Text = "0"
        Me.lbl収集数.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl収集数.Size = New System.Drawing.Size(57, 17)
        Me.lbl収集数.Location = New System.Drawing.Point(328, 124)
        Me.lbl収集数.TabIndex = 8
        Me.lbl収集数.Enabled = True
        Me.lbl収集数.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl収集数.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl収集数.UseMnemonic = True
        Me.lbl収集数.Visible = True
        Me.lbl収集数.AutoSize = False
        Me.lbl収集数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl収集数.Name = "lbl収集数"
        Me._Label1_0.Text = "収集データ数"
        Me._Label1_0.Size = New System.Drawing.Size(73, 17)
        Me._Label1_0.Location = New System.Drawing.Point(240, 127)
        Me._Label1_0.TabIndex = 7
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Enabled = True
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.UseMnemonic = True
        Me._Label1_0.Visible = True
        Me._Label1_0.AutoSize = False
        Me._Label1_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Label1_0.Name = "_Label1_0"
        Me.Controls.Add(cmdHelp)
        Me.Controls.Add(cmdCancel)
        Me.Controls.Add(cmdデータ収集)
        Me.Controls.Add(cmd収集一覧)
        Me.Controls.Add(Frame1)
        Me.Controls.Add(cmdファイル出力)
        Me.Controls.Add(lbl収集数)
        Me.Controls.Add(_Label1_0)
        Me.Frame1.Controls.Add(opt全データ)
        Me.Frame1.Controls.Add(opt当月)
        Me.Label1.SetIndex(_Label1_0, CType(0, Short))
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
