''' <summary>
''' Prints the configuration store, one slot a line.
''' </summary>
Public Module PrintConfig
    ''' <summary>
    ''' Index of the next slot to print, kept across PrintPage calls so each page resumes where the
    ''' previous one stopped.
    ''' </summary>
    Private Line As Integer

    Public Sub d()
        Dim doc As New Printing.PrintDocument With {.DocumentName = Common.ContrConfigName}
        Dim dlg As New PrintDialog With {.Document = doc}
        AddHandler doc.PrintPage, AddressOf PrintPage
        ' Reset before the dialog so every print starts again at slot 0.
        Line = 0
        If dlg.ShowDialog() = DialogResult.OK Then doc.Print()
    End Sub

    Private Sub PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        Dim font As New Font("宋体", 10)
        Dim y As Single = e.MarginBounds.Top
        Do While Line <= UBound(Define.IndataConfig) And y + font.Height < e.MarginBounds.Bottom
            e.Graphics.DrawString(Line & vbTab & Define.IndataConfig(Line), font, Brushes.Black, e.MarginBounds.Left, y)
            y += font.Height
            Line += 1
        Loop
        ' True while slots remain, which makes the document raise PrintPage again for another
        ' page.
        e.HasMorePages = Line <= UBound(Define.IndataConfig)
    End Sub
End Module
