Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.VFOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VFOAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VFOBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ABToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwapABToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.USBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LSBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AMNarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FMNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CB3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KHzAMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreampToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PREAMP1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PREAMP2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PREAMPOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ATT6DBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ATT12dBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ATT18DBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ATTOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToneOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ENCONDECOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ENCONDECONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DuplexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DupOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DupMinusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DupPlusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WidthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HzToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HzToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HzToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HzToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HzToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HzToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HzToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HzToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DigiBandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GainSQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MuteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Audio20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RFMaxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SQ100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SQ12ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SQOpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SQMoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.COMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SETTCPPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestTCPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.COM3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.COM4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.COM11ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.COM12ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Baud38400ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Baud19200ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Baud9600ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestCOMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MeterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SWRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VDdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RFPowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Watt10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Watt30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Watt50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Watt80ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VíceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TunerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TXONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TXOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadioONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadioOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PelvelinAndFT710ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutPelvelinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutYaesuFT710ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutYaesuCATToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown1.Location = New System.Drawing.Point(12, 74)
        Me.NumericUpDown1.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown1.TabIndex = 2
        Me.NumericUpDown1.TabStop = False
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Visible = False
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown2.Location = New System.Drawing.Point(83, 74)
        Me.NumericUpDown2.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown2.TabIndex = 3
        Me.NumericUpDown2.TabStop = False
        Me.NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown3.Location = New System.Drawing.Point(154, 74)
        Me.NumericUpDown3.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown3.TabIndex = 4
        Me.NumericUpDown3.TabStop = False
        Me.NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.BackColor = System.Drawing.Color.Yellow
        Me.NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown4.Location = New System.Drawing.Point(228, 74)
        Me.NumericUpDown4.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown4.TabIndex = 5
        Me.NumericUpDown4.TabStop = False
        Me.NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.BackColor = System.Drawing.Color.Yellow
        Me.NumericUpDown5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown5.Location = New System.Drawing.Point(299, 74)
        Me.NumericUpDown5.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown5.TabIndex = 6
        Me.NumericUpDown5.TabStop = False
        Me.NumericUpDown5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown5.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'SerialPort1
        '
        Me.SerialPort1.PortName = "COM3"
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.BackColor = System.Drawing.Color.Yellow
        Me.NumericUpDown6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown6.Location = New System.Drawing.Point(370, 74)
        Me.NumericUpDown6.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown6.TabIndex = 23
        Me.NumericUpDown6.TabStop = False
        Me.NumericUpDown6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown6.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NumericUpDown7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown7.Location = New System.Drawing.Point(444, 74)
        Me.NumericUpDown7.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown7.TabIndex = 24
        Me.NumericUpDown7.TabStop = False
        Me.NumericUpDown7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NumericUpDown8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown8.Location = New System.Drawing.Point(516, 74)
        Me.NumericUpDown8.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(63, 37)
        Me.NumericUpDown8.TabIndex = 25
        Me.NumericUpDown8.TabStop = False
        Me.NumericUpDown8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Green
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(370, 124)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(156, 38)
        Me.Button1.TabIndex = 33
        Me.Button1.Text = "ENTER"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Green
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(12, 123)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(107, 38)
        Me.Button4.TabIndex = 86
        Me.Button4.Text = "R ENTER"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VFOToolStripMenuItem, Me.ModeToolStripMenuItem, Me.BandToolStripMenuItem, Me.PreampToolStripMenuItem, Me.ToneToolStripMenuItem, Me.DuplexToolStripMenuItem, Me.WidthToolStripMenuItem, Me.DigiBandToolStripMenuItem, Me.GainSQToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(-3, 32)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(541, 28)
        Me.MenuStrip1.TabIndex = 89
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'VFOToolStripMenuItem
        '
        Me.VFOToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VFOAToolStripMenuItem, Me.VFOBToolStripMenuItem, Me.ABToolStripMenuItem, Me.SwapABToolStripMenuItem, Me.SplitONToolStripMenuItem, Me.SplitOFFToolStripMenuItem})
        Me.VFOToolStripMenuItem.Name = "VFOToolStripMenuItem"
        Me.VFOToolStripMenuItem.Size = New System.Drawing.Size(48, 24)
        Me.VFOToolStripMenuItem.Text = "VFO"
        '
        'VFOAToolStripMenuItem
        '
        Me.VFOAToolStripMenuItem.Name = "VFOAToolStripMenuItem"
        Me.VFOAToolStripMenuItem.Size = New System.Drawing.Size(143, 24)
        Me.VFOAToolStripMenuItem.Text = "VFO A"
        '
        'VFOBToolStripMenuItem
        '
        Me.VFOBToolStripMenuItem.Name = "VFOBToolStripMenuItem"
        Me.VFOBToolStripMenuItem.Size = New System.Drawing.Size(143, 24)
        Me.VFOBToolStripMenuItem.Text = "VFO B"
        '
        'ABToolStripMenuItem
        '
        Me.ABToolStripMenuItem.Name = "ABToolStripMenuItem"
        Me.ABToolStripMenuItem.Size = New System.Drawing.Size(143, 24)
        Me.ABToolStripMenuItem.Text = "A to B"
        '
        'SwapABToolStripMenuItem
        '
        Me.SwapABToolStripMenuItem.Name = "SwapABToolStripMenuItem"
        Me.SwapABToolStripMenuItem.Size = New System.Drawing.Size(143, 24)
        Me.SwapABToolStripMenuItem.Text = "Swap A/B"
        '
        'SplitONToolStripMenuItem
        '
        Me.SplitONToolStripMenuItem.Name = "SplitONToolStripMenuItem"
        Me.SplitONToolStripMenuItem.Size = New System.Drawing.Size(143, 24)
        Me.SplitONToolStripMenuItem.Text = "Split ON"
        '
        'SplitOFFToolStripMenuItem
        '
        Me.SplitOFFToolStripMenuItem.Name = "SplitOFFToolStripMenuItem"
        Me.SplitOFFToolStripMenuItem.Size = New System.Drawing.Size(143, 24)
        Me.SplitOFFToolStripMenuItem.Text = "Split OFF"
        '
        'ModeToolStripMenuItem
        '
        Me.ModeToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ModeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.USBToolStripMenuItem, Me.LSBToolStripMenuItem, Me.AMToolStripMenuItem, Me.AMNarToolStripMenuItem, Me.FMToolStripMenuItem, Me.FMNToolStripMenuItem})
        Me.ModeToolStripMenuItem.Name = "ModeToolStripMenuItem"
        Me.ModeToolStripMenuItem.Size = New System.Drawing.Size(60, 24)
        Me.ModeToolStripMenuItem.Text = "Mode"
        '
        'USBToolStripMenuItem
        '
        Me.USBToolStripMenuItem.Name = "USBToolStripMenuItem"
        Me.USBToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.USBToolStripMenuItem.Text = "USB"
        '
        'LSBToolStripMenuItem
        '
        Me.LSBToolStripMenuItem.Name = "LSBToolStripMenuItem"
        Me.LSBToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.LSBToolStripMenuItem.Text = "LSB"
        '
        'AMToolStripMenuItem
        '
        Me.AMToolStripMenuItem.Name = "AMToolStripMenuItem"
        Me.AMToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.AMToolStripMenuItem.Text = "AM"
        '
        'AMNarToolStripMenuItem
        '
        Me.AMNarToolStripMenuItem.Name = "AMNarToolStripMenuItem"
        Me.AMNarToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.AMNarToolStripMenuItem.Text = "AM-N"
        '
        'FMToolStripMenuItem
        '
        Me.FMToolStripMenuItem.Name = "FMToolStripMenuItem"
        Me.FMToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.FMToolStripMenuItem.Text = "FM"
        '
        'FMNToolStripMenuItem
        '
        Me.FMNToolStripMenuItem.Name = "FMNToolStripMenuItem"
        Me.FMNToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.FMNToolStripMenuItem.Text = "FM-N"
        '
        'BandToolStripMenuItem
        '
        Me.BandToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MToolStripMenuItem, Me.MToolStripMenuItem1, Me.MToolStripMenuItem2, Me.MToolStripMenuItem3, Me.MToolStripMenuItem4, Me.MToolStripMenuItem5, Me.MToolStripMenuItem6, Me.MToolStripMenuItem7, Me.MToolStripMenuItem8, Me.MToolStripMenuItem9, Me.MToolStripMenuItem10, Me.CB3ToolStripMenuItem, Me.KHzAMToolStripMenuItem})
        Me.BandToolStripMenuItem.Name = "BandToolStripMenuItem"
        Me.BandToolStripMenuItem.Size = New System.Drawing.Size(55, 24)
        Me.BandToolStripMenuItem.Text = "Band"
        '
        'MToolStripMenuItem
        '
        Me.MToolStripMenuItem.Name = "MToolStripMenuItem"
        Me.MToolStripMenuItem.Size = New System.Drawing.Size(158, 24)
        Me.MToolStripMenuItem.Text = "160 m"
        '
        'MToolStripMenuItem1
        '
        Me.MToolStripMenuItem1.Name = "MToolStripMenuItem1"
        Me.MToolStripMenuItem1.Size = New System.Drawing.Size(158, 24)
        Me.MToolStripMenuItem1.Text = "80 m"
        '
        'MToolStripMenuItem2
        '
        Me.MToolStripMenuItem2.Name = "MToolStripMenuItem2"
        Me.MToolStripMenuItem2.Size = New System.Drawing.Size(158, 24)
        Me.MToolStripMenuItem2.Text = "40 m"
        '
        'MToolStripMenuItem3
        '
        Me.MToolStripMenuItem3.Name = "MToolStripMenuItem3"
        Me.MToolStripMenuItem3.Size = New System.Drawing.Size(158, 24)
        Me.MToolStripMenuItem3.Text = "30m"
        '
        'MToolStripMenuItem4
        '
        Me.MToolStripMenuItem4.Name = "MToolStripMenuItem4"
        Me.MToolStripMenuItem4.Size = New System.Drawing.Size(158, 24)
        Me.MToolStripMenuItem4.Text = "20 m"
        '
        'MToolStripMenuItem5
        '
        Me.MToolStripMenuItem5.Name = "MToolStripMenuItem5"
        Me.MToolStripMenuItem5.Size = New System.Drawing.Size(158, 24)
        Me.MToolStripMenuItem5.Text = "17 m"
        '
        'MToolStripMenuItem6
        '
        Me.MToolStripMenuItem6.Name = "MToolStripMenuItem6"
        Me.MToolStripMenuItem6.Size = New System.Drawing.Size(158, 24)
        Me.MToolStripMenuItem6.Text = "15 m"
        '
        'MToolStripMenuItem7
        '
        Me.MToolStripMenuItem7.Name = "MToolStripMenuItem7"
        Me.MToolStripMenuItem7.Size = New System.Drawing.Size(158, 24)
        Me.MToolStripMenuItem7.Text = "12 m"
        '
        'MToolStripMenuItem8
        '
        Me.MToolStripMenuItem8.Name = "MToolStripMenuItem8"
        Me.MToolStripMenuItem8.Size = New System.Drawing.Size(158, 24)
        Me.MToolStripMenuItem8.Text = "10 m"
        '
        'MToolStripMenuItem9
        '
        Me.MToolStripMenuItem9.Name = "MToolStripMenuItem9"
        Me.MToolStripMenuItem9.Size = New System.Drawing.Size(158, 24)
        Me.MToolStripMenuItem9.Text = "6 m"
        '
        'MToolStripMenuItem10
        '
        Me.MToolStripMenuItem10.Name = "MToolStripMenuItem10"
        Me.MToolStripMenuItem10.Size = New System.Drawing.Size(158, 24)
        Me.MToolStripMenuItem10.Text = "4 m"
        '
        'CB3ToolStripMenuItem
        '
        Me.CB3ToolStripMenuItem.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.CB3ToolStripMenuItem.Name = "CB3ToolStripMenuItem"
        Me.CB3ToolStripMenuItem.Size = New System.Drawing.Size(158, 24)
        Me.CB3ToolStripMenuItem.Text = "CB 3"
        '
        'KHzAMToolStripMenuItem
        '
        Me.KHzAMToolStripMenuItem.BackColor = System.Drawing.Color.LawnGreen
        Me.KHzAMToolStripMenuItem.Name = "KHzAMToolStripMenuItem"
        Me.KHzAMToolStripMenuItem.Size = New System.Drawing.Size(158, 24)
        Me.KHzAMToolStripMenuItem.Text = "954 kHz AM"
        '
        'PreampToolStripMenuItem
        '
        Me.PreampToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PreampToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PREAMP1ToolStripMenuItem, Me.PREAMP2ToolStripMenuItem, Me.PREAMPOFFToolStripMenuItem, Me.ATT6DBToolStripMenuItem, Me.ATT12dBToolStripMenuItem, Me.ATT18DBToolStripMenuItem, Me.ATTOFFToolStripMenuItem})
        Me.PreampToolStripMenuItem.Name = "PreampToolStripMenuItem"
        Me.PreampToolStripMenuItem.Size = New System.Drawing.Size(44, 24)
        Me.PreampToolStripMenuItem.Text = "IPO"
        '
        'PREAMP1ToolStripMenuItem
        '
        Me.PREAMP1ToolStripMenuItem.Name = "PREAMP1ToolStripMenuItem"
        Me.PREAMP1ToolStripMenuItem.Size = New System.Drawing.Size(167, 24)
        Me.PREAMP1ToolStripMenuItem.Text = "PRE AMP1"
        '
        'PREAMP2ToolStripMenuItem
        '
        Me.PREAMP2ToolStripMenuItem.Name = "PREAMP2ToolStripMenuItem"
        Me.PREAMP2ToolStripMenuItem.Size = New System.Drawing.Size(167, 24)
        Me.PREAMP2ToolStripMenuItem.Text = "PRE AMP2"
        '
        'PREAMPOFFToolStripMenuItem
        '
        Me.PREAMPOFFToolStripMenuItem.Name = "PREAMPOFFToolStripMenuItem"
        Me.PREAMPOFFToolStripMenuItem.Size = New System.Drawing.Size(167, 24)
        Me.PREAMPOFFToolStripMenuItem.Text = "PRE AMP OFF"
        '
        'ATT6DBToolStripMenuItem
        '
        Me.ATT6DBToolStripMenuItem.Name = "ATT6DBToolStripMenuItem"
        Me.ATT6DBToolStripMenuItem.Size = New System.Drawing.Size(167, 24)
        Me.ATT6DBToolStripMenuItem.Text = "ATT -6 dB"
        '
        'ATT12dBToolStripMenuItem
        '
        Me.ATT12dBToolStripMenuItem.Name = "ATT12dBToolStripMenuItem"
        Me.ATT12dBToolStripMenuItem.Size = New System.Drawing.Size(167, 24)
        Me.ATT12dBToolStripMenuItem.Text = "ATT -12 dB"
        '
        'ATT18DBToolStripMenuItem
        '
        Me.ATT18DBToolStripMenuItem.Name = "ATT18DBToolStripMenuItem"
        Me.ATT18DBToolStripMenuItem.Size = New System.Drawing.Size(167, 24)
        Me.ATT18DBToolStripMenuItem.Text = "ATT -18 dB"
        '
        'ATTOFFToolStripMenuItem
        '
        Me.ATTOFFToolStripMenuItem.Name = "ATTOFFToolStripMenuItem"
        Me.ATTOFFToolStripMenuItem.Size = New System.Drawing.Size(167, 24)
        Me.ATTOFFToolStripMenuItem.Text = "ATT OFF"
        '
        'ToneToolStripMenuItem
        '
        Me.ToneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToneOFFToolStripMenuItem, Me.ENCONDECOFFToolStripMenuItem, Me.ENCONDECONToolStripMenuItem})
        Me.ToneToolStripMenuItem.Name = "ToneToolStripMenuItem"
        Me.ToneToolStripMenuItem.Size = New System.Drawing.Size(53, 24)
        Me.ToneToolStripMenuItem.Text = "Tone"
        '
        'ToneOFFToolStripMenuItem
        '
        Me.ToneOFFToolStripMenuItem.Name = "ToneOFFToolStripMenuItem"
        Me.ToneOFFToolStripMenuItem.Size = New System.Drawing.Size(195, 24)
        Me.ToneOFFToolStripMenuItem.Text = "Tone OFF"
        '
        'ENCONDECOFFToolStripMenuItem
        '
        Me.ENCONDECOFFToolStripMenuItem.Name = "ENCONDECOFFToolStripMenuItem"
        Me.ENCONDECOFFToolStripMenuItem.Size = New System.Drawing.Size(195, 24)
        Me.ENCONDECOFFToolStripMenuItem.Text = "ENC ON/DEC OFF"
        '
        'ENCONDECONToolStripMenuItem
        '
        Me.ENCONDECONToolStripMenuItem.Name = "ENCONDECONToolStripMenuItem"
        Me.ENCONDECONToolStripMenuItem.Size = New System.Drawing.Size(195, 24)
        Me.ENCONDECONToolStripMenuItem.Text = "ENC ON/DEC ON"
        '
        'DuplexToolStripMenuItem
        '
        Me.DuplexToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DupOFFToolStripMenuItem, Me.DupMinusToolStripMenuItem, Me.DupPlusToolStripMenuItem})
        Me.DuplexToolStripMenuItem.Name = "DuplexToolStripMenuItem"
        Me.DuplexToolStripMenuItem.Size = New System.Drawing.Size(49, 24)
        Me.DuplexToolStripMenuItem.Text = "Dup"
        '
        'DupOFFToolStripMenuItem
        '
        Me.DupOFFToolStripMenuItem.Name = "DupOFFToolStripMenuItem"
        Me.DupOFFToolStripMenuItem.Size = New System.Drawing.Size(135, 24)
        Me.DupOFFToolStripMenuItem.Text = "Dup OFF"
        '
        'DupMinusToolStripMenuItem
        '
        Me.DupMinusToolStripMenuItem.Name = "DupMinusToolStripMenuItem"
        Me.DupMinusToolStripMenuItem.Size = New System.Drawing.Size(135, 24)
        Me.DupMinusToolStripMenuItem.Text = "Dup --"
        '
        'DupPlusToolStripMenuItem
        '
        Me.DupPlusToolStripMenuItem.Name = "DupPlusToolStripMenuItem"
        Me.DupPlusToolStripMenuItem.Size = New System.Drawing.Size(135, 24)
        Me.DupPlusToolStripMenuItem.Text = "Dup ++"
        '
        'WidthToolStripMenuItem
        '
        Me.WidthToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WidthToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HzToolStripMenuItem, Me.HzToolStripMenuItem1, Me.HzToolStripMenuItem2, Me.HzToolStripMenuItem3, Me.HzToolStripMenuItem4, Me.HzToolStripMenuItem5, Me.HzToolStripMenuItem6, Me.HzToolStripMenuItem7})
        Me.WidthToolStripMenuItem.Name = "WidthToolStripMenuItem"
        Me.WidthToolStripMenuItem.Size = New System.Drawing.Size(61, 24)
        Me.WidthToolStripMenuItem.Text = "Width"
        '
        'HzToolStripMenuItem
        '
        Me.HzToolStripMenuItem.Name = "HzToolStripMenuItem"
        Me.HzToolStripMenuItem.Size = New System.Drawing.Size(132, 24)
        Me.HzToolStripMenuItem.Text = "600 Hz"
        '
        'HzToolStripMenuItem1
        '
        Me.HzToolStripMenuItem1.Name = "HzToolStripMenuItem1"
        Me.HzToolStripMenuItem1.Size = New System.Drawing.Size(132, 24)
        Me.HzToolStripMenuItem1.Text = "1200 Hz"
        '
        'HzToolStripMenuItem2
        '
        Me.HzToolStripMenuItem2.Name = "HzToolStripMenuItem2"
        Me.HzToolStripMenuItem2.Size = New System.Drawing.Size(132, 24)
        Me.HzToolStripMenuItem2.Text = "2100 Hz"
        '
        'HzToolStripMenuItem3
        '
        Me.HzToolStripMenuItem3.Name = "HzToolStripMenuItem3"
        Me.HzToolStripMenuItem3.Size = New System.Drawing.Size(132, 24)
        Me.HzToolStripMenuItem3.Text = "2400 Hz"
        '
        'HzToolStripMenuItem4
        '
        Me.HzToolStripMenuItem4.Name = "HzToolStripMenuItem4"
        Me.HzToolStripMenuItem4.Size = New System.Drawing.Size(132, 24)
        Me.HzToolStripMenuItem4.Text = "2700 Hz"
        '
        'HzToolStripMenuItem5
        '
        Me.HzToolStripMenuItem5.Name = "HzToolStripMenuItem5"
        Me.HzToolStripMenuItem5.Size = New System.Drawing.Size(132, 24)
        Me.HzToolStripMenuItem5.Text = "3000 Hz"
        '
        'HzToolStripMenuItem6
        '
        Me.HzToolStripMenuItem6.Name = "HzToolStripMenuItem6"
        Me.HzToolStripMenuItem6.Size = New System.Drawing.Size(132, 24)
        Me.HzToolStripMenuItem6.Text = "3500 Hz"
        '
        'HzToolStripMenuItem7
        '
        Me.HzToolStripMenuItem7.Name = "HzToolStripMenuItem7"
        Me.HzToolStripMenuItem7.Size = New System.Drawing.Size(132, 24)
        Me.HzToolStripMenuItem7.Text = "4000 Hz"
        '
        'DigiBandToolStripMenuItem
        '
        Me.DigiBandToolStripMenuItem.Name = "DigiBandToolStripMenuItem"
        Me.DigiBandToolStripMenuItem.Size = New System.Drawing.Size(87, 24)
        Me.DigiBandToolStripMenuItem.Text = "Digi Band"
        '
        'GainSQToolStripMenuItem
        '
        Me.GainSQToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GainSQToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MuteToolStripMenuItem, Me.Audio20ToolStripMenuItem, Me.RFMaxToolStripMenuItem, Me.SQ100ToolStripMenuItem, Me.SQ12ToolStripMenuItem, Me.SQOpenToolStripMenuItem, Me.SQMoreToolStripMenuItem})
        Me.GainSQToolStripMenuItem.Name = "GainSQToolStripMenuItem"
        Me.GainSQToolStripMenuItem.Size = New System.Drawing.Size(76, 24)
        Me.GainSQToolStripMenuItem.Text = "Gain/SQ"
        '
        'MuteToolStripMenuItem
        '
        Me.MuteToolStripMenuItem.Name = "MuteToolStripMenuItem"
        Me.MuteToolStripMenuItem.Size = New System.Drawing.Size(154, 24)
        Me.MuteToolStripMenuItem.Text = "Mute audio"
        '
        'Audio20ToolStripMenuItem
        '
        Me.Audio20ToolStripMenuItem.Name = "Audio20ToolStripMenuItem"
        Me.Audio20ToolStripMenuItem.Size = New System.Drawing.Size(154, 24)
        Me.Audio20ToolStripMenuItem.Text = "Audio 20%"
        '
        'RFMaxToolStripMenuItem
        '
        Me.RFMaxToolStripMenuItem.Name = "RFMaxToolStripMenuItem"
        Me.RFMaxToolStripMenuItem.Size = New System.Drawing.Size(154, 24)
        Me.RFMaxToolStripMenuItem.Text = "RFG 100%"
        '
        'SQ100ToolStripMenuItem
        '
        Me.SQ100ToolStripMenuItem.Name = "SQ100ToolStripMenuItem"
        Me.SQ100ToolStripMenuItem.Size = New System.Drawing.Size(154, 24)
        Me.SQ100ToolStripMenuItem.Text = "SQ 100%"
        '
        'SQ12ToolStripMenuItem
        '
        Me.SQ12ToolStripMenuItem.Name = "SQ12ToolStripMenuItem"
        Me.SQ12ToolStripMenuItem.Size = New System.Drawing.Size(154, 24)
        Me.SQ12ToolStripMenuItem.Text = "SQ 12%"
        '
        'SQOpenToolStripMenuItem
        '
        Me.SQOpenToolStripMenuItem.Name = "SQOpenToolStripMenuItem"
        Me.SQOpenToolStripMenuItem.Size = New System.Drawing.Size(154, 24)
        Me.SQOpenToolStripMenuItem.Text = "SQ Open"
        '
        'SQMoreToolStripMenuItem
        '
        Me.SQMoreToolStripMenuItem.Name = "SQMoreToolStripMenuItem"
        Me.SQMoreToolStripMenuItem.Size = New System.Drawing.Size(154, 24)
        Me.SQMoreToolStripMenuItem.Text = "SQ ..."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 4.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(216, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 12)
        Me.Label3.TabIndex = 90
        Me.Label3.Text = "M"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 4.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(433, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 12)
        Me.Label4.TabIndex = 91
        Me.Label4.Text = "K"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.COMToolStripMenuItem, Me.MeterToolStripMenuItem, Me.RFPowerToolStripMenuItem, Me.TunerToolStripMenuItem, Me.TXToolStripMenuItem, Me.RadioToolStripMenuItem, Me.PelvelinAndFT710ToolStripMenuItem})
        Me.MenuStrip2.Location = New System.Drawing.Point(-3, 2)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(536, 28)
        Me.MenuStrip2.TabIndex = 93
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'COMToolStripMenuItem
        '
        Me.COMToolStripMenuItem.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.COMToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SETTCPPortToolStripMenuItem, Me.TestTCPToolStripMenuItem, Me.COM3ToolStripMenuItem, Me.COM4ToolStripMenuItem, Me.COM11ToolStripMenuItem, Me.COM12ToolStripMenuItem, Me.Baud38400ToolStripMenuItem, Me.Baud19200ToolStripMenuItem, Me.Baud9600ToolStripMenuItem, Me.TestCOMToolStripMenuItem})
        Me.COMToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.COMToolStripMenuItem.Name = "COMToolStripMenuItem"
        Me.COMToolStripMenuItem.Size = New System.Drawing.Size(54, 24)
        Me.COMToolStripMenuItem.Text = "COM"
        '
        'SETTCPPortToolStripMenuItem
        '
        Me.SETTCPPortToolStripMenuItem.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.SETTCPPortToolStripMenuItem.Name = "SETTCPPortToolStripMenuItem"
        Me.SETTCPPortToolStripMenuItem.Size = New System.Drawing.Size(227, 24)
        Me.SETTCPPortToolStripMenuItem.Text = "SET TCP port"
        '
        'TestTCPToolStripMenuItem
        '
        Me.TestTCPToolStripMenuItem.BackColor = System.Drawing.Color.Lime
        Me.TestTCPToolStripMenuItem.Name = "TestTCPToolStripMenuItem"
        Me.TestTCPToolStripMenuItem.Size = New System.Drawing.Size(227, 24)
        Me.TestTCPToolStripMenuItem.Text = "Test TCP SDR++ server"
        '
        'COM3ToolStripMenuItem
        '
        Me.COM3ToolStripMenuItem.Name = "COM3ToolStripMenuItem"
        Me.COM3ToolStripMenuItem.Size = New System.Drawing.Size(227, 24)
        Me.COM3ToolStripMenuItem.Text = "COM3"
        '
        'COM4ToolStripMenuItem
        '
        Me.COM4ToolStripMenuItem.Name = "COM4ToolStripMenuItem"
        Me.COM4ToolStripMenuItem.Size = New System.Drawing.Size(227, 24)
        Me.COM4ToolStripMenuItem.Text = "COM4"
        '
        'COM11ToolStripMenuItem
        '
        Me.COM11ToolStripMenuItem.Name = "COM11ToolStripMenuItem"
        Me.COM11ToolStripMenuItem.Size = New System.Drawing.Size(227, 24)
        Me.COM11ToolStripMenuItem.Text = "COM11"
        '
        'COM12ToolStripMenuItem
        '
        Me.COM12ToolStripMenuItem.Name = "COM12ToolStripMenuItem"
        Me.COM12ToolStripMenuItem.Size = New System.Drawing.Size(227, 24)
        Me.COM12ToolStripMenuItem.Text = "COM12"
        '
        'Baud38400ToolStripMenuItem
        '
        Me.Baud38400ToolStripMenuItem.Name = "Baud38400ToolStripMenuItem"
        Me.Baud38400ToolStripMenuItem.Size = New System.Drawing.Size(227, 24)
        Me.Baud38400ToolStripMenuItem.Text = "Baud 38400"
        '
        'Baud19200ToolStripMenuItem
        '
        Me.Baud19200ToolStripMenuItem.Name = "Baud19200ToolStripMenuItem"
        Me.Baud19200ToolStripMenuItem.Size = New System.Drawing.Size(227, 24)
        Me.Baud19200ToolStripMenuItem.Text = "Baud 19200"
        '
        'Baud9600ToolStripMenuItem
        '
        Me.Baud9600ToolStripMenuItem.Name = "Baud9600ToolStripMenuItem"
        Me.Baud9600ToolStripMenuItem.Size = New System.Drawing.Size(227, 24)
        Me.Baud9600ToolStripMenuItem.Text = "Baud 9600"
        '
        'TestCOMToolStripMenuItem
        '
        Me.TestCOMToolStripMenuItem.BackColor = System.Drawing.Color.Tomato
        Me.TestCOMToolStripMenuItem.Name = "TestCOMToolStripMenuItem"
        Me.TestCOMToolStripMenuItem.Size = New System.Drawing.Size(227, 24)
        Me.TestCOMToolStripMenuItem.Text = "Test COM"
        '
        'MeterToolStripMenuItem
        '
        Me.MeterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PowerToolStripMenuItem, Me.SWRToolStripMenuItem, Me.ALCToolStripMenuItem, Me.VDdToolStripMenuItem})
        Me.MeterToolStripMenuItem.Name = "MeterToolStripMenuItem"
        Me.MeterToolStripMenuItem.Size = New System.Drawing.Size(60, 24)
        Me.MeterToolStripMenuItem.Text = "Meter"
        '
        'PowerToolStripMenuItem
        '
        Me.PowerToolStripMenuItem.Name = "PowerToolStripMenuItem"
        Me.PowerToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.PowerToolStripMenuItem.Text = "Power"
        '
        'SWRToolStripMenuItem
        '
        Me.SWRToolStripMenuItem.Name = "SWRToolStripMenuItem"
        Me.SWRToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.SWRToolStripMenuItem.Text = "SWR"
        '
        'ALCToolStripMenuItem
        '
        Me.ALCToolStripMenuItem.Name = "ALCToolStripMenuItem"
        Me.ALCToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.ALCToolStripMenuItem.Text = "ALC"
        '
        'VDdToolStripMenuItem
        '
        Me.VDdToolStripMenuItem.Name = "VDdToolStripMenuItem"
        Me.VDdToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.VDdToolStripMenuItem.Text = "V dd"
        '
        'RFPowerToolStripMenuItem
        '
        Me.RFPowerToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RFPowerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Watt10ToolStripMenuItem, Me.Watt30ToolStripMenuItem, Me.Watt50ToolStripMenuItem, Me.Watt80ToolStripMenuItem, Me.VíceToolStripMenuItem})
        Me.RFPowerToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.RFPowerToolStripMenuItem.Name = "RFPowerToolStripMenuItem"
        Me.RFPowerToolStripMenuItem.Size = New System.Drawing.Size(82, 24)
        Me.RFPowerToolStripMenuItem.Text = "TX Power"
        '
        'Watt10ToolStripMenuItem
        '
        Me.Watt10ToolStripMenuItem.Name = "Watt10ToolStripMenuItem"
        Me.Watt10ToolStripMenuItem.Size = New System.Drawing.Size(135, 24)
        Me.Watt10ToolStripMenuItem.Text = "10 Watts"
        '
        'Watt30ToolStripMenuItem
        '
        Me.Watt30ToolStripMenuItem.Name = "Watt30ToolStripMenuItem"
        Me.Watt30ToolStripMenuItem.Size = New System.Drawing.Size(135, 24)
        Me.Watt30ToolStripMenuItem.Text = "30 Watts"
        '
        'Watt50ToolStripMenuItem
        '
        Me.Watt50ToolStripMenuItem.Name = "Watt50ToolStripMenuItem"
        Me.Watt50ToolStripMenuItem.Size = New System.Drawing.Size(135, 24)
        Me.Watt50ToolStripMenuItem.Text = "50 Watts"
        '
        'Watt80ToolStripMenuItem
        '
        Me.Watt80ToolStripMenuItem.Name = "Watt80ToolStripMenuItem"
        Me.Watt80ToolStripMenuItem.Size = New System.Drawing.Size(135, 24)
        Me.Watt80ToolStripMenuItem.Text = "80 Watts"
        '
        'VíceToolStripMenuItem
        '
        Me.VíceToolStripMenuItem.Name = "VíceToolStripMenuItem"
        Me.VíceToolStripMenuItem.Size = New System.Drawing.Size(135, 24)
        Me.VíceToolStripMenuItem.Text = "more ..."
        '
        'TunerToolStripMenuItem
        '
        Me.TunerToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TunerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartToolStripMenuItem, Me.ONToolStripMenuItem, Me.OFFToolStripMenuItem})
        Me.TunerToolStripMenuItem.Name = "TunerToolStripMenuItem"
        Me.TunerToolStripMenuItem.Size = New System.Drawing.Size(58, 24)
        Me.TunerToolStripMenuItem.Text = "Tuner"
        '
        'StartToolStripMenuItem
        '
        Me.StartToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.StartToolStripMenuItem.Name = "StartToolStripMenuItem"
        Me.StartToolStripMenuItem.Size = New System.Drawing.Size(109, 24)
        Me.StartToolStripMenuItem.Text = "Start"
        '
        'ONToolStripMenuItem
        '
        Me.ONToolStripMenuItem.Name = "ONToolStripMenuItem"
        Me.ONToolStripMenuItem.Size = New System.Drawing.Size(109, 24)
        Me.ONToolStripMenuItem.Text = "ON"
        '
        'OFFToolStripMenuItem
        '
        Me.OFFToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.OFFToolStripMenuItem.Name = "OFFToolStripMenuItem"
        Me.OFFToolStripMenuItem.Size = New System.Drawing.Size(109, 24)
        Me.OFFToolStripMenuItem.Text = "OFF"
        '
        'TXToolStripMenuItem
        '
        Me.TXToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TXONToolStripMenuItem, Me.TXOFFToolStripMenuItem})
        Me.TXToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.TXToolStripMenuItem.Name = "TXToolStripMenuItem"
        Me.TXToolStripMenuItem.Size = New System.Drawing.Size(95, 24)
        Me.TXToolStripMenuItem.Text = "TX ON/OFF"
        '
        'TXONToolStripMenuItem
        '
        Me.TXONToolStripMenuItem.BackColor = System.Drawing.Color.Red
        Me.TXONToolStripMenuItem.Name = "TXONToolStripMenuItem"
        Me.TXONToolStripMenuItem.Size = New System.Drawing.Size(124, 24)
        Me.TXONToolStripMenuItem.Text = "TX ON"
        '
        'TXOFFToolStripMenuItem
        '
        Me.TXOFFToolStripMenuItem.Name = "TXOFFToolStripMenuItem"
        Me.TXOFFToolStripMenuItem.Size = New System.Drawing.Size(124, 24)
        Me.TXOFFToolStripMenuItem.Text = "TX OFF"
        '
        'RadioToolStripMenuItem
        '
        Me.RadioToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RadioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RadioONToolStripMenuItem, Me.RadioOFFToolStripMenuItem})
        Me.RadioToolStripMenuItem.Name = "RadioToolStripMenuItem"
        Me.RadioToolStripMenuItem.Size = New System.Drawing.Size(117, 24)
        Me.RadioToolStripMenuItem.Text = "Radio ON/OFF"
        '
        'RadioONToolStripMenuItem
        '
        Me.RadioONToolStripMenuItem.Name = "RadioONToolStripMenuItem"
        Me.RadioONToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.RadioONToolStripMenuItem.Text = "Radio ON"
        '
        'RadioOFFToolStripMenuItem
        '
        Me.RadioOFFToolStripMenuItem.Name = "RadioOFFToolStripMenuItem"
        Me.RadioOFFToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.RadioOFFToolStripMenuItem.Text = "Radio OFF"
        '
        'PelvelinAndFT710ToolStripMenuItem
        '
        Me.PelvelinAndFT710ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutPelvelinToolStripMenuItem, Me.AboutYaesuFT710ToolStripMenuItem, Me.AboutYaesuCATToolStripMenuItem})
        Me.PelvelinAndFT710ToolStripMenuItem.Name = "PelvelinAndFT710ToolStripMenuItem"
        Me.PelvelinAndFT710ToolStripMenuItem.Size = New System.Drawing.Size(62, 24)
        Me.PelvelinAndFT710ToolStripMenuItem.Text = "About"
        '
        'AboutPelvelinToolStripMenuItem
        '
        Me.AboutPelvelinToolStripMenuItem.Name = "AboutPelvelinToolStripMenuItem"
        Me.AboutPelvelinToolStripMenuItem.Size = New System.Drawing.Size(209, 24)
        Me.AboutPelvelinToolStripMenuItem.Text = "About pelvelin"
        '
        'AboutYaesuFT710ToolStripMenuItem
        '
        Me.AboutYaesuFT710ToolStripMenuItem.Name = "AboutYaesuFT710ToolStripMenuItem"
        Me.AboutYaesuFT710ToolStripMenuItem.Size = New System.Drawing.Size(209, 24)
        Me.AboutYaesuFT710ToolStripMenuItem.Text = "About Yaesu FT-710"
        '
        'AboutYaesuCATToolStripMenuItem
        '
        Me.AboutYaesuCATToolStripMenuItem.Name = "AboutYaesuCATToolStripMenuItem"
        Me.AboutYaesuCATToolStripMenuItem.Size = New System.Drawing.Size(209, 24)
        Me.AboutYaesuCATToolStripMenuItem.Text = "About Yaesu CAT"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(534, 124)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(46, 38)
        Me.Button6.TabIndex = 94
        Me.Button6.Text = "R"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Red
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(126, 126)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(91, 30)
        Me.TextBox1.TabIndex = 95
        Me.TextBox1.Text = "4532"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 25)
        Me.Label1.TabIndex = 96
        Me.Label1.Text = "mode"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 20000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(599, 171)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.NumericUpDown8)
        Me.Controls.Add(Me.NumericUpDown7)
        Me.Controls.Add(Me.NumericUpDown6)
        Me.Controls.Add(Me.NumericUpDown5)
        Me.Controls.Add(Me.NumericUpDown4)
        Me.Controls.Add(Me.NumericUpDown3)
        Me.Controls.Add(Me.NumericUpDown2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Yaesu FT710 controller via CAT v1.1"
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
