' Persists and restores the main window's layout, its list view columns, font, colours and
' file-type filter checkboxes through My.Settings. LoadSettings fills in defaults when stored
' values look unset, saves them, then applies them to the form and the list view tlv; SaveSettings
' reads the same controls back into the same keys. The eight type checkboxes and cbAll keep each
' other in step through their CheckedChanged handlers. Once uiShown is set, any checkbox change
' clears tlv and its image list and rebuilds them through SelfService.LoadToList.
Imports Microsoft.Win32

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents tbFilter As System.Windows.Forms.TextBox
    Friend WithEvents cbApps As System.Windows.Forms.CheckBox
    Friend WithEvents chAccessed As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Loads the user settings
    ''' </summary>
    Private Sub LoadSettings()

        ' Errors are ignored unless startPath ends in "Debug", so a failing line is skipped in
        ' normal runs but raised when running from a Debug folder.
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        With My.Settings
            ' The first three column widths summing below 1 are taken to mean no settings were ever
            ' saved, so this branch is the first-run setup.
            If .width_name + .width_path + .width_size < 1 Then
                .window_width = 1024
                .window_height = 700
                ' Places the window at 0.382 of the free space, using the form's current width
                ' rather than the new default; with a 1920-pixel working area and a 1040-pixel
                ' form this gives (1920 - 1040) * 0.382 = 336.16.
                .window_left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) * 0.382
                .window_top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) * 0.382
                .autorun = True
                .start_pos = "L"
                .refresh = 30
                .font_name = "Segoe UI"
                .font_size = 9
                .fore_color = DEF_FORE
                .back_color = DEF_BACK
                .show_grid = True
                .theme = "Blue"
                .hide_buttons = False
                ' Adds a per-user Run value pointing at the executable in startPath, so it starts
                ' at logon; this is written only on this first-run branch.
                Registry.SetValue(
                    "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run",
                    "Advanced Recent Access",
                    startPath & "\Advanced Recent Access.exe",
                    RegistryValueKind.String)
            Else
                ' Sizes below 200 pixels are reset so a corrupted setting cannot restore an
                ' unusable window.
                If .window_width < 200 Then
                    .window_width = 1024
                End If

                If .window_height < 200 Then
                    .window_height = 700
                End If

                ' Negative positions are recentred with the same 0.382 rule as first run.
                If .window_left < 0 Then
                    .window_left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) * 0.382
                End If

                If .window_top < 0 Then
                    .window_top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) * 0.382
                End If
            End If
            ' Display orders summing below 1 are treated as unset and get the columns' natural
            ' order 0 to 7.
            If .order_name + .order_path < 1 Then
                .order_name = 0
                .order_path = 1
                .order_size = 2
                .order_times = 3
                .order_type = 4
                .order_accessed = 5
                .order_modified = 6
                .order_created = 7
            End If
            ' The first-run branch above leaves widths untouched, so on first run this also
            ' applies, taking each default width from its column header's Tag.
            If .width_name + .width_path + .width_size < 1 Then
                .width_name = tlv.Columns.Item("chName").Tag
                .width_path = tlv.Columns.Item("chPath").Tag
                .width_size = tlv.Columns.Item("chSize").Tag
                .width_times = tlv.Columns.Item("chTimes").Tag
                .width_type = tlv.Columns.Item("chType").Tag
                .width_accessed = tlv.Columns.Item("chAccessed").Tag
                .width_modified = tlv.Columns.Item("chModified").Tag
                .width_created = tlv.Columns.Item("chCreated").Tag
            End If
            ' An empty filter, which SaveSettings writes when no type box is checked, falls back
            ' to "A", meaning all types.
            If .filter.Length < 1 Then
                .filter = "A"
            End If
            ' SortOrder.None is 0, so this applies only when both values are zero; the default
            ' sorts column 5 descending.
            If .sort_order + .sort_col < 1 Then
                .sort_col = 5
                .sort_order = SortOrder.Descending
            End If
            tlv.SortColumn = .sort_col
            tlv.Sorting = .sort_order
            ' Saves here so any defaults filled in above are kept even if applying them below
            ' fails.
            .Save()
            ' Setting one column's DisplayIndex shifts the others, so one pass can leave earlier
            ' columns displaced; a second pass reapplies every index.
            For i As Integer = 1 To 2
                tlv.Columns.Item("chName").DisplayIndex = .order_name
                tlv.Columns.Item("chPath").DisplayIndex = .order_path
                tlv.Columns.Item("chSize").DisplayIndex = .order_size
                tlv.Columns.Item("chTimes").DisplayIndex = .order_times
                tlv.Columns.Item("chType").DisplayIndex = .order_type
                tlv.Columns.Item("chAccessed").DisplayIndex = .order_accessed
                tlv.Columns.Item("chModified").DisplayIndex = .order_modified
                tlv.Columns.Item("chCreated").DisplayIndex = .order_created
            Next i
            tlv.Columns.Item("chName").Width = .width_name
            tlv.Columns.Item("chPath").Width = .width_path
            tlv.Columns.Item("chSize").Width = .width_size
            tlv.Columns.Item("chTimes").Width = .width_times
            tlv.Columns.Item("chType").Width = .width_type
            tlv.Columns.Item("chAccessed").Width = .width_accessed
            tlv.Columns.Item("chModified").Width = .width_modified
            tlv.Columns.Item("chCreated").Width = .width_created
            ' Decodes the letter codes written by SaveSettings, one checkbox per letter.
            If .filter = "A" Then
                cbAll.Checked = True
            Else
                If .filter.Contains("P") Then cbApps.Checked = True
                If .filter.Contains("D") Then cbDirs.Checked = True
                If .filter.Contains("O") Then cbDocs.Checked = True
                If .filter.Contains("I") Then cbImages.Checked = True
                If .filter.Contains("U") Then cbAudio.Checked = True
                If .filter.Contains("V") Then cbVideos.Checked = True
                If .filter.Contains("C") Then cbComs.Checked = True
                If .filter.Contains("T") Then cbOthers.Checked = True
            End If
            ' A stored filter listing all eight letters instead of "A" still ends up with cbAll
            ' checked.
            If cbApps.Checked AndAlso cbDirs.Checked AndAlso cbDocs.Checked AndAlso cbImages.Checked AndAlso
                cbAudio.Checked AndAlso cbVideos.Checked AndAlso cbComs.Checked AndAlso cbOthers.Checked Then
                cbAll.Checked = True
            End If
            tbFilter.Text = .txt_filter
            Size = New Size(.window_width, .window_height)
            Location = New Point(.window_left, .window_top)
            Dim fam As New FontFamily(.font_name)
            ' Converts points to pixels at 96 per inch, so 9 points gives 12 pixels, and falls
            ' back to italic when the family has no regular style.
            tlv.Font = New Font(fam, .font_size / 72 * 96, CInt(IIf(fam.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic)), GraphicsUnit.Pixel)
            tlv.ForeColor = Color.FromArgb(.fore_color)
            tlv.BackColor = Color.FromArgb(.back_color)
            tlv.GridLines = .show_grid
        End With
        ' A window that would run past the right or bottom edge of the working area is moved to
        ' that axis's origin.
        If Left + Width > Screen.PrimaryScreen.WorkingArea.Width Then
            Left = 0
        End If
        If Top + Height > Screen.PrimaryScreen.WorkingArea.Height Then
            Top = 0
        End If
    End Sub

    ''' <summary>
    ''' Saves the user settings
    ''' </summary>
    Private Sub SaveSettings()

        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        With My.Settings
            ' Reads back exactly the keys LoadSettings applies, so the column order and widths
            ' round-trip.
            .order_name = tlv.Columns.Item("chName").DisplayIndex
            .order_path = tlv.Columns.Item("chPath").DisplayIndex
            .order_size = tlv.Columns.Item("chSize").DisplayIndex
            .order_times = tlv.Columns.Item("chTimes").DisplayIndex
            .order_type = tlv.Columns.Item("chType").DisplayIndex
            .order_accessed = tlv.Columns.Item("chAccessed").DisplayIndex
            .order_modified = tlv.Columns.Item("chModified").DisplayIndex
            .order_created = tlv.Columns.Item("chCreated").DisplayIndex
            .width_name = tlv.Columns.Item("chName").Width
            .width_path = tlv.Columns.Item("chPath").Width
            .width_size = tlv.Columns.Item("chSize").Width
            .width_times = tlv.Columns.Item("chTimes").Width
            .width_type = tlv.Columns.Item("chType").Width
            .width_accessed = tlv.Columns.Item("chAccessed").Width
            .width_modified = tlv.Columns.Item("chModified").Width
            .width_created = tlv.Columns.Item("chCreated").Width
            .window_width = Width
            .window_height = Height
            .window_left = Left
            .window_top = Top
            ' Builds the filter in a fixed letter order so that all eight boxes checked always
            ' yields "PDOIUVCT", which is stored as "A"; no box checked stores an empty string.
            Dim s As String = String.Empty
            If cbApps.Checked Then s &= "P" ' P for Application
            If cbDirs.Checked Then s &= "D" ' D for Directory
            If cbDocs.Checked Then s &= "O" ' O for Document
            If cbImages.Checked Then s &= "I" ' I for Image
            If cbAudio.Checked Then s &= "U" ' U for Audio
            If cbVideos.Checked Then s &= "V" ' V for Video
            If cbComs.Checked Then s &= "C" ' C for Communication
            If cbOthers.Checked Then s &= "T" ' T for Other
            If s = "PDOIUVCT" Then s = "A" ' A for All
            .filter = s
            ' Stored trimmed, so leading or trailing spaces in the text filter are not restored.
            .txt_filter = tbFilter.Text.Trim
            .Save()
        End With
    End Sub

    ''' <summary>
    ''' Copies cbAll's state to all eight type boxes, so unchecking it clears every type and
    ''' checking it selects every type.
    ''' </summary>
    Private Sub cbAll_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbAll.CheckedChanged
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' checkAll is True only while the eight boxes are being set here.
        checkAll = True
        cbApps.Checked = cbAll.Checked
        cbDirs.Checked = cbAll.Checked
        cbDocs.Checked = cbAll.Checked
        cbImages.Checked = cbAll.Checked
        cbAudio.Checked = cbAll.Checked
        cbVideos.Checked = cbAll.Checked
        cbComs.Checked = cbAll.Checked
        cbOthers.Checked = cbAll.Checked
        checkAll = False
        ' Skipped before uiShown is set, so LoadSettings checking boxes during startup does not
        ' trigger a reload; the reload clears the list and images, re-adds folder16 as the first
        ' image, then refills.
        If uiShown Then
            tlv.Items.Clear()
            il.Images.Clear()
            il.Images.Add(My.Resources.folder16)
            SelfService.LoadToList()
        End If

    End Sub

    ''' <summary>
    ''' Shared handler for the eight type boxes: cbAll is checked when all are checked and unchecked
    ''' when none are, and a partial selection leaves it unchanged.
    ''' </summary>
    Private Sub cbFilter_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbComs.CheckedChanged, cbVideos.CheckedChanged, cbAudio.CheckedChanged, cbImages.CheckedChanged, cbDocs.CheckedChanged, cbDirs.CheckedChanged, cbOthers.CheckedChanged, cbApps.CheckedChanged
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        If cbApps.Checked AndAlso cbDirs.Checked AndAlso cbDocs.Checked AndAlso cbImages.Checked AndAlso
            cbAudio.Checked AndAlso cbVideos.Checked AndAlso cbComs.Checked AndAlso cbOthers.Checked Then
            ' Checking cbAll here raises cbAll_CheckedChanged, which sets the type boxes again and
            ' reloads the list when uiShown is set.
            cbAll.Checked = True
        Else
            If Not (cbApps.Checked OrElse cbDirs.Checked OrElse cbDocs.Checked OrElse
                    cbImages.Checked OrElse cbAudio.Checked OrElse cbVideos.Checked OrElse cbComs.Checked OrElse cbOthers.Checked) Then
                cbAll.Checked = False
            End If
        End If

        If uiShown Then
            tlv.Items.Clear()
            il.Images.Clear()
            il.Images.Add(My.Resources.folder16)
            SelfService.LoadToList()
        End If

    End Sub

End Class
