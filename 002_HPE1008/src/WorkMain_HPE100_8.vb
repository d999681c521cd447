' Runs all serial traffic with the module as a step-counter state machine, where each call to
' Main_BigCycle adds one to WorkNum and runs the matching case. A case that leaves WorkNum at N
' therefore makes the next call run case N+1. After a reset, case 1 clears the command flags. Case
' 2 then repeats as the idle step: it reads status and telemetry and picks a command from the
' ComCmd flags. Each command case does its work only when its own flag is set; otherwise the chain
' walks on until Case Else sends it back to case 2. The port settings, the InData buffer read
' after each transfer, JZDataBuf and the progress bar are module-level state shared by every case,
' and most failures set WorkNum to 0 so the next call restarts at case 1.
Imports System.IO.File
Imports HPE100.Common
Module WorkMain_HPE100_8
    ''' <summary>
    ''' 主循环
    ''' </summary>
    ''' <remarks></remarks>
    Sub Main_BigCycle()
        ' The increment is what moves the machine. A case that sets WorkNum to 0 gets case 1 next,
        ' and one that sets 1 gets case 2 next.
        WorkNum = WorkNum + 1
        ' These two overrides run after the increment, so a pending calibration write or firmware
        ' update jumps straight to case 9 or case 12. This holds whatever the previous case left
        ' in WorkNum, even in the middle of the chain.
        If ComCmd.WriteJZData > 0 Then WorkNum = 9
        If ComCmd.ReadyUpDate Then WorkNum = 12

        ' The configured port settings are re-applied at the start of every cycle. This is what
        ' undoes the 115200 / no parity / one stop bit settings that case 12 uses for the boot
        ' loader.
        If COM.BaudRate <> _BaudRate Then
            COM.BaudRate = _BaudRate
            debugPrint("切换了_BaudRate @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
        End If

        If COM.StopBits <> _StopBits Then
            COM.StopBits = _StopBits
            debugPrint("切换了_StopBit @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
        End If

        If COM.Parity <> _Parity Then
            COM.Parity = _Parity
        End If

        ' These are read after the three corrections above, so they hold the configured baud
        ' rate, stop bits and parity. Case 12 switches the port to 115200 for the boot loader and
        ' puts these back afterwards.
        Dim FBoudRate As Integer = COM.BaudRate
        ' Stored as Integer and assigned back to the port in case 12 after the update, so the
        ' restore uses the values that were current at the top of this same cycle.
        Dim FParity As Integer = COM.Parity
        Dim FStopBits As Integer = COM.StopBits

        Select Case WorkNum
            ' Reset step, reached after a failure (WorkNum 0). It drops most pending commands and
            ' sets RModeConfig. It does not touch ReadMoreEventLog_Big/Small, ClrMoreEventLog,
            ' CompareConfig or ReadyUpDate, so those stay pending across a failure.
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.WriteClearFlash = False
                ComCmd.WriteChars = False
                ComCmd.RLCDDisPlay = True
                ' Because RModeConfig is set here, the next case-2 pass goes to case 3. Case 3
                ' then walks once through cases 4 to 13 before returning to idle.
                ComCmd.RModeConfig = True
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ComCmd.WriteLangString = False
                AlarmType = _AlarmType.DefaultValue
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ' The refresh flag is raised only while no communication error is flagged.
                If Not Com_Err Then
                    Com_Refresh = True
                End If
            Case 2
                ' WorkNum 11 makes the next call run case 12, so no status reads happen while an
                ' update is pending.
                If ComCmd.ReadyUpDate Then
                    WorkNum = 11
                    Exit Select
                End If
                ' Polling mode scans slave addresses 1 to 16 and never reaches the command
                ' dispatch below. The progress bar starts at 10 and gains 5 per address, giving 10
                ' + 16 × 5 = 90, then is forced to 100.
                If IsPolling Then
                    ProgressBar.Value = 10
                    For i As Integer = 0 To 15
                        ' Function 3 reads 30 words of bit data from JianKongAddr, then 102
                        ' telemetry words from MonitorAddr, into row i of the polling tables.
                        If ReadWriteDataPolling(CByte(i + 1), 3, JianKongAddr, 30, 0) Then
                            For k As Integer = 0 To 29
                                BitDataPolling(i, k) = InData(k)
                            Next
                            '遥测
                            If ReadWriteDataPolling(CByte(i + 1), 3, MonitorAddr, 102, 0) Then
                                For k As Integer = 0 To 101
                                    RealTimeDataPolling(i, k) = InData(k)
                                Next
                                ' Three words are read here, but only the first and third are
                                ' kept. A failure of this read does not change the connected flag,
                                ' which depends only on the first two reads.
                                If ReadWriteDataPolling(CByte(i + 1), 3, 9 + Addr_Config_Module, 3, 0) Then
                                    RealModulePolling(i, 0) = InData(0)
                                    RealModulePolling(i, 1) = InData(2)
                                End If
                                PollingConnectd(i) = True
                            Else
                                PollingConnectd(i) = False
                            End If
                        Else
                            PollingConnectd(i) = False
                        End If
                        ProgressBar.Value += 5
                    Next
                    ProgressBar.Value = 100
                    ProgressBar.Visible = False
                    ' WorkNum 1 brings the next call back to case 2, so polling repeats every
                    ' cycle.
                    WorkNum = 1
                    Exit Select
                End If
                '读取监控数据
                If Not ReadWriteData(ModAddr, 3, JianKongAddr, 30, 0) Then
                    WorkNum = 0
                    Exit Select
                Else
                    For i As Integer = 0 To 29
                        BitData(i) = InData(i)
                    Next
                    '遥测
                    If Not ReadWriteData(ModAddr, 3, MonitorAddr, 102, 0) Then
                        WorkNum = 0
                        Exit Select
                    Else
                        For i As Integer = 0 To 101
                            RealTimeData(i) = InData(i)
                        Next
                        ' When ReadMonitorData is set, the module group's current values are also
                        ' read on every idle pass.
                        If ComCmd.ReadMonitorData Then
                            If Not BigConfig_Module.ReadModValue(-1) Then
                                WorkNum = 0
                                Exit Select
                            End If
                        End If

                        ' The bits of BitData(0) are tested in the order 3, 1, 2, so the first
                        ' true test decides the alarm type even when several bits are set.
                        If BitDataN(BitData(0), 3) Then
                            AlarmType = _AlarmType.Common
                        ElseIf BitDataN(BitData(0), 1) Then
                            AlarmType = _AlarmType.Warning
                        ElseIf BitDataN(BitData(0), 2) Then
                            AlarmType = _AlarmType.Shutdown
                        Else
                            AlarmType = _AlarmType.DefaultValue
                        End If

                        '校正数据
                        If ComCmd.ReadJZData Then
                            ' 20 words from CompanyJZAddr go into JZSJData only while ReadJZData
                            ' is set.
                            If Not ReadWriteData(ModAddr, 3, CompanyJZAddr, 20, 0) Then
                                WorkNum = 0
                                Exit Select
                            Else
                                For i As Integer = 0 To 19
                                    JZSJData(i) = InData(i)
                                Next
                            End If
                        End If

                        '通信正常则发送当地时间
                        If Not CommOk Then
                            ' The time sync runs once while CommOk is False. A write failure exits
                            ' before CommOk is set, so the sync is retried on the next idle pass.
                            ReDim JZDataBuf(6)
                            ' The year is cut to its last two digits, for example "24" becomes 24,
                            ' before being written.
                            JZDataBuf(0) = Val(Now.Year.ToString.Substring(2))
                            JZDataBuf(1) = Now.Month
                            JZDataBuf(2) = Now.Day
                            ' 0xFFFF marks an entry that the write loops here and in case 9 skip,
                            ' so that slot is never sent.
                            JZDataBuf(3) = &HFFFF
                            JZDataBuf(4) = Now.Hour
                            JZDataBuf(5) = Now.Minute
                            JZDataBuf(6) = Now.Second

                            For i As Integer = 0 To JZDataBuf.Length - 1
                                If JZDataBuf(i) <> &HFFFF Then
                                    ' Function 6 writes one register per entry, starting at the
                                    ' low 16 bits of MonitorAddr + 80. For example, the seconds
                                    ' entry (index 6) goes to that base + 6.
                                    If Not ReadWriteData(ModAddr, 6, ((MonitorAddr + 80) And &HFFFF) + i, Cuint16(JZDataBuf(i)), 0) Then
                                        WorkNum = 0
                                        Exit Select
                                    End If
                                End If
                            Next
                            CommOk = True
                        End If

                        ' Each target is one less than the case that handles it, because of the
                        ' increment at the top. For example, RConfig sets 4 and the next call runs
                        ' case 5. Earlier tests win when several flags are set.
                        If ComCmd.RModeConfig Then
                            WorkNum = 2
                        ElseIf ComCmd.RemoteControl <> 0 Then
                            WorkNum = 3
                        ElseIf ComCmd.RConfig Then
                            WorkNum = 4
                        ElseIf ComCmd.WConfig Then
                            WorkNum = 5
                        ElseIf ComCmd.ReadEventLog Then
                            WorkNum = 6
                        ElseIf ComCmd.ClrEventLog Then
                            WorkNum = 7
                        ElseIf ComCmd.WriteJZData = &HFFFFFFFFFFFFFFFFUL Then
                            WorkNum = 8
                        ElseIf ComCmd.ReadMoreEventLog_Big Or ComCmd.ReadMoreEventLog_Small Then
                            WorkNum = 9
                        ElseIf ComCmd.ClrMoreEventLog Then
                            WorkNum = 10
                        ElseIf ComCmd.CompareConfig Then
                            WorkNum = 12
                        Else
                            WorkNum = 1
                        End If
                    End If
                End If
            Case 3
                ' Reached after case 2 sees RModeConfig. It only clears the flag, and the chain
                ' then walks on through the following cases.
                If Not ComCmd.RModeConfig Then Exit Select
                ComCmd.RModeConfig = False
            Case 4
                If ComCmd.RemoteControl = 0 Then Exit Select
                '0x3A98	15000+n-1	自定义	RemoteControl	RW		1~255代表遥控脉冲个数1-255，此时0x3A97值为2，0代表MODULE FUNCTION控制
                If RemoteContorlFlag = 0 Then
                    If Not ReadWriteData(ModAddr, 5, Addr_05Info + ComCmd.RemoteControl - 1, 0, 0) Then
                        WorkNum = 0
                        Exit Select
                    End If
                ElseIf RemoteContorlFlag = 2 Then 'ModFun_OnKey
                    If Not ReadWriteData(ModAddr, 5, Addr_05Info + ComCmd.RemoteControl - 1, &HAA55, 0) Then
                        WorkNum = 0
                        Exit Select
                    End If
                Else 'ModFun_OffKey
                    If Not ReadWriteData(ModAddr, 5, Addr_05Info + ComCmd.RemoteControl - 1, &HFF00, 0) Then
                        WorkNum = 0
                        Exit Select
                    End If
                End If
                ' After any successful write the flag is set to 1. Later commands therefore take
                ' the 0xFF00 branch unless the flag is set to 0 or 2 again.
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 0
            Case 5
                If Not ComCmd.RConfig Then Exit Select
                ' Leaving on Com_Hold keeps RConfig set, so case 2 dispatches the read again on a
                ' later pass.
                If Com_Hold Then Exit Select
                ProgressBar.Value = 20
                ' The module, battery and protect groups are read in that order, with progress at
                ' 20, 40 and 70. Any failure clears the flag, restores the default password and
                ' reports a read error.
                If Not BigConfig_Module.ReadConfig(-1) Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.读取数据失败), vbInformation, Info(info_Text.提示))
                    Exit Select
                End If
                ProgressBar.Value = 40
                If Not BigConfig_Battery.ReadConfig(-1) Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.读取数据失败), vbInformation, Info(info_Text.提示))
                    Exit Select
                End If
                ProgressBar.Value = 70
                If Not BigConfig_Protect.ReadConfig(-1) Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.读取数据失败), vbInformation, Info(info_Text.提示))
                    Exit Select
                End If
                RestoreInitPassword()
                ProgressBar.Value = 100
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ComCmd.RConfig = False
                ' The form is disabled and re-enabled while ReadValueFlag is True, and the flag is
                ' cleared only after both changes.
                ReadValueFlag = True
                fr.Enabled = False

                fr.Enabled = True
                ReadValueFlag = False
                ' The window title is rebuilt from the module name and the application's product
                ' version.
                frmMain.Text = ModName & "  V" & Application.ProductVersion  '添加软件版本号

                ReadOrNot = True
                MsgBox(Info(info_Text.读取配置完成), vbInformation, Info(info_Text.提示))
            Case 6
                If Not ComCmd.WConfig Then Exit Select
                ' A timeout or cancel leaves the whole sub with WorkNum still 6, so the next call
                ' continues at case 7. Any other result carries on to the write.
                Select Case ReadModulePassword()
                    Case ReadPWResult._Timeout
                        ComCmd.WConfig = False
                        MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                        Exit Sub
                    Case ReadPWResult._Cancel
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select


                ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True


                ' As in case 5, a hold leaves WConfig set so the write is dispatched again later.
                If Com_Hold = True Then Exit Select
                ProgressBar.Visible = True
                ProgressBar.Value = 5
                ProgressBar.Visible = True
                ProgressBar.Value = 5
                ' The current module values of all three groups are read before anything is
                ' written. A failure at any of these steps aborts the whole write.
                If Not BigConfig_Module.ReadModValue(-1) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Select
                End If
                ProgressBar.Value = 15
                If Not BigConfig_Battery.ReadModValue(-1) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Select
                End If
                ProgressBar.Value = 25
                If Not BigConfig_Protect.ReadModValue(-1) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Select
                End If
                '写入模块配置
                ProgressBar.Value = 40
                ' The first two arguments line up with the progress bar: 40 + 15 = 55, where the
                ' battery write starts, 55 + 15 = 70, and 70 + 30 = 100.
                If Not BigConfig_Module.WriteConfig(40, 15, -1) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Select
                End If
                '写测量配置
                If Not BigConfig_Battery.WriteConfig(55, 15, -1) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Select
                End If
                '写保护配置
                If Not BigConfig_Protect.WriteConfig(70, 30, -1) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                    Exit Select
                End If

                ' On success only the flag and progress bar are reset. RestoreInitPassword runs
                ' only on the failure paths of this case.
                ComCmd.WConfig = False
                ProgressBar.Visible = False

                MsgBox(Info(info_Text.模块配置写入完成), vbInformation, Info(info_Text.提示))
            Case 7
                If Not ComCmd.ReadEventLog Then Exit Select
                ProgressBar.Visible = True
                ProgressBar.Value = 0
                '读取事件记录
                If ReadEventlog() Then
                    ProgressBar.Visible = False
                    ComCmd.ReadEventLog = False
                    MsgBox(Info(info_Text.读历史记录成功), vbInformation, ModName)
                Else
                    WorkNum = 0
                    ComCmd.ReadEventLog = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读历史记录失败), vbInformation, ModName)
                End If
            Case 8
                If Not ComCmd.ClrEventLog Then Exit Select
                ' Same password gate as case 6. Timeout or cancel clears ClrEventLog and leaves
                ' the sub.
                Select Case ReadModulePassword()
                    Case ReadPWResult._Timeout
                        ComCmd.ClrEventLog = False
                        MsgBox(Info(info_Text.清除历史记录失败), vbInformation, Info(info_Text.提示))
                        Exit Sub
                    Case ReadPWResult._Cancel
                        ComCmd.ClrEventLog = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select

                '清除记录
                If Not ClearEvent() Then
                    MsgBox(Info(info_Text.清除历史记录失败), vbInformation, Info(info_Text.提示))
                    ComCmd.ClrEventLog = False
                    Exit Select
                End If
                MsgBox(Info(info_Text.清除历史记录成功), vbInformation, Info(info_Text.提示))
                ComCmd.ClrEventLog = False
            Case 9
                ' Reached directly from the override at the top whenever WriteJZData is nonzero,
                ' so this case also serves commands that case 2 never dispatched.
                If ComCmd.WriteJZData = 0 Then Exit Select
                Select Case ReadModulePassword()
                    Case ReadPWResult._Timeout
                        ComCmd.WriteJZData = 0
                        MsgBox(Info(info_Text.写入数据失败), vbInformation, Info(info_Text.提示))
                        Exit Sub
                    Case ReadPWResult._Cancel
                        ComCmd.WriteJZData = 0
                        ProgressBar.Visible = False
                        Exit Sub
                End Select


                Dim Writeaddr As UInt32 = ComCmd.WriteJZData
                '广播 写本地时间
                If JZAddrUsed Then
                    For i As Integer = 0 To JZDataBuf.Length - 1
                        If JZDataBuf(i) <> &HFFFF Then
                            If Not ReadWriteData(0, 6, CInt(JZAddrDataBuf(i) And &HFFFF), Cuint16(JZDataBuf(i)), 0) Then
                                WorkNum = 0
                                ComCmd.WriteJZData = 0
                                JZAddrUsed = False
                                Exit Select
                            End If
                        End If
                    Next
                    JZAddrUsed = False
                Else
                    For i As Integer = 0 To JZDataBuf.Length - 1
                        If JZDataBuf(i) <> &HFFFF Then
                            ' Otherwise the entries go to consecutive registers on ModAddr. For
                            ' example, if the low 16 bits of WriteJZData are 0x1000, entry 2 is
                            ' written to 0x1002.
                            If Not ReadWriteData(ModAddr, 6, CInt(ComCmd.WriteJZData And &HFFFF) + i, CUShort(JZDataBuf(i)), 0) Then
                                WorkNum = 0
                                ComCmd.WriteJZData = 0
                                Exit Select
                            End If
                        End If
                    Next
                End If
                ' Clearing WriteJZData is what stops the top-of-cycle override from re-entering
                ' this case.
                ComCmd.WriteJZData = 0
            Case 10
                If ComCmd.ReadMoreEventLog_Big = False And ComCmd.ReadMoreEventLog_Small = False Then Exit Select '读大记录 读小记录
                ' The large record set is read before the small one. If the large read fails, the
                ' case exits with ReadMoreEventLog_Small still set, and case 1 does not clear it,
                ' so the small read is dispatched again later.
                If ComCmd.ReadMoreEventLog_Big Then
                    ProgressBar.Value = 0
                    ProgressBar.Visible = True
                    '读取事件记录
                    If Mod_MoreEvent_HPE100_8.ReadMoreEventlog_Big() Then
                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Big = False
                        MsgBox(Info(info_Text.读历史记录成功), vbInformation, ModName)
                    Else
                        WorkNum = 0
                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Big = False
                        MsgBox(Info(info_Text.读历史记录失败), vbInformation, ModName)
                        Exit Select
                    End If
                End If

                If ComCmd.ReadMoreEventLog_Small Then
                    ProgressBar.Value = 0
                    ProgressBar.Visible = True
                    '读取事件记录
                    If Mod_MoreEvent_HPE100_8.ReadMoreEventlog_Small(Mod_MoreEvent_HPE100_8.MoreEventRecord_SmallAddr) Then
                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Small = False
                        MsgBox(Info(info_Text.读历史记录成功), vbInformation, ModName)
                        ' Listeners are told only after a successful small-record read.
                        RaiseEvent ReadMoreOverEvent_Small()
                    Else
                        WorkNum = 0
                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Small = False
                        MsgBox(Info(info_Text.读历史记录失败), vbInformation, ModName)
                    End If
                End If
            Case 11
                ' The flag is cleared whether or not the clear succeeds, and a failure does not
                ' reset the machine.
                If Not ComCmd.ClrMoreEventLog Then Exit Select

                '清除记录
                If Not Mod_MoreEvent_HPE100_8.ClearMoreEvent() Then
                    MsgBox(Info(info_Text.清除历史记录失败), vbInformation, ModName)
                Else
                    MsgBox(Info(info_Text.清除历史记录成功), vbInformation, ModName)
                    ' The analysis form, when it is the current form, is told to empty its
                    ' displayed log.
                    If TypeOf fr Is Frm_DataAnalysis Then
                        Dim mainfrm As Frm_DataAnalysis = fr
                        mainfrm.ClearLog_Handler()
                    End If
                End If
                ComCmd.ClrMoreEventLog = False
            Case 12
                If Not ComCmd.ReadyUpDate Then Exit Select
                ' IsBoot stays True across cycles. Once the device is known to be in its boot
                ' loader, the standby check and boot entry below are skipped.
                If Not IsBoot Then
                    ' RealTimeData(7) comes from the last telemetry read in case 2, and the update
                    ' only starts when it equals 1.
                    If RealTimeData(7) <> 1 Then
                        WorkNum = 0
                        ComCmd.ReadyUpDate = False
                        MsgBox(Info(info_Text.必须为待机状态才可升级), vbInformation, Info(info_Text.提示))
                        Exit Select
                    End If


                    '从原始--主要是单片机手动配置
                    If Not ReadWritePic(ModAddr, 9, &H20000000, 0, 0, 0, Nothing) Then
                        WorkNum = 0
                        ComCmd.ReadyUpDate = False
                        MsgBox(Info(info_Text.升级失败), vbInformation, ModName)
                        Exit Select
                    End If

                    '判断进入BOOT状态是否成功
                    ReadWritePic(ModAddr, 9, &H20000000, 1, 0, 0, Nothing)
                    ' Only baud rate, parity and stop bits are changed for the boot loader. The
                    ' top of the next cycle sets them back to the configured values.
                    COM.BaudRate = 115200
                    COM.Parity = IO.Ports.Parity.None
                    COM.StopBits = IO.Ports.StopBits.One
                    ' Forty words are read from register 9950 at the boot-loader port settings.
                    ' Word 39 equal to 0x5555 is taken to mean the boot loader answered.
                    If Not ReadWriteData(ModAddr, 3, 9950, 40, 0) Then
                        WorkNum = 0
                        ComCmd.ReadyUpDate = False
                        MsgBox(Info(info_Text.升级失败), vbInformation, ModName)
                        Exit Select
                    End If


                    IsBoot = IIf(InData(39) = &H5555, True, False)
                    ' Retry path: ReadyUpDate stays True and WorkNum 11 brings the next call back
                    ' to case 12. By then the top of the cycle has restored the configured port
                    ' settings.
                    If Not IsBoot Then
                        WorkNum = 11
                        ComCmd.ReadyUpDate = True
                        Exit Select
                    End If
                End If

                ' On the first pass, StartUpdate runs with the 115200 / no parity / one stop bit
                ' settings set above in this same cycle.
                Raise_Ev_SetBarValue(10)

                ' A failed update clears the request but does not change IsBoot.
                If Not StartUpdate() Then
                    WorkNum = 0
                    ComCmd.ReadyUpDate = False
                Else
                    Raise_Ev_SetBarValue(95)
                    '成功后，自动发送程序重启命令
                    '从原始--主要是单片机手动配置
                    If Not ReadWritePic(ModAddr, 9, &H20000000, 0, 0, 0, Nothing) Then
                        WorkNum = 0
                        ComCmd.ReadyUpDate = False
                        Exit Select
                    End If
                    ReadWritePic(ModAddr, 9, &H20000000, 1, 0, 0, Nothing)


                    '先还原波特率
                    COM.BaudRate = FBoudRate
                    ' The saved settings are put back before checking that the restarted device
                    ' answers normally.
                    COM.Parity = FParity
                    COM.StopBits = FStopBits
                    '判断重新上电后，能否正常通讯
                    If Not ReadWriteData(ModAddr, 3, 9950, 40, 0) Then
                        WorkNum = 0
                        ComCmd.ReadyUpDate = False
                        Exit Select
                    End If
                    Dim Data As UInt16 = InData(39)
                    ' If word 39 still reads 0x5555, the device is still in its boot loader, so
                    ' the update is queued again through case 12. Any other value counts as
                    ' success and returns to idle.
                    If Data = &H5555 Then
                        Raise_Ev_SetBarValue(10)
                        WorkNum = 11
                        ComCmd.ReadyUpDate = True
                    Else
                        RaiseEvent UpdateSuccess()
                        ComCmd.ReadyUpDate = False
                        MsgBox(Info(info_Text.升级成功), vbInformation, ModName)
                        WorkNum = 1
                    End If

                End If
            Case 13
                If Not ComCmd.CompareConfig Then Exit Select

                fr.Enabled = False
                fr.Enabled = True

                ' NeedReadParaNums sums the getCompare result of each group, and a total of 0
                ' shows the plain OK message.
                Dim NeedReadParaNums = 0
                Dim cfglist As New List(Of BigConfig)
                ' These three lists are emptied so this comparison starts from empty lists.
                AddrValue.Clear()
                PCValue.Clear()
                CtrlValue.Clear()
                ' A read failure leaves CompareConfig set, so case 2 dispatches the comparison
                ' again on a later pass.
                If Not BigConfig_Module.ReadModValue(-1) Then
                    WorkNum = 0
                    MsgBox(Info(info_Text.读取数据失败), vbInformation, Info(info_Text.提示))
                    Exit Select
                End If
                ProgressBar.Value = 20
                If Not BigConfig_Battery.ReadModValue(-1) Then
                    WorkNum = 0
                    MsgBox(Info(info_Text.读取数据失败), vbInformation, Info(info_Text.提示))
                    Exit Select
                End If
                ProgressBar.Value = 40
                If Not BigConfig_Protect.ReadModValue(-1) Then
                    WorkNum = 0
                    MsgBox(Info(info_Text.读取数据失败), vbInformation, Info(info_Text.提示))
                    Exit Select
                End If

                ProgressBar.Value = 60
                cfglist.Add(BigConfig_Module)
                cfglist.Add(BigConfig_Battery)
                cfglist.Add(BigConfig_Protect)

                Dim tmpsame As Integer
                ' Progress goes from 60 by 10 per group, 60 + 3 × 10 = 90, and is then forced to
                ' 100.
                For i As Integer = 0 To cfglist.Count - 1
                    tmpsame = cfglist(i).getCompare
                    NeedReadParaNums = NeedReadParaNums + tmpsame
                    ProgressBar.Value += 10
                Next
                ProgressBar.Value = 100
                ComCmd.CompareConfig = False
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                If NeedReadParaNums = 0 Then
                    MsgBox("OK", vbInformation, Info(info_Text.提示))
                Else
                    Dialog1.Show()
                End If
            Case Else
                ' Catches 14 at the end of the chain, and any other unexpected value. WorkNum 1
                ' means the next call runs case 2.
                WorkNum = 1
        End Select

    End Sub
    ''' <summary>
    ''' Runs after every configuration read, successful or not, and on the failure paths of the
    ''' configuration write. It clears IFWriteContrPassword and puts the first module-config entry's
    ''' value back to its initial value.
    ''' </summary>
    Public Sub RestoreInitPassword()
        IFWriteContrPassword = False
        ''还原默认密码
        BigConfig_Module.ConfigList(0).IndataValue = BigConfig_Module.ConfigList(0).InitValue
    End Sub
    ''' <summary>
    ''' Raised by case 10 only after the small event records were read successfully.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()
    Public Event EnterBoot()
    ''' <summary>
    ''' Raised by case 12 once the device answers normally after an update, just before the success
    ''' message.
    ''' </summary>
    Public Event UpdateSuccess()
End Module
