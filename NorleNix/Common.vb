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
        Public ReadUcode As Boolean
        Public ReadJZData As Boolean
        Public RMonitorConfig As Boolean
        ''' <summary>0 = nothing pending; else the first register (1000+n, 9000+n) of JZDataBuf.</summary>
        Public WriteJZData As UInteger
    End Structure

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
    Public Shared OperatePower As Integer
    Public Shared 公共故障报警 As Boolean
    Public Shared 公共警告报警 As Boolean
    Public Shared JZCSFlag As Boolean
    Public Shared writePicFunc As Boolean
    Public Shared warnFrmShow As Boolean
    Public Shared ModuleData(15) As UInt16

    Public Shared Frm_MDI As Form
    Public Shared fr As Form
    Public Shared TopLable As Label
    Public Shared LableModeName As Label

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
    ''' Pushes the open page into the store: with ReadValueFlag False its EnabledChanged writes.
    ''' </summary>
    Public Shared Sub UI_Set_fr_From()
        If fr Is Nothing Then Exit Sub
        fr.Enabled = False
        fr.Enabled = True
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

    Public Overridable Sub Main_Cycle()
    End Sub

    Public Overridable Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Return False
    End Function
End Class
