' Localizes and lays out the main window, and handles its menus, keys, filter box, list view, drag
' and drop, timers and closing. Me_Shown runs the start-up order: register the context menus, load
' settings, apply language text, theme and button visibility, then fill the list at once through
' t_Tick. Language and theme choices are saved to My.Settings and then reapplied through
' LoadLangText or SetTheme. The list shown is always rebuilt from Declarer.allItems, either by the
' filter box or by SelfService.LoadToList.
Imports TSSFL.UIControl

Partial Public Class Main
    Inherits Form

    Public Sub LoadLangText()
        ' Unless startPath ends in "Debug", any error here is skipped and the next statement runs,
        ' so a missing text or control leaves the rest of the update in place; under Debug, errors
        ' are raised. Every handler below opens the same way.
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' xeL is refreshed from the loaded language document before any of the text lookups below
        ' run.
        Declarer.xeL = Declarer.xdL.Item("LANG_TEXT")
        SelfService.LoadControlsText(Me, tt)
        For Each iCont In components.Components
            If TypeOf iCont Is ContextMenuStrip Then
                Dim menu As ContextMenuStrip = iCont
                SelfService.LoadMenusText(menu)
            End If
        Next
        ' The localized "about" text is prepended to the product name, which itself is never
        ' translated.
        tsmiAbout.Text = SelfService.LangText("about") & "Advanced Recent Access"

        ' The header texts are reset in full before the arrow is added below. This is why calling
        ' LoadLangText again, as a column click does, moves the arrow instead of stacking a second
        ' one.
        chName.Text = SelfService.LangText("name")
        chPath.Text = SelfService.LangText("path")
        chSize.Text = SelfService.LangText("size")
        chTimes.Text = SelfService.LangText("times")
        chType.Text = SelfService.LangText("type")
        chAccessed.Text = SelfService.LangText("acc_date")
        chModified.Text = SelfService.LangText("modi_date")
        chCreated.Text = SelfService.LangText("crea_date")
        If My.Settings.hide_buttons = True Then
            tt.SetToolTip(lHideShow, SelfService.LangText("show_buttons"))
        Else
            tt.SetToolTip(lHideShow, SelfService.LangText("hide_buttons"))
        End If
        ' The arrow goes on the column at index sort_col. Ascending gets ▲, and any other order,
        ' None included, gets ▼.
        If My.Settings.sort_order = SortOrder.Ascending Then
            With tlv.Columns.Item(My.Settings.sort_col)
                .Text &= " ▲"
            End With
        Else
            With tlv.Columns.Item(My.Settings.sort_col)
                .Text &= " ▼"
            End With
        End If

        With cmsLangs
            ' The menu is cleared first so that repeated calls do not duplicate the entries.
            ' Native names stay untranslated, so the Select in cmsLangs_ItemClicked can match them
            ' by text.
            .Items.Clear()
            .Items.Add("Deutsch")
            .Items.Add("English")
            .Items.Add("Español")
            .Items.Add("Français")
            .Items.Add("Italiano")
            .Items.Add("Magyar")
            .Items.Add("Polski")
            .Items.Add("Português (Brasil)")
            .Items.Add("Slovenščina")
            .Items.Add("Suomi")
            .Items.Add("Svenska")
            .Items.Add("Tiếng Việt")
            .Items.Add("Türkçe")
            .Items.Add("Русский")
            .Items.Add("한국어")
            .Items.Add("简体中文")
            .Items.Add("繁體中文")
            .Items.Add("-")
            ' This last entry's text comes from the current language, and cmsLangs_ItemClicked
            ' matches it through the same lookup.
            .Items.Add(SelfService.LangText("free_key"))
        End With

        Dim mnuItem As ToolStripMenuItem
        Dim lang_checked As Boolean
        For Each iCont In cmsLangs.Items
            ' The TypeOf test skips items that are not menu items, such as the "-" separator.
            If TypeOf iCont Is ToolStripMenuItem Then
                mnuItem = iCont
                mnuItem.BackColor = Declarer.theme("main")
                mnuItem.ForeColor = Color.White
            End If
        Next

        For Each iCont In cmsLangs.Items
            If TypeOf iCont Is ToolStripMenuItem Then
                mnuItem = iCont
                ' Each saved language code is paired with its menu text. The loop stops at the
                ' first match, so only one entry is checked.
                If (My.Settings.lang = "en" AndAlso mnuItem.Text = "English") OrElse (My.Settings.lang = "pl" AndAlso mnuItem.Text = "Polski") OrElse (My.Settings.lang = "pt_br" AndAlso mnuItem.Text = "Português (Brasil)") OrElse (My.Settings.lang = "de" AndAlso mnuItem.Text = "Deutsch") OrElse (My.Settings.lang = "vi" AndAlso mnuItem.Text = "Tiếng Việt") OrElse (My.Settings.lang = "fr" AndAlso mnuItem.Text = "Français") OrElse (My.Settings.lang = "it" AndAlso mnuItem.Text = "Italiano") OrElse (My.Settings.lang = "sv" AndAlso mnuItem.Text = "Svenska") OrElse (My.Settings.lang = "ru" AndAlso mnuItem.Text = "Русский") OrElse (My.Settings.lang = "hu" AndAlso mnuItem.Text = "Magyar") OrElse (My.Settings.lang = "fi" AndAlso mnuItem.Text = "Suomi") OrElse (My.Settings.lang = "es" AndAlso mnuItem.Text = "Español") OrElse (My.Settings.lang = "tr" AndAlso mnuItem.Text = "Türkçe") OrElse (My.Settings.lang = "ko" AndAlso mnuItem.Text = "한국어") OrElse (My.Settings.lang = "sl" AndAlso mnuItem.Text = "Slovenščina") OrElse (My.Settings.lang = "sc" AndAlso mnuItem.Text = "简体中文") OrElse (My.Settings.lang = "tc" AndAlso mnuItem.Text = "繁體中文") Then mnuItem.Checked = True : lang_checked = True : Exit For
            End If
        Next

        ' An unknown or empty lang setting falls back to checking English.
        If lang_checked = False Then
            For Each iCont In cmsLangs.Items
                If TypeOf iCont Is ToolStripMenuItem Then
                    mnuItem = iCont
                    If mnuItem.Text = "English" Then mnuItem.Checked = True : Exit For
                End If
            Next
        End If

        ' The label is auto-sized once to measure its text, then fixed at that width plus 45. For
        ' example, text measuring 120 gives a 165-wide label.
        lPath.AutoSize = True
        Dim lPath_length As Integer = lPath.Width
        lPath.AutoSize = False
        lPath.Width = lPath_length + 45
        ' Each toolbar label sits 2 pixels right of the one before it, so any width change from
        ' the new language moves everything after it. For example, lLocation at Left 10 and Width
        ' 50 puts lPath at 62.
        lPath.Left = lLocation.Left + lLocation.Width + 2
        lRefresh.Left = lPath.Left + lPath.Width + 2
        lSplitter1.Left = lRefresh.Left + lRefresh.Width + 2

        lHide.Left = lSplitter1.Left + lSplitter1.Width + 2
        lAdd.Left = lHide.Left + lHide.Width + 2
        lRecycle.Left = lAdd.Left + lAdd.Width + 2
        lDel.Left = lRecycle.Left + lRecycle.Width + 2
        lCopy.Left = lDel.Left + lDel.Width + 2
        lMove.Left = lCopy.Left + lCopy.Width + 2
        lRename.Left = lMove.Left + lMove.Width + 2
        lResetTimes.Left = lRename.Left + lRename.Width + 2
        lSplitter2.Left = lResetTimes.Left + lResetTimes.Width + 2

        lOpt.Left = lSplitter2.Left + lSplitter2.Width + 2
        lHelp.Left = lOpt.Left + lOpt.Width + 2

        ' The filter checkboxes follow the same chain with 9-pixel gaps, and the filter box comes
        ' right after the last one.
        cbApps.Left = cbAll.Left + cbAll.Width + 9
        cbDirs.Left = cbApps.Left + cbApps.Width + 9
        cbDocs.Left = cbDirs.Left + cbDirs.Width + 9
        cbImages.Left = cbDocs.Left + cbDocs.Width + 9
        cbAudio.Left = cbImages.Left + cbImages.Width + 9
        cbVideos.Left = cbAudio.Left + cbAudio.Width + 9
        cbComs.Left = cbVideos.Left + cbVideos.Width + 9
        cbOthers.Left = cbComs.Left + cbComs.Width + 9

        tbFilter.Left = cbOthers.Left + cbOthers.Width + 9
        ' A resize pass runs with the new widths so the layout fits the current window.
        Me_Resize(Me, New EventArgs)
    End Sub

    Private Sub cmsLangs_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles cmsLangs.ItemClicked
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' The old code is kept so the language file is reloaded only when the choice actually
        ' changes.
        Dim org_lang As String = My.Settings.lang

        cmsLangs.Visible = False
        Select Case e.ClickedItem.Text
            Case "English"
                My.Settings.lang = "en"
            Case "Polski"
                My.Settings.lang = "pl"
            Case "Português (Brasil)"
                My.Settings.lang = "pt_br"
            Case "Deutsch"
                My.Settings.lang = "de"
            Case "Magyar"
                My.Settings.lang = "hu"
            Case "Svenska"
                My.Settings.lang = "sv"
            Case "Français"
                My.Settings.lang = "fr"
            Case "Русский"
                My.Settings.lang = "ru"
            Case "Español"
                My.Settings.lang = "es"
            Case "Italiano"
                My.Settings.lang = "it"
            Case "Tiếng Việt"
                My.Settings.lang = "vi"
            Case "Türkçe"
                My.Settings.lang = "tr"
            Case "한국어"
                My.Settings.lang = "ko"
            Case "Slovenščina"
                My.Settings.lang = "sl"
            Case "Suomi"
                My.Settings.lang = "fi"
            Case "简体中文"
                My.Settings.lang = "sc"
            Case "繁體中文"
                My.Settings.lang = "tc"
            ' The translation entry opens a resource and leaves lang as it was, so the reload
            ' below does not run. Clicking the separator matches no case either.
            Case SelfService.LangText("free_key")
                SelfService.OpenRes(My.Settings.u_translate)
        End Select
        My.Settings.Save()
        If org_lang <> My.Settings.lang Then
            ' The file path is built from the code, e.g. "de" gives startPath\langs\de.xml.
            Declarer.xdL.Load(Declarer.startPath & "\langs\" & My.Settings.lang & ".xml")
            Declarer.xeL = Declarer.xdL.Item("LANG_TEXT")
            SelfService.ReloadInterfacesWithLang()
        End If
    End Sub

    Private Sub Me_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        Select Case e.KeyCode
            Case Keys.F5
                ' F5 offers purchase only while licenseType is empty, that is, with no licence.
                If Declarer.licenseType.Length < 1 Then SelfService.Purchase(False)

            Case Keys.F7
                ' F7 opens Options modally, owned by this form.
                Options.ShowDialog(Me)
        End Select
    End Sub

    Public Sub tbFilter_TextChanged(sender As Object, e As EventArgs) Handles tbFilter.TextChanged
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' Matching is case-insensitive and ignores surrounding spaces. For example, "  Doc "
        ' becomes "doc" and matches an item named "MyDocs.txt". The test is against each item's
        ' Name, not its displayed text.
        Dim keywords As String = tbFilter.Text.Trim.ToLower
        ' Redrawing is held off while the list is rebuilt and resumes at EndUpdate.
        tlv.BeginUpdate()
        tlv.Items.Clear()
        ' An empty or all-space filter shows every item.
        If keywords.Length > 0 Then
            For Each itm As ListViewItem In Declarer.allItems
                If itm.Name.ToLower.Contains(keywords) Then
                    tlv.Items.Add(itm)
                End If
            Next
        Else
            For Each itm As ListViewItem In Declarer.allItems
                tlv.Items.Add(itm)
            Next
        End If
        tlv.EndUpdate()
        ' The count display is updated after the filter.
        SelfService.DisplayCount()
    End Sub

    Private Sub tsmiRecycle_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) _
        Handles tsmiRecycle.DropDownItemClicked, tsmiDel.DropDownItemClicked,
        tsmiAdd.DropDownItemClicked
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' The main context menu is closed before the chosen action runs.
        cms.Visible = False
        ' Three drop-downs share this handler, so it branches on the clicked item's Name. The *2
        ' entries hand the matching Add-menu item to that menu's handler.
        Select Case e.ClickedItem.Name
            Case "tsmiRecRes" : DeleteItems(False)
            Case "tsmiRecSC" : SelfService.DeleteSC(False)
            Case "tsmiDelRes" : DeleteItems(True)
            Case "tsmiDelSC" : SelfService.DeleteSC(True)
            Case "tsmiFolder2" : cmsDelAdd_ItemClicked(cmsAdd, New ToolStripItemClickedEventArgs(tsmiFolder))
            Case "tsmiFiles2" : cmsDelAdd_ItemClicked(cmsAdd, New ToolStripItemClickedEventArgs(tsmiFiles))
            Case "tsmiDD2" : cmsDelAdd_ItemClicked(cmsAdd, New ToolStripItemClickedEventArgs(tsmiDD))
        End Select
    End Sub

    Private Sub Me_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' LoadLangText and SetTheme find the menus in components, where Mono's
        ' ContextMenuStrip(IContainer) does not put them; adding one already there changes nothing.
        For Each menu As ContextMenuStrip In {cms, cmsLicense, cmsHelp, cmsLangs, cmsDel, cmsThemes, cmsAdd} : components.Add(menu) : Next
        ' Settings first, so that on the first start the header arrow shows the default sort.
        LoadSettings()
        LoadLangText()

        ' The image is added after the text and layout pass and before the list is first filled.
        il.Images.Add(My.Resources.folder16)

        If Declarer.licenseType.Length < 1 Then
            ' The expiry prompt shows only without a licence and once 16 or more days have been
            ' used. Only Yes starts the purchase.
            If Declarer.usedDays >= 16 Then
                If MsgBox(SelfService.LangText("dear_user") & vbNewLine & vbNewLine & SelfService.LangText("expired") & vbNewLine & vbNewLine & SelfService.LangText("ask_purchase"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground) = MsgBoxResult.Yes Then SelfService.Purchase(False)
            End If
        End If

        ' With start position "T" the window hides right after first being shown.
        If My.Settings.start_pos = "T" Then Hide()

        SetTheme()
        HideShowButtons()
        ' The refresh setting is in seconds, so 5 becomes an interval of 5000 ms.
        t.Interval = My.Settings.refresh * 1000
        Declarer.uiShown = True
        ' uiShown is set first, then the list is filled at once instead of waiting for the first
        ' interval.
        t_Tick(t, New EventArgs)
    End Sub

    ''' <summary>
    ''' Reloads the list; the timer, Refresh, Options and the licence key all come through here.
    ''' </summary>
    Public Sub t_Tick(sender As Object, e As EventArgs) Handles t.Tick
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        SelfService.LoadToList()
    End Sub

    Private Sub tBg_Tick(sender As Object, e As EventArgs) Handles tBg.Tick
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' This polls until the key is verified, then shows the licence once and stops, so it never
        ' repeats.
        If Declarer.verifiedKey = True Then
            SelfService.DisplayLicense(Me)
            tBg.Stop()
        End If
    End Sub

    Private Sub cmsThemes_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) _
        Handles cmsThemes.ItemClicked, tsmiCust.DropDownItemClicked
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        cmsThemes.Visible = False
        Select Case e.ClickedItem.Name
            Case "tsmiGray" : My.Settings.theme = "Gray"
            Case "tsmiBlue" : My.Settings.theme = "Blue"
            Case "tsmiEggplant" : My.Settings.theme = "Eggplant"
            Case "tsmi139Mail" : My.Settings.theme = "139Mail"
            Case "tsmiCust"
                ' A custom theme shorter than 5 characters counts as not set up. Options opens
                ' instead and the theme setting stays as it was, but the save and theme refresh
                ' below still run.
                If My.Settings.cust_theme.Length < 5 Then
                    Options.ShowDialog(Me)
                Else
                    My.Settings.theme = "cust"
                End If
            Case "tsmiEdit"
                Options.ShowDialog(Me)
        End Select
        My.Settings.Save()
        SelfService.SetThemes()
        SetTheme()
    End Sub


    Public Sub SetTheme()
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        'Form theme
        BackColor = Declarer.theme("main")

        ' The progress label takes the highlight colour.
        lProgress.BackColor = Declarer.theme("highlight")

        Dim menu As ContextMenuStrip
        For Each iCont In components.Components
            If TypeOf iCont Is ContextMenuStrip Then
                menu = iCont
                ' The menu whose Text is "THEMES" is skipped because it gets its own renderer
                ' below. Only menus registered in components are reached, which is why Me_Shown
                ' adds them.
                If menu.Text <> "THEMES" Then SelfService.SetCMSTheme(menu)
            End If
        Next

        ' Hovering over the themes menu uses the highlight colour, and its two custom entries are
        ' coloured separately from the shared menu theme.
        cmsThemes.Renderer = New CMSMouseOverColorRenderer(Declarer.theme("highlight"))
        tsmiCust.BackColor = Declarer.theme("main")
        tsmiCust.ForeColor = Color.White

        tsmiEdit.BackColor = Declarer.theme("main")
        tsmiEdit.ForeColor = Color.White
    End Sub

    Private Sub Me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' Only a close started by the user asks for confirmation, and anything but Yes cancels it.
        ' Other close reasons go ahead without asking.
        If e.CloseReason = CloseReason.UserClosing Then
            If MsgBox(SelfService.LangText("ask_exit"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then e.Cancel = True
        End If
        ' Settings are saved only when the form is really closing.
        If Not e.Cancel Then SaveSettings()
    End Sub

    Private Sub HideShowButtons()
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        If My.Settings.hide_buttons = True Then
            lHideShow.Image = My.Resources.expand16
            tt.SetToolTip(lHideShow, SelfService.LangText("show_buttons"))
            ' With the buttons hidden, the list stretches to 9 pixels above the client bottom. For
            ' example, a height of 500 and a Top of 60 give 431.
            tlv.Height = Me.ClientSize.Height - tlv.Top - 9
            lLang.Visible = False
            lThemes.Visible = False : lLicense.Visible = False
        Else
            lHideShow.Image = My.Resources.shrink16
            tt.SetToolTip(lHideShow, SelfService.LangText("hide_buttons"))
            ' With the buttons shown, the list ends 4 pixels above the language button row.
            tlv.Height = lLang.Top - 4 - tlv.Top
            lLang.Visible = True
            lThemes.Visible = True : lLicense.Visible = True
        End If
    End Sub

    Private Sub tlv_DragEnter(sender As Object, e As DragEventArgs) Handles tlv.DragEnter
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' Any drag is accepted over the list. DragDrop then decides what is used.
        e.Effect = DragDropEffects.All
    End Sub

    Private Sub tlv_DragDrop(sender As Object, e As DragEventArgs) Handles tlv.DragDrop
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' Only dropped files or folders are used, and each path is passed to ManuallyAdd one by
        ' one.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim path_array() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
            For Each x As String In path_array
                SelfService.ManuallyAdd(x)
            Next
        End If
    End Sub

    Private Sub tlv_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles tlv.ColumnClick
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' The list has sorted itself; the choice is kept and LoadLangText moves the arrow.
        My.Settings.sort_col = tlv.SortColumn
        ' Column index and order are saved at once, so the same sort is restored on the next
        ' start.
        My.Settings.sort_order = tlv.Sorting
        My.Settings.Save()
        LoadLangText()
    End Sub

    Private Sub tlv_DoubleClick(sender As Object, e As EventArgs) Handles tlv.DoubleClick
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' A double-click does what the Open / Run entry does.
        ToolbarClicked(tsmiRun.Name)
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' This also disposes the context menus that Me_Shown added to components, before the
            ' base form is disposed.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
