<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.tlv = New TSSFL.UIControl.TListView()
        Me.chName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPath = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTimes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAccessed = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chModified = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCreated = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.t = New System.Windows.Forms.Timer(Me.components)
        Me.pFilter = New System.Windows.Forms.Panel()
        Me.cbApps = New System.Windows.Forms.CheckBox()
        Me.tbFilter = New System.Windows.Forms.TextBox()
        Me.cbOthers = New System.Windows.Forms.CheckBox()
        Me.cbDirs = New System.Windows.Forms.CheckBox()
        Me.cbComs = New System.Windows.Forms.CheckBox()
        Me.cbVideos = New System.Windows.Forms.CheckBox()
        Me.cbAudio = New System.Windows.Forms.CheckBox()
        Me.cbImages = New System.Windows.Forms.CheckBox()
        Me.cbDocs = New System.Windows.Forms.CheckBox()
        Me.cbAll = New System.Windows.Forms.CheckBox()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmsLicense = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiLBuy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLInput = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLRetrieve = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsHelp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiODL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHome = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCHome = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiFK = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiRecommend = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCheckVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHFB = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHTwitter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ni = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.lProgress = New System.Windows.Forms.Label()
        Me.cmsLangs = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.lSplitter1 = New System.Windows.Forms.Label()
        Me.lSplitter2 = New System.Windows.Forms.Label()
        Me.cmsDel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiRes = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSC = New System.Windows.Forms.ToolStripMenuItem()
        Me.tBg = New System.Windows.Forms.Timer(Me.components)
        Me.cmsThemes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiBlue = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiGray = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiEggplant = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi139Mail = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiCust = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsAdd = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDD = New System.Windows.Forms.ToolStripMenuItem()
        Me.lHide = New System.Windows.Forms.Label()
        Me.lAdd = New System.Windows.Forms.Label()
        Me.lRefresh = New System.Windows.Forms.Label()
        Me.lHideShow = New System.Windows.Forms.Label()
        Me.lLicense = New System.Windows.Forms.Label()
        Me.lLang = New System.Windows.Forms.Label()
        Me.lThemes = New System.Windows.Forms.Label()
        Me.lOpt = New System.Windows.Forms.Label()
        Me.lResetTimes = New System.Windows.Forms.Label()
        Me.lRename = New System.Windows.Forms.Label()
        Me.lMove = New System.Windows.Forms.Label()
        Me.lCopy = New System.Windows.Forms.Label()
        Me.lPath = New System.Windows.Forms.Label()
        Me.lLocation = New System.Windows.Forms.Label()
        Me.lHelp = New System.Windows.Forms.Label()
        Me.lPro = New System.Windows.Forms.Label()
        Me.lRun = New System.Windows.Forms.Label()
        Me.tsmiRun = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPro = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLocation = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPath = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHide = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFolder2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFiles2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDD2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRecycle = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRecRes = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRecSC = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDelRes = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDelSC = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMove = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRename = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiResetTimes = New System.Windows.Forms.ToolStripMenuItem()
        Me.lRecycle = New System.Windows.Forms.Label()
        Me.lDel = New System.Windows.Forms.Label()
        Me.cms.SuspendLayout()
        Me.pFilter.SuspendLayout()
        Me.cmsLicense.SuspendLayout()
        Me.cmsHelp.SuspendLayout()
        Me.cmsDel.SuspendLayout()
        Me.cmsThemes.SuspendLayout()
        Me.cmsAdd.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlv
        '
        Me.tlv.AllowColumnReorder = True
        Me.tlv.AllowDrop = True
        Me.tlv.BackColor = System.Drawing.Color.White
        Me.tlv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tlv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chName, Me.chPath, Me.chSize, Me.chTimes, Me.chType, Me.chAccessed, Me.chModified, Me.chCreated})
        Me.tlv.ContextMenuStrip = Me.cms
        Me.tlv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.tlv.FullRowSelect = True
        Me.tlv.GridLines = True
        Me.tlv.HideSelection = False
        Me.tlv.Location = New System.Drawing.Point(9, 95)
        Me.tlv.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlv.Name = "tlv"
        Me.tlv.ShowItemToolTips = True
        Me.tlv.Size = New System.Drawing.Size(987, 539)
        Me.tlv.SmallImageList = Me.il
        Me.tlv.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.tlv.TabIndex = 118
        Me.tlv.UseCompatibleStateImageBehavior = False
        Me.tlv.View = System.Windows.Forms.View.Details
        '
        'chName
        '
        Me.chName.Name = "chName"
        Me.chName.Tag = "140"
        Me.chName.Text = "Name"
        Me.chName.Width = 140
        '
        'chPath
        '
        Me.chPath.Name = "chPath"
        Me.chPath.Tag = "155"
        Me.chPath.Text = "Path"
        Me.chPath.Width = 155
        '
        'chSize
        '
        Me.chSize.Name = "chSize"
        Me.chSize.Tag = "75"
        Me.chSize.Text = "Size"
        Me.chSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chSize.Width = 75
        '
        'chTimes
        '
        Me.chTimes.Name = "chTimes"
        Me.chTimes.Tag = "65"
        Me.chTimes.Text = "Times"
        Me.chTimes.Width = 65
        '
        'chType
        '
        Me.chType.Name = "chType"
        Me.chType.Tag = "80"
        Me.chType.Text = "Type"
        Me.chType.Width = 80
        '
        'chAccessed
        '
        Me.chAccessed.Name = "chAccessed"
        Me.chAccessed.Tag = "150"
        Me.chAccessed.Text = "Date accessed"
        Me.chAccessed.Width = 150
        '
        'chModified
        '
        Me.chModified.Name = "chModified"
        Me.chModified.Tag = "150"
        Me.chModified.Text = "Date Modified"
        Me.chModified.Width = 150
        '
        'chCreated
        '
        Me.chCreated.Name = "chCreated"
        Me.chCreated.Tag = "150"
        Me.chCreated.Text = "Date Created"
        Me.chCreated.Width = 150
        '
        'cms
        '
        Me.cms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRun, Me.tsmiPro, Me.tsmiLocation, Me.tsmiPath, Me.tsmiRefresh, Me.ToolStripSeparator2, Me.tsmiHide, Me.tsmiAdd, Me.tsmiRecycle, Me.tsmiDel, Me.tsmiCopy, Me.tsmiMove, Me.tsmiRename, Me.tsmiResetTimes})
        Me.cms.Name = "cms"
        Me.cms.Size = New System.Drawing.Size(242, 504)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.ForeColor = System.Drawing.Color.White
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(238, 6)
        '
        'il
        '
        Me.il.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il.ImageSize = New System.Drawing.Size(16, 16)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        '
        't
        '
        Me.t.Enabled = True
        Me.t.Interval = 30000
        '
        'pFilter
        '
        Me.pFilter.BackColor = System.Drawing.Color.White
        Me.pFilter.Controls.Add(Me.cbApps)
        Me.pFilter.Controls.Add(Me.tbFilter)
        Me.pFilter.Controls.Add(Me.cbOthers)
        Me.pFilter.Controls.Add(Me.cbDirs)
        Me.pFilter.Controls.Add(Me.cbComs)
        Me.pFilter.Controls.Add(Me.cbVideos)
        Me.pFilter.Controls.Add(Me.cbAudio)
        Me.pFilter.Controls.Add(Me.cbImages)
        Me.pFilter.Controls.Add(Me.cbDocs)
        Me.pFilter.Controls.Add(Me.cbAll)
        Me.pFilter.Location = New System.Drawing.Point(-1, 63)
        Me.pFilter.Name = "pFilter"
        Me.pFilter.Size = New System.Drawing.Size(909, 25)
        Me.pFilter.TabIndex = 179
        '
        'cbApps
        '
        Me.cbApps.AccessibleDescription = "app"
        Me.cbApps.AutoSize = True
        Me.cbApps.Location = New System.Drawing.Point(60, 3)
        Me.cbApps.Name = "cbApps"
        Me.cbApps.Size = New System.Drawing.Size(92, 19)
        Me.cbApps.TabIndex = 164
        Me.cbApps.Text = "Applications"
        Me.cbApps.UseVisualStyleBackColor = True
        '
        'tbFilter
        '
        Me.tbFilter.AccessibleDescription = ""
        Me.tbFilter.AccessibleName = "txt_filter"
        Me.tbFilter.BackColor = System.Drawing.Color.White
        Me.tbFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFilter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.tbFilter.Location = New System.Drawing.Point(747, 1)
        Me.tbFilter.Name = "tbFilter"
        Me.tbFilter.Size = New System.Drawing.Size(146, 23)
        Me.tbFilter.TabIndex = 163
        '
        'cbOthers
        '
        Me.cbOthers.AccessibleDescription = "others"
        Me.cbOthers.AutoSize = True
        Me.cbOthers.Location = New System.Drawing.Point(680, 3)
        Me.cbOthers.Name = "cbOthers"
        Me.cbOthers.Size = New System.Drawing.Size(61, 19)
        Me.cbOthers.TabIndex = 17
        Me.cbOthers.Text = "O&thers"
        Me.cbOthers.UseVisualStyleBackColor = True
        '
        'cbDirs
        '
        Me.cbDirs.AccessibleDescription = "direct"
        Me.cbDirs.AutoSize = True
        Me.cbDirs.Location = New System.Drawing.Point(157, 3)
        Me.cbDirs.Name = "cbDirs"
        Me.cbDirs.Size = New System.Drawing.Size(82, 19)
        Me.cbDirs.TabIndex = 16
        Me.cbDirs.Text = "&Directories"
        Me.cbDirs.UseVisualStyleBackColor = True
        '
        'cbComs
        '
        Me.cbComs.AccessibleDescription = "comp"
        Me.cbComs.AutoSize = True
        Me.cbComs.Location = New System.Drawing.Point(573, 3)
        Me.cbComs.Name = "cbComs"
        Me.cbComs.Size = New System.Drawing.Size(92, 19)
        Me.cbComs.TabIndex = 15
        Me.cbComs.Text = "&Compressed"
        Me.cbComs.UseVisualStyleBackColor = True
        '
        'cbVideos
        '
        Me.cbVideos.AccessibleDescription = "video"
        Me.cbVideos.AutoSize = True
        Me.cbVideos.Location = New System.Drawing.Point(499, 3)
        Me.cbVideos.Name = "cbVideos"
        Me.cbVideos.Size = New System.Drawing.Size(61, 19)
        Me.cbVideos.TabIndex = 14
        Me.cbVideos.Text = "&Videos"
        Me.cbVideos.UseVisualStyleBackColor = True
        '
        'cbAudio
        '
        Me.cbAudio.AccessibleDescription = "audio_s"
        Me.cbAudio.AutoSize = True
        Me.cbAudio.Location = New System.Drawing.Point(431, 3)
        Me.cbAudio.Name = "cbAudio"
        Me.cbAudio.Size = New System.Drawing.Size(58, 19)
        Me.cbAudio.TabIndex = 13
        Me.cbAudio.Text = "A&udio"
        Me.cbAudio.UseVisualStyleBackColor = True
        '
        'cbImages
        '
        Me.cbImages.AccessibleDescription = "img"
        Me.cbImages.AutoSize = True
        Me.cbImages.Location = New System.Drawing.Point(353, 3)
        Me.cbImages.Name = "cbImages"
        Me.cbImages.Size = New System.Drawing.Size(64, 19)
        Me.cbImages.TabIndex = 12
        Me.cbImages.Text = "&Images"
        Me.cbImages.UseVisualStyleBackColor = True
        '
        'cbDocs
        '
        Me.cbDocs.AccessibleDescription = "doc"
        Me.cbDocs.AutoSize = True
        Me.cbDocs.Location = New System.Drawing.Point(254, 3)
        Me.cbDocs.Name = "cbDocs"
        Me.cbDocs.Size = New System.Drawing.Size(87, 19)
        Me.cbDocs.TabIndex = 11
        Me.cbDocs.Text = "D&ocuments"
        Me.cbDocs.UseVisualStyleBackColor = True
        '
        'cbAll
        '
        Me.cbAll.AccessibleDescription = "all_s"
        Me.cbAll.AutoSize = True
        Me.cbAll.Location = New System.Drawing.Point(10, 3)
        Me.cbAll.Name = "cbAll"
        Me.cbAll.Size = New System.Drawing.Size(133, 19)
        Me.cbAll.TabIndex = 9
        Me.cbAll.Text = "Check / Uncheck &All"
        Me.cbAll.UseVisualStyleBackColor = True
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'cmsLicense
        '
        Me.cmsLicense.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiLBuy, Me.tsmiLInput, Me.tsmiLRetrieve})
        Me.cmsLicense.Name = "cms"
        Me.cmsLicense.Size = New System.Drawing.Size(181, 70)
        '
        'tsmiLBuy
        '
        Me.tsmiLBuy.AccessibleDescription = "purchase"
        Me.tsmiLBuy.Name = "tsmiLBuy"
        Me.tsmiLBuy.Size = New System.Drawing.Size(180, 22)
        Me.tsmiLBuy.Text = "Purchase License"
        '
        'tsmiLInput
        '
        Me.tsmiLInput.AccessibleDescription = "input_key"
        Me.tsmiLInput.Name = "tsmiLInput"
        Me.tsmiLInput.Size = New System.Drawing.Size(180, 22)
        Me.tsmiLInput.Text = "Input License Key..."
        '
        'tsmiLRetrieve
        '
        Me.tsmiLRetrieve.AccessibleDescription = "retrieve_key"
        Me.tsmiLRetrieve.Name = "tsmiLRetrieve"
        Me.tsmiLRetrieve.Size = New System.Drawing.Size(180, 22)
        Me.tsmiLRetrieve.Text = "Retrieve License Key"
        '
        'cmsHelp
        '
        Me.cmsHelp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiHelp, Me.tsmiNew, Me.tsmiSupport, Me.tsmiODL, Me.ToolStripSeparator3, Me.tsmiHome, Me.tsmiCHome, Me.ToolStripSeparator6, Me.tsmiFK, Me.ToolStripSeparator1, Me.tsmiRecommend, Me.tsmiCheckVersion, Me.ToolStripSeparator4, Me.tsmiHFB, Me.tsmiHTwitter, Me.ToolStripSeparator5, Me.tsmiAbout})
        Me.cmsHelp.Name = "cms"
        Me.cmsHelp.Size = New System.Drawing.Size(253, 298)
        '
        'tsmiHelp
        '
        Me.tsmiHelp.AccessibleDescription = "online_help"
        Me.tsmiHelp.Name = "tsmiHelp"
        Me.tsmiHelp.ShortcutKeyDisplayString = "F1"
        Me.tsmiHelp.Size = New System.Drawing.Size(252, 22)
        Me.tsmiHelp.Text = "Online Help"
        '
        'tsmiNew
        '
        Me.tsmiNew.AccessibleDescription = "update_his"
        Me.tsmiNew.Name = "tsmiNew"
        Me.tsmiNew.Size = New System.Drawing.Size(252, 22)
        Me.tsmiNew.Text = "Update history"
        '
        'tsmiSupport
        '
        Me.tsmiSupport.AccessibleDescription = "support"
        Me.tsmiSupport.Name = "tsmiSupport"
        Me.tsmiSupport.Size = New System.Drawing.Size(252, 22)
        Me.tsmiSupport.Text = "Request Support"
        '
        'tsmiODL
        '
        Me.tsmiODL.AccessibleDescription = "data_folder"
        Me.tsmiODL.Name = "tsmiODL"
        Me.tsmiODL.Size = New System.Drawing.Size(252, 22)
        Me.tsmiODL.Text = "Open database location"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(249, 6)
        '
        'tsmiHome
        '
        Me.tsmiHome.AccessibleDescription = "prod_home"
        Me.tsmiHome.Name = "tsmiHome"
        Me.tsmiHome.Size = New System.Drawing.Size(252, 22)
        Me.tsmiHome.Text = "Product Homepage"
        '
        'tsmiCHome
        '
        Me.tsmiCHome.AccessibleDescription = "comp_home"
        Me.tsmiCHome.Name = "tsmiCHome"
        Me.tsmiCHome.Size = New System.Drawing.Size(252, 22)
        Me.tsmiCHome.Text = "Company Homepage"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(249, 6)
        '
        'tsmiFK
        '
        Me.tsmiFK.AccessibleDescription = "free_key"
        Me.tsmiFK.Name = "tsmiFK"
        Me.tsmiFK.Size = New System.Drawing.Size(252, 22)
        Me.tsmiFK.Text = "Get free license key via translation"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(249, 6)
        '
        'tsmiRecommend
        '
        Me.tsmiRecommend.AccessibleDescription = "recommend_menu"
        Me.tsmiRecommend.Name = "tsmiRecommend"
        Me.tsmiRecommend.Size = New System.Drawing.Size(252, 22)
        Me.tsmiRecommend.Text = "Recommend to Friends"
        '
        'tsmiCheckVersion
        '
        Me.tsmiCheckVersion.AccessibleDescription = "check_new"
        Me.tsmiCheckVersion.Name = "tsmiCheckVersion"
        Me.tsmiCheckVersion.Size = New System.Drawing.Size(252, 22)
        Me.tsmiCheckVersion.Text = "Check Latest Version"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(249, 6)
        '
        'tsmiHFB
        '
        Me.tsmiHFB.AccessibleDescription = "facebook_menu"
        Me.tsmiHFB.Name = "tsmiHFB"
        Me.tsmiHFB.Size = New System.Drawing.Size(252, 22)
        Me.tsmiHFB.Text = "Find Us on Facebook"
        '
        'tsmiHTwitter
        '
        Me.tsmiHTwitter.AccessibleDescription = "twitter_menu"
        Me.tsmiHTwitter.Name = "tsmiHTwitter"
        Me.tsmiHTwitter.Size = New System.Drawing.Size(252, 22)
        Me.tsmiHTwitter.Text = "Find Us on Twitter"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(249, 6)
        '
        'tsmiAbout
        '
        Me.tsmiAbout.Name = "tsmiAbout"
        Me.tsmiAbout.Size = New System.Drawing.Size(252, 22)
        Me.tsmiAbout.Text = "About Advanced Recent Access"
        '
        'ni
        '
        Me.ni.Icon = CType(resources.GetObject("ni.Icon"), System.Drawing.Icon)
        Me.ni.Text = "Advanced Recent Access"
        Me.ni.Visible = True
        '
        'lProgress
        '
        Me.lProgress.AutoSize = True
        Me.lProgress.BackColor = System.Drawing.Color.Maroon
        Me.lProgress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lProgress.Font = New System.Drawing.Font("Segoe UI", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lProgress.ForeColor = System.Drawing.Color.Lime
        Me.lProgress.Location = New System.Drawing.Point(336, 294)
        Me.lProgress.Name = "lProgress"
        Me.lProgress.Size = New System.Drawing.Size(292, 39)
        Me.lProgress.TabIndex = 6002
        Me.lProgress.Text = "Testing, please wait..."
        Me.lProgress.Visible = False
        '
        'cmsLangs
        '
        Me.cmsLangs.Name = "cms"
        Me.cmsLangs.Size = New System.Drawing.Size(61, 4)
        '
        'lSplitter1
        '
        Me.lSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.lSplitter1.Location = New System.Drawing.Point(357, -1)
        Me.lSplitter1.Name = "lSplitter1"
        Me.lSplitter1.Size = New System.Drawing.Size(1, 64)
        Me.lSplitter1.TabIndex = 6008
        '
        'lSplitter2
        '
        Me.lSplitter2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.lSplitter2.Location = New System.Drawing.Point(798, -1)
        Me.lSplitter2.Name = "lSplitter2"
        Me.lSplitter2.Size = New System.Drawing.Size(1, 64)
        Me.lSplitter2.TabIndex = 6009
        '
        'cmsDel
        '
        Me.cmsDel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRes, Me.tsmiSC})
        Me.cmsDel.Name = "cms"
        Me.cmsDel.Size = New System.Drawing.Size(155, 48)
        '
        'tsmiRes
        '
        Me.tsmiRes.AccessibleDescription = "tar_res"
        Me.tsmiRes.Name = "tsmiRes"
        Me.tsmiRes.Size = New System.Drawing.Size(154, 22)
        Me.tsmiRes.Text = "Target resource"
        '
        'tsmiSC
        '
        Me.tsmiSC.AccessibleDescription = "shortcut"
        Me.tsmiSC.Name = "tsmiSC"
        Me.tsmiSC.Size = New System.Drawing.Size(154, 22)
        Me.tsmiSC.Text = "Shortcut"
        '
        'tBg
        '
        Me.tBg.Enabled = True
        Me.tBg.Interval = 1000
        '
        'cmsThemes
        '
        Me.cmsThemes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBlue, Me.ToolStripSeparator7, Me.tsmiGray, Me.ToolStripSeparator8, Me.tsmiEggplant, Me.ToolStripSeparator9, Me.tsmi139Mail, Me.ToolStripSeparator10, Me.tsmiCust})
        Me.cmsThemes.Name = "cms"
        Me.cmsThemes.Size = New System.Drawing.Size(131, 138)
        Me.cmsThemes.Text = "THEMES"
        '
        'tsmiBlue
        '
        Me.tsmiBlue.AccessibleDescription = ""
        Me.tsmiBlue.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.tsmiBlue.Name = "tsmiBlue"
        Me.tsmiBlue.Size = New System.Drawing.Size(130, 22)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(127, 6)
        '
        'tsmiGray
        '
        Me.tsmiGray.AccessibleDescription = ""
        Me.tsmiGray.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.tsmiGray.Name = "tsmiGray"
        Me.tsmiGray.Size = New System.Drawing.Size(130, 22)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(127, 6)
        '
        'tsmiEggplant
        '
        Me.tsmiEggplant.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.tsmiEggplant.Name = "tsmiEggplant"
        Me.tsmiEggplant.Size = New System.Drawing.Size(130, 22)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(127, 6)
        '
        'tsmi139Mail
        '
        Me.tsmi139Mail.BackColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.tsmi139Mail.Name = "tsmi139Mail"
        Me.tsmi139Mail.Size = New System.Drawing.Size(130, 22)
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(127, 6)
        '
        'tsmiCust
        '
        Me.tsmiCust.AccessibleDescription = "cust1"
        Me.tsmiCust.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEdit})
        Me.tsmiCust.Name = "tsmiCust"
        Me.tsmiCust.Size = New System.Drawing.Size(130, 22)
        Me.tsmiCust.Text = "Customize"
        '
        'tsmiEdit
        '
        Me.tsmiEdit.AccessibleDescription = "edit2"
        Me.tsmiEdit.Name = "tsmiEdit"
        Me.tsmiEdit.Size = New System.Drawing.Size(100, 22)
        Me.tsmiEdit.Text = "edit2"
        '
        'cmsAdd
        '
        Me.cmsAdd.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFolder, Me.tsmiFiles, Me.tsmiDD})
        Me.cmsAdd.Name = "cms"
        Me.cmsAdd.Size = New System.Drawing.Size(151, 70)
        '
        'tsmiFolder
        '
        Me.tsmiFolder.AccessibleDescription = "folder1"
        Me.tsmiFolder.Name = "tsmiFolder"
        Me.tsmiFolder.Size = New System.Drawing.Size(150, 22)
        Me.tsmiFolder.Text = "Folder"
        '
        'tsmiFiles
        '
        Me.tsmiFiles.AccessibleDescription = "files1"
        Me.tsmiFiles.Name = "tsmiFiles"
        Me.tsmiFiles.Size = New System.Drawing.Size(150, 22)
        Me.tsmiFiles.Text = "File(s)"
        '
        'tsmiDD
        '
        Me.tsmiDD.AccessibleDescription = "dad"
        Me.tsmiDD.Name = "tsmiDD"
        Me.tsmiDD.Size = New System.Drawing.Size(150, 22)
        Me.tsmiDD.Text = "Drag and drop"
        '
        'lHide
        '
        Me.lHide.AccessibleDescription = ""
        Me.lHide.AccessibleName = "hide_items"
        Me.lHide.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lHide.ForeColor = System.Drawing.Color.White
        Me.lHide.Image = Global.My.Resources.Resources.hide64
        Me.lHide.Location = New System.Drawing.Point(383, 9)
        Me.lHide.Name = "lHide"
        Me.lHide.Size = New System.Drawing.Size(45, 45)
        Me.lHide.TabIndex = 6018
        Me.lHide.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lAdd
        '
        Me.lAdd.AccessibleDescription = ""
        Me.lAdd.AccessibleName = "add_res"
        Me.lAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lAdd.ForeColor = System.Drawing.Color.White
        Me.lAdd.Image = Global.My.Resources.Resources.add64
        Me.lAdd.Location = New System.Drawing.Point(434, 9)
        Me.lAdd.Name = "lAdd"
        Me.lAdd.Size = New System.Drawing.Size(45, 45)
        Me.lAdd.TabIndex = 6017
        Me.lAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lRefresh
        '
        Me.lRefresh.AccessibleDescription = ""
        Me.lRefresh.AccessibleName = "man_ref"
        Me.lRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lRefresh.ForeColor = System.Drawing.Color.White
        Me.lRefresh.Image = Global.My.Resources.Resources.refresh64
        Me.lRefresh.Location = New System.Drawing.Point(295, 9)
        Me.lRefresh.Name = "lRefresh"
        Me.lRefresh.Size = New System.Drawing.Size(45, 45)
        Me.lRefresh.TabIndex = 6017
        Me.lRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lRefresh, "Displays the properties of the selected item(s) <F4>.")
        '
        'lHideShow
        '
        Me.lHideShow.AccessibleName = ""
        Me.lHideShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lHideShow.ForeColor = System.Drawing.Color.White
        Me.lHideShow.Image = Global.My.Resources.Resources.shrink16
        Me.lHideShow.Location = New System.Drawing.Point(996, 648)
        Me.lHideShow.Name = "lHideShow"
        Me.lHideShow.Size = New System.Drawing.Size(9, 9)
        Me.lHideShow.TabIndex = 6016
        Me.lHideShow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lLicense
        '
        Me.lLicense.AccessibleName = "get_license"
        Me.lLicense.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lLicense.ForeColor = System.Drawing.Color.White
        Me.lLicense.Image = Global.My.Resources.Resources.license16
        Me.lLicense.Location = New System.Drawing.Point(892, 641)
        Me.lLicense.Name = "lLicense"
        Me.lLicense.Size = New System.Drawing.Size(16, 16)
        Me.lLicense.TabIndex = 6015
        Me.lLicense.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lLang
        '
        Me.lLang.AccessibleName = "set_lang"
        Me.lLang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lLang.ForeColor = System.Drawing.Color.White
        Me.lLang.Image = Global.My.Resources.Resources.lang16
        Me.lLang.Location = New System.Drawing.Point(855, 641)
        Me.lLang.Name = "lLang"
        Me.lLang.Size = New System.Drawing.Size(16, 16)
        Me.lLang.TabIndex = 6014
        Me.lLang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lThemes
        '
        Me.lThemes.AccessibleName = "set_theme"
        Me.lThemes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lThemes.ForeColor = System.Drawing.Color.White
        Me.lThemes.Image = Global.My.Resources.Resources.themes16
        Me.lThemes.Location = New System.Drawing.Point(822, 641)
        Me.lThemes.Name = "lThemes"
        Me.lThemes.Size = New System.Drawing.Size(16, 16)
        Me.lThemes.TabIndex = 6013
        Me.lThemes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lOpt
        '
        Me.lOpt.AccessibleName = "options1"
        Me.lOpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lOpt.ForeColor = System.Drawing.Color.White
        Me.lOpt.Image = Global.My.Resources.Resources.opt64
        Me.lOpt.Location = New System.Drawing.Point(808, 9)
        Me.lOpt.Name = "lOpt"
        Me.lOpt.Size = New System.Drawing.Size(45, 45)
        Me.lOpt.TabIndex = 6011
        Me.lOpt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lResetTimes
        '
        Me.lResetTimes.AccessibleName = "reset_times"
        Me.lResetTimes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lResetTimes.ForeColor = System.Drawing.Color.White
        Me.lResetTimes.Image = Global.My.Resources.Resources.reset64
        Me.lResetTimes.Location = New System.Drawing.Point(745, 9)
        Me.lResetTimes.Name = "lResetTimes"
        Me.lResetTimes.Size = New System.Drawing.Size(45, 45)
        Me.lResetTimes.TabIndex = 6010
        Me.lResetTimes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lRename
        '
        Me.lRename.AccessibleName = "rename_res"
        Me.lRename.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lRename.ForeColor = System.Drawing.Color.White
        Me.lRename.Image = Global.My.Resources.Resources.rename64
        Me.lRename.Location = New System.Drawing.Point(694, 9)
        Me.lRename.Name = "lRename"
        Me.lRename.Size = New System.Drawing.Size(45, 45)
        Me.lRename.TabIndex = 6007
        Me.lRename.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lMove
        '
        Me.lMove.AccessibleName = "move_tip1"
        Me.lMove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lMove.ForeColor = System.Drawing.Color.White
        Me.lMove.Image = Global.My.Resources.Resources.move64
        Me.lMove.Location = New System.Drawing.Point(642, 9)
        Me.lMove.Name = "lMove"
        Me.lMove.Size = New System.Drawing.Size(45, 45)
        Me.lMove.TabIndex = 6006
        Me.lMove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lMove, "Permanently deletes the selected item(s) <Shift+Del>.")
        '
        'lCopy
        '
        Me.lCopy.AccessibleName = "copy_ara"
        Me.lCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lCopy.ForeColor = System.Drawing.Color.White
        Me.lCopy.Image = Global.My.Resources.Resources.copy64
        Me.lCopy.Location = New System.Drawing.Point(591, 9)
        Me.lCopy.Name = "lCopy"
        Me.lCopy.Size = New System.Drawing.Size(45, 45)
        Me.lCopy.TabIndex = 6005
        Me.lCopy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lCopy, "Permanently deletes the selected item(s) <Shift+Del>.")
        '
        'lPath
        '
        Me.lPath.AccessibleDescription = "copy_path"
        Me.lPath.AccessibleName = "path_items"
        Me.lPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lPath.ForeColor = System.Drawing.Color.White
        Me.lPath.Image = Global.My.Resources.Resources.path64
        Me.lPath.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lPath.Location = New System.Drawing.Point(160, 9)
        Me.lPath.Name = "lPath"
        Me.lPath.Size = New System.Drawing.Size(113, 45)
        Me.lPath.TabIndex = 6004
        Me.lPath.Text = "Copy path"
        Me.lPath.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lPath, "Runs/opens the selected item(s) <Enter / Double-click>.")
        '
        'lLocation
        '
        Me.lLocation.AccessibleDescription = ""
        Me.lLocation.AccessibleName = "open_tip"
        Me.lLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lLocation.ForeColor = System.Drawing.Color.White
        Me.lLocation.Image = Global.My.Resources.Resources.location64
        Me.lLocation.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lLocation.Location = New System.Drawing.Point(103, 9)
        Me.lLocation.Name = "lLocation"
        Me.lLocation.Size = New System.Drawing.Size(64, 45)
        Me.lLocation.TabIndex = 172
        Me.lLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lLocation, "Opens the location of the selected item(s) <Ctrl+L>.")
        '
        'lHelp
        '
        Me.lHelp.AccessibleName = "help"
        Me.lHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lHelp.ForeColor = System.Drawing.Color.White
        Me.lHelp.Image = Global.My.Resources.Resources.help64
        Me.lHelp.Location = New System.Drawing.Point(859, 9)
        Me.lHelp.Name = "lHelp"
        Me.lHelp.Size = New System.Drawing.Size(45, 45)
        Me.lHelp.TabIndex = 182
        Me.lHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lHelp, "Help.")
        '
        'lPro
        '
        Me.lPro.AccessibleDescription = ""
        Me.lPro.AccessibleName = "pro_tip"
        Me.lPro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lPro.ForeColor = System.Drawing.Color.White
        Me.lPro.Image = Global.My.Resources.Resources.properties64
        Me.lPro.Location = New System.Drawing.Point(56, 9)
        Me.lPro.Name = "lPro"
        Me.lPro.Size = New System.Drawing.Size(45, 45)
        Me.lPro.TabIndex = 174
        Me.lPro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lPro, "Displays the properties of the selected item(s) <F4>.")
        '
        'lRun
        '
        Me.lRun.AccessibleDescription = ""
        Me.lRun.AccessibleName = "run_tip3"
        Me.lRun.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lRun.ForeColor = System.Drawing.Color.White
        Me.lRun.Image = Global.My.Resources.Resources.run64
        Me.lRun.Location = New System.Drawing.Point(9, 9)
        Me.lRun.Name = "lRun"
        Me.lRun.Size = New System.Drawing.Size(45, 45)
        Me.lRun.TabIndex = 171
        Me.lRun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lRun, "Runs/opens the selected item(s) <Enter / Double-click>.")
        '
        'tsmiRun
        '
        Me.tsmiRun.AccessibleDescription = "open"
        Me.tsmiRun.AccessibleName = "dclick"
        Me.tsmiRun.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiRun.Image = Global.My.Resources.Resources.run32
        Me.tsmiRun.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRun.Name = "tsmiRun"
        Me.tsmiRun.ShortcutKeyDisplayString = "Double-click"
        Me.tsmiRun.Size = New System.Drawing.Size(241, 38)
        Me.tsmiRun.Text = "Open / Run"
        '
        'tsmiPro
        '
        Me.tsmiPro.AccessibleDescription = "pro"
        Me.tsmiPro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiPro.Image = Global.My.Resources.Resources.properties32
        Me.tsmiPro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiPro.Name = "tsmiPro"
        Me.tsmiPro.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Return), System.Windows.Forms.Keys)
        Me.tsmiPro.Size = New System.Drawing.Size(241, 38)
        Me.tsmiPro.Text = "Properties..."
        '
        'tsmiLocation
        '
        Me.tsmiLocation.AccessibleDescription = "open_location"
        Me.tsmiLocation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiLocation.Image = Global.My.Resources.Resources.location32
        Me.tsmiLocation.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiLocation.Name = "tsmiLocation"
        Me.tsmiLocation.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.tsmiLocation.Size = New System.Drawing.Size(241, 38)
        Me.tsmiLocation.Text = "Open Location"
        '
        'tsmiPath
        '
        Me.tsmiPath.AccessibleDescription = "fpath"
        Me.tsmiPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiPath.Image = Global.My.Resources.Resources.path32_2
        Me.tsmiPath.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiPath.Name = "tsmiPath"
        Me.tsmiPath.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.tsmiPath.Size = New System.Drawing.Size(241, 38)
        Me.tsmiPath.Text = "Copy full path"
        '
        'tsmiRefresh
        '
        Me.tsmiRefresh.AccessibleDescription = "man_ref_menu"
        Me.tsmiRefresh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiRefresh.Image = Global.My.Resources.Resources.refresh32
        Me.tsmiRefresh.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRefresh.Name = "tsmiRefresh"
        Me.tsmiRefresh.Size = New System.Drawing.Size(241, 38)
        Me.tsmiRefresh.Text = "Manually refresh data"
        '
        'tsmiHide
        '
        Me.tsmiHide.AccessibleDescription = "hide"
        Me.tsmiHide.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiHide.Image = Global.My.Resources.Resources.hide32
        Me.tsmiHide.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiHide.Name = "tsmiHide"
        Me.tsmiHide.Size = New System.Drawing.Size(241, 38)
        Me.tsmiHide.Text = "Hide"
        '
        'tsmiAdd
        '
        Me.tsmiAdd.AccessibleDescription = "add_res_menu"
        Me.tsmiAdd.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFolder2, Me.tsmiFiles2, Me.tsmiDD2})
        Me.tsmiAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiAdd.Image = Global.My.Resources.Resources.add32
        Me.tsmiAdd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiAdd.Name = "tsmiAdd"
        Me.tsmiAdd.ShortcutKeys = System.Windows.Forms.Keys.Insert
        Me.tsmiAdd.Size = New System.Drawing.Size(241, 38)
        Me.tsmiAdd.Text = "Add resources manually"
        '
        'tsmiFolder2
        '
        Me.tsmiFolder2.AccessibleDescription = "folder1"
        Me.tsmiFolder2.Name = "tsmiFolder2"
        Me.tsmiFolder2.Size = New System.Drawing.Size(150, 22)
        Me.tsmiFolder2.Text = "Folder"
        '
        'tsmiFiles2
        '
        Me.tsmiFiles2.AccessibleDescription = "files1"
        Me.tsmiFiles2.Name = "tsmiFiles2"
        Me.tsmiFiles2.Size = New System.Drawing.Size(150, 22)
        Me.tsmiFiles2.Text = "File(s)"
        '
        'tsmiDD2
        '
        Me.tsmiDD2.AccessibleDescription = "dad"
        Me.tsmiDD2.Name = "tsmiDD2"
        Me.tsmiDD2.Size = New System.Drawing.Size(150, 22)
        Me.tsmiDD2.Text = "Drag and drop"
        '
        'tsmiRecycle
        '
        Me.tsmiRecycle.AccessibleDescription = "move_rec"
        Me.tsmiRecycle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRecRes, Me.tsmiRecSC})
        Me.tsmiRecycle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiRecycle.Image = Global.My.Resources.Resources.recycle32
        Me.tsmiRecycle.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRecycle.Name = "tsmiRecycle"
        Me.tsmiRecycle.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.tsmiRecycle.Size = New System.Drawing.Size(241, 38)
        Me.tsmiRecycle.Text = "Move to Recycle Bin"
        '
        'tsmiRecRes
        '
        Me.tsmiRecRes.AccessibleDescription = "tar_res"
        Me.tsmiRecRes.ForeColor = System.Drawing.Color.White
        Me.tsmiRecRes.Name = "tsmiRecRes"
        Me.tsmiRecRes.Size = New System.Drawing.Size(154, 22)
        Me.tsmiRecRes.Text = "Target resource"
        '
        'tsmiRecSC
        '
        Me.tsmiRecSC.AccessibleDescription = "shortcut"
        Me.tsmiRecSC.ForeColor = System.Drawing.Color.White
        Me.tsmiRecSC.Name = "tsmiRecSC"
        Me.tsmiRecSC.Size = New System.Drawing.Size(154, 22)
        Me.tsmiRecSC.Text = "Shortcut"
        '
        'tsmiDel
        '
        Me.tsmiDel.AccessibleDescription = "del"
        Me.tsmiDel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDelRes, Me.tsmiDelSC})
        Me.tsmiDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiDel.Image = Global.My.Resources.Resources.del32_white
        Me.tsmiDel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiDel.Name = "tsmiDel"
        Me.tsmiDel.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmiDel.Size = New System.Drawing.Size(241, 38)
        Me.tsmiDel.Text = "Delete"
        '
        'tsmiDelRes
        '
        Me.tsmiDelRes.AccessibleDescription = "tar_res"
        Me.tsmiDelRes.ForeColor = System.Drawing.Color.White
        Me.tsmiDelRes.Name = "tsmiDelRes"
        Me.tsmiDelRes.Size = New System.Drawing.Size(154, 22)
        Me.tsmiDelRes.Text = "Target resource"
        '
        'tsmiDelSC
        '
        Me.tsmiDelSC.AccessibleDescription = "shortcut"
        Me.tsmiDelSC.ForeColor = System.Drawing.Color.White
        Me.tsmiDelSC.Name = "tsmiDelSC"
        Me.tsmiDelSC.Size = New System.Drawing.Size(154, 22)
        Me.tsmiDelSC.Text = "Shortcut"
        '
        'tsmiCopy
        '
        Me.tsmiCopy.AccessibleDescription = "copy_folder"
        Me.tsmiCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiCopy.Image = Global.My.Resources.Resources.copy32
        Me.tsmiCopy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCopy.Name = "tsmiCopy"
        Me.tsmiCopy.ShortcutKeyDisplayString = ""
        Me.tsmiCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmiCopy.Size = New System.Drawing.Size(241, 38)
        Me.tsmiCopy.Text = "Copy to folder…"
        '
        'tsmiMove
        '
        Me.tsmiMove.AccessibleDescription = "move_folder"
        Me.tsmiMove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiMove.Image = Global.My.Resources.Resources.move32_3
        Me.tsmiMove.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiMove.Name = "tsmiMove"
        Me.tsmiMove.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.tsmiMove.Size = New System.Drawing.Size(241, 38)
        Me.tsmiMove.Text = "Move to folder…"
        '
        'tsmiRename
        '
        Me.tsmiRename.AccessibleDescription = "rename2"
        Me.tsmiRename.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiRename.Image = Global.My.Resources.Resources.rename32
        Me.tsmiRename.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiRename.Name = "tsmiRename"
        Me.tsmiRename.ShortcutKeyDisplayString = ""
        Me.tsmiRename.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.tsmiRename.Size = New System.Drawing.Size(241, 38)
        Me.tsmiRename.Text = "Rename..."
        '
        'tsmiResetTimes
        '
        Me.tsmiResetTimes.AccessibleDescription = "reset_times1"
        Me.tsmiResetTimes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiResetTimes.Image = Global.My.Resources.Resources.reset32
        Me.tsmiResetTimes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiResetTimes.Name = "tsmiResetTimes"
        Me.tsmiResetTimes.ShortcutKeyDisplayString = ""
        Me.tsmiResetTimes.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.tsmiResetTimes.Size = New System.Drawing.Size(241, 38)
        Me.tsmiResetTimes.Text = "Reset [Times]"
        '
        'lRecycle
        '
        Me.lRecycle.AccessibleName = "rec_tip"
        Me.lRecycle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lRecycle.ForeColor = System.Drawing.Color.White
        Me.lRecycle.Image = Global.My.Resources.Resources.recycle64
        Me.lRecycle.Location = New System.Drawing.Point(485, 9)
        Me.lRecycle.Name = "lRecycle"
        Me.lRecycle.Size = New System.Drawing.Size(45, 45)
        Me.lRecycle.TabIndex = 169
        Me.lRecycle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lRecycle, "Moves the selected item(s) to the Recycle Bin <Del>.")
        '
        'lDel
        '
        Me.lDel.AccessibleName = "del_tip2"
        Me.lDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lDel.ForeColor = System.Drawing.Color.White
        Me.lDel.Image = Global.My.Resources.Resources.del64
        Me.lDel.Location = New System.Drawing.Point(536, 9)
        Me.lDel.Name = "lDel"
        Me.lDel.Size = New System.Drawing.Size(45, 45)
        Me.lDel.TabIndex = 170
        Me.lDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tt.SetToolTip(Me.lDel, "Permanently deletes the selected item(s) <Shift+Del>.")
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 661)
        Me.Controls.Add(Me.lHide)
        Me.Controls.Add(Me.lAdd)
        Me.Controls.Add(Me.lRefresh)
        Me.Controls.Add(Me.lHideShow)
        Me.Controls.Add(Me.lLicense)
        Me.Controls.Add(Me.lLang)
        Me.Controls.Add(Me.lThemes)
        Me.Controls.Add(Me.lOpt)
        Me.Controls.Add(Me.lResetTimes)
        Me.Controls.Add(Me.lSplitter2)
        Me.Controls.Add(Me.lSplitter1)
        Me.Controls.Add(Me.lRename)
        Me.Controls.Add(Me.lMove)
        Me.Controls.Add(Me.lCopy)
        Me.Controls.Add(Me.lPath)
        Me.Controls.Add(Me.lProgress)
        Me.Controls.Add(Me.lLocation)
        Me.Controls.Add(Me.lHelp)
        Me.Controls.Add(Me.pFilter)
        Me.Controls.Add(Me.lPro)
        Me.Controls.Add(Me.lRun)
        Me.Controls.Add(Me.tlv)
        Me.Controls.Add(Me.lRecycle)
        Me.Controls.Add(Me.lDel)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Advanced Recent Access"
        Me.cms.ResumeLayout(False)
        Me.pFilter.ResumeLayout(False)
        Me.pFilter.PerformLayout()
        Me.cmsLicense.ResumeLayout(False)
        Me.cmsHelp.ResumeLayout(False)
        Me.cmsDel.ResumeLayout(False)
        Me.cmsThemes.ResumeLayout(False)
        Me.cmsAdd.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
