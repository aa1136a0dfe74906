Imports Microsoft.Win32

''' <summary>
''' One test a job of ../shared/JOBS.md, each through the program's own forms and handlers.
''' </summary>
Public Class JobsTests
    Implements IClassFixture(Of ProgramFixture)
    ''' <summary>
    ''' Registry key under HKEY_CURRENT_USER whose values are named "&lt;program
    ''' path&gt;.FriendlyAppName". Listed writes one here so that an application is listed under the
    ''' friendly name it holds, and the delete test expects that deleting an application's shortcut
    ''' removes this value.
    ''' </summary>
    Private Const MuiCache = "Software\Classes\Local Settings\Software\Microsoft\Windows\Shell\MuiCache"

    ''' <summary>
    ''' Each call gets its own folder. The first six of the 32 hex digits of a GUID in "N" format
    ''' are appended, giving a name such as "set-" plus six hex digits, so tests that reuse a name
    ''' like "set" never share files or list entries.
    ''' </summary>
    Private Shared Function NewDir(name As String) As String
        Dim d As String = Path.Combine(Ui.Scratch, name & "-" & Guid.NewGuid().ToString("N").Substring(0, 6))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>
    ''' New Byte(size - 1) {} gives the upper bound, not the length. So size 5 holds indices 0 to 4,
    ''' which is 5 zero bytes, and size 0 gives New Byte(-1) {}, an empty file. The default of 5 is
    ''' the "5 bytes" that the list test expects.
    ''' </summary>
    Private Shared Function NewFile(dir As String, name As String, Optional size As Integer = 5) As String
        Dim f As String = Path.Combine(dir, name)
        File.WriteAllBytes(f, New Byte(size - 1) {})
        Return f
    End Function

    ''' <summary>A file, an image, a folder and an application, listed through the Recent folder and MuiCache.</summary>
    Private Shared Function Listed(Optional name As String = "set") As (Dir As String, Doc As String, Img As String, Folder As String, Exe As String)
        ' The name passes straight to NewDir, so the folder is unique. The text-filter test relies
        ' on this: filtering by this folder's name matches only the four items made below.
        Dim d As String = NewDir(name)
        ' 2048 bytes is exactly 2 × 1024, which the size column is expected to show as "2 KB". The
        ' 5-byte notes.txt shows as "5 bytes", and the sort test uses the pair to tell ordering by
        ' bytes from ordering by text.
        Dim doc As String = NewFile(d, "notes.txt"), img As String = NewFile(d, "photo.png", 2048)
        Dim folder As String = Directory.CreateDirectory(Path.Combine(d, "album")).FullName
        ' The folder's listed size comes from its contents: this single 100-byte file gives "100
        ' bytes". The copy test expects it to arrive as album\a.bin, which shows that folders are
        ' copied with their contents.
        NewFile(folder, "a.bin", 100)
        ' tool.exe is ten zero bytes and gets no shortcut. It is listed only through the MuiCache
        ' value set below, and the list shows it by that value's data rather than by its file
        ' name.
        Dim exe As String = NewFile(d, "tool.exe", 10)
        ' Only the document, the image and the folder get shortcuts. The delete test expects the
        ' folder's shortcut to be named after the parent folder and the item, as "<dir
        ' name>-album.lnk".
        Ui.Shortcut(doc) : Ui.Shortcut(img) : Ui.Shortcut(folder)
        ' CreateSubKey opens the key for writing when it already exists and creates it otherwise.
        ' The value name is the full program path plus ".FriendlyAppName", and "My Tool" becomes
        ' the list item's text.
        Registry.CurrentUser.CreateSubKey(MuiCache).SetValue(exe & ".FriendlyAppName", "My Tool")
        Ui.Refresh()
        Return (d, doc, img, folder, exe)
    End Function

    ''' <summary>
    ''' Sets Selected on every item now in the list. It is true only when the item's Tag equals one
    ''' of the given paths exactly, with ordinal, case-sensitive array Contains, so any earlier
    ''' selection is cleared. Items that filters keep out of Items are not touched.
    ''' </summary>
    Private Shared Sub SelectOnly(ParamArray paths As String())
        For Each it As ListViewItem In Ui.MainForm.tlv.Items
            it.Selected = paths.Contains(CStr(it.Tag))
        Next
    End Sub

    ''' <summary>
    ''' The path is lower-cased before the lookup because records are kept by lower-case path: the
    ''' list test finds s.Doc.ToLower in the data file, and the Options list shows s.Img.ToLower. A
    ''' path with no record gives Nothing, which the list and rename tests check with Assert.Null
    ''' and NotNull.
    ''' </summary>
    Private Shared Function Record(p As String) As Xml.XmlElement
        Return SelfService.QueryItem(p.ToLower)
    End Function

    ''' <summary>
    ''' Startup: the window is visible, the language is English, the splash texts are shown, and the
    ''' title carries the trial state while the licence key is empty.
    ''' </summary>
    <Fact>
    Public Sub Start_ShowsMainWindowInSavedLanguageWithTrialState()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Ui.Wait(1500)
                   Assert.True(m.Visible)
                   Assert.Equal("en", My.MySettings.Default.lang)
                   Assert.Equal("See More Properties of Recent Used Resources", My.MyProject.Forms.Splash.lIntro.Text)
                   Assert.StartsWith("Loading resources, please wait >", My.MyProject.Forms.Splash.lProgress.Text)
                   ' The check passes when no entry in the collection is False, which means every
                   ' recorded progress update ran on the program thread. An empty collection also
                   ' passes.
                   Assert.DoesNotContain(False, Ui.ProgressOnProgramThread)
                   Assert.StartsWith("Name", m.chName.Text)
                   ' A trial with 16 days left is expected. The "<F5> Purchase License" hint in
                   ' the title is the key the PurchaseKey test presses.
                   Assert.Contains("[Trial version, days left: 16, <F5> Purchase License]", m.Text)
                   Assert.True(m.cbAll.Checked AndAlso m.cbApps.Checked AndAlso m.cbOthers.Checked)
                   ' Declarer.dataFile is expected to end in "\ara.xml", and removing that leaves
                   ' its folder, which must exist after startup. Without that ending, Replace
                   ' changes nothing and the check tests the file path as a folder.
                   Assert.True(Directory.Exists(Declarer.dataFile.Replace("\ara.xml", "")))
               End Sub)
    End Sub

    ''' <summary>
    ''' Listing: each kind of resource shows its name, parent folder, size, count, type and dates.
    ''' Records are kept by lower-case path, new shortcuts appear on refresh, and gone files are
    ''' dropped.
    ''' </summary>
    <Fact>
    Public Sub List_ShowsRecentFilesFoldersAndApplicationsWithTheirDetails()
        Ui.Run(Sub()
                   Dim s = Listed()
                   Dim doc As ListViewItem = Ui.Item(s.Doc)
                   Assert.Equal("notes.txt", doc.Text)
                   ' SubItems(String) looks a column up by its Name, so these checks do not depend
                   ' on column order. The path column holds the parent folder, not the full file
                   ' path.
                   Assert.Equal(s.Dir, doc.SubItems("path").Text)
                   Assert.Equal("5 bytes", doc.SubItems("size").Text)
                   Assert.Equal("1", doc.SubItems("times").Text)
                   Assert.Equal("TXT File", doc.SubItems("type").Text)
                   ' Both sides use DateTime.ToString with the current culture, so the column must
                   ' be formatted with that same default.
                   Assert.Equal(File.GetLastWriteTime(s.Doc).ToString, doc.SubItems("modified").Text)
                   Assert.Equal("2 KB", Ui.Item(s.Img).SubItems("size").Text)
                   Dim folder As ListViewItem = Ui.Item(s.Folder)
                   Assert.Equal("album", folder.Text)
                   Assert.Equal("File folder", folder.SubItems("type").Text)
                   Assert.Equal("100 bytes", folder.SubItems("size").Text)
                   Assert.Equal("My Tool", Ui.Item(s.Exe).Text)
                   Assert.Contains(s.Doc.ToLower, File.ReadAllText(Declarer.dataFile))

                   ' A new shortcut shows after Refresh, and the selection stays.
                   SelectOnly(s.Doc)
                   ' A 1-byte file is expected to show the singular "1 byte", not "1 bytes".
                   Dim later As String = NewFile(s.Dir, "later.txt", 1)
                   Ui.Shortcut(later)
                   Ui.Refresh()
                   Assert.Equal("1 byte", Ui.Item(later).SubItems("size").Text)
                   ' The selection made before the refresh must survive it.
                   Assert.True(Ui.Item(s.Doc).Selected)

                   ' A record whose file is gone is dropped.
                   File.Delete(later)
                   Ui.Refresh()
                   Assert.Null(Record(later))
               End Sub)
    End Sub

    ''' <summary>
    ''' Type filter: each checkbox removes or restores its kind, All switches every kind together,
    ''' and a file without an extension belongs to Others.
    ''' </summary>
    <Fact>
    Public Sub TypeFilter_ListsOnlyTheTickedKinds()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Dim s = Listed()
                   ' README has no extension, which the Others check below relies on.
                   Dim plain As String = NewFile(s.Dir, "README")
                   Ui.Shortcut(plain)
                   m.cbImages.Checked = False
                   Assert.Null(Ui.Item(s.Img))
                   Assert.NotNull(Ui.Item(s.Doc))
                   m.cbApps.Checked = False
                   Assert.Null(Ui.Item(s.Exe))
                   ' Unticking All empties the list, so it also turns off Others and any kind not
                   ' unticked above.
                   m.cbAll.Checked = False
                   Assert.Equal(0, m.tlv.Items.Count)
                   ' A file without an extension counts only under Others.
                   m.cbOthers.Checked = True
                   Assert.NotNull(Ui.Item(plain))
                   ' notes.txt stays out while only Others is ticked, so a .txt file counts under
                   ' some other kind.
                   Assert.Null(Ui.Item(s.Doc))
                   ' Ticking All ticks the other boxes again, so images and applications return.
                   m.cbAll.Checked = True
                   Assert.True(m.cbImages.Checked AndAlso m.cbApps.Checked)
                   Assert.NotNull(Ui.Item(s.Img))
                   Assert.NotNull(Ui.Item(s.Exe))
               End Sub)
    End Sub

    ''' <summary>
    ''' Text filter: only items whose path contains the typed text remain, the match ignores case,
    ''' and clearing the text brings everything back.
    ''' </summary>
    <Fact>
    Public Sub TextFilter_ListsOnlyItemsWhosePathHasTheText()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Dim s = Listed("filtered")
                   ' The unique folder name is upper-cased to show that matching ignores case.
                   ' Exactly four items match: notes.txt, photo.png, album and tool.exe.
                   ' album\a.bin has no shortcut and is not listed.
                   m.tbFilter.Text = Path.GetFileName(s.Dir).ToUpper
                   Assert.Equal(4, m.tlv.Items.Count)
                   m.tbFilter.Text = "album"
                   ' All is true on an empty sequence, so this line only shows that no remaining
                   ' item lacks "album" in its Name.
                   Assert.True(m.tlv.Items.Cast(Of ListViewItem).All(Function(i) i.Name.Contains("album")))
                   m.tbFilter.Text = ""
                   Assert.NotNull(Ui.Item(s.Doc))
               End Sub)
    End Sub

    ''' <summary>
    ''' Sorting: a first start sorts by last access, newest first; clicking a column sorts by it;
    ''' sizes compare by bytes; a second click reverses; and the choice outlives a reload of the
    ''' settings.
    ''' </summary>
    <Fact>
    Public Sub Sort_ByClickedColumnWithSizesByBytesAndSecondClickReverses()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Dim s = Listed()
                   ' 2 when the file, the folder and the image stand in that order, -2 when reversed.
                   Dim direction = Function()
                                       ' These are the list positions of the document, folder and
                                       ' image. The result is the sum of the two step signs:
                                       ' positions 0,1,2 give 1+1 = 2; positions 2,1,0 give -1-1 =
                                       ' -2; any mixed order gives 0. A missing item yields
                                       ' IndexOf -1 and usually a 0.
                                       Dim at As Integer() = {s.Doc, s.Folder, s.Img}.Select(Function(p) m.tlv.Items.IndexOf(Ui.Item(p))).ToArray()
                                       Return Math.Sign(at(1) - at(0)) + Math.Sign(at(2) - at(1))
                                   End Function
                   ' The access times are image +3 days, folder +2 and document +1, so newest
                   ' first puts them in the order image, folder, document, which direction reports
                   ' as -2.
                   File.SetLastAccessTime(s.Img, Now.AddDays(3)) : Directory.SetLastAccessTime(s.Folder, Now.AddDays(2)) : File.SetLastAccessTime(s.Doc, Now.AddDays(1))
                   ' A first start: the most recently accessed first.
                   My.MySettings.Default.sort_col = 0 : My.MySettings.Default.sort_order = SortOrder.None
                   Ui.Raise(m, "OnShown", EventArgs.Empty)
                   Assert.EndsWith(" ▼", m.chAccessed.Text)
                   Assert.Equal(-2, direction())
                   ' 5 bytes < 100 bytes < 2 KB, whatever the text says.
                   Ui.Raise(m.tlv, "OnColumnClick", New ColumnClickEventArgs(2))
                   Assert.Equal(2, direction())
                   Assert.EndsWith(" ▲", m.chSize.Text)
                   ' Only the sorted column's header carries an arrow; the previous one loses its
                   ' mark.
                   Assert.DoesNotContain("▼", m.chAccessed.Text)
                   Ui.Raise(m.tlv, "OnColumnClick", New ColumnClickEventArgs(2))
                   Assert.EndsWith(" ▼", m.chSize.Text)
                   Assert.Equal(-2, direction())
                   ' The next start keeps the choice.
                   m.tlv.SortColumn = 2 : m.tlv.Sorting = SortOrder.Ascending
                   My.MySettings.Default.Reload()
                   Ui.Raise(m, "OnShown", EventArgs.Empty)
                   Assert.EndsWith(" ▼", m.chSize.Text)
                   Assert.Equal(-2, direction())
               End Sub)
    End Sub

    ''' <summary>
    ''' Adding: a dropped file, a picked folder and opened files are each listed, selected and
    ''' recorded with added="Y", and the Add submenu's last entry shows the drag-and-drop tip.
    ''' </summary>
    <Fact>
    Public Sub Add_DroppedFileIsListedSelectedRecordedAndComesBack()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Dim f As String = NewFile(NewDir("drop"), "dropped.txt")
                   ' A FileDrop data object carrying one path, with key state and position 0, and
                   ' allowed and current effects both All.
                   Ui.Raise(m.tlv, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {f}), 0, 0, 0, DragDropEffects.All, DragDropEffects.All))
                   Assert.True(Ui.Item(f).Selected)
                   ' added="Y" marks a record that came from the user rather than from a Recent
                   ' shortcut.
                   Assert.Equal("Y", Record(f).GetAttribute("added"))
                   m.cbAll.Checked = False
                   ' Switching All off and on rebuilds the list. The dropped file has no shortcut,
                   ' so it comes back only through its added record.
                   m.cbAll.Checked = True
                   Assert.NotNull(Ui.Item(f))

                   ' The list's right-click menu: Add > Folder, Files and the drag-and-drop tip.
                   Dim folder As String = NewDir("picked"), picked As String = NewFile(NewDir("opened"), "picked.txt")
                   Ui.Reply(Ui.Pick(folder))
                   Ui.Choose(m.tsmiFolder2)
                   Assert.True(Ui.Item(folder).Selected)
                   Assert.Equal("Y", Record(folder).GetAttribute("added"))
                   Ui.Reply(Ui.Open(picked))
                   Ui.Choose(m.tsmiFiles2)
                   Assert.True(Ui.Item(picked).Selected)
                   Assert.Equal("Y", Record(picked).GetAttribute("added"))
                   Ui.Choose(m.tsmiDD2)
                   ' The tip shown must be the current language's "dad_tip" text.
                   Assert.Equal(SelfService.LangText("dad_tip"), Ui.Dialogs.Last)
               End Sub)
    End Sub

    ''' <summary>
    ''' Location: opens the selected item's parent folder through explorer.
    ''' </summary>
    <Fact>
    Public Sub Location_OpensTheItemsFolder()
        Ui.Run(Sub()
                   Dim s = Listed()
                   SelectOnly(s.Doc)
                   Ui.TakeLaunched()
                   Ui.Click(Ui.MainForm.lLocation)
                   ' The launched command is "explorer" followed by the folder path, without
                   ' quotes, with surrounding whitespace trimmed.
                   Assert.Equal("explorer " & s.Dir, Ui.TakeLaunched().Trim)
               End Sub)
    End Sub

    ''' <summary>
    ''' Properties: a dialog names the item and gives its size in bytes and its dates.
    ''' TFile.ShowProperty's "#,0" format turns 2048 into "2,048" under a culture with a comma group
    ''' separator.
    ''' </summary>
    <Fact>
    Public Sub Properties_ShowsTheItemsSizeAndDates()
        Ui.Run(Sub()
                   Dim s = Listed()
                   SelectOnly(s.Img)
                   Ui.Click(Ui.MainForm.lPro)
                   Ui.Wait(300)
                   Assert.Contains("photo.png", Ui.Dialogs.Last)
                   Assert.Contains("2,048 bytes", Ui.Dialogs.Last)
                   Assert.Contains(File.GetLastWriteTime(s.Img).ToString, Ui.Dialogs.Last)
               End Sub)
    End Sub

    ''' <summary>
    ''' Copy Path: the full paths of all selected items go to the clipboard, and a confirmation is
    ''' shown.
    ''' </summary>
    <Fact>
    Public Sub CopyPath_PutsTheSelectedPathsOnTheClipboard()
        Ui.Run(Sub()
                   Dim s = Listed()
                   SelectOnly(s.Doc, s.Img)
                   Ui.Click(Ui.MainForm.lPath)
                   Ui.Wait(300)
                   Assert.Equal("The path(s) have been copied to the clipboard.", Ui.Dialogs.Last)
                   ' Splitting on both CR and LF with empty entries removed accepts CRLF or LF
                   ' line ends. Both sides are sorted because the copied order follows the list,
                   ' not the selection order.
                   Dim lines As String() = Clipboard.GetText().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                   Assert.Equal({s.Doc, s.Img}.OrderBy(Function(x) x), lines.OrderBy(Function(x) x))
               End Sub)
    End Sub

    ''' <summary>
    ''' Copy: selected files and folders, with their contents, are copied into the chosen folder and
    ''' the originals stay.
    ''' </summary>
    <Fact>
    Public Sub Copy_CopiesTheSelectedFilesAndFoldersIntoAChosenFolder()
        Ui.Run(Sub()
                   Dim s = Listed()
                   Dim target As String = NewDir("copies")
                   SelectOnly(s.Doc, s.Folder)
                   Ui.Reply(Ui.Pick(target))
                   Ui.Click(Ui.MainForm.lCopy)
                   Assert.True(File.Exists(Path.Combine(target, "notes.txt")))
                   Assert.True(File.Exists(Path.Combine(target, "album", "a.bin")))
                   Assert.True(File.Exists(s.Doc))
               End Sub)
    End Sub

    ''' <summary>
    ''' Move: an application is refused with a message and left in place; a file is moved to the
    ''' chosen folder and leaves the list.
    ''' </summary>
    <Fact>
    Public Sub Move_MovesFilesAndDropsThemButRefusesApplications()
        Ui.Run(Sub()
                   Dim s = Listed()
                   Dim target As String = NewDir("moved")
                   SelectOnly(s.Exe)
                   Ui.Click(Ui.MainForm.lMove)
                   Assert.Equal("Applications cannot be moved.", Ui.Dialogs.Last)
                   Assert.True(File.Exists(s.Exe))
                   SelectOnly(s.Doc)
                   Ui.Reply(Ui.Pick(target))
                   Ui.Click(Ui.MainForm.lMove)
                   Assert.True(File.Exists(Path.Combine(target, "notes.txt")))
                   Assert.False(File.Exists(s.Doc))
                   Assert.Null(Ui.Item(s.Doc))
               End Sub)
    End Sub

    ''' <summary>
    ''' Rename: renames on disk, updates the list and carries the record over, so a use count of 7
    ''' follows the new path. A name already taken in the folder changes nothing.
    ''' </summary>
    <Fact>
    Public Sub Rename_RenamesOnDiskAndKeepsTheItemsRecord()
        Ui.Run(Sub()
                   Dim s = Listed()
                   ' The count is set on the record fetched here and must still read 7 under the
                   ' new path after the rename.
                   Record(s.Doc).SetAttribute("times", "7")
                   SelectOnly(s.Doc)
                   Ui.Reply(Ui.Enter("renamed.txt"))
                   Ui.Click(Ui.MainForm.lRename)
                   Dim renamed As String = Path.Combine(s.Dir, "renamed.txt")
                   Assert.True(File.Exists(renamed))
                   Assert.False(File.Exists(s.Doc))
                   Assert.Equal("renamed.txt", Ui.Item(renamed).Text)
                   Assert.Equal("7", Record(renamed).GetAttribute("times"))
                   ' A name that is taken changes neither the disk, the list nor the record.
                   Ui.Reply(Ui.Enter("photo.png"), Ui.Press(DialogResult.OK))
                   Ui.Click(Ui.MainForm.lRename)
                   Assert.True(File.Exists(renamed))
                   Assert.NotNull(Ui.Item(renamed))
                   Assert.NotNull(Record(renamed))
               End Sub)
    End Sub

    ''' <summary>
    ''' Reset Times: after a Yes confirmation, the use count goes back to 1 in both the list and the
    ''' record.
    ''' </summary>
    <Fact>
    Public Sub ResetTimes_SetsTheCountBackToOne()
        Ui.Run(Sub()
                   Dim s = Listed()
                   Record(s.Img).SetAttribute("times", "4")
                   ' Setting both the record and the visible cell to 4 makes both checks below
                   ' prove a change, not a leftover 1.
                   Ui.Item(s.Img).SubItems("times").Text = "4"
                   SelectOnly(s.Img)
                   Ui.Reply(Ui.Press(DialogResult.Yes))
                   Ui.Click(Ui.MainForm.lResetTimes)
                   Assert.Equal("1", Ui.Item(s.Img).SubItems("times").Text)
                   Assert.Equal("1", Record(s.Img).GetAttribute("times"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Hide: the item leaves the list and stays away across refreshes until it is unhidden in
    ''' Options' hidden list.
    ''' </summary>
    <Fact>
    Public Sub Hide_KeepsTheItemAwayUntilOptionsShowsItAgain()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Dim s = Listed()
                   SelectOnly(s.Img)
                   Ui.Click(m.lHide)
                   Assert.Null(Ui.Item(s.Img))
                   Assert.Equal("Y", Record(s.Img).GetAttribute("hidden"))
                   Ui.Refresh()
                   Assert.Null(Ui.Item(s.Img))
                   Ui.Reply(Sub(f)
                                Dim o As Options = CType(f, Options)
                                Ui.Wait(300)
                                ' The hidden list shows lower-case paths, matching how records are
                                ' kept.
                                Dim li As ListViewItem = o.tlvHidden.Items.Cast(Of ListViewItem).First(Function(i) i.Text = s.Img.ToLower)
                                Dim b As Rectangle = li.SubItems(1).Bounds
                                ' A left-button release 3 pixels inside the bounds of the row's
                                ' second column is the click that unhides. The dialog is then
                                ' cancelled, yet hidden must read "N", so the change takes effect
                                ' without Save.
                                Ui.Raise(o.tlvHidden, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, b.X + 3, b.Y + 3, 0))
                                o.DialogResult = DialogResult.Cancel
                            End Sub)
                   Ui.Click(m.lOpt)
                   Assert.Equal("N", Record(s.Img).GetAttribute("hidden"))
                   Assert.NotNull(Ui.Item(s.Img))
               End Sub)
    End Sub

    ''' <summary>
    ''' Delete: tsmiRes removes the resource itself and tsmiSC only its shortcut. For an
    ''' application, the resource choice opens the uninstall panel and the shortcut choice removes
    ''' its MuiCache entry.
    ''' </summary>
    <Fact>
    Public Sub Delete_RemovesTheItemOrItsShortcutAndOffersUninstallForApplications()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Dim s = Listed()
                   SelectOnly(s.Doc)
                   Ui.Reply(Ui.Press(DialogResult.Yes))
                   Ui.Click(m.lDel)
                   Ui.Choose(m.tsmiRes)
                   Assert.False(File.Exists(s.Doc))
                   Assert.Null(Ui.Item(s.Doc))

                   SelectOnly(s.Folder)
                   Ui.Reply(Ui.Press(DialogResult.Yes))
                   Ui.Click(m.lDel)
                   Ui.Choose(m.tsmiSC)
                   ' Deleting the folder's shortcut removes the .lnk but leaves the folder, and
                   ' the item also leaves the list.
                   Assert.False(File.Exists(Path.Combine(Ui.Recent, Path.GetFileName(s.Dir) & "-album.lnk")))
                   Assert.True(Directory.Exists(s.Folder))
                   Assert.Null(Ui.Item(s.Folder))

                   SelectOnly(s.Exe)
                   Ui.TakeLaunched()
                   Ui.Reply(Ui.Press(DialogResult.Yes))
                   Ui.Click(m.lDel)
                   Ui.Choose(m.tsmiRes)
                   ' For an application, deleting the resource opens the Windows Programs and
                   ' Features applet instead of deleting the program file.
                   Assert.Equal("control appwiz.cpl", Ui.TakeLaunched().Trim)
                   Assert.True(File.Exists(s.Exe))

                   ' An application's "shortcut" is its MuiCache entry.
                   Ui.Reply(Ui.Press(DialogResult.Yes))
                   Ui.Click(m.lDel)
                   Ui.Choose(m.tsmiSC)
                   Assert.Null(Registry.CurrentUser.OpenSubKey(MuiCache).GetValue(s.Exe & ".FriendlyAppName"))
                   Assert.Null(Ui.Item(s.Exe))
               End Sub)
    End Sub

    ''' <summary>
    ''' Recycle: answering No keeps the file; answering Yes removes it from disk and from the list.
    ''' </summary>
    <Fact>
    Public Sub Recycle_MovesTheFileAwayAfterConfirmation()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Dim s = Listed()
                   SelectOnly(s.Img)
                   Ui.Reply(Ui.Press(DialogResult.No))
                   Ui.Click(m.lRecycle)
                   Ui.Choose(m.tsmiRes)
                   Assert.True(File.Exists(s.Img))
                   Ui.Reply(Ui.Press(DialogResult.Yes))
                   Ui.Click(m.lRecycle)
                   Ui.Choose(m.tsmiRes)
                   Assert.False(File.Exists(s.Img))
                   Assert.Null(Ui.Item(s.Img))
               End Sub)
    End Sub

    ''' <summary>
    ''' Options: Save stores the refresh interval and applies grid lines and font to the main list.
    ''' The second reply answers the confirmation that follows the save.
    ''' </summary>
    <Fact>
    Public Sub Options_SavesAndAppliesToTheMainList()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Ui.Reply(Sub(f)
                                Dim o As Options = CType(f, Options)
                                Ui.Wait(200)
                                o.nudRef.Value = 45
                                ' Grid lines are set to the opposite of the current state, so the
                                ' check works from either starting value.
                                o.cbGrid.Checked = Not m.tlv.GridLines
                                o.nudSize.Value = 12
                                Ui.Click(o.lSave)
                            End Sub, Ui.Press(DialogResult.OK))
                   Dim grid As Boolean = m.tlv.GridLines
                   Ui.Click(m.lOpt)
                   Assert.Equal(45, My.MySettings.Default.refresh)
                   Assert.Equal(Not grid, m.tlv.GridLines)
                   ' Entering 12 gives a list font of 16 points, so the number in Options is not
                   ' applied to the list unchanged.
                   Assert.Equal(16.0F, m.tlv.Font.Size)
               End Sub)
    End Sub

    ''' <summary>
    ''' Themes: choosing a theme stores its name and colours the window and its menus; Edit opens
    ''' Options.
    ''' </summary>
    <Fact>
    Public Sub Themes_ColourTheWindowAndAreKept()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Ui.Click(m.lThemes)
                   Ui.Choose(m.tsmiEggplant)
                   Assert.Equal("Eggplant", My.MySettings.Default.theme)
                   ' Color equality also compares names and known-colour state, so only the ARGB
                   ' values are compared here: Eggplant is (106, 98, 123) and Blue is (93, 107,
                   ' 153).
                   Assert.Equal(Color.FromArgb(106, 98, 123).ToArgb, m.BackColor.ToArgb)
                   ' The menu item is compared as a Color, directly with the form's back colour.
                   Assert.Equal(m.BackColor, m.tsmiRun.BackColor)
                   Ui.Choose(m.tsmiBlue)
                   Assert.Equal(Color.FromArgb(93, 107, 153).ToArgb, m.BackColor.ToArgb)
                   ' Edit opens Options.
                   Ui.Reply(Ui.Press(DialogResult.Cancel))
                   Ui.Choose(m.tsmiEdit)
                   Assert.True(Ui.Dialogs.Last.StartsWith("Options"), Ui.Dialogs.Last)
               End Sub)
    End Sub

    ''' <summary>
    ''' Language: each of the 17 entries gives a distinct set of texts, translates labelled controls
    ''' and menus, and is kept. English comes last so later tests start in English.
    ''' </summary>
    <Fact>
    Public Sub Language_EachOfTheSeventeenSwitchesEveryTextAndIsKept()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Dim names As String() = {"Deutsch", "Español", "Français", "Italiano", "Magyar", "Polski", "Português (Brasil)", "Slovenščina",
                       "Suomi", "Svenska", "Tiếng Việt", "Türkçe", "Русский", "한국어", "简体中文", "繁體中文", "English"}
                   Dim seen As New HashSet(Of String)
                   For Each name As String In names
                       Ui.Choose(m.cmsLangs.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = name))
                       ' HashSet.Add returns False on a repeat, so two languages with the same
                       ' three texts fail here, with the language's name as the message.
                       Assert.True(seen.Add(m.cbApps.Text & "|" & m.tsmiRename.Text & "|" & m.chSize.Text), name)
                       For Each c As Control In m.pFilter.Controls
                           ' Controls that carry a text key in AccessibleDescription must show a
                           ' translation, not the key itself.
                           If c.AccessibleDescription <> "" Then Assert.NotEqual(c.AccessibleDescription, c.Text)
                       Next
                       ' The context menus follow too, down to the list's Add submenu.
                       For Each mi As ToolStripMenuItem In {m.tsmiRun, m.tsmiFolder2, m.tsmiLBuy, m.tsmiHelp}
                           ' Each checked menu item's AccessibleDescription is its key, and its
                           ' text must equal LangText for that key in the current language.
                           Assert.Equal(SelfService.LangText(mi.AccessibleDescription), mi.Text)
                       Next
                   Next
                   Assert.Equal("en", My.MySettings.Default.lang)
                   Assert.Equal("Applications", m.cbApps.Text)
                   Assert.Equal("Open / Run", m.tsmiRun.Text)
                   ' The last entry opens the translation page.
                   Ui.TakeLaunched()
                   ' The last entry of the language menu opens the translation page rather than
                   ' switching language.
                   Ui.Choose(m.cmsLangs.Items(m.cmsLangs.Items.Count - 1))
                   Assert.Contains(My.MySettings.Default.u_translate, Ui.TakeLaunched())
               End Sub)
    End Sub

    ''' <summary>
    ''' Licence: an entered key is refused, the prompt comes back until an empty entry ends it, and
    ''' nothing is stored. Buy and Retrieve open their pages.
    ''' </summary>
    <Fact>
    Public Sub Licence_EnteredKeyIsRefusedAndAskedAgainUntilEmpty()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Dim before As Integer = Ui.Dialogs.Count
                   ' Three answers for three dialogs: the key, OK on the error, and an empty entry
                   ' that stops the loop. General.VerifyLicense returns "ERR_KEY" for every key,
                   ' so the first entry cannot pass.
                   Ui.Reply(Ui.Enter("ABCD-1234-EFGH"), Ui.Press(DialogResult.OK), Ui.Enter(""))
                   Ui.Choose(m.tsmiLInput)
                   Dim shown As List(Of String) = Ui.Dialogs.Skip(before).ToList()
                   Assert.Equal(3, shown.Count)
                   Assert.Contains("Please enter your license key:", shown(0))
                   Assert.Equal("The license key is not valid. Please check it and try again.", shown(1))
                   Assert.Contains("Please enter your license key:", shown(2))
                   Assert.Equal("", My.MySettings.Default.key)
                   Assert.Equal("", Declarer.licenseType)
                   Ui.TakeLaunched()
                   Ui.Choose(m.tsmiLBuy)
                   Ui.Choose(m.tsmiLRetrieve)
                   ' Both launches since the last TakeLaunched are read together, so the result
                   ' must hold the order URL and the key URL.
                   Dim opened As String = Ui.TakeLaunched()
                   Assert.Contains(My.MySettings.Default.u_order, opened)
                   Assert.Contains(My.MySettings.Default.u_key, opened)
               End Sub)
    End Sub

    ''' <summary>
    ''' Help menu: each of the ten items opens its page, and F1 through HelpRequested opens the help
    ''' page.
    ''' </summary>
    <Fact>
    Public Sub HelpMenu_OpensEachPage()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Dim st = My.MySettings.Default
                   Ui.TakeLaunched()
                   For Each mi As ToolStripMenuItem In {m.tsmiHelp, m.tsmiNew, m.tsmiSupport, m.tsmiODL, m.tsmiHome, m.tsmiCHome, m.tsmiFK, m.tsmiRecommend, m.tsmiHFB, m.tsmiHTwitter}
                       Ui.Choose(mi)
                   Next
                   Dim opened As String = Ui.TakeLaunched()
                   ' The ten expected strings are matched against everything launched by the ten
                   ' items together, not item by item.
                   For Each url As String In {st.u_help, st.u_updates, st.u_support, st.u_home, st.u_company, st.u_translate, st.u_recommend, st.u_facebook, st.u_twitter, "ZALVINIA"}
                       Assert.Contains(url, opened)
                   Next
                   Ui.Raise(m, "OnHelpRequested", New HelpEventArgs(Point.Empty))
                   Assert.Contains(st.u_help, Ui.TakeLaunched())
               End Sub)
    End Sub

    ''' <summary>
    ''' Version check: a local HTTP listener answers with whatever answer holds, which covers the
    ''' same, newer and failed cases.
    ''' </summary>
    <Fact>
    Public Sub CheckVersion_AsksTheServerAndTellsWhatItFound()
        Dim answer As String = ""
        Dim url As String = ""
        ' The URL is read inside the program's run, and the listener is started before the program
        ' asks it.
        Ui.Run(Sub() url = My.MySettings.Default.u_ver)
        Dim server As New Net.HttpListener
        ' HttpListener prefixes must end in "/", so the file name is cut off and its folder URL is
        ' kept. Any file under it is served.
        server.Prefixes.Add(url.Replace("latestver.txt", ""))
        server.Start()
        Dim serve As New Threading.Thread(Sub()
                                              ' Each request is answered with the current answer
                                              ' as UTF-8. Errors are swallowed so that Close,
                                              ' which ends a waiting GetContext, does not kill the
                                              ' test run. IsBackground keeps this thread from
                                              ' holding the process open.
                                              While server.IsListening
                                                  Try
                                                      Dim c As Net.HttpListenerContext = server.GetContext()
                                                      Dim b As Byte() = Text.Encoding.UTF8.GetBytes(answer)
                                                      c.Response.OutputStream.Write(b, 0, b.Length)
                                                      c.Response.Close()
                                                  Catch ex As Exception
                                                  End Try
                                              End While
                                          End Sub) With {.IsBackground = True}
        serve.Start()
        Try
            Ui.Run(Sub()
                       Dim m As Main = Ui.MainForm
                       ' "13.0" matches the version About reports, so it counts as the latest.
                       answer = "13.0"
                       Ui.Choose(m.tsmiCheckVersion)
                       Assert.Equal("You are using the latest version.", Ui.Dialogs.Last)
                       ' "13.1" is newer. The download offer is declined with Cancel.
                       answer = "13.1"
                       Ui.Reply(Ui.Press(DialogResult.Cancel))
                       Ui.Choose(m.tsmiCheckVersion)
                       Assert.Equal("A new version is available. Would you like to download it now?", Ui.Dialogs.Last)
                       ' An empty reply is treated as a failure to reach the server.
                       answer = ""
                       Ui.Choose(m.tsmiCheckVersion)
                       Assert.StartsWith("Could not reach the server.", Ui.Dialogs.Last)
                   End Sub)
        Finally
            ' Closing in Finally frees the prefix even when an assertion fails.
            server.Close()
        End Try
    End Sub

    ''' <summary>
    ''' About: the dialog shows the version and the trial days left, and its company logo opens the
    ''' company page.
    ''' </summary>
    <Fact>
    Public Sub About_ShowsVersionTrialDaysAndOpensTheCompanyPage()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Dim ver As String = "", days As String = ""
                   Ui.TakeLaunched()
                   Ui.Reply(Sub(f)
                                Dim a As About = CType(f, About)
                                Ui.Wait(200)
                                ' The labels are read while the modal dialog is open, before it is
                                ' closed with Cancel.
                                ver = a.lVer.Text : days = a.lCUName.Text
                                Ui.Click(a.pbCompLogo)
                                a.DialogResult = DialogResult.Cancel
                            End Sub)
                   Ui.Choose(m.tsmiAbout)
                   Assert.Equal("Version 13.0 (Build 037)", ver)
                   Assert.Equal("Days left in trial: 16", days)
                   Assert.Contains(My.MySettings.Default.u_company, Ui.TakeLaunched())
               End Sub)
    End Sub

    ''' <summary>
    ''' Hide/show buttons: the first click hides the buttons and makes the list taller; the second
    ''' click restores both, down to the exact height.
    ''' </summary>
    <Fact>
    Public Sub HideShowButtons_GrowsTheListAndBack()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Dim height As Integer = m.tlv.Height
                   Ui.Click(m.lHideShow)
                   Assert.False(m.lLang.Visible)
                   Assert.True(m.tlv.Height > height)
                   Ui.Click(m.lHideShow)
                   Assert.True(m.lLang.Visible)
                   Assert.Equal(height, m.tlv.Height)
               End Sub)
    End Sub

    ''' <summary>
    ''' Tray: clicking the tray icon shows a hidden window again in the normal state.
    ''' </summary>
    <Fact>
    Public Sub Tray_TheIconBringsTheHiddenWindowBack()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   ' As after a start in the tray.
                   m.Hide()
                   Ui.Raise(m.ni, "OnClick", EventArgs.Empty)
                   Assert.True(m.Visible)
                   Assert.Equal(FormWindowState.Normal, m.WindowState)
               End Sub)
    End Sub

    ''' <summary>
    ''' Closing: a No answer cancels the close; a Yes answer lets it go on and stores the window
    ''' width, the type filter and the text filter.
    ''' </summary>
    <Fact>
    Public Sub Close_AsksFirstAndSavesWindowAndFilters()
        Ui.Run(Sub()
                   Dim m As Main = Ui.MainForm
                   Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
                   Ui.Reply(Ui.Press(DialogResult.No))
                   Ui.Raise(m, "OnFormClosing", closing)
                   Assert.True(closing.Cancel)
                   m.Width = 900
                   m.cbVideos.Checked = False
                   m.tbFilter.Text = "zz-nothing"
                   closing = New FormClosingEventArgs(CloseReason.UserClosing, False)
                   Ui.Reply(Ui.Press(DialogResult.Yes))
                   Ui.Raise(m, "OnFormClosing", closing)
                   Assert.False(closing.Cancel)
                   ' The live controls are reset before Reload, so the values read back come from
                   ' what closing stored.
                   m.tbFilter.Text = ""
                   m.cbAll.Checked = True
                   My.MySettings.Default.Reload()
                   Assert.Equal(900, My.MySettings.Default.window_width)
                   ' "PDOIUCT" is the stored type filter with Videos unticked and every other kind
                   ' still ticked.
                   Assert.Equal("PDOIUCT", My.MySettings.Default.filter)
                   Assert.Equal("zz-nothing", My.MySettings.Default.txt_filter)
                   ' Writes back the filter "A" and an empty text filter, which later starts are
                   ' expected to begin with.
                   My.MySettings.Default.filter = "A" : My.MySettings.Default.txt_filter = "" : My.MySettings.Default.Save()
               End Sub)
    End Sub

    ''' <summary>
    ''' F5: while no licence is in force, the F5 key opens the order page.
    ''' </summary>
    <Fact>
    Public Sub PurchaseKey_F5OpensTheOrderPageWhileUnlicensed()
        Ui.Run(Sub()
                   Ui.TakeLaunched()
                   Ui.Raise(Ui.MainForm, "OnKeyUp", New KeyEventArgs(Keys.F5))
                   Assert.Contains(My.MySettings.Default.u_order, Ui.TakeLaunched())
               End Sub)
    End Sub

    ''' <summary>
    ''' Background checks: with recent-document tracking turned off, the program offers to turn it
    ''' on, sets it on Yes, and then checks the licence and stays in trial.
    ''' </summary>
    <Fact>
    Public Sub BackgroundChecks_OfferToTurnOnRecentTrackingAndLeaveTheTrial()
        Ui.Run(Sub()
                   Const advanced = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"
                   ' Start_TrackDocs 0 is the Explorer setting that stops Windows from keeping
                   ' recent documents.
                   Registry.SetValue(advanced, "Start_TrackDocs", 0, RegistryValueKind.DWord)
                   Ui.Reply(Ui.Press(DialogResult.Yes))
                   ' Clearing the flag makes the licence check run again, and the later check
                   ' expects it to end True with no licence type.
                   Declarer.verifiedKey = False
                   Ui.Startup()
                   Assert.Equal(1, CInt(Registry.GetValue(advanced, "Start_TrackDocs", 0)))
                   Assert.StartsWith("Windows is set not to keep track", Ui.Dialogs.Last)
                   Ui.Wait(1500)
                   Assert.True(Declarer.verifiedKey)
                   Assert.Equal("", Declarer.licenseType)
                   Assert.Contains("Trial version", Ui.MainForm.Text)
               End Sub)
    End Sub
End Class

''' <summary>Ends the program once every test of the class has run.</summary>
Public Class ProgramFixture
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes a class fixture once, after the last test of the class, so the program is
    ''' shut down a single time.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Shutdown()
    End Sub
End Class
