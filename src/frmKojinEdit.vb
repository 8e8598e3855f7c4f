' Declares the designer half of an MDI child form: text boxes, PowerPacks line shapes, labels, two
' panels, a combo box and two buttons, plus the private state fields the rest of the class uses.
' The constructor builds the controls first, then attaches the form to MDIForm1, fills the
' parent's client area, shows the parent and only then runs Form_Initialize_Renamed. Dispose
' releases the designer's component container before the base form.
Option Strict Off
Option Explicit On

Imports excite100.Calculate

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmKojinEdit
	Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _txt入1_0 As System.Windows.Forms.TextBox
    Public WithEvents _txt退2_0 As System.Windows.Forms.TextBox
    Public WithEvents _txt退1_0 As System.Windows.Forms.TextBox
    Public WithEvents _txt入2_0 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' LineShape comes from the Visual Basic PowerPacks library, so the project must reference it
    ''' for these fields to compile.
    ''' </summary>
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
    Public WithEvents _lbl日付_0 As System.Windows.Forms.Label
    Public WithEvents _lbl就業_0 As System.Windows.Forms.Label
    Public WithEvents _lbl遅早_0 As System.Windows.Forms.Label
    Public WithEvents _lbl早出_0 As System.Windows.Forms.Label
    Public WithEvents _lbl深夜_0 As System.Windows.Forms.Label
    Public WithEvents _lbl残業_0 As System.Windows.Forms.Label
    Public WithEvents _lbl休日_0 As System.Windows.Forms.Label
    Public WithEvents _lbl法定外_0 As System.Windows.Forms.Label
    Public WithEvents _lbl合計_0 As System.Windows.Forms.Label
    Public WithEvents _lbl曜日_0 As System.Windows.Forms.Label
    Public WithEvents picSheet As System.Windows.Forms.Panel
    Public WithEvents picWindow As System.Windows.Forms.Panel
    Public WithEvents cbo社員番号 As System.Windows.Forms.ComboBox
    Public WithEvents cmdAfter As System.Windows.Forms.Button
    Public WithEvents cmdReCalc As System.Windows.Forms.Button

    ''' <summary>
    ''' These per-instance fields are neither reset here nor initialized beyond their defaults
    ''' (False or 0), so any reset of this state must happen elsewhere in the class.
    ''' </summary>
    Dim ChangeFlag As Boolean
    Dim KojinPos As Short
    Private カード面 As Short
    Dim EditXPos As Short
    Dim EditYPos As Short
    Dim EditFlag As Short
    Dim EditError As Short
    ''' <summary>
    ''' A VB array bound is the upper index, so this holds 33 打刻_def elements, indices 0 through 32.
    ''' </summary>
    Dim 打刻_Edit(32) As 打刻_def
    Public FormIniFlag As Boolean
    Const LineMax1Page As Short = 16

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() の呼び出しの後で初期化を追加します。
        MdiParent = MDIForm1
        ' Fill docking applies relative to the MDI parent's client area, which is why MdiParent is
        ' assigned first.
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        MDIForm1.Show()
        ' Runs after InitializeComponent, so every control field above already exists when it
        ' executes.
        Form_Initialize_Renamed()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' components stays Nothing when the designer registered no container-owned components, and
        ' the check avoids a null call.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on both the managed and the finalizer path.
        MyBase.Dispose(Disposing)
    End Sub
End Class
