<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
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
        Me.ModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RTTYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MFSK16ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PSKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FT8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WSPRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SETForUSBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ENTERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BandToolStripMenuItem, Me.ModeToolStripMenuItem, Me.SETForUSBToolStripMenuItem, Me.ENTERToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'BandToolStripMenuItem
        '
        Me.BandToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MToolStripMenuItem, Me.MToolStripMenuItem1, Me.MToolStripMenuItem2, Me.MToolStripMenuItem3, Me.MToolStripMenuItem4, Me.MToolStripMenuItem5, Me.MToolStripMenuItem6, Me.MToolStripMenuItem7, Me.MToolStripMenuItem8, Me.MToolStripMenuItem9, Me.MToolStripMenuItem10})
        Me.BandToolStripMenuItem.Name = "BandToolStripMenuItem"
        resources.ApplyResources(Me.BandToolStripMenuItem, "BandToolStripMenuItem")
        '
        'MToolStripMenuItem
        '
        Me.MToolStripMenuItem.Name = "MToolStripMenuItem"
        resources.ApplyResources(Me.MToolStripMenuItem, "MToolStripMenuItem")
        '
        'MToolStripMenuItem1
        '
        Me.MToolStripMenuItem1.Name = "MToolStripMenuItem1"
        resources.ApplyResources(Me.MToolStripMenuItem1, "MToolStripMenuItem1")
        '
        'MToolStripMenuItem2
        '
        Me.MToolStripMenuItem2.Name = "MToolStripMenuItem2"
        resources.ApplyResources(Me.MToolStripMenuItem2, "MToolStripMenuItem2")
        '
        'MToolStripMenuItem3
        '
        Me.MToolStripMenuItem3.Name = "MToolStripMenuItem3"
        resources.ApplyResources(Me.MToolStripMenuItem3, "MToolStripMenuItem3")
        '
        'MToolStripMenuItem4
        '
        Me.MToolStripMenuItem4.Name = "MToolStripMenuItem4"
        resources.ApplyResources(Me.MToolStripMenuItem4, "MToolStripMenuItem4")
        '
        'MToolStripMenuItem5
        '
        Me.MToolStripMenuItem5.Name = "MToolStripMenuItem5"
        resources.ApplyResources(Me.MToolStripMenuItem5, "MToolStripMenuItem5")
        '
        'MToolStripMenuItem6
        '
        Me.MToolStripMenuItem6.Name = "MToolStripMenuItem6"
        resources.ApplyResources(Me.MToolStripMenuItem6, "MToolStripMenuItem6")
        '
        'MToolStripMenuItem7
        '
        Me.MToolStripMenuItem7.Name = "MToolStripMenuItem7"
        resources.ApplyResources(Me.MToolStripMenuItem7, "MToolStripMenuItem7")
        '
        'MToolStripMenuItem8
        '
        Me.MToolStripMenuItem8.Name = "MToolStripMenuItem8"
        resources.ApplyResources(Me.MToolStripMenuItem8, "MToolStripMenuItem8")
        '
        'MToolStripMenuItem9
        '
        Me.MToolStripMenuItem9.Name = "MToolStripMenuItem9"
        resources.ApplyResources(Me.MToolStripMenuItem9, "MToolStripMenuItem9")
        '
        'ModeToolStripMenuItem
        '
        Me.ModeToolStripMenuItem.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.ModeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RTTYToolStripMenuItem, Me.MFSK16ToolStripMenuItem, Me.PSKToolStripMenuItem, Me.FT8ToolStripMenuItem, Me.WSPRToolStripMenuItem})
        Me.ModeToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ModeToolStripMenuItem.Name = "ModeToolStripMenuItem"
        resources.ApplyResources(Me.ModeToolStripMenuItem, "ModeToolStripMenuItem")
        '
        'RTTYToolStripMenuItem
        '
        Me.RTTYToolStripMenuItem.Name = "RTTYToolStripMenuItem"
        resources.ApplyResources(Me.RTTYToolStripMenuItem, "RTTYToolStripMenuItem")
        '
        'MFSK16ToolStripMenuItem
        '
        Me.MFSK16ToolStripMenuItem.Name = "MFSK16ToolStripMenuItem"
        resources.ApplyResources(Me.MFSK16ToolStripMenuItem, "MFSK16ToolStripMenuItem")
        '
        'PSKToolStripMenuItem
        '
        Me.PSKToolStripMenuItem.Name = "PSKToolStripMenuItem"
        resources.ApplyResources(Me.PSKToolStripMenuItem, "PSKToolStripMenuItem")
        '
        'FT8ToolStripMenuItem
        '
        Me.FT8ToolStripMenuItem.Name = "FT8ToolStripMenuItem"
        resources.ApplyResources(Me.FT8ToolStripMenuItem, "FT8ToolStripMenuItem")
        '
        'WSPRToolStripMenuItem
        '
        Me.WSPRToolStripMenuItem.Name = "WSPRToolStripMenuItem"
        resources.ApplyResources(Me.WSPRToolStripMenuItem, "WSPRToolStripMenuItem")
        '
        'SETForUSBToolStripMenuItem
        '
        Me.SETForUSBToolStripMenuItem.BackColor = System.Drawing.Color.PaleGreen
        Me.SETForUSBToolStripMenuItem.Name = "SETForUSBToolStripMenuItem"
        resources.ApplyResources(Me.SETForUSBToolStripMenuItem, "SETForUSBToolStripMenuItem")
        '
        'ENTERToolStripMenuItem
        '
        Me.ENTERToolStripMenuItem.BackColor = System.Drawing.Color.Lime
        Me.ENTERToolStripMenuItem.Name = "ENTERToolStripMenuItem"
        resources.ApplyResources(Me.ENTERToolStripMenuItem, "ENTERToolStripMenuItem")
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'MToolStripMenuItem10
        '
        Me.MToolStripMenuItem10.Name = "MToolStripMenuItem10"
        resources.ApplyResources(Me.MToolStripMenuItem10, "MToolStripMenuItem10")
        '
        'Form2
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents BandToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RTTYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MFSK16ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PSKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SETForUSBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ENTERToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FT8ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WSPRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
End Class
