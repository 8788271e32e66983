Imports App = Yaesu_Combo.My.MyProject
Imports Yaesu_Combo

''' <summary>
''' Shares the Program fixture, so these tests run one at a time on its UI thread; tests that change
''' port or baud put COM3 and 38400 back.
''' </summary>
<Collection("Program")>
Public Class MainWindowTests

    ''' <summary>
    ''' Writes the digits into NumericUpDown2 to 8 in order; a call with fewer than seven throws,
    ''' and extras are ignored. It sets controls, so run it only inside OnUi, ReadUi or Sent.
    ''' </summary>
    Private Shared Sub SetDigits(window As Form1, ParamArray digits As Integer())
        Dim spinners As NumericUpDown() = {window.NumericUpDown2, window.NumericUpDown3, window.NumericUpDown4, window.NumericUpDown5, window.NumericUpDown6, window.NumericUpDown7, window.NumericUpDown8}
        For i As Integer = 0 To 6
            spinners(i).Value = digits(i)
        Next
    End Sub

    <Fact>
    Public Sub Program_starts_with_Form1_as_its_main_window()
        ' The fixture reads StartTitle right after start, before any test can change the title, so
        ' test order doesn't matter here.
        Assert.Equal("FT-710 controller, v1.1, PELVELIN", Program.StartTitle)
        ' Application.OpenForms(0) is the first form opened, which must be Form1 as the startup
        ' window.
        Assert.True(Program.ReadUi(Function() Application.OpenForms(0) Is App.Forms.Form1 AndAlso App.Forms.Form1.Visible))
    End Sub

    <Fact>
    Public Sub Enter_and_VFO_items_send_the_spinner_digits()
        ' The command pads the seven spinner digits with a 0 on each side to nine digits, so
        ' 1,4,0,7,4,0,0 becomes FA0 1407400 0, that is FA014074000.
        Assert.Equal({"FA014074000;"}, Program.Sent(Sub()
                                                        SetDigits(App.Forms.Form1, 1, 4, 0, 7, 4, 0, 0)
                                                        App.Forms.Form1.Button1.PerformClick()
                                                    End Sub))
        ' The spinners keep those digits, so VFO A and VFO B send the same value, first as FA and
        ' then as FB.
        Assert.Equal({"FA014074000;", "FB014074000;"}, Program.Sent(Sub()
                                                                        App.Forms.Form1.VFOAToolStripMenuItem.PerformClick()
                                                                        App.Forms.Form1.VFOBToolStripMenuItem.PerformClick()
                                                                    End Sub))
    End Sub

    <Fact>
    Public Sub Single_command_menu_items_send_their_command()
        ' Each row pairs a Form1 menu item with the one command its click must add to COM3.log.
        Dim table As (Item As Func(Of Form1, ToolStripItem), Command As String)() = {
            (Function(f) f.ABToolStripMenuItem, "AB;"), (Function(f) f.SwapABToolStripMenuItem, "SV;"),
            (Function(f) f.SplitONToolStripMenuItem, "ST1;"), (Function(f) f.SplitOFFToolStripMenuItem, "ST0;"),
            (Function(f) f.PREAMP1ToolStripMenuItem, "PA01;"), (Function(f) f.PREAMP2ToolStripMenuItem, "PA02;"),
            (Function(f) f.PREAMPOFFToolStripMenuItem, "PA00;"), (Function(f) f.ATT6DBToolStripMenuItem, "RA01;"),
            (Function(f) f.ATT12dBToolStripMenuItem, "RA02;"), (Function(f) f.ATT18DBToolStripMenuItem, "RA03;"),
            (Function(f) f.ATTOFFToolStripMenuItem, "RA00;"), (Function(f) f.ToneOFFToolStripMenuItem, "CT00;"),
            (Function(f) f.ENCONDECOFFToolStripMenuItem, "CT02;"), (Function(f) f.ENCONDECONToolStripMenuItem, "CT01;"),
            (Function(f) f.DupOFFToolStripMenuItem, "OS00;"), (Function(f) f.DupMinusToolStripMenuItem, "OS02;"),
            (Function(f) f.DupPlusToolStripMenuItem, "OS01;"), (Function(f) f.HzToolStripMenuItem, "SH0003;"),
            (Function(f) f.HzToolStripMenuItem1, "SH0006;"), (Function(f) f.HzToolStripMenuItem2, "SH0011;"),
            (Function(f) f.HzToolStripMenuItem3, "SH0013;"), (Function(f) f.HzToolStripMenuItem4, "SH0017;"),
            (Function(f) f.HzToolStripMenuItem5, "SH0020;"), (Function(f) f.HzToolStripMenuItem6, "SH0022;"),
            (Function(f) f.HzToolStripMenuItem7, "SH0023;"), (Function(f) f.MuteToolStripMenuItem, "AG0000;"),
            (Function(f) f.Audio20ToolStripMenuItem, "AG0042;"), (Function(f) f.RFMaxToolStripMenuItem, "RG0255;"),
            (Function(f) f.SQ100ToolStripMenuItem, "SQ0100;"), (Function(f) f.SQ12ToolStripMenuItem, "SQ0012;"),
            (Function(f) f.SQOpenToolStripMenuItem, "SQ0001;"), (Function(f) f.PowerToolStripMenuItem, "MS00;"),
            (Function(f) f.SWRToolStripMenuItem, "MS50;"), (Function(f) f.ALCToolStripMenuItem, "MS20;"),
            (Function(f) f.VDdToolStripMenuItem, "MS30;"), (Function(f) f.Watt10ToolStripMenuItem, "PC010;"),
            (Function(f) f.Watt30ToolStripMenuItem, "PC030;"), (Function(f) f.Watt50ToolStripMenuItem, "PC050;"),
            (Function(f) f.Watt80ToolStripMenuItem, "PC080;"), (Function(f) f.StartToolStripMenuItem, "AC003;"),
            (Function(f) f.ONToolStripMenuItem, "AC001;"), (Function(f) f.OFFToolStripMenuItem, "AC000;"),
            (Function(f) f.TXONToolStripMenuItem, "TX1;"), (Function(f) f.TXOFFToolStripMenuItem, "TX0;"),
            (Function(f) f.RadioONToolStripMenuItem, "PS1;"), (Function(f) f.RadioOFFToolStripMenuItem, "PS0;")}
        For Each row In table
            ' Sent returns only lines logged during this click, so the one-element array also
            ' proves nothing else went out.
            Assert.Equal({row.Command}, Program.Sent(Sub() row.Item(App.Forms.Form1).PerformClick()))
        Next
    End Sub

    <Fact>
    Public Sub Mode_items_send_their_mode_and_set_the_mode_label()
        ' Each mode item sends one MD command and writes the mode's short name into Label1.
        Dim table As (Item As Func(Of Form1, ToolStripItem), Command As String, Label As String)() = {
            (Function(f) f.USBToolStripMenuItem, "MD02;", "USB"), (Function(f) f.LSBToolStripMenuItem, "MD01;", "LSB"),
            (Function(f) f.AMToolStripMenuItem, "MD05;", "AM"), (Function(f) f.AMNarToolStripMenuItem, "MD0D;", "AM-N"),
            (Function(f) f.FMToolStripMenuItem, "MD04;", "FM"), (Function(f) f.FMNToolStripMenuItem, "MD0B;", "FM-N")}
        For Each row In table
            Assert.Equal({row.Command}, Program.Sent(Sub() row.Item(App.Forms.Form1).PerformClick()))
            Assert.Equal(row.Label, Program.ReadUi(Function() App.Forms.Form1.Label1.Text))
        Next
    End Sub

    <Fact>
    Public Sub Band_items_send_their_preset_in_order_and_show_it()
        ' Plain band items send MD02 and then the frequency; CB3 and KHzAM send longer sequences,
        ' and every sequence ends with its FA command.
        Dim table As (Item As Func(Of Form1, ToolStripItem), Commands As String())() = {
            (Function(f) f.MToolStripMenuItem, {"MD02;", "FA001840000;"}), (Function(f) f.MToolStripMenuItem1, {"MD02;", "FA003573000;"}),
            (Function(f) f.MToolStripMenuItem2, {"MD02;", "FA007074000;"}), (Function(f) f.MToolStripMenuItem3, {"MD02;", "FA010136000;"}),
            (Function(f) f.MToolStripMenuItem4, {"MD02;", "FA014074000;"}), (Function(f) f.MToolStripMenuItem5, {"MD02;", "FA018100000;"}),
            (Function(f) f.MToolStripMenuItem6, {"MD02;", "FA021074000;"}), (Function(f) f.MToolStripMenuItem7, {"MD02;", "FA024915000;"}),
            (Function(f) f.MToolStripMenuItem8, {"MD02;", "FA028074000;"}), (Function(f) f.MToolStripMenuItem9, {"MD02;", "FA050313000;"}),
            (Function(f) f.MToolStripMenuItem10, {"MD02;", "FA070100000;"}),
            (Function(f) f.CB3ToolStripMenuItem, {"PC010;", "MD0B;", "AG0042;", "SQ0012;", "FA026985000;"}),
            (Function(f) f.KHzAMToolStripMenuItem, {"MD05;", "AG0042;", "SQ0100;", "FA000954000;"})}
        For Each row In table
            Assert.Equal(row.Commands, Program.Sent(Sub() row.Item(App.Forms.Form1).PerformClick()))
            ' The spinners show the seven characters after FA0 of the last command, e.g.
            ' FA001840000 gives 0184000.
            Assert.Equal(row.Commands.Last().Substring(3, 7), Program.ReadUi(Function() Program.Digits(App.Forms.Form1)))
        Next
    End Sub

    <Fact>
    Public Sub R_and_Test_COM_read_the_radio_frequency()
        Program.Sent(Sub()
                         SetDigits(App.Forms.Form1, 2, 1, 0, 7, 4, 0, 0)
                         App.Forms.Form1.Button1.PerformClick()
                         SetDigits(App.Forms.Form1, 0, 0, 0, 0, 0, 0, 0)
                     End Sub)
        Assert.Equal({"FA;"}, Program.Sent(Sub() App.Forms.Form1.Button6.PerformClick()))
        Assert.Equal("2107400", Program.ReadUi(Function() Program.Digits(App.Forms.Form1)))
        ' Test COM writes the query and the reply back to back into the title.
        Assert.Equal("FA;FA021074000;", Program.ReadUi(Function()
                                                             App.Forms.Form1.TestCOMToolStripMenuItem.PerformClick()
                                                             Return App.Forms.Form1.Text
                                                         End Function))
    End Sub

    <Fact>
    Public Sub COM_and_Baud_items_set_the_title_and_the_port_of_the_next_command()
        File.Delete("COM4.log")
        Dim com4 As Process = Program.StartRadio("COM4")
        Try
            ' Choosing a port writes it and the current baud, still the default 38400, into the
            ' title.
            Assert.Equal("FT-710: COM4, Baud: 38400", Program.ReadUi(Function()
                                                                        App.Forms.Form1.COM4ToolStripMenuItem.PerformClick()
                                                                        Return App.Forms.Form1.Text
                                                                    End Function))
            ' AB lands in COM4.log because the next command opens whichever port was chosen last.
            Assert.Equal({"AB;"}, Program.Sent(Sub() App.Forms.Form1.ABToolStripMenuItem.PerformClick(), "COM4"))
            Assert.Equal("FT-710: COM3, Baud: 9600", Program.ReadUi(Function()
                                                                       App.Forms.Form1.COM3ToolStripMenuItem.PerformClick()
                                                                       App.Forms.Form1.Baud9600ToolStripMenuItem.PerformClick()
                                                                       Return App.Forms.Form1.Text
                                                                   End Function))
            ' After switching back to COM3 at 9600 baud, SV shows up in COM3.log.
            Assert.Equal({"SV;"}, Program.Sent(Sub() App.Forms.Form1.SwapABToolStripMenuItem.PerformClick()))
        Finally
            ' Restoring COM3 and 38400 in Finally leaves the defaults for later tests, whatever
            ' failed above.
            Program.OnUi(Sub()
                             App.Forms.Form1.COM3ToolStripMenuItem.PerformClick()
                             App.Forms.Form1.Baud38400ToolStripMenuItem.PerformClick()
                         End Sub)
            com4.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Commands_to_a_missing_port_show_the_failure_in_the_title()
        ' Clears the title, runs the work on the UI thread and reports whether the title then
        ' starts with "Failure:", so an earlier failure can't satisfy a later check.
        Dim failed As Func(Of Action, Boolean) = Function(work) Program.ReadUi(Function()
                                                                                   App.Forms.Form1.Text = ""
                                                                                   work()
                                                                                   Return App.Forms.Form1.Text.StartsWith("Failure:")
                                                                               End Function)
        Program.OnUi(Sub() App.Forms.Form1.COM11ToolStripMenuItem.PerformClick())
        Try
            ' The checks cover separate sending paths: a menu item, the R read, the power window,
            ' the squelch window and Form2's ENTER.
            Assert.True(failed(Sub() App.Forms.Form1.ABToolStripMenuItem.PerformClick()))
            Assert.True(failed(Sub() App.Forms.Form1.Button6.PerformClick()))
            Assert.True(failed(Sub()
                                   App.Forms.Form1.VíceToolStripMenuItem.PerformClick()
                                   App.Forms.Form3.Button3.PerformClick()
                                   App.Forms.Form3.Close()
                               End Sub))
            Assert.True(failed(Sub()
                                   App.Forms.Form1.SQMoreToolStripMenuItem.PerformClick()
                                   App.Forms.Form4.Button3.PerformClick()
                                   App.Forms.Form4.Close()
                               End Sub))
            Dim window As Form2 = Program.ReadUi(Function()
                                                     App.Forms.Form1.DigiBandToolStripMenuItem.PerformClick()
                                                     App.Forms.Form2.MToolStripMenuItem2.PerformClick()
                                                     Return App.Forms.Form2
                                                 End Function)
            Assert.True(failed(Sub() window.ENTERToolStripMenuItem.PerformClick()))
            ' Form2 disposes itself on ENTER even when the send failed.
            Assert.True(Program.ReadUi(Function() window.IsDisposed))
        Finally
            ' Restored in Finally, so later tests send to COM3 again.
            Program.OnUi(Sub() App.Forms.Form1.COM3ToolStripMenuItem.PerformClick())
        End Try
    End Sub

    <Fact>
    Public Sub Power_window_sends_PC_with_three_digits()
        ' Form3's value is zero-padded to three digits, 5 giving PC005 and 50 giving PC050; the
        ' window stays open between clicks and is closed inside Sent so it isn't left for later
        ' tests.
        Assert.Equal({"PC005;", "PC050;"}, Program.Sent(Sub()
                                                            App.Forms.Form1.VíceToolStripMenuItem.PerformClick()
                                                            App.Forms.Form3.NumericUpDown1.Value = 5
                                                            App.Forms.Form3.Button3.PerformClick()
                                                            App.Forms.Form3.NumericUpDown1.Value = 50
                                                            App.Forms.Form3.Button3.PerformClick()
                                                            App.Forms.Form3.Close()
                                                        End Sub))
    End Sub

    <Fact>
    Public Sub Squelch_window_sends_SQ_with_four_digits()
        ' Form4 pads to four digits: 7 gives SQ0007 and 30 gives SQ0030.
        Assert.Equal({"SQ0007;", "SQ0030;"}, Program.Sent(Sub()
                                                              App.Forms.Form1.SQMoreToolStripMenuItem.PerformClick()
                                                              App.Forms.Form4.NumericUpDown1.Value = 7
                                                              App.Forms.Form4.Button3.PerformClick()
                                                              App.Forms.Form4.NumericUpDown1.Value = 30
                                                              App.Forms.Form4.Button3.PerformClick()
                                                              App.Forms.Form4.Close()
                                                          End Sub))
    End Sub

    <Fact>
    Public Sub Timer_puts_the_saved_title_back()
        Const saved As String = "FT-710 controller, v1.1, PELVELIN"
        ' Choosing a baud replaces the saved title; the program's timer is then expected to put it
        ' back.
        Assert.NotEqual(saved, Program.ReadUi(Function()
                                                  App.Forms.Form1.Baud38400ToolStripMenuItem.PerformClick()
                                                  Return App.Forms.Form1.Text
                                              End Function))
        ' Polls every 200 ms on the test thread and reads the title through ReadUi, so the UI
        ' thread keeps running its timer; the 25-second deadline bounds the wait, and the last
        ' assert shows the title if it never came back.
        Dim deadline As Date = Now.AddSeconds(25)
        While Program.ReadUi(Function() App.Forms.Form1.Text) <> saved AndAlso Now < deadline
            Thread.Sleep(200)
        End While
        Assert.Equal(saved, Program.ReadUi(Function() App.Forms.Form1.Text))
    End Sub
End Class
