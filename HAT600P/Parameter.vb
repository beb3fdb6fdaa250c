''' <summary>
''' The program's texts in simplified Chinese (_C), traditional Chinese (_TW) and English (_E).
''' A stored value is a list position, so the three lists of one item keep the same order and length.
''' </summary>
Public Module Parameter
    Public Enum info_Text
        未连接
        已连接
        严重故障
        一般告警
        通讯已连接是否读取配置
        请选择正确的控制器型号
        提示
        确认将配置写入模块_非专业人员请勿操作
        警告
        文件保存成功
        保存
        文件保存失败
        误差太大_不能写入
        输入控制器描述
        文件打开失败
    End Enum
    Public info_Text_C() As String = {"未连接", "已连接", "严重故障", "一般告警", "通讯已连接，是否读取配置？", "请选择正确的控制器型号", "提示", "确认将配置写入模块？非专业人员请勿操作！", "警告", "文件保存成功", "保存", "文件保存失败", "误差太大，不能写入！", "输入控制器描述", "文件打开失败"}
    Public info_Text_TW() As String = {"未連接", "已連接", "嚴重故障", "一般告警", "通訊已連接，是否讀取配置？", "請選擇正確的控制器型號", "提示", "確認將配置寫入模塊？非專業人員請勿操作！", "警告", "文件保存成功", "保存", "文件保存失敗", "誤差太大，不能寫入！", "輸入控制器描述", "文件打開失敗"}
    Public info_Text_E() As String = {"Disconnected", "Connected", "Shutdown Alarm", "Warning Alarm", "Connected. Read the configuration?", "Please select the correct controller model", "Information", "Write the configuration to the module? Non-professionals must not operate!", "Warning", "File saved", "Save", "File save failed", "Error too large, cannot write!", "Input controller description", "File open failed"}

    ''' <summary>Parity in the order of IO.Ports.Parity: None, Odd, Even.</summary>
    Public Partial_C() As String = {"无校验", "奇校验", "偶校验"}
    Public Partial_TW() As String = {"無校驗", "奇校驗", "偶校驗"}
    Public Partial_E() As String = {"None", "Odd", "Even"}
    ''' <summary>The HAT600P family, for the calibration page's model.</summary>
    Public ContrName() As String = {"HAT600PBI", "HAT600PI", "HAT600PB", "HAT600P", "HAT600PS"}
    Public Bit_C() As String = {"1200bps", "2400bps", "4800bps", "9600bps", "19200bps", "38400bps", "57600bps", "115200bps"}

    Public ATSType_C() As String = {"PC级开关", "CB级开关"}
    Public ATSType_TW() As String = {"PC級開關", "CB級開關"}
    Public ATSType_E() As String = {"PC Class", "CB Class"}
    Public BreakAction_C() As String = {"不动作", "分断"}
    Public BreakAction_TW() As String = {"不動作", "分斷"}
    Public BreakAction_E() As String = {"None", "Open"}
    ''' <summary>Index 1 is the AC supply, with its voltage limits.</summary>
    Public ATSPowerType_C() As String = {"直流供电", "交流供电"}
    Public ATSPowerType_TW() As String = {"直流供電", "交流供電"}
    Public ATSPowerType_E() As String = {"DC Supply", "AC Supply"}
    Public ATSZTZF_C() As String = {"自投不自复", "自投自复"}
    Public ATSZTZF_TW() As String = {"自投不自復", "自投自復"}
    Public ATSZTZF_E() As String = {"Auto Trans. Non-Restore", "Auto Trans. Restore"}

    Public Action_OverCurrent_C() As String = {"警告", "跳闸"}
    Public Action_OverCurrent_TW() As String = {"警告", "跳閘"}
    Public Action_OverCurrent_E() As String = {"Warning", "Trip"}
    ''' <summary>Index 0 is the fixed delay; any other index is the inverse time (IDMT).</summary>
    Public DelayType_C() As String = {"定时限", "反时限"}
    Public DelayType_TW() As String = {"定時限", "反時限"}
    Public DelayType_E() As String = {"Definite Time", "IDMT"}

    Public SDModule_C() As String = {"手动", "自动"}
    Public SDModule_TW() As String = {"手動", "自動"}
    Public SDModule_E() As String = {"Manual", "Auto"}
    ''' <summary>The controller's own language: English(0), Chinese(1), TW(2).</summary>
    Public Language_C() As String = {"English", "简体中文", "繁体中文"}
    Public Language_TW() As String = {"English", "簡體中文", "繁體中文"}
    Public Language_E() As String = {"English", "Simplified Chinese", "Traditional Chinese"}

    Public Output_C() As String = {"未使用", "公共报警", "公共故障", "公共警告", "S1电压正常", "S1电压异常", "S2电压正常", "S2电压异常", "S1合闸输出", "S1分闸输出", "S2合闸输出", "S2分闸输出", "S1合闸到位", "S2合闸到位", "合闸失败", "分闸失败", "油机启动", "油机运行", "油机停机", "负载断开", "过流报警", "过载报警", "自动模式", "手动模式", "强制分断", "定时开机"}
    Public Output_TW() As String = {"未使用", "公共報警", "公共故障", "公共警告", "S1電壓正常", "S1電壓異常", "S2電壓正常", "S2電壓異常", "S1合閘輸出", "S1分閘輸出", "S2合閘輸出", "S2分閘輸出", "S1合閘到位", "S2合閘到位", "合閘失敗", "分閘失敗", "油機啟動", "油機運行", "油機停機", "負載斷開", "過流報警", "過載報警", "自動模式", "手動模式", "強制分斷", "定時開機"}
    Public Output_E() As String = {"Not Used", "Common Alarm", "Common Shutdown", "Common Warning", "S1 Normal", "S1 Abnormal", "S2 Normal", "S2 Abnormal", "S1 Close Output", "S1 Open Output", "S2 Close Output", "S2 Open Output", "S1 Closed", "S2 Closed", "Close Failure", "Open Failure", "Gen Start", "Gen Running", "Gen Stop", "Load Disconnect", "Over Current Alarm", "Overload Alarm", "Auto Mode", "Manual Mode", "Forced Open", "Scheduled Start"}
    ''' <summary>The logic of a combined-output condition.</summary>
    Public OutputAndAV_C() As String = {"断开", "闭合"}
    Public OutputAndAV_TW() As String = {"斷開", "閉合"}
    Public OutputAndAV_E() As String = {"Open", "Close"}
End Module
