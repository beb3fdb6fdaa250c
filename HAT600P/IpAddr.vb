Namespace UserControl
    ''' <summary>
    ''' An IPv4 address in four octet boxes; Addr1..Addr4 and IpAddress stay in step.
    ''' </summary>
    Public Class IpAddr
        Inherits System.Windows.Forms.UserControl

        ''' <summary>
        ''' These are the octet boxes from left to right, so box i holds octet i+1. The shared
        ''' handlers find a box's index by searching this array.
        ''' </summary>
        Private ReadOnly Boxes(3) As TextBox

        Public Sub New()
            Me.Size = New Size(151, 21)
            ' Boxes sit 37 pixels apart, and a dot label goes between each pair, so three labels
            ' separate the four boxes.
            For i As Integer = 0 To 3
                Boxes(i) = New TextBox With {.BorderStyle = BorderStyle.None, .MaxLength = 3, .Text = "0",
                    .TextAlign = HorizontalAlignment.Center, .Location = New Point(4 + i * 37, 3), .Size = New Size(28, 15)}
                AddHandler Boxes(i).KeyPress, AddressOf Box_KeyPress
                AddHandler Boxes(i).Leave, AddressOf Box_Leave
                Me.Controls.Add(Boxes(i))
                If i < 3 Then Me.Controls.Add(New Label With {.Text = ".", .AutoSize = True, .Location = New Point(32 + i * 37, 2)})
            Next
        End Sub

        Public Property Addr1() As Long
            Get
                Return Octet(0)
            End Get
            Set(ByVal value As Long)
                SetOctet(0, value)
            End Set
        End Property

        Public Property Addr2() As Long
            Get
                Return Octet(1)
            End Get
            Set(ByVal value As Long)
                SetOctet(1, value)
            End Set
        End Property

        Public Property Addr3() As Long
            Get
                Return Octet(2)
            End Get
            Set(ByVal value As Long)
                SetOctet(2, value)
            End Set
        End Property

        Public Property Addr4() As Long
            Get
                Return Octet(3)
            End Get
            Set(ByVal value As Long)
                SetOctet(3, value)
            End Set
        End Property

        Public Property IpAddress() As String
            Get
                Return Addr1 & "." & Addr2 & "." & Addr3 & "." & Addr4
            End Get
            Set(ByVal value As String)
                ' Parts after the fourth are ignored. With fewer parts, the remaining boxes keep
                ' their text, so "192.168.1" leaves box four unchanged. Val turns a non-numeric
                ' part into 0.
                Dim parts() As String = value.Split("."c)
                For i As Integer = 0 To Math.Min(parts.Length, 4) - 1
                    SetOctet(i, Val(parts(i)))
                Next
            End Set
        End Property

        Private Function Octet(ByVal i As Integer) As Long
            ' Val reads the leading digits, so an empty box gives 0. Above 255 the value reads as
            ' 255 without changing the box, so "999" reads as 255.
            Return Math.Min(Val(Boxes(i).Text), 255)
        End Function

        Private Sub SetOctet(ByVal i As Integer, ByVal value As Long)
            ' The value is clamped to 0..255, so -5 becomes "0" and 300 becomes "255".
            Boxes(i).Text = Math.Min(Math.Max(value, 0), 255)
        End Sub

        ''' <summary>Digits only; "." moves to the next octet.</summary>
        Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            Dim i As Integer = Array.IndexOf(Boxes, sender)
            If e.KeyChar = "."c Then
                ' In the last box "." is swallowed and focus stays put.
                If i < 3 Then Boxes(i + 1).Focus()
                e.Handled = True
            ElseIf Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ChrW(Keys.Back) Then
                e.Handled = True
            End If
        End Sub

        Private Sub Box_Leave(ByVal sender As Object, ByVal e As EventArgs)
            Dim i As Integer = Array.IndexOf(Boxes, sender)
            ' Leaving a box rewrites its text in clamped form, so "" becomes "0", "007" becomes
            ' "7" and "300" becomes "255".
            SetOctet(i, Octet(i))
        End Sub
    End Class
End Namespace
