Imports System.Reflection
Imports System.Threading
Imports Mono.Data.Sqlite

''' <summary>
''' What the tests stand on: a socat pty pair with the device stand-in (stubs/device) on one end and
''' the WMI setting that lists the other end as the FTDI interface; the fixture database beside the
''' running assembly, where My.Application.Info.DirectoryPath points; and the launcher form.
''' </summary>
Friend NotInheritable Class TestRig
    Implements IDisposable

    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", ".."))
    Public ReadOnly DevicePath As String
    Public ReadOnly AppPath As String
    Public Form As vbLauncher
    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "pribetix-test-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Socat As System.Diagnostics.Process
    Private Device As System.Diagnostics.Process
    Private Holder As FileStream
    Private ReadOnly Output As New List(Of String)
    Private ReadOnly OpenedPath As String = Path.Combine(Dir, "opened")
    Private ReadOnly SavedPath As String = Environment.GetEnvironmentVariable("PATH")

    ''' <summary>Fixtures as the device takes them, e.g. "3:4660:0x0123"; none starts no device.</summary>
    Public Sub New(ParamArray fixtures() As String)
        Directory.CreateDirectory(Dir)
        DevicePath = Path.Combine(Dir, "dev")
        AppPath = Path.Combine(Dir, "app")
        Socat = System.Diagnostics.Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & DevicePath & " pty,raw,echo=0,link=" & AppPath) With {.UseShellExecute = False})
        WaitUntil(Function() File.Exists(DevicePath) AndAlso File.Exists(AppPath))
        If fixtures.Length > 0 Then
            Dim info As New ProcessStartInfo("mono", Path.Combine(Root, "stubs", "device", "bin", "PribeTixDevice.exe") & " " & DevicePath & " " & String.Join(" ", fixtures))
            info.UseShellExecute = False
            info.RedirectStandardOutput = True
            Device = System.Diagnostics.Process.Start(info)
            AddHandler Device.OutputDataReceived, Sub(s, e)
                                                      If e.Data Is Nothing Then Return
                                                      SyncLock Output
                                                          Output.Add(e.Data)
                                                      End SyncLock
                                                  End Sub
            Device.BeginOutputReadLine()
            If Not Saw("LISTENING") Then Throw New Exception("device stand-in did not start")
        Else
            ' Without a device the test holds the device's end, so that socat keeps the pair open.
            Holder = New FileStream(DevicePath, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        End If
        ' The program's links go to the recording opener tests/xdg-open.
        Environment.SetEnvironmentVariable("PATH", Path.Combine(Root, "tests") & ":" & SavedPath)
        Environment.SetEnvironmentVariable("PRIBETIX_TEST_OPENED", OpenedPath)
        ListPort(AppPath)
    End Sub

    ''' <summary>Sets the WMI setting to list one FTDI interface whose serial port is the given path.</summary>
    Public Shared Sub ListPort(port As String)
        Environment.SetEnvironmentVariable("PRIBETIX_PNP_ENTITIES", "FTDIBUS\VID_0403+PID_6015+TEST\0000|USB Serial Port (" & port & ")")
    End Sub

    ''' <summary>A launcher as the program makes it, shown, started as its service timer starts it,
    ''' with the timers stopped so that each test runs the 50 ms tick itself.</summary>
    Public Function Launch() As vbLauncher
        Form = New vbLauncher()
        Form.timerFADE.Enabled = False
        Form.Show()
        Run(Form, "timerSERVICE_Tick", Nothing, EventArgs.Empty)
        Form.timer50MS.Enabled = False
        Return Form
    End Function

    ''' <summary>One run of the program's 50 ms tick.</summary>
    Public Sub Tick(Optional times As Integer = 1)
        For i As Integer = 1 To times
            Run(Form, "timer50MS_Tick", Nothing, EventArgs.Empty)
            Form.timer50MS.Enabled = False
        Next
    End Sub

    ''' <summary>Opens Fixture Remote on a fixture ID and runs one exchange with it.</summary>
    Public Sub Remote(id As UShort)
        Form.REMOTE_Fixture_ID = id
        Form.radTile_FIX.PerformClick()
        Tick()
    End Sub

    Public Sub Press(key As Keys)
        Run(Form, "vbLauncher_KeyDown", Form, New KeyEventArgs(key))
        Tick()
        Run(Form, "vbLauncher_KeyUp", Form, New KeyEventArgs(key))
        Tick()
    End Sub

    ''' <summary>True once the device printed a line starting with the text (within 3 s).</summary>
    Public Function Saw(text As String) As Boolean
        Return WaitUntil(Function() Lines().Any(Function(l) l.StartsWith(text)))
    End Function

    Public Function Lines() As List(Of String)
        SyncLock Output
            Return New List(Of String)(Output)
        End SyncLock
    End Function

    ''' <summary>What the program handed to the opener, once there are that many (within 3 s).</summary>
    Public Function Opened(count As Integer) As String()
        WaitUntil(Function() File.Exists(OpenedPath) AndAlso File.ReadAllLines(OpenedPath).Length >= count)
        Return If(File.Exists(OpenedPath), File.ReadAllLines(OpenedPath), New String() {})
    End Function

    Private Sub StopDevice()
        If Device IsNot Nothing AndAlso Not Device.HasExited Then Device.Kill() : Device.WaitForExit()
    End Sub

    ''' <summary>Answers the next frame the program writes on the pty with the given bytes, in place
    ''' of the device.</summary>
    Public Sub AnswerOnce(reply As Byte())
        Dim t As New Thread(Sub()
                                Dim buf(1023) As Byte
                                Holder.Read(buf, 0, buf.Length)
                                Holder.Write(reply, 0, reply.Length)
                                Holder.Flush()
                            End Sub)
        t.IsBackground = True
        t.Start()
        Thread.Sleep(50)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("PRIBETIX_PNP_ENTITIES", Nothing)
        Environment.SetEnvironmentVariable("PATH", SavedPath)
        If Form IsNot Nothing Then
            Form.timer50MS.Enabled = False
            If Form.commPORT.IsOpen Then Form.commPORT.Close()
            If Form.ACCESS_Connection IsNot Nothing Then Form.ACCESS_Connection.Close()
            Form.Dispose()
        End If
        StopDevice()
        If Holder IsNot Nothing Then Holder.Dispose()
        If Not Socat.HasExited Then Socat.Kill()
        Socat.WaitForExit()
        Directory.Delete(Dir, True)
    End Sub

    Public Shared Function WaitUntil(condition As Func(Of Boolean), Optional ms As Integer = 3000) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do
            If condition() Then Return True
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While watch.ElapsedMilliseconds < ms
        Return condition()
    End Function

    ''' <summary>Calls a private member of the form, as its events would.</summary>
    Public Shared Function Run(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Function

    Public Shared Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>Makes Fixtures.mdb from src/Fixtures.sql beside the running assembly, with the given
    ''' rows: Fixtures rows have 9 values, Links rows 3.</summary>
    Public Shared Sub MakeDatabase(ParamArray rows()() As Object)
        Dim file As String = Path.Combine(Path.GetDirectoryName(Assembly.GetEntryAssembly().Location), "Fixtures.mdb")
        IO.File.Delete(file)
        Using connection As New SqliteConnection("Data Source=" & file)
            connection.Open()
            Using schema As New SqliteCommand(IO.File.ReadAllText(Path.Combine(Root, "src", "Fixtures.sql")), connection)
                schema.ExecuteNonQuery()
            End Using
            For Each row As Object() In rows
                Dim table As String = If(row.Length = 9, "Fixtures", "Links")
                Using insert As New SqliteCommand("INSERT INTO " & table & " VALUES (" & String.Join(",", row.Select(Function(v) "?")) & ")", connection)
                    For Each value As Object In row
                        insert.Parameters.Add(New SqliteParameter With {.Value = value})
                    Next
                    insert.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>The known fixture of most tests: product 4660 in the database, 4661 not.</summary>
    Public Shared Sub MakeSpotDatabase()
        MakeDatabase(New Object() {4660, "Spot 60", "Acme", 16, True, False, True, "http://acme.example/spot.pdf", ""})
    End Sub

    ''' <summary>The 16-bit sum of count bytes from start, low byte first, as the protocol checks it.</summary>
    Public Shared Function Sum(frame As Byte(), start As Integer, count As Integer) As Byte()
        Dim total As Integer = frame.Skip(start).Take(count).Sum(Function(b) CInt(b))
        Return New Byte() {CByte(total And &HFF), CByte((total >> 8) And &HFF)}
    End Function

End Class
