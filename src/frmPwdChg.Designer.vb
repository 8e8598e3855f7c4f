<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmPwdChg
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
    Public WithEvents CmdHelp As System.Windows.Forms.Button
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents cmdOk As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPwdChg))
    Me.components = New System.ComponentModel.Container()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
    Me.CmdHelp = New System.Windows.Forms.Button
    Me.Text1 = New System.Windows.Forms.TextBox
    Me.Text2 = New System.Windows.Forms.TextBox
    Me.Text3 = New System.Windows.Forms.TextBox
    Me.cmdOk = New System.Windows.Forms.Button
    Me.cmdCancel = New System.Windows.Forms.Button
    Me.Label1 = New System.Windows.Forms.Label
    Me._Label2_0 = New System.Windows.Forms.Label
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
    Me.SuspendLayout()
    Me.ToolTip1.Active = True
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Text = "パスワード変更"
    Me.ClientSize = New System.Drawing.Size(405, 213)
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
    Me.Name = "frmPwdChg"
    Me.CmdHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.CmdHelp.Text = "ヘルプ"
    Me.CmdHelp.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.CmdHelp.Size = New System.Drawing.Size(85, 28)
    Me.CmdHelp.Location = New System.Drawing.Point(282, 168)
    Me.CmdHelp.TabIndex = 8
    Me.CmdHelp.BackColor = System.Drawing.SystemColors.Control
    Me.CmdHelp.CausesValidation = True
    Me.CmdHelp.Enabled = True
    Me.CmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
    Me.CmdHelp.Cursor = System.Windows.Forms.Cursors.Default
    Me.CmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.CmdHelp.TabStop = True
    Me.CmdHelp.Name = "CmdHelp"
    Me.Text1.AutoSize = False
    Me.Text1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Text1.Size = New System.Drawing.Size(127, 22)
    Me.Text1.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.Text1.Location = New System.Drawing.Point(255, 27)
    Me.Text1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.Text1.TabIndex = 0
    Me.Text1.AcceptsReturn = True
    Me.Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    Me.Text1.BackColor = System.Drawing.SystemColors.Window
    Me.Text1.CausesValidation = True
    Me.Text1.Enabled = True
    Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Text1.HideSelection = True
    Me.Text1.ReadOnly = False
    Me.Text1.MaxLength = 0
    Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.Text1.MultiLine = False
    Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Text1.ScrollBars = System.Windows.Forms.ScrollBars.None
    Me.Text1.TabStop = True
    Me.Text1.Visible = True
    Me.Text1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Text1.Name = "Text1"
    Me.Text2.AutoSize = False
    Me.Text2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Text2.Size = New System.Drawing.Size(127, 22)
    Me.Text2.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.Text2.Location = New System.Drawing.Point(255, 72)
    Me.Text2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.Text2.TabIndex = 1
    Me.Text2.AcceptsReturn = True
    Me.Text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    Me.Text2.BackColor = System.Drawing.SystemColors.Window
    Me.Text2.CausesValidation = True
    Me.Text2.Enabled = True
    Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Text2.HideSelection = True
    Me.Text2.ReadOnly = False
    Me.Text2.MaxLength = 0
    Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.Text2.MultiLine = False
    Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Text2.ScrollBars = System.Windows.Forms.ScrollBars.None
    Me.Text2.TabStop = True
    Me.Text2.Visible = True
    Me.Text2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Text2.Name = "Text2"
    Me.Text3.AutoSize = False
    Me.Text3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Text3.Size = New System.Drawing.Size(127, 22)
    Me.Text3.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.Text3.Location = New System.Drawing.Point(255, 114)
    Me.Text3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.Text3.TabIndex = 2
    Me.Text3.AcceptsReturn = True
    Me.Text3.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    Me.Text3.BackColor = System.Drawing.SystemColors.Window
    Me.Text3.CausesValidation = True
    Me.Text3.Enabled = True
    Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Text3.HideSelection = True
    Me.Text3.ReadOnly = False
    Me.Text3.MaxLength = 0
    Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.Text3.MultiLine = False
    Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Text3.ScrollBars = System.Windows.Forms.ScrollBars.None
    Me.Text3.TabStop = True
    Me.Text3.Visible = True
    Me.Text3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Text3.Name = "Text3"
    Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.cmdOk.Text = "ＯＫ"
    Me.cmdOk.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.cmdOk.Size = New System.Drawing.Size(85, 28)
    Me.cmdOk.Location = New System.Drawing.Point(48, 168)
    Me.cmdOk.TabIndex = 3
    Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
    Me.cmdOk.CausesValidation = True
    Me.cmdOk.Enabled = True
    Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmdOk.TabStop = True
    Me.cmdOk.Name = "cmdOk"
    Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
    Me.cmdCancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.cmdCancel.Size = New System.Drawing.Size(85, 28)
    Me.cmdCancel.Location = New System.Drawing.Point(165, 168)
    Me.cmdCancel.TabIndex = 4
    Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
    Me.cmdCancel.CausesValidation = True
    Me.cmdCancel.Enabled = True
    Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmdCancel.TabStop = True
    Me.cmdCancel.Name = "cmdCancel"
    Me.Label1.Text = "古いパスワード"
    Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label1.Size = New System.Drawing.Size(119, 15)
    Me.Label1.Location = New System.Drawing.Point(24, 33)
    Me.Label1.TabIndex = 7
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.Label1.BackColor = System.Drawing.Color.Transparent
    Me.Label1.Enabled = True
    Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label1.UseMnemonic = True
    Me.Label1.Visible = True
    Me.Label1.AutoSize = True
    Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.Label1.Name = "Label1"
    Me._Label2_0.Text = "新しいパスワード"
    Me._Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._Label2_0.Size = New System.Drawing.Size(136, 15)
    Me._Label2_0.Location = New System.Drawing.Point(24, 78)
    Me._Label2_0.TabIndex = 6
    Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me._Label2_0.BackColor = System.Drawing.Color.Transparent
    Me._Label2_0.Enabled = True
    Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
    Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._Label2_0.UseMnemonic = True
    Me._Label2_0.Visible = True
    Me._Label2_0.AutoSize = True
    Me._Label2_0.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me._Label2_0.Name = "_Label2_0"
    Me.Label3.Text = "新しいパスワードの確認入力"
    Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label3.Size = New System.Drawing.Size(221, 15)
    Me.Label3.Location = New System.Drawing.Point(24, 120)
    Me.Label3.TabIndex = 5
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
    Me.Label3.BackColor = System.Drawing.Color.Transparent
    Me.Label3.Enabled = True
    Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label3.UseMnemonic = True
    Me.Label3.Visible = True
    Me.Label3.AutoSize = True
    Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.Label3.Name = "Label3"
    Me.Controls.Add(CmdHelp)
    Me.Controls.Add(Text1)
    Me.Controls.Add(Text2)
    Me.Controls.Add(Text3)
    Me.Controls.Add(cmdOk)
    Me.Controls.Add(cmdCancel)
    Me.Controls.Add(Label1)
    Me.Controls.Add(_Label2_0)
    Me.Controls.Add(Label3)
    Me.Label2.SetIndex(_Label2_0, CType(0, Short))
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()
    End Sub
#End Region
End Class
