' Stand-in for the Internet Transfer ActiveX control (AxInetCtlsObjects.AxInet). frmInitUserEntry's
' designer places one on the form and no code calls it, so it is a control with no face at run time.
Imports System.ComponentModel

Namespace AxInetCtlsObjects

    Public Class AxInet
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>The designer hands over the ActiveX state; this control keeps none.</summary>
        Public WriteOnly Property OcxState As AxHost.State
            Set(ByVal value As AxHost.State)
            End Set
        End Property

        Public Sub New()
            Visible = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
