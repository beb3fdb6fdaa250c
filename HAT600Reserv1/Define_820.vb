''' <summary>The 820's data beside Define's.</summary>
Public Module Define_820
    ''' <summary>The status block (Addr_JianKong), the words the pages read as Define.BitData.</summary>
    Public ReadOnly RealTimeByteData() As UInt16 = BitData

    ''' <summary>The communication settings, registers 3405 to 3413 (the 3400 block's entries 5 to 13).</summary>
    Public BigConfig_Communication_3405 As New BigConfig("BigConfig_Communication_3405", Addr_Config_3400 + 5, PY_Module + 5, 9)
End Module
