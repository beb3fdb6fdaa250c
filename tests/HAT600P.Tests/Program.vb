Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the program's start does before the main window: the settings (005) need My.Application.
''' </summary>
Public Module Program
    ''' <summary>What the dialogs of the running Dialogs call showed so far.</summary>
    Public Shown As New List(Of String)

    Public Sub StartProgram()
        Dim holder As Type = Assembly.Load("HAT600PMy").GetType("HAT600P.MyProject")
        Dim field As FieldInfo = holder.GetField("Application", BindingFlags.Static Or BindingFlags.NonPublic)
        If field.GetValue(Nothing) Is Nothing Then field.SetValue(Nothing, New WindowsFormsApplicationBase())
    End Sub

    ''' <summary>
    ''' The program as a user starts it: its main window open, fresh from the default link settings
    ''' and language unless it is a restart.
    ''' </summary>
    Public Function OpenMain(Optional ByVal fresh As Boolean = True) As FrmMain
        StartProgram()
        If fresh Then
            For Each setting As String() In {New String() {"Language", "0"}, New String() {"ModAddr", "1"}, New String() {"BaudRate", "9600"},
                                             New String() {"Parity", "0"}, New String() {"ComPort", "USB"}}
                Settings()(setting(0)) = Convert.ChangeType(setting(1), Settings()(setting(0)).GetType())
            Next
        End If
        Dim main As New FrmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' Opens a page as the tree does: a maximized child of the main window.
    ''' </summary>
    Public Function OpenPage(Of T As {Form, New})(ByVal main As FrmMain, Optional ByVal tag As String = Nothing) As T
        Dim page As New T With {.Tag = tag, .MdiParent = main, .WindowState = FormWindowState.Maximized}
        Common.fr = page
        page.Show()
        Application.DoEvents()
        Return page
    End Function

    ''' <summary>
    ''' Lets the program run (its timers and the cycle) until the condition holds or the time is up.
    ''' </summary>
    Public Function Pump(ByVal condition As Func(Of Boolean), ByVal seconds As Double) As Boolean
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do Until condition() Or clock.Elapsed.TotalSeconds > seconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ''' <summary>
    ''' The main window on the stand-in's port, connected.
    ''' </summary>
    Public Function Connect(ByVal main As FrmMain) As List(Of String)
        Dim shown As List(Of String) = Nothing
        main.RefreshToolStripButton.PerformClick()
        shown = Dialogs(Sub()
                            main.PortToolStripComboBox.SelectedItem = Device.Link
                            Pump(Function() Not Common.Com_Err And Common.FirstConnect, 10)
                        End Sub, DialogResult.Cancel)
        Return shown
    End Function

    ''' <summary>
    ''' A click on a control that has no PerformClick.
    ''' </summary>
    Public Sub ClickOn(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The program's settings (MySettings.Default).
    ''' </summary>
    Public Function Settings() As Configuration.ApplicationSettingsBase
        Return Assembly.Load("HAT600PMy").GetType("HAT600P.My.MySettings").GetProperty("Default").GetValue(Nothing)
    End Function

    ''' <summary>
    ''' Runs the action and answers every modal dialog it opens (message boxes too) with the given
    ''' result, or lets handle answer a form it takes (it returns True). Returns what each showed: a
    ''' message box's text, or a form's type name and title.
    ''' </summary>
    Public Function Dialogs(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.OK,
                            Optional ByVal handle As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Shown = seen
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If f.Modal And Not f.Disposing Then
                                         Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                         seen.Add(If(text Is Nothing, f.GetType().Name & ":" & f.Text, CStr(text.GetValue(f))))
                                         If handle Is Nothing OrElse Not handle(f) Then f.DialogResult = answer
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            action()
        Finally
            tmr.Stop()
        End Try
        Return seen
    End Function
End Module
