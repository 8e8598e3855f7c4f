<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimeLogInf
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
		Me.MDIParent = MDIForm1
        Me.Dock = System.Windows.Forms.DockStyle.Fill
		MDIForm1.Show
		Form_Initialize_Renamed()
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
	Public WithEvents cmdDateSel As System.Windows.Forms.Button
	Public WithEvents VScroll1 As System.Windows.Forms.VScrollBar
	Public WithEvents _LineH2_0 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _lbl打刻12_0 As System.Windows.Forms.Label
	Public WithEvents _lbl打刻11_0 As System.Windows.Forms.Label
	Public WithEvents _lbl打刻10_0 As System.Windows.Forms.Label
	Public WithEvents _lbl打刻9_0 As System.Windows.Forms.Label
	Public WithEvents _lbl打刻8_0 As System.Windows.Forms.Label
	Public WithEvents _lbl打刻7_0 As System.Windows.Forms.Label
	Public WithEvents _lbl打刻6_0 As System.Windows.Forms.Label
	Public WithEvents _lbl打刻5_0 As System.Windows.Forms.Label
	Public WithEvents _lbl打刻4_0 As System.Windows.Forms.Label
	Public WithEvents _lbl打刻3_0 As System.Windows.Forms.Label
	Public WithEvents _lbl打刻2_0 As System.Windows.Forms.Label
	Public WithEvents _lbl打刻1_0 As System.Windows.Forms.Label
	Public WithEvents _LineV_14 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _LineV_13 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _LineV_12 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _LineV_11 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _LineV_10 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _LineV_9 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _LineV_8 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _LineV_7 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _LineV_6 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _LineV_5 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _LineV_4 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _LineV_3 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _LineV_2 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _LineV_1 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _LineV_0 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _LineH_0 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineH_1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _lbl社員番号_0 As System.Windows.Forms.Label
    Public WithEvents _lbl氏名_0 As System.Windows.Forms.Label
    Public WithEvents picSheet As System.Windows.Forms.Panel
    Public WithEvents picWindow As System.Windows.Forms.Panel
    Public WithEvents cmdBefore As System.Windows.Forms.Button
    Public WithEvents cmdNext As System.Windows.Forms.Button
    Public WithEvents cboDate As System.Windows.Forms.ComboBox
    Public WithEvents _Label2_2 As System.Windows.Forms.Label
    Public WithEvents _Line1_4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Label2_8 As System.Windows.Forms.Label
    Public WithEvents _Label2_7 As System.Windows.Forms.Label
    Public WithEvents _Label2_16 As System.Windows.Forms.Label
    Public WithEvents _Label2_15 As System.Windows.Forms.Label
    Public WithEvents _Label2_14 As System.Windows.Forms.Label
    Public WithEvents _Label2_11 As System.Windows.Forms.Label
    Public WithEvents _Label2_10 As System.Windows.Forms.Label
    Public WithEvents _Line1_1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Label2_6 As System.Windows.Forms.Label
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents _Label2_1 As System.Windows.Forms.Label
    Public WithEvents _Label2_3 As System.Windows.Forms.Label
    Public WithEvents _Label2_4 As System.Windows.Forms.Label
    Public WithEvents _Line1_0 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Line1_12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _Label2_5 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents Shape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Line1 As LineShapeArray
    Public WithEvents LineH As LineShapeArray
    Public WithEvents LineH2 As LineShapeArray
    Public WithEvents LineV As LineShapeArray
    Public WithEvents lbl氏名 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl社員番号 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl打刻1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl打刻10 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl打刻11 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl打刻12 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl打刻2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl打刻3 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl打刻4 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl打刻5 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl打刻6 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl打刻7 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl打刻8 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lbl打刻9 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me._LineH2_0 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineV_14 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineV_13 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineV_12 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineV_11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineV_10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineV_9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineV_8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineV_7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineV_6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineV_5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineV_4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineV_3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineV_2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineV_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineV_0 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineH_0 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._LineH_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me._Line1_4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._Line1_5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._Line1_6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._Line1_7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._Line1_8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._Line1_9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._Line1_10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._Line1_11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._Line1_1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._Line1_0 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._Line1_2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._Line1_3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me._Line1_12 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Shape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.cmdDateSel = New System.Windows.Forms.Button()
        Me.VScroll1 = New System.Windows.Forms.VScrollBar()
        Me.picWindow = New System.Windows.Forms.Panel()
        Me.picSheet = New System.Windows.Forms.Panel()
        Me._lbl打刻12_0 = New System.Windows.Forms.Label()
        Me._lbl打刻11_0 = New System.Windows.Forms.Label()
        Me._lbl打刻10_0 = New System.Windows.Forms.Label()
        Me._lbl打刻9_0 = New System.Windows.Forms.Label()
        Me._lbl打刻8_0 = New System.Windows.Forms.Label()
        Me._lbl打刻7_0 = New System.Windows.Forms.Label()
        Me._lbl打刻6_0 = New System.Windows.Forms.Label()
        Me._lbl打刻5_0 = New System.Windows.Forms.Label()
        Me._lbl打刻4_0 = New System.Windows.Forms.Label()
        Me._lbl打刻3_0 = New System.Windows.Forms.Label()
        Me._lbl打刻2_0 = New System.Windows.Forms.Label()
        Me._lbl打刻1_0 = New System.Windows.Forms.Label()
        Me._lbl社員番号_0 = New System.Windows.Forms.Label()
        Me._lbl氏名_0 = New System.Windows.Forms.Label()
        Me.cmdBefore = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cboDate = New System.Windows.Forms.ComboBox()
        Me._Label2_2 = New System.Windows.Forms.Label()
        Me._Label2_8 = New System.Windows.Forms.Label()
        Me._Label2_7 = New System.Windows.Forms.Label()
        Me._Label2_16 = New System.Windows.Forms.Label()
        Me._Label2_15 = New System.Windows.Forms.Label()
        Me._Label2_14 = New System.Windows.Forms.Label()
        Me._Label2_11 = New System.Windows.Forms.Label()
        Me._Label2_10 = New System.Windows.Forms.Label()
        Me._Label2_6 = New System.Windows.Forms.Label()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me._Label2_1 = New System.Windows.Forms.Label()
        Me._Label2_3 = New System.Windows.Forms.Label()
        Me._Label2_4 = New System.Windows.Forms.Label()
        Me._Label2_5 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Line1 = New LineShapeArray(Me.components)
        Me.LineH = New LineShapeArray(Me.components)
        Me.LineH2 = New LineShapeArray(Me.components)
        Me.LineV = New LineShapeArray(Me.components)
        Me.lbl氏名 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lbl社員番号 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lbl打刻1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lbl打刻10 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lbl打刻11 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lbl打刻12 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lbl打刻2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lbl打刻3 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lbl打刻4 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lbl打刻5 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lbl打刻6 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lbl打刻7 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lbl打刻8 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lbl打刻9 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.picWindow.SuspendLayout()
        Me.picSheet.SuspendLayout()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LineH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LineH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LineV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl社員番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl打刻1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl打刻10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl打刻11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl打刻12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl打刻2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl打刻3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl打刻4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl打刻5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl打刻6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl打刻7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl打刻8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl打刻9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me._LineH2_0, Me._LineV_14, Me._LineV_13, Me._LineV_12, Me._LineV_11, Me._LineV_10, Me._LineV_9, Me._LineV_8, Me._LineV_7, Me._LineV_6, Me._LineV_5, Me._LineV_4, Me._LineV_3, Me._LineV_2, Me._LineV_1, Me._LineV_0, Me._LineH_0, Me._LineH_1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(688, 600)
        Me.ShapeContainer2.TabIndex = 37
        Me.ShapeContainer2.TabStop = False
        '
        '_LineH2_0
        '
        Me._LineH2_0.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineH2_0.Enabled = False
        Me.LineH2.SetIndex(Me._LineH2_0, CType(0, Short))
        Me._LineH2_0.Name = "_LineH2_0"
        Me._LineH2_0.X1 = 0
        Me._LineH2_0.X2 = 684
        Me._LineH2_0.Y1 = 288
        Me._LineH2_0.Y2 = 288
        '
        '_LineV_14
        '
        Me._LineV_14.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineV_14.Enabled = False
        Me.LineV.SetIndex(Me._LineV_14, CType(14, Short))
        Me._LineV_14.Name = "_LineV_14"
        Me._LineV_14.X1 = 685
        Me._LineV_14.X2 = 685
        Me._LineV_14.Y1 = 0
        Me._LineV_14.Y2 = 576
        '
        '_LineV_13
        '
        Me._LineV_13.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineV_13.Enabled = False
        Me.LineV.SetIndex(Me._LineV_13, CType(13, Short))
        Me._LineV_13.Name = "_LineV_13"
        Me._LineV_13.X1 = 640
        Me._LineV_13.X2 = 640
        Me._LineV_13.Y1 = 0
        Me._LineV_13.Y2 = 576
        '
        '_LineV_12
        '
        Me._LineV_12.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineV_12.Enabled = False
        Me.LineV.SetIndex(Me._LineV_12, CType(12, Short))
        Me._LineV_12.Name = "_LineV_12"
        Me._LineV_12.X1 = 595
        Me._LineV_12.X2 = 595
        Me._LineV_12.Y1 = 0
        Me._LineV_12.Y2 = 576
        '
        '_LineV_11
        '
        Me._LineV_11.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineV_11.Enabled = False
        Me.LineV.SetIndex(Me._LineV_11, CType(11, Short))
        Me._LineV_11.Name = "_LineV_11"
        Me._LineV_11.X1 = 550
        Me._LineV_11.X2 = 550
        Me._LineV_11.Y1 = 0
        Me._LineV_11.Y2 = 576
        '
        '_LineV_10
        '
        Me._LineV_10.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineV_10.Enabled = False
        Me.LineV.SetIndex(Me._LineV_10, CType(10, Short))
        Me._LineV_10.Name = "_LineV_10"
        Me._LineV_10.X1 = 505
        Me._LineV_10.X2 = 505
        Me._LineV_10.Y1 = 0
        Me._LineV_10.Y2 = 576
        '
        '_LineV_9
        '
        Me._LineV_9.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineV_9.Enabled = False
        Me.LineV.SetIndex(Me._LineV_9, CType(9, Short))
        Me._LineV_9.Name = "_LineV_9"
        Me._LineV_9.X1 = 460
        Me._LineV_9.X2 = 460
        Me._LineV_9.Y1 = 0
        Me._LineV_9.Y2 = 576
        '
        '_LineV_8
        '
        Me._LineV_8.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineV_8.Enabled = False
        Me.LineV.SetIndex(Me._LineV_8, CType(8, Short))
        Me._LineV_8.Name = "_LineV_8"
        Me._LineV_8.X1 = 415
        Me._LineV_8.X2 = 415
        Me._LineV_8.Y1 = 0
        Me._LineV_8.Y2 = 576
        '
        '_LineV_7
        '
        Me._LineV_7.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineV_7.Enabled = False
        Me.LineV.SetIndex(Me._LineV_7, CType(7, Short))
        Me._LineV_7.Name = "_LineV_7"
        Me._LineV_7.X1 = 370
        Me._LineV_7.X2 = 370
        Me._LineV_7.Y1 = 0
        Me._LineV_7.Y2 = 576
        '
        '_LineV_6
        '
        Me._LineV_6.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineV_6.Enabled = False
        Me.LineV.SetIndex(Me._LineV_6, CType(6, Short))
        Me._LineV_6.Name = "_LineV_6"
        Me._LineV_6.X1 = 325
        Me._LineV_6.X2 = 325
        Me._LineV_6.Y1 = 0
        Me._LineV_6.Y2 = 576
        '
        '_LineV_5
        '
        Me._LineV_5.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineV_5.Enabled = False
        Me.LineV.SetIndex(Me._LineV_5, CType(5, Short))
        Me._LineV_5.Name = "_LineV_5"
        Me._LineV_5.X1 = 280
        Me._LineV_5.X2 = 280
        Me._LineV_5.Y1 = 0
        Me._LineV_5.Y2 = 576
        '
        '_LineV_4
        '
        Me._LineV_4.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineV_4.Enabled = False
        Me.LineV.SetIndex(Me._LineV_4, CType(4, Short))
        Me._LineV_4.Name = "_LineV_4"
        Me._LineV_4.X1 = 235
        Me._LineV_4.X2 = 235
        Me._LineV_4.Y1 = 0
        Me._LineV_4.Y2 = 576
        '
        '_LineV_3
        '
        Me._LineV_3.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineV_3.Enabled = False
        Me.LineV.SetIndex(Me._LineV_3, CType(3, Short))
        Me._LineV_3.Name = "_LineV_3"
        Me._LineV_3.X1 = 190
        Me._LineV_3.X2 = 190
        Me._LineV_3.Y1 = 0
        Me._LineV_3.Y2 = 576
        '
        '_LineV_2
        '
        Me._LineV_2.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineV_2.Enabled = False
        Me.LineV.SetIndex(Me._LineV_2, CType(2, Short))
        Me._LineV_2.Name = "_LineV_2"
        Me._LineV_2.X1 = 145
        Me._LineV_2.X2 = 145
        Me._LineV_2.Y1 = 0
        Me._LineV_2.Y2 = 576
        '
        '_LineV_1
        '
        Me._LineV_1.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineV_1.Enabled = False
        Me.LineV.SetIndex(Me._LineV_1, CType(1, Short))
        Me._LineV_1.Name = "_LineV_1"
        Me._LineV_1.X1 = 54
        Me._LineV_1.X2 = 54
        Me._LineV_1.Y1 = 0
        Me._LineV_1.Y2 = 576
        '
        '_LineV_0
        '
        Me._LineV_0.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineV_0.Enabled = False
        Me.LineV.SetIndex(Me._LineV_0, CType(0, Short))
        Me._LineV_0.Name = "_LineV_0"
        Me._LineV_0.X1 = 0
        Me._LineV_0.X2 = 0
        Me._LineV_0.Y1 = 0
        Me._LineV_0.Y2 = 576
        '
        '_LineH_0
        '
        Me._LineH_0.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineH_0.Enabled = False
        Me.LineH.SetIndex(Me._LineH_0, CType(0, Short))
        Me._LineH_0.Name = "_LineH_0"
        Me._LineH_0.X1 = 0
        Me._LineH_0.X2 = 684
        Me._LineH_0.Y1 = 0
        Me._LineH_0.Y2 = 0
        '
        '_LineH_1
        '
        Me._LineH_1.BorderColor = System.Drawing.SystemColors.WindowText
        Me._LineH_1.Enabled = False
        Me.LineH.SetIndex(Me._LineH_1, CType(1, Short))
        Me._LineH_1.Name = "_LineH_1"
        Me._LineH_1.X1 = 0
        Me._LineH_1.X2 = 684
        Me._LineH_1.Y1 = 18
        Me._LineH_1.Y2 = 18
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me._Line1_4, Me._Line1_5, Me._Line1_6, Me._Line1_7, Me._Line1_8, Me._Line1_9, Me._Line1_10, Me._Line1_11, Me._Line1_1, Me._Line1_0, Me._Line1_2, Me._Line1_3, Me._Line1_12, Me.Shape3})
        Me.ShapeContainer1.Size = New System.Drawing.Size(811, 533)
        Me.ShapeContainer1.TabIndex = 25
        Me.ShapeContainer1.TabStop = False
        '
        '_Line1_4
        '
        Me._Line1_4.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.SetIndex(Me._Line1_4, CType(4, Short))
        Me._Line1_4.Name = "_Line1_4"
        Me._Line1_4.X1 = 389
        Me._Line1_4.X2 = 389
        Me._Line1_4.Y1 = 88
        Me._Line1_4.Y2 = 104
        '
        '_Line1_5
        '
        Me._Line1_5.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.SetIndex(Me._Line1_5, CType(5, Short))
        Me._Line1_5.Name = "_Line1_5"
        Me._Line1_5.X1 = 434
        Me._Line1_5.X2 = 434
        Me._Line1_5.Y1 = 88
        Me._Line1_5.Y2 = 104
        '
        '_Line1_6
        '
        Me._Line1_6.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.SetIndex(Me._Line1_6, CType(6, Short))
        Me._Line1_6.Name = "_Line1_6"
        Me._Line1_6.X1 = 479
        Me._Line1_6.X2 = 479
        Me._Line1_6.Y1 = 88
        Me._Line1_6.Y2 = 104
        '
        '_Line1_7
        '
        Me._Line1_7.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.SetIndex(Me._Line1_7, CType(7, Short))
        Me._Line1_7.Name = "_Line1_7"
        Me._Line1_7.X1 = 524
        Me._Line1_7.X2 = 524
        Me._Line1_7.Y1 = 88
        Me._Line1_7.Y2 = 104
        '
        '_Line1_8
        '
        Me._Line1_8.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.SetIndex(Me._Line1_8, CType(8, Short))
        Me._Line1_8.Name = "_Line1_8"
        Me._Line1_8.X1 = 569
        Me._Line1_8.X2 = 569
        Me._Line1_8.Y1 = 88
        Me._Line1_8.Y2 = 104
        '
        '_Line1_9
        '
        Me._Line1_9.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.SetIndex(Me._Line1_9, CType(9, Short))
        Me._Line1_9.Name = "_Line1_9"
        Me._Line1_9.X1 = 614
        Me._Line1_9.X2 = 614
        Me._Line1_9.Y1 = 88
        Me._Line1_9.Y2 = 104
        '
        '_Line1_10
        '
        Me._Line1_10.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.SetIndex(Me._Line1_10, CType(10, Short))
        Me._Line1_10.Name = "_Line1_10"
        Me._Line1_10.X1 = 659
        Me._Line1_10.X2 = 659
        Me._Line1_10.Y1 = 88
        Me._Line1_10.Y2 = 104
        '
        '_Line1_11
        '
        Me._Line1_11.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.SetIndex(Me._Line1_11, CType(11, Short))
        Me._Line1_11.Name = "_Line1_11"
        Me._Line1_11.X1 = 704
        Me._Line1_11.X2 = 704
        Me._Line1_11.Y1 = 88
        Me._Line1_11.Y2 = 104
        '
        '_Line1_1
        '
        Me._Line1_1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.SetIndex(Me._Line1_1, CType(1, Short))
        Me._Line1_1.Name = "_Line1_1"
        Me._Line1_1.X1 = 254
        Me._Line1_1.X2 = 254
        Me._Line1_1.Y1 = 88
        Me._Line1_1.Y2 = 104
        '
        '_Line1_0
        '
        Me._Line1_0.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.SetIndex(Me._Line1_0, CType(0, Short))
        Me._Line1_0.Name = "_Line1_0"
        Me._Line1_0.X1 = 209
        Me._Line1_0.X2 = 209
        Me._Line1_0.Y1 = 88
        Me._Line1_0.Y2 = 104
        '
        '_Line1_2
        '
        Me._Line1_2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.SetIndex(Me._Line1_2, CType(2, Short))
        Me._Line1_2.Name = "_Line1_2"
        Me._Line1_2.X1 = 299
        Me._Line1_2.X2 = 299
        Me._Line1_2.Y1 = 88
        Me._Line1_2.Y2 = 104
        '
        '_Line1_3
        '
        Me._Line1_3.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.SetIndex(Me._Line1_3, CType(3, Short))
        Me._Line1_3.Name = "_Line1_3"
        Me._Line1_3.X1 = 344
        Me._Line1_3.X2 = 344
        Me._Line1_3.Y1 = 88
        Me._Line1_3.Y2 = 104
        '
        '_Line1_12
        '
        Me._Line1_12.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.SetIndex(Me._Line1_12, CType(12, Short))
        Me._Line1_12.Name = "_Line1_12"
        Me._Line1_12.X1 = 118
        Me._Line1_12.X2 = 118
        Me._Line1_12.Y1 = 88
        Me._Line1_12.Y2 = 104
        '
        'Shape3
        '
        Me.Shape3.BackColor = System.Drawing.SystemColors.Window
        Me.Shape3.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape3.Enabled = False
        Me.Shape3.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Shape3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape3.Location = New System.Drawing.Point(64, 88)
        Me.Shape3.Name = "Shape3"
        Me.Shape3.Size = New System.Drawing.Size(685, 17)
        '
        'cmdDateSel
        '
        Me.cmdDateSel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDateSel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDateSel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdDateSel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDateSel.Location = New System.Drawing.Point(260, 53)
        Me.cmdDateSel.Name = "cmdDateSel"
        Me.cmdDateSel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDateSel.Size = New System.Drawing.Size(21, 18)
        Me.cmdDateSel.TabIndex = 24
        Me.cmdDateSel.TabStop = False
        Me.cmdDateSel.Text = "▼"
        Me.cmdDateSel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDateSel.UseVisualStyleBackColor = False
        '
        'VScroll1
        '
        Me.VScroll1.Cursor = System.Windows.Forms.Cursors.Default
        Me.VScroll1.LargeChange = 16
        Me.VScroll1.Location = New System.Drawing.Point(750, 104)
        Me.VScroll1.Maximum = 31
        Me.VScroll1.Name = "VScroll1"
        Me.VScroll1.Size = New System.Drawing.Size(16, 288)
        Me.VScroll1.TabIndex = 5
        '
        'picWindow
        '
        Me.picWindow.BackColor = System.Drawing.SystemColors.Window
        Me.picWindow.Controls.Add(Me.picSheet)
        Me.picWindow.Cursor = System.Windows.Forms.Cursors.Default
        Me.picWindow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picWindow.Location = New System.Drawing.Point(64, 104)
        Me.picWindow.Name = "picWindow"
        Me.picWindow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picWindow.Size = New System.Drawing.Size(688, 289)
        Me.picWindow.TabIndex = 20
        '
        'picSheet
        '
        Me.picSheet.BackColor = System.Drawing.SystemColors.Window
        Me.picSheet.Controls.Add(Me._lbl打刻12_0)
        Me.picSheet.Controls.Add(Me._lbl打刻11_0)
        Me.picSheet.Controls.Add(Me._lbl打刻10_0)
        Me.picSheet.Controls.Add(Me._lbl打刻9_0)
        Me.picSheet.Controls.Add(Me._lbl打刻8_0)
        Me.picSheet.Controls.Add(Me._lbl打刻7_0)
        Me.picSheet.Controls.Add(Me._lbl打刻6_0)
        Me.picSheet.Controls.Add(Me._lbl打刻5_0)
        Me.picSheet.Controls.Add(Me._lbl打刻4_0)
        Me.picSheet.Controls.Add(Me._lbl打刻3_0)
        Me.picSheet.Controls.Add(Me._lbl打刻2_0)
        Me.picSheet.Controls.Add(Me._lbl打刻1_0)
        Me.picSheet.Controls.Add(Me._lbl社員番号_0)
        Me.picSheet.Controls.Add(Me._lbl氏名_0)
        Me.picSheet.Controls.Add(Me.ShapeContainer2)
        Me.picSheet.Cursor = System.Windows.Forms.Cursors.Default
        Me.picSheet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picSheet.Location = New System.Drawing.Point(0, 0)
        Me.picSheet.Name = "picSheet"
        Me.picSheet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picSheet.Size = New System.Drawing.Size(688, 600)
        Me.picSheet.TabIndex = 21
        '
        '_lbl打刻12_0
        '
        Me._lbl打刻12_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl打刻12_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl打刻12_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lbl打刻12_0.ForeColor = System.Drawing.Color.Black
        Me.lbl打刻12.SetIndex(Me._lbl打刻12_0, CType(0, Short))
        Me._lbl打刻12_0.Location = New System.Drawing.Point(642, 3)
        Me._lbl打刻12_0.Name = "_lbl打刻12_0"
        Me._lbl打刻12_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl打刻12_0.Size = New System.Drawing.Size(43, 13)
        Me._lbl打刻12_0.TabIndex = 36
        Me._lbl打刻12_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl打刻11_0
        '
        Me._lbl打刻11_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl打刻11_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl打刻11_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lbl打刻11_0.ForeColor = System.Drawing.Color.Black
        Me.lbl打刻11.SetIndex(Me._lbl打刻11_0, CType(0, Short))
        Me._lbl打刻11_0.Location = New System.Drawing.Point(597, 3)
        Me._lbl打刻11_0.Name = "_lbl打刻11_0"
        Me._lbl打刻11_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl打刻11_0.Size = New System.Drawing.Size(43, 13)
        Me._lbl打刻11_0.TabIndex = 35
        Me._lbl打刻11_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl打刻10_0
        '
        Me._lbl打刻10_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl打刻10_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl打刻10_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lbl打刻10_0.ForeColor = System.Drawing.Color.Black
        Me.lbl打刻10.SetIndex(Me._lbl打刻10_0, CType(0, Short))
        Me._lbl打刻10_0.Location = New System.Drawing.Point(552, 3)
        Me._lbl打刻10_0.Name = "_lbl打刻10_0"
        Me._lbl打刻10_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl打刻10_0.Size = New System.Drawing.Size(43, 13)
        Me._lbl打刻10_0.TabIndex = 34
        Me._lbl打刻10_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl打刻9_0
        '
        Me._lbl打刻9_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl打刻9_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl打刻9_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lbl打刻9_0.ForeColor = System.Drawing.Color.Black
        Me.lbl打刻9.SetIndex(Me._lbl打刻9_0, CType(0, Short))
        Me._lbl打刻9_0.Location = New System.Drawing.Point(507, 3)
        Me._lbl打刻9_0.Name = "_lbl打刻9_0"
        Me._lbl打刻9_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl打刻9_0.Size = New System.Drawing.Size(43, 13)
        Me._lbl打刻9_0.TabIndex = 33
        Me._lbl打刻9_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl打刻8_0
        '
        Me._lbl打刻8_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl打刻8_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl打刻8_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lbl打刻8_0.ForeColor = System.Drawing.Color.Black
        Me.lbl打刻8.SetIndex(Me._lbl打刻8_0, CType(0, Short))
        Me._lbl打刻8_0.Location = New System.Drawing.Point(462, 3)
        Me._lbl打刻8_0.Name = "_lbl打刻8_0"
        Me._lbl打刻8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl打刻8_0.Size = New System.Drawing.Size(43, 13)
        Me._lbl打刻8_0.TabIndex = 32
        Me._lbl打刻8_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl打刻7_0
        '
        Me._lbl打刻7_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl打刻7_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl打刻7_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lbl打刻7_0.ForeColor = System.Drawing.Color.Black
        Me.lbl打刻7.SetIndex(Me._lbl打刻7_0, CType(0, Short))
        Me._lbl打刻7_0.Location = New System.Drawing.Point(417, 3)
        Me._lbl打刻7_0.Name = "_lbl打刻7_0"
        Me._lbl打刻7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl打刻7_0.Size = New System.Drawing.Size(43, 13)
        Me._lbl打刻7_0.TabIndex = 31
        Me._lbl打刻7_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl打刻6_0
        '
        Me._lbl打刻6_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl打刻6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl打刻6_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lbl打刻6_0.ForeColor = System.Drawing.Color.Black
        Me.lbl打刻6.SetIndex(Me._lbl打刻6_0, CType(0, Short))
        Me._lbl打刻6_0.Location = New System.Drawing.Point(372, 3)
        Me._lbl打刻6_0.Name = "_lbl打刻6_0"
        Me._lbl打刻6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl打刻6_0.Size = New System.Drawing.Size(43, 13)
        Me._lbl打刻6_0.TabIndex = 30
        Me._lbl打刻6_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl打刻5_0
        '
        Me._lbl打刻5_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl打刻5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl打刻5_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lbl打刻5_0.ForeColor = System.Drawing.Color.Black
        Me.lbl打刻5.SetIndex(Me._lbl打刻5_0, CType(0, Short))
        Me._lbl打刻5_0.Location = New System.Drawing.Point(327, 3)
        Me._lbl打刻5_0.Name = "_lbl打刻5_0"
        Me._lbl打刻5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl打刻5_0.Size = New System.Drawing.Size(43, 13)
        Me._lbl打刻5_0.TabIndex = 29
        Me._lbl打刻5_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl打刻4_0
        '
        Me._lbl打刻4_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl打刻4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl打刻4_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lbl打刻4_0.ForeColor = System.Drawing.Color.Black
        Me.lbl打刻4.SetIndex(Me._lbl打刻4_0, CType(0, Short))
        Me._lbl打刻4_0.Location = New System.Drawing.Point(282, 3)
        Me._lbl打刻4_0.Name = "_lbl打刻4_0"
        Me._lbl打刻4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl打刻4_0.Size = New System.Drawing.Size(43, 13)
        Me._lbl打刻4_0.TabIndex = 28
        Me._lbl打刻4_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl打刻3_0
        '
        Me._lbl打刻3_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl打刻3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl打刻3_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lbl打刻3_0.ForeColor = System.Drawing.Color.Black
        Me.lbl打刻3.SetIndex(Me._lbl打刻3_0, CType(0, Short))
        Me._lbl打刻3_0.Location = New System.Drawing.Point(237, 3)
        Me._lbl打刻3_0.Name = "_lbl打刻3_0"
        Me._lbl打刻3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl打刻3_0.Size = New System.Drawing.Size(43, 13)
        Me._lbl打刻3_0.TabIndex = 27
        Me._lbl打刻3_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl打刻2_0
        '
        Me._lbl打刻2_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl打刻2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl打刻2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lbl打刻2_0.ForeColor = System.Drawing.Color.Black
        Me.lbl打刻2.SetIndex(Me._lbl打刻2_0, CType(0, Short))
        Me._lbl打刻2_0.Location = New System.Drawing.Point(192, 3)
        Me._lbl打刻2_0.Name = "_lbl打刻2_0"
        Me._lbl打刻2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl打刻2_0.Size = New System.Drawing.Size(43, 13)
        Me._lbl打刻2_0.TabIndex = 26
        Me._lbl打刻2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl打刻1_0
        '
        Me._lbl打刻1_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl打刻1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl打刻1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lbl打刻1_0.ForeColor = System.Drawing.Color.Black
        Me.lbl打刻1.SetIndex(Me._lbl打刻1_0, CType(0, Short))
        Me._lbl打刻1_0.Location = New System.Drawing.Point(147, 3)
        Me._lbl打刻1_0.Name = "_lbl打刻1_0"
        Me._lbl打刻1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl打刻1_0.Size = New System.Drawing.Size(43, 13)
        Me._lbl打刻1_0.TabIndex = 25
        Me._lbl打刻1_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl社員番号_0
        '
        Me._lbl社員番号_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl社員番号_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl社員番号_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lbl社員番号_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbl社員番号.SetIndex(Me._lbl社員番号_0, CType(0, Short))
        Me._lbl社員番号_0.Location = New System.Drawing.Point(1, 3)
        Me._lbl社員番号_0.Name = "_lbl社員番号_0"
        Me._lbl社員番号_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl社員番号_0.Size = New System.Drawing.Size(53, 13)
        Me._lbl社員番号_0.TabIndex = 23
        '
        '_lbl氏名_0
        '
        Me._lbl氏名_0.AutoEllipsis = True
        Me._lbl氏名_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl氏名_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl氏名_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lbl氏名_0.ForeColor = System.Drawing.Color.Black
        Me.lbl氏名.SetIndex(Me._lbl氏名_0, CType(0, Short))
        Me._lbl氏名_0.Location = New System.Drawing.Point(55, 3)
        Me._lbl氏名_0.Name = "_lbl氏名_0"
        Me._lbl氏名_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl氏名_0.Size = New System.Drawing.Size(90, 15)
        Me._lbl氏名_0.TabIndex = 22
        '
        'cmdBefore
        '
        Me.cmdBefore.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBefore.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBefore.Enabled = False
        Me.cmdBefore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBefore.Location = New System.Drawing.Point(152, 52)
        Me.cmdBefore.Name = "cmdBefore"
        Me.cmdBefore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBefore.Size = New System.Drawing.Size(32, 19)
        Me.cmdBefore.TabIndex = 3
        Me.cmdBefore.TabStop = False
        Me.cmdBefore.Text = "＜"
        Me.cmdBefore.UseVisualStyleBackColor = False
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Location = New System.Drawing.Point(296, 52)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(32, 19)
        Me.cmdNext.TabIndex = 2
        Me.cmdNext.TabStop = False
        Me.cmdNext.Text = "＞"
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'cboDate
        '
        Me.cboDate.BackColor = System.Drawing.SystemColors.Window
        Me.cboDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboDate.Location = New System.Drawing.Point(198, 51)
        Me.cboDate.Name = "cboDate"
        Me.cboDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDate.Size = New System.Drawing.Size(84, 21)
        Me.cboDate.TabIndex = 0
        '
        '_Label2_2
        '
        Me._Label2_2.AutoSize = True
        Me._Label2_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_2, CType(2, Short))
        Me._Label2_2.Location = New System.Drawing.Point(255, 91)
        Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2.Size = New System.Drawing.Size(35, 12)
        Me._Label2_2.TabIndex = 19
        Me._Label2_2.Text = "打刻2"
        Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_8
        '
        Me._Label2_8.AutoSize = True
        Me._Label2_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_8, CType(8, Short))
        Me._Label2_8.Location = New System.Drawing.Point(705, 91)
        Me._Label2_8.Name = "_Label2_8"
        Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_8.Size = New System.Drawing.Size(41, 12)
        Me._Label2_8.TabIndex = 18
        Me._Label2_8.Text = "打刻12"
        Me._Label2_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_7
        '
        Me._Label2_7.AutoSize = True
        Me._Label2_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_7, CType(7, Short))
        Me._Label2_7.Location = New System.Drawing.Point(390, 91)
        Me._Label2_7.Name = "_Label2_7"
        Me._Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_7.Size = New System.Drawing.Size(35, 12)
        Me._Label2_7.TabIndex = 17
        Me._Label2_7.Text = "打刻5"
        Me._Label2_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_16
        '
        Me._Label2_16.AutoSize = True
        Me._Label2_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Label2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_16, CType(16, Short))
        Me._Label2_16.Location = New System.Drawing.Point(480, 91)
        Me._Label2_16.Name = "_Label2_16"
        Me._Label2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_16.Size = New System.Drawing.Size(35, 12)
        Me._Label2_16.TabIndex = 16
        Me._Label2_16.Text = "打刻7"
        Me._Label2_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_15
        '
        Me._Label2_15.AutoSize = True
        Me._Label2_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Label2_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_15, CType(15, Short))
        Me._Label2_15.Location = New System.Drawing.Point(525, 91)
        Me._Label2_15.Name = "_Label2_15"
        Me._Label2_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_15.Size = New System.Drawing.Size(35, 12)
        Me._Label2_15.TabIndex = 15
        Me._Label2_15.Text = "打刻8"
        Me._Label2_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_14
        '
        Me._Label2_14.AutoSize = True
        Me._Label2_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Label2_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_14, CType(14, Short))
        Me._Label2_14.Location = New System.Drawing.Point(570, 91)
        Me._Label2_14.Name = "_Label2_14"
        Me._Label2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_14.Size = New System.Drawing.Size(35, 12)
        Me._Label2_14.TabIndex = 14
        Me._Label2_14.Text = "打刻9"
        Me._Label2_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_11
        '
        Me._Label2_11.AutoSize = True
        Me._Label2_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Label2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_11, CType(11, Short))
        Me._Label2_11.Location = New System.Drawing.Point(615, 91)
        Me._Label2_11.Name = "_Label2_11"
        Me._Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_11.Size = New System.Drawing.Size(41, 12)
        Me._Label2_11.TabIndex = 13
        Me._Label2_11.Text = "打刻10"
        Me._Label2_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_10
        '
        Me._Label2_10.AutoSize = True
        Me._Label2_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Label2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_10, CType(10, Short))
        Me._Label2_10.Location = New System.Drawing.Point(660, 91)
        Me._Label2_10.Name = "_Label2_10"
        Me._Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_10.Size = New System.Drawing.Size(41, 12)
        Me._Label2_10.TabIndex = 12
        Me._Label2_10.Text = "打刻11"
        Me._Label2_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_6
        '
        Me._Label2_6.AutoSize = True
        Me._Label2_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Label2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_6, CType(6, Short))
        Me._Label2_6.Location = New System.Drawing.Point(435, 91)
        Me._Label2_6.Name = "_Label2_6"
        Me._Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6.Size = New System.Drawing.Size(35, 12)
        Me._Label2_6.TabIndex = 11
        Me._Label2_6.Text = "打刻6"
        Me._Label2_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_0
        '
        Me._Label2_0.AutoSize = True
        Me._Label2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
        Me._Label2_0.Location = New System.Drawing.Point(65, 91)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(53, 12)
        Me._Label2_0.TabIndex = 10
        Me._Label2_0.Text = "社員番号"
        Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_1
        '
        Me._Label2_1.AutoSize = True
        Me._Label2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
        Me._Label2_1.Location = New System.Drawing.Point(210, 91)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(35, 12)
        Me._Label2_1.TabIndex = 9
        Me._Label2_1.Text = "打刻1"
        Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_3
        '
        Me._Label2_3.AutoSize = True
        Me._Label2_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_3, CType(3, Short))
        Me._Label2_3.Location = New System.Drawing.Point(300, 91)
        Me._Label2_3.Name = "_Label2_3"
        Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3.Size = New System.Drawing.Size(35, 12)
        Me._Label2_3.TabIndex = 8
        Me._Label2_3.Text = "打刻3"
        Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_4
        '
        Me._Label2_4.AutoSize = True
        Me._Label2_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_4, CType(4, Short))
        Me._Label2_4.Location = New System.Drawing.Point(345, 91)
        Me._Label2_4.Name = "_Label2_4"
        Me._Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4.Size = New System.Drawing.Size(35, 12)
        Me._Label2_4.TabIndex = 7
        Me._Label2_4.Text = "打刻4"
        Me._Label2_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_5
        '
        Me._Label2_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_5, CType(5, Short))
        Me._Label2_5.Location = New System.Drawing.Point(120, 91)
        Me._Label2_5.Name = "_Label2_5"
        Me._Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_5.Size = New System.Drawing.Size(88, 12)
        Me._Label2_5.TabIndex = 6
        Me._Label2_5.Text = "氏　名"
        Me._Label2_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_1
        '
        Me._Label1_1.AutoSize = True
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
        Me._Label1_1.Location = New System.Drawing.Point(206, 37)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(29, 12)
        Me._Label1_1.TabIndex = 4
        Me._Label1_1.Text = "日付"
        '
        '_Label1_0
        '
        Me._Label1_0.AutoSize = True
        Me._Label1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_0.ForeColor = System.Drawing.Color.White
        Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
        Me._Label1_0.Location = New System.Drawing.Point(16, 16)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(128, 26)
        Me._Label1_0.TabIndex = 1
        Me._Label1_0.Text = " 打刻情報 "
        '
        'frmTimeLogInf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(811, 533)
        Me.Controls.Add(Me.cmdDateSel)
        Me.Controls.Add(Me.VScroll1)
        Me.Controls.Add(Me.picWindow)
        Me.Controls.Add(Me.cmdBefore)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cboDate)
        Me.Controls.Add(Me._Label2_2)
        Me.Controls.Add(Me._Label2_8)
        Me.Controls.Add(Me._Label2_7)
        Me.Controls.Add(Me._Label2_16)
        Me.Controls.Add(Me._Label2_15)
        Me.Controls.Add(Me._Label2_14)
        Me.Controls.Add(Me._Label2_11)
        Me.Controls.Add(Me._Label2_10)
        Me.Controls.Add(Me._Label2_6)
        Me.Controls.Add(Me._Label2_0)
        Me.Controls.Add(Me._Label2_1)
        Me.Controls.Add(Me._Label2_3)
        Me.Controls.Add(Me._Label2_4)
        Me.Controls.Add(Me._Label2_5)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmTimeLogInf"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "frmTimeLogInf"
        Me.picWindow.ResumeLayout(False)
        Me.picSheet.ResumeLayout(False)
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LineH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LineH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LineV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl社員番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl打刻1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl打刻10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl打刻11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl打刻12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl打刻2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl打刻3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl打刻4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl打刻5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl打刻6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl打刻7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl打刻8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl打刻9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
