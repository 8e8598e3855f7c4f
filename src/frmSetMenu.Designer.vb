<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetMenu
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
		Me.MdiParent = MDIForm1
		Me.Dock = System.Windows.Forms.DockStyle.Fill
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
	Public WithEvents cmdMasSet As System.Windows.Forms.Button
	Public WithEvents cmdKubunSet As System.Windows.Forms.Button
	Public WithEvents cmdCalendar As System.Windows.Forms.Button
	Public WithEvents cmdSimebiSet As System.Windows.Forms.Button
	Public WithEvents cmdPwdChg As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.cmdMasSet = New System.Windows.Forms.Button
		Me.cmdKubunSet = New System.Windows.Forms.Button
		Me.cmdCalendar = New System.Windows.Forms.Button
		Me.cmdSimebiSet = New System.Windows.Forms.Button
		Me.cmdPwdChg = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'cmdMasSet
		'
		Me.cmdMasSet.BackColor = System.Drawing.SystemColors.Control
		Me.cmdMasSet.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdMasSet.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdMasSet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdMasSet.Location = New System.Drawing.Point(306, 96)
		Me.cmdMasSet.Name = "cmdMasSet"
		Me.cmdMasSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdMasSet.Size = New System.Drawing.Size(200, 41)
		Me.cmdMasSet.TabIndex = 0
		Me.cmdMasSet.Text = "個人マスタ"
		Me.cmdMasSet.UseVisualStyleBackColor = False
		'
		'cmdKubunSet
		'
		Me.cmdKubunSet.BackColor = System.Drawing.SystemColors.Control
		Me.cmdKubunSet.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdKubunSet.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdKubunSet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdKubunSet.Location = New System.Drawing.Point(306, 160)
		Me.cmdKubunSet.Name = "cmdKubunSet"
		Me.cmdKubunSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdKubunSet.Size = New System.Drawing.Size(200, 41)
		Me.cmdKubunSet.TabIndex = 1
		Me.cmdKubunSet.Text = "区分設定"
		Me.cmdKubunSet.UseVisualStyleBackColor = False
		'
		'cmdCalendar
		'
		Me.cmdCalendar.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCalendar.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCalendar.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCalendar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCalendar.Location = New System.Drawing.Point(306, 224)
		Me.cmdCalendar.Name = "cmdCalendar"
		Me.cmdCalendar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCalendar.Size = New System.Drawing.Size(200, 41)
		Me.cmdCalendar.TabIndex = 2
		Me.cmdCalendar.Text = "カレンダー設定"
		Me.cmdCalendar.UseVisualStyleBackColor = False
		'
		'cmdSimebiSet
		'
		Me.cmdSimebiSet.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSimebiSet.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSimebiSet.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdSimebiSet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSimebiSet.Location = New System.Drawing.Point(306, 288)
		Me.cmdSimebiSet.Name = "cmdSimebiSet"
		Me.cmdSimebiSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSimebiSet.Size = New System.Drawing.Size(200, 41)
		Me.cmdSimebiSet.TabIndex = 3
		Me.cmdSimebiSet.Text = "締日　日替設定"
		Me.cmdSimebiSet.UseVisualStyleBackColor = False
		'
		'cmdPwdChg
		'
		Me.cmdPwdChg.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPwdChg.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPwdChg.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdPwdChg.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPwdChg.Location = New System.Drawing.Point(306, 352)
		Me.cmdPwdChg.Name = "cmdPwdChg"
		Me.cmdPwdChg.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPwdChg.Size = New System.Drawing.Size(200, 41)
		Me.cmdPwdChg.TabIndex = 4
		Me.cmdPwdChg.Text = "パスワード変更"
		Me.cmdPwdChg.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.White
		Me.Label1.Location = New System.Drawing.Point(312, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(191, 26)
		Me.Label1.TabIndex = 5
		Me.Label1.Text = " 設定メニュー "
		'
		'frmSetMenu
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(811, 533)
		Me.Controls.Add(Me.cmdMasSet)
		Me.Controls.Add(Me.cmdKubunSet)
		Me.Controls.Add(Me.cmdCalendar)
		Me.Controls.Add(Me.cmdSimebiSet)
		Me.Controls.Add(Me.cmdPwdChg)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSetMenu"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "frmSetMenu"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
