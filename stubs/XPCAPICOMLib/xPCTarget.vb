' Stand-in for the library's target object: it asks the one TargetComputer of the process.
' Commands that change the target are refused (-1) while the protocol's link is closed.
Public Class xPCTarget
    Private Protocol As xPCProtocol

    Public Function Init(ByVal protocol As xPCProtocol) As Integer
        Me.Protocol = protocol
        Return 0
    End Function

    Public Function GetAppName() As String
        Return AppName
    End Function

    Public Function GetSampleTime() As Double
        Return SampleTime
    End Function

    Public Function GetStopTime() As Double
        Return StopTime
    End Function

    Public Function GetParamIdx(ByVal block As String, ByVal parameter As String) As Integer
        Return ParamNames.IndexOf(block & "/" & parameter)
    End Function

    Public Function GetParam(ByVal index As Integer) As Double()
        Return ParamValues(index).Clone()
    End Function

    ' The parameter keeps its size: as many values are taken as it holds.
    Public Function SetParam(ByVal index As Integer, ByVal values As Double()) As Integer
        If Not Protocol.Connected Then Return -1
        Array.Copy(values, ParamValues(index), ParamValues(index).Length)
        Say(ParamNames(index) & " = " & String.Join(" ", ParamValues(index).Select(Function(v) v.ToString(Globalization.CultureInfo.InvariantCulture))))
        Return 0
    End Function

    ' A Windows path is read below the current folder, its drive left off:
    ' c:\work\Chapt15\m1501 and m1501 give work/Chapt15/m1501/m1501.dlm.
    Public Function LoadApp(ByVal path As String, ByVal name As String) As Integer
        If Not Protocol.Connected Then Return -1
        Dim folder As String = path.Replace("\", "/")
        If folder Like "?:*" Then folder = folder.Substring(2)
        If Not Load(System.IO.Path.Combine(folder.TrimStart("/"c), name & ".dlm"), name) Then Return -1
        Say("loaded " & name)
        Return 0
    End Function

    Public Function UnLoadApp() As Integer
        If Not Protocol.Connected Then Return -1
        Say("unloaded " & AppName)
        Unload()
        Return 0
    End Function

    Public Function StartApp() As Integer
        If Not Protocol.Connected OrElse AppName = "loader" Then Return -1
        Say("started " & AppName)
        Return 0
    End Function

    Public Function StopApp() As Integer
        If Not Protocol.Connected OrElse AppName = "loader" Then Return -1
        Say("stopped " & AppName)
        Return 0
    End Function
End Class
