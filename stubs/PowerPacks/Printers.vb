' Stand-in for the Visual Basic Power Packs VB6 Printers collection (Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6):
' the printers installed on the system.
Imports System.Drawing.Printing

Namespace Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

    ''' <summary>
    ''' The installed printers, as System.Drawing.Printing lists them.
    ''' </summary>
    Public NotInheritable Class Printers
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Count As Integer
            Get
                Return PrinterSettings.InstalledPrinters.Count
            End Get
        End Property
    End Class

End Namespace
