Partial Class FormPvOpen

    ' moves the power valve to the open position; Timer1 then reads the board's error flag
    Private Sub ButtonTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTest.Click
        ' Command 7 sends the OpenPosition value; enabling Timer1 moves the error-flag read to its
        ' tick instead of reading right after the send.
        AVR_SendCommand(7, OpenPosition.Value)
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        AVR_SetAddress(40)
        If (Avr_ReadData() = "01") Then
            LabelPvErr.Text = "Error !"
        Else
            LabelPvErr.Text = ""
        End If
        ' The timer stops after its first tick, so the flag is read once per test click.
        Timer1.Enabled = False
    End Sub

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        ' On a modal dialog, setting DialogResult closes the form and returns that value to the
        ' caller.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        DialogResult = DialogResult.Cancel
    End Sub

End Class
