Imports Xunit

' 001_vb83's window "vb83".
Public Class Vb83Tests
    ''' <summary>
    ''' This pairs each gain label with its slider: Label9 and HScrollBar1 for Gain/Gain, and
    ''' Label10 and HScrollBar2 for Gain1/Gain.
    ''' </summary>
    Private Shared Function Shows(ByVal form As vb83.Form1) As Object()
        Return {form.Label2.Text, form.Label4.Text, form.Label6.Text, form.Label9.Text, form.HScrollBar1.Value, form.Label10.Text, form.HScrollBar2.Value}
    End Function

    ''' <summary>
    ''' The shipped m1501 holds gains 2.5 and 1, shown on sliders 50 and 20, so a slider stands at
    ''' twenty times its gain.
    ''' </summary>
    <Fact> Public Sub StartShowsLoaderOrTheApplicationWithItsGains()
        Prepare(False)
        Using form = Shown(New vb83.Form1)
            Assert.Equal("vb83", form.Text)
            Assert.Equal({"loader", "", "", "", 0, "", 0}, Shows(form))
        End Using
        Prepare(True)
        Using form = Shown(New vb83.Form1)
            Assert.Equal({"m1501", "0.001", "10", "2.5", 50, "1", 20}, Shows(form))
        End Using
    End Sub

    <Fact> Public Sub ConnectAfterDisconnectTakesCommandsAgain()
        Prepare(True)
        Using form = Shown(New vb83.Form1)
            form.Button2.PerformClick()
            form.Button1.PerformClick()
            form.Button6.PerformClick()
            Assert.Contains("target: stopped m1501", Said())
        End Using
    End Sub

    ''' <summary>
    ''' Slider 80 would be gain 4, but SetParam and StartApp return -1 while the link is closed. So
    ''' Gain/Gain stays 2.5 and nothing starts.
    ''' </summary>
    <Fact> Public Sub DisconnectLeavesTheTargetDeaf()
        Prepare(True)
        Using form = Shown(New vb83.Form1)
            form.Button2.PerformClick()
            Assert.Contains("target: closed", Said())
            form.HScrollBar1.Value = 80
            form.Button5.PerformClick()
            Assert.DoesNotContain("started", Said())
            Assert.Equal(2.5, form.Target.GetParam(form.Target.GetParamIdx("Gain", "Gain"))(0))
        End Using
    End Sub

    ''' <summary>
    ''' The given lines go to a new temporary folder that is made current, so Button3 loads them
    ''' instead of the shipped file. Gain1 comes first there, yet Label9 still shows Gain/Gain's 1.5
    ''' on slider 30.
    ''' </summary>
    <Fact> Public Sub DownloadShowsTheFilesTimesAndGains()
        Prepare(False, "SampleTime 0.002", "StopTime 5", "Gain1/Gain 3", "Gain/Gain 1.5")
        Using form = Shown(New vb83.Form1)
            form.Button3.PerformClick()
            Assert.Equal({"m1501", "0.002", "5", "1.5", 30, "3", 60}, Shows(form))
        End Using
    End Sub

    <Fact> Public Sub UnloadEmptiesTimesAndGains()
        Prepare(True)
        Using form = Shown(New vb83.Form1)
            form.Button4.PerformClick()
            Assert.Equal({"loader", "", "", "", 0, "", 0}, Shows(form))
            Assert.Equal("loader", form.Target.GetAppName())
        End Using
    End Sub

    ''' <summary>
    ''' Each label shows its slider's value over 20, with no application loaded: 30 gives 1.5 and 71
    ''' gives 3.55.
    ''' </summary>
    <Fact> Public Sub SlidersShowTheirGains()
        Prepare(False)
        Using form = Shown(New vb83.Form1)
            form.HScrollBar1.Value = 30
            form.HScrollBar2.Value = 71
            Assert.Equal({"1.5", "3.55"}, {form.Label9.Text, form.Label10.Text})
        End Using
    End Sub

    ''' <summary>
    ''' EndsWith fixes the order: Gain/Gain at 30/20 = 1.5, then Gain1/Gain at 70/20 = 3.5, then the
    ''' start, with nothing printed after.
    ''' </summary>
    <Fact> Public Sub StartWritesTheSlidersGainsThenStarts()
        Prepare(True)
        Using form = Shown(New vb83.Form1)
            form.HScrollBar1.Value = 30
            form.HScrollBar2.Value = 70
            form.Button5.PerformClick()
            Assert.EndsWith("target: Gain/Gain = 1.5" & Environment.NewLine & "target: Gain1/Gain = 3.5" & Environment.NewLine & "target: started m1501" & Environment.NewLine, Said())
            Assert.Equal(1.5, form.Target.GetParam(form.Target.GetParamIdx("Gain", "Gain"))(0))
        End Using
    End Sub

    <Fact> Public Sub StopStopsTheApplication()
        Prepare(True)
        Using form = Shown(New vb83.Form1)
            form.Button6.PerformClick()
            Assert.Contains("target: stopped m1501", Said())
        End Using
    End Sub

    ''' <summary>
    ''' This is the same closing check as for the other windows: the closed line must be the final
    ''' output.
    ''' </summary>
    <Fact> Public Sub ClosingClosesTheConnection()
        Prepare(True)
        Dim form = Shown(New vb83.Form1)
        form.Close()
        Assert.EndsWith("target: closed" & Environment.NewLine, Said())
    End Sub
End Class
