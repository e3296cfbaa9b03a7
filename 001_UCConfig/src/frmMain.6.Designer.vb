Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewTextBoxColumn80.DataPropertyName = "ShortName"
        DataGridViewTextBoxColumn80.HeaderText = "Number"
        DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        DataGridViewTextBoxColumn81.DataPropertyName = "Name"
        DataGridViewTextBoxColumn81.HeaderText = "Name"
        DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        DataGridViewTextBoxColumn81.Width = 160
        DataGridViewTextBoxColumn82.DataPropertyName = "Department"
        DataGridViewTextBoxColumn82.HeaderText = "Department"
        DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        DataGridViewTextBoxColumn82.Width = 120
        DataGridViewTextBoxColumn83.DataPropertyName = "State"
        DataGridViewTextBoxColumn83.HeaderText = "State"
        DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        DataGridViewTextBoxColumn83.Width = 80
        Me.pnlSpeedDials.Controls.Add(Me.Label20)
        Me.pnlSpeedDials.Controls.Add(Me.Label150)
        Me.pnlSpeedDials.Controls.Add(Me.tsDevice_DS)
        Me.pnlSpeedDials.Controls.Add(Me.grdDevice_DS)
        Me.pnlSpeedDials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSpeedDials.Location = New System.Drawing.Point(0, 0)
        Me.pnlSpeedDials.Name = "pnlSpeedDials"
        Me.pnlSpeedDials.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlSpeedDials.Size = New System.Drawing.Size(496, 558)
        Me.pnlSpeedDials.TabIndex = 20
        Me.pnlSpeedDials.Visible = False
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.Image = CType(resources.GetObject("Label20.Image"), System.Drawing.Image)
        Me.Label20.Location = New System.Drawing.Point(455, 11)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 32)
        Me.Label20.TabIndex = 31
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(7, 17)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(97, 21)
        Me.Label150.TabIndex = 30
        Me.Label150.Text = "Speed dials"
        '
        'tsDevice_DS
        '
        Me.tsDevice_DS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsDevice_DS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsDevice_DS.EntityType = "DEVICE_DS"
        Me.tsDevice_DS.Location = New System.Drawing.Point(9, 51)
        Me.tsDevice_DS.Name = "tsDevice_DS"
        Me.tsDevice_DS.Size = New System.Drawing.Size(480, 26)
        Me.tsDevice_DS.TabIndex = 6
        '
        'grdDevice_DS
        '
        Me.grdDevice_DS.AllowUserToAddRows = False
        Me.grdDevice_DS.AllowUserToDeleteRows = False
        Me.grdDevice_DS.AllowUserToOrderColumns = True
        Me.grdDevice_DS.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.grdDevice_DS.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdDevice_DS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDevice_DS.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdDevice_DS.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdDevice_DS.ColumnHeadersHeight = 25
        Me.grdDevice_DS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdDevice_DS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn44})
        Me.grdDevice_DS.ContextMenuStrip = Me.mnuGrid
        Me.grdDevice_DS.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdDevice_DS.Location = New System.Drawing.Point(9, 75)
        Me.grdDevice_DS.m_Entities = Nothing
        Me.grdDevice_DS.Name = "grdDevice_DS"
        Me.grdDevice_DS.RowHeadersWidth = 15
        Me.grdDevice_DS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdDevice_DS.Size = New System.Drawing.Size(480, 474)
        Me.grdDevice_DS.TabIndex = 5
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn32.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "ShortName"
        Me.DataGridViewTextBoxColumn33.HeaderText = "Number"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn34.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.Width = 160
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "Department"
        Me.DataGridViewTextBoxColumn35.HeaderText = "Department"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.Width = 120
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "State"
        Me.DataGridViewTextBoxColumn44.HeaderText = "State"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.Width = 80
        '
        'pnlTenants
        '
        Me.pnlTenants.Controls.Add(Me.Label159)
        Me.pnlTenants.Controls.Add(Me.tsTenant)
        Me.pnlTenants.Controls.Add(Me.grdTenant)
        Me.pnlTenants.Controls.Add(Me.Label204)
        Me.pnlTenants.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTenants.Location = New System.Drawing.Point(0, 0)
        Me.pnlTenants.Name = "pnlTenants"
        Me.pnlTenants.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlTenants.Size = New System.Drawing.Size(496, 558)
        Me.pnlTenants.TabIndex = 2
        Me.pnlTenants.Visible = False
        '
        'Label159
        '
        Me.Label159.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label159.Image = My.Resources.Resources.Tenant32
        Me.Label159.Location = New System.Drawing.Point(455, 11)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(32, 32)
        Me.Label159.TabIndex = 29
        '
        'tsTenant
        '
        Me.tsTenant.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsTenant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsTenant.EntityType = "TENANT"
        Me.tsTenant.Location = New System.Drawing.Point(9, 51)
        Me.tsTenant.Name = "tsTenant"
        Me.tsTenant.Size = New System.Drawing.Size(480, 26)
        Me.tsTenant.TabIndex = 3
        '
        'grdTenant
        '
        Me.grdTenant.AllowUserToAddRows = False
        Me.grdTenant.AllowUserToDeleteRows = False
        Me.grdTenant.AllowUserToOrderColumns = True
        Me.grdTenant.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.grdTenant.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdTenant.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdTenant.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdTenant.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdTenant.ColumnHeadersHeight = 25
        Me.grdTenant.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdTenant.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn65, Me.DataGridViewTextBoxColumn68, Me.DataGridViewTextBoxColumn71, Me.colTenantDisabled})
        Me.grdTenant.ContextMenuStrip = Me.mnuGrid
        Me.grdTenant.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdTenant.Location = New System.Drawing.Point(9, 75)
        Me.grdTenant.m_Entities = Nothing
        Me.grdTenant.Name = "grdTenant"
        Me.grdTenant.RowHeadersWidth = 15
        Me.grdTenant.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdTenant.Size = New System.Drawing.Size(480, 474)
        Me.grdTenant.TabIndex = 2
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn65.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        Me.DataGridViewTextBoxColumn65.Visible = False
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.DataPropertyName = "ShortName"
        Me.DataGridViewTextBoxColumn68.HeaderText = "Short name"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn71.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.Width = 180
        '
        'colTenantDisabled
        '
        Me.colTenantDisabled.DataPropertyName = "Disabled"
        Me.colTenantDisabled.HeaderText = "Disabled"
        Me.colTenantDisabled.Name = "colTenantDisabled"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.Location = New System.Drawing.Point(7, 17)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(69, 21)
        Me.Label204.TabIndex = 1
        Me.Label204.Text = "Tenants"
        '
        'pnlFederation
        '
        Me.pnlFederation.Controls.Add(Me.Label126)
        Me.pnlFederation.Controls.Add(Me.fedDomain)
        Me.pnlFederation.Controls.Add(Me.Label104)
        Me.pnlFederation.Controls.Add(Me.Label110)
        Me.pnlFederation.Controls.Add(Me.fedStatus)
        Me.pnlFederation.Controls.Add(Me.fedActivate)
        Me.pnlFederation.Controls.Add(Me.Label111)
        Me.pnlFederation.Controls.Add(Me.fedButtons)
        Me.pnlFederation.Controls.Add(Me.Label72)
        Me.pnlFederation.Controls.Add(Me.Label10)
        Me.pnlFederation.Controls.Add(Me.Label21)
        Me.pnlFederation.Controls.Add(Me.tsFederation)
        Me.pnlFederation.Controls.Add(Me.grdFederation)
        Me.pnlFederation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFederation.Location = New System.Drawing.Point(0, 0)
        Me.pnlFederation.Name = "pnlFederation"
        Me.pnlFederation.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlFederation.Size = New System.Drawing.Size(496, 558)
        Me.pnlFederation.TabIndex = 7
        Me.pnlFederation.Visible = False
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(8, 104)
        Me.Label126.Name = "Label126"
        Me.Label126.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label126.Size = New System.Drawing.Size(102, 16)
        Me.Label126.TabIndex = 138
        Me.Label126.Text = "Local domain name:"
        '
        'fedDomain
        '
        Me.fedDomain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fedDomain.Location = New System.Drawing.Point(125, 104)
        Me.fedDomain.Name = "fedDomain"
        Me.fedDomain.Size = New System.Drawing.Size(360, 20)
        Me.fedDomain.TabIndex = 139
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(8, 56)
        Me.Label104.Name = "Label104"
        Me.Label104.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label104.Size = New System.Drawing.Size(82, 16)
        Me.Label104.TabIndex = 143
        Me.Label104.Text = "Configuration"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(8, 128)
        Me.Label110.Name = "Label110"
        Me.Label110.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label110.Size = New System.Drawing.Size(40, 16)
        Me.Label110.TabIndex = 140
        Me.Label110.Text = "Status:"
        '
        'fedStatus
        '
        Me.fedStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fedStatus.Location = New System.Drawing.Point(125, 128)
        Me.fedStatus.Name = "fedStatus"
        Me.fedStatus.ReadOnly = True
        Me.fedStatus.Size = New System.Drawing.Size(360, 20)
        Me.fedStatus.TabIndex = 141
        '
        'fedActivate
        '
        Me.fedActivate.AutoSize = True
        Me.fedActivate.Location = New System.Drawing.Point(125, 83)
        Me.fedActivate.Name = "fedActivate"
        Me.fedActivate.Size = New System.Drawing.Size(101, 17)
        Me.fedActivate.TabIndex = 137
        Me.fedActivate.Text = "Allow &federation"
        Me.fedActivate.UseVisualStyleBackColor = True
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label111.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label111.Location = New System.Drawing.Point(8, 84)
        Me.Label111.Name = "Label111"
        Me.Label111.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label111.Size = New System.Drawing.Size(46, 13)
        Me.Label111.TabIndex = 136
        Me.Label111.Text = "Service:"
        '
        'fedButtons
        '
        Me.fedButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fedButtons.ColumnCount = 2
        Me.fedButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.fedButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.fedButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.fedButtons.Controls.Add(Me.fedSave, 0, 0)
        Me.fedButtons.Controls.Add(Me.fedCancel, 1, 0)
        Me.fedButtons.Enabled = False
        Me.fedButtons.Location = New System.Drawing.Point(304, 524)
        Me.fedButtons.Name = "fedButtons"
        Me.fedButtons.RowCount = 1
        Me.fedButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.fedButtons.Size = New System.Drawing.Size(180, 25)
        Me.fedButtons.TabIndex = 106
        '
        'fedSave
        '
        Me.fedSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fedSave.Image = CType(resources.GetObject("fedSave.Image"), System.Drawing.Image)
        Me.fedSave.Location = New System.Drawing.Point(0, 0)
        Me.fedSave.Margin = New System.Windows.Forms.Padding(0)
        Me.fedSave.Name = "fedSave"
        Me.fedSave.Size = New System.Drawing.Size(90, 25)
        Me.fedSave.TabIndex = 150
        Me.fedSave.Text = "&Save"
        Me.fedSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'fedCancel
        '
        Me.fedCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.fedCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fedCancel.Image = CType(resources.GetObject("fedCancel.Image"), System.Drawing.Image)
        Me.fedCancel.Location = New System.Drawing.Point(90, 0)
        Me.fedCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.fedCancel.Name = "fedCancel"
        Me.fedCancel.Size = New System.Drawing.Size(90, 25)
        Me.fedCancel.TabIndex = 149
        Me.fedCancel.Text = "Cancel"
        Me.fedCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(8, 170)
        Me.Label72.Name = "Label72"
        Me.Label72.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label72.Size = New System.Drawing.Size(95, 16)
        Me.Label72.TabIndex = 33
        Me.Label72.Text = "Remote servers"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.Location = New System.Drawing.Point(455, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 32)
        Me.Label10.TabIndex = 31
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(7, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(92, 21)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "Federation"
        '
        'tsFederation
        '
        Me.tsFederation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsFederation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsFederation.EntityType = "FEDERATION"
        Me.tsFederation.Location = New System.Drawing.Point(9, 192)
        Me.tsFederation.Name = "tsFederation"
        Me.tsFederation.Size = New System.Drawing.Size(475, 26)
        Me.tsFederation.TabIndex = 146
        '
        'grdFederation
        '
        Me.grdFederation.AllowUserToAddRows = False
        Me.grdFederation.AllowUserToDeleteRows = False
        Me.grdFederation.AllowUserToOrderColumns = True
        Me.grdFederation.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.grdFederation.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.grdFederation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdFederation.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdFederation.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdFederation.ColumnHeadersHeight = 25
        Me.grdFederation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdFederation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column26, Me.DataGridViewTextBoxColumn38, Me.Column30, Me.Column35, Me.Column19})
        Me.grdFederation.ContextMenuStrip = Me.mnuGrid
        Me.grdFederation.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdFederation.Location = New System.Drawing.Point(9, 217)
        Me.grdFederation.m_Entities = Nothing
        Me.grdFederation.Name = "grdFederation"
        Me.grdFederation.RowHeadersWidth = 15
        Me.grdFederation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdFederation.Size = New System.Drawing.Size(475, 297)
        Me.grdFederation.TabIndex = 147
        '
        'Column26
        '
        Me.Column26.DataPropertyName = "Mode"
        Me.Column26.HeaderText = "Mode"
        Me.Column26.Name = "Column26"
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "Domain"
        Me.DataGridViewTextBoxColumn38.HeaderText = "Domain"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.Width = 120
        '
        'Column30
        '
        Me.Column30.DataPropertyName = "Server"
        Me.Column30.HeaderText = "Server"
        Me.Column30.Name = "Column30"
        Me.Column30.Width = 120
        '
        'Column35
        '
        Me.Column35.DataPropertyName = "Trusted"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column35.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column35.HeaderText = "Trusted"
        Me.Column35.Name = "Column35"
        Me.Column35.Width = 55
        '
        'Column19
        '
        Me.Column19.DataPropertyName = "Information"
        Me.Column19.HeaderText = "Information"
        Me.Column19.Name = "Column19"
        Me.Column19.Width = 150
        '
        'pnlUsers
        '
        Me.pnlUsers.Controls.Add(Me.Label31)
        Me.pnlUsers.Controls.Add(Me.tsUser)
        Me.pnlUsers.Controls.Add(Me.grdUser)
        Me.pnlUsers.Controls.Add(Me.Label2)
        Me.pnlUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlUsers.Location = New System.Drawing.Point(0, 0)
        Me.pnlUsers.Name = "pnlUsers"
        Me.pnlUsers.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlUsers.Size = New System.Drawing.Size(496, 558)
        Me.pnlUsers.TabIndex = 1
        Me.pnlUsers.Visible = False
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.Image = CType(resources.GetObject("Label31.Image"), System.Drawing.Image)
        Me.Label31.Location = New System.Drawing.Point(455, 11)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 32)
        Me.Label31.TabIndex = 29
        '
        'tsUser
        '
        Me.tsUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsUser.EntityType = "USER"
        Me.tsUser.Location = New System.Drawing.Point(9, 51)
        Me.tsUser.Name = "tsUser"
        Me.tsUser.Size = New System.Drawing.Size(480, 26)
        Me.tsUser.TabIndex = 3
        '
        'grdUser
        '
        Me.grdUser.AllowUserToAddRows = False
        Me.grdUser.AllowUserToDeleteRows = False
        Me.grdUser.AllowUserToOrderColumns = True
        Me.grdUser.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.grdUser.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.grdUser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdUser.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdUser.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdUser.ColumnHeadersHeight = 25
        Me.grdUser.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdUser.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column25, Me.Column4, Me.UserState, Me.Availability, Me.Column14, Me.Column38, Me.Column17, Me.colUserDisabled, Me.Column36})
        Me.grdUser.ContextMenuStrip = Me.mnuGrid
        Me.grdUser.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdUser.Location = New System.Drawing.Point(9, 75)
        Me.grdUser.m_Entities = Nothing
        Me.grdUser.Name = "grdUser"
        Me.grdUser.RowHeadersWidth = 15
        Me.grdUser.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdUser.Size = New System.Drawing.Size(480, 474)
        Me.grdUser.TabIndex = 2
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Id"
        Me.Column1.HeaderText = "Id"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "ShortName"
        Me.Column2.HeaderText = "Short name"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 80
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "Name"
        Me.Column3.HeaderText = "Name"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 140
        '
        'Column25
        '
        Me.Column25.DataPropertyName = "Department"
        Me.Column25.HeaderText = "Department"
        Me.Column25.Name = "Column25"
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "State"
        Me.Column4.HeaderText = "State"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 60
        '
        'UserState
        '
        Me.UserState.DataPropertyName = "UserState"
        Me.UserState.HeaderText = "User state"
        Me.UserState.Name = "UserState"
        Me.UserState.Width = 80
        '
        'Availability
        '
        Me.Availability.DataPropertyName = "Availability"
        Me.Availability.HeaderText = "Availability"
        Me.Availability.Name = "Availability"
        '
        'Column14
        '
        Me.Column14.DataPropertyName = "CurrentTel"
        Me.Column14.HeaderText = "Telephone"
        Me.Column14.Name = "Column14"
        Me.Column14.Width = 80
        '
        'Column38
        '
        Me.Column38.DataPropertyName = "Email"
        Me.Column38.HeaderText = "Email"
        Me.Column38.Name = "Column38"
        '
        'Column17
        '
        Me.Column17.DataPropertyName = "Policy\Name"
        Me.Column17.HeaderText = "Policy"
        Me.Column17.Name = "Column17"
        '
        'colUserDisabled
        '
        Me.colUserDisabled.DataPropertyName = "Disabled"
        Me.colUserDisabled.HeaderText = "Disabled"
        Me.colUserDisabled.Name = "colUserDisabled"
        '
        'Column36
        '
        Me.Column36.DataPropertyName = "LastLoggedIn"
        Me.Column36.HeaderText = "Last logged in"
        Me.Column36.Name = "Column36"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 21)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Users"
        '
        'pnlAvailability
        '
        Me.pnlAvailability.Controls.Add(Me.tsAvailability)
        Me.pnlAvailability.Controls.Add(Me.grdAvailability)
        Me.pnlAvailability.Controls.Add(Me.Label201)
        Me.pnlAvailability.Controls.Add(Me.Label202)
        Me.pnlAvailability.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAvailability.Location = New System.Drawing.Point(0, 0)
        Me.pnlAvailability.Name = "pnlAvailability"
        Me.pnlAvailability.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlAvailability.Size = New System.Drawing.Size(496, 558)
        Me.pnlAvailability.TabIndex = 26
        Me.pnlAvailability.Visible = False
        '
        'tsAvailability
        '
        Me.tsAvailability.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsAvailability.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsAvailability.EntityType = "AVAILABILITY"
        Me.tsAvailability.Location = New System.Drawing.Point(8, 46)
        Me.tsAvailability.Name = "tsAvailability"
        Me.tsAvailability.Size = New System.Drawing.Size(480, 26)
        Me.tsAvailability.TabIndex = 35
        '
        'grdAvailability
        '
        Me.grdAvailability.AllowUserToAddRows = False
        Me.grdAvailability.AllowUserToDeleteRows = False
        Me.grdAvailability.AllowUserToOrderColumns = True
        Me.grdAvailability.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.grdAvailability.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.grdAvailability.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdAvailability.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdAvailability.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdAvailability.ColumnHeadersHeight = 25
        Me.grdAvailability.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdAvailability.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn64, Me.DataGridViewTextBoxColumn66, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn67, Me.DataGridViewTextBoxColumn70, Me.DataGridViewTextBoxColumn69, Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74, Me.colLocation2})
        Me.grdAvailability.ContextMenuStrip = Me.mnuGrid
        Me.grdAvailability.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdAvailability.Location = New System.Drawing.Point(8, 70)
        Me.grdAvailability.m_Entities = Nothing
        Me.grdAvailability.Name = "grdAvailability"
        Me.grdAvailability.RowHeadersWidth = 15
        Me.grdAvailability.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdAvailability.Size = New System.Drawing.Size(480, 474)
        Me.grdAvailability.TabIndex = 34
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn64.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        Me.DataGridViewTextBoxColumn64.Visible = False
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn66.HeaderText = "User"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.Width = 120
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.DataPropertyName = "Email"
        Me.DataGridViewTextBoxColumn72.HeaderText = "Email"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.DataPropertyName = "CurrentTel"
        Me.DataGridViewTextBoxColumn67.HeaderText = "Current tel"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.Width = 70
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.DataPropertyName = "ForwardDnd"
        Me.DataGridViewTextBoxColumn70.HeaderText = "Forward"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.Width = 80
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.DataPropertyName = "UserState"
        Me.DataGridViewTextBoxColumn69.HeaderText = "User state"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.Visible = False
        Me.DataGridViewTextBoxColumn69.Width = 80
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.DataPropertyName = "CurrentAvailability"
        Me.DataGridViewTextBoxColumn73.HeaderText = "Current availability"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.Width = 140
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.DataPropertyName = "NextAvailability"
        Me.DataGridViewTextBoxColumn74.HeaderText = "Next availability"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.Width = 140
        '
        'colLocation2
        '
        colLocation2.DataPropertyName = "Location"
        colLocation2.HeaderText = "Location"
        colLocation2.Name = "colLocation2"
        colLocation2.Width = 120
        '
        'Label201
        '
        Me.Label201.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label201.Image = My.Resources.Resources.Availability24
        Me.Label201.Location = New System.Drawing.Point(455, 11)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(32, 32)
        Me.Label201.TabIndex = 31
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label202.Location = New System.Drawing.Point(7, 17)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(98, 21)
        Me.Label202.TabIndex = 30
        Me.Label202.Text = "Availability"
        '
        'pnlSessions
        '
        Me.pnlSessions.Controls.Add(Me.icnSession)
        Me.pnlSessions.Controls.Add(Me.Label68)
        Me.pnlSessions.Controls.Add(Me.tsSession)
        Me.pnlSessions.Controls.Add(Me.grdSession)
        Me.pnlSessions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSessions.Location = New System.Drawing.Point(0, 0)
        Me.pnlSessions.Name = "pnlSessions"
        Me.pnlSessions.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlSessions.Size = New System.Drawing.Size(496, 558)
        Me.pnlSessions.TabIndex = 4
        Me.pnlSessions.Visible = False
        '
        'icnSession
        '
        Me.icnSession.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.icnSession.Image = My.Resources.Resources.Session32
        Me.icnSession.Location = New System.Drawing.Point(455, 11)
        Me.icnSession.Name = "icnSession"
        Me.icnSession.Size = New System.Drawing.Size(32, 32)
        Me.icnSession.TabIndex = 31
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(7, 17)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(74, 21)
        Me.Label68.TabIndex = 30
        Me.Label68.Text = "Sessions"
        '
        'tsSession
        '
        Me.tsSession.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsSession.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsSession.EntityType = "SESSION"
        Me.tsSession.Location = New System.Drawing.Point(9, 51)
        Me.tsSession.Name = "tsSession"
        Me.tsSession.Size = New System.Drawing.Size(480, 26)
        Me.tsSession.TabIndex = 5
        '
        'grdSession
        '
        Me.grdSession.AllowUserToAddRows = False
        Me.grdSession.AllowUserToDeleteRows = False
        Me.grdSession.AllowUserToOrderColumns = True
        Me.grdSession.AllowUserToResizeRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        Me.grdSession.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.grdSession.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdSession.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdSession.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdSession.ColumnHeadersHeight = 25
        Me.grdSession.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdSession.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.Column32, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.Column22, Me.Column20})
        Me.grdSession.ContextMenuStrip = Me.mnuGrid
        Me.grdSession.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdSession.Location = New System.Drawing.Point(9, 75)
        Me.grdSession.m_Entities = Nothing
        Me.grdSession.Name = "grdSession"
        Me.grdSession.RowHeadersWidth = 15
        Me.grdSession.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdSession.Size = New System.Drawing.Size(480, 475)
        Me.grdSession.TabIndex = 4
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn28.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "Start"
        Me.DataGridViewTextBoxColumn29.HeaderText = "Start"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Width = 80
        '
        'Column32
        '
        Me.Column32.DataPropertyName = "Host"
        Me.Column32.HeaderText = "Host"
        Me.Column32.Name = "Column32"
        Me.Column32.Width = 80
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "User\Name"
        Me.DataGridViewTextBoxColumn30.HeaderText = "User"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Width = 150
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "Application"
        Me.DataGridViewTextBoxColumn31.HeaderText = "Application"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.Width = 150
        '
        'Column22
        '
        Me.Column22.DataPropertyName = "Resources"
        Me.Column22.HeaderText = "Resources"
        Me.Column22.Name = "Column22"
        '
        'Column20
        '
        Me.Column20.DataPropertyName = "Transport"
        Me.Column20.HeaderText = "Transport"
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
        '
        'pnlGeoLocation
        '
        Me.pnlGeoLocation.Controls.Add(Me.Label155)
        Me.pnlGeoLocation.Controls.Add(Me.geoTextbox)
        Me.pnlGeoLocation.Controls.Add(Me.Label158)
        Me.pnlGeoLocation.Controls.Add(Me.geoCheckbox)
        Me.pnlGeoLocation.Controls.Add(Me.Label197)
        Me.pnlGeoLocation.Controls.Add(Me.geoButtons)
        Me.pnlGeoLocation.Controls.Add(Me.Label198)
        Me.pnlGeoLocation.Controls.Add(Me.Label199)
        Me.pnlGeoLocation.Controls.Add(Me.Label200)
        Me.pnlGeoLocation.Controls.Add(Me.tsGeoLocation)
        Me.pnlGeoLocation.Controls.Add(Me.grdGeoLocation)
        Me.pnlGeoLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGeoLocation.Location = New System.Drawing.Point(0, 0)
        Me.pnlGeoLocation.Name = "pnlGeoLocation"
        Me.pnlGeoLocation.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlGeoLocation.Size = New System.Drawing.Size(496, 558)
        Me.pnlGeoLocation.TabIndex = 25
        Me.pnlGeoLocation.Visible = False
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(8, 104)
        Me.Label155.Name = "Label155"
        Me.Label155.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label155.Size = New System.Drawing.Size(45, 16)
        Me.Label155.TabIndex = 138
        Me.Label155.Text = "Textbox"
        '
        'geoTextbox
        '
        Me.geoTextbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.geoTextbox.Location = New System.Drawing.Point(125, 104)
        Me.geoTextbox.Name = "geoTextbox"
        Me.geoTextbox.Size = New System.Drawing.Size(360, 20)
        Me.geoTextbox.TabIndex = 139
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.Location = New System.Drawing.Point(8, 56)
        Me.Label158.Name = "Label158"
        Me.Label158.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label158.Size = New System.Drawing.Size(82, 16)
        Me.Label158.TabIndex = 143
        Me.Label158.Text = "Configuration"
        '
        'geoCheckbox
        '
        Me.geoCheckbox.AutoSize = True
        Me.geoCheckbox.Location = New System.Drawing.Point(125, 83)
        Me.geoCheckbox.Name = "geoCheckbox"
        Me.geoCheckbox.Size = New System.Drawing.Size(15, 14)
        Me.geoCheckbox.TabIndex = 137
        Me.geoCheckbox.UseVisualStyleBackColor = True
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.BackColor = System.Drawing.Color.Transparent
        Me.Label197.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label197.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label197.Location = New System.Drawing.Point(8, 84)
        Me.Label197.Name = "Label197"
        Me.Label197.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label197.Size = New System.Drawing.Size(55, 13)
        Me.Label197.TabIndex = 136
        Me.Label197.Text = "Checkbox"
        '
        'geoButtons
        '
        Me.geoButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.geoButtons.ColumnCount = 2
        Me.geoButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.geoButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.geoButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.geoButtons.Controls.Add(Me.geoSave, 0, 0)
        Me.geoButtons.Controls.Add(Me.geoCancel, 1, 0)
        Me.geoButtons.Enabled = False
        Me.geoButtons.Location = New System.Drawing.Point(304, 524)
        Me.geoButtons.Name = "geoButtons"
        Me.geoButtons.RowCount = 1
        Me.geoButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.geoButtons.Size = New System.Drawing.Size(180, 25)
        Me.geoButtons.TabIndex = 106
        '
        'geoSave
        '
        Me.geoSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.geoSave.Image = CType(resources.GetObject("geoSave.Image"), System.Drawing.Image)
        Me.geoSave.Location = New System.Drawing.Point(0, 0)
        Me.geoSave.Margin = New System.Windows.Forms.Padding(0)
        Me.geoSave.Name = "geoSave"
        Me.geoSave.Size = New System.Drawing.Size(90, 25)
        Me.geoSave.TabIndex = 150
        Me.geoSave.Text = "&Save"
        Me.geoSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'geoCancel
        '
        Me.geoCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.geoCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.geoCancel.Image = CType(resources.GetObject("geoCancel.Image"), System.Drawing.Image)
        Me.geoCancel.Location = New System.Drawing.Point(90, 0)
        Me.geoCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.geoCancel.Name = "geoCancel"
        Me.geoCancel.Size = New System.Drawing.Size(90, 25)
        Me.geoCancel.TabIndex = 149
        Me.geoCancel.Text = "Cancel"
        Me.geoCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.Location = New System.Drawing.Point(8, 170)
        Me.Label198.Name = "Label198"
        Me.Label198.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label198.Size = New System.Drawing.Size(62, 16)
        Me.Label198.TabIndex = 33
        Me.Label198.Text = "Locations"
        '
        'Label199
        '
        Me.Label199.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label199.Image = My.Resources.Resources.GeoLocation24
        Me.Label199.Location = New System.Drawing.Point(455, 11)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(32, 32)
        Me.Label199.TabIndex = 31
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.Location = New System.Drawing.Point(7, 17)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(184, 21)
        Me.Label200.TabIndex = 30
        Me.Label200.Text = "Location identification"
        '
        'tsGeoLocation
        '
        Me.tsGeoLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsGeoLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsGeoLocation.EntityType = "GEOLOCATION"
        Me.tsGeoLocation.Location = New System.Drawing.Point(9, 192)
        Me.tsGeoLocation.Name = "tsGeoLocation"
        Me.tsGeoLocation.Size = New System.Drawing.Size(475, 26)
        Me.tsGeoLocation.TabIndex = 146
        '
        'grdGeoLocation
        '
        Me.grdGeoLocation.AllowUserToAddRows = False
        Me.grdGeoLocation.AllowUserToDeleteRows = False
        Me.grdGeoLocation.AllowUserToOrderColumns = True
        Me.grdGeoLocation.AllowUserToResizeRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.grdGeoLocation.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.grdGeoLocation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdGeoLocation.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdGeoLocation.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdGeoLocation.ColumnHeadersHeight = 25
        Me.grdGeoLocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdGeoLocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn62, Me.Radius})
        Me.grdGeoLocation.ContextMenuStrip = Me.mnuGrid
        Me.grdGeoLocation.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdGeoLocation.Location = New System.Drawing.Point(9, 217)
        Me.grdGeoLocation.m_Entities = Nothing
        Me.grdGeoLocation.Name = "grdGeoLocation"
        Me.grdGeoLocation.RowHeadersWidth = 15
        Me.grdGeoLocation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdGeoLocation.Size = New System.Drawing.Size(475, 297)
        Me.grdGeoLocation.TabIndex = 147
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn61.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.DataPropertyName = "Wifi"
        Me.DataGridViewTextBoxColumn63.HeaderText = "Wifi"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.Width = 120
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.DataPropertyName = "LatLong"
        Me.DataGridViewTextBoxColumn62.HeaderText = "Coordinates"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.Width = 140
        '
        'Radius
        '
        Me.Radius.DataPropertyName = "Radius"
        Me.Radius.HeaderText = "Radius"
        Me.Radius.Name = "Radius"
        Me.Radius.Width = 80
        '
        'pnlSecurity
        '
        Me.pnlSecurity.Controls.Add(Me.Label189)
        Me.pnlSecurity.Controls.Add(Me.Label179)
        Me.pnlSecurity.Controls.Add(Me.Label50)
        Me.pnlSecurity.Controls.Add(Me.Label176)
        Me.pnlSecurity.Controls.Add(Me.secAnonymousWan)
        Me.pnlSecurity.Controls.Add(Me.secDynamicCreateWan)
        Me.pnlSecurity.Controls.Add(Me.Label178)
        Me.pnlSecurity.Controls.Add(Me.Label55)
        Me.pnlSecurity.Controls.Add(Me.secAnonymousLocal)
        Me.pnlSecurity.Controls.Add(Me.secDynamicCreateLocal)
        Me.pnlSecurity.Controls.Add(Me.secButtons)
        Me.pnlSecurity.Controls.Add(Me.Label193)
        Me.pnlSecurity.Controls.Add(Me.Label196)
        Me.pnlSecurity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSecurity.Location = New System.Drawing.Point(0, 0)
        Me.pnlSecurity.Name = "pnlSecurity"
        Me.pnlSecurity.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlSecurity.Size = New System.Drawing.Size(496, 558)
        Me.pnlSecurity.TabIndex = 24
        Me.pnlSecurity.Visible = False
        '
        'Label189
        '
        Me.Label189.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label189.Location = New System.Drawing.Point(9, 218)
        Me.Label189.Name = "Label189"
        Me.Label189.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label189.Size = New System.Drawing.Size(472, 34)
        Me.Label189.TabIndex = 155
        Me.Label189.Text = "These options control whether remote clients can connect using simplified methods."
        '
        'Label179
        '
        Me.Label179.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label179.Location = New System.Drawing.Point(9, 92)
        Me.Label179.Name = "Label179"
        Me.Label179.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label179.Size = New System.Drawing.Size(472, 34)
        Me.Label179.TabIndex = 154
        Me.Label179.Text = "These options control whether clients on the local network can connect using simp" & "lified methods."
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(8, 192)
        Me.Label50.Name = "Label50"
        Me.Label50.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label50.Size = New System.Drawing.Size(51, 16)
        Me.Label50.TabIndex = 153
        Me.Label50.Text = "Internet"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(9, 261)
        Me.Label176.Name = "Label176"
        Me.Label176.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label176.Size = New System.Drawing.Size(41, 16)
        Me.Label176.TabIndex = 150
        Me.Label176.Text = "&Clients:"
        '
        'secAnonymousWan
        '
        Me.secAnonymousWan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.secAnonymousWan.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.secAnonymousWan.Location = New System.Drawing.Point(304, 263)
        Me.secAnonymousWan.Name = "secAnonymousWan"
        Me.secAnonymousWan.Size = New System.Drawing.Size(178, 30)
        Me.secAnonymousWan.TabIndex = 152
        Me.secAnonymousWan.Text = "Allow &anonymous clients"
        Me.secAnonymousWan.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.secAnonymousWan.UseVisualStyleBackColor = True
        '
        'secDynamicCreateWan
        '
        Me.secDynamicCreateWan.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.secDynamicCreateWan.Location = New System.Drawing.Point(123, 263)
        Me.secDynamicCreateWan.Name = "secDynamicCreateWan"
        Me.secDynamicCreateWan.Size = New System.Drawing.Size(168, 30)
        Me.secDynamicCreateWan.TabIndex = 151
        Me.secDynamicCreateWan.Text = "Allow &clients to create users dynamically"
        Me.secDynamicCreateWan.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.secDynamicCreateWan.UseVisualStyleBackColor = True
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.Location = New System.Drawing.Point(8, 66)
        Me.Label178.Name = "Label178"
        Me.Label178.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label178.Size = New System.Drawing.Size(89, 16)
        Me.Label178.TabIndex = 149
        Me.Label178.Text = "Local Network"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(9, 135)
        Me.Label55.Name = "Label55"
        Me.Label55.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label55.Size = New System.Drawing.Size(41, 16)
        Me.Label55.TabIndex = 97
        Me.Label55.Text = "&Clients:"
        '
        'secAnonymousLocal
        '
        Me.secAnonymousLocal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.secAnonymousLocal.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.secAnonymousLocal.Checked = True
        Me.secAnonymousLocal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.secAnonymousLocal.Location = New System.Drawing.Point(304, 137)
        Me.secAnonymousLocal.Name = "secAnonymousLocal"
        Me.secAnonymousLocal.Size = New System.Drawing.Size(178, 30)
        Me.secAnonymousLocal.TabIndex = 99
        Me.secAnonymousLocal.Text = "Allow &anonymous clients"
        Me.secAnonymousLocal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.secAnonymousLocal.UseVisualStyleBackColor = True
        '
        'secDynamicCreateLocal
        '
        Me.secDynamicCreateLocal.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.secDynamicCreateLocal.Checked = True
        Me.secDynamicCreateLocal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.secDynamicCreateLocal.Location = New System.Drawing.Point(123, 137)
        Me.secDynamicCreateLocal.Name = "secDynamicCreateLocal"
        Me.secDynamicCreateLocal.Size = New System.Drawing.Size(168, 30)
        Me.secDynamicCreateLocal.TabIndex = 98
        Me.secDynamicCreateLocal.Text = "Allow &clients to create users dynamically"
        Me.secDynamicCreateLocal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.secDynamicCreateLocal.UseVisualStyleBackColor = True
        '
        'secButtons
        '
        Me.secButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.secButtons.ColumnCount = 2
        Me.secButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.secButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.secButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.secButtons.Controls.Add(Me.secSave, 0, 0)
        Me.secButtons.Controls.Add(Me.secCancel, 1, 0)
        Me.secButtons.Location = New System.Drawing.Point(304, 524)
        Me.secButtons.Name = "secButtons"
        Me.secButtons.RowCount = 1
        Me.secButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.secButtons.Size = New System.Drawing.Size(180, 25)
        Me.secButtons.TabIndex = 144
        '
        'secSave
        '
        Me.secSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.secSave.Image = CType(resources.GetObject("secSave.Image"), System.Drawing.Image)
        Me.secSave.Location = New System.Drawing.Point(0, 0)
        Me.secSave.Margin = New System.Windows.Forms.Padding(0)
        Me.secSave.Name = "secSave"
        Me.secSave.Size = New System.Drawing.Size(90, 25)
        Me.secSave.TabIndex = 116
        Me.secSave.Text = "&Save"
        Me.secSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'secCancel
        '
        Me.secCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.secCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.secCancel.Image = CType(resources.GetObject("secCancel.Image"), System.Drawing.Image)
        Me.secCancel.Location = New System.Drawing.Point(90, 0)
        Me.secCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.secCancel.Name = "secCancel"
        Me.secCancel.Size = New System.Drawing.Size(90, 25)
        Me.secCancel.TabIndex = 117
        Me.secCancel.Text = "Cancel"
        Me.secCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label193
        '
        Me.Label193.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label193.Image = CType(resources.GetObject("Label193.Image"), System.Drawing.Image)
        Me.Label193.Location = New System.Drawing.Point(455, 11)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(32, 32)
        Me.Label193.TabIndex = 31
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.Location = New System.Drawing.Point(7, 17)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(121, 21)
        Me.Label196.TabIndex = 30
        Me.Label196.Text = "Client Security"
        '
        'pnlMobiles
        '
        Me.pnlMobiles.Controls.Add(Me.grdComputer_PM)
        Me.pnlMobiles.Controls.Add(Me.Label153)
        Me.pnlMobiles.Controls.Add(Me.Label154)
        Me.pnlMobiles.Controls.Add(Me.tsComputer_PM)
        Me.pnlMobiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMobiles.Location = New System.Drawing.Point(0, 0)
        Me.pnlMobiles.Name = "pnlMobiles"
        Me.pnlMobiles.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlMobiles.Size = New System.Drawing.Size(496, 558)
        Me.pnlMobiles.TabIndex = 21
        Me.pnlMobiles.Visible = False
        '
        'grdComputer_PM
        '
        Me.grdComputer_PM.AllowUserToAddRows = False
        Me.grdComputer_PM.AllowUserToDeleteRows = False
        Me.grdComputer_PM.AllowUserToOrderColumns = True
        Me.grdComputer_PM.AllowUserToResizeRows = False
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        Me.grdComputer_PM.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.grdComputer_PM.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdComputer_PM.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdComputer_PM.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdComputer_PM.ColumnHeadersHeight = 25
        Me.grdComputer_PM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdComputer_PM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn60})
        Me.grdComputer_PM.ContextMenuStrip = Me.mnuGrid
        Me.grdComputer_PM.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdComputer_PM.Location = New System.Drawing.Point(9, 75)
        Me.grdComputer_PM.m_Entities = Nothing
        Me.grdComputer_PM.Name = "grdComputer_PM"
        Me.grdComputer_PM.RowHeadersWidth = 15
        Me.grdComputer_PM.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    End Sub

End Class
