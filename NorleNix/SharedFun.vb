Imports System.Text

''' <summary>
''' Small helpers the pages and the cycles share.
''' </summary>
Public Module SharedFun
    ''' <summary>
    ''' True when bit n (0 = lowest) of the word is set.
    ''' </summary>
    Public Function BitByteN(ByVal b As UInt16, ByVal n As UInt16) As Boolean
        Return ((b >> n) And 1) = 1
    End Function

    ''' <summary>A 16-bit word read as signed (65535 is -1).</summary>
    Public Function Cint16(ByVal value As UInt16) As Short
        Return BitConverter.ToInt16(BitConverter.GetBytes(value), 0)
    End Function

    ''' <summary>A signed value as its 16-bit word (-1 is 65535).</summary>
    Public Function Cuint16(ByVal value As Integer) As UInt16
        Return value And &HFFFF
    End Function

    ''' <summary>
    ''' Cuts the box's text to at most maxBytes bytes (a Chinese character takes two), keeping the caret.
    ''' </summary>
    Public Sub ChkTxtMaxByte(ByVal tb As TextBox, ByVal maxBytes As Integer)
        Dim gbk As Encoding = Encoding.GetEncoding(936)
        If gbk.GetByteCount(tb.Text) <= maxBytes Then Exit Sub
        Dim caret As Integer = tb.SelectionStart
        Dim text As String = tb.Text
        Do While gbk.GetByteCount(text) > maxBytes
            text = text.Substring(0, text.Length - 1)
        Loop
        tb.Text = text
        tb.SelectionStart = Math.Min(caret, text.Length)
    End Sub
End Module
