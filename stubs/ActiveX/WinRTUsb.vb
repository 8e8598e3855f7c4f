' Stand-in for the USB driver's link object (WINRTUSBLib.WinRTUsb) through which frmUsbCom talks to the
' USB time recorder. This machine has neither the recorder nor its driver: opening the link fails as the
' driver fails when no recorder is attached, and frmUsbCom reports "タイムレコーダと接続できません！".
Namespace WINRTUSBLib

    Public Class WinRTUsb

        ''' <summary>Opens the link to the named device; there is none here, so it fails.</summary>
        Public WriteOnly Property LinkName As String
            Set(ByVal value As String)
                Throw New IO.IOException("USB device " & value & " not found")
            End Set
        End Property

        ''' <summary>Sends or receives one bulk block on the open link; with no device there is no link.</summary>
        Public Function BulkTransfer(ByVal pipe As Integer, ByVal count As Integer, ByRef buffer As Byte) As Integer
            Throw New IO.IOException("no USB device open")
        End Function

    End Class

End Namespace
