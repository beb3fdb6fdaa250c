''' <summary>
''' The host's part for the reserved models 820 (002) and 880 (003), as FrmMain does it for HAT660:
''' the link to the device on the given port, the 820 cycle on a timer that never re-enters, the
''' configured model taken from the device, and the two forms, frm_Adjust and Frm_DateTime.
''' Usage: ReservedExample.exe [port, default /dev/ttyUSB9] [engineer password, kept by FrmMain in its settings]
''' </summary>
Public Module Program
    Private Busy As Boolean

    Public Sub Main(ByVal args() As String)
        Start(If(args.Length > 0, args(0), "/dev/ttyUSB9"), If(args.Length > 1, args(1), Nothing))
        Dim dateTime As New Frm_DateTime
        dateTime.Show()
        Application.Run(New frm_Adjust)
    End Sub

    ''' <summary>Starts the link and the 820 cycle every 100 ms; stopping the timer returned ends them.</summary>
    Public Function Start(ByVal port As String, ByVal password As String) As Timer
        Define.InitValue(2) = port
        Define.InitValue(5) = password
        Dim link As New Common
        Dim cycle As New Timer With {.Interval = 100}
        AddHandler cycle.Tick, Sub()
                                   If Busy Then Exit Sub
                                   Busy = True
                                   Try
                                       link.Main_Cycle()
                                       If Common.ContrConfigName = "" Then Common.ContrConfigName = Common.ContrMonitorName
                                       WorkMain_820.Main_BigCycle()
                                   Finally
                                       Busy = False
                                   End Try
                               End Sub
        cycle.Start()
        Return cycle
    End Function
End Module
