' Loads the saved settings into the form's controls, previews the list font and colors live, and
' on Save writes them to My.Settings and applies them to the main window's list. The constructor
' sets localized text and lays out controls from their measured widths. Shown fills the font list
' and image list, then calls LoadSettings and SetTheme in that order. Hidden entries come from the
' shared XML document's hidden attribute; clicking a row's remove link unhides it, saves the data
' file and refreshes the main list. Every close reapplies the themes to the main window.
Imports System.Drawing.Text
Imports System.Xml
Imports Microsoft.Win32
Imports TSSFL.Utility

Public Class Options
    Private Sub LoadSettings()
        ' Unless startPath ends with "Debug", a failing line is skipped and the method carries on,
        ' so one bad setting leaves the rest loaded.
        If Not startPath Like "*Debug" Then On Error Resume Next
        cbAutoRun.Checked = My.Settings.autorun
        ' Only "L" selects the last-position option; any other value, including empty, selects the
        ' tray.
        If My.Settings.start_pos = "L" Then rbLast.Checked = True Else rbTray.Checked = True
        nudRef.Value = My.Settings.refresh

        ' Both color buttons get the same pair, each painting the text color on the background as
        ' a sample.
        bFore.ForeColor = Color.FromArgb(My.Settings.fore_color)
        bBack.ForeColor = bFore.ForeColor
        bFore.BackColor = Color.FromArgb(My.Settings.back_color)
        bBack.BackColor = bFore.BackColor
        cbFont.Text = My.Settings.font_name
        nudSize.Value = My.Settings.font_size
        cbGrid.Checked = My.Settings.show_grid
        Preview()
        ' The custom theme is stored as two ARGB integers joined by "|". A value of five
        ' characters or fewer counts as no theme, and the swatches keep their designer colors.
        If My.Settings.cust_theme.Length > 5 Then
            Dim s() As String = My.Settings.cust_theme.Split(CChar("|"))
            lBgColor.BackColor = Color.FromArgb(CInt(s(0)))
            lHighlightColor.BackColor = Color.FromArgb(CInt(s(1)))
        End If
        Dim p As String = String.Empty, xn As XmlNode, li As ListViewItem, ic As Icon
        tlvHidden.BeginUpdate() : tlvHidden.Items.Clear()
        For Each xn In Declarer.xd.Item("ARA_DATA").ChildNodes
            ' Only nodes marked "Y" whose path still exists as a file or folder are listed; a
            ' vanished path is skipped here but stays hidden in the data.
            If xn.Attributes!hidden.Value = "Y" Then
                p = xn.Attributes!path.Value
                If FileIO.FileSystem.FileExists(p) OrElse FileIO.FileSystem.DirectoryExists(p) Then
                    li = tlvHidden.Items.Add(p) : li.UseItemStyleForSubItems = False
                    ' The second column is styled as a link, and MouseMove and MouseUp recognize
                    ' it only by this exact localized text.
                    li.SubItems.Add(SelfService.LangText("remove1")) : li.SubItems(1).ForeColor = Color.FromArgb(0, 102, 204)
                    li.SubItems(1).Font = New Font(li.Font, FontStyle.Underline)
                    If FileIO.FileSystem.FileExists(p) Then
                        ic = TFile.GetFileIcon(p, TFile.IconSize.Small, False)
                        ' File icons are appended after the folder icon that Me_Shown puts at
                        ' index 0; a file without an icon shows none.
                        If ic IsNot Nothing Then il.Images.Add(ic) : li.ImageIndex = il.Images.Count - 1
                    Else
                        ' Folders reuse the folder icon.
                        li.ImageIndex = 0
                    End If
                End If
            End If
        Next
        tlvHidden.EndUpdate()
    End Sub

    Private Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        Me.Text = SelfService.LangText(Me.AccessibleDescription)
        SelfService.LoadControlsText(Me, tt)
        chName.Text = SelfService.LangText("name") : chPath.Text = SelfService.LangText("path")
        chRes.Text = SelfService.LangText("res") : chAction.Text = SelfService.LangText("action")
        ' Controls are chained left to right with 9 px gaps after each localized label's width, so
        ' longer translations push their partners right.
        rbLast.Left = lStartPos.Left + lStartPos.Width + 9 : rbTray.Left = rbLast.Left + rbLast.Width + 9
        nudRef.Left = lRef.Left + lRef.Width + 9
        lFont.Left = cbGrid.Left + cbGrid.Width : cbFont.Left = lFont.Left + lFont.Width + 9 : cbFont.Width = nudSize.Left - 9 - cbFont.Left
        ' The two color buttons split the remaining width. With gbList 400 wide and bFore.Left
        ' 100, each is (400-18-100)/2 = 141, bBack starts at 250 and gets 400-9-250 = 141.
        bFore.Left = lColor.Left + lColor.Width + 9 : bFore.Width = CInt((gbList.Width - 18 - bFore.Left) / 2)
        bBack.Left = bFore.Left + bFore.Width + 9 : bBack.Width = gbList.Width - 9 - bBack.Left
        Dim w As Integer
        ' Each text button is sized to its autosized text width plus 32 px at a fixed height of
        ' 27. The three are then right-aligned from p's right edge with 9 px between them.
        lSave.AutoSize = True : w = lSave.Width + 32 : lSave.AutoSize = False : lSave.Size = New Size(w, 27)
        lReset.AutoSize = True : w = lReset.Width + 32 : lReset.AutoSize = False : lReset.Size = New Size(w, 27)
        lCancel.AutoSize = True : w = lCancel.Width + 32 : lCancel.AutoSize = False : lCancel.Size = New Size(w, 27)
        lCancel.Left = p.Left + p.Width - lCancel.Width : lReset.Left = lCancel.Left - 9 - lReset.Width : lSave.Left = lReset.Left - 9 - lSave.Width
        ' The two swatches share what is left of the group box after both labels and 45 px of
        ' gaps.
        lBgColor.Width = CInt((gbCustTheme.ClientSize.Width - 45 - lBg.Width - lHighlight.Width) / 2) : lHighlightColor.Width = lBgColor.Width
        lBgColor.Left = lBg.Left + lBg.Width + 9 : lHighlight.Left = lBgColor.Left + lBgColor.Width + 9 : lHighlightColor.Left = lHighlight.Left + lHighlight.Width + 9
    End Sub

    Sub New()
        InitializeComponent() : LoadLangText()
    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If Not startPath Like "*Debug" Then On Error Resume Next
        cbFont.Items.Clear()
        Dim fonts As New System.Drawing.Text.InstalledFontCollection()
        Dim ffam() As System.Drawing.FontFamily = fonts.Families : fonts.Dispose()
        For Each f As System.Drawing.FontFamily In ffam : cbFont.Items.Add(f.Name) : Next
        tlv.Items.Clear()
        tlv.Items.Add(SelfService.LangText("preview") + ".jpg") : tlv.Items(0).SubItems.Add("F:\test-pictures")
        tlv.Items.Add(SelfService.LangText("preview") + ".txt") : tlv.Items(1).SubItems.Add("F:\test-documents")
        ' This must come before LoadSettings, which relies on the folder icon being at index 0 and
        ' appends file icons after it.
        il.Images.Clear() : il.Images.Add(My.Resources.folder16)
        LoadSettings()
        SetTheme()
    End Sub

    Private Sub SaveSettings()
        If Not startPath Like "*Debug" Then On Error Resume Next
        My.Settings.autorun = cbAutoRun.Checked
        ' Autorun is kept as a value under the current user's Windows Run key pointing at the
        ' executable in startPath.
        If My.Settings.autorun Then
            Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "Advanced Recent Access", startPath + "\Advanced Recent Access.exe", RegistryValueKind.String)
        Else
            Dim regkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            ' The False argument means a missing value is not an error, so turning autorun off
            ' twice is harmless.
            regkey.DeleteValue("Advanced Recent Access", False) : regkey.Close()
        End If
        My.Settings.start_pos = IIf(rbLast.Checked, "L", "T").ToString
        My.Settings.refresh = CInt(nudRef.Value)
        My.Settings.font_name = cbFont.Text
        My.Settings.font_size = CInt(nudSize.Value)
        My.Settings.fore_color = bFore.ForeColor.ToArgb
        My.Settings.back_color = bBack.BackColor.ToArgb
        My.Settings.show_grid = cbGrid.Checked
        Dim f As FontFamily
        f = New FontFamily(My.Settings.font_name)
        ' Points are converted to pixels at 96 dpi, so 9 pt becomes 12 px. Regular style is used
        ' unless the family lacks it, in which case Italic is used.
        Main.tlv.Font = New Font(f, CSng(My.Settings.font_size / 72 * 96), CType(IIf(f.IsStyleAvailable(FontStyle.Regular),
            FontStyle.Regular, FontStyle.Italic), FontStyle), GraphicsUnit.Pixel)
        Main.tlv.ForeColor = Color.FromArgb(My.Settings.fore_color) : Main.tlv.BackColor = Color.FromArgb(My.Settings.back_color)
        Main.tlv.GridLines = My.Settings.show_grid

        ' A custom theme is saved only when both swatches differ from white. When both are white,
        ' the stored theme is left as it was.
        If lBgColor.BackColor <> Color.White OrElse lHighlightColor.BackColor <> Color.White Then
            If lBgColor.BackColor = Color.White OrElse lHighlightColor.BackColor = Color.White Then
                ' Leaving here skips My.Settings.Save and keeps the dialog open, though the main
                ' list already shows the new font and colors.
                MsgBox(SelfService.LangText("no_white"), MsgBoxStyle.Information) : Exit Sub
            Else
                My.Settings.cust_theme = lBgColor.BackColor.ToArgb.ToString + "|" + lHighlightColor.BackColor.ToArgb.ToString
                My.Settings.theme = "cust"
            End If
        End If
        My.Settings.Save()
        ' An error skipped above keeps the dialog open and is shown in place of the success.
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Exclamation) : Exit Sub
        MsgBox(SelfService.LangText("save_succ"), MsgBoxStyle.Information) : Me.Close()
    End Sub

    Private Sub Buttons_Click(sender As Object, e As EventArgs) Handles lSave.Click, lCancel.Click, lReset.Click, bFore.Click, bBack.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim c As Control = CType(sender, Control)
        Select Case c.Name
            Case "lSave"
                SaveSettings()
            Case "lCancel"
                Me.Close()
            Case "lReset"
                ' Reset only changes the controls; nothing is stored until Save, and the custom
                ' theme swatches and hidden list are untouched.
                cbAutoRun.Checked = True : rbLast.Checked = True : nudRef.Value = 30 : cbFont.Text = "Segoe UI" : nudSize.Value = 9
                bFore.ForeColor = Color.FromArgb(DEF_FORE) : bBack.ForeColor = Color.FromArgb(DEF_FORE)
                bFore.BackColor = Color.FromArgb(DEF_BACK) : bBack.BackColor = Color.FromArgb(DEF_BACK)
                cbGrid.Checked = True : Preview()
            Case "bFore"
                Dim d As New ColorDialog()
                d.Color = c.ForeColor : d.ShowDialog()
                ' The color is applied only when it differs from the current one, so both buttons
                ' stay in step and Preview runs only on a change.
                If d.Color <> c.ForeColor Then
                    c.ForeColor = d.Color : bBack.ForeColor = d.Color : Preview()
                End If
            Case "bBack"
                Dim d As New ColorDialog()
                d.Color = c.BackColor : d.ShowDialog()
                If d.Color <> c.BackColor Then
                    c.BackColor = d.Color : bFore.BackColor = d.Color : Preview()
                End If
        End Select
    End Sub

    Private Sub Buttons_MouseEnter(sender As Object, e As EventArgs) Handles lSave.MouseEnter, lCancel.MouseEnter, lReset.MouseEnter
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The hover color is read from the current theme on each entry, so a highlight picked in
        ' Theme_Click shows at once.
        CType(sender, Control).BackColor = Declarer.theme.Item("highlight")
    End Sub
    Private Sub Buttons_MouseLeave(sender As Object, e As EventArgs) Handles lSave.MouseLeave, lCancel.MouseLeave, lReset.MouseLeave
        If Not startPath Like "*Debug" Then On Error Resume Next
        CType(sender, Control).BackColor = Nothing
    End Sub

    Private Sub PerformPreview(sender As Object, e As EventArgs) Handles nudSize.ValueChanged, cbFont.SelectedIndexChanged, cbGrid.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        Preview()
    End Sub
    Private Sub Preview()
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim f As FontFamily = New FontFamily(cbFont.Text)
        ' Uses the same point-to-pixel conversion and style fallback as SaveSettings, so the
        ' preview matches what Save applies.
        tlv.Font = New Font(f, CSng(nudSize.Value / 72 * 96), CType(IIf(f.IsStyleAvailable(FontStyle.Regular),
            FontStyle.Regular, FontStyle.Italic), FontStyle), GraphicsUnit.Pixel)
        tlv.ForeColor = bFore.ForeColor : tlv.BackColor = bBack.BackColor : tlv.GridLines = cbGrid.Checked
    End Sub

    Private Sub SetTheme()
        If Not startPath Like "*Debug" Then On Error Resume Next
        Me.BackColor = Declarer.theme("main")
    End Sub

    Private Sub nud_LostFocus(sender As Object, e As EventArgs) Handles nudSize.LostFocus, nudRef.LostFocus
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Rewriting the text from Value makes the box show the committed number after editing.
        CType(sender, NumericUpDown).Text = CType(sender, NumericUpDown).Value.ToString
    End Sub

    Private Sub Theme_Click(sender As Object, e As EventArgs) Handles lBgColor.Click, lHighlightColor.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim d As New ColorDialog(), la As Label = CType(sender, Label)
        ' A picked color takes effect immediately on the main window or the theme table, before
        ' Save; Me_Closed then reapplies the themes.
        If d.ShowDialog = Windows.Forms.DialogResult.OK Then
            la.BackColor = d.Color
            With Main
                Select Case la.Name
                    Case "lBgColor" : .BackColor = la.BackColor : Me.BackColor = la.BackColor
                    Case "lHighlightColor" : Declarer.theme("highlight") = la.BackColor
                End Select
            End With
        End If
    End Sub

    Private Sub Me_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Runs after Save and Cancel alike, so the main window is re-themed from the settings
        ' however the form closes.
        SelfService.SetThemes() : Main.SetTheme()
    End Sub

    Private Sub tlvHidden_MouseMove(sender As Object, e As MouseEventArgs) Handles tlvHidden.MouseMove
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim h As ListViewHitTestInfo = tlvHidden.HitTest(e.Location)
        If h.SubItem Is Nothing Then
            tlvHidden.Cursor = Cursors.Default
        Else
            ' The hand cursor appears only over the remove link, matched by its localized text as
            ' in MouseUp.
            If h.SubItem.Text = SelfService.LangText("remove1") Then
                tlvHidden.Cursor = Cursors.Hand
            Else
                tlvHidden.Cursor = Cursors.Default
            End If
        End If
    End Sub

    Private Sub tlvHidden_MouseUp(sender As Object, e As MouseEventArgs) Handles tlvHidden.MouseUp
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim h As ListViewHitTestInfo = tlvHidden.HitTest(e.Location)
        If Not h.SubItem Is Nothing Then
            If h.SubItem.Text = SelfService.LangText("remove1") Then
                ' The change is written through at once: the attribute is set to "N" and the whole
                ' document is saved to dataFile. Then the row is removed and the main window's
                ' timer handler is called directly to refresh its list.
                xe = SelfService.QueryItem(h.Item.Text) : xe.SetAttribute("hidden", "N") : xd.Save(dataFile)
                tlvHidden.Items.Remove(h.Item) : Main.t_Tick(Main.t, New EventArgs())
            End If
        End If
    End Sub
End Class
