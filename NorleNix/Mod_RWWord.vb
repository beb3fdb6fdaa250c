''' <summary>
''' Texts on the device. A text is bytes: ASCII as itself, any other character as two bytes,
''' &H80 + the high byte and the low byte of its position in the device's character table (ZK).
''' The table is Addr_ZK: [0] built-in count, [1] total count, from [4] on the UTF-16 codes; the
''' glyphs of the characters past the built-in ones are 16 words each from Addr_FlashZK on.
''' </summary>
Public Module Mod_RWWord
    Public Class _ZK
        ''' <summary>The table's characters; "" until it is read.</summary>
        Public StrWord As String = ""
        ''' <summary>The table's codes, four hex digits each.</summary>
        Public StrWordUcode As String = ""
        Public StrDefaultNum As Integer
        Public WriteNewChinese As Boolean
        Public WriteZiKuFlag As Boolean
        Public WStrWordUcodeFlag As Boolean
        Public ZK_Num_FixedHZ As Integer
        Public ZK_Num_CountHZ As Integer
    End Class

    Public ZK As New _ZK

    ''' <summary>The language pack: the strings WriteFlashString sends, 16 words each.</summary>
    Public LangString() As String = {}

    ''' <summary>The three controller descriptions: 10 words each from this IndataConfig slot on.</summary>
    Private Const Descriptions As Integer = PY_Module + 15

    ''' <summary>
    ''' The text as device bytes (at most maxBytes, padded with spaces). A character the table lacks
    ''' is added to it, and ZK.WriteNewChinese asks for the table to be written.
    ''' </summary>
    Public Function EncodeString(ByVal text As String, ByVal maxBytes As Integer) As Byte()
        Dim bytes As New List(Of Byte)
        For Each c As Char In text
            If AscW(c) < &H80 Then
                If bytes.Count + 1 > maxBytes Then Exit For
                bytes.Add(AscW(c))
            Else
                If bytes.Count + 2 > maxBytes Then Exit For
                Dim index As Integer = ZK.StrWord.IndexOf(c)
                If index < 0 Then
                    index = ZK.StrWord.Length
                    ZK.StrWord &= c
                    ZK.StrWordUcode &= Hex(AscW(c)).PadLeft(4, "0"c)
                    ZK.StrDefaultNum += 1
                    ZK.ZK_Num_CountHZ = ZK.StrWordUcode.Length \ 4
                    ZK.WriteNewChinese = True
                End If
                bytes.AddRange({&H80 Or (index >> 8), index And &HFF})
            End If
        Next
        Do While bytes.Count < maxBytes
            bytes.Add(&H20)
        Loop
        Return bytes.ToArray()
    End Function

    ''' <summary>Device bytes back to text, trailing spaces and NULs dropped.</summary>
    Public Function DecodeString(ByVal bytes() As Byte) As String
        Dim text As String = ""
        Dim i As Integer = 0
        Do While i < bytes.Length
            If bytes(i) < &H80 Then
                text &= ChrW(bytes(i))
                i += 1
            Else
                Dim index As Integer = (bytes(i) And &H7F) * 256 + bytes(Math.Min(i + 1, bytes.Length - 1))
                text &= IIf(index < ZK.StrWord.Length, ZK.StrWord(index), "?")
                i += 2
            End If
        Loop
        Return text.TrimEnd(" "c, Chr(0))
    End Function

    ''' <summary>The descriptions on the pages into their configuration words.</summary>
    Public Sub Config_string_Conversion_A()
        Dim texts() As String = {Config_string.控制器描述1, Config_string.控制器描述2, Config_string.控制器描述3}
        For k As Integer = 0 To 2
            Dim bytes() As Byte = EncodeString(texts(k) & "", 20)
            For w As Integer = 0 To 9
                IndataConfig(Descriptions + k * 10 + w) = bytes(w * 2) * 256 + bytes(w * 2 + 1)
            Next
        Next
    End Sub

    ''' <summary>The configuration words into the descriptions the pages show.</summary>
    Public Sub Config_string_Conversion_B()
        Dim texts(2) As String
        For k As Integer = 0 To 2
            Dim bytes(19) As Byte
            For w As Integer = 0 To 9
                bytes(w * 2) = IndataConfig(Descriptions + k * 10 + w) >> 8
                bytes(w * 2 + 1) = IndataConfig(Descriptions + k * 10 + w) And &HFF
            Next
            texts(k) = DecodeString(bytes)
        Next
        Config_string.控制器描述1 = texts(0)
        Config_string.控制器描述2 = texts(1)
        Config_string.控制器描述3 = texts(2)
    End Sub

    ''' <summary>Writes the table's header and codes.</summary>
    Public Sub WriteUcode()
        Dim count As Integer = ZK.StrWordUcode.Length \ 4
        ReDim Common.OutData(count + 3)
        Common.OutData(0) = ZK.ZK_Num_FixedHZ
        Common.OutData(1) = count
        For i As Integer = 0 To count - 1
            Common.OutData(4 + i) = CInt("&H" & ZK.StrWordUcode.Substring(i * 4, 4))
        Next
        Common.ReadWriteData(Common.ModAddr, 16, Addr_ZK, count + 4)
    End Sub

    ''' <summary>Asks the device to erase the glyphs past its built-in characters (a coil).</summary>
    Public Sub ClrFlashZK()
        Common.ReadWriteData(Common.ModAddr, 5, Addr_Fun_05 + 100, &HFF00)
    End Sub

    ''' <summary>Writes a 16 × 16 glyph of every character past the built-in ones.</summary>
    Public Sub WriteFlashZK()
        Dim font As New Font(FontFamily.GenericSansSerif, 11, FontStyle.Regular, GraphicsUnit.Pixel)
        ReDim Common.OutData(15)
        For i As Integer = ZK.ZK_Num_FixedHZ To ZK.StrWord.Length - 1
            Using glyph As New Bitmap(16, 16), g As Graphics = Graphics.FromImage(glyph)
                g.Clear(Color.White)
                g.DrawString(ZK.StrWord(i), font, Brushes.Black, -1, 1)
                For y As Integer = 0 To 15
                    Common.OutData(y) = 0
                    For x As Integer = 0 To 15
                        If glyph.GetPixel(x, y).GetBrightness() < 0.5 Then Common.OutData(y) = Common.OutData(y) Or (&H8000 >> x)
                    Next
                Next
            End Using
            Common.ProgressBarShow((i - ZK.ZK_Num_FixedHZ + 1) * 100 \ Math.Max(ZK.StrWord.Length - ZK.ZK_Num_FixedHZ, 1))
            If Not Common.ReadWriteData(Common.ModAddr, 16, Addr_FlashZK + (i - ZK.ZK_Num_FixedHZ) * 16, 16) Then Exit Sub
        Next
    End Sub

    ''' <summary>Writes the language pack, 16 words a string, from Addr_LangString on.</summary>
    Public Sub WriteFlashString()
        ReDim Common.OutData(LangString.Length * 16 - 1)
        For k As Integer = 0 To LangString.Length - 1
            Dim bytes() As Byte = EncodeString(LangString(k), 32)
            For w As Integer = 0 To 15
                Common.OutData(k * 16 + w) = bytes(w * 2) * 256 + bytes(w * 2 + 1)
            Next
        Next
        If LangString.Length > 0 Then Common.ReadWriteData(Common.ModAddr, 16, Addr_LangString, LangString.Length * 16)
    End Sub
End Module
