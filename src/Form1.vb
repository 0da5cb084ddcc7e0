Public Class Form1

    ' points in each ignition map row (each map region in device_mod holds 20)
    Public Const NrOfControls As Integer = 20

    ' ignition map rows: angles in tenths of a degree, rpm points unscaled
    Public Ign1Angle As New ClassDrawIgnMap(Me, 240, 1, 6553.5D)
    Public Ign1Rpm As New ClassDrawIgnMap(Me, 266, 0, 65535)
    Public Ign2Angle As New ClassDrawIgnMap(Me, 300, 1, 6553.5D)
    Public Ign2Rpm As New ClassDrawIgnMap(Me, 326, 0, 65535)

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EnableAllFunctions(False)
    End Sub

    ' turns the calibration controls and the board's buttons on or off
    Public Sub EnableAllFunctions(ByVal enable As Boolean)
        For Each ctl As Control In Controls
            If Not TypeOf ctl Is Label Then ctl.Enabled = enable
        Next
    End Sub

End Class
