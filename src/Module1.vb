Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Text

Module Module1
    Public br1 As Integer = 38400
    Public jmenoportu As String = "COM3"
    Public band As String = "30"
    Public Text1 As String = "FT-710: "
    Public digimode As String = "RTTY"

    Public Povel As String = "FA014074000;"
    Public PovelSDR As String = " "
    Public jmenoTCPportu As String = "4532"
    Public OdpovedTCP As String
    Public Fvfoa As String
    Public FvfoSDR As String
    Public ModeSDR As String


    ''' <summary>
    ''' Sends PovelSDR plus a line feed to the local TCP port and shows one reply in Form1's title.
    ''' Only the bytes from the first Read are kept, at most 1025. On any failure the title shows
    ''' the message, the connection is closed and OdpovedTCP is emptied.
    ''' </summary>
    Sub SendSDR()
        Dim serverStream As System.Net.Sockets.NetworkStream
        Dim clientData As String
        Dim sendbytes As [Byte]()
        Dim ansi As [Byte]()
        Dim bytes As Integer
        Dim client As New System.Net.Sockets.TcpClient

        Try
            ' A non-numeric jmenoTCPportu throws here and lands in the Catch.
            client.Connect("127.0.0.1", CInt(jmenoTCPportu)) 'connect to remote host

            serverStream = client.GetStream() ' get server's stream

            clientData = PovelSDR & vbLf ' Send data to remote host
            sendbytes = System.Text.Encoding.ASCII.GetBytes(clientData)
            serverStream.Write(sendbytes, 0, sendbytes.Length)

            ansi = New [Byte](1024) {}

            bytes = serverStream.Read(ansi, 0, ansi.Length)
            clientData = System.Text.Encoding.ASCII.GetString(ansi, 0, bytes)

            Form1.Text = clientData
            OdpovedTCP = clientData

            serverStream.Close()
            client.Close()
        Catch ex As Exception
            client.Close()
            OdpovedTCP = ""
            Form1.Text = "Failure:" + ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Shows Povel's characters 3–9 in NumericUpDown2–8, and NumericUpDown1 is always 0. Povel
    ''' needs at least ten characters. "FA014074000;" shows 0 1 4 0 7 4 0 0.
    ''' </summary>
    Sub NastavDisplay()
        Form1.NumericUpDown1.Value = 0
        ' A non-digit gives -1 from GetNumericValue.
        Form1.NumericUpDown2.Value = CInt(Char.GetNumericValue(Povel.Chars(3)))
        Form1.NumericUpDown3.Value = CInt(Char.GetNumericValue(Povel.Chars(4)))
        Form1.NumericUpDown4.Value = CInt(Char.GetNumericValue(Povel.Chars(5)))
        Form1.NumericUpDown5.Value = CInt(Char.GetNumericValue(Povel.Chars(6)))
        Form1.NumericUpDown6.Value = CInt(Char.GetNumericValue(Povel.Chars(7)))
        Form1.NumericUpDown7.Value = CInt(Char.GetNumericValue(Povel.Chars(8)))
        Form1.NumericUpDown8.Value = CInt(Char.GetNumericValue(Povel.Chars(9)))

    End Sub
    ''' <summary>
    ''' Same layout as NastavDisplay, read from Fvfoa.
    ''' </summary>
    Sub FtoDisplay()
        ' An empty reply displays as all zeros instead of failing on Chars.
        If Fvfoa.Length = 0 Then Fvfoa = "FA000000000;"

        Form1.NumericUpDown1.Value = 0
        Form1.NumericUpDown2.Value = CInt(Char.GetNumericValue(Fvfoa.Chars(3)))
        Form1.NumericUpDown3.Value = CInt(Char.GetNumericValue(Fvfoa.Chars(4)))
        Form1.NumericUpDown4.Value = CInt(Char.GetNumericValue(Fvfoa.Chars(5)))
        Form1.NumericUpDown5.Value = CInt(Char.GetNumericValue(Fvfoa.Chars(6)))
        Form1.NumericUpDown6.Value = CInt(Char.GetNumericValue(Fvfoa.Chars(7)))
        Form1.NumericUpDown7.Value = CInt(Char.GetNumericValue(Fvfoa.Chars(8)))
        Form1.NumericUpDown8.Value = CInt(Char.GetNumericValue(Fvfoa.Chars(9)))

    End Sub


End Module
