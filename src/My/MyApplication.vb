Imports Microsoft.Win32

Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' Runs when the application shuts down and ends the arawrapper process that startup
        ''' launches. Names are compared after ToLower, so the match ignores case.
        ''' </summary>
        Private Sub Me_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
            ' Errors are ignored except when the start path ends in "Debug", so failures still
            ' surface in debug runs.
            If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
            For Each proc As Process In Process.GetProcesses
                ' Only the first process named "arawrapper" is killed.
                If proc.ProcessName.ToLower = "arawrapper" Then
                    proc.Kill()
                    Exit For
                End If
            Next
        End Sub

        ''' <summary>
        ''' The steps run in a set order: the registry prompt, then the data folder and path,
        ''' UpgradeDb, loading the XML, UpgradeSettings, usage days, the wrapper process, and last
        ''' the background thread.
        ''' </summary>
        Private Sub Me_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' This applies even in Debug runs, so any failing step is skipped and startup goes on
            ' to the next one.
            On Error Resume Next
            ' The value is read from Explorer's Advanced key. Nothing means the value is absent,
            ' and then both prompts below are skipped.
            Dim trackDocs As Object = Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_TrackDocs", Nothing)
            If trackDocs IsNot Nothing Then
                If CInt(trackDocs) = 0 Then
                    ' Only a Yes answer writes DWord 1. No and Cancel leave the value at 0.
                    If MsgBox(SelfService.LangText("turnon_recent"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                        Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_TrackDocs", 1, RegistryValueKind.DWord)
                    End If
                End If
                ' Reads the value again, so the notice also shows when the user declined or the
                ' write did not take effect.
                If CInt(Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_TrackDocs", Nothing)) = 0 Then
                    MsgBox(SelfService.LangText("turn_recent_again"), MsgBoxStyle.Information)
                End If
            End If
            ' dataFile first holds the folder path with a trailing backslash, so subfolder and
            ' file names can be appended directly.
            Declarer.dataFile = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ZALVINIA\"
            ' Creating a missing base folder also creates the subfolder. When the base folder
            ' exists, only a missing subfolder is created.
            If Not FileIO.FileSystem.DirectoryExists(Declarer.dataFile) Then
                FileIO.FileSystem.CreateDirectory(Declarer.dataFile)
                FileIO.FileSystem.CreateDirectory(Declarer.dataFile & "Advanced Recent Access")
            ElseIf Not FileIO.FileSystem.DirectoryExists(Declarer.dataFile & "Advanced Recent Access") Then
                FileIO.FileSystem.CreateDirectory(Declarer.dataFile & "Advanced Recent Access")
            End If
            ' From here on, dataFile is the full path of ara.xml inside ZALVINIA\Advanced Recent
            ' Access.
            Declarer.dataFile &= "Advanced Recent Access\ara.xml"
            ' UpgradeDb is called after dataFile holds the full path and before the XML is checked
            ' for and loaded into Declarer.xd.
            SelfService.UpgradeDb()
            If Not IO.File.Exists(Declarer.dataFile) Then
                ' With no file yet, an empty ARA_DATA root is used, and nothing is written to disk
                ' here.
                Declarer.xd.LoadXml("<?xml version=""1.0"" encoding=""utf-8""?><ARA_DATA></ARA_DATA>")
            Else
                Declarer.xd.Load(Declarer.dataFile)
            End If
            SelfService.UpgradeSettings()
            ' The result is clamped to 0..16: installed 3 days ago gives 3, while 20 days ago or a
            ' future date gives 16.
            Declarer.usedDays = DateDiff(DateInterval.DayOfYear, My.Settings.install_date, Today)
            If Declarer.usedDays < 0 OrElse Declarer.usedDays > 16 Then
                Declarer.usedDays = 16
            End If
            ' The wrapper is started only when no arawrapper process is running. It receives the
            ' current process name plus ".exe" as its argument.
            If Process.GetProcessesByName("arawrapper").Length < 1 Then
                ' With Wait set to False, Shell returns at once without waiting for the wrapper.
                Shell(Declarer.startPath & "\arawrapper.exe " & Process.GetCurrentProcess().ProcessName & ".exe", AppWinStyle.MinimizedFocus, False)
            End If
            ' The license and version checks run on a separate thread, so startup finishes without
            ' waiting for them.
            Dim backThread As New Threading.Thread(AddressOf BackJobs)
            backThread.Start()
        End Sub

        ''' <summary>
        ''' Checks the license online or offline and offers the buy page on expiry or PC-count
        ''' errors. It then sets verifiedKey and checks for a newer version.
        ''' </summary>
        Private Sub BackJobs()
            If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
            ' An empty result means no error. Only ERR_TIME and ERR_PCS lead to a prompt, and any
            ' other non-empty text is ignored.
            Dim result As String = String.Empty
            ' The online check runs only on days 5, 11, 17, 23 and 29; other days use the cached
            ' result.
            If TSSFL.Utility.General.InStrings(Now.Day.ToString(), {"5", "11", "17", "23", "29"}) Then
                result = TSSFL.Utility.General.VerifyLicense(My.Settings.key, "ARA", Declarer.licCompany, Declarer.licUser, Declarer.licenseType, Declarer.licensedPCs, Declarer.licExpire)
                ' The Declarer license fields are read after VerifyLicense and joined with "|!"
                ' separators.
                Dim licInfo As String = Declarer.licCompany & "|!" & Declarer.licUser & "|!" & Declarer.licenseType & "|!" & Declarer.licensedPCs & "|!" & Declarer.licExpire
                ' The joined text is stored as UTF-8 Base64 after the u_support prefix and a
                ' slash. The offline branch strips that prefix to get the cached text back.
                My.Settings.u_show_help = My.Settings.u_support & "/" & Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(licInfo))
                My.Settings.Save()
            Else
                result = TSSFL.Utility.General.OfflineVerify(My.Settings.u_show_help.Replace(My.Settings.u_support & "/", ""), Declarer.licCompany, Declarer.licUser, Declarer.licenseType, Declarer.licensedPCs, Declarer.licExpire)
            End If
            If result.Length > 0 Then
                If result = "ERR_TIME" Then
                    If MsgBox(SelfService.LangText("lic_expi") & vbCrLf & vbCrLf & SelfService.LangText("renew_lic"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground) = MsgBoxResult.Yes Then
                        ' A Yes answer clicks the buy menu item on the Main form. No and Cancel do
                        ' nothing.
                        My.Forms.Main.tsmiLBuy.PerformClick()
                    End If
                ElseIf result = "ERR_PCS" Then
                    If MsgBox(SelfService.LangText("used_up_pcs"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground) = MsgBoxResult.Yes Then
                        My.Forms.Main.tsmiLBuy.PerformClick()
                    End If
                End If
            End If
            ' Set whatever the result of the check was.
            Declarer.verifiedKey = True
            ' CheckLatestVer runs on this background thread after verifiedKey is set.
            SelfService.CheckLatestVer(True)
        End Sub
    End Class
End Namespace
