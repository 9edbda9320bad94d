Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

' Drives the program's forms in the test's own process as a user would: pumps their messages, and
' answers every message box that opens, on whichever thread, with one reply while it is in use.
Public Class MessageBoxes
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly reply As DialogResult
    Private ReadOnly answered As New HashSet(Of Form)
    Private stopping As Boolean

    Public Sub New(ByVal reply As DialogResult)
        Me.reply = reply
        Dim watcher As New Thread(AddressOf Watch)
        watcher.IsBackground = True
        watcher.Start()
    End Sub

    'each box is seen as "title: text"
    Private Sub Watch()
        While Not stopping
            Try
                For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If box.GetType().Name = "MessageBoxForm" AndAlso box.IsHandleCreated AndAlso Not answered.Contains(box) Then
                        Dim text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                        SyncLock Seen
                            Seen.Add(box.Text & ": " & text)
                        End SyncLock
                        answered.Add(box)
                        box.BeginInvoke(Sub() box.DialogResult = reply)
                    End If
                Next
            Catch ex As InvalidOperationException
            End Try
            Thread.Sleep(50)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        stopping = True
    End Sub
End Class

' Runs the web stand-in (stubs/WebStandIn) on a free port, points this process's web requests at it,
' and keeps the lines it logs, one a request.
Public Class WebStandIn
    Implements IDisposable

    Public ReadOnly Log As New List(Of String)
    Private ReadOnly server As Process
    Private ReadOnly proxy As IWebProxy = WebRequest.DefaultWebProxy

    Public Sub New()
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Dim start As New ProcessStartInfo("mono", Path.Combine(Stubs, "WebStandIn", "bin", "WebStandIn.exe") & " " & port)
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        server = Process.Start(start)
        AddHandler server.OutputDataReceived, Sub(sender, e)
                                                   SyncLock Log
                                                       If e.Data IsNot Nothing Then Log.Add(e.Data)
                                                   End SyncLock
                                               End Sub
        server.BeginOutputReadLine()
        WaitFor(Function()
                    Try
                        Using client As New TcpClient("127.0.0.1", port)
                        End Using
                        Return True
                    Catch ex As SocketException
                        Return False
                    End Try
                End Function)
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
    End Sub

    Public Function Saw(ByVal line As String) As Boolean
        SyncLock Log
            Return Log.Contains(line)
        End SyncLock
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        WebRequest.DefaultWebProxy = proxy
        server.Kill()
    End Sub
End Class

Public Module Ui
    'pumps the test thread's messages until done() holds; fails after the given seconds
    Public Sub WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim limit = Date.Now.AddSeconds(seconds)
        While Not done()
            If Date.Now > limit Then Throw New TimeoutException("waited " & seconds & " s")
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    Public Function StartProgram() As SEOindexbooster
        Dim main As New SEOindexbooster()
        main.Show()
        WaitFor(Function() main.Visible)
        'a control touched off its own thread throws, as under a debugger
        Control.CheckForIllegalCrossThreadCalls = True
        Return main
    End Function

    Public Function OpenForm(Of T As Form)() As T
        Dim found As T = Nothing
        WaitFor(Function()
                    found = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible)
                    Return found IsNot Nothing
                End Function)
        Return found
    End Function

    Public ReadOnly Property ProgramFolder As String
        Get
            Return Path.GetDirectoryName(GetType(SEOindexbooster).Assembly.Location)
        End Get
    End Property

    Public ReadOnly Property Stubs As String
        Get
            Return Path.GetFullPath(Path.Combine(ProgramFolder, "..", "..", "..", "..", "stubs"))
        End Get
    End Property

    'the urls of the stand-in's web database
    Public ReadOnly Property WebDatabase As String()
        Get
            Return File.ReadAllLines(Path.Combine(Stubs, "www", "www.rankhelper.example", "urldb", "urldb.txt"))
        End Get
    End Property
End Module
