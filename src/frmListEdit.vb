' Declares the controls and private editing state of a form that runs as a child of MDIForm1,
' along with its constructor and disposal. Construction builds the controls, attaches the form to
' MDIForm1 filling its client area, shows the parent, and then runs the form's own initialization
' routine. Controls are declared WithEvents so handlers elsewhere in the partial class can attach
' to them with Handles. The private fields hold the date, scroll and edit positions and a working
' array of records that the class's methods share.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmListEdit
	Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _txt入2_0 As System.Windows.Forms.TextBox
    Public WithEvents _txt退1_0 As System.Windows.Forms.TextBox
    Public WithEvents _txt退2_0 As System.Windows.Forms.TextBox
    Public WithEvents _txt入1_0 As System.Windows.Forms.TextBox
    Public WithEvents _lbl氏名_0 As System.Windows.Forms.Label
    Public WithEvents _lbl合計_0 As System.Windows.Forms.Label
    Public WithEvents _lbl法定外_0 As System.Windows.Forms.Label
    Public WithEvents _lbl休日_0 As System.Windows.Forms.Label
    Public WithEvents _lbl残業_0 As System.Windows.Forms.Label
    Public WithEvents _lbl深夜_0 As System.Windows.Forms.Label
    Public WithEvents _lbl早出_0 As System.Windows.Forms.Label
    Public WithEvents _lbl遅早_0 As System.Windows.Forms.Label
    Public WithEvents _lbl就業_0 As System.Windows.Forms.Label
    Public WithEvents _lbl社員番号_0 As System.Windows.Forms.Label
    Public WithEvents _LineH_1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineH_0 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineV_0 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineV_1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineV_2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineV_3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineV_4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineV_5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineV_6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineV_7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineV_8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineV_9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineV_10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineV_11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineV_12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineV_13 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _LineV_14 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents picSheet As System.Windows.Forms.Panel
    Public WithEvents picWindow As System.Windows.Forms.Panel
    Public WithEvents cmdDateSel As System.Windows.Forms.Button
    Public WithEvents cboDate As System.Windows.Forms.ComboBox
    Public WithEvents cmdNext As System.Windows.Forms.Button
    Public WithEvents cmdBefore As System.Windows.Forms.Button
    Public WithEvents VScroll1 As System.Windows.Forms.VScrollBar
    Public WithEvents cmdReCalc As System.Windows.Forms.Button
    Public WithEvents _Label2_5 As System.Windows.Forms.Label

	Private ChangeFlag As Boolean '再計算押した時の処理！！
    Private 指定日付 As Date
	Private DatePos As Short
	''' <summary>
	''' These positions and flags are Short (16-bit), so any value above 32767 overflows.
	''' </summary>
	Private ScrollPos As Short
	Private EditXPos As Short
	Private EditYPos As Short
	Private EditFlag As Short
	Private EditError As Short
    ''' <summary>
    ''' VB sizes arrays by upper bound, so this holds 301 elements, indexed 0 to 300.
    ''' </summary>
    Private 打刻_Edit(300) As Calculate.打刻_def
    Private Const LineMax1Page As Short = 16
    ''' <summary>
    ''' Public so other forms can read or set it, and it stays False until something assigns it.
    ''' </summary>
    Public FormIniFlag As Boolean

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		'この呼び出しは(Windows フォーム デザイナーで) 必要です。
		InitializeComponent()
        ' MdiParent must be set before the form is shown, and Dock Fill then sizes it to the
        ' parent's client area.
        Me.MdiParent = MDIForm1
        Me.Dock = DockStyle.Fill
        ' Only the parent is shown here, and this form is not shown by the constructor.
        MDIForm1.Show()
        ' Runs after InitializeComponent so the controls it may touch already exist, and calling
        ' it earlier would find them still Nothing.
        Form_Initialize_Renamed()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The components container is Nothing when the designer created no components that need
        ' disposing. With Disposing False, managed objects are left alone.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on both paths and releases the window and its child controls.
        MyBase.Dispose(Disposing)
    End Sub

End Class
