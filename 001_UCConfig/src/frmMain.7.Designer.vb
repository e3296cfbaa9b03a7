Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grdComputer_PM.Size = New System.Drawing.Size(480, 474)
        Me.grdComputer_PM.TabIndex = 5
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn45.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Visible = False
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "ShortName"
        Me.DataGridViewTextBoxColumn46.HeaderText = "Identity"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn47.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "OS.NAme"
        Me.DataGridViewTextBoxColumn48.HeaderText = "OS name"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn59.DataPropertyName = "PairedUser.NiceName"
        Me.DataGridViewTextBoxColumn59.HeaderText = "Paired user"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn55.DataPropertyName = "Memory.TotalPhysical"
        Me.DataGridViewTextBoxColumn55.HeaderText = "Total memory"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn58.DataPropertyName = "Drive.AvailableSpace"
        Me.DataGridViewTextBoxColumn58.HeaderText = "Disk space"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn60.DataPropertyName = "LastUpdate"
        Me.DataGridViewTextBoxColumn60.HeaderText = "Last update"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.Width = 140
        '
        'Label153
        '
        Me.Label153.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label153.Image = CType(resources.GetObject("Label153.Image"), System.Drawing.Image)
        Me.Label153.Location = New System.Drawing.Point(455, 11)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(32, 32)
        Me.Label153.TabIndex = 31
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(7, 17)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(136, 21)
        Me.Label154.TabIndex = 30
        Me.Label154.Text = "Mobile handsets"
        '
        'tsComputer_PM
        '
        Me.tsComputer_PM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsComputer_PM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsComputer_PM.EntityType = "COMPUTER_PM"
        Me.tsComputer_PM.Location = New System.Drawing.Point(9, 51)
        Me.tsComputer_PM.Name = "tsComputer_PM"
        Me.tsComputer_PM.Size = New System.Drawing.Size(480, 26)
        Me.tsComputer_PM.TabIndex = 7
        '
        'pnlComputers
        '
        Me.pnlComputers.Controls.Add(Me.Label11)
        Me.pnlComputers.Controls.Add(Me.Label40)
        Me.pnlComputers.Controls.Add(Me.tsComputer_PC)
        Me.pnlComputers.Controls.Add(Me.grdComputer_PC)
        Me.pnlComputers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlComputers.Location = New System.Drawing.Point(0, 0)
        Me.pnlComputers.Name = "pnlComputers"
        Me.pnlComputers.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlComputers.Size = New System.Drawing.Size(496, 558)
        Me.pnlComputers.TabIndex = 1
        Me.pnlComputers.Visible = False
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.Location = New System.Drawing.Point(455, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 32)
        Me.Label11.TabIndex = 31
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(7, 17)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(93, 21)
        Me.Label40.TabIndex = 30
        Me.Label40.Text = "Computers"
        '
        'tsComputer_PC
        '
        Me.tsComputer_PC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsComputer_PC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsComputer_PC.EntityType = "COMPUTER_PC"
        Me.tsComputer_PC.Location = New System.Drawing.Point(9, 51)
        Me.tsComputer_PC.Name = "tsComputer_PC"
        Me.tsComputer_PC.Size = New System.Drawing.Size(480, 26)
        Me.tsComputer_PC.TabIndex = 7
        '
        'grdComputer_PC
        '
        Me.grdComputer_PC.AllowUserToAddRows = False
        Me.grdComputer_PC.AllowUserToDeleteRows = False
        Me.grdComputer_PC.AllowUserToOrderColumns = True
        Me.grdComputer_PC.AllowUserToResizeRows = False
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.Black
        Me.grdComputer_PC.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle37
        Me.grdComputer_PC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdComputer_PC.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdComputer_PC.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdComputer_PC.ColumnHeadersHeight = 25
        Me.grdComputer_PC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdComputer_PC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.Column8, Me.Column9, Me.Column11, Me.Column10, Me.Column12})
        Me.grdComputer_PC.ContextMenuStrip = Me.mnuGrid
        Me.grdComputer_PC.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdComputer_PC.Location = New System.Drawing.Point(9, 75)
        Me.grdComputer_PC.m_Entities = Nothing
        Me.grdComputer_PC.Name = "grdComputer_PC"
        Me.grdComputer_PC.RowHeadersWidth = 15
        Me.grdComputer_PC.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdComputer_PC.Size = New System.Drawing.Size(480, 474)
        Me.grdComputer_PC.TabIndex = 5
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "ShortName"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Machine name"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'Column8
        '
        Me.Column8.DataPropertyName = "OS.NAme"
        Me.Column8.HeaderText = "OS name"
        Me.Column8.Name = "Column8"
        '
        'Column9
        '
        Me.Column9.DataPropertyName = "Memory.TotalPhysical"
        Me.Column9.HeaderText = "Total memory"
        Me.Column9.Name = "Column9"
        '
        'Column11
        '
        Me.Column11.DataPropertyName = "DriveC.AvailableSpace"
        Me.Column11.HeaderText = "Drive C space"
        Me.Column11.Name = "Column11"
        '
        'Column10
        '
        Me.Column10.DataPropertyName = "UserName"
        Me.Column10.HeaderText = "Last user"
        Me.Column10.Name = "Column10"
        '
        'Column12
        '
        Me.Column12.DataPropertyName = "LastUpdate"
        Me.Column12.HeaderText = "Last update"
        Me.Column12.Name = "Column12"
        Me.Column12.Width = 140
        '
        'pnlTrunks
        '
        Me.pnlTrunks.Controls.Add(Me.Label7)
        Me.pnlTrunks.Controls.Add(Me.Label36)
        Me.pnlTrunks.Controls.Add(Me.tsDevice_DT)
        Me.pnlTrunks.Controls.Add(Me.grdDevice_DT)
        Me.pnlTrunks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTrunks.Location = New System.Drawing.Point(0, 0)
        Me.pnlTrunks.Name = "pnlTrunks"
        Me.pnlTrunks.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlTrunks.Size = New System.Drawing.Size(496, 558)
        Me.pnlTrunks.TabIndex = 1
        Me.pnlTrunks.Visible = False
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.Location = New System.Drawing.Point(455, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 32)
        Me.Label7.TabIndex = 31
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(7, 17)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(60, 21)
        Me.Label36.TabIndex = 30
        Me.Label36.Text = "Trunks"
        '
        'tsDevice_DT
        '
        Me.tsDevice_DT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsDevice_DT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsDevice_DT.EntityType = "DEVICE_DT"
        Me.tsDevice_DT.Location = New System.Drawing.Point(9, 51)
        Me.tsDevice_DT.Name = "tsDevice_DT"
        Me.tsDevice_DT.Size = New System.Drawing.Size(480, 26)
        Me.tsDevice_DT.TabIndex = 6
        '
        'grdDevice_DT
        '
        Me.grdDevice_DT.AllowUserToAddRows = False
        Me.grdDevice_DT.AllowUserToDeleteRows = False
        Me.grdDevice_DT.AllowUserToOrderColumns = True
        Me.grdDevice_DT.AllowUserToResizeRows = False
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle38.ForeColor = System.Drawing.Color.Black
        Me.grdDevice_DT.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle38
        Me.grdDevice_DT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDevice_DT.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdDevice_DT.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdDevice_DT.ColumnHeadersHeight = 25
        Me.grdDevice_DT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdDevice_DT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.Column23, Me.Column7})
        Me.grdDevice_DT.ContextMenuStrip = Me.mnuGrid
        Me.grdDevice_DT.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdDevice_DT.Location = New System.Drawing.Point(9, 75)
        Me.grdDevice_DT.m_Entities = Nothing
        Me.grdDevice_DT.Name = "grdDevice_DT"
        Me.grdDevice_DT.RowHeadersWidth = 15
        Me.grdDevice_DT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdDevice_DT.Size = New System.Drawing.Size(480, 474)
        Me.grdDevice_DT.TabIndex = 5
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "ShortName"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Number"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 160
        '
        'Column23
        '
        Me.Column23.DataPropertyName = "Department"
        Me.Column23.HeaderText = "Department"
        Me.Column23.Name = "Column23"
        Me.Column23.Width = 120
        '
        'Column7
        '
        Me.Column7.DataPropertyName = "State"
        Me.Column7.HeaderText = "State"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 80
        '
        'pnlMatching
        '
        Me.pnlMatching.Controls.Add(Me.Label122)
        Me.pnlMatching.Controls.Add(Me.matchLog)
        Me.pnlMatching.Controls.Add(Me.grdChannel)
        Me.pnlMatching.Controls.Add(Me.tsMatching)
        Me.pnlMatching.Controls.Add(Me.Label71)
        Me.pnlMatching.Controls.Add(Me.Label64)
        Me.pnlMatching.Controls.Add(Me.Label105)
        Me.pnlMatching.Controls.Add(Me.Label107)
        Me.pnlMatching.Controls.Add(Me.matchStatus)
        Me.pnlMatching.Controls.Add(Me.matchActivate)
        Me.pnlMatching.Controls.Add(Me.Label108)
        Me.pnlMatching.Controls.Add(Me.matchMinimum)
        Me.pnlMatching.Controls.Add(Me.Label109)
        Me.pnlMatching.Controls.Add(Me.Label27)
        Me.pnlMatching.Controls.Add(Me.Label28)
        Me.pnlMatching.Controls.Add(Me.matchButtons)
        Me.pnlMatching.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMatching.Location = New System.Drawing.Point(0, 0)
        Me.pnlMatching.Name = "pnlMatching"
        Me.pnlMatching.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlMatching.Size = New System.Drawing.Size(496, 558)
        Me.pnlMatching.TabIndex = 11
        Me.pnlMatching.Visible = False
        '
        'Label122
        '
        Me.Label122.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(10, 434)
        Me.Label122.Name = "Label122"
        Me.Label122.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label122.Size = New System.Drawing.Size(28, 16)
        Me.Label122.TabIndex = 139
        Me.Label122.Text = "Log:"
        '
        'matchLog
        '
        Me.matchLog.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.matchLog.FormattingEnabled = True
        Me.matchLog.IntegralHeight = False
        Me.matchLog.Location = New System.Drawing.Point(106, 435)
        Me.matchLog.Name = "matchLog"
        Me.matchLog.Size = New System.Drawing.Size(381, 74)
        Me.matchLog.TabIndex = 138
        '
        'grdChannel
        '
        Me.grdChannel.AllowUserToAddRows = False
        Me.grdChannel.AllowUserToDeleteRows = False
        Me.grdChannel.AllowUserToOrderColumns = True
        Me.grdChannel.AllowUserToResizeColumns = False
        Me.grdChannel.AllowUserToResizeRows = False
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle39.ForeColor = System.Drawing.Color.Black
        Me.grdChannel.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle39
        Me.grdChannel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdChannel.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdChannel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdChannel.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdChannel.ColumnHeadersHeight = 25
        Me.grdChannel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdChannel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50, Me.Column31})
        Me.grdChannel.ContextMenuStrip = Me.mnuGrid
        Me.grdChannel.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdChannel.Location = New System.Drawing.Point(9, 218)
        Me.grdChannel.m_Entities = Nothing
        Me.grdChannel.MultiSelect = False
        Me.grdChannel.Name = "grdChannel"
        Me.grdChannel.ReadOnly = True
        Me.grdChannel.RowHeadersWidth = 15
        Me.grdChannel.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdChannel.Size = New System.Drawing.Size(478, 201)
        Me.grdChannel.TabIndex = 8
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "Channels"
        Me.DataGridViewTextBoxColumn49.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn49.HeaderText = "Channels"
        Me.DataGridViewTextBoxColumn49.MinimumWidth = 25
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "Trunks"
        Me.DataGridViewTextBoxColumn50.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn50.HeaderText = "Trunks"
        Me.DataGridViewTextBoxColumn50.MinimumWidth = 25
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        '
        'Column31
        '
        Me.Column31.DataPropertyName = "Exact"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column31.DefaultCellStyle = DataGridViewCellStyle40
        Me.Column31.HeaderText = "Exact"
        Me.Column31.Name = "Column31"
        Me.Column31.ReadOnly = True
        Me.Column31.Width = 50
        '
        'tsMatching
        '
        Me.tsMatching.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsMatching.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsMatching.EntityType = "CHANNEL"
        Me.tsMatching.Location = New System.Drawing.Point(9, 193)
        Me.tsMatching.Name = "tsMatching"
        Me.tsMatching.Size = New System.Drawing.Size(478, 26)
        Me.tsMatching.TabIndex = 7
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(8, 170)
        Me.Label71.Name = "Label71"
        Me.Label71.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label71.Size = New System.Drawing.Size(108, 16)
        Me.Label71.TabIndex = 137
        Me.Label71.Text = "Channel matching"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(8, 54)
        Me.Label64.Name = "Label64"
        Me.Label64.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label64.Size = New System.Drawing.Size(82, 16)
        Me.Label64.TabIndex = 135
        Me.Label64.Text = "Configuration"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(221, 128)
        Me.Label105.Name = "Label105"
        Me.Label105.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label105.Size = New System.Drawing.Size(81, 16)
        Me.Label105.TabIndex = 132
        Me.Label105.Text = "(Default: {60%})"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(8, 103)
        Me.Label107.Name = "Label107"
        Me.Label107.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label107.Size = New System.Drawing.Size(40, 16)
        Me.Label107.TabIndex = 3
        Me.Label107.Text = "Status:"
        '
        'matchStatus
        '
        Me.matchStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.matchStatus.Location = New System.Drawing.Point(122, 103)
        Me.matchStatus.Name = "matchStatus"
        Me.matchStatus.ReadOnly = True
        Me.matchStatus.Size = New System.Drawing.Size(363, 20)
        Me.matchStatus.TabIndex = 4
        '
        'matchActivate
        '
        Me.matchActivate.AutoSize = True
        Me.matchActivate.Location = New System.Drawing.Point(122, 81)
        Me.matchActivate.Name = "matchActivate"
        Me.matchActivate.Size = New System.Drawing.Size(111, 17)
        Me.matchActivate.TabIndex = 2
        Me.matchActivate.Text = "&Activate matching"
        Me.matchActivate.UseVisualStyleBackColor = True
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label108.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label108.Location = New System.Drawing.Point(8, 82)
        Me.Label108.Name = "Label108"
        Me.Label108.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label108.Size = New System.Drawing.Size(46, 13)
        Me.Label108.TabIndex = 1
        Me.Label108.Text = "Service:"
        '
        'matchMinimum
        '
        Me.matchMinimum.Location = New System.Drawing.Point(122, 128)
        Me.matchMinimum.Name = "matchMinimum"
        Me.matchMinimum.Size = New System.Drawing.Size(90, 20)
        Me.matchMinimum.TabIndex = 6
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(8, 128)
        Me.Label109.Name = "Label109"
        Me.Label109.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label109.Size = New System.Drawing.Size(100, 16)
        Me.Label109.TabIndex = 5
        Me.Label109.Text = "Minimum match (%):"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(7, 17)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(116, 21)
        Me.Label27.TabIndex = 30
        Me.Label27.Text = "Call matching"
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.Image = CType(resources.GetObject("Label28.Image"), System.Drawing.Image)
        Me.Label28.Location = New System.Drawing.Point(454, 11)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(32, 32)
        Me.Label28.TabIndex = 28
        '
        'matchButtons
        '
        Me.matchButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.matchButtons.ColumnCount = 2
        Me.matchButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.matchButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.matchButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.matchButtons.Controls.Add(Me.matchSave, 0, 0)
        Me.matchButtons.Controls.Add(Me.matchCancel, 1, 0)
        Me.matchButtons.Enabled = False
        Me.matchButtons.Location = New System.Drawing.Point(304, 524)
        Me.matchButtons.Name = "matchButtons"
        Me.matchButtons.RowCount = 1
        Me.matchButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.matchButtons.Size = New System.Drawing.Size(180, 25)
        Me.matchButtons.TabIndex = 98
        '
        'matchSave
        '
        Me.matchSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.matchSave.Image = CType(resources.GetObject("matchSave.Image"), System.Drawing.Image)
        Me.matchSave.Location = New System.Drawing.Point(0, 0)
        Me.matchSave.Margin = New System.Windows.Forms.Padding(0)
        Me.matchSave.Name = "matchSave"
        Me.matchSave.Size = New System.Drawing.Size(90, 25)
        Me.matchSave.TabIndex = 10
        Me.matchSave.Text = "&Save"
        Me.matchSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'matchCancel
        '
        Me.matchCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.matchCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.matchCancel.Image = CType(resources.GetObject("matchCancel.Image"), System.Drawing.Image)
        Me.matchCancel.Location = New System.Drawing.Point(90, 0)
        Me.matchCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.matchCancel.Name = "matchCancel"
        Me.matchCancel.Size = New System.Drawing.Size(90, 25)
        Me.matchCancel.TabIndex = 9
        Me.matchCancel.Text = "Cancel"
        Me.matchCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'pnlRules
        '
        Me.pnlRules.Controls.Add(Me.icnRule)
        Me.pnlRules.Controls.Add(Me.lblRules)
        Me.pnlRules.Controls.Add(Me.tsRule)
        Me.pnlRules.Controls.Add(Me.grdRule)
        Me.pnlRules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRules.Location = New System.Drawing.Point(0, 0)
        Me.pnlRules.Name = "pnlRules"
        Me.pnlRules.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlRules.Size = New System.Drawing.Size(496, 558)
        Me.pnlRules.TabIndex = 15
        Me.pnlRules.Visible = False
        '
        'icnRule
        '
        Me.icnRule.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.icnRule.Image = CType(resources.GetObject("icnRule.Image"), System.Drawing.Image)
        Me.icnRule.Location = New System.Drawing.Point(455, 11)
        Me.icnRule.Name = "icnRule"
        Me.icnRule.Size = New System.Drawing.Size(32, 32)
        Me.icnRule.TabIndex = 31
        '
        'lblRules
        '
        Me.lblRules.AutoSize = True
        Me.lblRules.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRules.Location = New System.Drawing.Point(7, 17)
        Me.lblRules.Name = "lblRules"
        Me.lblRules.Size = New System.Drawing.Size(51, 21)
        Me.lblRules.TabIndex = 30
        Me.lblRules.Text = "Rules"
        '
        'tsRule
        '
        Me.tsRule.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsRule.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsRule.EntityType = "RULE"
        Me.tsRule.Location = New System.Drawing.Point(9, 51)
        Me.tsRule.Name = "tsRule"
        Me.tsRule.Size = New System.Drawing.Size(480, 26)
        Me.tsRule.TabIndex = 7
        '
        'grdRule
        '
        Me.grdRule.AllowUserToAddRows = False
        Me.grdRule.AllowUserToDeleteRows = False
        Me.grdRule.AllowUserToOrderColumns = True
        Me.grdRule.AllowUserToResizeRows = False
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle41.ForeColor = System.Drawing.Color.Black
        Me.grdRule.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle41
        Me.grdRule.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdRule.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdRule.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdRule.ColumnHeadersHeight = 25
        Me.grdRule.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdRule.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40})
        Me.grdRule.ContextMenuStrip = Me.mnuGrid
        Me.grdRule.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdRule.Location = New System.Drawing.Point(9, 75)
        Me.grdRule.m_Entities = Nothing
        Me.grdRule.Name = "grdRule"
        Me.grdRule.RowHeadersWidth = 15
        Me.grdRule.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdRule.Size = New System.Drawing.Size(480, 474)
        Me.grdRule.TabIndex = 5
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn37.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Visible = False
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn39.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.Width = 250
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "Type"
        Me.DataGridViewTextBoxColumn40.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.Width = 150
        '
        'pnlPackages
        '
        Me.pnlPackages.Controls.Add(Me.Label12)
        Me.pnlPackages.Controls.Add(Me.Label41)
        Me.pnlPackages.Controls.Add(Me.tsPackage_PC)
        Me.pnlPackages.Controls.Add(Me.grdPackage_PC)
        Me.pnlPackages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPackages.Location = New System.Drawing.Point(0, 0)
        Me.pnlPackages.Name = "pnlPackages"
        Me.pnlPackages.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlPackages.Size = New System.Drawing.Size(496, 558)
        Me.pnlPackages.TabIndex = 1
        Me.pnlPackages.Visible = False
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.Image = CType(resources.GetObject("Label12.Image"), System.Drawing.Image)
        Me.Label12.Location = New System.Drawing.Point(455, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 32)
        Me.Label12.TabIndex = 31
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(7, 17)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(153, 21)
        Me.Label41.TabIndex = 30
        Me.Label41.Text = "Software packages"
        '
        'tsPackage_PC
        '
        Me.tsPackage_PC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsPackage_PC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsPackage_PC.EntityType = "PACKAGE_PC"
        Me.tsPackage_PC.Location = New System.Drawing.Point(9, 51)
        Me.tsPackage_PC.Name = "tsPackage_PC"
        Me.tsPackage_PC.Size = New System.Drawing.Size(480, 26)
        Me.tsPackage_PC.TabIndex = 7
        '
        'grdPackage_PC
        '
        Me.grdPackage_PC.AllowUserToAddRows = False
        Me.grdPackage_PC.AllowUserToDeleteRows = False
        Me.grdPackage_PC.AllowUserToOrderColumns = True
        Me.grdPackage_PC.AllowUserToResizeRows = False
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle42.ForeColor = System.Drawing.Color.Black
        Me.grdPackage_PC.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle42
        Me.grdPackage_PC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdPackage_PC.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdPackage_PC.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdPackage_PC.ColumnHeadersHeight = 25
        Me.grdPackage_PC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdPackage_PC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn21, Me.Column13, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn22, Me.Column15, Me.Column18})
        Me.grdPackage_PC.ContextMenuStrip = Me.mnuGrid
        Me.grdPackage_PC.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdPackage_PC.Location = New System.Drawing.Point(9, 75)
        Me.grdPackage_PC.m_Entities = Nothing
        Me.grdPackage_PC.Name = "grdPackage_PC"
        Me.grdPackage_PC.RowHeadersWidth = 15
        Me.grdPackage_PC.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPackage_PC.Size = New System.Drawing.Size(480, 474)
        Me.grdPackage_PC.TabIndex = 5
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'Column13
        '
        Me.Column13.DataPropertyName = "ShortName"
        Me.Column13.HeaderText = "Short Name"
        Me.Column13.Name = "Column13"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Width = 150
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Version"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Version"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Width = 60
        '
        'Column15
        '
        Me.Column15.DataPropertyName = "Size"
        Me.Column15.HeaderText = "Size"
        Me.Column15.Name = "Column15"
        Me.Column15.Width = 60
        '
        'Column18
        '
        Me.Column18.DataPropertyName = "SendNew"
        Me.Column18.HeaderText = "Send new"
        Me.Column18.Name = "Column18"
        Me.Column18.Width = 80
        '
        'pnlGroups2
        '
        Me.pnlGroups2.Controls.Add(Me.Label113)
        Me.pnlGroups2.Controls.Add(Me.Label114)
        Me.pnlGroups2.Controls.Add(Me.tsDevice_DG)
        Me.pnlGroups2.Controls.Add(Me.grdDevice_DG)
        Me.pnlGroups2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGroups2.Location = New System.Drawing.Point(0, 0)
        Me.pnlGroups2.Name = "pnlGroups2"
        Me.pnlGroups2.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlGroups2.Size = New System.Drawing.Size(496, 558)
        Me.pnlGroups2.TabIndex = 16
        Me.pnlGroups2.Visible = False
        '
        'Label113
        '
        Me.Label113.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label113.Image = CType(resources.GetObject("Label113.Image"), System.Drawing.Image)
        Me.Label113.Location = New System.Drawing.Point(455, 11)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(32, 32)
        Me.Label113.TabIndex = 31
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(7, 17)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(64, 21)
        Me.Label114.TabIndex = 30
        Me.Label114.Text = "Groups"
        '
        'tsDevice_DG
        '
        Me.tsDevice_DG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsDevice_DG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsDevice_DG.EntityType = "DEVICE_DG"
        Me.tsDevice_DG.Location = New System.Drawing.Point(9, 51)
        Me.tsDevice_DG.Name = "tsDevice_DG"
        Me.tsDevice_DG.Size = New System.Drawing.Size(480, 26)
        Me.tsDevice_DG.TabIndex = 6
        '
        'grdDevice_DG
        '
        Me.grdDevice_DG.AllowUserToAddRows = False
        Me.grdDevice_DG.AllowUserToDeleteRows = False
        Me.grdDevice_DG.AllowUserToOrderColumns = True
        Me.grdDevice_DG.AllowUserToResizeRows = False
        Me.grdDevice_DG.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle39
        Me.grdDevice_DG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDevice_DG.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdDevice_DG.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdDevice_DG.ColumnHeadersHeight = 25
        Me.grdDevice_DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdDevice_DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53})
        Me.grdDevice_DG.ContextMenuStrip = Me.mnuGrid
        Me.grdDevice_DG.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdDevice_DG.Location = New System.Drawing.Point(9, 75)
        Me.grdDevice_DG.m_Entities = Nothing
        Me.grdDevice_DG.Name = "grdDevice_DG"
        Me.grdDevice_DG.RowHeadersWidth = 15
        Me.grdDevice_DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdDevice_DG.Size = New System.Drawing.Size(480, 474)
        Me.grdDevice_DG.TabIndex = 5
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn36.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Visible = False
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "ShortName"
        Me.DataGridViewTextBoxColumn41.HeaderText = "Number"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn51.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.Width = 160
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.DataPropertyName = "Department"
        Me.DataGridViewTextBoxColumn52.HeaderText = "Department"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.Width = 120
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.DataPropertyName = "State"
        Me.DataGridViewTextBoxColumn53.HeaderText = "State"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.Width = 80
        '
        'pnlAB
        '
        Me.pnlAB.Controls.Add(Me.Label39)
        Me.pnlAB.Controls.Add(Me.Label45)
        Me.pnlAB.Controls.Add(Me.tsAddressBook)
        Me.pnlAB.Controls.Add(Me.grdAddressBook)
        Me.pnlAB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAB.Location = New System.Drawing.Point(0, 0)
        Me.pnlAB.Name = "pnlAB"
        Me.pnlAB.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlAB.Size = New System.Drawing.Size(496, 558)
        Me.pnlAB.TabIndex = 10
        Me.pnlAB.Visible = False
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.Image = CType(resources.GetObject("Label39.Image"), System.Drawing.Image)
        Me.Label39.Location = New System.Drawing.Point(455, 11)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(32, 32)
        Me.Label39.TabIndex = 31
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(7, 17)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(120, 21)
        Me.Label45.TabIndex = 30
        Me.Label45.Text = "Address books"
        '
        'tsAddressBook
        '
        Me.tsAddressBook.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsAddressBook.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsAddressBook.EntityType = "ADDRESSBOOK"
        Me.tsAddressBook.Location = New System.Drawing.Point(9, 51)
        Me.tsAddressBook.Name = "tsAddressBook"
        Me.tsAddressBook.Size = New System.Drawing.Size(480, 26)
        Me.tsAddressBook.TabIndex = 7
        '
        'grdAddressBook
        '
        Me.grdAddressBook.AllowUserToAddRows = False
        Me.grdAddressBook.AllowUserToDeleteRows = False
        Me.grdAddressBook.AllowUserToOrderColumns = True
        Me.grdAddressBook.AllowUserToResizeRows = False
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle43.ForeColor = System.Drawing.Color.Black
        Me.grdAddressBook.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle43
        Me.grdAddressBook.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdAddressBook.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdAddressBook.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdAddressBook.ColumnHeadersHeight = 25
        Me.grdAddressBook.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdAddressBook.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn54, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57})
        Me.grdAddressBook.ContextMenuStrip = Me.mnuGrid
        Me.grdAddressBook.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdAddressBook.Location = New System.Drawing.Point(9, 75)
        Me.grdAddressBook.m_Entities = Nothing
        Me.grdAddressBook.Name = "grdAddressBook"
        Me.grdAddressBook.RowHeadersWidth = 15
        Me.grdAddressBook.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdAddressBook.Size = New System.Drawing.Size(480, 474)
        Me.grdAddressBook.TabIndex = 5
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn54.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.Visible = False
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn56.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.Width = 250
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.DataPropertyName = "Type"
        Me.DataGridViewTextBoxColumn57.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.Width = 150
        '
        'pnlAgents
        '
        Me.pnlAgents.Controls.Add(Me.Label8)
        Me.pnlAgents.Controls.Add(Me.Label37)
        Me.pnlAgents.Controls.Add(Me.tsDevice_DA)
        Me.pnlAgents.Controls.Add(Me.grdDevice_DA)
        Me.pnlAgents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAgents.Location = New System.Drawing.Point(0, 0)
        Me.pnlAgents.Name = "pnlAgents"
        Me.pnlAgents.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlAgents.Size = New System.Drawing.Size(496, 558)
        Me.pnlAgents.TabIndex = 1
        Me.pnlAgents.Visible = False
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.Location = New System.Drawing.Point(455, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 32)
        Me.Label8.TabIndex = 31
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(7, 17)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(63, 21)
        Me.Label37.TabIndex = 30
        Me.Label37.Text = "Agents"
        '
        'tsDevice_DA
        '
        Me.tsDevice_DA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsDevice_DA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsDevice_DA.EntityType = "DEVICE_DA"
        Me.tsDevice_DA.Location = New System.Drawing.Point(9, 51)
        Me.tsDevice_DA.Name = "tsDevice_DA"
        Me.tsDevice_DA.Size = New System.Drawing.Size(480, 26)
        Me.tsDevice_DA.TabIndex = 6
        '
        'grdDevice_DA
        '
        Me.grdDevice_DA.AllowUserToAddRows = False
        Me.grdDevice_DA.AllowUserToDeleteRows = False
        Me.grdDevice_DA.AllowUserToOrderColumns = True
        Me.grdDevice_DA.AllowUserToResizeRows = False
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle44.ForeColor = System.Drawing.Color.Black
        Me.grdDevice_DA.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle44
        Me.grdDevice_DA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDevice_DA.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdDevice_DA.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdDevice_DA.ColumnHeadersHeight = 25
        Me.grdDevice_DA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdDevice_DA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.Column24, Me.Column5, Me.AgentState})
        Me.grdDevice_DA.ContextMenuStrip = Me.mnuGrid
        Me.grdDevice_DA.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdDevice_DA.Location = New System.Drawing.Point(9, 75)
        Me.grdDevice_DA.m_Entities = Nothing
        Me.grdDevice_DA.Name = "grdDevice_DA"
        Me.grdDevice_DA.RowHeadersWidth = 15
        Me.grdDevice_DA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdDevice_DA.Size = New System.Drawing.Size(480, 474)
        Me.grdDevice_DA.TabIndex = 5
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "ShortName"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Number"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 160
        '
        'Column24
        '
        Me.Column24.DataPropertyName = "Department"
        Me.Column24.HeaderText = "Department"
        Me.Column24.Name = "Column24"
        Me.Column24.Width = 120
        '
        'Column5
        '
        Me.Column5.DataPropertyName = "State"
        Me.Column5.HeaderText = "State"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 80
        '
        'AgentState
        '
        Me.AgentState.DataPropertyName = "AgentState"
        Me.AgentState.HeaderText = "Agent state"
        Me.AgentState.Name = "AgentState"
        Me.AgentState.Width = 80
        '
        'pnlUserProfiles
        '
        Me.pnlUserProfiles.Controls.Add(Me.Label13)
        Me.pnlUserProfiles.Controls.Add(Me.Label42)
        Me.pnlUserProfiles.Controls.Add(Me.grdUserProfile)
        Me.pnlUserProfiles.Controls.Add(Me.tsUserProfile)
        Me.pnlUserProfiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlUserProfiles.Location = New System.Drawing.Point(0, 0)
        Me.pnlUserProfiles.Name = "pnlUserProfiles"
        Me.pnlUserProfiles.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlUserProfiles.Size = New System.Drawing.Size(496, 558)
        Me.pnlUserProfiles.TabIndex = 1
        Me.pnlUserProfiles.Visible = False
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.Image = CType(resources.GetObject("Label13.Image"), System.Drawing.Image)
        Me.Label13.Location = New System.Drawing.Point(455, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 32)
        Me.Label13.TabIndex = 31
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(7, 17)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(108, 21)
        Me.Label42.TabIndex = 30
        Me.Label42.Text = "User settings"
        '
        'grdUserProfile
        '
        Me.grdUserProfile.AllowUserToAddRows = False
        Me.grdUserProfile.AllowUserToDeleteRows = False
        Me.grdUserProfile.AllowUserToOrderColumns = True
        Me.grdUserProfile.AllowUserToResizeRows = False
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle45.ForeColor = System.Drawing.Color.Black
        Me.grdUserProfile.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle45
        Me.grdUserProfile.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdUserProfile.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdUserProfile.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdUserProfile.ColumnHeadersHeight = 25
        Me.grdUserProfile.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdUserProfile.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn26})
        Me.grdUserProfile.ContextMenuStrip = Me.mnuGrid
        Me.grdUserProfile.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdUserProfile.Location = New System.Drawing.Point(9, 75)
        Me.grdUserProfile.m_Entities = Nothing
        Me.grdUserProfile.Name = "grdUserProfile"
        Me.grdUserProfile.RowHeadersWidth = 15
        Me.grdUserProfile.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdUserProfile.Size = New System.Drawing.Size(480, 474)
        Me.grdUserProfile.TabIndex = 5
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 300
        '
        'tsUserProfile
        '
        Me.tsUserProfile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsUserProfile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsUserProfile.EntityType = "USERPROFILE"
        Me.tsUserProfile.Location = New System.Drawing.Point(9, 51)
        Me.tsUserProfile.Name = "tsUserProfile"
        Me.tsUserProfile.Size = New System.Drawing.Size(480, 26)
        Me.tsUserProfile.TabIndex = 6
        '
        'pnlGroups
        '
        Me.pnlGroups.Controls.Add(Me.Label3)
        Me.pnlGroups.Controls.Add(Me.Label32)
        Me.pnlGroups.Controls.Add(Me.tsGroup)
        Me.pnlGroups.Controls.Add(Me.grdGroup)
        Me.pnlGroups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGroups.Location = New System.Drawing.Point(0, 0)
        Me.pnlGroups.Name = "pnlGroups"
        Me.pnlGroups.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlGroups.Size = New System.Drawing.Size(496, 558)
        Me.pnlGroups.TabIndex = 1
        Me.pnlGroups.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.Location = New System.Drawing.Point(455, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 32)
        Me.Label3.TabIndex = 31
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(7, 17)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(64, 21)
        Me.Label32.TabIndex = 30
        Me.Label32.Text = "Groups"
        '
        'tsGroup
        '
        Me.tsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsGroup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsGroup.EntityType = "GROUP"
        Me.tsGroup.Location = New System.Drawing.Point(9, 51)
        Me.tsGroup.Name = "tsGroup"
        Me.tsGroup.Size = New System.Drawing.Size(480, 26)
        Me.tsGroup.TabIndex = 4
        '
        'grdGroup
        '
        Me.grdGroup.AllowUserToAddRows = False
        Me.grdGroup.AllowUserToDeleteRows = False
        Me.grdGroup.AllowUserToOrderColumns = True
        Me.grdGroup.AllowUserToResizeRows = False
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle46.ForeColor = System.Drawing.Color.Black
        Me.grdGroup.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle46
        Me.grdGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdGroup.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdGroup.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdGroup.ColumnHeadersHeight = 25
        Me.grdGroup.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdGroup.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.grdGroup.ContextMenuStrip = Me.mnuGrid
        Me.grdGroup.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdGroup.Location = New System.Drawing.Point(9, 75)
        Me.grdGroup.m_Entities = Nothing
        Me.grdGroup.Name = "grdGroup"
        Me.grdGroup.RowHeadersWidth = 15
        Me.grdGroup.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdGroup.Size = New System.Drawing.Size(480, 474)
        Me.grdGroup.TabIndex = 3
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ShortName"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Short name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'pnlPolicies
        '
        Me.pnlPolicies.Controls.Add(Me.Label4)
        Me.pnlPolicies.Controls.Add(Me.Label33)
        Me.pnlPolicies.Controls.Add(Me.tsPolicy)
        Me.pnlPolicies.Controls.Add(Me.grdPolicy)
        Me.pnlPolicies.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPolicies.Location = New System.Drawing.Point(0, 0)
        Me.pnlPolicies.Name = "pnlPolicies"
        Me.pnlPolicies.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlPolicies.Size = New System.Drawing.Size(496, 558)
        Me.pnlPolicies.TabIndex = 1
        Me.pnlPolicies.Visible = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.Location = New System.Drawing.Point(455, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 32)
        Me.Label4.TabIndex = 31
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(7, 17)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(69, 21)
        Me.Label33.TabIndex = 30
        Me.Label33.Text = "Policies"
        '
        'tsPolicy
        '
        Me.tsPolicy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsPolicy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsPolicy.EntityType = "POLICY"
        Me.tsPolicy.Location = New System.Drawing.Point(9, 51)
        Me.tsPolicy.Name = "tsPolicy"
        Me.tsPolicy.Size = New System.Drawing.Size(480, 26)
        Me.tsPolicy.TabIndex = 5
        '
        'grdPolicy
        '
        Me.grdPolicy.AllowUserToAddRows = False
        Me.grdPolicy.AllowUserToDeleteRows = False
        Me.grdPolicy.AllowUserToOrderColumns = True
        Me.grdPolicy.AllowUserToResizeRows = False
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle47.ForeColor = System.Drawing.Color.Black
        Me.grdPolicy.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle47
    End Sub
End Class
