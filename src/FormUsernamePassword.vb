''' <summary>
''' Checks the typed credentials against AvrUsername and AvrPassword. On a match, it reads the
''' device identity, enables Form1's functions, sets avrConnectStatus to 1 and records an entry in a
''' file in the user's Templates folder. Form1 is disabled while this form loads and re-enabled when
''' OK is clicked.
''' </summary>
Public Class FormUsernamePassword
    Public UsernamePasswordOK As Byte

    Private Sub ButtonOk_Click(sender As System.Object, e As System.EventArgs) Handles ButtonOk.Click
        Dim username As String
        Dim password As String
        Dim strData As String
        Dim FileName As String
        Dim TemplatesPath As String

        username = TextBoxUsername.Text
        password = TextBoxPassword.Text

        UsernamePasswordOK = 0
        If (AvrUsername = username) And (AvrPassword = password) Then
            AVR_ReadDeviceIdent()
            Form1.EnableAllFunctions(True)
            avrConnectStatus = 1

            TemplatesPath = System.Environment.GetFolderPath(Environment.SpecialFolder.Templates)

            ' The old contents are read into strData because the writer below opens the same file
            ' with append set to False, which truncates it.
            FileName = TemplatesPath & "\" & "heu02uspw.dat"
            If System.IO.File.Exists(FileName) Then
                Dim fileReader As System.IO.StreamReader
                fileReader = New System.IO.StreamReader(FileName)
                strData = fileReader.ReadToEnd
                fileReader.Close()
                fileReader = Nothing
            Else
                strData = ""
            End If

            '--- Adds the username and a SHA-256 hash of the pair, not the password, to the text file, once ---
            Dim entry As String = AvrUsername + BitConverter.ToString(System.Security.Cryptography.SHA256.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(AvrUsername + AvrPassword))).Replace("-", "")
            Dim objWriter As New System.IO.StreamWriter(FileName, False)
            If (strData.Length = 0) Then
                strData = entry
            ElseIf Not strData.Contains(entry) Then
                strData = strData + entry
            End If
            objWriter.Write(strData)
            objWriter.Close()
            objWriter = Nothing
        End If
        ' This runs whether or not the credentials matched, so a failed attempt still re-enables
        ' Form1 and closes the dialog.
        Form1.Enabled = True
        Me.Close()
    End Sub


    Private Sub FormUsernamePassword_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Form1.Enabled = False
    End Sub

End Class
