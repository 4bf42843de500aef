Option Strict Off
Option Explicit On
''' <summary>
''' Lets the user choose one of four editions, keyed by the letters F, P, W and L, starting from the
''' current HVersion, and hands the choice back through shared state rather than a return value.
''' NoChange is set True on load and cleared only by Command1, so after the form closes a caller
''' learns from it whether the user confirmed. On confirmation NVersion gets the chosen letter and
''' SerialTxt a copy of SerialOld. Command2 or any other way of closing leaves NoChange True.
''' </summary>
Friend Class frmUpdate
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As frmUpdate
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

	Public Shared Property DefInstance() As frmUpdate
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmUpdate()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmUpdate)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	' For a user-only device: shows the serial number and edition that VerCmd read, and takes the
	' edition to install.
	Private Sub frmUpdate_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = LoadString(270)
		GroupBox3.Text = LoadString(271)
		optFlow0.Text = LoadString(273)
		optFlow1.Text = LoadString(274)
		optFlow2.Text = LoadString(275)
		optFlow3.Text = LoadString(272)
		Label3.Text = LoadString(276)
		Command2.Text = LoadString(26)
		Text3.Text = SerialOld
		' If HVersion is none of the four letters, no option starts checked.
		optFlow0.Checked = HVersion = "F"
		optFlow1.Checked = HVersion = "P"
		optFlow2.Checked = HVersion = "W"
		optFlow3.Checked = HVersion = "L"
		NoChange = True
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		If optFlow3.Checked Then
			NVersion = "L"
		ElseIf optFlow0.Checked Then
			NVersion = "F"
		ElseIf optFlow1.Checked Then
			NVersion = "P"
		Else
			' W is also the result when no option is checked.
			NVersion = "W"
		End If
		SerialTxt = SerialOld
		NoChange = False
		Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Close()
	End Sub
End Class
