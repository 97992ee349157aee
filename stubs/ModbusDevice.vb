' Stand-in for the controller (MGC310/MGC320): a Modbus RTU slave over its own tables, coils for
' functions 1 and 5, holding registers for 3 and 6, input registers for 4. It answers any address
' byte. The tables start from the file given to New (one "C|H|I address value" a line), else zeros.
Namespace Global.SmartGen
    Public Class ModbusDevice
        Public Coils(65535) As Boolean
        Public Holding(65535) As UShort
        Public Input(65535) As UShort

        Public Sub New(ByVal file As String)
            If String.IsNullOrEmpty(file) Then Return
            For Each line As String In IO.File.ReadAllLines(file)
                Dim f() As String = line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                If f.Length < 3 Then Continue For
                Select Case f(0).ToUpper()
                    Case "C" : Coils(CInt(f(1))) = CInt(f(2)) <> 0
                    Case "H" : Holding(CInt(f(1))) = CUShort(f(2))
                    Case "I" : Input(CInt(f(1))) = CUShort(f(2))
                End Select
            Next
        End Sub

        ''' <summary>The reply to one request frame; Nothing for a frame with a wrong CRC.</summary>
        Public Function Answer(ByVal req() As Byte) As Byte()
            If req.Length < 8 OrElse Crc(req, 6) <> (req(6) Or (CInt(req(7)) << 8)) Then Return Nothing
            Dim start As Integer = (CInt(req(2)) << 8) Or req(3)
            Dim n As Integer = (CInt(req(4)) << 8) Or req(5)
            Dim r As New List(Of Byte) From {req(0), req(1)}
            ' The Modbus standard caps a read at 125 registers or 2000 coils, answering more with
            ' exception 3; this stub refuses only a range past 65535, with exception 2.
            If (req(1) = 1 OrElse req(1) = 3 OrElse req(1) = 4) AndAlso start + n > 65536 Then
                r(1) = req(1) Or &H80 : r.Add(2)
            Else
                Select Case req(1)
                    Case 1
                        r.Add((n + 7) \ 8)
                        For i As Integer = 0 To (n + 7) \ 8 - 1
                            Dim b As Integer = 0
                            For k As Integer = 0 To 7
                                If i * 8 + k < n AndAlso Coils(start + i * 8 + k) Then b = b Or (1 << k)
                            Next
                            r.Add(b)
                        Next
                    Case 3, 4
                        Dim table() As UShort = If(req(1) = 3, Holding, Input)
                        r.Add(n * 2)
                        For i As Integer = start To start + n - 1
                            r.Add(table(i) >> 8) : r.Add(table(i) And 255)
                        Next
                    Case 5, 6
                        ' Any value but FF00 clears the coil here; the standard answers values
                        ' other than FF00 and 0000 with exception 3.
                        If req(1) = 5 Then Coils(start) = (n = &HFF00) Else Holding(start) = n
                        For i As Integer = 2 To 5
                            r.Add(req(i))
                        Next
                    Case Else
                        r(1) = req(1) Or &H80 : r.Add(1)
                End Select
            End If
            Dim c As Integer = Crc(r.ToArray(), r.Count)
            r.Add(c And 255) : r.Add(c >> 8)
            Return r.ToArray()
        End Function

        Private Shared Function Crc(ByVal data() As Byte, ByVal count As Integer) As Integer
            Dim value As Integer = &HFFFF
            For i As Integer = 0 To count - 1
                value = Common.Crc16(value, data(i))
            Next
            Return value
        End Function
    End Class
End Namespace
