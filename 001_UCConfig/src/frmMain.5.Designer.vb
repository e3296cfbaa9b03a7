Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle2 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle3 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DbFilter1 As UCClient.dbFilter = New UCClient.dbFilter()
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        '
        'siteArea
        '
        Me.siteArea.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.siteArea.FormattingEnabled = True
        Me.siteArea.Location = New System.Drawing.Point(122, 85)
        Me.siteArea.Name = "siteArea"
        Me.siteArea.Size = New System.Drawing.Size(368, 23)
        Me.siteArea.TabIndex = 12
        '
        'lSiteArea
        '
        Me.lSiteArea.AutoSize = True
        Me.lSiteArea.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lSiteArea.Location = New System.Drawing.Point(8, 85)
        Me.lSiteArea.Name = "lSiteArea"
        Me.lSiteArea.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lSiteArea.Size = New System.Drawing.Size(63, 18)
        Me.lSiteArea.TabIndex = 11
        Me.lSiteArea.Text = "&Area code:"
        '
        'siteCountry
        '
        Me.siteCountry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.siteCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.siteCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.siteCountry.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.siteCountry.FormattingEnabled = True
        Me.siteCountry.Location = New System.Drawing.Point(122, 58)
        Me.siteCountry.Name = "siteCountry"
        Me.siteCountry.Size = New System.Drawing.Size(368, 23)
        Me.siteCountry.TabIndex = 10
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 58)
        Me.Label16.Name = "Label16"
        Me.Label16.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label16.Size = New System.Drawing.Size(53, 18)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "&Country:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(8, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label15.Size = New System.Drawing.Size(46, 18)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Region"
        '
        'siteTest
        '
        Me.siteTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.siteTest.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.siteTest.Image = CType(resources.GetObject("siteTest.Image"), System.Drawing.Image)
        Me.siteTest.Location = New System.Drawing.Point(85, 524)
        Me.siteTest.Margin = New System.Windows.Forms.Padding(0)
        Me.siteTest.Name = "siteTest"
        Me.siteTest.Size = New System.Drawing.Size(126, 25)
        Me.siteTest.TabIndex = 107
        Me.siteTest.Text = "Number &Test"
        Me.siteTest.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.siteTest.Visible = False
        '
        'siteRemove
        '
        Me.siteRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.siteRemove.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.siteRemove.Image = CType(resources.GetObject("siteRemove.Image"), System.Drawing.Image)
        Me.siteRemove.Location = New System.Drawing.Point(213, 524)
        Me.siteRemove.Margin = New System.Windows.Forms.Padding(0)
        Me.siteRemove.Name = "siteRemove"
        Me.siteRemove.Size = New System.Drawing.Size(90, 25)
        Me.siteRemove.TabIndex = 108
        Me.siteRemove.Text = "Remove"
        Me.siteRemove.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.siteRemove.Visible = False
        '
        'lSite
        '
        Me.lSite.AutoSize = True
        Me.lSite.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lSite.Location = New System.Drawing.Point(7, 17)
        Me.lSite.Name = "lSite"
        Me.lSite.Size = New System.Drawing.Size(39, 21)
        Me.lSite.TabIndex = 30
        Me.lSite.Text = "Site"
        '
        'icnSite
        '
        Me.icnSite.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.icnSite.Image = CType(resources.GetObject("icnSite.Image"), System.Drawing.Image)
        Me.icnSite.Location = New System.Drawing.Point(454, 11)
        Me.icnSite.Name = "icnSite"
        Me.icnSite.Size = New System.Drawing.Size(32, 32)
        Me.icnSite.TabIndex = 28
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 61)
        Me.Label14.Name = "Label14"
        Me.Label14.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label14.Size = New System.Drawing.Size(42, 18)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Nam&e:"
        '
        'siteName
        '
        Me.siteName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.siteName.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.siteName.Location = New System.Drawing.Point(122, 61)
        Me.siteName.Name = "siteName"
        Me.siteName.Size = New System.Drawing.Size(363, 23)
        Me.siteName.TabIndex = 1
        '
        'siteButtons
        '
        Me.siteButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.siteButtons.ColumnCount = 2
        Me.siteButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.siteButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.siteButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.siteButtons.Controls.Add(Me.siteSave, 0, 0)
        Me.siteButtons.Controls.Add(Me.siteCancel, 1, 0)
        Me.siteButtons.Enabled = False
        Me.siteButtons.Location = New System.Drawing.Point(304, 524)
        Me.siteButtons.Name = "siteButtons"
        Me.siteButtons.RowCount = 1
        Me.siteButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.siteButtons.Size = New System.Drawing.Size(180, 25)
        Me.siteButtons.TabIndex = 98
        '
        'siteSave
        '
        Me.siteSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.siteSave.Image = CType(resources.GetObject("siteSave.Image"), System.Drawing.Image)
        Me.siteSave.Location = New System.Drawing.Point(0, 0)
        Me.siteSave.Margin = New System.Windows.Forms.Padding(0)
        Me.siteSave.Name = "siteSave"
        Me.siteSave.Size = New System.Drawing.Size(90, 25)
        Me.siteSave.TabIndex = 109
        Me.siteSave.Text = "&Save"
        Me.siteSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'siteCancel
        '
        Me.siteCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.siteCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.siteCancel.Image = CType(resources.GetObject("siteCancel.Image"), System.Drawing.Image)
        Me.siteCancel.Location = New System.Drawing.Point(90, 0)
        Me.siteCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.siteCancel.Name = "siteCancel"
        Me.siteCancel.Size = New System.Drawing.Size(90, 25)
        Me.siteCancel.TabIndex = 110
        Me.siteCancel.Text = "Cancel"
        Me.siteCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'pnlExtensions
        '
        Me.pnlExtensions.Controls.Add(Me.extButtons)
        Me.pnlExtensions.Controls.Add(Me.icnExt)
        Me.pnlExtensions.Controls.Add(Me.Label35)
        Me.pnlExtensions.Controls.Add(Me.tsDevice_DE)
        Me.pnlExtensions.Controls.Add(Me.grdDevice_DE)
        Me.pnlExtensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlExtensions.Location = New System.Drawing.Point(0, 0)
        Me.pnlExtensions.Name = "pnlExtensions"
        Me.pnlExtensions.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlExtensions.Size = New System.Drawing.Size(496, 558)
        Me.pnlExtensions.TabIndex = 1
        Me.pnlExtensions.Visible = False
        '
        'extButtons
        '
        Me.extButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.extButtons.ColumnCount = 2
        Me.extButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.extButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.extButtons.Controls.Add(Me.extBack, 0, 0)
        Me.extButtons.Controls.Add(Me.extClose, 1, 0)
        Me.extButtons.Location = New System.Drawing.Point(304, 524)
        Me.extButtons.Name = "extButtons"
        Me.extButtons.RowCount = 1
        Me.extButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.extButtons.Size = New System.Drawing.Size(180, 25)
        Me.extButtons.TabIndex = 99
        Me.extButtons.Visible = False
        '
        'extBack
        '
        Me.extBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.extBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.extBack.Image = CType(resources.GetObject("extBack.Image"), System.Drawing.Image)
        Me.extBack.Location = New System.Drawing.Point(0, 0)
        Me.extBack.Margin = New System.Windows.Forms.Padding(0)
        Me.extBack.Name = "extBack"
        Me.extBack.Size = New System.Drawing.Size(90, 25)
        Me.extBack.TabIndex = 100
        Me.extBack.Text = "&Back"
        Me.extBack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'extClose
        '
        Me.extClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.extClose.Image = CType(resources.GetObject("extClose.Image"), System.Drawing.Image)
        Me.extClose.Location = New System.Drawing.Point(90, 0)
        Me.extClose.Margin = New System.Windows.Forms.Padding(0)
        Me.extClose.Name = "extClose"
        Me.extClose.Size = New System.Drawing.Size(90, 25)
        Me.extClose.TabIndex = 99
        Me.extClose.Text = "&Close"
        Me.extClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'icnExt
        '
        Me.icnExt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.icnExt.Image = CType(resources.GetObject("icnExt.Image"), System.Drawing.Image)
        Me.icnExt.Location = New System.Drawing.Point(455, 11)
        Me.icnExt.Name = "icnExt"
        Me.icnExt.Size = New System.Drawing.Size(32, 32)
        Me.icnExt.TabIndex = 31
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(7, 17)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(92, 21)
        Me.Label35.TabIndex = 30
        Me.Label35.Text = "Extensions"
        '
        'tsDevice_DE
        '
        Me.tsDevice_DE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsDevice_DE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsDevice_DE.EntityType = "DEVICE_DE"
        Me.tsDevice_DE.Location = New System.Drawing.Point(9, 51)
        Me.tsDevice_DE.Name = "tsDevice_DE"
        Me.tsDevice_DE.Size = New System.Drawing.Size(480, 26)
        Me.tsDevice_DE.TabIndex = 5
        '
        'grdDevice_DE
        '
        Me.grdDevice_DE.AllowUserToAddRows = False
        Me.grdDevice_DE.AllowUserToDeleteRows = False
        Me.grdDevice_DE.AllowUserToOrderColumns = True
        Me.grdDevice_DE.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.grdDevice_DE.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdDevice_DE.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDevice_DE.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdDevice_DE.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdDevice_DE.ColumnHeadersHeight = 25
        Me.grdDevice_DE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdDevice_DE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.colUserId, Me.colHandset, Me.Column21, Me.Column6})
        Me.grdDevice_DE.ContextMenuStrip = Me.mnuGrid
        Me.grdDevice_DE.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdDevice_DE.Location = New System.Drawing.Point(9, 75)
        Me.grdDevice_DE.m_Entities = Nothing
        Me.grdDevice_DE.Name = "grdDevice_DE"
        Me.grdDevice_DE.RowHeadersWidth = 15
        Me.grdDevice_DE.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdDevice_DE.Size = New System.Drawing.Size(480, 475)
        Me.grdDevice_DE.TabIndex = 4
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "ShortName"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Number"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 160
        '
        'colUserId
        '
        Me.colUserId.DataPropertyName = "UserId"
        Me.colUserId.HeaderText = "User Id"
        Me.colUserId.Name = "colUserId"
        Me.colUserId.Visible = False
        Me.colUserId.Width = 140
        '
        'colHandset
        '
        Me.colHandset.DataPropertyName = "Handset"
        Me.colHandset.HeaderText = "Handset"
        Me.colHandset.Name = "colHandset"
        Me.colHandset.Visible = False
        Me.colHandset.Width = 110
        '
        'Column21
        '
        Me.Column21.DataPropertyName = "Department"
        Me.Column21.HeaderText = "Department"
        Me.Column21.Name = "Column21"
        Me.Column21.Width = 120
        '
        'Column6
        '
        Me.Column6.DataPropertyName = "State"
        Me.Column6.HeaderText = "State"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 80
        '
        'mnuGrid
        '
        Me.mnuGrid.Name = "mnuGrid"
        Me.mnuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'pnlCalls
        '
        Me.pnlCalls.Controls.Add(Me.Label123)
        Me.pnlCalls.Controls.Add(Me.lstCalls)
        Me.pnlCalls.Controls.Add(Me.icnCall)
        Me.pnlCalls.Controls.Add(Me.lblCalls)
        Me.pnlCalls.Controls.Add(Me.tsCall)
        Me.pnlCalls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCalls.Location = New System.Drawing.Point(0, 0)
        Me.pnlCalls.Name = "pnlCalls"
        Me.pnlCalls.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlCalls.Size = New System.Drawing.Size(496, 558)
        Me.pnlCalls.TabIndex = 5
        Me.pnlCalls.Visible = False
        '
        'Label123
        '
        Me.Label123.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label123.BackColor = System.Drawing.Color.Gray
        Me.Label123.Location = New System.Drawing.Point(9, 544)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(480, 1)
        Me.Label123.TabIndex = 33
        '
        'lstCalls
        '
        Me.lstCalls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstCalls.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lstCalls.Location = New System.Drawing.Point(9, 76)
        Me.lstCalls.Name = "lstCalls"
        Me.lstCalls.Size = New System.Drawing.Size(480, 468)
        Me.lstCalls.TabIndex = 32
        '
        'icnCall
        '
        Me.icnCall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.icnCall.Image = CType(resources.GetObject("icnCall.Image"), System.Drawing.Image)
        Me.icnCall.Location = New System.Drawing.Point(455, 11)
        Me.icnCall.Name = "icnCall"
        Me.icnCall.Size = New System.Drawing.Size(32, 32)
        Me.icnCall.TabIndex = 31
        '
        'lblCalls
        '
        Me.lblCalls.AutoSize = True
        Me.lblCalls.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalls.Location = New System.Drawing.Point(7, 17)
        Me.lblCalls.Name = "lblCalls"
        Me.lblCalls.Size = New System.Drawing.Size(46, 21)
        Me.lblCalls.TabIndex = 30
        Me.lblCalls.Text = "Calls"
        '
        'tsCall
        '
        Me.tsCall.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsCall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsCall.EntityType = "CALL"
        Me.tsCall.Location = New System.Drawing.Point(9, 51)
        Me.tsCall.Name = "tsCall"
        Me.tsCall.Size = New System.Drawing.Size(480, 26)
        Me.tsCall.TabIndex = 5
        '
        'pnlParks
        '
        Me.pnlParks.Controls.Add(Me.Label49)
        Me.pnlParks.Controls.Add(Me.Label52)
        Me.pnlParks.Controls.Add(Me.tsDevice_DP)
        Me.pnlParks.Controls.Add(Me.grdDevice_DP)
        Me.pnlParks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlParks.Location = New System.Drawing.Point(0, 0)
        Me.pnlParks.Name = "pnlParks"
        Me.pnlParks.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlParks.Size = New System.Drawing.Size(496, 558)
        Me.pnlParks.TabIndex = 30
        Me.pnlParks.Visible = False
        '
        'Label49
        '
        Me.Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.Image = My.Resources.Resources.DeviceDP32
        Me.Label49.Location = New System.Drawing.Point(455, 11)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(32, 32)
        Me.Label49.TabIndex = 31
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(7, 17)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(51, 21)
        Me.Label52.TabIndex = 30
        Me.Label52.Text = "Parks"
        '
        'tsDevice_DP
        '
        Me.tsDevice_DP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsDevice_DP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsDevice_DP.EntityType = "DEVICE_DP"
        Me.tsDevice_DP.Location = New System.Drawing.Point(9, 51)
        Me.tsDevice_DP.Name = "tsDevice_DP"
        Me.tsDevice_DP.Size = New System.Drawing.Size(480, 26)
        Me.tsDevice_DP.TabIndex = 6
        '
        'grdDevice_DP
        '
        Me.grdDevice_DP.AllowUserToAddRows = False
        Me.grdDevice_DP.AllowUserToDeleteRows = False
        Me.grdDevice_DP.AllowUserToOrderColumns = True
        Me.grdDevice_DP.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        Me.grdDevice_DP.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdDevice_DP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDevice_DP.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdDevice_DP.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdDevice_DP.ColumnHeadersHeight = 25
        Me.grdDevice_DP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdDevice_DP.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn84, Me.DataGridViewTextBoxColumn85, Me.DataGridViewTextBoxColumn86, Me.DataGridViewTextBoxColumn87, Me.DataGridViewTextBoxColumn88})
        Me.grdDevice_DP.ContextMenuStrip = Me.mnuGrid
        Me.grdDevice_DP.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdDevice_DP.Location = New System.Drawing.Point(9, 75)
        Me.grdDevice_DP.m_Entities = Nothing
        Me.grdDevice_DP.Name = "grdDevice_DP"
        Me.grdDevice_DP.RowHeadersWidth = 15
        Me.grdDevice_DP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdDevice_DP.Size = New System.Drawing.Size(480, 474)
        Me.grdDevice_DP.TabIndex = 5
        '
        'DataGridViewTextBoxColumn84
        '
        Me.DataGridViewTextBoxColumn84.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn84.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.ReadOnly = True
        Me.DataGridViewTextBoxColumn84.Visible = False
        '
        'DataGridViewTextBoxColumn85
        '
        Me.DataGridViewTextBoxColumn85.DataPropertyName = "ShortName"
        Me.DataGridViewTextBoxColumn85.HeaderText = "Number"
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        '
        'DataGridViewTextBoxColumn86
        '
        Me.DataGridViewTextBoxColumn86.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn86.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.Width = 160
        '
        'DataGridViewTextBoxColumn87
        '
        Me.DataGridViewTextBoxColumn87.DataPropertyName = "Department"
        Me.DataGridViewTextBoxColumn87.HeaderText = "Department"
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        Me.DataGridViewTextBoxColumn87.Width = 120
        '
        'DataGridViewTextBoxColumn88
        '
        Me.DataGridViewTextBoxColumn88.DataPropertyName = "State"
        Me.DataGridViewTextBoxColumn88.HeaderText = "State"
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.Width = 80
        '
        'pnlRecording
        '
        Me.pnlRecording.Controls.Add(Me.recButtons)
        Me.pnlRecording.Controls.Add(Me.recStopStart)
        Me.pnlRecording.Controls.Add(Me.icnVR)
        Me.pnlRecording.Controls.Add(Me.Label70)
        Me.pnlRecording.Controls.Add(Me.Label75)
        Me.pnlRecording.Controls.Add(Me.recStatus)
        Me.pnlRecording.Controls.Add(Me.recType)
        Me.pnlRecording.Controls.Add(Me.Label77)
        Me.pnlRecording.Controls.Add(Me.Label88)
        Me.pnlRecording.Controls.Add(Me.Panel4)
        Me.pnlRecording.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRecording.Location = New System.Drawing.Point(0, 0)
        Me.pnlRecording.Name = "pnlRecording"
        Me.pnlRecording.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlRecording.Size = New System.Drawing.Size(496, 558)
        Me.pnlRecording.TabIndex = 19
        Me.pnlRecording.Visible = False
        '
        'recButtons
        '
        Me.recButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recButtons.ColumnCount = 2
        Me.recButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.recButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.recButtons.Controls.Add(Me.recSave, 0, 0)
        Me.recButtons.Controls.Add(Me.recCancel, 1, 0)
        Me.recButtons.Location = New System.Drawing.Point(304, 524)
        Me.recButtons.Name = "recButtons"
        Me.recButtons.RowCount = 1
        Me.recButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.recButtons.Size = New System.Drawing.Size(180, 25)
        Me.recButtons.TabIndex = 30
        '
        'recSave
        '
        Me.recSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.recSave.Image = CType(resources.GetObject("recSave.Image"), System.Drawing.Image)
        Me.recSave.Location = New System.Drawing.Point(0, 0)
        Me.recSave.Margin = New System.Windows.Forms.Padding(0)
        Me.recSave.Name = "recSave"
        Me.recSave.Size = New System.Drawing.Size(90, 25)
        Me.recSave.TabIndex = 31
        Me.recSave.Text = "&Save"
        Me.recSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'recCancel
        '
        Me.recCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.recCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.recCancel.Image = CType(resources.GetObject("recCancel.Image"), System.Drawing.Image)
        Me.recCancel.Location = New System.Drawing.Point(90, 0)
        Me.recCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.recCancel.Name = "recCancel"
        Me.recCancel.Size = New System.Drawing.Size(90, 25)
        Me.recCancel.TabIndex = 30
        Me.recCancel.Text = "Cancel"
        Me.recCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'recStopStart
        '
        Me.recStopStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recStopStart.Image = CType(resources.GetObject("recStopStart.Image"), System.Drawing.Image)
        Me.recStopStart.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.recStopStart.Location = New System.Drawing.Point(396, 54)
        Me.recStopStart.Name = "recStopStart"
        Me.recStopStart.Size = New System.Drawing.Size(90, 24)
        Me.recStopStart.TabIndex = 0
        Me.recStopStart.Text = "S&tart"
        Me.recStopStart.UseVisualStyleBackColor = True
        '
        'icnVR
        '
        Me.icnVR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.icnVR.Image = My.Resources.Resources.EquipmentER32
        Me.icnVR.Location = New System.Drawing.Point(455, 11)
        Me.icnVR.Name = "icnVR"
        Me.icnVR.Size = New System.Drawing.Size(32, 32)
        Me.icnVR.TabIndex = 51
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(7, 17)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(220, 21)
        Me.Label70.TabIndex = 50
        Me.Label70.Text = "Voice recording integration"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(8, 56)
        Me.Label75.Name = "Label75"
        Me.Label75.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label75.Size = New System.Drawing.Size(37, 16)
        Me.Label75.TabIndex = 0
        Me.Label75.Text = "Status"
        '
        'recStatus
        '
        Me.recStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recStatus.Location = New System.Drawing.Point(122, 56)
        Me.recStatus.Name = "recStatus"
        Me.recStatus.ReadOnly = True
        Me.recStatus.Size = New System.Drawing.Size(270, 20)
        Me.recStatus.TabIndex = 0
        '
        'recType
        '
        Me.recType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.recType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.recType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.recType.FormattingEnabled = True
        Me.recType.Location = New System.Drawing.Point(122, 119)
        Me.recType.Name = "recType"
        Me.recType.Size = New System.Drawing.Size(150, 21)
        Me.recType.TabIndex = 1
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(8, 120)
        Me.Label77.Name = "Label77"
        Me.Label77.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label77.Size = New System.Drawing.Size(34, 16)
        Me.Label77.TabIndex = 0
        Me.Label77.Text = "T&ype:"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(8, 94)
        Me.Label88.Name = "Label88"
        Me.Label88.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label88.Size = New System.Drawing.Size(82, 16)
        Me.Label88.TabIndex = 29
        Me.Label88.Text = "Configuration"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.pnlInnoventif)
        Me.Panel4.Controls.Add(Me.pnlSumi)
        Me.Panel4.Controls.Add(Me.pnlRetell)
        Me.Panel4.Location = New System.Drawing.Point(3, 146)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(484, 377)
        Me.Panel4.TabIndex = 55
        '
        'pnlInnoventif
        '
        Me.pnlInnoventif.Controls.Add(Me.recInnPath)
        Me.pnlInnoventif.Controls.Add(Me.Label149)
        Me.pnlInnoventif.Controls.Add(Me.recInnChannels4)
        Me.pnlInnoventif.Controls.Add(Me.Label136)
        Me.pnlInnoventif.Controls.Add(Me.recInnChannels3)
        Me.pnlInnoventif.Controls.Add(Me.Label135)
        Me.pnlInnoventif.Controls.Add(Me.recInnChannels2)
        Me.pnlInnoventif.Controls.Add(Me.Label134)
        Me.pnlInnoventif.Controls.Add(Me.Label133)
        Me.pnlInnoventif.Controls.Add(Me.recInnChannels)
        Me.pnlInnoventif.Controls.Add(Me.Label156)
        Me.pnlInnoventif.Controls.Add(Me.Label157)
        Me.pnlInnoventif.Controls.Add(Me.recInnFormat)
        Me.pnlInnoventif.Controls.Add(Me.Label137)
        Me.pnlInnoventif.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlInnoventif.Location = New System.Drawing.Point(0, 218)
        Me.pnlInnoventif.Name = "pnlInnoventif"
        Me.pnlInnoventif.Size = New System.Drawing.Size(484, 128)
        Me.pnlInnoventif.TabIndex = 31
        Me.pnlInnoventif.Visible = False
        '
        'recInnPath
        '
        Me.recInnPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recInnPath.Location = New System.Drawing.Point(119, 0)
        Me.recInnPath.Name = "recInnPath"
        Me.recInnPath.Size = New System.Drawing.Size(326, 20)
        Me.recInnPath.TabIndex = 41
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(4, 1)
        Me.Label149.Name = "Label149"
        Me.Label149.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label149.Size = New System.Drawing.Size(83, 16)
        Me.Label149.TabIndex = 40
        Me.Label149.Text = "Recording &path:"
        '
        'recInnChannels4
        '
        Me.recInnChannels4.Location = New System.Drawing.Point(331, 66)
        Me.recInnChannels4.Name = "recInnChannels4"
        Me.recInnChannels4.Size = New System.Drawing.Size(65, 20)
        Me.recInnChannels4.TabIndex = 49
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(329, 47)
        Me.Label136.Name = "Label136"
        Me.Label136.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label136.Size = New System.Drawing.Size(67, 16)
        Me.Label136.TabIndex = 73
        Me.Label136.Text = "Unit 4"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'recInnChannels3
        '
        Me.recInnChannels3.Location = New System.Drawing.Point(260, 66)
        Me.recInnChannels3.Name = "recInnChannels3"
        Me.recInnChannels3.Size = New System.Drawing.Size(65, 20)
        Me.recInnChannels3.TabIndex = 47
        '
        'Label135
        '
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(258, 47)
        Me.Label135.Name = "Label135"
        Me.Label135.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label135.Size = New System.Drawing.Size(67, 16)
        Me.Label135.TabIndex = 71
        Me.Label135.Text = "Unit 3"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'recInnChannels2
        '
        Me.recInnChannels2.Location = New System.Drawing.Point(189, 66)
        Me.recInnChannels2.Name = "recInnChannels2"
        Me.recInnChannels2.Size = New System.Drawing.Size(65, 20)
        Me.recInnChannels2.TabIndex = 46
        '
        'Label134
        '
        Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(187, 47)
        Me.Label134.Name = "Label134"
        Me.Label134.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label134.Size = New System.Drawing.Size(67, 16)
        Me.Label134.TabIndex = 69
        Me.Label134.Text = "Unit 2"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label133
        '
        Me.Label133.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label133.Location = New System.Drawing.Point(4, 94)
        Me.Label133.Name = "Label133"
        Me.Label133.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label133.Size = New System.Drawing.Size(474, 34)
        Me.Label133.TabIndex = 67
        '
        'recInnChannels
        '
        Me.recInnChannels.Location = New System.Drawing.Point(118, 66)
        Me.recInnChannels.Name = "recInnChannels"
        Me.recInnChannels.Size = New System.Drawing.Size(65, 20)
        Me.recInnChannels.TabIndex = 45
        '
        'Label156
        '
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(116, 47)
        Me.Label156.Name = "Label156"
        Me.Label156.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label156.Size = New System.Drawing.Size(67, 16)
        Me.Label156.TabIndex = 46
        Me.Label156.Text = "Unit 1"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(4, 65)
        Me.Label157.Name = "Label157"
        Me.Label157.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label157.Size = New System.Drawing.Size(105, 16)
        Me.Label157.TabIndex = 44
        Me.Label157.Text = "Number of &channels:"
        '
        'recInnFormat
        '
        Me.recInnFormat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recInnFormat.Location = New System.Drawing.Point(119, 23)
        Me.recInnFormat.Name = "recInnFormat"
        Me.recInnFormat.Size = New System.Drawing.Size(326, 20)
        Me.recInnFormat.TabIndex = 43
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(4, 24)
        Me.Label137.Name = "Label137"
        Me.Label137.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label137.Size = New System.Drawing.Size(84, 16)
        Me.Label137.TabIndex = 42
        Me.Label137.Text = "&Filename format:"
        '
        'pnlSumi
        '
        Me.pnlSumi.Controls.Add(Me.Label148)
        Me.pnlSumi.Controls.Add(Me.recSumUnit4)
        Me.pnlSumi.Controls.Add(Me.Label145)
        Me.pnlSumi.Controls.Add(Me.recSumPort4)
        Me.pnlSumi.Controls.Add(Me.Label146)
        Me.pnlSumi.Controls.Add(Me.recSumServer4)
        Me.pnlSumi.Controls.Add(Me.lServer4)
        Me.pnlSumi.Controls.Add(Me.recSumUnit3)
        Me.pnlSumi.Controls.Add(Me.Label138)
        Me.pnlSumi.Controls.Add(Me.recSumPort3)
        Me.pnlSumi.Controls.Add(Me.Label139)
        Me.pnlSumi.Controls.Add(Me.recSumServer3)
        Me.pnlSumi.Controls.Add(Me.lServer3)
        Me.pnlSumi.Controls.Add(Me.recSumUnit2)
        Me.pnlSumi.Controls.Add(Me.Label129)
        Me.pnlSumi.Controls.Add(Me.recSumPort2)
        Me.pnlSumi.Controls.Add(Me.Label130)
        Me.pnlSumi.Controls.Add(Me.recSumServer2)
        Me.pnlSumi.Controls.Add(Me.lServer2)
        Me.pnlSumi.Controls.Add(Me.recSumUnit)
        Me.pnlSumi.Controls.Add(Me.Label66)
        Me.pnlSumi.Controls.Add(Me.recSumPort)
        Me.pnlSumi.Controls.Add(Me.Label69)
        Me.pnlSumi.Controls.Add(Me.recSumServer)
        Me.pnlSumi.Controls.Add(Me.Label132)
        Me.pnlSumi.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSumi.Location = New System.Drawing.Point(0, 86)
        Me.pnlSumi.Name = "pnlSumi"
        Me.pnlSumi.Size = New System.Drawing.Size(484, 132)
        Me.pnlSumi.TabIndex = 30
        Me.pnlSumi.Visible = False
        '
        'Label148
        '
        Me.Label148.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label148.Location = New System.Drawing.Point(5, 96)
        Me.Label148.Name = "Label148"
        Me.Label148.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label148.Size = New System.Drawing.Size(474, 34)
        Me.Label148.TabIndex = 42
        '
        'recSumUnit4
        '
        Me.recSumUnit4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recSumUnit4.Location = New System.Drawing.Point(403, 70)
        Me.recSumUnit4.Name = "recSumUnit4"
        Me.recSumUnit4.Size = New System.Drawing.Size(41, 20)
        Me.recSumUnit4.TabIndex = 33
        '
        'Label145
        '
        Me.Label145.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(358, 70)
        Me.Label145.Name = "Label145"
        Me.Label145.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label145.Size = New System.Drawing.Size(29, 16)
        Me.Label145.TabIndex = 32
        Me.Label145.Text = "Unit&:"
        '
        'recSumPort4
        '
        Me.recSumPort4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recSumPort4.Location = New System.Drawing.Point(288, 70)
        Me.recSumPort4.Name = "recSumPort4"
        Me.recSumPort4.Size = New System.Drawing.Size(41, 20)
        Me.recSumPort4.TabIndex = 31
        '
        'Label146
        '
        Me.Label146.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(243, 70)
        Me.Label146.Name = "Label146"
        Me.Label146.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label146.Size = New System.Drawing.Size(29, 16)
        Me.Label146.TabIndex = 30
        Me.Label146.Text = "Por&t:"
        '
        'recSumServer4
        '
        Me.recSumServer4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recSumServer4.Location = New System.Drawing.Point(119, 70)
        Me.recSumServer4.Name = "recSumServer4"
        Me.recSumServer4.Size = New System.Drawing.Size(101, 20)
        Me.recSumServer4.TabIndex = 29
        '
        'lServer4
        '
        Me.lServer4.AutoSize = True
        Me.lServer4.Location = New System.Drawing.Point(4, 71)
        Me.lServer4.Name = "lServer4"
        Me.lServer4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lServer4.Size = New System.Drawing.Size(50, 16)
        Me.lServer4.TabIndex = 28
        Me.lServer4.Text = "Server &4:"
        '
        'recSumUnit3
        '
        Me.recSumUnit3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recSumUnit3.Location = New System.Drawing.Point(403, 47)
        Me.recSumUnit3.Name = "recSumUnit3"
        Me.recSumUnit3.Size = New System.Drawing.Size(41, 20)
        Me.recSumUnit3.TabIndex = 27
        '
        'Label138
        '
        Me.Label138.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(358, 47)
        Me.Label138.Name = "Label138"
        Me.Label138.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label138.Size = New System.Drawing.Size(29, 16)
        Me.Label138.TabIndex = 26
        Me.Label138.Text = "Un&it:"
        '
        'recSumPort3
        '
        Me.recSumPort3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recSumPort3.Location = New System.Drawing.Point(288, 47)
        Me.recSumPort3.Name = "recSumPort3"
        Me.recSumPort3.Size = New System.Drawing.Size(41, 20)
        Me.recSumPort3.TabIndex = 25
        '
        'Label139
        '
        Me.Label139.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(243, 47)
        Me.Label139.Name = "Label139"
        Me.Label139.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label139.Size = New System.Drawing.Size(29, 16)
        Me.Label139.TabIndex = 24
        Me.Label139.Text = "Po&rt:"
        '
        'recSumServer3
        '
        Me.recSumServer3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recSumServer3.Location = New System.Drawing.Point(119, 47)
        Me.recSumServer3.Name = "recSumServer3"
        Me.recSumServer3.Size = New System.Drawing.Size(101, 20)
        Me.recSumServer3.TabIndex = 23
        '
        'lServer3
        '
        Me.lServer3.AutoSize = True
        Me.lServer3.Location = New System.Drawing.Point(4, 48)
        Me.lServer3.Name = "lServer3"
        Me.lServer3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lServer3.Size = New System.Drawing.Size(50, 16)
        Me.lServer3.TabIndex = 22
        Me.lServer3.Text = "Server &3:"
        '
        'recSumUnit2
        '
        Me.recSumUnit2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recSumUnit2.Location = New System.Drawing.Point(403, 24)
        Me.recSumUnit2.Name = "recSumUnit2"
        Me.recSumUnit2.Size = New System.Drawing.Size(41, 20)
        Me.recSumUnit2.TabIndex = 21
        '
        'Label129
        '
        Me.Label129.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(358, 24)
        Me.Label129.Name = "Label129"
        Me.Label129.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label129.Size = New System.Drawing.Size(29, 16)
        Me.Label129.TabIndex = 20
        Me.Label129.Text = "U&nit:"
        '
        'recSumPort2
        '
        Me.recSumPort2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recSumPort2.Location = New System.Drawing.Point(288, 24)
        Me.recSumPort2.Name = "recSumPort2"
        Me.recSumPort2.Size = New System.Drawing.Size(41, 20)
        Me.recSumPort2.TabIndex = 19
        '
        'Label130
        '
        Me.Label130.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(243, 24)
        Me.Label130.Name = "Label130"
        Me.Label130.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label130.Size = New System.Drawing.Size(29, 16)
        Me.Label130.TabIndex = 18
        Me.Label130.Text = "P&ort:"
        '
        'recSumServer2
        '
        Me.recSumServer2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recSumServer2.Location = New System.Drawing.Point(119, 24)
        Me.recSumServer2.Name = "recSumServer2"
        Me.recSumServer2.Size = New System.Drawing.Size(101, 20)
        Me.recSumServer2.TabIndex = 17
        '
        'lServer2
        '
        Me.lServer2.AutoSize = True
        Me.lServer2.Location = New System.Drawing.Point(4, 25)
        Me.lServer2.Name = "lServer2"
        Me.lServer2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lServer2.Size = New System.Drawing.Size(50, 16)
        Me.lServer2.TabIndex = 16
        Me.lServer2.Text = "Server &2:"
        '
        'recSumUnit
        '
        Me.recSumUnit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recSumUnit.Location = New System.Drawing.Point(403, 1)
        Me.recSumUnit.Name = "recSumUnit"
        Me.recSumUnit.Size = New System.Drawing.Size(41, 20)
        Me.recSumUnit.TabIndex = 15
        '
        'Label66
        '
        Me.Label66.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(358, 1)
        Me.Label66.Name = "Label66"
        Me.Label66.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label66.Size = New System.Drawing.Size(29, 16)
        Me.Label66.TabIndex = 14
        Me.Label66.Text = "&Unit:"
        '
        'recSumPort
        '
        Me.recSumPort.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recSumPort.Location = New System.Drawing.Point(288, 1)
        Me.recSumPort.Name = "recSumPort"
        Me.recSumPort.Size = New System.Drawing.Size(41, 20)
        Me.recSumPort.TabIndex = 13
        '
        'Label69
        '
        Me.Label69.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(243, 1)
        Me.Label69.Name = "Label69"
        Me.Label69.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label69.Size = New System.Drawing.Size(29, 16)
        Me.Label69.TabIndex = 12
        Me.Label69.Text = "&Port:"
        '
        'recSumServer
        '
        Me.recSumServer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recSumServer.Location = New System.Drawing.Point(119, 1)
        Me.recSumServer.Name = "recSumServer"
        Me.recSumServer.Size = New System.Drawing.Size(101, 20)
        Me.recSumServer.TabIndex = 11
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(4, 2)
        Me.Label132.Name = "Label132"
        Me.Label132.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label132.Size = New System.Drawing.Size(41, 16)
        Me.Label132.TabIndex = 10
        Me.Label132.Text = "S&erver:"
        '
        'pnlRetell
        '
        Me.pnlRetell.Controls.Add(Me.recRetPassword)
        Me.pnlRetell.Controls.Add(Me.Label34)
        Me.pnlRetell.Controls.Add(Me.Label140)
        Me.pnlRetell.Controls.Add(Me.recRetPort)
        Me.pnlRetell.Controls.Add(Me.Label141)
        Me.pnlRetell.Controls.Add(Me.recRetUser)
        Me.pnlRetell.Controls.Add(Me.Label142)
        Me.pnlRetell.Controls.Add(Me.recRetServer)
        Me.pnlRetell.Controls.Add(Me.Label143)
        Me.pnlRetell.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRetell.Location = New System.Drawing.Point(0, 0)
        Me.pnlRetell.Name = "pnlRetell"
        Me.pnlRetell.Size = New System.Drawing.Size(484, 86)
        Me.pnlRetell.TabIndex = 26
        Me.pnlRetell.Visible = False
        '
        'recRetPassword
        '
        Me.recRetPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recRetPassword.Location = New System.Drawing.Point(350, 25)
        Me.recRetPassword.Name = "recRetPassword"
        Me.recRetPassword.Size = New System.Drawing.Size(95, 20)
        Me.recRetPassword.TabIndex = 9
        Me.recRetPassword.UseSystemPasswordChar = True
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(287, 25)
        Me.Label34.Name = "Label34"
        Me.Label34.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label34.Size = New System.Drawing.Size(56, 16)
        Me.Label34.TabIndex = 8
        Me.Label34.Text = "Pass&word:"
        '
        'Label140
        '
        Me.Label140.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label140.Location = New System.Drawing.Point(5, 50)
        Me.Label140.Name = "Label140"
        Me.Label140.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label140.Size = New System.Drawing.Size(474, 34)
        Me.Label140.TabIndex = 19
        '
        'recRetPort
        '
        Me.recRetPort.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recRetPort.Location = New System.Drawing.Point(350, 1)
        Me.recRetPort.Name = "recRetPort"
        Me.recRetPort.Size = New System.Drawing.Size(95, 20)
        Me.recRetPort.TabIndex = 5
        '
        'Label141
        '
        Me.Label141.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(287, 1)
        Me.Label141.Name = "Label141"
        Me.Label141.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label141.Size = New System.Drawing.Size(29, 16)
        Me.Label141.TabIndex = 4
        Me.Label141.Text = "&Port:"
        '
        'recRetUser
        '
        Me.recRetUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recRetUser.Location = New System.Drawing.Point(119, 25)
        Me.recRetUser.Name = "recRetUser"
        Me.recRetUser.Size = New System.Drawing.Size(150, 20)
        Me.recRetUser.TabIndex = 7
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(5, 25)
        Me.Label142.Name = "Label142"
        Me.Label142.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label142.Size = New System.Drawing.Size(58, 16)
        Me.Label142.TabIndex = 6
        Me.Label142.Text = "&Username:"
        '
        'recRetServer
        '
        Me.recRetServer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recRetServer.Location = New System.Drawing.Point(119, 1)
        Me.recRetServer.Name = "recRetServer"
        Me.recRetServer.Size = New System.Drawing.Size(150, 20)
        Me.recRetServer.TabIndex = 3
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(4, 2)
        Me.Label143.Name = "Label143"
        Me.Label143.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label143.Size = New System.Drawing.Size(41, 16)
        Me.Label143.TabIndex = 2
        Me.Label143.Text = "&Server:"
        '
        'pnlCallHistory
        '
        Me.pnlCallHistory.Controls.Add(Me.Label5)
        Me.pnlCallHistory.Controls.Add(Me.lstCallHistory)
        Me.pnlCallHistory.Controls.Add(Me.Label6)
        Me.pnlCallHistory.Controls.Add(Me.Label30)
        Me.pnlCallHistory.Controls.Add(Me.tsCallHistory)
        Me.pnlCallHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCallHistory.Location = New System.Drawing.Point(0, 0)
        Me.pnlCallHistory.Name = "pnlCallHistory"
        Me.pnlCallHistory.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlCallHistory.Size = New System.Drawing.Size(496, 558)
        Me.pnlCallHistory.TabIndex = 18
        Me.pnlCallHistory.Visible = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(9, 544)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(480, 1)
        Me.Label5.TabIndex = 33
        '
        'lstCallHistory
        '
        Me.lstCallHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DbFilter1.Data = New Byte(-1) {}
        DbFilter1.InnerText = ""
        DbFilter1.ToStringName = ""
        Me.lstCallHistory.Filter = DbFilter1
        Me.lstCallHistory.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lstCallHistory.Location = New System.Drawing.Point(9, 76)
        Me.lstCallHistory.m_Device = Nothing
        Me.lstCallHistory.m_Grid = Nothing
        Me.lstCallHistory.Name = "lstCallHistory"
        Me.lstCallHistory.NavigationVisible = True
        Me.lstCallHistory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstCallHistory.Size = New System.Drawing.Size(480, 468)
        Me.lstCallHistory.TabIndex = 32
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Image = My.Resources.Resources.CallHistory32
        Me.Label6.Location = New System.Drawing.Point(455, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 32)
        Me.Label6.TabIndex = 31
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(7, 17)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(99, 21)
        Me.Label30.TabIndex = 30
        Me.Label30.Text = "Call History"
        '
        'tsCallHistory
        '
        Me.tsCallHistory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsCallHistory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsCallHistory.EntityType = "CALLHISTORY"
        Me.tsCallHistory.Location = New System.Drawing.Point(9, 51)
        Me.tsCallHistory.Name = "tsCallHistory"
        Me.tsCallHistory.Size = New System.Drawing.Size(480, 26)
        Me.tsCallHistory.TabIndex = 5
        '
        'pnlVirtuals
        '
        Me.pnlVirtuals.Controls.Add(Me.Label205)
        Me.pnlVirtuals.Controls.Add(Me.Label207)
        Me.pnlVirtuals.Controls.Add(Me.tsDevice_DV)
        Me.pnlVirtuals.Controls.Add(Me.grdDevice_DV)
        Me.pnlVirtuals.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlVirtuals.Location = New System.Drawing.Point(0, 0)
        Me.pnlVirtuals.Name = "pnlVirtuals"
        Me.pnlVirtuals.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlVirtuals.Size = New System.Drawing.Size(496, 558)
        Me.pnlVirtuals.TabIndex = 28
        Me.pnlVirtuals.Visible = False
        '
        'Label205
        '
        Me.Label205.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label205.Image = My.Resources.Resources.DeviceDV32
        Me.Label205.Location = New System.Drawing.Point(455, 11)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(32, 32)
        Me.Label205.TabIndex = 31
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.Location = New System.Drawing.Point(7, 17)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(123, 21)
        Me.Label207.TabIndex = 30
        Me.Label207.Text = "Virtual devices"
        '
        'tsDevice_DV
        '
        Me.tsDevice_DV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsDevice_DV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsDevice_DV.EntityType = "DEVICE_DV"
        Me.tsDevice_DV.Location = New System.Drawing.Point(9, 51)
        Me.tsDevice_DV.Name = "tsDevice_DV"
        Me.tsDevice_DV.Size = New System.Drawing.Size(480, 26)
        Me.tsDevice_DV.TabIndex = 6
        '
        'grdDevice_DV
        '
        Me.grdDevice_DV.AllowUserToAddRows = False
        Me.grdDevice_DV.AllowUserToDeleteRows = False
        Me.grdDevice_DV.AllowUserToOrderColumns = True
        Me.grdDevice_DV.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.grdDevice_DV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdDevice_DV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDevice_DV.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdDevice_DV.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdDevice_DV.ColumnHeadersHeight = 25
        Me.grdDevice_DV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdDevice_DV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn79, Me.DataGridViewTextBoxColumn80, Me.DataGridViewTextBoxColumn81, Me.DataGridViewTextBoxColumn82, Me.DataGridViewTextBoxColumn83})
        Me.grdDevice_DV.ContextMenuStrip = Me.mnuGrid
        Me.grdDevice_DV.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdDevice_DV.Location = New System.Drawing.Point(9, 75)
        Me.grdDevice_DV.m_Entities = Nothing
        Me.grdDevice_DV.Name = "grdDevice_DV"
        Me.grdDevice_DV.RowHeadersWidth = 15
        Me.grdDevice_DV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdDevice_DV.Size = New System.Drawing.Size(480, 474)
        Me.grdDevice_DV.TabIndex = 5
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn79.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.ReadOnly = True
        Me.DataGridViewTextBoxColumn79.Visible = False
    End Sub

End Class
