' Offers a setup-wizard step where the user can open an online registration page or move on to the
' password step. "Register now" reads the stored URL and hands it to a helper program. "Next"
' opens the password form and sets a flag before closing, so the closing handler lets that close
' through. Any other close asks the user to confirm and, if confirmed, also closes the logo form.
Option Strict Off
Option Explicit On
Friend Class frmInitUserEntry
	Inherits System.Windows.Forms.Form
	Private UnLoad_Flg As Boolean
	Private ErrorFlg As Boolean
	
	Private Sub CmdEntry_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEntry.Click
		'**********************************************************************************
		'*  処理概要　：　「今すぐ登録」クリック処理
		'*  @param　　：　なし
		'*  @return　　：　なし
		'*  備考　　　：
		'**********************************************************************************
		Dim Shell_cmd As String
		
		' A failure in reading the URL or launching the helper jumps to the handler below, which
		' restores the cursor.
		On Error GoTo CMDENTRY_ERR
		
		'スタートページ設定
		If EX_FILE.UrlInfo_Read() = 0 Then
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			'ブラウザ起動
			Shell_cmd = My.Application.Info.DirectoryPath & "\utilities\" & "OpenUrl.exe" & " " & EX_FILE.UrlInfo.User_Url
			Dim shellObj As Object = Shell(Shell_cmd, AppWinStyle.MinimizedFocus)
			Me.Cursor = System.Windows.Forms.Cursors.Default
		End If
		
		Exit Sub
		
CMDENTRY_ERR: 
		Me.Cursor = System.Windows.Forms.Cursors.Default
		MsgBox("接続エラーが発生しました。" & vbCrLf & "オンライン登録の案内画面に戻りますので、次へボタンをクリックして下さい。", MsgBoxStyle.Exclamation, "ユーザー登録")
	End Sub
	
	Private Sub CmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdNext.Click
		'**********************************************************************************
		'*  処理概要　：　「次へ」クリック処理
		'*  @param　　：　なし
		'*  @return　　：　なし
		'*  備考　　　：
		'**********************************************************************************
		frmInitPassWord.Show()
		' Must be set before Close, because Close raises FormClosing at once and that handler
		' reads this flag.
		UnLoad_Flg = True
		Me.Close()
		
	End Sub
	
	Private Sub frmInitUserEntry_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ret As String
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		
		If UnLoad_Flg = True Then
			'フォームを閉じる場合
		Else
			ret = CStr(MsgBox("初期設定を終了します。よろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.DefaultButton2, "終了確認"))
			' Anything other than Yes cancels the close.
			If ret <> CStr(vbYes) Then
				Cancel = True
			End If
		End If
		'フォーム終了時処理
		eventArgs.Cancel = Cancel
		If Not Cancel Then
			If UnLoad_Flg = False Then
				'ロゴフォームをCLOSE
				StartHideForm.Close()
			End If
		End If
	End Sub
End Class
