''' <summary>
''' Checks the main window's two ignition map grids and their chart. It covers how cell edits, the
''' point counts and the plus and minus buttons change both grids and chart. It also checks the
''' rules between parameter controls, clearing the description, and the About window.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub StartShowsBothMapsWithTheirPointsAndChart()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartMain()
                   For Each map As GroupBox In {main.GroupBoxIgnMap1, main.GroupBoxIgnMap2}
                       ' Each map box holds two rows of 12 number cells, at tops 65 and 84, under
                       ' labels 1 to 12 at top 47.
                       Assert.Equal(12, map.Controls.OfType(Of NumericUpDown)().Count(Function(c) c.Top = 65))
                       Assert.Equal(12, map.Controls.OfType(Of NumericUpDown)().Count(Function(c) c.Top = 84))
                       Assert.Equal(Enumerable.Range(1, 12).Select(Function(i) CStr(i)), map.Controls.OfType(Of Label)().Where(Function(l) l.Top = 47).Select(Function(l) l.Text))
                   Next
                   Assert.Equal(2, main.ChartIgnMap.Series.Count)
                   ' Series 1 is map 2; its last default point lies at 12000 rpm and 15 degrees.
                   Dim line = main.ChartIgnMap.Series(1).Points
                   Assert.Equal(12, line.Count)
                   Assert.Equal(12000.0, line(11).XValue)
                   Assert.Equal(15.0, line(11).YValues(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub EditingACellOrThePointCountRedrawsTheChart()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartMain()
                   ' Both edits land on point index 2, the third cell, so each cell change is
                   ' shown in the chart.
                   Ui.Cell(main.Ign2Angle.Angle, 3).Value = 20.5D
                   Ui.Cell(main.Ign2Rpm.Rpm, 3).Value = 3500
                   Dim point = main.ChartIgnMap.Series(1).Points(2)
                   Assert.Equal({3500.0, 20.5}, {point.XValue, point.YValues(0)})

                   ' Only map 1's series shrinks to 8 points, and the cells past the count are
                   ' disabled in both rows; raising the count to 10 enables cells 9 and 10 again.
                   main.NrIgnPointsMap1.Value = 8
                   Assert.Equal(8, main.ChartIgnMap.Series(0).Points.Count)
                   Assert.Equal(12, main.ChartIgnMap.Series(1).Points.Count)
                   Assert.All(Enumerable.Range(1, 12), Sub(i) Assert.Equal(i <= 8, Ui.Cell(main.Ign1Rpm.Rpm, i).Enabled AndAlso Ui.Cell(main.Ign1Angle.Angle, i).Enabled))
                   main.NrIgnPointsMap1.Value = 10
                   Assert.All(Enumerable.Range(1, 12), Sub(i) Assert.Equal(i <= 10, Ui.Cell(main.Ign1Rpm.Rpm, i).Enabled))
               End Sub)
    End Sub

    <Fact>
    Public Sub PlusAndMinusShiftOneMapByATenthOfADegree()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartMain()
                   ' From the default of 15.0 degrees in every cell, one plus gives 15.1 in map 1,
                   ' two minuses give 14.8 in map 2, and the chart follows.
                   main.ButtonPlusIgn1.PerformClick()
                   main.ButtonMinusIgn2.PerformClick()
                   main.ButtonMinusIgn2.PerformClick()
                   Assert.All(main.Ign1Angle.Angle.Cast(Of NumericUpDown)(), Sub(c) Assert.Equal(15.1D, c.Value))
                   Assert.All(main.Ign2Angle.Angle.Cast(Of NumericUpDown)(), Sub(c) Assert.Equal(14.8D, c.Value))
                   Assert.Equal(14.8, main.ChartIgnMap.Series(1).Points(0).YValues(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub PlusAndMinusLeaveACellAtItsLimitAndShiftTheOthers()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartMain()
                   ' 85 and 0 hold cell 1 at its limits, so one step leaves it there while cell 12
                   ' moves from 15.0 to 15.1 and 14.9.
                   Ui.Cell(main.Ign1Angle.Angle, 1).Value = 85
                   Ui.Cell(main.Ign2Angle.Angle, 1).Value = 0
                   main.ButtonPlusIgn1.PerformClick()
                   main.ButtonMinusIgn2.PerformClick()
                   Assert.Equal({85D, 15.1D}, {Ui.Cell(main.Ign1Angle.Angle, 1).Value, Ui.Cell(main.Ign1Angle.Angle, 12).Value})
                   Assert.Equal({0D, 14.9D}, {Ui.Cell(main.Ign2Angle.Angle, 1).Value, Ui.Cell(main.Ign2Angle.Angle, 12).Value})
               End Sub)
    End Sub

    <Fact>
    Public Sub ParameterSwitchesKeepTheirRules()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartMain()
                   ' Clearing High level stop checks Low level stop again.
                   main.HighLevelStop.Checked = True
                   Assert.False(main.LowLevelStop.Checked)
                   main.HighLevelStop.Checked = False
                   Assert.True(main.LowLevelStop.Checked)

                   main.IgnMapSw.Checked = True
                   Assert.False(main.IgnMap.Enabled)
                   main.IgnMapSw.Checked = False
                   Assert.True(main.IgnMap.Enabled)

                   ' Inverting the GPO swaps the three labels to ON, OFF, ON and colours the
                   ' centre panel sky blue.
                   main.GpoInvert.Checked = True
                   Assert.Equal({"ON", "OFF", "ON"}, {main.LabelGpoLeft.Text, main.LabelGpoCenter.Text, main.LabelGpoRight.Text})
                   Assert.Equal(Color.SkyBlue, main.PanelGpoCenter.BackColor)
                   main.GpoInvert.Checked = False
                   Assert.Equal({"OFF", "ON", "OFF"}, {main.LabelGpoLeft.Text, main.LabelGpoCenter.Text, main.LabelGpoRight.Text})

                   ' Wasted spark hides the first advance and renames the second to plain "Advance
                   ' [°]".
                   main.WastedSpark.Checked = True
                   Assert.False(main.Advance1.Visible)
                   Assert.Equal("Advance [°]", main.LabelAdvance2.Text)
                   main.WastedSpark.Checked = False
                   Assert.True(main.Advance1.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAFilledDescriptionOffersToClearIt()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartMain()
                   ' OnClick is protected on Control, so it is reached by reflection to raise the
                   ' box's Click as a mouse click would.
                   Dim click As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
                   main.TextBoxDescription.Text = "Race"
                   ' Cancel keeps the text and OK clears it; once the box is empty, a click asks
                   ' nothing.
                   Assert.Equal({"New Description?"}, Ui.Messages("Cancel", Sub() click.Invoke(main.TextBoxDescription, {EventArgs.Empty})))
                   Assert.Equal("Race", main.TextBoxDescription.Text)
                   Ui.Messages("OK", Sub() click.Invoke(main.TextBoxDescription, {EventArgs.Empty}))
                   Assert.Equal("", main.TextBoxDescription.Text)
                   Assert.Empty(Ui.Messages("OK", Sub() click.Invoke(main.TextBoxDescription, {EventArgs.Empty})))
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndCloses()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartMain()
                   main.AboutToolStripMenuItem.PerformClick()
                   Dim about As FormAbout = Application.OpenForms.OfType(Of FormAbout)().Single()
                   ' Four dot-separated numbers, as Version.ToString gives for the assembly
                   ' version that FormAbout shows.
                   Assert.Matches("^Version \d+\.\d+\.\d+\.\d+$", about.LabelVersion.Text)
                   about.ButtonOK.PerformClick()
                   Assert.Empty(Application.OpenForms.OfType(Of FormAbout)())
               End Sub)
    End Sub
End Class
