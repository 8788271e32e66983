' Stand-in for the SDR receiver program's rig-control TCP server; no SDR runs here. It listens on
' 127.0.0.1, holds a frequency in Hz and a mode, and answers each query line on a connection in one
' write: v with a line starting VFO, m with the mode, f with the frequency's digits.
' Usage: Sdr.exe <port> <frequency in Hz> <mode>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Sdr
    Sub Main(args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        While True
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim query As String = reader.ReadLine()
                While query IsNot Nothing
                    Dim reply As String = Nothing
                    If query = "v" Then reply = "VFOA"
                    If query = "m" Then reply = args(2)
                    If query = "f" Then reply = args(1)
                    If reply IsNot Nothing Then
                        Dim bytes As Byte() = Encoding.ASCII.GetBytes(reply & vbLf)
                        stream.Write(bytes, 0, bytes.Length)
                    End If
                    query = reader.ReadLine()
                End While
            End Using
        End While
    End Sub
End Module
