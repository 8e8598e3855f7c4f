<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmStartUp
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリーンアップするために、dispose をオーバーライドします。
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
	Public WithEvents txtPwd As System.Windows.Forms.TextBox
	Public WithEvents cboMonth As System.Windows.Forms.ComboBox
	Public WithEvents cmdEnd As System.Windows.Forms.Button
	Public WithEvents cmdStart As System.Windows.Forms.Button
	Public WithEvents cboYear As System.Windows.Forms.ComboBox
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStartUp))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.txtPwd = New System.Windows.Forms.TextBox
		Me.cboMonth = New System.Windows.Forms.ComboBox
		Me.cmdEnd = New System.Windows.Forms.Button
		Me.cmdStart = New System.Windows.Forms.Button
		Me.cboYear = New System.Windows.Forms.ComboBox
		Me._Label1_4 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'txtPwd
		'
		Me.txtPwd.AcceptsReturn = True
		Me.txtPwd.BackColor = System.Drawing.SystemColors.Window
		Me.txtPwd.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPwd.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtPwd.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPwd.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtPwd.Location = New System.Drawing.Point(272, 291)
		Me.txtPwd.MaxLength = 0
		Me.txtPwd.Name = "txtPwd"
		Me.txtPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.txtPwd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPwd.Size = New System.Drawing.Size(89, 23)
		Me.txtPwd.TabIndex = 0
		'
		'cboMonth
		'
		Me.cboMonth.BackColor = System.Drawing.SystemColors.Window
		Me.cboMonth.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboMonth.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cboMonth.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboMonth.Location = New System.Drawing.Point(359, 248)
		Me.cboMonth.Name = "cboMonth"
		Me.cboMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboMonth.Size = New System.Drawing.Size(65, 23)
		Me.cboMonth.TabIndex = 4
		'
		'cmdEnd
		'
		Me.cmdEnd.BackColor = System.Drawing.SystemColors.Control
		Me.cmdEnd.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdEnd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdEnd.Location = New System.Drawing.Point(441, 357)
		Me.cmdEnd.Name = "cmdEnd"
		Me.cmdEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdEnd.Size = New System.Drawing.Size(85, 25)
		Me.cmdEnd.TabIndex = 2
		Me.cmdEnd.Text = "終了"
		Me.cmdEnd.UseVisualStyleBackColor = False
		'
		'cmdStart
		'
		Me.cmdStart.BackColor = System.Drawing.SystemColors.Control
		Me.cmdStart.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdStart.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdStart.Location = New System.Drawing.Point(321, 357)
		Me.cmdStart.Name = "cmdStart"
		Me.cmdStart.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdStart.Size = New System.Drawing.Size(85, 25)
		Me.cmdStart.TabIndex = 1
		Me.cmdStart.Text = "開始"
		Me.cmdStart.UseVisualStyleBackColor = False
		'
		'cboYear
		'
		Me.cboYear.BackColor = System.Drawing.SystemColors.Window
		Me.cboYear.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboYear.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cboYear.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboYear.Location = New System.Drawing.Point(231, 248)
		Me.cboYear.Name = "cboYear"
		Me.cboYear.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboYear.Size = New System.Drawing.Size(73, 23)
		Me.cboYear.TabIndex = 3
		'
		'_Label1_4
		'
		Me._Label1_4.AutoSize = True
		Me._Label1_4.BackColor = System.Drawing.Color.Transparent
		Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_4.ForeColor = System.Drawing.Color.Black
		Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
		Me._Label1_4.Location = New System.Drawing.Point(111, 291)
		Me._Label1_4.Name = "_Label1_4"
		Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_4.Size = New System.Drawing.Size(124, 24)
		Me._Label1_4.TabIndex = 8
		Me._Label1_4.Text = "パスワード"
		'
		'_Label1_3
		'
		Me._Label1_3.AutoSize = True
		Me._Label1_3.BackColor = System.Drawing.Color.Transparent
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_3.ForeColor = System.Drawing.Color.Black
		Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
		Me._Label1_3.Location = New System.Drawing.Point(311, 248)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(35, 24)
		Me._Label1_3.TabIndex = 7
		Me._Label1_3.Text = "年"
		'
		'_Label1_1
		'
		Me._Label1_1.AutoSize = True
		Me._Label1_1.BackColor = System.Drawing.Color.Transparent
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_1.ForeColor = System.Drawing.Color.Black
		Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
		Me._Label1_1.Location = New System.Drawing.Point(431, 248)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(60, 24)
		Me._Label1_1.TabIndex = 6
		Me._Label1_1.Text = "月度"
		'
		'_Label1_2
		'
		Me._Label1_2.AutoSize = True
		Me._Label1_2.BackColor = System.Drawing.Color.Transparent
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label1_2.ForeColor = System.Drawing.Color.Black
		Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
		Me._Label1_2.Location = New System.Drawing.Point(111, 248)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(85, 24)
		Me._Label1_2.TabIndex = 5
		Me._Label1_2.Text = "処理月"
		'
		'frmStartUp
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(570, 449)
		Me.Controls.Add(Me.txtPwd)
		Me.Controls.Add(Me.cboMonth)
		Me.Controls.Add(Me.cmdEnd)
		Me.Controls.Add(Me.cmdStart)
		Me.Controls.Add(Me.cboYear)
		Me.Controls.Add(Me._Label1_4)
		Me.Controls.Add(Me._Label1_3)
		Me.Controls.Add(Me._Label1_1)
		Me.Controls.Add(Me._Label1_2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmStartUp"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = " NIPPO　eXcite100"
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
