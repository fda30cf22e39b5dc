Partial Class frmRadio
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRadio))
        Me.FirstLabel = New System.Windows.Forms.Label
        Me.SecondLabel = New System.Windows.Forms.Label
        Me.ThirdLabel = New System.Windows.Forms.Label
        Me.FourthLabel = New System.Windows.Forms.Label
        Me.FifthLabel = New System.Windows.Forms.Label
        Me.SixthLabel = New System.Windows.Forms.Label
        Me.FirstTextBox = New System.Windows.Forms.TextBox
        Me.SecondTextBox = New System.Windows.Forms.TextBox
        Me.ThirdTextBox = New System.Windows.Forms.TextBox
        Me.FourthTextBox = New System.Windows.Forms.TextBox
        Me.FifthTextBox = New System.Windows.Forms.TextBox
        Me.FirstComboBox = New System.Windows.Forms.ComboBox
        Me.MainMenuStrip = New System.Windows.Forms.MenuStrip
        Me.FirstMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EleventhMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.SetPlayMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.SecondMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThirdMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FourthMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FifthMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.SixthMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.SeventhMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EighthMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NinthMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.SetPauseMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.SetRecordMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem2_14 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem2_15 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSeparator2_16 = New System.Windows.Forms.ToolStripSeparator
        Me.TenthMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WhatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_PreviewClientReport = New System.Windows.Forms.ToolStripMenuItem
        Me.PreviewStatusReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetFileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SetOpenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetRefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSaveMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetExitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetCopyMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetCutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetRedoMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.XMLReportSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.SetUndoMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetPasteMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem5_11 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetHelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.SetFindMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem6_4 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetReplaceMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem6_6 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetPrintMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem6_8 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetThemeMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetLogMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem7_3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetFavoritesMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_ByDateDescending = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem8_3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem8_4 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.SetPreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.SetAboutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetHelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.SetContentsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem9_9 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem9_11 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem9_12 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetEditMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SetIndexMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.RadioHistoryOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OPtionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetStopMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSeparator10_6 = New System.Windows.Forms.ToolStripSeparator
        Me.SetSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SetStationMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MainGroupBox = New System.Windows.Forms.GroupBox
        Me.SetSearchTextBox = New System.Windows.Forms.TextBox
        Me.FourteenthLabel = New System.Windows.Forms.Label
        Me.FifteenthLabel = New System.Windows.Forms.Label
        Me.SixteenthLabel = New System.Windows.Forms.Label
        Me.SeventeenthLabel = New System.Windows.Forms.Label
        Me.TwelfthLabel = New System.Windows.Forms.Label
        Me.EleventhTextBox = New System.Windows.Forms.TextBox
        Me.TwelfthTextBox = New System.Windows.Forms.TextBox
        Me.ThirteenthTextBox = New System.Windows.Forms.TextBox
        Me.FourteenthTextBox = New System.Windows.Forms.TextBox
        Me.ThirteenthLabel = New System.Windows.Forms.Label
        Me.SecondButton = New System.Windows.Forms.Button
        Me.NinthLabel = New System.Windows.Forms.Label
        Me.TenthTextBox = New System.Windows.Forms.TextBox
        Me.TenthLabel = New System.Windows.Forms.Label
        Me.EleventhLabel = New System.Windows.Forms.Label
        Me.SixthTextBox = New System.Windows.Forms.TextBox
        Me.SeventhTextBox = New System.Windows.Forms.TextBox
        Me.EighthTextBox = New System.Windows.Forms.TextBox
        Me.FirstButton = New System.Windows.Forms.Button
        Me.MainBindingNavigator = New System.Windows.Forms.BindingNavigator(Me._components)
        Me.MainBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.FirstToolLabel = New System.Windows.Forms.ToolStripLabel
        Me.ThirdToolButton = New System.Windows.Forms.ToolStripButton
        Me.FourthToolButton = New System.Windows.Forms.ToolStripButton
        Me.FourthSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.FirstToolTextBox = New System.Windows.Forms.ToolStripTextBox
        Me.FifthSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.FifthToolButton = New System.Windows.Forms.ToolStripButton
        Me.SixthToolButton = New System.Windows.Forms.ToolStripButton
        Me.SixthSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.FirstToolButton = New System.Windows.Forms.ToolStripButton
        Me.SecondToolButton = New System.Windows.Forms.ToolStripButton
        Me.NinthTextBox = New System.Windows.Forms.TextBox
        Me.SecondComboBox = New System.Windows.Forms.ComboBox
        Me.SeventhLabel = New System.Windows.Forms.Label
        Me.EighthLabel = New System.Windows.Forms.Label
        Me.SetStartButton = New System.Windows.Forms.Button
        Me.SetStatusLabel = New System.Windows.Forms.Label
        Me.SetSourceComboBox = New System.Windows.Forms.ComboBox
        Me.SetSourceLabel = New System.Windows.Forms.Label
        Me.SetTargetComboBox = New System.Windows.Forms.ComboBox
        Me.SetVolumeLabel = New System.Windows.Forms.Label
        Me.SetPlayButton = New System.Windows.Forms.Button
        Me.SetNameTextBox = New System.Windows.Forms.TextBox
        Me.SetNameLabel = New System.Windows.Forms.Label
        Me.SetFrequencyLabel = New System.Windows.Forms.Label
        Me.SetFrequencyTextBox = New System.Windows.Forms.TextBox
        Me.lbl_AdvancedQuery = New System.Windows.Forms.TextBox
        Me.txt_ResultsCount = New System.Windows.Forms.Label
        Me.MainMenuStrip.SuspendLayout()
        Me.MainGroupBox.SuspendLayout()
        CType(Me.MainBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainBindingNavigator.SuspendLayout()
        CType(Me.MainBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.Location = New System.Drawing.Point(12, 33)
        Me.FirstLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FirstLabel.Name = "txtclient"
        Me.FirstLabel.Size = New System.Drawing.Size(72, 13)
        Me.FirstLabel.TabIndex = 0
        Me.FirstLabel.Text = "Client Number"
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.Location = New System.Drawing.Point(12, 56)
        Me.SecondLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.SecondLabel.Name = "txtunit"
        Me.SecondLabel.Size = New System.Drawing.Size(78, 13)
        Me.SecondLabel.TabIndex = 3
        Me.SecondLabel.Text = "Serial Number"
        '
        'ThirdLabel
        '
        Me.ThirdLabel.AutoSize = True
        Me.ThirdLabel.Location = New System.Drawing.Point(12, 79)
        Me.ThirdLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ThirdLabel.Name = "txtstyle"
        Me.ThirdLabel.Size = New System.Drawing.Size(34, 13)
        Me.ThirdLabel.TabIndex = 4
        Me.ThirdLabel.Text = "Style:"
        '
        'FourthLabel
        '
        Me.FourthLabel.AutoSize = True
        Me.FourthLabel.Location = New System.Drawing.Point(11, 99)
        Me.FourthLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FourthLabel.Name = "txtserial"
        Me.FourthLabel.Size = New System.Drawing.Size(66, 13)
        Me.FourthLabel.TabIndex = 5
        Me.FourthLabel.Text = "Manuf S/N"
        '
        'FifthLabel
        '
        Me.FifthLabel.AutoSize = True
        Me.FifthLabel.Location = New System.Drawing.Point(11, 137)
        Me.FifthLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FifthLabel.Name = "txtread"
        Me.FifthLabel.Size = New System.Drawing.Size(76, 13)
        Me.FifthLabel.TabIndex = 6
        Me.FifthLabel.Text = "Last Read Date"
        '
        'SixthLabel
        '
        Me.SixthLabel.AutoSize = True
        Me.SixthLabel.Location = New System.Drawing.Point(11, 113)
        Me.SixthLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.SixthLabel.Name = "txtend"
        Me.SixthLabel.Size = New System.Drawing.Size(78, 13)
        Me.SixthLabel.TabIndex = 7
        Me.SixthLabel.Text = "12-Mon.EndDate"
        '
        'FirstTextBox
        '
        Me.FirstTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FirstTextBox.Location = New System.Drawing.Point(104, 31)
        Me.FirstTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.FirstTextBox.Name = "txt_Client"
        Me.FirstTextBox.ReadOnly = True
        Me.FirstTextBox.Size = New System.Drawing.Size(44, 20)
        Me.FirstTextBox.TabIndex = 8
        '
        'SecondTextBox
        '
        Me.SecondTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SecondTextBox.Location = New System.Drawing.Point(104, 54)
        Me.SecondTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.SecondTextBox.Name = "txt_UnitNo"
        Me.SecondTextBox.ReadOnly = True
        Me.SecondTextBox.Size = New System.Drawing.Size(44, 20)
        Me.SecondTextBox.TabIndex = 9
        '
        'ThirdTextBox
        '
        Me.ThirdTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ThirdTextBox.Location = New System.Drawing.Point(104, 76)
        Me.ThirdTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ThirdTextBox.Name = "txt_StyleID"
        Me.ThirdTextBox.ReadOnly = True
        Me.ThirdTextBox.Size = New System.Drawing.Size(146, 20)
        Me.ThirdTextBox.TabIndex = 10
        '
        'FourthTextBox
        '
        Me.FourthTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FourthTextBox.Location = New System.Drawing.Point(104, 109)
        Me.FourthTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.FourthTextBox.Name = "txt_Serial"
        Me.FourthTextBox.ReadOnly = True
        Me.FourthTextBox.Size = New System.Drawing.Size(76, 20)
        Me.FourthTextBox.TabIndex = 11
        '
        'FifthTextBox
        '
        Me.FifthTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FifthTextBox.Location = New System.Drawing.Point(104, 135)
        Me.FifthTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.FifthTextBox.Name = "txt_End"
        Me.FifthTextBox.ReadOnly = True
        Me.FifthTextBox.Size = New System.Drawing.Size(94, 20)
        Me.FifthTextBox.TabIndex = 12
        '
        'FirstComboBox
        '
        Me.FirstComboBox.FormattingEnabled = True
        Me.FirstComboBox.Location = New System.Drawing.Point(468, 33)
        Me.FirstComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.FirstComboBox.Name = "cboProducts"
        Me.FirstComboBox.Size = New System.Drawing.Size(189, 21)
        Me.FirstComboBox.TabIndex = 0
        '
        'MainMenuStrip
        '
        Me.MainMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FirstMenuItem, Me.ThirdMenuItem, Me.WhatToolStripMenuItem, Me.SetFileMenu, Me.SetToolsMenu, Me.SetHelpMenu, Me.SetThemeMenuItem, Me.MenuItem8, Me.MenuItem9, Me.SetEditMenu})
        Me.MainMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainMenuStrip.Name = "MenuStrip1"
        Me.MainMenuStrip.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MainMenuStrip.Size = New System.Drawing.Size(676, 24)
        Me.MainMenuStrip.TabIndex = 14
        Me.MainMenuStrip.Text = "MenuStrip1"
        '
        'FirstMenuItem
        '
        Me.FirstMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EleventhMenuItem, Me.SetSeparator3, Me.SetPlayMenuItem, Me.SetSeparator4, Me.SecondMenuItem})
        Me.FirstMenuItem.Name = "JobToolStripMenuItem"
        Me.FirstMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FirstMenuItem.Text = "Job"
        '
        'EleventhMenuItem
        '
        Me.EleventhMenuItem.Name = "RadioToolStripMenuItem"
        Me.EleventhMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.EleventhMenuItem.Text = "Radio History"
        '
        'SetSeparator3
        '
        Me.SetSeparator3.Name = "ToolStripSeparator4"
        Me.SetSeparator3.Size = New System.Drawing.Size(148, 6)
        '
        'SetPlayMenuItem
        '
        Me.SetPlayMenuItem.Name = "GridToolStripMenuItem"
        Me.SetPlayMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.SetPlayMenuItem.Text = "Grid"
        '
        'SetSeparator4
        '
        Me.SetSeparator4.Name = "ToolStripSeparator1"
        Me.SetSeparator4.Size = New System.Drawing.Size(148, 6)
        '
        'SecondMenuItem
        '
        Me.SecondMenuItem.Name = "mnu_Exit"
        Me.SecondMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.SecondMenuItem.Text = "Exit"
        '
        'ThirdMenuItem
        '
        Me.ThirdMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FourthMenuItem, Me.FifthMenuItem, Me.FirstSeparator, Me.SixthMenuItem, Me.SecondSeparator, Me.SeventhMenuItem, Me.EighthMenuItem, Me.NinthMenuItem, Me.ThirdSeparator, Me.SetPauseMenuItem, Me.SetSeparator5, Me.SetRecordMenuItem, Me.SetSeparator6, Me.MenuItem2_14, Me.MenuItem2_15, Me.MenuSeparator2_16, Me.TenthMenuItem})
        Me.ThirdMenuItem.Name = "EditToolStripMenuItem"
        Me.ThirdMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.ThirdMenuItem.Text = "Edit"
        '
        'FourthMenuItem
        '
        Me.FourthMenuItem.Name = "mnu_EditJob"
        Me.FourthMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.FourthMenuItem.Text = "Edit Job Options..."
        '
        'FifthMenuItem
        '
        Me.FifthMenuItem.Name = "mnu_EditRadio"
        Me.FifthMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.FifthMenuItem.Text = "Edit Radio Item Options..."
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = "ToolStripSeparator2"
        Me.FirstSeparator.Size = New System.Drawing.Size(225, 6)
        '
        'SixthMenuItem
        '
        Me.SixthMenuItem.Name = "mnu_EditGrid"
        Me.SixthMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.SixthMenuItem.Text = "Edit Grid Options..."
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = "ToolStripSeparator11"
        Me.SecondSeparator.Size = New System.Drawing.Size(225, 6)
        '
        'SeventhMenuItem
        '
        Me.SeventhMenuItem.Name = "DeleteCurrentRecordToolStripMenuItem"
        Me.SeventhMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.SeventhMenuItem.Text = "Delete Current Radio Record"
        '
        'EighthMenuItem
        '
        Me.EighthMenuItem.Name = "AddRecordToolStripMenuItem1"
        Me.EighthMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.EighthMenuItem.Text = "Add Radio Record"
        '
        'NinthMenuItem
        '
        Me.NinthMenuItem.Name = StringResources.DecodeString(1981838666)
        Me.NinthMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.NinthMenuItem.Text = StringResources.DecodeString(1981838690)
        '
        'ThirdSeparator
        '
        Me.ThirdSeparator.Name = StringResources.DecodeString(1981838594)
        Me.ThirdSeparator.Size = New System.Drawing.Size(225, 6)
        '
        'SetPauseMenuItem
        '
        Me.SetPauseMenuItem.Name = StringResources.DecodeString(1981838621)
        Me.SetPauseMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.SetPauseMenuItem.Text = StringResources.DecodeString(1981838646)
        '
        'SetSeparator5
        '
        Me.SetSeparator5.Name = StringResources.DecodeString(1981838800)
        Me.SetSeparator5.Size = New System.Drawing.Size(225, 6)
        '
        'SetRecordMenuItem
        '
        Me.SetRecordMenuItem.Name = StringResources.DecodeString(1981838826)
        Me.SetRecordMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.SetRecordMenuItem.Text = "Fax Reports Test"
        '
        'SetSeparator6
        '
        Me.SetSeparator6.Name = StringResources.DecodeString(1981838728)
        Me.SetSeparator6.Size = New System.Drawing.Size(225, 6)
        '
        'MenuItem2_14
        '
        Me.MenuItem2_14.Name = StringResources.DecodeString(1981838754)
        Me.MenuItem2_14.Size = New System.Drawing.Size(228, 22)
        Me.MenuItem2_14.Text = StringResources.DecodeString(1981838782)
        '
        'MenuItem2_15
        '
        Me.MenuItem2_15.Name = StringResources.DecodeString(1981838427)
        Me.MenuItem2_15.Size = New System.Drawing.Size(228, 22)
        Me.MenuItem2_15.Text = StringResources.DecodeString(1981838452)
        '
        'MenuSeparator2_16
        '
        Me.MenuSeparator2_16.Name = StringResources.DecodeString(1981838350)
        Me.MenuSeparator2_16.Size = New System.Drawing.Size(225, 6)
        '
        'TenthMenuItem
        '
        Me.TenthMenuItem.Name = StringResources.DecodeString(1981838379)
        Me.TenthMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.TenthMenuItem.Text = StringResources.DecodeString(1981838399)
        '
        'WhatToolStripMenuItem
        '
        Me.WhatToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_PreviewClientReport, Me.PreviewStatusReportToolStripMenuItem})
        Me.WhatToolStripMenuItem.Name = "WhatToolStripMenuItem"
        Me.WhatToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.WhatToolStripMenuItem.Text = "What ?"
        '
        'mnu_PreviewClientReport
        '
        Me.mnu_PreviewClientReport.Name = "mnu_PreviewClientReport"
        Me.mnu_PreviewClientReport.Size = New System.Drawing.Size(165, 22)
        Me.mnu_PreviewClientReport.Text = " PreviewClientReport"
        Me.mnu_PreviewClientReport.ToolTipText = "Preview Combined Client Report of Radios"
        '
        'PreviewStatusReportToolStripMenuItem
        '
        Me.PreviewStatusReportToolStripMenuItem.Name = "PreviewStatusReportToolStripMenuItem"
        Me.PreviewStatusReportToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.PreviewStatusReportToolStripMenuItem.Text = "Preview Status Report"
        Me.PreviewStatusReportToolStripMenuItem.ToolTipText = "Preview Location Report of Radios"
        '
        'SetFileMenu
        '
        Me.SetFileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetOpenMenuItem, Me.SetRefreshMenuItem})
        Me.SetFileMenu.Name = "ImproveLogToolStripMenuItem"
        Me.SetFileMenu.Size = New System.Drawing.Size(85, 20)
        Me.SetFileMenu.Text = "Improve Log"
        '
        'SetOpenMenuItem
        '
        Me.SetOpenMenuItem.Name = "QuickListReportToolStripMenuItem"
        Me.SetOpenMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.SetOpenMenuItem.Text = "Quick List Report (Options)"
        '
        'SetRefreshMenuItem
        '
        Me.SetRefreshMenuItem.Name = "FaxMessagesToolStripMenuItem"
        Me.SetRefreshMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.SetRefreshMenuItem.Text = "Fax Reports Test"
        '
        'SetToolsMenu
        '
        Me.SetToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetSaveMenuItem, Me.SetExitMenuItem, Me.SetCopyMenuItem, Me.SetCutMenuItem, Me.SetRedoMenuItem, Me.ToolStripSeparator9, Me.XMLReportSettingsToolStripMenuItem, Me.ToolStripSeparator8, Me.SetUndoMenuItem, Me.SetPasteMenuItem, Me.MenuItem5_11})
        Me.SetToolsMenu.Name = "SettingsToolStripMenuItem1"
        Me.SetToolsMenu.Size = New System.Drawing.Size(59, 20)
        Me.SetToolsMenu.Text = "Options"
        '
        'SetSaveMenuItem
        '
        Me.SetSaveMenuItem.Name = "mnu_EmailOptions"
        Me.SetSaveMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.SetSaveMenuItem.Text = "Fax Options..."
        '
        'SetExitMenuItem
        '
        Me.SetExitMenuItem.Name = "mnu_CertSetup"
        Me.SetExitMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.SetExitMenuItem.Text = "Cert Options..."
        '
        'SetCopyMenuItem
        '
        Me.SetCopyMenuItem.Name = "mnu_Options"
        Me.SetCopyMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.SetCopyMenuItem.Text = "General Options..."
        '
        'SetCutMenuItem
        '
        Me.SetCutMenuItem.Name = "DeleterOptionsToolStripMenuItem"
        Me.SetCutMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.SetCutMenuItem.Text = "Retention Options..."
        '
        'SetRedoMenuItem
        '
        Me.SetRedoMenuItem.Name = StringResources.DecodeString(1981837583)
        Me.SetRedoMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.SetRedoMenuItem.Text = StringResources.DecodeString(1981837609)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(182, 6)
        '
        'XMLReportSettingsToolStripMenuItem
        '
        Me.XMLReportSettingsToolStripMenuItem.Name = "XMLReportSettingsToolStripMenuItem"
        Me.XMLReportSettingsToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.XMLReportSettingsToolStripMenuItem.Text = "XML Report Settings..."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(182, 6)
        '
        'SetUndoMenuItem
        '
        Me.SetUndoMenuItem.Name = "FormattingToolStripMenuItem"
        Me.SetUndoMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.SetUndoMenuItem.Text = "Pricing Options..."
        '
        'SetPasteMenuItem
        '
        Me.SetPasteMenuItem.Name = "mnu_JobDetailOptions"
        Me.SetPasteMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.SetPasteMenuItem.Text = "Job Detail Options..."
        '
        'MenuItem5_11
        '
        Me.MenuItem5_11.Name = StringResources.DecodeString(1981837323)
        Me.MenuItem5_11.Size = New System.Drawing.Size(185, 22)
        Me.MenuItem5_11.Text = StringResources.DecodeString(1981837353)
        '
        'SetHelpMenu
        '
        Me.SetHelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetSelectAllMenuItem, Me.SetSeparator7, Me.SetFindMenuItem, Me.MenuItem6_4, Me.SetReplaceMenuItem, Me.MenuItem6_6, Me.SetPrintMenuItem, Me.MenuItem6_8})
        Me.SetHelpMenu.Name = "PreviewRadioHistoryToolStripMenuItem"
        Me.SetHelpMenu.Size = New System.Drawing.Size(58, 20)
        Me.SetHelpMenu.Text = "Tests"
        '
        'SetSelectAllMenuItem
        '
        Me.SetSelectAllMenuItem.Name = "AddEnteryToClientHistoryLogToolStripMenuItem"
        Me.SetSelectAllMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.SetSelectAllMenuItem.Text = "Add Entery To Client History Log"
        '
        'SetSeparator7
        '
        Me.SetSeparator7.Name = StringResources.DecodeString(1981837454)
        Me.SetSeparator7.Size = New System.Drawing.Size(337, 6)
        '
        'SetFindMenuItem
        '
        Me.SetFindMenuItem.Name = StringResources.DecodeString(1981837480)
        Me.SetFindMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.SetFindMenuItem.Text = StringResources.DecodeString(1981838149)
        '
        'MenuItem6_4
        '
        Me.MenuItem6_4.Name = StringResources.DecodeString(1981838173)
        Me.MenuItem6_4.Size = New System.Drawing.Size(340, 22)
        Me.MenuItem6_4.Text = StringResources.DecodeString(1981838206)
        '
        'SetReplaceMenuItem
        '
        Me.SetReplaceMenuItem.Name = StringResources.DecodeString(1981838119)
        Me.SetReplaceMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.SetReplaceMenuItem.Text = StringResources.DecodeString(1981838275)
        '
        'MenuItem6_6
        '
        Me.MenuItem6_6.Name = StringResources.DecodeString(1981838307)
        Me.MenuItem6_6.Size = New System.Drawing.Size(340, 22)
        Me.MenuItem6_6.Text = StringResources.DecodeString(1981838334)
        '
        'SetPrintMenuItem
        '
        Me.SetPrintMenuItem.Name = StringResources.DecodeString(1981838251)
        Me.SetPrintMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.SetPrintMenuItem.Text = StringResources.DecodeString(1981837890)
        '
        'MenuItem6_8
        '
        Me.MenuItem6_8.Name = StringResources.DecodeString(1981837931)
        Me.MenuItem6_8.Size = New System.Drawing.Size(340, 22)
        Me.MenuItem6_8.Text = StringResources.DecodeString(1981837838)
        '
        'SetThemeMenuItem
        '
        Me.SetThemeMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetLogMenuItem, Me.SetSeparator8, Me.MenuItem7_3})
        Me.SetThemeMenuItem.Name = StringResources.DecodeString(1981838027)
        Me.SetThemeMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.SetThemeMenuItem.Text = StringResources.DecodeString(1981838040)
        '
        'SetLogMenuItem
        '
        Me.SetLogMenuItem.Name = StringResources.DecodeString(1981838056)
        Me.SetLogMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.SetLogMenuItem.Text = StringResources.DecodeString(1981838079)
        '
        'SetSeparator8
        '
        Me.SetSeparator8.Name = StringResources.DecodeString(1981837979)
        Me.SetSeparator8.Size = New System.Drawing.Size(196, 6)
        '
        'MenuItem7_3
        '
        Me.MenuItem7_3.Name = StringResources.DecodeString(1981838005)
        Me.MenuItem7_3.Size = New System.Drawing.Size(199, 22)
        Me.MenuItem7_3.Text = StringResources.DecodeString(1981836621)
        '
        'MenuItem8
        '
        Me.MenuItem8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetFavoritesMenuItem, Me.mnu_ByDateDescending, Me.MenuItem8_3, Me.MenuItem8_4})
        Me.MenuItem8.Name = StringResources.DecodeString(1981836649)
        Me.MenuItem8.Size = New System.Drawing.Size(82, 20)
        Me.MenuItem8.Text = StringResources.DecodeString(1981836660)
        '
        'SetFavoritesMenuItem
        '
        Me.SetFavoritesMenuItem.Name = "mnu_ByDateAscending"
        Me.SetFavoritesMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.SetFavoritesMenuItem.Text = "GetQuantityOnHandData"
        '
        'mnu_ByDateDescending
        '
        Me.mnu_ByDateDescending.Name = "mnu_ByDateDescending"
        Me.mnu_ByDateDescending.Size = New System.Drawing.Size(223, 22)
        Me.mnu_ByDateDescending.Text = "Ker"
        '
        'MenuItem8_3
        '
        Me.MenuItem8_3.Name = StringResources.DecodeString(1981836759)
        Me.MenuItem8_3.Size = New System.Drawing.Size(223, 22)
        Me.MenuItem8_3.Text = StringResources.DecodeString(1981836788)
        '
        'MenuItem8_4
        '
        Me.MenuItem8_4.Name = StringResources.DecodeString(1981836697)
        Me.MenuItem8_4.Size = New System.Drawing.Size(223, 22)
        Me.MenuItem8_4.Text = StringResources.DecodeString(1981836728)
        '
        'MenuItem9
        '
        Me.MenuItem9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetSettingsMenuItem, Me.SetSeparator9, Me.SetPreviewMenuItem, Me.SetSeparator10, Me.SetAboutMenuItem, Me.SetHelpMenuItem, Me.SetSeparator11, Me.SetContentsMenuItem, Me.MenuItem9_9, Me.SetSeparator12, Me.MenuItem9_11, Me.MenuItem9_12})
        Me.MenuItem9.Name = StringResources.DecodeString(1981836374)
        Me.MenuItem9.Size = New System.Drawing.Size(91, 20)
        Me.MenuItem9.Text = StringResources.DecodeString(1981836410)
        '
        'SetSettingsMenuItem
        '
        Me.SetSettingsMenuItem.Name = StringResources.DecodeString(1981836302)
        Me.SetSettingsMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.SetSettingsMenuItem.Text = StringResources.DecodeString(1981836329)
        '
        'SetSeparator9
        '
        Me.SetSeparator9.Name = StringResources.DecodeString(1981836346)
        Me.SetSeparator9.Size = New System.Drawing.Size(200, 6)
        '
        'SetPreviewMenuItem
        '
        Me.SetPreviewMenuItem.Name = StringResources.DecodeString(1981836500)
        Me.SetPreviewMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.SetPreviewMenuItem.Text = StringResources.DecodeString(1981836523)
        '
        'SetSeparator10
        '
        Me.SetSeparator10.Name = StringResources.DecodeString(1981836537)
        Me.SetSeparator10.Size = New System.Drawing.Size(200, 6)
        '
        'SetAboutMenuItem
        '
        Me.SetAboutMenuItem.Name = StringResources.DecodeString(1981836435)
        Me.SetAboutMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.SetAboutMenuItem.Text = StringResources.DecodeString(1981836458)
        '
        'SetHelpMenuItem
        '
        Me.SetHelpMenuItem.Name = StringResources.DecodeString(1981836479)
        Me.SetHelpMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.SetHelpMenuItem.Text = StringResources.DecodeString(1981837138)
        '
        'SetSeparator11
        '
        Me.SetSeparator11.Name = StringResources.DecodeString(1981837157)
        Me.SetSeparator11.Size = New System.Drawing.Size(200, 6)
        '
        'SetContentsMenuItem
        '
        Me.SetContentsMenuItem.Enabled = False
        Me.SetContentsMenuItem.Name = StringResources.DecodeString(1981837183)
        Me.SetContentsMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.SetContentsMenuItem.Text = StringResources.DecodeString(1981829979)
        '
        'MenuItem9_9
        '
        Me.MenuItem9_9.Name = StringResources.DecodeString(1981837074)
        Me.MenuItem9_9.Size = New System.Drawing.Size(203, 22)
        Me.MenuItem9_9.Text = StringResources.DecodeString(1981837101)
        '
        'SetSeparator12
        '
        Me.SetSeparator12.Name = StringResources.DecodeString(1981837119)
        Me.SetSeparator12.Size = New System.Drawing.Size(200, 6)
        '
        'MenuItem9_11
        '
        Me.MenuItem9_11.Name = StringResources.DecodeString(1981837272)
        Me.MenuItem9_11.Size = New System.Drawing.Size(203, 22)
        Me.MenuItem9_11.Text = StringResources.DecodeString(1981837301)
        '
        'MenuItem9_12
        '
        Me.MenuItem9_12.Name = StringResources.DecodeString(1981837202)
        Me.MenuItem9_12.Size = New System.Drawing.Size(203, 22)
        Me.MenuItem9_12.Text = StringResources.DecodeString(1981837225)
        '
        'SetEditMenu
        '
        Me.SetEditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetIndexMenuItem, Me.SetSeparator1, Me.RadioHistoryOptionsToolStripMenuItem, Me.OPtionsToolStripMenuItem, Me.SetStopMenuItem, Me.MenuSeparator10_6, Me.SetSeparator2, Me.SetStationMenuItem})
        Me.SetEditMenu.Name = "ItemsToolStripMenuItem"
        Me.SetEditMenu.Size = New System.Drawing.Size(44, 20)
        Me.SetEditMenu.Text = "Radios"
        '
        'SetIndexMenuItem
        '
        Me.SetIndexMenuItem.Name = "RadioItemsOptionToolStripMenuItem"
        Me.SetIndexMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SetIndexMenuItem.Text = "Edit Radio Options..."
        '
        'SetSeparator1
        '
        Me.SetSeparator1.Name = "ToolStripSeparator14"
        Me.SetSeparator1.Size = New System.Drawing.Size(186, 6)
        '
        'RadioHistoryOptionsToolStripMenuItem
        '
        Me.RadioHistoryOptionsToolStripMenuItem.Name = "RadioHistoryOptionsToolStripMenuItem"
        Me.RadioHistoryOptionsToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.RadioHistoryOptionsToolStripMenuItem.Text = "Radio History Options..."
        '
        'OPtionsToolStripMenuItem
        '
        Me.OPtionsToolStripMenuItem.Name = "OPtionsToolStripMenuItem"
        Me.OPtionsToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.OPtionsToolStripMenuItem.Text = "Checkin Options..."
        '
        'SetStopMenuItem
        '
        Me.SetStopMenuItem.Name = "AddUserStampToCheckinToolStripMenuItem"
        Me.SetStopMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SetStopMenuItem.Text = "Add User Stamp to Checkin"
        '
        'MenuSeparator10_6
        '
        Me.MenuSeparator10_6.Name = StringResources.DecodeString(1981837040)
        Me.MenuSeparator10_6.Size = New System.Drawing.Size(186, 6)
        '
        'SetSeparator2
        '
        Me.SetSeparator2.Name = StringResources.DecodeString(1981836941)
        Me.SetSeparator2.Size = New System.Drawing.Size(186, 6)
        '
        'SetStationMenuItem
        '
        Me.SetStationMenuItem.Name = "CheckinToolStripMenuItem1"
        Me.SetStationMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SetStationMenuItem.Text = "Checkin Radios"
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Controls.Add(Me.SetSearchTextBox)
        Me.MainGroupBox.Controls.Add(Me.FourteenthLabel)
        Me.MainGroupBox.Controls.Add(Me.FifteenthLabel)
        Me.MainGroupBox.Controls.Add(Me.SixteenthLabel)
        Me.MainGroupBox.Controls.Add(Me.SeventeenthLabel)
        Me.MainGroupBox.Controls.Add(Me.TwelfthLabel)
        Me.MainGroupBox.Controls.Add(Me.EleventhTextBox)
        Me.MainGroupBox.Controls.Add(Me.TwelfthTextBox)
        Me.MainGroupBox.Controls.Add(Me.ThirteenthTextBox)
        Me.MainGroupBox.Controls.Add(Me.FourteenthTextBox)
        Me.MainGroupBox.Controls.Add(Me.ThirteenthLabel)
        Me.MainGroupBox.Controls.Add(Me.SecondButton)
        Me.MainGroupBox.Controls.Add(Me.NinthLabel)
        Me.MainGroupBox.Controls.Add(Me.TenthTextBox)
        Me.MainGroupBox.Controls.Add(Me.TenthLabel)
        Me.MainGroupBox.Controls.Add(Me.EleventhLabel)
        Me.MainGroupBox.Controls.Add(Me.SixthTextBox)
        Me.MainGroupBox.Controls.Add(Me.SeventhTextBox)
        Me.MainGroupBox.Controls.Add(Me.EighthTextBox)
        Me.MainGroupBox.Location = New System.Drawing.Point(9, 192)
        Me.MainGroupBox.Margin = New System.Windows.Forms.Padding(2)
        Me.MainGroupBox.Name = "GroupBox1"
        Me.MainGroupBox.Padding = New System.Windows.Forms.Padding(2)
        Me.MainGroupBox.Size = New System.Drawing.Size(563, 216)
        Me.MainGroupBox.TabIndex = 1
        Me.MainGroupBox.TabStop = False
        Me.MainGroupBox.Text = "Job Location"
        '
        'SetSearchTextBox
        '
        Me.SetSearchTextBox.Location = New System.Drawing.Point(112, 110)
        Me.SetSearchTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.SetSearchTextBox.MaxLength = 9
        Me.SetSearchTextBox.Name = "txt_MailCode"
        Me.SetSearchTextBox.Size = New System.Drawing.Size(60, 20)
        Me.SetSearchTextBox.TabIndex = 6
        '
        'FourteenthLabel
        '
        Me.FourteenthLabel.AutoSize = True
        Me.FourteenthLabel.Location = New System.Drawing.Point(459, 180)
        Me.FourteenthLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FourteenthLabel.Name = "Label8"
        Me.FourteenthLabel.Size = New System.Drawing.Size(94, 13)
        Me.FourteenthLabel.TabIndex = 17
        Me.FourteenthLabel.Text = "(Ext if phone #1)"
        '
        'FifteenthLabel
        '
        Me.FifteenthLabel.AutoSize = True
        Me.FifteenthLabel.Location = New System.Drawing.Point(12, 180)
        Me.FifteenthLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.FifteenthLabel.Name = "Label7"
        Me.FifteenthLabel.Size = New System.Drawing.Size(59, 13)
        Me.FifteenthLabel.TabIndex = 16
        Me.FifteenthLabel.Text = "Phone # 4"
        '
        'SixteenthLabel
        '
        Me.SixteenthLabel.AutoSize = True
        Me.SixteenthLabel.Location = New System.Drawing.Point(12, 158)
        Me.SixteenthLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.SixteenthLabel.Name = "Label6"
        Me.SixteenthLabel.Size = New System.Drawing.Size(64, 13)
        Me.SixteenthLabel.TabIndex = 15
        Me.SixteenthLabel.Text = "Phone # 3:"
        '
        'SeventeenthLabel
        '
        Me.SeventeenthLabel.AutoSize = True
        Me.SeventeenthLabel.Location = New System.Drawing.Point(12, 136)
        Me.SeventeenthLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.SeventeenthLabel.Name = "Label5"
        Me.SeventeenthLabel.Size = New System.Drawing.Size(58, 13)
        Me.SeventeenthLabel.TabIndex = 14
        Me.SeventeenthLabel.Text = "Phone # 2"
        '
        'TwelfthLabel
        '
        Me.TwelfthLabel.AutoSize = True
        Me.TwelfthLabel.Location = New System.Drawing.Point(12, 110)
        Me.TwelfthLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TwelfthLabel.Name = "Label4"
        Me.TwelfthLabel.Size = New System.Drawing.Size(76, 13)
        Me.TwelfthLabel.TabIndex = 13
        Me.TwelfthLabel.Text = "Client Mail Code"
        '
        'EleventhTextBox
        '
        Me.EleventhTextBox.Location = New System.Drawing.Point(92, 178)
        Me.EleventhTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.EleventhTextBox.MaxLength = 50
        Me.EleventhTextBox.Name = "txt_phone1"
        Me.EleventhTextBox.Size = New System.Drawing.Size(366, 20)
        Me.EleventhTextBox.TabIndex = 9
        '
        'TwelfthTextBox
        '
        Me.TwelfthTextBox.Location = New System.Drawing.Point(92, 155)
        Me.TwelfthTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.TwelfthTextBox.MaxLength = 50
        Me.TwelfthTextBox.Name = "txt_phone2"
        Me.TwelfthTextBox.Size = New System.Drawing.Size(366, 20)
        Me.TwelfthTextBox.TabIndex = 8
        '
        'ThirteenthTextBox
        '
        Me.ThirteenthTextBox.Location = New System.Drawing.Point(92, 132)
        Me.ThirteenthTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ThirteenthTextBox.MaxLength = 50
        Me.ThirteenthTextBox.Name = "txt_phone3"
        Me.ThirteenthTextBox.Size = New System.Drawing.Size(364, 20)
        Me.ThirteenthTextBox.TabIndex = 7
        '
        'FourteenthTextBox
        '
        Me.FourteenthTextBox.Location = New System.Drawing.Point(92, 110)
        Me.FourteenthTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.FourteenthTextBox.MaxLength = 1
        Me.FourteenthTextBox.Name = "txt_phone4"
        Me.FourteenthTextBox.Size = New System.Drawing.Size(20, 20)
        Me.FourteenthTextBox.TabIndex = 5
        '
        'ThirteenthLabel
        '
        Me.ThirteenthLabel.AutoSize = True
        Me.ThirteenthLabel.Location = New System.Drawing.Point(12, 91)
        Me.ThirteenthLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ThirteenthLabel.Name = "Label3"
        Me.ThirteenthLabel.Size = New System.Drawing.Size(41, 13)
        Me.ThirteenthLabel.TabIndex = 8
        Me.ThirteenthLabel.Text = "Phone"
        '
        'SecondButton
        '
        Me.SecondButton.Location = New System.Drawing.Point(68, 17)
        Me.SecondButton.Margin = New System.Windows.Forms.Padding(2)
        Me.SecondButton.Name = "cmdClearAddress2"
        Me.SecondButton.Size = New System.Drawing.Size(36, 21)
        Me.SecondButton.TabIndex = 0
        Me.SecondButton.Text = "Clear"
        Me.SecondButton.UseVisualStyleBackColor = True
        '
        'NinthLabel
        '
        Me.NinthLabel.AutoSize = True
        Me.NinthLabel.Location = New System.Drawing.Point(12, 21)
        Me.NinthLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.NinthLabel.Name = "LocationLabel"
        Me.NinthLabel.Size = New System.Drawing.Size(61, 13)
        Me.NinthLabel.TabIndex = 6
        Me.NinthLabel.Text = "Client_Name"
        '
        'TenthTextBox
        '
        Me.TenthTextBox.Location = New System.Drawing.Point(108, 19)
        Me.TenthTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.TenthTextBox.Name = "CityTextBox"
        Me.TenthTextBox.Size = New System.Drawing.Size(128, 20)
        Me.TenthTextBox.TabIndex = 1
        '
        'TenthLabel
        '
        Me.TenthLabel.AutoSize = True
        Me.TenthLabel.Location = New System.Drawing.Point(10, 68)
        Me.TenthLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.TenthLabel.Name = "districtLabel1"
        Me.TenthLabel.Size = New System.Drawing.Size(61, 13)
        Me.TenthLabel.TabIndex = 4
        Me.TenthLabel.Text = "Address # 3"
        '
        'EleventhLabel
        '
        Me.EleventhLabel.AutoSize = True
        Me.EleventhLabel.Location = New System.Drawing.Point(10, 46)
        Me.EleventhLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.EleventhLabel.Name = "postal_codeLabel1"
        Me.EleventhLabel.Size = New System.Drawing.Size(60, 13)
        Me.EleventhLabel.TabIndex = 3
        Me.EleventhLabel.Text = "Address # 2"
        '
        'SixthTextBox
        '
        Me.SixthTextBox.Location = New System.Drawing.Point(92, 87)
        Me.SixthTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.SixthTextBox.MaxLength = 12
        Me.SixthTextBox.Name = "StateProvinceTextBox"
        Me.SixthTextBox.Size = New System.Drawing.Size(76, 20)
        Me.SixthTextBox.TabIndex = 4
        '
        'SeventhTextBox
        '
        Me.SeventhTextBox.Location = New System.Drawing.Point(92, 64)
        Me.SeventhTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.SeventhTextBox.MaxLength = 50
        Me.SeventhTextBox.Name = "PostalCodeTextBox"
        Me.SeventhTextBox.Size = New System.Drawing.Size(204, 20)
        Me.SeventhTextBox.TabIndex = 3
        '
        'EighthTextBox
        '
        Me.EighthTextBox.Location = New System.Drawing.Point(92, 43)
        Me.EighthTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.EighthTextBox.MaxLength = 50
        Me.EighthTextBox.Name = "Address2TextBox"
        Me.EighthTextBox.Size = New System.Drawing.Size(204, 20)
        Me.EighthTextBox.TabIndex = 2
        '
        'FirstButton
        '
        Me.FirstButton.Location = New System.Drawing.Point(104, 469)
        Me.FirstButton.Margin = New System.Windows.Forms.Padding(2)
        Me.FirstButton.Name = "Address1TextBox"
        Me.FirstButton.Size = New System.Drawing.Size(56, 24)
        Me.FirstButton.TabIndex = 2
        Me.FirstButton.Text = "Cancel"
        Me.FirstButton.UseVisualStyleBackColor = True
        '
        'MainBindingNavigator
        '
        Me.MainBindingNavigator.AddNewItem = Nothing
        Me.MainBindingNavigator.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MainBindingNavigator.BindingSource = Me.MainBindingSource
        Me.MainBindingNavigator.CountItem = Me.FirstToolLabel
        Me.MainBindingNavigator.DeleteItem = Nothing
        Me.MainBindingNavigator.Dock = System.Windows.Forms.DockStyle.None
        Me.MainBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ThirdToolButton, Me.FourthToolButton, Me.FourthSeparator, Me.FirstToolTextBox, Me.FirstToolLabel, Me.FifthSeparator, Me.FifthToolButton, Me.SixthToolButton, Me.SixthSeparator, Me.FirstToolButton, Me.SecondToolButton})
        Me.MainBindingNavigator.Location = New System.Drawing.Point(100, 419)
        Me.MainBindingNavigator.MoveFirstItem = Me.ThirdToolButton
        Me.MainBindingNavigator.MoveLastItem = Me.SixthToolButton
        Me.MainBindingNavigator.MoveNextItem = Me.FifthToolButton
        Me.MainBindingNavigator.MovePreviousItem = Me.FourthToolButton
        Me.MainBindingNavigator.Name = "RadioRecordsBindingNavigator"
        Me.MainBindingNavigator.PositionItem = Me.FirstToolTextBox
        Me.MainBindingNavigator.Size = New System.Drawing.Size(197, 25)
        Me.MainBindingNavigator.TabIndex = 23
        Me.MainBindingNavigator.Text = "RadioRecordsBindingNavigator"
        '
        'FirstToolLabel
        '
        Me.FirstToolLabel.Name = "BindingNavigatorCountItem"
        Me.FirstToolLabel.Size = New System.Drawing.Size(35, 22)
        Me.FirstToolLabel.Text = "of {0}"
        Me.FirstToolLabel.ToolTipText = "Total number of items"
        '
        'ThirdToolButton
        '
        Me.ThirdToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ThirdToolButton.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.ThirdToolButton.Name = "BindingNavigatorMoveFirstItem"
        Me.ThirdToolButton.RightToLeftAutoMirrorImage = True
        Me.ThirdToolButton.Size = New System.Drawing.Size(23, 22)
        Me.ThirdToolButton.Text = "Move first"
        '
        'FourthToolButton
        '
        Me.FourthToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FourthToolButton.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.FourthToolButton.Name = "BindingNavigatorMovePreviousItem"
        Me.FourthToolButton.RightToLeftAutoMirrorImage = True
        Me.FourthToolButton.Size = New System.Drawing.Size(23, 22)
        Me.FourthToolButton.Text = "Move previous"
        '
        'FourthSeparator
        '
        Me.FourthSeparator.Name = "BindingNavigatorSeparator"
        Me.FourthSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'FirstToolTextBox
        '
        Me.FirstToolTextBox.AccessibleName = "Position"
        Me.FirstToolTextBox.AutoSize = False
        Me.FirstToolTextBox.Name = "BindingNavigatorPositionItem"
        Me.FirstToolTextBox.Size = New System.Drawing.Size(38, 23)
        Me.FirstToolTextBox.Text = "0"
        Me.FirstToolTextBox.ToolTipText = "Current position"
        '
        'FifthSeparator
        '
        Me.FifthSeparator.Name = "BindingNavigatorSeparator1"
        Me.FifthSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'FifthToolButton
        '
        Me.FifthToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FifthToolButton.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.FifthToolButton.Name = "BindingNavigatorMoveNextItem"
        Me.FifthToolButton.RightToLeftAutoMirrorImage = True
        Me.FifthToolButton.Size = New System.Drawing.Size(23, 22)
        Me.FifthToolButton.Text = "Move next"
        '
        'SixthToolButton
        '
        Me.SixthToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SixthToolButton.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.SixthToolButton.Name = "BindingNavigatorMoveLastItem"
        Me.SixthToolButton.RightToLeftAutoMirrorImage = True
        Me.SixthToolButton.Size = New System.Drawing.Size(23, 22)
        Me.SixthToolButton.Text = "Move last"
        '
        'SixthSeparator
        '
        Me.SixthSeparator.Name = "BindingNavigatorSeparator2"
        Me.SixthSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'FirstToolButton
        '
        Me.FirstToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FirstToolButton.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.FirstToolButton.Name = "BindingNavigatorAddNewItem"
        Me.FirstToolButton.RightToLeftAutoMirrorImage = True
        Me.FirstToolButton.Size = New System.Drawing.Size(23, 22)
        Me.FirstToolButton.Text = "Add new"
        Me.FirstToolButton.Visible = False
        '
        'SecondToolButton
        '
        Me.SecondToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SecondToolButton.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.SecondToolButton.Name = "BindingNavigatorDeleteItem"
        Me.SecondToolButton.RightToLeftAutoMirrorImage = True
        Me.SecondToolButton.Size = New System.Drawing.Size(23, 22)
        Me.SecondToolButton.Text = "Delete"
        Me.SecondToolButton.Visible = False
        '
        'NinthTextBox
        '
        Me.NinthTextBox.Location = New System.Drawing.Point(9, 479)
        Me.NinthTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.NinthTextBox.Name = "txt_JobNo"
        Me.NinthTextBox.ReadOnly = True
        Me.NinthTextBox.Size = New System.Drawing.Size(34, 20)
        Me.NinthTextBox.TabIndex = 24
        '
        'SecondComboBox
        '
        Me.SecondComboBox.FormattingEnabled = True
        Me.SecondComboBox.Location = New System.Drawing.Point(470, 63)
        Me.SecondComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.SecondComboBox.Name = "cboClient"
        Me.SecondComboBox.Size = New System.Drawing.Size(187, 21)
        Me.SecondComboBox.TabIndex = 4
        '
        'SeventhLabel
        '
        Me.SeventhLabel.AutoSize = True
        Me.SeventhLabel.Location = New System.Drawing.Point(383, 36)
        Me.SeventhLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.SeventhLabel.Name = "Label1"
        Me.SeventhLabel.Size = New System.Drawing.Size(82, 13)
        Me.SeventhLabel.TabIndex = 26
        Me.SeventhLabel.Text = "Product Search:"
        '
        'EighthLabel
        '
        Me.EighthLabel.AutoSize = True
        Me.EighthLabel.Location = New System.Drawing.Point(386, 66)
        Me.EighthLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.EighthLabel.Name = "Label2"
        Me.EighthLabel.Size = New System.Drawing.Size(82, 13)
        Me.EighthLabel.TabIndex = 27
        Me.EighthLabel.Text = "Search Clients:"
        '
        'SetStartButton
        '
        Me.SetStartButton.Location = New System.Drawing.Point(194, 469)
        Me.SetStartButton.Margin = New System.Windows.Forms.Padding(2)
        Me.SetStartButton.Name = "cmdFindRadio"
        Me.SetStartButton.Size = New System.Drawing.Size(74, 24)
        Me.SetStartButton.TabIndex = 3
        Me.SetStartButton.Text = "cmdFind"
        Me.SetStartButton.UseVisualStyleBackColor = True
        '
        'SetStatusLabel
        '
        Me.SetStatusLabel.AutoSize = True
        Me.SetStatusLabel.Location = New System.Drawing.Point(344, 96)
        Me.SetStatusLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.SetStatusLabel.Name = "Label9"
        Me.SetStatusLabel.Size = New System.Drawing.Size(123, 13)
        Me.SetStatusLabel.TabIndex = 30
        Me.SetStatusLabel.Text = "Checked in By Userstamp:"
        '
        'SetSourceComboBox
        '
        Me.SetSourceComboBox.DropDownWidth = 275
        Me.SetSourceComboBox.FormattingEnabled = True
        Me.SetSourceComboBox.Location = New System.Drawing.Point(470, 93)
        Me.SetSourceComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.SetSourceComboBox.Name = "cboUserStamp"
        Me.SetSourceComboBox.Size = New System.Drawing.Size(187, 21)
        Me.SetSourceComboBox.TabIndex = 5
        '
        'SetSourceLabel
        '
        Me.SetSourceLabel.AutoSize = True
        Me.SetSourceLabel.Location = New System.Drawing.Point(352, 124)
        Me.SetSourceLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.SetSourceLabel.Name = "lbl_Total"
        Me.SetSourceLabel.Size = New System.Drawing.Size(116, 13)
        Me.SetSourceLabel.TabIndex = 32
        Me.SetSourceLabel.Text = "Sort By Check-In Date?"
        '
        'SetTargetComboBox
        '
        Me.SetTargetComboBox.DropDownWidth = 275
        Me.SetTargetComboBox.FormattingEnabled = True
        Me.SetTargetComboBox.Location = New System.Drawing.Point(470, 121)
        Me.SetTargetComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.SetTargetComboBox.Name = "lbl_Sortquestion"
        Me.SetTargetComboBox.Size = New System.Drawing.Size(187, 21)
        Me.SetTargetComboBox.TabIndex = 6
        '
        'SetVolumeLabel
        '
        Me.SetVolumeLabel.AutoSize = True
        Me.SetVolumeLabel.Location = New System.Drawing.Point(424, 479)
        Me.SetVolumeLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.SetVolumeLabel.Name = "lblUserstamp"
        Me.SetVolumeLabel.Size = New System.Drawing.Size(233, 13)
        Me.SetVolumeLabel.TabIndex = 34
        Me.SetVolumeLabel.Text = "The highlighted fields above represent the userstamp"
        '
        'SetPlayButton
        '
        Me.SetPlayButton.Location = New System.Drawing.Point(355, 469)
        Me.SetPlayButton.Margin = New System.Windows.Forms.Padding(2)
        Me.SetPlayButton.Name = "cmbSorting1"
        Me.SetPlayButton.Size = New System.Drawing.Size(56, 24)
        Me.SetPlayButton.TabIndex = 35
        Me.SetPlayButton.Text = "Sort By"
        Me.SetPlayButton.UseVisualStyleBackColor = True
        '
        'SetNameTextBox
        '
        Me.SetNameTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SetNameTextBox.Location = New System.Drawing.Point(104, 158)
        Me.SetNameTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.SetNameTextBox.Name = "cmbSorting2"
        Me.SetNameTextBox.ReadOnly = True
        Me.SetNameTextBox.Size = New System.Drawing.Size(94, 20)
        Me.SetNameTextBox.TabIndex = 37
        '
        'SetNameLabel
        '
        Me.SetNameLabel.AutoSize = True
        Me.SetNameLabel.Location = New System.Drawing.Point(11, 160)
        Me.SetNameLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.SetNameLabel.Name = "Label10"
        Me.SetNameLabel.Size = New System.Drawing.Size(77, 13)
        Me.SetNameLabel.TabIndex = 36
        Me.SetNameLabel.Text = "Item Detailed:"
        '
        'SetFrequencyLabel
        '
        Me.SetFrequencyLabel.AutoSize = True
        Me.SetFrequencyLabel.Location = New System.Drawing.Point(202, 160)
        Me.SetFrequencyLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.SetFrequencyLabel.Name = "cmdAdvancedQuery"
        Me.SetFrequencyLabel.Size = New System.Drawing.Size(27, 13)
        Me.SetFrequencyLabel.TabIndex = 38
        Me.SetFrequencyLabel.Text = "Next"
        '
        'SetFrequencyTextBox
        '
        Me.SetFrequencyTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetFrequencyTextBox.ForeColor = System.Drawing.Color.Red
        Me.SetFrequencyTextBox.Location = New System.Drawing.Point(153, 54)
        Me.SetFrequencyTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.SetFrequencyTextBox.Name = "txt_JobCount"
        Me.SetFrequencyTextBox.Size = New System.Drawing.Size(57, 19)
        Me.SetFrequencyTextBox.TabIndex = 39
        Me.SetFrequencyTextBox.Text = "Count"
        Me.SetFrequencyTextBox.Visible = False
        '
        'lbl_AdvancedQuery
        '
        Me.lbl_AdvancedQuery.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_AdvancedQuery.ForeColor = System.Drawing.Color.Black
        Me.lbl_AdvancedQuery.Location = New System.Drawing.Point(254, 160)
        Me.lbl_AdvancedQuery.Margin = New System.Windows.Forms.Padding(2)
        Me.lbl_AdvancedQuery.Name = "lbl_AdvancedQuery"
        Me.lbl_AdvancedQuery.ReadOnly = True
        Me.lbl_AdvancedQuery.Size = New System.Drawing.Size(378, 20)
        Me.lbl_AdvancedQuery.TabIndex = 40
        Me.lbl_AdvancedQuery.Text = "Advanced Query Displayed Here"
        Me.lbl_AdvancedQuery.Visible = False
        '
        'txt_ResultsCount
        '
        Me.txt_ResultsCount.AutoSize = True
        Me.txt_ResultsCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ResultsCount.Location = New System.Drawing.Point(252, 144)
        Me.txt_ResultsCount.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txt_ResultsCount.Name = "txt_ResultsCount"
        Me.txt_ResultsCount.Size = New System.Drawing.Size(113, 13)
        Me.txt_ResultsCount.TabIndex = 41
        Me.txt_ResultsCount.Text = "Query Results Found:"
        '
        'frmRadio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(676, 505)
        Me.Controls.Add(Me.txt_ResultsCount)
        Me.Controls.Add(Me.lbl_AdvancedQuery)
        Me.Controls.Add(Me.SetFrequencyTextBox)
        Me.Controls.Add(Me.SetFrequencyLabel)
        Me.Controls.Add(Me.SetNameTextBox)
        Me.Controls.Add(Me.SetNameLabel)
        Me.Controls.Add(Me.SetPlayButton)
        Me.Controls.Add(Me.SetVolumeLabel)
        Me.Controls.Add(Me.SetSourceLabel)
        Me.Controls.Add(Me.SetTargetComboBox)
        Me.Controls.Add(Me.SetStatusLabel)
        Me.Controls.Add(Me.SetSourceComboBox)
        Me.Controls.Add(Me.SetStartButton)
        Me.Controls.Add(Me.EighthLabel)
        Me.Controls.Add(Me.SeventhLabel)
        Me.Controls.Add(Me.SecondComboBox)
        Me.Controls.Add(Me.NinthTextBox)
        Me.Controls.Add(Me.MainGroupBox)
        Me.Controls.Add(Me.FirstButton)
        Me.Controls.Add(Me.FirstComboBox)
        Me.Controls.Add(Me.MainBindingNavigator)
        Me.Controls.Add(Me.FifthTextBox)
        Me.Controls.Add(Me.FourthTextBox)
        Me.Controls.Add(Me.ThirdTextBox)
        Me.Controls.Add(Me.SecondTextBox)
        Me.Controls.Add(Me.FirstTextBox)
        Me.Controls.Add(Me.SixthLabel)
        Me.Controls.Add(Me.FifthLabel)
        Me.Controls.Add(Me.FourthLabel)
        Me.Controls.Add(Me.ThirdLabel)
        Me.Controls.Add(Me.SecondLabel)
        Me.Controls.Add(Me.FirstLabel)
        Me.Controls.Add(Me.MainMenuStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        MyBase.MainMenuStrip = Me.MainMenuStrip
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "frmRadio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Radio Cache Inventory Management"
        Me.MainMenuStrip.ResumeLayout(False)
        Me.MainMenuStrip.PerformLayout()
        Me.MainGroupBox.ResumeLayout(False)
        Me.MainGroupBox.PerformLayout()
        CType(Me.MainBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainBindingNavigator.ResumeLayout(False)
        Me.MainBindingNavigator.PerformLayout()
        CType(Me.MainBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents FifthLabel As System.Windows.Forms.Label
    Friend WithEvents SixthLabel As System.Windows.Forms.Label
    Friend WithEvents FirstTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SecondTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ThirdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FourthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FifthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FirstComboBox As System.Windows.Forms.ComboBox
    Friend Shadows WithEvents MainMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FirstMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EleventhMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetPlayMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SecondMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FourthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FifthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SixthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeventhMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EighthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NinthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetPauseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetRecordMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem2_14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem2_15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator2_16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TenthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WhatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_PreviewClientReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviewStatusReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetFileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetRefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetCutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetRedoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XMLReportSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetUndoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetPasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem5_11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetHelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetFindMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem6_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetReplaceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem6_6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetPrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem6_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetThemeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetLogMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem7_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetFavoritesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_ByDateDescending As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem8_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem8_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetAboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetHelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetContentsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem9_9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem9_11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem9_12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetEditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetIndexMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RadioHistoryOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OPtionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetStopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator10_6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetStationMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SetSearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FourteenthLabel As System.Windows.Forms.Label
    Friend WithEvents FifteenthLabel As System.Windows.Forms.Label
    Friend WithEvents SixteenthLabel As System.Windows.Forms.Label
    Friend WithEvents SeventeenthLabel As System.Windows.Forms.Label
    Friend WithEvents TwelfthLabel As System.Windows.Forms.Label
    Friend WithEvents EleventhTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TwelfthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ThirteenthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FourteenthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ThirteenthLabel As System.Windows.Forms.Label
    Friend WithEvents SecondButton As System.Windows.Forms.Button
    Friend WithEvents NinthLabel As System.Windows.Forms.Label
    Friend WithEvents TenthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TenthLabel As System.Windows.Forms.Label
    Friend WithEvents EleventhLabel As System.Windows.Forms.Label
    Friend WithEvents SixthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SeventhTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EighthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FirstButton As System.Windows.Forms.Button
    Friend WithEvents MainBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents MainBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FirstToolLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ThirdToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FourthToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FourthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FirstToolTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents FifthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FifthToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SixthToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SixthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FirstToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SecondToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NinthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SecondComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SeventhLabel As System.Windows.Forms.Label
    Friend WithEvents EighthLabel As System.Windows.Forms.Label
    Friend WithEvents SetStartButton As System.Windows.Forms.Button
    Friend WithEvents SetStatusLabel As System.Windows.Forms.Label
    Friend WithEvents SetSourceComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SetSourceLabel As System.Windows.Forms.Label
    Friend WithEvents SetTargetComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SetVolumeLabel As System.Windows.Forms.Label
    Friend WithEvents SetPlayButton As System.Windows.Forms.Button
    Friend WithEvents SetNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SetNameLabel As System.Windows.Forms.Label
    Friend WithEvents SetFrequencyLabel As System.Windows.Forms.Label
    Friend WithEvents SetFrequencyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents lbl_AdvancedQuery As System.Windows.Forms.TextBox
    Friend WithEvents txt_ResultsCount As System.Windows.Forms.Label
End Class
