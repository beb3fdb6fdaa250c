Imports System.IO.Ports

''' <summary>
''' The framework's shared state and the base controller. Every model part reads and writes the
''' Shared members (language, link settings, command mailbox, open page); a model's controller
''' inherits the class and overrides the tree, the file and the cycle members.
''' </summary>
Public Class Common
    Public Enum _Language
        Chinese_s = 0
        Chinese_T = 1
        English = 2
    End Enum

    ''' <summary>
    ''' Requests from the pages to the cycle. It is a field, so its members are set in place.
    ''' </summary>
    Public Structure _ComCmd
        Public RConfig As Boolean
        Public WConfig As Boolean
        Public WriteClearFlash As Boolean
        Public WriteChars As Boolean
        Public ReadUcode As Boolean
        Public ReadJZData As Boolean
        Public RMonitorConfig As Boolean
        ''' <summary>0 = nothing pending; else the first register (1000+n, 9000+n) of JZDataBuf.</summary>
        Public WriteJZData As UInteger
        ''' <summary>0 = nothing pending; else the 1-based remote-control command.</summary>
        Public RemoteControl As Integer
        Public RData As Integer
        Public times As Integer
        Public WritePicture As Boolean
        Public ReadEventLog As Boolean
        Public ClrEventLog As Boolean
        Public WriteLangString As Boolean
        Public ReadMoreEventLog_Big As Boolean
        Public ReadMoreEventLog_Small As Boolean
        Public ClrMoreEventLog As Boolean
        Public OnCommunicationSet As Boolean
    End Structure

    Public Delegate Sub De_Set_fr_From()
    Public Delegate Sub De_ChangeTreeview()

    ''' <summary>
    ''' The device's register map: monitor words (RealTimeData(i) = 1000 + i), status words, module
    ''' information (model name, version, date), logs, calibration, coils and the character table.
    ''' </summary>
    Public Const Addr_Monitor As UShort = 1000
    Public Const Addr_JianKong As UShort = 1500
    Public Const Addr_ModuleInfo As UShort = 1600
    Public Const Addr_Config_3400 As UShort = 3400
    Public Const Addr_EventLog As UShort = 4000
    Public Const Addr_MoreEventLog As UShort = 5000
    Public Const Addr_LangString As UShort = 7000
    Public Const Addr_Adjust_9000 As UShort = 9000
    Public Const Addr_Fun_05 As UShort = 15000
    Public Const Addr_ZK As UShort = 20000
    Public Const Addr_FlashZK As UShort = 22000
    Public Const Addr_Picture As UShort = 30000

    Public Shared Language As _Language
    Public Shared ComCmd As _ComCmd
    Public Shared _Parity As Parity = Parity.None
    Public Shared _BaudRate As Integer = 9600
    Public Shared ModAddr As Byte = 1
    Public Shared ContrConfigName As String = ""
    Public Shared ContrMonitorName As String = ""
    Public Shared Com_Err As Boolean = True
    Public Shared ComData_Err As Boolean
    Public Shared WorkNum As Integer
    Public Shared ReadValueFlag As Boolean
    Public Shared FirstConnect As Boolean
    ''' <summary>
    ''' The rights of the user: 1, 4, 5 all; 2 configuration; 3 address and calibration; 0 none. A
    ''' password (inPw) narrows it; without one the program may do everything.
    ''' </summary>
    Public Shared OperatePower As Integer = 1
    Public Shared 公共故障报警 As Boolean
    Public Shared 公共警告报警 As Boolean
    Public Shared JZCSFlag As Boolean
    Public Shared writePicFunc As Boolean
    Public Shared warnFrmShow As Boolean
    Public Shared ModuleData(15) As UInt16
    Public Shared ContrMonitorHardVersion As String = ""
    Public Shared ContrMonitorHardVersionDate As String = ""
    Public Shared Com_Refresh As Boolean
    Public Shared TestConnect As Boolean
    ''' <summary>Remote command: 0 coil off, -1 write RemoteContorlValue, else coil on.</summary>
    Public Shared RemoteContorlFlag As Integer = 1
    Public Shared RemoteContorlValue As UInt16
    ''' <summary>The words a function-16 write sends.</summary>
    Public Shared OutData() As UInt16

    ''' <summary>The nine configuration blocks, over Define.IndataConfig.</summary>
    Public Shared BigConfig_2000 As New BigConfig("BigConfig_2000", 2000, PY_ACVolt, 35)
    Public Shared BigConfig_2200 As New BigConfig("BigConfig_2200", 2200, PY_ATS, 37)
    Public Shared BigConfig_2400 As New BigConfig("BigConfig_2400", 2400, PY_Gens, 21)
    Public Shared BigConfig_2600 As New BigConfig("BigConfig_2600", 2600, PY_Timer, 23)
    Public Shared BigConfig_2800 As New BigConfig("BigConfig_2800", 2800, PY_Load, 31)
    Public Shared BigConfig_3000 As New BigConfig("BigConfig_3000", 3000, PY_Input, 24)
    Public Shared BigConfig_3200 As New BigConfig("BigConfig_3200", 3200, PY_Output, 60)
    Public Shared BigConfig_3400 As New BigConfig("BigConfig_3400", 3400, PY_Module, 45)
    Public Shared BigConfig_3600 As New BigConfig("BigConfig_3600", 3600, PY_Net, 66)

    Public Shared Frm_MDI As Form
    Public Shared fr As Form
    Public Shared TopLable As Label
    Public Shared LableModeName As Label
    Public Shared ProgressBar As ToolStripProgressBar
    Public Shared ExitButton As Button
    ''' <summary>The host's handler of the cycles' Ev_ChangeTreeview.</summary>
    Public Shared ChangeTreeview As De_ChangeTreeview

    ''' <summary>The new station address Frm_Module asks for (Define.WriteModaddr).</summary>
    Public Shared Property WriteModaddr() As Byte
        Get
            Return Define.WriteModaddr
        End Get
        Set(ByVal value As Byte)
            Define.WriteModaddr = value
        End Set
    End Property

    Private Shared InfoTables As New Dictionary(Of Type, String()())

    ''' <summary>
    ''' A model part hands over the three text tables of its info_Text enum.
    ''' </summary>
    Public Shared Sub RegisterInfo(ByVal textEnum As Type, ByVal c() As String, ByVal tw() As String, ByVal e() As String)
        InfoTables(textEnum) = New String()() {c, tw, e}
    End Sub

    ''' <summary>
    ''' The message of any model's info_Text value in the current language.
    ''' </summary>
    Public Shared Function Info(ByVal text As [Enum]) As String
        Return InfoTables(text.GetType())(Language)(Convert.ToInt32(text))
    End Function

    ''' <summary>
    ''' The current-language entry for a value: an index, or a text found in any of the tables.
    ''' </summary>
    Public Shared Function GetDisplayStr(ByVal c() As String, ByVal tw() As String, ByVal e() As String, ByVal value As Object) As String
        Dim tables()() As String = {c, tw, e}
        Dim index As Integer = -1
        If TypeOf value Is String Then
            For Each table As String() In tables
                If index < 0 Then index = Array.IndexOf(table, value)
            Next
        Else
            index = Convert.ToInt32(value)
        End If
        If index < 0 Or index >= tables(Language).Length Then Return ""
        Return tables(Language)(index)
    End Function

    ''' <summary>
    ''' A 32-bit word pair (hi × 65536 + lo) read as a signed Int32.
    ''' </summary>
    Public Shared Function Cint32(ByVal v As Double) As Integer
        If v >= 2147483648.0 Then v -= 4294967296.0
        Return CInt(v)
    End Function

    Public Shared Sub debugPrint(ByVal msg As String, ByVal flag As Boolean)
        If flag Then Debug.WriteLine(msg)
    End Sub

    ''' <summary>
    ''' The Modbus RTU master on Define.COM. Function 3 reads Value registers into InData (in reads of
    ''' at most 125), 5 writes a coil (0 or &HFF00), 6 writes one register and 16 writes Value registers
    ''' from OutData. Station 0 is a broadcast and gets no reply. A timeout or a bad CRC sets Com_Err,
    ''' an exception reply ComData_Err. Retries is the number of further tries; ReplyLength (bytes)
    ''' replaces the expected length where it is 0 or more; TimeOut is the wait beyond the frames' own time.
    ''' </summary>
    Public Shared Function ReadWriteData(ByVal Addr As Byte, ByVal Func As Byte, ByVal Register As Integer, ByVal Value As Integer,
            Optional ByVal Retries As Integer = 0, Optional ByVal ReplyLength As Integer = -1, Optional ByVal TimeOut As Integer = 100) As Boolean
        Dim chunk As Integer = IIf(Func = 3, 125, 123)
        Dim words(IIf(Func = 3, Value, 0) - 1) As UInt16
        For start As Integer = 0 To IIf(Func = 3 Or Func = 16, Value - 1, 0) Step chunk
            Dim count As Integer = Math.Min(chunk, Value - start)
            Dim request As New List(Of Byte) From {Addr, Func, (Register + start) >> 8, (Register + start) And &HFF}
            Dim reply As Integer = 8
            Select Case Func
                Case 3
                    request.AddRange({count >> 8, count And &HFF})
                    reply = 5 + count * 2
                Case 16
                    request.AddRange({count >> 8, count And &HFF, count * 2})
                    For i As Integer = start To start + count - 1
                        request.AddRange({OutData(i) >> 8, OutData(i) And &HFF})
                    Next
                Case Else
                    request.AddRange({(Value >> 8) And &HFF, Value And &HFF})
            End Select
            Dim answer() As Byte = Nothing
            For attempt As Integer = 0 To Retries
                answer = Transact(request, IIf(ReplyLength >= 0, ReplyLength, reply), TimeOut)
                If answer IsNot Nothing Or ComData_Err Then Exit For
            Next
            If answer Is Nothing Then Return False
            For i As Integer = 0 To IIf(Func = 3 And Addr <> 0, count, 0) - 1
                words(start + i) = answer(3 + i * 2) * 256 + answer(4 + i * 2)
            Next
        Next
        If Func = 3 Then InData = words
        Return True
    End Function

    ''' <summary>
    ''' Sends one request with its CRC and returns the reply, or Nothing on a timeout, a bad CRC or an
    ''' exception reply.
    ''' </summary>
    Private Shared Function Transact(ByVal request As List(Of Byte), ByVal replyLength As Integer, ByVal timeOut As Integer) As Byte()
        Try
            If Not COM.IsOpen Then Com_Err = True : Return Nothing
            Dim crc As UInt16 = CRC16(request.ToArray(), request.Count)
            request.AddRange({crc And &HFF, crc >> 8})
            COM.DiscardInBuffer()
            COM.Write(request.ToArray(), 0, request.Count)
            Dim frameTime As Integer = (request.Count + replyLength) * 11000 \ COM.BaudRate
            If request(0) = 0 Then Threading.Thread.Sleep(frameTime) : Return New Byte() {}
            Dim answer(replyLength - 1) As Byte
            Dim got As Integer = 0
            Dim clock As Stopwatch = Stopwatch.StartNew()
            Do While got < replyLength And clock.ElapsedMilliseconds < frameTime + timeOut
                If COM.BytesToRead > 0 Then
                    got += COM.Read(answer, got, Math.Min(COM.BytesToRead, replyLength - got))
                    If got >= 5 AndAlso (answer(1) And &H80) <> 0 AndAlso CRC16(answer, 3) = answer(3) + answer(4) * 256 Then
                        Com_Err = False
                        ComData_Err = True
                        Return Nothing
                    End If
                Else
                    Threading.Thread.Sleep(2)
                End If
            Loop
            If got < replyLength OrElse answer(0) <> request(0) OrElse CRC16(answer, replyLength - 2) <> answer(replyLength - 2) + answer(replyLength - 1) * 256 Then
                Com_Err = True
                Return Nothing
            End If
            Com_Err = False
            ComData_Err = False
            Return answer
        Catch ex As Exception
            debugPrint(ex.Message, False)
            Com_Err = True
            Return Nothing
        End Try
    End Function

    ''' <summary>Modbus CRC-16 of the first length bytes (sent low byte first).</summary>
    Public Shared Function CRC16(ByVal data() As Byte, ByVal length As Integer) As UInt16
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To length - 1
            crc = crc Xor data(i)
            For bit As Integer = 1 To 8
                crc = IIf((crc And 1) = 1, (crc >> 1) Xor &HA001, crc >> 1)
            Next
        Next
        Return crc
    End Function

    ''' <summary>The start-screen picture chosen in Frm_Module, sent with the next configuration write.</summary>
    Public Shared StartPicture As Bitmap

    ''' <summary>
    ''' Writes the start-screen picture as 128 × 64 dots, a row 8 words (left dot in the high bit),
    ''' from Addr_Picture on.
    ''' </summary>
    Public Shared Function WritePicture() As Boolean
        If StartPicture Is Nothing Then Return True
        ReDim OutData(511)
        Using picture As New Bitmap(StartPicture, 128, 64)
            For y As Integer = 0 To 63
                For x As Integer = 0 To 127
                    If picture.GetPixel(x, y).GetBrightness() < 0.5 Then OutData(y * 8 + x \ 16) = OutData(y * 8 + x \ 16) Or (&H8000 >> (x Mod 16))
                Next
            Next
        End Using
        Return ReadWriteData(ModAddr, 16, Addr_Picture, 512)
    End Function

    ''' <summary>
    ''' The rights a password gives, from the passwords in the settings (Define.InitValue 3 to 5):
    ''' 工程师 1, 技术员1 2, 技术员2 3; an empty or wrong one 0.
    ''' </summary>
    Public Shared Function PasswordPower(ByVal password As String) As Integer
        If password = "" Then Return 0
        Select Case password
            Case InitValue(5)
                Return 1
            Case InitValue(3)
                Return 2
            Case InitValue(4)
                Return 3
        End Select
        Return 0
    End Function

    ''' <summary>Asks for the calibration password and sets OperatePower from it.</summary>
    Public Shared Sub ShowPassWordInPutAdjust()
        OperatePower = PasswordPower(InputBox(Choose(Language + 1, "输入密码", "輸入密碼", "Password")))
    End Sub

    ''' <summary>
    ''' -1 hides the status bar's progress bar; 0 to 100 shows it at that value, and lets the window
    ''' paint and take a click on Cancel.
    ''' </summary>
    Public Shared Sub ProgressBarShow(ByVal value As Integer)
        If ProgressBar Is Nothing Then Exit Sub
        If ProgressBar.Visible <> (value >= 0) Then ProgressBar.Visible = value >= 0
        If value < 0 Then Exit Sub
        ProgressBar.Value = Math.Min(value, 100)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Shows the Cancel button for a long transfer, or hides it. Showing it clears an old cancel;
    ''' while it stays shown a press (CancelFlag 0) holds.
    ''' </summary>
    Public Shared Sub ExitButtonShow(ByVal visible As Boolean)
        If ExitButton Is Nothing OrElse ExitButton.Visible = visible Then Exit Sub
        If visible Then CancelFlag = 1
        ExitButton.Visible = visible
    End Sub

    Public Shared Sub MsgboxShow(ByVal text As String)
        MsgBox(text, MsgBoxStyle.Information)
    End Sub

    Public Shared Sub SetLabelText(ByVal lbl As Control, ByVal text As String)
        If lbl IsNot Nothing Then lbl.Text = text
    End Sub

    ''' <summary>True only while the program toggles the open page's Enabled to sync it.</summary>
    Public Shared frToggling As Boolean

    ''' <summary>
    ''' Whether a page's EnabledChanged is the program's own toggle (FromRefresh, SaveFile, LoadFile),
    ''' which syncs the page once. Under Mono every modal dialog, a page's own message box too,
    ''' disables the main window and so raises EnabledChanged: that syncs nothing.
    ''' </summary>
    Public Shared Function frToggled() As Boolean
        frToggled = frToggling
        frToggling = False
    End Function

    ''' <summary>
    ''' The open page takes the store again (ReadValueFlag True) or pushes into it (False): toggling
    ''' Enabled raises its EnabledChanged. The flag then goes back to pushing.
    ''' </summary>
    Public Shared Sub FromRefresh()
        If fr Is Nothing Then Exit Sub
        frToggling = True
        fr.Enabled = False
        fr.Enabled = True
        frToggling = False
        ReadValueFlag = False
    End Sub

    ''' <summary>
    ''' Pushes the open page into the store (the caller clears ReadValueFlag first).
    ''' </summary>
    Public Shared Sub UI_Set_fr_From()
        FromRefresh()
    End Sub

    Public Overridable Sub LoadTree(ByRef TV As TreeView)
    End Sub

    Public Overridable Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
    End Sub

    Public Overridable Function SaveFile(ByVal FileName As String) As Boolean
        Return False
    End Function

    Public Overridable Function LoadFile(ByVal FileName As String) As Boolean
        Return False
    End Function

    Private Shared Connected As Boolean

    ''' <summary>
    ''' The link's part of the cycle, once a second: without a connection it opens COM on the chosen
    ''' port (Define.InitValue(2)) with the chosen baud rate and parity; then it reads the device's
    ''' module information, so the model name, version and date stay the device's own. The first good
    ''' read is a new connection and clears FirstConnect. A failed read closes COM, so the model's
    ''' steps fail at once instead of waiting for replies.
    ''' </summary>
    Public Overridable Sub Main_Cycle()
        If (Now - ComTimerLastTime).TotalMilliseconds < 1000 Then Exit Sub
        ComTimerLastTime = Now
        Try
            If Com_Err Or Not COM.IsOpen Then
                Connected = False
                If COM.IsOpen Then COM.Close()
                Com_Err = True
                If Not SerialPort.GetPortNames().Contains(InitValue(2)) Then Exit Sub
                COM.PortName = InitValue(2)
                COM.BaudRate = _BaudRate
                COM.Parity = _Parity
                COM.Open()
            End If
            If Not ReadWriteData(ModAddr, 3, Addr_ModuleInfo, 16) Then
                Connected = False
                COM.Close()
                Exit Sub
            End If
        Catch ex As Exception
            debugPrint(ex.Message, False)
            Exit Sub
        End Try
        InData.CopyTo(ModuleData, 0)
        Dim name As String = ""
        For i As Integer = 0 To 7
            name &= Chr(ModuleData(i) >> 8) & Chr(ModuleData(i) And &HFF)
        Next
        ContrMonitorName = name.Trim(Chr(0), " "c)
        ContrMonitorHardVersion = "V" & Format(ModuleData(10) / 10, "0.0")
        ContrMonitorHardVersionDate = Format(ModuleData(12), "00") & "-" & Format(ModuleData(13), "00") & "-" & Format(ModuleData(14), "00")
        If Not Connected Then FirstConnect = False
        Connected = True
    End Sub

    Public Overridable Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Return False
    End Function
End Class
