''' <summary>
''' The eight controller models, in the order of the File > New menu.
''' </summary>
Public Module Mod_NewContr
    Public Enum Enum_ContrName
        HAT600PBI
        HAT600PI
        HAT600PB
        HAT600P
        HAT600PS
        HAT660BI
        HAT660B
        HAT660S
    End Enum

    ''' <summary>
    ''' Makes the controller of a model current. HAT660 serves every model; it takes this program's
    ''' pages, so it is loaded by name from beside the program. With ifSetContrName False only the
    ''' monitored name changes.
    ''' </summary>
    Public Sub NewContr(ByVal id As Enum_ContrName, ByVal name As String, ByVal ifSetContrName As Boolean)
        Dim beside As String = IO.Path.GetDirectoryName(GetType(Mod_NewContr).Assembly.Location)
        Dim contr As Type = Reflection.Assembly.LoadFrom(IO.Path.Combine(beside, "HAT660.dll")).GetType("HAT660.HAT660")
        Define.CurrentContr = Activator.CreateInstance(contr, name, ifSetContrName)
        If ifSetContrName Then Define.InitValue(0) = name
    End Sub
End Module
