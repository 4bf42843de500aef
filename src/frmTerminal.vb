' Defines the main window's state and controls, and starts the application by running this form's
' default instance on an STA thread. Main passes My.Forms.frmTerminal to Application.Run, which
' blocks until that form closes. The constructor records the first qualifying instance as the
' shared default instance before building the controls. Dispose frees the designer's component
' container before the base form's own cleanup.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing.Font
Imports System.Text.Encoding
Imports Microsoft.Win32
Imports System.IO
Imports System.Threading
Partial Friend Class frmTerminal
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Returns the locale identifier of the calling thread, as a 32-bit integer.
	''' </summary>
	Public Declare Function GetThreadLocale Lib "kernel32" () As Integer
	''' <summary>
	''' The ANSI variant: lpReturnedString must already hold at least nSize characters, because the
	''' API writes into that buffer, and the return value is the count of characters copied.
	''' </summary>
	Public Declare Function GetProfileString Lib "kernel32" Alias "GetProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer) As Integer
	Private ShowDataCallback As ShowDataDelegate
	Dim TmpPicture As New PictureBox
	Dim SCount As Integer
	Dim RQSend As Boolean
	Dim OldEcho As Boolean
	Dim DoProcessShow As Boolean
	Dim ProFinished As Boolean
	Dim MimicDisplay As Boolean
	Dim StartSending As Boolean
	Dim ScreenSaved As Boolean
	Dim BrlFontInstalled As Boolean
	Dim AlreadySend As Boolean
	Dim checkIgn As Boolean
	Dim realChat As Boolean
	Dim polSpecial As Boolean
	''' <summary>
	''' Short is 16-bit in VB.NET, so this and the other Short fields hold only -32768 to 32767.
	''' </summary>
	Dim Connected As Short
	Dim ret As Short
	Dim Temp As String
	Dim preLen As Short
	Dim preStr As String
	Dim AltCode As Short
	Dim KorCount As Short
	Dim hSend As Short
	Dim hLogFile As Short
	Dim StartTime As Date
	Dim ubyte As Byte
	Dim lbyte As Byte
	Dim chkor As Byte
	Dim flash_wait As Byte
	Dim flash_cmd As String
	''' <summary>
	''' Long is 64-bit in VB.NET, not the 32-bit width the name Long had in VB6.
	''' </summary>
	Dim startadd As Long
	Dim Caption As String
    Private CurrentEncoding As Text.Encoding
	
	''' <summary>
	''' Shared across all instances; once set by the constructor it is never replaced there.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmTerminal
	''' <summary>
	''' When True, the next constructed instance becomes the default unconditionally, without the
	''' entry-point check.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean

	<System.STAThread()> _
	Public Shared Sub Main()
		' STAThread on Main is required for Windows Forms. Accessing My.Forms creates the instance
		' on first use, so the constructor runs here.
		System.Windows.Forms.Application.Run(My.Forms.frmTerminal)
	End Sub

#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' Only the first instance that meets a condition below is recorded; later instances leave
		' the default unchanged.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' EntryPoint can be Nothing when no managed entry point exists, which would throw
				' here. The empty Catch then leaves no default instance recorded.
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed components are released only on an explicit Dispose call, not when called with
		' False.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Base cleanup runs in both cases, after the components are freed.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Timer4 As System.Windows.Forms.Timer
    Public WithEvents Timer3 As System.Windows.Forms.Timer
    Public WithEvents Timer2 As System.Windows.Forms.Timer
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents OpenLog As System.Windows.Forms.OpenFileDialog
    Public WithEvents imlToolbarIcons As System.Windows.Forms.ImageList
    Public WithEvents _imgNotConnected_0 As System.Windows.Forms.PictureBox
    Public WithEvents _imgConnected_0 As System.Windows.Forms.PictureBox
    Public WithEvents _Frame1_0 As System.Windows.Forms.Panel
    Public WithEvents Text0 As System.Windows.Forms.TextBox
    Public WithEvents _imgNotConnected_1 As System.Windows.Forms.PictureBox
    Public WithEvents _imgConnected_1 As System.Windows.Forms.PictureBox
    Public WithEvents _Frame1_1 As System.Windows.Forms.Panel
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents tbrToolbar As System.Windows.Forms.ToolBar
    ''' <summary>
    ''' Compatibility control array that lets panels be addressed by index, like a VB6 control
    ''' array. The two image arrays below work the same way.
    ''' </summary>
    Public WithEvents Frame1 As Microsoft.VisualBasic.Compatibility.VB6.PanelArray
    Public WithEvents imgConnected As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
    Public WithEvents imgNotConnected As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
    Public WithEvents mnuReceiveFile As System.Windows.Forms.MenuItem
    Public WithEvents mnuDisplayFile As System.Windows.Forms.MenuItem
    Public WithEvents M3 As System.Windows.Forms.MenuItem
    Public WithEvents mnuSendText As System.Windows.Forms.MenuItem
    Public WithEvents mnuEmbossFile As System.Windows.Forms.MenuItem
    Public WithEvents Bar1 As System.Windows.Forms.MenuItem
    Public WithEvents mnuChatMode As System.Windows.Forms.MenuItem
    Public WithEvents mnuUpgradeMB As System.Windows.Forms.MenuItem
    Public WithEvents Bar2 As System.Windows.Forms.MenuItem
    Public WithEvents mnuSaveScreen As System.Windows.Forms.MenuItem
    Public WithEvents mnuClearScreen As System.Windows.Forms.MenuItem
    Public WithEvents Bar3 As System.Windows.Forms.MenuItem
    Public WithEvents mnuFileExit As System.Windows.Forms.MenuItem
    Public WithEvents mnuFile As System.Windows.Forms.MenuItem
    Public WithEvents Bar4 As System.Windows.Forms.MenuItem
    Public WithEvents mnuMountBatten As System.Windows.Forms.MenuItem
    Public WithEvents mnuHelpAbout As System.Windows.Forms.MenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Protected WithEvents Status As System.Windows.Forms.StatusBarPanel
    Public MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents txtTerm As System.Windows.Forms.RichTextBox
    Friend WithEvents Settings As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ConnectTime As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuPortSettings As System.Windows.Forms.MenuItem
    Friend WithEvents MenuTools As System.Windows.Forms.MenuItem
    Friend WithEvents OpenLogFile As System.Windows.Forms.ToolBarButton
    Friend WithEvents TransmitTextFile As System.Windows.Forms.ToolBarButton
    Friend WithEvents buttonDisplayFile As System.Windows.Forms.ToolBarButton
    Friend WithEvents EmbossFile As System.Windows.Forms.ToolBarButton
    Friend WithEvents SaveFile As System.Windows.Forms.ToolBarButton
    Friend WithEvents Directory As System.Windows.Forms.ToolBarButton
    Friend WithEvents UpgradeMBSoftware As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Declared WithEvents, so this form's methods can handle its events through Handles clauses.
    ''' </summary>
    Friend WithEvents AxMSCom As MBSerialPort
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents sepBar3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents sepBar4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuLanguage As System.Windows.Forms.MenuItem
#End Region
End Class
