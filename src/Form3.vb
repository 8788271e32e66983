''' <summary>
''' Sends a "PC" command with a three-digit value and a semicolon, taken from the NumericUpDown, to
''' a serial device by way of the shared module string Povel. On load the port name and baud rate
''' come from module globals. Each send opens the port, writes Povel as ASCII, waits 300 ms and
''' closes it, and puts any failure message in Form1's title.
''' </summary>
Public Class Form3
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SerialPort1.Close()
        SerialPort1.PortName = jmenoportu
        SerialPort1.BaudRate = br1
    End Sub
#Region "CAT routines"
    Private Sub Posli_Povel()
        ' Closing first means a port left open by an earlier send, one that failed after Open,
        ' cannot make this Open throw.
        SerialPort1.Close()
        Try
            SerialPort1.Open()

            Dim data As Byte() = System.Text.Encoding.ASCII.GetBytes(Povel)
            SerialPort1.BaseStream.Write(data, 0, Povel.Length)
            SerialPort1.BaseStream.Flush()
            System.Threading.Thread.Sleep(300)
            SerialPort1.Close()
        Catch ex As Exception
            Form1.Text = "Failure:" + ex.Message
        End Try

    End Sub
#End Region

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Povel = "PC010;"
        Call Posli_Povel()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Povel = "PC090;"
        Call Posli_Povel()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The range is 5–99, padded to three digits: 5 gives "PC005;" and 90 gives "PC090;".
        Povel = "PC" & Format(NumericUpDown1.Value, "000") & ";"
        Call Posli_Povel()
    End Sub

End Class
