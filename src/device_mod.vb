''' <summary>
''' Moves the device's EEPROM calibration between the device, a character string and the controls on
''' Form1. Each EEPROM byte takes two characters in the string at offset address*2, and each 16-bit
''' value takes four. ShowCalibration decodes such a string into the controls. CollectCalibration
''' encodes the controls back by appending fields in address order, so both must keep the same
''' layout. ReadDescriptionFromAvr reads the 16-byte description straight from the device, and the
''' two ControlRpmPoints functions check that a map's rpm points rise.
''' </summary>
Module device_mod

    ' device constants
    Public Const DEVICE_NAME As String = "PIIS-23"
    ''' <summary>
    ''' GetDeviceName maps only this code to DEVICE_NAME.
    ''' </summary>
    Public Const DEVICE_CODE As Short = 920


    ' device variables
    Public avrEepDataString As String
    Public dataArray(2048) As Byte
    Public dataArraySize As UInteger


    ' avr eeprom memory absolute addresses
    Public Const DESCRIPTION_ADDR As Short = 0
    ''' <summary>
    ''' Field widths follow from the gaps between addresses. The description fills bytes 0 to 15,
    ''' the static angle and each rev limit take 2 bytes, and DELAY_COMP and SELECTED_IGN_MAP take 1
    ''' byte each.
    ''' </summary>
    Public Const STATIC_ANGLE_ADDR As Short = 16
    Public Const REV_LIMIT_1_ADDR As Short = 18
    Public Const REV_LIMIT_2_ADDR As Short = 20
    Public Const DELAY_COMP_ADDR As Short = 22
    Public Const SELECTED_IGN_MAP_ADDR As Short = 23
    Public Const NR_IGN_POINTS_ADDR As Short = 24
    ''' <summary>
    ''' Each map block spans 40 bytes (26 to 66, 66 to 106, 106 to 146, 146 to 186), which is room
    ''' for 20 two-byte points.
    ''' </summary>
    Public Const IGN_MAP1_ANGLE_ADDR As Short = 26
    Public Const IGN_MAP2_ANGLE_ADDR As Short = 66
    Public Const IGN_MAP1_RPM_ADDR As Short = 106
    Public Const IGN_MAP2_RPM_ADDR As Short = 146
    Public Const ADVANCE1_ADDR As Short = 186
    Public Const ADVANCE2_ADDR As Short = 187
    Public Const SHIFT_KILL_DLY_ADDR As Short = 188
    Public Const IGN_MAP_SW_ADDR As Short = 189
    Public Const MIN_STARTING_RPM_ADDR As Short = 190
    Public Const NR_REVS_WITHOUT_IGN_ADDR As Short = 192
    Public Const TRIG_MODE_ADDR As Short = 193
    Public Const INVERT_PICKUP_POLARITY_ADDR As Short = 194
    Public Const STOP_SW_MODE_ADDR As Short = 195
    Public Const SHIFT_LIGHT_REV_ADDR As Short = 196
    ''' <summary>
    ''' This is one past the last used byte, since the shift light rev fills bytes 196 and 197. A
    ''' full calibration is therefore 198 bytes, or 396 characters.
    ''' </summary>
    Public Const LAST_AVR_ADDR As Short = 198


    ' function reads calibration description from avr device
    Public Function ReadDescriptionFromAvr() As String
        Dim tmp As Byte
        Dim result As String
        result = ""

        ' The address is set once, then the 16 bytes come from consecutive AVR_ReadEeprom calls.
        ' If setting the address fails, the result is empty. A failure inside the loop returns
        ' only the characters read so far, so the result can be shorter than 16.
        AVR_SetAddress(DESCRIPTION_ADDR)
        If comErr = 1 Then Return result

        For i As Byte = 0 To 15
            tmp = AVR_ReadEeprom()
            If comErr = 1 Then Exit For

            result = result & Chr(tmp)
        Next

        Return result
    End Function
    ''' <summary>
    ''' dataString must hold at least 396 characters, or Substring throws. Later fields use literal
    ''' offsets equal to address*2; for example, ADVANCE1_ADDR 186 is read at 372. Angles are stored
    ''' in tenths, so a raw 125 shows as 12.5. Advances are signed bytes in tenths. Checkboxes take
    ''' the raw byte, so any nonzero byte means checked.
    ''' </summary>
    Public Sub ShowCalibration(ByVal dataString As String)

        Dim tmp08 As Byte
        Dim ctl As NumericUpDown
        Dim ctlArray As ClassDrawIgnMap


        ' description
        Dim txt As String
        txt = ""

        For i As Byte = 0 To 15
            ' Each character is one byte encoded as two characters. For example, i = 2 reads
            ' characters 4 and 5.
            tmp08 = ConvertStrToDec(dataString.Substring((DESCRIPTION_ADDR + i) * 2, 2))
            txt = txt & Chr(tmp08)
        Next
        Form1.LabelDescription.Text = txt

        ' static angle
        Form1.StaticAngle.Text = Convert16StrToDec(dataString.Substring(32, 4)) / 10

        ' revolution limits
        Form1.RevLimit1.Text = Convert16StrToDec(dataString.Substring(36, 4))
        Form1.RevLimit2.Text = Convert16StrToDec(dataString.Substring(40, 4))


        ' delay compensation
        Form1.DelayComp.Text = ConvertStrToDec(dataString.Substring(44, 2))

        ' selected map
        Form1.SelectedIgnitionMap.Text = ConvertStrToDec(dataString.Substring(46, 2))

        ' nr ignition points in the map1
        Form1.NrIgnPointsMap1.Text = ConvertStrToDec(dataString.Substring(48, 2))

        ' nr ignition points in the map2
        Form1.NrIgnPointsMap2.Text = ConvertStrToDec(dataString.Substring(50, 2))


        ' map1 angle data
        ctlArray = Form1.Ign1Angle
        ' Controls are indexed from 1, so loop index i addresses point i + 1.
        For i As Byte = 0 To Form1.NrOfControls - 1 Step 1
            ctl = ctlArray.Angle(i + 1)
            ' Point i sits at byte 26 + 2i, doubled for the string. For example, i = 3 gives (26 +
            ' 6) * 2 = 64, so characters 64 to 67 are read.
            ctl.Value = Convert16StrToDec(dataString.Substring((IGN_MAP1_ANGLE_ADDR + i * 2) * 2, 4)) / 10
        Next

        ' map2 angle data
        ctlArray = Form1.Ign2Angle
        For i As Byte = 0 To Form1.NrOfControls - 1 Step 1
            ctl = ctlArray.Angle(i + 1)
            ctl.Value = Convert16StrToDec(dataString.Substring((IGN_MAP2_ANGLE_ADDR + i * 2) * 2, 4)) / 10
        Next


        ' map1 rpm data
        ctlArray = Form1.Ign1Rpm
        For i As Byte = 0 To Form1.NrOfControls - 1 Step 1
            ctl = ctlArray.Rpm(i + 1)
            ctl.Value = Convert16StrToDec(dataString.Substring((IGN_MAP1_RPM_ADDR + i * 2) * 2, 4))
        Next

        ' map2 rpm data
        ctlArray = Form1.Ign2Rpm
        For i As Byte = 0 To Form1.NrOfControls - 1 Step 1
            ctl = ctlArray.Rpm(i + 1)
            ctl.Value = Convert16StrToDec(dataString.Substring((IGN_MAP2_RPM_ADDR + i * 2) * 2, 4))
        Next


        ' advance1
        Form1.Advance1.Text = ConvertStrToSignedDec(dataString.Substring(372, 2)) / 10

        ' advance2
        Form1.Advance2.Text = ConvertStrToSignedDec(dataString.Substring(374, 2)) / 10

        ' shift kill
        Form1.KillTime.Text = ConvertStrToDec(dataString.Substring(376, 2))

        ' map switch
        Form1.MapSwitch.Checked = ConvertStrToDec(dataString.Substring(378, 2))

        ' min starting rpm
        Form1.MinStartingRpm.Text = Convert16StrToDec(dataString.Substring(380, 4))

        ' nr revs without ignition
        Form1.NrRevsWithoutIgn.Text = ConvertStrToDec(dataString.Substring(384, 2))

        ' trigger mode
        Form1.TrigMode.Text = ConvertStrToDec(dataString.Substring(386, 2))

        ' invert pickup polarity
        Form1.InvertPickupPolarity.Checked = ConvertStrToDec(dataString.Substring(388, 2))

        ' stop switch
        Form1.HighLevelStop.Checked = ConvertStrToDec(dataString.Substring(390, 2))

        ' shift light rev
        Form1.ShiftLight.Text = Convert16StrToDec(dataString.Substring(392, 4))

    End Sub
    ''' <summary>
    ''' Fields are appended without offsets, so the append order alone places each value at its
    ''' address. In the checkbox lines, "Checked And 1" turns True (-1) into 1 and False into 0.
    ''' </summary>
    Public Function CollectCalibration() As String

        Dim ctl As NumericUpDown
        Dim ctlArray As ClassDrawIgnMap
        Dim dataString As String
        dataString = ""

        Try

            ' get the description, and if its SHORTER than 16 char
            ' add spaces (' ') until it becomes 16 char long
            ' then convert it to ascii codes
            Dim Str As String, asciCode As Integer
            Str = Form1.LabelDescription.Text
            ' A shorter description is padded with spaces to 16 characters. A longer one keeps
            ' only its first 16 characters, because the loop below reads indices 0 to 15.
            If Str.Length < 16 Then
                For i As Byte = Str.Length To 15
                    Str = Str & " "
                Next
            End If
            For i As Byte = 0 To 15
                ' Asc gives the character code, which ConvertDecToStr turns into the two-character
                ' form of one byte.
                asciCode = Asc(Str.Substring(i, 1))
                dataString = dataString & ConvertDecToStr(asciCode)
            Next


            ' static angle
            dataString = dataString & Convert16DecToStr(Form1.StaticAngle.Value * 10)

            ' revolution limits
            dataString = dataString & Convert16DecToStr(Form1.RevLimit1.Value)
            dataString = dataString & Convert16DecToStr(Form1.RevLimit2.Value)

            ' delay compensation
            dataString = dataString & ConvertDecToStr(Form1.DelayComp.Value)

            ' selected map
            dataString = dataString & ConvertDecToStr(Form1.SelectedIgnitionMap.Value)

            ' number of ignition map1 points
            dataString = dataString & ConvertDecToStr(Form1.NrIgnPointsMap1.Value)

            ' number of ignition map2 points
            dataString = dataString & ConvertDecToStr(Form1.NrIgnPointsMap2.Value)


            ' map1 angle data
            ctlArray = Form1.Ign1Angle
            ' Because blocks are appended back to back, the map2 block begins at address 66 only
            ' when NrOfControls points fill the whole 40-byte span of map1, that is, 20 points.
            For i As Byte = 0 To Form1.NrOfControls - 1 Step 1
                ctl = ctlArray.Angle(i + 1)
                dataString = dataString & Convert16DecToStr(ctl.Value * 10)
            Next

            ' map2 angle data
            ctlArray = Form1.Ign2Angle
            For i As Byte = 0 To Form1.NrOfControls - 1 Step 1
                ctl = ctlArray.Angle(i + 1)
                dataString = dataString & Convert16DecToStr(ctl.Value * 10)
            Next


            ' map1 rpm data
            ctlArray = Form1.Ign1Rpm
            For i As Byte = 0 To Form1.NrOfControls - 1 Step 1
                ctl = ctlArray.Rpm(i + 1)
                dataString = dataString & Convert16DecToStr(ctl.Value)
            Next

            ' map2 rpm data
            ctlArray = Form1.Ign2Rpm
            For i As Byte = 0 To Form1.NrOfControls - 1 Step 1
                ctl = ctlArray.Rpm(i + 1)
                dataString = dataString & Convert16DecToStr(ctl.Value)
            Next

            ' advance1
            dataString = dataString & ConvertSignedDecToStr(Form1.Advance1.Value * 10)

            ' advance2
            dataString = dataString & ConvertSignedDecToStr(Form1.Advance2.Value * 10)

            ' kill delay
            dataString = dataString & ConvertDecToStr(Form1.KillTime.Value)

            ' map switch
            dataString = dataString & ConvertDecToStr(Form1.MapSwitch.Checked And 1)

            ' min starting rpm
            dataString = dataString & Convert16DecToStr(Form1.MinStartingRpm.Value)

            ' nr revs without ignition
            dataString = dataString & ConvertDecToStr(Form1.NrRevsWithoutIgn.Value)

            ' trigger mode
            dataString = dataString & ConvertDecToStr(Form1.TrigMode.Value)

            ' invert pickup polarity
            dataString = dataString & ConvertDecToStr(Form1.InvertPickupPolarity.Checked And 1)

            ' stop switch
            dataString = dataString & ConvertDecToStr(Form1.HighLevelStop.Checked And 1)

            ' shift light rev
            dataString = dataString & Convert16DecToStr(Form1.ShiftLight.Value)


        Catch ex As Exception
            ' After an exception, the string built so far is still returned, so the caller may
            ' receive a string shorter than 396 characters.
            MsgBox("Data collection error!", MsgBoxStyle.OkOnly, "Error!")
        End Try

        Return dataString
    End Function

    ' depending on device code, function returns the device name
    Public Function GetDeviceName(ByVal Device As UInteger) As String

        ' Only 920 matches; every other code returns "****".
        Select Case Device

            ' Any other code returns "****".
            Case DEVICE_CODE
                Return DEVICE_NAME

        End Select
        Return "****"
    End Function

    ' function controls map1 rpm points regarding their order
    ' (for good ignition rendering)
    Public Function ControlRpmPointsMap1()

        ' Returns 1 as soon as an adjacent pair of the first NrIgnPointsMap1 rpm points fails to
        ' rise strictly, and 0 otherwise.
        Dim ctl As NumericUpDown, ctlArray As ClassDrawIgnMap
        Dim value As Integer, nextValue As Integer
        Dim result As Byte = 0

        ctlArray = Form1.Ign1Rpm
        ' The loop compares points 1 to N-1 with their successors. With N = 1 the loop does not
        ' run and 0 is returned. With N = 0, CByte(-1) raises an OverflowException.
        For i As Byte = 1 To CByte(Form1.NrIgnPointsMap1.Value - 1) Step 1

            ctl = ctlArray.Rpm(i)
            value = ctl.Value
            ctl = ctlArray.Rpm(i + 1)
            nextValue = ctl.Value

            ' Equal rpm values count as out of order. For example, 1000, 2000, 2000 fails at i = 2
            ' because 2000 >= 2000.
            If value >= nextValue Then
                result = 1
                Exit For
            End If

        Next

        Return result
    End Function

    ' function controls map2 rpm points regarding their order
    ' (for good ignition rendering)
    Public Function ControlRpmPointsMap2()

        ' Works the same way as ControlRpmPointsMap1, but checks Ign2Rpm against NrIgnPointsMap2.
        Dim ctl As NumericUpDown, ctlArray As ClassDrawIgnMap
        Dim value As Integer, nextValue As Integer
        Dim result As Byte = 0

        ctlArray = Form1.Ign2Rpm
        ' The same bounds apply: one point returns 0, and zero points make CByte overflow.
        For i As Byte = 1 To CByte(Form1.NrIgnPointsMap2.Value - 1) Step 1

            ctl = ctlArray.Rpm(i)
            value = ctl.Value
            ctl = ctlArray.Rpm(i + 1)
            nextValue = ctl.Value

            ' A repeated or falling rpm value sets the flag and ends the scan early.
            If value >= nextValue Then
                result = 1
                Exit For
            End If

        Next

        Return result
    End Function


End Module
