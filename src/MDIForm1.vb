' Builds and runs the main MDI window: it trims the window's system menu and style so it can't be
' maximized or resized, sets up shared tables, log file names and the help path, and routes menu
' and toolbar commands to child or dialog forms. Every navigation command first calls
' button_datacheck, and a nonzero result from the active child's check method stops the switch.
' ShowFlg is 1 while a command runs, and toolbar clicks are ignored during that time. The window
' closes only after mnuEnd_Click sets bFinished; closing then deletes the temporary log copies,
' closes the databases and help, and ends the process.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.Compatibility

Friend Class MDIForm1
	Inherits System.Windows.Forms.Form

    <DllImport("user32.dll")> Public Shared Function GetSystemMenu(ByVal hWnd As IntPtr, ByVal bRevert As Boolean) As IntPtr
    End Function
    <DllImport("user32.dll")> Public Shared Function GetMenuItemCount(ByVal hMenu As IntPtr) As Integer
    End Function
    <DllImport("user32.dll")> Public Shared Function DrawMenuBar(ByVal hWnd As IntPtr) As Boolean
    End Function
    <DllImport("user32.dll")> Public Shared Function RemoveMenu(ByVal hMenu As IntPtr, ByVal uPosition As Integer, ByVal uFlags As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Set to 1 only by mnuEnd_Click after its check has passed, so FormClosing does not run
    ''' button_datacheck a second time; 0 from Load onward.
    ''' </summary>
    Dim dataCheckFlg As Short
    ''' <summary>
    ''' 1 while a menu or toolbar action is running; Toolbar1_ButtonClick returns at once when it
    ''' sees 1, so a second toolbar click can't start another action on top of the first.
    ''' </summary>
    Dim ShowFlg As Short
    ''' <summary>
    ''' Gate for FormClosing: False cancels every close request, and only mnuEnd_Click sets it to
    ''' True.
    ''' </summary>
    Dim bFinished As Boolean
    Const HelpCNT As Integer = 11

    Private Sub MDIForm1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        '実行中ので最大化ボタンを隠す処理を稼働中の透迤で行いました
        Dim mptrSysMenu As IntPtr
        Dim mlngItemCount As Integer

        ' bRevert False returns the window's current system menu so it can be edited, rather than
        ' resetting it.
        mptrSysMenu = MDIForm1.GetSystemMenu(Me.Handle, False)
        mlngItemCount = MDIForm1.GetMenuItemCount(mptrSysMenu)
        '最大化と閉じのメニュー（固定位置）を削除（残りは自動詰め）
        If mlngItemCount > 1 Then
            '標準では削除不可となっています
            MDIForm1.RemoveMenu(mptrSysMenu, mlngItemCount - 1, &H1400)
            ' The higher position is removed first so that the lower position still points at the
            ' same item when it is removed; the removal order matters.
            MDIForm1.RemoveMenu(mptrSysMenu, mlngItemCount - 2, &H1400)
            MDIForm1.DrawMenuBar(Me.Handle)
        End If

        Dim mUserIni As Integer
		Dim lWnd As Integer
		Dim sMenu As Integer
        bFinished = False

        'メニューの編集
        Dim pRtn As Integer
		' Option Strict Off lets the Integer handle and the 0 convert to the IntPtr and Boolean
		' parameters, so this fetches the same system menu again.
		sMenu = GetSystemMenu(Me.Handle.ToInt32(), 0)  '비활성화
		pRtn = Common.DeleteMenu(sMenu, &HF000, 0)
		pRtn = Common.DeleteMenu(sMenu, &HF030, 0)  '크기조정(&H0) 삭제 > 최대화(&HF030)
		
		lWnd = Common.GetWindowLong(Me.Handle.ToInt32(), -16) '<---16 setwindowsLong
		
		' Xor flips the two style bits rather than clearing them: a bit that is already off would
		' be turned on, and running this line twice restores the original style.
		Call Common.SetWindowLong(Me.Handle.ToInt32(), -16, lWnd Xor &H40000 Xor &H10000)
		' Throws if the icon file in KisyuInfo is missing or unreadable, and Load stops at that
		' point.
		Me.Icon = New System.Drawing.Icon(EX_FILE.KisyuInfo.icon_file)

        ' 曜日の初期化(1-基準)
        Calculate.Youbi(1) = "日"
        Calculate.Youbi(2) = "月"
        Calculate.Youbi(3) = "火"
        Calculate.Youbi(4) = "水"
        Calculate.Youbi(5) = "木"
        Calculate.Youbi(6) = "金"
        Calculate.Youbi(7) = "土"

        'プロトコルテーブルを初期化する
        Call CalcoloCom.Calcolo_Protocol_Init()

        'ログファイルの名称を設定
        EX_FILE.FnameComLog = My.Application.Info.DirectoryPath & "\data\E" & VB6.Format(Now, "yyyy") & VB6.Format(Now, "mm") & ".log"
		EX_FILE.FnameErrLog = My.Application.Info.DirectoryPath & "\data\E" & VB6.Format(Now, "yyyy") & VB6.Format(Now, "mm") & ".err"

        ' ReDim with an upper bound of 10 gives 11 slots, 0 to 10, and discards any earlier
        ' contents.
        ReDim Common.出力ファイル.Item(10)
		
		EX_FILE.AppHelpFile = My.Application.Info.DirectoryPath & "\utilities\eXcite100_help.chm"

        dataCheckFlg = 0
		
		' These commands are hidden from the start, and nothing in this form makes them visible
		' again.
		mnuAllDataInput.Visible = False
		mnuComLog.Visible = False
		mnuDeviceSet.Visible = False
		mnuUserAssign.Visible = False
		mnuLogOut.Visible = False
		mnuFAQconn.Visible = False
	End Sub
	Private Sub MDIForm1_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		' The starting Cancel value is kept so it can be written back just before the process
		' ends.
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        Dim FName As String
        Dim hwd As Integer
        Dim sFName As String
        ' Any close that does not come through mnuEnd_Click (title bar, Alt+F4, shutdown) is
        ' cancelled here.
        If bFinished = False Then
            eventArgs.Cancel = True
            Exit Sub
        End If
		' After mnuEnd_Click the check already passed, so it is skipped; otherwise a nonzero check
		' from the active child keeps the window open.
		If dataCheckFlg = 0 Then
			If button_datacheck(0) <> 0 Then
				eventArgs.Cancel = True
				Exit Sub
			End If
		End If
		
		'開かれた名称に「.tmp」を含むファイルがあればリストを取得し閉じる。
		FName = Dir(My.Application.Info.DirectoryPath & "\data\*.tmp", FileAttribute.Normal)
		Do While FName <> ""
			' Dir returns bare names, so InStrRev finds no backslash and returns 0, and Mid starts
			' at 1 and keeps the whole name.
			sFName = Mid(FName, InStrRev(FName, "\") + 1, Len(FName))
			' The title matched is the file name followed by " - メモ帳"; a Notepad window with any
			' other title is not found and is left open.
			hwd = EX_FILE.FindWindow("Notepad", sFName & " - メモ帳")
			If hwd <> 0 Then
				' Message 18 is posted without waiting for a reply, so the window may still be
				' open when Kill runs on the next line.
				Call EX_FILE.PostMessage(hwd, 18, 0, 0)
			End If
            ' Kill raises an error if the file is locked or has gone, and this handler has no
            ' error trap.
            Kill(My.Application.Info.DirectoryPath & "\data\" & FName)
            ' Dir() with no arguments continues the *.tmp search started above; it returns "" when
            ' no files remain, which ends the loop.
            FName = Dir()
        Loop
        Call DB_FILE.dbsmMon.Close()
		Call DB_FILE.dbsmMst.Close()
		Call DB_FILE.dbsmTmp.Close()
		Call DB_FILE.dbsmCal.Close()
		Call DB_FILE.dbsmDev.Close()
        Call HtmlHelp.Close_HTMLHelp()
        Me.Icon.Dispose()
        eventArgs.Cancel = Cancel
        ' End ends the process right away, so no code after it runs and no further close events
        ' fire for the other forms.
        StartHideForm.Close()
		End
	End Sub
	Private Sub MDIForm1_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        ' Together with the removed maximize command, this undoes any maximize request, for
        ' example a double-click on the title bar.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub
	''' <summary>
	''' Opens a modal dialog; like the other handlers, it sets ShowFlg to 1 and shows the wait
	''' cursor until the dialog returns.
	''' </summary>
	Public Sub mnuAllDataInput_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAllDataInput.Click
        If button_datacheck(0) <> 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
		frmAllDataInput.ShowDialog()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuBackUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBackUp.Click
        If button_datacheck(0) <> 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
        frmBackUp.ShowDialog()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuComLog_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuComLog.Click
        Dim FName As String
        Dim sFName As String

        On Error GoTo ErrHelp

        ' Dir checks only whether at least one E*.log file exists; the file the user picks in the
        ' dialog can still be any file that matches the filter.
        If Dir(My.Application.Info.DirectoryPath & "\data\E*.log") = "" Then
			MsgBox("通信ログファイルがありません。" & vbCrLf, MsgBoxStyle.Exclamation, "通信ログ表示")
			Exit Sub
		End If
		
        CommonDialog1Open.FileName = ""
		CommonDialog1Open.Filter = "通信ログファイル形式|E*.log"
		CommonDialog1Open.Title = "通信ログファイル選択"
		CommonDialog1Open.InitialDirectory = My.Application.Info.DirectoryPath & "\data\"
 
        ' If the dialog is cancelled, the sub ends here with no message.
        If CommonDialog1Open.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
		FName = Me.CommonDialog1Open.FileName
		' Keeps the text after the last backslash, for example C:\app\data\Exx.log gives Exx.log,
		' to build the Notepad title.
		sFName = Mid(FName, InStrRev(FName, "\") + 1, Len(FName))
		' A match means a copy of this log is already open in Notepad, so no second copy is made.
		If EX_FILE.FindWindow("Notepad", sFName & ".tmp - メモ帳") <> 0 Then
			MsgBox("すでに通信ログファイルは開いています。" & vbCrLf, MsgBoxStyle.Exclamation, "通信ログ表示")
			Exit Sub
		End If
		' Notepad is given the .tmp copy, not the log itself; FormClosing later finds that copy by
		' its Notepad title and deletes it. An existing copy is overwritten.
		Call FileCopy(Me.CommonDialog1Open.FileName, Me.CommonDialog1Open.FileName & ".tmp")
        Shell("notepad.exe " & Me.CommonDialog1Open.FileName & ".tmp", AppWinStyle.NormalFocus)
        Exit Sub

' Any runtime error above, such as a failed copy or launch, ends here with its message shown.
ErrHelp:
		
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "通信ログ表示")
	End Sub
	''' <summary>
	''' Works the same way as mnuComLog_Click, but for the E*.err files.
	''' </summary>
	Public Sub mnuErrLog_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuErrLog.Click
        Dim FName As String
        Dim sFName As String

        On Error GoTo ErrHelp
		
		If Dir(My.Application.Info.DirectoryPath & "\data\E*.err") = "" Then
			MsgBox("エラーログファイルがありません。" & vbCrLf, MsgBoxStyle.Exclamation, "エラーログ表示")
			Exit Sub
		End If
		
        CommonDialog1Open.FileName = ""
		CommonDialog1Open.Filter = "エラーログファイル形式|E*.err"
		CommonDialog1Open.Title = "エラーログファイル選択"
		CommonDialog1Open.InitialDirectory = My.Application.Info.DirectoryPath & "\data\"
		
        If CommonDialog1Open.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
		FName = Me.CommonDialog1Open.FileName
        sFName = Mid(FName, InStrRev(FName, "\") + 1, Len(FName))
        If EX_FILE.FindWindow("Notepad", sFName & ".tmp - メモ帳") <> 0 Then
			MsgBox("すでにエラーログファイルは開いています。" & vbCrLf, MsgBoxStyle.Exclamation, "通信ログ表示")
			Exit Sub
		End If
		Call FileCopy(Me.CommonDialog1Open.FileName, Me.CommonDialog1Open.FileName & ".tmp")
        Shell("notepad.exe " & Me.CommonDialog1Open.FileName & ".tmp", AppWinStyle.NormalFocus)
        Exit Sub

ErrHelp:
		
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "エラーログ表示")
	End Sub
	Public Sub mnuDeviceSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDeviceSet.Click
        If button_datacheck(0) <> 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
		frmDeviceSet.ShowDialog()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuReStore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuReStore.Click
        If button_datacheck(0) <> 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
		frmReStore.ShowDialog()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuListPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuListPrint.Click
        If button_datacheck(0) <> 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
        ' Child switch: the month labels and the current MDI child are hidden, the target child is
        ' initialised once and shown, and then the labels are shown again.
        LabelMonthName.Hide()
        LabelMonth.Hide()
        ' Throws if no MDI child is active, because ActiveMdiChild is then Nothing.
        Me.ActiveMdiChild.Hide()

        ' FormIniFlag tells whether the start routine has already run, so ListPrint_Start is
        ' called only the first time this form is opened.
        If frmListPrint.FormIniFlag = False Then
            Call frmListPrint.ListPrint_Start()
        End If
		
        frmListPrint.Show()
        LabelMonthName.Show()
        LabelMonth.Show()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuFileOut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileOut.Click
        If button_datacheck(0) <> 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
        LabelMonthName.Hide()
        LabelMonth.Hide()
        Me.ActiveMdiChild.Hide()

        If frmFileOut.FormIniFlag = False Then
			Call frmFileOut.FileOut_Start()
		End If
		
		Call frmFileOut.Show()
        LabelMonthName.Show()
        LabelMonth.Show()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuEnd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEnd.Click
        If button_datacheck(0) <> 0 Then Exit Sub
        ' These two flags let the following Me.Close get through both FormClosing gates.
        dataCheckFlg = 1
        bFinished = True
        Me.Close()
	End Sub
	Public Sub mnuDataInput_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDataInput.Click
        If button_datacheck(0) <> 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
        LabelMonthName.Hide()
        LabelMonth.Hide()
        Me.ActiveMdiChild.Hide()
		' Unlike the other child switches, no start routine is called before showing.
		Call frmDataInput.Show()
        LabelMonthName.Show()
        LabelMonth.Show()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuTimeData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTimeData.Click
        If button_datacheck(0) <> 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
        LabelMonthName.Hide()
        LabelMonth.Hide()
        Me.ActiveMdiChild.Hide()
		If frmTimeLogInf.FormIniFlag = False Then
			Call frmTimeLogInf.TimeLogInf_Start()
		End If
		Call frmTimeLogInf.Show()
        LabelMonthName.Show()
        LabelMonth.Show()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuKojinEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKojinEdit.Click
        If button_datacheck(0) <> 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
        LabelMonthName.Hide()
        LabelMonth.Hide()
        Me.ActiveMdiChild.Hide()
		If frmKojinEdit.FormIniFlag = False Then
			Call frmKojinEdit.KojinEdit_Start()
		End If
		Call frmKojinEdit.Show()
        LabelMonthName.Show()
        LabelMonth.Show()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuListEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuListEdit.Click
        If button_datacheck(0) <> 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
        LabelMonthName.Hide()
        LabelMonth.Hide()
        Me.ActiveMdiChild.Hide()

        If frmListEdit.FormIniFlag = False Then Call frmListEdit.ListEdit_Start()
		Call frmListEdit.Show()
        LabelMonthName.Show()
        LabelMonth.Show()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuMonthChg_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMonthChg.Click
        Dim mMsgInf As Integer
        If button_datacheck(0) <> 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
        ' The check runs before the question, so a failed check leaves without asking.
        mMsgInf = MsgBox("このまま処理月を変更してもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "処理月の変更　確認")
		' 6 is the Yes answer of MsgBox; any other answer skips the change dialog.
		If mMsgInf = 6 Then
            frmMonthChg.ShowDialog()
		End If
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuMasSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMasSet.Click
        If button_datacheck(0) <> 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
        LabelMonthName.Hide()
        LabelMonth.Hide()
        Me.ActiveMdiChild.Hide()
        If frmMasSet.FormIniFlag = False Then Call frmMasSet.MasterEdit_Start()
		Call frmMasSet.Show()
        LabelMonthName.Show()
        LabelMonth.Show()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuKubunSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuKubunSet.Click
        If button_datacheck(0) <> 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
        LabelMonthName.Hide()
        LabelMonth.Hide()
        Me.ActiveMdiChild.Hide()
		Call frmKubunSet.Show()
        LabelMonthName.Show()
        LabelMonth.Show()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuCalendar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCalendar.Click
        If button_datacheck(0) <> 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
        LabelMonthName.Hide()
        LabelMonth.Hide()
        Me.ActiveMdiChild.Hide()
		Call frmCalendar.Show()
        LabelMonthName.Show()
        LabelMonth.Show()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuSimebiSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSimebiSet.Click
        If button_datacheck(0) <> 0 Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
		frmSimebiSet.ShowDialog()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuPwdChg_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPwdChg.Click
        ' No data check is made here, so the password dialog opens even while the active child
        ' would fail its check.
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
		frmPwdChg.ShowDialog()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
		' 10000 is the context ID used by Case Else in the toolbar help lookup; the menu and
		' toolbar help commands both pass the desktop window as the owner.
		Call HtmlHelp.Show_HTMLHelp_ConTextID(HtmlHelp.GetDesktopWindow(), EX_FILE.AppHelpFile, 10000)
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuUserAssign_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuUserAssign.Click
		Dim ccc As String
		Dim rtn As Object
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
		' The URL is added to the command line without quotes, so a URL that contains spaces
		' reaches OpenUrl.exe split into several arguments.
		ccc = My.Application.Info.DirectoryPath & "\utilities\OpenUrl.exe " & EX_FILE.UrlInfo.User_Url
        ' Style 2 starts the program minimized with focus; Shell returns once the program is
        ' launched and does not wait for it.
        rtn = Shell(ccc, 2)
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Public Sub mnuFAQconn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFAQconn.Click
		Dim ddd As String
		Dim rtn As Object
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
		ddd = My.Application.Info.DirectoryPath & "\utilities\OpenUrl.exe " & EX_FILE.UrlInfo.Faq_Url
        rtn = Shell(ddd, 2)
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
    Public Sub mnuHPInfo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHPInfo.Click
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
        Call HtmlHelp.Show_HTMLHelp_ConTextID(HtmlHelp.GetDesktopWindow(), EX_FILE.AppHelpFile, 10305)
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
    End Sub
    Public Sub mnuVersion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVersion.Click
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ShowFlg = 1
        frmAbout.ShowDialog()
        Cursor = System.Windows.Forms.Cursors.Default
        ShowFlg = 0
	End Sub
	Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles keyDataInp.Click, keyTimeLogInf.Click, keyKojinEdit.Click, keyListEdit.Click, keyFileOut.Click, keyListPrint.Click, keySet.Click, keyHelp.Click, KeyChangeMonth.Click, KeyEnd.Click
        Dim Button_Renamed As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        ' Each toolbar action sets ShowFlg before its work and resets it after, so a click that
        ' arrives in between is dropped.
        If ShowFlg = 1 Then Exit Sub
        If Button_Renamed.Name = "keyHelp" Then
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            ShowFlg = 1
            ' The active child is found by matching its caption against each form's Text; the
            ' first Case that matches wins, and a child with no matching case gets the general
            ' topic 10000.
            Select Case Me.ActiveMdiChild.Text
                Case frmListPrint.Text
                    Call HtmlHelp.Show_HTMLHelp_ConTextID(HtmlHelp.GetDesktopWindow(), EX_FILE.AppHelpFile, 10208)
                Case frmDataInput.Text
                    Call HtmlHelp.Show_HTMLHelp_ConTextID(HtmlHelp.GetDesktopWindow(), EX_FILE.AppHelpFile, 10202)
                ' The card form has an empty case, so the help button does nothing while it is
                ' active.
                Case frmCardSet.Text
                Case frmTimeLogInf.Text
                    Call HtmlHelp.Show_HTMLHelp_ConTextID(HtmlHelp.GetDesktopWindow(), EX_FILE.AppHelpFile, 10204)
                Case frmKojinEdit.Text
                    Call HtmlHelp.Show_HTMLHelp_ConTextID(HtmlHelp.GetDesktopWindow(), EX_FILE.AppHelpFile, 10205)
                Case frmListEdit.Text
                    Call HtmlHelp.Show_HTMLHelp_ConTextID(HtmlHelp.GetDesktopWindow(), EX_FILE.AppHelpFile, 10206)
                Case frmFileOut.Text
                    Call HtmlHelp.Show_HTMLHelp_ConTextID(HtmlHelp.GetDesktopWindow(), EX_FILE.AppHelpFile, 10207)
                Case frmSetMenu.Text
                    Call HtmlHelp.Show_HTMLHelp_ConTextID(HtmlHelp.GetDesktopWindow(), EX_FILE.AppHelpFile, 10101)
                Case frmMasSet.Text
                    Call HtmlHelp.Show_HTMLHelp_ConTextID(HtmlHelp.GetDesktopWindow(), EX_FILE.AppHelpFile, 10102)
                Case frmKubunSet.Text
                    Call HtmlHelp.Show_HTMLHelp_ConTextID(HtmlHelp.GetDesktopWindow(), EX_FILE.AppHelpFile, 10103)
                Case frmCalendar.Text
                    Call HtmlHelp.Show_HTMLHelp_ConTextID(HtmlHelp.GetDesktopWindow(), EX_FILE.AppHelpFile, 10104)
                Case Else
                    Call HtmlHelp.Show_HTMLHelp_ConTextID(HtmlHelp.GetDesktopWindow(), EX_FILE.AppHelpFile, 10000)
            End Select
            Cursor = System.Windows.Forms.Cursors.Default
            ShowFlg = 0

        Else
            Select Case Button_Renamed.Name
                Case keyDataInp.Name

                    ' The clicked ToolStripItem is passed on as the sender; the menu handlers do
                    ' not read their arguments.
                    Call mnuDataInput_Click(eventSender, eventArgs)
                Case keyTimeLogInf.Name
                    Call mnuTimeData_Click(eventSender, eventArgs)
                Case keyKojinEdit.Name
                    Call mnuKojinEdit_Click(eventSender, eventArgs)
                Case keyListEdit.Name
                    Call mnuListEdit_Click(eventSender, eventArgs)
                Case keyFileOut.Name
                    Call mnuFileOut_Click(eventSender, eventArgs)
                Case keyListPrint.Name
                    Call mnuListPrint_Click(eventSender, eventArgs)
                Case keySet.Name
                    ' The settings button has no menu handler and repeats the child-switch steps
                    ' inline; the settings form is shown without a start routine.
                    If button_datacheck(0) <> 0 Then Exit Sub
                    Cursor = System.Windows.Forms.Cursors.WaitCursor
                    ShowFlg = 1
                    LabelMonthName.Hide()
                    LabelMonth.Hide()
                    Me.ActiveMdiChild.Hide()
                    Call frmSetMenu.Show()
                    LabelMonthName.Show()
                    LabelMonth.Show()
                    Cursor = System.Windows.Forms.Cursors.Default
                    ShowFlg = 0
                Case KeyChangeMonth.Name
                    Call mnuMonthChg_Click(eventSender, eventArgs)
                Case KeyEnd.Name
                    Call mnuEnd_Click(eventSender, eventArgs)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Returns 0 when navigation may go ahead, or the active child's check result otherwise;
    ''' callers treat any nonzero value as "stay here".
    ''' </summary>
    Private Function button_datacheck(ByRef chkType As Short) As Short
        Dim returnCode As Short
        returnCode = 0
        On Error GoTo ErrCheck
        ' The child is matched by caption text equal to the form's name, so a child whose caption
        ' differs from these six strings is never checked and gets 0.
        If Me.ActiveMdiChild.Text = "frmKojinEdit" Then
            button_datacheck = frmKojinEdit.KojinEdit_check(chkType)
        ElseIf Me.ActiveMdiChild.Text = "frmListEdit" Then
            button_datacheck = frmListEdit.ListEdit_check(chkType)
        ElseIf Me.ActiveMdiChild.Text = "frmMasSet" Then
            button_datacheck = frmMasSet.MasSet_check(chkType)
        ElseIf Me.ActiveMdiChild.Text = "frmCardSet" Then
            button_datacheck = frmCardSet.CardSet_check(chkType)
        ElseIf Me.ActiveMdiChild.Text = "frmKubunSet" Then
            button_datacheck = frmKubunSet.KubunSet_check(chkType)
        ElseIf Me.ActiveMdiChild.Text = "frmCalendar" Then
            ' The calendar check takes no argument, so chkType has no effect for that form.
            button_datacheck = frmCalendar.Calendar_Check()
        Else
            button_datacheck = returnCode
        End If
        Exit Function
' Any error, including no active MDI child (ActiveMdiChild is Nothing), returns 0, which lets
' navigation go ahead.
ErrCheck:
        button_datacheck = returnCode
    End Function
    Private Sub Toolbar1_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Toolbar1.MouseUp
        ' MouseButtons.Left is &H100000, so integer division gives 1 for the left button alone and
        ' 0 for the right button.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim i As Short
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button = 1 Then
            ' Items 0 to 9 are cast to ToolStripButton, so these ten positions must hold buttons;
            ' after a left-button release, every one of them is left unchecked.
            For i = 0 To 9
                If (CType(Toolbar1.Items(i), ToolStripButton).Checked = True) Then
                    CType(Toolbar1.Items(i), ToolStripButton).Checked = False
                End If
            Next i
        End If
    End Sub

End Class
