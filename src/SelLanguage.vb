Option Strict Off
Option Explicit On
Friend Class SelLanguage
	Inherits System.Windows.Forms.Form
	
	Private Shared m_vb6FormDefInstance As SelLanguage
	Private Shared m_InitializingDefInstance As Boolean
	
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			' Set only by DefInstance, so the instance it creates registers itself as the default.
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
	
	Public Shared Property DefInstance() As SelLanguage
		Get
			' A disposed default instance is replaced, so the form can be shown again after Close.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New SelLanguage()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As SelLanguage)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		Dim LType As String
		
		SLanguage = Combo1.SelectedIndex
		
		' Indices 0 to 2 equal the device code. Higher ones are mapped by firmware type, the
		' inverse of the conversion in SelLanguage_Load, so change both together.
		If SLanguage > 2 Then
			' In case of language other than the first three, 
			' Must be proper adjusted according to device version
			LType = Mid(SendFileName, 4, 1)
			
			' Types without a branch keep the index as the code. Example: type C, index 3 gives
			' code 5; type G, index 5 gives code 7.
			If LType = "C" Then
				SLanguage = SLanguage + 2
			ElseIf LType = "D" Then 
				SLanguage = SLanguage + 1
			ElseIf LType = "E" Then 
				' Type E lists two extra entries: index 3 gives code 4, index 4 gives code 7.
				If SLanguage = 3 Then
					SLanguage = 4
				Else
					SLanguage = 7
				End If
			ElseIf LType = "G" Then 
				' Dutch CPU 
				If SLanguage > 4 Then ' in German has 2 Strings
					SLanguage = SLanguage + 2
				End If
			ElseIf LType = "S" Then 
				If SLanguage > 3 Then ' in SPANISH has 2 Strings
					SLanguage = SLanguage + 2
				End If
			End If
		End If
		' Only OK clears NoChange; Cancel keeps the True set on load.
		NoChange = False
		Close()
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Close()
	End Sub
	
	Private Sub SelLanguage_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Process language string,according to valid Code version / language 
		Dim I As Integer
		Dim LType As String
		
		Combo1.Items.Clear()
		' Default Language always present
		Combo1.Items.Add(LoadString(200)) ' Italian
		Combo1.Items.Add(LoadString(201)) ' English
		Combo1.Items.Add(LoadString(202)) ' French
		
		' Mid is 1-based. A name shorter than four characters gives an empty string, so only the
		' common languages are listed.
		LType = Mid(SendFileName, 4, 1)
		' Item order fixes the index-to-code mapping, so reordering entries changes the codes sent
		' back.
		If LType = "A" Then
			Combo1.Items.Add(LoadString(203)) ' Dutch
			Combo1.Items.Add(LoadString(204)) ' Danish
			Combo1.Items.Add(LoadString(205)) ' Spanish
		ElseIf LType = "B" Then 
			Combo1.Items.Add(LoadString(220)) ' Czech
			Combo1.Items.Add(LoadString(217)) ' Bulgari
			Combo1.Items.Add(LoadString(224)) ' Euskadi
			Combo1.Items.Add(LoadString(207)) ' German
			Combo1.Items.Add(LoadString(216)) ' Rumanian
		ElseIf LType = "C" Then 
			Combo1.Items.Add(LoadString(219)) ' Swedish
			Combo1.Items.Add(LoadString(206)) ' Danish
			Combo1.Items.Add(LoadString(213)) ' Portuguese
		ElseIf LType = "D" Then 
			Combo1.Items.Add(LoadString(212)) ' Polish
			Combo1.Items.Add(LoadString(209)) ' Yugoslavian
			Combo1.Items.Add(LoadString(208)) ' Greece
			Combo1.Items.Add(LoadString(211)) ' Slovene
		ElseIf LType = "E" Then 
			Combo1.Items.Add(LoadString(223)) ' Slovak East
			Combo1.Items.Add(LoadString(214)) ' Italian
		ElseIf LType = "F" Then 
			' Device Type F Spanish and Catalan Languages
			Combo1.Items.Add(LoadString(221)) ' Catalan
			
		ElseIf LType = "G" Then 
			' Device Type G= Dutsch Belgian, Italy, Slovene
			Combo1.Items.Add(LoadString(203)) ' Dutsch Belgian
			Combo1.Items.Add(LoadString(222)) ' Italian
			Combo1.Items.Add(LoadString(211)) ' Slovene
		ElseIf LType = "H" Then 
			' Device Type H= Czech and English at a different pos.
			Combo1.Items.Add(LoadString(225)) ' CZE ENG
		ElseIf LType = "S" Then 
			' Device Type S=Dutsch alias Hollandish
			Combo1.Items.Add(LoadString(203)) ' Dutch
			Combo1.Items.Add(LoadString(218)) ' Norsk
			Combo1.Items.Add(LoadString(207)) ' German
		End If


		' Set current language
		I = SLanguage
		If I > 2 Then
			' In case of language other than the first three
			' Must be proper adjusted according to device version
			LType = Mid(SendFileName, 4, 1)
			If LType = "C" Then
				I = SLanguage - 2
			ElseIf LType = "D" Then 
				I = SLanguage - 1
			ElseIf LType = "E" Then 
				If SLanguage = 4 Then
					I = 3
				Else
					I = 4
				End If
				
			ElseIf LType = "G" Then 
				If I > 4 Then
					' Dutch CPU 
					I = SLanguage - 2 ' im German have 2 Strings
				End If
				
			ElseIf LType = "S" Then 
				If I > 3 Then
					
					I = SLanguage - 2 ' in SPANISH has 2 Strings
				End If
			End If
		End If
		' A code whose converted index has no entry for this firmware type throws
		' ArgumentOutOfRangeException.
		Combo1.SelectedIndex = I
		NoChange = True
	End Sub
End Class
