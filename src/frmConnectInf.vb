Option Strict Off
Option Explicit On
''' <summary>
''' Shown modally by frmDeviceSet's Ping. Pings EX_FILE.ServerName once and leaves the result in
''' CalcoloCom.ComPingFlag (True: a reply came back), then closes.
''' </summary>
Friend Class frmConnectInf
	Inherits System.Windows.Forms.Form
	
	Const PING_TIMEOUT As Integer = 3000 ' ミリ秒
	
	Private Sub frmConnectInf_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Load runs on every ShowDialog of the default instance (Shown runs only the first time);
		' the timer lets the form appear before the ping blocks this thread.
		Timer1.Enabled = True
	End Sub
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Timer1.Enabled = False
		Me.Refresh()
		CalcoloCom.ComPingFlag = False
		Try
			Using objPing As New System.Net.NetworkInformation.Ping
				CalcoloCom.ComPingFlag = (objPing.Send(EX_FILE.ServerName, PING_TIMEOUT).Status = System.Net.NetworkInformation.IPStatus.Success)
			End Using
		Catch ex As Exception
			' An unknown host or an empty address is a failed ping.
			CalcoloCom.ComPingFlag = False
		End Try
		Me.Close()
	End Sub
End Class
