Public Class ClassDrawMap
    ''' <summary>
    ''' Width of every generated cell; each next cell is placed componentWidth - 1 = 54 px to
    ''' the right, so the borders of neighbouring cells overlap by one pixel.
    ''' </summary>
    Const componentWidth As Integer = 55
    Const componentHeight As Integer = 20
    Const componentSpacer As Integer = -1
    ''' <summary>
    ''' Rpm, Angle and Pv hold the NumericUpDown cells in the order they were created. A VB
    ''' Collection is 1-based, so the cell drawn with i = 0 is Item(1), and the calibration code
    ''' reads and writes the cells that way. A second Draw call on the same instance would
    ''' append after the first set and shift which cells Item(1..12) refer to.
    ''' </summary>
    Public Rpm As New Collection
    Public Angle As New Collection
    Public Pv As New Collection

    ''' <summary>
    ''' Places a row of 1-based point numbers with the same 54 px step, so label k lines up with
    ''' cell k; for left = 10 the third label (i = 2) lands at 10 + 2 * 54 = 118.
    ''' </summary>
    Public Sub DrawPointLabel(ByVal forma As GroupBox, ByVal left As Integer, ByVal top As Integer, ByVal NrOfControls As Integer)
        For i As Integer = 0 To NrOfControls - 1
            Dim lbl As New Label
            lbl.Font = New Font(0, 8)
            ' Rebuilds the font from the one just set so that its style is Regular.
            lbl.Font = New Font(lbl.Font, FontStyle.Regular)
            lbl.Width = componentWidth
            lbl.Height = 13
            lbl.Left = left + (i * (componentWidth - 1))
            lbl.Top = top
            lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lbl.Text = CStr(i + 1)
            forma.Controls.Add(lbl)
        Next
    End Sub

    Public Sub DrawIgnAngle(ByVal forma As GroupBox, ByVal left As Integer, ByVal top As Integer, ByVal NrOfControls As Integer)
        For i As Integer = 0 To NrOfControls - 1
            Dim npd As New NumericUpDown
            npd.TextAlign = HorizontalAlignment.Center
            npd.Font = New Font(0, 8)
            ' Angles move in steps of 0.1 degree from 0 to 85 and default to 15.0; the
            ' calibration code multiplies them by 10 to store them as integer tenths.
            npd.Increment = 0.1
            npd.Maximum = 85
            npd.Minimum = 0
            npd.DecimalPlaces = 1
            npd.Width = componentWidth
            npd.Left = left + (i * (componentWidth - 1))
            npd.Top = top
            npd.Value = 15
            Angle.Add(npd)
            forma.Controls.Add(npd)

            ' Every edit to a cell raises ValueChanged, which triggers a chart redraw through
            ' angleChange.
            AddHandler npd.ValueChanged, AddressOf angleChange
        Next

        Dim lbl As New Label
        lbl.Top = top
        ' The unit label goes just past the last cell: for 12 cells at left = 10 it sits at 10
        ' + 12 * 54 = 658.
        lbl.Left = left + (NrOfControls * (componentWidth - 1))
        lbl.Font = New Font(0, 8)
        lbl.Width = 30
        lbl.Height = 13
        lbl.Text = "deg"
        forma.Controls.Add(lbl)
    End Sub

    Public Sub DrawIgnRpm(ByVal forma As GroupBox, ByVal left As Integer, ByVal top As Integer, ByVal NrOfControls As Integer)
        For i As Integer = 0 To NrOfControls - 1
            Dim npd As New NumericUpDown
            npd.TextAlign = HorizontalAlignment.Center
            npd.Font = New Font(0, 8)
            npd.Increment = 10
            npd.Maximum = 20000
            npd.Minimum = 500
            npd.Width = componentWidth
            npd.Left = left + (i * (componentWidth - 1))
            npd.Top = top
            ' Default points rise by 1000, from 1000 (i = 0) to 12000 (i = 11), so a fresh map
            ' is strictly increasing and passes ControlRpmPointsMap1/2.
            npd.Value = 1000 + i * 1000
            Rpm.Add(npd)
            forma.Controls.Add(npd)

            AddHandler npd.ValueChanged, AddressOf RpmChange
        Next

        Dim lbl As New Label
        lbl.Top = top
        lbl.Left = left + (NrOfControls * (componentWidth - 1))
        lbl.Font = New Font(0, 8)
        lbl.Width = 35
        lbl.Height = 13
        lbl.Text = "RPM"
        forma.Controls.Add(lbl)
    End Sub

    Public Sub DrawPvAngle(ByVal forma As GroupBox, ByVal left As Integer, ByVal top As Integer, ByVal NrOfControls As Integer)
        For i As Integer = 0 To NrOfControls - 1
            Dim npd As New NumericUpDown
            npd.TextAlign = HorizontalAlignment.Center
            npd.Font = New Font(0, 8)
            npd.Increment = 1
            npd.Maximum = 100
            npd.Minimum = 0
            npd.DecimalPlaces = 0
            npd.Width = componentWidth
            ' Only this row takes its height from componentHeight.
            npd.Height = componentHeight
            npd.Left = left + (i * (componentWidth - 1))
            npd.Top = top
            npd.Value = 0
            Pv.Add(npd)
            forma.Controls.Add(npd)

            AddHandler npd.ValueChanged, AddressOf angleChange
        Next

        Dim lbl As New Label
        lbl.Top = top
        lbl.Left = left + (NrOfControls * (componentWidth - 1))
        lbl.Font = New Font(0, 8)
        lbl.Width = 30
        lbl.Height = 13
        lbl.Text = "%"
        forma.Controls.Add(lbl)
    End Sub

    ''' <summary>
    ''' Calls DrawIgnChart after an RPM cell changes and discards any exception it throws, so
    ''' the edit itself never fails. Value assignments made while loading a calibration also
    ''' raise ValueChanged and arrive here.
    ''' </summary>
    Private Sub RpmChange(ByVal sender As Object, ByVal e As EventArgs)
        Try
            DrawIgnChart()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Does the same for angle and percent cells.
    ''' </summary>
    Private Sub angleChange(ByVal sender As Object, ByVal e As EventArgs)
        Try
            DrawIgnChart()
        Catch
        End Try
    End Sub

End Class
