<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmMasSet
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
		Me.MdiParent = MDIForm1
		Me.Dock = System.Windows.Forms.DockStyle.Fill
		'フォームを表示する
		MDIForm1.Show()
		'この呼び出しは、最後に実行する。
		Form_Initialize_Renamed()
	End Sub
	'フォームは、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
    Public WithEvents cmdSet As System.Windows.Forms.Button
    Public WithEvents tmrKeyRetMov As System.Windows.Forms.Timer
    Public WithEvents tmrReEntry As System.Windows.Forms.Timer
    Public CommonDialog1Print As System.Windows.Forms.PrintDialog
    Public WithEvents cmdPrint As System.Windows.Forms.Button
    Public WithEvents cmdDelete As System.Windows.Forms.Button
	Public WithEvents _Label2_8 As System.Windows.Forms.Label
	Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないで下さい。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim dataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdSet = New System.Windows.Forms.Button
        Me.tmrKeyRetMov = New System.Windows.Forms.Timer(Me.components)
        Me.tmrReEntry = New System.Windows.Forms.Timer(Me.components)
        Me.CommonDialog1Print = New System.Windows.Forms.PrintDialog
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me._Label2_8 = New System.Windows.Forms.Label
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.GridMasSet = New System.Windows.Forms.DataGridView
        Me.名寄せ有無DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.名寄せ先DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NODataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.削除DataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.社員番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.氏名DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.機器DataGridViewComboBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.端末番号DataGridViewButtonColumn = New System.Windows.Forms.DataGridViewButtonColumn
        Me.カード番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.区分DataGridViewComboBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.対象DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMasSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdSet
        '
        Me.cmdSet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSet.Location = New System.Drawing.Point(650, 159)
        Me.cmdSet.Name = "cmdSet"
        Me.cmdSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSet.Size = New System.Drawing.Size(102, 33)
        Me.cmdSet.TabIndex = 3
        Me.cmdSet.TabStop = False
        Me.cmdSet.Text = "登録"
        Me.cmdSet.UseVisualStyleBackColor = False
        '
        'tmrKeyRetMov
        '
        Me.tmrKeyRetMov.Interval = 50
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrint.Location = New System.Drawing.Point(650, 63)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrint.Size = New System.Drawing.Size(102, 33)
        Me.cmdPrint.TabIndex = 2
        Me.cmdPrint.TabStop = False
        Me.cmdPrint.Text = "印刷"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Location = New System.Drawing.Point(650, 111)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(102, 33)
        Me.cmdDelete.TabIndex = 1
        Me.cmdDelete.TabStop = False
        Me.cmdDelete.Text = "削除"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        '_Label2_8
        '
        Me._Label2_8.AutoSize = True
        Me._Label2_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label2_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label2_8.ForeColor = System.Drawing.Color.White
        Me.Label2.SetIndex(Me._Label2_8, CType(8, Short))
        Me._Label2_8.Location = New System.Drawing.Point(312, 16)
        Me._Label2_8.Name = "_Label2_8"
        Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_8.Size = New System.Drawing.Size(193, 26)
        Me._Label2_8.TabIndex = 0
        Me._Label2_8.Text = " 個人マスタ登録 "
        '
        'GridMasSet
        '
        Me.GridMasSet.AllowUserToAddRows = False
        Me.GridMasSet.AllowUserToDeleteRows = False
        Me.GridMasSet.AllowUserToResizeColumns = False
        Me.GridMasSet.AllowUserToResizeRows = False
        dataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridMasSet.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle11
        Me.GridMasSet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridMasSet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NODataGridViewTextBoxColumn, Me.削除DataGridViewCheckBoxColumn, Me.社員番号DataGridViewTextBoxColumn, Me.氏名DataGridViewTextBoxColumn, Me.機器DataGridViewComboBoxColumn, Me.端末番号DataGridViewButtonColumn, Me.カード番号DataGridViewTextBoxColumn, Me.区分DataGridViewComboBoxColumn, Me.対象DataGridViewTextBoxColumn, Me.IDDataGridViewTextBoxColumn})
        Me.GridMasSet.Location = New System.Drawing.Point(77, 63)
        Me.GridMasSet.MultiSelect = False
        Me.GridMasSet.Name = "GridMasSet"
        Me.GridMasSet.RowHeadersVisible = False
        Me.GridMasSet.RowTemplate.Height = 21
        Me.GridMasSet.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GridMasSet.Size = New System.Drawing.Size(567, 360)
        Me.GridMasSet.TabIndex = 4
        '
        '名寄せ有無DataGridViewTextBoxColumn
        '
        Me.名寄せ有無DataGridViewTextBoxColumn.DataPropertyName = "名寄せ有無"
        Me.名寄せ有無DataGridViewTextBoxColumn.HeaderText = "名寄せ有無"
        Me.名寄せ有無DataGridViewTextBoxColumn.Name = "名寄せ有無DataGridViewTextBoxColumn"
        Me.名寄せ有無DataGridViewTextBoxColumn.Visible = False
        '
        '名寄せ先DataGridViewTextBoxColumn
        '
        Me.名寄せ先DataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.名寄せ先DataGridViewTextBoxColumn.DataPropertyName = "名寄せ先"
        Me.名寄せ先DataGridViewTextBoxColumn.HeaderText = "名寄せ先"
        Me.名寄せ先DataGridViewTextBoxColumn.Name = "名寄せ先DataGridViewTextBoxColumn"
        Me.名寄せ先DataGridViewTextBoxColumn.ReadOnly = True
        Me.名寄せ先DataGridViewTextBoxColumn.Width = 76
        '
        'NODataGridViewTextBoxColumn
        '
        Me.NODataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.NODataGridViewTextBoxColumn.DataPropertyName = "NO"
        dataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        Me.NODataGridViewTextBoxColumn.DefaultCellStyle = dataGridViewCellStyle12
        Me.NODataGridViewTextBoxColumn.Frozen = True
        Me.NODataGridViewTextBoxColumn.HeaderText = "NO"
        Me.NODataGridViewTextBoxColumn.Name = "NODataGridViewTextBoxColumn"
        Me.NODataGridViewTextBoxColumn.ReadOnly = True
        Me.NODataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.NODataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NODataGridViewTextBoxColumn.Width = 39
        '
        '削除DataGridViewCheckBoxColumn
        '
        Me.削除DataGridViewCheckBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.削除DataGridViewCheckBoxColumn.FalseValue = "0"
        Me.削除DataGridViewCheckBoxColumn.Frozen = True
        Me.削除DataGridViewCheckBoxColumn.HeaderText = "削除"
        Me.削除DataGridViewCheckBoxColumn.IndeterminateValue = "-1"
        Me.削除DataGridViewCheckBoxColumn.Name = "削除DataGridViewCheckBoxColumn"
        Me.削除DataGridViewCheckBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.削除DataGridViewCheckBoxColumn.TrueValue = "1"
        Me.削除DataGridViewCheckBoxColumn.Width = 35
        '
        '社員番号DataGridViewTextBoxColumn
        '
        Me.社員番号DataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.社員番号DataGridViewTextBoxColumn.Frozen = True
        Me.社員番号DataGridViewTextBoxColumn.HeaderText = "社員番号"
        Me.社員番号DataGridViewTextBoxColumn.Name = "社員番号DataGridViewTextBoxColumn"
        Me.社員番号DataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.社員番号DataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.社員番号DataGridViewTextBoxColumn.Width = 75
        '
        '氏名DataGridViewTextBoxColumn
        '
        Me.氏名DataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.氏名DataGridViewTextBoxColumn.DataPropertyName = "氏名"
        Me.氏名DataGridViewTextBoxColumn.Frozen = True
        Me.氏名DataGridViewTextBoxColumn.HeaderText = "氏名"
        Me.氏名DataGridViewTextBoxColumn.MaxInputLength = 50
        Me.氏名DataGridViewTextBoxColumn.Name = "氏名DataGridViewTextBoxColumn"
        Me.氏名DataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.氏名DataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.氏名DataGridViewTextBoxColumn.Width = 110
        '
        '機器DataGridViewComboBoxColumn
        '
        Me.機器DataGridViewComboBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.機器DataGridViewComboBoxColumn.DataPropertyName = "機器"
        Me.機器DataGridViewComboBoxColumn.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.機器DataGridViewComboBoxColumn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.機器DataGridViewComboBoxColumn.HeaderText = "機器"
        Me.機器DataGridViewComboBoxColumn.Name = "機器DataGridViewComboBoxColumn"
        Me.機器DataGridViewComboBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.機器DataGridViewComboBoxColumn.Width = 75
        '
        '端末番号DataGridViewButtonColumn
        '
        Me.端末番号DataGridViewButtonColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.端末番号DataGridViewButtonColumn.DataPropertyName = "端末番号"
        Me.端末番号DataGridViewButtonColumn.HeaderText = "端末番号"
        Me.端末番号DataGridViewButtonColumn.Name = "端末番号DataGridViewButtonColumn"
        Me.端末番号DataGridViewButtonColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.端末番号DataGridViewButtonColumn.Width = 59
        '
        'カード番号DataGridViewTextBoxColumn
        '
        Me.カード番号DataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.カード番号DataGridViewTextBoxColumn.DataPropertyName = "カード番号"
        Me.カード番号DataGridViewTextBoxColumn.HeaderText = "カード番号"
        Me.カード番号DataGridViewTextBoxColumn.Name = "カード番号DataGridViewTextBoxColumn"
        Me.カード番号DataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.カード番号DataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.カード番号DataGridViewTextBoxColumn.Width = 80
        '
        '区分DataGridViewComboBoxColumn
        '
        Me.区分DataGridViewComboBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.区分DataGridViewComboBoxColumn.DataPropertyName = "区分"
        Me.区分DataGridViewComboBoxColumn.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.区分DataGridViewComboBoxColumn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.区分DataGridViewComboBoxColumn.HeaderText = "区分"
        Me.区分DataGridViewComboBoxColumn.MaxDropDownItems = 10
        Me.区分DataGridViewComboBoxColumn.Name = "区分DataGridViewComboBoxColumn"
        Me.区分DataGridViewComboBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.区分DataGridViewComboBoxColumn.Width = 39
        '
        '対象DataGridViewTextBoxColumn
        '
        Me.対象DataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.対象DataGridViewTextBoxColumn.DataPropertyName = "対象"
        Me.対象DataGridViewTextBoxColumn.FalseValue = "0"
        Me.対象DataGridViewTextBoxColumn.HeaderText = "対象"
        Me.対象DataGridViewTextBoxColumn.IndeterminateValue = "-1"
        Me.対象DataGridViewTextBoxColumn.Name = "対象DataGridViewTextBoxColumn"
        Me.対象DataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.対象DataGridViewTextBoxColumn.TrueValue = "1"
        Me.対象DataGridViewTextBoxColumn.Width = 35
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IDDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.IDDataGridViewTextBoxColumn.Visible = False
        '
        'frmMasSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(811, 533)
        Me.Controls.Add(Me.GridMasSet)
        Me.Controls.Add(Me.cmdSet)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me._Label2_8)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMasSet"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "frmMasSet"
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMasSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridMasSet As System.Windows.Forms.DataGridView
    Friend WithEvents 名寄せ有無DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 名寄せ先DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NODataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 削除DataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 社員番号DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 氏名DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 機器DataGridViewComboBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents 端末番号DataGridViewButtonColumn As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents カード番号DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 区分DataGridViewComboBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents 対象DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region 
End Class
