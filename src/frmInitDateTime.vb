' Shows the current date and time during initial setup, refreshed by a timer, and lets the
' operator open the system clock dialog, continue or cancel. Continuing saves today's year, month
' and day into Set_YYYY, Set_MM and Set_DD, then opens frmInitSerialNo. UnLoad_Flg marks that path
' so the closing handler skips its confirmation prompt.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmInitDateTime
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Set only on the Next path, and read by FormClosing to tell a hand-off from a cancel.
	''' </summary>
	Private UnLoad_Flg As Boolean
	
	
	Private Sub cmdDateSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDateSet.Click
		Dim objShell As Object
		objShell = CreateObject("Shell.Application")
		With objShell
			.SetTime
		End With
	End Sub
	
	Private Sub CmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdNext.Click
        Dim formatedDate As String
        formatedDate = VB6.Format(Now, "yyyy/mm/dd")
        ' Zero-padded yyyy/mm/dd strings sort like dates, so "2005/12/31" < "2006/01/01" is
        ' rejected.
        If formatedDate > "2006/01/01" Then
            Set_YYYY = VB6.Format(Now, "yyyy")
            Set_MM = VB6.Format(Now, "mm")
            Set_DD = VB6.Format(Now, "dd")
            
            ' Must be set before Close so FormClosing returns without asking.
            UnLoad_Flg = True
            frmInitSerialNo.Show()
            Me.Close()
        Else
            
            Call MsgBox("2005年以前は設定できません！")
        End If
	End Sub
	
	Private Sub CmdCansel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCansel.Click
		Me.Close()
	End Sub
	
	Private Sub frmInitDateTime_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        lblDateTime.Text = VB6.Format(Now, "yyyy年 mm月 dd日 hh:nn")
	End Sub
	
    Private Sub frmInitDateTime_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        Dim msg_result As String

        If UnLoad_Flg = True Then Exit Sub
        msg_result = MsgBox("初期設定を中断します。よろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.MsgBoxSetForeground, "終了確認")
        ' Answering No sets Cancel, so the form stays open.
        If msg_result <> vbYes Then
            Cancel = True
        End If

        eventArgs.Cancel = Cancel
        ' StartHideForm closes only when the user confirmed the cancel.
        If Cancel = False And UnLoad_Flg = False Then
            StartHideForm.Close()
        End If
    End Sub
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		lblDateTime.Text = VB6.Format(Now, "yyyy年 mm月 dd日 hh:nn")
	End Sub
End Class
