Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs every test body on one long-lived UI thread, starts the main window as frmTerminal.Main
''' does, and answers the dialogs that the program opens, as a user would.
''' </summary>
Friend Module UI
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly worker As Thread = StartWorker()
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    ''' <summary>The settings file that Exit writes.</summary>
    Friend ReadOnly Ini As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "WelriNex", "WelriNex.ini")

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each a As Action In work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            If Not done.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("the UI thread did not finish")
        End Using
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' The main window, made and shown as Main makes it: the first form made becomes the default
    ''' instance in its constructor, which here is told so as the entry point tells it there.
    ''' </summary>
    Function StartProgram(Optional ByVal freshSettings As Boolean = True) As frmTerminal
        If freshSettings Then
            ' Each test starts from a first start: no WelriNex.ini, nothing in the registry.
            If File.Exists(Ini) Then File.Delete(Ini)
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\MB-Comm", False)
        End If
        Dim starting As FieldInfo = GetType(frmTerminal).GetField("m_InitializingDefInstance", BindingFlags.Static Or BindingFlags.NonPublic)
        Dim form As frmTerminal
        frmTerminal.DefInstance = Nothing
        starting.SetValue(Nothing, True)
        Try
            form = Global.WelriNex.My.MyProject.Forms.frmTerminal
        Finally
            starting.SetValue(Nothing, False)
        End Try
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Runs body on the UI thread with the main window started, and closes the window after.</summary>
    Sub WithProgram(ByVal body As Action(Of frmTerminal), Optional ByVal freshSettings As Boolean = True)
        Run(Sub()
                Dim form As frmTerminal = StartProgram(freshSettings)
                Try
                    body(form)
                Finally
                    CloseProgram(form)
                End Try
            End Sub)
    End Sub

    ''' <summary>Closes the main window, answering No where it offers to save the screen.</summary>
    Sub CloseProgram(ByVal form As frmTerminal)
        Dim answers As Answers = Answer(Message("No"))
        If Not form.IsDisposed Then form.Close()
        answers.Done()
        Application.DoEvents()
    End Sub

    ''' <summary>Pumps the UI thread until the condition holds or the time runs out.</summary>
    Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 10) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Answers the dialogs that open from now on, in order: each step is tried on every open form
    ''' and is done when it returns True. Call Done on the result to see that all were answered.
    ''' </summary>
    Function Answer(ByVal ParamArray steps() As Func(Of Form, Boolean)) As Answers
        Return New Answers(steps)
    End Function

    Friend Class Answers
        Private ReadOnly pending As Queue(Of Func(Of Form, Boolean))
        Private WithEvents tick As New System.Windows.Forms.Timer With {.Interval = 100}

        Sub New(ByVal steps() As Func(Of Form, Boolean))
            pending = New Queue(Of Func(Of Form, Boolean))(steps)
            tick.Start()
        End Sub

        Private Sub OnTick(ByVal sender As Object, ByVal e As EventArgs) Handles tick.Tick
            If pending.Count = 0 Then
                tick.Stop()
                Return
            End If
            ' Mono shows a dialog before its Load has run; one that pumps messages in Load (as
            ' MBDirView does while it asks the device) is answered only once it is loaded.
            If New StackTrace().GetFrames().Any(Function(frame) frame.GetMethod().Name = "OnLoad") Then Return
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                If f.Visible AndAlso pending.Peek()(f) Then
                    pending.Dequeue()
                    Exit For
                End If
            Next
        End Sub

        ''' <summary>Stops answering; True when every step was taken.</summary>
        Function Done() As Boolean
            tick.Stop()
            Return pending.Count = 0
        End Function
    End Class

    ''' <summary>A message box: its text is added to seen, and the button with that text pressed.</summary>
    Function Message(ByVal button As String, Optional ByVal seen As List(Of String) = Nothing) As Func(Of Form, Boolean)
        Return Function(f As Form)
                   If f.GetType().Name <> "MessageBoxForm" Then Return False
                   If seen IsNot Nothing Then seen.Add(CStr(f.GetType().GetField("msgbox_text", Hidden).GetValue(f)))
                   For Each b As Button In CType(f.GetType().GetField("buttons", Hidden).GetValue(f), Button())
                       If b IsNot Nothing AndAlso b.Text.Replace("&", "") = button Then
                           b.PerformClick()
                           Return True
                       End If
                   Next
                   Return False
               End Function
    End Function

    ''' <summary>A form of the program: does what the step says with it.</summary>
    Function OnForm(Of T As Form)(ByVal act As Action(Of T)) As Func(Of Form, Boolean)
        Return Function(f As Form)
                   If TypeOf f IsNot T Then Return False
                   act(CType(f, T))
                   Return True
               End Function
    End Function

    ''' <summary>A file dialog: the path typed into its name box, then its Open or Save button.</summary>
    Function FileName(ByVal path As String) As Func(Of Form, Boolean)
        Return Function(f As Form)
                   Dim owner As Object = If(f.GetType().Name = "DialogForm", f.GetType().GetField("owner", Hidden).GetValue(f), Nothing)
                   If TypeOf owner IsNot FileDialog Then Return False
                   Dim kind As Type = GetType(FileDialog)
                   CType(kind.GetField("fileNameComboBox", Hidden).GetValue(owner), ComboBox).Text = path
                   CType(kind.GetField("openSaveButton", Hidden).GetValue(owner), Button).PerformClick()
                   Return True
               End Function
    End Function
End Module
