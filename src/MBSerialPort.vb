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
            ' Always reports no parity, 8 data bits and 1 stop bit, whatever the port is actually
            ' set to.
            Return String.Format("{0},n,8,1", BaudRate)
        End Get
        Set(ByVal Value As System.String)
            ' Example: BaudRate,Parity,DatBits,StopBits  using the available values from List.Of.Ports definitions
            ' Ex. Serial.Settings = "38400,e,7,1"
            Dim sPort As System.Array = Value.Split(",")
            ' comma for port-parameters
            BaudRate = Convert.ToInt32(sPort(0))
            ' Only the first field is applied; an open port is closed and reopened with it.
            If Me.IsOpen Then
                Me.Close()
                Me.Open()
            End If
        End Set
    End Property

End Class
