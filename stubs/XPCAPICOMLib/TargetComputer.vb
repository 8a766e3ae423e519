' Stand-in for the real-time target computer, held in the program's own process: one target
' for the whole process, whatever xPCTarget asks it. It starts with no application ("loader"),
' or with the application file that XPCTARGET_APP names, and shows each command it takes as a
' line on standard output, as a target does on its own screen.
Friend Module TargetComputer
    Friend AppName As String = "loader"
    Friend SampleTime As Double = -1
    Friend StopTime As Double = -1
    Friend ParamNames As New List(Of String)
    Friend ParamValues As New List(Of Double())

    Sub New()
        Dim file As String = Environment.GetEnvironmentVariable("XPCTARGET_APP")
        If Not String.IsNullOrEmpty(file) Then Load(file, System.IO.Path.GetFileNameWithoutExtension(file))
    End Sub

    ' Reads an application file, one line each: "SampleTime t", "StopTime t" and
    ' "Block/Parameter v ..." (invariant culture). A missing file leaves the target as it was.
    Friend Function Load(ByVal file As String, ByVal name As String) As Boolean
        If Not System.IO.File.Exists(file) Then Return False
        Unload()
        AppName = name
        For Each line As String In System.IO.File.ReadAllLines(file)
            Dim words() As String = line.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            If words.Length < 2 Then Continue For
            Dim values() As Double = words.Skip(1).Select(Function(w) Double.Parse(w, Globalization.CultureInfo.InvariantCulture)).ToArray()
            Select Case words(0)
                Case "SampleTime" : SampleTime = values(0)
                Case "StopTime" : StopTime = values(0)
                Case Else : ParamNames.Add(words(0)) : ParamValues.Add(values)
            End Select
        Next
        Return True
    End Function

    Friend Sub Unload()
        AppName = "loader"
        SampleTime = -1
        StopTime = -1
        ParamNames.Clear()
        ParamValues.Clear()
    End Sub

    Friend Sub Say(ByVal text As String)
        Console.WriteLine("target: " & text)
    End Sub
End Module
