' Declares part of a Windows Forms window: menu items, a button, a text box, a label and a timer
' held as WithEvents fields, plus private byte and string fields. The constructor runs
' InitializeComponent, and Dispose releases the components container before passing disposal on to
' the base Form.
Imports System.IO.Ports
Imports System
Imports System.Threading
Imports System.Net.Sockets


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and reassigning a field detaches
    ''' its handlers from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Watt80ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VíceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PelvelinAndFT710ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutPelvelinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutYaesuFT710ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutYaesuCATToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents COMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MeterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COM3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COM4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COM11ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COM12ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Baud38400ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Baud19200ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Baud9600ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PowerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SWRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ALCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VDdToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TestCOMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestTCPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SETTCPPortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can update these
    ''' controls directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Private and Dim fields keep their defaults, zero for the bytes and Nothing for TextTimer1,
    ''' until code assigns them.
    ''' </summary>
    Private b0, b1, b2, b3, b4, b5, b6, b7, b8, b9 As Byte
    Dim colapse As Byte
    Dim TextTimer1 As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws, so the base
        ' form still releases its resources.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing is True) and
            ' only if it exists; on the finalizer path, managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
