' Drives a remote target through COM objects from a simple form. On load it creates protocol,
' target and scopes objects, initializes the protocol, opens a TCP/IP connection, then initializes
' the target and scopes over that protocol. Buttons reconnect, close the connection, and load,
' unload, start or stop the application. Closing the form closes the protocol. A shared default
' instance is kept for form-style access.
Option Strict Off
Option Explicit On
Partial Friend Class XpcTargetForm
	Inherits System.Windows.Forms.Form
	
	Public Sub New()
		MyBase.New()
		' Only the first instance becomes the default. It is adopted either while DefInstance is
		' building it or when this class declares the entry point; any reflection exception is
		' swallowed.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try 
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	Private Shared m_vb6FormDefInstance As XpcTargetForm
	Private Shared m_InitializingDefInstance As Boolean
	Private Terminated As Boolean
	<System.STAThread()> Public Shared Sub Main()
		System.Windows.Forms.Application.Run(New XpcTargetForm)
	End Sub
	Public Shared Property DefInstance() As XpcTargetForm
		Get
			' A disposed default is replaced on next access. The flag tells the constructor to
			' adopt the new instance.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New XpcTargetForm()
                m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As XpcTargetForm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	Public Protocol As XPCAPICOMLib.xPCProtocol
	Public Target As XPCAPICOMLib.xPCTarget
	Public Scopes As XPCAPICOMLib.xPCScopes
	
	
	Private Sub XpcTargetForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim tmp As Object
		Protocol = New XPCAPICOMLib.xPCProtocol
		Target = New XPCAPICOMLib.xPCTarget
		Scopes = New XPCAPICOMLib.xPCScopes
		
		' The protocol must be initialized and connected before Target and Scopes receive it.
		' Every button handler assumes this Load already filled the fields.
		tmp = Protocol.Init
		tmp = Protocol.TcpIpConnect("192.168.0.2", "22222")
		tmp = Target.Init(Protocol)
		tmp = Scopes.Init(Protocol)
		
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim tmp As Object
		
		' Reconnects with the same endpoint as Load, for example after Command2 closed it.
		tmp = Protocol.TcpIpConnect("192.168.0.2", "22222")
	End Sub
	
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		
		Protocol.Close()
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Dim tmp As Object
        tmp = Target.LoadApp("c:\work\Chapt15\m1501", "m1501")
	End Sub
	
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		Dim tmp As Object
        tmp = Target.UnLoadApp
    End Sub
	
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		Dim tmp As Object
        tmp = Target.StartApp
	End Sub
	
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		Dim tmp As Object
        tmp = Target.StopApp
	End Sub
	
	''' <summary>
	''' Dispose calls this at most once, guarded by Terminated.
	''' </summary>
	Private Sub Form_Terminate()
        Protocol.Close()
    End Sub
	''' <summary>
	''' Closing the form releases the connection opened in Load.
	''' </summary>
	Private Sub XpcTargetForm_Closed(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		Protocol.Close()
	End Sub
End Class
