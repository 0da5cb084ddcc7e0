' draws a row of Form1.NrOfControls ignition map points on a form
Public Class ClassDrawIgnMap

    Private points(Form1.NrOfControls) As NumericUpDown

    Public Sub New(ByVal frm As Form, ByVal top As Integer, ByVal decimals As Integer, ByVal maximum As Decimal)
        For i As Integer = 1 To Form1.NrOfControls
            points(i) = New ClassNumericUpDown()
            points(i).Location = New Point(80 + (i - 1) * 52, top)
            points(i).Size = New Size(50, 20)
            points(i).DecimalPlaces = decimals
            points(i).Maximum = maximum
            frm.Controls.Add(points(i))
        Next
    End Sub

    ' the i-th angle point, counted from 1
    Public Function Angle(ByVal i As Integer) As NumericUpDown
        Return points(i)
    End Function

    ' the i-th rpm point, counted from 1
    Public Function Rpm(ByVal i As Integer) As NumericUpDown
        Return points(i)
    End Function

End Class
