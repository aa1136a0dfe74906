Partial Public Class Main
    Inherits Form

    ''' <summary>
    ''' WithEvents lets Handles clauses in this partial class bind to these controls.
    ''' </summary>
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiEdit As System.Windows.Forms.ToolStripMenuItem
End Class
