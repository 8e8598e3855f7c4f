' Stand-in for the Windows Script Host network object (ProgID "WScript.Network"), which the print
' screens create with CreateObject to make the printer chosen in the print dialog the default one.
' Here the printers are CUPS queues.
Imports System.Diagnostics
Imports System.Runtime.InteropServices

Namespace IWshRuntimeLibrary

    <ProgId("WScript.Network")>
    Public Class WshNetwork

        ''' <summary>Makes the CUPS queue printerName the default printer (lpadmin -d); fails with
        ''' lpadmin's message when CUPS refuses.</summary>
        Public Sub SetDefaultPrinter(ByVal printerName As String)
            Dim info As New ProcessStartInfo("lpadmin", "-d """ & printerName & """")
            info.UseShellExecute = False
            info.RedirectStandardError = True
            Using p As Process = Process.Start(info)
                Dim message As String = p.StandardError.ReadToEnd()
                p.WaitForExit()
                If p.ExitCode <> 0 Then
                    Throw New InvalidOperationException("lpadmin -d " & printerName & ": " & message.Trim())
                End If
            End Using
        End Sub

    End Class

End Namespace
