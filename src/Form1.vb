Imports System.IO

''' <summary>
''' Main window of the tool. It owns the two ignition maps, each built from an rpm row and an angle
''' row of ClassDrawMap objects. It also shares the flags ftConnectStatus, avrConnectStatus and
''' comErr with the device routines. Every device call leaves its outcome in comErr, 0 for success
''' and 1 for failure, and each handler checks comErr right after the call.
''' </summary>
Public Class Form1
 
    Inherits System.Windows.Forms.Form
    Private WithEvents printDocument1 As New Printing.PrintDocument
    ''' <summary>
    ''' Holds the screen capture taken by CaptureScreen; the PrintPage handler draws it, so a
    ''' capture must happen before Print is called.
    ''' </summary>
    Private memoryImage As Bitmap
    Private pageSetupDialog1 As New PageSetupDialog
    ''' <summary>
    ''' Form1_Load sets this to 1 as its last step. Until then ManageControls returns at once, so
    ''' ValueChanged events raised while the designer sets the point-count spinners do not touch map
    ''' controls that do not exist yet.
    ''' </summary>
    Public LoadInit As Integer
    Dim data, bW As UInt32
    Dim cnt As Byte
    Dim rxData(256) As Byte
    Dim rxSize, txSize As UInt32
    Dim ftStatus As Byte
    Dim ConnectTimerCnt As Byte
    Dim strFilename As String = ""
    ''' <summary>
    ''' Number of point controls per map. It equals the designer Maximum of NrIgnPointsMap1/2, and
    ''' ManageControls uses 13 as one past it.
    ''' </summary>
    Public Const NrOfIgnControls As Int32 = 12
    Public Ign1Rpm As ClassDrawMap
    Public Ign2Rpm As ClassDrawMap
    Public Ign1Angle As ClassDrawMap
    Public Ign2Angle As ClassDrawMap

    ''' <summary>
    ''' Builds both maps with the same geometry. Point labels sit at YPosStep-19+1 = 47 px, the rpm
    ''' row at 65 px and the angle row 19 px lower at 84 px. The maps must exist before ChartInit
    ''' and DrawIgnChart run and before LoadInit enables ManageControls.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim YPos As Int32 = 10
        Dim YPosStep As Int32 = 65
        Dim DrawMap As New ClassDrawMap
        DrawMap.DrawPointLabel(GroupBoxIgnMap1, YPos - 3, YPosStep - 19 + 1, NrOfIgnControls)
        Ign1Rpm = CreateMapLine("rpm", GroupBoxIgnMap1, YPos, YPosStep, NrOfIgnControls)
        Ign1Angle = CreateMapLine("angle", GroupBoxIgnMap1, YPos, YPosStep + 19, NrOfIgnControls)
        DrawMap.DrawPointLabel(GroupBoxIgnMap2, YPos - 3, YPosStep - 19 + 1, NrOfIgnControls)
        Ign2Rpm = CreateMapLine("rpm", GroupBoxIgnMap2, YPos, YPosStep, NrOfIgnControls)
        Ign2Angle = CreateMapLine("angle", GroupBoxIgnMap2, YPos, YPosStep + 19, NrOfIgnControls)
        ChartInit()
        DrawIgnChart()
        ' Index 0 picks the first pickup type and index 1 the second trigger mode listed in the
        ' designer.
        PickupType.SelectedIndex = 0
        TriggerMode.SelectedIndex = 1
        LoadInit = 1
    End Sub

    ''' <summary>
    ''' Refuses to save while either map's rpm points fail ControlRpmPointsMap1/2 (a return of 1).
    ''' Otherwise it writes lines tagged DN:, DC:, D1: and ED:, which the Open handler later finds
    ''' by searching for those three-character tags.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click

        Dim SaveString As String
        ' The integer DEVICE_CODE is converted to its text, "427". The Open handler rejects files
        ' whose DC: value is not this same text.
        Dim strProductCode As String = DEVICE_CODE

        If (ControlRpmPointsMap1() = 1) Then
            MsgBox("Check RPM points in ignition map #1!", vbOKOnly, "Error!")
            Exit Sub
        End If

        If (ControlRpmPointsMap2() = 1) Then
            MsgBox("Check RPM points in ignition map #2!", vbOKOnly, "Error!")
            Exit Sub
        End If

        ' Each header value ends with a space before the newline. Open reads the DC: value up to
        ' the first space, so that space is its terminator.
        SaveString = "DN:" & DEVICE_NAME & " " & vbNewLine
        SaveString = SaveString & "DC:" & strProductCode & " " + vbNewLine
        ' Pads the description box itself to exactly 16 characters, because Open takes exactly 16
        ' characters after D1:. For example, "Race" (length 4) gets j = 5..16, which adds 12
        ' spaces.
        If TextBoxDescription.Text.Length < 16 Then
            Dim j As UInt32
            For j = TextBoxDescription.Text.Length + 1 To 16
                TextBoxDescription.Text += " "
            Next
        End If
        SaveString = SaveString & "D1:" & TextBoxDescription.Text & vbNewLine
        TextBoxDescription.Select(0, 0)
        ' Moves focus to IgnMapSw, so the padded description box is left without a selection.
        IgnMapSw.Focus()
        ' The calibration text runs from ED: to the end of the file, and Open passes everything
        ' after ED: to ShowCalibration.
        SaveString = SaveString & "ED:" & CollectCalibration()

        If SaveString = vbNullString Then
            MsgBox("Nothing to save!", vbOKOnly, "Error!")
            Exit Sub
        End If

        'Save_as() ------------------------------------------
        With SaveFileDialog1
            .DefaultExt = "zee"
            .FileName = "*.zee"
            .Filter = "*.zee|*.zee"
            .FilterIndex = 1
            .InitialDirectory = ""
            .OverwritePrompt = True
            .Title = "Save zee File"
            .RestoreDirectory = True
        End With

        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            strFilename = SaveFileDialog1.FileName
            ' Opened with append set to False, so an existing file is replaced after the dialog's
            ' overwrite prompt.
            Dim objWriter As New StreamWriter(strFilename, False)
            objWriter.Write(SaveString)
            objWriter.Close()
            objWriter = Nothing
        End If
        '----------------------------------------------------

    End Sub

    ''' <summary>
    ''' Reads the whole file and checks the DC: value against 427. It then loads the 16-character
    ''' description after D1: and hands everything after ED: to ShowCalibration.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim ValuePos, ValueLen As UInt32
        Dim strFileContent As String = ""

        With OpenFileDialog1
            .FileName = "*.zee"
            .Filter = "*.zee|*.zee"
            .FilterIndex = 1
            .InitialDirectory = ""
            .Title = "Open .zee File"
            .RestoreDirectory = True
        End With
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            strFilename = OpenFileDialog1.FileName
            Dim objReader = New StreamReader(strFilename)
            strFileContent = objReader.ReadToEnd
            objReader.Close()
            objReader = Nothing
        End If
        'D ateien Öffnen -----------------------------------------------------------
        If strFileContent.Length = 0 Then Exit Sub

        ' Linear scans with Substring. A missing tag, or a DC: value with no terminating space,
        ' makes Substring run past the end and throw, which the Catch reports as incompatible
        ' data.
        Try ' CHECK IF IT IS A CORRECT FILE 
            ValuePos = 0
            While strFileContent.Substring(CInt(ValuePos), 3) <> "DC:"
                ValuePos += 1
            End While
            ValuePos += 3
            ValueLen = 0
            While strFileContent.Substring(CInt(ValuePos + ValueLen), 1) <> " "
                ValueLen += 1
            End While
        Catch
            MsgBox("Incompatible data!", vbOKOnly, "Error!")
            Exit Sub
        End Try

        If strFileContent.Substring(ValuePos, ValueLen) <> CStr(DEVICE_CODE) Then
            MsgBox("Incompatible data!", vbOKOnly, "Error!")
            Exit Sub
        End If
        'CHECK IF IT IS A CORRECT FILE END ------------------------------------------

        Try ' Read Description and Calibration -------------------------------------
            ValuePos = 0
            ' D1: must be followed by at least 16 characters; otherwise Substring throws and the
            ' Catch shows the error. In that case the description and calibration are left
            ' unchanged.
            While strFileContent.Substring(CInt(ValuePos), 3) <> "D1:"
                ValuePos += 1
            End While
            ValuePos += 3
            TextBoxDescription.Text = strFileContent.Substring(ValuePos, 16)
            IgnMapSw.Focus()
            ValuePos += 16
            While strFileContent.Substring(CInt(ValuePos), 3) <> "ED:"
                ValuePos += 1
            End While
            ValuePos += 3
            ' Passes the whole rest of the file, including any trailing newline, to
            ' ShowCalibration.
            ShowCalibration(strFileContent.Substring(ValuePos, CInt(strFileContent.Length - ValuePos)))
        Catch
            MsgBox("Incompatible data!", vbOKOnly, "Error!")
        End Try
        'Open File ------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Turns the calibration text into bytes (two characters per byte) and writes them from address
    ''' 0, retrying failed bytes. It then reads all 139 bytes back and calls AVR_ApplyNewSettings
    ''' only when the read-back text equals the text written.
    ''' </summary>
    Private Sub ButtonProgram_Click(sender As System.Object, e As System.EventArgs) Handles ButtonProgram.Click

        Dim i, p As UInt32
        Dim cc As Byte
        Dim Str As String
        Dim EepBuf(2048) As Byte
        ' With no programmer connected, it skips to l1, which only hides the progress bar and
        ' re-enables the timer.
        If ftConnectStatus = 0 Then GoTo l1
        If (ControlRpmPointsMap1() = 1) Then
            MsgBox("Check RPM points in ignition map #1!", vbOKOnly, "Error!")
            Exit Sub
        End If
        If (ControlRpmPointsMap2() = 1) Then
            MsgBox("Check RPM points in ignition map #2!", vbOKOnly, "Error!")
            Exit Sub
        End If
        LabelRead.Text = "---"
        LabelRead.BackColor = System.Drawing.Color.Gainsboro
        ' Timer1's tick sends its own device commands. The DoEvents calls below would let a tick
        ' run in the middle of the transfer, so the timer stays off until l1.
        Timer1.Enabled = False
        EnableAllFunctions(False)
        ProgressBar.Value = 0
        ProgressBar.Visible = True
        cc = 0
        Str = CollectCalibration()
        ' Each pair of characters becomes one byte. When the loop ends, i is one past the last
        ' index, so a 278-character string leaves i = 139, the byte count used for the write loop
        ' and for ReadAllEep.
        For i = 0 To Str.Length / 2 - 1
            EepBuf(i) = ConvertStrToDec(Str.Substring(i * 2, 2))
        Next
        LabelProgram.BackColor = System.Drawing.Color.Khaki
        LabelProgram.Text = "programming"
        Application.DoEvents()
        ' The device address starts at 0 and is expected to advance with each AVR_WriteEeprom.
        AVR_SetAddress(0)
        p = 0
        Do While (p < i)
            AVR_WriteEeprom(EepBuf(p))
            ' A success moves to the next byte and clears the retry counter. A failure resets the
            ' device address to p and retries the same byte; the third failure in a row sets
            ' comErr to 1 and stops.
            If comErr = 0 Then
                p += 1
                cc = 0
            Else
                AVR_SetAddress(p)
                cc += 1
                If cc = 3 Then comErr = 1 : Exit Do
            End If
            ' Percentage done. For example, p = 70 of i = 139 gives 50.
            ProgressBar.Value = CInt(p / i * 100)
            Application.DoEvents()
        Loop
        If comErr = 1 Then GoTo l2
        LabelProgram.BackColor = System.Drawing.Color.Gold
        LabelProgram.Text = "verifying"
        Application.DoEvents()
        ' Verification compares the full read-back string with Str character for character. Any
        ' difference marks an error, and the new settings are not applied.
        If (Str = ReadAllEep(LAST_AVR_ADDR)) Then
            AVR_ApplyNewSettings()
        Else
            comErr = 1
        End If
l2:
        If comErr = 0 Then LabelProgram.BackColor = System.Drawing.Color.LightGreen : LabelProgram.Text = "ok"
        If comErr = 1 Then LabelProgram.BackColor = System.Drawing.Color.Salmon : LabelProgram.Text = "error"
        EnableAllFunctions(True)
l1:
        ProgressBar.Visible = False
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Reads the description twice and the 139 calibration bytes twice. The form is filled only
    ''' when both copies of each match, so a read that changes between passes counts as a
    ''' communication error.
    ''' </summary>
    Private Sub ButtonRead_Click(sender As System.Object, e As System.EventArgs) Handles ButtonRead.Click
        Dim Str As String
        Dim Rd As String = ""
        If ftConnectStatus = 0 Then GoTo l3
        LabelProgram.Text = "---"
        LabelProgram.BackColor = System.Drawing.Color.Gainsboro
        Timer1.Enabled = False
        EnableAllFunctions(False)

        Str = ReadDescriptionFromAvr(DESCRIPTION_ADDR)

        ' Two reads of the description must return the same text; a mismatch is treated as comErr
        ' 1.
        If Str <> ReadDescriptionFromAvr(DESCRIPTION_ADDR) Then comErr = 1 : GoTo l1

        ProgressBar.Value = 0
        ProgressBar.Visible = True

        LabelRead.BackColor = System.Drawing.Color.Khaki
        LabelRead.Text = "reading"
        Application.DoEvents()
        ' Reads the same 139 bytes from address 0 that ButtonProgram writes.
        Rd = ReadEep(0, LAST_AVR_ADDR, ProgressBar)
        If comErr = 1 Then GoTo l1
        LabelRead.BackColor = System.Drawing.Color.Gold
        LabelRead.Text = "verifying"
        Application.DoEvents()
        If Rd <> ReadEep(0, LAST_AVR_ADDR, ProgressBar) Then comErr = 1
        If comErr = 1 Then GoTo l1
        LabelRead.BackColor = System.Drawing.Color.LightGreen
        LabelRead.Text = "ok"
        GoTo l2

