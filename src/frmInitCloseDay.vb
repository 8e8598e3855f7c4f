Option Strict Off
Option Explicit On
Friend Class frmInitCloseDay
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Set just before Back or Next closes the form, so FormClosing skips the quit prompt and
	''' leaves StartHideForm open.
	''' </summary>
	Private UnLoad_Flg As Boolean
	
	Private Sub frmInitCloseDay_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim intX As Short
		' Listed as frmSimebiSet lists it: index 0-27 are days 1-28, index 28 is month end (31).
		cbo締日.Items.Clear()
		For intX = 1 To 28
			cbo締日.Items.Add(Format(intX, "00") & "日")
		Next 
		cbo締日.Items.Add("月末")
		' Coming back from the confirmation page shows the day chosen before; the first time the
		' 20th, the default that 締日_日替時刻_Read uses.
		If Not IsNumeric(Common.Set_Simebi & "") Then
			cbo締日.SelectedIndex = 19
		ElseIf CShort(Common.Set_Simebi) = 31 Then
			cbo締日.SelectedIndex = 28
		Else
			cbo締日.SelectedIndex = CShort(Common.Set_Simebi) - 1
		End If
	End Sub
	
	Private Sub CmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdNext.Click
		' Month end is stored as "31", as frmSimebiSet stores it.
		If cbo締日.SelectedIndex = 28 Then
			Common.Set_Simebi = "31"
		Else
			Common.Set_Simebi = CStr(cbo締日.SelectedIndex + 1)
		End If
		
		frmInitConfirm.Show()
		UnLoad_Flg = True
		Me.Close()
	End Sub
	
	Private Sub CmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdBack.Click
		frmInitSerialNo.Show()
		UnLoad_Flg = True
		Me.Close()
	End Sub
	
	Private Sub CmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub frmInitCloseDay_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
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
