''' <summary>
''' Dialog where the user picks one of four flow options and enters a serial text, passing the
''' result back through the shared variables HVersion, SerialTxt and NoChange. Load fills the
''' captions from string resources, clears the text, selects optFlow0 and sets NoChange to True.
''' Only Command1 copies the option letter and text and sets NoChange to False, so closing the form
''' any other way leaves NoChange True. DefInstance creates a shared default instance on first use
''' and reuses it until it is disposed.
''' </summary>
Friend Class PagingSet
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared default instance returned by DefInstance; it stays Nothing until DefInstance or a
    ''' start-up construction fills it.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As PagingSet
    ''' <summary>
    ''' True only while DefInstance is constructing, so the constructor stores that new form as the
    ''' default.
    ''' </summary>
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
    Public Shared Property DefInstance() As PagingSet
        Get
            ' A closed form is disposed, so a new one is built the next time DefInstance is read.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New PagingSet()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As PagingSet)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    ' ********************************************
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        SerialTxt = ""
        ' optFlow2 has no branch of its own and falls to Else, so choosing it gives "W".
        If Me.optFlow3.Checked = True Then
            HVersion = "L"
        ElseIf Me.optFlow0.Checked = True Then
            HVersion = "F"
        ElseIf Me.optFlow1.Checked = True Then
            HVersion = "P"
        Else
            HVersion = "W"
        End If
        SerialTxt = Text3.Text
        ' Marks that the user confirmed; Load set it True, so cancel and ESC leave it True.
        NoChange = False
        Me.Close()
    End Sub
    ' *******************************************
    Private Sub Command1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Command1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' ESC closes without touching HVersion, SerialTxt or NoChange, the same as Command2.
        If KeyAscii = 27 Then 'ESC key
            Me.Close()
        End If
        ' A null character gives code 0 and is marked handled so the control ignores it.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ' **************************************
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub
    Private Sub Command2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Command2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 27 Then 'ESC key
            Me.Close()
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ' *********************************************
    Private Sub PagingSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = LoadString(270)
        Me.GroupBox3.Text = LoadString(271)
        optFlow0.Text = LoadString(273)
        optFlow1.Text = LoadString(274)
        optFlow2.Text = LoadString(275)
        optFlow3.Text = LoadString(272)
        Label3.Text = LoadString(276)
        Command2.Text = LoadString(26)
        Text3.Text = ""
        Me.optFlow0.Checked = True
        ' Reset on every load so a previous confirmation does not carry over.
        NoChange = True
    End Sub
    Private Sub Option1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Option1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = Option1.GetIndex(eventSender)
        If KeyAscii = 27 Then 'ESC key
            Me.Close()
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub Text3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 27 Then 'ESC key
            Me.Close()
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
End Class
