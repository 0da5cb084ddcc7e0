Public Class FormIgnCoilTest

    Private Sub FormIgnCoilTest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Starts the coil test; Timer1, enabled in the designer, first ticks 500 ms later.
        AVR_SendCommand(6)

    End Sub

    ' Reads both coils every tick while the form is open and the board connected, so the readings
    ' follow the running test.
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim rtn As String

        If avrConnectStatus = 0 Then Exit Sub

        AVR_SetAddress(0)
        rtn = Avr_ReadData()

        ' IGN Coil1

        AVR_SetAddress(34)
        rtn = Avr_ReadData()             ' Dwell time
        ' The board returns hex text in tenths, e.g. "1E" is 30, shown as 3.0 ms. Non-hex text
        ' throws.
        Dim dwell As Decimal = Convert.ToInt16(rtn, 16) / 10
        LabelDwell1.Text = dwell.ToString("F1") & " ms"

        AVR_SetAddress(35)
        rtn = Avr_ReadData()             ' Current
        Dim current As Decimal = Convert.ToInt16(rtn, 16) / 10
        LabelCurrent1.Text = current.ToString("F1") & " A"

        AVR_SetAddress(36)
        rtn = Avr_ReadData()             ' Error
        ' A flag of 1 replaces both readings with "--"; a flag of 0 clears the error shown before.
        If (rtn = 1) Then
            LabelError1.Text = "Error !"
            LabelDwell1.Text = "--"
            LabelCurrent1.Text = "--"
        Else
            LabelError1.Text = ""
        End If

        ' IGN Coil2

        AVR_SetAddress(37)
        rtn = Avr_ReadData()             ' Dwell time
        dwell = Convert.ToInt16(rtn, 16) / 10
        LabelDwell2.Text = dwell.ToString("F1") & " ms"

        AVR_SetAddress(38)
        rtn = Avr_ReadData()             ' Current
        current = Convert.ToInt16(rtn, 16) / 10
        LabelCurrent2.Text = current.ToString("F1") & " A"

        AVR_SetAddress(39)
        rtn = Avr_ReadData()             ' Error
        If (rtn = 1) Then
            LabelError2.Text = "Error !"
            LabelDwell2.Text = "--"
            LabelCurrent2.Text = "--"
        Else
            LabelError2.Text = ""
        End If

    End Sub

End Class
