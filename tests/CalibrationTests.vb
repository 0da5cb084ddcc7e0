Public Class CalibrationTests

    <Fact>
    Public Sub ReadFillsTheFields()
        Using board As New Board()
            board.Login("dalve", "piis23")
            Dim main As Form1 = MyProject.Forms.Form1
            main.ButtonRead.PerformClick()
            ' The expected description keeps two trailing spaces, so the label text is compared
            ' untrimmed.
            Assert.Equal("PIIS-23 STREET  ", main.LabelDescription.Text)
            Assert.Equal(12D, main.StaticAngle.Value)
            Assert.Equal(8D, main.Ign1Angle.Angle(3).Value)
            Assert.Equal(1000D, main.Ign1Rpm.Rpm(2).Value)
            Assert.Equal(-3D, main.Advance1.Value)
            Assert.True(main.MapSwitch.Checked)
            Assert.False(main.InvertPickupPolarity.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub WriteSavesChangedFieldsAndReadGivesThemBack()
        Using board As New Board()
            board.Login("dalve", "piis23")
            Dim main As Form1 = MyProject.Forms.Form1
            main.ButtonRead.PerformClick()
            Dim eeprom As String = EepromOf(board)
            main.StaticAngle.Value = 13.5D
            main.Advance1.Value = -4.5D
            main.Ign2Rpm.Rpm(20).Value = 65535
            main.MapSwitch.Checked = False
            main.ButtonWrite.PerformClick()

            ' At two hex characters a byte, characters 32..35 are bytes 16 and 17: 0087 is 135,
            ' 13.5 times ten; FFFF is 65535; D3 is -45, -4.5 times ten, as a two's-complement
            ' byte; 00 is the cleared switch.
            eeprom = eeprom.Substring(0, 32) & "0087" & eeprom.Substring(36, 332) & "FFFFD3" &
                     eeprom.Substring(374, 4) & "00" & eeprom.Substring(380)
            Assert.Equal(eeprom, EepromOf(board))

            ' Zeroing the fields first means the read, not leftover values, must supply the
            ' asserted ones.
            main.StaticAngle.Value = 0
            main.Advance1.Value = 0
            main.ButtonRead.PerformClick()
            Assert.Equal(13.5D, main.StaticAngle.Value)
            Assert.Equal(-4.5D, main.Advance1.Value)
            Assert.Equal(65535D, main.Ign2Rpm.Rpm(20).Value)
            Assert.False(main.MapSwitch.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub FallingRpmPointsAreRefused()
        Dim main As Form1 = MyProject.Forms.Form1
        main.NrIgnPointsMap1.Value = 3
        main.NrIgnPointsMap2.Value = 3
        For i As Integer = 1 To 4
            main.Ign1Rpm.Rpm(i).Value = i * 1000
            main.Ign2Rpm.Rpm(i).Value = i * 1000
        Next
        ' Point 3 of map 2 now equals point 2, and the test expects an equal neighbour to count as
        ' not rising.
        main.Ign2Rpm.Rpm(3).Value = 2000
        ' only the first NrIgnPointsMap1 points count
        main.Ign1Rpm.Rpm(4).Value = 100
        Assert.Equal(0, ControlRpmPointsMap1())
        Assert.Equal(1, ControlRpmPointsMap2())
        ' No Board disposes of the default form here, so it is cleared by hand for the next test.
        MyProject.Forms.Form1 = Nothing
    End Sub

    Private Function EepromOf(ByVal board As Board) As String
        For Each line As String In File.ReadAllLines(board.StateFile)
            If line.StartsWith("eeprom=") Then Return line.Substring(7)
        Next
        Return ""
    End Function

End Class
