' Stand-in for the PIIS-23 board (../shared/avr-protocol.md): answers the program's requests on
' standard input and output, one line ending in CR each. Its state is the text file named as its
' argument (device.txt); a written EEPROM byte is saved back to it.
Module AvrDevice

    Private stateFile As String
    Private lines As String()
    Private state As New Dictionary(Of String, String)
    Private eeprom As Byte()
    Private live(255) As Byte
    Private pointer As Integer

    Sub Main(ByVal args As String())
        stateFile = args(0)
        lines = File.ReadAllLines(stateFile)
        For Each line As String In lines
            If Not line.StartsWith("#") And line.Contains("=") Then
                state(line.Substring(0, line.IndexOf("="))) = line.Substring(line.IndexOf("=") + 1)
            End If
        Next
        eeprom = New Byte(state("eeprom").Length \ 2 - 1) {}
        For i As Integer = 0 To eeprom.Length - 1
            eeprom(i) = Convert.ToByte(state("eeprom").Substring(i * 2, 2), 16)
        Next

        Dim request As String = ""
        Do
            Dim c As Integer = Console.In.Read()
            If c < 0 Then Exit Do
            If c = 13 Then
                Console.Write(Answer(request) & vbCr)
                request = ""
            ElseIf c <> 10 Then
                request = request & ChrW(c)
            End If
        Loop
    End Sub

    ' the reply to one request; "?" (a reply of the wrong form) to what the board doesn't know
    Private Function Answer(ByVal request As String) As String
        Dim value As Byte
        Try
            Dim arg As String = request.Substring(1)
            Select Case request.Substring(0, 1)
                Case "A"
                    pointer = Convert.ToUInt16(arg, 16)
                    Return "K"
                Case "R"
                    value = eeprom(pointer)
                    pointer = pointer + 1
                    Return value.ToString("X2")
                Case "W"
                    eeprom(pointer) = Convert.ToByte(arg, 16)
                    pointer = pointer + 1
                    SaveEeprom()
                    Return "K"
                Case "D"
                    value = live(pointer)
                    pointer = pointer + 1
                    Return value.ToString("X2")
                Case "C"
                    RunCommand(Convert.ToByte(arg.Substring(0, 2), 16), arg.Substring(2))
                    Return "K"
                Case "I"
                    Return state("code")
                Case "U"
                    Return state("username")
                Case "P"
                    Return state("password")
            End Select
        Catch ex As Exception
        End Try
        Return "?"
    End Function

    Private Sub RunCommand(ByVal command As Byte, ByVal value As String)
        Select Case command
            Case 6
                ' ignition coil test: coil 1's dwell, current and error flag at 34..36, coil 2's at 37..39
                Dim readings As String() = (state("coil1") & " " & state("coil2")).Split(" "c)
                For i As Integer = 0 To 5
                    live(34 + i) = CByte(readings(i))
                Next
            Case 7, 8
                ' power valve open or close test: live data 40 is its error flag, set when the
                ' position is beyond the valve's travel
                live(40) = If(Convert.ToUInt16(value, 16) > CInt(state("travel")), 1, 0)
            Case Else
                Throw New ArgumentException("unknown command")
        End Select
    End Sub

    Private Sub SaveEeprom()
        Dim hex As String = BitConverter.ToString(eeprom).Replace("-", "")
        For i As Integer = 0 To lines.Length - 1
            If lines(i).StartsWith("eeprom=") Then lines(i) = "eeprom=" & hex
        Next
        File.WriteAllLines(stateFile, lines)
    End Sub

End Module