l1:
        ' On error, this jumps past l2, so nothing from the failed read is shown in the form; the
        ' functions are enabled again.
        If comErr = 1 Then LabelRead.BackColor = System.Drawing.Color.Salmon : LabelRead.Text = "error" : EnableAllFunctions(True) : GoTo l3
l2:
        TextBoxDescription.Text = Str
        TextBoxDescription.Select(0, 0)
        IgnMapSw.Focus()
        ShowCalibration(Rd)
        EnableAllFunctions(True)
l3:
        ProgressBar.Visible = False
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Counts ticks while either status label shows a result colour. At 10 ticks both labels return
    ''' to "---", about one second at the Timer's default 100 ms interval, since the designer sets
    ''' no Interval.
    ''' </summary>
    Dim Timer1Cnt As Byte
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        If (LabelRead.BackColor <> System.Drawing.Color.Gainsboro) Or (LabelProgram.BackColor <> System.Drawing.Color.Gainsboro) Then
            Timer1Cnt += 1
        End If

        If Timer1Cnt >= 10 Then
            LabelRead.Text = "---"
            LabelRead.BackColor = System.Drawing.Color.Gainsboro
            LabelProgram.Text = "---"
            LabelProgram.BackColor = System.Drawing.Color.Gainsboro
            Timer1Cnt = 0
        End If

        ' Without a programmer, every tick tries AVR_FT_Connect. With one, a nonzero FT_GetStatus
        ' result means the link was lost, and both flags drop to 0.
        If ftConnectStatus = 0 Then
            AVR_FT_Connect()
            If comErr = 1 Then GoTo l1
        Else
            If D2XX_mod.FT_GetStatus(ftHandle, rxSize, txSize, bW) Then
                ftConnectStatus = 0 : avrConnectStatus = 0 : GoTo l1
            End If
        End If

        ' On the first tick after the programmer connects, the link is tested and the device
        ' identity read. After that, each tick only repeats AVR_TestCom to keep avrConnectStatus
        ' current.
        If ((ftConnectStatus = 1) And (avrConnectStatus = 0)) Then
            AVR_TestCom()
            If comErr = 0 Then avrConnectStatus = 1 Else avrConnectStatus = 0 : GoTo l1
            AVR_ReadDeviceIdent()
            If comErr = 0 Then avrConnectStatus = 1 Else avrConnectStatus = 0 : GoTo l1
        End If
        AVR_TestCom()
        If comErr = 0 Then avrConnectStatus = 1 Else avrConnectStatus = 0
l1:
        If ftConnectStatus = 0 Then FileToolStripMenuItem.Enabled = False : TextBoxFTconnect.BackColor = Drawing.Color.Salmon : TextBoxFTconnect.Text = "not connected"
        If ftConnectStatus = 1 Then FileToolStripMenuItem.Enabled = True : TextBoxFTconnect.BackColor = Drawing.Color.LightGreen : TextBoxFTconnect.Text = "connected"
        ' Losing the device clears the cached identity and version strings, disables Read and
        ' Program, and blanks both status labels.
        If avrConnectStatus = 0 Then TextBoxAVRconnect.BackColor = Drawing.Color.Salmon : TextBoxAVRconnect.Text = "not connected" : TextBoxSoftwareVer.BackColor = Drawing.Color.Gainsboro : TextBoxSoftwareVer.Text = "" : ButtonRead.Enabled = False : ButtonProgram.Enabled = False : AvrDeviceVerTxt = "" : AvrSoftwareVer = "" : LabelProgram.Text = "" : LabelRead.Text = "" : LabelProgram.BackColor = System.Drawing.Color.Gainsboro : LabelRead.BackColor = System.Drawing.Color.Gainsboro
        If avrConnectStatus = 1 Then
            TextBoxAVRconnect.BackColor = Drawing.Color.SkyBlue
            ' Read and Program are enabled only when the identity string from AVR_ReadDeviceIdent
            ' exactly matches this expected text; any other connected device is shown as not
            ' supported.
            If AvrDeviceVerTxt = DEVICE_NAME Then TextBoxAVRconnect.Text = AvrDeviceVerTxt : ButtonRead.Enabled = True : ButtonProgram.Enabled = True
            If AvrDeviceVerTxt <> DEVICE_NAME Then TextBoxAVRconnect.Text = "not supported" : ButtonRead.Enabled = False : ButtonProgram.Enabled = False
            TextBoxSoftwareVer.BackColor = Drawing.Color.SkyBlue
            TextBoxSoftwareVer.Text = AvrSoftwareVer
        End If
    End Sub

    Private Sub EnableAllFunctions(ByVal _Enable As Boolean)

        ' Locks everything that could start another device or file operation while a transfer
        ' runs.
        If _Enable = False Then
            ButtonProgram.Enabled = False
            ButtonRead.Enabled = False
            TabControl1.Enabled = False
            FileToolStripMenuItem.Enabled = False
            MonitorToolStripMenuItem.Enabled = False
            AboutToolStripMenuItem.Enabled = False
            TextBoxDescription.Enabled = False
        End If

        If _Enable = True Then
            ButtonProgram.Enabled = True
            ButtonRead.Enabled = True
            TabControl1.Enabled = True
            FileToolStripMenuItem.Enabled = True
            MonitorToolStripMenuItem.Enabled = True
            AboutToolStripMenuItem.Enabled = True
            TextBoxDescription.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Shifts every angle of map 1 by 0.1, disabled points included. Each point is checked against
    ''' 85 before stepping. Any exception, such as a value that would pass the control's Maximum,
    ''' ends the loop silently, and later points keep their old values.
    ''' </summary>
    Private Sub ButtonPlusIgn1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPlusIgn1.Click
        Try
            For ar As Int32 = 1 To NrOfIgnControls
                With CType(Ign1Angle.Angle(ar), NumericUpDown)
                    If (.Value < 85) Then
                        .Value += 0.1
                    End If
                End With
            Next
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Same as the plus button but downward, with a floor of 0 checked before each step.
    ''' </summary>
    Private Sub ButtonMinusIgn1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonMinusIgn1.Click
        Try
            For ar As Int32 = 1 To NrOfIgnControls
                With CType(Ign1Angle.Angle(ar), NumericUpDown)
                    If (.Value > 0) Then
                        .Value -= 0.1
                    End If
                End With
            Next
        Catch
        End Try

    End Sub

    Private Sub ButtonPlusIgn2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPlusIgn2.Click
        Try
            For ar As Int32 = 1 To NrOfIgnControls
                With CType(Ign2Angle.Angle(ar), NumericUpDown)
                    If (.Value < 85) Then
                        .Value += 0.1
                    End If
                End With
            Next
        Catch
        End Try
    End Sub

    Private Sub ButtonMinusIgn2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonMinusIgn2.Click
        Try
            For ar As Int32 = 1 To NrOfIgnControls
                With CType(Ign2Angle.Angle(ar), NumericUpDown)
                    If (.Value > 0) Then
                        .Value -= 0.1
                    End If
                End With
            Next
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the two stop-level boxes mutually exclusive. When Low is checked, High is set False;
    ''' High's handler then sets Low True, which is already true, so no further event fires and the
    ''' recursion stops.
    ''' </summary>
    Private Sub LowLevelStop_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles LowLevelStop.CheckedChanged
        If LowLevelStop.Checked = True Then
            HighLevelStop.Checked = False
        Else
            HighLevelStop.Checked = True
        End If
    End Sub

    Private Sub HighLevelStop_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles HighLevelStop.CheckedChanged
        If HighLevelStop.Checked = True Then
            LowLevelStop.Checked = False
        Else
            LowLevelStop.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' When the map switch is used, the manual map selection is disabled.
    ''' </summary>
    Private Sub IgnMapSw_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles IgnMapSw.CheckedChanged
        If IgnMapSw.Checked = True Then
            IgnMap.Enabled = False
        Else
            IgnMap.Enabled = True
        End If
    End Sub

    Private Sub NrIgnPointsMap1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NrIgnPointsMap1.ValueChanged
        ManageControls()
        DrawIgnChart()
    End Sub

    Private Sub NrIgnPointsMap2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NrIgnPointsMap2.ValueChanged
        ManageControls()
        DrawIgnChart()
    End Sub

    ''' <summary>
    ''' Enables points 1..count and disables the rest for each map. With a count of 8, the first
    ''' loop runs ar = 13 down to 9, skips 13 (there are only 12 controls) and disables 12..9; the
    ''' second loop enables 1..8.
    ''' </summary>
    Private Sub ManageControls()
        If LoadInit <> 1 Then Exit Sub
        Try
            For ar As Int32 = 13 To Convert.ToInt32(NrIgnPointsMap1.Value + 1) Step -1
                If (ar < 13) Then
                    CType(Ign1Rpm.Rpm(ar), NumericUpDown).Enabled = False : CType(Ign1Angle.Angle(ar), NumericUpDown).Enabled = False
                End If
            Next
            For ar As Int32 = 1 To Convert.ToInt32(NrIgnPointsMap1.Value)
                CType(Ign1Rpm.Rpm(ar), NumericUpDown).Enabled = True : CType(Ign1Angle.Angle(ar), NumericUpDown).Enabled = True
            Next
            For ar As Int32 = 13 To Convert.ToInt32(NrIgnPointsMap2.Value + 1) Step -1
                If (ar < 13) Then
                    CType(Ign2Rpm.Rpm(ar), NumericUpDown).Enabled = False : CType(Ign2Angle.Angle(ar), NumericUpDown).Enabled = False
                End If
            Next
            For ar As Int32 = 1 To Convert.ToInt32(NrIgnPointsMap2.Value)
                CType(Ign2Rpm.Rpm(ar), NumericUpDown).Enabled = True : CType(Ign2Angle.Angle(ar), NumericUpDown).Enabled = True
            Next
        Catch : End Try
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        FormAbout.Show()
    End Sub

    Private Sub TextBoxDescription_Click(sender As System.Object, e As System.EventArgs) Handles TextBoxDescription.Click
        If TextBoxDescription.Text.Length > 0 Then
            ' Clicking a non-empty description asks whether to clear it for a new one.
            If MsgBox("New Description?", vbOKCancel, " ") = DialogResult.OK Then TextBoxDescription.Text = ""
        End If
    End Sub
    '-------------------------------------------------------------------------
    Private Sub MonitorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MonitorToolStripMenuItem.Click
        FormMonitor.Show()
    End Sub
    '-------------------------------------------------------------------------
    Private Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        memoryGraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memoryGraphics.Dispose()
        myGraphics.Dispose()
    End Sub
    '-------------------------------------------------------------------------
    Private Sub printDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDocument1.PrintPage
        ' Stretches the capture to the page minus all four margins; the image's aspect ratio is
        ' not kept.
        e.Graphics.DrawImage(memoryImage, e.PageSettings.Margins.Left, e.PageSettings.Margins.Top, e.PageBounds.Width - e.PageSettings.Margins.Left - e.PageSettings.Margins.Right, e.PageBounds.Height - e.PageSettings.Margins.Top - e.PageSettings.Margins.Bottom)
    End Sub
    '-------------------------------------------------------------------------
    Private Sub initPageSetupDialog()
        pageSetupDialog1.PageSettings = New System.Drawing.Printing.PageSettings
    End Sub
    '-------------------------------------------------------------------------
    Private Sub printExecute()
        ' Moving focus and refreshing make sure the form is fully painted before the capture. The
        ' capture is taken before PrintDialog opens, so the dialog does not appear in the image.
        IgnMapSw.Focus()
        Me.Refresh()
        Call CaptureScreen()

        If PrintDialog1.ShowDialog = DialogResult.OK Then
            printDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            ' Printing is always landscape, with margins taken from the page setup chosen just
            ' before.
            printDocument1.DefaultPageSettings.Landscape = True
            printDocument1.DefaultPageSettings.Margins = pageSetupDialog1.PageSettings.Margins

            printDocument1.Print()
        End If

    End Sub
    '-------------------------------------------------------------------------
    Private Sub PageSetupToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

        pageSetupDialog1.PageSettings = New System.Drawing.Printing.PageSettings
        pageSetupDialog1.PageSettings.Landscape = True
        pageSetupDialog1.AllowOrientation = False
        pageSetupDialog1.ShowDialog()

    End Sub
    '-------------------------------------------------------------------------
    Private Sub PrintToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        ' Starts from fresh landscape page settings every time, so earlier margin choices are not
        ' kept.
        pageSetupDialog1.PageSettings = New System.Drawing.Printing.PageSettings
        pageSetupDialog1.PageSettings.Landscape = True
        pageSetupDialog1.AllowOrientation = False
        pageSetupDialog1.ShowDialog()
        ' Switches to the parameters tab so that it is the page captured.
        TabControl1.SelectedTab = TabIgnParameters
        Me.Refresh()
        ' The second Refresh gives the newly selected tab a full repaint before the screen is
        ' copied.
        Me.Refresh()
        printExecute()
    End Sub
    '-------------------------------------------------------------------------

    Private Sub ButtonIgnitionTest_Click(sender As System.Object, e As System.EventArgs) Handles ButtonIgnitionTest.Click
        AVR_SendCommand(0)
    End Sub

    ''' <summary>
    ''' The three panels preview the output's state across its rpm ranges. Inverting swaps ON and
    ''' OFF, together with the colours, in all three.
    ''' </summary>
    Private Sub GpoInvert_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles GpoInvert.CheckedChanged
        If GpoInvert.Checked = False Then
            PanelGpoLeft.BackColor = System.Drawing.Color.SkyBlue
            PanelGpoCenter.BackColor = System.Drawing.Color.Salmon
            PanelGpoRigh.BackColor = System.Drawing.Color.SkyBlue
            LabelGpoLeft.Text = "OFF"
            LabelGpoCenter.Text = "ON"
            LabelGpoRight.Text = "OFF"
        Else
            PanelGpoLeft.BackColor = System.Drawing.Color.Salmon
            PanelGpoCenter.BackColor = System.Drawing.Color.SkyBlue
            PanelGpoRigh.BackColor = System.Drawing.Color.Salmon
            LabelGpoLeft.Text = "ON"
            LabelGpoCenter.Text = "OFF"
            LabelGpoRight.Text = "ON"
        End If
    End Sub

    Private Sub WastedSpark_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles WastedSpark.CheckedChanged
        ' In wasted-spark mode, only one advance value is edited, so Advance1 is hidden and
        ' Advance2 is labelled as the single advance.
        If WastedSpark.Checked Then
            Advance1.Visible = False
            LabelAdvance1.Visible = False
            LabelAdvance2.Text = "Advance [°]"
        Else
            Advance1.Visible = True
            LabelAdvance1.Visible = True
            LabelAdvance2.Text = "Advance 2 [°]"
        End If
    End Sub
End Class
