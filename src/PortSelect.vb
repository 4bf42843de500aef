Option Strict Off
Option Explicit On
''' <summary>
''' Lets the user pick the port name and whether the link is USB, then writes both onto
''' frmTerminal's port object and its AccessibleName; the answer goes back in the shared DirRet, 1
''' after OK and 0 after Cancel or any other close.
''' </summary>
Friend Class PortSelect
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As PortSelect
	Private Shared m_InitializingDefInstance As Boolean

	Public Sub New()
		MyBase.New()
		' The first instance becomes the default one only while DefInstance is building it, or
		' when this form's type is the entry point's; other instances leave the default alone.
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
		InitializeComponent()
	End Sub

	Public Shared Property DefInstance() As PortSelect
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New PortSelect()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As PortSelect)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Private Sub PortSelect_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Combo1.Items.Clear()
		' The combo is refilled on each load with the ports present now, and the current name is
		' set after it, so a name that is not in the list still shows.
		Combo1.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
		Combo1.Text = frmTerminal.DefInstance.AxMSCom.PortName
		' USB is marked only by the text "usb" in frmTerminal's AccessibleName, which
		' mnuEmbossFile_Click also reads to send 28 bytes per write.
		chkUSB.Checked = frmTerminal.DefInstance.AccessibleName = "usb"
		DirRet = 0
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' The typed name may be any device path, such as a pty.
		If frmTerminal.DefInstance.AxMSCom.PortName <> Combo1.Text Then
			frmTerminal.DefInstance.AxMSCom.PortName = Combo1.Text
		End If
		If chkUSB.Checked Then
			frmTerminal.DefInstance.AccessibleName = "usb"
		Else
			frmTerminal.DefInstance.AccessibleName = ""
		End If
		' mnuMBConnect_Click stops when DirRet is 0, so this 1 lets it go on to the confirmation
		' box.
		DirRet = 1
		Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		DirRet = 0
		Close()
	End Sub
End Class
