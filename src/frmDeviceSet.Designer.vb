<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeviceSet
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
	Public WithEvents cmdSet As System.Windows.Forms.Button
	Public WithEvents txtメッセージ As System.Windows.Forms.TextBox
	Public WithEvents cmdPing As System.Windows.Forms.Button
	Public WithEvents txtIPアドレス As System.Windows.Forms.TextBox
	Public WithEvents txt端末名称 As System.Windows.Forms.TextBox
	Public WithEvents txt端末番号 As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents lst端末一覧 As System.Windows.Forms.CheckedListBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents lbl端末件数 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdHelp = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdSet = New System.Windows.Forms.Button
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.txtメッセージ = New System.Windows.Forms.TextBox
		Me.cmdPing = New System.Windows.Forms.Button
		Me.txtIPアドレス = New System.Windows.Forms.TextBox
		Me.txt端末名称 = New System.Windows.Forms.TextBox
		Me.txt端末番号 = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.lst端末一覧 = New System.Windows.Forms.CheckedListBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.lbl端末件数 = New System.Windows.Forms.Label
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdHelp
		'
		Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
		Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHelp.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHelp.Location = New System.Drawing.Point(320, 232)
		Me.cmdHelp.Name = "cmdHelp"
		Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHelp.Size = New System.Drawing.Size(85, 28)
		Me.cmdHelp.TabIndex = 15
		Me.cmdHelp.Text = "ヘルプ"
		Me.cmdHelp.UseVisualStyleBackColor = False
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(206, 232)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(85, 28)
		Me.cmdCancel.TabIndex = 7
		Me.cmdCancel.Text = "キャンセル"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'cmdSet
		'
		Me.cmdSet.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSet.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSet.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdSet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSet.Location = New System.Drawing.Point(92, 232)
		Me.cmdSet.Name = "cmdSet"
		Me.cmdSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSet.Size = New System.Drawing.Size(85, 28)
		Me.cmdSet.TabIndex = 6
		Me.cmdSet.Text = "変更"
		Me.cmdSet.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.txtメッセージ)
		Me.Frame1.Controls.Add(Me.cmdPing)
		Me.Frame1.Controls.Add(Me.txtIPアドレス)
		Me.Frame1.Controls.Add(Me.txt端末名称)
		Me.Frame1.Controls.Add(Me.txt端末番号)
		Me.Frame1.Controls.Add(Me.Label5)
		Me.Frame1.Controls.Add(Me.Label3)
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(168, 40)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(297, 153)
		Me.Frame1.TabIndex = 8
		Me.Frame1.TabStop = False
		'
		'txtメッセージ
		'
		Me.txtメッセージ.AcceptsReturn = True
		Me.txtメッセージ.BackColor = System.Drawing.SystemColors.Window
		Me.txtメッセージ.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtメッセージ.ForeColor = System.Drawing.Color.Red
		Me.txtメッセージ.Location = New System.Drawing.Point(104, 120)
		Me.txtメッセージ.MaxLength = 0
		Me.txtメッセージ.Name = "txtメッセージ"
		Me.txtメッセージ.ReadOnly = True
		Me.txtメッセージ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtメッセージ.Size = New System.Drawing.Size(177, 19)
		Me.txtメッセージ.TabIndex = 5
		'
		'cmdPing
		'
		Me.cmdPing.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPing.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPing.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPing.Location = New System.Drawing.Point(232, 87)
		Me.cmdPing.Name = "cmdPing"
		Me.cmdPing.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPing.Size = New System.Drawing.Size(49, 20)
		Me.cmdPing.TabIndex = 4
		Me.cmdPing.Text = "Ping"
		Me.cmdPing.UseVisualStyleBackColor = False
		'
		'txtIPアドレス
		'
		Me.txtIPアドレス.AcceptsReturn = True
		Me.txtIPアドレス.BackColor = System.Drawing.SystemColors.Window
		Me.txtIPアドレス.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtIPアドレス.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtIPアドレス.Location = New System.Drawing.Point(104, 88)
		Me.txtIPアドレス.MaxLength = 0
		Me.txtIPアドレス.Name = "txtIPアドレス"
		Me.txtIPアドレス.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtIPアドレス.Size = New System.Drawing.Size(113, 19)
		Me.txtIPアドレス.TabIndex = 3
		Me.txtIPアドレス.Text = "255.255.255.255"
		'
		'txt端末名称
		'
		Me.txt端末名称.AcceptsReturn = True
		Me.txt端末名称.BackColor = System.Drawing.SystemColors.Window
		Me.txt端末名称.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt端末名称.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt端末名称.Location = New System.Drawing.Point(104, 56)
		Me.txt端末名称.MaxLength = 6
		Me.txt端末名称.Name = "txt端末名称"
		Me.txt端末名称.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt端末名称.Size = New System.Drawing.Size(113, 19)
		Me.txt端末名称.TabIndex = 2
		Me.txt端末名称.Text = "text"
		'
		'txt端末番号
		'
		Me.txt端末番号.AcceptsReturn = True
		Me.txt端末番号.BackColor = System.Drawing.SystemColors.Window
		Me.txt端末番号.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt端末番号.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt端末番号.Location = New System.Drawing.Point(104, 24)
		Me.txt端末番号.MaxLength = 0
		Me.txt端末番号.Name = "txt端末番号"
		Me.txt端末番号.ReadOnly = True
		Me.txt端末番号.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt端末番号.Size = New System.Drawing.Size(57, 19)
		Me.txt端末番号.TabIndex = 1
		Me.txt端末番号.Text = "99"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(16, 123)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(81, 17)
		Me.Label5.TabIndex = 14
		Me.Label5.Text = "通信メッセージ"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(16, 91)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(65, 17)
		Me.Label3.TabIndex = 11
		Me.Label3.Text = "IPアドレス"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(16, 59)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(35, 17)
		Me.Label2.TabIndex = 10
		Me.Label2.Text = "名称"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 27)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(59, 17)
		Me.Label1.TabIndex = 9
		Me.Label1.Text = "端末番号"
		'
		'lst端末一覧
		'
		Me.lst端末一覧.BackColor = System.Drawing.SystemColors.Window
		Me.lst端末一覧.Cursor = System.Windows.Forms.Cursors.Default
		Me.lst端末一覧.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lst端末一覧.Items.AddRange(New Object() {"List1", "List2", "List3", "List4", "List5", "List6", "List7", "List8", "List9", "List10"})
		Me.lst端末一覧.Location = New System.Drawing.Point(32, 48)
		Me.lst端末一覧.Name = "lst端末一覧"
		Me.lst端末一覧.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lst端末一覧.Size = New System.Drawing.Size(121, 144)
		Me.lst端末一覧.TabIndex = 0
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(83, 32)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(48, 12)
		Me.Label4.TabIndex = 13
		Me.Label4.Text = "登録数："
		'
		'lbl端末件数
		'
		Me.lbl端末件数.BackColor = System.Drawing.SystemColors.Control
		Me.lbl端末件数.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl端末件数.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl端末件数.Location = New System.Drawing.Point(137, 32)
		Me.lbl端末件数.Name = "lbl端末件数"
		Me.lbl端末件数.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl端末件数.Size = New System.Drawing.Size(25, 12)
		Me.lbl端末件数.TabIndex = 12
		Me.lbl端末件数.Text = "ZZ"
		'
		'frmDeviceSet
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(497, 274)
		Me.ControlBox = False
		Me.Controls.Add(Me.cmdHelp)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdSet)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.lst端末一覧)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.lbl端末件数)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, 29)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmDeviceSet"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "端末設定"
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
