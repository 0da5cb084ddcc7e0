Module serial_mod

    ' serial link to the board: each request is one line ending in CR, answered by one line
    ' ending in CR (../shared/avr-protocol.md)

    Public comErr As Byte
    Public avrConnectStatus As Byte
    Public AvrUsername As String
    Public AvrPassword As String

    ' 9600 baud, 8 data bits, no parity, one stop bit: SerialPort's defaults
    Public avrPort As New SerialPort()

    ' a reply of one byte in hex
    Private Const HEX_BYTE As String = "[0-9A-F][0-9A-F]"

    ' opens the board's port, closing it first if it is open; comErr = 1 when it can't be opened
    Public Sub AVR_OpenPort(ByVal portName As String)
        Try
            avrPort.Close()
            avrPort.PortName = portName
            avrPort.ReadTimeout = 1000
            avrPort.NewLine = vbCr
            avrPort.Open()
            comErr = 0
        Catch ex As Exception
            comErr = 1
        End Try
    End Sub

    ' sends a request and returns the board's reply; comErr = 1 when no reply of the
    ' expected form (a Like pattern) comes within the read timeout
    Public Function AVR_Request(ByVal request As String, ByVal replyForm As String) As String
        Dim reply As String = ""
        comErr = 1
        Try
            avrPort.DiscardInBuffer()
            avrPort.Write(request & vbCr)
            reply = avrPort.ReadLine()
            If reply Like replyForm Then comErr = 0
        Catch ex As Exception
            ' timeout, or the port is not open
        End Try
        Return reply
    End Function

    ' sets the board's address pointer
    Public Sub AVR_SetAddress(ByVal address As Integer)
        AVR_Request("A" & Convert16DecToStr(address), "K")
    End Sub

    ' reads the EEPROM byte at the address pointer; the pointer moves on by one
    Public Function AVR_ReadEeprom() As Byte
        Dim reply As String = AVR_Request("R", HEX_BYTE)
        If comErr = 1 Then Return 0
        Return ConvertStrToDec(reply)
    End Function

    ' writes the EEPROM byte at the address pointer; the pointer moves on by one
    Public Sub AVR_WriteEeprom(ByVal value As Byte)
        AVR_Request("W" & ConvertDecToStr(value), "K")
    End Sub

    ' reads the live-data byte at the address pointer, as the board's hex text
    Public Function Avr_ReadData() As String
        Return AVR_Request("D", HEX_BYTE)
    End Function

    ' runs a command on the board, with a 16-bit value where the command takes one
    Public Sub AVR_SendCommand(ByVal command As Integer, Optional ByVal value As Integer? = Nothing)
        Dim request As String = "C" & ConvertDecToStr(command)
        If value.HasValue Then request = request & Convert16DecToStr(value)
        AVR_Request(request, "K")
    End Sub

    ' reads the device code, and shows the board's name and its calibration description
    Public Sub AVR_ReadDeviceIdent()
        Dim reply As String = AVR_Request("I", HEX_BYTE & HEX_BYTE)
        If comErr = 1 Then Exit Sub
        Form1.LabelDevice.Text = GetDeviceName(Convert16StrToDec(reply))
        Form1.LabelDescription.Text = ReadDescriptionFromAvr()
    End Sub

End Module
