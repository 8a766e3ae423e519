Imports Xunit

' 002_Project1's window "vb7".
Public Class Project1Tests
    <Fact> Public Sub StartConnects()
        Prepare(False)
        Using form = Shown(New Project1.XpcTargetForm)
            Assert.Equal("vb7", form.Text)
            Assert.Contains("target: connected 192.168.0.2:22222", Said())
        End Using
    End Sub

    ''' <summary>
    ''' StartApp refuses while the link is closed, so the started line proves Command1 reopened the
    ''' link that Command2 shut.
    ''' </summary>
    <Fact> Public Sub ConnectAfterDisconnectTakesCommandsAgain()
        Prepare(True)
        Using form = Shown(New Project1.XpcTargetForm)
            form.Command2.PerformClick()
            form.Command1.PerformClick()
            form.Command5.PerformClick()
            Assert.Contains("target: started m1501", Said())
        End Using
    End Sub

    ''' <summary>
    ''' LoadApp returns -1 while the link is closed, so the download leaves the target on loader, as
    ''' Prepare(False) left it.
    ''' </summary>
    <Fact> Public Sub DisconnectLeavesTheTargetDeaf()
        Prepare(False)
        Using form = Shown(New Project1.XpcTargetForm)
            form.Command2.PerformClick()
            Assert.Contains("target: closed", Said())
            form.Command3.PerformClick()
            Assert.Equal("loader", form.Target.GetAppName())
        End Using
    End Sub

    ''' <summary>
    ''' Prepare makes the base directory current, so Command3 reads the shipped m1501 application
    ''' file from under it.
    ''' </summary>
    <Fact> Public Sub DownloadLoadsTheApplication()
        Prepare(False)
        Using form = Shown(New Project1.XpcTargetForm)
            form.Command3.PerformClick()
            Assert.Equal("m1501", form.Target.GetAppName())
        End Using
    End Sub

    <Fact> Public Sub UnloadUnloadsTheApplication()
        Prepare(True)
        Using form = Shown(New Project1.XpcTargetForm)
            form.Command4.PerformClick()
            Assert.Equal("loader", form.Target.GetAppName())
        End Using
    End Sub

    <Fact> Public Sub StartStartsTheApplication()
        Prepare(True)
        Using form = Shown(New Project1.XpcTargetForm)
            form.Command5.PerformClick()
            Assert.Contains("target: started m1501", Said())
        End Using
    End Sub

    <Fact> Public Sub StopStopsTheApplication()
        Prepare(True)
        Using form = Shown(New Project1.XpcTargetForm)
            form.Command6.PerformClick()
            Assert.Contains("target: stopped m1501", Said())
        End Using
    End Sub

    ''' <summary>
    ''' There is no Using here. EndsWith requires the closed line to be the last thing printed once
    ''' the window has closed.
    ''' </summary>
    <Fact> Public Sub ClosingClosesTheConnection()
        Prepare(True)
        Dim form = Shown(New Project1.XpcTargetForm)
        form.Close()
        Assert.EndsWith("target: closed" & Environment.NewLine, Said())
    End Sub
End Class
