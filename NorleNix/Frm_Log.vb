''' <summary>
''' A log page: the records read, and the buttons that ask the cycle to read or clear the log.
''' </summary>
Public MustInherit Class Frm_Log
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The grid is read-only and shows no empty new-row line, so Rows.Count counts only the records
    ''' UI_ReadLog has added. That is what lets UI_ReadLog number the rows from 1.
    ''' </summary>
    Protected ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
        .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    ''' <summary>
    ''' Both buttons get their captions in Frm_Log_Load, from the same language table as the column
    ''' heads.
    ''' </summary>
    Protected ReadOnly BtnRead As New Button With {.AutoSize = True}
    Protected ReadOnly BtnClear As New Button With {.AutoSize = True}

    ''' <summary>
    ''' UI_ReadLog reads indexes 0 to 7 of every array in this list, so each record must hold at
    ''' least 8 words.
    ''' </summary>
    Protected MustOverride ReadOnly Property Records() As List(Of UInt16())
    ''' <summary>
    ''' Overrides only raise a request flag and return. Nothing in this class refreshes the grid
    ''' afterwards; the rows change only when UI_ReadLog runs again.
    ''' </summary>
    Protected MustOverride Sub RequestRead()
    Protected MustOverride Sub RequestClear()

    ''' <summary>
    ''' Grid is added before the button panel, so it sits first in the z-order and is docked last.
    ''' Fill then takes only the space below the Top panel.
    ''' </summary>
    Public Sub New()
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        buttons.Controls.AddRange(New Control() {BtnRead, BtnClear})
        Me.Controls.AddRange(New Control() {Grid, buttons})
        ' The lambdas call the overridable methods at click time, so each subclass's request is
        ' the one sent.
        AddHandler BtnRead.Click, Sub() RequestRead()
        AddHandler BtnClear.Click, Sub() RequestClear()
    End Sub

    Private Sub Frm_Log_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Common.Language selects a row here: 0 simplified Chinese, 1 traditional Chinese, 2
        ' English. Any other value throws.
        Dim heads()() As String = {New String() {"读取", "清除", "序号", "事件", "日期", "时间", "数值"},
                                   New String() {"讀取", "清除", "序號", "事件", "日期", "時間", "數值"},
                                   New String() {"Read", "Clear", "No.", "Event", "Date", "Time", "Value"}}
        Dim texts() As String = heads(Common.Language)
        BtnRead.Text = texts(0)
        BtnClear.Text = texts(1)
        ' Entries 0 and 1 are the button captions, and 2 to 6 become columns C2 to C6. In English
        ' these columns are No., Event, Date, Time and Value.
        For i As Integer = 2 To 6
            Grid.Columns.Add("C" & i, texts(i))
        Next
        UI_ReadLog()
    End Sub

    ''' <summary>Shows the records read.</summary>
    Public Sub UI_ReadLog()
        ' The grid is emptied first so that calling this again redraws the list instead of
        ' appending duplicates.
        Grid.Rows.Clear()
        For Each r As UInt16() In Records
            ' For example, record {3, 24, 5, 7, 9, 4, 30, 120} becomes row 1: 3, "24-05-07",
            ' "09:04:30", 120. The "00" format pads a single digit but keeps all digits of values
            ' over 99.
            Grid.Rows.Add(Grid.Rows.Count + 1, r(0), Format(r(1), "00") & "-" & Format(r(2), "00") & "-" & Format(r(3), "00"),
                          Format(r(4), "00") & ":" & Format(r(5), "00") & ":" & Format(r(6), "00"), r(7))
        Next
    End Sub

    ''' <summary>
    ''' Only the display is emptied; Records keeps its items, so the next UI_ReadLog shows them
    ''' again.
    ''' </summary>
    Public Sub ClearDatagridView()
        Grid.Rows.Clear()
    End Sub
End Class

''' <summary>The event log (cycle steps 7 and 8).</summary>
Public Class Frm_Event
    Inherits Frm_Log

    Protected Overrides ReadOnly Property Records() As List(Of UInt16())
        Get
            ' Returns the module's live list itself, so reads made after the page opens appear on
            ' the next UI_ReadLog.
            Return EventRecords
        End Get
    End Property

    Protected Overrides Sub RequestRead()
        Common.ComCmd.ReadEventLog = True
    End Sub

    Protected Overrides Sub RequestClear()
        Common.ComCmd.ClrEventLog = True
    End Sub
End Class

''' <summary>The data-analysis log, read in two batches (cycle steps 14 and 15).</summary>
Public Class Frm_DataAnalysis
    Inherits Frm_Log

    Protected Overrides ReadOnly Property Records() As List(Of UInt16())
        Get
            Return MoreEventRecords
        End Get
    End Property

    Protected Overrides Sub RequestRead()
        ' Both batch requests are raised together; MoreEventRecords collects the records of both.
        Common.ComCmd.ReadMoreEventLog_Big = True
        Common.ComCmd.ReadMoreEventLog_Small = True
    End Sub

    Protected Overrides Sub RequestClear()
        Common.ComCmd.ClrMoreEventLog = True
    End Sub

    Public Sub ClearLog_Handler()
        ClearDatagridView()
    End Sub

    ''' <summary>The cycle has read the second batch: the open page shows the whole log.</summary>
    Public Shared Sub ReadMoreOverEvent_Small()
        ' Refreshes only when the open page (Common.fr) is this form; otherwise nothing happens
        ' until the page loads again.
        If TypeOf Common.fr Is Frm_DataAnalysis Then CType(Common.fr, Frm_DataAnalysis).UI_ReadLog()
    End Sub
End Class
