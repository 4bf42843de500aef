Option Strict Off
Option Explicit On
''' <summary>
''' Holds only the default-instance machinery. DefInstance hands out one shared frmWait, building a
''' new one when none exists or the last was disposed. The constructor takes an instance as the
''' default while DefInstance is building it, or when frmWait declares the entry point.
''' </summary>
Friend Class frmWait
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As frmWait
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

	Public Shared Property DefInstance() As frmWait
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmWait()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmWait)
			m_vb6FormDefInstance = Value
		End Set
	End Property
End Class
