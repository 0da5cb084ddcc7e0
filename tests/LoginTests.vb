Public Class LoginTests

    <Fact>
    Public Sub RightPairShowsBoardAndTurnsFunctionsOn()
        Using board As New Board()
            board.Login("dalve", "piis23")
            Dim main As Form1 = MyProject.Forms.Form1
            Assert.Equal("PIIS-23", main.LabelDevice.Text)
            Assert.Equal("PIIS-23 STREET  ", main.LabelDescription.Text)
            Assert.True(main.StaticAngle.Enabled)
            Assert.Equal(1, avrConnectStatus)
            ' the login is kept without the password in clear text
            Dim saved As String = File.ReadAllText(Path.Combine(board.Folder, "heu02uspw.dat"))
            Assert.StartsWith("dalve", saved)
            Assert.DoesNotContain("piis23", saved)

            ' the same button disconnects
            main.ButtonConnect.PerformClick()
            Assert.False(main.StaticAngle.Enabled)
            Assert.Equal(0, avrConnectStatus)
            Assert.False(avrPort.IsOpen)

            ' a second login adds the same pair no more
            board.Login("dalve", "piis23")
            ' The file is compared whole, so a second login with the same pair must leave it
            ' unchanged.
            Assert.Equal(saved, File.ReadAllText(Path.Combine(board.Folder, "heu02uspw.dat")))
        End Using
    End Sub

    <Fact>
    Public Sub WrongPairLeavesFunctionsOff()
        Using board As New Board()
            board.Login("dalve", "wrong")
            Assert.False(MyProject.Forms.Form1.StaticAngle.Enabled)
            ' Only the calibration controls stay off; the window itself stays enabled.
            Assert.True(MyProject.Forms.Form1.Enabled)
            Assert.Equal(0, avrConnectStatus)
        End Using
    End Sub

    <Fact>
    Public Sub OtherDeviceCodeShowsStars()
        ' Only the device code differs from the default state, so the stars come from the code
        ' alone.
        Using board As New Board("code=0398", "code=0399")
            board.Login("dalve", "piis23")
            Assert.Equal("****", MyProject.Forms.Form1.LabelDevice.Text)
        End Using
    End Sub

End Class
