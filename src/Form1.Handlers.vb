Imports System.IO.Ports
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the "v" query to the SDR and colours TextBox1 green or red depending on whether the
    ''' reply starts with "VFO".
    ''' </summary>
    Private Sub TestTCP()
        ' TestTCP follows the same order as Button4_Click: it puts the query letter in PovelSDR,
        ' calls SendSDR, then reads OdpovedTCP. Nothing is written to the serial port.
        Module1.PovelSDR = "v"
        Call Module1.SendSDR()
        ' The title shows the raw reply before it is checked, so a failed reply is still
        ' displayed.
        Text = Module1.OdpovedTCP

        ' A reply shorter than three characters, including the empty one after a failure, is a
        ' mismatch.
        If Module1.OdpovedTCP.StartsWith("VFO") Then
            ' The colour is the only lasting result of the test, because Timer1_Tick later puts
            ' back the title that showed the reply.
            TextBox1.BackColor = Color.LightSeaGreen
        Else
            ' Red marks any reply that does not begin with VFO. StartsWith with a string argument
            ' is case-sensitive, so a lowercase reply is also red.
            TextBox1.BackColor = Color.Red
            ' On a mismatch the reply is cleared, so later readers of OdpovedTCP get an empty
            ' string rather than the rejected text.
            Module1.OdpovedTCP = ""
        End If
    End Sub
    ''' <summary>
    ''' Copies mode and then frequency from the SDR to the radio. The mode command is sent before
    ''' the frequency is read and built.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click


        ' The SDR is asked two questions in turn, mode with "m" and later frequency with "f". Each
        ' reply is taken from OdpovedTCP right after its own SendSDR call, before the next query
        ' is made.
        Module1.PovelSDR = "m"

        Call Module1.SendSDR()

        ' Drops the last character of the reply. An empty reply, also after a failure, has nothing
        ' to copy.
        If Module1.OdpovedTCP = "" Then Exit Sub
        ' The empty check just above makes the length at least one, so Length - 1 is never
        ' negative. For example, a reply of "USB" plus one trailing character gives ModeSDR "USB".
        Module1.ModeSDR = Module1.OdpovedTCP.Substring(0, Module1.OdpovedTCP.Length - 1)
        ' Only five SDR modes are mapped. Note that SDR "WFM" becomes MD04 labelled FM, while SDR
        ' "FM" becomes MD0B labelled FM-N. Any other mode leaves Label1 unchanged and sends no
        ' mode command.
        Module1.Povel = ""
        ' The five If blocks are separate, but each tests a different value, so at most one of
        ' them sets Povel and Label1.
        If Module1.ModeSDR = "WFM" Then
            Module1.Povel = "MD04;"
            Label1.Text = "FM"
        End If
        If Module1.ModeSDR = "FM" Then
            Module1.Povel = "MD0B;"
            Label1.Text = "FM-N"
        End If
        If Module1.ModeSDR = "USB" Then
            Module1.Povel = "MD02;"
            Label1.Text = "USB"
        End If
        If Module1.ModeSDR = "LSB" Then
            Module1.Povel = "MD01;"
            Label1.Text = "LSB"
        End If
        If Module1.ModeSDR = "AM" Then
            Module1.Povel = "MD05;"
            Label1.Text = "AM"
        End If
        ' Posli_Povel runs only when a mapping matched. It blocks for its 300 ms wait before the
        ' frequency query starts, and it overwrites Fvfoa with the radio's reply. A matching
        ' length branch below then replaces Fvfoa again.
        If Module1.Povel <> "" Then Call Posli_Povel()

        Module1.PovelSDR = "f"

        Call Module1.SendSDR()

        ' Same trailing-character strip as the mode reply, and the same stop on an empty reply.
        If Module1.OdpovedTCP = "" Then Exit Sub
        ' For example, a reply "7074000" plus one trailing character becomes FvfoSDR "7074000",
        ' which has length 7 and takes the two-zero branch.
        Module1.FvfoSDR = Module1.OdpovedTCP.Substring(0, Module1.OdpovedTCP.Length - 1)

        ' Left-pads the frequency digits to nine after "FA". For example, "7074000" (7 digits)
        ' becomes "FA007074000;" and "14074000" (8 digits) becomes "FA014074000;". Lengths under 4
        ' or over 9 match no branch and leave Fvfoa at its previous value.
        If Module1.FvfoSDR.Length = 4 Then
            ' Each branch adds enough zeros that the zeros plus FvfoSDR make nine characters. Four
            ' digits get five zeros, five get four, and so on down to nine digits with none.
            Module1.Fvfoa = "FA00000" & Module1.FvfoSDR & ";"
        End If
        If Module1.FvfoSDR.Length = 5 Then
            Module1.Fvfoa = "FA0000" & Module1.FvfoSDR & ";"
        End If

        If Module1.FvfoSDR.Length = 6 Then
            Module1.Fvfoa = "FA000" & Module1.FvfoSDR & ";"
        End If
        If Module1.FvfoSDR.Length = 7 Then
            Module1.Fvfoa = "FA00" & Module1.FvfoSDR & ";"
        End If
        If Module1.FvfoSDR.Length = 8 Then
            Module1.Fvfoa = "FA0" & Module1.FvfoSDR & ";"
        End If
        If Module1.FvfoSDR.Length = 9 Then
            Module1.Fvfoa = "FA" & Module1.FvfoSDR & ";"
        End If

        ' These run even when no length branch matched, with Fvfoa unchanged.
        Call Module1.FtoDisplay()
        ' Nastavuj reads its digits from NumericUpDown2-8, not from Fvfoa, so the frequency sent
        ' to the radio is whatever the spinners hold once FtoDisplay returns. Nastavuj's own
        ' Posli_Povel call then replaces Fvfoa with the radio's reply.
        Call Nastavuj()
    End Sub
    Private Sub AMP1sub()
        ' The three preamp subs differ only in the two digits after PA. AMP1sub sends 01, AMP2sub
        ' sends 02 and IPOsub sends 00.
        Module1.Povel = "PA01;"
        Call Posli_Povel()
    End Sub
    Private Sub AMP2sub()
        Module1.Povel = "PA02;"
        Call Posli_Povel()
    End Sub
    Private Sub IPOsub()
        Module1.Povel = "PA00;"
        Call Posli_Povel()
    End Sub
    Private Sub ATT6sub()
        ' The attenuator subs use the same pattern with RA. They send 01, 02 and 03 for the 6, 12
        ' and 18 dB items, and 00 for off.
        Module1.Povel = "RA01;"
        Call Posli_Povel()
    End Sub
    Private Sub ATT12sub()
        Module1.Povel = "RA02;"
        Call Posli_Povel()
    End Sub
    Private Sub ATT18sub()
        Module1.Povel = "RA03;"
        Call Posli_Povel()
    End Sub
    Private Sub ATTOFFsub()
        Module1.Povel = "RA00;"
        Call Posli_Povel()
    End Sub

    Private Sub VFOAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VFOAToolStripMenuItem.Click
        ' The VFO A and VFO B items build the same nine digits from the spinners. Only the FA or
        ' FB prefix differs.
        Call Nastavuj()
    End Sub

    Private Sub VFOBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VFOBToolStripMenuItem.Click
        Call Nastavuj_B()
    End Sub

    Private Sub ABToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ABToolStripMenuItem.Click
        ' AB; and SV; take no parameter, so Povel is a fixed three-character string.
        Module1.Povel = "AB;"
        Call Posli_Povel()
    End Sub

    Private Sub LSBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LSBToolStripMenuItem.Click
        Call LSBsub()
        ' Label1 is set after the send whatever its outcome, because Posli_Povel catches its own
        ' failures and only reports them in the title. The label can therefore show a mode the
        ' radio never received.
        Label1.Text = "LSB"
    End Sub

    Private Sub AMToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AMToolStripMenuItem.Click
        Call AMsub()
        Label1.Text = "AM"
    End Sub


    Private Sub FMToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Call FMsub()
    End Sub

    Private Sub ToneOFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToneOFFToolStripMenuItem.Click
        Module1.Povel = "CT00;"
        Call Posli_Povel()
    End Sub

    Private Sub DupOFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DupOFFToolStripMenuItem.Click
        Module1.Povel = "OS00;"
        Call Posli_Povel()
    End Sub

    Private Sub DupMinusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DupMinusToolStripMenuItem.Click
        Module1.Povel = "OS02;"
        Call Posli_Povel()
    End Sub

    Private Sub DupPlusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DupPlusToolStripMenuItem.Click
        Module1.Povel = "OS01;"
        Call Posli_Povel()
    End Sub

    Private Sub USBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles USBToolStripMenuItem.Click
        Call USBsub()
        Label1.Text = "USB"
    End Sub

    Private Sub PREAMP1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PREAMP1ToolStripMenuItem.Click
        Call AMP1sub()
    End Sub

    Private Sub PREAMP2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PREAMP2ToolStripMenuItem.Click
        Call AMP2sub()
    End Sub

    Private Sub PREAMPOFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PREAMPOFFToolStripMenuItem.Click
        Call IPOsub()
    End Sub

    Private Sub ATT6DBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATT6DBToolStripMenuItem.Click
        Call ATT6sub()
    End Sub

    Private Sub ATT12dBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATT12dBToolStripMenuItem.Click
        Call ATT12sub()
    End Sub

    Private Sub ATT18DBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATT18DBToolStripMenuItem.Click
        Call ATT18sub()
    End Sub

    Private Sub ATTOFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATTOFFToolStripMenuItem.Click
        Call ATTOFFsub()
    End Sub

    Private Sub AMNarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AMNarToolStripMenuItem.Click
        ' AM-N is set only by this menu item. Button4_Click's mapping has no AM-N branch, so
        ' copying a mode from the SDR never shows this label.
        Call AMNsub()
        Label1.Text = "AM-N"
    End Sub

    Private Sub FMToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles FMToolStripMenuItem.Click
        ' FM and FM-N are labelled the same way as in Button4_Click's mapping: MD04 shows FM and
        ' MD0B shows FM-N.
        Call FMsub()
        Label1.Text = "FM"
    End Sub

    Private Sub FMNToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FMNToolStripMenuItem.Click
        Call FMNsub()
        Label1.Text = "FM-N"
    End Sub
    Private Sub ENCONDECOFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ENCONDECOFFToolStripMenuItem.Click
        ' The tone items all send CT followed by two digits, 00, 01 or 02. Only those digits
        ' change the setting.
        Module1.Povel = "CT02;"
        Call Posli_Povel()
    End Sub
    Private Sub ENCONDECONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ENCONDECONToolStripMenuItem.Click
        Module1.Povel = "CT01;"
        Call Posli_Povel()
    End Sub
    Private Sub SwapABToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SwapABToolStripMenuItem.Click
        Module1.Povel = "SV;"
        Call Posli_Povel()
    End Sub

    Private Sub SplitONToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles SplitONToolStripMenuItem.Click
        ' Split on and off use a single digit, ST1 and ST0, unlike the two-digit parameters of
        ' most other commands here.
        Module1.Povel = "ST1;"
        Call Posli_Povel()
    End Sub

    Private Sub SplitOFFToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles SplitOFFToolStripMenuItem.Click
        Module1.Povel = "ST0;"
        Call Posli_Povel()
    End Sub
    Private Sub MToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem.Click
        ' Each band preset sends two commands, mode then frequency. The UI thread is therefore
        ' blocked for at least 600 ms by the two 300 ms waits in Posli_Povel.
        Call F160m()
    End Sub

    Private Sub MToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem1.Click
        Call F80m()
    End Sub

    Private Sub MToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem2.Click
        Call F40m()
    End Sub

    Private Sub MToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem3.Click
        Call F30m()
    End Sub

    Private Sub MToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem4.Click
        Call F20m()
    End Sub

    Private Sub MToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem5.Click
        Call F17m()
    End Sub

    Private Sub MToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem6.Click
        Call F15m()
    End Sub

    Private Sub MToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem7.Click
        Call F12m()
    End Sub

    Private Sub MToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem8.Click
        Call F10m()
    End Sub

    Private Sub MToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem9.Click
        Call F6m()
    End Sub

    Private Sub MToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles MToolStripMenuItem10.Click
        Call F4m()
    End Sub

    Private Sub CB3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CB3ToolStripMenuItem.Click
        Call F27M()
    End Sub

    Private Sub KHzAMToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KHzAMToolStripMenuItem.Click
        ' F954 sends four commands (mode, gain, squelch, frequency), which means about 1.2 s of
        ' 300 ms waits on the UI thread.
        Call F954()
    End Sub

    Private Sub HzToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HzToolStripMenuItem.Click
        ' The eight width items differ only in the four digits after SH, from 0003 to 0023, and
        ' the digits are sent exactly as written.
        Module1.Povel = "SH0003;"
        Call Posli_Povel()
    End Sub

    Private Sub HzToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles HzToolStripMenuItem1.Click
        Module1.Povel = "SH0006;"
        Call Posli_Povel()
    End Sub

    Private Sub HzToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles HzToolStripMenuItem2.Click
        Module1.Povel = "SH0011;"
        Call Posli_Povel()
    End Sub

    Private Sub HzToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles HzToolStripMenuItem3.Click
        Module1.Povel = "SH0013;"
        Call Posli_Povel()
    End Sub

    Private Sub HzToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles HzToolStripMenuItem4.Click
        Module1.Povel = "SH0017;"
        Call Posli_Povel()
    End Sub

    Private Sub HzToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles HzToolStripMenuItem5.Click
        Module1.Povel = "SH0020;"
        Call Posli_Povel()
    End Sub

    Private Sub HzToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles HzToolStripMenuItem6.Click
        Module1.Povel = "SH0022;"
        Call Posli_Povel()
    End Sub

    Private Sub HzToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles HzToolStripMenuItem7.Click
        Module1.Povel = "SH0023;"
        Call Posli_Povel()
    End Sub

    Private Sub RFPowerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RFPowerToolStripMenuItem.Click

    End Sub

    Private Sub Watt30ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Watt30ToolStripMenuItem.Click
        ' The power items send PC followed by three digits. Here that is 030, 050 and 080, and 010
        ' below, the same PC010 that F27M sends first.
        Module1.Povel = "PC030;"
        Call Posli_Povel()
    End Sub

    Private Sub Watt50ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Watt50ToolStripMenuItem.Click
        Module1.Povel = "PC050;"
        Call Posli_Povel()
    End Sub

    Private Sub Watt80ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Watt80ToolStripMenuItem.Click
        Module1.Povel = "PC080;"
        Call Posli_Povel()
    End Sub

    Private Sub VíceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VíceToolStripMenuItem.Click
        ' Show opens Form3 without blocking, so Form1 keeps handling menu clicks while Form3 is
        ' open.
        Call Form3.Show()
    End Sub

    Private Sub Watt10ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Watt10ToolStripMenuItem.Click
        Module1.Povel = "PC010;"
        Call Posli_Povel()
    End Sub

    Private Sub DigiBandToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DigiBandToolStripMenuItem.Click
        Call Form2.Show()
    End Sub

    Private Sub MuteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MuteToolStripMenuItem.Click
        ' AG0000 and AG0042 are the two gain values this menu offers. AG0042 is also what F954 and
        ' F27M send.
        Module1.Povel = "AG0000;"
        Call Posli_Povel()
    End Sub

    Private Sub Audio20ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Audio20ToolStripMenuItem.Click
        Module1.Povel = "AG0042;"
        Call Posli_Povel()
    End Sub

    Private Sub RFMaxToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RFMaxToolStripMenuItem.Click
        Module1.Povel = "RG0255;"
        Call Posli_Povel()
    End Sub

    Private Sub SQ100ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SQ100ToolStripMenuItem.Click
        ' SQ0100 and SQ0012 are the squelch values F954 and F27M send, so these items repeat only
        ' the squelch step of those presets.
        Module1.Povel = "SQ0100;"
        Call Posli_Povel()
    End Sub

    Private Sub SQ12ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SQ12ToolStripMenuItem.Click
        Module1.Povel = "SQ0012;"
        Call Posli_Povel()
    End Sub

    Private Sub SQOpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SQOpenToolStripMenuItem.Click
        ' SQ0001 is the smallest squelch value this menu sends. The others are 0012 and 0100.
        Module1.Povel = "SQ0001;"
        Call Posli_Povel()
    End Sub

    Private Sub SQMoreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SQMoreToolStripMenuItem.Click
        Call Form4.Show()
    End Sub

    Private Sub StartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StartToolStripMenuItem.Click
        ' The AC items send three digits: 003 for start, 001 for on and 000 for off.
        Module1.Povel = "AC003;"
        Call Posli_Povel()
    End Sub

    Private Sub ONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ONToolStripMenuItem.Click
        Module1.Povel = "AC001;"
        Call Posli_Povel()
    End Sub

    Private Sub OFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OFFToolStripMenuItem.Click
        Module1.Povel = "AC000;"
        Call Posli_Povel()
    End Sub
    Private Sub TXONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TXONToolStripMenuItem.Click
        ' TX1 and TX0 take the same open/send/close path as every other command. If opening fails,
        ' the title shows the error and nothing is sent.
        Module1.Povel = "TX1;"
        Call Posli_Povel()
    End Sub
    Private Sub TXOFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TXOFFToolStripMenuItem.Click
        Module1.Povel = "TX0;"
        Call Posli_Povel()
    End Sub
    Private Sub RadioONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RadioONToolStripMenuItem.Click
        ' PS1 and PS0 use the same path. Because the port is left closed between commands, each
        ' one opens it again.
        Module1.Povel = "PS1;"
        Call Posli_Povel()
    End Sub

    Private Sub RadioOFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RadioOFFToolStripMenuItem.Click
        Module1.Povel = "PS0;"
        Call Posli_Povel()
    End Sub

    Private Sub AboutYaesuFT710ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutYaesuFT710ToolStripMenuItem.Click
        ' Each About item builds a ProcessStartInfo with a fixed address and starts it. The
        ' Process object that Start returns is not kept.
        Dim sys As New ProcessStartInfo
        sys.FileName = "https://www.ham-station.example/FT_710/index.htm"
        ' Shell execution is needed so the address is handed to the default browser rather than
        ' run as a program file.
        sys.UseShellExecute = True
        Process.Start(sys)
    End Sub

    Private Sub AboutPelvelinToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutPelvelinToolStripMenuItem.Click
        Dim sys As New ProcessStartInfo
        sys.FileName = "https://www.ham-station.example/"
        sys.UseShellExecute = True
        Process.Start(sys)
    End Sub

    Private Sub AboutYaesuCATToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutYaesuCATToolStripMenuItem.Click
        Dim sys As New ProcessStartInfo
        sys.FileName = "https://www.ham-station.example/Accessories/CAT_CI_V/CAT.htm"
        sys.UseShellExecute = True
        Process.Start(sys)
    End Sub

    ''' <summary>
    ''' Closes, reopens and closes the port before sending the frequency query.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        ' SerialPort.Open throws InvalidOperationException on a port that is already open, so it
        ' is closed first.
        SerialPort1.Close()
        ' A missing or busy port shows the failure in the title and leaves the spinners as they are.
        Try
            ' Only Open is inside the Try. The read, close and Posli_Povel steps below run outside
            ' it, and Posli_Povel catches its own errors.
            SerialPort1.Open()
        Catch ex As Exception
            Text = "Failure:" + ex.Message
            Exit Sub
        End Try
        ' ReadExisting does not wait. It returns only bytes already buffered, which may be none,
        ' and that result replaces Fvfoa.
        Module1.Fvfoa = SerialPort1.ReadExisting()
        ' Closing here leaves the port in the closed state that Posli_Povel starts from, although
        ' Posli_Povel also closes it before opening.
        SerialPort1.Close()
        Module1.Povel = "FA;"
        ' After Posli_Povel returns, Fvfoa holds the radio's reply to the bare FA query instead of
        ' the bytes read above.
        Call Posli_Povel()
        ' FtoDisplay runs after the reply is in Fvfoa, so it sees the radio's answer. If
        ' Posli_Povel failed to open the port, Fvfoa still holds the text read before the query.
        Call Module1.FtoDisplay()
    End Sub

    ''' <summary>
    ''' The title uses the current br1, so it pairs the new port with whatever baud rate was last
    ''' chosen. It is set before Nastav_com runs.
    ''' </summary>
    Private Sub COM3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles COM3ToolStripMenuItem.Click
        ' jmenoportu is assigned before the title is built, so the title shows the new port.
        ' Nastav_com then closes the port and copies both jmenoportu and br1 into SerialPort1.
        Module1.jmenoportu = "COM3"
        Me.Text = Module1.Text1 & jmenoportu & ", Baud: " & br1
        Call Nastav_com()
    End Sub

    Private Sub COM4ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles COM4ToolStripMenuItem.Click
        Module1.jmenoportu = "COM4"
        Me.Text = Module1.Text1 & jmenoportu & ", Baud: " & br1
        Call Nastav_com()
    End Sub


    Private Sub COM11ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles COM11ToolStripMenuItem.Click
        Module1.jmenoportu = "COM11"
        Me.Text = Module1.Text1 & jmenoportu & ", Baud: " & br1
        Call Nastav_com()
    End Sub

    Private Sub COM12ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles COM12ToolStripMenuItem.Click
        Module1.jmenoportu = "COM12"
        Me.Text = Module1.Text1 & jmenoportu & ", Baud: " & br1
        Call Nastav_com()
    End Sub


    ''' <summary>
    ''' The title is rebuilt with the current port name before Nastav_com applies the new rate.
    ''' </summary>
    Private Sub Baud38400ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Baud38400ToolStripMenuItem.Click
        ' The new rate reaches SerialPort1 only through Nastav_com, and the port is opened with it
        ' by the next Posli_Povel call.
        Module1.br1 = 38400
        Me.Text = Module1.Text1 & jmenoportu & ", Baud: " & br1
        Call Nastav_com()

    End Sub

    Private Sub Baud19200ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Baud19200ToolStripMenuItem.Click
        Module1.br1 = 19200
        Me.Text = Module1.Text1 & jmenoportu & ", Baud: " & br1
        Call Nastav_com()
    End Sub

    Private Sub Baud9600ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Baud9600ToolStripMenuItem.Click
        Module1.br1 = 9600
        Me.Text = Module1.Text1 & jmenoportu & ", Baud: " & br1
        Call Nastav_com()
    End Sub

    Private Sub PowerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PowerToolStripMenuItem.Click
        ' The meter items send MS followed by two digits: 00, 50, 20 or 30.
        Module1.Povel = "MS00;"
        Call Posli_Povel()

    End Sub

    Private Sub SWRToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SWRToolStripMenuItem.Click
        Module1.Povel = "MS50;"
        Call Posli_Povel()
    End Sub

    Private Sub ALCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ALCToolStripMenuItem.Click
        Module1.Povel = "MS20;"
        Call Posli_Povel()
    End Sub

    Private Sub VDdToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VDdToolStripMenuItem.Click
        Module1.Povel = "MS30;"
        Call Posli_Povel()
    End Sub
    Private Sub TestCOMToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestCOMToolStripMenuItem.Click
        ' This sends the bare FA query, as Button6 does, but without calling FtoDisplay. The reply
        ' therefore appears only in the title until the next Timer1 tick.
        Module1.Povel = "FA;"
        Call Posli_Povel()
    End Sub

    Private Sub TestTCPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestTCPToolStripMenuItem.Click
        Call TestTCP()
    End Sub
    Private Sub SETTCPPortToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SETTCPPortToolStripMenuItem.Click
        ' The text box contents are stored as they stand, including empty text, with no check that
        ' they form a port number.
        Module1.jmenoTCPportu = TextBox1.Text
        ' This title lasts only until the next Timer1 tick puts back TextTimer1.
        Me.Text = "localhost: " & Module1.jmenoTCPportu
    End Sub

    ''' <summary>
    ''' Each tick replaces any title set by the COM, baud, TCP-port or test handlers with
    ''' TextTimer1.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' TextTimer1 holds the title saved in Form1_Load. Each tick therefore also overwrites the
        ' command replies and failure messages that Posli_Povel puts in the title.
        Text = TextTimer1
    End Sub

End Class
