<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmCalendar
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdBefore As System.Windows.Forms.Button
	Public WithEvents cmdNext As System.Windows.Forms.Button
	Public WithEvents _cmdYoubi2_6 As System.Windows.Forms.Button
	Public WithEvents _cmdYoubi2_5 As System.Windows.Forms.Button
	Public WithEvents _cmdYoubi2_4 As System.Windows.Forms.Button
	Public WithEvents _cmdYoubi2_3 As System.Windows.Forms.Button
	Public WithEvents _cmdYoubi2_2 As System.Windows.Forms.Button
	Public WithEvents _cmdYoubi2_1 As System.Windows.Forms.Button
	Public WithEvents _cmdYoubi2_0 As System.Windows.Forms.Button
	Public WithEvents cboMonth As System.Windows.Forms.ComboBox
	Public WithEvents cboYear As System.Windows.Forms.ComboBox
	Public WithEvents cmdSet As System.Windows.Forms.Button
	Public WithEvents _cmdYoubi1_0 As System.Windows.Forms.Button
	Public WithEvents _cmdYoubi1_6 As System.Windows.Forms.Button
	Public WithEvents _cmdYoubi1_5 As System.Windows.Forms.Button
	Public WithEvents _cmdYoubi1_4 As System.Windows.Forms.Button
	Public WithEvents _cmdYoubi1_3 As System.Windows.Forms.Button
	Public WithEvents _cmdYoubi1_2 As System.Windows.Forms.Button
	Public WithEvents _cmdYoubi1_1 As System.Windows.Forms.Button
	Public WithEvents _optKyuuka_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optKyuuka_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optKyuuka_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optKyuuka_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents _lblDay2_41 As System.Windows.Forms.Label
	Public WithEvents _lblDay2_40 As System.Windows.Forms.Label
	Public WithEvents _lblDay2_39 As System.Windows.Forms.Label
	Public WithEvents _lblDay2_38 As System.Windows.Forms.Label
	Public WithEvents _lblDay2_37 As System.Windows.Forms.Label

    Private MultiFlg As Boolean

    '表示日付格納変数
    Private 選択年月 As Date
    Private カレンダ年月 As Date
    Private ChangeFlag As Boolean
#End Region
End Class
