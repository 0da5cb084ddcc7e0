''' <summary>
''' Tries a power valve position on each side of the valve's travel in the open and close dialogs,
''' expecting the error only for the first, and checks the result each closing button leaves.
''' </summary>
Public Class PowerValveTests

    <Fact>
    Public Sub OpenPositionBeyondTravelShowsError()
        Using board As New Board()
            board.Login("dalve", "piis23")
            Dim dialog As FormPvOpen = MyProject.Forms.FormPvOpen
            Dim shown As New List(Of String)
            ' ShowDialog blocks until the dialog closes, so the test drives it from its Shown
            ' handler, which runs inside the modal loop; the closing click is what lets Form1's
            ' button click return.
            AddHandler dialog.Shown, Sub()
                                         For Each position As Integer In {900, 500}
                                             dialog.OpenPosition.Value = position
                                             dialog.ButtonTest.PerformClick()
                                             ' The dialog's timer stopping is taken as the end of
                                             ' one test run, before the error label is read.
                                             board.WaitUntil(Function() Not dialog.Timer1.Enabled)
                                             shown.Add(dialog.LabelPvErr.Text)
                                         Next
                                         dialog.ButtonOk.PerformClick()
                                     End Sub
            MyProject.Forms.Form1.ButtonPvOpen.PerformClick()
            Assert.Equal({"Error !", ""}, shown)
            Assert.Equal(DialogResult.OK, dialog.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub ClosePositionBeyondTravelShowsError()
        Using board As New Board()
            board.Login("dalve", "piis23")
            Dim dialog As FormPvClose = MyProject.Forms.FormPvClose
            Dim shown As New List(Of String)
            AddHandler dialog.Shown, Sub()
                                         For Each position As Integer In {801, 800}
                                             dialog.ClosePosition.Value = position
                                             dialog.ButtonTest.PerformClick()
                                             board.WaitUntil(Function() Not dialog.Timer1.Enabled)
                                             shown.Add(dialog.LabelPvErr.Text)
                                         Next
                                         dialog.ButtonCancel.PerformClick()
                                     End Sub
            MyProject.Forms.Form1.ButtonPvClose.PerformClick()
            Assert.Equal({"Error !", ""}, shown)
            Assert.Equal(DialogResult.Cancel, dialog.DialogResult)
        End Using
    End Sub

End Class
