Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The stand-in target is one for the whole process, so each test first brings it to the state
' it needs through the library, as another program would, and then reads the target's lines.
Friend Module Target
    Friend ReadOnly Output As New IO.StringWriter
    Private ReadOnly Shipped As String = AppDomain.CurrentDomain.BaseDirectory

    ' Loads m1501 on the target, or unloads it, from the shipped application file or from
    ' one written with the given lines.
    Friend Sub Prepare(ByVal loaded As Boolean, ByVal ParamArray lines() As String)
        Environment.CurrentDirectory = Shipped
        If lines.Length > 0 Then
            Environment.CurrentDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
            IO.File.WriteAllLines(IO.Directory.CreateDirectory("work/Chapt15/m1501").FullName & "/m1501.dlm", lines)
        End If
        Dim protocol As New XPCAPICOMLib.xPCProtocol, target As New XPCAPICOMLib.xPCTarget
        protocol.TcpIpConnect("127.0.0.1", "22222")
        target.Init(protocol)
        If loaded Then Assert.Equal(0, target.LoadApp("c:\work\Chapt15\m1501", "m1501")) Else target.UnLoadApp()
        protocol.Close()
        Console.SetOut(Output)
        Output.GetStringBuilder().Clear()
    End Sub

    Friend Function Shown(Of T As Form)(ByVal form As T) As T
        form.Show()
        Return form
    End Function

    Friend Function Said() As String
        Return Output.ToString()
    End Function
End Module
