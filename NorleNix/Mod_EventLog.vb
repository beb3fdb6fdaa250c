''' <summary>
''' The event log and the data-analysis log. A record is 8 words: code, year, month, day, hour,
''' minute, second and a value. The event log's count is register 2008 (BigConfig_2000 entry 8), its
''' records from Addr_EventLog on. The data-analysis log is read in two batches: 100 records from
''' Addr_MoreEventLog, then 50 from MoreEventRecord_SmallAddr; records with code 0 are empty.
''' </summary>
Public Module Mod_EventLog
    Public Const RecordWords As Integer = 8
    Public Const EventLogSize As Integer = 100
    Public Const MoreEventRecords_Big As Integer = 100
    Public Const MoreEventRecords_Small As Integer = 50
    Public MoreEventRecord_SmallAddr As Integer = Addr_MoreEventLog + MoreEventRecords_Big * RecordWords
    Public EventRecords As New List(Of UInt16())
    Public MoreEventRecords As New List(Of UInt16())

    Public Function ReadEventlogF() As Boolean
        If Not Common.ReadWriteData(Common.ModAddr, 3, Common.BigConfig_2000.ConfigList(8).Address, 1) Then Return False
        EventRecords.Clear()
        Return ReadRecords(Addr_EventLog, Math.Min(InData(0), EventLogSize), EventRecords)
    End Function

    Public Function ClearEvent() As Boolean
        If Not Common.ReadWriteData(Common.ModAddr, 6, Common.BigConfig_2000.ConfigList(8).Address, 0) Then Return False
        EventRecords.Clear()
        Return True
    End Function

    Public Function ReadMoreEventlog_Big() As Boolean
        MoreEventRecords.Clear()
        Return ReadRecords(Addr_MoreEventLog, MoreEventRecords_Big, MoreEventRecords)
    End Function

    Public Function ReadMoreEventlog_Small(ByVal addr As Integer) As Boolean
        Return ReadRecords(addr, MoreEventRecords_Small, MoreEventRecords)
    End Function

    Public Function ClearMoreEvent() As Boolean
        ReDim Common.OutData((MoreEventRecords_Big + MoreEventRecords_Small) * RecordWords - 1)
        If Not Common.ReadWriteData(Common.ModAddr, 16, Addr_MoreEventLog, Common.OutData.Length) Then Return False
        MoreEventRecords.Clear()
        Return True
    End Function

    ''' <summary>Reads count records from addr on and adds the ones that are not empty.</summary>
    Private Function ReadRecords(ByVal addr As Integer, ByVal count As Integer, ByVal records As List(Of UInt16())) As Boolean
        If count = 0 Then Return True
        Common.ProgressBarShow(10)
        If Not Common.ReadWriteData(Common.ModAddr, 3, addr, count * RecordWords) Then Return False
        For i As Integer = 0 To count - 1
            Dim record(RecordWords - 1) As UInt16
            Array.Copy(InData, i * RecordWords, record, 0, RecordWords)
            If record(0) <> 0 Then records.Add(record)
        Next
        Common.ProgressBarShow(100)
        Return True
    End Function
End Module
