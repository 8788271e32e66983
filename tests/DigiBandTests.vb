Imports App = Yaesu_Combo.My.MyProject
Imports Yaesu_Combo

<Collection("Program")>
Public Class DigiBandTests

    ''' <summary>
    ''' Reads each item's Text in order, so menu layouts compare as plain string arrays; it touches
    ''' controls, so callers run it inside ReadUi.
    ''' </summary>
    Private Shared Function Texts(items As ToolStripItemCollection) As String()
        Return items.Cast(Of ToolStripItem)().Select(Function(item) item.Text).ToArray()
    End Function

    <Fact>
    Public Sub Digi_Band_opens_with_its_menus_and_the_current_band_and_mode()
        Program.OnUi(Sub() App.Forms.Form1.DigiBandToolStripMenuItem.PerformClick())
        Try
            Assert.True(Program.ReadUi(Function() App.Forms.Form2.Visible))
            ' The label joins the shared Module1.band and Module1.digimode with " m ", so 40 and
            ' FT8 give "40 m FT8".
            Assert.Equal(Module1.band & " m " & Module1.digimode, Program.ReadUi(Function() App.Forms.Form2.Label4.Text))
            Assert.Equal({"Band", "Mode", "SET for USB", "ENTER"}, Program.ReadUi(Function() Texts(App.Forms.Form2.MenuStrip1.Items)))
            Assert.Equal({"160 m", "80 m", "40 m", "30 m", "20 m", "17 m", "15 m", "12 m", "10 m", "6 m", "4 m"}, Program.ReadUi(Function() Texts(App.Forms.Form2.BandToolStripMenuItem.DropDownItems)))
            Assert.Equal({"RTTY", "MFSK16", "PSK", "FT8", "WSPR"}, Program.ReadUi(Function() Texts(App.Forms.Form2.ModeToolStripMenuItem.DropDownItems)))
        Finally
            ' Closing in Finally keeps a failed assertion from leaving Form2 open for the next
            ' test.
            Program.OnUi(Sub() App.Forms.Form2.Close())
        End Try
    End Sub

    <Fact>
    Public Sub Band_and_Mode_items_only_update_the_label()
        ' Opening the window and picking the third band item (40 m) and FT8 must add no line to
        ' COM3.log; only the label changes.
        Assert.Empty(Program.Sent(Sub()
                                      App.Forms.Form1.DigiBandToolStripMenuItem.PerformClick()
                                      App.Forms.Form2.MToolStripMenuItem2.PerformClick()
                                      App.Forms.Form2.FT8ToolStripMenuItem.PerformClick()
                                  End Sub))
        Assert.Equal("40 m FT8", Program.ReadUi(Function() App.Forms.Form2.Label4.Text))
        Program.OnUi(Sub() App.Forms.Form2.Close())
    End Sub

    <Fact>
    Public Sub Enter_sends_the_pair_shows_it_and_closes_the_window_and_sends_nothing_for_an_unlisted_band()
        Dim window As Form2 = Program.ReadUi(Function()
                                                 App.Forms.Form1.DigiBandToolStripMenuItem.PerformClick()
                                                 App.Forms.Form2.MToolStripMenuItem2.PerformClick()
                                                 App.Forms.Form2.FT8ToolStripMenuItem.PerformClick()
                                                 Return App.Forms.Form2
                                             End Function)
        ' ENTER sends the chosen frequency as one FA command; Form1's spinners then hold the seven
        ' characters after FA0, FA007074000 giving 0707400.
        Assert.Equal({"FA007074000;"}, Program.Sent(Sub() window.ENTERToolStripMenuItem.PerformClick()))
        Assert.Equal("0707400", Program.ReadUi(Function() Program.Digits(App.Forms.Form1)))
        Assert.True(Program.ReadUi(Function() window.IsDisposed))
        ' After the 954 kHz AM preset, the reopened Form2 starts from a band that is not among its
        ' items, so ENTER sends nothing yet still disposes the window.
        window = Program.ReadUi(Function()
                                    App.Forms.Form1.KHzAMToolStripMenuItem.PerformClick()
                                    App.Forms.Form1.ABToolStripMenuItem.PerformClick()
                                    App.Forms.Form1.DigiBandToolStripMenuItem.PerformClick()
                                    Return App.Forms.Form2
                                End Function)
        Assert.Empty(Program.Sent(Sub() window.ENTERToolStripMenuItem.PerformClick()))
        Assert.True(Program.ReadUi(Function() window.IsDisposed))
    End Sub

    <Fact>
    Public Sub SET_for_USB_sends_its_five_commands_in_order()
        ' These are the same five strings that Form1's USB, Watt80, Audio20, SQ100 and RFMax items
        ' send one at a time, here in this fixed order.
        Assert.Equal({"MD02;", "PC080;", "AG0042;", "SQ0100;", "RG0255;"}, Program.Sent(Sub()
                                                                                           App.Forms.Form1.DigiBandToolStripMenuItem.PerformClick()
                                                                                           App.Forms.Form2.SETForUSBToolStripMenuItem.PerformClick()
                                                                                           App.Forms.Form2.Close()
                                                                                       End Sub))
    End Sub
End Class
