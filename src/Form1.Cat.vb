' Controls a radio over a serial port by sending short ASCII commands that end in a semicolon.
' Each command is built in the shared Povel field and sent by Posli_Povel, which opens the port,
' writes, waits, reads whatever reply has arrived and closes the port again. Frequency commands
' are built by Nastavuj from the digits in NumericUpDown2 through NumericUpDown8, with a fixed
' zero at each end. Band presets first send mode or other fixed commands, then load those digit
' controls and call Nastavuj. Every send overwrites Povel and the title text, so Povel must be set
' immediately before each send.
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Povel is only given a starting value here; Form1_Load sends nothing.
        Povel = "FA014074000;"
        SerialPort1.PortName = jmenoportu
        SerialPort1.BaudRate = br1
        Nastav_com()
        Text = "FT-710 controller, v1.1, PELVELIN"
        ' TextTimer1 keeps the startup title, because later sends overwrite Text with command and
        ' reply text.
        TextTimer1 = Text
    End Sub

    ''' <summary>
    ''' Sends Povel as ASCII and puts the command and reply in the title bar. A failure, such as a
    ''' missing or busy port, is shown in the title instead.
    ''' </summary>
    Private Sub Posli_Povel()
        ' SerialPort.Open throws if the port is already open, and a failed write can leave it
        ' open, so closing first lets every call start clean and pick up the settings from
        ' Nastav_com.
        SerialPort1.Close()
        Try
            SerialPort1.Open()
            Dim cmd As Byte()
            cmd = System.Text.Encoding.ASCII.GetBytes(Povel)
            ' ASCII encoding gives one byte per character, so Povel.Length equals the length of
            ' cmd.
            SerialPort1.BaseStream.Write(cmd, 0, Povel.Length)
            SerialPort1.BaseStream.Flush()
            ' This is a fixed wait on the UI thread. ReadExisting returns only what is buffered by
            ' then, which may be an empty string, and any later reply is lost. A preset that sends
            ' five commands, such as F27M, blocks for about 1.5 s.
            Thread.Sleep(300) 'waiting for answer
            Fvfoa = SerialPort1.ReadExisting()
            SerialPort1.Close()
            Text = Povel + Fvfoa
        Catch ex As Exception
            Text = "Failure:" + ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' The port is closed first because name and baud rate cannot be changed while it is open.
    ''' </summary>
    Private Sub Nastav_com()
        SerialPort1.Close()
        SerialPort1.PortName = jmenoportu
        SerialPort1.BaudRate = br1
    End Sub

    ''' <summary>
    ''' Builds the command as "FA" plus nine digits. b1 and b9 are fixed at 0 and NumericUpDown1 is
    ''' never read. Each value is added as text, so the string stays nine digits long only while
    ''' every control holds a single digit. For example, the values 0,7,0,7,4,0,0 set by F40m give
    ''' "FA007074000;".
    ''' </summary>
    Private Sub Nastavuj()
        b1 = 0
        b2 = NumericUpDown2.Value
        b3 = NumericUpDown3.Value
        b4 = NumericUpDown4.Value
        b5 = NumericUpDown5.Value
        b6 = NumericUpDown6.Value
        b7 = NumericUpDown7.Value
        b8 = NumericUpDown8.Value
        b9 = 0
        Povel = "FA" & b1 & b2 & b3 & b4 & b5 & b6 & b7 & b8 & b9 & ";"
        Text = Povel
        Posli_Povel()
    End Sub

    ''' <summary>
    ''' Uses the same digit assembly as Nastavuj but with the "FB" prefix.
    ''' </summary>
    Private Sub Nastavuj_B()
        b1 = 0
        b2 = NumericUpDown2.Value
        b3 = NumericUpDown3.Value
        b4 = NumericUpDown4.Value
        b5 = NumericUpDown5.Value
        b6 = NumericUpDown6.Value
        b7 = NumericUpDown7.Value
        b8 = NumericUpDown8.Value
        b9 = 0
        Povel = "FB" & b1 & b2 & b3 & b4 & b5 & b6 & b7 & b8 & b9 & ";"
        Text = Povel
        Posli_Povel()
    End Sub

    ''' <summary>
    ''' Sends the frequency currently shown in the digit controls.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Nastavuj()
    End Sub

    ''' <summary>
    ''' Each mode routine sends one fixed MD command and leaves the frequency unchanged.
    ''' </summary>
    Private Sub USBsub()
        Povel = "MD02;"
        Posli_Povel()
    End Sub
    Private Sub LSBsub()
        Povel = "MD01;"
        Posli_Povel()
    End Sub
    Private Sub FMsub()
        Povel = "MD04;"
        Posli_Povel()
    End Sub
    Private Sub FMNsub()
        Povel = "MD0B;"
        Posli_Povel()
    End Sub
    Private Sub AMsub()
        Povel = "MD05;"
        Posli_Povel()
    End Sub
    Private Sub AMNsub()
        Povel = "MD0D;"
        Posli_Povel()
    End Sub

    ''' <summary>
    ''' Each band preset records its label in band and sends the same MD02 command as USBsub. It
    ''' then sets the digits and sends the frequency. Here the digits become "FA001840000;".
    ''' </summary>
    Private Sub F160m()
        band = "160"
        Povel = "MD02;"
        Posli_Povel()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 0
        NumericUpDown3.Value = 1
        NumericUpDown4.Value = 8
        NumericUpDown5.Value = 4
        NumericUpDown6.Value = 0
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub
    Private Sub F80m()
        band = "80"
        Povel = "MD02;"
        Posli_Povel()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 0
        NumericUpDown3.Value = 3
        NumericUpDown4.Value = 5
        NumericUpDown5.Value = 7
        NumericUpDown6.Value = 3
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub
    Private Sub F40m()
        band = "40"
        Povel = "MD02;"
        Posli_Povel()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 0
        NumericUpDown3.Value = 7
        NumericUpDown4.Value = 0
        NumericUpDown5.Value = 7
        NumericUpDown6.Value = 4
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub
    Private Sub F30m()
        band = "30"
        Povel = "MD02;"
        Posli_Povel()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 1
        NumericUpDown3.Value = 0
        NumericUpDown4.Value = 1
        NumericUpDown5.Value = 3
        NumericUpDown6.Value = 6
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub
    Private Sub F20m()
        band = "20"
        Povel = "MD02;"
        Posli_Povel()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 1
        NumericUpDown3.Value = 4
        NumericUpDown4.Value = 0
        NumericUpDown5.Value = 7
        NumericUpDown6.Value = 4
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub
    Private Sub F17m()
        band = "17"
        Povel = "MD02;"
        Posli_Povel()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 1
        NumericUpDown3.Value = 8
        NumericUpDown4.Value = 1
        NumericUpDown5.Value = 0
        NumericUpDown6.Value = 0
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub
    Private Sub F15m()
        band = "15"
        Povel = "MD02;"
        Posli_Povel()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 2
        NumericUpDown3.Value = 1
        NumericUpDown4.Value = 0
        NumericUpDown5.Value = 7
        NumericUpDown6.Value = 4
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub
    Private Sub F12m()
        band = "12"
        Povel = "MD02;"
        Posli_Povel()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 2
        NumericUpDown3.Value = 4
        NumericUpDown4.Value = 9
        NumericUpDown5.Value = 1
        NumericUpDown6.Value = 5
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub
    Private Sub F10m()
        band = "10"
        Povel = "MD02;"
        Posli_Povel()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 2
        NumericUpDown3.Value = 8
        NumericUpDown4.Value = 0
        NumericUpDown5.Value = 7
        NumericUpDown6.Value = 4
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub
    ''' <summary>
    ''' The digit order is the same as in the other presets, so this preset gives "FA050313000;".
    ''' </summary>
    Private Sub F6m()
        band = "6"
        Povel = "MD02;"
        Posli_Povel()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 5
        NumericUpDown3.Value = 0
        NumericUpDown4.Value = 3
        NumericUpDown5.Value = 1
        NumericUpDown6.Value = 3
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub
    Private Sub F4m()
        band = "4"
        Povel = "MD02;"
        Posli_Povel()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 7
        NumericUpDown3.Value = 0
        NumericUpDown4.Value = 1
        NumericUpDown5.Value = 0
        NumericUpDown6.Value = 0
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub
    ''' <summary>
    ''' Sets the mode through AMsub, sends two fixed commands, and then sends "FA000954000;".
    ''' </summary>
    Private Sub F954()
        band = "MW"
        AMsub()
        Povel = "AG0042;"
        Posli_Povel()
        Povel = "SQ0100;"
        Posli_Povel()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 0
        NumericUpDown3.Value = 0
        NumericUpDown4.Value = 9
        NumericUpDown5.Value = 5
        NumericUpDown6.Value = 4
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub
    ''' <summary>
    ''' Sends five commands in order: PC, the FMNsub mode, AG, SQ, and finally the frequency
    ''' "FA026985000;". Each command gets its own open, wait and close cycle.
    ''' </summary>
    Private Sub F27M()
        band = "CB"
        Povel = "PC010;"
        Posli_Povel()
        FMNsub()
        Povel = "AG0042;"
        Posli_Povel()
        Povel = "SQ0012;"
        Posli_Povel()
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 2
        NumericUpDown3.Value = 6
        NumericUpDown4.Value = 9
        NumericUpDown5.Value = 8
        NumericUpDown6.Value = 5
        NumericUpDown7.Value = 0
        NumericUpDown8.Value = 0
        b9 = 0
        Nastavuj()
    End Sub

End Class
