Option Strict Off
Option Explicit On
Friend Class MBDirView
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As MBDirView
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

	Public Shared Property DefInstance() As MBDirView
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New MBDirView()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As MBDirView)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	' The dialog on the device's memory for every file job; the callers' flags say what it is for
	' (ReceiveFile, SendFile, MBManagement, or none of them to display a file) and DirRet says what
	' came of it: 0 cancelled.
	Private Sub MBDirView_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim I As Short
		' The callers turn the embosser back on after the dialog; embOff stays as it is for them.
		If Not embOff Then
			SendCommand2(StartCmd & "em off" & EndCmd, 0, False)
		End If
		DirCmd()
		FreeCmd()
		List1.Items.Clear()
		For I = 0 To DirLen - 1
			List1.Items.Add(DirTxt(I))
		Next I
		DirInd = 0
		If DirLen > 0 Then List1.SelectedIndex = 0
		Label2.Text = DirFree
		Command1.Text = LoadString(34)
		Command2.Text = LoadString(26)
		Frame1.Visible = SendFile
		Command1.Visible = Not SendFile And Not MBManagement
		If ReceiveFile Then
			Me.Text = LoadString(174)
		ElseIf SendFile Then
			Me.Text = LoadString(154)
		ElseIf MBManagement Then
			Me.Text = LoadString(70)
		Else
			Me.Text = LoadString(77)
		End If
	End Sub

	Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
		DirInd = List1.SelectedIndex
	End Sub

	' The name is the text before the page column that DirCmd pads to.
	Private Function ChosenName() As String
		ChosenName = Trim(Microsoft.VisualBasic.Left(DirTxt(DirInd), 20))
	End Function

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		DirRet = 0
		If DirLen > 0 Then
			If ReceiveFile Then
				ReceiveFileName = ChosenName()
			Else
				SendCommand2(StartCmd & "pr " & ChosenName() & EndCmd, 0, False)
				DisplayFile = DisplayFile + 2
				frmTerminal.DefInstance.txtTerm.ReadOnly = False
			End If
			DirRet = 1
		End If
		Close()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		DirRet = 0
		Close()
	End Sub

	' Stores the sent file under the typed name; DirRet stays 2, so the embosser stays off.
	Private Sub cmdStore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStore.Click
		If Trim(Text1.Text) = "" Then Exit Sub
		VZ80 = True
		VZ80File = UCase(Trim(Text1.Text))
		Close()
	End Sub

	Private Sub cmdEmboss_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEmboss.Click
		DirRet = 1
		Close()
	End Sub

	' ShowData sends nothing to the screen or the log while either flag is set.
	Private Sub MBDirView_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		ReceiveFile = False
		SendFile = False
	End Sub
End Class
