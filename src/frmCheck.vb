Option Strict Off
Option Explicit On
''' <summary>
''' Yes/no box whose title, text and button captions are set by the caller before ShowDialog; the
''' answer goes back in the shared DirRet, 1 for Command1 and 0 for Command2.
''' </summary>
Friend Class frmCheck
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As frmCheck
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

	Public Shared Property DefInstance() As frmCheck
		Get
			' A new form is built when none exists or the last one was disposed, so the caller can
			' show the box again through DefInstance and sets its captions each time.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmCheck()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmCheck)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Private Sub frmCheck_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Closing the box without a button counts as Command2.
		DirRet = 0
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' mnuMBConnect_Click exits on 0, so only this button lets the connection attempt go ahead.
		DirRet = 1
		Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		DirRet = 0
		Close()
	End Sub
End Class
