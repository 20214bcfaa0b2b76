''' <summary>
''' Runs stubs/lc3000_module.py, the LC-3000 module stand-in, at its own port path, and gathers
''' the bytes it reports from its "recv:" lines.
''' </summary>
Public NotInheritable Class ModuleStub
    Implements IDisposable

    ''' <summary>
    ''' The script is started with this path as its argument, and the tests point the form's port
    ''' box at it.
    ''' </summary>
    Public Const PortPath As String = "/dev/ttyUSB9"
    Private ReadOnly process As Process
    Private ReadOnly gathered As New List(Of Byte)

    Public Sub New()
        Dim root = New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Climbs from the test binaries' directory until one holds stubs/lc3000_module.py; if no
        ' directory holds it, root becomes Nothing past the top and the loop throws.
        Do Until IO.File.Exists(IO.Path.Combine(root.FullName, "stubs", "lc3000_module.py"))
            root = root.Parent
        Loop
        ' The -u flag keeps Python's output unbuffered, so each line reaches the reader thread as
        ' soon as it is printed.
        Dim info As New ProcessStartInfo("python3", "-u stubs/lc3000_module.py " & PortPath) With {
            .WorkingDirectory = root.FullName, .UseShellExecute = False,
            .RedirectStandardInput = True, .RedirectStandardOutput = True}
        Dim started As New Threading.ManualResetEvent(False)
        process = Process.Start(info)
        Dim reader As New Threading.Thread(
            Sub()
                Dim line = process.StandardOutput.ReadLine()
                Do While line IsNot Nothing
                    If line.StartsWith("recv: ") Then
                        ' Keeps only the hex before the first double space, so "recv: 3D 30  x"
                        ' yields the bytes 0x3D and 0x30.
                        Dim hex = line.Substring(6).Split(New String() {"  "}, StringSplitOptions.None)(0)
                        SyncLock gathered
                            For Each pair In hex.Split(" "c)
                                gathered.Add(Convert.ToByte(pair, 16))
                            Next
                        End SyncLock
                    Else
                        ' Any other line counts as the start signal; later ones set the already
                        ' set event again.
                        started.Set()
                    End If
                    line = process.StandardOutput.ReadLine()
                Loop
            End Sub)
        reader.IsBackground = True
        reader.Start()
        Assert.True(started.WaitOne(10000), "the module stand-in did not start")
    End Sub

    Public Sub Clear()
        SyncLock gathered
            gathered.Clear()
        End SyncLock
    End Sub

    Public Function Received() As Byte()
        SyncLock gathered
            Return gathered.ToArray()
        End SyncLock
    End Function

    Public Function ReceivedText() As String
        Return Text.Encoding.ASCII.GetString(Received())
    End Function

    ''' <summary>Waits up to five seconds for the received text to contain expected.</summary>
    Public Function WaitFor(ByVal expected As String) As Boolean
        ' Bytes gathered earlier count too, so callers Clear before the action they wait on.
        Return Poll.Until(Function() ReceivedText().Contains(expected))
    End Function

    ''' <summary>Plays the module: the stand-in writes this to the program, each LF as CRLF.</summary>
    Public Sub Send(ByVal text As String)
        process.StandardInput.Write(text)
        process.StandardInput.Flush()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Standard input is closed before the wait; a process still running after five seconds is
        ' killed.
        process.StandardInput.Close()
        If Not process.WaitForExit(5000) Then process.Kill()
    End Sub
End Class
