' Stand-in for the Internet Explorer ActiveX web browser control (AxSHDocVw.AxWebBrowser) that
' Form3 hosts. There is no COM or browser engine on this host: the control renders nothing; it
' keeps the address it is sent to, and reports the page complete once navigated.
Namespace SHDocVw
    Public Enum tagREADYSTATE
        READYSTATE_UNINITIALIZED = 0
        READYSTATE_COMPLETE = 4
    End Enum
End Namespace

Namespace AxSHDocVw
    Public Class AxWebBrowser
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState As System.Windows.Forms.AxHost.State
        Public Property LocationURL As String = ""
        Public Property ReadyState As SHDocVw.tagREADYSTATE = SHDocVw.tagREADYSTATE.READYSTATE_UNINITIALIZED

        Public Sub Navigate(URL As String)
            LocationURL = URL
            ReadyState = SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
