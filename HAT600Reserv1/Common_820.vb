''' <summary>
''' The 820's entry points into the framework (NorleNix.Common): one Modbus master, one password
''' prompt, one picture write, and Common.Info with the 820's texts, which it registers first.
''' </summary>
Public Module Common_820
    Sub New()
        Common.RegisterInfo(GetType(info_Text), info_Text_C, info_Text_TW, info_Text_E)
    End Sub

    Public Function ReadWriteData(ByVal Addr As Byte, ByVal Func As Byte, ByVal Register As Integer, ByVal Value As Integer,
            Optional ByVal Retries As Integer = 0, Optional ByVal ReplyLength As Integer = -1, Optional ByVal TimeOut As Integer = 100) As Boolean
        Return Common.ReadWriteData(Addr, Func, Register, Value, Retries, ReplyLength, TimeOut)
    End Function

    Public Function Info(ByVal text As info_Text) As String
        Return Common.Info(text)
    End Function

    Public Function WritePicture() As Boolean
        Return Common.WritePicture()
    End Function

    Public Sub ShowPassWordInPutAdjust()
        Common.ShowPassWordInPutAdjust()
    End Sub
End Module
