''' <summary>
''' One setting row of a page: caption, numeric box, unit, range text, track bar and a view text.
''' CValue is the raw stored value; the box shows CValue / CNTScale, the track bar the raw value.
''' </summary>
Public Class EditConfig_
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' 正常显示 puts the CView text in the view label. 显示时间 replaces it with the value formatted as a
    ''' duration.
    ''' </summary>
    Public Enum CVType
        正常显示
        显示时间
    End Enum

    ''' <summary>Raised on every change of CValue, from the user or from code.</summary>
    Public Event CValueChange(ByVal sender As Object, ByVal e As EventArgs)

    Private ReadOnly LblName As New Label With {.AutoSize = False, .Location = New Point(0, 6), .Size = New Size(165, 18)}
    Private ReadOnly NumValue As New NumericUpDown With {.Size = New Size(80, 21)}
    Private ReadOnly LblUnit As New Label With {.AutoSize = True}
    Private ReadOnly LblRange As New Label With {.AutoSize = True}
    Private ReadOnly TrkValue As New TrackBar With {.AutoSize = False, .TickStyle = TickStyle.None, .Size = New Size(160, 24)}
    Private ReadOnly LblView As New Label With {.AutoSize = True}
    Private _CValue As Long
    Private _CNTScale As Long = 1
    Private _CNumRightMove As Long
    Private _CRangeRightMove As Long
    Private _CView As String = ""
    Private _CViewStyle As CVType
    ''' <summary>
    ''' Updating is True while ShowValue writes to the box. NumValue_ValueChanged then ignores those
    ''' code-driven changes instead of rounding them back into CValue and raising CValueChange a
    ''' second time.
    ''' </summary>
    Private Updating As Boolean

    Public Sub New()
        Me.Size = New Size(696, 29)
        Me.Controls.AddRange(New Control() {NumValue, TrkValue, LblUnit, LblRange, LblView, LblName})
        AddHandler NumValue.ValueChanged, AddressOf NumValue_ValueChanged
        AddHandler NumValue.Validating, AddressOf NumValue_Validating
        AddHandler TrkValue.Scroll, AddressOf TrkValue_Scroll
        PlaceControls()
    End Sub

    Public Property CName() As String
        Get
            Return LblName.Text
        End Get
        Set(ByVal value As String)
            LblName.Text = value
        End Set
    End Property

    Public Property CValue() As Long
        Get
            Return _CValue
        End Get
        Set(ByVal value As Long)
            ' The order is store, then display, then notify. Handlers therefore see both the box
            ' and the track bar already updated. The event fires even when the new value equals
            ' the old one.
            _CValue = value
            ShowValue()
            RaiseEvent CValueChange(Me, EventArgs.Empty)
        End Set
    End Property

    Public Property CNTScale() As Long
        Get
            Return _CNTScale
        End Get
        Set(ByVal value As Long)
            ' Zero becomes 1 so ShowValue never divides by zero. Negative scales are kept. For
            ' example, with a scale of 10 and a CValue of 1234, the box shows 123.4.
            _CNTScale = IIf(value = 0, 1, value)
            ShowValue()
        End Set
    End Property

    Public Property CNumMin() As Double
        Get
            Return NumValue.Minimum
        End Get
        Set(ByVal value As Double)
            ' NumericUpDown moves its Value into a new range. Because Updating is False here, that
            ' move reaches NumValue_ValueChanged and can rewrite CValue.
            NumValue.Minimum = CDec(value)
        End Set
    End Property

    Public Property CNumMax() As Double
        Get
            Return NumValue.Maximum
        End Get
        Set(ByVal value As Double)
            NumValue.Maximum = CDec(value)
        End Set
    End Property

    Public Property CNumIncrement() As Double
        Get
            Return NumValue.Increment
        End Get
        Set(ByVal value As Double)
            NumValue.Increment = CDec(value)
        End Set
    End Property

    Public Property CNumPoint() As Double
        Get
            Return NumValue.DecimalPlaces
        End Get
        Set(ByVal value As Double)
            NumValue.DecimalPlaces = CInt(value)
        End Set
    End Property

    Public Property CTrackMin() As Double
        Get
            Return TrkValue.Minimum
        End Get
        Set(ByVal value As Double)
            ' The track bar works on the raw value, not the scaled one. Its range is therefore
            ' given in stored units.
            TrkValue.Minimum = CInt(value)
        End Set
    End Property

    Public Property CTrackMax() As Double
        Get
            Return TrkValue.Maximum
        End Get
        Set(ByVal value As Double)
            TrkValue.Maximum = CInt(value)
        End Set
    End Property

    Public Property CRange() As String
        Get
            Return LblRange.Text
        End Get
        Set(ByVal value As String)
            LblRange.Text = value
        End Set
    End Property

    Public Property CUnit() As String
        Get
            Return LblUnit.Text
        End Get
        Set(ByVal value As String)
            LblUnit.Text = value
            ' The unit text decides whether the duration view counts minutes or seconds, so the
            ' view is refreshed.
            ShowValue()
        End Set
    End Property

    Public Property CNumRightMove() As Long
        Get
            Return _CNumRightMove
        End Get
        Set(ByVal value As Long)
            _CNumRightMove = value
            ' LblUnit is placed from NumValue.Right, so shifting the box also shifts the unit
            ' label.
            PlaceControls()
        End Set
    End Property

    Public Property CRangeRightMove() As Long
        Get
            Return _CRangeRightMove
        End Get
        Set(ByVal value As Long)
            _CRangeRightMove = value
            PlaceControls()
        End Set
    End Property

    ''' <summary>
    ''' Extra text beside the row. "CView" is the designers' placeholder and shows nothing.
    ''' </summary>
    Public Property CView() As String
        Get
            Return _CView
        End Get
        Set(ByVal value As String)
            _CView = IIf(value = "CView", "", value)
            ShowValue()
        End Set
    End Property

    ''' <summary>显示时间 shows the value (in s, or in min where that is the unit) as a duration.</summary>
    Public Property CViewStyle() As CVType
        Get
            Return _CViewStyle
        End Get
        Set(ByVal value As CVType)
            _CViewStyle = value
            ShowValue()
        End Set
    End Property

    Private Sub PlaceControls()
        ' Only the box and the range label move with their offsets. The track bar and the view
        ' label stay at fixed x positions.
        NumValue.Location = New Point(165 + _CNumRightMove, 3)
        LblUnit.Location = New Point(NumValue.Right + 3, 6)
        LblRange.Location = New Point(320 + _CRangeRightMove, 6)
        TrkValue.Location = New Point(430, 2)
        LblView.Location = New Point(595, 6)
    End Sub

    Private Sub ShowValue()
        Updating = True
        ' The displayed value is clamped, but _CValue is not. With a scale of 10 and a CValue of
        ' 1234, the box would show 123.4; if its maximum is 100, it shows 100 while CValue stays
        ' 1234.
        NumValue.Value = Math.Min(Math.Max(CDec(_CValue / _CNTScale), NumValue.Minimum), NumValue.Maximum)
        ' The raw value is clamped separately to the track range, so the box and the bar can each
        ' sit at a different limit.
        TrkValue.Value = Math.Min(Math.Max(_CValue, TrkValue.Minimum), TrkValue.Maximum)
        If _CViewStyle = CVType.显示时间 Then
            ' With a CValue of 150, a scale of 1 and the unit "min", this gives 9000 seconds,
            ' which is shown as "02:30:00". Any other unit text counts as seconds.
            Dim seconds As Double = _CValue / _CNTScale * IIf(LblUnit.Text = "min", 60, 1)
            LblView.Text = TimeSpan.FromSeconds(Math.Round(seconds)).ToString()
        Else
            LblView.Text = _CView
        End If
        Updating = False
    End Sub

    Private Sub NumValue_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Updating Then Exit Sub
        ' The box value is scaled back to the raw value. For example, 12.5 with a scale of 10
        ' becomes 125. A .5 remainder rounds to the even neighbour.
        CValue = CLng(Math.Round(NumValue.Value * _CNTScale))
    End Sub

    ''' <summary>
    ''' The typed text, when the box is left. Mono's NumericUpDown drops a one-key edit made after
    ''' code set its text to what it already was.
    ''' </summary>
    Private Sub NumValue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim typed As Decimal
        ' The text is parsed with the current culture and clamped to the box range. If it parses
        ' to the value already held, ValueChanged does not fire. Text that does not parse is left
        ' to the control.
        If Decimal.TryParse(NumValue.Text, typed) Then NumValue.Value = Math.Min(Math.Max(typed, NumValue.Minimum), NumValue.Maximum)
    End Sub

    Private Sub TrkValue_Scroll(ByVal sender As Object, ByVal e As EventArgs)
        ' The track value is taken as the raw value with no scaling. ShowValue then updates the
        ' box under Updating, so there is no echo back into CValue.
        CValue = TrkValue.Value
    End Sub
End Class
