Module device_mod
    Public Const DEVICE_NAME As String = "PDCI-MS20"
    Public Const DEVICE_CODE As UInt16 = 427

    ''' <summary>
    ''' These are byte offsets into the calibration image. Each byte takes two characters of the
    ''' data string, so offset a starts at character a * 2; 16-bit fields span 4 characters and
    ''' byte fields span 2.
    ''' </summary>
    Public Const DESCRIPTION_ADDR As UInt16 = 0
    Public Const STATIC_ANGLE_ADDR As UInt16 = 16
    Public Const REV_LIMIT_1_ADDR As UInt16 = 18
    Public Const REV_LIMIT_2_ADDR As UInt16 = 20
    Public Const DELAY_COMP_ADDR As UInt16 = 22
    Public Const SELECTED_IGN_MAP_ADDR As UInt16 = 23
    ''' <summary>
    ''' Each angle map holds 12 16-bit values (24 bytes): map 1 uses 24..47 and map 2 uses
    ''' 48..71. The RPM maps follow the same pattern at 72..95 and 96..119, which is why
    ''' NR_IGN_POINTS_1_ADDR is 120.
    ''' </summary>
    Public Const ANGLE_ADDR As UInt16 = 24
    Public Const REV_ADDR As UInt16 = 72
    Public Const NR_IGN_POINTS_1_ADDR As UInt16 = 120
    Public Const NR_IGN_POINTS_2_ADDR As UInt16 = 121
    Public Const ADVANCE_1_ADDR As UInt16 = 122
    Public Const ADVANCE_2_ADDR As UInt16 = 123
    Public Const IGN_MAP_SW_ADDR As UInt16 = 124
    Public Const STOP_SW_MODE_ADDR As UInt16 = 125
    Public Const LATCHING_STOP_ENABLE_ADDR As UInt16 = 126
    Public Const MIN_STARTING_RPM_ADDR As UInt16 = 127
    Public Const NR_REVS_WITHOUT_IGN_ADDR As UInt16 = 129
    Public Const PICKUP_TYPE_ADDR As UInt16 = 130
    Public Const TRIGGER_MODE_ADDR As UInt16 = 131
    ''' <summary>
    ''' CollectCalibration always writes 0 at this offset.
    ''' </summary>
    Public Const ADVANCE_3_ADDR As UInt16 = 132
    Public Const GPO_INVERT_ADDR As UInt16 = 133
    ''' <summary>
    ''' Holds two 16-bit thresholds, at 134 and 136, which leaves 138 for WASTED_SPARK_ADDR.
    ''' </summary>
    Public Const GPO_RPM_ADDR As UInt16 = 134
    Public Const WASTED_SPARK_ADDR As UInt16 = 138
    Public Const LAST_AVR_ADDR As UInt16 = 139

    ''' <summary>
    ''' Loads NrOfControls 16-bit values starting at byte addr into the Angle cells. Value b
    ''' sits at byte addr + 2b, which is character (addr + 2b) * 2; for addr = 24 and b = 3 that
    ''' is character 60. Values are stored in tenths, so a stored 150 shows as 15.0 degrees.
    ''' </summary>
    Private Sub ShowAngleArray(ByVal array As ClassDrawMap, ByVal NrOfControls As Integer, ByVal addr As UInt16, ByVal dString As String)
        Dim tmpCtr As NumericUpDown

        With array
            For b As Byte = 0 To NrOfControls - 1
                ' Uses Item(b + 1) because the Collection is 1-based.
                tmpCtr = CType(.Angle.Item(b + 1), NumericUpDown)
                tmpCtr.Value = Convert16StrToDec(dString.Substring((addr + b * 2) * 2, 4)) / 10
            Next
        End With
    End Sub

    ''' <summary>
    ''' Uses the same layout as ShowAngleArray, but RPM values are stored unscaled.
    ''' </summary>
    Private Sub ShowRpmArray(ByVal array As ClassDrawMap, ByVal NrOfControls As Integer, ByVal addr As UInt16, ByVal dString As String)
        Dim tmpCtr As NumericUpDown

        With array
            For b As Byte = 0 To NrOfControls - 1
                tmpCtr = CType(.Rpm.Item(b + 1), NumericUpDown)
                tmpCtr.Value = Convert16StrToDec(dString.Substring((addr + b * 2) * 2, 4))
            Next
        End With
    End Sub

    ''' <summary>
    ''' Fills the form from a calibration string laid out by the address constants. Any
    ''' exception ends the load at that field and shows the message. Causes include Substring on
    ''' a string too short for a field and a NumericUpDown Value outside its Minimum..Maximum.
    ''' Fields already set keep their new values.
    ''' </summary>
    Public Sub ShowCalibration(ByVal dataString As String)
        Try
            ' The static angle is stored in tenths, so 125 becomes 12.5.
            Form1.StaticAngle.Value = Convert16StrToDec(dataString.Substring(STATIC_ANGLE_ADDR * 2, 4)) / 10
            Form1.RevLimit1.Value = Convert16StrToDec(dataString.Substring(REV_LIMIT_1_ADDR * 2, 4))
            Form1.RevLimit2.Value = Convert16StrToDec(dataString.Substring(REV_LIMIT_2_ADDR * 2, 4))
            ' Delay compensation is stored divided by 10, so a stored 25 shows as 250.
            Form1.DelayComp.Value = ConvertStrToDec(dataString.Substring(DELAY_COMP_ADDR * 2, 2)) * 10
            Form1.IgnMap.Value = ConvertStrToDec(dataString.Substring(SELECTED_IGN_MAP_ADDR * 2, 2))
            ShowAngleArray(Form1.Ign1Angle, Form1.NrOfIgnControls, ANGLE_ADDR, dataString)
            ShowAngleArray(Form1.Ign2Angle, Form1.NrOfIgnControls, ANGLE_ADDR + 24, dataString)
            ShowRpmArray(Form1.Ign1Rpm, Form1.NrOfIgnControls, REV_ADDR, dataString)
            ShowRpmArray(Form1.Ign2Rpm, Form1.NrOfIgnControls, REV_ADDR + 24, dataString)
            Form1.NrIgnPointsMap1.Value = ConvertStrToDec(dataString.Substring(NR_IGN_POINTS_1_ADDR * 2, 2))
            Form1.NrIgnPointsMap2.Value = ConvertStrToDec(dataString.Substring(NR_IGN_POINTS_2_ADDR * 2, 2))
            ' Advance is a signed byte in tenths, so it can show a negative angle.
            Form1.Advance1.Value = ConvertStrToSignedDec(dataString.Substring(ADVANCE_1_ADDR * 2, 2)) / 10
            Form1.Advance2.Value = ConvertStrToSignedDec(dataString.Substring(ADVANCE_2_ADDR * 2, 2)) / 10
            Form1.IgnMapSw.Checked = ConvertStrToDec(dataString.Substring(IGN_MAP_SW_ADDR * 2, 2)) <> 0
            Form1.HighLevelStop.Checked = ConvertStrToDec(dataString.Substring(STOP_SW_MODE_ADDR * 2, 2)) <> 0
            Form1.LatchingStop.Checked = ConvertStrToDec(dataString.Substring(LATCHING_STOP_ENABLE_ADDR * 2, 2)) <> 0
            Form1.MinStartingRpm.Value = Convert16StrToDec(dataString.Substring(MIN_STARTING_RPM_ADDR * 2, 4))
            Form1.NrRevsWithoutIgn.Value = ConvertStrToDec(dataString.Substring(NR_REVS_WITHOUT_IGN_ADDR * 2, 2))
            ' The stored byte is used directly as the list index; a value outside the combo's
            ' items makes the assignment throw, which ends the load.
            Form1.PickupType.SelectedIndex = ConvertStrToDec(dataString.Substring(PICKUP_TYPE_ADDR * 2, 2))
            Form1.TriggerMode.SelectedIndex = ConvertStrToDec(dataString.Substring(TRIGGER_MODE_ADDR * 2, 2))
            Form1.GpoInvert.Checked = ConvertStrToDec(dataString.Substring(GPO_INVERT_ADDR * 2, 2)) <> 0
            Form1.GpoRpm1.Value = Convert16StrToDec(dataString.Substring(GPO_RPM_ADDR * 2, 4))
            Form1.GpoRpm2.Value = Convert16StrToDec(dataString.Substring((GPO_RPM_ADDR + 2) * 2, 4))
            Form1.WastedSpark.Checked = ConvertStrToDec(dataString.Substring(WASTED_SPARK_ADDR * 2, 2)) <> 0
        Catch
            MsgBox("Some data points exceeds limits.", , "Error!")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the calibration string by appending fields strictly in address order, because a
    ''' field's position depends only on what was appended before it. The result is 139 bytes
    ''' (278 characters) and ends with the wasted spark byte at 138. Any added or reordered
    ''' field must keep this sequence and the address constants in step.
    ''' </summary>
    Public Function CollectCalibration() As String
        Dim returnStr As String = ""
        Dim AsciiInt As Integer
        Dim tempStr As String = Form1.TextBoxDescription.Text

        ' Pads the description with spaces to 16 characters. A longer description is cut to
        ' its first 16, because only indices 0..15 are read.
        If tempStr.Length < 16 Then
            For ei As Byte = tempStr.Length To 15
                tempStr += " "
            Next
        End If

        For i As Byte = 0 To 15
            AsciiInt = Asc(tempStr.Substring(i, 1))
            returnStr += ConvertDecToStr(AsciiInt)
        Next

        ' The scaling mirrors ShowCalibration: 12.5 degrees is written as 125.
        returnStr += Convert16DecToStr(Form1.StaticAngle.Value * 10)
        returnStr += Convert16DecToStr(Form1.RevLimit1.Value)
        returnStr += Convert16DecToStr(Form1.RevLimit2.Value)
        ' This reverses the ×10 applied on load: 250 is written as 25.
        returnStr += ConvertDecToStr(Form1.DelayComp.Value / 10)
        returnStr += ConvertDecToStr(Form1.IgnMap.Value)

        Dim ctr As ClassDrawMap
        Dim npd As NumericUpDown
        ctr = Form1.Ign1Angle
        ' All 12 points of each map are always written, whatever NrIgnPointsMap1/2 say, so
        ' each map keeps its fixed 24-byte slot.
        For i As Byte = 0 To 11
            npd = CType(ctr.Angle.Item(i + 1), NumericUpDown)
            returnStr += Convert16DecToStr(npd.Value * 10)
        Next
        ctr = Form1.Ign2Angle
        For i As Byte = 0 To 11
            npd = CType(ctr.Angle.Item(i + 1), NumericUpDown)
            returnStr += Convert16DecToStr(npd.Value * 10)
        Next
        ctr = Form1.Ign1Rpm
        For i As Byte = 0 To 11
            npd = CType(ctr.Rpm.Item(i + 1), NumericUpDown)
            returnStr += Convert16DecToStr(npd.Value)
        Next
        ctr = Form1.Ign2Rpm
        For i As Byte = 0 To 11
            npd = CType(ctr.Rpm.Item(i + 1), NumericUpDown)
            returnStr += Convert16DecToStr(npd.Value)
        Next
        returnStr += ConvertDecToStr(Form1.NrIgnPointsMap1.Value)
        returnStr += ConvertDecToStr(Form1.NrIgnPointsMap2.Value)
        returnStr += ConvertDecToStr(Form1.Advance1.Value * 10)
        returnStr += ConvertDecToStr(Form1.Advance2.Value * 10)
        ' In VB True is -1, so Checked And 1 gives 1 when checked and 0 when unchecked.
        returnStr += ConvertDecToStr(Form1.IgnMapSw.Checked And 1)
        returnStr += ConvertDecToStr(Form1.HighLevelStop.Checked And 1)
        returnStr += ConvertDecToStr(Form1.LatchingStop.Checked And 1)
        returnStr += Convert16DecToStr(Form1.MinStartingRpm.Value)
        returnStr += ConvertDecToStr(Form1.NrRevsWithoutIgn.Value)
        returnStr += ConvertDecToStr(Form1.PickupType.SelectedIndex)
        returnStr += ConvertDecToStr(Form1.TriggerMode.SelectedIndex)
        ' Fills the ADVANCE_3_ADDR byte with 0 so that GpoInvert lands at 133.
        returnStr += ConvertDecToStr(0)
        returnStr += ConvertDecToStr(Form1.GpoInvert.Checked And 1)
        returnStr += Convert16DecToStr(Form1.GpoRpm1.Value)
        returnStr += Convert16DecToStr(Form1.GpoRpm2.Value)
        returnStr += ConvertDecToStr(Form1.WastedSpark.Checked And 1)

        Return returnStr
    End Function

    ''' <summary>
    ''' Returns 1 if the first NrIgnPointsMap1 RPM points of map 1 are not strictly increasing,
    ''' and 0 otherwise. It compares each neighbouring pair and stops at the first failure; for
    ''' example, 1000, 2000, 2000 fails at i = 2. With 0 or 1 points the loop does not run and
    ''' the result is 0. Cells beyond the count are never checked.
    ''' </summary>
    Public Function ControlRpmPointsMap1()
        Dim nmd As NumericUpDown
        Dim tmpCtr As ClassDrawMap
        Dim p1 As Integer
        Dim p2 As Integer
        Dim cntrlVar As Byte = 0

        tmpCtr = Form1.Ign1Rpm

        For i As Byte = 1 To Form1.NrIgnPointsMap1.Value - 1
            nmd = CType(tmpCtr.Rpm.Item(i), NumericUpDown)
            p1 = nmd.Value
            nmd = CType(tmpCtr.Rpm.Item(i + 1), NumericUpDown)
            p2 = nmd.Value
            If (p1 >= p2) Then
                cntrlVar = 1
                Exit For
            End If
        Next

        ControlRpmPointsMap1 = cntrlVar
    End Function

    ''' <summary>
    ''' Runs the same strictly-increasing check on map 2, using NrIgnPointsMap2 as the count.
    ''' </summary>
    Public Function ControlRpmPointsMap2()
        Dim nmd As NumericUpDown
        Dim tmpCtr As ClassDrawMap
        Dim p1 As Integer
        Dim p2 As Integer
        Dim cntrlVar As Byte = 0

        tmpCtr = Form1.Ign2Rpm

        For i As Byte = 1 To Form1.NrIgnPointsMap2.Value - 1
            nmd = CType(tmpCtr.Rpm.Item(i), NumericUpDown)
            p1 = nmd.Value
            nmd = CType(tmpCtr.Rpm.Item(i + 1), NumericUpDown)
            p2 = nmd.Value
            If (p1 >= p2) Then
                cntrlVar = 1
                Exit For
            End If
        Next

        ControlRpmPointsMap2 = cntrlVar
    End Function
End Module
