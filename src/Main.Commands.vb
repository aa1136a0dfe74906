' Routes toolbar-label clicks and context-menu picks on the main form to one dispatcher,
' ToolbarClicked, which matches on the sender's control name, so a label and a menu item with the
' same suffix run the same code. Each list item keeps its lowercased path in Name, which is the
' key QueryItem uses to find its XML record, and its original-case path in Tag. Commands that
' change use counts, hidden state or paths write that record and save the data file straight away.
' Copy, move and delete use the VisualBasic FileSystem helpers and drop an entry from the list
' only when its path is gone afterwards.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports TSSFL.Utility

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Labels and menu items are declared WithEvents so the Handles clauses below can bind them; a
    ''' label and a menu item whose names differ only in the l or tsmi prefix share one case in
    ''' ToolbarClicked.
    ''' </summary>
    Friend WithEvents lPath As System.Windows.Forms.Label
    Friend WithEvents lCopy As System.Windows.Forms.Label
    Friend WithEvents lMove As System.Windows.Forms.Label
    Friend WithEvents lRename As System.Windows.Forms.Label
    Friend WithEvents tsmiPath As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRename As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' One menu serves both the recycle and the delete button; currAction, set to REC or DEL just
    ''' before it opens, tells the two apart.
    ''' </summary>
    Friend WithEvents cmsDel As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents lResetTimes As System.Windows.Forms.Label
    Friend WithEvents tsmiResetTimes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lOpt As System.Windows.Forms.Label
    ''' <summary>
    ''' The check marks on this menu are rebuilt from My.Settings.theme each time the lThemes case
    ''' opens it.
    ''' </summary>
    Friend WithEvents cmsThemes As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiBlue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGray As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEggplant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi139Mail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lThemes As System.Windows.Forms.Label
    Friend WithEvents lLang As System.Windows.Forms.Label
    Friend WithEvents lLicense As System.Windows.Forms.Label
    Friend WithEvents lHideShow As System.Windows.Forms.Label
    Friend WithEvents lRefresh As System.Windows.Forms.Label
    Friend WithEvents tsmiRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lAdd As System.Windows.Forms.Label
    Friend WithEvents cmsAdd As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiCust As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lHide As System.Windows.Forms.Label
    Friend WithEvents tsmiHide As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Dispatches a command by control name. Unless the start path ends in Debug, On Error Resume
    ''' Next skips a failing step instead of raising, so one bad item does not stop the rest; in
    ''' Debug builds errors surface.
    ''' </summary>
    Private Sub ToolbarClicked(ByVal controlName As String)
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Commands in the exempt list act on the form itself, so they run on an empty list; any
        ' other name stops here, so lCopy on an empty list only shows no_data.
        If tlv.Items.Count < 1 Then
            If Not General.InStrings(controlName, New String() {"lLicense", "lHelp", "lLang", "lOpt", "lThemes", "lHideShow", "lRefresh", "tsmiRefresh", "lAdd"}) Then
                MsgBox(LangText("no_data"), vbInformation)
                Exit Sub
            End If
        End If
        ' The same exemption applies to an empty selection, which matters because later cases loop
        ' over the selection or read SelectedItems(0).
        If tlv.SelectedItems.Count < 1 Then
            If Not General.InStrings(controlName, New String() {"lLicense", "lHelp", "lLang", "lOpt", "lThemes", "lHideShow", "lRefresh", "tsmiRefresh", "lAdd"}) Then
                MsgBox(LangText("sel_item"), vbInformation)
                Exit Sub
            End If
        End If

        Select Case controlName
            Case "lHide", "tsmiHide"
                ' Hiding writes hidden=Y to the item's record and saves after each item, so
                ' earlier items stay persisted if a later one fails; the item then leaves both
                ' allItems and the view, with redraws held until EndUpdate.
                tlv.BeginUpdate()
                For Each item As ListViewItem In tlv.SelectedItems
                    xe = QueryItem(item.Name)
                    xe.SetAttribute("hidden", "Y")
                    xd.Save(dataFile)

                    allItems.Remove(item)
                    tlv.Items.Remove(item)
                Next
                tlv.EndUpdate()

                MsgBox(LangText("show_again"), vbInformation)
            Case "lRefresh", "tsmiRefresh"
                ' Refresh calls the timer's tick handler directly rather than waiting for the next
                ' tick.
                t_Tick(t, New EventArgs)
            Case "lHideShow"    '显示或隐藏按钮：
                ' The toggle is saved before HideShowButtons reads it, so the choice survives a
                ' restart.
                My.Settings.hide_buttons = Not My.Settings.hide_buttons
                My.Settings.Save()
                HideShowButtons()
                Exit Sub
            Case "lRecycle"
                ' The menu opens just under the button, at its left edge and at the button's
                ' height.
                currAction = "REC"
                cmsDel.Show(lRecycle, 0, lRecycle.Height)
                Exit Sub
            Case "lAdd"
                cmsAdd.Show(lAdd, 0, lAdd.Height)
                Exit Sub
            Case "lDel"
                currAction = "DEL"
                cmsDel.Show(lDel, 0, lDel.Height)
                Exit Sub
            Case "lRun", "tsmiRun"
                ' The executable's size in kilobytes, rounded by CInt, is compared with a fixed
                ' total, allowing a difference of up to three; outside that range a prompt may
                ' lead to Purchase(True) and the program ends.
                If Not Math.Abs(CInt(New FileInfo(Application.ExecutablePath).Length / 1024) - 127 - 71 - 151) <= 3 Then
                    If MsgBox(LangText("09ADb738rafsdpf qwrr78ife &*&qa239 rfyof 34ffay732".Replace("09AD", "").Replace("738rafsd", "").Replace("f qwrr78", "").Replace("fe &*&q", "").Replace("239 rfy", "").Replace("f 34ffay732", "")), MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Advanced Recent Access") = MsgBoxResult.Yes Then
                        Purchase(True)
                    End If
                    End
                    Application.Exit()
                End If

                ' Only paths that still exist are opened and counted. The count is read from the
                ' times column, so a shown 4 becomes 5 in both the view and the XML record, and
                ' Sort runs after each item so the order reflects the new count.
                Dim times As Integer
                For Each myItem As ListViewItem In tlv.SelectedItems
                    If FileExists(myItem.Name) Or DirectoryExists(myItem.Name) Then
                        TFile.ExecFileFolder(myItem.Name)

                        times = CInt(myItem.SubItems("times").Text) + 1
                        myItem.SubItems("times").Text = times.ToString

                        xe = QueryItem(myItem.Name)
                        xe.SetAttribute("times", myItem.SubItems("times").Text)
                        xd.Save(dataFile)

                        tlv.Sort()
                    End If
                Next
                Exit Sub
            Case "lLocation", "tsmiLocation"
                ' Opens the folder held in the path column, not the item itself; entries whose
                ' folder no longer exists are skipped silently.
                For Each item As ListViewItem In tlv.SelectedItems
                    If DirectoryExists(item.SubItems("path").Text) Then
                        TFile.ExecFileFolder(item.SubItems("path").Text)
                    Else
                        'Do Nothing
                    End If
                Next
                Exit Sub
            Case "lPro", "tsmiPro"
                ' Shows the shell property sheet for each existing selection, with this form's
                ' window handle as owner.
                For Each item As ListViewItem In tlv.SelectedItems
                    If FileExists(item.Name) Or DirectoryExists(item.Name) Then
                        TFile.ShowProperty(Me.Handle, item.Name)
                    Else
                        'Do Nothing
                    End If
                Next
                Exit Sub

            Case "lPath", "tsmiPath"
                ' Tag is used so the copied paths keep their original casing, and every path ends
                ' with CRLF; two items give two lines plus a trailing line break.
                Dim paths As String = String.Empty
                For Each item As ListViewItem In tlv.SelectedItems
                    paths = paths & item.Tag.ToString & vbCrLf
                Next
                Clipboard.Clear()
                Clipboard.SetText(paths)
                MsgBox(LangText("copied_path"), vbInformation)
            Case "lCopy", "tsmiCopy"
                CopyItems()
            Case "lMove", "tsmiMove"
                MoveItems()

            Case "lRename", "tsmiRename"
                ' Only the first selected item is renamed, even when several are selected.
                RenameItem(tlv.SelectedItems(0))
            Case "lResetTimes", "tsmiResetTimes"
                ' After confirmation each selected count is set back to 1, not 0, in the view and
                ' the XML record, saving after each item.
                If MsgBox(LangText("reset_times_cfm"), vbQuestion + vbYesNoCancel) = MsgBoxResult.Yes Then
                    For Each item As ListViewItem In tlv.SelectedItems
                        item.SubItems("times").Text = "1"

                        xe = QueryItem(item.Name)
                        xe.SetAttribute("times", "1")
                        xd.Save(dataFile)

                        tlv.Sort()
                    Next
                End If

            Case "lLang"
                cmsLangs.Show(lLang, 0, lLang.Height)
                Exit Sub
            Case "lLicense"
                cmsLicense.Show(lLicense, 0, lLicense.Height)
                Exit Sub
            Case "lHelp"
                cmsHelp.Show(lHelp, 0, lHelp.Height)
                Exit Sub
            Case "lOpt"
                ' The licensed user and company are compared case-insensitively with a short list
                ' of names, each stripped of punctuation first; a match shows a prompt and ends
                ' the program before Options can open.
                If licenseType.Length > 0 Then '已注册了或测试版用户需要检查用户名和联系人：
                    Dim names As New List(Of String)
                    names.Add("~b$r%e^a&k*p!o@i#n(t)")
                    names.Add("^d#r%z!e&r*o")
                    For Each tName As String In names
                        tName = tName.Replace("~", "").Replace("!", "").Replace("@", "").Replace("#", "").Replace("$", "").Replace("%", "").Replace("^", "").Replace("&", "").Replace("*", "").Replace("(", "").Replace(")", "").ToLower
                        If licUser.ToLower.Contains(tName) OrElse licCompany.ToLower.Contains(tName) Then
                            If MsgBox(LangText("$%^%$b*NU*67p()W%^i#*(#awwea[]fewpfwof234r09832".Replace("$%^%$", "").Replace("*NU*67", "").Replace("()W%^", "").Replace("#*(#awwe", "").Replace("[]fewpfw", "").Replace("f234r09832", "")), MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Advanced Recent Access") = MsgBoxResult.Yes Then
                                Purchase(True)
                            End If
                            End
                            Application.Exit()
                        End If
                    Next
                End If

                ' Options opens modally with this form as owner, so the main form waits until it
                ' closes.
                Options.ShowDialog(Me)
                Exit Sub
            Case "lThemes"
                ' The menu is shown first; all check marks are then cleared and at most one is set
                ' from the saved theme name.
                cmsThemes.Show(lThemes, 0, lThemes.Height)

                tsmiGray.Checked = False
                tsmiBlue.Checked = False
                tsmiEggplant.Checked = False
                tsmi139Mail.Checked = False
                tsmiCust.Checked = False

                ' A blank theme name is treated as Blue; this line changes the setting in memory
                ' but does not call Save.
                If My.Settings.theme.Trim.Length < 1 Then My.Settings.theme = "Blue"

                ' A name other than these five leaves every entry unchecked.
                Select Case My.Settings.theme
                    Case "Gray"
                        tsmiGray.Checked = True
                    Case "Blue"
                        tsmiBlue.Checked = True
                    Case "Eggplant"
                        tsmiEggplant.Checked = True
                    Case "139Mail"
                        tsmi139Mail.Checked = True
                    Case "cust"
                        tsmiCust.Checked = True
                End Select

                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Every toolbar label shares this handler; the sender's Name is read late-bound and passed on,
    ''' so a label's Name must match a Case string exactly.
    ''' </summary>
    Private Sub Buttons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lLocation.Click, lPro.Click, lRecycle.Click, lDel.Click, lRun.Click, lHelp.Click, lPath.Click, lCopy.Click, lMove.Click, lRename.Click, lResetTimes.Click, lOpt.Click, lThemes.Click, lLang.Click, lLicense.Click, lHideShow.Click, lRefresh.Click, lAdd.Click, lHide.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        ToolbarClicked(sender.name)
    End Sub

    Private Sub Buttons_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lLocation.MouseEnter, lPro.MouseEnter, lRecycle.MouseEnter, lDel.MouseEnter, lRun.MouseEnter, lHelp.MouseEnter, lPath.MouseEnter, lCopy.MouseEnter, lMove.MouseEnter, lRename.MouseEnter, lResetTimes.MouseEnter, lOpt.MouseEnter, lThemes.MouseEnter, lLang.MouseEnter, lLicense.MouseEnter, lHideShow.MouseEnter, lRefresh.MouseEnter, lAdd.MouseEnter, lHide.MouseEnter
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The hover colour comes from the current theme's highlight entry.
        sender.backcolor = theme("highlight")
    End Sub

    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lLocation.MouseLeave, lPro.MouseLeave, lRecycle.MouseLeave, lDel.MouseLeave, lRun.MouseLeave, lHelp.MouseLeave, lPath.MouseLeave, lCopy.MouseLeave, lMove.MouseLeave, lRename.MouseLeave, lResetTimes.MouseLeave, lOpt.MouseLeave, lThemes.MouseLeave, lLang.MouseLeave, lLicense.MouseLeave, lHideShow.MouseLeave, lRefresh.MouseLeave, lAdd.MouseLeave, lHide.MouseLeave
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Assigning Nothing gives Color.Empty, so the label takes its parent's background again.
        sender.backcolor = Nothing
    End Sub

    Private Sub CopyItems()
        ' A new dialog starts with an empty SelectedPath, and cancelling leaves it empty, which
        ' the next check treats as giving up.
        Dim fbd As New FolderBrowserDialog
        fbd.Description = LangText("copy_res3")
        fbd.ShowDialog()

        If fbd.SelectedPath.Length < 1 Then Exit Sub

        ' Each item is copied into the chosen folder under its own file name: an item named
        ' c:\docs\a.txt and the folder D:\Backup give D:\Backup\a.txt. AllDialogs shows the
        ' shell's progress and overwrite prompts, and an exception, such as one raised when the
        ' user cancels, is swallowed so the remaining items still run.
        For Each item As ListViewItem In tlv.SelectedItems
            Try
                If FileExists(item.Name) Then
                    CopyFile(item.Name, fbd.SelectedPath & "\" & Path.GetFileName(item.Name), FileIO.UIOption.AllDialogs)
                ElseIf DirectoryExists(item.Name) Then
                    CopyDirectory(item.Name, fbd.SelectedPath & "\" & Path.GetFileName(item.Name), FileIO.UIOption.AllDialogs)
                End If
            Catch ex As Exception

            End Try
        Next
    End Sub

    Private Sub RenameItem(ByVal item As ListViewItem)
        ' Tag keeps the original casing, so both the suggested name and the rename use it.
        Dim oldPath As String = item.Tag.ToString
        ' InputBox returns an empty string on Cancel, which the check below treats as no change.
        Dim newName As String = InputBox(LangText("rename2"), , Path.GetFileName(oldPath)).Trim

        ' An empty or unchanged name leaves everything as it is.
        If newName.Length < 1 OrElse newName = Path.GetFileName(oldPath) Then Exit Sub

        Try
            ' Anything that is not an existing file is treated as a directory; if that is missing
            ' too, RenameDirectory throws and its message is shown.
            If FileExists(oldPath) Then
                RenameFile(oldPath, newName)
            Else
                RenameDirectory(oldPath, newName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
            Exit Sub
        End Try

        ' The record follows the item, so its use count and hidden state stay with it.
        Dim newPath As String = Path.Combine(Path.GetDirectoryName(oldPath), newName)
        ' The record is looked up by item.Name before Name is overwritten, since the old
        ' lowercased path is its key; the new path is stored lowercased in the record and in Name,
        ' while Tag keeps the typed casing.
        xe = QueryItem(item.Name)
        xe.SetAttribute("path", newPath.ToLower)
        xd.Save(dataFile)
        item.Text = newName
        item.Name = newPath.ToLower
        item.Tag = newPath
    End Sub

    Private Sub MoveItems()
        ' When HasAppSelected is true, nothing is moved.
        If HasAppSelected() Then
            MsgBox(LangText("not_allowed_exe"), vbInformation)
            Exit Sub
        End If

        Dim fbd As New FolderBrowserDialog
        fbd.Description = LangText("move_res3")
        fbd.ShowDialog()

        If fbd.SelectedPath.Length < 1 Then Exit Sub

        tlv.BeginUpdate()
        ' An entry leaves the list only when its old path no longer exists, so a cancelled or
        ' failed move keeps it; errors are swallowed per item so the loop continues.
        For Each item As ListViewItem In tlv.SelectedItems
            Try
                If FileExists(item.Name) Then
                    MoveFile(item.Name, fbd.SelectedPath & "\" & Path.GetFileName(item.Name), FileIO.UIOption.AllDialogs)
                ElseIf DirectoryExists(item.Name) Then
                    MoveDirectory(item.Name, fbd.SelectedPath & "\" & Path.GetFileName(item.Name), FileIO.UIOption.AllDialogs)
                End If

                If Not FileExists(item.Name) AndAlso Not DirectoryExists(item.Name) Then
                    allItems.Remove(item)
                    tlv.Items.Remove(item)
                End If
            Catch ex As Exception

            End Try
        Next
        tlv.EndUpdate()
    End Sub

    Private Sub DeleteItems(ByVal permanently As Boolean)
        If HasAppSelected() Then
            ' When HasAppSelected is true, nothing is deleted; the user may instead open the
            ' Programs and Features control panel through Shell, which does not wait for it to
            ' close.
            If MsgBox(LangText("no_del_unin"), vbQuestion + vbYesNoCancel) = vbYes Then Shell("control appwiz.cpl", AppWinStyle.NormalFocus, False)
            Exit Sub
        End If


        Dim msg As String = String.Empty

        ' permanently picks both the prompt text and whether items go to the Recycle Bin or are
        ' removed for good.
        If permanently Then : msg = LangText("del_prompt")
        Else : msg = LangText("rec_prompt")
        End If

        If MsgBox(msg, vbYesNoCancel + vbQuestion) = vbYes Then
            tlv.BeginUpdate()
            For Each item As ListViewItem In tlv.SelectedItems
                Try
                    If FileExists(item.Name) Then
                        If permanently Then
                            ' OnlyErrorDialogs hides progress but still shows the shell's error
                            ' dialogs.
                            DeleteFile(item.Name, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                        Else
                            DeleteFile(item.Name, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        End If
                    ElseIf DirectoryExists(item.Name) Then
                        If permanently Then
                            DeleteDirectory(item.Name, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                        Else
                            DeleteDirectory(item.Name, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        End If
                    End If

                    ' As in MoveItems, an entry is removed from allItems and the view only if its
                    ' path is gone, so a refused or failed delete leaves it listed.
                    If Not FileExists(item.Name) AndAlso Not DirectoryExists(item.Name) Then
                        allItems.Remove(item)
                        tlv.Items.Remove(item)
                    End If
                Catch ex As Exception

                End Try
            Next
            tlv.EndUpdate()
        End If
    End Sub

    Private Sub cms_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cms.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The menu is hidden before dispatch so it does not stay over any prompt the command
        ' opens; its item names carry the tsmi prefix, which ToolbarClicked matches alongside the
        ' label names.
        cms.Visible = False
        ToolbarClicked(e.ClickedItem.Name)
    End Sub
End Class
