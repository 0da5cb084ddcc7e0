' a NumericUpDown whose Value follows every text set on it, typed or assigned (as ShowCalibration
' does): Mono's leaves ChangingText on when formatting its Value gives the text it already shows,
' and then drops the next text
Public Class ClassNumericUpDown
    Inherits NumericUpDown

    Protected Overrides Sub UpdateEditText()
        MyBase.UpdateEditText()
        ChangingText = False
    End Sub

End Class
