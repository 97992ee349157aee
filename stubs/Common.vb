' Stand-in for the shared SmartGen library's controller base class and link state: only the
' members the program calls, with the Modbus CRC-16 done for real.
Imports System.Windows.Forms

Namespace Global.SmartGen
    Public Class Common
        Public Enum _Language
            SimpChinese
            TradChinese
            English
        End Enum

        Public Shared Language As _Language
        Public Shared ContrConfigName As String = ""
        Public Shared ContrMonitorName As String = ""
        Public Shared CurrentDiffName As String = ""
        Public Shared TopLable As New Label
        Public Shared fr As Form = New Form
        Public Shared ProgressBar As New ProgressBar
        Public Shared COM As New IO.Ports.SerialPort
        Public Shared USB_Com As Boolean
        Public Shared Com_Err As Boolean
        Public Shared Com_Hold As Boolean
        Public Shared ComData_Err As Boolean
        Public Shared ModAddr As Byte
        Public Shared YzCode As Byte
        Public Shared CRCH As Byte
        Public Shared CRCL As Byte

        Public Overridable Sub LoadTree(ByRef TV As TreeView)
        End Sub

        Public Overridable Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        End Sub

        Public Overridable Function SaveFile(ByVal FileName As String) As Boolean
            Return False
        End Function

        Public Overridable Function LoadFile(ByVal FileName As String) As Boolean
            Return False
        End Function

        Public Overridable Sub Main_Cycle()
        End Sub

        Public Overridable Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Adds one byte to the Modbus CRC-16 held in CRCH:CRCL (start both at 255; CRCL goes first on the wire).
        ''' </summary>
        Public Shared Sub Calc_CRC(ByVal b As Byte)
            Dim crc As Integer = Crc16((CInt(CRCH) << 8) Or CRCL, b)
            CRCH = crc >> 8
            CRCL = crc And 255
        End Sub

        Friend Shared Function Crc16(ByVal crc As Integer, ByVal b As Byte) As Integer
            crc = crc Xor b
            For i As Integer = 1 To 8
                If (crc And 1) <> 0 Then crc = (crc >> 1) Xor &HA001 Else crc >>= 1
            Next
            Return crc
        End Function
    End Class
End Namespace
