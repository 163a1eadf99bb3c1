' The DesignerGenerated attribute marks this partial class as maintained by the Windows Forms
' designer, so hand edits to these declarations can be lost when the designer regenerates them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class fmInicial
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Every control field is declared WithEvents, so any method with a Handles clause naming it is
    ''' attached whenever a control is assigned to that field.
    ''' </summary>
    Friend WithEvents ToolStripButton1 As ToolStripDropDownButton
    Friend WithEvents ts310 As ToolStripMenuItem
    Friend WithEvents m3_11 As ToolStripMenuItem
    Friend WithEvents ts311 As ToolStripMenuItem
    Friend WithEvents m6 As ToolStripMenuItem
    Friend WithEvents m6_1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As ToolStripSeparator
    Friend WithEvents tsUC As ToolStripLabel
    Friend WithEvents m6_2 As ToolStripMenuItem
    Friend WithEvents m6_3 As ToolStripMenuItem
    Friend WithEvents m6_4 As ToolStripMenuItem
    Friend WithEvents BarraAtualize As StatusStrip
    Friend WithEvents NewAtualize As ToolStripStatusLabel
    Friend WithEvents LinkAtualize As ToolStripStatusLabel
    Friend WithEvents bFecharAtualize As ToolStripStatusLabel
    Friend WithEvents m2_10 As ToolStripMenuItem
    Friend WithEvents bConverterArquivos_INTERNO As Button
    Friend WithEvents m2_11 As ToolStripMenuItem
    Friend WithEvents m4_9 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As ToolStripSeparator
    Friend WithEvents TempoNR As Timer
    Friend WithEvents m2_12 As ToolStripMenuItem
    ''' <summary>
    ''' ThPO is a plain Thread reference, not WithEvents, and can hold only one thread at a time.
    ''' </summary>
    Private ThPO As System.Threading.Thread
End Class
