''' <summary>
''' What a new HAT660 controller sets up: its texts for Common.Info and its status words.
''' </summary>
Public Module Initvalue_660
    ''' <summary>
    ''' The status block (Addr_JianKong), the words the pages read as Define.BitData: word 0 bit 1
    ''' warning, bit 2 fault; word 7 bits 4 and 5 overload of load 1 and 2.
    ''' </summary>
    Public ReadOnly RealTimeByteData() As UInt16 = BitData

    Public Sub SetInitvalue()
        Common.RegisterInfo(GetType(info_Text), info_Text_C, info_Text_TW, info_Text_E)
    End Sub
End Module
