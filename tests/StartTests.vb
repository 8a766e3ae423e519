Imports Xunit

' Each program's own start: its window is made, loads and connects.
Public Class StartTests
    <Theory, InlineData("vb81.exe"), InlineData("Project1.exe"), InlineData("vb83.exe")>
    Public Sub ProgramStartsAndConnects(ByVal program As String)
        Dim start As New ProcessStartInfo("mono", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program)) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using process = Diagnostics.Process.Start(start)
            ' Only the first line is read, so connecting must be the first thing the program
            ' reports.
            Dim line As String = process.StandardOutput.ReadLine()
            process.Kill()
            Assert.Equal("target: connected 192.168.0.2:22222", line)
        End Using
    End Sub
End Class
