<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_Form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_Form))
        Me.Find_Spacehogs_button = New System.Windows.Forms.Button
        Me.Currently_scanning = New System.Windows.Forms.Label
        Me.Directory_counter = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dirfound_label = New System.Windows.Forms.Label
        Me.filesfound_label = New System.Windows.Forms.Label
        Me.File_counter = New System.Windows.Forms.Label
        Me.totalfilebytes = New System.Windows.Forms.Label
        Me.datafound_label = New System.Windows.Forms.Label
        Me.totalmegabytes = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Available_free_space = New System.Windows.Forms.Label
        Me.Total_size = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Spacehog_level = New System.Windows.Forms.TrackBar
        Me.Label6 = New System.Windows.Forms.Label
        Me.Left_slide = New System.Windows.Forms.Label
        Me.Right_slide = New System.Windows.Forms.Label
        Me.spacehog_value = New System.Windows.Forms.Label
        Me.MB = New System.Windows.Forms.RadioButton
        Me.GB = New System.Windows.Forms.RadioButton
        Me.spacehogfiles = New System.Windows.Forms.Label
        Me.spacehogfilesfound_label = New System.Windows.Forms.Label
        Me.spacehogdirectories = New System.Windows.Forms.Label
        Me.spacehogdirfound_label = New System.Windows.Forms.Label
        Me.spacehogbytes = New System.Windows.Forms.Label
        Me.directorylists = New System.Windows.Forms.ListBox
        Me.Filelists = New System.Windows.Forms.ListBox
        Me.Drivelist = New System.Windows.Forms.ListBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Spacehog_file_label = New System.Windows.Forms.Label
        Me.spacehog_directory_label = New System.Windows.Forms.Label
        Me.Open_Directory_Button = New System.Windows.Forms.Button
        Me.Locate_file_on_disk_button = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.Starting_directory_location = New System.Windows.Forms.TextBox
        Me.Starting_directory_location_button = New System.Windows.Forms.Button
        Me.last_access_label_text = New System.Windows.Forms.Label
        Me.last_write_label_text = New System.Windows.Forms.Label
        Me.Attribute_label_text = New System.Windows.Forms.Label
        Me.last_access_label = New System.Windows.Forms.Label
        Me.last_write_label = New System.Windows.Forms.Label
        Me.attrib_label = New System.Windows.Forms.Label
        Me.notes_label = New System.Windows.Forms.Label
        Me.notes = New System.Windows.Forms.ListBox
        Me.Attempt_file_open = New System.Windows.Forms.Button
        Me.File_name = New System.Windows.Forms.Label
        Me.file_name_label = New System.Windows.Forms.Label
        Me.open_treeview_button = New System.Windows.Forms.Button
        CType(Me.Spacehog_level, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Find_Spacehogs_button
        '
        Me.Find_Spacehogs_button.Location = New System.Drawing.Point(471, 11)
        Me.Find_Spacehogs_button.Name = "Find_Spacehogs_button"
        Me.Find_Spacehogs_button.Size = New System.Drawing.Size(104, 23)
        Me.Find_Spacehogs_button.TabIndex = 7
        Me.Find_Spacehogs_button.Text = "Find Spacehogs"
        Me.Find_Spacehogs_button.UseVisualStyleBackColor = True
        '
        'Currently_scanning
        '
        Me.Currently_scanning.AutoSize = True
        Me.Currently_scanning.Location = New System.Drawing.Point(106, 204)
        Me.Currently_scanning.Name = "Currently_scanning"
        Me.Currently_scanning.Size = New System.Drawing.Size(59, 13)
        Me.Currently_scanning.TabIndex = 4
        Me.Currently_scanning.Text = "Not started"
        Me.Currently_scanning.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Directory_counter
        '
        Me.Directory_counter.AutoSize = True
        Me.Directory_counter.Location = New System.Drawing.Point(562, 45)
        Me.Directory_counter.Name = "Directory_counter"
        Me.Directory_counter.Size = New System.Drawing.Size(13, 13)
        Me.Directory_counter.TabIndex = 5
        Me.Directory_counter.Text = "0"
        Me.Directory_counter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 204)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Currently scanning:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dirfound_label
        '
        Me.dirfound_label.AutoSize = True
        Me.dirfound_label.Location = New System.Drawing.Point(468, 45)
        Me.dirfound_label.Name = "dirfound_label"
        Me.dirfound_label.Size = New System.Drawing.Size(93, 13)
        Me.dirfound_label.TabIndex = 7
        Me.dirfound_label.Text = "Directories Found:"
        Me.dirfound_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'filesfound_label
        '
        Me.filesfound_label.AutoSize = True
        Me.filesfound_label.Location = New System.Drawing.Point(495, 89)
        Me.filesfound_label.Name = "filesfound_label"
        Me.filesfound_label.Size = New System.Drawing.Size(64, 13)
        Me.filesfound_label.TabIndex = 8
        Me.filesfound_label.Text = "Files Found:"
        Me.filesfound_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'File_counter
        '
        Me.File_counter.AutoSize = True
        Me.File_counter.Location = New System.Drawing.Point(562, 89)
        Me.File_counter.Name = "File_counter"
        Me.File_counter.Size = New System.Drawing.Size(13, 13)
        Me.File_counter.TabIndex = 9
        Me.File_counter.Text = "0"
        Me.File_counter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'totalfilebytes
        '
        Me.totalfilebytes.AutoSize = True
        Me.totalfilebytes.Location = New System.Drawing.Point(427, 45)
        Me.totalfilebytes.Name = "totalfilebytes"
        Me.totalfilebytes.Size = New System.Drawing.Size(13, 13)
        Me.totalfilebytes.TabIndex = 11
        Me.totalfilebytes.Text = "0"
        Me.totalfilebytes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.totalfilebytes.Visible = False
        '
        'datafound_label
        '
        Me.datafound_label.AutoSize = True
        Me.datafound_label.Location = New System.Drawing.Point(495, 133)
        Me.datafound_label.Name = "datafound_label"
        Me.datafound_label.Size = New System.Drawing.Size(63, 13)
        Me.datafound_label.TabIndex = 10
        Me.datafound_label.Text = "Data found:"
        Me.datafound_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totalmegabytes
        '
        Me.totalmegabytes.AutoSize = True
        Me.totalmegabytes.Location = New System.Drawing.Point(562, 133)
        Me.totalmegabytes.Name = "totalmegabytes"
        Me.totalmegabytes.Size = New System.Drawing.Size(13, 13)
        Me.totalmegabytes.TabIndex = 12
        Me.totalmegabytes.Text = "0"
        Me.totalmegabytes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(183, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Drive reported free space:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Available_free_space
        '
        Me.Available_free_space.AutoSize = True
        Me.Available_free_space.Location = New System.Drawing.Point(315, 11)
        Me.Available_free_space.Name = "Available_free_space"
        Me.Available_free_space.Size = New System.Drawing.Size(0, 13)
        Me.Available_free_space.TabIndex = 13
        Me.Available_free_space.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Total_size
        '
        Me.Total_size.AutoSize = True
        Me.Total_size.Location = New System.Drawing.Point(315, 33)
        Me.Total_size.Name = "Total_size"
        Me.Total_size.Size = New System.Drawing.Size(13, 13)
        Me.Total_size.TabIndex = 19
        Me.Total_size.Text = "0"
        Me.Total_size.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(215, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Drive reported size:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Spacehog_level
        '
        Me.Spacehog_level.Location = New System.Drawing.Point(212, 133)
        Me.Spacehog_level.Maximum = 10240
        Me.Spacehog_level.Minimum = 1024
        Me.Spacehog_level.Name = "Spacehog_level"
        Me.Spacehog_level.Size = New System.Drawing.Size(228, 45)
        Me.Spacehog_level.TabIndex = 6
        Me.Spacehog_level.TickFrequency = 64
        Me.Spacehog_level.Value = 1024
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(32, 133)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(145, 13)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Set spacehog detection level"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Left_slide
        '
        Me.Left_slide.AutoSize = True
        Me.Left_slide.Location = New System.Drawing.Point(209, 181)
        Me.Left_slide.Name = "Left_slide"
        Me.Left_slide.Size = New System.Drawing.Size(31, 13)
        Me.Left_slide.TabIndex = 22
        Me.Left_slide.Text = "1 GB"
        '
        'Right_slide
        '
        Me.Right_slide.AutoSize = True
        Me.Right_slide.Location = New System.Drawing.Point(403, 181)
        Me.Right_slide.Name = "Right_slide"
        Me.Right_slide.Size = New System.Drawing.Size(37, 13)
        Me.Right_slide.TabIndex = 23
        Me.Right_slide.Text = "10 GB"
        '
        'spacehog_value
        '
        Me.spacehog_value.AutoSize = True
        Me.spacehog_value.Location = New System.Drawing.Point(311, 117)
        Me.spacehog_value.Name = "spacehog_value"
        Me.spacehog_value.Size = New System.Drawing.Size(31, 13)
        Me.spacehog_value.TabIndex = 24
        Me.spacehog_value.Text = "1 GB"
        '
        'MB
        '
        Me.MB.AutoSize = True
        Me.MB.Location = New System.Drawing.Point(65, 149)
        Me.MB.Name = "MB"
        Me.MB.Size = New System.Drawing.Size(41, 17)
        Me.MB.TabIndex = 4
        Me.MB.TabStop = True
        Me.MB.Text = "MB"
        Me.MB.UseVisualStyleBackColor = True
        '
        'GB
        '
        Me.GB.AutoSize = True
        Me.GB.Checked = True
        Me.GB.Location = New System.Drawing.Point(112, 149)
        Me.GB.Name = "GB"
        Me.GB.Size = New System.Drawing.Size(40, 17)
        Me.GB.TabIndex = 5
        Me.GB.TabStop = True
        Me.GB.Text = "GB"
        Me.GB.UseVisualStyleBackColor = True
        '
        'spacehogfiles
        '
        Me.spacehogfiles.AutoSize = True
        Me.spacehogfiles.Location = New System.Drawing.Point(562, 111)
        Me.spacehogfiles.Name = "spacehogfiles"
        Me.spacehogfiles.Size = New System.Drawing.Size(13, 13)
        Me.spacehogfiles.TabIndex = 29
        Me.spacehogfiles.Text = "0"
        Me.spacehogfiles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'spacehogfilesfound_label
        '
        Me.spacehogfilesfound_label.AutoSize = True
        Me.spacehogfilesfound_label.Location = New System.Drawing.Point(449, 111)
        Me.spacehogfilesfound_label.Name = "spacehogfilesfound_label"
        Me.spacehogfilesfound_label.Size = New System.Drawing.Size(110, 13)
        Me.spacehogfilesfound_label.TabIndex = 28
        Me.spacehogfilesfound_label.Text = "Spacehog files found:"
        Me.spacehogfilesfound_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'spacehogdirectories
        '
        Me.spacehogdirectories.AutoSize = True
        Me.spacehogdirectories.Location = New System.Drawing.Point(562, 67)
        Me.spacehogdirectories.Name = "spacehogdirectories"
        Me.spacehogdirectories.Size = New System.Drawing.Size(13, 13)
        Me.spacehogdirectories.TabIndex = 31
        Me.spacehogdirectories.Text = "0"
        Me.spacehogdirectories.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'spacehogdirfound_label
        '
        Me.spacehogdirfound_label.AutoSize = True
        Me.spacehogdirfound_label.Location = New System.Drawing.Point(421, 67)
        Me.spacehogdirfound_label.Name = "spacehogdirfound_label"
        Me.spacehogdirfound_label.Size = New System.Drawing.Size(140, 13)
        Me.spacehogdirfound_label.TabIndex = 30
        Me.spacehogdirfound_label.Text = "Spacehog directories found:"
        Me.spacehogdirfound_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'spacehogbytes
        '
        Me.spacehogbytes.AutoSize = True
        Me.spacehogbytes.Location = New System.Drawing.Point(320, 181)
        Me.spacehogbytes.Name = "spacehogbytes"
        Me.spacehogbytes.Size = New System.Drawing.Size(13, 13)
        Me.spacehogbytes.TabIndex = 32
        Me.spacehogbytes.Text = "0"
        Me.spacehogbytes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.spacehogbytes.Visible = False
        '
        'directorylists
        '
        Me.directorylists.FormattingEnabled = True
        Me.directorylists.HorizontalScrollbar = True
        Me.directorylists.Location = New System.Drawing.Point(12, 242)
        Me.directorylists.Name = "directorylists"
        Me.directorylists.Size = New System.Drawing.Size(648, 95)
        Me.directorylists.TabIndex = 8
        '
        'Filelists
        '
        Me.Filelists.FormattingEnabled = True
        Me.Filelists.HorizontalScrollbar = True
        Me.Filelists.Location = New System.Drawing.Point(12, 389)
        Me.Filelists.Name = "Filelists"
        Me.Filelists.Size = New System.Drawing.Size(648, 95)
        Me.Filelists.TabIndex = 10
        '
        'Drivelist
        '
        Me.Drivelist.FormattingEnabled = True
        Me.Drivelist.Location = New System.Drawing.Point(102, 11)
        Me.Drivelist.Name = "Drivelist"
        Me.Drivelist.Size = New System.Drawing.Size(74, 69)
        Me.Drivelist.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(32, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 13)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Select drive:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Spacehog_file_label
        '
        Me.Spacehog_file_label.AutoSize = True
        Me.Spacehog_file_label.Location = New System.Drawing.Point(9, 376)
        Me.Spacehog_file_label.Name = "Spacehog_file_label"
        Me.Spacehog_file_label.Size = New System.Drawing.Size(77, 13)
        Me.Spacehog_file_label.TabIndex = 37
        Me.Spacehog_file_label.Text = "Spacehog files"
        Me.Spacehog_file_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'spacehog_directory_label
        '
        Me.spacehog_directory_label.AutoSize = True
        Me.spacehog_directory_label.Location = New System.Drawing.Point(9, 230)
        Me.spacehog_directory_label.Name = "spacehog_directory_label"
        Me.spacehog_directory_label.Size = New System.Drawing.Size(107, 13)
        Me.spacehog_directory_label.TabIndex = 38
        Me.spacehog_directory_label.Text = "Spacehog directories"
        Me.spacehog_directory_label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Open_Directory_Button
        '
        Me.Open_Directory_Button.Location = New System.Drawing.Point(18, 342)
        Me.Open_Directory_Button.Name = "Open_Directory_Button"
        Me.Open_Directory_Button.Size = New System.Drawing.Size(104, 23)
        Me.Open_Directory_Button.TabIndex = 9
        Me.Open_Directory_Button.Text = "Open directory"
        Me.Open_Directory_Button.UseVisualStyleBackColor = True
        '
        'Locate_file_on_disk_button
        '
        Me.Locate_file_on_disk_button.Location = New System.Drawing.Point(18, 488)
        Me.Locate_file_on_disk_button.Name = "Locate_file_on_disk_button"
        Me.Locate_file_on_disk_button.Size = New System.Drawing.Size(104, 23)
        Me.Locate_file_on_disk_button.TabIndex = 11
        Me.Locate_file_on_disk_button.Text = "Locate file on disk"
        Me.Locate_file_on_disk_button.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 89)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 13)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Starting directory:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Starting_directory_location
        '
        Me.Starting_directory_location.AllowDrop = True
        Me.Starting_directory_location.Location = New System.Drawing.Point(102, 86)
        Me.Starting_directory_location.Name = "Starting_directory_location"
        Me.Starting_directory_location.Size = New System.Drawing.Size(193, 20)
        Me.Starting_directory_location.TabIndex = 2
        '
        'Starting_directory_location_button
        '
        Me.Starting_directory_location_button.Location = New System.Drawing.Point(301, 83)
        Me.Starting_directory_location_button.Name = "Starting_directory_location_button"
        Me.Starting_directory_location_button.Size = New System.Drawing.Size(58, 23)
        Me.Starting_directory_location_button.TabIndex = 3
        Me.Starting_directory_location_button.Text = "Select"
        Me.Starting_directory_location_button.UseVisualStyleBackColor = True
        '
        'last_access_label_text
        '
        Me.last_access_label_text.AutoSize = True
        Me.last_access_label_text.Location = New System.Drawing.Point(144, 487)
        Me.last_access_label_text.Name = "last_access_label_text"
        Me.last_access_label_text.Size = New System.Drawing.Size(68, 13)
        Me.last_access_label_text.TabIndex = 46
        Me.last_access_label_text.Text = "Last Access:"
        '
        'last_write_label_text
        '
        Me.last_write_label_text.AutoSize = True
        Me.last_write_label_text.Location = New System.Drawing.Point(154, 500)
        Me.last_write_label_text.Name = "last_write_label_text"
        Me.last_write_label_text.Size = New System.Drawing.Size(58, 13)
        Me.last_write_label_text.TabIndex = 47
        Me.last_write_label_text.Text = "Last Write:"
        '
        'Attribute_label_text
        '
        Me.Attribute_label_text.AutoSize = True
        Me.Attribute_label_text.Location = New System.Drawing.Point(323, 487)
        Me.Attribute_label_text.Name = "Attribute_label_text"
        Me.Attribute_label_text.Size = New System.Drawing.Size(54, 13)
        Me.Attribute_label_text.TabIndex = 48
        Me.Attribute_label_text.Text = "Attributes:"
        '
        'last_access_label
        '
        Me.last_access_label.AutoSize = True
        Me.last_access_label.Location = New System.Drawing.Point(209, 487)
        Me.last_access_label.Name = "last_access_label"
        Me.last_access_label.Size = New System.Drawing.Size(35, 13)
        Me.last_access_label.TabIndex = 49
        Me.last_access_label.Text = "####"
        '
        'last_write_label
        '
        Me.last_write_label.AutoSize = True
        Me.last_write_label.Location = New System.Drawing.Point(209, 500)
        Me.last_write_label.Name = "last_write_label"
        Me.last_write_label.Size = New System.Drawing.Size(35, 13)
        Me.last_write_label.TabIndex = 50
        Me.last_write_label.Text = "####"
        '
        'attrib_label
        '
        Me.attrib_label.AutoSize = True
        Me.attrib_label.Location = New System.Drawing.Point(375, 487)
        Me.attrib_label.Name = "attrib_label"
        Me.attrib_label.Size = New System.Drawing.Size(35, 13)
        Me.attrib_label.TabIndex = 51
        Me.attrib_label.Text = "####"
        '
        'notes_label
        '
        Me.notes_label.AutoSize = True
        Me.notes_label.Location = New System.Drawing.Point(174, 513)
        Me.notes_label.Name = "notes_label"
        Me.notes_label.Size = New System.Drawing.Size(38, 13)
        Me.notes_label.TabIndex = 52
        Me.notes_label.Text = "Notes:"
        '
        'notes
        '
        Me.notes.FormattingEnabled = True
        Me.notes.Location = New System.Drawing.Point(212, 513)
        Me.notes.Name = "notes"
        Me.notes.Size = New System.Drawing.Size(448, 30)
        Me.notes.TabIndex = 53
        '
        'Attempt_file_open
        '
        Me.Attempt_file_open.Location = New System.Drawing.Point(18, 517)
        Me.Attempt_file_open.Name = "Attempt_file_open"
        Me.Attempt_file_open.Size = New System.Drawing.Size(104, 23)
        Me.Attempt_file_open.TabIndex = 54
        Me.Attempt_file_open.Text = "Attempt file open"
        Me.Attempt_file_open.UseVisualStyleBackColor = True
        '
        'File_name
        '
        Me.File_name.AutoSize = True
        Me.File_name.Location = New System.Drawing.Point(375, 500)
        Me.File_name.Name = "File_name"
        Me.File_name.Size = New System.Drawing.Size(35, 13)
        Me.File_name.TabIndex = 56
        Me.File_name.Text = "####"
        '
        'file_name_label
        '
        Me.file_name_label.AutoSize = True
        Me.file_name_label.Location = New System.Drawing.Point(320, 500)
        Me.file_name_label.Name = "file_name_label"
        Me.file_name_label.Size = New System.Drawing.Size(57, 13)
        Me.file_name_label.TabIndex = 55
        Me.file_name_label.Text = "File Name:"
        '
        'open_treeview_button
        '
        Me.open_treeview_button.Location = New System.Drawing.Point(471, 155)
        Me.open_treeview_button.Name = "open_treeview_button"
        Me.open_treeview_button.Size = New System.Drawing.Size(104, 23)
        Me.open_treeview_button.TabIndex = 57
        Me.open_treeview_button.Text = "Open treeview"
        Me.open_treeview_button.UseVisualStyleBackColor = True
        '
        'Main_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 547)
        Me.Controls.Add(Me.open_treeview_button)
        Me.Controls.Add(Me.File_name)
        Me.Controls.Add(Me.file_name_label)
        Me.Controls.Add(Me.Attempt_file_open)
        Me.Controls.Add(Me.notes)
        Me.Controls.Add(Me.notes_label)
        Me.Controls.Add(Me.Spacehog_file_label)
        Me.Controls.Add(Me.spacehog_directory_label)
        Me.Controls.Add(Me.directorylists)
        Me.Controls.Add(Me.attrib_label)
        Me.Controls.Add(Me.Spacehog_level)
        Me.Controls.Add(Me.Find_Spacehogs_button)
        Me.Controls.Add(Me.spacehogfilesfound_label)
        Me.Controls.Add(Me.last_write_label)
        Me.Controls.Add(Me.spacehogfiles)
        Me.Controls.Add(Me.Currently_scanning)
        Me.Controls.Add(Me.GB)
        Me.Controls.Add(Me.last_access_label)
        Me.Controls.Add(Me.spacehogdirfound_label)
        Me.Controls.Add(Me.Directory_counter)
        Me.Controls.Add(Me.MB)
        Me.Controls.Add(Me.Attribute_label_text)
        Me.Controls.Add(Me.spacehogdirectories)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.spacehog_value)
        Me.Controls.Add(Me.last_write_label_text)
        Me.Controls.Add(Me.spacehogbytes)
        Me.Controls.Add(Me.dirfound_label)
        Me.Controls.Add(Me.Right_slide)
        Me.Controls.Add(Me.last_access_label_text)
        Me.Controls.Add(Me.Left_slide)
        Me.Controls.Add(Me.filesfound_label)
        Me.Controls.Add(Me.Filelists)
        Me.Controls.Add(Me.Starting_directory_location_button)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.File_counter)
        Me.Controls.Add(Me.Drivelist)
        Me.Controls.Add(Me.Starting_directory_location)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.datafound_label)
        Me.Controls.Add(Me.Total_size)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.totalfilebytes)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.totalmegabytes)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Locate_file_on_disk_button)
        Me.Controls.Add(Me.Open_Directory_Button)
        Me.Controls.Add(Me.Available_free_space)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(688, 490)
        Me.Name = "Main_Form"
        Me.Text = "Spacehog locator v0.1"
        CType(Me.Spacehog_level, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Find_Spacehogs_button As System.Windows.Forms.Button
    Friend WithEvents Currently_scanning As System.Windows.Forms.Label
    Friend WithEvents Directory_counter As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dirfound_label As System.Windows.Forms.Label
    Friend WithEvents filesfound_label As System.Windows.Forms.Label
    Friend WithEvents File_counter As System.Windows.Forms.Label
    Friend WithEvents totalfilebytes As System.Windows.Forms.Label
    Friend WithEvents datafound_label As System.Windows.Forms.Label
    Friend WithEvents totalmegabytes As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Available_free_space As System.Windows.Forms.Label
    Friend WithEvents Total_size As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Spacehog_level As System.Windows.Forms.TrackBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Left_slide As System.Windows.Forms.Label
    Friend WithEvents Right_slide As System.Windows.Forms.Label
    Friend WithEvents spacehog_value As System.Windows.Forms.Label
    Friend WithEvents MB As System.Windows.Forms.RadioButton
    Friend WithEvents GB As System.Windows.Forms.RadioButton
    Friend WithEvents spacehogfiles As System.Windows.Forms.Label
    Friend WithEvents spacehogfilesfound_label As System.Windows.Forms.Label
    Friend WithEvents spacehogdirectories As System.Windows.Forms.Label
    Friend WithEvents spacehogdirfound_label As System.Windows.Forms.Label
    Friend WithEvents spacehogbytes As System.Windows.Forms.Label
    Friend WithEvents directorylists As System.Windows.Forms.ListBox
    Friend WithEvents Filelists As System.Windows.Forms.ListBox
    Friend WithEvents Drivelist As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Spacehog_file_label As System.Windows.Forms.Label
    Friend WithEvents spacehog_directory_label As System.Windows.Forms.Label
    Friend WithEvents Open_Directory_Button As System.Windows.Forms.Button
    Friend WithEvents Locate_file_on_disk_button As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Starting_directory_location As System.Windows.Forms.TextBox
    Friend WithEvents Starting_directory_location_button As System.Windows.Forms.Button
    Friend WithEvents last_access_label_text As System.Windows.Forms.Label
    Friend WithEvents last_write_label_text As System.Windows.Forms.Label
    Friend WithEvents Attribute_label_text As System.Windows.Forms.Label
    Friend WithEvents last_access_label As System.Windows.Forms.Label
    Friend WithEvents last_write_label As System.Windows.Forms.Label
    Friend WithEvents attrib_label As System.Windows.Forms.Label
    Friend WithEvents notes_label As System.Windows.Forms.Label
    Friend WithEvents notes As System.Windows.Forms.ListBox
    Friend WithEvents Attempt_file_open As System.Windows.Forms.Button
    Friend WithEvents File_name As System.Windows.Forms.Label
    Friend WithEvents file_name_label As System.Windows.Forms.Label
    Friend WithEvents open_treeview_button As System.Windows.Forms.Button

End Class
