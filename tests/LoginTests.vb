Public Class LoginTests

    <Fact>
    Public Sub Probe()
        Using board As New Board()
            MyProject.Forms.Form1.Show()
            AVR_OpenPort(board.PortPath)
            Assert.Equal(0, comErr)
            AVR_ReadDeviceIdent()
            Assert.Equal("PIIS-23", MyProject.Forms.Form1.LabelDevice.Text)
            Assert.Equal("PIIS-23 STREET  ", MyProject.Forms.Form1.LabelDescription.Text)
        End Using
    End Sub

End Class
