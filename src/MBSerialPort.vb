Public Class MBSerialPort

    Inherits System.IO.Ports.SerialPort

    ''' <summary>
    ''' Raised with SerialData.Chars on a background thread while bytes wait to be read, as the
    ''' serial control that this class replaces raised OnComm; Mono never raises the base event.
    ''' </summary>
    Public Shadows Event DataReceived As System.IO.Ports.SerialDataReceivedEventHandler

    Private Reader As System.Threading.Thread

    Public Shadows Sub Open()
        MyBase.Open()
        Reader = New System.Threading.Thread(AddressOf WatchInput)
        Reader.IsBackground = True
        Reader.Start()
    End Sub

    Private Sub WatchInput()
        Dim Chars As System.IO.Ports.SerialDataReceivedEventArgs = CType(Activator.CreateInstance(GetType(System.IO.Ports.SerialDataReceivedEventArgs), _
            Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, New Object() {System.IO.Ports.SerialData.Chars}, Nothing), _
            System.IO.Ports.SerialDataReceivedEventArgs)
        Try
            Do While Reader Is System.Threading.Thread.CurrentThread And IsOpen
                If BytesToRead > 0 Then
                    RaiseEvent DataReceived(Me, Chars)
                Else
                    System.Threading.Thread.Sleep(10)
                End If
            Loop
        Catch ex As Exception
            ' The port was closed while it was read.
        End Try
    End Sub

    Public Property Settings() As System.String
        Get
            ' Reports the port's own framing, e.g. "38400,e,7,1"; 1.5 stop bits read "1.5".
            Return String.Format("{0},{1},{2},{3}", BaudRate, Mid("noems", Parity + 1, 1), DataBits, If(StopBits = IO.Ports.StopBits.OnePointFive, "1.5", CStr(CInt(StopBits))))
        End Get
        Set(ByVal Value As System.String)
            ' Example: BaudRate,Parity,DatBits,StopBits  using the available values from List.Of.Ports definitions
            ' Ex. Serial.Settings = "38400,e,7,1"
            Dim sPort() As String = Value.Split(",")
            ' comma for port-parameters
            BaudRate = Convert.ToInt32(sPort(0))
            ' The parity letter n, o, e, m or s, then the data bits and the stop bits (1, 1.5 or 2).
            Parity = InStr("noems", LCase(sPort(1))) - 1
            DataBits = Convert.ToInt32(sPort(2))
            StopBits = If(sPort(3) = "1.5", IO.Ports.StopBits.OnePointFive, Convert.ToInt32(sPort(3)))
            ' An open port is closed and reopened with them.
            If Me.IsOpen Then
                Me.Close()
                Me.Open()
            End If
        End Set
    End Property

End Class
