''' <summary>The 820's registers, as the framework fixes them.</summary>
Public Module Mod_Enum_820
    ''' <summary>
    ''' Each constant copies Common's value, so the 820 modules can name registers here while Common
    ''' stays the one place to change them.
    ''' </summary>
    Public Const Addr_Config_3400 As UShort = Common.Addr_Config_3400
    Public Const Addr_JianKong As UShort = Common.Addr_JianKong
    Public Const Addr_Monitor As UShort = Common.Addr_Monitor
    Public Const Addr_Adjust_9000 As UShort = Common.Addr_Adjust_9000
    Public Const Addr_Fun_05 As UShort = Common.Addr_Fun_05
    Public Const Addr_ModuleInfo As UShort = Common.Addr_ModuleInfo
End Module
