Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the program's start does before the main window: the settings (005) need My.Application.
''' </summary>
Public Module Program
    Public Sub StartProgram()
        Dim holder As Type = Assembly.Load("HAT600PMy").GetType("HAT600P.MyProject")
        Dim field As FieldInfo = holder.GetField("Application", BindingFlags.Static Or BindingFlags.NonPublic)
        If field.GetValue(Nothing) Is Nothing Then field.SetValue(Nothing, New WindowsFormsApplicationBase())
    End Sub

    ''' <summary>
    ''' The program's settings (MySettings.Default).
    ''' </summary>
    Public Function Settings() As Configuration.ApplicationSettingsBase
        Return Assembly.Load("HAT600PMy").GetType("HAT600P.My.MySettings").GetProperty("Default").GetValue(Nothing)
    End Function

    ''' <summary>
    ''' Runs the action while a modal dialog of type T is open, then closes the dialog.
    ''' </summary>
    Public Function WhileDialogOpen(Of T As Form)(ByVal open As Action, ByVal look As Action(Of T)) As Boolean
        Dim seen As Boolean = False
        Dim tmr As New Timer With {.Interval = 200}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If TypeOf f Is T Then
                                         tmr.Stop()
                                         seen = True
                                         look(f)
                                         f.Close()
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        open()
        tmr.Stop()
        Return seen
    End Function
End Module
