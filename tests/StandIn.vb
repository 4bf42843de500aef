Imports System.Diagnostics
Imports System.Reflection

''' <summary>The device stand-in from stubs/MBDevice, started on its own pty pair with its own memory folder.</summary>
Friend Class StandIn
    Implements IDisposable

    Private Shared ReadOnly Exe As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(StandIn).Assembly.Location), "..", "..", "..", "stubs", "MBDevice", "bin", "Debug", "MBDevice.exe"))
    Private ReadOnly device As Process
    Private ReadOnly output As New List(Of String)
    ReadOnly Property Folder As String = Path.Combine(Path.GetTempPath(), "mb-" & Guid.NewGuid().ToString("N"))
    ReadOnly Property Memory As String = Path.Combine(Folder, "memory")
    ReadOnly Property Paper As String = Path.Combine(Folder, "paper.txt")
    ReadOnly Property Line As String = Path.Combine(Folder, "mb-host")

    Sub New(ByVal ParamArray options() As String)
        Directory.CreateDirectory(Folder)
        Dim start As New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" -line ""{2}"" {3}", Exe, Memory, Line, String.Join(" ", options)))
        start.UseShellExecute = False
        start.RedirectStandardInput = True
        start.RedirectStandardOutput = True
        device = Process.Start(start)
        AddHandler device.OutputDataReceived, Sub(sender As Object, e As DataReceivedEventArgs)
                                                  If e.Data IsNot Nothing Then
                                                      SyncLock output
                                                          output.Add(e.Data)
                                                      End SyncLock
                                                  End If
                                              End Sub
        device.BeginOutputReadLine()
        If Not Saw("paper: ") Then Throw New InvalidOperationException("the device stand-in did not start")
    End Sub

    ''' <summary>Waits, pumping the UI thread, until the stand-in has logged a line that starts with text.</summary>
    Function Saw(ByVal text As String, Optional ByVal seconds As Double = 15) As Boolean
        Return WaitFor(Function()
                           SyncLock output
                               Return output.Any(Function(l) l.StartsWith(text))
                           End SyncLock
                       End Function, seconds)
    End Function

    ''' <summary>Text typed on the device.</summary>
    Sub Type(ByVal text As String)
        device.StandardInput.WriteLine(text)
        device.StandardInput.Flush()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        device.StandardInput.Close()
        If Not device.WaitForExit(5000) Then device.Kill()
        Directory.Delete(Folder, True)
    End Sub
End Class

Friend Module Steps
    ''' <summary>PortSelect answered with the stand-in's line, then the confirmation box with its first button.</summary>
    Function ChoosePort(ByVal line As String) As Func(Of Form, Boolean)()
        Return {OnForm(Of PortSelect)(Sub(p)
                                          p.Combo1.Text = line
                                          p.Command1.PerformClick()
                                      End Sub),
                OnForm(Of frmCheck)(Sub(c) c.Command1.PerformClick())}
    End Function

    ''' <summary>Device > MB Connect on the stand-in's line.</summary>
    Sub Connect(ByVal form As frmTerminal, ByVal device As StandIn)
        Dim answers As Answers = Answer(ChoosePort(device.Line))
        form.mnuMBConnect.PerformClick()
        Assert.True(answers.Done())
        Assert.True(Module1.MBOpen)
    End Sub

    ''' <summary>Runs body with the main window started and connected to the stand-in.</summary>
    Sub WithDevice(ByVal device As StandIn, ByVal body As Action(Of frmTerminal))
        WithProgram(Sub(form)
                        Connect(form, device)
                        body(form)
                    End Sub)
    End Sub

    ''' <summary>A click on a picture box or other control, as the mouse gives it.</summary>
    Sub ClickOn(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>A key typed into a control.</summary>
    Sub Press(ByVal target As Control, ByVal key As Char)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {New KeyPressEventArgs(key)})
    End Sub
End Module
