' Partial form class whose fields are designer-declared menu items and toolbar buttons; WithEvents
' lets handlers elsewhere in the class bind to them with Handles clauses. It also imports one
' Windows multimedia function.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaban
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to a WithEvents field moves any Handles-bound handlers to that
    ''' control.
    ''' </summary>
    Friend WithEvents bOnlineSumoPaint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bOnlinePixlr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bOnlineCloudcanvas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bOnlineVectorpaint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bOnlineDeviantart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bOnline3dtin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents bBoslukTemizle As System.Windows.Forms.ToolStripButton
    Friend WithEvents bTemizle As System.Windows.Forms.ToolStripButton
    Friend WithEvents bGeriAl As System.Windows.Forms.ToolStripButton
    Friend WithEvents bİleriAl As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' waveOutGetNumDevs takes no arguments and returns the number of waveform output devices, zero
    ''' when none exist.
    ''' </summary>
    Private Declare Ansi Function waveOutGetNumDevs Lib "winmm.dll" () As Integer
End Class
