<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListPrint
#Region "Windows Form デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent = MDIForm1
        Me.Dock = DockStyle.Fill
        MDIForm1.Show()

        'Add any initialization after the InitializeComponent() call.
        Form_Initialize_Renamed()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows Form デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _Option1_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option1_1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdPrint As System.Windows.Forms.Button
    Public CommonDialog1Print As System.Windows.Forms.PrintDialog
	Public WithEvents _Option2_2 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option2_0 As System.Windows.Forms.RadioButton
	Public WithEvents List1 As System.Windows.Forms.CheckedListBox
	Public WithEvents _Option3_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option3_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Combo2_0 As System.Windows.Forms.ComboBox
	Public WithEvents _Combo2_1 As System.Windows.Forms.ComboBox
	Public WithEvents _Label4_2 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.Panel
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
	Public WithEvents Frame4 As System.Windows.Forms.Panel
	Public WithEvents _Frame2_0 As System.Windows.Forms.GroupBox
    Public WithEvents cmdDateSel1 As System.Windows.Forms.Button
    Public WithEvents cboDate1 As System.Windows.Forms.ComboBox
    Public WithEvents Frame10 As System.Windows.Forms.Panel
    Public WithEvents _cmdDateSel2_1 As System.Windows.Forms.Button
    Public WithEvents _cboDate2_1 As System.Windows.Forms.ComboBox
    Public WithEvents _cmdDateSel2_0 As System.Windows.Forms.Button
    Public WithEvents _cboDate2_0 As System.Windows.Forms.ComboBox
    Public WithEvents _Option5_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option5_1 As System.Windows.Forms.RadioButton
	Public WithEvents List2 As System.Windows.Forms.CheckedListBox
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents Frame11 As System.Windows.Forms.Panel
	Public WithEvents _Option4_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option4_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option4_2 As System.Windows.Forms.RadioButton
	Public WithEvents _Frame2_1 As System.Windows.Forms.GroupBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Combo2 As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents Frame2 As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
    Public WithEvents Label3 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label4 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Option1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Option2 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Option3 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents Option4 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Option5 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents cboDate2 As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents cmdDateSel2 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    'メモ: 以下のプロシージャは Windows フォームデザイナで必要です。
    'Windows フォームデザイナを使用して変更できます。  
    'コード エディタは使用しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._Option1_0 = New System.Windows.Forms.RadioButton()
        Me._Option1_1 = New System.Windows.Forms.RadioButton()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.CommonDialog1Print = New System.Windows.Forms.PrintDialog()
        Me._Frame2_0 = New System.Windows.Forms.GroupBox()
        Me._Option2_2 = New System.Windows.Forms.RadioButton()
        Me._Option2_1 = New System.Windows.Forms.RadioButton()
        Me._Option2_0 = New System.Windows.Forms.RadioButton()
        Me.Frame3 = New System.Windows.Forms.Panel()
        Me.List1 = New System.Windows.Forms.CheckedListBox()
        Me._Option3_1 = New System.Windows.Forms.RadioButton()
        Me._Option3_0 = New System.Windows.Forms.RadioButton()
        Me._Combo2_0 = New System.Windows.Forms.ComboBox()
        Me._Combo2_1 = New System.Windows.Forms.ComboBox()
        Me._Label4_2 = New System.Windows.Forms.Label()
        Me.Frame4 = New System.Windows.Forms.Panel()
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me._Frame2_1 = New System.Windows.Forms.GroupBox()
        Me.Frame10 = New System.Windows.Forms.Panel()
        Me.cmdDateSel1 = New System.Windows.Forms.Button()
        Me.cboDate1 = New System.Windows.Forms.ComboBox()
        Me.Frame11 = New System.Windows.Forms.Panel()
        Me._cmdDateSel2_1 = New System.Windows.Forms.Button()
        Me._cboDate2_1 = New System.Windows.Forms.ComboBox()
        Me._cmdDateSel2_0 = New System.Windows.Forms.Button()
        Me._cboDate2_0 = New System.Windows.Forms.ComboBox()
        Me._Option5_0 = New System.Windows.Forms.RadioButton()
        Me._Option5_1 = New System.Windows.Forms.RadioButton()
        Me.List2 = New System.Windows.Forms.CheckedListBox()
        Me._Label3_1 = New System.Windows.Forms.Label()
        Me._Option4_0 = New System.Windows.Forms.RadioButton()
        Me._Option4_1 = New System.Windows.Forms.RadioButton()
        Me._Option4_2 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Combo2 = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.Frame2 = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(Me.components)
        Me.Label3 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label4 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Option1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option2 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option3 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option4 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option5 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.cboDate2 = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.cmdDateSel2 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Frame1.SuspendLayout()
        Me._Frame2_0.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me._Frame2_1.SuspendLayout()
        Me.Frame10.SuspendLayout()
        Me.Frame11.SuspendLayout()
        CType(Me.Combo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Frame2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDate2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdDateSel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._Option1_0)
        Me.Frame1.Controls.Add(Me._Option1_1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(112, 65)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(313, 57)
        Me.Frame1.TabIndex = 22
        Me.Frame1.TabStop = False
        '
        '_Option1_0
        '
        Me._Option1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option1_0.Checked = True
        Me._Option1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_0, CType(0, Short))
        Me._Option1_0.Location = New System.Drawing.Point(48, 24)
        Me._Option1_0.Name = "_Option1_0"
        Me._Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_0.Size = New System.Drawing.Size(77, 17)
        Me._Option1_0.TabIndex = 0
        Me._Option1_0.TabStop = True
        Me._Option1_0.Text = "個人リスト"
        Me._Option1_0.UseVisualStyleBackColor = False
        '
        '_Option1_1
        '
        Me._Option1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.SetIndex(Me._Option1_1, CType(1, Short))
        Me._Option1_1.Location = New System.Drawing.Point(171, 24)
        Me._Option1_1.Name = "_Option1_1"
        Me._Option1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option1_1.Size = New System.Drawing.Size(77, 17)
        Me._Option1_1.TabIndex = 1
        Me._Option1_1.TabStop = True
        Me._Option1_1.Text = "日報リスト"
        Me._Option1_1.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrint.Location = New System.Drawing.Point(576, 72)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrint.Size = New System.Drawing.Size(123, 49)
        Me.cmdPrint.TabIndex = 20
        Me.cmdPrint.Text = "印刷"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        '_Frame2_0
        '
        Me._Frame2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_0.Controls.Add(Me._Option2_2)
        Me._Frame2_0.Controls.Add(Me._Option2_1)
        Me._Frame2_0.Controls.Add(Me._Option2_0)
        Me._Frame2_0.Controls.Add(Me.Frame3)
        Me._Frame2_0.Controls.Add(Me.Frame4)
        Me._Frame2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.SetIndex(Me._Frame2_0, CType(0, Short))
        Me._Frame2_0.Location = New System.Drawing.Point(112, 137)
        Me._Frame2_0.Name = "_Frame2_0"
        Me._Frame2_0.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_0.Size = New System.Drawing.Size(585, 256)
        Me._Frame2_0.TabIndex = 23
        Me._Frame2_0.TabStop = False
        Me._Frame2_0.Text = "社員指定"
        '
        '_Option2_2
        '
        Me._Option2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Option2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_2, CType(2, Short))
        Me._Option2_2.Location = New System.Drawing.Point(48, 105)
        Me._Option2_2.Name = "_Option2_2"
        Me._Option2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_2.Size = New System.Drawing.Size(97, 17)
        Me._Option2_2.TabIndex = 13
        Me._Option2_2.TabStop = True
        Me._Option2_2.Text = "複数社員"
        Me._Option2_2.UseVisualStyleBackColor = False
        '
        '_Option2_1
        '
        Me._Option2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_1, CType(1, Short))
        Me._Option2_1.Location = New System.Drawing.Point(48, 65)
        Me._Option2_1.Name = "_Option2_1"
        Me._Option2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_1.Size = New System.Drawing.Size(65, 17)
        Me._Option2_1.TabIndex = 12
        Me._Option2_1.TabStop = True
        Me._Option2_1.Text = "社員"
        Me._Option2_1.UseVisualStyleBackColor = False
        '
        '_Option2_0
        '
        Me._Option2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option2_0.Checked = True
        Me._Option2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.SetIndex(Me._Option2_0, CType(0, Short))
        Me._Option2_0.Location = New System.Drawing.Point(48, 25)
        Me._Option2_0.Name = "_Option2_0"
        Me._Option2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option2_0.Size = New System.Drawing.Size(81, 17)
        Me._Option2_0.TabIndex = 11
        Me._Option2_0.TabStop = True
        Me._Option2_0.Text = "全社員"
        Me._Option2_0.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.List1)
        Me.Frame3.Controls.Add(Me._Option3_1)
        Me.Frame3.Controls.Add(Me._Option3_0)
        Me.Frame3.Controls.Add(Me._Combo2_0)
        Me.Frame3.Controls.Add(Me._Combo2_1)
        Me.Frame3.Controls.Add(Me._Label4_2)
        Me.Frame3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(72, 128)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(457, 125)
        Me.Frame3.TabIndex = 29
        Me.Frame3.Visible = False
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.SystemColors.Window
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1.Location = New System.Drawing.Point(120, 45)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(145, 74)
        Me.List1.Sorted = True
        Me.List1.TabIndex = 19
        Me.List1.Visible = False
        '
        '_Option3_1
        '
        Me._Option3_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_1, CType(1, Short))
        Me._Option3_1.Location = New System.Drawing.Point(8, 45)
        Me._Option3_1.Name = "_Option3_1"
        Me._Option3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_1.Size = New System.Drawing.Size(73, 17)
        Me._Option3_1.TabIndex = 15
        Me._Option3_1.TabStop = True
        Me._Option3_1.Text = "任意指定"
        Me._Option3_1.UseVisualStyleBackColor = False
        '
        '_Option3_0
        '
        Me._Option3_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option3_0.Checked = True
        Me._Option3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.SetIndex(Me._Option3_0, CType(0, Short))
        Me._Option3_0.Location = New System.Drawing.Point(8, 8)
        Me._Option3_0.Name = "_Option3_0"
        Me._Option3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option3_0.Size = New System.Drawing.Size(73, 17)
        Me._Option3_0.TabIndex = 14
        Me._Option3_0.TabStop = True
        Me._Option3_0.Text = "範囲指定"
        Me._Option3_0.UseVisualStyleBackColor = False
        '
        '_Combo2_0
        '
        Me._Combo2_0.BackColor = System.Drawing.SystemColors.Window
        Me._Combo2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo2_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo2_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo2.SetIndex(Me._Combo2_0, CType(0, Short))
        Me._Combo2_0.Location = New System.Drawing.Point(120, 5)
        Me._Combo2_0.Name = "_Combo2_0"
        Me._Combo2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo2_0.Size = New System.Drawing.Size(145, 20)
        Me._Combo2_0.TabIndex = 17
        '
        '_Combo2_1
        '
        Me._Combo2_1.BackColor = System.Drawing.SystemColors.Window
        Me._Combo2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo2_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo2.SetIndex(Me._Combo2_1, CType(1, Short))
        Me._Combo2_1.Location = New System.Drawing.Point(288, 5)
        Me._Combo2_1.Name = "_Combo2_1"
        Me._Combo2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo2_1.Size = New System.Drawing.Size(145, 20)
        Me._Combo2_1.TabIndex = 18
        '
        '_Label4_2
        '
        Me._Label4_2.AutoSize = True
        Me._Label4_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.SetIndex(Me._Label4_2, CType(2, Short))
        Me._Label4_2.Location = New System.Drawing.Point(272, 10)
        Me._Label4_2.Name = "_Label4_2"
        Me._Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_2.Size = New System.Drawing.Size(17, 12)
        Me._Label4_2.TabIndex = 30
        Me._Label4_2.Text = "～"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.Combo1)
        Me.Frame4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(152, 40)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(353, 56)
        Me.Frame4.TabIndex = 28
        Me.Frame4.Visible = False
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1.Location = New System.Drawing.Point(40, 22)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(145, 20)
        Me.Combo1.TabIndex = 16
        '
        '_Frame2_1
        '
        Me._Frame2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_1.Controls.Add(Me.Frame10)
        Me._Frame2_1.Controls.Add(Me.Frame11)
        Me._Frame2_1.Controls.Add(Me._Option4_0)
        Me._Frame2_1.Controls.Add(Me._Option4_1)
        Me._Frame2_1.Controls.Add(Me._Option4_2)
        Me._Frame2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.SetIndex(Me._Frame2_1, CType(1, Short))
        Me._Frame2_1.Location = New System.Drawing.Point(112, 137)
        Me._Frame2_1.Name = "_Frame2_1"
        Me._Frame2_1.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_1.Size = New System.Drawing.Size(585, 256)
        Me._Frame2_1.TabIndex = 24
        Me._Frame2_1.TabStop = False
        Me._Frame2_1.Text = "日付け指定"
        Me._Frame2_1.Visible = False
        '
        'Frame10
        '
        Me.Frame10.BackColor = System.Drawing.SystemColors.Control
        Me.Frame10.Controls.Add(Me.cmdDateSel1)
        Me.Frame10.Controls.Add(Me.cboDate1)
        Me.Frame10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame10.Location = New System.Drawing.Point(152, 17)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame10.Size = New System.Drawing.Size(334, 40)
        Me.Frame10.TabIndex = 27
        '
        'cmdDateSel1
        '
        Me.cmdDateSel1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDateSel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDateSel1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdDateSel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDateSel1.Location = New System.Drawing.Point(147, 8)
        Me.cmdDateSel1.Name = "cmdDateSel1"
        Me.cmdDateSel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDateSel1.Size = New System.Drawing.Size(19, 18)
        Me.cmdDateSel1.TabIndex = 31
        Me.cmdDateSel1.TabStop = False
        Me.cmdDateSel1.Text = "▼"
        Me.cmdDateSel1.UseVisualStyleBackColor = False
        '
        'cboDate1
        '
        Me.cboDate1.BackColor = System.Drawing.SystemColors.Window
        Me.cboDate1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboDate1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDate1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboDate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboDate1.Location = New System.Drawing.Point(40, 6)
        Me.cboDate1.Name = "cboDate1"
        Me.cboDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDate1.Size = New System.Drawing.Size(129, 21)
        Me.cboDate1.TabIndex = 7
        '
        'Frame11
        '
        Me.Frame11.BackColor = System.Drawing.SystemColors.Control
        Me.Frame11.Controls.Add(Me._cmdDateSel2_1)
        Me.Frame11.Controls.Add(Me._cboDate2_1)
        Me.Frame11.Controls.Add(Me._cmdDateSel2_0)
        Me.Frame11.Controls.Add(Me._cboDate2_0)
        Me.Frame11.Controls.Add(Me._Option5_0)
        Me.Frame11.Controls.Add(Me._Option5_1)
        Me.Frame11.Controls.Add(Me.List2)
        Me.Frame11.Controls.Add(Me._Label3_1)
        Me.Frame11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame11.Location = New System.Drawing.Point(72, 97)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame11.Size = New System.Drawing.Size(457, 125)
        Me.Frame11.TabIndex = 25
        Me.Frame11.Visible = False
        '
        '_cmdDateSel2_1
        '
        Me._cmdDateSel2_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdDateSel2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdDateSel2_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdDateSel2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDateSel2.SetIndex(Me._cmdDateSel2_1, CType(1, Short))
        Me._cmdDateSel2_1.Location = New System.Drawing.Point(404, 10)
        Me._cmdDateSel2_1.Name = "_cmdDateSel2_1"
        Me._cmdDateSel2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdDateSel2_1.Size = New System.Drawing.Size(19, 18)
        Me._cmdDateSel2_1.TabIndex = 33
        Me._cmdDateSel2_1.TabStop = False
        Me._cmdDateSel2_1.Text = "▼"
        Me._cmdDateSel2_1.UseVisualStyleBackColor = False
        '
        '_cboDate2_1
        '
        Me._cboDate2_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboDate2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboDate2_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboDate2_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cboDate2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboDate2.SetIndex(Me._cboDate2_1, CType(1, Short))
        Me._cboDate2_1.Location = New System.Drawing.Point(296, 8)
        Me._cboDate2_1.Name = "_cboDate2_1"
        Me._cboDate2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboDate2_1.Size = New System.Drawing.Size(129, 21)
        Me._cboDate2_1.TabIndex = 9
        '
        '_cmdDateSel2_0
        '
        Me._cmdDateSel2_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdDateSel2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdDateSel2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdDateSel2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDateSel2.SetIndex(Me._cmdDateSel2_0, CType(0, Short))
        Me._cmdDateSel2_0.Location = New System.Drawing.Point(227, 10)
        Me._cmdDateSel2_0.Name = "_cmdDateSel2_0"
        Me._cmdDateSel2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdDateSel2_0.Size = New System.Drawing.Size(19, 18)
        Me._cmdDateSel2_0.TabIndex = 32
        Me._cmdDateSel2_0.TabStop = False
        Me._cmdDateSel2_0.Text = "▼"
        Me._cmdDateSel2_0.UseVisualStyleBackColor = False
        '
        '_cboDate2_0
        '
        Me._cboDate2_0.BackColor = System.Drawing.SystemColors.Window
        Me._cboDate2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboDate2_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboDate2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cboDate2_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboDate2.SetIndex(Me._cboDate2_0, CType(0, Short))
        Me._cboDate2_0.Location = New System.Drawing.Point(120, 8)
        Me._cboDate2_0.Name = "_cboDate2_0"
        Me._cboDate2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboDate2_0.Size = New System.Drawing.Size(129, 21)
        Me._cboDate2_0.TabIndex = 8
        '
        '_Option5_0
        '
        Me._Option5_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option5_0.Checked = True
        Me._Option5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.SetIndex(Me._Option5_0, CType(0, Short))
        Me._Option5_0.Location = New System.Drawing.Point(8, 8)
        Me._Option5_0.Name = "_Option5_0"
        Me._Option5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_0.Size = New System.Drawing.Size(73, 17)
        Me._Option5_0.TabIndex = 5
        Me._Option5_0.TabStop = True
        Me._Option5_0.Text = "範囲指定"
        Me._Option5_0.UseVisualStyleBackColor = False
        '
        '_Option5_1
        '
        Me._Option5_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.SetIndex(Me._Option5_1, CType(1, Short))
        Me._Option5_1.Location = New System.Drawing.Point(8, 48)
        Me._Option5_1.Name = "_Option5_1"
        Me._Option5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option5_1.Size = New System.Drawing.Size(73, 17)
        Me._Option5_1.TabIndex = 6
        Me._Option5_1.TabStop = True
        Me._Option5_1.Text = "任意指定"
        Me._Option5_1.UseVisualStyleBackColor = False
        '
        'List2
        '
        Me.List2.BackColor = System.Drawing.SystemColors.Window
        Me.List2.Cursor = System.Windows.Forms.Cursors.Default
        Me.List2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List2.Location = New System.Drawing.Point(120, 48)
        Me.List2.Name = "List2"
        Me.List2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List2.Size = New System.Drawing.Size(133, 74)
        Me.List2.Sorted = True
        Me.List2.TabIndex = 10
        Me.List2.Visible = False
        '
        '_Label3_1
        '
        Me._Label3_1.AutoSize = True
        Me._Label3_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.SetIndex(Me._Label3_1, CType(1, Short))
        Me._Label3_1.Location = New System.Drawing.Point(264, 16)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(17, 12)
        Me._Label3_1.TabIndex = 26
        Me._Label3_1.Text = "～"
        '
        '_Option4_0
        '
        Me._Option4_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option4_0.Enabled = False
        Me._Option4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option4.SetIndex(Me._Option4_0, CType(0, Short))
        Me._Option4_0.Location = New System.Drawing.Point(48, 228)
        Me._Option4_0.Name = "_Option4_0"
        Me._Option4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option4_0.Size = New System.Drawing.Size(81, 17)
        Me._Option4_0.TabIndex = 2
        Me._Option4_0.TabStop = True
        Me._Option4_0.Text = "１ヶ月"
        Me._Option4_0.UseVisualStyleBackColor = False
        Me._Option4_0.Visible = False
        '
        '_Option4_1
        '
        Me._Option4_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option4_1.Checked = True
        Me._Option4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option4.SetIndex(Me._Option4_1, CType(1, Short))
        Me._Option4_1.Location = New System.Drawing.Point(48, 25)
        Me._Option4_1.Name = "_Option4_1"
        Me._Option4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option4_1.Size = New System.Drawing.Size(65, 17)
        Me._Option4_1.TabIndex = 3
        Me._Option4_1.TabStop = True
        Me._Option4_1.Text = "１日"
        Me._Option4_1.UseVisualStyleBackColor = False
        '
        '_Option4_2
        '
        Me._Option4_2.BackColor = System.Drawing.SystemColors.Control
        Me._Option4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option4.SetIndex(Me._Option4_2, CType(2, Short))
        Me._Option4_2.Location = New System.Drawing.Point(48, 65)
        Me._Option4_2.Name = "_Option4_2"
        Me._Option4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option4_2.Size = New System.Drawing.Size(82, 17)
        Me._Option4_2.TabIndex = 4
        Me._Option4_2.TabStop = True
        Me._Option4_2.Text = "複数日付け"
        Me._Option4_2.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(336, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(146, 26)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "　帳票印刷　"
        '
        'frmListPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(811, 533)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me._Frame2_0)
        Me.Controls.Add(Me._Frame2_1)
        Me.Controls.Add(Me.Label2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmListPrint"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "frmListPrint"
        Me.Frame1.ResumeLayout(False)
        Me._Frame2_0.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me._Frame2_1.ResumeLayout(False)
        Me.Frame10.ResumeLayout(False)
        Me.Frame11.ResumeLayout(False)
        Me.Frame11.PerformLayout()
        CType(Me.Combo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Frame2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDate2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdDateSel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
