Option Strict Off
Option Explicit On
''' <summary>
''' Shows the current serial number and the edition name that frmModel.EditionName gives for
''' HVersion, and reports the answer only through shared state. NoChange is set True on load and
''' cleared by Command1 alone, which also copies SerialOld into SerialTxt. Closing by Command2 or
''' any other way leaves NoChange True, so the caller sees no upgrade. NVersion is never set here,
''' so the edition is left as it was.
''' </summary>
Friend Class lineSpace
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As lineSpace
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

	Public Shared Property DefInstance() As lineSpace
		Get
			' Once the shared instance is disposed it is replaced by a fresh one on the next
			' access, and the flag makes the constructor register that new instance as the
			' default.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New lineSpace()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As lineSpace)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	' Confirms the upgrade of a user-only device whose edition stays, with its serial number.
	Private Sub lineSpace_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = LoadString(151)
		Label3.Text = LoadString(276)
		Label1.Text = LoadString(271)
		Command2.Text = LoadString(26)
		Text3.Text = SerialOld
		Text1.Text = frmModel.EditionName(HVersion)
		NoChange = True
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		SerialTxt = SerialOld
		NoChange = False
		Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Close()
	End Sub
End Class
