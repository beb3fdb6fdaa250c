''' <summary>
''' A page of numbered rows. A settings page lists its block's IndataConfig slots and edits them
''' with the ReadValueFlag rule of the other pages; a monitor page shows the live words of
''' RealTimeData (register 1000 + i) while it is open.
''' </summary>
Public Class Frm_Page
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Users cannot add rows, so the grid always holds exactly Count rows and row i always maps to
    ''' slot First + i. The field is Protected so subclasses such as frmWatch can place their own
    ''' controls beside it.
    ''' </summary>
    Protected ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .RowHeadersVisible = False,
        .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    ''' <summary>
    ''' First indexes IndataConfig or RealTimeData. Address only fills the register column and plays
    ''' no part in reading or writing.
    ''' </summary>
    Private ReadOnly First, Count, Address As Integer
    Private ReadOnly Monitor As Boolean
    Private WithEvents Timer1 As New Timer With {.Interval = 500}

    ''' <summary>Rows of the slots first … first + count - 1, at registers address on.</summary>
    Public Sub New(ByVal first As Integer, ByVal count As Integer, ByVal address As Integer, ByVal monitor As Boolean)
        Me.First = first
        Me.Count = count
        Me.Address = address
        Me.Monitor = monitor
        Me.Controls.Add(Grid)
        ' Each inner array is one language, and Common.Language picks the row, so it must be 0, 1
        ' or 2.
        Dim heads()() As String = {New String() {"序号", "寄存器", "数值"}, New String() {"序號", "寄存器", "數值"}, New String() {"No.", "Register", "Value"}}
        For Each head As String In heads(Common.Language)
            Grid.Columns.Add(head, head)
        Next
        Grid.Columns(0).ReadOnly = True
        Grid.Columns(1).ReadOnly = True
        ' Only the value column of a settings page can be edited. Monitor pages are display only.
        Grid.Columns(2).ReadOnly = monitor
        For i As Integer = 0 To count - 1
            ' For example, Frm_Sync gives rows numbered 1 to 11 with registers 2211 to 2221.
            Grid.Rows.Add(i + 1, address + i, "")
        Next
    End Sub

    Private Sub Frm_Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The rows are filled once here, so a monitor page does not stay blank until the first
        ' tick 500 ms later.
        ReadValue()
        If Monitor Then
            Common.ComCmd.RMonitorConfig = True
            Timer1.Start()
        End If
    End Sub

    Private Sub Frm_Page_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Stop()
        ' The timer stops first, so no tick can refresh the rows during close. A settings page
        ' then copies its rows back into IndataConfig, keeping edits made since the last toggle.
        If Monitor Then Common.ComCmd.RMonitorConfig = False Else WriteValue()
    End Sub

    Private Sub Frm_Page_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EnabledChanged, Me.VisibleChanged
        ' Hidden forms and monitor pages ignore the event. HAT660.SaveFile toggles Enabled with
        ' ReadValueFlag False, so rows reach the store before saving. LoadFile toggles with the
        ' flag True, so rows show the loaded values.
        If Not Me.Visible Or Monitor Then Exit Sub
        If Common.ReadValueFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ReadValue()
    End Sub

    ''' <summary>The store (or the live words) into the rows; "---" while the link is down.</summary>
    Private Sub ReadValue()
        For i As Integer = 0 To Count - 1
            If Not Monitor Then
                Grid.Rows(i).Cells(2).Value = IndataConfig(First + i)
            ElseIf Common.Com_Err Or Common.ComData_Err Then
                Grid.Rows(i).Cells(2).Value = "---"
            Else
                ' For example, Frm_Power has First 40, so its rows show words 40 to 79.
                Grid.Rows(i).Cells(2).Value = RealTimeData(First + i)
            End If
        Next
    End Sub

    ''' <summary>The rows into the store; a cell that is not a 16-bit value keeps the stored one.</summary>
    Private Sub WriteValue()
        ' Committing the cell still in edit means its typed text is parsed instead of being lost.
        Grid.EndEdit()
        For i As Integer = 0 To Count - 1
            Dim value As UShort
            ' Appending "" turns Nothing into an empty string. Text such as "", "-1", "70000" or
            ' "12.5" fails TryParse, so that slot keeps its stored value, while "1200" stores
            ' 1200.
            If UShort.TryParse(Grid.Rows(i).Cells(2).Value & "", value) Then IndataConfig(First + i) = value
        Next
    End Sub
End Class

Public Class Frm_GenAC_Option
    Inherits Frm_Page
    Public Sub New()
        ' Subclasses pass the slot offset, the row count, the first register and whether the page
        ' is a monitor. Here that is 8 slots from PY_ACVolt + 4, shown as registers 2004 to 2011.
        MyBase.New(PY_ACVolt + 4, 8, 2004, False)
    End Sub
End Class

Public Class Frm_ACVolt
    Inherits Frm_Page
    Public Sub New()
        MyBase.New(PY_ACVolt + 12, 12, 2012, False)
    End Sub
End Class

Public Class Frm_GenAC_Frequency
    Inherits Frm_Page
    Public Sub New()
        MyBase.New(PY_ACVolt + 24, 11, 2024, False)
    End Sub
End Class

Public Class Frm_Sync
    Inherits Frm_Page
    Public Sub New()
        MyBase.New(PY_ATS + 11, 11, 2211, False)
    End Sub
End Class

Public Class Frm_Gen
    Inherits Frm_Page
    Public Sub New()
        MyBase.New(PY_Gens, 21, 2400, False)
    End Sub
End Class

Public Class Frm_StartStop
    Inherits Frm_Page
    Public Sub New()
        MyBase.New(PY_Timer, 23, 2600, False)
    End Sub
End Class

Public Class Frm_Input
    Inherits Frm_Page
    Public Sub New()
        MyBase.New(PY_Input, 24, 3000, False)
    End Sub
End Class

Public Class Frm_Output
    Inherits Frm_Page
    Public Sub New()
        MyBase.New(PY_Output, 24, 3200, False)
    End Sub
End Class

''' <summary>The communication settings, registers 3405 to 3413.</summary>
Public Class Frm_Communication
    Inherits Frm_Page
    Public Sub New()
        MyBase.New(PY_Module + 5, 9, 3405, False)
    End Sub
