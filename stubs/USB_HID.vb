' Stand-in for the USB HID adapter that links the program to the module. It is no USB driver: each
' report is forwarded to the serial line named by the environment variable HMP300_USB (a module
' stand-in serves it). With that variable unset it behaves as an absent device.
Module USB_HID
    Private Port As IO.Ports.SerialPort

    ''' <summary>
    ''' Sends one report; returns the number of bytes sent, 0 when no device is there.
    ''' </summary>
    Public Function WriteReport(ByVal Report() As Byte) As Integer
        Dim PortName As String = Environment.GetEnvironmentVariable("HMP300_USB")
        If String.IsNullOrEmpty(PortName) Then Return 0
        Try
            If Port Is Nothing OrElse Port.PortName <> PortName Then Port = New IO.Ports.SerialPort(PortName)
            If Not Port.IsOpen Then Port.Open()
            Port.DiscardInBuffer()
            Port.Write(Report, 0, Report.Length)
            Return Report.Length
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' True once a whole reply of the buffer's length has come in; it is then copied into Report.
    ''' </summary>
    Public Function ReadReport(ByVal Report() As Byte) As Boolean
        If Port Is Nothing OrElse Not Port.IsOpen Then Return False
        If Port.BytesToRead < Report.Length Then Return False
        Dim Count As Integer = 0
        While Count < Report.Length
            Count += Port.Read(Report, Count, Report.Length - Count)
        End While
        Return True
    End Function
End Module
