<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMonthChg
#Region "Windows フォーム デザイナーで生成されたコード "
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
    Public WithEvents cboYear As System.Windows.Forms.ComboBox
    Public WithEvents cmdChange As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cboMonth As System.Windows.Forms.ComboBox
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMonthChg))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cboYear = New System.Windows.Forms.ComboBox
        Me.cmdChange = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cboMonth = New System.Windows.Forms.ComboBox
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "処理月の変更"
        Me.ClientSize = New System.Drawing.Size(451, 193)
        Me.Location = New System.Drawing.Point(3, 22)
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
        Me.Name = "frmMonthChg"
        Me.cboYear.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboYear.Size = New System.Drawing.Size(73, 23)
        Me.cboYear.Location = New System.Drawing.Point(160, 48)
        Me.cboYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboYear.TabIndex = 3
        Me.cboYear.BackColor = System.Drawing.SystemColors.Window
        Me.cboYear.CausesValidation = True
        Me.cboYear.Enabled = True
        Me.cboYear.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboYear.IntegralHeight = True
        Me.cboYear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboYear.Sorted = False
        Me.cboYear.TabStop = True
        Me.cboYear.Visible = True
        Me.cboYear.Name = "cboYear"
        Me.cmdChange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdChange.Text = "変更"
        Me.cmdChange.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdChange.Size = New System.Drawing.Size(89, 25)
        Me.cmdChange.Location = New System.Drawing.Point(95, 133)
        Me.cmdChange.TabIndex = 2
        Me.cmdChange.BackColor = System.Drawing.SystemColors.Control
        Me.cmdChange.CausesValidation = True
        Me.cmdChange.Enabled = True
        Me.cmdChange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChange.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChange.TabStop = True
        Me.cmdChange.Name = "cmdChange"
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCancel.Size = New System.Drawing.Size(89, 25)
        Me.cmdCancel.Location = New System.Drawing.Point(279, 133)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.CausesValidation = True
        Me.cmdCancel.Enabled = True
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.TabStop = True
        Me.cmdCancel.Name = "cmdCancel"
        Me.cboMonth.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboMonth.Size = New System.Drawing.Size(65, 23)
        Me.cboMonth.Location = New System.Drawing.Point(288, 48)
        Me.cboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonth.TabIndex = 0
        Me.cboMonth.BackColor = System.Drawing.SystemColors.Window
        Me.cboMonth.CausesValidation = True
        Me.cboMonth.Enabled = True
        Me.cboMonth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMonth.IntegralHeight = True
        Me.cboMonth.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMonth.Sorted = False
        Me.cboMonth.TabStop = True
        Me.cboMonth.Visible = True
        Me.cboMonth.Name = "cboMonth"
        Me._Label1_2.Text = "処理月"
        Me._Label1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_2.ForeColor = System.Drawing.Color.Black
        Me._Label1_2.Size = New System.Drawing.Size(75, 24)
        Me._Label1_2.Location = New System.Drawing.Point(48, 48)
        Me._Label1_2.TabIndex = 6
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me._Label1_2.BackColor = System.Drawing.Color.Transparent
        Me._Label1_2.Enabled = True
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.UseMnemonic = True
        Me._Label1_2.Visible = True
        Me._Label1_2.AutoSize = True
        Me._Label1_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_1.Text = "月度"
        Me._Label1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_1.ForeColor = System.Drawing.Color.Black
        Me._Label1_1.Size = New System.Drawing.Size(50, 24)
        Me._Label1_1.Location = New System.Drawing.Point(360, 48)
        Me._Label1_1.TabIndex = 5
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me._Label1_1.BackColor = System.Drawing.Color.Transparent
        Me._Label1_1.Enabled = True
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.UseMnemonic = True
        Me._Label1_1.Visible = True
        Me._Label1_1.AutoSize = True
        Me._Label1_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_3.Text = "年"
        Me._Label1_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_3.ForeColor = System.Drawing.Color.Black
        Me._Label1_3.Size = New System.Drawing.Size(25, 24)
        Me._Label1_3.Location = New System.Drawing.Point(240, 48)
        Me._Label1_3.TabIndex = 4
        Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me._Label1_3.BackColor = System.Drawing.Color.Transparent
        Me._Label1_3.Enabled = True
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.UseMnemonic = True
        Me._Label1_3.Visible = True
        Me._Label1_3.AutoSize = True
        Me._Label1_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Label1_3.Name = "_Label1_3"
        Me.Controls.Add(cboYear)
        Me.Controls.Add(cmdChange)
        Me.Controls.Add(cmdCancel)
        Me.Controls.Add(cboMonth)
        Me.Controls.Add(_Label1_2)
        Me.Controls.Add(_Label1_1)
        Me.Controls.Add(_Label1_3)
        Me.Label1.SetIndex(_Label1_2, CType(2, Short))
        Me.Label1.SetIndex(_Label1_1, CType(1, Short))
        Me.Label1.SetIndex(_Label1_3, CType(3, Short))
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
