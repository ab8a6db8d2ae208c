''' <summary>
''' Checks the hex text conversions and the calibration file. Save As writes DN, DC and D1 header
''' lines and then ED followed by the calibration hex. Open loads such a file back into every field
''' and the chart, and refuses a file with a changed header or broken data. SaveAs and Open drive
''' the menu items and answer the file dialogs with a fresh path from NewZeeFile. Open also records
''' the text of every other dialog and presses OK on it, so an empty list means the file was taken
''' without complaint.
''' </summary>
Public Class CalibrationTests
    Private Shared Function NewZeeFile() As String
        ' The GUID in "N" format is 32 hex digits without hyphens, so each test gets its own
        ' unused .zee path; nothing creates the file here.
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".zee")
    End Function

    Private Shared Sub SaveAs(ByVal main As Form1, ByVal file As String)
        Ui.Answering(Sub(dialog) Ui.ChooseFile(dialog, file), Sub() main.SaveAsToolStripMenuItem.PerformClick())
    End Sub

    Private Shared Function Open(ByVal main As Form1, ByVal file As String) As List(Of String)
        Dim said As New List(Of String)
        Ui.Answering(Sub(dialog)
                         If dialog.Text.StartsWith("Open") Then Ui.ChooseFile(dialog, file) : Exit Sub
                         said.Add(Ui.MessageText(dialog))
                         Ui.Press(dialog, "OK")
                     End Sub, Sub() main.OpenToolStripMenuItem.PerformClick())
        Return said
    End Function

    <Fact>
    Public Sub HexTextKeepsBytesWordsAndNegativeValues()
        ' Values keep only their low byte: -5 And &HFF is 251, written "FB", and -100 gives 156,
        ' written "9C"; the Decimal 3 from 30D / 10 is converted to Integer and written "03".
        Assert.Equal({"FB", "9C", "64", "FF", "03"}, {ConvertDecToStr(-5), ConvertDecToStr(-100), ConvertDecToStr(100), ConvertDecToStr(255), ConvertDecToStr(30D / 10)})
        Assert.Equal({"4E20", "0096"}, {Convert16DecToStr(20000), Convert16DecToStr(150)})
        ' "80" is 128, which is above 127, so 256 is taken off to give -128, while "7F" stays 127.
        Assert.Equal({-5, 127, -128}, {ConvertStrToSignedDec("FB"), ConvertStrToSignedDec("7F"), ConvertStrToSignedDec("80")})
        Assert.Equal({251, 20000}, {ConvertStrToDec("FB"), Convert16StrToDec("4E20")})
        ' Convert.ToInt32 with base 16 throws on a character outside 0-9 and A-F, as in "G1" and
        ' "12 x".
        Assert.ThrowsAny(Of Exception)(Function() ConvertStrToDec("G1"))
        Assert.ThrowsAny(Of Exception)(Function() Convert16StrToDec("12 x"))
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheZeeFile()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartConnected()
                   Dim file As String = NewZeeFile()
                   main.TextBoxDescription.Text = "Race"
                   SaveAs(main, file)
                   ' The file is four lines joined by vbNewLine with no line break after the hex,
                   ' and the description after "D1:" is padded with spaces to 16 characters.
                   Assert.Equal("DN:PDCI-MS20 " & vbNewLine & "DC:427 " & vbNewLine & "D1:Race            " & vbNewLine & "ED:" & CollectCalibration(), IO.File.ReadAllText(file))
                   ' 278 hex characters are 139 bytes, the count that ProgrammerTests reads back
                   ' from the product after programming.
                   Assert.Equal(278, CollectCalibration().Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsRefusesRpmPointsThatDoNotRiseWithinThePointCount()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartConnected()
                   ' 2000 in cell 3 stops map 2's rpm points from rising; 3000 restores the rise
                   ' before map 1 is broken at its last cell.
                   Ui.Cell(main.Ign2Rpm.Rpm, 3).Value = 2000
                   Assert.Equal({"Check RPM points in ignition map #2!"}, Ui.Messages("OK", Sub() main.SaveAsToolStripMenuItem.PerformClick()))
                   Ui.Cell(main.Ign2Rpm.Rpm, 3).Value = 3000
                   Ui.Cell(main.Ign1Rpm.Rpm, 12).Value = 500
                   Assert.Equal({"Check RPM points in ignition map #1!"}, Ui.Messages("OK", Sub() main.SaveAsToolStripMenuItem.PerformClick()))

                   ' With 11 points, the 500 rpm in cell 12 lies beyond the point count, so it is
                   ' not checked and the file is written.
                   main.NrIgnPointsMap1.Value = 11
                   Dim file As String = NewZeeFile()
                   SaveAs(main, file)
                   Assert.True(IO.File.Exists(file))
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenRestoresEveryFieldThatSaveAsWrote()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartConnected()
                   main.TextBoxDescription.Text = "Race 1"
                   main.StaticAngle.Value = 12.5D : main.RevLimit1.Value = 8500 : main.RevLimit2.Value = 10500
                   main.DelayComp.Value = 150 : main.IgnMap.Value = 2
                   ' At i = 12 these give 11600 rpm and 16 degrees in map 1 and 13800 rpm and 15.6
                   ' degrees in map 2, the values checked after Open.
                   For i As Integer = 1 To 12
                       Ui.Cell(main.Ign1Rpm.Rpm, i).Value = 800 + i * 900
                       Ui.Cell(main.Ign1Angle.Angle, i).Value = 10 + i * 0.5D
                       Ui.Cell(main.Ign2Rpm.Rpm, i).Value = 600 + i * 1100
                       Ui.Cell(main.Ign2Angle.Angle, i).Value = 30 - i * 1.2D
                   Next
                   main.NrIgnPointsMap1.Value = 8 : main.NrIgnPointsMap2.Value = 10
                   main.Advance1.Value = -1.5D : main.Advance2.Value = 2.5D
                   main.IgnMapSw.Checked = True : main.HighLevelStop.Checked = True : main.LatchingStop.Checked = False
                   main.MinStartingRpm.Value = 250 : main.NrRevsWithoutIgn.Value = 5
                   main.PickupType.SelectedIndex = 1 : main.TriggerMode.SelectedIndex = 0
                   main.GpoInvert.Checked = True : main.GpoRpm1.Value = 2500 : main.GpoRpm2.Value = 6000
                   main.WastedSpark.Checked = True
                   Dim file As String = NewZeeFile()
                   SaveAs(main, file)
                   Dim saved As String = CollectCalibration()

                   ' A new window, so every value checked below must come from the file and not
                   ' from the window that saved it.
                   main = Ui.StartConnected()
                   Assert.Empty(Open(main, file))
                   ' The description comes back padded with spaces to 16 characters.
                   Assert.Equal("Race 1          ", main.TextBoxDescription.Text)
                   Assert.Equal(saved, CollectCalibration())
                   Assert.Equal({12.5D, 8500, 10500, 150, 2, 8, 10, -1.5D, 2.5D, 250, 5, 2500, 6000},
                                {main.StaticAngle.Value, main.RevLimit1.Value, main.RevLimit2.Value, main.DelayComp.Value, main.IgnMap.Value, main.NrIgnPointsMap1.Value, main.NrIgnPointsMap2.Value, main.Advance1.Value, main.Advance2.Value, main.MinStartingRpm.Value, main.NrRevsWithoutIgn.Value, main.GpoRpm1.Value, main.GpoRpm2.Value})
                   Assert.Equal({True, True, False, True, True}, {main.IgnMapSw.Checked, main.HighLevelStop.Checked, main.LatchingStop.Checked, main.GpoInvert.Checked, main.WastedSpark.Checked})
                   Assert.Equal({1, 0}, {main.PickupType.SelectedIndex, main.TriggerMode.SelectedIndex})
                   Assert.Equal({11600D, 16D, 13800D, 15.6D}, {Ui.Cell(main.Ign1Rpm.Rpm, 12).Value, Ui.Cell(main.Ign1Angle.Angle, 12).Value, Ui.Cell(main.Ign2Rpm.Rpm, 12).Value, Ui.Cell(main.Ign2Angle.Angle, 12).Value})
                   Assert.Equal(8, main.ChartIgnMap.Series(0).Points.Count)

                   ' A second file in the same window: 10 points in map 1, Min Starting Rpm 300.
                   Dim second As String = saved.Remove(NR_IGN_POINTS_1_ADDR * 2, 2).Insert(NR_IGN_POINTS_1_ADDR * 2, "0A").Remove(MIN_STARTING_RPM_ADDR * 2, 4).Insert(MIN_STARTING_RPM_ADDR * 2, "012C")
                   ' Only the hex after "ED:" changes; the header lines stay as saved.
                   IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace(saved, second))
                   Assert.Empty(Open(main, file))
                   Assert.Equal(second, CollectCalibration())
                   Assert.Equal(10, main.ChartIgnMap.Series(0).Points.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenRefusesAnotherProductOrABrokenFile()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartConnected()
                   Dim file As String = NewZeeFile()
                   SaveAs(main, file)
                   Dim good As String = IO.File.ReadAllText(file)
                   ' A marker that a refused file must leave in place.
                   main.TextBoxDescription.Text = "unchanged"

                   IO.File.WriteAllText(file, good.Replace("DC:427 ", "DC:428 "))
                   Assert.Equal({"Incompatible data!"}, Open(main, file))
                   IO.File.WriteAllText(file, good.Replace("DC:", "XX:"))
                   Assert.Equal({"Incompatible data!"}, Open(main, file))
                   Assert.Equal("unchanged", main.TextBoxDescription.Text)

                   ' Drops the last 20 hex characters and ends the data with "ZZ", which is not
                   ' hex.
                   IO.File.WriteAllText(file, good.Substring(0, good.Length - 20) & "ZZ")
                   Assert.Equal({"Some data points exceeds limits."}, Open(main, file))
               End Sub)
    End Sub
End Class
