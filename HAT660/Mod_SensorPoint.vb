''' <summary>
''' The sensors' curves: eight points of (resistance Ω, value) each, between which a reading is
''' taken as a straight line.
''' </summary>
Public Module Mod_SensorPoint
    Public CurvePoint(7, 1) As Integer

    ''' <summary>A straight default curve: 0 Ω to 0 up to 700 Ω to 700.</summary>
    Public Sub Initial_CurvePoint()
        For i As Integer = 0 To 7
            CurvePoint(i, 0) = i * 100
            CurvePoint(i, 1) = i * 100
        Next
    End Sub
End Module
