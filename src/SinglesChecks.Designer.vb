<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SinglesChecks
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

        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SinglesChecks))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabInput = New System.Windows.Forms.TabPage
        Me.SinglesDirGrid = New System.Windows.Forms.DataGridView
        Me.SingleTrack = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SinglePath = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CheckBoxInclSubDir = New System.Windows.Forms.CheckBox
        Me.NbrOfFilesLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelInvoerFolder = New System.Windows.Forms.Label
        Me.TabCheck1 = New System.Windows.Forms.TabPage
        Me.CheckBoxCheck1SurpressIgnore = New System.Windows.Forms.CheckBox
        Me.Check1ProgressBar = New System.Windows.Forms.ProgressBar
        Me.Check1Button = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.SinglesCheck1ListBox = New System.Windows.Forms.ListBox
        Me.TabCheck2 = New System.Windows.Forms.TabPage
        Me.Check2ProgressBar = New System.Windows.Forms.ProgressBar
        Me.SinglesCheck2ListBox = New System.Windows.Forms.ListBox
        Me.Check2Button = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabCheck3 = New System.Windows.Forms.TabPage
        Me.Check3ProgressBar = New System.Windows.Forms.ProgressBar
        Me.SinglesCheck3ListBox = New System.Windows.Forms.ListBox
        Me.Check3Button = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.TabListTags = New System.Windows.Forms.TabPage
        Me.SinglesCheck4ListBox = New System.Windows.Forms.ListBox
        Me.Check4ProgressBar = New System.Windows.Forms.ProgressBar
        Me.Check4Button = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabLyricsLanguage = New System.Windows.Forms.TabPage
        Me.LanguageInput = New System.Windows.Forms.TextBox
        Me.SinglesCheckLyricsLanListBox = New System.Windows.Forms.ListBox
        Me.CheckLyricsLanProgressBar = New System.Windows.Forms.ProgressBar
        Me.LyricLanExecuteButton = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabDeleteFrame = New System.Windows.Forms.TabPage
        Me.RemoveTagsProgressBar = New System.Windows.Forms.ProgressBar
        Me.RemoveTagsExecuteButton = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBoxAdditionalFramesToKeep = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.CheckBoxDeleteFrameRating = New System.Windows.Forms.CheckBox
        Me.CheckBoxDeleteFrameLanguage = New System.Windows.Forms.CheckBox
        Me.CheckBoxDeleteFramePicture = New System.Windows.Forms.CheckBox
        Me.CheckBoxDeleteFrameLyricsUnSynced = New System.Windows.Forms.CheckBox
        Me.CheckBoxDeleteFrameLyricsSynced = New System.Windows.Forms.CheckBox
        Me.CheckBoxDeleteFrameYear = New System.Windows.Forms.CheckBox
        Me.CheckBoxDeleteFrameArtist = New System.Windows.Forms.CheckBox
        Me.CheckBoxDeleteFrameAlbum = New System.Windows.Forms.CheckBox
        Me.CheckBoxDeleteFrameGenre = New System.Windows.Forms.CheckBox
        Me.CheckBoxDeleteFrameComment = New System.Windows.Forms.CheckBox
        Me.CheckBoxDeleteFrameTrack = New System.Windows.Forms.CheckBox
        Me.CheckBoxDeleteFrameTitle = New System.Windows.Forms.CheckBox
        Me.CheckBoxDeleteFrameContentGroup = New System.Windows.Forms.CheckBox
        Me.SinglesCheckRemoveTagsListBox = New System.Windows.Forms.ListBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TabPlayLists = New System.Windows.Forms.TabPage
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.ProgressBarPlaylists = New System.Windows.Forms.ProgressBar
        Me.CheckBoxPlaylistUnkownEntries = New System.Windows.Forms.CheckBox
        Me.ListBoxPlaylist = New System.Windows.Forms.ListBox
        Me.CheckBoxPlayListHigherRating = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.LabelPlaylistFolder = New System.Windows.Forms.Label
        Me.CheckBoxPlaylistRandomize = New System.Windows.Forms.CheckBox
        Me.CheckBoxPlaylistLanguage = New System.Windows.Forms.CheckBox
        Me.CheckBoxPlaylistGenre = New System.Windows.Forms.CheckBox
        Me.ButtonGeneratePlaylists = New System.Windows.Forms.Button
        Me.TextBoxAction = New System.Windows.Forms.TextBox
        Me.TextBoxPlaylistPrefix = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.CheckBoxPlaylistDecade = New System.Windows.Forms.CheckBox
        Me.CheckBoxPlaylistRating = New System.Windows.Forms.CheckBox
        Me.CheckBoxPlaylistYear = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TabAbout = New System.Windows.Forms.TabPage
        Me.Label6 = New System.Windows.Forms.Label
        Me.FolderBrowserDialogInvoer = New System.Windows.Forms.FolderBrowserDialog
        Me.ToolTipListbox = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabInput.SuspendLayout()
        CType(Me.SinglesDirGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCheck1.SuspendLayout()
        Me.TabCheck2.SuspendLayout()
        Me.TabCheck3.SuspendLayout()
        Me.TabListTags.SuspendLayout()
        Me.TabLyricsLanguage.SuspendLayout()
        Me.TabDeleteFrame.SuspendLayout()
        Me.TabPlayLists.SuspendLayout()
        Me.TabAbout.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabInput)
        Me.TabControl1.Controls.Add(Me.TabCheck1)
        Me.TabControl1.Controls.Add(Me.TabCheck2)
        Me.TabControl1.Controls.Add(Me.TabCheck3)
        Me.TabControl1.Controls.Add(Me.TabListTags)
        Me.TabControl1.Controls.Add(Me.TabLyricsLanguage)
        Me.TabControl1.Controls.Add(Me.TabDeleteFrame)
        Me.TabControl1.Controls.Add(Me.TabPlayLists)
        Me.TabControl1.Controls.Add(Me.TabAbout)
        Me.TabControl1.Location = New System.Drawing.Point(-1, -1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1200, 787)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 0
        Me.ToolTipListbox.SetToolTip(Me.TabControl1, "Select lines with the mouse." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Press ENTER to copy to clipboard.")
        '
        'TabInput
        '
        Me.TabInput.Controls.Add(Me.SinglesDirGrid)
        Me.TabInput.Controls.Add(Me.CheckBoxInclSubDir)
        Me.TabInput.Controls.Add(Me.NbrOfFilesLabel)
        Me.TabInput.Controls.Add(Me.Label2)
        Me.TabInput.Controls.Add(Me.Label1)
        Me.TabInput.Controls.Add(Me.LabelInvoerFolder)
        Me.TabInput.Location = New System.Drawing.Point(4, 22)
        Me.TabInput.Name = "TabInput"
        Me.TabInput.Padding = New System.Windows.Forms.Padding(3)
        Me.TabInput.Size = New System.Drawing.Size(1192, 761)
        Me.TabInput.TabIndex = 0
        Me.TabInput.Text = "Input"
        Me.TabInput.UseVisualStyleBackColor = True
        '
        'SinglesDirGrid
        '
        Me.SinglesDirGrid.AllowUserToAddRows = False
        Me.SinglesDirGrid.AllowUserToDeleteRows = False
        Me.SinglesDirGrid.AllowUserToResizeRows = False
        Me.SinglesDirGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SinglesDirGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SinglesDirGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SingleTrack, Me.SinglePath})
        Me.SinglesDirGrid.Location = New System.Drawing.Point(41, 148)
        Me.SinglesDirGrid.MultiSelect = False
        Me.SinglesDirGrid.Name = "SinglesDirGrid"
        Me.SinglesDirGrid.ReadOnly = True
        Me.SinglesDirGrid.ShowCellToolTips = False
        Me.SinglesDirGrid.ShowEditingIcon = False
        Me.SinglesDirGrid.ShowRowErrors = False
        Me.SinglesDirGrid.Size = New System.Drawing.Size(1115, 589)
        Me.SinglesDirGrid.TabIndex = 18
        '
        'SingleTrack
        '
        Me.SingleTrack.HeaderText = "Track"
        Me.SingleTrack.MaxInputLength = 100
        Me.SingleTrack.MinimumWidth = 100
        Me.SingleTrack.Name = "SingleTrack"
        Me.SingleTrack.ReadOnly = True
        Me.SingleTrack.Width = 400
        '
        'SinglePath
        '
        Me.SinglePath.HeaderText = "Path"
        Me.SinglePath.MaxInputLength = 256
        Me.SinglePath.Name = "SinglePath"
        Me.SinglePath.ReadOnly = True
        Me.SinglePath.Width = 700
        '
        'CheckBoxInclSubDir
        '
        Me.CheckBoxInclSubDir.AutoSize = True
        Me.CheckBoxInclSubDir.Checked = True
        Me.CheckBoxInclSubDir.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxInclSubDir.Location = New System.Drawing.Point(768, 80)
        Me.CheckBoxInclSubDir.Name = "CheckBoxInclSubDir"
        Me.CheckBoxInclSubDir.Size = New System.Drawing.Size(129, 17)
        Me.CheckBoxInclSubDir.TabIndex = 16
        Me.CheckBoxInclSubDir.Text = "Include subdirectories"
        Me.CheckBoxInclSubDir.UseVisualStyleBackColor = True
        '
        'NbrOfFilesLabel
        '
        Me.NbrOfFilesLabel.BackColor = System.Drawing.Color.Transparent
        Me.NbrOfFilesLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbrOfFilesLabel.Location = New System.Drawing.Point(268, 110)
        Me.NbrOfFilesLabel.Name = "NbrOfFilesLabel"
        Me.NbrOfFilesLabel.Size = New System.Drawing.Size(72, 25)
        Me.NbrOfFilesLabel.TabIndex = 1
        Me.NbrOfFilesLabel.Text = "..."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(38, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(210, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Number of files displayed:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(38, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(661, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Select a directory with the mp3 files:"
        '
        'LabelInvoerFolder
        '
        Me.LabelInvoerFolder.BackColor = System.Drawing.Color.LightGray
        Me.LabelInvoerFolder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelInvoerFolder.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInvoerFolder.Location = New System.Drawing.Point(38, 76)
        Me.LabelInvoerFolder.Name = "LabelInvoerFolder"
        Me.LabelInvoerFolder.Size = New System.Drawing.Size(661, 25)
        Me.LabelInvoerFolder.TabIndex = 1
        Me.LabelInvoerFolder.Text = "Click to select music folder"
        '
        'TabCheck1
        '
        Me.TabCheck1.Controls.Add(Me.CheckBoxCheck1SurpressIgnore)
        Me.TabCheck1.Controls.Add(Me.Check1ProgressBar)
        Me.TabCheck1.Controls.Add(Me.Check1Button)
        Me.TabCheck1.Controls.Add(Me.Label3)
        Me.TabCheck1.Controls.Add(Me.SinglesCheck1ListBox)
        Me.TabCheck1.Location = New System.Drawing.Point(4, 22)
        Me.TabCheck1.Name = "TabCheck1"
        Me.TabCheck1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCheck1.Size = New System.Drawing.Size(1192, 761)
        Me.TabCheck1.TabIndex = 1
        Me.TabCheck1.Text = "Check1"
        Me.TabCheck1.UseVisualStyleBackColor = True
        '
        'CheckBoxCheck1SurpressIgnore
        '
        Me.CheckBoxCheck1SurpressIgnore.AutoSize = True
        Me.CheckBoxCheck1SurpressIgnore.Location = New System.Drawing.Point(575, 72)
        Me.CheckBoxCheck1SurpressIgnore.Name = "CheckBoxCheck1SurpressIgnore"
        Me.CheckBoxCheck1SurpressIgnore.Size = New System.Drawing.Size(266, 18)
        Me.CheckBoxCheck1SurpressIgnore.TabIndex = 41
        Me.CheckBoxCheck1SurpressIgnore.Text = "Only list errors. Surpress 'ignoring ...' messages."
        Me.CheckBoxCheck1SurpressIgnore.UseCompatibleTextRendering = True
        Me.CheckBoxCheck1SurpressIgnore.UseVisualStyleBackColor = True
        '
        'Check1ProgressBar
        '
        Me.Check1ProgressBar.Location = New System.Drawing.Point(171, 157)
        Me.Check1ProgressBar.Name = "Check1ProgressBar"
        Me.Check1ProgressBar.Size = New System.Drawing.Size(967, 23)
        Me.Check1ProgressBar.TabIndex = 6
        '
        'Check1Button
        '
        Me.Check1Button.Location = New System.Drawing.Point(38, 157)
        Me.Check1Button.Name = "Check1Button"
        Me.Check1Button.Size = New System.Drawing.Size(83, 23)
        Me.Check1Button.TabIndex = 5
        Me.Check1Button.Text = "Execute test"
        Me.Check1Button.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(38, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(661, 121)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'SinglesCheck1ListBox
        '
        Me.SinglesCheck1ListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinglesCheck1ListBox.FormattingEnabled = True
        Me.SinglesCheck1ListBox.ItemHeight = 16
        Me.SinglesCheck1ListBox.Location = New System.Drawing.Point(38, 198)
        Me.SinglesCheck1ListBox.Name = "SinglesCheck1ListBox"
        Me.SinglesCheck1ListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.SinglesCheck1ListBox.Size = New System.Drawing.Size(1100, 548)
        Me.SinglesCheck1ListBox.TabIndex = 3
        Me.ToolTipListbox.SetToolTip(Me.SinglesCheck1ListBox, "Select lines with the mouse." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Press ENTER to copy to clipboard.")
        '
        'TabCheck2
        '
        Me.TabCheck2.Controls.Add(Me.Check2ProgressBar)
        Me.TabCheck2.Controls.Add(Me.SinglesCheck2ListBox)
        Me.TabCheck2.Controls.Add(Me.Check2Button)
        Me.TabCheck2.Controls.Add(Me.Label4)
        Me.TabCheck2.Location = New System.Drawing.Point(4, 22)
        Me.TabCheck2.Name = "TabCheck2"
        Me.TabCheck2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCheck2.Size = New System.Drawing.Size(1192, 761)
        Me.TabCheck2.TabIndex = 2
        Me.TabCheck2.Text = "Check2"
        Me.TabCheck2.UseVisualStyleBackColor = True
        '
        'Check2ProgressBar
        '
        Me.Check2ProgressBar.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Check2ProgressBar.Location = New System.Drawing.Point(164, 157)
        Me.Check2ProgressBar.Name = "Check2ProgressBar"
        Me.Check2ProgressBar.Size = New System.Drawing.Size(974, 23)
        Me.Check2ProgressBar.TabIndex = 8
        '
        'SinglesCheck2ListBox
        '
        Me.SinglesCheck2ListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinglesCheck2ListBox.FormattingEnabled = True
        Me.SinglesCheck2ListBox.ItemHeight = 16
        Me.SinglesCheck2ListBox.Location = New System.Drawing.Point(38, 198)
        Me.SinglesCheck2ListBox.Name = "SinglesCheck2ListBox"
        Me.SinglesCheck2ListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.SinglesCheck2ListBox.Size = New System.Drawing.Size(1100, 548)
        Me.SinglesCheck2ListBox.TabIndex = 7
        '
        'Check2Button
        '
        Me.Check2Button.Location = New System.Drawing.Point(41, 157)
        Me.Check2Button.Name = "Check2Button"
        Me.Check2Button.Size = New System.Drawing.Size(83, 23)
        Me.Check2Button.TabIndex = 6
        Me.Check2Button.Text = "Execute test"
        Me.Check2Button.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(38, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(661, 100)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Checks if a file exists with ""Artist"" and also as ""The Artist""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E" & _
            "xceptions allowed : none" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Eg nok : ""Beatles - When I'm 64"" and ""The beatles - When i" & _
            "'ll Love you"""
        '
        'TabCheck3
        '
        Me.TabCheck3.Controls.Add(Me.Check3ProgressBar)
        Me.TabCheck3.Controls.Add(Me.SinglesCheck3ListBox)
        Me.TabCheck3.Controls.Add(Me.Check3Button)
        Me.TabCheck3.Controls.Add(Me.Label5)
        Me.TabCheck3.Location = New System.Drawing.Point(4, 22)
        Me.TabCheck3.Name = "TabCheck3"
        Me.TabCheck3.Size = New System.Drawing.Size(1192, 761)
        Me.TabCheck3.TabIndex = 3
        Me.TabCheck3.Text = "Check3"
        Me.TabCheck3.UseVisualStyleBackColor = True
        '
        'Check3ProgressBar
        '
        Me.Check3ProgressBar.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Check3ProgressBar.Location = New System.Drawing.Point(168, 210)
        Me.Check3ProgressBar.Name = "Check3ProgressBar"
        Me.Check3ProgressBar.Size = New System.Drawing.Size(960, 23)
        Me.Check3ProgressBar.TabIndex = 12
        '
        'SinglesCheck3ListBox
        '
        Me.SinglesCheck3ListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinglesCheck3ListBox.FormattingEnabled = True
        Me.SinglesCheck3ListBox.ItemHeight = 16
        Me.SinglesCheck3ListBox.Location = New System.Drawing.Point(28, 257)
        Me.SinglesCheck3ListBox.Name = "SinglesCheck3ListBox"
        Me.SinglesCheck3ListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.SinglesCheck3ListBox.Size = New System.Drawing.Size(1100, 500)
        Me.SinglesCheck3ListBox.TabIndex = 11
        Me.ToolTipListbox.SetToolTip(Me.SinglesCheck3ListBox, "Select lines with the mouse." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Press ENTER to copy to clipboard.")
        '
        'Check3Button
        '
        Me.Check3Button.Location = New System.Drawing.Point(28, 210)
        Me.Check3Button.Name = "Check3Button"
        Me.Check3Button.Size = New System.Drawing.Size(83, 23)
        Me.Check3Button.TabIndex = 10
        Me.Check3Button.Text = "Execute test"
        Me.Check3Button.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(25, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(661, 157)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'TabListTags
        '
        Me.TabListTags.Controls.Add(Me.SinglesCheck4ListBox)
        Me.TabListTags.Controls.Add(Me.Check4ProgressBar)
        Me.TabListTags.Controls.Add(Me.Check4Button)
        Me.TabListTags.Controls.Add(Me.Label7)
        Me.TabListTags.Location = New System.Drawing.Point(4, 22)
        Me.TabListTags.Name = "TabListTags"
        Me.TabListTags.Padding = New System.Windows.Forms.Padding(3)
        Me.TabListTags.Size = New System.Drawing.Size(1192, 761)
        Me.TabListTags.TabIndex = 5
        Me.TabListTags.Text = "ListTags"
        Me.TabListTags.UseVisualStyleBackColor = True
        '
        'SinglesCheck4ListBox
        '
        Me.SinglesCheck4ListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinglesCheck4ListBox.FormattingEnabled = True
        Me.SinglesCheck4ListBox.HorizontalScrollbar = True
        Me.SinglesCheck4ListBox.ItemHeight = 16
        Me.SinglesCheck4ListBox.Location = New System.Drawing.Point(28, 257)
        Me.SinglesCheck4ListBox.Name = "SinglesCheck4ListBox"
        Me.SinglesCheck4ListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.SinglesCheck4ListBox.Size = New System.Drawing.Size(1100, 500)
        Me.SinglesCheck4ListBox.TabIndex = 13
        Me.ToolTipListbox.SetToolTip(Me.SinglesCheck4ListBox, "Select lines with the mouse." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Press ENTER to copy to clipboard.")
        '
        'Check4ProgressBar
        '
        Me.Check4ProgressBar.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Check4ProgressBar.Location = New System.Drawing.Point(161, 210)
        Me.Check4ProgressBar.Name = "Check4ProgressBar"
        Me.Check4ProgressBar.Size = New System.Drawing.Size(967, 23)
        Me.Check4ProgressBar.TabIndex = 12
        '
        'Check4Button
        '
        Me.Check4Button.Location = New System.Drawing.Point(28, 210)
        Me.Check4Button.Name = "Check4Button"
        Me.Check4Button.Size = New System.Drawing.Size(83, 23)
        Me.Check4Button.TabIndex = 11
        Me.Check4Button.Text = "Execute test"
        Me.Check4Button.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(38, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(1090, 157)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'TabLyricsLanguage
        '
        Me.TabLyricsLanguage.Controls.Add(Me.LanguageInput)
        Me.TabLyricsLanguage.Controls.Add(Me.SinglesCheckLyricsLanListBox)
        Me.TabLyricsLanguage.Controls.Add(Me.CheckLyricsLanProgressBar)
        Me.TabLyricsLanguage.Controls.Add(Me.LyricLanExecuteButton)
        Me.TabLyricsLanguage.Controls.Add(Me.Label11)
        Me.TabLyricsLanguage.Controls.Add(Me.Label10)
        Me.TabLyricsLanguage.Controls.Add(Me.Label8)
        Me.TabLyricsLanguage.Location = New System.Drawing.Point(4, 22)
        Me.TabLyricsLanguage.Name = "TabLyricsLanguage"
        Me.TabLyricsLanguage.Padding = New System.Windows.Forms.Padding(3)
        Me.TabLyricsLanguage.Size = New System.Drawing.Size(1192, 761)
        Me.TabLyricsLanguage.TabIndex = 6
        Me.TabLyricsLanguage.Text = "LyricLanguage"
        Me.TabLyricsLanguage.UseVisualStyleBackColor = True
        '
        'LanguageInput
        '
        Me.LanguageInput.AllowDrop = True
        Me.LanguageInput.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LanguageInput.Location = New System.Drawing.Point(163, 163)
        Me.LanguageInput.Name = "LanguageInput"
        Me.LanguageInput.Size = New System.Drawing.Size(52, 26)
        Me.LanguageInput.TabIndex = 16
        Me.LanguageInput.Text = "eng"
        '
        'SinglesCheckLyricsLanListBox
        '
        Me.SinglesCheckLyricsLanListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinglesCheckLyricsLanListBox.FormattingEnabled = True
        Me.SinglesCheckLyricsLanListBox.HorizontalScrollbar = True
        Me.SinglesCheckLyricsLanListBox.ItemHeight = 16
        Me.SinglesCheckLyricsLanListBox.Location = New System.Drawing.Point(34, 247)
        Me.SinglesCheckLyricsLanListBox.Name = "SinglesCheckLyricsLanListBox"
        Me.SinglesCheckLyricsLanListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.SinglesCheckLyricsLanListBox.Size = New System.Drawing.Size(1100, 500)
        Me.SinglesCheckLyricsLanListBox.TabIndex = 15
        Me.ToolTipListbox.SetToolTip(Me.SinglesCheckLyricsLanListBox, "Select lines with the mouse." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Press ENTER to copy to clipboard.")
        '
        'CheckLyricsLanProgressBar
        '
        Me.CheckLyricsLanProgressBar.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CheckLyricsLanProgressBar.Location = New System.Drawing.Point(163, 210)
        Me.CheckLyricsLanProgressBar.Name = "CheckLyricsLanProgressBar"
        Me.CheckLyricsLanProgressBar.Size = New System.Drawing.Size(971, 23)
        Me.CheckLyricsLanProgressBar.TabIndex = 14
        '
        'LyricLanExecuteButton
        '
        Me.LyricLanExecuteButton.Location = New System.Drawing.Point(32, 210)
        Me.LyricLanExecuteButton.Name = "LyricLanExecuteButton"
        Me.LyricLanExecuteButton.Size = New System.Drawing.Size(83, 23)
        Me.LyricLanExecuteButton.TabIndex = 13
        Me.LyricLanExecuteButton.Text = "Execute test"
        Me.LyricLanExecuteButton.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(233, 166)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(901, 25)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Dutch=dut, French=fra,English=eng,German=deu,Italian=ita, Spanish=spa"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(31, 166)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(126, 25)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Language code:"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(29, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(1105, 108)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = resources.GetString("Label8.Text")
        '
        'TabDeleteFrame
        '
        Me.TabDeleteFrame.Controls.Add(Me.RemoveTagsProgressBar)
        Me.TabDeleteFrame.Controls.Add(Me.RemoveTagsExecuteButton)
        Me.TabDeleteFrame.Controls.Add(Me.Label13)
        Me.TabDeleteFrame.Controls.Add(Me.TextBoxAdditionalFramesToKeep)
        Me.TabDeleteFrame.Controls.Add(Me.Label12)
        Me.TabDeleteFrame.Controls.Add(Me.CheckBoxDeleteFrameRating)
        Me.TabDeleteFrame.Controls.Add(Me.CheckBoxDeleteFrameLanguage)
        Me.TabDeleteFrame.Controls.Add(Me.CheckBoxDeleteFramePicture)
        Me.TabDeleteFrame.Controls.Add(Me.CheckBoxDeleteFrameLyricsUnSynced)
        Me.TabDeleteFrame.Controls.Add(Me.CheckBoxDeleteFrameLyricsSynced)
        Me.TabDeleteFrame.Controls.Add(Me.CheckBoxDeleteFrameYear)
        Me.TabDeleteFrame.Controls.Add(Me.CheckBoxDeleteFrameArtist)
        Me.TabDeleteFrame.Controls.Add(Me.CheckBoxDeleteFrameAlbum)
        Me.TabDeleteFrame.Controls.Add(Me.CheckBoxDeleteFrameGenre)
        Me.TabDeleteFrame.Controls.Add(Me.CheckBoxDeleteFrameComment)
        Me.TabDeleteFrame.Controls.Add(Me.CheckBoxDeleteFrameTrack)
        Me.TabDeleteFrame.Controls.Add(Me.CheckBoxDeleteFrameTitle)
        Me.TabDeleteFrame.Controls.Add(Me.CheckBoxDeleteFrameContentGroup)
        Me.TabDeleteFrame.Controls.Add(Me.SinglesCheckRemoveTagsListBox)
        Me.TabDeleteFrame.Controls.Add(Me.Label9)
        Me.TabDeleteFrame.Location = New System.Drawing.Point(4, 22)
        Me.TabDeleteFrame.Name = "TabDeleteFrame"
        Me.TabDeleteFrame.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDeleteFrame.Size = New System.Drawing.Size(1192, 761)
        Me.TabDeleteFrame.TabIndex = 7
        Me.TabDeleteFrame.Text = "DeleteFrame"
        Me.TabDeleteFrame.ToolTipText = "Remove/delete selected tags"
        Me.TabDeleteFrame.UseVisualStyleBackColor = True
        '
        'RemoveTagsProgressBar
        '
        Me.RemoveTagsProgressBar.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RemoveTagsProgressBar.Location = New System.Drawing.Point(165, 211)
        Me.RemoveTagsProgressBar.Name = "RemoveTagsProgressBar"
        Me.RemoveTagsProgressBar.Size = New System.Drawing.Size(971, 23)
        Me.RemoveTagsProgressBar.TabIndex = 28
        '
        'RemoveTagsExecuteButton
        '
        Me.RemoveTagsExecuteButton.Location = New System.Drawing.Point(34, 211)
        Me.RemoveTagsExecuteButton.Name = "RemoveTagsExecuteButton"
        Me.RemoveTagsExecuteButton.Size = New System.Drawing.Size(102, 23)
        Me.RemoveTagsExecuteButton.TabIndex = 27
        Me.RemoveTagsExecuteButton.Text = "Remove Frames"
        Me.RemoveTagsExecuteButton.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(810, 170)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(324, 25)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "separate with semi-colon eg PRIV;RGAD"
        '
        'TextBoxAdditionalFramesToKeep
        '
        Me.TextBoxAdditionalFramesToKeep.AllowDrop = True
        Me.TextBoxAdditionalFramesToKeep.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAdditionalFramesToKeep.Location = New System.Drawing.Point(197, 169)
        Me.TextBoxAdditionalFramesToKeep.Name = "TextBoxAdditionalFramesToKeep"
        Me.TextBoxAdditionalFramesToKeep.Size = New System.Drawing.Size(607, 26)
        Me.TextBoxAdditionalFramesToKeep.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(31, 172)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(170, 25)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Addtional tags to keep :"
        '
        'CheckBoxDeleteFrameRating
        '
        Me.CheckBoxDeleteFrameRating.AutoSize = True
        Me.CheckBoxDeleteFrameRating.Checked = True
        Me.CheckBoxDeleteFrameRating.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDeleteFrameRating.Location = New System.Drawing.Point(663, 146)
        Me.CheckBoxDeleteFrameRating.Name = "CheckBoxDeleteFrameRating"
        Me.CheckBoxDeleteFrameRating.Size = New System.Drawing.Size(141, 17)
        Me.CheckBoxDeleteFrameRating.TabIndex = 23
        Me.CheckBoxDeleteFrameRating.Text = "POPM : Popularity meter"
        Me.CheckBoxDeleteFrameRating.UseVisualStyleBackColor = True
        '
        'CheckBoxDeleteFrameLanguage
        '
        Me.CheckBoxDeleteFrameLanguage.AutoSize = True
        Me.CheckBoxDeleteFrameLanguage.Checked = True
        Me.CheckBoxDeleteFrameLanguage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDeleteFrameLanguage.Location = New System.Drawing.Point(663, 123)
        Me.CheckBoxDeleteFrameLanguage.Name = "CheckBoxDeleteFrameLanguage"
        Me.CheckBoxDeleteFrameLanguage.Size = New System.Drawing.Size(137, 17)
        Me.CheckBoxDeleteFrameLanguage.TabIndex = 23
        Me.CheckBoxDeleteFrameLanguage.Text = "TLAN : Language song"
        Me.CheckBoxDeleteFrameLanguage.UseVisualStyleBackColor = True
        '
        'CheckBoxDeleteFramePicture
        '
        Me.CheckBoxDeleteFramePicture.AutoSize = True
        Me.CheckBoxDeleteFramePicture.Checked = True
        Me.CheckBoxDeleteFramePicture.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDeleteFramePicture.Location = New System.Drawing.Point(663, 100)
        Me.CheckBoxDeleteFramePicture.Name = "CheckBoxDeleteFramePicture"
        Me.CheckBoxDeleteFramePicture.Size = New System.Drawing.Size(130, 17)
        Me.CheckBoxDeleteFramePicture.TabIndex = 23
        Me.CheckBoxDeleteFramePicture.Text = "APIC : Picture / cover"
        Me.CheckBoxDeleteFramePicture.UseVisualStyleBackColor = True
        '
        'CheckBoxDeleteFrameLyricsUnSynced
        '
        Me.CheckBoxDeleteFrameLyricsUnSynced.AutoSize = True
        Me.CheckBoxDeleteFrameLyricsUnSynced.Checked = True
        Me.CheckBoxDeleteFrameLyricsUnSynced.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDeleteFrameLyricsUnSynced.Location = New System.Drawing.Point(479, 77)
        Me.CheckBoxDeleteFrameLyricsUnSynced.Name = "CheckBoxDeleteFrameLyricsUnSynced"
        Me.CheckBoxDeleteFrameLyricsUnSynced.Size = New System.Drawing.Size(143, 17)
        Me.CheckBoxDeleteFrameLyricsUnSynced.TabIndex = 22
        Me.CheckBoxDeleteFrameLyricsUnSynced.Text = "USLT : Lyrics UNsynced"
        Me.CheckBoxDeleteFrameLyricsUnSynced.UseVisualStyleBackColor = True
        '
        'CheckBoxDeleteFrameLyricsSynced
        '
        Me.CheckBoxDeleteFrameLyricsSynced.AutoSize = True
        Me.CheckBoxDeleteFrameLyricsSynced.Location = New System.Drawing.Point(479, 100)
        Me.CheckBoxDeleteFrameLyricsSynced.Name = "CheckBoxDeleteFrameLyricsSynced"
        Me.CheckBoxDeleteFrameLyricsSynced.Size = New System.Drawing.Size(133, 17)
        Me.CheckBoxDeleteFrameLyricsSynced.TabIndex = 22
        Me.CheckBoxDeleteFrameLyricsSynced.Text = "SYLT : Lyrics SYNCed"
        Me.CheckBoxDeleteFrameLyricsSynced.UseVisualStyleBackColor = True
        '
        'CheckBoxDeleteFrameYear
        '
        Me.CheckBoxDeleteFrameYear.AutoSize = True
        Me.CheckBoxDeleteFrameYear.Checked = True
        Me.CheckBoxDeleteFrameYear.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDeleteFrameYear.Location = New System.Drawing.Point(33, 146)
        Me.CheckBoxDeleteFrameYear.Name = "CheckBoxDeleteFrameYear"
        Me.CheckBoxDeleteFrameYear.Size = New System.Drawing.Size(86, 17)
        Me.CheckBoxDeleteFrameYear.TabIndex = 21
        Me.CheckBoxDeleteFrameYear.Text = "TYER : Year"
        Me.CheckBoxDeleteFrameYear.UseVisualStyleBackColor = True
        '
        'CheckBoxDeleteFrameArtist
        '
        Me.CheckBoxDeleteFrameArtist.AutoSize = True
        Me.CheckBoxDeleteFrameArtist.Checked = True
        Me.CheckBoxDeleteFrameArtist.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDeleteFrameArtist.Location = New System.Drawing.Point(34, 100)
        Me.CheckBoxDeleteFrameArtist.Name = "CheckBoxDeleteFrameArtist"
        Me.CheckBoxDeleteFrameArtist.Size = New System.Drawing.Size(85, 17)
        Me.CheckBoxDeleteFrameArtist.TabIndex = 20
        Me.CheckBoxDeleteFrameArtist.Text = "TPE1 : Artist"
        Me.CheckBoxDeleteFrameArtist.UseVisualStyleBackColor = True
        '
        'CheckBoxDeleteFrameAlbum
        '
        Me.CheckBoxDeleteFrameAlbum.AutoSize = True
        Me.CheckBoxDeleteFrameAlbum.Checked = True
        Me.CheckBoxDeleteFrameAlbum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDeleteFrameAlbum.Location = New System.Drawing.Point(34, 123)
        Me.CheckBoxDeleteFrameAlbum.Name = "CheckBoxDeleteFrameAlbum"
        Me.CheckBoxDeleteFrameAlbum.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxDeleteFrameAlbum.TabIndex = 19
        Me.CheckBoxDeleteFrameAlbum.Text = "TALB : Album"
        Me.CheckBoxDeleteFrameAlbum.UseVisualStyleBackColor = True
        '
        'CheckBoxDeleteFrameGenre
        '
        Me.CheckBoxDeleteFrameGenre.AutoSize = True
        Me.CheckBoxDeleteFrameGenre.Checked = True
        Me.CheckBoxDeleteFrameGenre.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDeleteFrameGenre.Location = New System.Drawing.Point(265, 77)
        Me.CheckBoxDeleteFrameGenre.Name = "CheckBoxDeleteFrameGenre"
        Me.CheckBoxDeleteFrameGenre.Size = New System.Drawing.Size(94, 17)
        Me.CheckBoxDeleteFrameGenre.TabIndex = 18
        Me.CheckBoxDeleteFrameGenre.Text = "TCON : Genre"
        Me.CheckBoxDeleteFrameGenre.UseVisualStyleBackColor = True
        '
        'CheckBoxDeleteFrameComment
        '
        Me.CheckBoxDeleteFrameComment.AutoSize = True
        Me.CheckBoxDeleteFrameComment.Checked = True
        Me.CheckBoxDeleteFrameComment.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDeleteFrameComment.Location = New System.Drawing.Point(265, 100)
        Me.CheckBoxDeleteFrameComment.Name = "CheckBoxDeleteFrameComment"
        Me.CheckBoxDeleteFrameComment.Size = New System.Drawing.Size(112, 17)
        Me.CheckBoxDeleteFrameComment.TabIndex = 17
        Me.CheckBoxDeleteFrameComment.Text = "COMM : Comment"
        Me.CheckBoxDeleteFrameComment.UseVisualStyleBackColor = True
        '
        'CheckBoxDeleteFrameTrack
        '
        Me.CheckBoxDeleteFrameTrack.AutoSize = True
        Me.CheckBoxDeleteFrameTrack.Checked = True
        Me.CheckBoxDeleteFrameTrack.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDeleteFrameTrack.Location = New System.Drawing.Point(265, 123)
        Me.CheckBoxDeleteFrameTrack.Name = "CheckBoxDeleteFrameTrack"
        Me.CheckBoxDeleteFrameTrack.Size = New System.Drawing.Size(92, 17)
        Me.CheckBoxDeleteFrameTrack.TabIndex = 16
        Me.CheckBoxDeleteFrameTrack.Text = "TRCK : Track"
        Me.CheckBoxDeleteFrameTrack.UseVisualStyleBackColor = True
        '
        'CheckBoxDeleteFrameTitle
        '
        Me.CheckBoxDeleteFrameTitle.AutoSize = True
        Me.CheckBoxDeleteFrameTitle.Checked = True
        Me.CheckBoxDeleteFrameTitle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDeleteFrameTitle.Location = New System.Drawing.Point(34, 77)
        Me.CheckBoxDeleteFrameTitle.Name = "CheckBoxDeleteFrameTitle"
        Me.CheckBoxDeleteFrameTitle.Size = New System.Drawing.Size(78, 17)
        Me.CheckBoxDeleteFrameTitle.TabIndex = 15
        Me.CheckBoxDeleteFrameTitle.Text = "TIT2 : Title"
        Me.CheckBoxDeleteFrameTitle.UseVisualStyleBackColor = True
        '
        'CheckBoxDeleteFrameContentGroup
        '
        Me.CheckBoxDeleteFrameContentGroup.AutoSize = True
        Me.CheckBoxDeleteFrameContentGroup.Checked = True
        Me.CheckBoxDeleteFrameContentGroup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxDeleteFrameContentGroup.Location = New System.Drawing.Point(663, 77)
        Me.CheckBoxDeleteFrameContentGroup.Name = "CheckBoxDeleteFrameContentGroup"
        Me.CheckBoxDeleteFrameContentGroup.Size = New System.Drawing.Size(122, 17)
        Me.CheckBoxDeleteFrameContentGroup.TabIndex = 14
        Me.CheckBoxDeleteFrameContentGroup.Text = "TIT1 : Contentgroup"
        Me.CheckBoxDeleteFrameContentGroup.UseVisualStyleBackColor = True
        '
        'SinglesCheckRemoveTagsListBox
        '
        Me.SinglesCheckRemoveTagsListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinglesCheckRemoveTagsListBox.FormattingEnabled = True
        Me.SinglesCheckRemoveTagsListBox.ItemHeight = 16
        Me.SinglesCheckRemoveTagsListBox.Location = New System.Drawing.Point(34, 258)
        Me.SinglesCheckRemoveTagsListBox.Name = "SinglesCheckRemoveTagsListBox"
        Me.SinglesCheckRemoveTagsListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.SinglesCheckRemoveTagsListBox.Size = New System.Drawing.Size(1100, 500)
        Me.SinglesCheckRemoveTagsListBox.TabIndex = 13
        Me.ToolTipListbox.SetToolTip(Me.SinglesCheckRemoveTagsListBox, "Select lines with the mouse." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Press ENTER to copy to clipboard.")
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(31, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(1105, 60)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'TabPlayLists
        '
        Me.TabPlayLists.Controls.Add(Me.TextBox1)
        Me.TabPlayLists.Controls.Add(Me.Label16)
        Me.TabPlayLists.Controls.Add(Me.ProgressBarPlaylists)
        Me.TabPlayLists.Controls.Add(Me.CheckBoxPlaylistUnkownEntries)
        Me.TabPlayLists.Controls.Add(Me.ListBoxPlaylist)
        Me.TabPlayLists.Controls.Add(Me.CheckBoxPlayListHigherRating)
        Me.TabPlayLists.Controls.Add(Me.Label17)
        Me.TabPlayLists.Controls.Add(Me.LabelPlaylistFolder)
        Me.TabPlayLists.Controls.Add(Me.CheckBoxPlaylistRandomize)
        Me.TabPlayLists.Controls.Add(Me.CheckBoxPlaylistLanguage)
        Me.TabPlayLists.Controls.Add(Me.CheckBoxPlaylistGenre)
        Me.TabPlayLists.Controls.Add(Me.ButtonGeneratePlaylists)
        Me.TabPlayLists.Controls.Add(Me.TextBoxAction)
        Me.TabPlayLists.Controls.Add(Me.TextBoxPlaylistPrefix)
        Me.TabPlayLists.Controls.Add(Me.Label14)
        Me.TabPlayLists.Controls.Add(Me.CheckBoxPlaylistDecade)
        Me.TabPlayLists.Controls.Add(Me.CheckBoxPlaylistRating)
        Me.TabPlayLists.Controls.Add(Me.CheckBoxPlaylistYear)
        Me.TabPlayLists.Controls.Add(Me.Label15)
        Me.TabPlayLists.Location = New System.Drawing.Point(4, 22)
        Me.TabPlayLists.Name = "TabPlayLists"
        Me.TabPlayLists.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPlayLists.Size = New System.Drawing.Size(1192, 761)
        Me.TabPlayLists.TabIndex = 8
        Me.TabPlayLists.Text = "PlayLists"
        Me.TabPlayLists.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.AllowDrop = True
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(751, 261)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(76, 26)
        Me.TextBox1.TabIndex = 48
        Me.TextBox1.Text = "Unlimited"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(431, 262)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(314, 25)
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "Maximum number of entries in playlist files :"
        '
        'ProgressBarPlaylists
        '
        Me.ProgressBarPlaylists.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ProgressBarPlaylists.Location = New System.Drawing.Point(434, 296)
        Me.ProgressBarPlaylists.Name = "ProgressBarPlaylists"
        Me.ProgressBarPlaylists.Size = New System.Drawing.Size(716, 25)
        Me.ProgressBarPlaylists.TabIndex = 46
        '
        'CheckBoxPlaylistUnkownEntries
        '
        Me.CheckBoxPlaylistUnkownEntries.AutoSize = True
        Me.CheckBoxPlaylistUnkownEntries.Enabled = False
        Me.CheckBoxPlaylistUnkownEntries.Location = New System.Drawing.Point(48, 170)
        Me.CheckBoxPlaylistUnkownEntries.Name = "CheckBoxPlaylistUnkownEntries"
        Me.CheckBoxPlaylistUnkownEntries.Size = New System.Drawing.Size(404, 17)
        Me.CheckBoxPlaylistUnkownEntries.TabIndex = 45
        Me.CheckBoxPlaylistUnkownEntries.Text = "Create playlist for unknown/invalid entries. Example ""PlaylistYearUnknown.m3u"""
        Me.CheckBoxPlaylistUnkownEntries.UseVisualStyleBackColor = True
        '
        'ListBoxPlaylist
        '
        Me.ListBoxPlaylist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxPlaylist.FormattingEnabled = True
        Me.ListBoxPlaylist.ItemHeight = 16
        Me.ListBoxPlaylist.Location = New System.Drawing.Point(50, 327)
        Me.ListBoxPlaylist.Name = "ListBoxPlaylist"
        Me.ListBoxPlaylist.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBoxPlaylist.Size = New System.Drawing.Size(1100, 420)
        Me.ListBoxPlaylist.TabIndex = 44
        Me.ToolTipListbox.SetToolTip(Me.ListBoxPlaylist, "Select lines with the mouse." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Press ENTER to copy to clipboard.")
        '
        'CheckBoxPlayListHigherRating
        '
        Me.CheckBoxPlayListHigherRating.AutoSize = True
        Me.CheckBoxPlayListHigherRating.Enabled = False
        Me.CheckBoxPlayListHigherRating.Location = New System.Drawing.Point(805, 101)
        Me.CheckBoxPlayListHigherRating.Name = "CheckBoxPlayListHigherRating"
        Me.CheckBoxPlayListHigherRating.Size = New System.Drawing.Size(301, 17)
        Me.CheckBoxPlayListHigherRating.TabIndex = 43
        Me.CheckBoxPlayListHigherRating.Text = "Include higer rating. Example: ""PlaylistRating3-5stars.m3u"""
        Me.CheckBoxPlayListHigherRating.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(45, 230)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(195, 25)
        Me.Label17.TabIndex = 42
        Me.Label17.Text = "Location playlist files :"
        '
        'LabelPlaylistFolder
        '
        Me.LabelPlaylistFolder.BackColor = System.Drawing.Color.LightGray
        Me.LabelPlaylistFolder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelPlaylistFolder.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPlaylistFolder.Location = New System.Drawing.Point(240, 229)
        Me.LabelPlaylistFolder.Name = "LabelPlaylistFolder"
        Me.LabelPlaylistFolder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelPlaylistFolder.Size = New System.Drawing.Size(910, 25)
        Me.LabelPlaylistFolder.TabIndex = 41
        Me.LabelPlaylistFolder.Text = "Click to select playlist folder"
        '
        'CheckBoxPlaylistRandomize
        '
        Me.CheckBoxPlaylistRandomize.AutoSize = True
        Me.CheckBoxPlaylistRandomize.Checked = True
        Me.CheckBoxPlaylistRandomize.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPlaylistRandomize.Location = New System.Drawing.Point(48, 193)
        Me.CheckBoxPlaylistRandomize.Name = "CheckBoxPlaylistRandomize"
        Me.CheckBoxPlaylistRandomize.Size = New System.Drawing.Size(124, 18)
        Me.CheckBoxPlaylistRandomize.TabIndex = 40
        Me.CheckBoxPlaylistRandomize.Text = "Randomize playlists"
        Me.CheckBoxPlaylistRandomize.UseCompatibleTextRendering = True
        Me.CheckBoxPlaylistRandomize.UseVisualStyleBackColor = True
        '
        'CheckBoxPlaylistLanguage
        '
        Me.CheckBoxPlaylistLanguage.AutoSize = True
        Me.CheckBoxPlaylistLanguage.Checked = True
        Me.CheckBoxPlaylistLanguage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPlaylistLanguage.Location = New System.Drawing.Point(48, 147)
        Me.CheckBoxPlaylistLanguage.Name = "CheckBoxPlaylistLanguage"
        Me.CheckBoxPlaylistLanguage.Size = New System.Drawing.Size(470, 17)
        Me.CheckBoxPlaylistLanguage.TabIndex = 39
        Me.CheckBoxPlaylistLanguage.Text = "TLAN Language : Create playlist for every Language. Example ""PlaylistLanguageEngl" & _
            "ish.m3u"""
        Me.CheckBoxPlaylistLanguage.UseVisualStyleBackColor = True
        '
        'CheckBoxPlaylistGenre
        '
        Me.CheckBoxPlaylistGenre.AutoSize = True
        Me.CheckBoxPlaylistGenre.Checked = True
        Me.CheckBoxPlaylistGenre.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPlaylistGenre.Location = New System.Drawing.Point(48, 124)
        Me.CheckBoxPlaylistGenre.Name = "CheckBoxPlaylistGenre"
        Me.CheckBoxPlaylistGenre.Size = New System.Drawing.Size(441, 17)
        Me.CheckBoxPlaylistGenre.TabIndex = 38
        Me.CheckBoxPlaylistGenre.Text = "TCON Genre : Create playlist for every value of Genre. Example ""PlaylistGenrePop." & _
            "m3u"""
        Me.CheckBoxPlaylistGenre.UseVisualStyleBackColor = True
        '
        'ButtonGeneratePlaylists
        '
        Me.ButtonGeneratePlaylists.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGeneratePlaylists.Location = New System.Drawing.Point(50, 294)
        Me.ButtonGeneratePlaylists.Name = "ButtonGeneratePlaylists"
        Me.ButtonGeneratePlaylists.Size = New System.Drawing.Size(164, 25)
        Me.ButtonGeneratePlaylists.TabIndex = 36
        Me.ButtonGeneratePlaylists.Text = "Generate Playlists"
        Me.ButtonGeneratePlaylists.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonGeneratePlaylists.UseVisualStyleBackColor = True
        '
        'TextBoxAction
        '
        Me.TextBoxAction.AllowDrop = True
        Me.TextBoxAction.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxAction.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAction.Location = New System.Drawing.Point(240, 296)
        Me.TextBoxAction.Name = "TextBoxAction"
        Me.TextBoxAction.Size = New System.Drawing.Size(168, 19)
        Me.TextBoxAction.TabIndex = 35
        '
        'TextBoxPlaylistPrefix
        '
        Me.TextBoxPlaylistPrefix.AllowDrop = True
        Me.TextBoxPlaylistPrefix.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPlaylistPrefix.Location = New System.Drawing.Point(240, 261)
        Me.TextBoxPlaylistPrefix.Name = "TextBoxPlaylistPrefix"
        Me.TextBoxPlaylistPrefix.Size = New System.Drawing.Size(168, 26)
        Me.TextBoxPlaylistPrefix.TabIndex = 35
        Me.TextBoxPlaylistPrefix.Text = "Playlist"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(45, 264)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(195, 25)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Prefix text playlist file name :"
        '
        'CheckBoxPlaylistDecade
        '
        Me.CheckBoxPlaylistDecade.AutoSize = True
        Me.CheckBoxPlaylistDecade.Checked = True
        Me.CheckBoxPlaylistDecade.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPlaylistDecade.Location = New System.Drawing.Point(805, 79)
        Me.CheckBoxPlaylistDecade.Name = "CheckBoxPlaylistDecade"
        Me.CheckBoxPlaylistDecade.Size = New System.Drawing.Size(345, 17)
        Me.CheckBoxPlaylistDecade.TabIndex = 33
        Me.CheckBoxPlaylistDecade.Text = "Create a playlist for every decade. Example: ""PlaylistYear199x.m3u"""
        Me.CheckBoxPlaylistDecade.UseVisualStyleBackColor = True
        '
        'CheckBoxPlaylistRating
        '
        Me.CheckBoxPlaylistRating.AutoSize = True
        Me.CheckBoxPlaylistRating.Checked = True
        Me.CheckBoxPlaylistRating.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPlaylistRating.Location = New System.Drawing.Point(48, 101)
        Me.CheckBoxPlaylistRating.Name = "CheckBoxPlaylistRating"
        Me.CheckBoxPlaylistRating.Size = New System.Drawing.Size(696, 17)
        Me.CheckBoxPlaylistRating.TabIndex = 31
        Me.CheckBoxPlaylistRating.Text = "POPM Rating : Create playlist for each star rating. Example ""PlaylistRating1star." & _
            "m3u"" (1*=1-31, 2*=32-95, 3*=96-159, 4*=160-223, 5*=224-255)"
        Me.CheckBoxPlaylistRating.UseVisualStyleBackColor = True
        '
        'CheckBoxPlaylistYear
        '
        Me.CheckBoxPlaylistYear.AutoSize = True
        Me.CheckBoxPlaylistYear.Checked = True
        Me.CheckBoxPlaylistYear.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPlaylistYear.Location = New System.Drawing.Point(48, 79)
        Me.CheckBoxPlaylistYear.Name = "CheckBoxPlaylistYear"
        Me.CheckBoxPlaylistYear.Size = New System.Drawing.Size(596, 17)
        Me.CheckBoxPlaylistYear.TabIndex = 30
        Me.CheckBoxPlaylistYear.TabStop = False
        Me.CheckBoxPlaylistYear.Text = "TYER Year : Create playlist for every value of Year. Example: ""PlaylistYear1992.m" & _
            "3u"" (Year must be between 1900-3000)"
        Me.CheckBoxPlaylistYear.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(45, 29)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(1105, 60)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = resources.GetString("Label15.Text")
        '
        'TabAbout
        '
        Me.TabAbout.Controls.Add(Me.Label6)
        Me.TabAbout.Location = New System.Drawing.Point(4, 22)
        Me.TabAbout.Name = "TabAbout"
        Me.TabAbout.Size = New System.Drawing.Size(1192, 761)
        Me.TabAbout.TabIndex = 4
        Me.TabAbout.Text = "About"
        Me.TabAbout.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(38, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1112, 388)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = resources.GetString("Label6.Text")
        '
        'FolderBrowserDialogInvoer
        '
        Me.FolderBrowserDialogInvoer.Description = "Locatie van de mp3 files"
        Me.FolderBrowserDialogInvoer.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.FolderBrowserDialogInvoer.SelectedPath = "C:\"
        Me.FolderBrowserDialogInvoer.ShowNewFolderButton = False
        '
        'SinglesChecks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 785)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "SinglesChecks"
        Me.Text = "SinglesChecks"
        Me.TabControl1.ResumeLayout(False)
        Me.TabInput.ResumeLayout(False)
        Me.TabInput.PerformLayout()
        CType(Me.SinglesDirGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCheck1.ResumeLayout(False)
        Me.TabCheck1.PerformLayout()
        Me.TabCheck2.ResumeLayout(False)
        Me.TabCheck3.ResumeLayout(False)
        Me.TabListTags.ResumeLayout(False)
        Me.TabLyricsLanguage.ResumeLayout(False)
        Me.TabLyricsLanguage.PerformLayout()
        Me.TabDeleteFrame.ResumeLayout(False)
        Me.TabDeleteFrame.PerformLayout()
        Me.TabPlayLists.ResumeLayout(False)
        Me.TabPlayLists.PerformLayout()
        Me.TabAbout.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabInput As System.Windows.Forms.TabPage
    Friend WithEvents TabCheck1 As System.Windows.Forms.TabPage
    Friend WithEvents FolderBrowserDialogInvoer As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents LabelInvoerFolder As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NbrOfFilesLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SinglesCheck1ListBox As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Check1Button As System.Windows.Forms.Button
    Friend WithEvents TabCheck2 As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SinglesCheck2ListBox As System.Windows.Forms.ListBox
    Friend WithEvents Check2Button As System.Windows.Forms.Button
    Friend WithEvents Check1ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Check2ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents TabCheck3 As System.Windows.Forms.TabPage
    Friend WithEvents TabAbout As System.Windows.Forms.TabPage
    Friend WithEvents Check3ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents SinglesCheck3ListBox As System.Windows.Forms.ListBox
    Friend WithEvents Check3Button As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabListTags As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Check4ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Check4Button As System.Windows.Forms.Button
    Friend WithEvents SinglesCheck4ListBox As System.Windows.Forms.ListBox
    Friend WithEvents TabLyricsLanguage As System.Windows.Forms.TabPage
    Friend WithEvents CheckLyricsLanProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents LyricLanExecuteButton As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SinglesCheckLyricsLanListBox As System.Windows.Forms.ListBox
    Friend WithEvents LanguageInput As System.Windows.Forms.TextBox
    Friend WithEvents TabDeleteFrame As System.Windows.Forms.TabPage
    Friend WithEvents CheckBoxDeleteFrameRating As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDeleteFrameLanguage As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDeleteFramePicture As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDeleteFrameLyricsUnSynced As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDeleteFrameLyricsSynced As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDeleteFrameYear As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDeleteFrameArtist As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDeleteFrameAlbum As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDeleteFrameGenre As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDeleteFrameComment As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDeleteFrameTrack As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDeleteFrameTitle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDeleteFrameContentGroup As System.Windows.Forms.CheckBox
    Friend WithEvents SinglesCheckRemoveTagsListBox As System.Windows.Forms.ListBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAdditionalFramesToKeep As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents RemoveTagsProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents RemoveTagsExecuteButton As System.Windows.Forms.Button
    Friend WithEvents TabPlayLists As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxPlaylistPrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPlaylistDecade As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPlaylistRating As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPlaylistYear As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ListBoxPlaylist As System.Windows.Forms.ListBox
    Friend WithEvents CheckBoxPlayListHigherRating As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LabelPlaylistFolder As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPlaylistRandomize As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPlaylistLanguage As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPlaylistGenre As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonGeneratePlaylists As System.Windows.Forms.Button
    Friend WithEvents CheckBoxPlaylistUnkownEntries As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ProgressBarPlaylists As System.Windows.Forms.ProgressBar
    Friend WithEvents TextBoxAction As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxInclSubDir As System.Windows.Forms.CheckBox
    Friend WithEvents SinglesDirGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SingleTrack As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SinglePath As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxCheck1SurpressIgnore As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTipListbox As System.Windows.Forms.ToolTip

End Class
