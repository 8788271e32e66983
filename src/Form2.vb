' Lets the user pick a band and a mode from menus, then sends the matching text command to a radio
' over a serial port. The band and digimode selections are shared values that each menu handler
' overwrites and echoes in Label4, and nothing is sent until ENTER. ENTER looks up the pair in
' Vyber_band_digimod, which leaves the command in the shared Povel, and Posli_Povel writes
' whatever Povel holds as ASCII. The USB setup item reuses that same send path for five fixed
' commands in a row, and the port name and baud rate come from shared values read on load.
Imports System.IO.Ports

Public Class Form2
    ''' <summary>
    ''' Lookup key built from band and digimode, used only inside Vyber_band_digimod.
    ''' </summary>
    Dim banddigimode As String
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The port must be closed before PortName is assigned, because the serial port class
        ' rejects a name change while open; it stays closed until Posli_Povel opens it.
        SerialPort1.Close()
        SerialPort1.PortName = jmenoportu
        SerialPort1.BaudRate = br1
        ' Shows the selection carried over from earlier use, e.g. band "40" and digimode "FT8"
        ' give "40 m FT8".
        Label4.Text = band & " m" & " " & digimode
    End Sub


    Private Sub Posli_Povel()
        SerialPort1.Close()
        ' The port is reopened for every command. If it is missing or in use, nothing is sent and
        ' the main window's title shows the failure.
        Try
            SerialPort1.Open()
            ' ASCII gives one byte per character, so Povel.Length equals the number of bytes
            ' produced, and the next line writes the whole command; non-ASCII characters become
            ' "?" without changing that count.
            Dim text As Byte() = System.Text.ASCIIEncoding.ASCII.GetBytes(Povel)
            SerialPort1.BaseStream.Write(text, 0, Povel.Length)
            SerialPort1.BaseStream.Flush()
            ' The pause gives the written bytes time to go out before the port is closed again.
            Threading.Thread.Sleep(300)
            SerialPort1.Close()
        Catch ex As Exception
            Form1.Text = "Failure:" + ex.Message
        End Try
    End Sub
    Private Sub Vyber_band_digimod()
        ' The lookup key joins both selections, e.g. "40" & "FT8" gives "40FT8". If no entry
        ' matches, such as the main window's CB or MW band, Povel stays empty and nothing is sent.
        banddigimode = band & digimode
        ' Cleared first so a command left over from an earlier send, such as "RG0255;" from the
        ' USB setup, is never resent for a pair that has no entry.
        Povel = ""
        ' Every check runs rather than stopping at the first match, but the keys are distinct, so
        ' at most one assigns Povel. Each value is "FA", eleven digits and a semicolon, and some
        ' pairs share a value, e.g. 30MFSK and 30PSK.
        If banddigimode = "160MFSK" Then Povel = "FA001838500;"
        If banddigimode = "160PSK" Then Povel = "FA001838000;"
        If banddigimode = "160RTTY" Then Povel = "FA001838000;"
        If banddigimode = "160FT8" Then Povel = "FA001840000;"
        If banddigimode = "160WSPR" Then Povel = "FA001836600;"
        If banddigimode = "80MFSK" Then Povel = "FA003582500;"
        If banddigimode = "80PSK" Then Povel = "FA003580000;"
        If banddigimode = "80RTTY" Then Povel = "FA003590000;"
        If banddigimode = "80FT8" Then Povel = "FA003573000;"
        If banddigimode = "80WSPR" Then Povel = "FA003568600;"
        If banddigimode = "40MFSK" Then Povel = "FA007042500;"
        If banddigimode = "40PSK" Then Povel = "FA007040000;"
        If banddigimode = "40RTTY" Then Povel = "FA007043000;"
        If banddigimode = "40FT8" Then Povel = "FA007074000;"
        If banddigimode = "40WSPR" Then Povel = "FA007038600;"
        If banddigimode = "30MFSK" Then Povel = "FA010141000;"
        If banddigimode = "30PSK" Then Povel = "FA010141000;"
        If banddigimode = "30RTTY" Then Povel = "FA010143000;"
        If banddigimode = "30FT8" Then Povel = "FA010136000;"
        If banddigimode = "30WSPR" Then Povel = "FA010138700;"
        If banddigimode = "20MFSK" Then Povel = "FA014072500;"
        If banddigimode = "20PSK" Then Povel = "FA014070000;"
        If banddigimode = "20RTTY" Then Povel = "FA014083000;"
        If banddigimode = "20FT8" Then Povel = "FA014074000;"
        If banddigimode = "20WSPR" Then Povel = "FA014095600;"
        If banddigimode = "17MFSK" Then Povel = "FA018103000;"
        If banddigimode = "17PSK" Then Povel = "FA018103000;"
        If banddigimode = "17RTTY" Then Povel = "FA018106000;"
        If banddigimode = "17FT8" Then Povel = "FA018100000;"
        If banddigimode = "17WSPR" Then Povel = "FA018104600;"
        If banddigimode = "15MFSK" Then Povel = "FA021086500;"
        If banddigimode = "15PSK" Then Povel = "FA021070000;"
        If banddigimode = "15RTTY" Then Povel = "FA021080000;"
        If banddigimode = "15FT8" Then Povel = "FA021074000;"
        If banddigimode = "15WSPR" Then Povel = "FA021094600;"
        If banddigimode = "12MFSK" Then Povel = "FA024921500;"
        If banddigimode = "12PSK" Then Povel = "FA024921500;"
        If banddigimode = "12RTTY" Then Povel = "FA024925000;"
        If banddigimode = "12FT8" Then Povel = "FA024915000;"
        If banddigimode = "12WSPR" Then Povel = "FA024924600;"
        If banddigimode = "10MFSK" Then Povel = "FA028072500;"
        If banddigimode = "10PSK" Then Povel = "FA028070000;"
        If banddigimode = "10RTTY" Then Povel = "FA028080000;"
        If banddigimode = "10FT8" Then Povel = "FA028074000;"
        If banddigimode = "10WSPR" Then Povel = "FA028124600;"
        If banddigimode = "6MFSK" Then Povel = "FA050300000;"
        If banddigimode = "6PSK" Then Povel = "FA050305000;"
        If banddigimode = "6RTTY" Then Povel = "FA050600000;"
        If banddigimode = "6FT8" Then Povel = "FA050313000;"
        If banddigimode = "6WSPR" Then Povel = "FA050293000;"
        If banddigimode = "4MFSK" Then Povel = "FA070100000;"
        If banddigimode = "4PSK" Then Povel = "FA070100000;"
        If banddigimode = "4RTTY" Then Povel = "FA070100000;"
        If banddigimode = "4FT8" Then Povel = "FA070100000;"
        If banddigimode = "4WSPR" Then Povel = "FA070091000;"

    End Sub
    Private Sub MToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem.Click
        ' Band items only replace band and refresh the label; the mode stays as chosen, and
        ' nothing reaches the radio until ENTER.
        band = "160"
        Label4.Text = band & " m" & " " & digimode
    End Sub

    Private Sub MToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem1.Click
        band = "80"
        Label4.Text = band & " m" & " " & digimode
    End Sub

    Private Sub MToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem2.Click
        band = "40"
        Label4.Text = band & " m" & " " & digimode
    End Sub

    Private Sub MToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem3.Click
        band = "30"
        Label4.Text = band & " m" & " " & digimode
    End Sub

    Private Sub MToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem4.Click
        band = "20"
        Label4.Text = band & " m" & " " & digimode
    End Sub

    Private Sub MToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem5.Click
        band = "17"
        Label4.Text = band & " m" & " " & digimode
    End Sub

    Private Sub MToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem6.Click
        band = "15"
        Label4.Text = band & " m" & " " & digimode
    End Sub

    Private Sub MToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem7.Click
        band = "12"
        Label4.Text = band & " m" & " " & digimode
    End Sub

    Private Sub MToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem8.Click
        band = "10"
        Label4.Text = band & " m" & " " & digimode
    End Sub

    Private Sub MToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem9.Click
        band = "6"
        Label4.Text = band & " m" & " " & digimode
    End Sub

    Private Sub RTTYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RTTYToolStripMenuItem.Click
        ' Mode items mirror the band items: they set digimode and refresh the label without
        ' sending anything.
        digimode = "RTTY"
        Label4.Text = band & " m" & " " & digimode
    End Sub

    Private Sub MFSK16ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MFSK16ToolStripMenuItem.Click
        digimode = "MFSK"
        Label4.Text = band & " m" & " " & digimode
    End Sub

    Private Sub PSKToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PSKToolStripMenuItem.Click
        digimode = "PSK"
        Label4.Text = band & " m" & " " & digimode
    End Sub
    
    ''' <summary>
    ''' Sends five fixed commands in this order, each through its own open, write, pause and close,
    ''' so the sequence takes at least 5 × 300 ms = 1.5 seconds. A port failure does not stop the
    ''' later commands; each one just rewrites the main window's title.
    ''' </summary>
    Private Sub SETForUSBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SETForUSBToolStripMenuItem.Click
        Label4.Text = band & " m" & " " & digimode
        Povel = "MD02;"
        Posli_Povel()
        Povel = "PC080;"
        Posli_Povel()
        Povel = "AG0042;"
        Posli_Povel()
        Povel = "SQ0100;"
        Posli_Povel()
        Povel = "RG0255;"
        Posli_Povel()
    End Sub

    Private Sub ENTERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ENTERToolStripMenuItem.Click
        Me.Cursor = Cursors.Default
        ' Povel is set by the lookup before the check, so NastavDisplay runs only for a matched
        ' pair, and always before the command is sent.
        Vyber_band_digimod()
        If Povel <> "" Then
            NastavDisplay()
            Posli_Povel()
        End If
        ' The form closes whether or not anything was sent, and band and digimode keep their
        ' values for the next time it opens.
        Me.Close()

    End Sub
    Private Sub FT8ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FT8ToolStripMenuItem.Click
        digimode = "FT8"
        Label4.Text = band & " m" & " " & digimode
    End Sub

    Private Sub WSPRToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles WSPRToolStripMenuItem.Click
        digimode = "WSPR"
        Label4.Text = band & " m" & " " & digimode
    End Sub

    Private Sub MToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem10.Click
        ' 4 m is the last band item; in the lookup table its MFSK, PSK, RTTY and FT8 entries all
        ' hold the same value.
        band = "4"
        Label4.Text = band & " m" & " " & digimode
    End Sub
End Class
