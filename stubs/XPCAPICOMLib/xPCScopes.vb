' Stand-in for the library's scopes object: the programs only initialise it.
Public Class xPCScopes
    Public Function Init(ByVal protocol As xPCProtocol) As Integer
        Return 0
    End Function
End Class
