Imports Xunit

' 003_vb81's window "vb81".
Public Class Vb81Tests
    ''' <summary>
    ''' Labels 2, 4 and 6 show the application's name, sample time and stop time, and the times are
    ''' blank while only loader is there. The second Prepare resets the shared target before the
    ''' second window opens.
    ''' </summary>
    <Fact> Public Sub StartShowsLoaderOrTheLoadedApplication()
        Prepare(False)
        Using form = Shown(New vb81.Form1)
            Assert.Equal("vb81", form.Text)
            Assert.Equal({"loader", "", ""}, {form.Label2.Text, form.Label4.Text, form.Label6.Text})
        End Using
        Prepare(True)
        Using form = Shown(New vb81.Form1)
            Assert.Equal({"m1501", "0.001", "10"}, {form.Label2.Text, form.Label4.Text, form.Label6.Text})
        End Using
    End Sub

    ''' <summary>
    ''' StartApp refuses while the link is closed, so the started line proves Button1 reopened the
    ''' link that Button2 shut.
    ''' </summary>
    <Fact> Public Sub ConnectAfterDisconnectTakesCommandsAgain()
        Prepare(True)
        Using form = Shown(New vb81.Form1)
            form.Button2.PerformClick()
            form.Button1.PerformClick()
            form.Button5.PerformClick()
            Assert.Contains("target: started m1501", Said())
        End Using
    End Sub

    ''' <summary>
    ''' With the link closed, StartApp and UnLoadApp both return -1, so nothing starts and m1501
    ''' stays loaded.
    ''' </summary>
    <Fact> Public Sub DisconnectLeavesTheTargetDeaf()
        Prepare(True)
        Using form = Shown(New vb81.Form1)
            form.Button2.PerformClick()
            Assert.Contains("target: closed", Said())
            form.Button5.PerformClick()
            form.Button4.PerformClick()
            Assert.DoesNotContain("started", Said())
            Assert.Equal("m1501", form.Target.GetAppName())
        End Using
    End Sub

    ''' <summary>
    ''' Prepare(False) leaves loader on the target. The shipped file that Button3 loads gives sample
    ''' time 0.001 and stop time 10.
    ''' </summary>
    <Fact> Public Sub DownloadShowsTheApplication()
        Prepare(False)
        Using form = Shown(New vb81.Form1)
            form.Button3.PerformClick()
            Assert.Equal({"m1501", "0.001", "10"}, {form.Label2.Text, form.Label4.Text, form.Label6.Text})
        End Using
    End Sub

    ''' <summary>
    ''' Unloading must blank the times on screen as well as return the target to loader.
    ''' </summary>
    <Fact> Public Sub UnloadShowsLoader()
        Prepare(True)
        Using form = Shown(New vb81.Form1)
            form.Button4.PerformClick()
            Assert.Equal({"loader", "", ""}, {form.Label2.Text, form.Label4.Text, form.Label6.Text})
            Assert.Equal("loader", form.Target.GetAppName())
        End Using
    End Sub

    <Fact> Public Sub StartStartsTheApplication()
        Prepare(True)
        Using form = Shown(New vb81.Form1)
            form.Button5.PerformClick()
            Assert.Contains("target: started m1501", Said())
        End Using
    End Sub

    <Fact> Public Sub StopStopsTheApplication()
        Prepare(True)
        Using form = Shown(New vb81.Form1)
            form.Button6.PerformClick()
            Assert.Contains("target: stopped m1501", Said())
        End Using
    End Sub

    ''' <summary>
    ''' There is no Using here. EndsWith requires the closed line to be the last output once the
    ''' window has closed.
    ''' </summary>
    <Fact> Public Sub ClosingClosesTheConnection()
        Prepare(True)
        Dim form = Shown(New vb81.Form1)
        form.Close()
        Assert.EndsWith("target: closed" & Environment.NewLine, Said())
    End Sub
End Class
