''' <summary>
''' What a new HAT660 controller sets up: its texts for Common.Info and its status words.
''' </summary>
Public Module Initvalue_660
    ''' <summary>The status block (Addr_JianKong): word 0 bit 1 warning, bit 2 fault.</summary>
    Public RealTimeByteData(10) As UInt16

    Public Sub SetInitvalue()
        Common.RegisterInfo(GetType(info_Text), info_Text_C, info_Text_TW, info_Text_E)
    End Sub
End Module
