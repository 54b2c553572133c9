' Drives the main window as the program starts it (the My.Forms instance, shown) on a temporary
' folder of files that each test makes.
Public Class Main_FormTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh GUID-named folder under the temp path for each test instance, so tests never see
    ''' each other's files.
    ''' </summary>
    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "spacehog-" & Guid.NewGuid().ToString("N"))
    Private form As Main_Form

    Public Sub New()
        ' Settings are cleared before the form is first opened, so its load sees a first run and
        ' not what an earlier test saved.
        ClearSettings()
        Directory.CreateDirectory(root)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Close runs first because closing the main form saves its settings; the ClearSettings
        ' call below then removes them. The check skips a form that a test has already closed.
        If Not form.IsDisposed Then form.Close()
        ' The tree window only hides when closed, so its default instance would otherwise carry
        ' one test's tree into the next; dropping it makes the next access build a new one.
        spacehogv01.My.MyProject.Forms.tree_view_form = Nothing
        Directory.Delete(root, True)
        ClearSettings()
    End Sub

    ' Each test starts as a first run, and leaves no settings of its own behind.
    Private Shared Sub ClearSettings()
        Try
            ' DeleteSetting throws when the section is absent, as on a first run, and the empty
            ' Catch lets that pass.
            DeleteSetting("Spacehog")
        Catch
        End Try
    End Sub

    ' Makes a file of the given size in MB below the test folder; it is sparse, so a large one
    ' takes no room on the disk.
    Private Sub MakeFile(ByVal megabytes As Double, ByVal ParamArray names As String())
        ' Path.Combine joins the parts in order, so ("sub", "clip.avi") gives root\sub\clip.avi;
        ' the next line creates any missing folders on that path.
        Dim filepath As String = Path.Combine(root, Path.Combine(names))
        Directory.CreateDirectory(Path.GetDirectoryName(filepath))
        Using stream As FileStream = File.Create(filepath)
            ' 1048576 bytes per MB, so 0.5 gives a 524288-byte file.
            stream.SetLength(CLng(megabytes * 1048576))
        End Using
    End Sub

    Private Sub Open()
        ' My.Forms returns a new Main_Form when the last one was disposed, which lets the settings
        ' test close the form and open it again.
        form = spacehogv01.My.MyProject.Forms.Main_Form
        form.Show()
    End Sub

    ' Scans the test folder, as Find Spacehogs does, at the slider value given (always in MB).
    Private Sub Scan(Optional ByVal level As Integer = 1, Optional ByVal inGB As Boolean = False)
        ' The unit is set before Value because checking it resets the slider range (1–1024 in MB,
        ' 1024–10240 in GB), and a TrackBar throws on a Value outside its range.
        If inGB Then form.GB.Checked = True Else form.MB.Checked = True
        form.Spacehog_level.Value = level
        ' The trailing "\" matches the paths the lists show, e.g. root & "\big.mp3".
        form.Starting_directory_location.Text = root & "\"
        ' The results are asserted right after this call, so the scan has finished by the time the
        ' click returns.
        form.Find_Spacehogs_button.PerformClick()
    End Sub

    ' Raises the slider's own Scroll event, as a drag does.
    Private Sub Scroll()
        ' Setting Value from code does not raise Scroll, so the protected OnScroll is called
        ' through reflection to update the labels a drag would.
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.Spacehog_level, {EventArgs.Empty})
    End Sub

    Private Function Tree() As TreeNode
        ' Node 0 is the root of the last scan's tree.
        Return spacehogv01.My.MyProject.Forms.tree_view_form.Detailtree.Nodes(0)
    End Function

    Private Shared Function Child(ByVal node As TreeNode, ByVal text As String) As TreeNode
        ' Single throws on zero or several matches, so a lookup also checks that the child name
        ' appears once.
        Return node.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = text)
    End Function

    <Fact>
    Public Sub Start_lists_the_drives_and_shows_the_first()
        Open()
        Dim drives As DriveInfo() = DriveInfo.GetDrives()
        Assert.Equal(drives.Length, form.Drivelist.Items.Count)
        Assert.Equal(0, form.Drivelist.SelectedIndex)
        ' "\" is integer division, so both numbers are truncated.
        Assert.Equal(drives(0).TotalSize \ 1048576 & " MB (" & drives(0).TotalSize \ 1073741824 & " GB)", form.Total_size.Text)
        Assert.Matches("^\d+ MB \(\d+ GB\)$", form.Available_free_space.Text)
        Assert.Equal(drives(0).Name, form.Starting_directory_location.Text)
        Assert.Equal("Not started", form.Currently_scanning.Text)
    End Sub

    <Fact>
    Public Sub Choosing_a_drive_refreshes_its_space_and_starts_at_its_root()
        Open()
        ' With no drive selected the form shows its error texts.
        form.Drivelist.SelectedIndex = -1
        Assert.Equal("error", form.Total_size.Text)
        Assert.Equal("Error retrieving drive data", form.Currently_scanning.Text)
        ' The root folder is typed in first so the assertion below shows that choosing a drive
        ' replaces it with that drive's root.
        form.Starting_directory_location.Text = root
        form.Drivelist.SelectedIndex = 0
        Assert.Matches("^\d+ MB \(\d+ GB\)$", form.Total_size.Text)
        Assert.Equal(form.Drivelist.Items(0).ToString, form.Starting_directory_location.Text)
        Assert.Equal("Not started", form.Currently_scanning.Text)
    End Sub

    <Fact>
    Public Sub Detection_level_follows_the_unit_and_the_slider()
        Open()
        form.MB.Checked = True
        Assert.Equal({1, 1024}, {form.Spacehog_level.Minimum, form.Spacehog_level.Maximum})
        Assert.Equal({"1 MB", "1024 MB"}, {form.Left_slide.Text, form.Right_slide.Text})
        form.Spacehog_level.Value = 512
        Scroll()
        Assert.Equal("512 MB ", form.spacehog_value.Text)
        ' 512 × 1024 = 524288.
        Assert.Equal("524288", form.spacehogbytes.Text)
        form.GB.Checked = True
        Assert.Equal({1024, 10240}, {form.Spacehog_level.Minimum, form.Spacehog_level.Maximum})
        Assert.Equal({"1 GB", "10 GB"}, {form.Left_slide.Text, form.Right_slide.Text})
        form.Spacehog_level.Value = 2560
        Scroll()
        ' 2560 / 1024 = 2.5.
        Assert.Equal("2.5 GB ", form.spacehog_value.Text)
    End Sub

    <Fact>
    Public Sub Find_Spacehogs_counts_lists_and_builds_the_tree()
        MakeFile(2, "big.mp3")
        MakeFile(0.5, "small.txt")
        MakeFile(3, "sub", "clip.avi")
        Open()
        Scan()
        ' Only root\sub is counted as a directory. big.mp3 and clip.avi pass the 1 MB level and
        ' small.txt does not, and each of the two folders holds a passing file.
        Assert.Equal({"1", "3", "2", "2"}, {form.Directory_counter.Text, form.File_counter.Text, form.spacehogdirectories.Text, form.spacehogfiles.Text})
        ' 2 + 0.5 + 3 = 5.5 MB, shown truncated as 5.
        Assert.Equal("5 MB (0 GB)", form.totalmegabytes.Text)
        Assert.Equal({"2 MB    " & root & "\big.mp3", "3 MB    " & root & "\sub\clip.avi"}, form.Filelists.Items.Cast(Of String))
        ' Each folder shows the total of its own files: root has 2 + 0.5 = 2.5 MB.
        Assert.Equal({"2.5 MB    " & root & "\", "3 MB    " & root & "\sub\"}, form.directorylists.Items.Cast(Of String))
        Assert.Equal("Scan complete", form.Currently_scanning.Text)
        Assert.Equal("Find Spacehogs", form.Find_Spacehogs_button.Text)
        Assert.Equal(root, Tree.Text)
        ' The root Tag holds the total × 1024: 5.5 MB gives 5632.
        Assert.Equal(5.5 * 1024, CDbl(Tree.Tag))
        Assert.Equal("File: clip.avi", Child(Tree, "sub").Nodes(0).Text)
        ' A folder typed without the closing "\" is scanned the same.
        form.Starting_directory_location.Text = root
        form.Find_Spacehogs_button.PerformClick()
        ' The list holds the same two entries as before, so a second scan replaces the list rather
        ' than adding to it.
        Assert.Equal({"2 MB    " & root & "\big.mp3", "3 MB    " & root & "\sub\clip.avi"}, form.Filelists.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub Clicking_during_a_scan_stops_it()
        For Each name As String In {"a", "b", "c"}
            Directory.CreateDirectory(Path.Combine(root, name))
        Next
        Open()
        ' The scan shows each directory as it reaches it; the click comes at the first.
        AddHandler form.Currently_scanning.TextChanged, Sub()
                                                             ' The button text is checked so that the handler
                                                             ' stops the running scan but does not start a new
                                                             ' one when the status changes after the scan ends.
                                                             If form.Find_Spacehogs_button.Text = "Stop Search" Then form.Find_Spacehogs_button.PerformClick()
                                                         End Sub
        Scan()
        ' The scan stops at the first of the three folders, and no tree is built.
        Assert.Equal("1", form.Directory_counter.Text)
        Assert.Empty(Tree.Nodes)
        Assert.Equal("Find Spacehogs", form.Find_Spacehogs_button.Text)
    End Sub

    <Fact>
    Public Sub Selecting_a_listed_file_shows_its_details_and_notes()
        MakeFile(2, "clip.avi")
        Dim info As New FileInfo(Path.Combine(root, "clip.avi"))
        Open()
        Scan()
        form.Filelists.SelectedIndex = 0
        ' CStr formats the times the same way as the label.
        Assert.Equal(CStr(info.LastAccessTime), form.last_access_label.Text)
        Assert.Equal(CStr(info.LastWriteTime), form.last_write_label.Text)
        Assert.Equal("Normal", form.attrib_label.Text)
        Assert.Equal("clip.avi", form.File_name.Text)
        Assert.Equal({"Video file"}, form.notes.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub Open_treeview_shows_the_scan_again_after_it_is_closed()
        MakeFile(2, "big.mp3")
        Open()
        Scan()
        Dim treeform As tree_view_form = spacehogv01.My.MyProject.Forms.tree_view_form
        form.open_treeview_button.PerformClick()
        Assert.True(treeform.Visible)
        treeform.Close()
        ' Close goes through the tree form's FormClosing handler, which hides it.
        Assert.False(treeform.Visible)
        form.open_treeview_button.PerformClick()
        Assert.True(treeform.Visible)
        ' The same instance comes back with the tree it already held.
        Assert.Same(treeform, spacehogv01.My.MyProject.Forms.tree_view_form)
        Assert.Equal("File: big.mp3", treeform.Detailtree.Nodes(0).Nodes(0).Text)
    End Sub

    <Fact>
    Public Sub Resizing_moves_and_stretches_the_lists_and_labels()
        Open()
        form.Size = New Size(900, 769)
        Assert.Equal(900 - 217, form.Find_Spacehogs_button.Left)
        Assert.Equal(900 - 126, form.totalmegabytes.Left)
        Assert.Equal({860, 860}, {form.directorylists.Width, form.Filelists.Width})
        Assert.InRange(form.directorylists.Height, 170, 185)
        Assert.Equal(form.directorylists.Bottom + 50, form.Filelists.Top)
        Assert.Equal(form.Filelists.Bottom + 5, form.Locate_file_on_disk_button.Top)
    End Sub

    <Fact>
    Public Sub Closing_saves_the_settings_that_the_next_start_restores()
        Open()
        form.MB.Checked = True
        form.Spacehog_level.Value = 300
        form.Starting_directory_location.Text = root & "\"
        form.Bounds = New Rectangle(40, 50, 800, 700)
        ' Closing saves the unit, level, folder and bounds; the next Open builds a new form that
        ' reads them back.
        form.Close()
        Open()
        Assert.True(form.MB.Checked)
        Assert.Equal("300 MB ", form.spacehog_value.Text)
        Assert.Equal(root & "\", form.Starting_directory_location.Text)
        Assert.Equal(New Rectangle(40, 50, 800, 700), form.Bounds)
    End Sub

    <Fact>
    Public Sub Level_in_GB_lists_in_GB_what_passes_it()
        MakeFile(3072, "disk.iso")
        MakeFile(900, "song.mp3")
        Open()
        ' 900 MB is below the 1024 level, so only disk.iso is listed.
        Scan(1024, True)
        Assert.Equal({"3 GB    " & root & "\disk.iso"}, form.Filelists.Items.Cast(Of String))
        ' 3072 + 900 = 3972 MB, and 3972 / 1024 ≈ 3.88 GB for the root folder.
        Assert.Equal({"3.88 GB    " & root & "\"}, form.directorylists.Items.Cast(Of String))
        Assert.Equal("3972 MB (3 GB)", form.totalmegabytes.Text)
    End Sub

    <Fact>
    Public Sub Totals_past_2_TB_take_in_every_directory()
        MakeFile(1536 * 1024, "a", "one.iso")
        MakeFile(1536 * 1024, "b", "two.iso")
        Directory.CreateDirectory(Path.Combine(root, "c"))
        Open()
        Scan(10240, True)
        Assert.Equal("3", form.Directory_counter.Text)
        ' Two 1.5 TB sparse files total 3 TB, and the expected Tag of 3221225472 is above the
        ' largest Integer, 2147483647.
        Assert.Equal(3.0 * 1024 * 1024 * 1024, CDbl(Tree.Tag))
    End Sub

    <Fact>
    Public Sub A_directory_is_listed_for_its_own_files_and_its_ancestors_marked_yellow()
        MakeFile(0.5, "small.txt")
        MakeFile(2, "a", "b", "big.avi")
        Directory.CreateDirectory(Path.Combine(root, "c"))
        Open()
        Scan()
        ' Only b holds a file of its own, so a and root are not listed even though they contain
        ' it.
        Assert.Equal({"2 MB    " & root & "\a\b\"}, form.directorylists.Items.Cast(Of String))
        Dim b As TreeNode = Child(Child(Tree, "a"), "b")
        Assert.Equal(Color.Red, b.BackColor)
        Assert.Equal(Color.Red, b.Nodes(0).BackColor)
        Assert.Equal(Color.Yellow, b.Parent.BackColor)
        Assert.Equal(Color.Yellow, Tree.BackColor)
        ' c holds nothing, so it keeps the default color.
        Assert.Equal(Color.Empty, Child(Tree, "c").BackColor)
    End Sub
End Class
