' Stand-in for one member of the Visual Basic run-time's My.Computer.Network: Mono's
' Network.UploadFile throws a NullReferenceException in its progress dialog when showUI is True.
' This UploadFile, of the form the program calls, does the same upload through the run-time's own
' member without the progress dialog; every other member of Network is the run-time's.
Namespace My
    Partial Friend Class MyComputer
        Private ReadOnly UploadingNetwork As New Network

        Public Shadows ReadOnly Property Network As Network
            Get
                Return UploadingNetwork
            End Get
        End Property
    End Class

    Friend Class Network
        Inherits Microsoft.VisualBasic.Devices.Network

        Public Overloads Sub UploadFile(sourceFileName As String, address As Uri, userName As String, password As String, showUI As Boolean, connectionTimeout As Integer)
            MyBase.UploadFile(sourceFileName, address, userName, password, False, connectionTimeout)
        End Sub
    End Class
End Namespace
