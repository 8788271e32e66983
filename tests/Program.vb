Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports App = Yaesu_Combo.My.MyProject

''' <summary>
''' Starts the radio stand-in on COM3 and the SDR stand-in on 4532 in the working folder, then the
''' program as its own start does (My.Application.Run) on one UI thread. My.Forms is per thread, so
''' all work with the forms goes through OnUi and ReadUi on that thread.
''' </summary>
Public Class Program
    Implements IDisposable

    Private Shared marshal As Control
    Public Shared StartTitle As String
    Private ReadOnly standIns As New List(Of Process)

    Public Sub New()
        File.Delete("COM3.log")
        standIns.Add(StartRadio("COM3"))
        standIns.Add(StartSdr(4532, "7074000", "USB"))
        Dim ready As New ManualResetEvent(False)
        Dim ui As New Thread(Sub()
                                 marshal = New Control()
                                 Dim handle As IntPtr = marshal.Handle
                                 ready.Set()
                                 App.Application.Run(New String() {})
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        ready.WaitOne()
        StartTitle = ReadUi(Function() App.Forms.Form1.Text)
    End Sub

    Public Shared Sub OnUi(work As Action)
        marshal.Invoke(work)
    End Sub

    Public Shared Function ReadUi(Of T)(work As Func(Of T)) As T
        Return DirectCast(marshal.Invoke(work), T)
    End Function

    ''' <summary>The commands the radio stand-in on the port logged while work ran.</summary>
    Public Shared Function Sent(work As Action, Optional port As String = "COM3") As String()
        Dim log As String = port & ".log"
        Dim before As Integer = If(File.Exists(log), File.ReadAllLines(log).Length, 0)
        OnUi(work)
        Thread.Sleep(200)
        Return If(File.Exists(log), File.ReadAllLines(log).Skip(before).ToArray(), New String() {})
    End Function

    ''' <summary>The seven digits the main window's spinners show, NumericUpDown2 to 8.</summary>
    Public Shared Function Digits(window As Yaesu_Combo.Form1) As String
        Return String.Concat(window.NumericUpDown2.Value, window.NumericUpDown3.Value, window.NumericUpDown4.Value, window.NumericUpDown5.Value, window.NumericUpDown6.Value, window.NumericUpDown7.Value, window.NumericUpDown8.Value)
    End Function

    Private Shared Function StandIn(name As String) As String
        Return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs", name.ToLower(), "bin/Debug/net48", name & ".exe"))
    End Function

    Public Shared Function StartRadio(port As String) As Process
        File.Delete(port)
        Dim radio As Process = Process.Start("socat", "pty,link=" & port & ",raw,echo=0 ""EXEC:mono " & StandIn("Radio") & " 014074000 " & port & ".log""")
        While Not File.Exists(port)
            Thread.Sleep(50)
        End While
        Return radio
    End Function

    Public Shared Function StartSdr(port As Integer, hertz As String, mode As String) As Process
        Dim sdr As Process = Process.Start("mono", StandIn("Sdr") & " " & port & " " & hertz & " " & mode)
        While True
            Try
                Using probe As New TcpClient("127.0.0.1", port)
                End Using
                Return sdr
            Catch ex As SocketException
                Thread.Sleep(50)
            End Try
        End While
        Return sdr
    End Function

    ''' <summary>
    ''' A loopback server that reads one query on each connection and answers it with the next reply; an
    ''' empty reply closes the connection unanswered.
    ''' </summary>
    Public Shared Function Answering(ParamArray replies As String()) As TcpListener
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Task.Run(Sub()
                     For Each reply As String In replies
                         Using client As TcpClient = listener.AcceptTcpClient()
                             client.GetStream().Read(New Byte(99) {}, 0, 100)
                             client.GetStream().Write(Encoding.ASCII.GetBytes(reply), 0, reply.Length)
                         End Using
                     Next
                 End Sub)
        Return listener
    End Function

    ''' <summary>A loopback port where nothing listens.</summary>
    Public Shared Function FreePort() As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        FreePort = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each standIn As Process In standIns
            standIn.Kill()
        Next
    End Sub
End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of Program)
End Class
