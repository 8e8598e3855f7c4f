<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLanCom
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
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
	Public WithEvents tmrTxCtrl As System.Windows.Forms.Timer
    Public WithEvents tmrRxOut As System.Windows.Forms.Timer
    Public WithEvents tmrConnChk As System.Windows.Forms.Timer
    Public WithEvents tcpClient As AxMSWinsockLib.AxWinsock
    Public WithEvents _Label2_8 As System.Windows.Forms.Label
    Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLanCom))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrTxCtrl = New System.Windows.Forms.Timer(Me.components)
        Me.tmrRxOut = New System.Windows.Forms.Timer(Me.components)
        Me.tmrConnChk = New System.Windows.Forms.Timer(Me.components)
        Me.tcpClient = New AxMSWinsockLib.AxWinsock()
        Me._Label2_8 = New System.Windows.Forms.Label()
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        CType(Me.tcpClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Text = "Form1"
        Me.ClientSize = New System.Drawing.Size(412, 282)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmLanCom"
        Me.tmrTxCtrl.Enabled = False
        Me.tmrTxCtrl.Interval = 100
        Me.tmrRxOut.Enabled = False
        Me.tmrRxOut.Interval = 1000
        Me.tmrConnChk.Enabled = False
        Me.tmrConnChk.Interval = 1000
        Me.tcpClient.OcxState = CType(resources.GetObject("tcpClient.OcxState"), System.Windows.Forms.AxHost.State)
        Me.tcpClient.Location = New System.Drawing.Point(30, 228)
        Me.tcpClient.Name = "tcpClient"
        Me._Label2_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label2_8.Text = " 送受信中"
        Me._Label2_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label2_8.ForeColor = System.Drawing.Color.White
        Me._Label2_8.Size = New System.Drawing.Size(123, 26)
        Me._Label2_8.Location = New System.Drawing.Point(136, 112)
        Me._Label2_8.TabIndex = 0
        Me._Label2_8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me._Label2_8.Enabled = True
        Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_8.UseMnemonic = True
        Me._Label2_8.Visible = True
        Me._Label2_8.AutoSize = True
        Me._Label2_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_8.Name = "_Label2_8"
        Me.Controls.Add(tcpClient)
        Me.Controls.Add(_Label2_8)
        Me.Label2.SetIndex(_Label2_8, CType(8, Short))
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tcpClient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
