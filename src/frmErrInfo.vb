Option Strict Off
Option Explicit On
''' <summary>
''' Shown modally after a collection that left an error: lists each terminal whose Err_Flag is
''' set, with its message from IP_ComErr.
''' </summary>
Friend Class frmErrInfo
	Inherits System.Windows.Forms.Form
	
	Private Sub frmErrInfo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim k As Short
		lstErrInfo.Items.Clear()
		' Slots 0-9 are the terminals read by 端末_TBL_Read, shown as frmDeviceSet lists them.
		For k = 0 To 9
			If EX_FILE.Err_Flag(k) <> 0 Then
				lstErrInfo.Items.Add("(" & DB_FILE.端末(k).端末番号 & ") " & DB_FILE.端末(k).端末名称 & "　" & EX_FILE.IP_ComErr(k))
			End If
		Next k
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Me.Close()
	End Sub
End Class
