' Drives a serial-port or USB HID link to a controller using Modbus-style request frames, then
' turns the replies into display text. OpenCom picks the transport from InitValue(2) and sets the
' shared USB_Com and Com_Err flags that ReadWriteData checks before each transfer. ReadWriteData
' sends requests in chunks and waits on Tmr_Rxd for each reply. It checks the CRC and leaves the
' decoded words in the shared InData array, or bytes in RealTimeByteData. ReadEventlog,
' ClearEvent, ReadModulePassword and ReadMoudleInfo build on it, and the Get*Value, DisTime, Info
' and AddComboItem helpers format values and pick Simplified Chinese, Traditional Chinese or
' English text from Common.Language.
Imports System.IO.Ports
Imports System.IO.File
Imports SmartGen

Module Common_MGC120
   ''' <summary>
   ''' Result of ReadModulePassword: 通讯失败 when the password register can't be read, 密码正确 when it
   ''' matches ContrPassword or the InPW dialog returns OK, 密码错误 when that dialog closes any other
   ''' way.
   ''' </summary>
   Public Enum ReadPWResult
      通讯失败
      密码正确
      密码错误
   End Enum
   ''' <summary>
   ''' Raised from ReadEventlog's Finally block, so listeners hear it after every attempt, whether
   ''' it succeeded, found no events or failed.
   ''' </summary>
   Public Event ReadOverEvent()
   ''' <summary>
   ''' Raised only after both clearing writes in ClearEvent succeed.
   ''' </summary>
   Public Event Clear_Event()

   ''' <summary>
   ''' 打开串口
   ''' </summary>
   Public Function OpenCom() As Boolean
      Try
         ' InitValue(2) holds either "USB" or a serial port name; USB mode closes any open serial
         ' port and sets both USB_Com flags, which ReadWriteData reads to choose the transport.
         If InitValue(2) = "USB" Then
            If COM.IsOpen Then COM.Close()
            ComStyle = ComType.USB
            USB_Com = True
            Common.USB_Com = True
         Else
            ComStyle = ComType.Com
            USB_Com = False
            Common.USB_Com = False
            ' An open port with the same name is reused as is; one with a different name is closed
            ' and reopened on the new name.
            If COM.IsOpen Then
               If COM.PortName <> InitValue(2) Then
                  COM.Close()
               Else
                  Com_Err = False
                  Common.Com_Err = False
                  Return True
               End If
            Else
               ' A closed port whose last open failed on this same name is not tried again; the
               ' call returns False until InitValue(2) names another port.
               If Common.Com_Err = True And COM.PortName = InitValue(2) Then Return False
            End If
            ' Line settings are fixed at 9600 baud, 8 data bits and one stop bit; parity keeps the
            ' port's current setting.
            COM.PortName = InitValue(2)
            COM.BaudRate = 9600
            COM.DataBits = 8
            COM.StopBits = IO.Ports.StopBits.One
            COM.Open()
         End If

         Com_Err = False
         Common.Com_Err = False
         Return True
      Catch ex As Exception
         ' A failure to close or open is shown in a message box and recorded in both Com_Err
         ' flags, which also makes ReadWriteData jump straight to its error exit.
         MsgBox(Err.Description, MsgBoxStyle.Exclamation)
         Com_Err = True
         Common.Com_Err = True
         Return False
      End Try
   End Function
   ''' <summary>
   ''' 通讯读写函数
   ''' </summary>
   ''' <param name="Addr">需要通讯的ADDR</param>
   ''' <param name="FunNum">功能码</param>
   ''' <param name="StartAddr">起始地址,10000,10001要特殊处理ModAddr</param>
   ''' <param name="DataLeng">功能码中，读回或写入数据的长度（一个sort是2个字节,把长度/2得到SORT个数）</param>
   ''' <returns>成功返回TRUE</returns>
   Public Function ReadWriteData(Addr As Byte, FunNum As Byte, StartAddr As UShort, DataLeng As UShort, Optional ByteNum As UShort = Nothing) As Boolean
      ' Sends one 8-byte request per chunk (address, function, start register, count or value, CRC
      ' low, CRC high) and expects ByteNum reply bytes; function 1 data goes to RealTimeByteData,
      ' every other function's data is unpacked into InData at offset Num1, and any runtime error
      ' jumps to ReadWriteErr with a False result.
      Dim OutData() As Byte
      Dim RxdData() As Byte
      Dim Num As UShort
      Dim sentlen As UShort = Nothing
      Dim MaxDataLeng As UShort
      Dim Num1 As UShort = 0
      ' Set once per call and not reset between chunks, so three failed replies in total end the
      ' call.
      Dim ReTryNum As Short = 3
      ' Offset of the first data byte in the reply: 3 after address, function and byte count, 4
      ' for the function 5/6 echo, 2 for function 12.
      Dim StartPos As Byte = 3
      Dim ltmp As UShort
      Dim i As Short
      On Error GoTo ReadWriteErr

      ' Com_Hold marks a transfer in progress; it is cleared at ReadWriteErr and on the function 4
      ' exception exit.
      Common.Com_Hold = True
ComRestrat:
      ' Over USB each chunk carries a rolling value in place of the address, cycling 1 to 255 (255
      ' wraps to 0, then is incremented), and a chunk holds at most 93 registers against 120 on
      ' serial; retries jump to M10 and keep the same value.
      If Common.USB_Com Then
         MaxDataLeng = 93
         If Common.YzCode = &HFF Then Common.YzCode = 0
         Common.YzCode += 1
         Addr = Common.YzCode

      Else
         MaxDataLeng = 120
      End If

      ' Only function 3 is split here: a serial read of 200 registers sends 120 first, then loops
      ' back with Num1 = 120 and DataLeng = 80 for the rest.
      If DataLeng > MaxDataLeng And FunNum = &H3 Then
         Num = MaxDataLeng
      Else
         Num = DataLeng
      End If

M10:
      ReadWriteData = False
      If Common.Com_Err Then GoTo ReadWriteErr
      ' Without a caller-given ByteNum, the reply length comes from the function code; sentlen is
      ' the number of data bytes inside that reply.
      If ByteNum = 0 Then
         ' Function 1 packs eight bits per byte: 8 bits give ByteNum 6, 16 give 7, and 20 give
         ' 20\8 + 1 = 3 data bytes, so ByteNum 8.
         If FunNum = 1 Then
            If Num <= 8 Then
               ByteNum = 6
            ElseIf Num > 8 And Num <= 16 Then
               ByteNum = 7
            Else
               ByteNum = Num \ 8 + IIf(Num Mod 8 <> 0, 1, 0) + 5
            End If
            sentlen = ByteNum - 5
            StartPos = 3
         ElseIf FunNum = &H3 Or FunNum = &H4 Then
            '3.每次读最大数据量不超过120字节，而字为单位，所以100字节相当于50个字
            ByteNum = Num * 2 + 5
            ' Two bytes per register plus address, function, byte count and two CRC bytes: reading
            ' 2 registers expects 9 bytes, 4 of them data.
            sentlen = ByteNum - 5
            StartPos = 3
         ElseIf FunNum = 5 Then
            ' Functions 5 and 6 expect the 8-byte echo of the request, and the two data bytes
            ' taken start at offset 4, the written value.
            ByteNum = 8
            sentlen = ByteNum - 6
            StartPos = 4
         ElseIf FunNum = 6 Then
            ByteNum = 8
            sentlen = ByteNum - 6
            StartPos = 4
         End If

      Else
         ' With an explicit ByteNum, function 12 replies carry 4 bytes of overhead and data from
         ' offset 2; other functions assume the 5-byte layout.
         If FunNum = 12 Then
            sentlen = ByteNum - 4
            StartPos = 2
         Else
            sentlen = ByteNum - 5
            StartPos = 3
         End If
      End If
      ' The last data word is the register count for functions 3 and 4 but the written value for 5
      ' and 6, so ClearEvent's DataLeng of 0 writes zero.
      ReDim OutData(7)
      OutData(0) = Addr
      OutData(1) = FunNum
      OutData(2) = (StartAddr + Num1) >> 8
      OutData(3) = (StartAddr + Num1) And 255
      OutData(4) = Num >> 8
      OutData(5) = Num And 255
      ' The CRC starts with both halves at 0xFF and is fed byte by byte through Common.Calc_CRC,
      ' which leaves it in CRCL and CRCH; the low byte is sent first.
      Common.CRCH = 255
      Common.CRCL = 255
      Common.Calc_CRC(OutData(0))
      Common.Calc_CRC(OutData(1))
      Common.Calc_CRC(OutData(2))
      Common.Calc_CRC(OutData(3))
      Common.Calc_CRC(OutData(4))
      Common.Calc_CRC(OutData(5))
      OutData(6) = Common.CRCL
      OutData(7) = Common.CRCH
      If Common.USB_Com Then
         ' A USB write returning 0 is tried once more after 5 ms; a second 0 ends the call as a
         ' failure without using the retry budget.
         If USB_HID.WriteReport(OutData) = 0 Then
            Threading.Thread.Sleep(5)
            If USB_HID.WriteReport(OutData) = 0 Then GoTo ReadWriteErr
         End If

      Else
         '先清缓冲区
         Common.COM.WriteTimeout = 1000
         Common.COM.ReadTimeout = 2000
         ' Stale bytes in both directions are dropped first, so the byte count checked below
         ' belongs to this request only.
         Common.COM.DiscardOutBuffer()
         Common.COM.DiscardInBuffer()
         Common.COM.Write(OutData, 0, 8)
      End If
      ' An unlisted function code with no ByteNum leaves ByteNum at 0: the request has already
      ' gone out, but nothing is read and False is returned here.
      If ByteNum = 0 Then Return False
      ReDim RxdData(ByteNum - 1)

      ' Tmr_Rxd's Elapsed handler sets Tmr_Rxd_Flag after 2 s, which bounds both polling loops;
      ' DoEvents keeps the UI responsive meanwhile.
      Tmr_Rxd_Flag = False
      Tmr_Rxd.Interval = 2000
      Tmr_Rxd.Enabled = True

      If Common.USB_Com Then
         Do While Tmr_Rxd_Flag = False
            If USB_HID.ReadReport(RxdData) Then Exit Do
            Application.DoEvents()
         Loop
         Tmr_Rxd.Enabled = False

      Else
         Do While Tmr_Rxd_Flag = False
            If Common.COM.BytesToRead = ByteNum Then Exit Do               '收够数据后跳出循环
            Application.DoEvents()
         Loop
         Tmr_Rxd.Enabled = False

         ' On a count mismatch the sent frame and whatever arrived are printed as hex to the debug
         ' output, and the zero-filled RxdData goes through the CRC check as is.
         If Common.COM.BytesToRead = ByteNum Then
            Common.COM.Read(RxdData, 0, ByteNum)
         Else
            Dim str As String = ""
            For i = 0 To OutData.Length - 1
               str = str & Right("00" & Hex(OutData(i)), 2) & " "
            Next
            Debug.Print("发送数据：" & str)

            Dim tmp As Byte()
            ReDim tmp(4095)               '最大缓冲区为4K
            Dim comlen As Integer = Common.COM.BytesToRead
            Common.COM.Read(tmp, 0, Common.COM.BytesToRead)

            str = ""
            For i = 0 To comlen - 1
               str = str & Right("00" & Hex(tmp(i)), 2) & " "
            Next
            Debug.Print("接收错误：" & str)
         End If
         Common.COM.DiscardInBuffer()
      End If

      ' For function 4, a reply whose second byte is 0x84 or 0 sets ErrorFunNumFlag and returns
      ' False at once, with no retry and no change to ComData_Err.
      If FunNum = 4 Then
         ErrorFunNumFlag = False
         If RxdData(1) = &H84 Or RxdData(1) = &H0 Then
            ErrorFunNumFlag = True
            Common.Com_Hold = False
            Exit Function
         End If
      End If

      Common.CRCH = 255
      Common.CRCL = 255
      ' The CRC covers every byte except the last two, which must hold CRCL then CRCH.
      For ltmp = 0 To ByteNum - 3
         Common.Calc_CRC(RxdData(ltmp))
         Application.DoEvents()
      Next


      ' InData grows to hold every word so far, keeping earlier chunks: a 4-data-byte reply at
      ' Num1 = 0 makes it span indices 0 to 1.
      ReDim Preserve InData(sentlen / 2 - 1 + Num1)

      If RxdData(ByteNum - 2) = Common.CRCL And RxdData(ByteNum - 1) = Common.CRCH Then
         If FunNum = 1 Then
            ' Function 1 bytes always land at the start of RealTimeByteData, whatever Num1 is.
            For ltmp = 0 To sentlen - 1
               RealTimeByteData(ltmp) = RxdData(ltmp + StartPos)
            Next
         Else
            ' Each register arrives high byte first: bytes 0x01 0x2C become the word 300.
            For ltmp = 0 To sentlen - 1 Step 2
               InData(ltmp / 2 + Num1) = RxdData(ltmp + StartPos)
               InData(ltmp / 2 + Num1) = (InData(ltmp / 2 + Num1) << 8) + RxdData(ltmp + StartPos + 1)
            Next
         End If
         ReadWriteData = True
      End If
      If ReadWriteData = False Then
         ReTryNum -= 1
         If ReTryNum > 0 Then GoTo M10
         GoTo ReadWriteErr
      End If

      ' Any function other than 1, 5 and 6 with registers left moves on to the next chunk; Num1
      ' advances the start register and the InData offset together, and ByteNum is reset so the
      ' reply length is derived again.
      If DataLeng > MaxDataLeng And FunNum <> 1 And FunNum <> 5 And FunNum <> 6 Then
         Num1 += MaxDataLeng
         DataLeng -= MaxDataLeng
         ByteNum = 0
         GoTo ComRestrat
      End If
ReadWriteErr:
      ' ComData_Err mirrors the final result of the call.
      If ReadWriteData = False Then
         Common.ComData_Err = True
      Else
         Common.ComData_Err = False
      End If
      Common.Com_Hold = False
   End Function

   ''' <summary>
   ''' Timers.Timer raises Elapsed on a thread-pool thread, so the handler only sets the flag that
   ''' ReadWriteData's loops poll and stops the timer.
   ''' </summary>
   Public WithEvents Tmr_Rxd As New Timers.Timer

   Public Sub Tmr_Rxd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
      Tmr_Rxd_Flag = True
      Tmr_Rxd.Enabled = False
   End Sub
   ''' <summary>
   ''' 根据offset获取字符串
   ''' </summary>
   Public Function Info(ByVal inftxt As ParaSet.info_Text) As String
      ' Any language other than the two Chinese variants falls back to the English table.
      If Common.Language = Common._Language.SimpChinese Then
         Return ParaSet.info_Text_C(inftxt)
      ElseIf Common.Language = Common._Language.TradChinese Then
         Return ParaSet.info_Text_TW(inftxt)
      Else
         Return ParaSet.info_Text_E(inftxt)
      End If
   End Function
   ''' <summary>
   ''' 切换combobox的语言
   ''' </summary>
   Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
      ' Clearing first means a call after a language change replaces the items rather than
      ' appending to them.
      Combo.Items.Clear()
      If Common.Language = Common._Language.SimpChinese Then
         Combo.Items.AddRange(Str_C)
      ElseIf Common.Language = Common._Language.TradChinese Then
         Combo.Items.AddRange(Str_TW)
      Else
         Combo.Items.AddRange(Str_E)
      End If
   End Sub

   Public Function DisTime(Sec As UInteger, Optional multiple As Decimal = 1) As String
      ' Seconds are scaled by multiple first; whole units come from the truncated value, while the
      ' seconds part keeps any fraction: 655 with multiple 0.1 gives 65.5, so "1min 5.5s".
      Dim defsec As Decimal = multiple * Sec
      If defsec < 60 Then
         Return CStr(defsec) + "s"
      ElseIf defsec < 60 * 60 Then
         If defsec Mod 60 = 0 Then
            Return CType(Int(defsec), Long) \ 60 & "min "
         Else
            Return CType(Int(defsec), Long) \ 60 & "min " & defsec Mod 60 & "s"
         End If
      ElseIf defsec < 60 * 60 * 24 Then
         ' Within a day zero parts are left out: 3600 gives "1h ", 3605 gives "1h 5s" and 3725
         ' gives "1h 2min 5s".
         If CType(Int(defsec Mod (60 * 60)), Long) \ 60 = 0 Then
            If (defsec Mod (60 * 60)) Mod 60 = 0 Then
               Return CType(Int(defsec), Long) \ (60 * 60) & "h "
            Else
               Return CType(Int(defsec), Long) \ (60 * 60) & "h " & (defsec Mod (60 * 60)) Mod 60 & "s"
            End If
         Else
            If (defsec Mod (60 * 60)) Mod 60 = 0 Then
               Return CType(Int(defsec), Long) \ (60 * 60) & "h " & CType(Int(defsec Mod (60 * 60)), Long) \ 60 & "min "
            Else
               Return CType(Int(defsec), Long) \ (60 * 60) & "h " & CType(Int(defsec Mod (60 * 60)), Long) \ 60 & "min " & (defsec Mod (60 * 60)) Mod 60 & "s"
            End If
         End If
      Else
         ' From one day up every unit is printed, zeros included: 90061 gives "1d 1h 1min 1s" and
         ' 86400 gives "1d 0h 0min 0s".
         Return CType(Int(defsec), Long) \ (60 * 60 * 24) & "d " &
            CType(Int(defsec Mod (60 * 60 * 24)), Long) \ (60 * 60) & "h " &
            CType(Int((defsec Mod (60 * 60 * 24)) Mod (60 * 60)), Long) \ 60 & "min " &
            ((defsec Mod (60 * 60 * 24)) Mod (60 * 60)) Mod 60 & "s"
      End If
   End Function
   '因为数字都是从1开始，所以getlanstring从0开始，此函数处理工具
   Public Function SetStartValue(ByVal num As UInt16, ByVal selected As Boolean)
      ' The return type is Object. With selected True, 0, 3 and 6 become 2, 5 and 4; with selected
      ' False, 2, 5 and 4 map back to 0, 3 and 6 and 1 also becomes 0; other values pass through.
      If selected Then
         Select Case num
            Case 0
               Return 2
            Case 3
               Return 5
            Case 6
               Return 4
            Case Else
               Return num
         End Select
      Else
         Select Case num - 1
            Case 0
               Return 0
            Case 1
               Return 0
            Case 3
               Return 6
            Case 4
               Return 3
            Case Else
               Return num
         End Select
      End If
   End Function


   Public Function ReadEventlog() As Boolean
      Dim i, j, cnt As Short
      Dim lastpos As Short

      Try
         Common.ProgressBar.Value = 40
         '先只读取STARTNUM,ENDNUM
         If ReadWriteData(Common.ModAddr, &H3, EventAddr, 2) = False Then Return False
         Common.ProgressBar.Value = 60
         ' InData(0) is the event count and InData(1) the position used for ordering below; a
         ' count of 0 returns an empty EventRecord.
         cnt = InData(0)
         lastpos = InData(1)
         If cnt = 0 Then
            ReDim EventRecord(-1)
            Return True
         End If
         ReDim EventRecord(cnt - 1)
         ' Each event takes four registers after the two header registers, so 10 events read 40
         ' registers from EventAddr + 2, chunked by ReadWriteData when large.
         If ReadWriteData(Common.ModAddr, &H3, EventAddr + 2, 4 * cnt) = False Then Return False
         Common.ProgressBar.Value = 85

         j = 0
         Dim maxpos = cnt * 4 - 1
         Dim str As String
         For i = 0 To maxpos Step 4
            ' Word 0 holds the event type in its high byte and a text index in its low byte; type
            ' 1 indices are 1-based, so one is subtracted before the lookup.
            Select Case InData(i) >> 8
               Case 0
                  EventRecord(j).EventType = Info(ParaSet.info_Text.开停机事件)
                  str = SharedFun.GetLanString(InData(i) Mod 256, ParaSet.StartEvent_C, ParaSet.StartEvent_TW, ParaSet.StartEvent_E)
               Case 1
                  EventRecord(j).EventType = Info(ParaSet.info_Text.停机报警事件)
                  str = SharedFun.GetLanString((InData(i) Mod 256) - 1, ParaSet.EventShutDown_C, ParaSet.EventShutDown_TW, ParaSet.EventShutDown_E)
               Case Else
                  EventRecord(j).EventType = " "  '空的事件类型
                  str = " "
            End Select
            '空事件，比如卖出的机子修改了，事件为00 00 00
            If Len(str) = 0 Then Exit For
            ' Entries after an empty text are never filled and keep their defaults, since the
            ' array was sized from cnt.
            EventRecord(j).EventItem = str

            ' Words 1 to 3 hold year (two digits, prefixed with "20"), month, day, hour, minute
            ' and second, one per byte, high byte first: word 2 = 0x0C0E and word 3 = 0x1E2D give
            ' day 12 and the time "14:30:45".
            EventRecord(j).EventDate = "20" & Right(Format(InData(i + 1) >> 8, "00"), 2) & "-" &
               Right(Format(InData(i + 1) Mod 256, "00"), 2) & "-" &
               Right(Format(InData(i + 2) >> 8, "00"), 2)

            EventRecord(j).EventTime = Format(InData(i + 2) Mod 256, "00") & ":" &
                  Format(InData(i + 3) >> 8, "00") & ":" &
                  Format(InData(i + 3) Mod 256, "00")

            j = j + 1
         Next
         Common.ProgressBar.Value = 95
         '如果少于99条，直接倒序
         If cnt < 99 Then
            Array.Reverse(EventRecord)
         ElseIf lastpos = 0 Then
            Array.Reverse(EventRecord)
         Else
            ' Otherwise the runs on each side of lastpos are reversed separately: with cnt 99 and
            ' lastpos 10 the list reads entries 9 down to 0, then 98 down to 10.
            Array.Reverse(EventRecord, 0, lastpos)
            Array.Reverse(EventRecord, lastpos, cnt - lastpos)
         End If
         Return True
      Catch ex As Exception
         Return False
      Finally
         RaiseEvent ReadOverEvent()
      End Try
   End Function
   Public Function ClearEvent() As Boolean
      ' Function 6 with a data word of 0 sets both header registers at EventAddr and EventAddr + 1
      ' to zero; address 0 is passed, though over USB ReadWriteData puts its rolling value in its
      ' place.
      If ReadWriteData(0, 6, EventAddr, 0) = False Then Return False
      If ReadWriteData(0, 6, EventAddr + 1, 0) = False Then Return False
      RaiseEvent Clear_Event()
      Return True
   End Function

   Public Function ReadModulePassword() As ReadPWResult


      ' Reads the single register at Addr_Config_1000 + Config_1000.口令 into ModPassword.
      If ReadWriteData(Common.ModAddr, &H3, Addr_Config_1000 + Config_1000.口令, 1) = False Then Return ReadPWResult.通讯失败
      ModPassword = InData(0)

      ' A mismatch with ContrPassword is not final: the InPW dialog decides, and Using disposes it
      ' on either return.
      If ModPassword <> ContrPassword Then
         Using pw = New InPW

            If pw.ShowDialog = DialogResult.OK Then
               Return ReadPWResult.密码正确
            Else
               Return ReadPWResult.密码错误
            End If
         End Using
      Else
         Return ReadPWResult.密码正确
      End If
   End Function
   Public Function GetMonitorValue(monitorValue As UShort) As String
      ' The values 32767 to 32771 are sentinels shown as markers (32768 as empty text); any other
      ' value is returned as its decimal text.
      If monitorValue = 32767 Then
         Return "++++"
      ElseIf monitorValue = 32768 Then
         Return ""
      ElseIf monitorValue = 32769 Then
         Return "OFF"
      ElseIf monitorValue = 32770 Then
         Return "---"
      ElseIf monitorValue = 32771 Then
         Return "==="
      Else
         Return monitorValue
      End If
   End Function

   Public Function GetTempValue(TempValue As UInt16, Optional Flag As Byte = 0) As String
      If Flag = 1 Then
         ' Flag 1 converts values above 32771 with SharedFun.Cint16 and sends the rest, sentinels
         ' included, through GetMonitorValue; IIf evaluates both branches either way.
         Return IIf(TempValue > 32771, SharedFun.Cint16(TempValue), GetMonitorValue(TempValue)) & " °C"
      Else
         If (TempValue = 32767) Then
            ' Flag 0 repeats the 32767 marker for both units but shows the other sentinels bare,
            ' with no unit.
            Return GetMonitorValue(TempValue) + "°C , " + GetMonitorValue(TempValue) + "°F"
         ElseIf (TempValue = 32768 Or TempValue = 32769 Or
            TempValue = 32770 Or TempValue = 32771) Then
            Return GetMonitorValue(TempValue)
         Else
            ' Both use the signed value. Example: 25 gives "25°C , 77°F".
            Return SharedFun.Cint16(TempValue) & "°C , " + Format(32 + SharedFun.Cint16(TempValue) * 1.8, "###") + "°F"
         End If
      End If
   End Function

   Public Function GetPressValue(PressValue As UInt16, Optional Flag As Byte = 0) As String
      If Flag = 1 Then
         ' Flag 1 appends kPa even to sentinel markers.
         Return GetMonitorValue(PressValue) + " kPa"
      Else
         If (PressValue = 32767) Then
            Return GetMonitorValue(PressValue) + "kPa , " + GetMonitorValue(PressValue) + " Bar , " + GetMonitorValue(PressValue) + " Psi"
         ElseIf (PressValue = 32768 Or PressValue = 32769 Or
            PressValue = 32770 Or PressValue = 32771) Then
            Return GetMonitorValue(PressValue)
         Else
            ' Bar is kPa / 100 and Psi is kPa × 0.145: 250 gives "250kPa , 2.50 Bar , 36.25 Psi".
            Return GetMonitorValue(PressValue) + "kPa , " + Format(PressValue / 100, "0.00") + " Bar , " + Format(PressValue * 0.145, "0.00") + " Psi"
         End If
      End If
   End Function

   Public Function GetLevelValue(LevelValue As UInt16) As String
      ' 32767 is not handled here, so it falls through to GetMonitorValue and shows as "++++ %".
      If LevelValue = 32768 Then
         Return ""
      ElseIf LevelValue = 32769 Then
         Return "OFF"
      ElseIf LevelValue = 32770 Then
         Return "---"
      ElseIf LevelValue = 32771 Then
         Return "==="
      Else
         Return GetMonitorValue(LevelValue) + " %"
      End If
   End Function
   ''' <summary>
   ''' 读取机型信息,工作小时数，密码，
   ''' </summary>
   Public Function ReadMoudleInfo() As Boolean
      Dim TmpStr As String
      Dim i As Integer
      ' Function 4 reads ModuleInfo_Fun04.总数 registers from Addr_ModuleInfo_Fun04; on failure
      ' WorkNum is reset to 0.
      If ReadWriteData(Common.ModAddr, &H4, Addr_ModuleInfo_Fun04, ModuleInfo_Fun04.总数) = False Then
         WorkNum = 0
         Return False
      End If
      If ErrorFunNumFlag Then Return False

      TmpStr = Nothing
      ' Each register carries two characters, low byte first, so the order within a register is
      ' the reverse of the wire order: 0x474D yields "MG". Ten registers give up to 20 characters,
      ' trimmed of spaces.
      For i = ModuleInfo_Fun04.模块名称1 To ModuleInfo_Fun04.模块名称10
         TmpStr = TmpStr + Chr(InData(i) And 255)
         TmpStr = TmpStr + Chr(InData(i) >> 8)
      Next

      TmpStr = Trim(TmpStr)

      ' The trimmed name ends up in both Common.CurrentDiffName and CurrentMonitorModuleName.
      Common.CurrentDiffName = TmpStr
      Select Case Trim(TmpStr)
         Case "MGC310"
            CurrentMonitorModuleName = "MGC310"
         Case "MGC320"
            CurrentMonitorModuleName = "MGC320"
         Case Else
            CurrentMonitorModuleName = TmpStr
      End Select

      TmpStr = ""
      ' The version uses the same byte order over five registers, up to 10 characters.
      For i = ModuleInfo_Fun04.版本号1 To ModuleInfo_Fun04.版本号5
         TmpStr = TmpStr + Chr(InData(i) And 255)
         TmpStr = TmpStr + Chr(InData(i) >> 8)
      Next
      CurrentMonitorModuleVer = Trim(TmpStr)

      Return True
   End Function
   Public Sub SaveConfig()
      ' OperatePW entries are copied into InitValue(3) to InitValue(5) first, so the settings
      ' written below carry the current values; an empty InitValue(6) is stored as 0.
      InitValue(3) = OperatePW(0, 0)
      InitValue(4) = OperatePW(0, 1)
      InitValue(5) = OperatePW(1, 0)
      If InitValue(6) = "" Then InitValue(6) = 0
      My.Settings.ModName = InitValue(0)
      My.Settings.Languange = InitValue(1)
      My.Settings.COM = InitValue(2)
      My.Settings.Technician1 = InitValue(3)
      My.Settings.Technician2 = InitValue(4)
      My.Settings.Engineer = InitValue(5)
      My.Settings.Update = InitValue(6)
      My.Settings.Save()
   End Sub
   ''' <summary>
   ''' 语言切换
   ''' </summary>
   ''' <param name="languageName">语言名</param>
   ''' <param name="frm">主窗体</param>
   Public Sub changeLanguage(ByVal languageName As String, ByVal frm As Form)
      Try
         ' The language goes to the main form first, then to each of its MDI children; any failure
         ' is rethrown to the caller.
         LanguageHelper.SetLanguage(languageName, frm)
         For Each child As Form In frm.MdiChildren
            LanguageHelper.SetLanguage(languageName, child)
         Next child
      Catch ex As Exception
         Throw ex
      End Try
   End Sub


End Module
