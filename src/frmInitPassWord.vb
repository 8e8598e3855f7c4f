Option Strict Off
Option Explicit On
Friend Class frmInitPassWord
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Set just before Finish closes the form, so FormClosing skips the quit prompt and leaves
	''' StartHideForm open.
	''' </summary>
	Private UnLoad_Flg As Boolean
	
	''' <summary>
	''' Both entries must match. A non-empty password is saved by Passwd_Create and is accepted by
	''' the start screen besides the built-in one; an empty one leaves only the built-in password.
	''' </summary>
	Private Sub CmdFinish_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFinish.Click
		Dim NewPasswd As String
		Dim rtn As Integer
		
		If txtPasswd.Text <> txtPasswdConf.Text Then
			MsgBox("パスワードと確認入力したパスワードが一致しません。" & vbCrLf & "再入力して下さい。", MsgBoxStyle.Exclamation, "パスワード設定")
			txtPasswdConf.Text = ""
			txtPasswdConf.Focus()
			Exit Sub
		End If
		
		NewPasswd = txtPasswd.Text
		If NewPasswd <> "" Then
			rtn = EX_FILE.Passwd_Create(NewPasswd)
			' A nonzero result is an Err.Number; the page stays open.
			If rtn <> 0 Then
				MsgBox("パスワードの保存に失敗しました。" & vbCrLf & "エラー：" & ErrorToString(rtn), MsgBoxStyle.Critical, "パスワード設定")
				Exit Sub
			End If
		End If
		
		frmStartUp.Show()
		UnLoad_Flg = True
		Me.Close()
	End Sub
	
	Private Sub CmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub frmInitPassWord_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		If UnLoad_Flg = True Then Exit Sub
		' Setup is already saved by frmInitConfirm, so this asks as frmInitUserEntry does. DefaultButton2
		' makes No the default; any answer but Yes keeps the form open.
		If MsgBox("初期設定を終了します。よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.MsgBoxSetForeground, "終了確認") <> MsgBoxResult.Yes Then
			eventArgs.Cancel = True
			Exit Sub
		End If
		' A confirmed abandon also closes StartHideForm.
		StartHideForm.Close()
	End Sub
End Class
