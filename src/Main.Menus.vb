' Routes the form's context-menu clicks, the help key, resizing and ni clicks to their actions.
' Most help and web items pick a settings URL by the value of My.Settings.lang and pass it to
' OpenRes. Delete and add items act on the state in currAction or on paths chosen in standard
' dialogs. The licence item loops on InputBox until verification passes, the input is empty or an
' error other than a bad key is returned. It then persists the key and runs t_Tick once. Each
' handler enables On Error Resume Next unless startPath ends with "Debug", so outside that folder
' a failing statement is skipped instead of raising.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents lProgress As System.Windows.Forms.Label
    Friend WithEvents tsmiFK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiODL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDD As System.Windows.Forms.ToolStripMenuItem

    Private Sub cmsHelp_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsHelp.ItemClicked

        ' The Like pattern "*Debug" matches only when startPath ends with "Debug". Otherwise every
        ' later error in this handler is silently skipped.
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The menu is hidden before the chosen action runs, so it is already closed when a dialog
        ' or browser opens.
        cmsHelp.Visible = False

        Select Case e.ClickedItem.Name
            Case "tsmiHelp"

                ' The language codes "de", "fr", "sc" and "tc" have their own URLs. Any other
                ' value, including an unset one, falls to the default setting.
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_help_de)
                    Case "fr"
                        OpenRes(My.Settings.u_help_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_help_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_help_tc)
                    Case Else
                        OpenRes(My.Settings.u_help)
                End Select

            Case "tsmiNew"

                ' Updates have no "de" or "fr" variants, so those languages get the default update
                ' page.
                Select Case My.Settings.lang
                    Case "sc"
                        OpenRes(My.Settings.u_updates_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_updates_tc)
                    Case Else
                        OpenRes(My.Settings.u_updates)
                End Select

            Case "tsmiSupport"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_support_de)
                    Case "fr"
                        OpenRes(My.Settings.u_support_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_support_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_support_tc)
                    Case Else
                        OpenRes(My.Settings.u_support)
                End Select

            Case "tsmiODL"
                ' Opens the folder containing dataFile rather than the file itself.
                OpenRes(IO.Path.GetDirectoryName(dataFile))
            Case "tsmiHome"

                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_home_de)
                    Case "fr"
                        OpenRes(My.Settings.u_home_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_home_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_home_tc)
                    Case Else
                        OpenRes(My.Settings.u_home)
                End Select

            Case "tsmiCHome"

                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_company_de)
                    Case "fr"
                        OpenRes(My.Settings.u_company_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_company_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_company_tc)
                    Case Else
                        OpenRes(My.Settings.u_company)
                End Select

            Case "tsmiFK"
                OpenRes(My.Settings.u_translate)

            Case "tsmiRecommend"

                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_recommend_de)
                    Case "fr"
                        OpenRes(My.Settings.u_recommend_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_recommend_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_recommend_tc)
                    Case Else
                        OpenRes(My.Settings.u_recommend)
                End Select

            Case "tsmiCheckVersion"

                ' The wait prompt is shown in lProgress around the version check. With errors
                ' suppressed, AfterPrompt still runs even if CheckLatestVer fails.
                WaitPrompt(LangText("checking_new"), Me, lProgress)
                CheckLatestVer(False)
                AfterPrompt(Me, lProgress)

            Case "tsmiHFB"
                OpenRes(My.Settings.u_facebook)
            Case "tsmiHTwitter"
                OpenRes(My.Settings.u_twitter)
            Case "tsmiAbout"
                About.ShowDialog()

        End Select

    End Sub

    ''' <summary>
    ''' Pressing the help key follows the same language choice as the tsmiHelp menu item.
    ''' </summary>
    Private Sub Me_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        If Not startPath Like "*Debug" Then On Error Resume Next

        Select Case My.Settings.lang
            Case "de"
                OpenRes(My.Settings.u_help_de)
            Case "fr"
                OpenRes(My.Settings.u_help_fr)
            Case "sc"
                OpenRes(My.Settings.u_help_sc)
            Case "tc"
                OpenRes(My.Settings.u_help_tc)
            Case Else
                OpenRes(My.Settings.u_help)
        End Select

    End Sub

    Private Sub Me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Minimizing hides the form entirely. ni_Click is what shows it again and restores the
        ' Normal state.
        If WindowState = FormWindowState.Minimized Then
            Hide()
            Exit Sub
        End If

        ' Pins lHideShow to the bottom-right corner. For example, an 800x600 client area with a
        ' 20x20 label gives Top 580 and Left 780.
        lHideShow.Top = ClientSize.Height - lHideShow.Height
        lHideShow.Left = ClientSize.Width - lHideShow.Width

        lLang.Top = ClientSize.Height - lLang.Height - 4
        lThemes.Top = lLang.Top
        lLicense.Top = lLang.Top

        ' Lays the labels out right to left from lHideShow, each one 4 pixels left of the
        ' previous: licence, then language, then themes.
        lLicense.Left = lHideShow.Left - lLicense.Width - 4
        lLang.Left = lLicense.Left - lLang.Width - 4
        lThemes.Left = lLang.Left - lThemes.Width - 4

        ' With the buttons hidden, tlv extends to 9 pixels from the bottom. Otherwise it stops
        ' above the label row: a 4-pixel gap, the lLang height, and another 4 pixels.
        If My.Settings.hide_buttons Then
            tlv.Height = ClientSize.Height - tlv.Top - 9
        Else
            tlv.Height = ClientSize.Height - tlv.Top - 4 - lLang.Height - 4
        End If


        tlv.Width = ClientSize.Width - 18
        pFilter.Width = ClientSize.Width + 2
        ' tbFilter fills the panel from its Left edge, leaving 10 pixels on the right.
        tbFilter.Width = pFilter.ClientSize.Width - 9 - tbFilter.Left - 1

    End Sub

    Private Sub ni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ni.Click

        If Not startPath Like "*Debug" Then On Error Resume Next

        Show()
        WindowState = FormWindowState.Normal
        Activate()
    End Sub

    ''' <summary>
    ''' A single handler serves both the delete and add menus, so both are hidden no matter which
    ''' one raised the click.
    ''' </summary>
    Private Sub cmsDelAdd_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) _
        Handles cmsDel.ItemClicked, cmsAdd.ItemClicked

        If Not startPath Like "*Debug" Then On Error Resume Next

        cmsDel.Visible = False
        cmsAdd.Visible = False

        Select Case e.ClickedItem.Name

            Case "tsmiRes"

                ' currAction selects the mode. "REC" passes False and "DEL" passes True; any other
                ' value makes the item do nothing.
                If currAction = "REC" Then
                    DeleteItems(False) 'Del from records
                ElseIf currAction = "DEL" Then
                    DeleteItems(True) 'Del from PC
                End If

            Case "tsmiSC"

                If currAction = "REC" Then
                    DeleteSC(False) 'Del from records
                ElseIf currAction = "DEL" Then
                    DeleteSC(True) 'Del from PC
                End If

            Case "tsmiFolder"

                Dim fbd As New FolderBrowserDialog()
                fbd.ShowDialog()

                ' A cancelled folder dialog leaves SelectedPath empty, so nothing is added.
                If fbd.SelectedPath.Length < 1 Then Exit Sub

                ManuallyAdd(fbd.SelectedPath)

            Case "tsmiFiles"

                Dim ofd As New OpenFileDialog
                ofd.Filter = LangText("all_files")
                ofd.Multiselect = True
                ofd.ShowDialog()

                ' When the file dialog is cancelled FileNames is empty. Otherwise each selected
                ' file is added separately.
                If ofd.FileNames.Length < 1 Then Exit Sub

                For Each fi As String In ofd.FileNames
                    ManuallyAdd(fi)
                Next

            Case "tsmiDD"

                MsgBox(LangText("dad_tip"), MsgBoxStyle.Information)

        End Select

    End Sub

    ''' <summary>
    ''' Handles the licence menu: buying, entering a key, or opening the key-retrieval page for the
    ''' current language.
    ''' </summary>
    Private Sub cmsLicense_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) _
        Handles cmsLicense.ItemClicked

        If Not startPath Like "*Debug" Then On Error Resume Next

        cmsLicense.Visible = False

        Select Case e.ClickedItem.Name

            Case "tsmiLBuy"
                Purchase(False)

            Case "tsmiLInput"
                Dim tmp As String

                ' Only an "ERR_KEY" result falls through to the loop and asks again. An empty
                ' input, any other error code, or success leaves the loop or the Sub.
                Do
                    tmp = InputBox(LangText("input_key_prompt")).Trim
                    If tmp.Length < 1 Then Exit Sub

                    WaitPrompt(LangText("verifying"), Me, lProgress)
                    ' "ARA" is passed unchanged together with the licence fields, which the code
                    ' below reads back after the call.
                    Dim res As String = TSSFL.Utility.General.VerifyLicense(tmp, "ARA", licCompany, licUser, licenseType, licensedPCs, licExpire)
                    AfterPrompt(Me, lProgress)

                    ' The licence display is refreshed after every attempt, before the result is
                    ' checked, failed attempts included.
                    DisplayLicense(Me)

                    If res.Length > 0 Then

                        Select Case res
                            Case "ERR_KEY" : MsgBox(LangText("error_key"), MsgBoxStyle.Exclamation)
                            Case "ERR_CONN" : MsgBox(LangText("internet_err"), MsgBoxStyle.Exclamation) : Exit Sub
                            Case "ERR_TIME"
                                ' Only a Yes answer goes on to the buy item. No and Cancel just
                                ' end the handler.
                                If MsgBox(LangText("lic_expi") & vbCrLf & vbCrLf & LangText("renew_lic"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question) = MsgBoxResult.Yes Then tsmiLBuy.PerformClick()
                                Exit Sub
                            Case "ERR_PCS"
                                If MsgBox(LangText("used_up_pcs"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question) = MsgBoxResult.Yes Then tsmiLBuy.PerformClick()
                                Exit Sub
                            ' An unrecognised non-empty result ends the handler with no message.
                            Case Else : Exit Sub
                        End Select

                    Else
                        Exit Do
                    End If
                Loop

                ' The five licence fields are joined with "|!", giving something like
                ' "C|!U|!T|!3|!E".
                Dim curr_lic As String = licCompany & "|!" & licUser & "|!" & licenseType & "|!" & licensedPCs & "|!" & licExpire
                ' The joined fields are UTF-8 encoded, Base64 encoded, and appended to the support
                ' URL after a slash. The result is stored in u_show_help.
                My.Settings.u_show_help = My.Settings.u_support & "/" & Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(curr_lic))

                ' The key is saved only on the success path, after the loop exits with an empty
                ' result.
                My.Settings.key = tmp
                My.Settings.Save()

                ' Calls the tick handler directly, with t as the sender, so its work happens now
                ' rather than on the next tick.
                t_Tick(t, New EventArgs)

                MsgBox(LangText("congratulation"), MsgBoxStyle.Information)

            Case "tsmiLRetrieve"

                ' Same language fallback as the help items, here applied to the key-retrieval
                ' URLs.
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_key_de)
                    Case "fr"
                        OpenRes(My.Settings.u_key_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_key_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_key_tc)
                    Case Else
                        OpenRes(My.Settings.u_key)
                End Select

        End Select

    End Sub

End Class
