<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInitPassWord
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
	Public WithEvents CmdFinish As System.Windows.Forms.Button
	Public WithEvents CmdCancel As System.Windows.Forms.Button
	Public WithEvents txtPasswd As System.Windows.Forms.TextBox
	Public WithEvents txtPasswdConf As System.Windows.Forms.TextBox
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.CmdFinish = New System.Windows.Forms.Button
		Me.CmdCancel = New System.Windows.Forms.Button
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.txtPasswd = New System.Windows.Forms.TextBox
		Me.txtPasswdConf = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'CmdFinish
		'
		Me.CmdFinish.BackColor = System.Drawing.SystemColors.Control
		Me.CmdFinish.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdFinish.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdFinish.Location = New System.Drawing.Point(306, 224)
		Me.CmdFinish.Name = "CmdFinish"
		Me.CmdFinish.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdFinish.Size = New System.Drawing.Size(78, 29)
		Me.CmdFinish.TabIndex = 1
		Me.CmdFinish.Text = "完了"
		Me.CmdFinish.UseVisualStyleBackColor = False
		'
		'CmdCancel
		'
		Me.CmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.CmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.CmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdCancel.Location = New System.Drawing.Point(389, 224)
		Me.CmdCancel.Name = "CmdCancel"
		Me.CmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdCancel.Size = New System.Drawing.Size(78, 29)
		Me.CmdCancel.TabIndex = 2
		Me.CmdCancel.Text = "キャンセル"
		Me.CmdCancel.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.txtPasswd)
		Me.Frame1.Controls.Add(Me.txtPasswdConf)
		Me.Frame1.Controls.Add(Me.Label6)
		Me.Frame1.Controls.Add(Me.Label5)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(6, 80)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(461, 105)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		'
		'txtPasswd
		'
		Me.txtPasswd.BackColor = System.Drawing.SystemColors.Window
		Me.txtPasswd.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPasswd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPasswd.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPasswd.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtPasswd.Location = New System.Drawing.Point(170, 28)
		Me.txtPasswd.MaxLength = 20
		Me.txtPasswd.Name = "txtPasswd"
		Me.txtPasswd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.txtPasswd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPasswd.Size = New System.Drawing.Size(163, 22)
		Me.txtPasswd.TabIndex = 0
		'
		'txtPasswdConf
		'
		Me.txtPasswdConf.BackColor = System.Drawing.SystemColors.Window
		Me.txtPasswdConf.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPasswdConf.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPasswdConf.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPasswdConf.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtPasswdConf.Location = New System.Drawing.Point(170, 64)
		Me.txtPasswdConf.MaxLength = 20
		Me.txtPasswdConf.Name = "txtPasswdConf"
		Me.txtPasswdConf.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.txtPasswdConf.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPasswdConf.Size = New System.Drawing.Size(163, 22)
		Me.txtPasswdConf.TabIndex = 1
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(29, 68)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(136, 15)
		Me.Label6.TabIndex = 3
		Me.Label6.Text = "パスワードの確認入力"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(29, 32)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(136, 15)
		Me.Label5.TabIndex = 2
		Me.Label5.Text = "パスワード"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(35, 42)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(414, 15)
		Me.Label4.TabIndex = 7
		Me.Label4.Text = "設定しない場合は空欄のまま完了ボタンを押下して下さい。"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(35, 28)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(414, 15)
		Me.Label3.TabIndex = 6
		Me.Label3.Text = "起動時に入力するパスワードを設定して下さい。"
		'
		'frmInitPassWord
		'
		Me.AcceptButton = Me.CmdFinish
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.CmdCancel
		Me.ClientSize = New System.Drawing.Size(472, 267)
		Me.Controls.Add(Me.CmdFinish)
		Me.Controls.Add(Me.CmdCancel)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmInitPassWord"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = " 初期設定　パスワード"
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
