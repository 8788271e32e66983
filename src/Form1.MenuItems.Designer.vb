Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents MToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CB3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KHzAMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WidthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HzToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HzToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HzToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HzToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HzToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HzToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HzToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HzToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents DigiBandToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GainSQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MuteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Audio20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RFMaxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SQ100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SQ12ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SQOpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SQMoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TunerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TXONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TXOFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioOFFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RFPowerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Watt10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Watt30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Watt50ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
