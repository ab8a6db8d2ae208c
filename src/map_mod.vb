Module map_mod
    ''' <summary>
    ''' Makes one row of a map: count rpm cells for "rpm" or count angle cells for "angle", drawn
    ''' on the group box from left/top.
    ''' </summary>
    Public Function CreateMapLine(ByVal lineType As String, ByVal forma As GroupBox, ByVal left As Integer, ByVal top As Integer, ByVal NrOfControls As Integer) As ClassDrawMap
        Dim line As New ClassDrawMap
        If lineType = "rpm" Then line.DrawIgnRpm(forma, left, top, NrOfControls)
        If lineType = "angle" Then line.DrawIgnAngle(forma, left, top, NrOfControls)
        Return line
    End Function

    ''' <summary>
    ''' Sets the chart up with one line for each ignition map, angle in degrees against rpm.
    ''' </summary>
    Public Sub ChartInit()
        Dim chart As Chart = Form1.ChartIgnMap
        chart.Series.Clear()
        For Each map As String In {"Ign. Map #1", "Ign. Map #2"}
            chart.Series.Add(New Series With {.Name = map, .ChartArea = chart.ChartAreas(0).Name, .Legend = chart.Legends(0).Name, .ChartType = SeriesChartType.Line})
        Next
        chart.Series(0).Color = Color.Blue
        chart.Series(1).Color = Color.Red
        chart.ChartAreas(0).AxisX.Title = "rpm"
        chart.ChartAreas(0).AxisY.Title = "deg"
    End Sub

    ''' <summary>
    ''' Redraws both maps from their cells, only the first NrIgnPointsMap1 / NrIgnPointsMap2 points
    ''' of each. The designer's value changes call it while Form1 is still being created, when the
    ''' default instance cannot be reached yet and the maps do not exist; then it does nothing.
    ''' </summary>
    Public Sub DrawIgnChart()
        If My.Forms.m_Form1 Is Nothing OrElse Form1.Ign2Angle Is Nothing Then Exit Sub
        DrawMapSeries(Form1.ChartIgnMap.Series(0), Form1.Ign1Rpm, Form1.Ign1Angle, Form1.NrIgnPointsMap1.Value)
        DrawMapSeries(Form1.ChartIgnMap.Series(1), Form1.Ign2Rpm, Form1.Ign2Angle, Form1.NrIgnPointsMap2.Value)
        Form1.ChartIgnMap.Invalidate()
    End Sub

    Private Sub DrawMapSeries(ByVal line As Series, ByVal rpm As ClassDrawMap, ByVal angle As ClassDrawMap, ByVal NrOfPoints As Integer)
        line.Points.Clear()
        For i As Integer = 1 To NrOfPoints
            line.Points.AddXY(CType(rpm.Rpm(i), NumericUpDown).Value, CType(angle.Angle(i), NumericUpDown).Value)
        Next
    End Sub
End Module
