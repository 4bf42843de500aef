Option Strict Off
Option Explicit On
''' <summary>
''' Edits the port's baud rate and BufferSize; OK applies both and Cancel closes without changing
''' either.
''' </summary>
Friend Class frmPortProperty
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As frmPortProperty
	Private Shared m_InitializingDefInstance As Boolean

	Public Sub New()
		MyBase.New()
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

	Public Shared Property DefInstance() As frmPortProperty
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmPortProperty()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmPortProperty)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	' The baud rate of the device and the port, and the buffer size that the upgrade sends in.
	Private Sub frmPortProperty_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = LoadString(250)
		Command2.Text = LoadString(26)
		' The rate is shown as text so that Command1 can compare it as a string.
		Combo1.Text = CStr(frmTerminal.DefInstance.AxMSCom.BaudRate)
		Text1.Text = CStr(BufferSize)
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' set_mbBaud runs only when the text differs from the current rate. Example: rate 9600
		' with "9600" in the combo skips it. When it fails there is just a warning, and the code
		' goes on.
		If Combo1.Text <> CStr(frmTerminal.DefInstance.AxMSCom.BaudRate) Then
			If Not set_mbBaud(Combo1.Text, frmTerminal.DefInstance.AxMSCom.Settings, 0) Then
				MsgBox(LoadString(316) & Combo1.Text & ".", MsgBoxStyle.Exclamation)
			End If
		End If
		' BufferSize is stored even after a failed baud change. Val reads the leading number, so
		' "512abc" gives 512 and text with no number gives 0.
		BufferSize = CShort(Val(Text1.Text))
		Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		' Leaves BufferSize and the port settings as they were.
		Close()
	End Sub
End Class
