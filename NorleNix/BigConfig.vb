''' <summary>
''' One configuration register: its address, the device's last value (ModValue) and the program's
''' value (IndataValue), which is the Define.IndataConfig slot itself.
''' </summary>
Public Class Config
    Public Address As UShort
    Public ModValue As UInt16
    Private ReadOnly Index As Integer

    Public Sub New(ByVal address As UShort, ByVal index As Integer)
        Me.Address = address
        Me.Index = index
    End Sub

    Public Property IndataValue() As UInt16
        Get
            Return IndataConfig(Index)
        End Get
        Set(ByVal value As UInt16)
            IndataConfig(Index) = value
        End Set
    End Property
End Class

''' <summary>
''' A block of consecutive configuration registers from Address on, over the IndataConfig slots from
''' First on.
''' </summary>
Public Class BigConfig
    Public Name As String
    Public ConfigList As New List(Of Config)

    Public Sub New(ByVal name As String, ByVal address As UShort, ByVal first As Integer, ByVal count As Integer)
        Me.Name = name
        For i As Integer = 0 To count - 1
            ConfigList.Add(New Config(address + i, first + i))
        Next
    End Sub

    ''' <summary>Reads the block from the device into ModValue and into the store.</summary>
    Public Function ReadConfig() As Boolean
        If Not ReadModValue() Then Return False
        For Each Config As Config In ConfigList
            Config.IndataValue = Config.ModValue
        Next
        Return True
    End Function

    ''' <summary>Reads the block from the device into ModValue only.</summary>
    Public Function ReadModValue() As Boolean
        If Not Common.ReadWriteData(Common.ModAddr, 3, ConfigList(0).Address, ConfigList.Count) Then Return False
        For i As Integer = 0 To ConfigList.Count - 1
            ConfigList(i).ModValue = InData(i)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes each register whose value differs from the device's, moving the progress bar from
    ''' progress to progress + stepValue. Cancel stops it. Once the module address (3401) is written,
    ''' the device answers at the new one, and the link follows it.
    ''' </summary>
    Public Function WriteConfig(ByVal progress As Integer, ByVal stepValue As Integer) As Boolean
        Common.ExitButtonShow(True)
        For i As Integer = 0 To ConfigList.Count - 1
            If CancelFlag = 0 Then Return False
            Dim Config As Config = ConfigList(i)
            If Config.IndataValue <> Config.ModValue Then
                If Not Common.ReadWriteData(Common.ModAddr, 6, Config.Address, Config.IndataValue) Then Return False
                Config.ModValue = Config.IndataValue
                If Config.Address = Common.Addr_Config_3400 + 1 Then Common.ModAddr = Config.IndataValue
            End If
            Common.ProgressBarShow(progress + stepValue * (i + 1) \ ConfigList.Count)
        Next
        Return True
    End Function
End Class
