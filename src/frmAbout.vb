Option Strict Off
Option Explicit On
''' <summary>
''' Shows the product name and version from the assembly; OK closes the form.
''' </summary>
Friend Class frmAbout
	Inherits System.Windows.Forms.Form
	
	Private Sub frmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Both come from the assembly's own attributes.
		lblProductName.Text = My.Application.Info.ProductName
		lblVersion.Text = "バージョン " & My.Application.Info.Version.ToString
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Me.Close()
	End Sub
End Class
