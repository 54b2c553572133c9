' Scans a chosen folder tree on the UI thread and flags every file, and every folder whose own
' files add up to more than a slider-set threshold. Flagged items go into two list boxes, and a
' matching tree of TreeNodes is built in tree_view_form. Load restores saved settings and fills
' the drive list. The Find button resets the counters and calls the recursive directorysearch, and
' that same button's caption is the stop flag the recursion polls after DoEvents. List entries
' hold a size, spaces, then a path, and each click handler takes back the path after the last
' three spaces. The threshold and window placement are saved to the registry when the form closes.
Imports System.IO

Public Class Main_Form
    Private Sub Main_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GetSetting returns "" on first run, and converting "" to Boolean or Integer throws;
        ' Resume Next skips that line and keeps the designer value.
        On Error Resume Next
        Dim loaddrives As DriveInfo
        Dim d As DriveInfo()
        totalmegabytes.Text = "0 MB (0 GB)"   'initial zero count
        d = DriveInfo.GetDrives()
        For Each loaddrives In d
            Drivelist.Items.Add(loaddrives)
        Next
        ' Moving from no selection to index 0 raises SelectedIndexChanged, which runs
        ' updatedriveinfo before the explicit call below.
        Drivelist.SelectedIndex = 0
        updatedriveinfo()
        ' MB is set before the slider value so MB_CheckedChanged can first set the range to
        ' 1–1024. A saved value outside the current range throws when applied below, and is
        ' skipped.
        MB.Checked = GetSetting("Spacehog", "User Settings", "MBselected", "")
        Me.Width = GetSetting("Spacehog", "User Settings", "mainwidth", "")
        Me.Height = GetSetting("Spacehog", "User Settings", "mainheight", "")
        Me.Top = GetSetting("Spacehog", "User Settings", "maintop", "")
        Me.Left = GetSetting("Spacehog", "User Settings", "mainleft", "")
        Spacehog_level.Value = GetSetting("Spacehog", "User Settings", "spacehog_level", "")
        ' updatedriveinfo has just set this to the drive root; a saved folder replaces it, and the
        ' root comes back if that folder no longer exists.
        Starting_directory_location.Text = GetSetting("Spacehog", "User Settings", "startingdirectory", "")
        If My.Computer.FileSystem.DirectoryExists(Starting_directory_location.Text) = False Then
            Starting_directory_location.Text = Drivelist.SelectedItem.ToString
        End If
        If MB.Checked = True Then
            spacehog_value.Text = Spacehog_level.Value & " MB "
        Else
            spacehog_value.Text = Math.Round(Spacehog_level.Value / 1024, 3) & " GB "
        End If
    End Sub


    Private Sub Main_Form_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim formheight As Integer  'variables used to control listbox resize
        Dim uppertop As Integer

        ' Right-side controls keep fixed offsets from the form's right edge.
        Find_Spacehogs_button.Left = Me.Width - 217
        open_treeview_button.Left = Me.Width - 217
        dirfound_label.Left = Me.Width - 220
        spacehogdirfound_label.Left = Me.Width - 267
        filesfound_label.Left = Me.Width - 193
        spacehogfilesfound_label.Left = Me.Width - 239
        datafound_label.Left = Me.Width - 193
        Directory_counter.Left = Me.Width - 126
        spacehogdirectories.Left = Me.Width - 126
        File_counter.Left = Me.Width - 126
        spacehogfiles.Left = Me.Width - 126
        totalmegabytes.Left = Me.Width - 126

        ' Height above 569 is split between the two list boxes. For example, a height of 769 gives
        ' (200 / 2) - 10 = 90, so each list is 185 tall.
        formheight = ((Me.Height - 569) / 2) - 10
        directorylists.Height = 95 + formheight
        directorylists.Width = Me.Width - 40
        ' The file list sits 50 pixels below the directory list, and the labels beneath it are
        ' placed relative to its bottom edge.
        uppertop = directorylists.Top + directorylists.Height + 50
        Filelists.Top = uppertop
        Filelists.Height = 95 + formheight
        Filelists.Width = Me.Width - 40
        Open_Directory_Button.Top = uppertop - 45
        Spacehog_file_label.Top = Filelists.Top - 10
        Locate_file_on_disk_button.Top = Filelists.Top + Filelists.Height + 5
        last_access_label_text.Top = Filelists.Top + Filelists.Height + 5
        last_access_label.Top = Filelists.Top + Filelists.Height + 5
        last_write_label_text.Top = Filelists.Top + Filelists.Height + 20
        last_write_label.Top = Filelists.Top + Filelists.Height + 20
        Attribute_label_text.Top = Filelists.Top + Filelists.Height + 5
        attrib_label.Top = Filelists.Top + Filelists.Height + 5
        file_name_label.Top = Filelists.Top + Filelists.Height + 20
        File_name.Top = Filelists.Top + Filelists.Height + 20
        notes_label.Top = Filelists.Top + Filelists.Height + 35
        notes.Top = Filelists.Top + Filelists.Height + 35
        Attempt_file_open.Top = Locate_file_on_disk_button.Top + 25
    End Sub

    Private Sub Main_Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        ' On Error Resume Next stops a failed settings write from blocking the form from closing.
        ' A minimized window reports an off-screen place and its minimized size; RestoreBounds holds
        ' the normal ones.
        Dim savedbounds As Rectangle = If(Me.WindowState = FormWindowState.Minimized, Me.RestoreBounds, Me.Bounds)
        SaveSetting("Spacehog", "User Settings", "mainwidth", savedbounds.Width)
        SaveSetting("Spacehog", "User Settings", "mainleft", savedbounds.Left)
        SaveSetting("Spacehog", "User Settings", "mainheight", savedbounds.Height)
        SaveSetting("Spacehog", "User Settings", "maintop", savedbounds.Top)
    End Sub

    Private Sub Main_Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        On Error Resume Next
        ' These three values are read back in Main_Form_Load; the slider value is always in MB,
        ' whichever unit is shown.
        SaveSetting("Spacehog", "User Settings", "spacehog_level", Spacehog_level.Value)
        SaveSetting("Spacehog", "User Settings", "MBselected", MB.Checked)
        SaveSetting("Spacehog", "User Settings", "startingdirectory", Starting_directory_location.Text)
    End Sub

    ''' <summary>
    ''' Returns the total size in KB of startpoint and everything below it, as an untyped Object.
    ''' startpoint must end with "\" because child paths are made by plain concatenation. Nodes get
    ''' a red back colour if they are flagged themselves, and yellow if something beneath them is
    ''' flagged.
    ''' </summary>
    Public Function directorysearch(ByVal startpoint As String, ByVal parentnode As TreeNode)
        Dim tempDir As DirectoryInfo
        ' Parallel 1-based arrays; index 0 is never used because counter is incremented before
        ' each store.
        Dim arrDirList(64000) As String  'array to hold directory list as we go along
        Dim arrDirListOIF(64000) As String  'original item names (unsullied equivalent of above array)
        Dim counter, y As Integer
        Dim subfoldersize As Long
        Dim objectsize As Long
        Dim fileone As FileInfo
        Dim filesflagged As Boolean
        Dim newchildnode As TreeNode
        ' If the folder can't be listed (for example, access is denied), control jumps to L1 and
        ' the call returns 0.
        On Error GoTo L1
        Dim d As New DirectoryInfo(startpoint)
        Dim indir As DirectoryInfo() = d.GetDirectories
        Dim infile As FileInfo() = d.GetFiles   'This bit by MS technet which works

        ' An error on any one file jumps to L0, leaving the rest of this folder's files unread.
        On Error GoTo L0
        For Each fileone In infile
            ' Labels double as counters: with late binding, Text + 1 converts the text to a
            ' number, adds one and stores the result back as text.
            File_counter.Text = File_counter.Text + 1
            File_counter.Refresh()
            objectsize = My.Computer.FileSystem.GetFileInfo(startpoint & fileone.Name).Length
            ' Sizes are summed in KB, the same unit as spacehogbytes (slider MB × 1024).
            subfoldersize += (objectsize / 1024)
            totalfilebytes.Text = totalfilebytes.Text + objectsize

            ' Example: with the slider at 100 MB, spacehogbytes is 102400. A 157,286,400-byte file
            ' is 153600 KB, so it is flagged and listed as "150 MB".
            If (objectsize / 1024) > Val(spacehogbytes.Text) Then
                newchildnode = New TreeNode("File: " & fileone.Name)
                parentnode.Nodes.Add(newchildnode)
                newchildnode.BackColor = Color.Red
                ' A file node's Tag holds its size in KB, rounded to 2 places.
                newchildnode.Tag = Math.Round(objectsize / 1024, 2)
                parentnode.BackColor = Color.Yellow
                filesflagged = True
                spacehogfiles.Text = spacehogfiles.Text + 1
                spacehogfiles.Refresh()
                If MB.Checked = True Then
                    ' The four spaces after the unit are what the click handlers search for with
                    ' LastIndexOf("   ") to recover the path.
                    Filelists.Items.Add(Math.Round((objectsize / 1024) / 1024, 2) & " MB    " & startpoint & fileone.Name)
                Else
                    Filelists.Items.Add(Math.Round(((objectsize / 1024) / 1024) / 1024, 2) & " GB    " & startpoint & fileone.Name)
                End If
                Filelists.Refresh()
            End If

            ' 1048576 bytes per MB; Int truncates. For example, 3,145,728 bytes shows as "3 MB (0
            ' GB)".
            totalmegabytes.Text = Int(totalfilebytes.Text / 1048576) & " MB (" & Int(totalfilebytes.Text / 1048576 / 1024) & " GB)"
            totalmegabytes.Refresh()

        Next
