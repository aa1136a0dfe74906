' Declares menu items, separators, labels and a timer as fields of the Main form. Each is declared
' WithEvents, so any method of the class that names it in a Handles clause receives its events;
' each field is Nothing until assigned.
Imports System.IO,
        System.Runtime,
        TSS_Foundation_Library.ComboBoxEx,
        TSS_Foundation_Library.ListViewEx,
        System.Text.Encoding,
        System.Text.RegularExpressions,
        System.Math,
        System.Char,
        System.Net,
        System.Threading,
        System.Security.AccessControl,
        Microsoft.Win32

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents lSplitter1 As Label
    Friend WithEvents lSplitter2 As Label
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents tsmiRecRes As ToolStripMenuItem
    Friend WithEvents tsmiRecSC As ToolStripMenuItem
    Friend WithEvents tsmiDelRes As ToolStripMenuItem
    Friend WithEvents tsmiDelSC As ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the form's UI thread, so its handlers can touch
    ''' controls directly.
    ''' </summary>
    Friend WithEvents tBg As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    ''' <summary>
    ''' Assigning a new object to a WithEvents field moves its Handles-bound handlers to that
    ''' object.
    ''' </summary>
    Friend WithEvents tsmiAdd As ToolStripMenuItem
    Friend WithEvents tsmiFolder2 As ToolStripMenuItem
    Friend WithEvents tsmiFiles2 As ToolStripMenuItem
    Friend WithEvents tsmiDD2 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiEdit As System.Windows.Forms.ToolStripMenuItem
End Class
