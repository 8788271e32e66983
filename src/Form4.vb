''' <summary>
''' Sends an "SQ" command with a four-digit value and a semicolon, built from the NumericUpDown,
''' over the serial port. Port setup and the open, write, wait and close send cycle match Form3,
''' through the shared Povel string.
''' </summary>
Public Class Form4

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SerialPort1.Close()
        SerialPort1.PortName = jmenoportu
        SerialPort1.BaudRate = br1
    End Sub
#Region "CAT routines"
    Private Sub Posli_Povel()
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

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The zero padding depends on the number of digits. Values under 10 get three zeros, so 5
        ' gives "SQ0005;". Values from 10 get two zeros, so 42 gives "SQ0042;".
        If NumericUpDown1.Value < 10 Then
            Povel = "SQ000" & NumericUpDown1.Value & ";"
        End If
        If NumericUpDown1.Value > 9 Then
            Povel = "SQ00" & NumericUpDown1.Value & ";"
        End If
        Call Posli_Povel()
    End Sub
End Class
