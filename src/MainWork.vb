' Runs one step of a polling state machine per call. WorkNum is incremented on entry and picks the
' case, so a case that sets N makes the next call run Case N+1. Case 2 reads status bits and
' monitor values from ModAddr, then chooses at most one pending ComCmd request. Cases 3 to 7 each
' serve one request and exit at once when its flag is clear, so an idle cycle walks 3 through 7
' and Case Else returns to 2. A communication failure sets WorkNum to 0, so the next call runs
' Case 1, which drops every pending request.
Imports SmartGen

Module MainWork
    '调用工作 ------并且循环读取数据 
    Public Sub Main_BigCycle()
        WorkNum += 1
        ' A positive WriteJZData runs Case 7 on this same call, because the assignment comes after
        ' the increment.
        If ComCmd.WriteJZData > 0 Then WorkNum = 7
        Select Case WorkNum
            ' Reached only when WorkNum was 0. RModeConfig is set so that the next Case 2 routes
            ' through Case 3.
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = 0
                ComCmd.RLCDDisPlay = True
                ComCmd.RModeConfig = True
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ComCmd.WritePicture = False
                AlarmType = _AlarmType.正常
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                If Not Com_Err Then Com_Refresh = True
            Case 2
                ' This status read runs on every pass through Case 2, even when ReadMonitorData is
                ' off. A failure sends the next call to Case 1.
                If (ReadWriteData(ModAddr, 1, 0, 80, 0)) = False Then
                    WorkNum = 0
                    Exit Select
                End If
                ' A stop bit takes priority over a warning bit. With neither bit set the state
                ' goes back to normal.
                If SharedFun.BitByteN(RealTimeByteData(JianKong.JianKong1), JianKong1.公共停机报警) Then
                    AlarmType = _AlarmType.停机
                ElseIf SharedFun.BitByteN(RealTimeByteData(JianKong.JianKong1), JianKong1.公共警告报警) Then
                    AlarmType = _AlarmType.警告
                Else
                    AlarmType = _AlarmType.正常
                End If

                If ComCmd.ReadMonitorData = False Then Exit Select
                If (ReadWriteData(ModAddr, 3, Addr_Monitor, Monitor.总数, 0)) = False Then
                    WorkNum = 0
                    Exit Select
                End If
                For i As Integer = 0 To Monitor.总数 - 1
                    ' InData is copied out right after its read, before any further ReadWriteData
                    ' call.
                    RealTimeData(i) = InData(i)
                Next
                ' With the counter starting at 0, six passes raise it to 6 and the seventh resets
                ' it and rereads blocks 1000 and 1063, so those reads run once in seven passes.
                If ReadModdataCount <= 5 Then
                    ReadModdataCount += 1
                Else
                    ReadModdataCount = 0
                    If BigConfig_1000.ReadModValue = False Then
                        WorkNum = 0 : Exit Select
                    End If
                    If BigConfig_1063.ReadModValue = False Then
                        WorkNum = 0 : Exit Select
                    End If
                End If
                If ComCmd.ReadJZData Then
                    If (ReadWriteData(ModAddr, 3, Addr_Adjust_2000, Adjust.总数, 0)) = False Then
                        WorkNum = 0 : Exit Select
                    End If
                    For i As Integer = 0 To Adjust.总数 - 1
                        JZSJData(i) = InData(i)
                    Next
                End If
                ' Only the first pending flag in this order is taken. Each target is one less than
                ' the case that serves it; e.g. RConfig sets 4 and the next call runs Case 5. With
                ' nothing pending WorkNum stays 2.
                If ComCmd.RModeConfig Then
                    WorkNum = 2 '读取模块
                ElseIf ComCmd.RemoteControl <> 0 Then
                    WorkNum = 3 '远程控制
                ElseIf ComCmd.RConfig Then
                    WorkNum = 4 '读取配置
                ElseIf ComCmd.WConfig Then
                    WorkNum = 5 '写入配置
                ElseIf ComCmd.WriteJZData = &HFFFFFFFF Then
                    WorkNum = 6 '写入校正参数
                End If
                ' A failure here overrides the step just chosen and sends the next call to Case 1.
                If BigConfig_1000.ReadModValue = False Then WorkNum = 0 : Exit Select
 
            Case 3
                If Not ComCmd.RModeConfig Then Exit Select
                ComCmd.RModeConfig = False
            Case 4
                If ComCmd.RemoteControl = 0 Then Exit Select
                ' RemoteControl holds the address plus one, so 0 means no command; e.g. 3 writes
                ' &HFF00 to address 2. The request is cleared whether the write succeeds or fails.
                If (ReadWriteData(ModAddr, 5, CUShort(ComCmd.RemoteControl - 1), &HFF00, 0)) = False Then
                    WorkNum = 0 : ComCmd.RemoteControl = 0
                Else
                    ComCmd.RemoteControl = 0
                End If
            Case 5
                If Not ComCmd.RConfig Then Exit Select
                ' The bar moves through 30, 70 and 100 as blocks 1000 and 1106 are read in turn. A
                ' failure on either one ends the case with WorkNum 0 and a read-failure message.
                ProgressBar.Value = 30
                If BigConfig_1000.ReadConfig = False Then
                    WorkNum = 0 : ComCmd.RConfig = False : ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Common_MGC120.Info(ParaSet.info_Text.读取数据失败), MsgBoxStyle.Information, Common_MGC120.Info(ParaSet.info_Text.提示))
                Else
                    ProgressBar.Value = 70
                    If BigConfig_1106.ReadConfig = False Then
                        WorkNum = 0 : ComCmd.RConfig = False : ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_MGC120.Info(ParaSet.info_Text.读取数据失败), MsgBoxStyle.Information, Common_MGC120.Info(ParaSet.info_Text.提示))
                    Else
                        RestoreInitPassword()
                        ProgressBar.Value = 100 : ProgressBar.Visible = False : ProgressBar.Value = 0
                        ' ReadValueFlag is True only while Common.fr is switched off and on again.
                        ComCmd.RConfig = False : ReadValueFlag = True
                        Common.fr.Enabled = False : Common.fr.Enabled = True
                        ReadValueFlag = False
                        MsgBox(Common_MGC120.Info(ParaSet.info_Text.读取配置完成), MsgBoxStyle.Information, Common_MGC120.Info(ParaSet.info_Text.提示))
                    End If
                End If
            Case 6
                If Not ComCmd.WConfig Then Exit Select
                ' A failed read reports failure and a wrong password cancels without a message. A
                ' right password continues. Exit Sub keeps WorkNum, so the next call moves on to Case 7.
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ComCmd.WConfig = False : MsgBox(Common_MGC120.Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Common_MGC120.Info(ParaSet.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.WConfig = False : ProgressBar.Visible = False
                        Exit Sub
                End Select

                ReadValueFlag = False : Common.fr.Enabled = False
                Common.fr.Enabled = True : ProgressBar.Visible = True : ProgressBar.Value = 10
                ' Both blocks are read back from the module before either write. Reads and writes
                ' both go 1000 first, then 1106, and any failure ends with WorkNum 0 and a
                ' write-failure message.
                If BigConfig_1000.ReadModValue = False Then
                    WorkNum = 0 : ComCmd.WConfig = False : ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Common_MGC120.Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Common_MGC120.Info(ParaSet.info_Text.提示))
                Else
                    ProgressBar.Value = 30
                    If BigConfig_1106.ReadModValue = False Then
                        WorkNum = 0 : ComCmd.WConfig = False : ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_MGC120.Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Common_MGC120.Info(ParaSet.info_Text.提示))
                    Else
                        If BigConfig_1000.WriteConfig(30, 30) = False Then
                            WorkNum = 0 : ComCmd.WConfig = False : ProgressBar.Visible = False
                            RestoreInitPassword()
                            MsgBox(Common_MGC120.Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Common_MGC120.Info(ParaSet.info_Text.提示))
                        Else
                            If BigConfig_1106.WriteConfig(60, 30) = False Then
                                WorkNum = 0 : ComCmd.WConfig = False : ProgressBar.Visible = False
                                RestoreInitPassword()
                                MsgBox(Common_MGC120.Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Common_MGC120.Info(ParaSet.info_Text.提示))
                            Else
                                ' On success RestoreInitPassword is not called. It runs only on
                                ' the failure paths of this case.
                                ComCmd.WConfig = False : ProgressBar.Visible = False
                                MsgBox(Common_MGC120.Info(ParaSet.info_Text.模块配置写入完成), MsgBoxStyle.Information, Common_MGC120.Info(ParaSet.info_Text.提示))
                            End If

                        End If
                    End If
                End If
            Case 7
                ' This case uses the same password gate as Case 6: a failed read or a wrong
                ' password drops the request and leaves WorkNum unchanged.
                If ComCmd.WriteJZData = &H0 Then Exit Select
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ComCmd.WriteJZData = &H0 : MsgBox(Common_MGC120.Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Common_MGC120.Info(ParaSet.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.WriteJZData = &H0 : ProgressBar.Visible = False
                        Exit Sub
                End Select
                For i As Integer = 0 To JZDataBuf.Length - 1
                    ' Entries equal to &HFFFF are skipped. Entry i goes to the low 16 bits of
                    ' WriteJZData plus i; e.g. a low word of 100 sends entry 3 to register 103.
                    If JZDataBuf(i) <> &HFFFF Then
                        If ReadWriteData(ModAddr, 6, CUShort((ComCmd.WriteJZData And &HFFFF) + i), CUShort(JZDataBuf(i)), 0) = False Then
                            ' The first failed write stops the loop, and the entries after it are
                            ' not written.
                            WorkNum = 0 : ComCmd.WriteJZData = &H0 : Exit For
                        End If
                    End If
                Next
                ' The request is cleared after every pass of the loop, so a partial write is not
                ' retried.
                ComCmd.WriteJZData = &H0

            ' Reached as WorkNum 8 after Case 7. Setting 1 makes the next call run Case 2 and skip
            ' the Case 1 reset.
            Case Else
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Puts 口令 of block 1000 back to its initial value and clears IFWriteContrPassword.
    ''' Called after every configuration read and every failed write.
    ''' </summary>
    Public Sub RestoreInitPassword()
        IFWriteContrPassword = False
        BigConfig_1000.ConfigList(Config_1000.口令).IndataValue = BigConfig_1000.ConfigList(Config_1000.口令).InitValue
    End Sub
End Module
