' Drives all serial traffic with the controller through a step counter. Each call to Main_BigCycle
' adds one to Common.WorkNum and runs only the matching Select Case branch, so one pass visits, in
' turn, the monitoring poll, configuration read and write, calibration, event-log, remote-control
' and character-table steps. Most steps do nothing unless other code has set a request flag in
' Common.ComCmd, and a step usually clears its flag when it finishes. Storing 0 in WorkNum after a
' failed transfer restarts the pass at step 1 on the next call. ReadModConfig, ReadMonitorConfig
' and WriteConfig walk the BigConfig blocks in a fixed address order and stop at the first block
' that fails.
Imports NorleNix
Imports NorleNix.Common

Public Module WorkMain_820

    ''' <summary>
    ''' The counter ComCmd.times runs 0, 1, …, interval and then wraps to 0, and the configuration
    ''' is read only at 0. With 20, that read happens once every 21 monitoring polls.
    ''' </summary>
    Public interval As UInt16 = 20  '20个 大循环 读取一次配置。
    ''' <summary>
    ''' Raised at the end of step 14 once the small event-log batch has been read and the count
    ''' register refreshed.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()
    Public Event Ev_Set_fr_From As Common.De_Set_fr_From
    ''' <summary>
    ''' Raised from step 3 when the unit name decoded from the configuration differs from the name
    ''' the monitor last showed.
    ''' </summary>
    Public Event Ev_ChangeTreeview As Common.De_ChangeTreeview
#Region " Work 流程工作函数 = Run()"

    ''' <summary>
    ''' Runs one step per call, and the caller decides the timing. The counter is incremented before
    ''' the Select, so storing N in WorkNum makes step N+1 run on the next call. Step 3 stores 12 so
    ''' that step 13 reloads the character table, and a stored 0 leads to step 1.
    ''' </summary>
    Public Sub Main_BigCycle()
        Dim TempFrameMoved As Boolean = False
        Try
            ' Purpose : 5ms中断中相隔6us依次调用run（）            '被数据采集调用，不为0时，调度工作
            Common.WorkNum = Common.WorkNum + 1
            ' A pending calibration write, whose base register is held in WriteJZData, overrides
            ' the normal order. The step is forced to 6 on every call until case 6 clears
            ' WriteJZData.
            If Common.ComCmd.WriteJZData > 0 Then
                Common.WorkNum = 6
            End If
            '###########################波特率设置###############################
            If COM.BaudRate <> Common._BaudRate Then
                COM.BaudRate = Common._BaudRate
                debugPrint("切换了_BaudRate @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If
            If COM.Parity <> Common._Parity Then
                COM.Parity = Common._Parity
                debugPrint("切换了_Parity @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If
            '##########################################################################


            Select Case Common.WorkNum
                '------------必要的核心功能------------
                Case 1      '每个个大循环开始进行一系列故障查询
                    ' Step 1 drops any outstanding request so the new pass starts clean. ReadUcode
                    ' is the one request set here, so step 13 reloads the character table whenever
                    ' a pass restarts at step 1. Step 1 runs only when WorkNum was 0 before the
                    ' call, because Case Else stores 1 and the following call already lands on
                    ' step 2.
                    Common.ComCmd.RConfig = False
                    Common.ComCmd.WConfig = False
                    Common.ComCmd.WriteClearFlash = False
                    Common.ComCmd.WriteChars = False
                    Common.ComCmd.ReadUcode = True
                    Common.ComCmd.WriteJZData = 0
                    Common.ComCmd.RemoteControl = 0
                    Common.ComCmd.RData = 0
                    ProgressBarShow(-1)
                    ExitButtonShow(False)
                    ' While the port is in error, Com_Refresh is not set.
                    If Com_Err Then Exit Sub
                    Com_Refresh = True


                Case 2      '实测控制数据
                    ' Sends the new station address with function 6 to slave address 0, and only
                    ' for access levels 1, 3, 4 and 5. On success WorkNum becomes 0 so the pass
                    ' restarts at step 1, but the monitoring read below still runs in this call.
                    ' The 50 ms pause follows every attempt, whether it succeeded or not.
                    If Common.WriteModaddr > 0 AndAlso (OperatePower = 1 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5) Then
                        TestConnect = True
                        If HAT600Reserv1.Common_820.ReadWriteData(0, 6, Mod_Enum_820.Addr_Config_3400 + 1, Common.WriteModaddr, 0, -1, 100) Then
                            Common.WorkNum = 0
                            Common.WriteModaddr = 0
                            TestConnect = False
                        End If
                        Threading.Thread.Sleep(50)
                    End If
                    ' Reads 10 registers of live status. A failure skips the rest of this step and
                    ' restarts the pass.
                    If Not HAT600Reserv1.Common_820.ReadWriteData(Common.ModAddr, 3, Mod_Enum_820.Addr_JianKong, 10, 0, -1, 100) Then
                        Common.WorkNum = 0
                        Exit Sub
                    End If
                    InData.CopyTo(Define_820.RealTimeByteData, 0)
                    ' Bit 2 of the first status word sets the fault flag and bit 1 the warning
                    ' flag. Both are rewritten on every successful poll.
                    If SharedFun.BitByteN(Define_820.RealTimeByteData(0), 2) Then
                        Common.公共故障报警 = True
                    Else
                        Common.公共故障报警 = False
                    End If

                    If SharedFun.BitByteN(Define_820.RealTimeByteData(0), 1) Then
                        Common.公共警告报警 = True
                    Else
                        Common.公共警告报警 = False
                    End If

                    ' The extended read of 145 registers into RealTimeData runs only while
                    ' RMonitorConfig is set. On the schedule described at interval, it also
                    ' refreshes the communication block and the monitored configuration blocks.
                    If Common.ComCmd.RMonitorConfig Then
                        If Not HAT600Reserv1.Common_820.ReadWriteData(Common.ModAddr, 3, Mod_Enum_820.Addr_Monitor, 145, 0, -1, 100) Then
                            Common.WorkNum = 0
                            Exit Sub
                        End If
                        InData.CopyTo(RealTimeData, 0)
                        If Common.ComCmd.OnCommunicationSet Then
                            BigConfig_Communication_3405.ReadModValue()
                        End If
                        If Common.ComCmd.times <= 0 Then
                            '每隔20个读一次配置数据
                            ReadMonitorConfig()
                        End If
                        ' Example: times 20 equals interval and becomes 0, so the next poll reads
                        ' the configuration; times 5 becomes 6. The result of ReadMonitorConfig
                        ' has no effect on the counter.
                        Common.ComCmd.times = IIf(Common.ComCmd.times = interval, 0, Common.ComCmd.times + 1)
                        Exit Sub
                    End If



                Case 3      '读取配置数据,用于正常监控显示
                    If Not Common.ComCmd.RConfig Then Exit Sub
                    ' The configuration strings are converted through the character table. If the
                    ' table is empty, this step requests it and stores 12 so step 13 runs next.
                    ' RConfig stays set, so the read is tried again on a later pass once
                    ' ZK.StrWord is filled.
                    If Mod_RWWord.ZK.StrWord = "" Then
                        debugPrint("##############################还没读取字库呢,开始读取", False)
                        Common.ComCmd.ReadUcode = True
                        Common.WorkNum = 12     ' 12   读取字库完毕但还没设置好：设置其他语言设置(语言1)
                        Exit Sub
                    End If
                    ' RConfig is cleared before the read, so a failed read is not retried on its
                    ' own. The 0 stored on failure restarts the pass.
                    Common.ComCmd.RConfig = False
                    If ReadModConfig(False) Then
                        Mod_RWWord.Config_string_Conversion_B()
                        ' ContrConfigName is compared only after Config_string_Conversion_B has
                        ' decoded the data just read.
                        If Common.ContrConfigName <> Common.ContrMonitorName Then
                            TempFrameMoved = True
                        End If
                        Common.SetLabelText(Common.LableModeName, Common.ContrConfigName)

                        ' The bar is held at 100 for 450 ms before the forms are refreshed and the
                        ' bar is hidden.
                        ProgressBarShow(100)
                        Threading.Thread.Sleep(450)
                        Common.ReadValueFlag = True
                        Common.FromRefresh()
                        ProgressBarShow(-1)
                        '#######################################################机组代号改变了--------00
                        '20050302添加
                        If TempFrameMoved Then
                            RaiseEvent Ev_ChangeTreeview()
                        End If

                        '#####################
                        MsgboxShow(Common_820.Info(ParaSet_820.info_Text.读取配置完成))
                    Else
                        Common.WorkNum = 0
                    End If


                Case 4      '写参数到通讯模块
                    If Not Common.ComCmd.WConfig Then Exit Sub
                    If Mod_RWWord.ZK.StrWord = "" Then
                        debugPrint("##############################还没读取字库呢,开始读取", False)
                        Common.ComCmd.ReadUcode = True
                        Common.WorkNum = 12           '12   读取字库完毕但还没设置好：设置其他语言设置(语言1)
                        Exit Sub
                    End If
                    ' Writing is allowed for access levels 1, 2, 4 and 5. For any other level the
                    ' request is dropped without a message when WConfig is cleared below.
                    If OperatePower = 1 Or OperatePower = 2 _
                        Or OperatePower = 4 Or OperatePower = 5 Then
                        ' Config_string_Conversion_A may set WriteNewChinese while converting. If
                        ' it does, this step only requests a flash clear and leaves WConfig set.
                        ' Steps 10 and 11 then rebuild the table during this pass, and step 4
                        ' retries the write on a later pass.
                        Mod_RWWord.ZK.WriteNewChinese = False
                        Mod_RWWord.Config_string_Conversion_A()
                        If Mod_RWWord.ZK.WriteNewChinese Then
                            Common.ComCmd.WriteClearFlash = True
                            Exit Sub
                        Else
                            ' WriteConfig refreshes every block from the device before any block
                            ' is written.
                            If Not WriteConfig() Then
                                MsgboxShow(Common_820.Info(ParaSet_820.info_Text.写入数据失败))
                                Common.WorkNum = 0
                                Exit Sub
                            End If
                            ' The picture is written only after the configuration write succeeds.
                            ' Its request flag is cleared before the attempt, so a failed picture
                            ' write is not repeated.
                            If Common.ComCmd.WritePicture Then
                                Common.ComCmd.WritePicture = False
                                If Not Common_820.WritePicture() Then
                                    MsgboxShow(Common_820.Info(ParaSet_820.info_Text.写入数据失败))
                                    Common.WorkNum = 0
                                    Exit Sub
                                End If
                            End If


                            MsgboxShow(Common_820.Info(ParaSet_820.info_Text.模块配置写入完成))
                        End If
                    End If
                    ProgressBarShow(-1)
                    Common.ComCmd.WConfig = False
                Case 5  '-----------------采集参数 读取调校参数------------------------
                    ' ReadJZData is not cleared here, so the 31 calibration registers are read
                    ' again on every pass while the flag stays set. JZCSFlag tells the reader that
                    ' JZCSData has fresh values.
                    If Not Common.ComCmd.ReadJZData Then Exit Sub
                    If Not HAT600Reserv1.Common_820.ReadWriteData(Common.ModAddr, 3, Mod_Enum_820.Addr_Adjust_9000, 31, 0, -1, 100) Then
                        Common.WorkNum = 0
                        Exit Sub
                    End If
                    Dim i As Integer
                    For i = 0 To 30
                        JZCSData(i) = InData(i)
                    Next
                    Common.JZCSFlag = True

                Case 6  '-----------------采集参数 写入调校参数值----------------------------------------------
                    If Common.ComCmd.WriteJZData = 0 Then Exit Sub
                    If Common.OperatePower = 1 Or Common.OperatePower = 3 _
                        Or Common.OperatePower = 4 Or Common.OperatePower = 5 Then
                        Dim i As Integer
                        For i = 0 To UBound(JZDataBuf)
                            ' Entries equal to &HFFFF are skipped. The others go to consecutive
                            ' registers starting at the low 16 bits of WriteJZData. Example:
                            ' WriteJZData = &H9010 with JZDataBuf = {5, &HFFFF, 7} writes 5 to
                            ' &H9010 and 7 to &H9012.
                            If JZDataBuf(i) <> &HFFFF& Then
                                ' The first failure clears the request and restarts the pass, so
                                ' the buffer entries after it are not sent.
                                If Not HAT600Reserv1.Common_820.ReadWriteData(Common.ModAddr, 6, CUShort(Common.ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), 0, -1, 100) Then
                                    Common.WorkNum = 0
                                    Common.ComCmd.WriteJZData = 0

                                    Exit Sub
                                End If
                            End If
                        Next
                    Else
                        MsgboxShow(Common_820.Info(ParaSet_820.info_Text.密码错误或无权操作))

                    End If
                    ' Clearing the request here, also for a refused level, is what releases the
                    ' step-6 override at the top of the method.
                    Common.ComCmd.WriteJZData = 0

                Case 7
                    If Not Common.ComCmd.ReadEventLog Then Exit Sub
                    ' After a successful log read, the single register at BigConfig_2000 entry 8's
                    ' address is read again so its stored value follows the device. A failed
                    ' re-read is ignored. The event form is refreshed only when it is the current
                    ' form.
                    If ReadEventlogF() Then
                        Common.ComCmd.ReadEventLog = False
                        If HAT600Reserv1.Common_820.ReadWriteData(Common.ModAddr, 3, BigConfig_2000.ConfigList(8).Address, 1, 0, -1, 100) Then
                            BigConfig_2000.ConfigList(8).ModValue = InData(0)
                        End If
                        ProgressBarShow(-1)
                        MsgboxShow(Common_820.Info(ParaSet_820.info_Text.读历史记录成功))
                        If TypeOf fr Is Frm_Event Then
                            CType(fr, Frm_Event).UI_ReadLog()
                        End If
                    Else

                        ' On failure the request is dropped and WorkNum is left as it is, so the
                        ' pass continues with step 8.
                        Common.ComCmd.ReadEventLog = False
                        ProgressBarShow(-1)
                        MsgboxShow(Common_820.Info(ParaSet_820.info_Text.读历史记录失败))
                    End If
                Case 8  '清除历史记录。。正在设置参数也可能清除历史记录
                    ' Access levels 1 to 5 may clear the log. The request flag is cleared whatever
                    ' the level or the result, so a failed clear is not retried.
                    If Not Common.ComCmd.ClrEventLog Then Exit Sub
                    If Common.OperatePower = 1 Or Common.OperatePower = 2 _
                          Or Common.OperatePower = 3 Or Common.OperatePower = 4 _
                          Or Common.OperatePower = 5 Then
                        If Not ClearEvent() Then
                            MsgboxShow(Common_820.Info(ParaSet_820.info_Text.清除历史记录失败))
                        Else
                            MsgboxShow(Common_820.Info(ParaSet_820.info_Text.清除历史记录成功))
                            If TypeOf fr Is Frm_Event Then
                                CType(fr, Frm_Event).ClearDatagridView()
                            End If
                        End If
                    End If
                    Common.ComCmd.ClrEventLog = False
                Case 9      '获取远程控制

                    ' RemoteControl holds a 1-based command number n, and RemoteContorlFlag picks
                    ' the frame. Flag 0 writes 0 to the coil at Addr_Fun_05 + n - 1. Flag -1
                    ' writes RemoteContorlValue to register n - 1 with function 6. Any other flag
                    ' writes &HFF00 to the coil. Example: n = 3 with flag 2 writes &HFF00 to
                    ' Addr_Fun_05 + 2.
                    If Common.ComCmd.RemoteControl = 0 Then Exit Sub
                    If Common.RemoteContorlFlag = 0 Then    '发送复位命令
                        ' Function 5 takes 0 or &HFF00, the two coil states of the Modbus
                        ' single-coil write.
                        If Not HAT600Reserv1.Common_820.ReadWriteData(Common.ModAddr, 5, CUShort(Mod_Enum_820.Addr_Fun_05 + Common.ComCmd.RemoteControl - 1), 0, 0, -1, 100) Then
                            ' If a send fails, RemoteControl stays set, so the command is sent
                            ' again when the pass next reaches step 9.
                            Common.WorkNum = 0
                            Exit Sub
                        End If
                    ElseIf Common.RemoteContorlFlag = -1 Then    '修改数值
                        If Not HAT600Reserv1.Common_820.ReadWriteData(Common.ModAddr, 6, CUShort(Common.ComCmd.RemoteControl - 1), CUShort(RemoteContorlValue), 0, -1, 100) Then
                            Common.WorkNum = 0
                            Exit Sub
                        End If
                    Else
                        If Not HAT600Reserv1.Common_820.ReadWriteData(Common.ModAddr, 5, CUShort(Mod_Enum_820.Addr_Fun_05 + Common.ComCmd.RemoteControl - 1), &HFF00, 0, -1, 100) Then
                            Common.WorkNum = 0
                            Exit Sub
                        End If

                    End If
                    ' After any successful send the flag becomes 1, so the next request uses the
                    ' &HFF00 frame unless other code changes the flag first.
                    Common.RemoteContorlFlag = 1   '发送操作命令后再读操作结果
                    Common.ComCmd.RemoteControl = 0

                Case 10  '清除字库----------------------------------------------
                    ' Steps 10 and 11 chain within one pass. The clear sets WriteChars, so step 11
                    ' on the very next call writes the glyphs and the code table. Neither call's
                    ' result is checked.
                    If Not Common.ComCmd.WriteClearFlash Then Exit Sub
                    ClrFlashZK()
                    Common.ComCmd.WriteClearFlash = False
                    Common.ComCmd.WriteChars = True
                Case 11  '写字库----------------------------------------------
                    If Not Common.ComCmd.WriteChars Then Exit Sub
                    WriteFlashZK()
                    WriteUcode()           '写码表
                    Common.ComCmd.WriteChars = False
                    ZK.WriteZiKuFlag = False

                Case 12 '写英文字符串 + 根据优先采用的语言 设置其他语言设置(语言1)
                    'Common.ComCmd.WriteClearFlash 清除字库
                    'Common.ComCmd.WriteChars  写入字库
                    If Common.ComCmd.WriteClearFlash Then Exit Sub
                    If Common.ComCmd.WriteChars Then Exit Sub
                    If Not Common.ComCmd.WriteLangString Then Exit Sub
                    WriteFlashString()
                    Common.ComCmd.WriteLangString = False
                    SetProgressBarValue(-1)

                Case 13 '字库 -设置默认的第一个字符
                    ' ReadUcode is cleared before the read, so a failed read restarts the pass
                    ' without repeating the table read until step 1 sets the flag again.
                    If Not Common.ComCmd.ReadUcode Then Exit Sub
                    Common.ComCmd.ReadUcode = False
                    If Not HAT600Reserv1.Common_820.ReadWriteData(Common.ModAddr, 3, Common.Addr_ZK, 4, 0, -1, 100) Then
                        Common.WorkNum = 0
                        Exit Sub
                    End If
                    ' A first word above 1000 is treated as no usable table. WStrWordUcodeFlag is
                    ' set, and StrWord keeps its old content.
                    If InData(0) > 1000 Then
                        ZK.WStrWordUcodeFlag = True
                        Exit Sub
                    End If
                    ZK.ZK_Num_FixedHZ = InData(0)
                    ZK.ZK_Num_CountHZ = InData(1)
                    ' The total count is raised to at least the fixed count, and it sets how many
                    ' registers the second read fetches.
                    If ZK.ZK_Num_CountHZ < ZK.ZK_Num_FixedHZ Then
                        ZK.ZK_Num_CountHZ = ZK.ZK_Num_FixedHZ
                    End If
                    If Not HAT600Reserv1.Common_820.ReadWriteData(Common.ModAddr, 3, Common.Addr_ZK + 4, CUShort(ZK.ZK_Num_CountHZ), 0, -1, 100) Then
                        Common.WorkNum = 0
                        Exit Sub
                    End If
                    Dim HexStr As String = ""
                    ZK.StrWord = "" '读取字符串：根据固定汉字，把用FLASH记录的汉字读出来  值  StrWord
                    ZK.StrWordUcode = "" '读取字符串：根据固定汉字，把用FLASH记录的汉字读出来  值  StrWord
                    ZK.StrDefaultNum = 0
                    Dim i As Integer
                    For i = 0 To ZK.ZK_Num_CountHZ - 1
                        ' Adding 65536 makes Hex return five digits, and Mid drops the leading 1,
                        ' leaving four zero-padded digits. Example: 18 gives Hex(65554) = "10012",
                        ' so HexStr is "0012". Every word goes into StrWordUcode. A word of 0 maps
                        ' to a null character, which is left out of StrWord and StrDefaultNum.
                        HexStr = Mid(Hex(InData(i) + 65536), 2, 4)
                        ZK.StrWordUcode = ZK.StrWordUcode & HexStr
                        If ChrW(CInt("&h" & HexStr)) = "" Or ChrW(CInt("&h" & HexStr)) = ControlChars.NullChar Then Continue For
                        ZK.StrWord = ZK.StrWord & ChrW(CInt("&h" & HexStr))
                        ZK.StrDefaultNum = ZK.StrDefaultNum + 1
                    Next
                    debugPrint(ZK.StrDefaultNum & " " & ZK.StrWord, False)
                    Common.ComCmd.ReadUcode = False
                Case 14  '------------------记录比较多，两批----------------------
                    ' The big batch runs first, and each batch's request is cleared whether it
                    ' succeeds or fails. A big-batch failure exits before the small batch, leaving
                    ' the small request for a later pass.
                    If Common.ComCmd.ReadMoreEventLog_Big = False And Common.ComCmd.ReadMoreEventLog_Small = False Then Exit Sub
                    If Common.ComCmd.ReadMoreEventLog_Big = True Then

                        If ReadMoreEventlog_Big() Then
                            SetProgressBarValue(-1)

                            Common.ComCmd.ReadMoreEventLog_Big = False
                            ProgressBarShow(-1)
                            MsgboxShow(Common_820.Info(ParaSet_820.info_Text.读历史记录成功))

                        Else
                            Common.WorkNum = 0

                            SetProgressBarValue(-1)
                            Common.ComCmd.ReadMoreEventLog_Big = False
                            MsgboxShow(Common_820.Info(ParaSet_820.info_Text.读历史记录失败))

                            Exit Sub
                        End If

                    End If
                    If Common.ComCmd.ReadMoreEventLog_Small = True Then
                        If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) Then
                            ' As in step 7, the register at entry 8's address is read again after
                            ' a successful small batch, and a failed re-read is ignored.
                            If HAT600Reserv1.Common_820.ReadWriteData(Common.ModAddr, 3, BigConfig_2000.ConfigList(8).Address, 1, 0, -1, 100) Then
                                BigConfig_2000.ConfigList(8).ModValue = InData(0)
                            End If

                            SetProgressBarValue(-1)
                            Common.ComCmd.ReadMoreEventLog_Small = False
                            MsgboxShow(Common_820.Info(ParaSet_820.info_Text.读历史记录成功))
                            RaiseEvent ReadMoreOverEvent_Small()
                        Else
                            Common.WorkNum = 0
                            SetProgressBarValue(-1)
                            Common.ComCmd.ReadMoreEventLog_Small = False

                            MsgboxShow(Common_820.Info(ParaSet_820.info_Text.读历史记录失败))
                            Exit Sub

                        End If
                    End If

                Case 15  '清除历史记录。
                    ' Uses the same access rule and flag handling as step 8, for the larger log.
                    ' The data-analysis form is cleared only when it is the current form.
                    If Not Common.ComCmd.ClrMoreEventLog Then Exit Sub
                    If Common.OperatePower = 1 Or Common.OperatePower = 2 _
                          Or Common.OperatePower = 3 Or Common.OperatePower = 4 _
                          Or Common.OperatePower = 5 Then
                        If Not ClearMoreEvent() Then
                            MsgboxShow(Common_820.Info(ParaSet_820.info_Text.清除历史记录失败))
                        Else
                            MsgboxShow(Common_820.Info(ParaSet_820.info_Text.清除历史记录成功))
                            If TypeOf fr Is Frm_DataAnalysis Then
                                CType(fr, Frm_DataAnalysis).ClearLog_Handler()
                            End If
                        End If
                    End If
                    Common.ComCmd.ClrMoreEventLog = False
                ' Any value above 15 stores 1, so the following call runs step 2 and a new pass
                ' begins without step 1.
                Case Else       '一般应该不会运行到这里。
                    Common.WorkNum = 1
            End Select
        Catch ex As Exception
            ' An exception is only logged. WorkNum keeps its incremented value, so the next call
            ' moves on to the following step.
            debugPrint(ex.ToString, False)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the value straight through. -1 is used throughout this module to hide the bar.
    ''' </summary>
    Public Sub SetProgressBarValue(ByVal value As Integer)
        Common.ProgressBarShow(value)
    End Sub

#End Region
#Region " 读配置 和监视数据 "

    ''' <summary>
    ''' Reads the nine blocks from 2000 to 3600 in address order and stops at the first failure. On
    ''' failure the bar is hidden, the exit button is hidden, and later blocks keep their old
    ''' contents. WriteConfigNow shows the exit button and selects the progress scale: 5 to 40 when
    ''' True, 20 to 98 when False. Step 3 calls it with False.
    ''' </summary>
    Public Function ReadModConfig(Optional ByVal WriteConfigNow As Boolean = False) As Boolean  '读取制度配置参数
        Dim TempFrameMoved As Boolean = False
        '  读模块返回数据进行判断
        ProgressBarShow(5)
        If WriteConfigNow Then ExitButtonShow(True)

        '############################读取浇灌数据####################################
        If BigConfig_2000.ReadConfig Then
            If WriteConfigNow Then
                ProgressBarShow(5)
            Else
                ProgressBarShow(20)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If BigConfig_2200.ReadConfig Then
            If WriteConfigNow Then
                ProgressBarShow(10)
            Else
                ProgressBarShow(30)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If BigConfig_2400.ReadConfig Then
            If WriteConfigNow Then
                ProgressBarShow(15)
            Else
                ProgressBarShow(50)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2600.ReadConfig Then
            If WriteConfigNow Then
                ProgressBarShow(20)
            Else
                ProgressBarShow(60)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_2800.ReadConfig Then
            If WriteConfigNow Then
                ProgressBarShow(25)
            Else
                ProgressBarShow(70)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_3000.ReadConfig Then
            If WriteConfigNow Then
                ProgressBarShow(30)
            Else
                ProgressBarShow(90)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If BigConfig_3200.ReadConfig Then
            If WriteConfigNow Then
                ProgressBarShow(35)
            Else
                ProgressBarShow(95)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        If BigConfig_3400.ReadConfig Then
            If WriteConfigNow Then
                ProgressBarShow(38)
            Else
                ProgressBarShow(97)
            End If
            ' After block 3400 is read, entries 5 to 10, 12 and 13 get IndataValue copied from
            ' ModValue. WriteConfig makes the same copy for the same eight entries.
            BigConfig_3400.ConfigList(6).IndataValue = BigConfig_3400.ConfigList(6).ModValue  '无效
            BigConfig_3400.ConfigList(9).IndataValue = BigConfig_3400.ConfigList(9).ModValue  '无效
            BigConfig_3400.ConfigList(5).IndataValue = BigConfig_3400.ConfigList(5).ModValue  '无效
            BigConfig_3400.ConfigList(8).IndataValue = BigConfig_3400.ConfigList(8).ModValue  '无效
            BigConfig_3400.ConfigList(7).IndataValue = BigConfig_3400.ConfigList(7).ModValue  '无效
            BigConfig_3400.ConfigList(10).IndataValue = BigConfig_3400.ConfigList(10).ModValue   '无效
            BigConfig_3400.ConfigList(12).IndataValue = BigConfig_3400.ConfigList(12).ModValue '无效
            BigConfig_3400.ConfigList(13).IndataValue = BigConfig_3400.ConfigList(13).ModValue '无效


        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If
        '###############################################################################
        If BigConfig_3600.ReadConfig Then
            If WriteConfigNow Then
                ProgressBarShow(40)
            Else
                ProgressBarShow(98)
            End If
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        Return True
    End Function


    ''' <summary>
    ''' Refreshes only blocks 2000, 3000, 3200 and 3400 with ReadModValue and stops at the first
    ''' failure. Step 2 calls it on the interval schedule and discards the returned value.
    ''' </summary>
    Public Function ReadMonitorConfig() As Boolean
        '  读模块返回数据进行判断

        If Not BigConfig_2000.ReadModValue() Then Return False
        If Not BigConfig_3000.ReadModValue() Then Return False
        If Not BigConfig_3200.ReadModValue() Then Return False
        If Not BigConfig_3400.ReadModValue() Then Return False

        Return True
    End Function


    ''' <summary>
    ''' Works in two phases. First every block is refreshed with ReadModValue, with progress from 5
    ''' to 50. Then each block is written with WriteConfig, whose first argument rises by 5 from 50
    ''' to 90. A failure in either phase returns False at once, so a write failure leaves the
    ''' earlier blocks written and the later ones unwritten.
    ''' </summary>
    Public Function WriteConfig() As Boolean
        If BigConfig_2000.ReadModValue Then ProgressBarShow(5) Else Return False
        If BigConfig_2200.ReadModValue Then ProgressBarShow(10) Else Return False
        If BigConfig_2400.ReadModValue Then ProgressBarShow(15) Else Return False
        If BigConfig_2600.ReadModValue Then ProgressBarShow(20) Else Return False
        If BigConfig_2800.ReadModValue Then ProgressBarShow(25) Else Return False
        If BigConfig_3000.ReadModValue Then ProgressBarShow(30) Else Return False
        If BigConfig_3200.ReadModValue Then ProgressBarShow(35) Else Return False
        If BigConfig_3400.ReadModValue Then
            ' The same eight 3400 entries as in ReadModConfig get IndataValue set from ModValue
            ' before any block is written.
            BigConfig_3400.ConfigList(5).IndataValue = BigConfig_3400.ConfigList(5).ModValue
            BigConfig_3400.ConfigList(6).IndataValue = BigConfig_3400.ConfigList(6).ModValue
            BigConfig_3400.ConfigList(7).IndataValue = BigConfig_3400.ConfigList(7).ModValue
            BigConfig_3400.ConfigList(12).IndataValue = BigConfig_3400.ConfigList(12).ModValue
            BigConfig_3400.ConfigList(8).IndataValue = BigConfig_3400.ConfigList(8).ModValue
            BigConfig_3400.ConfigList(9).IndataValue = BigConfig_3400.ConfigList(9).ModValue
            BigConfig_3400.ConfigList(10).IndataValue = BigConfig_3400.ConfigList(10).ModValue
            BigConfig_3400.ConfigList(13).IndataValue = BigConfig_3400.ConfigList(13).ModValue
            ProgressBarShow(40)
        Else
            Return False
        End If
        If BigConfig_3600.ReadModValue Then ProgressBarShow(50) Else Return False

        If Not BigConfig_2000.WriteConfig(50, 5) Then Return False
        If Not BigConfig_2200.WriteConfig(55, 5) Then Return False
        If Not BigConfig_2400.WriteConfig(60, 5) Then Return False
        If Not BigConfig_2600.WriteConfig(65, 5) Then Return False
        If Not BigConfig_2800.WriteConfig(70, 5) Then Return False
        If Not BigConfig_3000.WriteConfig(75, 5) Then Return False
        If Not BigConfig_3200.WriteConfig(80, 5) Then Return False
        If Not BigConfig_3400.WriteConfig(85, 5) Then Return False
        If Not BigConfig_3600.WriteConfig(90, 5) Then Return False

        Return True
    End Function

#End Region

End Module
