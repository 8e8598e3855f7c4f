' Stand-in for the Windows shell object (ProgID "Shell.Application"), which the setup's date page
' creates with CreateObject to open the Windows clock dialog. The clock here is the host system's;
' the stand-in shows the date and time the program reads from it.
Imports System.Runtime.InteropServices

Namespace Shell32

    <ProgId("Shell.Application")>
    Public Class Shell

        ''' <summary>Shows the current date and time of this computer.</summary>
        Public Sub SetTime()
            MessageBox.Show("現在の日付と時刻: " & DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss") & vbCrLf &
                            "時計はこのコンピュータのシステムで設定してください。", "日付と時刻")
        End Sub

    End Class

End Namespace
