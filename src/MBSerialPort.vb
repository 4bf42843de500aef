Public Class MBSerialPort

    Inherits System.IO.Ports.SerialPort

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
