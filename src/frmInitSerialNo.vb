Option Strict Off
Option Explicit On
Friend Class frmInitSerialNo
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Set just before Back or Next closes the form, so FormClosing skips the quit prompt and
	''' leaves StartHideForm open.
	''' </summary>
	Private UnLoad_Flg As Boolean
	
	Private Sub frmInitSerialNo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Coming back from the closing-day page shows the serial entered before.
		txtSerialNo.Text = Common.Set_SerialNo
	End Sub
	
	Private Sub CmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdNext.Click
		' Common.Main treats a serial shorter than 10 characters as not set up, so such a serial is
		' not accepted here.
		If Len(Trim(txtSerialNo.Text)) < 10 Then
			MsgBox("シリアル番号が正しくありません。" & vbCrLf & "10桁以上のシリアル番号を入力して下さい。", MsgBoxStyle.Exclamation, "シリアル番号")
			txtSerialNo.Focus()
			Exit Sub
		End If
		Common.Set_SerialNo = Trim(txtSerialNo.Text)
		
		frmInitCloseDay.Show()
		UnLoad_Flg = True
		Me.Close()
	End Sub
	
	Private Sub CmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdBack.Click
		frmInitDateTime.Show()
		UnLoad_Flg = True
		Me.Close()
	End Sub
	
	Private Sub CmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub frmInitSerialNo_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		If UnLoad_Flg = True Then Exit Sub
		' DefaultButton2 makes No the default; any answer but Yes keeps the form open.
		If MsgBox("初期設定を中断します。よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.MsgBoxSetForeground, "終了確認") <> MsgBoxResult.Yes Then
			eventArgs.Cancel = True
			Exit Sub
		End If
		' A confirmed abandon also closes StartHideForm.
		StartHideForm.Close()
	End Sub
End Class
