' Stand-in for the Winsock ActiveX control (AxMSWinsockLib.AxWinsock) as frmLanCom uses it: a TCP client
' on System.Net.Sockets. Like the control, it has no face at run time and raises its events on the UI
' thread (Control.BeginInvoke); received bytes wait in a buffer until GetData takes them.
Imports System.ComponentModel
Imports System.Net.Sockets
Imports System.Text

Namespace AxMSWinsockLib

    Public Class AxWinsock
        Inherits Control
        Implements ISupportInitialize

        ' The control turned bytes into text with the system's code page; the program's is Japanese.
        Private Shared ReadOnly CodePage As Encoding = Encoding.GetEncoding(932)

        Private sock As Socket
        Private ReadOnly pending As New List(Of Byte)
        Private ReadOnly readBuffer(4095) As Byte

        Public Event ConnectEvent As EventHandler
        Public Event CloseEvent As EventHandler
        Public Event SendComplete As EventHandler
        Public Event DataArrival(ByVal sender As Object, ByVal e As DMSWinsockControlEvents_DataArrivalEvent)
        Public Event [Error](ByVal sender As Object, ByVal e As DMSWinsockControlEvents_ErrorEvent)

        Public Property RemoteHost As String = ""
        Public Property RemotePort As Integer

        ''' <summary>The designer hands over the ActiveX state; this control keeps none.</summary>
        Public WriteOnly Property OcxState As AxHost.State
            Set(ByVal value As AxHost.State)
            End Set
        End Property

        Public Sub New()
            Visible = False
        End Sub

        ''' <summary>Starts connecting to RemoteHost:RemotePort; ConnectEvent or Error follows.</summary>
        Public Sub Connect()
            If Not IsHandleCreated Then CreateHandle()
            Dim s As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            sock = s
            s.BeginConnect(RemoteHost, RemotePort, Sub(ar) Connected(s, ar), Nothing)
        End Sub

        ''' <summary>Takes every byte received so far as text (empty when nothing is waiting).</summary>
        Public Sub GetData(ByRef data As String)
            SyncLock pending
                data = CodePage.GetString(pending.ToArray())
                pending.Clear()
            End SyncLock
        End Sub

        ''' <summary>Sends the text; SendComplete follows once it has gone out.</summary>
        Public Sub SendData(ByVal data As String)
            Dim s As Socket = sock
            If s Is Nothing Then Throw New InvalidOperationException("Winsock: not connected")
            Dim bytes As Byte() = CodePage.GetBytes(data)
            s.BeginSend(bytes, 0, bytes.Length, SocketFlags.None, Sub(ar) Sent(s, ar), Nothing)
        End Sub

        ''' <summary>Closes the connection; no event is raised for it afterwards.</summary>
        Public Sub Close()
            Dim s As Socket = sock
            sock = Nothing
            If s IsNot Nothing Then s.Close()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Sub Connected(ByVal s As Socket, ByVal ar As IAsyncResult)
            Try
                s.EndConnect(ar)
            Catch ex As SocketException
                RaiseError(s, ex)
                Return
            Catch ex As ObjectDisposedException
                Return
            End Try
            Post(s, Sub() RaiseEvent ConnectEvent(Me, EventArgs.Empty))
            Receive(s)
        End Sub

        Private Sub Receive(ByVal s As Socket)
            Try
                s.BeginReceive(readBuffer, 0, readBuffer.Length, SocketFlags.None, Sub(ar) Received(s, ar), Nothing)
            Catch ex As ObjectDisposedException
            End Try
        End Sub

        Private Sub Received(ByVal s As Socket, ByVal ar As IAsyncResult)
            Dim n As Integer
            Try
                n = s.EndReceive(ar)
            Catch ex As SocketException
                RaiseError(s, ex)
                Return
            Catch ex As ObjectDisposedException
                Return
            End Try
            If n = 0 Then
                ' The other side closed the connection.
                Post(s, Sub() RaiseEvent CloseEvent(Me, EventArgs.Empty))
                Return
            End If
            SyncLock pending
                For i As Integer = 0 To n - 1
                    pending.Add(readBuffer(i))
                Next
            End SyncLock
            Post(s, AddressOf RaiseDataArrival)
            Receive(s)
        End Sub

        Private Sub RaiseDataArrival()
            ' An earlier DataArrival handler may already have taken these bytes with GetData.
            Dim waiting As Integer
            SyncLock pending
                waiting = pending.Count
            End SyncLock
            If waiting > 0 Then RaiseEvent DataArrival(Me, New DMSWinsockControlEvents_DataArrivalEvent())
        End Sub

        Private Sub Sent(ByVal s As Socket, ByVal ar As IAsyncResult)
            Try
                s.EndSend(ar)
            Catch ex As SocketException
                RaiseError(s, ex)
                Return
            Catch ex As ObjectDisposedException
                Return
            End Try
            Post(s, Sub() RaiseEvent SendComplete(Me, EventArgs.Empty))
        End Sub

        Private Sub RaiseError(ByVal s As Socket, ByVal ex As SocketException)
            Dim number As Short = CShort(ex.SocketErrorCode)
            Post(s, Sub() RaiseEvent [Error](Me, New DMSWinsockControlEvents_ErrorEvent(number)))
        End Sub

        ' Runs the event on the UI thread, unless the connection it belongs to has been closed by then.
        Private Sub Post(ByVal s As Socket, ByVal raise As Action)
            If s IsNot sock OrElse IsDisposed Then Return
            Try
                BeginInvoke(Sub()
                                If s Is sock Then raise()
                            End Sub)
            Catch ex As InvalidOperationException
                ' The form was closed and its window destroyed meanwhile: nobody is left to tell.
            End Try
        End Sub

    End Class

    Public Class DMSWinsockControlEvents_DataArrivalEvent
        Inherits EventArgs
    End Class

    Public Class DMSWinsockControlEvents_ErrorEvent
        Inherits EventArgs

        ''' <summary>The Windows Sockets error number (e.g. 10061 for a refused connection).</summary>
        Public number As Short

        Public Sub New(ByVal number As Short)
            Me.number = number
        End Sub
    End Class

End Namespace