End Class

Public Class Frm_Power
    Inherits Frm_Page
    Public Sub New()
        ' Rows show words 40 to 79, labelled from Addr_Monitor + 40. Frm_Power_2 continues with 80
        ' to 119.
        MyBase.New(40, 40, Addr_Monitor + 40, True)
    End Sub
End Class

Public Class Frm_Power_2
    Inherits Frm_Page
    Public Sub New()
        MyBase.New(80, 40, Addr_Monitor + 80, True)
    End Sub
End Class

''' <summary>
''' The live words 0 to 39 and the remote-control commands: a command number switched on or off
''' (coil 15000 + number - 1, cycle step 9).
''' </summary>
Public Class frmWatch
    Inherits Frm_Page

    ''' <summary>
    ''' The command number is limited to the range 1 to 100.
    ''' </summary>
    Friend ReadOnly Command As New NumericUpDown With {.Minimum = 1, .Maximum = 100}
    Friend ReadOnly BtnOn As New Button With {.AutoSize = True}
    Friend ReadOnly BtnOff As New Button With {.AutoSize = True}

    Public Sub New()
        MyBase.New(0, 40, Addr_Monitor, True)
        Dim remote As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        Dim texts()() As String = {New String() {"遥控", "开", "关"}, New String() {"遙控", "開", "關"}, New String() {"Remote", "On", "Off"}}
        remote.Controls.AddRange(New Control() {New Label With {.Text = texts(Common.Language)(0), .AutoSize = True}, Command, BtnOn, BtnOff})
        BtnOn.Text = texts(Common.Language)(1)
        BtnOff.Text = texts(Common.Language)(2)
        ' Both handlers ignore the event arguments. On passes 1 and Off passes 0.
        AddHandler BtnOn.Click, Sub() SendCommand(1)
        AddHandler BtnOff.Click, Sub() SendCommand(0)
        Me.Controls.Add(remote)
    End Sub

    Private Sub SendCommand(ByVal flag As Integer)
        ' The on/off flag is set before the chosen command number is placed in
        ' ComCmd.RemoteControl.
        Common.RemoteContorlFlag = flag
        Common.ComCmd.RemoteControl = Command.Value
    End Sub
End Class
