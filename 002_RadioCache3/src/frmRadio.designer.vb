Partial Class frmRadio
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRadio))
        Me.lblclient = New System.Windows.Forms.Label
        Me.lblunit = New System.Windows.Forms.Label
        Me.lblstyle = New System.Windows.Forms.Label
        Me.lblserial = New System.Windows.Forms.Label
        Me.lblread = New System.Windows.Forms.Label
        Me.lblend = New System.Windows.Forms.Label
        Me.txt_Client = New System.Windows.Forms.TextBox
        Me.txt_UnitNo = New System.Windows.Forms.TextBox
        Me.txt_StyleID = New System.Windows.Forms.TextBox
        Me.txt_Serial = New System.Windows.Forms.TextBox
        Me.txt_End = New System.Windows.Forms.TextBox
        Me.cboProducts = New System.Windows.Forms.ComboBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.JobToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RadioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.GridToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnu_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_EditJob = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_EditRadio = New System.Windows.Forms.ToolStripMenuItem
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.mnu_EditGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.DeleteCurrentRecordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddRecordToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem2_8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem2_10 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem2_12 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem2_14 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem2_15 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSeparator2_16 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem2_17 = New System.Windows.Forms.ToolStripMenuItem
        Me.WhatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_PreviewClientReport = New System.Windows.Forms.ToolStripMenuItem
        Me.PreviewStatusReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImproveLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QuickListReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FaxMessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_EmailOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_CertSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_Options = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleterOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem5_5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.XMLReportSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.FormattingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_JobDetailOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem5_11 = New System.Windows.Forms.ToolStripMenuItem
        Me.PreviewRadioHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddEnteryToClientHistoryLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem6_3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem6_4 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem6_5 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem6_6 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem6_7 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem6_8 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem7_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem7_3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_ByDateAscending = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_ByDateDescending = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem8_3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem8_4 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem9_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem9_3 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem9_5 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem9_6 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem9_8 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem9_9 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem9_11 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem9_12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RadioItemsOptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.RadioHistoryOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OPtionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddUserStampToCheckinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSeparator10_6 = New System.Windows.Forms.ToolStripSeparator
        Me.SetSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CheckinToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MainGroupBox = New System.Windows.Forms.GroupBox
        Me.txt_MailCode = New System.Windows.Forms.TextBox
        Me.FourteenthLabel = New System.Windows.Forms.Label
        Me.FifteenthLabel = New System.Windows.Forms.Label
        Me.SixteenthLabel = New System.Windows.Forms.Label
        Me.SeventeenthLabel = New System.Windows.Forms.Label
        Me.TwelfthLabel = New System.Windows.Forms.Label
        Me.txt_phone1 = New System.Windows.Forms.TextBox
        Me.txt_phone2 = New System.Windows.Forms.TextBox
        Me.txt_phone3 = New System.Windows.Forms.TextBox
        Me.txt_phone4 = New System.Windows.Forms.TextBox
        Me.ThirteenthLabel = New System.Windows.Forms.Label
        Me.cmdClearAddress2 = New System.Windows.Forms.Button
        Me.LocationLabel = New System.Windows.Forms.Label
        Me.CityTextBox = New System.Windows.Forms.TextBox
        Me.districtLabel1 = New System.Windows.Forms.Label
        Me.postal_codeLabel1 = New System.Windows.Forms.Label
        Me.StateProvinceTextBox = New System.Windows.Forms.TextBox
        Me.PostalCodeTextBox = New System.Windows.Forms.TextBox
        Me.Address2TextBox = New System.Windows.Forms.TextBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.MainBindingNavigator = New System.Windows.Forms.BindingNavigator(Me._components)
        Me.MainBindingSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.FourthSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.FifthSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.SixthSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.txt_JobNo = New System.Windows.Forms.TextBox
        Me.cboClient = New System.Windows.Forms.ComboBox
        Me.SeventhLabel = New System.Windows.Forms.Label
        Me.EighthLabel = New System.Windows.Forms.Label
        Me.cmdFindRadio = New System.Windows.Forms.Button
        Me.SetStatusLabel = New System.Windows.Forms.Label
        Me.cboUserStamp = New System.Windows.Forms.ComboBox
        Me.lbl_Total = New System.Windows.Forms.Label
        Me.cbo_Sortquestion = New System.Windows.Forms.ComboBox
        Me.lblUserstamp = New System.Windows.Forms.Label
        Me.cmdSorting1 = New System.Windows.Forms.Button
        Me.txtSorting2 = New System.Windows.Forms.TextBox
        Me.SetNameLabel = New System.Windows.Forms.Label
        Me.lblAdvancedQuery = New System.Windows.Forms.Label
        Me.txt_JobCount = New System.Windows.Forms.TextBox
        Me.lbl_AdvancedQuery = New System.Windows.Forms.TextBox
        Me.txt_ResultsCount = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.MainGroupBox.SuspendLayout()
        CType(Me.MainBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainBindingNavigator.SuspendLayout()
        CType(Me.MainBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblclient
        '
        Me.lblclient.AutoSize = True
        Me.lblclient.Location = New System.Drawing.Point(12, 33)
        Me.lblclient.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblclient.Name = "txtclient"
        Me.lblclient.Size = New System.Drawing.Size(72, 13)
        Me.lblclient.TabIndex = 0
        Me.lblclient.Text = "Client Number"
        '
        'lblunit
        '
        Me.lblunit.AutoSize = True
        Me.lblunit.Location = New System.Drawing.Point(12, 56)
        Me.lblunit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblunit.Name = "txtunit"
        Me.lblunit.Size = New System.Drawing.Size(78, 13)
        Me.lblunit.TabIndex = 3
        Me.lblunit.Text = "Serial Number"
        '
        'lblstyle
        '
        Me.lblstyle.AutoSize = True
        Me.lblstyle.Location = New System.Drawing.Point(12, 79)
        Me.lblstyle.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblstyle.Name = "txtstyle"
        Me.lblstyle.Size = New System.Drawing.Size(34, 13)
        Me.lblstyle.TabIndex = 4
        Me.lblstyle.Text = "Style:"
        '
        'lblserial
        '
        Me.lblserial.AutoSize = True
        Me.lblserial.Location = New System.Drawing.Point(11, 99)
        Me.lblserial.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblserial.Name = "txtserial"
        Me.lblserial.Size = New System.Drawing.Size(66, 13)
        Me.lblserial.TabIndex = 5
        Me.lblserial.Text = "Manuf S/N"
        '
        'lblread
        '
        Me.lblread.AutoSize = True
        Me.lblread.Location = New System.Drawing.Point(11, 137)
        Me.lblread.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblread.Name = "txtread"
        Me.lblread.Size = New System.Drawing.Size(76, 13)
        Me.lblread.TabIndex = 6
        Me.lblread.Text = "Last Read Date"
        '
        'lblend
        '
        Me.lblend.AutoSize = True
        Me.lblend.Location = New System.Drawing.Point(11, 113)
        Me.lblend.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblend.Name = "txtend"
        Me.lblend.Size = New System.Drawing.Size(78, 13)
        Me.lblend.TabIndex = 7
        Me.lblend.Text = "12-Mon.EndDate"
        '
        'txt_Client
        '
        Me.txt_Client.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_Client.Location = New System.Drawing.Point(104, 31)
        Me.txt_Client.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_Client.Name = "txt_Client"
        Me.txt_Client.ReadOnly = True
        Me.txt_Client.Size = New System.Drawing.Size(44, 20)
        Me.txt_Client.TabIndex = 8
        '
        'txt_UnitNo
        '
        Me.txt_UnitNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_UnitNo.Location = New System.Drawing.Point(104, 54)
        Me.txt_UnitNo.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_UnitNo.Name = "txt_UnitNo"
        Me.txt_UnitNo.ReadOnly = True
        Me.txt_UnitNo.Size = New System.Drawing.Size(44, 20)
        Me.txt_UnitNo.TabIndex = 9
        '
        'txt_StyleID
        '
        Me.txt_StyleID.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_StyleID.Location = New System.Drawing.Point(104, 76)
        Me.txt_StyleID.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_StyleID.Name = "txt_StyleID"
        Me.txt_StyleID.ReadOnly = True
        Me.txt_StyleID.Size = New System.Drawing.Size(146, 20)
        Me.txt_StyleID.TabIndex = 10
        '
        'txt_Serial
        '
        Me.txt_Serial.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_Serial.Location = New System.Drawing.Point(104, 109)
        Me.txt_Serial.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_Serial.Name = "txt_Serial"
        Me.txt_Serial.ReadOnly = True
        Me.txt_Serial.Size = New System.Drawing.Size(76, 20)
        Me.txt_Serial.TabIndex = 11
        '
        'txt_End
        '
        Me.txt_End.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_End.Location = New System.Drawing.Point(104, 135)
        Me.txt_End.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_End.Name = "txt_End"
        Me.txt_End.ReadOnly = True
        Me.txt_End.Size = New System.Drawing.Size(94, 20)
        Me.txt_End.TabIndex = 12
        '
        'cboProducts
        '
        Me.cboProducts.FormattingEnabled = True
        Me.cboProducts.Location = New System.Drawing.Point(468, 33)
        Me.cboProducts.Margin = New System.Windows.Forms.Padding(2)
        Me.cboProducts.Name = "cboProducts"
        Me.cboProducts.Size = New System.Drawing.Size(189, 21)
        Me.cboProducts.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JobToolStripMenuItem, Me.EditToolStripMenuItem, Me.WhatToolStripMenuItem, Me.ImproveLogToolStripMenuItem, Me.SettingsToolStripMenuItem1, Me.PreviewRadioHistoryToolStripMenuItem, Me.MenuItem7, Me.MenuItem8, Me.MenuItem9, Me.ItemsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(676, 24)
        Me.MenuStrip1.TabIndex = 14
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'JobToolStripMenuItem
        '
        Me.JobToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RadioToolStripMenuItem, Me.SetSeparator3, Me.GridToolStripMenuItem, Me.SetSeparator4, Me.mnu_Exit})
        Me.JobToolStripMenuItem.Name = "JobToolStripMenuItem"
        Me.JobToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.JobToolStripMenuItem.Text = "Job"
        '
        'RadioToolStripMenuItem
        '
        Me.RadioToolStripMenuItem.Name = "RadioToolStripMenuItem"
        Me.RadioToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.RadioToolStripMenuItem.Text = "Radio History"
        '
        'SetSeparator3
        '
        Me.SetSeparator3.Name = "ToolStripSeparator4"
        Me.SetSeparator3.Size = New System.Drawing.Size(148, 6)
        '
        'GridToolStripMenuItem
        '
        Me.GridToolStripMenuItem.Name = "GridToolStripMenuItem"
        Me.GridToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.GridToolStripMenuItem.Text = "Grid"
        '
        'SetSeparator4
        '
        Me.SetSeparator4.Name = "ToolStripSeparator1"
        Me.SetSeparator4.Size = New System.Drawing.Size(148, 6)
        '
        'mnu_Exit
        '
        Me.mnu_Exit.Name = "mnu_Exit"
        Me.mnu_Exit.Size = New System.Drawing.Size(151, 22)
        Me.mnu_Exit.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_EditJob, Me.mnu_EditRadio, Me.FirstSeparator, Me.mnu_EditGrid, Me.SecondSeparator, Me.DeleteCurrentRecordToolStripMenuItem, Me.AddRecordToolStripMenuItem1, Me.MenuItem2_8, Me.ThirdSeparator, Me.MenuItem2_10, Me.SetSeparator5, Me.MenuItem2_12, Me.SetSeparator6, Me.MenuItem2_14, Me.MenuItem2_15, Me.MenuSeparator2_16, Me.MenuItem2_17})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'mnu_EditJob
        '
        Me.mnu_EditJob.Name = "mnu_EditJob"
        Me.mnu_EditJob.Size = New System.Drawing.Size(228, 22)
        Me.mnu_EditJob.Text = "Edit Job Options..."
        '
        'mnu_EditRadio
        '
        Me.mnu_EditRadio.Name = "mnu_EditRadio"
        Me.mnu_EditRadio.Size = New System.Drawing.Size(228, 22)
        Me.mnu_EditRadio.Text = "Edit Radio Item Options..."
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = "ToolStripSeparator2"
        Me.FirstSeparator.Size = New System.Drawing.Size(225, 6)
        '
        'mnu_EditGrid
        '
        Me.mnu_EditGrid.Name = "mnu_EditGrid"
        Me.mnu_EditGrid.Size = New System.Drawing.Size(228, 22)
        Me.mnu_EditGrid.Text = "Edit Grid Options..."
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = "ToolStripSeparator11"
        Me.SecondSeparator.Size = New System.Drawing.Size(225, 6)
        '
        'DeleteCurrentRecordToolStripMenuItem
        '
        Me.DeleteCurrentRecordToolStripMenuItem.Name = "DeleteCurrentRecordToolStripMenuItem"
        Me.DeleteCurrentRecordToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.DeleteCurrentRecordToolStripMenuItem.Text = "Delete Current Radio Record"
        '
        'AddRecordToolStripMenuItem1
        '
        Me.AddRecordToolStripMenuItem1.Name = "AddRecordToolStripMenuItem1"
        Me.AddRecordToolStripMenuItem1.Size = New System.Drawing.Size(228, 22)
        Me.AddRecordToolStripMenuItem1.Text = "Add Radio Record"
        '
        'MenuItem2_8
        '
        Me.MenuItem2_8.Name = StringResources.DecodeString(1981838666)
        Me.MenuItem2_8.Size = New System.Drawing.Size(228, 22)
        Me.MenuItem2_8.Text = StringResources.DecodeString(1981838690)
        '
        'ThirdSeparator
        '
        Me.ThirdSeparator.Name = StringResources.DecodeString(1981838594)
        Me.ThirdSeparator.Size = New System.Drawing.Size(225, 6)
        '
        'MenuItem2_10
        '
        Me.MenuItem2_10.Name = StringResources.DecodeString(1981838621)
        Me.MenuItem2_10.Size = New System.Drawing.Size(228, 22)
        Me.MenuItem2_10.Text = StringResources.DecodeString(1981838646)
        '
        'SetSeparator5
        '
        Me.SetSeparator5.Name = StringResources.DecodeString(1981838800)
        Me.SetSeparator5.Size = New System.Drawing.Size(225, 6)
        '
        'MenuItem2_12
        '
        Me.MenuItem2_12.Name = StringResources.DecodeString(1981838826)
        Me.MenuItem2_12.Size = New System.Drawing.Size(228, 22)
        Me.MenuItem2_12.Text = "Fax Reports Test"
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
        'MenuItem2_17
        '
        Me.MenuItem2_17.Name = StringResources.DecodeString(1981838379)
        Me.MenuItem2_17.Size = New System.Drawing.Size(228, 22)
        Me.MenuItem2_17.Text = StringResources.DecodeString(1981838399)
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
        'ImproveLogToolStripMenuItem
        '
        Me.ImproveLogToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuickListReportToolStripMenuItem, Me.FaxMessagesToolStripMenuItem})
        Me.ImproveLogToolStripMenuItem.Name = "ImproveLogToolStripMenuItem"
        Me.ImproveLogToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.ImproveLogToolStripMenuItem.Text = "Improve Log"
        '
        'QuickListReportToolStripMenuItem
        '
        Me.QuickListReportToolStripMenuItem.Name = "QuickListReportToolStripMenuItem"
        Me.QuickListReportToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.QuickListReportToolStripMenuItem.Text = "Quick List Report (Options)"
        '
        'FaxMessagesToolStripMenuItem
        '
        Me.FaxMessagesToolStripMenuItem.Name = "FaxMessagesToolStripMenuItem"
        Me.FaxMessagesToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.FaxMessagesToolStripMenuItem.Text = "Fax Reports Test"
        '
        'SettingsToolStripMenuItem1
        '
        Me.SettingsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_EmailOptions, Me.mnu_CertSetup, Me.mnu_Options, Me.DeleterOptionsToolStripMenuItem, Me.MenuItem5_5, Me.ToolStripSeparator9, Me.XMLReportSettingsToolStripMenuItem, Me.ToolStripSeparator8, Me.FormattingToolStripMenuItem, Me.mnu_JobDetailOptions, Me.MenuItem5_11})
        Me.SettingsToolStripMenuItem1.Name = "SettingsToolStripMenuItem1"
        Me.SettingsToolStripMenuItem1.Size = New System.Drawing.Size(59, 20)
        Me.SettingsToolStripMenuItem1.Text = "Options"
        '
        'mnu_EmailOptions
        '
        Me.mnu_EmailOptions.Name = "mnu_EmailOptions"
        Me.mnu_EmailOptions.Size = New System.Drawing.Size(185, 22)
        Me.mnu_EmailOptions.Text = "Fax Options..."
        '
        'mnu_CertSetup
        '
        Me.mnu_CertSetup.Name = "mnu_CertSetup"
        Me.mnu_CertSetup.Size = New System.Drawing.Size(185, 22)
        Me.mnu_CertSetup.Text = "Cert Options..."
        '
        'mnu_Options
        '
        Me.mnu_Options.Name = "mnu_Options"
        Me.mnu_Options.Size = New System.Drawing.Size(185, 22)
        Me.mnu_Options.Text = "General Options..."
        '
        'DeleterOptionsToolStripMenuItem
        '
        Me.DeleterOptionsToolStripMenuItem.Name = "DeleterOptionsToolStripMenuItem"
        Me.DeleterOptionsToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.DeleterOptionsToolStripMenuItem.Text = "Retention Options..."
        '
        'MenuItem5_5
        '
        Me.MenuItem5_5.Name = StringResources.DecodeString(1981837583)
        Me.MenuItem5_5.Size = New System.Drawing.Size(185, 22)
        Me.MenuItem5_5.Text = StringResources.DecodeString(1981837609)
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
        'FormattingToolStripMenuItem
        '
        Me.FormattingToolStripMenuItem.Name = "FormattingToolStripMenuItem"
        Me.FormattingToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.FormattingToolStripMenuItem.Text = "Pricing Options..."
        '
        'mnu_JobDetailOptions
        '
        Me.mnu_JobDetailOptions.Name = "mnu_JobDetailOptions"
        Me.mnu_JobDetailOptions.Size = New System.Drawing.Size(185, 22)
        Me.mnu_JobDetailOptions.Text = "Job Detail Options..."
        '
        'MenuItem5_11
        '
        Me.MenuItem5_11.Name = StringResources.DecodeString(1981837323)
        Me.MenuItem5_11.Size = New System.Drawing.Size(185, 22)
        Me.MenuItem5_11.Text = StringResources.DecodeString(1981837353)
        '
        'PreviewRadioHistoryToolStripMenuItem
        '
        Me.PreviewRadioHistoryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddEnteryToClientHistoryLogToolStripMenuItem, Me.SetSeparator7, Me.MenuItem6_3, Me.MenuItem6_4, Me.MenuItem6_5, Me.MenuItem6_6, Me.MenuItem6_7, Me.MenuItem6_8})
        Me.PreviewRadioHistoryToolStripMenuItem.Name = "PreviewRadioHistoryToolStripMenuItem"
        Me.PreviewRadioHistoryToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.PreviewRadioHistoryToolStripMenuItem.Text = "Tests"
        '
        'AddEnteryToClientHistoryLogToolStripMenuItem
        '
        Me.AddEnteryToClientHistoryLogToolStripMenuItem.Name = "AddEnteryToClientHistoryLogToolStripMenuItem"
        Me.AddEnteryToClientHistoryLogToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.AddEnteryToClientHistoryLogToolStripMenuItem.Text = "Add Entery To Client History Log"
        '
        'SetSeparator7
        '
        Me.SetSeparator7.Name = StringResources.DecodeString(1981837454)
        Me.SetSeparator7.Size = New System.Drawing.Size(337, 6)
        '
        'MenuItem6_3
        '
        Me.MenuItem6_3.Name = StringResources.DecodeString(1981837480)
        Me.MenuItem6_3.Size = New System.Drawing.Size(340, 22)
        Me.MenuItem6_3.Text = StringResources.DecodeString(1981838149)
        '
        'MenuItem6_4
        '
        Me.MenuItem6_4.Name = StringResources.DecodeString(1981838173)
        Me.MenuItem6_4.Size = New System.Drawing.Size(340, 22)
        Me.MenuItem6_4.Text = StringResources.DecodeString(1981838206)
        '
        'MenuItem6_5
        '
        Me.MenuItem6_5.Name = StringResources.DecodeString(1981838119)
        Me.MenuItem6_5.Size = New System.Drawing.Size(340, 22)
        Me.MenuItem6_5.Text = StringResources.DecodeString(1981838275)
        '
        'MenuItem6_6
        '
        Me.MenuItem6_6.Name = StringResources.DecodeString(1981838307)
        Me.MenuItem6_6.Size = New System.Drawing.Size(340, 22)
        Me.MenuItem6_6.Text = StringResources.DecodeString(1981838334)
        '
        'MenuItem6_7
        '
        Me.MenuItem6_7.Name = StringResources.DecodeString(1981838251)
        Me.MenuItem6_7.Size = New System.Drawing.Size(340, 22)
        Me.MenuItem6_7.Text = StringResources.DecodeString(1981837890)
        '
        'MenuItem6_8
        '
        Me.MenuItem6_8.Name = StringResources.DecodeString(1981837931)
        Me.MenuItem6_8.Size = New System.Drawing.Size(340, 22)
        Me.MenuItem6_8.Text = StringResources.DecodeString(1981837838)
        '
        'MenuItem7
        '
        Me.MenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem7_1, Me.SetSeparator8, Me.MenuItem7_3})
        Me.MenuItem7.Name = StringResources.DecodeString(1981838027)
        Me.MenuItem7.Size = New System.Drawing.Size(77, 20)
        Me.MenuItem7.Text = StringResources.DecodeString(1981838040)
        '
        'MenuItem7_1
        '
        Me.MenuItem7_1.Name = StringResources.DecodeString(1981838056)
        Me.MenuItem7_1.Size = New System.Drawing.Size(199, 22)
        Me.MenuItem7_1.Text = StringResources.DecodeString(1981838079)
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
        Me.MenuItem8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_ByDateAscending, Me.mnu_ByDateDescending, Me.MenuItem8_3, Me.MenuItem8_4})
        Me.MenuItem8.Name = StringResources.DecodeString(1981836649)
        Me.MenuItem8.Size = New System.Drawing.Size(82, 20)
        Me.MenuItem8.Text = StringResources.DecodeString(1981836660)
        '
        'mnu_ByDateAscending
        '
        Me.mnu_ByDateAscending.Name = "mnu_ByDateAscending"
        Me.mnu_ByDateAscending.Size = New System.Drawing.Size(223, 22)
        Me.mnu_ByDateAscending.Text = "GetQuantityOnHandData"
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
        Me.MenuItem9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem9_1, Me.SetSeparator9, Me.MenuItem9_3, Me.SetSeparator10, Me.MenuItem9_5, Me.MenuItem9_6, Me.SetSeparator11, Me.MenuItem9_8, Me.MenuItem9_9, Me.SetSeparator12, Me.MenuItem9_11, Me.MenuItem9_12})
        Me.MenuItem9.Name = StringResources.DecodeString(1981836374)
        Me.MenuItem9.Size = New System.Drawing.Size(91, 20)
        Me.MenuItem9.Text = StringResources.DecodeString(1981836410)
        '
        'MenuItem9_1
        '
        Me.MenuItem9_1.Name = StringResources.DecodeString(1981836302)
        Me.MenuItem9_1.Size = New System.Drawing.Size(203, 22)
        Me.MenuItem9_1.Text = StringResources.DecodeString(1981836329)
        '
        'SetSeparator9
        '
        Me.SetSeparator9.Name = StringResources.DecodeString(1981836346)
        Me.SetSeparator9.Size = New System.Drawing.Size(200, 6)
        '
        'MenuItem9_3
        '
        Me.MenuItem9_3.Name = StringResources.DecodeString(1981836500)
        Me.MenuItem9_3.Size = New System.Drawing.Size(203, 22)
        Me.MenuItem9_3.Text = StringResources.DecodeString(1981836523)
        '
        'SetSeparator10
        '
        Me.SetSeparator10.Name = StringResources.DecodeString(1981836537)
        Me.SetSeparator10.Size = New System.Drawing.Size(200, 6)
        '
        'MenuItem9_5
        '
        Me.MenuItem9_5.Name = StringResources.DecodeString(1981836435)
        Me.MenuItem9_5.Size = New System.Drawing.Size(203, 22)
        Me.MenuItem9_5.Text = StringResources.DecodeString(1981836458)
        '
        'MenuItem9_6
        '
        Me.MenuItem9_6.Name = StringResources.DecodeString(1981836479)
        Me.MenuItem9_6.Size = New System.Drawing.Size(203, 22)
        Me.MenuItem9_6.Text = StringResources.DecodeString(1981837138)
        '
        'SetSeparator11
        '
        Me.SetSeparator11.Name = StringResources.DecodeString(1981837157)
        Me.SetSeparator11.Size = New System.Drawing.Size(200, 6)
        '
        'MenuItem9_8
        '
        Me.MenuItem9_8.Enabled = False
        Me.MenuItem9_8.Name = StringResources.DecodeString(1981837183)
        Me.MenuItem9_8.Size = New System.Drawing.Size(203, 22)
        Me.MenuItem9_8.Text = StringResources.DecodeString(1981829979)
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
        'ItemsToolStripMenuItem
        '
        Me.ItemsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RadioItemsOptionToolStripMenuItem, Me.SetSeparator1, Me.RadioHistoryOptionsToolStripMenuItem, Me.OPtionsToolStripMenuItem, Me.AddUserStampToCheckinToolStripMenuItem, Me.MenuSeparator10_6, Me.SetSeparator2, Me.CheckinToolStripMenuItem1})
        Me.ItemsToolStripMenuItem.Name = "ItemsToolStripMenuItem"
        Me.ItemsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ItemsToolStripMenuItem.Text = "Radios"
        '
        'RadioItemsOptionToolStripMenuItem
        '
        Me.RadioItemsOptionToolStripMenuItem.Name = "RadioItemsOptionToolStripMenuItem"
        Me.RadioItemsOptionToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.RadioItemsOptionToolStripMenuItem.Text = "Edit Radio Options..."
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
        'AddUserStampToCheckinToolStripMenuItem
        '
        Me.AddUserStampToCheckinToolStripMenuItem.Name = "AddUserStampToCheckinToolStripMenuItem"
        Me.AddUserStampToCheckinToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.AddUserStampToCheckinToolStripMenuItem.Text = "Add User Stamp to Checkin"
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
        'CheckinToolStripMenuItem1
        '
        Me.CheckinToolStripMenuItem1.Name = "CheckinToolStripMenuItem1"
        Me.CheckinToolStripMenuItem1.Size = New System.Drawing.Size(189, 22)
        Me.CheckinToolStripMenuItem1.Text = "Checkin Radios"
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Controls.Add(Me.txt_MailCode)
        Me.MainGroupBox.Controls.Add(Me.FourteenthLabel)
        Me.MainGroupBox.Controls.Add(Me.FifteenthLabel)
        Me.MainGroupBox.Controls.Add(Me.SixteenthLabel)
        Me.MainGroupBox.Controls.Add(Me.SeventeenthLabel)
        Me.MainGroupBox.Controls.Add(Me.TwelfthLabel)
        Me.MainGroupBox.Controls.Add(Me.txt_phone1)
        Me.MainGroupBox.Controls.Add(Me.txt_phone2)
        Me.MainGroupBox.Controls.Add(Me.txt_phone3)
        Me.MainGroupBox.Controls.Add(Me.txt_phone4)
        Me.MainGroupBox.Controls.Add(Me.ThirteenthLabel)
        Me.MainGroupBox.Controls.Add(Me.cmdClearAddress2)
        Me.MainGroupBox.Controls.Add(Me.LocationLabel)
        Me.MainGroupBox.Controls.Add(Me.CityTextBox)
        Me.MainGroupBox.Controls.Add(Me.districtLabel1)
        Me.MainGroupBox.Controls.Add(Me.postal_codeLabel1)
        Me.MainGroupBox.Controls.Add(Me.StateProvinceTextBox)
        Me.MainGroupBox.Controls.Add(Me.PostalCodeTextBox)
        Me.MainGroupBox.Controls.Add(Me.Address2TextBox)
        Me.MainGroupBox.Location = New System.Drawing.Point(9, 192)
        Me.MainGroupBox.Margin = New System.Windows.Forms.Padding(2)
        Me.MainGroupBox.Name = "GroupBox1"
        Me.MainGroupBox.Padding = New System.Windows.Forms.Padding(2)
        Me.MainGroupBox.Size = New System.Drawing.Size(563, 216)
        Me.MainGroupBox.TabIndex = 1
        Me.MainGroupBox.TabStop = False
        Me.MainGroupBox.Text = "Job Location"
        '
        'txt_MailCode
        '
        Me.txt_MailCode.Location = New System.Drawing.Point(112, 110)
        Me.txt_MailCode.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_MailCode.MaxLength = 9
        Me.txt_MailCode.Name = "txt_MailCode"
        Me.txt_MailCode.Size = New System.Drawing.Size(60, 20)
        Me.txt_MailCode.TabIndex = 6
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
        'txt_phone1
        '
        Me.txt_phone1.Location = New System.Drawing.Point(92, 178)
        Me.txt_phone1.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_phone1.MaxLength = 50
        Me.txt_phone1.Name = "txt_phone1"
        Me.txt_phone1.Size = New System.Drawing.Size(366, 20)
        Me.txt_phone1.TabIndex = 9
        '
        'txt_phone2
        '
        Me.txt_phone2.Location = New System.Drawing.Point(92, 155)
        Me.txt_phone2.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_phone2.MaxLength = 50
        Me.txt_phone2.Name = "txt_phone2"
        Me.txt_phone2.Size = New System.Drawing.Size(366, 20)
        Me.txt_phone2.TabIndex = 8
        '
        'txt_phone3
        '
        Me.txt_phone3.Location = New System.Drawing.Point(92, 132)
        Me.txt_phone3.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_phone3.MaxLength = 50
        Me.txt_phone3.Name = "txt_phone3"
        Me.txt_phone3.Size = New System.Drawing.Size(364, 20)
        Me.txt_phone3.TabIndex = 7
        '
        'txt_phone4
        '
        Me.txt_phone4.Location = New System.Drawing.Point(92, 110)
        Me.txt_phone4.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_phone4.MaxLength = 1
        Me.txt_phone4.Name = "txt_phone4"
        Me.txt_phone4.Size = New System.Drawing.Size(20, 20)
        Me.txt_phone4.TabIndex = 5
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
        'cmdClearAddress2
        '
        Me.cmdClearAddress2.Location = New System.Drawing.Point(68, 17)
        Me.cmdClearAddress2.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdClearAddress2.Name = "cmdClearAddress2"
        Me.cmdClearAddress2.Size = New System.Drawing.Size(36, 21)
        Me.cmdClearAddress2.TabIndex = 0
        Me.cmdClearAddress2.Text = "Clear"
        Me.cmdClearAddress2.UseVisualStyleBackColor = True
        '
        'LocationLabel
        '
        Me.LocationLabel.AutoSize = True
        Me.LocationLabel.Location = New System.Drawing.Point(12, 21)
        Me.LocationLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LocationLabel.Name = "LocationLabel"
        Me.LocationLabel.Size = New System.Drawing.Size(61, 13)
        Me.LocationLabel.TabIndex = 6
        Me.LocationLabel.Text = "Client_Name"
        '
        'CityTextBox
        '
        Me.CityTextBox.Location = New System.Drawing.Point(108, 19)
        Me.CityTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CityTextBox.Name = "CityTextBox"
        Me.CityTextBox.Size = New System.Drawing.Size(128, 20)
        Me.CityTextBox.TabIndex = 1
        '
        'districtLabel1
        '
        Me.districtLabel1.AutoSize = True
        Me.districtLabel1.Location = New System.Drawing.Point(10, 68)
        Me.districtLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.districtLabel1.Name = "districtLabel1"
        Me.districtLabel1.Size = New System.Drawing.Size(61, 13)
        Me.districtLabel1.TabIndex = 4
        Me.districtLabel1.Text = "Address # 3"
        '
        'postal_codeLabel1
        '
        Me.postal_codeLabel1.AutoSize = True
        Me.postal_codeLabel1.Location = New System.Drawing.Point(10, 46)
        Me.postal_codeLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.postal_codeLabel1.Name = "postal_codeLabel1"
        Me.postal_codeLabel1.Size = New System.Drawing.Size(60, 13)
        Me.postal_codeLabel1.TabIndex = 3
        Me.postal_codeLabel1.Text = "Address # 2"
        '
        'StateProvinceTextBox
        '
        Me.StateProvinceTextBox.Location = New System.Drawing.Point(92, 87)
        Me.StateProvinceTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.StateProvinceTextBox.MaxLength = 12
        Me.StateProvinceTextBox.Name = "StateProvinceTextBox"
        Me.StateProvinceTextBox.Size = New System.Drawing.Size(76, 20)
        Me.StateProvinceTextBox.TabIndex = 4
        '
        'PostalCodeTextBox
        '
        Me.PostalCodeTextBox.Location = New System.Drawing.Point(92, 64)
        Me.PostalCodeTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.PostalCodeTextBox.MaxLength = 50
        Me.PostalCodeTextBox.Name = "PostalCodeTextBox"
        Me.PostalCodeTextBox.Size = New System.Drawing.Size(204, 20)
        Me.PostalCodeTextBox.TabIndex = 3
        '
        'Address2TextBox
        '
        Me.Address2TextBox.Location = New System.Drawing.Point(92, 43)
        Me.Address2TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Address2TextBox.MaxLength = 50
        Me.Address2TextBox.Name = "Address2TextBox"
        Me.Address2TextBox.Size = New System.Drawing.Size(204, 20)
        Me.Address2TextBox.TabIndex = 2
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(104, 469)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdCancel.Name = "Address1TextBox"
        Me.cmdCancel.Size = New System.Drawing.Size(56, 24)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'MainBindingNavigator
        '
        Me.MainBindingNavigator.AddNewItem = Nothing
        Me.MainBindingNavigator.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MainBindingNavigator.BindingSource = Me.MainBindingSource
        Me.MainBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.MainBindingNavigator.DeleteItem = Nothing
        Me.MainBindingNavigator.Dock = System.Windows.Forms.DockStyle.None
        Me.MainBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.FourthSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.FifthSeparator, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.SixthSeparator, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.MainBindingNavigator.Location = New System.Drawing.Point(100, 419)
        Me.MainBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.MainBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.MainBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.MainBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.MainBindingNavigator.Name = "RadioRecordsBindingNavigator"
        Me.MainBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.MainBindingNavigator.Size = New System.Drawing.Size(197, 25)
        Me.MainBindingNavigator.TabIndex = 23
        Me.MainBindingNavigator.Text = "RadioRecordsBindingNavigator"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'FourthSeparator
        '
        Me.FourthSeparator.Name = "BindingNavigatorSeparator"
        Me.FourthSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(38, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'FifthSeparator
        '
        Me.FifthSeparator.Name = "BindingNavigatorSeparator1"
        Me.FifthSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'SixthSeparator
        '
        Me.SixthSeparator.Name = "BindingNavigatorSeparator2"
        Me.SixthSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        Me.BindingNavigatorAddNewItem.Visible = False
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        Me.BindingNavigatorDeleteItem.Visible = False
        '
        'txt_JobNo
        '
        Me.txt_JobNo.Location = New System.Drawing.Point(9, 479)
        Me.txt_JobNo.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_JobNo.Name = "txt_JobNo"
        Me.txt_JobNo.ReadOnly = True
        Me.txt_JobNo.Size = New System.Drawing.Size(34, 20)
        Me.txt_JobNo.TabIndex = 24
        '
        'cboClient
        '
        Me.cboClient.FormattingEnabled = True
        Me.cboClient.Location = New System.Drawing.Point(470, 63)
        Me.cboClient.Margin = New System.Windows.Forms.Padding(2)
        Me.cboClient.Name = "cboClient"
        Me.cboClient.Size = New System.Drawing.Size(187, 21)
        Me.cboClient.TabIndex = 4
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
        'cmdFindRadio
        '
        Me.cmdFindRadio.Location = New System.Drawing.Point(194, 469)
        Me.cmdFindRadio.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdFindRadio.Name = "cmdFindRadio"
        Me.cmdFindRadio.Size = New System.Drawing.Size(74, 24)
        Me.cmdFindRadio.TabIndex = 3
        Me.cmdFindRadio.Text = "cmdFind"
        Me.cmdFindRadio.UseVisualStyleBackColor = True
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
        'cboUserStamp
        '
        Me.cboUserStamp.DropDownWidth = 275
        Me.cboUserStamp.FormattingEnabled = True
        Me.cboUserStamp.Location = New System.Drawing.Point(470, 93)
        Me.cboUserStamp.Margin = New System.Windows.Forms.Padding(2)
        Me.cboUserStamp.Name = "cboUserStamp"
        Me.cboUserStamp.Size = New System.Drawing.Size(187, 21)
        Me.cboUserStamp.TabIndex = 5
        '
        'lbl_Total
        '
        Me.lbl_Total.AutoSize = True
        Me.lbl_Total.Location = New System.Drawing.Point(352, 124)
        Me.lbl_Total.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl_Total.Name = "lbl_Total"
        Me.lbl_Total.Size = New System.Drawing.Size(116, 13)
        Me.lbl_Total.TabIndex = 32
        Me.lbl_Total.Text = "Sort By Check-In Date?"
        '
        'cbo_Sortquestion
        '
        Me.cbo_Sortquestion.DropDownWidth = 275
        Me.cbo_Sortquestion.FormattingEnabled = True
        Me.cbo_Sortquestion.Location = New System.Drawing.Point(470, 121)
        Me.cbo_Sortquestion.Margin = New System.Windows.Forms.Padding(2)
        Me.cbo_Sortquestion.Name = "lbl_Sortquestion"
        Me.cbo_Sortquestion.Size = New System.Drawing.Size(187, 21)
        Me.cbo_Sortquestion.TabIndex = 6
        '
        'lblUserstamp
        '
        Me.lblUserstamp.AutoSize = True
        Me.lblUserstamp.Location = New System.Drawing.Point(424, 479)
        Me.lblUserstamp.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblUserstamp.Name = "lblUserstamp"
        Me.lblUserstamp.Size = New System.Drawing.Size(233, 13)
        Me.lblUserstamp.TabIndex = 34
        Me.lblUserstamp.Text = "The highlighted fields above represent the userstamp"
        '
        'cmdSorting1
        '
        Me.cmdSorting1.Location = New System.Drawing.Point(355, 469)
        Me.cmdSorting1.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdSorting1.Name = "cmbSorting1"
        Me.cmdSorting1.Size = New System.Drawing.Size(56, 24)
        Me.cmdSorting1.TabIndex = 35
        Me.cmdSorting1.Text = "Sort By"
        Me.cmdSorting1.UseVisualStyleBackColor = True
        '
        'txtSorting2
        '
        Me.txtSorting2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSorting2.Location = New System.Drawing.Point(104, 158)
        Me.txtSorting2.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSorting2.Name = "cmbSorting2"
        Me.txtSorting2.ReadOnly = True
        Me.txtSorting2.Size = New System.Drawing.Size(94, 20)
        Me.txtSorting2.TabIndex = 37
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
        'lblAdvancedQuery
        '
        Me.lblAdvancedQuery.AutoSize = True
        Me.lblAdvancedQuery.Location = New System.Drawing.Point(202, 160)
        Me.lblAdvancedQuery.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAdvancedQuery.Name = "cmdAdvancedQuery"
        Me.lblAdvancedQuery.Size = New System.Drawing.Size(27, 13)
        Me.lblAdvancedQuery.TabIndex = 38
        Me.lblAdvancedQuery.Text = "Next"
        '
        'txt_JobCount
        '
        Me.txt_JobCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_JobCount.ForeColor = System.Drawing.Color.Red
        Me.txt_JobCount.Location = New System.Drawing.Point(153, 54)
        Me.txt_JobCount.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_JobCount.Name = "txt_JobCount"
        Me.txt_JobCount.Size = New System.Drawing.Size(57, 19)
        Me.txt_JobCount.TabIndex = 39
        Me.txt_JobCount.Text = "Count"
        Me.txt_JobCount.Visible = False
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
        Me.Controls.Add(Me.txt_JobCount)
        Me.Controls.Add(Me.lblAdvancedQuery)
        Me.Controls.Add(Me.txtSorting2)
        Me.Controls.Add(Me.SetNameLabel)
        Me.Controls.Add(Me.cmdSorting1)
        Me.Controls.Add(Me.lblUserstamp)
        Me.Controls.Add(Me.lbl_Total)
        Me.Controls.Add(Me.cbo_Sortquestion)
        Me.Controls.Add(Me.SetStatusLabel)
        Me.Controls.Add(Me.cboUserStamp)
        Me.Controls.Add(Me.cmdFindRadio)
        Me.Controls.Add(Me.EighthLabel)
        Me.Controls.Add(Me.SeventhLabel)
        Me.Controls.Add(Me.cboClient)
        Me.Controls.Add(Me.txt_JobNo)
        Me.Controls.Add(Me.MainGroupBox)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cboProducts)
        Me.Controls.Add(Me.MainBindingNavigator)
        Me.Controls.Add(Me.txt_End)
        Me.Controls.Add(Me.txt_Serial)
        Me.Controls.Add(Me.txt_StyleID)
        Me.Controls.Add(Me.txt_UnitNo)
        Me.Controls.Add(Me.txt_Client)
        Me.Controls.Add(Me.lblend)
        Me.Controls.Add(Me.lblread)
        Me.Controls.Add(Me.lblserial)
        Me.Controls.Add(Me.lblstyle)
        Me.Controls.Add(Me.lblunit)
        Me.Controls.Add(Me.lblclient)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "frmRadio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Radio Cache Inventory Management"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MainGroupBox.ResumeLayout(False)
        Me.MainGroupBox.PerformLayout()
        CType(Me.MainBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainBindingNavigator.ResumeLayout(False)
        Me.MainBindingNavigator.PerformLayout()
        CType(Me.MainBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblclient As System.Windows.Forms.Label
    Friend WithEvents lblunit As System.Windows.Forms.Label
    Friend WithEvents lblstyle As System.Windows.Forms.Label
    Friend WithEvents lblserial As System.Windows.Forms.Label
    Friend WithEvents lblread As System.Windows.Forms.Label
    Friend WithEvents lblend As System.Windows.Forms.Label
    Friend WithEvents txt_Client As System.Windows.Forms.TextBox
    Friend WithEvents txt_UnitNo As System.Windows.Forms.TextBox
    Friend WithEvents txt_StyleID As System.Windows.Forms.TextBox
    Friend WithEvents txt_Serial As System.Windows.Forms.TextBox
    Friend WithEvents txt_End As System.Windows.Forms.TextBox
    Friend WithEvents cboProducts As System.Windows.Forms.ComboBox
    Friend WithEvents JobToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GridToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_EditJob As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_EditRadio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_EditGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteCurrentRecordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddRecordToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem2_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem2_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem2_12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem2_14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem2_15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator2_16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem2_17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WhatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_PreviewClientReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviewStatusReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImproveLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickListReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaxMessagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_EmailOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_CertSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Options As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleterOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem5_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XMLReportSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormattingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_JobDetailOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem5_11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviewRadioHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddEnteryToClientHistoryLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem6_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem6_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem6_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem6_6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem6_7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem6_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem7_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem7_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_ByDateAscending As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_ByDateDescending As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem8_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem8_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem9_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem9_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem9_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem9_6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem9_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem9_9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem9_11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem9_12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioItemsOptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RadioHistoryOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OPtionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddUserStampToCheckinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator10_6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckinToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents txt_MailCode As System.Windows.Forms.TextBox
    Friend WithEvents FourteenthLabel As System.Windows.Forms.Label
    Friend WithEvents FifteenthLabel As System.Windows.Forms.Label
    Friend WithEvents SixteenthLabel As System.Windows.Forms.Label
    Friend WithEvents SeventeenthLabel As System.Windows.Forms.Label
    Friend WithEvents TwelfthLabel As System.Windows.Forms.Label
    Friend WithEvents txt_phone1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_phone2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_phone3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_phone4 As System.Windows.Forms.TextBox
    Friend WithEvents ThirteenthLabel As System.Windows.Forms.Label
    Friend WithEvents cmdClearAddress2 As System.Windows.Forms.Button
    Friend WithEvents LocationLabel As System.Windows.Forms.Label
    Friend WithEvents CityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents districtLabel1 As System.Windows.Forms.Label
    Friend WithEvents postal_codeLabel1 As System.Windows.Forms.Label
    Friend WithEvents StateProvinceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PostalCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Address2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents MainBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents MainBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FourthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FifthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SixthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txt_JobNo As System.Windows.Forms.TextBox
    Friend WithEvents cboClient As System.Windows.Forms.ComboBox
    Friend WithEvents SeventhLabel As System.Windows.Forms.Label
    Friend WithEvents EighthLabel As System.Windows.Forms.Label
    Friend WithEvents cmdFindRadio As System.Windows.Forms.Button
    Friend WithEvents SetStatusLabel As System.Windows.Forms.Label
    Friend WithEvents cboUserStamp As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Total As System.Windows.Forms.Label
    Friend WithEvents cbo_Sortquestion As System.Windows.Forms.ComboBox
    Friend WithEvents lblUserstamp As System.Windows.Forms.Label
    Friend WithEvents cmdSorting1 As System.Windows.Forms.Button
    Friend WithEvents txtSorting2 As System.Windows.Forms.TextBox
    Friend WithEvents SetNameLabel As System.Windows.Forms.Label
    Friend WithEvents lblAdvancedQuery As System.Windows.Forms.Label
    Friend WithEvents txt_JobCount As System.Windows.Forms.TextBox
    Friend WithEvents lbl_AdvancedQuery As System.Windows.Forms.TextBox
    Friend WithEvents txt_ResultsCount As System.Windows.Forms.Label
End Class
