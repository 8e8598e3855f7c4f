<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeviceSelect
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents txt機種名 As System.Windows.Forms.ComboBox
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdSet = New System.Windows.Forms.Button()
        Me.txt機種名 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lst選択端末一覧 = New System.Windows.Forms.CheckedListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lst選択端末一覧2 = New System.Windows.Forms.CheckedListBox()
        Me.lst端末一覧 = New System.Windows.Forms.CheckedListBox()
        Me.SuspendLayout()
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Location = New System.Drawing.Point(254, 233)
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
        Me.cmdCancel.Location = New System.Drawing.Point(140, 233)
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
        Me.cmdSet.Location = New System.Drawing.Point(26, 233)
        Me.cmdSet.Name = "cmdSet"
        Me.cmdSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSet.Size = New System.Drawing.Size(85, 28)
        Me.cmdSet.TabIndex = 6
        Me.cmdSet.Text = "OK"
        Me.cmdSet.UseVisualStyleBackColor = False
        '
        'txt機種名
        '
        Me.txt機種名.DisplayMember = "STR-7500RF"
        Me.txt機種名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txt機種名.FormattingEnabled = True
        Me.txt機種名.Items.AddRange(New Object() {"Calcolo100", "CalcoloUSB", "STR-7500RF"})
        Me.txt機種名.Location = New System.Drawing.Point(26, 85)
        Me.txt機種名.Name = "txt機種名"
        Me.txt機種名.Size = New System.Drawing.Size(113, 20)
        Me.txt機種名.TabIndex = 16
        Me.txt機種名.ValueMember = "STR-7500RF"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(24, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(49, 17)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "機種名"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 12)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "対象機種を選択して下さい。"
        '
        'lst選択端末一覧
        '
        Me.lst選択端末一覧.BackColor = System.Drawing.SystemColors.Window
        Me.lst選択端末一覧.Cursor = System.Windows.Forms.Cursors.Default
        Me.lst選択端末一覧.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lst選択端末一覧.Location = New System.Drawing.Point(218, 65)
        Me.lst選択端末一覧.Name = "lst選択端末一覧"
        Me.lst選択端末一覧.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lst選択端末一覧.Size = New System.Drawing.Size(121, 144)
        Me.lst選択端末一覧.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(24, 127)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 24)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "※STR7500は接続されている" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　機器すべてに通信をします。"
        Me.Label1.Visible = False
        '
        'lst選択端末一覧2
        '
        Me.lst選択端末一覧2.BackColor = System.Drawing.SystemColors.Window
        Me.lst選択端末一覧2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lst選択端末一覧2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lst選択端末一覧2.Location = New System.Drawing.Point(218, 65)
        Me.lst選択端末一覧2.Name = "lst選択端末一覧2"
        Me.lst選択端末一覧2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lst選択端末一覧2.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.lst選択端末一覧2.Size = New System.Drawing.Size(121, 144)
        Me.lst選択端末一覧2.TabIndex = 21
        '
        'lst端末一覧
        '
        Me.lst端末一覧.BackColor = System.Drawing.SystemColors.Window
        Me.lst端末一覧.Cursor = System.Windows.Forms.Cursors.Default
        Me.lst端末一覧.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lst端末一覧.Items.AddRange(New Object() {"List1", "List2", "List3", "List4", "List5", "List6", "List7", "List8", "List9", "List10"})
        Me.lst端末一覧.Location = New System.Drawing.Point(218, 65)
        Me.lst端末一覧.Name = "lst端末一覧"
        Me.lst端末一覧.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lst端末一覧.Size = New System.Drawing.Size(121, 144)
        Me.lst端末一覧.TabIndex = 0
        '
        'frmDeviceSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(363, 284)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lst選択端末一覧)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt機種名)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSet)
        Me.Controls.Add(Me.lst選択端末一覧2)
        Me.Controls.Add(Me.lst端末一覧)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeviceSelect"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "端末選択"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lst選択端末一覧 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lst選択端末一覧2 As System.Windows.Forms.CheckedListBox
    Public WithEvents lst端末一覧 As System.Windows.Forms.CheckedListBox
End Class
