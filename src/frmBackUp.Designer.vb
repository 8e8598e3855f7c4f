<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmBackUp
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナーで必要です。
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
	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdHelp As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents _cbo月範囲_1 As System.Windows.Forms.ComboBox
	Public WithEvents opt月範囲 As System.Windows.Forms.RadioButton
	Public WithEvents cmdOk As System.Windows.Forms.Button
	Public WithEvents opt全データ As System.Windows.Forms.RadioButton
	Public WithEvents opt当月 As System.Windows.Forms.RadioButton
	Public WithEvents _cbo月範囲_0 As System.Windows.Forms.ComboBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	Public WithEvents cbo月範囲 As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    '変更するには、Windows フォーム デザイナーを使用します。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBackUp))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me._cbo月範囲_1 = New System.Windows.Forms.ComboBox
        Me.opt月範囲 = New System.Windows.Forms.RadioButton
        Me.cmdOk = New System.Windows.Forms.Button
        Me.opt全データ = New System.Windows.Forms.RadioButton
        Me.opt当月 = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me._cbo月範囲_0 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbo月範囲 = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        CType(Me.cbo月範囲, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "バックアップ"
        Me.ClientSize = New System.Drawing.Size(441, 249)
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
        Me.Name = "frmBackUp"
        Me.cmdHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdHelp.Text = "ヘルプ"
        Me.cmdHelp.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdHelp.Size = New System.Drawing.Size(85, 28)
        Me.cmdHelp.Location = New System.Drawing.Point(288, 208)
        Me.cmdHelp.TabIndex = 10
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
        Me.cmdCancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCancel.Size = New System.Drawing.Size(85, 28)
        Me.cmdCancel.Location = New System.Drawing.Point(178, 208)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.CausesValidation = True
        Me.cmdCancel.Enabled = True
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.TabStop = True
        Me.cmdCancel.Name = "cmdCancel"
        Me._cbo月範囲_1.Size = New System.Drawing.Size(97, 20)
        Me._cbo月範囲_1.Location = New System.Drawing.Point(283, 127)
        Me._cbo月範囲_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cbo月範囲_1.TabIndex = 4
        Me._cbo月範囲_1.BackColor = System.Drawing.SystemColors.Window
        Me._cbo月範囲_1.CausesValidation = True
        Me._cbo月範囲_1.Enabled = True
        Me._cbo月範囲_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cbo月範囲_1.IntegralHeight = True
        Me._cbo月範囲_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cbo月範囲_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cbo月範囲_1.Sorted = True
        Me._cbo月範囲_1.TabStop = True
        Me._cbo月範囲_1.Visible = True
        Me._cbo月範囲_1.Name = "_cbo月範囲_1"
        Me.opt月範囲.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.opt月範囲.Text = "月範囲"
        Me.opt月範囲.Size = New System.Drawing.Size(73, 17)
        Me.opt月範囲.Location = New System.Drawing.Point(64, 128)
        Me.opt月範囲.TabIndex = 2
        Me.opt月範囲.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.opt月範囲.BackColor = System.Drawing.SystemColors.Control
        Me.opt月範囲.CausesValidation = True
        Me.opt月範囲.Enabled = True
        Me.opt月範囲.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt月範囲.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt月範囲.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt月範囲.Appearance = System.Windows.Forms.Appearance.Normal
        Me.opt月範囲.TabStop = True
        Me.opt月範囲.Checked = False
        Me.opt月範囲.Visible = True
        Me.opt月範囲.Name = "opt月範囲"
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOk.Text = "実行"
        Me.cmdOk.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOk.Size = New System.Drawing.Size(85, 28)
        Me.cmdOk.Location = New System.Drawing.Point(68, 208)
        Me.cmdOk.TabIndex = 5
        Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOk.CausesValidation = True
        Me.cmdOk.Enabled = True
        Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOk.TabStop = True
        Me.cmdOk.Name = "cmdOk"
        Me.opt全データ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.opt全データ.Text = "全データ"
        Me.opt全データ.Size = New System.Drawing.Size(73, 17)
        Me.opt全データ.Location = New System.Drawing.Point(64, 88)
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
        Me.opt当月.Size = New System.Drawing.Size(73, 17)
        Me.opt当月.Location = New System.Drawing.Point(64, 48)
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
        Me.Frame1.Text = "範囲指定"
        Me.Frame1.Size = New System.Drawing.Size(361, 145)
        Me.Frame1.Location = New System.Drawing.Point(40, 24)
        Me.Frame1.TabIndex = 7
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Enabled = True
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Visible = True
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.Name = "Frame1"
        Me._cbo月範囲_0.Size = New System.Drawing.Size(97, 20)
        Me._cbo月範囲_0.Location = New System.Drawing.Point(107, 103)
        Me._cbo月範囲_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cbo月範囲_0.TabIndex = 3
        Me._cbo月範囲_0.BackColor = System.Drawing.SystemColors.Window
        Me._cbo月範囲_0.CausesValidation = True
        Me._cbo月範囲_0.Enabled = True
        Me._cbo月範囲_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cbo月範囲_0.IntegralHeight = True
        Me._cbo月範囲_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cbo月範囲_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cbo月範囲_0.Sorted = True
        Me._cbo月範囲_0.TabStop = True
        Me._cbo月範囲_0.Visible = True
        Me._cbo月範囲_0.Name = "_cbo月範囲_0"
        Me.Label2.Text = "（締日集計）"
        Me.Label2.Size = New System.Drawing.Size(65, 17)
        Me.Label2.Location = New System.Drawing.Point(37, 124)
        Me.Label2.TabIndex = 9
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Enabled = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = False
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        Me.Label1.Text = "～"
        Me.Label1.Size = New System.Drawing.Size(17, 9)
        Me.Label1.Location = New System.Drawing.Point(215, 107)
        Me.Label1.TabIndex = 8
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        Me.Controls.Add(cmdHelp)
        Me.Controls.Add(cmdCancel)
        Me.Controls.Add(_cbo月範囲_1)
        Me.Controls.Add(opt月範囲)
        Me.Controls.Add(cmdOk)
        Me.Controls.Add(opt全データ)
        Me.Controls.Add(opt当月)
        Me.Controls.Add(Frame1)
        Frame1.Controls.Add(_cbo月範囲_0)
        Frame1.Controls.Add(Label2)
        Frame1.Controls.Add(Label1)
        Me.cbo月範囲.SetIndex(_cbo月範囲_1, CType(1, Short))
        Me.cbo月範囲.SetIndex(_cbo月範囲_0, CType(0, Short))
        CType(Me.cbo月範囲, System.ComponentModel.ISupportInitialize).EndInit()
        Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
