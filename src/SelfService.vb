' Keeps the main window's list of recently used files, folders and applications in step with
' Windows and with the XML data file, and supplies shared helpers for language text, themes,
' license text and updates. LoadToList gathers targets from the Recent folder shortcuts, the
' MuiCache registry key and hand-added records, passes each through TypesFilter and AddItem, then
' prunes dead records with CleanData and finishes in AfterAddedOrLoaded. AddItem and DeleteSC
' share the XML document xd, saved to dataFile after each change, the list view Main.tlv and the
' allItems list. Each list item's Name is its lowercased target path, and its path sub-item Tag
' records where the entry came from; DeleteSC reads that Tag to decide how to remove the entry.
' Loaders call tlv.BeginUpdate and rely on AfterAddedOrLoaded to call EndUpdate.
Imports System.IO
Imports Microsoft.Win32
Imports TSSFL
Imports TSSFL.Utility
Imports IWshRuntimeLibrary

Module SelfService
    ''' <summary>
    ''' Fetches the published version string from the u_ver setting and compares it with MAIN_VER.
    ''' The silent flag only suppresses the "up to date" and error boxes; the new-version prompt is
    ''' always shown. On OK, it opens the language-specific updates page and the installer link,
    ''' then exits the application.
    ''' </summary>
    Public Sub CheckLatestVer(Optional ByVal silent As Boolean = False)
        Dim ver As String = String.Empty
        Dim wc As New Net.WebClient()
        Try
            ver = wc.DownloadString(My.Settings.u_ver)
            ' A reply of 3 to 9 characters counts as a version string; anything shorter or longer,
            ' such as an HTML error page, is reported like a network failure.
            If ver.Length > 2 AndAlso ver.Length < 10 Then
                ' Any reply other than exactly MAIN_VER is treated as a newer version.
                If ver <> MAIN_VER Then ' New versions found
                    If MsgBox(LangText("new_ver_found"), MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.MsgBoxSetForeground) = MsgBoxResult.Ok Then
                        Select Case My.Settings.lang
                            Case "sc"
                                OpenRes(My.Settings.u_updates_sc)
                            Case "tc"
                                OpenRes(My.Settings.u_updates_tc)
                            Case Else
                                OpenRes(My.Settings.u_updates)
                        End Select
                        ' The installer link opens after the release notes, whatever the language,
                        ' and the exit follows immediately.
                        OpenRes(My.Settings.u_installer)
                        Application.Exit()
                    End If
                Else ' Already the latest version
                    If silent = False Then MsgBox(LangText("no_new_ver"), MsgBoxStyle.Information)
                End If
            Else ' Failed to get latest version number
                If silent = False Then MsgBox(LangText("internet_err"), MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            If silent = False Then MsgBox(LangText("internet_err"), MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub UpgradeSettings()
        ' Runs once per settings version: the upgraded flag starts False in a fresh settings store
        ' and is saved as True afterwards.
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        If My.Settings.upgraded = False Then
            ' first time running after upgrade; Mono keeps no earlier versions to copy from, and its
            ' Upgrade saves every setting empty, so it runs on .NET alone
            If Type.GetType("Mono.Runtime") Is Nothing Then My.Settings.Upgrade()
            My.Settings.upgraded = True
            ' Set after Upgrade so that the date copied from the earlier settings is overwritten
            ' with today's date.
            My.Settings.install_date = Today()
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Picks the largest unit the size reaches and shows more decimals for larger units. 1,572,864
    ''' bytes gives 1.5 MB, and 1,536 bytes gives 2 KB because the KB format has no decimals. A size
    ''' of exactly 1 uses the singular word, and 0 or negative sizes use the plural.
    ''' </summary>
    Private Function IntelligentSize(ByVal originalSize As Long) As String
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        Dim formattedSize As String = String.Empty
        Select Case originalSize
            Case Is >= 1099511627776
                formattedSize = Format((originalSize / 1024 / 1024 / 1024 / 1024), "#,0.###") & " TB"
            Case Is >= 1073741824
                formattedSize = Format((originalSize / 1024 / 1024 / 1024), "#,0.##") & " GB"
            Case Is >= 1048576
                formattedSize = Format((originalSize / 1024 / 1024), "#,0.#") & " MB"
            Case Is >= 1024
                formattedSize = Format((originalSize / 1024), "#,0") & " KB"
            Case 1
                formattedSize = Format(originalSize, "#,0") & LangText("byte")
            Case Else
                formattedSize = Format(originalSize, "#,0") & LangText("bytes")
        End Select
        Return formattedSize
    End Function

    ''' <summary>
    ''' Looks up the data record whose path attribute equals the given string exactly, so callers
    ''' pass the lowercased path as AddItem stores it. A path containing a double quote breaks the
    ''' XPath literal; the exception is reported and the function returns Nothing, as it does when
    ''' no record matches.
    ''' </summary>
    Public Function QueryItem(ByVal path As String) As Xml.XmlElement
        ' use XPath query for better match
        Try
            Return xd.SelectSingleNode("/ARA_DATA/*[@path = """ & path & """]")
        Catch exc As Exception
            MsgBox(LangText("inter_err") & exc.Message & vbCrLf & LangText("check_data") & dataFile & ".", MsgBoxStyle.Exclamation)
        End Try
    End Function

    Public Sub CleanData()
        ' Clean nonexistent items
        Try
            ' ToList copies the children first, so removing a node inside the loop does not
            ' disturb the enumeration.
            For Each item As Xml.XmlNode In xd("ARA_DATA").ChildNodes.Cast(Of Xml.XmlNode).ToList()
                '========================================================================================================================
                ' If file/folder does not exist
                ' Remove record from ARAdata.xml
                '========================================================================================================================
                If Not FileIO.FileSystem.FileExists(item.Attributes("path").Value) AndAlso Not FileIO.FileSystem.DirectoryExists(item.Attributes("path").Value) Then
                    xd("ARA_DATA").RemoveChild(item)
                    ' Saving after every removal keeps dataFile current even if a later record
                    ' fails.
                    xd.Save(dataFile)
                End If
            Next
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shared finishing step after loading or adding. It sorts, refreshes the title count, and then
    ''' either appends the single new item to allItems or rebuilds allItems from the whole list. It
    ''' ends the BeginUpdate the caller started, and re-runs the filter box handler so the current
    ''' filter applies to the new contents.
    ''' </summary>
    Public Sub AfterAddedOrLoaded(Optional ByRef addedItem As ListViewItem = Nothing)
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        With Main
            .tlv.Sort()
            DisplayCount()
            If addedItem IsNot Nothing Then
                allItems.Add(addedItem)
            Else
                allItems.Clear()
                For Each Item As ListViewItem In .tlv.Items
                    allItems.Add(Item)
                Next
            End If
            .tlv.EndUpdate()
            .tbFilter_TextChanged(.tbFilter, New EventArgs)
        End With
    End Sub

    Public Sub DisplayCount()
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        If Main.Text.Contains(" - ") Then
            ' Keeps the title up to the first " - " and replaces everything after it with the
            ' count, so repeated calls do not stack counts.
            Main.Text = Main.Text.Substring(0, Main.Text.IndexOf(" - ")) & " - " & LangText("items") & Main.tlv.Items.Count
        Else
            Main.Text &= " - " & LangText("items") & Main.tlv.Items.Count
        End If
        ' Only the lowercase word "items" is replaced, and only for English with exactly one item.
        If Main.tlv.Items.Count = 1 AndAlso My.Settings.lang = "en" Then Main.Text = Main.Text.Replace("items", "item")
    End Sub

    ''' <summary>
    ''' Turns the two-letter licenseType code into display text. For the main window, it rebuilds
    ''' the whole title as name, bracketed license text and item count; for any other form it fills
    ''' the About label.
    ''' </summary>
    Public Sub DisplayLicense(ByRef inter As Form)
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        Dim lType As String = String.Empty
        Select Case licenseType
            Case "SG" ' single user
                lType = LangText("single_license")
            Case "PS" ' personal
                lType = LangText("personal_license")
            Case "HM" ' home
                lType = LangText("home_license")
            Case "TM" ' teams
                ' The "XXXX" placeholder in the translated text takes the licensed PC count with
                ' group separators, so 1500 becomes "1,500".
                lType = LangText("team_license_cust").Replace("XXXX", Format(CInt(licensedPCs), "#,0"))
            Case "EP" ' enterprise
                lType = LangText("enter_license_cust").Replace("XXXX", Format(CInt(licensedPCs), "#,0"))
            Case Else
                If inter.Name = "Main" Then
                    ' Any unknown or empty code is shown as a trial; on the main window the title
                    ' shows 16 minus usedDays, so usedDays 5 shows 11.
                    lType = LangText("trial_tile") & (16 - usedDays).ToString & ", " & "<F5> " & LangText("purchase")
                Else
                    lType = LangText("trial_version")
                End If
        End Select
        If inter.Name = "Main" Then
            With Main
                .Text = "Advanced Recent Access" & " [" & lType & "] - " & LangText("items") & .tlv.Items.Count
                ' This singular check uses fewer than 2 items, so an empty list also reads "item"
                ' in English.
                If .tlv.Items.Count < 2 AndAlso My.Settings.lang = "en" Then .Text = .Text.Replace("items", "item")
            End With
        Else
            About.lLicenseType.Text = lType
        End If
    End Sub

    ''' <summary>
    ''' Looks up the lowercased key in the language element xeL and returns its text attribute. A
    ''' missing entry returns the key itself, so untranslated text shows its key rather than
    ''' nothing.
    ''' </summary>
    Public Function LangText(ByVal entry As String) As String
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        If xeL(entry.ToLower) IsNot Nothing Then
            Return xeL(entry.ToLower).GetAttribute("text")
        Else
            Return entry
        End If
    End Function

    Public Sub ReloadInterfacesWithLang()
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        ' Dropping the default form instances means the next reference to About, Options or Splash
        ' builds a new form, which loads its text in the new language; Main is relabelled in
        ' place.
        About.Dispose() : About = Nothing
        Options.Dispose() : Options = Nothing
        Splash.Dispose() : Splash = Nothing
        Main.LoadLangText()
        DisplayLicense(Main)
    End Sub

    ''' <summary>
    ''' Disables the form, shows the label centred in the client area and repaints at once, so the
    ''' prompt is visible before the caller's work begins. A 400-wide client area and a 100-wide
    ''' label put the label at x = 150. AfterPrompt must follow to re-enable the form.
    ''' </summary>
    Public Sub WaitPrompt(ByVal prompt As String, ByRef f As Form, ByRef l As Label)
        ' showing the wait prompt
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        Cursor.Current = Cursors.WaitCursor
        f.Enabled = False
        l.Visible = True
        l.Text = prompt
        l.Location = New Point((f.ClientSize.Width - l.Width) / 2, (f.ClientSize.Height - l.Height) / 2)
        l.BringToFront()
        f.Refresh()
    End Sub

    Public Sub AfterPrompt(ByRef f As Form, ByRef l As Label)
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        Cursor.Current = Cursors.Default
        l.Visible = False
        f.Enabled = True
    End Sub

    Public Sub OpenRes(ByVal uri As String)
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        ' Passes the URI or path to Explorer in quotes, so spaces survive; any failure is ignored.
        Shell("explorer """ & uri & """", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Removes the selected entries in one of three ways, chosen by the path sub-item Tag that
    ''' AddItem stored. The list item leaves both allItems and the list view only after its source
    ''' is gone.
    ''' </summary>
    Public Sub DeleteSC(ByVal permanently As Boolean)
        ' delete shortcut files, recycle or permanently
        If permanently = False AndAlso HasAppSelected() Then MsgBox(LangText("app_short"), MsgBoxStyle.Information)
        Dim del As String = String.Empty
        If permanently = True Then 'permanently
            del = LangText("del_sc_prompt")
        Else
            del = LangText("rec_sc_prompt")
        End If
        ' Only Yes goes ahead; No and Cancel both leave everything untouched.
        If MsgBox(del, MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
            With Main
                .tlv.BeginUpdate()
                For Each Item As ListViewItem In Main.tlv.SelectedItems
                    ' A hand-added entry's Tag is its record name such as "I7", which has no
                    ' colon; a Recent shortcut's Tag is a full path such as "C:\x.lnk". The
                    ' hand-added record is deleted from the data file.
                    If Item.SubItems("path").Tag.ToString Like "I*" AndAlso Not Item.SubItems("path").Tag.ToString.Contains(":") Then
                        ' shortcuts that have name only
                        Dim xe As Xml.XmlNode = QueryItem(Item.Name)
                        xd("ARA_DATA").RemoveChild(xe)
                        xd.Save(dataFile)
                        allItems.Remove(Item)
                        Main.tlv.Items.Remove(Item)
                    ElseIf Item.Name Like "*.exe" Then
                        ' app
                        Using muiCache As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows\Shell\MuiCache", True)
                            muiCache.DeleteValue(Item.SubItems("path").Tag.ToString)
                        End Using
                        allItems.Remove(Item)
                        Main.tlv.Items.Remove(Item)
                    Else
                        Try
                            ' Otherwise the Tag is the .lnk file in the Recent folder; only the
                            ' shortcut is deleted, never its target.
                            If FileIO.FileSystem.FileExists(Item.SubItems("path").Tag.ToString) Then
                                If permanently = True Then
                                    FileIO.FileSystem.DeleteFile(Item.SubItems("path").Tag.ToString, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                                Else
                                    FileIO.FileSystem.DeleteFile(Item.SubItems("path").Tag.ToString, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                                End If
                            End If
                            ' A cancelled or failed delete leaves the file in place, and the entry
                            ' then stays listed.
                            If Not FileIO.FileSystem.FileExists(Item.SubItems("path").Tag.ToString) Then
                                ' check if delete success
                                allItems.Remove(Item)
                                Main.tlv.Items.Remove(Item)
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                Next
                .tlv.EndUpdate()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Fills the shared theme dictionary with exactly the "main" and "highlight" colours that
    ''' SetCMSTheme reads, so this must run first. An empty setting falls back to Blue.
    ''' </summary>
    Public Sub SetThemes()
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        theme.Clear()
        If My.Settings.theme.Trim.Length < 1 Then My.Settings.theme = "Blue"
        Select Case My.Settings.theme
            Case "Gray"
                theme.Add("main", Color.FromArgb(103, 103, 103))
                theme.Add("highlight", Color.FromArgb(77, 77, 77))
            Case "Blue"
                theme.Add("main", Color.FromArgb(93, 107, 153))
                theme.Add("highlight", Color.FromArgb(64, 80, 141))
            Case "Eggplant"
                theme.Add("main", Color.FromArgb(106, 98, 123))
                theme.Add("highlight", Color.FromArgb(136, 129, 149))
            Case "139Mail"
                theme.Add("main", Color.FromArgb(129, 106, 82))
                theme.Add("highlight", Color.FromArgb(148, 129, 104))
            Case "cust"
                ' A custom theme is two ARGB integers separated by "|", converted from text by
                ' Color.FromArgb. A value of 5 characters or fewer, or an unknown theme name,
                ' leaves the dictionary empty.
                If My.Settings.cust_theme.Length > 5 Then
                    Dim colors() As String = My.Settings.cust_theme.Split("|")
                    theme.Add("main", Color.FromArgb(colors(0)))
                    theme.Add("highlight", Color.FromArgb(colors(1)))
                End If
        End Select
    End Sub

    ''' <summary>
    ''' True as soon as one selected item's Name ends in ".exe"; otherwise it returns the default
    ''' False. Names are stored lowercased, so the case-sensitive pattern still matches.
    ''' </summary>
    Public Function HasAppSelected() As Boolean
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        For Each selectedItem As ListViewItem In Main.tlv.SelectedItems
            If selectedItem.Name Like "*.exe" Then
                Return True ' it's an app
            End If
        Next
    End Function

    ''' <summary>
    ''' Creates or reuses the data record for a target and then creates or refreshes its list row. A
    ''' record marked hidden stops here, so hidden targets never appear. The same target reached
    ''' through several sources lands in one row, keyed by the lowercased path.
    ''' </summary>
    Public Sub AddItem(ByVal targetPath As String, ByVal shortcutPath As String, ByVal itemText As String, Optional ByVal added As Boolean = False)
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        Dim sId As String = String.Empty ' shortcut Id
        ' xe is shared outside this method, so the record found here stays in it after the call.
        xe = QueryItem(targetPath.ToLower)
        If xe Is Nothing Then
            ' item not found in ARAData.xml
            ' first time access from this item
            ' create new item
            If xd("ARA_DATA").HasChildNodes Then
                ' New IDs continue from the last child's number, so a last record "I41" gives
                ' "I42". An empty document starts at "I1".
                sId = "I" & (CInt(xd("ARA_DATA").LastChild.Name.Substring(1)) + 1)
                xd("ARA_DATA").AppendChild(xd.CreateElement(sId))
                xe = xd("ARA_DATA")(sId)
            Else
                xd("ARA_DATA").AppendChild(xd.CreateElement("I1"))
                xe = xd("ARA_DATA")("I1")
            End If
            xe.SetAttribute("path", targetPath.ToLower)
            ' New records start with a count of 1; existing records keep their stored times and
            ' added values.
            xe.SetAttribute("times", "1")
            xe.SetAttribute("hidden", "N")
            xe.SetAttribute("added", IIf(added, "Y", "N").ToString)
            xd.Save(dataFile)
        Else
            ' item found
            If xe.GetAttribute("hidden") = "Y" Then Exit Sub ' user chose to hide this item
        End If
        Dim lvi As ListViewItem
        If Main.tlv.Items.ContainsKey(targetPath.ToLower) Then ' item shown
            ' aggregation
            lvi = Main.tlv.Items(targetPath.ToLower)
        Else
            ' first time adding to ListView
            lvi = Main.tlv.Items.Add("-")
            ' Sub-items are named so that the rest of the code finds columns by name rather than
            ' position.
            lvi.SubItems.Add("-").Name = "path"
            lvi.SubItems.Add("-").Name = "size"
            lvi.SubItems.Add("-").Name = "times"
            lvi.SubItems.Add("-").Name = "type"
            lvi.SubItems.Add("-").Name = "accessed"
            lvi.SubItems.Add("-").Name = "modified"
            lvi.SubItems.Add("-").Name = "created"
        End If

        Dim file As IWshRuntimeLibrary.File, folder As IWshRuntimeLibrary.Folder
        ' existence checking by built-in functions are location sensitive which means it will check UNC, slower as well
        If FileIO.FileSystem.FileExists(targetPath) Then
            ' it’s a file
            file = New FileSystemObjectClass().GetFile(targetPath)
            ' The new row has no key until lvi.Name is set below, so this check is still true for
            ' a row created just above and false for an existing row.
            If Not Main.tlv.Items.ContainsKey(targetPath.ToLower) Then
                ' first time adding
                Dim fileIcon As Drawing.Icon = TFile.GetFileIcon(targetPath, TFile.IconSize.Small, False)
                If fileIcon IsNot Nothing Then
                    Main.il.Images.Add(fileIcon)
                    ' The icon just added is the last in the list; a file without an icon shows none.
                    lvi.ImageIndex = Main.il.Images.Count - 1
                End If
                lvi.Text = itemText
                lvi.SubItems("path").Text = file.ParentFolder.Path
                lvi.SubItems("times").Text = xe.GetAttribute("times")
                lvi.SubItems("type").Text = file.Type
                ' save item details in Tag, path in lowercase to achieve case insensitive sorting, name in Tag is the key to find shortcut ID in ARAData.xml
                lvi.Tag = targetPath
                lvi.Name = targetPath.ToLower
                ' The path Tag stores the record name for hand-added items and the shortcut path
                ' or MuiCache value name otherwise; DeleteSC depends on this.
                lvi.SubItems("path").Tag = IIf(added, xe.Name, shortcutPath).ToString
            End If
            ' Size and dates are refreshed on every call for files, so a later source updates an
            ' existing row.
            lvi.SubItems("size").Text = IntelligentSize(file.Size)
            ' The raw byte count is kept next to the formatted text.
            lvi.SubItems("size").Tag = "BYNUM" & file.Size.ToString
            lvi.SubItems("accessed").Text = file.DateLastAccessed.ToString
            lvi.SubItems("modified").Text = file.DateLastModified.ToString
            lvi.SubItems("created").Text = file.DateCreated.ToString
        Else
            ' it's a folder
            folder = New FileSystemObjectClass().GetFolder(targetPath)
            If Not Main.tlv.Items.ContainsKey(targetPath.ToLower) Then
                ' first time adding
                lvi.Text = itemText
                ' Every folder uses image 0. Its size is only taken when the row is first created,
                ' while its dates refresh every time.
                lvi.ImageIndex = 0
                lvi.SubItems("path").Text = folder.ParentFolder.Path
                lvi.SubItems("size").Text = IntelligentSize(folder.Size)
                lvi.SubItems("size").Tag = "BYNUM" & folder.Size.ToString
                lvi.SubItems("times").Text = xe.GetAttribute("times")
                lvi.SubItems("type").Text = folder.Type
                ' save item details in Tag, path in lowercase to achieve case insensitive sorting, name in Tag is the key to find shortcut ID in ARAData.xml
                lvi.Tag = targetPath
                lvi.Name = targetPath.ToLower
                lvi.SubItems("path").Tag = IIf(added, xe.Name, shortcutPath).ToString
            End If
            lvi.SubItems("accessed").Text = folder.DateLastAccessed.ToString
            lvi.SubItems("modified").Text = folder.DateLastModified.ToString
            lvi.SubItems("created").Text = folder.DateCreated.ToString
        End If
    End Sub

    Public Sub LoadToList()
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        ' This BeginUpdate is closed by AfterAddedOrLoaded at the end.
        Main.tlv.BeginUpdate()
        ' Files and folders: the targets of the shortcuts that Windows keeps in the Recent folder.
        Dim recent As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Windows\Recent"
        If Directory.Exists(recent) Then
            For Each lnk As String In Directory.GetFiles(recent, "*.lnk")
                ' Resolves each shortcut to its target path; a shortcut with no file target yields
                ' a path that TypesFilter rejects.
                Dim target As String = New WshShell().CreateShortcut(lnk).TargetPath
                ' TypesFilter passes only a file or folder that exists.
                If TypesFilter(target) Then AddItem(target, lnk, Path.GetFileName(target))
            Next
        End If
        ' Applications: the value names of the MuiCache key are the .exe paths, some with ".FriendlyAppName".
        Dim mui As RegistryKey = If(Main.cbApps.Checked, Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows\Shell\MuiCache"), Nothing)
        If mui IsNot Nothing Then
            For Each valueName As String In mui.GetValueNames()
                Dim exe As String = valueName
                ' Strips the suffix so "c:\a\x.exe.FriendlyAppName" becomes "c:\a\x.exe". The
                ' original value name is still passed on, so DeleteSC can delete that exact value,
                ' and the value data becomes the display name.
                If exe.ToLower.EndsWith(".exe.friendlyappname") Then exe = exe.Substring(0, exe.Length - ".FriendlyAppName".Length)
                If exe.ToLower.EndsWith(".exe") AndAlso FileIO.FileSystem.FileExists(exe) Then AddItem(exe, valueName, mui.GetValue(valueName).ToString)
            Next
            mui.Close()
        End If
        ' Items the user added by hand.
        For Each item As Xml.XmlNode In xd("ARA_DATA").ChildNodes.Cast(Of Xml.XmlNode).ToList()
            Dim p As String = item.Attributes("path").Value
            If item.Attributes("added").Value = "Y" AndAlso TypesFilter(p) Then AddItem(p, "", Path.GetFileName(p), True)
        Next
        ' Pruning runs after loading, so records for missing targets are dropped from the file but
        ' were never shown.
        CleanData()
        AfterAddedOrLoaded()
    End Sub

    ''' <summary>
    ''' Opens the order page for the current language. When bPiao is set, the "source=ui" part of
    ''' the stored link is swapped for "source=bpiao".
    ''' </summary>
    Public Sub Purchase(Optional ByVal bPiao As Boolean = False)
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        Select Case My.Settings.lang
            Case "de"
                OpenRes(My.Settings.u_order_de.Replace("source=ui", IIf(bPiao = True, "source=bpiao", "source=ui").ToString))
            Case "fr"
                OpenRes(My.Settings.u_order_fr.Replace("source=ui", IIf(bPiao = True, "source=bpiao", "source=ui").ToString))
            Case "sc"
                OpenRes(My.Settings.u_order_sc.Replace("source=ui", IIf(bPiao = True, "source=bpiao", "source=ui").ToString))
            Case "tc"
                OpenRes(My.Settings.u_order_tc.Replace("source=ui", IIf(bPiao = True, "source=bpiao", "source=ui").ToString))
            Case Else
                OpenRes(My.Settings.u_order.Replace("source=ui", IIf(bPiao = True, "source=bpiao", "source=ui").ToString))
        End Select
    End Sub

    ''' <summary>
    ''' Migrates an older data file by text replacement before it is parsed. It must run before
    ''' dataFile is loaded into xd, because AddItem and LoadToList read the hidden and added
    ''' attributes.
    ''' </summary>
    Public Sub UpgradeDb()
        ' upgrade database format of ARAData.xml
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        If Not FileIO.FileSystem.FileExists(dataFile) Then Exit Sub
        Dim sr As StreamReader, xmlStr As String = String.Empty
        sr = New StreamReader(dataFile)
        xmlStr = sr.ReadToEnd
        sr.Close()
        ' A file with no hidden attribute anywhere is treated as the old format; a file that
        ' already has one is left untouched.
        If Not xmlStr.Contains("hidden=""") Then
            ' old format, apply changes, add the hiding function related attributes
            xmlStr = xmlStr.Replace(" />", " hidden=""N"" added=""N"" />")
            Dim sw As New StreamWriter(dataFile, False, System.Text.Encoding.UTF8)
            sw.Write(xmlStr)
            sw.Close()
        End If
    End Sub

    Public Sub ManuallyAdd(ByVal fullPath As String)
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        If Not FileIO.FileSystem.FileExists(fullPath) AndAlso Not FileIO.FileSystem.DirectoryExists(fullPath) Then Exit Sub ' not exists
        Main.tlv.BeginUpdate()
        ' Paths of 3 characters or fewer, such as a drive root like "C:\", are refused, as are
        ' targets already listed.
        If Not Main.tlv.Items.ContainsKey(fullPath.ToLower) AndAlso fullPath.Length > 3 Then
            ' If a record for this path already exists, AddItem keeps its stored attributes rather
            ' than marking it added.
            AddItem(fullPath, "", Path.GetFileName(fullPath), True)
            ' select the newly added item
            Dim newItem As ListViewItem = Main.tlv.Items.Item(fullPath.ToLower)
            ' Passing the new item appends it to allItems instead of rebuilding the list, and
            ' re-applies the current filter.
            AfterAddedOrLoaded(newItem)
            newItem.Selected = True
            Main.tlv.TopItem = newItem
        End If
        Main.tlv.EndUpdate()
    End Sub

    ''' <summary>
    ''' Translates a form's controls down to two levels of nested Panels or GroupBoxes.
    ''' AccessibleDescription holds the language key for the control's text and AccessibleName the
    ''' key for its tooltip; controls nested deeper are not reached.
    ''' </summary>
    Public Sub LoadControlsText(ByRef f As Form, ByRef tt As ToolTip)
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        For Each ctl As Control In f.Controls
            If ctl.AccessibleDescription IsNot Nothing Then
                If ctl.AccessibleDescription.Length > 0 Then
                    ctl.Text = LangText(ctl.AccessibleDescription)
                End If
            End If
            If ctl.AccessibleName IsNot Nothing Then
                If ctl.AccessibleName.Length > 0 Then
                    tt.SetToolTip(ctl, LangText(ctl.AccessibleName))
                End If
            End If
            If TypeOf (ctl) Is Panel OrElse TypeOf (ctl) Is GroupBox Then
                For Each c As Control In ctl.Controls
                    If c.AccessibleDescription IsNot Nothing Then
                        If c.AccessibleDescription.Length > 0 Then c.Text = LangText(c.AccessibleDescription)
                    End If
                    If c.AccessibleName IsNot Nothing Then
                        If c.AccessibleName.Length > 0 Then
                            tt.SetToolTip(c, LangText(c.AccessibleName))
                        End If
                    End If
                    ' the following control are one step more in
                    If TypeOf (c) Is Panel OrElse TypeOf (c) Is GroupBox Then
                        For Each subc As Control In c.Controls
                            If subc.AccessibleDescription IsNot Nothing Then
                                If subc.AccessibleDescription.Length > 0 Then subc.Text = LangText(subc.AccessibleDescription)
                            End If
                            If subc.AccessibleName IsNot Nothing Then
                                If subc.AccessibleName.Length > 0 Then
                                    tt.SetToolTip(subc, LangText(subc.AccessibleName))
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the same AccessibleDescription convention for a context menu's items and their direct
    ''' submenu items; deeper submenus and non-menu items such as separators keep their text.
    ''' </summary>
    Public Sub LoadMenusText(ByRef cms As ContextMenuStrip)
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        Dim mi As ToolStripMenuItem
        For Each item As Object In cms.Items
            If TypeOf (item) Is ToolStripMenuItem Then
                mi = item
                If mi.AccessibleDescription IsNot Nothing Then
                    If mi.AccessibleDescription.Length > 0 Then mi.Text = LangText(mi.AccessibleDescription)
                End If
                For Each subItem As Object In mi.DropDownItems
                    Dim mmi As ToolStripMenuItem
                    If TypeOf (subItem) Is ToolStripMenuItem Then
                        mmi = subItem
                        If mmi.AccessibleDescription IsNot Nothing Then
                            If mmi.AccessibleDescription.Length > 0 Then mmi.Text = LangText(mmi.AccessibleDescription)
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Applies the colours SetThemes prepared: the renderer gets the highlight colour, and menu
    ''' items down to three levels get the main colour with white text.
    ''' </summary>
    Public Sub SetCMSTheme(ByRef cms As ContextMenuStrip)
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        cms.Renderer = New UIControl.CMSMouseOverColorRenderer(theme("highlight"))
        Dim mi As ToolStripMenuItem
        For Each item As Object In cms.Items
            If TypeOf (item) Is ToolStripMenuItem Then
                mi = item
                mi.BackColor = theme("main")
                mi.ForeColor = Color.White
                For Each subItem As Object In mi.DropDownItems
                    Dim mmi As ToolStripMenuItem
                    If TypeOf (subItem) Is ToolStripMenuItem Then
                        mmi = subItem
                        mmi.BackColor = theme("main")
                        mmi.ForeColor = Color.White
                        For Each sSubItem As Object In mmi.DropDownItems
                            Dim mmmi As ToolStripMenuItem
                            If TypeOf (sSubItem) Is ToolStripMenuItem Then
                                mmmi = sSubItem
                                mmmi.BackColor = theme("main")
                                mmmi.ForeColor = Color.White
                            End If
                        Next
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Decides whether a target passes the type check boxes. Folders need cbDirs. Files are matched
    ''' by extension against the settings lists, and anything else returns the default False.
    ''' </summary>
    Private Function TypesFilter(ByVal targetPath As String) As Boolean
        On Error Resume Next : If startPath Like "*Debug" Then Debug.Print(New StackFrame(0, True).GetMethod.Name)
        Dim Ext As String = String.Empty
        With Main
            If FileIO.FileSystem.DirectoryExists(targetPath) Then
                If .cbDirs.Checked Then Return True
            End If
            If FileIO.FileSystem.FileExists(targetPath) Then
                ' The extension is lowercased and gets a trailing dot, so "a.PDF" becomes ".pdf."
                ' and ".doc." cannot match the start of ".docx.".
                Ext = Path.GetExtension(targetPath.ToLower) & "."
                ' A file with no extension yields just "." and is judged by cbOthers alone.
                If Ext.Length < 2 Then Return .cbOthers.Checked
                If .cbDocs.Checked Then If My.Settings.doc_types.Contains(Ext) Then Return True
                If .cbImages.Checked Then If My.Settings.image_types.Contains(Ext) Then Return True
                If .cbAudio.Checked Then If My.Settings.audio_types.Contains(Ext) Then Return True
                If .cbVideos.Checked Then If My.Settings.video_types.Contains(Ext) Then Return True
                If .cbComs.Checked Then If My.Settings.comed_types.Contains(Ext) Then Return True
                If .cbOthers.Checked Then
                    ' "Others" means the extension appears in none of the five lists joined
                    ' together.
                    If Not _
                        String.Concat(My.Settings.audio_types, My.Settings.video_types, _
                                      My.Settings.doc_types, My.Settings.image_types, _
                                      My.Settings.comed_types).Contains(Ext) Then Return True
                End If
            End If
        End With
    End Function
End Module
