''' <summary>
''' HAT660's texts in simplified Chinese (_C), traditional Chinese (_TW) and English (_E). A stored
''' value is a list position, so the three lists of one item keep the same order and length.
''' </summary>
Public Module ParaSet_660
    Public Enum info_Text
        读取配置完成
        写入数据失败
        模块配置写入完成
        读历史记录成功
        读历史记录失败
        清除历史记录成功
        清除历史记录失败
        误差太大_不能写入
        提示
    End Enum
    Public info_Text_C() As String = {"读取配置完成", "写入数据失败", "模块配置写入完成", "读历史记录成功", "读历史记录失败", "清除历史记录成功", "清除历史记录失败", "误差太大，不能写入！", "提示"}
    Public info_Text_TW() As String = {"讀取配置完成", "寫入數據失敗", "模塊配置寫入完成", "讀歷史記錄成功", "讀歷史記錄失敗", "清除歷史記錄成功", "清除歷史記錄失敗", "誤差太大，不能寫入！", "提示"}
    Public info_Text_E() As String = {"Configuration read", "Data write failed", "Configuration written", "Log read", "Log read failed", "Log cleared", "Log clear failed", "Error too large, cannot write!", "Information"}

    Public ContrName() As String = {"HAT660S", "HAT660B", "HAT660BI"}

    ''' <summary>The input and output functions; HAT660 takes the lists with the sync functions.</summary>
    Public Input_C(), Input_TW(), Input_E() As String
    Public Output_C(), Output_TW(), Output_E() As String
    Public Input_Sync_C() As String = {"未使用", "远程开机", "远程停机", "禁止自动切换", "强制S1合闸", "强制S2合闸", "开关复位", "同步使能"}
    Public Input_Sync_TW() As String = {"未使用", "遠程開機", "遠程停機", "禁止自動切換", "強制S1合閘", "強制S2合閘", "開關復位", "同步使能"}
    Public Input_Sync_E() As String = {"Not Used", "Remote Start", "Remote Stop", "Inhibit Auto Transfer", "Force S1 Close", "Force S2 Close", "Switch Reset", "Sync Enable"}
    Public Output_Sync_C() As String = Parameter.Output_C.Concat({"同步中", "同步成功"}).ToArray()
    Public Output_Sync_TW() As String = Parameter.Output_TW.Concat({"同步中", "同步成功"}).ToArray()
    Public Output_Sync_E() As String = Parameter.Output_E.Concat({"Synchronizing", "Synchronized"}).ToArray()
End Module
