''' <summary>
''' Runs against the driver stand-in of stubs/ftd2xx, which reads the FTD2XX_STANDIN_ settings at
''' each request.
''' </summary>
Public Class ProgrammerTests
    Implements IDisposable

    ''' <summary>
    ''' Sets the FTD2XX_STANDIN_ environment variable of that name; Nothing removes it.
    ''' </summary>
    Private Shared Sub Standin(ByVal name As String, ByVal value As String)
        Environment.SetEnvironmentVariable("FTD2XX_STANDIN_" & name, value)
    End Sub

    ''' <summary>
    ''' xUnit makes a new instance for each test and disposes it afterwards, so all 11 settings that
    ''' any test changes are removed before the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each name As String In {"UNPLUGGED", "PRODUCT", "RPM", "ANGLE", "MAP", "GPO", "PICKUP1", "PICKUP2", "PICKUP3", "VCC", "REVLIMIT"}
            Standin(name, Nothing)
        Next
    End Sub

    <Fact>
    Public Sub StatusShowsTheConnectedProductAndEnablesItsFunctions()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartConnected()
                   ' The connected status and software version appear, and reading, programming
                   ' and the File menu become available.
                   Assert.Equal({"connected", "1.04"}, {main.TextBoxFTconnect.Text, main.TextBoxSoftwareVer.Text})
                   Assert.True(main.ButtonRead.Enabled AndAlso main.ButtonProgram.Enabled AndAlso main.FileToolStripMenuItem.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub StatusFollowsTheProgrammerAndRefusesAnotherProduct()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartConnected()
                   ' No button is pressed: the status text changes by itself once the programmer
                   ' is gone, so the test waits for it.
                   Standin("UNPLUGGED", "1")
                   Ui.WaitFor(Function() main.TextBoxFTconnect.Text = "not connected")
                   Assert.Equal("not connected", main.TextBoxAVRconnect.Text)
                   Assert.False(main.ButtonRead.Enabled OrElse main.ButtonProgram.Enabled OrElse main.FileToolStripMenuItem.Enabled)

                   ' The other product name is set before the programmer comes back, so the first
                   ' reconnect already sees it; the programmer then counts as connected but the
                   ' product as not supported.
                   Standin("PRODUCT", "PDCI-MS10")
                   Standin("UNPLUGGED", Nothing)
                   Ui.WaitFor(Function() main.TextBoxAVRconnect.Text = "not supported")
                   Assert.Equal("connected", main.TextBoxFTconnect.Text)
                   Assert.False(main.ButtonRead.Enabled OrElse main.ButtonProgram.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ProgramWritesAndVerifiesTheCalibration()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartConnected()
                   ' A field is changed before programming, so the comparison covers a value the
                   ' form did not start with.
                   main.StaticAngle.Value = 12.5D
                   main.ButtonProgram.PerformClick()
                   Assert.Equal("ok", main.LabelProgram.Text)
                   ' ReadAllEep reads 139 bytes from address 0 as 278 hex characters, the whole
                   ' calibration.
                   Assert.Equal(CollectCalibration(), ReadAllEep(139))
               End Sub)
    End Sub

    <Fact>
    Public Sub WriteReportsAByteThatTheProductDoesNotConfirm()
        Ui.Run(Sub()
                   Ui.StartConnected()
                   ' The address moves on by one per write, so the second write goes to 512; the
                   ' first write is echoed and leaves comErr at 0, the second is not echoed and
                   ' sets it to 1.
                   AVR_SetAddress(511)
                   AVR_WriteEeprom(&H5A)
                   Assert.Equal(0, comErr)
                   AVR_WriteEeprom(&H5A)
                   Assert.Equal(1, comErr)
                   ' The first byte stays stored at 511 as "5A".
                   Assert.Equal("5A", ReadEep(511, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub ReadBringsTheProgrammedCalibrationBack()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartConnected()
                   main.TextBoxDescription.Text = "Track day"
                   main.Advance2.Value = -2.5D
                   Ui.Cell(main.Ign1Rpm.Rpm, 12).Value = 15000
                   main.ButtonProgram.PerformClick()
                   Dim programmed As String = CollectCalibration()
                   ' These undo the programmed values in the form, so the checks after Read show
                   ' what came from the product.
                   main.TextBoxDescription.Text = ""
                   main.Advance2.Value = 1
                   Ui.Cell(main.Ign1Rpm.Rpm, 12).Value = 12500

                   main.ButtonRead.PerformClick()
                   Assert.Equal("ok", main.LabelRead.Text)
                   Assert.Equal("Track day       ", main.TextBoxDescription.Text)
                   Assert.Equal(-2.5D, main.Advance2.Value)
                   Assert.Equal(programmed, CollectCalibration())

                   Standin("UNPLUGGED", "1")
                   main.ButtonRead.PerformClick()
                   Assert.Equal("error", main.LabelRead.Text)
                   ' A failed read reports "error" and still leaves the tabs and the description
                   ' enabled.
                   Assert.True(main.TabControl1.Enabled AndAlso main.TextBoxDescription.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub TestFiresOneSpark()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartConnected()
                   ' Preset to 1, so that 0 afterwards proves the button's command exchange
                   ' succeeded.
                   comErr = 1
                   main.ButtonIgnitionTest.PerformClick()
                   Assert.Equal(0, comErr)
               End Sub)
    End Sub

    <Fact>
    Public Sub MonitorShowsTheLiveValuesAndExitGivesTheMainWindowBack()
        Ui.Run(Sub()
                   Dim main As Form1 = Ui.StartConnected()
                   ' Angle and supply travel as tenths in the "M" reply, 225 and 138 here, and
                   ' come back divided by 10; only pickup 2 is on.
                   Standin("RPM", "3500") : Standin("ANGLE", "22.5") : Standin("MAP", "2") : Standin("GPO", "1")
                   Standin("PICKUP2", "1") : Standin("VCC", "13.8") : Standin("REVLIMIT", "1")
                   main.MonitorToolStripMenuItem.PerformClick()
                   Dim monitor As FormMonitor = Application.OpenForms.OfType(Of FormMonitor)().Single()
                   Assert.False(main.Enabled)
                   Ui.WaitFor(Function() monitor.LabelRpm.Text = "3500")
                   ' The expected texts go through ToString("0.0"), so the check holds whatever
                   ' the culture's decimal separator is.
                   Assert.Equal({22.5.ToString("0.0"), "2", "ON", "OFF", "ON", "OFF", 13.8.ToString("0.0"), "REV LIMIT"},
                                {monitor.LabelIgnAngle.Text, monitor.LabelIgnMap.Text, monitor.LabelGpo.Text, monitor.Pickup_1.Text, monitor.Pickup_2.Text, monitor.Pickup_3.Text, monitor.Vcc.Text, monitor.LabelRevLimit.Text})

                   Standin("RPM", "800") : Standin("MAP", "1") : Standin("REVLIMIT", "0")
                   Ui.WaitFor(Function() monitor.LabelRpm.Text = "800")
                   ' A rev limiter value of 0 leaves its label empty.
                   Assert.Equal({"1", ""}, {monitor.LabelIgnMap.Text, monitor.LabelRevLimit.Text})

                   monitor.Button_Exit.PerformClick()
                   Assert.Empty(Application.OpenForms.OfType(Of FormMonitor)())
                   ' Exit closes the monitor and gives back the main window with Timer1 running.
                   Assert.True(main.Enabled AndAlso main.Timer1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub MonitorWithoutAProgrammerShowsThatNoValueCame()
        Ui.Run(Sub()
                   ' The programmer is unplugged before the window starts, so no live value ever
                   ' arrives and the monitor shows "--".
                   Standin("UNPLUGGED", "1")
                   Dim main As Form1 = Ui.StartMain()
                   main.MonitorToolStripMenuItem.PerformClick()
                   Dim monitor As FormMonitor = Application.OpenForms.OfType(Of FormMonitor)().Single()
                   Ui.WaitFor(Function() monitor.LabelRpm.Text = "--")
                   Assert.Equal({"--", "--"}, {monitor.LabelIgnAngle.Text, monitor.Vcc.Text})
                   monitor.Button_Exit.PerformClick()
                   Assert.True(main.Enabled)
                   ' The main window still reports the programmer as not connected after the
                   ' monitor closes.
                   Assert.Equal("not connected", main.TextBoxFTconnect.Text)
               End Sub)
    End Sub
End Class
