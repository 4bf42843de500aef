Option Strict Off
Option Explicit On
''' <summary>
''' Confirms a change of the device's model; only Command1 copies NVersion into HVersion and sets
''' ModelUpdate, and any other close leaves NoChange True as Load set it.
''' </summary>
Friend Class frmModel
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As frmModel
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

	Public Shared Property DefInstance() As frmModel
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmModel()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmModel)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	' Asks to change the device's model from HVersion to the NVersion chosen in frmUpdate.
	Private Sub frmModel_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = LoadString(151)
		' The question is built from two captions around the current and the chosen edition names.
		Label1.Text = LoadString(317) & EditionName(HVersion) & LoadString(318) & EditionName(NVersion) & "?"
		Command2.Text = LoadString(26)
		NoChange = True
	End Sub

	''' <summary>The edition's name, as PagingSet lists the letters F, P, W and L.</summary>
	Friend Shared Function EditionName(ByVal Letter As String) As String
		' Only F, P and L have their own caption; any other letter, such as W, gets
		' LoadString(275).
		Select Case Letter
			Case "F"
				EditionName = LoadString(273)
			Case "P"
				EditionName = LoadString(274)
			Case "L"
				EditionName = LoadString(272)
			Case Else
				EditionName = LoadString(275)
		End Select
	End Function

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		ModelUpdate = True
		' HVersion is overwritten here, so later readers see the new model. Example: HVersion "P"
		' and NVersion "F" leave both "F", with NoChange False.
		HVersion = NVersion
		NoChange = False
		Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		' Leaves ModelUpdate and HVersion untouched, and NoChange stays True.
		Close()
	End Sub
End Class
