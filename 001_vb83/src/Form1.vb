' Panel for a remote real-time target application reached through XPCAPICOM. On load it connects
' over TCP/IP, binds Target and Scopes to that one Protocol connection and, if an application is
' loaded, shows its name, sample time, stop time and two gain parameters. Each gain maps to a
' scroll bar at 20 steps per unit. Buttons reconnect, close, load, unload, start and stop, and
' Start writes both scroll-bar gains to the target before running.
Option Strict Off
Option Explicit On
Imports XPCAPICOMLib

Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Target and Scopes work through this connection, so Protocol must be initialised and
    ''' connected before their Init calls.
    ''' </summary>
    Public Protocol As xPCProtocol
    Public Target As xPCTarget
    Public Scopes As xPCScopes

    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim ret As Integer
        Dim gain() As Double

        Protocol = New xPCProtocol
        Target = New xPCTarget
        Scopes = New xPCScopes

        ret = Protocol.Init()
        ret = Protocol.TcpIpConnect("192.168.0.2", "22222")

        ret = Target.Init(Protocol)
        ret = Scopes.Init(Protocol)

        Label2.Text = Target.GetAppName()
        ' "loader" is the name this form also shows after unloading, so parameters are read only
        ' when a real application is present.
        If (Target.GetAppName() <> "loader") Then
            Label4.Text = Target.GetSampleTime()
            Label6.Text = Target.GetStopTime()
            ' GetParamIdx finds a parameter by block path and name, and GetParam returns an array
            ' of which only the first element is shown. For example, a gain of 2.5 sets the bar to
            ' 50. A product outside the bar's Minimum–Maximum range throws.
            gain = Target.GetParam(Target.GetParamIdx("Gain", "Gain"))
            Label9.Text = gain(0)
            HScrollBar1.Value = gain(0) * 20
            gain = Target.GetParam(Target.GetParamIdx("Gain1", "Gain"))
            Label10.Text = gain(0)
            HScrollBar2.Value = gain(0) * 20
        End If
    End Sub


    Private Sub Form1_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Protocol.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ret As Integer

        ret = Protocol.TcpIpConnect("192.168.0.2", "22222")

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Protocol.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ret As Integer
        Dim gain() As Double

        ' Loading replaces the running application, so every display is re-read, the same way as
        ' at startup.
        ret = Target.LoadApp("c:\work\Chapt15\m1501", "m1501")

        Label2.Text = Target.GetAppName()
        Label4.Text = Target.GetSampleTime()
        Label6.Text = Target.GetStopTime()
        gain = Target.GetParam(Target.GetParamIdx("Gain", "Gain"))
        Label9.Text = gain(0)
        HScrollBar1.Value = gain(0) * 20
        gain = Target.GetParam(Target.GetParamIdx("Gain1", "Gain"))
        Label10.Text = gain(0)
        HScrollBar2.Value = gain(0) * 20
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim ret As Integer

        ret = Target.UnLoadApp()

        ' Setting Value raises ValueChanged, which writes "0" into Label9, so the bars are reset
        ' before the gains are emptied.
        HScrollBar1.Value = 0
        HScrollBar2.Value = 0

        Label2.Text = "loader"
        Label4.Text = ""
        Label6.Text = ""
        Label9.Text = ""
        Label10.Text = ""
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim ret As Integer
        Dim gain(1) As Double

        ' This reverses the load-time scaling, so a bar at 50 sends 2.5. Both gains are written
        ' before StartApp, so the run starts with the values shown.
        gain(0) = HScrollBar1.Value / 20
        ret = Target.SetParam(Target.GetParamIdx("Gain", "Gain"), gain)
        gain(0) = HScrollBar2.Value / 20
        ret = Target.SetParam(Target.GetParamIdx("Gain1", "Gain"), gain)

        ret = Target.StartApp()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim ret As Integer
        ret = Target.StopApp()
    End Sub

    Private Sub HScrollBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBar1.ValueChanged
        ' Division by 20 gives a Double, so a bar at 25 shows 1.25.
        Label9.Text = HScrollBar1.Value / 20
    End Sub

    Private Sub HScrollBar2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBar2.ValueChanged
        Label10.Text = HScrollBar2.Value / 20
    End Sub
End Class
