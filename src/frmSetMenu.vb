Option Strict Off
Option Explicit On
''' <summary>
''' Settings menu: the MDI child shown when a month is opened. Each button runs the MDIForm1 menu
''' handler of its screen, which hides this form while the screen is shown.
''' </summary>
Friend Class frmSetMenu
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdMasSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMasSet.Click
		Call MDIForm1.mnuMasSet_Click(eventSender, eventArgs)
	End Sub
	
	Private Sub cmdKubunSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKubunSet.Click
		Call MDIForm1.mnuKubunSet_Click(eventSender, eventArgs)
	End Sub
	
	Private Sub cmdCalendar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCalendar.Click
		Call MDIForm1.mnuCalendar_Click(eventSender, eventArgs)
	End Sub
	
	Private Sub cmdSimebiSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSimebiSet.Click
		Call MDIForm1.mnuSimebiSet_Click(eventSender, eventArgs)
	End Sub
	
	Private Sub cmdPwdChg_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPwdChg.Click
		Call MDIForm1.mnuPwdChg_Click(eventSender, eventArgs)
	End Sub
End Class
