Imports System.IO

''' <summary>
''' The device stand-in (stubs/device.py) on its own pseudo-terminal, for one test.
''' </summary>
Public Class Device
    Implements IDisposable

    Public Const Link As String = "/dev/ttyUSB7"
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "hat600p-device")
    Private ReadOnly Stub As Process

    Public Sub New(Optional ByVal arguments As String = "")
        Directory.CreateDirectory(Folder)
        ' Copying the template into the temp folder means Measure's appends change only this run's
        ' values file, never stubs/values.txt.
        File.WriteAllText(ValuesFile, File.ReadAllText(Path.Combine(Root, "stubs", "values.txt")))
        ' Deleting the old dump makes the wait below depend on the dump written by this new stub
        ' process; a leftover file from an earlier Device would otherwise end the wait at once.
        File.Delete(DumpFile)
        Stub = Process.Start(New ProcessStartInfo("python3", $"{Path.Combine(Root, "stubs", "device.py")} --link {Link} --values {ValuesFile} --dump {DumpFile} {arguments}") With {.UseShellExecute = False})
        ' Pump's result is ignored: if the dump or the link has not appeared within 10 seconds,
        ' the constructor returns anyway. The plain And evaluates both File.Exists calls every
        ' time.
        Pump(Function() File.Exists(DumpFile) And File.Exists(Link), 10)
    End Sub

    Public Shared ReadOnly Property Root() As String
        Get
            ' Two folders above the test assembly's folder. For example, an assembly in
            ' <root>/bin/Debug gives <root>, which holds the stubs folder.
            Return Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(Device).Assembly.Location), "..", ".."))
        End Get
    End Property

    Public ReadOnly Property ValuesFile() As String
        Get
            Return Path.Combine(Folder, "values.txt")
        End Get
    End Property

    Public ReadOnly Property DumpFile() As String
        Get
            Return Path.Combine(Folder, "registers.txt")
        End Get
    End Property

    ''' <summary>A register (r1000) or coil (c15000) of the stand-in, or its address; 0 where unset.</summary>
    Public Function Value(ByVal name As String) As Integer
        ' The dump is read again on every call, so the result follows the stub's latest write. The
        ' first matching line wins.
        For Each line As String In File.ReadAllLines(DumpFile)
            ' The prefix includes "=", so asking for "r100" does not match a line "r1000=5". CInt
            ' throws if the rest of the line is not a number.
            If line.StartsWith(name & "=") Then Return CInt(line.Substring(name.Length + 1))
        Next
        Return 0
    End Function

    ''' <summary>Sets measured values as the tester does, in the values file.</summary>
    Public Sub Measure(ByVal register As Integer, ByVal newValue As Integer)
        ' Each call appends a line, so Measure(1500, 4) adds "1500 = 4" below any earlier line for
        ' register 1500.
        File.AppendAllText(ValuesFile, $"{register} = {newValue}" & vbLf)
        ' The call waits up to 5 seconds for the stub's dump to show the new value under "r" plus
        ' the register. The result is not checked, so a value that never arrives only shows up in
        ' the caller's later assertions.
        Pump(Function() Value("r" & register) = newValue, 5)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The stub is killed only while it still runs. WaitForExit makes sure it has ended before
        ' the link is deleted, and both guards let a second Dispose pass without error.
        If Not Stub.HasExited Then Stub.Kill()
        Stub.WaitForExit()
        If File.Exists(Link) Then File.Delete(Link)
    End Sub
End Class
