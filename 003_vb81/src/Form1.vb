' Controls a remote target through a COM library. Load creates a protocol object, opens a TCP/IP
' connection, and initialises target and scopes objects on that same protocol. The target's
' application name is shown, plus its sample and stop times when the name is not "loader". Buttons
' reconnect, close, load, unload, start and stop an application, and load and unload refresh the
' labels.
Imports XPCAPICOMLib

Public Class Form1
    ''' <summary>
    ''' These fields are assigned only in Form1_Load, and every handler uses them.
    ''' </summary>
    Public Protocol As xPCProtocol
    Public Target As xPCTarget
    Public Scopes As xPCScopes

    Private Sub Form1_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Protocol.Close()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ret As Integer

        'オブジェクトの作成
        Protocol = New xPCProtocol
        Target = New xPCTarget
        Scopes = New xPCScopes
        'オブジェクトの初期化
        ret = Protocol.Init()
        ret = Protocol.TcpIpConnect("192.168.0.2", "22222")
        ' Target and Scopes are initialised after connecting and share the one Protocol instance.
        ret = Target.Init(Protocol)
        ret = Scopes.Init(Protocol)

        Label2.Text = Target.GetAppName

        ' Button4 also writes "loader" after unloading, so times are read only when an application
        ' is loaded.
        If Target.GetAppName <> "loader" Then
            Label4.Text = Target.GetSampleTime
            Label6.Text = Target.GetStopTime
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ret As Integer
        ret = Protocol.TcpIpConnect("192.168.0.2", "22222")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Only the connection is closed, so Button1 can reconnect the same Protocol.
        Protocol.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ret As Integer
        ret = Target.LoadApp("c:\work\Chapt15\m1501", "m1501")
        Label2.Text = Target.GetAppName
        Label4.Text = Target.GetSampleTime
        Label6.Text = Target.GetStopTime
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim ret As Integer
        ret = Target.UnLoadApp()
        Label2.Text = "loader"
        Label4.Text = ""
        Label6.Text = ""
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim ret As Integer
        ret = Target.StartApp()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim ret As Integer
        ret = Target.StopApp()
    End Sub
End Class
