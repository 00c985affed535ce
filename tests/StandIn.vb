Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts, once for the test run, socat's pseudo-terminal pair and the module stand-in
''' (stubs/Module) on it, with its USB link on a free TCP port named by HLS300_USB.
''' </summary>
Friend Module StandIn
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "hls300-" & Process.GetCurrentProcess().Id)
    ''' <summary>The program's end of the serial line.</summary>
    Public ReadOnly AppPort As String = Path.Combine(Folder, "app")
    ''' <summary>The stand-in's "write register value" lines.</summary>
    Public ReadOnly Writes As New List(Of String)
    Private Stub As Process

    Public Sub Start()
        If Stub IsNot Nothing Then Return
        Directory.CreateDirectory(Folder)
        Dim Listener As New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        Dim Port As Integer = CType(Listener.LocalEndpoint, IPEndPoint).Port
        Listener.Stop()
        Environment.SetEnvironmentVariable("HLS300_USB", CStr(Port))
        Dim Exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "Module", "bin", "Debug", "net48", "HLS300Module.exe")
        ' The shell stops both once this test process has gone.
        Dim Script As String = String.Format("socat pty,raw,echo=0,link={0}/app pty,raw,echo=0,link={0}/module & S=$!; " &
            "while [ ! -e {0}/module ]; do sleep 0.1; done; mono {1} {0}/module 0 20 1 {2} & M=$!; " &
            "while kill -0 {3} 2>/dev/null; do sleep 1; done; kill $S $M; rm -rf {0}", Folder, Exe, Port, Process.GetCurrentProcess().Id)
        Stub = New Process With {.StartInfo = New ProcessStartInfo("sh", "-c '" & Script & "'") With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        AddHandler Stub.OutputDataReceived, Sub(s, e)
                                                 If e.Data IsNot Nothing Then SyncLock Writes : Writes.Add(e.Data) : End SyncLock
                                             End Sub
        Stub.Start()
        Stub.BeginOutputReadLine()
        UI.PumpUntil(Function()
                         Try
                             Using C As New TcpClient("127.0.0.1", Port)
                             End Using
                             Return True
                         Catch ex As SocketException
                             Return False
                         End Try
                     End Function)
    End Sub

    ''' <summary>A socat pair of linked pseudo-terminals, ready once both links exist.</summary>
    Public Function Pair(ByVal One As String, ByVal Other As String) As Process
        Dim P As Process = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & One & " pty,raw,echo=0,link=" & Other) With {.UseShellExecute = False})
        UI.PumpUntil(Function() File.Exists(One) And File.Exists(Other))
        Return P
    End Function

    ''' <summary>Sets a register of the stand-in through the program's own function-6 write.</summary>
    Public Sub SetRegister(ByVal Register As UShort, ByVal Value As UShort)
        Assert.True(ReadWriteData(1, 6, Register, Value))
    End Sub

    ''' <summary>Waits until the stand-in has printed Count write lines, and returns them.</summary>
    Public Function WaitWrites(ByVal Count As Integer) As String()
        UI.PumpUntil(Function()
                         SyncLock Writes
                             Return Writes.Count >= Count
                         End SyncLock
                     End Function)
        UI.Pump(100)
        SyncLock Writes
            Return Writes.ToArray()
        End SyncLock
    End Function
End Module
