Public Class Form1

    ' points in each ignition map row (each map region in device_mod holds 20)
    Public Const NrOfControls As Integer = 20

    ' ignition map rows: angles in tenths of a degree, rpm points unscaled
    Public Ign1Angle As New ClassDrawIgnMap(Me, 240, 1, 6553.5D)
    Public Ign1Rpm As New ClassDrawIgnMap(Me, 266, 0, 65535)
    Public Ign2Angle As New ClassDrawIgnMap(Me, 300, 1, 6553.5D)
    Public Ign2Rpm As New ClassDrawIgnMap(Me, 326, 0, 65535)

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBoxPort.Items.AddRange(SerialPort.GetPortNames())
        EnableAllFunctions(False)
    End Sub

    ' connects to the board and asks for its login; when connected, disconnects
    Private Sub ButtonConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonConnect.Click
        If avrConnectStatus = 1 Then
            avrPort.Close()
            EnableAllFunctions(False)
            avrConnectStatus = 0
            Exit Sub
        End If

        AVR_OpenPort(ComboBoxPort.Text)
        If comErr = 0 Then AvrUsername = AVR_Request("U", "*")
        If comErr = 0 Then AvrPassword = AVR_Request("P", "*")
        If comErr = 1 Then
            MsgBox("Communication error!", MsgBoxStyle.OkOnly, "Error!")
            Exit Sub
        End If
        FormUsernamePassword.Show()
    End Sub

    ' reads the calibration from the board into the window
    Private Sub ButtonRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRead.Click
        Dim dataString As String = ""

        AVR_SetAddress(0)
        For i As Integer = 1 To LAST_AVR_ADDR
            If comErr = 1 Then Exit For
            dataString = dataString & ConvertDecToStr(AVR_ReadEeprom())
        Next
        If comErr = 1 Then
            MsgBox("Communication error!", MsgBoxStyle.OkOnly, "Error!")
            Exit Sub
        End If

        avrEepDataString = dataString
        ShowCalibration(avrEepDataString)
    End Sub

    ' writes the window's calibration to the board, byte by byte from address 0
    Private Sub ButtonWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWrite.Click
        If ControlRpmPointsMap1() = 1 Then
            MsgBox("The rpm points of map 1 must rise!", MsgBoxStyle.OkOnly, "Error!")
            Exit Sub
        End If
        If ControlRpmPointsMap2() = 1 Then
            MsgBox("The rpm points of map 2 must rise!", MsgBoxStyle.OkOnly, "Error!")
            Exit Sub
        End If

        ' a shorter string means the collection failed, and has been reported
        avrEepDataString = CollectCalibration()
        If avrEepDataString.Length <> LAST_AVR_ADDR * 2 Then Exit Sub

        AVR_SetAddress(0)
        For i As Integer = 0 To LAST_AVR_ADDR - 1
            If comErr = 1 Then Exit For
            AVR_WriteEeprom(ConvertStrToDec(avrEepDataString.Substring(i * 2, 2)))
        Next
        If comErr = 1 Then MsgBox("Communication error!", MsgBoxStyle.OkOnly, "Error!")
    End Sub

    ' runs the ignition coil test
    Private Sub ButtonCoilTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCoilTest.Click
        FormIgnCoilTest.Show()
    End Sub

    ' tries the power valve's open position
    Private Sub ButtonPvOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPvOpen.Click
        FormPvOpen.ShowDialog()
    End Sub

    ' tries the power valve's close position
    Private Sub ButtonPvClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPvClose.Click
        FormPvClose.ShowDialog()
    End Sub

    ' turns the calibration controls and the board's buttons on or off
    Public Sub EnableAllFunctions(ByVal enable As Boolean)
        For Each ctl As Control In Controls
            If Not (TypeOf ctl Is Label Or ctl Is ComboBoxPort Or ctl Is ButtonConnect) Then ctl.Enabled = enable
        Next
    End Sub

End Class
