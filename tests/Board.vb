' the tests share the program's serial port and default forms, so they run one at a time
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Shared helper of the tests that talk to the board: starts its stand-in (stubs/) on a
' pseudo-terminal, as start.sh does, on its own copy of stubs/device.txt. Dispose closes the
' program's forms and port and stops the stand-in.
Public Class Board
    Implements IDisposable

    Public ReadOnly PortPath As String
    Public ReadOnly StateFile As String
    Public ReadOnly Folder As String
    Private ReadOnly socat As Process

    ' edit and replacement: text of device.txt to change in this copy
    Public Sub New(Optional ByVal edit As String = "", Optional ByVal replacement As String = "")
        Dim root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../.."))
        Folder = Path.Combine(Path.GetTempPath(), "piis-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        StateFile = Path.Combine(Folder, "device.txt")
        PortPath = Path.Combine(Folder, "tty")
        Dim state As String = File.ReadAllText(Path.Combine(root, "stubs/device.txt"))
        If edit <> "" Then state = state.Replace(edit, replacement)
        File.WriteAllText(StateFile, state)
        ' the program keeps heu02uspw.dat in the Templates folder
        Environment.SetEnvironmentVariable("XDG_TEMPLATES_DIR", Folder)
        socat = Process.Start("socat", "PTY,link=" & PortPath & ",raw,echo=0 EXEC:""mono " &
                              Path.Combine(root, "stubs/bin/Debug/net48/AvrDevice.exe") & " " & StateFile & """")
        For i As Integer = 1 To 50
            If File.Exists(PortPath) Then Exit For
            Threading.Thread.Sleep(100)
        Next
    End Sub

    ' connects Form1 to the stand-in and logs in with the pair, as a user does
    Public Sub Login(ByVal username As String, ByVal password As String)
        MyProject.Forms.Form1.Show()
        MyProject.Forms.Form1.ComboBoxPort.Text = PortPath
        MyProject.Forms.Form1.ButtonConnect.PerformClick()
        MyProject.Forms.FormUsernamePassword.TextBoxUsername.Text = username
        MyProject.Forms.FormUsernamePassword.TextBoxPassword.Text = password
        MyProject.Forms.FormUsernamePassword.ButtonOk.PerformClick()
    End Sub

    ' lets the program's forms handle their events (their timers among them) until done is true,
    ' for the seconds at most
    Public Sub WaitUntil(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 5)
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do While Not done() And Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        MyProject.Forms.FormUsernamePassword = Nothing
        MyProject.Forms.FormIgnCoilTest = Nothing
        MyProject.Forms.FormPvOpen = Nothing
        MyProject.Forms.FormPvClose = Nothing
        MyProject.Forms.Form1 = Nothing
        avrPort.Close()
        avrConnectStatus = 0
        socat.Kill()
        socat.WaitForExit()
        Directory.Delete(Folder, True)
    End Sub

End Class