L0:
        On Error GoTo L1
        ' This Tag holds only the direct files' total; the caller replaces it with the full
        ' recursive total it gets back.
        parentnode.Tag = Math.Round(subfoldersize, 2)
        ' At this point subfoldersize covers only this folder's own files, so a folder is listed
        ' for its direct contents and not for its subfolders.
        If subfoldersize > spacehogbytes.Text Then
            spacehogdirectories.Text = spacehogdirectories.Text + 1
            spacehogdirectories.Refresh()
            parentnode.BackColor = Color.Red
            If MB.Checked = True Then
                ' subfoldersize is in KB, so a single divide by 1024 gives MB.
                directorylists.Items.Add(Math.Round(subfoldersize / 1024, 2) & " MB    " & startpoint)
            Else
                directorylists.Items.Add(Math.Round((subfoldersize / 1024) / 1024, 2) & " GB    " & startpoint)
            End If
            directorylists.Refresh()
        End If
        For Each tempDir In indir
            counter += 1
            arrDirList(counter) = startpoint & tempDir.Name   'Updates an array of the contents of the
            arrDirListOIF(counter) = tempDir.Name
            'temp array at whatever the current directory is (or first time around starting directory)
        Next
        For y = 1 To counter     'runs through each sub-directory in turn checking each one for more subdirectories by calling this same routine again
            Directory_counter.Text = Directory_counter.Text + 1
            Directory_counter.Refresh()
            ' DoEvents lets a click on the Find button run during the scan. When the caption reads
            ' "Find Spacehogs" again, each level on the stack returns the partial total it has so
            ' far.
            Currently_scanning.Text = arrDirList(y)
            Currently_scanning.Refresh()
            Application.DoEvents()
            If Find_Spacehogs_button.Text = "Find Spacehogs" Then
                directorysearch = subfoldersize 'iteration stopground
                Exit Function
            End If
            newchildnode = New TreeNode(arrDirListOIF(y))
            parentnode.Nodes.Add(newchildnode)
            ' depth is raised before each recursive call; the callee lowers it on its normal
            ' return or at L1.
            depth += 1
            ' The trailing "\" keeps the child's path valid for concatenation inside the recursive
            ' call.
            newchildnode.Tag = directorysearch((arrDirList(y) & "\"), newchildnode)
            ' Tag is an Object holding the child's KB total; late binding adds it numerically.
            subfoldersize += newchildnode.Tag
            ' A parent turns yellow whenever a child comes back red or yellow, so yellow spreads
            ' up to the root.
            If newchildnode.BackColor = Color.Red Or newchildnode.BackColor = Color.Yellow Then parentnode.BackColor = Color.Yellow
        Next
        depth -= 1
        directorysearch = subfoldersize
        Exit Function
L1:
        ' Reached when the directory listing fails, so the function returns whatever size had been
        ' summed, usually 0.
        On Error Resume Next
        depth -= 1
        directorysearch = subfoldersize
    End Function

    Sub updatedriveinfo()
        'This sub updates the available storage space in the labels so if directories are deleted etc the locator can find out more space is available or if the disk fills up
        Currently_scanning.Text = "Updating drive information.............."
        Currently_scanning.Refresh()
        ' Any failure, such as a drive with no media, leaves "error" in both size labels.
        On Error GoTo L0
        ' Bytes are converted at 1048576 per MB and then truncated. For example, 250,000,000,000
        ' bytes shows as "238418 MB (232 GB)".
        Available_free_space.Text = Int(My.Computer.FileSystem.GetDriveInfo(Drivelist.SelectedItem.name).AvailableFreeSpace / 1048576) & " MB (" & Int(My.Computer.FileSystem.GetDriveInfo(Drivelist.SelectedItem.name).AvailableFreeSpace / 1048576 / 1024) & " GB)"
        Total_size.Text = Int(My.Computer.FileSystem.GetDriveInfo(Drivelist.SelectedItem.name).TotalSize / 1048576) & " MB (" & Int(My.Computer.FileSystem.GetDriveInfo(Drivelist.SelectedItem.name).TotalSize / 1048576 / 1024) & " GB)"
        ' Changing the drive replaces any folder chosen earlier with the drive's root.
        Starting_directory_location.Text = Drivelist.SelectedItem.ToString
        Currently_scanning.Text = "Not started"
        Exit Sub
L0:
        Available_free_space.Text = "error"
        Total_size.Text = "error"
        Currently_scanning.Text = "Error retrieving drive data"
    End Sub

    Private Sub Find_Spacehogs_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Find_Spacehogs_button.Click
        Dim directoryname As String
        Dim nodename As TreeNode
        ' One button both starts and stops a search. Changing the caption here, reached through
        ' DoEvents during a scan, is what directorysearch checks to stop.
        If Find_Spacehogs_button.Text = "Stop Search" Then
            Find_Spacehogs_button.Text = "Find Spacehogs"
        Else
            Directory_counter.Text = 0
            File_counter.Text = 0
            totalfilebytes.Text = 0
            totalmegabytes.Text = 0
            spacehogdirectories.Text = 0
            spacehogfiles.Text = 0
            ' The threshold is fixed in KB for the whole search, so moving the slider mid-scan
            ' also rewrites the label that directorysearch reads.
            spacehogbytes.Text = Spacehog_level.Value * 1024
            Filelists.Items.Clear()
            directorylists.Items.Clear()
            last_access_label.Text = ""
            last_write_label.Text = ""
            attrib_label.Text = ""
            File_name.Text = ""
            notes.Items.Clear()
            depth = -1
            ' The caption must read "Stop Search" before the search starts, or the check inside
            ' directorysearch stops it at the first subfolder.
            Find_Spacehogs_button.Text = "Stop Search"
            tree_view_form.Detailtree.Nodes.Clear()  'clear whatever may currently be displayed in treeview control
            ' The trailing "\" is dropped for the root node label ("C:\" shows as "C:"); the search
            ' gets the name back with one "\", which a typed path may lack.
            If Mid(Starting_directory_location.Text, Len(Starting_directory_location.Text)) = "\" Then
                directoryname = Mid(Starting_directory_location.Text, 1, Len(Starting_directory_location.Text) - 1)
            Else
                directoryname = Starting_directory_location.Text
            End If
            nodename = New TreeNode(directoryname)
            tree_view_form.Detailtree.Nodes.Add(nodename)
            ' The root node's Tag gets the full total in KB for the scanned tree.
            nodename.Tag = directorysearch(directoryname & "\", nodename)
            Currently_scanning.Text = "Scan complete"
            Find_Spacehogs_button.Text = "Find Spacehogs"
        End If
    End Sub

    Private Sub Drivelist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drivelist.SelectedIndexChanged
        updatedriveinfo()
    End Sub

    Private Sub Spacehog_level_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spacehog_level.Scroll
        ' The slider always holds MB. In GB mode, the range 1024–10240 is 1–10 GB; for example,
        ' 5120 shows as "5 GB ".
        If GB.Checked = True Then
            spacehog_value.Text = Math.Round(Spacehog_level.Value / 1024, 3) & " GB "
        Else
            spacehog_value.Text = Spacehog_level.Value & " MB "
        End If
        spacehogbytes.Text = Spacehog_level.Value * 1024
    End Sub

    Private Sub GB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GB.CheckedChanged
        ' CheckedChanged also fires on the button being unchecked, so only the newly checked
        ' button changes the range. Changing Minimum or Maximum moves the TrackBar value into
        ' range; for example, 200 MB becomes 1024.
        If GB.Checked = True Then
            Spacehog_level.Minimum = 1024
            Spacehog_level.Maximum = 10240
            Left_slide.Text = "1 GB"
            Right_slide.Text = "10 GB"
            spacehog_value.Text = Math.Round(Spacehog_level.Value / 1024, 3) & " GB "
        End If
    End Sub

    Private Sub MB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MB.CheckedChanged
        ' With range 1–1024, a value above 1024 is pulled down to 1024.
        If MB.Checked = True Then
            Spacehog_level.Minimum = 1
            Spacehog_level.Maximum = 1024
            Left_slide.Text = "1 MB"
            Right_slide.Text = "1024 MB"
            spacehog_value.Text = Spacehog_level.Value & " MB "
        End If
    End Sub

    Private Sub Find_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Locate_file_on_disk_button.Click
        On Error Resume Next
        Dim n As Integer
        Dim pathandname As String
        ' Example: "12.5 MB    C:\a.txt" has its last three spaces at index 8. Mid is 1-based, so
        ' Mid(s, 8) starts on a space, and Trim then leaves "C:\a.txt".
        n = Filelists.SelectedItem.ToString.LastIndexOf("   ")
        pathandname = Trim(Mid(Filelists.SelectedItem.ToString, n))
        ' With no selection, the errors above are skipped and pathandname stays Nothing, which VB
        ' compares equal to "", so Explorer is not started.
        If pathandname <> "" Then
            ' /select opens the containing folder with the file highlighted; the quotes keep paths
            ' with spaces together.
            Shell("explorer.exe /select,""" & pathandname & """", AppWinStyle.NormalFocus)
        End If
    End Sub

    Private Sub Filelists_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Filelists.MouseDoubleClick
        On Error Resume Next
        Dim n As Integer
        Dim executeme As String
        n = Filelists.SelectedItem.ToString.LastIndexOf("   ")  'attempts to find final 3 spaces between file size and file path (file path with spaces duplicates)
        executeme = Trim(Mid(Filelists.SelectedItem.ToString, n))
        ' A null verb runs the file's default action, as if it were double-clicked in Explorer; 1
        ' is the normal-window show command.
        ShellExecute(IntPtr.Zero, Nothing, executeme, Nothing, Nothing, 1)
    End Sub

    Private Sub Attempt_file_open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Attempt_file_open.Click
        On Error Resume Next
        Dim n As Integer
        Dim executeme As String
        n = Filelists.SelectedItem.ToString.LastIndexOf("   ")  'attempts to find final 3 spaces between file size and file path (file path with spaces duplicates)
        executeme = Trim(Mid(Filelists.SelectedItem.ToString, n))
        ShellExecute(IntPtr.Zero, Nothing, executeme, Nothing, Nothing, 1)
    End Sub

    ''' <summary>
    ''' Auto lets the runtime pick the ANSI or Unicode entry point of the shell API.
    ''' </summary>
    Private Declare Auto Function ShellExecute Lib "shell32.dll" (ByVal hwnd As IntPtr, _
    ByVal lpOperation As String, _
    ByVal lpFile As String, _
    ByVal lpParameters As String, _
    ByVal lpDirectory As String, _
    ByVal nShowCmd As Integer) As IntPtr

    Private Sub Filelists_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Filelists.SelectedIndexChanged
        On Error Resume Next
        Dim n As Integer
        Dim accesstime As String
        Dim writetime As String
        Dim filename As String
        Dim attributes As FileAttributes
        Dim pathandname As String
        n = Filelists.SelectedItem.ToString.LastIndexOf("   ")
        pathandname = Trim(Mid(Filelists.SelectedItem.ToString, n))
        ' Each property re-reads the file; if it has gone, Resume Next leaves the variables empty
        ' and the labels blank.
        accesstime = My.Computer.FileSystem.GetFileInfo(pathandname).LastAccessTime
        writetime = My.Computer.FileSystem.GetFileInfo(pathandname).LastWriteTime
        attributes = My.Computer.FileSystem.GetFileInfo(pathandname).Attributes
        filename = My.Computer.FileSystem.GetFileInfo(pathandname).Name
        last_access_label.Text = accesstime
        last_write_label.Text = writetime
        attrib_label.Text = attributes.ToString
        File_name.Text = filename
        notes.Items.Clear()

        ' Notes are substring tests anywhere in the full path, and each match adds a line. For
        ' example, "clip.mp4.tmp" gets both "Video file" and "Temporary file".
        If InStr(pathandname, "$Recycle.Bin") <> 0 Then
            notes.Items.Add("Item in recycle bin - name may differ from restored/original file name")
        End If
        If InStr(pathandname, "RECYCLER") <> 0 Then
            notes.Items.Add("Item in recycle bin - name may differ from restored/original file name")
        End If
        If InStr(pathandname, ".exe") <> 0 Then
            notes.Items.Add("Executable file")
        End If
        If InStr(pathandname, ".doc") <> 0 Then
            notes.Items.Add("Document file")
        End If
        If InStr(pathandname, ".xls") <> 0 Then
            notes.Items.Add("Excel file")
        End If
        If InStr(pathandname, ".mp3") <> 0 Then
            notes.Items.Add("Music File")
        End If
        If InStr(pathandname, ".aiff") <> 0 Then
            notes.Items.Add("Music File")
        End If
        If InStr(pathandname, ".m4a") <> 0 Then
            notes.Items.Add("Music File")
        End If
        If InStr(pathandname, ".m4p") <> 0 Then
            notes.Items.Add("Music File")
        End If
        If InStr(pathandname, ".wav") <> 0 Then
            notes.Items.Add("Music File")
        End If
        If InStr(pathandname, ".flac") <> 0 Then
            notes.Items.Add("Music file")
        End If
        If InStr(pathandname, ".aac") <> 0 Then
            notes.Items.Add("Music file")
        End If
        If InStr(pathandname, ".mpg") <> 0 Then
            notes.Items.Add("Video file")
        End If
        If InStr(pathandname, ".mpeg") <> 0 Then
            notes.Items.Add("Video file")
        End If
        If InStr(pathandname, ".divx") <> 0 Then
            notes.Items.Add("Video file")
        End If
        If InStr(pathandname, ".avi") <> 0 Then
            notes.Items.Add("Video file")
        End If
        If InStr(pathandname, ".wmv") <> 0 Then
            notes.Items.Add("Video file")
        End If
        If InStr(pathandname, ".rm") <> 0 Then
            notes.Items.Add("Video file")
        End If
        If InStr(pathandname, ".mp4") <> 0 Then
            notes.Items.Add("Video file")
        End If
        If InStr(pathandname, ".m2ts") <> 0 Then
            notes.Items.Add("Video file")
        End If

        If InStr(pathandname, ".zip") <> 0 Then
            notes.Items.Add("Compressed file archive")
        End If
        If InStr(pathandname, ".tar") <> 0 Then
            notes.Items.Add("Compressed file archive")
        End If
        If InStr(pathandname, ".gz") <> 0 Then
            notes.Items.Add("Compressed file archive")
        End If
        If InStr(pathandname, ".jar") <> 0 Then
            notes.Items.Add("Compressed Java file archive")
        End If
        If InStr(pathandname, "pagefile.sys") <> 0 Then
            notes.Items.Add("Windows internal use paging file")
        End If
        If InStr(pathandname, "hiberfil.sys") <> 0 Then
            notes.Items.Add("Windows hibernation file")
        End If
        If InStr(pathandname, ".tmp") <> 0 Then
            notes.Items.Add("Temporary file (probably delete-able)")
        End If
        If InStr(pathandname, ".mdb") <> 0 Then
            notes.Items.Add("Microsoft access data file")
        End If
        If InStr(pathandname, ".pst") <> 0 Then
            notes.Items.Add("Outlook personal folder store")
        End If
        If InStr(pathandname, ".oab") <> 0 Then
            notes.Items.Add("Outloook address book")
        End If
        If InStr(pathandname, ".log") <> 0 Then
            notes.Items.Add("log file - propbably delete-able")
        End If
        If InStr(pathandname, ".msi") <> 0 Then
            notes.Items.Add("Installation file - probably deleteable")
        End If
        If InStr(pathandname, ".raw") <> 0 Then
            notes.Items.Add("RAW image file")
        End If
        If InStr(pathandname, ".wim") <> 0 Then
            notes.Items.Add("Windows imaging format (disk image)")
        End If
        If InStr(pathandname, ".bin") <> 0 Then
            notes.Items.Add("Binary file - various uses could be a disk image")
        End If
        If InStr(pathandname, ".iso") <> 0 Then
            notes.Items.Add("Disk image file (could be a CD)")
        End If
    End Sub

    Private Sub Starting_directory_location_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Starting_directory_location_button.Click
        On Error GoTo l0
        FolderBrowserDialog.RootFolder = Environment.SpecialFolder.MyComputer
        FolderBrowserDialog.ShowDialog()
        ' If the dialog is cancelled, SelectedPath keeps its earlier value. An empty path makes
        ' Mid(s, 0) throw, and l0 then falls back to the drive root.
        Starting_directory_location.Text = FolderBrowserDialog.SelectedPath
        ' A trailing "\" is added here, and the Find handler removes it again before the search.
        If Mid(Starting_directory_location.Text, Len(Starting_directory_location.Text)) <> "\" Then
            Starting_directory_location.Text = Starting_directory_location.Text + "\"
        End If
        Exit Sub
l0:
        Starting_directory_location.Text = Drivelist.SelectedItem.ToString
    End Sub

    Private Sub directorylists_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles directorylists.DoubleClick
        On Error Resume Next
        Dim n As Integer
        Dim pathandname As String
        ' Directory entries end with "\", and DirectoryExists accepts that.
        n = directorylists.SelectedItem.ToString.LastIndexOf("   ")
        pathandname = Trim(Mid(directorylists.SelectedItem.ToString, n))
        If My.Computer.FileSystem.DirectoryExists(pathandname) = True Then
            ' /e opens the folder in Explorer with the folder tree pane shown.
            Shell("explorer.exe /e, """ & pathandname & """", AppWinStyle.NormalFocus)
        End If
    End Sub

    Private Sub Open_Directory_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Open_Directory_Button.Click
        On Error Resume Next
        Dim n As Integer
        Dim pathandname As String
        n = directorylists.SelectedItem.ToString.LastIndexOf("   ")
        pathandname = Trim(Mid(directorylists.SelectedItem.ToString, n))
        If My.Computer.FileSystem.DirectoryExists(pathandname) = True Then
            Shell("explorer.exe /e, """ & pathandname & """", AppWinStyle.NormalFocus)
        End If
    End Sub

    Private Sub open_treeview_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles open_treeview_button.Click
        ' The tree was filled by the search into tree_view_form's Detailtree; this only shows that
        ' form.
        tree_view_form.Visible = True
        tree_view_form.BringToFront()
    End Sub
End Class
