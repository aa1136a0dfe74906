' Fills the About dialog when it is first shown, with localized captions, version text, license or
' trial status and the theme background. Each method reads shared values from Declarer and
' localized strings from SelfService.LangText. Clicking either logo opens a web resource chosen by
' language. Each routine suppresses runtime errors unless the start path ends in "Debug", so a
' failing step is skipped in normal runs but raises while debugging.
Imports TSSFL

Imports TSSFL.Utility
Imports TSSFL.Win32

Public Class About

#Region "Methods"
    ''' <summary>
    ''' A non-empty license type counts as licensed and shows the holder in green; an empty one is
    ''' trial mode with a 16-day limit, shown in orange-red.
    ''' </summary>
    Private Sub LoadLicense()
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        If Declarer.licenseType.Length > 0 Then
            Me.lLicensed.Text = SelfService.LangText("licensed_to")
            ' The first group prefers the user name and the second prefers the company, each
            ' falling back to the other when blank; any other type leaves the label's existing
            ' text.
            If General.InStrings(Declarer.licenseType, {"SG", "PS", "HM"}) Then
                Me.lCUName.Text = Declarer.licUser
                If Me.lCUName.Text.Trim.Length < 1 Then Me.lCUName.Text = Declarer.licCompany
            ElseIf General.InStrings(Declarer.licenseType, {"TM", "EP"}) Then
                Me.lCUName.Text = Declarer.licCompany
                If Me.lCUName.Text.Trim.Length < 1 Then Me.lCUName.Text = Declarer.licUser
            End If
            ' Labels treat a single ampersand as a mnemonic marker, so doubling it shows names
            ' containing "&" literally.
            Me.lCUName.Text = Me.lCUName.Text.Replace("&", "&&")
            Me.lCUName.ForeColor = Color.FromArgb(0, 174, 29)
            Me.lLicenseType.ForeColor = Color.FromArgb(0, 174, 29)
        Else
            Me.lLicensed.Text = SelfService.LangText("trial_version")
            ' For example, 10 used days gives "6" left, and 16 or more shows the expired text
            ' instead of a zero or negative count.
            If Declarer.usedDays >= 16 Then
                Me.lCUName.Text = SelfService.LangText("expired")
            Else
                Me.lCUName.Text = SelfService.LangText("trial_left") & (16 - Declarer.usedDays).ToString
            End If
            Me.lCUName.ForeColor = Color.FromArgb(243, 82, 37)
            Me.lLicenseType.ForeColor = Color.FromArgb(243, 82, 37)
        End If
        SelfService.DisplayLicense(Me)
    End Sub

    ''' <summary>
    ''' Both logos share this handler; a sender named pbCompLogo gets the company page and any other
    ''' sender gets the home page, with an unlisted language falling back to the default setting.
    ''' </summary>
    Private Sub Pictures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbCompLogo.Click, pbProdLogo.Click
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        If CType(sender, Control).Name = "pbCompLogo" Then
            Select Case My.Settings.lang
                Case "de"
                    SelfService.OpenRes(My.Settings.u_company_de)
                    Exit Sub
                Case "fr"
                    SelfService.OpenRes(My.Settings.u_company_fr)
                    Exit Sub
                Case "sc"
                    SelfService.OpenRes(My.Settings.u_company_sc)
                    Exit Sub
                Case "tc"
                    SelfService.OpenRes(My.Settings.u_company_tc)
                    Exit Sub
                Case Else
                    SelfService.OpenRes(My.Settings.u_company)
            End Select
        Else
            Select Case My.Settings.lang
                Case "de"
                    SelfService.OpenRes(My.Settings.u_home_de)
                    Exit Sub
                Case "fr"
                    SelfService.OpenRes(My.Settings.u_home_fr)
                    Exit Sub
                Case "sc"
                    SelfService.OpenRes(My.Settings.u_home_sc)
                    Exit Sub
                Case "tc"
                    SelfService.OpenRes(My.Settings.u_home_tc)
                    Exit Sub
                Case Else
                    SelfService.OpenRes(My.Settings.u_home)
            End Select
        End If
    End Sub

    Private Sub Me_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' Outside a Debug start path each step suppresses its own errors, so a failure in one
        ' still lets the next steps run.
        Me.LoadLangText()
        Me.LoadLicense()
        Me.SetTheme()
    End Sub

    Private Sub LoadLangText()
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        Me.Text = SelfService.LangText("about") & "Advanced Recent Access"
        Me.lMember.Text = SelfService.LangText("twes")
        Me.lVer.Text = SelfService.LangText("version") & Declarer.MAIN_VER & " (" & SelfService.LangText("build") & Declarer.BUILD_VER & ")"
        Me.lCopyright.Text = SelfService.LangText("copyright") & Declarer.copyright & " ZaldaNor Software Limited. " & SelfService.LangText("rights")

        Me.tt.SetToolTip(Me.pbCompLogo, SelfService.LangText("comp_home"))
        Me.tt.SetToolTip(Me.pbProdLogo, SelfService.LangText("prod_home"))

        ' Pins the company logo 3 pixels from the right edge of p, e.g. width 400 and logo width
        ' 100 give Left = 297.
        Me.pbCompLogo.Left = Me.p.Width - Me.pbCompLogo.Width - 3
    End Sub

    Private Sub SetTheme()
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' With no "main" key the lookup throws; outside Debug that is skipped and the form keeps
        ' its current background.
        Me.BackColor = Declarer.theme("main")
    End Sub
#End Region

End Class
