' Stand-in for the library's protocol object: it notes where the target is and whether the
' link is open. It opens no socket, so nothing is ever sent to the address.
Public Class xPCProtocol
    Friend Connected As Boolean

    Public Function Init() As Integer
        Return 0
    End Function

    Public Function TcpIpConnect(ByVal address As String, ByVal port As String) As Integer
        Connected = True
        Say("connected " & address & ":" & port)
        Return 0
    End Function

    Public Sub Close()
        If Connected Then Say("closed")
        Connected = False
    End Sub
End Class
