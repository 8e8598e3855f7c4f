' Stand-in for the Windows Script Host network object (ProgID "WScript.Network"), which the print
' screens create with CreateObject to make the printer chosen in the print dialog the default one.
' Here the printers are CUPS queues.
Imports System.Diagnostics
Imports System.Runtime.InteropServices

Namespace IWshRuntimeLibrary

    <ProgId("WScript.Network")>
    Public Class WshNetwork

        ''' <summary>Makes the CUPS queue printerName the user's default printer, as Windows does
        ''' (lpoptions -d: the user's own setting, which needs no admin rights and goes before the
        ''' server's default); fails with lpoptions' message when CUPS refuses.</summary>
        Public Sub SetDefaultPrinter(ByVal printerName As String)
            Dim info As New ProcessStartInfo("lpoptions", "-d """ & printerName & """")
            info.UseShellExecute = False
            info.RedirectStandardOutput = True
            info.RedirectStandardError = True
            Using p As Process = Process.Start(info)
                p.StandardOutput.ReadToEnd()
                Dim message As String = p.StandardError.ReadToEnd()
                p.WaitForExit()
                If p.ExitCode <> 0 Then
                    Throw New InvalidOperationException("lpoptions -d " & printerName & ": " & message.Trim())
                End If
            End Using
        End Sub

    End Class

End Namespace
