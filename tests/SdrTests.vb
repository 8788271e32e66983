Imports System.Net
Imports System.Net.Sockets
Imports App = Yaesu_Combo.My.MyProject
Imports Yaesu_Combo

<Collection("Program")>
Public Class SdrTests

    ''' <summary>
    ''' Puts the port number in TextBox1 and applies it with SET TCP port; the returned title reads
    ''' "localhost: " followed by the port.
    ''' </summary>
    Private Shared Function SetTcpPort(port As Integer) As String
        Return Program.ReadUi(Function()
                                  App.Forms.Form1.TextBox1.Text = port.ToString()
                                  App.Forms.Form1.SETTCPPortToolStripMenuItem.PerformClick()
                                  Return App.Forms.Form1.Text
                              End Function)
    End Function

    ''' <summary>
    ''' Runs Test TCP and returns TextBox1's back color, the only verdict these checks use.
    ''' </summary>
    Private Shared Function TestTcp() As Color
        Return Program.ReadUi(Function()
                                  App.Forms.Form1.TestTCPToolStripMenuItem.PerformClick()
                                  Return App.Forms.Form1.TextBox1.BackColor
                              End Function)
    End Function

    <Fact>
    Public Sub Test_TCP_turns_the_box_green_on_a_VFO_reply_and_red_otherwise()
        Assert.Equal(Color.LightSeaGreen, TestTcp())
        Assert.Equal("VFOA" & vbLf, Program.ReadUi(Function() App.Forms.Form1.Text))
        ' Serves "RPRT -1" on its first connection and closes the second one unanswered.
        Dim other As TcpListener = Program.Answering("RPRT -1" & vbLf, "")
        Try
            SetTcpPort(Program.FreePort())
            ' Nothing listens on a fresh free port, so the box turns red.
            Assert.Equal(Color.Red, TestTcp())
            SetTcpPort(CType(other.LocalEndpoint, IPEndPoint).Port)
            ' A reply that doesn't start with VFO also gives red, and Module1.OdpovedTCP is left
            ' empty; the unanswered second connection gives red again.
            Assert.Equal(Color.Red, TestTcp())
            Assert.Equal("", Module1.OdpovedTCP)
            Assert.Equal(Color.Red, TestTcp())
        Finally
            SetTcpPort(4532)
            other.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub SET_TCP_port_sends_the_next_query_to_that_port()
        Dim port As Integer = Program.FreePort()
        Dim sdr As Process = Program.StartSdr(port, "3573000", "LSB")
        Try
            Assert.Equal("localhost: " & port, SetTcpPort(port))
            ' R ENTER (Button4) now asks the new port: LSB becomes MD01, and 3573000 is
            ' zero-padded to FA003573000.
            Assert.Equal({"MD01;", "FA003573000;"}, Program.Sent(Sub() App.Forms.Form1.Button4.PerformClick()))
            SetTcpPort(Program.FreePort())
            Dim titles As New List(Of String)
            ' Records every title set during Test TCP, so a "Failure:" title that is replaced
            ' later in the same click still counts; the handler is removed within the same UI
            ' call.
            Dim record As EventHandler = Sub(sender, e) titles.Add(App.Forms.Form1.Text)
            Program.OnUi(Sub()
                             AddHandler App.Forms.Form1.TextChanged, record
                             App.Forms.Form1.TestTCPToolStripMenuItem.PerformClick()
                             RemoveHandler App.Forms.Form1.TextChanged, record
                         End Sub)
            Assert.Contains(titles, Function(title) title.StartsWith("Failure:"))
        Finally
            SetTcpPort(4532)
            sdr.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub R_ENTER_copies_the_SDR_mode_and_frequency_to_the_radio()
        ' USB maps to MD02 and 7074000 Hz to FA007074000, whose 1 MHz digit 7 lands in
        ' NumericUpDown3.
        Assert.Equal({"MD02;", "FA007074000;"}, Program.Sent(Sub() App.Forms.Form1.Button4.PerformClick()))
        Assert.Equal("USB", Program.ReadUi(Function() App.Forms.Form1.Label1.Text))
        Assert.Equal(7D, Program.ReadUi(Function() App.Forms.Form1.NumericUpDown3.Value))
    End Sub

    <Fact>
    Public Sub R_ENTER_sends_no_mode_for_an_unmapped_mode_and_stops_at_an_empty_reply()
        Dim port As Integer = Program.FreePort()
        Dim sdr As Process = Program.StartSdr(port, "7030000", "CW")
        ' Answering serves one reply per connection: emptyMode closes its first connection
        ' unanswered, while emptyFrequency answers the first with USB and closes the second.
        Dim emptyMode As TcpListener = Program.Answering("")
        Dim emptyFrequency As TcpListener = Program.Answering("USB" & vbLf, "")
        Try
            SetTcpPort(port)
            Program.Sent(Sub() App.Forms.Form1.ABToolStripMenuItem.PerformClick())
            ' CW has no MD mapping, so only the frequency goes out.
            Assert.Equal({"FA007030000;"}, Program.Sent(Sub() App.Forms.Form1.Button4.PerformClick()))
            SetTcpPort(CType(emptyMode.LocalEndpoint, IPEndPoint).Port)
            ' An empty first reply stops R ENTER before it sends anything.
            Assert.Empty(Program.Sent(Sub() App.Forms.Form1.Button4.PerformClick()))
            SetTcpPort(CType(emptyFrequency.LocalEndpoint, IPEndPoint).Port)
            ' The mode arrives but the next reply is empty, so only MD02 goes out.
            Assert.Equal({"MD02;"}, Program.Sent(Sub() App.Forms.Form1.Button4.PerformClick()))
        Finally
            SetTcpPort(4532)
            sdr.Kill()
            emptyMode.Stop()
            emptyFrequency.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub R_ENTER_maps_each_SDR_mode_and_pads_each_frequency_length()
        ' WFM maps to MD04 shown as FM, FM to MD0B shown as FM-N, and the six-digit 954000 pads to
        ' 000954000.
        Dim table As (Hertz As String, Mode As String, Commands As String(), Label As String)() = {
            ("95000000", "WFM", {"MD04;", "FA095000000;"}, "FM"), ("29600000", "FM", {"MD0B;", "FA029600000;"}, "FM-N"),
            ("954000", "AM", {"MD05;", "FA000954000;"}, "AM")}
        For Each row In table
            Dim port As Integer = Program.FreePort()
            Dim sdr As Process = Program.StartSdr(port, row.Hertz, row.Mode)
            Try
                SetTcpPort(port)
                Assert.Equal(row.Commands, Program.Sent(Sub() App.Forms.Form1.Button4.PerformClick()))
                Assert.Equal(row.Label, Program.ReadUi(Function() App.Forms.Form1.Label1.Text))
            Finally
                SetTcpPort(4532)
                sdr.Kill()
            End Try
        Next
    End Sub
End Class
