' Declares the controls, file-name and dialog-filter constants, and working fields of a form that
' sets up a file export. The constructor builds the controls and attaches the form to MDIForm1 as
' a child that fills the parent. It then shows that parent and runs Form_Initialize_Renamed, so
' that routine sees a fully built, parented form. The indexed checkbox and radio-button fields,
' the constants and the string fields are state shared with the form's other partial code.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmFileOut
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで必要です。"

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' MdiParent is set only after InitializeComponent has created the controls, and Dock Fill
        ' then stretches the form over the parent's client area.
        MdiParent = My.Forms.MDIForm1
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        ' Shows the MDI parent so the child appears inside a visible window; if the parent is
        ' already shown, this has no further effect.
        My.Forms.MDIForm1.Show()
        ' Runs last, after the controls exist and the MDI parent is assigned, so it can rely on
        ' both being in place.
        Form_Initialize_Renamed()
    End Sub

    'フォームは (デバッグ中も含めて) Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            ' components stays Nothing when the designer added no container-backed components, so
            ' this check avoids a null call; this managed cleanup runs only when Disposing is
            ' True.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base Dispose runs in every case, whether or not Disposing is True.
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Ten checkboxes share the _chk項目_ prefix, with suffixes 0 through 9 keeping each box's index
    ''' in its name.
    ''' </summary>
    Public WithEvents _chk項目_9 As System.Windows.Forms.CheckBox
    Public WithEvents _chk項目_8 As System.Windows.Forms.CheckBox
    Public WithEvents _chk項目_7 As System.Windows.Forms.CheckBox
    Public WithEvents _chk項目_6 As System.Windows.Forms.CheckBox
    Public WithEvents _chk項目_5 As System.Windows.Forms.CheckBox
    Public WithEvents _chk項目_4 As System.Windows.Forms.CheckBox
    Public WithEvents _chk項目_3 As System.Windows.Forms.CheckBox
    Public WithEvents _chk項目_2 As System.Windows.Forms.CheckBox
    Public WithEvents _chk項目_1 As System.Windows.Forms.CheckBox
    Public WithEvents _chk項目_0 As System.Windows.Forms.CheckBox
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents cmdFileOut As System.Windows.Forms.Button
    ''' <summary>
    ''' RadioButtons are exclusive only with siblings in the same parent container, so the GroupBox
    ''' or Panel each one sits in decides which buttons form a single choice group.
    ''' </summary>
    Public WithEvents _optファイル種別_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optファイル種別_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optファイル種別_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents _opt給与ソフト_2 As System.Windows.Forms.RadioButton
    Public WithEvents _opt給与ソフト_1 As System.Windows.Forms.RadioButton
    Public WithEvents _opt給与ソフト_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame7 As System.Windows.Forms.Panel
    Public WithEvents _opt集計_2 As System.Windows.Forms.RadioButton
    Public WithEvents _opt集計_1 As System.Windows.Forms.RadioButton
    Public WithEvents _opt集計_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Frame2_2 As System.Windows.Forms.GroupBox
    Public WithEvents _opt対象日_2 As System.Windows.Forms.RadioButton
    Public WithEvents _opt対象日_1 As System.Windows.Forms.RadioButton
    Public WithEvents _opt対象日_0 As System.Windows.Forms.RadioButton
    Public WithEvents _cmdDateSel1_1 As System.Windows.Forms.Button
    Public WithEvents _cbo範囲日付_1 As System.Windows.Forms.ComboBox
    Public WithEvents _cmdDateSel1_0 As System.Windows.Forms.Button
    Public WithEvents _cbo範囲日付_0 As System.Windows.Forms.ComboBox
    Public WithEvents lst任意日付 As System.Windows.Forms.CheckedListBox
    Public WithEvents _opt複数日付_1 As System.Windows.Forms.RadioButton
    Public WithEvents _opt複数日付_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Label2_1 As System.Windows.Forms.Label
    Public WithEvents Frame11 As System.Windows.Forms.Panel
    Public WithEvents cmdDateSel As System.Windows.Forms.Button
    Public WithEvents cbo日付 As System.Windows.Forms.ComboBox
    Public WithEvents Frame10 As System.Windows.Forms.Panel
    Public WithEvents _Frame2_1 As System.Windows.Forms.GroupBox
    Public WithEvents cbo社員番号 As System.Windows.Forms.ComboBox
    Public WithEvents Frame3 As System.Windows.Forms.Panel
    Public WithEvents _opt対象社員_0 As System.Windows.Forms.RadioButton
    Public WithEvents _opt対象社員_1 As System.Windows.Forms.RadioButton
    Public WithEvents _opt対象社員_2 As System.Windows.Forms.RadioButton
    Public WithEvents _cbo範囲社員_1 As System.Windows.Forms.ComboBox
    Public WithEvents _cbo範囲社員_0 As System.Windows.Forms.ComboBox
    Public WithEvents _opt複数社員_0 As System.Windows.Forms.RadioButton
    Public WithEvents _opt複数社員_1 As System.Windows.Forms.RadioButton
    Public WithEvents lst任意社員 As System.Windows.Forms.CheckedListBox
