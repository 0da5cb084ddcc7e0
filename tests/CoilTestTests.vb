Public Class CoilTestTests

    <Fact>
    Public Sub ShowsCoilReadingsAndErrors()
        Using board As New Board("coil2=28 42 0", "coil2=28 42 1")
            board.Login("dalve", "piis23")
            MyProject.Forms.Form1.ButtonCoilTest.PerformClick()
            Dim coilTest As FormIgnCoilTest = MyProject.Forms.FormIgnCoilTest
            board.WaitUntil(Function() coilTest.LabelDwell1.Text <> "--")
            Assert.Equal("3.0 ms", coilTest.LabelDwell1.Text)
            Assert.Equal("4.5 A", coilTest.LabelCurrent1.Text)
            Assert.Equal("", coilTest.LabelError1.Text)
            Assert.Equal("Error !", coilTest.LabelError2.Text)
            ' With its flag set, coil 2's dwell and current are expected as dashes rather than its
            ' readings.
            Assert.Equal("--", coilTest.LabelDwell2.Text)
            Assert.Equal("--", coilTest.LabelCurrent2.Text)

            ' the next readings are shown too, and a cleared flag clears the error shown before
            coilTest.LabelDwell1.Text = ""
            coilTest.LabelError1.Text = "Error !"
            ' Emptying the dwell label and waiting for it to fill again is how the test sees a
            ' fresh reading arrive.
            board.WaitUntil(Function() coilTest.LabelDwell1.Text <> "")
            Assert.Equal("3.0 ms", coilTest.LabelDwell1.Text)
            Assert.Equal("", coilTest.LabelError1.Text)

            ' disconnecting stops the readings, without an error
            MyProject.Forms.Form1.ButtonConnect.PerformClick()
            coilTest.LabelDwell1.Text = ""
            ' WaitUntil gives up after one second without failing, so the still-empty label shows
            ' no reading came in that time.
            board.WaitUntil(Function() coilTest.LabelDwell1.Text <> "", 1)
            Assert.Equal("", coilTest.LabelDwell1.Text)
        End Using
    End Sub

End Class
