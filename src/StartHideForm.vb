Public Class StartHideForm

    Private Sub StartHideForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Main runs inside Load, before this form is first shown.
        Common.Main()
        Me.Hide()
    End Sub
End Class