#End Region 'Windows フォーム デザイナで必要です。

#Region "宣言"

    ''' <summary>
    ''' Both fields are Short, so their values must stay within -32768 to 32767.
    ''' </summary>
    Private F_No As Short
    Private KUbun_Cnt As Short

    '   ＣＳＶファイル名、拡張子設定
    Const Ini_Fname_個人 As String = "個人"
    Const Ini_Fname_日報 As String = "日報"
    Const Ini_Fname_集計 As String = "集計"
    ''' <summary>
    ''' Filter strings are description|pattern pairs; this one has two entries, so FilterIndex 1
    ''' selects *.csv and 2 selects *.txt, while the single-entry filter below allows only *.txt.
    ''' </summary>
    Const Ini_Ext_標準 As String = "データファイル（csv形式）|*.csv|テキスト(txt形式)|*.txt"
    Const Ini_Ext_eXciteB As String = "テキスト(txt形式)|*.txt"
    Const Ini_Fname_Form_A As String = "(規定A)"
    Const Ini_Fname_Form_B As String = "(規定B)"

    ''' <summary>
    ''' Three of these four base names are the same string; only the one paired with the dat-format
    ''' filter differs.
    ''' </summary>
    Const Ini_Fname_給料王 As String = "kintai"
    Const Ini_Fname_PCA給与 As String = "kintai0"
    Const Ini_Fname_給与奉行 As String = "kintai"
    Const Ini_Fname_弥生給与 As String = "kintai"
    Const Ini_Ext_給料王 As String = "給料王データ形式（txt形式）|*.txt"
    Const Ini_Ext_PCA給与 As String = "PCA給与2000データ形式（dat形式）|*.dat"
    Const Ini_Ext_給与奉行 As String = "給与奉行21データ形式（txt形式）|*.txt"
    Const Ini_Ext_弥生給与 As String = "弥生給与データ形式（txt形式）|*.txt"

    ' グローバル変数
    Private 就業時 As String
    ''' <summary>
    ''' Each quantity is kept as a separate hour string and minute string, such as 就業時 with 就業分,
    ''' rather than as one numeric duration.
    ''' </summary>
    Private 就業分 As String
    Private 遅早時 As String
    Private 遅早分 As String
    Private 残業時 As String
    Private 残業分 As String
    Private 早出時 As String
    Private 早出分 As String
    Private 深夜残時 As String
    Private 深夜残分 As String
    Private 休日時 As String
    Private 休日分 As String
    Private 法定外時 As String
    Private 法定外分 As String
    Private 合計時 As String
    Private 合計分 As String

    ''' <summary>
    ''' Public, so code outside this form can read or set the flag.
    ''' </summary>
    Public FormIniFlag As Boolean

#End Region

End Class
