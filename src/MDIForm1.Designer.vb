<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MDIForm1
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

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents mnuAllDataInput As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBackUp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuReStore As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuListPrint As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileOut As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuComLog As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuErrLog As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLogOut As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuEnd As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileTitle As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDataInput As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuTimeData As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKojinEdit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuListEdit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMonthChg As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuNormalTitle As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMasSet As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKubunSet As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCalendar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSimebiSet As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPwdChg As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDeviceSet As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSetTitle As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuUserAssign As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFAQconn As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuVersion As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelpTitle As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents ImageList1 As System.Windows.Forms.ImageList
    Public WithEvents keyDataInp As System.Windows.Forms.ToolStripButton
    Public WithEvents keyTimeLogInf As System.Windows.Forms.ToolStripButton
    Public WithEvents keyKojinEdit As System.Windows.Forms.ToolStripButton
    Public WithEvents keyListEdit As System.Windows.Forms.ToolStripButton
    Public WithEvents keyFileOut As System.Windows.Forms.ToolStripButton
    Public WithEvents keyListPrint As System.Windows.Forms.ToolStripButton
    Public WithEvents keySet As System.Windows.Forms.ToolStripButton
    Public WithEvents keyHelp As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar1 As System.Windows.Forms.ToolStrip
    Public WithEvents LabelMonth As System.Windows.Forms.Label
    Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
    'メモ : 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIForm1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuFileTitle = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAllDataInput = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackUp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReStore = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuListPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileOut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLogOut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuComLog = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuErrLog = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEnd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNormalTitle = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDataInput = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTimeData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKojinEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuListEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMonthChg = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetTitle = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMasSet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKubunSet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCalendar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSimebiSet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPwdChg = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeviceSet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpTitle = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUserAssign = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFAQconn = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHPInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuVersion = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Toolbar1 = New System.Windows.Forms.ToolStrip
        Me.keyDataInp = New System.Windows.Forms.ToolStripButton
        Me.keyTimeLogInf = New System.Windows.Forms.ToolStripButton
        Me.keyKojinEdit = New System.Windows.Forms.ToolStripButton
        Me.keyListEdit = New System.Windows.Forms.ToolStripButton
        Me.keyFileOut = New System.Windows.Forms.ToolStripButton
        Me.keyListPrint = New System.Windows.Forms.ToolStripButton
        Me.keySet = New System.Windows.Forms.ToolStripButton
        Me.keyHelp = New System.Windows.Forms.ToolStripButton
        Me.KeyEnd = New System.Windows.Forms.ToolStripButton
        Me.KeyChangeMonth = New System.Windows.Forms.ToolStripButton
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.LabelMonth = New System.Windows.Forms.Label
        Me.LabelMonthName = New System.Windows.Forms.Label
        Me.MainMenu1.SuspendLayout()
        Me.Toolbar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileTitle, Me.mnuNormalTitle, Me.mnuSetTitle, Me.mnuHelpTitle})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(803, 26)
        Me.MainMenu1.TabIndex = 7
        '
        'mnuFileTitle
        '
        Me.mnuFileTitle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAllDataInput, Me.mnuBackUp, Me.mnuReStore, Me.mnuListPrint, Me.mnuFileOut, Me.mnuLogOut, Me.mnuEnd})
        Me.mnuFileTitle.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuFileTitle.Name = "mnuFileTitle"
        Me.mnuFileTitle.Size = New System.Drawing.Size(68, 22)
        Me.mnuFileTitle.Text = "ファイル"
        '
        'mnuAllDataInput
        '
        Me.mnuAllDataInput.Name = "mnuAllDataInput"
        Me.mnuAllDataInput.Size = New System.Drawing.Size(148, 22)
        Me.mnuAllDataInput.Text = "全データ収集"
        '
        'mnuBackUp
        '
        Me.mnuBackUp.Name = "mnuBackUp"
        Me.mnuBackUp.Size = New System.Drawing.Size(148, 22)
        Me.mnuBackUp.Text = "バックアップ"
        '
        'mnuReStore
        '
        Me.mnuReStore.Name = "mnuReStore"
        Me.mnuReStore.Size = New System.Drawing.Size(148, 22)
        Me.mnuReStore.Text = "リストア"
        '
        'mnuListPrint
        '
        Me.mnuListPrint.Name = "mnuListPrint"
        Me.mnuListPrint.Size = New System.Drawing.Size(148, 22)
        Me.mnuListPrint.Text = "帳票印刷"
        '
        'mnuFileOut
        '
        Me.mnuFileOut.Name = "mnuFileOut"
        Me.mnuFileOut.Size = New System.Drawing.Size(148, 22)
        Me.mnuFileOut.Text = "ファイル出力"
        '
        'mnuLogOut
        '
        Me.mnuLogOut.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuComLog, Me.mnuErrLog})
        Me.mnuLogOut.Name = "mnuLogOut"
        Me.mnuLogOut.Size = New System.Drawing.Size(148, 22)
        Me.mnuLogOut.Text = "ログ参照"
        '
        'mnuComLog
        '
        Me.mnuComLog.Name = "mnuComLog"
        Me.mnuComLog.Size = New System.Drawing.Size(136, 22)
        Me.mnuComLog.Text = "通信ログ"
        '
        'mnuErrLog
        '
        Me.mnuErrLog.Name = "mnuErrLog"
        Me.mnuErrLog.Size = New System.Drawing.Size(136, 22)
        Me.mnuErrLog.Text = "エラーログ"
        '
        'mnuEnd
        '
        Me.mnuEnd.Name = "mnuEnd"
        Me.mnuEnd.Size = New System.Drawing.Size(148, 22)
        Me.mnuEnd.Text = "終了"
        '
        'mnuNormalTitle
        '
        Me.mnuNormalTitle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDataInput, Me.mnuTimeData, Me.mnuKojinEdit, Me.mnuListEdit, Me.mnuMonthChg})
        Me.mnuNormalTitle.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuNormalTitle.Name = "mnuNormalTitle"
        Me.mnuNormalTitle.Size = New System.Drawing.Size(68, 22)
        Me.mnuNormalTitle.Text = "日常業務"
        '
        'mnuDataInput
        '
        Me.mnuDataInput.Name = "mnuDataInput"
        Me.mnuDataInput.Size = New System.Drawing.Size(136, 22)
        Me.mnuDataInput.Text = "データ収集"
        '
        'mnuTimeData
        '
        Me.mnuTimeData.Name = "mnuTimeData"
        Me.mnuTimeData.Size = New System.Drawing.Size(136, 22)
        Me.mnuTimeData.Text = "打刻情報"
        '
        'mnuKojinEdit
        '
        Me.mnuKojinEdit.Name = "mnuKojinEdit"
        Me.mnuKojinEdit.Size = New System.Drawing.Size(136, 22)
        Me.mnuKojinEdit.Text = "個人修正"
        '
        'mnuListEdit
        '
        Me.mnuListEdit.Name = "mnuListEdit"
        Me.mnuListEdit.Size = New System.Drawing.Size(136, 22)
        Me.mnuListEdit.Text = "一覧修正"
        '
        'mnuMonthChg
        '
        Me.mnuMonthChg.Name = "mnuMonthChg"
        Me.mnuMonthChg.Size = New System.Drawing.Size(136, 22)
        Me.mnuMonthChg.Text = "処理月変更"
        '
        'mnuSetTitle
        '
        Me.mnuSetTitle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMasSet, Me.mnuKubunSet, Me.mnuCalendar, Me.mnuSimebiSet, Me.mnuPwdChg, Me.mnuDeviceSet})
        Me.mnuSetTitle.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuSetTitle.Name = "mnuSetTitle"
        Me.mnuSetTitle.Size = New System.Drawing.Size(44, 22)
        Me.mnuSetTitle.Text = "設定"
        '
        'mnuMasSet
        '
        Me.mnuMasSet.Name = "mnuMasSet"
        Me.mnuMasSet.Size = New System.Drawing.Size(160, 22)
        Me.mnuMasSet.Text = "個人マスタ"
        '
        'mnuKubunSet
        '
        Me.mnuKubunSet.Name = "mnuKubunSet"
        Me.mnuKubunSet.Size = New System.Drawing.Size(160, 22)
        Me.mnuKubunSet.Text = "区分設定"
        '
        'mnuCalendar
        '
        Me.mnuCalendar.Name = "mnuCalendar"
        Me.mnuCalendar.Size = New System.Drawing.Size(160, 22)
        Me.mnuCalendar.Text = "カレンダー設定"
        '
        'mnuSimebiSet
        '
        Me.mnuSimebiSet.Name = "mnuSimebiSet"
        Me.mnuSimebiSet.Size = New System.Drawing.Size(160, 22)
        Me.mnuSimebiSet.Text = "締日 日替設定"
        '
        'mnuPwdChg
        '
        Me.mnuPwdChg.Name = "mnuPwdChg"
        Me.mnuPwdChg.Size = New System.Drawing.Size(160, 22)
        Me.mnuPwdChg.Text = "パスワード変更"
        '
        'mnuDeviceSet
        '
        Me.mnuDeviceSet.Name = "mnuDeviceSet"
        Me.mnuDeviceSet.Size = New System.Drawing.Size(160, 22)
        Me.mnuDeviceSet.Text = "端末設定"
        '
        'mnuHelpTitle
        '
        Me.mnuHelpTitle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelp, Me.mnuUserAssign, Me.mnuFAQconn, Me.mnuHPInfo, Me.mnuVersion})
        Me.mnuHelpTitle.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuHelpTitle.Name = "mnuHelpTitle"
        Me.mnuHelpTitle.Size = New System.Drawing.Size(56, 22)
        Me.mnuHelpTitle.Text = "ヘルプ"
        '
        'mnuHelp
        '
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(184, 22)
        Me.mnuHelp.Text = "ヘルプ"
        '
        'mnuUserAssign
        '
        Me.mnuUserAssign.Name = "mnuUserAssign"
        Me.mnuUserAssign.Size = New System.Drawing.Size(184, 22)
        Me.mnuUserAssign.Text = "ユーザー登録"
        '
        'mnuFAQconn
        '
        Me.mnuFAQconn.Name = "mnuFAQconn"
        Me.mnuFAQconn.Size = New System.Drawing.Size(184, 22)
        Me.mnuFAQconn.Text = "ＦＡＱサイトへ接続"
        '
        'mnuHPInfo
        '
        Me.mnuHPInfo.Name = "mnuHPInfo"
        Me.mnuHPInfo.Size = New System.Drawing.Size(184, 22)
        Me.mnuHPInfo.Text = "Nippoホームページ"
        '
        'mnuVersion
        '
        Me.mnuVersion.Name = "mnuVersion"
        Me.mnuVersion.Size = New System.Drawing.Size(184, 22)
        Me.mnuVersion.Text = "バージョン情報"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.ImageList1.Images.SetKeyName(8, "")
        Me.ImageList1.Images.SetKeyName(9, "")
        Me.ImageList1.Images.SetKeyName(10, "")
        Me.ImageList1.Images.SetKeyName(11, "")
        Me.ImageList1.Images.SetKeyName(12, "")
        '
        'Toolbar1
        '
        Me.Toolbar1.CanOverflow = False
        Me.Toolbar1.ImageList = Me.ImageList1
        Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.keyDataInp, Me.keyTimeLogInf, Me.keyKojinEdit, Me.keyListEdit, Me.keyFileOut, Me.keyListPrint, Me.keySet, Me.keyHelp, Me.KeyEnd, Me.KeyChangeMonth})
        Me.Toolbar1.Location = New System.Drawing.Point(0, 26)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.Size = New System.Drawing.Size(803, 55)
        Me.Toolbar1.TabIndex = 0
        '
        'keyDataInp
        '
        Me.keyDataInp.AutoSize = False
        Me.keyDataInp.Image = CType(resources.GetObject("keyDataInp.Image"), System.Drawing.Image)
        Me.keyDataInp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.keyDataInp.Name = "keyDataInp"
        Me.keyDataInp.Size = New System.Drawing.Size(66, 52)
        Me.keyDataInp.Text = "データ収集 "
        Me.keyDataInp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'keyTimeLogInf
        '
        Me.keyTimeLogInf.AutoSize = False
        Me.keyTimeLogInf.Image = CType(resources.GetObject("keyTimeLogInf.Image"), System.Drawing.Image)
        Me.keyTimeLogInf.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.keyTimeLogInf.Name = "keyTimeLogInf"
        Me.keyTimeLogInf.Size = New System.Drawing.Size(66, 52)
        Me.keyTimeLogInf.Text = "打刻情報"
        Me.keyTimeLogInf.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'keyKojinEdit
        '
        Me.keyKojinEdit.AutoSize = False
        Me.keyKojinEdit.Image = CType(resources.GetObject("keyKojinEdit.Image"), System.Drawing.Image)
        Me.keyKojinEdit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.keyKojinEdit.Name = "keyKojinEdit"
        Me.keyKojinEdit.Size = New System.Drawing.Size(66, 52)
        Me.keyKojinEdit.Text = "個人修正"
        Me.keyKojinEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'keyListEdit
        '
        Me.keyListEdit.AutoSize = False
        Me.keyListEdit.Image = CType(resources.GetObject("keyListEdit.Image"), System.Drawing.Image)
        Me.keyListEdit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.keyListEdit.Name = "keyListEdit"
        Me.keyListEdit.Size = New System.Drawing.Size(66, 52)
        Me.keyListEdit.Text = "一覧修正"
        Me.keyListEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'keyFileOut
        '
        Me.keyFileOut.AutoSize = False
        Me.keyFileOut.Image = CType(resources.GetObject("keyFileOut.Image"), System.Drawing.Image)
        Me.keyFileOut.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.keyFileOut.Name = "keyFileOut"
        Me.keyFileOut.Size = New System.Drawing.Size(66, 52)
        Me.keyFileOut.Text = "ﾌｧｲﾙ出力"
        Me.keyFileOut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'keyListPrint
        '
        Me.keyListPrint.AutoSize = False
        Me.keyListPrint.Image = CType(resources.GetObject("keyListPrint.Image"), System.Drawing.Image)
        Me.keyListPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.keyListPrint.Name = "keyListPrint"
        Me.keyListPrint.Size = New System.Drawing.Size(66, 52)
        Me.keyListPrint.Text = " 帳票印刷 "
        Me.keyListPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'keySet
        '
        Me.keySet.AutoSize = False
        Me.keySet.Image = CType(resources.GetObject("keySet.Image"), System.Drawing.Image)
        Me.keySet.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.keySet.Name = "keySet"
        Me.keySet.Size = New System.Drawing.Size(66, 52)
        Me.keySet.Text = " 設  定  "
        Me.keySet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'keyHelp
        '
        Me.keyHelp.AutoSize = False
        Me.keyHelp.Image = CType(resources.GetObject("keyHelp.Image"), System.Drawing.Image)
        Me.keyHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.keyHelp.Name = "keyHelp"
        Me.keyHelp.Size = New System.Drawing.Size(66, 52)
        Me.keyHelp.Text = "   ヘルプ   "
        Me.keyHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'KeyEnd
        '
        Me.KeyEnd.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.KeyEnd.AutoSize = False
        Me.KeyEnd.Image = CType(resources.GetObject("KeyEnd.Image"), System.Drawing.Image)
        Me.KeyEnd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.KeyEnd.Name = "KeyEnd"
        Me.KeyEnd.Size = New System.Drawing.Size(66, 52)
        Me.KeyEnd.Text = "終了"
        Me.KeyEnd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'KeyChangeMonth
        '
        Me.KeyChangeMonth.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.KeyChangeMonth.AutoSize = False
        Me.KeyChangeMonth.Image = CType(resources.GetObject("KeyChangeMonth.Image"), System.Drawing.Image)
        Me.KeyChangeMonth.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.KeyChangeMonth.Name = "KeyChangeMonth"
        Me.KeyChangeMonth.Size = New System.Drawing.Size(66, 52)
        Me.KeyChangeMonth.Text = "処理月変更"
        Me.KeyChangeMonth.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'LabelMonth
        '
        Me.LabelMonth.AutoSize = True
        Me.LabelMonth.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMonth.Location = New System.Drawing.Point(714, 90)
        Me.LabelMonth.Name = "LabelMonth"
        Me.LabelMonth.Size = New System.Drawing.Size(86, 18)
        Me.LabelMonth.TabIndex = 6
        Me.LabelMonth.Text = "2001年12月度"
        Me.LabelMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMonthName
        '
        Me.LabelMonthName.AutoSize = True
        Me.LabelMonthName.BackColor = System.Drawing.SystemColors.Control
        Me.LabelMonthName.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMonthName.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelMonthName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMonthName.Location = New System.Drawing.Point(663, 90)
        Me.LabelMonthName.Name = "LabelMonthName"
        Me.LabelMonthName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelMonthName.Size = New System.Drawing.Size(56, 18)
        Me.LabelMonthName.TabIndex = 29
        Me.LabelMonthName.Text = "処理月："
        Me.LabelMonthName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDIForm1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(803, 530)
        Me.Controls.Add(Me.LabelMonth)
        Me.Controls.Add(Me.LabelMonthName)
        Me.Controls.Add(Me.Toolbar1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(4, 42)
        Me.Name = "MDIForm1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " PELBEZO　eXcite100"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Toolbar1.ResumeLayout(False)
        Me.Toolbar1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents KeyChangeMonth As System.Windows.Forms.ToolStripButton
    Public WithEvents KeyEnd As System.Windows.Forms.ToolStripButton
    Public WithEvents LabelMonthName As System.Windows.Forms.Label
    Public WithEvents mnuHPInfo As System.Windows.Forms.ToolStripMenuItem
#End Region 
End Class
