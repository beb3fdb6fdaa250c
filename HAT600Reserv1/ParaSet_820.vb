''' <summary>
''' The 820's messages in simplified Chinese (_C), traditional Chinese (_TW) and English (_E), in the
''' order of info_Text.
''' </summary>
Public Module ParaSet_820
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
        密码错误或无权操作
    End Enum
    Public info_Text_C() As String = {"读取配置完成", "写入数据失败", "模块配置写入完成", "读历史记录成功", "读历史记录失败", "清除历史记录成功", "清除历史记录失败", "误差太大，不能写入！", "提示", "密码错误或无权操作"}
    Public info_Text_TW() As String = {"讀取配置完成", "寫入數據失敗", "模塊配置寫入完成", "讀歷史記錄成功", "讀歷史記錄失敗", "清除歷史記錄成功", "清除歷史記錄失敗", "誤差太大，不能寫入！", "提示", "密碼錯誤或無權操作"}
    Public info_Text_E() As String = {"Configuration read", "Data write failed", "Configuration written", "Log read", "Log read failed", "Log cleared", "Log clear failed", "Error too large, cannot write!", "Information", "Wrong password or no right to do this"}
End Module
