<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInitConfirm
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
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents CmdBack As System.Windows.Forms.Button
	Public WithEvents CmdCancel As System.Windows.Forms.Button
	Public WithEvents CmdFinish As System.Windows.Forms.Button
	Public WithEvents LblDateTime As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents LblSimebi As System.Windows.Forms.Label
	Public WithEvents LblYYYYMMDD As System.Windows.Forms.Label
	Public WithEvents LblSerialNo As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInitConfirm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Timer1 = New System.Windows.Forms.Timer(components)
		Me.CmdBack = New System.Windows.Forms.Button
		Me.CmdCancel = New System.Windows.Forms.Button
		Me.CmdFinish = New System.Windows.Forms.Button
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.LblDateTime = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.LblSimebi = New System.Windows.Forms.Label
		Me.LblYYYYMMDD = New System.Windows.Forms.Label
		Me.LblSerialNo = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Frame1.SuspendLayout()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Timer1
		'
		Me.Timer1.Interval = 1
		'
		'CmdBack
		'
		Me.CmdBack.BackColor = System.Drawing.SystemColors.Control
		Me.CmdBack.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdBack.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdBack.Location = New System.Drawing.Point(228, 224)
		Me.CmdBack.Name = "CmdBack"
		Me.CmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdBack.Size = New System.Drawing.Size(78, 29)
		Me.CmdBack.TabIndex = 1
		Me.CmdBack.Text = "＜ 戻る(&B)"
		Me.CmdBack.UseVisualStyleBackColor = False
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
		Me.CmdCancel.TabIndex = 3
		Me.CmdCancel.Text = "キャンセル"
		Me.CmdCancel.UseVisualStyleBackColor = False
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
		Me.CmdFinish.TabIndex = 2
		Me.CmdFinish.Text = "完了"
		Me.CmdFinish.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.LblDateTime)
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Controls.Add(Me.LblSimebi)
		Me.Frame1.Controls.Add(Me.LblYYYYMMDD)
		Me.Frame1.Controls.Add(Me.LblSerialNo)
		Me.Frame1.Controls.Add(Me.Label7)
		Me.Frame1.Controls.Add(Me.Label6)
		Me.Frame1.Controls.Add(Me.Label5)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(6, 56)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(461, 159)
		Me.Frame1.TabIndex = 4
		Me.Frame1.TabStop = False
		'
		'LblDateTime
		'
		Me.LblDateTime.BackColor = System.Drawing.SystemColors.Window
		Me.LblDateTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDateTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDateTime.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.LblDateTime.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDateTime.Location = New System.Drawing.Point(106, 21)
		Me.LblDateTime.Name = "LblDateTime"
		Me.LblDateTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDateTime.Size = New System.Drawing.Size(211, 22)
		Me.LblDateTime.TabIndex = 14
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(29, 25)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(78, 15)
		Me.Label2.TabIndex = 13
		Me.Label2.Text = "日　時"
		'
		'LblSimebi
		'
		Me.LblSimebi.BackColor = System.Drawing.SystemColors.Window
		Me.LblSimebi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSimebi.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSimebi.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.LblSimebi.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblSimebi.Location = New System.Drawing.Point(106, 126)
		Me.LblSimebi.Name = "LblSimebi"
		Me.LblSimebi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSimebi.Size = New System.Drawing.Size(64, 22)
		Me.LblSimebi.TabIndex = 12
		'
		'LblYYYYMMDD
		'
		Me.LblYYYYMMDD.BackColor = System.Drawing.SystemColors.Window
		Me.LblYYYYMMDD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblYYYYMMDD.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblYYYYMMDD.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.LblYYYYMMDD.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblYYYYMMDD.Location = New System.Drawing.Point(106, 91)
		Me.LblYYYYMMDD.Name = "LblYYYYMMDD"
		Me.LblYYYYMMDD.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblYYYYMMDD.Size = New System.Drawing.Size(211, 22)
		Me.LblYYYYMMDD.TabIndex = 11
		'
		'LblSerialNo
		'
		Me.LblSerialNo.BackColor = System.Drawing.SystemColors.Window
		Me.LblSerialNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSerialNo.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSerialNo.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.LblSerialNo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblSerialNo.Location = New System.Drawing.Point(106, 56)
		Me.LblSerialNo.Name = "LblSerialNo"
		Me.LblSerialNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSerialNo.Size = New System.Drawing.Size(211, 22)
		Me.LblSerialNo.TabIndex = 10
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(29, 130)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(78, 15)
		Me.Label7.TabIndex = 7
		Me.Label7.Text = "締め日"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(29, 95)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(78, 15)
		Me.Label6.TabIndex = 6
		Me.Label6.Text = "購入年月日"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(29, 60)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(78, 15)
		Me.Label5.TabIndex = 5
		Me.Label5.Text = "シリアル番号"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(35, 28)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(414, 15)
		Me.Label4.TabIndex = 9
		Me.Label4.Text = "訂正する場合は戻るを押下して下さい。"
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
		Me._Label1_0.Location = New System.Drawing.Point(35, 42)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(414, 15)
		Me._Label1_0.TabIndex = 8
		Me._Label1_0.Text = "キャンセルすると設定内容は破棄されます。"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(35, 14)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(414, 15)
		Me.Label3.TabIndex = 0
		Me.Label3.Text = "初期設定の内容を確認し、よろしければ完了ボタンを押下して下さい。"
		'
		'frmInitConfirm
		'
		Me.AcceptButton = Me.CmdFinish
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.CmdCancel
		Me.ClientSize = New System.Drawing.Size(472, 267)
		Me.Controls.Add(Me.CmdBack)
		Me.Controls.Add(Me.CmdCancel)
		Me.Controls.Add(Me.CmdFinish)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me._Label1_0)
		Me.Controls.Add(Me.Label3)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmInitConfirm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = " PELBEZO　eXcite100　初期設定確認"
		Me.Frame1.ResumeLayout(False)
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
