Imports TSSFL.UIControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cbAutoRun = New System.Windows.Forms.CheckBox()
        Me.lStartPos = New System.Windows.Forms.Label()
        Me.rbLast = New System.Windows.Forms.RadioButton()
        Me.rbTray = New System.Windows.Forms.RadioButton()
        Me.p = New System.Windows.Forms.Panel()
        Me.gbHidden = New System.Windows.Forms.GroupBox()
        Me.tlvHidden = New TSSFL.UIControl.TListView()
        Me.chRes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAction = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.il = New System.Windows.Forms.ImageList(Me.components)
        Me.gbCustTheme = New System.Windows.Forms.GroupBox()
        Me.lHighlightColor = New System.Windows.Forms.Label()
        Me.lHighlight = New System.Windows.Forms.Label()
        Me.lBgColor = New System.Windows.Forms.Label()
        Me.lBg = New System.Windows.Forms.Label()
        Me.nudRef = New System.Windows.Forms.NumericUpDown()
        Me.lRef = New System.Windows.Forms.Label()
        Me.gbList = New System.Windows.Forms.GroupBox()
        Me.lColor = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tlv = New TSSFL.UIControl.TListView()
        Me.chName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPath = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lFont = New System.Windows.Forms.Label()
        Me.cbGrid = New System.Windows.Forms.CheckBox()
        Me.cbFont = New System.Windows.Forms.ComboBox()
        Me.bBack = New System.Windows.Forms.Button()
        Me.nudSize = New System.Windows.Forms.NumericUpDown()
        Me.bFore = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.lCancel = New System.Windows.Forms.Label()
        Me.lReset = New System.Windows.Forms.Label()
        Me.lSave = New System.Windows.Forms.Label()
        Me.p.SuspendLayout()
        Me.gbHidden.SuspendLayout()
        Me.gbCustTheme.SuspendLayout()
        CType(Me.nudRef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbList.SuspendLayout()
        CType(Me.nudSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbAutoRun
        '
        Me.cbAutoRun.AccessibleDescription = "auto_run1"
        Me.cbAutoRun.AutoSize = True
        Me.cbAutoRun.Checked = True
        Me.cbAutoRun.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAutoRun.Location = New System.Drawing.Point(9, 9)
        Me.cbAutoRun.Name = "cbAutoRun"
        Me.cbAutoRun.Size = New System.Drawing.Size(143, 19)
        Me.cbAutoRun.TabIndex = 2
        Me.cbAutoRun.Text = "&Run it when PC boots."
        Me.cbAutoRun.UseVisualStyleBackColor = True
        '
        'lStartPos
        '
        Me.lStartPos.AccessibleDescription = "sta_pos"
        Me.lStartPos.AutoSize = True
        Me.lStartPos.Location = New System.Drawing.Point(9, 39)
        Me.lStartPos.Name = "lStartPos"
        Me.lStartPos.Size = New System.Drawing.Size(91, 15)
        Me.lStartPos.TabIndex = 3
        Me.lStartPos.Text = "Startup position"
        '
        'rbLast
        '
        Me.rbLast.AccessibleDescription = "last_pos"
        Me.rbLast.AutoSize = True
        Me.rbLast.Checked = True
        Me.rbLast.Location = New System.Drawing.Point(111, 37)
        Me.rbLast.Name = "rbLast"
        Me.rbLast.Size = New System.Drawing.Size(92, 19)
        Me.rbLast.TabIndex = 4
        Me.rbLast.TabStop = True
        Me.rbLast.Text = "&Last position"
        Me.rbLast.UseVisualStyleBackColor = True
        '
        'rbTray
        '
        Me.rbTray.AccessibleDescription = "sys_tra"
        Me.rbTray.AutoSize = True
        Me.rbTray.Location = New System.Drawing.Point(245, 37)
        Me.rbTray.Name = "rbTray"
        Me.rbTray.Size = New System.Drawing.Size(86, 19)
        Me.rbTray.TabIndex = 5
        Me.rbTray.Text = "System &tray"
        Me.rbTray.UseVisualStyleBackColor = True
        '
        'p
        '
        Me.p.BackColor = System.Drawing.Color.White
        Me.p.Controls.Add(Me.gbHidden)
        Me.p.Controls.Add(Me.gbCustTheme)
        Me.p.Controls.Add(Me.nudRef)
        Me.p.Controls.Add(Me.lRef)
        Me.p.Controls.Add(Me.gbList)
        Me.p.Controls.Add(Me.rbTray)
        Me.p.Controls.Add(Me.rbLast)
        Me.p.Controls.Add(Me.lStartPos)
        Me.p.Controls.Add(Me.cbAutoRun)
        Me.p.Location = New System.Drawing.Point(9, 9)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(531, 603)
        Me.p.TabIndex = 1
        '
        'gbHidden
        '
        Me.gbHidden.AccessibleDescription = "hidden_items"
        Me.gbHidden.Controls.Add(Me.tlvHidden)
        Me.gbHidden.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gbHidden.Location = New System.Drawing.Point(9, 387)
        Me.gbHidden.Name = "gbHidden"
        Me.gbHidden.Size = New System.Drawing.Size(513, 207)
        Me.gbHidden.TabIndex = 10
        Me.gbHidden.TabStop = False
        Me.gbHidden.Text = "Hidden items"
        '
        'tlvHidden
        '
        Me.tlvHidden.AllowColumnReorder = True
        Me.tlvHidden.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chRes, Me.chAction})
        Me.tlvHidden.FullRowSelect = True
        Me.tlvHidden.GridLines = True
        Me.tlvHidden.HideSelection = False
        Me.tlvHidden.Location = New System.Drawing.Point(9, 20)
        Me.tlvHidden.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlvHidden.Name = "tlvHidden"
        Me.tlvHidden.ShowItemToolTips = True
        Me.tlvHidden.Size = New System.Drawing.Size(495, 178)
        Me.tlvHidden.SmallImageList = Me.il
        Me.tlvHidden.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.tlvHidden.TabIndex = 18
        Me.tlvHidden.UseCompatibleStateImageBehavior = False
        Me.tlvHidden.View = System.Windows.Forms.View.Details
        '
        'chRes
        '
        Me.chRes.Name = "chRes"
        Me.chRes.Tag = ""
        Me.chRes.Text = "Resource"
        Me.chRes.Width = 350
        '
        'chAction
        '
        Me.chAction.Name = "chAction"
        Me.chAction.Tag = ""
        Me.chAction.Text = "Action"
        Me.chAction.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAction.Width = 113
        '
        'il
        '
        Me.il.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il.ImageSize = New System.Drawing.Size(16, 16)
        Me.il.TransparentColor = System.Drawing.Color.Transparent
        '
        'gbCustTheme
        '
        Me.gbCustTheme.AccessibleDescription = "cust_theme"
        Me.gbCustTheme.Controls.Add(Me.lHighlightColor)
        Me.gbCustTheme.Controls.Add(Me.lHighlight)
        Me.gbCustTheme.Controls.Add(Me.lBgColor)
        Me.gbCustTheme.Controls.Add(Me.lBg)
        Me.gbCustTheme.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gbCustTheme.Location = New System.Drawing.Point(9, 321)
        Me.gbCustTheme.Name = "gbCustTheme"
        Me.gbCustTheme.Size = New System.Drawing.Size(513, 57)
        Me.gbCustTheme.TabIndex = 9
        Me.gbCustTheme.TabStop = False
        Me.gbCustTheme.Text = "Custom theme"
        '
        'lHighlightColor
        '
        Me.lHighlightColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lHighlightColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lHighlightColor.Location = New System.Drawing.Point(421, 20)
        Me.lHighlightColor.Name = "lHighlightColor"
        Me.lHighlightColor.Size = New System.Drawing.Size(86, 27)
        Me.lHighlightColor.TabIndex = 35
        '
        'lHighlight
        '
        Me.lHighlight.AccessibleDescription = "hl"
        Me.lHighlight.AutoSize = True
        Me.lHighlight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.lHighlight.Location = New System.Drawing.Point(302, 26)
        Me.lHighlight.Name = "lHighlight"
        Me.lHighlight.Size = New System.Drawing.Size(57, 15)
        Me.lHighlight.TabIndex = 34
        Me.lHighlight.Text = "Highlight"
        '
        'lBgColor
        '
        Me.lBgColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lBgColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lBgColor.Location = New System.Drawing.Point(173, 20)
        Me.lBgColor.Name = "lBgColor"
        Me.lBgColor.Size = New System.Drawing.Size(80, 27)
        Me.lBgColor.TabIndex = 33
        '
        'lBg
        '
        Me.lBg.AccessibleDescription = "bg1"
        Me.lBg.AutoSize = True
        Me.lBg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.lBg.Location = New System.Drawing.Point(9, 26)
        Me.lBg.Name = "lBg"
        Me.lBg.Size = New System.Drawing.Size(71, 15)
        Me.lBg.TabIndex = 32
        Me.lBg.Text = "Background"
        '
        'nudRef
        '
        Me.nudRef.Location = New System.Drawing.Point(441, 65)
        Me.nudRef.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.nudRef.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudRef.Name = "nudRef"
        Me.nudRef.Size = New System.Drawing.Size(50, 23)
        Me.nudRef.TabIndex = 7
        Me.nudRef.Value = New Decimal(New Integer() {29, 0, 0, 0})
        '
        'lRef
        '
        Me.lRef.AccessibleDescription = "refresh_s"
        Me.lRef.AutoSize = True
        Me.lRef.Location = New System.Drawing.Point(9, 69)
        Me.lRef.Name = "lRef"
        Me.lRef.Size = New System.Drawing.Size(156, 15)
        Me.lRef.TabIndex = 6
        Me.lRef.Text = "Refresh frequency (seconds)"
        '
        'gbList
        '
        Me.gbList.AccessibleDescription = "appearance_list"
        Me.gbList.Controls.Add(Me.lColor)
        Me.gbList.Controls.Add(Me.Label1)
        Me.gbList.Controls.Add(Me.tlv)
        Me.gbList.Controls.Add(Me.lFont)
        Me.gbList.Controls.Add(Me.cbGrid)
        Me.gbList.Controls.Add(Me.cbFont)
        Me.gbList.Controls.Add(Me.bBack)
        Me.gbList.Controls.Add(Me.nudSize)
        Me.gbList.Controls.Add(Me.bFore)
        Me.gbList.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.gbList.Location = New System.Drawing.Point(9, 97)
        Me.gbList.Name = "gbList"
        Me.gbList.Size = New System.Drawing.Size(513, 215)
        Me.gbList.TabIndex = 8
        Me.gbList.TabStop = False
        Me.gbList.Text = "Appearance of main list"
        '
        'lColor
        '
        Me.lColor.AccessibleDescription = "color"
        Me.lColor.AutoSize = True
        Me.lColor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.lColor.Location = New System.Drawing.Point(9, 58)
        Me.lColor.Name = "lColor"
        Me.lColor.Size = New System.Drawing.Size(34, 15)
        Me.lColor.TabIndex = 13
        Me.lColor.Text = "color"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = "preview"
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(9, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 15)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "preview"
        '
        'tlv
        '
        Me.tlv.AllowColumnReorder = True
        Me.tlv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chName, Me.chPath})
        Me.tlv.FullRowSelect = True
        Me.tlv.GridLines = True
        Me.tlv.HideSelection = False
        Me.tlv.Location = New System.Drawing.Point(9, 112)
        Me.tlv.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlv.Name = "tlv"
        Me.tlv.ShowItemToolTips = True
        Me.tlv.Size = New System.Drawing.Size(495, 94)
        Me.tlv.TabIndex = 17
        Me.tlv.UseCompatibleStateImageBehavior = False
        Me.tlv.View = System.Windows.Forms.View.Details
        '
        'chName
        '
        Me.chName.Name = "chName"
        Me.chName.Tag = ""
        Me.chName.Text = "Name"
        Me.chName.Width = 155
        '
        'chPath
        '
        Me.chPath.Name = "chPath"
        Me.chPath.Tag = ""
        Me.chPath.Text = "Path"
        Me.chPath.Width = 314
        '
        'lFont
        '
        Me.lFont.AccessibleDescription = "font"
        Me.lFont.AutoSize = True
        Me.lFont.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.lFont.Location = New System.Drawing.Point(124, 24)
        Me.lFont.Name = "lFont"
        Me.lFont.Size = New System.Drawing.Size(29, 15)
        Me.lFont.TabIndex = 10
        Me.lFont.Text = "font"
        '
        'cbGrid
        '
        Me.cbGrid.AccessibleDescription = "show_grid"
        Me.cbGrid.AutoSize = True
        Me.cbGrid.Checked = True
        Me.cbGrid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbGrid.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.cbGrid.Location = New System.Drawing.Point(9, 22)
        Me.cbGrid.Name = "cbGrid"
        Me.cbGrid.Size = New System.Drawing.Size(80, 19)
        Me.cbGrid.TabIndex = 9
        Me.cbGrid.Text = "show_grid"
        Me.cbGrid.UseVisualStyleBackColor = True
        '
        'cbFont
        '
        Me.cbFont.BackColor = System.Drawing.Color.White
        Me.cbFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFont.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.cbFont.FormattingEnabled = True
        Me.cbFont.Location = New System.Drawing.Point(180, 20)
        Me.cbFont.Name = "cbFont"
        Me.cbFont.Size = New System.Drawing.Size(192, 23)
        Me.cbFont.Sorted = True
        Me.cbFont.TabIndex = 11
        '
        'bBack
        '
        Me.bBack.AccessibleDescription = "bground"
        Me.bBack.AutoSize = True
        Me.bBack.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.bBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bBack.Location = New System.Drawing.Point(305, 52)
        Me.bBack.Name = "bBack"
        Me.bBack.Size = New System.Drawing.Size(173, 27)
        Me.bBack.TabIndex = 15
        Me.bBack.Text = "bground"
        Me.bBack.UseVisualStyleBackColor = True
        '
        'nudSize
        '
        Me.nudSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.nudSize.Location = New System.Drawing.Point(467, 20)
        Me.nudSize.Maximum = New Decimal(New Integer() {72, 0, 0, 0})
        Me.nudSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudSize.Name = "nudSize"
        Me.nudSize.Size = New System.Drawing.Size(37, 23)
        Me.nudSize.TabIndex = 12
        Me.nudSize.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'bFore
        '
        Me.bFore.AccessibleDescription = "fore"
        Me.bFore.AutoSize = True
        Me.bFore.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.bFore.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.bFore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFore.Location = New System.Drawing.Point(120, 52)
        Me.bFore.Name = "bFore"
        Me.bFore.Size = New System.Drawing.Size(173, 27)
        Me.bFore.TabIndex = 14
        Me.bFore.Text = "fore"
        Me.bFore.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(0, 10000)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'lCancel
        '
        Me.lCancel.AccessibleDescription = "cancel"
        Me.lCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lCancel.ForeColor = System.Drawing.Color.White
        Me.lCancel.Image = Global.My.Resources.Resources.del32_white
        Me.lCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lCancel.Location = New System.Drawing.Point(464, 621)
        Me.lCancel.Name = "lCancel"
        Me.lCancel.Size = New System.Drawing.Size(76, 27)
        Me.lCancel.TabIndex = 20
        Me.lCancel.Text = "Cancel"
        Me.lCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lReset
        '
        Me.lReset.AccessibleDescription = "reset_no_save"
        Me.lReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lReset.ForeColor = System.Drawing.Color.White
        Me.lReset.Image = Global.My.Resources.Resources.reset32
        Me.lReset.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lReset.Location = New System.Drawing.Point(311, 621)
        Me.lReset.Name = "lReset"
        Me.lReset.Size = New System.Drawing.Size(143, 27)
        Me.lReset.TabIndex = 19
        Me.lReset.Text = "Reset without Save"
        Me.lReset.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lSave
        '
        Me.lSave.AccessibleDescription = "save_close1"
        Me.lSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lSave.ForeColor = System.Drawing.Color.White
        Me.lSave.Image = Global.My.Resources.Resources.save32
        Me.lSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lSave.Location = New System.Drawing.Point(185, 621)
        Me.lSave.Name = "lSave"
        Me.lSave.Size = New System.Drawing.Size(113, 27)
        Me.lSave.TabIndex = 18
        Me.lSave.Text = "Save && Close"
        Me.lSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Options
        '
        Me.AccessibleDescription = "options"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(549, 657)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lCancel)
        Me.Controls.Add(Me.lReset)
        Me.Controls.Add(Me.lSave)
        Me.Controls.Add(Me.p)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        Me.gbHidden.ResumeLayout(False)
        Me.gbCustTheme.ResumeLayout(False)
        Me.gbCustTheme.PerformLayout()
        CType(Me.nudRef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbList.ResumeLayout(False)
        Me.gbList.PerformLayout()
        CType(Me.nudSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbAutoRun As System.Windows.Forms.CheckBox
    Friend WithEvents lStartPos As System.Windows.Forms.Label
    Friend WithEvents rbLast As System.Windows.Forms.RadioButton
    Friend WithEvents rbTray As System.Windows.Forms.RadioButton
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents lCancel As System.Windows.Forms.Label
    Friend WithEvents lReset As System.Windows.Forms.Label
    Friend WithEvents lSave As System.Windows.Forms.Label
    Friend WithEvents nudSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbFont As System.Windows.Forms.ComboBox
    Friend WithEvents lFont As System.Windows.Forms.Label
    Friend WithEvents bFore As System.Windows.Forms.Button
    Friend WithEvents bBack As System.Windows.Forms.Button
    Friend WithEvents cbGrid As System.Windows.Forms.CheckBox
    Friend WithEvents tlv As TSSFL.UIControl.TListView
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents gbList As System.Windows.Forms.GroupBox
    Friend WithEvents lColor As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents nudRef As System.Windows.Forms.NumericUpDown
    Friend WithEvents lRef As System.Windows.Forms.Label
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents gbCustTheme As System.Windows.Forms.GroupBox
    Friend WithEvents lHighlightColor As System.Windows.Forms.Label
    Friend WithEvents lHighlight As System.Windows.Forms.Label
    Friend WithEvents lBgColor As System.Windows.Forms.Label
    Friend WithEvents lBg As System.Windows.Forms.Label
    Friend WithEvents gbHidden As System.Windows.Forms.GroupBox
    Friend WithEvents tlvHidden As TSSFL.UIControl.TListView
    Friend WithEvents chRes As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAction As System.Windows.Forms.ColumnHeader
    Friend WithEvents il As System.Windows.Forms.ImageList
End Class
