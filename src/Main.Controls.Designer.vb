Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents tlv As TSSFL.UIControl.TListView
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents chSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents chType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chModified As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCreated As System.Windows.Forms.ColumnHeader
    Friend WithEvents il As System.Windows.Forms.ImageList
    Friend WithEvents t As System.Windows.Forms.Timer
    Friend WithEvents chTimes As System.Windows.Forms.ColumnHeader
    Friend WithEvents lLocation As System.Windows.Forms.Label
    Friend WithEvents lPro As System.Windows.Forms.Label
    Friend WithEvents lRecycle As System.Windows.Forms.Label
    Friend WithEvents lDel As System.Windows.Forms.Label
    Friend WithEvents lRun As System.Windows.Forms.Label
    Friend WithEvents pFilter As System.Windows.Forms.Panel
    Friend WithEvents cbComs As System.Windows.Forms.CheckBox
    Friend WithEvents cbVideos As System.Windows.Forms.CheckBox
    Friend WithEvents cbAudio As System.Windows.Forms.CheckBox
    Friend WithEvents cbImages As System.Windows.Forms.CheckBox
    Friend WithEvents cbDocs As System.Windows.Forms.CheckBox
    Friend WithEvents cbAll As System.Windows.Forms.CheckBox
    Friend WithEvents cbDirs As System.Windows.Forms.CheckBox
    Friend WithEvents cbOthers As System.Windows.Forms.CheckBox
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents cms As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiRun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLocation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRecycle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lHelp As System.Windows.Forms.Label
    Friend WithEvents cmsLicense As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiLBuy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLInput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLRetrieve As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsHelp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSupport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiHome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCHome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiRecommend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCheckVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiHFB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHTwitter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsLangs As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ni As System.Windows.Forms.NotifyIcon

End Class
