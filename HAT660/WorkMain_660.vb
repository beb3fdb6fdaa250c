' Runs the communication with the connected module as a step machine, so callers must invoke
' Main_BigCycle repeatedly; each call advances the shared counter WorkNum and runs one step. Step
' 2 polls the status registers on every pass. Most later steps do work only when the UI has set
' their ComCmd request flag, and they clear it when done. A failed bus transfer sets WorkNum to 0,
' so the next call runs step 1, which resets most request flags and queues a font code read.
' ReadModConfig and WriteConfig walk the nine BigConfig blocks in a fixed order, stop at the first
' failure and drive the progress bar.
Imports System.IO.Ports
Imports NorleNix.Common
Imports NorleNix.SharedFun

Module WorkMain_660

    ''' <summary>
    ''' Raised from step 14 only after the small-cycle log read succeeds, once its success message
    ''' has been shown.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()

    ''' <summary>
    ''' Each call runs exactly one Select branch chosen by the incremented WorkNum. Because Case
    ''' Else sets WorkNum to 1 and the next call increments first, a normal pass runs steps 2
    ''' through 15. Step 1 runs only after WorkNum has been set to 0.
    ''' </summary>
    Public Sub Main_BigCycle()
        Dim i As Integer
        Dim ChangeTreeviewFlag As Boolean = False
        Try
            WorkNum = WorkNum + 1 '总循环
            ' The test runs on every call, so while a tuning write is pending every call lands on
            ' step 6. Normal order resumes at step 7 once step 6 clears WriteJZData.
            If ComCmd.WriteJZData > 0 Then WorkNum = 6 '1-5跳过循环,进行写整定
            ' The port settings are copied from the shared _BaudRate and _Parity before every
            ' step, so a changed setting is used from the next transfer onward.
            If COM.BaudRate <> _BaudRate Then
                COM.BaudRate = _BaudRate
                debugPrint("切换了_BaudRate @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If
            If COM.Parity <> _Parity Then
                COM.Parity = _Parity
                debugPrint("切换了_Parity @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If

            ' On a failed transfer, steps set WorkNum to 0 before exiting, which routes the next
            ' call to the recovery in step 1.
            Select Case WorkNum
                Case 1 '第一步
                    ' Step 1 drops any pending config, font, tuning and remote-control requests.
                    ' Requests that set WorkNum to 0 on failure are therefore discarded rather
                    ' than retried.
                    ComCmd.RConfig = False : ComCmd.WConfig = False : ComCmd.WriteClearFlash = False
                    ComCmd.WriteChars = False : ComCmd.ReadUcode = True : ComCmd.WriteJZData = 0 : ComCmd.RemoteControl = 0 : ComCmd.RData = 0
                    ProgressBarShow(-1)
                    ExitButtonShow(False)

                    '通讯时在通讯函数内如果出错自动重复三次  重复没用对RTS直接切换接受发送没了延时
                    '所以通讯时不重复，在主函数这里读取通讯状态不正常时重复
                    If Not (Com_Err) Then
                        Com_Refresh = True
                        Exit Sub
                    End If


                Case 2
                    '更改ID测试连接  远程
                    If WriteModaddr > 0 Then
                        If OperatePower = 1 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                            TestConnect = True
                            ' The new address is written to register 3401 at station 0. On success
                            ' the link follows it and the cycle restarts, but the monitor read below
                            ' still runs in this call.
                            If ReadWriteData(0, 6, Addr_Config_3400 + 1, WriteModaddr) Then
                                WorkNum = 0
                                ModAddr = WriteModaddr
                                WriteModaddr = 0
                                TestConnect = False
                            End If
                            System.Threading.Thread.Sleep(50)
                        End If
                    End If

                    ' Modbus-style function 3 reads 11 holding registers of live status into
                    ' InData. If the read fails, nothing below runs.
                    If Not (ReadWriteData(ModAddr, 3, Addr_JianKong, 11)) Then WorkNum = 0 : Exit Sub

                    InData.CopyTo(RealTimeByteData, 0)
                    ' Bit 2 of the first status word drives the fault flag and bit 1 drives the
                    ' warning flag. Both are recomputed on every poll.
                    If BitByteN(RealTimeByteData(0), 2) Then '公共故障闪烁
                        公共故障报警 = True
                    Else
                        公共故障报警 = False
                    End If
                    If BitByteN(RealTimeByteData(0), 1) Then '公共警告常亮
                        公共警告报警 = True
                    Else
                        公共警告报警 = False
                    End If

                    If ComCmd.RMonitorConfig Then
                        If Not (ReadWriteData(ModAddr, 3, Addr_Monitor, 249)) Then WorkNum = 0 : Exit Sub
                        InData.CopyTo(RealTimeData, 0)
                        ReadMonitorConfig()
                        ' The counter runs from 0 up to interval and then wraps to 0. With
                        ' interval = 10 it cycles through 11 values.
                        ComCmd.times = IIf(ComCmd.times = interval, 0, ComCmd.times + 1)
                    End If


                Case 3 '读取配置
                    If ComCmd.RConfig = False Then Exit Sub
                    ' If the font text has not been loaded yet, WorkNum is set to 12 so the next
                    ' call runs step 13 to load it. RConfig stays set, so this step tries the
                    ' config read again on the next pass.
                    If Mod_RWWord.ZK.StrWord = "" Then
                        debugPrint("##############################还没读取字库呢,开始读取", False)
                        ComCmd.ReadUcode = True
                        WorkNum = 12
                        Exit Sub
                    End If
                    ComCmd.RConfig = False
                    If ReadModConfig() Then
                        Mod_RWWord.Config_string_Conversion_B() '把配置转换成界面显示
                        ' The names are compared before the label is updated. The tree-view change
                        ' event is raised only after the refresh, once the progress bar is hidden.
                        If ContrConfigName <> ContrMonitorName Then
                            ChangeTreeviewFlag = True
                        End If
                        SetLabelText(LableModeName, ContrConfigName)
                        ProgressBarShow(100)
                        System.Threading.Thread.Sleep(450)
                        ReadValueFlag = True
                        FromRefresh()
                        ProgressBarShow(-1)
                        If ChangeTreeviewFlag Then RaiseEvent Ev_ChangeTreeview()
                        MsgboxShow(Info(info_Text.读取配置完成))
                    Else
                        ' RConfig was already cleared above, so a failed read is not retried
                        ' automatically.
                        WorkNum = 0
                    End If


                Case 4 '写配置
                    If ComCmd.WConfig = False Then Exit Sub
                    If Mod_RWWord.ZK.StrWord = "" Then
                        debugPrint("##############################还没读取字库呢,开始读取", False)
                        ComCmd.ReadUcode = True
                        WorkNum = 12
                        Exit Sub
                    End If
                    ' Without one of these permission levels the write is skipped with no message,
                    ' but the request below is still cleared.
                    If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 4 Or OperatePower = 5 Then

                        Mod_RWWord.ZK.WriteNewChinese = False
                        Mod_RWWord.Config_string_Conversion_A() '把界面配置转换成通讯写入的数据
                        ' When the conversion finds characters that are new to the module, the
                        ' write is deferred. WConfig stays set, so steps 10 and 11 rewrite the
                        ' font flash during this pass, and this step runs the write on the next
                        ' pass.
                        If Mod_RWWord.ZK.WriteNewChinese Then ComCmd.WriteClearFlash = True : Exit Sub
                        If Not (WriteConfig()) Then
                            MsgboxShow(Info(info_Text.写入数据失败)) : WorkNum = 0 : Exit Sub
                        End If


                        ' The picture is written only after the config write succeeded. Its flag
                        ' is cleared before the attempt, so a failed picture write is not
                        ' repeated.
                        If ComCmd.WritePicture Then
                            ComCmd.WritePicture = False
                            If Not (WritePicture()) Then
                                MsgboxShow(Info(info_Text.写入数据失败)) : WorkNum = 0 : Exit Sub
                            End If
                        End If

                        MsgboxShow(Info(info_Text.模块配置写入完成))
                    End If
                    ProgressBarShow(-1)
                    ComCmd.WConfig = False

                Case 5
                    ' ReadJZData is not cleared here. While it stays set, the 42 tuning registers
                    ' are re-read on every pass.
                    If ComCmd.ReadJZData = False Then Exit Sub
                    If Not (ReadWriteData(ModAddr, 3, Addr_Adjust_9000, 42)) Then WorkNum = 0 : Exit Sub
                    For i = 0 To 41
                        JZCSData(i) = InData(i)
                    Next i

                    JZCSFlag = True
                Case 6 '写整定
                    If ComCmd.WriteJZData = 0 Then Exit Sub
                    ' JZDataBuf entries equal to &HFFFF are skipped. Each other entry i goes to
                    ' address (WriteJZData And &HFFFF) + i. For example, base 100 with buffer {5,
                    ' &HFFFF, 7} writes 5 to 100 and 7 to 102.
                    For i = 0 To UBound(JZDataBuf)
                        If JZDataBuf(i) <> &HFFFF Then
                            If Not (ReadWriteData(ModAddr, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i))) Then WorkNum = 0 : ComCmd.WriteJZData = 0 : Exit Sub
                        End If
                    Next
                    ComCmd.WriteJZData = 0


                Case 7 '先读ECU日志数量,再根据数量循环读取  一次性全部读
                    If ComCmd.ReadEventLog = False Then Exit Sub
                    If ReadEventlogF() Then
                        ComCmd.ReadEventLog = False
                        ' After a successful log read, the single register of config item 8 is
                        ' re-read so its shown value matches the module. A failure of this read is
                        ' ignored.
                        If ReadWriteData(ModAddr, 3, BigConfig_2000.ConfigList(8).Address, 1) Then
                            BigConfig_2000.ConfigList(8).ModValue = InData(0)
                        End If
                        ProgressBarShow(-1)
                        MsgboxShow(Info(info_Text.读历史记录成功))
                        If TypeOf (fr) Is Frm_Event Then
                            CType(fr, Frm_Event).UI_ReadLog()
                        End If
                    Else
                        ' The request is cleared on failure as well, and WorkNum is not reset, so
                        ' a failed log read waits for a new request.
                        ComCmd.ReadEventLog = False
                        ProgressBarShow(-1)
                        MsgboxShow(Info(info_Text.读历史记录失败))
                    End If

                Case 8
                    If ComCmd.ClrEventLog = False Then Exit Sub
                    If ClearEvent() Then
                        MsgboxShow(Info(info_Text.清除历史记录成功))
                        If TypeOf (fr) Is Frm_Event Then
                            CType(fr, Frm_Event).ClearDatagridView()
                        End If
                    Else
                        MsgboxShow(Info(info_Text.清除历史记录失败))
                    End If

                    ComCmd.ClrEventLog = False

                Case 9
                    If ComCmd.RemoteControl = 0 Then Exit Sub
                    ' RemoteControl is a 1-based index. Flag 0 writes coil value &H0 and any flag
                    ' other than 0 or -1 writes &HFF00, both at Addr_Fun_05 + index - 1. Flag -1
                    ' writes RemoteContorlValue as a register at index - 1 with no base added. For
                    ' example, index 3 with flag 0 targets Addr_Fun_05 + 2.
                    If RemoteContorlFlag = 0 Then '开
                        If Not (ReadWriteData(ModAddr, 5, Addr_Fun_05 + ComCmd.RemoteControl - 1, &H0)) Then WorkNum = 0 : Exit Sub
                    ElseIf RemoteContorlFlag = -1 Then '保持
                        If Not (ReadWriteData(ModAddr, 6, ComCmd.RemoteControl - 1, RemoteContorlValue)) Then WorkNum = 0 : Exit Sub
                    Else '关闭
                        If Not (ReadWriteData(ModAddr, 5, Addr_Fun_05 + ComCmd.RemoteControl - 1, &HFF00)) Then WorkNum = 0 : Exit Sub
                    End If
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0


                Case 10 '写标准语言
                    If ComCmd.WriteClearFlash = False Then Exit Sub
                    ClrFlashZK()
                    ComCmd.WriteClearFlash = False
                    ' Setting WriteChars hands over to step 11 on the next call, so the flash is
                    ' cleared before the font is written.
                    ComCmd.WriteChars = True


                Case 11
                    If ComCmd.WriteChars = False Then Exit Sub
                    WriteFlashZK()
                    Mod_RWWord.WriteUcode() 'u码读写
                    ComCmd.WriteChars = False
                    Mod_RWWord.ZK.WriteZiKuFlag = False
                Case 12
                    ' The language strings are written only when no flash clear or font write is
                    ' still pending.
                    If ComCmd.WriteClearFlash Then Exit Sub
                    If ComCmd.WriteChars Then Exit Sub
                    If ComCmd.WriteLangString = False Then Exit Sub
                    WriteFlashString()
                    ComCmd.WriteLangString = False
                    SetProgressBarValue(-1)

                Case 13 'u码相关
                    If ComCmd.ReadUcode = False Then Exit Sub
                    ComCmd.ReadUcode = False

                    If Not (ReadWriteData(ModAddr, 3, Addr_ZK, 4)) Then WorkNum = 0 : Exit Sub
                    ' A first word above 1000 is treated as a separate case and only sets
                    ' WStrWordUcodeFlag. Otherwise the first two words hold the fixed and total
                    ' character counts, and the total is raised to at least the fixed count before
                    ' the table is read.
                    If InData(0) > 1000 Then
                        ZK.WStrWordUcodeFlag = True
                    Else
                        ZK.ZK_Num_FixedHZ = InData(0)
                        ZK.ZK_Num_CountHZ = InData(1)
                        If ZK.ZK_Num_CountHZ < ZK.ZK_Num_FixedHZ Then ZK.ZK_Num_CountHZ = ZK.ZK_Num_FixedHZ
                        If Not (ReadWriteData(ModAddr, 3, Addr_ZK + 4, ZK.ZK_Num_CountHZ)) Then WorkNum = 0 : Exit Sub

                        ZK.StrWord = ""
                        ZK.StrWordUcode = ""
                        Dim S As String
                        ZK.StrDefaultNum = 0
                        For i = 0 To ZK.ZK_Num_CountHZ - 1
                            ' Adding 65536 forces Hex to give five digits, and Mid drops the
                            ' leading 1 to leave four zero-padded digits. For example, 65 gives
                            ' Hex(65601) = "10041", which becomes "0041".
                            S = Mid(Hex(InData(i) + 65536), 2, 4)
                            ZK.StrWordUcode = ZK.StrWordUcode & S
                            '工具中要是遇到空值InData(i)全0就会出现错误乱码“ ”，在这先排除掉
                            If ChrW("&h" & S) = "" Or ChrW("&h" & S) = Chr(0) Then Continue For
                            ZK.StrWord = ZK.StrWord & ChrW("&h" & S)
                            ZK.StrDefaultNum = ZK.StrDefaultNum + 1

                        Next
                        debugPrint(ZK.StrDefaultNum & " " & ZK.StrWord, False)
                    End If
                    ComCmd.ReadUcode = False

                Case 14
                    ' The big-cycle log is read before the small one. If the big read fails, the
                    ' small request stays set and runs on a later pass, because step 1 does not
                    ' clear it.
                    If ComCmd.ReadMoreEventLog_Big = False And ComCmd.ReadMoreEventLog_Small = False Then Exit Sub
                    '先读大周期
                    If ComCmd.ReadMoreEventLog_Big Then
                        If ReadMoreEventlog_Big() Then
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Big = False
                            ProgressBarShow(-1)
                            MsgboxShow(Info(info_Text.读历史记录成功))
                        Else '大周期读取失败
                            WorkNum = 0
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Big = False
                            MsgboxShow(Info(info_Text.读历史记录失败))
                            Exit Sub
                        End If
                    End If
                    '大周期读完,再读小周期
                    If ComCmd.ReadMoreEventLog_Small Then
                        If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) Then
                            ' As in step 7, config item 8 is refreshed after the small-cycle read,
                            ' and a failure of that read is ignored.
                            If ReadWriteData(ModAddr, 3, BigConfig_2000.ConfigList(8).Address, 1) Then
                                BigConfig_2000.ConfigList(8).ModValue = InData(0)
                            End If
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Small = False
                            MsgboxShow(Info(info_Text.读历史记录成功))
                            RaiseEvent ReadMoreOverEvent_Small()
                        Else '小周期读取失败
                            WorkNum = 0
                            SetProgressBarValue(-1)
                            ComCmd.ReadMoreEventLog_Small = False
                            MsgboxShow(Info(info_Text.读历史记录失败))
                            Exit Sub
                        End If
                    End If


                Case 15
                    If ComCmd.ClrMoreEventLog = False Then Exit Sub
                    If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                        If ClearMoreEvent() Then
                            MsgboxShow(Info(info_Text.清除历史记录成功))
                            If TypeOf (fr) Is Frm_DataAnalysis Then
                                CType(fr, Frm_DataAnalysis).ClearLog_Handler()
                            End If
                        Else
                            MsgboxShow(Info(info_Text.清除历史记录失败))
                        End If
                    End If
                    ComCmd.ClrMoreEventLog = False

                Case Else
                    ' Setting WorkNum to 1 makes the next call start at step 2, which skips the
                    ' reset in step 1.
                    WorkNum = 1
            End Select
            Exit Sub
        Catch ex As Exception
            debugPrint(ex.ToString(), False)
        End Try

    End Sub


    ''' <summary>
    ''' Gives callers a named way to set the progress bar. The steps above pass -1 when an operation
    ''' ends.
    ''' </summary>
    Public Sub SetProgressBarValue(value As Integer)
        ProgressBarShow(value)
    End Sub

    Public Event Ev_Set_fr_From As De_Set_fr_From
    Public Event Ev_ChangeTreeview As De_ChangeTreeview


    ''' <summary>
    ''' Counts monitor polls in step 2. The counter wraps to 0 after it reaches this value.
    ''' </summary>
    Public interval As UInt16 = 10 '配置刷新间隔次数
    '返回true 读取成功

    Public Function ReadModConfig(Optional WriteConfigNow As Boolean = False) As Boolean
        Dim ChangeTreeviewFlag As Boolean = False
        ProgressBarShow(5)
        If WriteConfigNow Then ExitButtonShow(True)
        If (BigConfig_2000.ReadConfig()) Then
            If WriteConfigNow Then ProgressBarShow(5) Else ProgressBarShow(20)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If (BigConfig_2200.ReadConfig()) Then
            If WriteConfigNow Then ProgressBarShow(10) Else ProgressBarShow(30)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If (BigConfig_2400.ReadConfig()) Then
            If WriteConfigNow Then ProgressBarShow(15) Else ProgressBarShow(40)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If (BigConfig_2600.ReadConfig()) Then
            If WriteConfigNow Then ProgressBarShow(20) Else ProgressBarShow(50)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If (BigConfig_2800.ReadConfig()) Then
            If WriteConfigNow Then ProgressBarShow(25) Else ProgressBarShow(60)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If (BigConfig_3000.ReadConfig()) Then
            If WriteConfigNow Then ProgressBarShow(30) Else ProgressBarShow(65)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If (BigConfig_3200.ReadConfig()) Then
            If WriteConfigNow Then ProgressBarShow(35) Else ProgressBarShow(70)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If (BigConfig_3400.ReadConfig()) Then
            If WriteConfigNow Then ProgressBarShow(40) Else ProgressBarShow(80)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        If (BigConfig_3600.ReadConfig()) Then
            If WriteConfigNow Then ProgressBarShow(45) Else ProgressBarShow(90)
        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Refreshes the module values of only four blocks: 2000, 3000, 3200 and 3400. It returns False
    ''' at the first failure. Step 2 calls it but ignores the result.
    ''' </summary>
    Public Function ReadMonitorConfig() As Boolean
        If (BigConfig_2000.ReadModValue()) Then
        Else
            Return False
        End If
        If (BigConfig_3000.ReadModValue()) Then
        Else
            Return False
        End If


        If (BigConfig_3200.ReadModValue()) Then
        Else
            Return False
        End If


        If (BigConfig_3400.ReadModValue()) Then
        Else
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' First refreshes the module values of all nine blocks, with progress going from 5 to 40. The
    ''' block writes then run in the same order and abort the whole write at the first failure.
    ''' </summary>
    Public Function WriteConfig() As Boolean
        If (BigConfig_2000.ReadModValue()) Then
            ProgressBarShow(5)
        Else
            Return False
        End If

        If (BigConfig_2200.ReadModValue()) Then
            ProgressBarShow(10)
        Else
            Return False
        End If

        If (BigConfig_2400.ReadModValue()) Then
            ProgressBarShow(15)
        Else
            Return False
        End If

        If (BigConfig_2600.ReadModValue()) Then
            ProgressBarShow(20)
        Else
            Return False
        End If

        If (BigConfig_2800.ReadModValue()) Then
            ProgressBarShow(25)
        Else
            Return False
        End If

        If (BigConfig_3000.ReadModValue()) Then
            ProgressBarShow(30)
        Else
            Return False
        End If

        If (BigConfig_3200.ReadModValue()) Then
            ProgressBarShow(35)
        Else
            Return False
        End If

        If (BigConfig_3400.ReadModValue()) Then
            ProgressBarShow(40)
        Else
            Return False
        End If

        If (BigConfig_3600.ReadModValue()) Then
            ProgressBarShow(40)
        Else
            Return False
        End If


        ' The first argument rises from 50 to 90 in steps of 5 with the block order, and the
        ' second is always 5. A block is written only if every block before it was written
        ' successfully.
        If Not (BigConfig_2000.WriteConfig(50, 5)) Then
            Return False
        End If

        If Not (BigConfig_2200.WriteConfig(55, 5)) Then
            Return False
        End If

        If Not (BigConfig_2400.WriteConfig(60, 5)) Then
            Return False
        End If

        If Not (BigConfig_2600.WriteConfig(65, 5)) Then
            Return False
        End If

        If Not (BigConfig_2800.WriteConfig(70, 5)) Then
            Return False
        End If

        If Not (BigConfig_3000.WriteConfig(75, 5)) Then
            Return False
        End If

        If Not (BigConfig_3200.WriteConfig(80, 5)) Then
            Return False
        End If

        If Not (BigConfig_3400.WriteConfig(85, 5)) Then
            Return False
        End If

        If Not (BigConfig_3600.WriteConfig(90, 5)) Then
            Return False
        End If

        Return True
    End Function
End Module
