' Stand-in for the USB HID access. No HID device exists here: each request frame is handed to
' the controller stand-in (ModbusDevice) and its reply is what the next read gives back.
Namespace Global.SmartGen
    Public Module USB_HID
        Public Device As New ModbusDevice(Environment.GetEnvironmentVariable("MGC120_DEVICE"))
        Private Reply() As Byte

        ''' <summary>Sends one report; 0 means the write failed.</summary>
        Public Function WriteReport(ByVal data() As Byte) As Integer
            Reply = Device.Answer(data)
            Return data.Length
        End Function

        ''' <summary>True when a reply was waiting and is now in buffer.</summary>
        Public Function ReadReport(ByVal buffer() As Byte) As Boolean
            If Reply Is Nothing Then Return False
            Array.Copy(Reply, buffer, Math.Min(Reply.Length, buffer.Length))
            Reply = Nothing
            Return True
        End Function
    End Module
End Namespace
