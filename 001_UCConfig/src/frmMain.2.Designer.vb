Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Label216.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label216.Location = New System.Drawing.Point(8, 227)
        Me.Label216.Name = "Label216"
        Me.Label216.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label216.Size = New System.Drawing.Size(104, 18)
        Me.Label216.TabIndex = 104
        Me.Label216.Text = "Registration &timer:"
        '
        'advRegisterTimer
        '
        Me.advRegisterTimer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.advRegisterTimer.Location = New System.Drawing.Point(156, 227)
        Me.advRegisterTimer.Name = "advRegisterTimer"
        Me.advRegisterTimer.Size = New System.Drawing.Size(101, 23)
        Me.advRegisterTimer.TabIndex = 105
        '
        'advPnlPanasonic
        '
        Me.advPnlPanasonic.AutoSize = True
        Me.advPnlPanasonic.Controls.Add(Me.advAAMode)
        Me.advPnlPanasonic.Controls.Add(Me.Label63)
        Me.advPnlPanasonic.Location = New System.Drawing.Point(7, 261)
        Me.advPnlPanasonic.Name = "advPnlPanasonic"
        Me.advPnlPanasonic.Size = New System.Drawing.Size(486, 72)
        Me.advPnlPanasonic.TabIndex = 102
        '
        'advAAMode
        '
        Me.advAAMode.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.advAAMode.Location = New System.Drawing.Point(3, 24)
        Me.advAAMode.Name = "advAAMode"
        Me.advAAMode.Size = New System.Drawing.Size(475, 43)
        Me.advAAMode.TabIndex = 106
        Me.advAAMode.Text = "Show caller's number while &ringing"
        Me.advAAMode.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(1, 8)
        Me.Label63.Name = "Label63"
        Me.Label63.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label63.Size = New System.Drawing.Size(94, 18)
        Me.Label63.TabIndex = 101
        Me.Label63.Text = "Auto Attendant"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(8, 144)
        Me.Label161.Name = "Label161"
        Me.Label161.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label161.Size = New System.Drawing.Size(39, 18)
        Me.Label161.TabIndex = 99
        Me.Label161.Text = "Audio"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.Location = New System.Drawing.Point(8, 198)
        Me.Label203.Name = "Label203"
        Me.Label203.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label203.Size = New System.Drawing.Size(39, 18)
        Me.Label203.TabIndex = 102
        Me.Label203.Text = "&Proxy:"
        '
        'advPublicIP
        '
        Me.advPublicIP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.advPublicIP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.advPublicIP.Location = New System.Drawing.Point(156, 198)
        Me.advPublicIP.Name = "advPublicIP"
        Me.advPublicIP.Size = New System.Drawing.Size(329, 23)
        Me.advPublicIP.TabIndex = 103
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(7, 17)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(86, 21)
        Me.Label162.TabIndex = 30
        Me.Label162.Text = "Advanced"
        '
        'Label192
        '
        Me.Label192.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label192.Image = CType(resources.GetObject("Label192.Image"), System.Drawing.Image)
        Me.Label192.Location = New System.Drawing.Point(454, 11)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(32, 32)
        Me.Label192.TabIndex = 28
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.Location = New System.Drawing.Point(8, 60)
        Me.Label206.Name = "Label206"
        Me.Label206.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label206.Size = New System.Drawing.Size(45, 18)
        Me.Label206.TabIndex = 20
        Me.Label206.Text = "Mobile"
        '
        'advButtons
        '
        Me.advButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.advButtons.ColumnCount = 2
        Me.advButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.advButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.advButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.advButtons.Controls.Add(Me.advSave, 0, 0)
        Me.advButtons.Controls.Add(Me.advCancel, 1, 0)
        Me.advButtons.Enabled = False
        Me.advButtons.Location = New System.Drawing.Point(304, 524)
        Me.advButtons.Name = "advButtons"
        Me.advButtons.RowCount = 1
        Me.advButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.advButtons.Size = New System.Drawing.Size(180, 25)
        Me.advButtons.TabIndex = 98
        '
        'advSave
        '
        Me.advSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.advSave.Image = CType(resources.GetObject("advSave.Image"), System.Drawing.Image)
        Me.advSave.Location = New System.Drawing.Point(0, 0)
        Me.advSave.Margin = New System.Windows.Forms.Padding(0)
        Me.advSave.Name = "advSave"
        Me.advSave.Size = New System.Drawing.Size(90, 25)
        Me.advSave.TabIndex = 109
        Me.advSave.Text = "&Save"
        Me.advSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'advCancel
        '
        Me.advCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.advCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.advCancel.Image = CType(resources.GetObject("advCancel.Image"), System.Drawing.Image)
        Me.advCancel.Location = New System.Drawing.Point(90, 0)
        Me.advCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.advCancel.Name = "advCancel"
        Me.advCancel.Size = New System.Drawing.Size(90, 25)
        Me.advCancel.TabIndex = 110
        Me.advCancel.Text = "Cancel"
        Me.advCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(8, 86)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label17.Size = New System.Drawing.Size(124, 18)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "&Dial Through number:"
        '
        'advDISA
        '
        Me.advDISA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.advDISA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.advDISA.Location = New System.Drawing.Point(156, 86)
        Me.advDISA.Name = "advDISA"
        Me.advDISA.Size = New System.Drawing.Size(329, 23)
        Me.advDISA.TabIndex = 22
        '
        'advDomain
        '
        Me.advDomain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.advDomain.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.advDomain.Location = New System.Drawing.Point(156, 170)
        Me.advDomain.Name = "advDomain"
        Me.advDomain.Size = New System.Drawing.Size(329, 23)
        Me.advDomain.TabIndex = 101
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(8, 170)
        Me.Label43.Name = "Label43"
        Me.Label43.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label43.Size = New System.Drawing.Size(52, 18)
        Me.Label43.TabIndex = 100
        Me.Label43.Text = "Do&main:"
        '
        'pnlLicensing
        '
        Me.pnlLicensing.Controls.Add(Me.pnlSerial)
        Me.pnlLicensing.Controls.Add(Me.pnlNotRegistered)
        Me.pnlLicensing.Controls.Add(Me.GroupBox1)
        Me.pnlLicensing.Controls.Add(Me.licButtons)
        Me.pnlLicensing.Controls.Add(Me.Label47)
        Me.pnlLicensing.Controls.Add(Me.Label48)
        Me.pnlLicensing.Controls.Add(Me.pnlRegistered)
        Me.pnlLicensing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLicensing.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.pnlLicensing.Location = New System.Drawing.Point(0, 0)
        Me.pnlLicensing.Name = "pnlLicensing"
        Me.pnlLicensing.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlLicensing.Size = New System.Drawing.Size(496, 558)
        Me.pnlLicensing.TabIndex = 3
        Me.pnlLicensing.Visible = False
        '
        'pnlSerial
        '
        Me.pnlSerial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSerial.Controls.Add(Me.grdLicenses)
        Me.pnlSerial.Controls.Add(Me.licHelp)
        Me.pnlSerial.Controls.Add(Me.licRegisterPhone)
        Me.pnlSerial.Controls.Add(Me.picSerialValid)
        Me.pnlSerial.Controls.Add(Me.licLabSerial)
        Me.pnlSerial.Controls.Add(Me.licSerial)
        Me.pnlSerial.Controls.Add(Me.licRegisterWeb)
        Me.pnlSerial.Controls.Add(Me.licRelease)
        Me.pnlSerial.Controls.Add(Me.licRegisterTrial)
        Me.pnlSerial.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlSerial.Location = New System.Drawing.Point(12, 341)
        Me.pnlSerial.Name = "pnlSerial"
        Me.pnlSerial.Size = New System.Drawing.Size(475, 98)
        Me.pnlSerial.TabIndex = 30
        Me.pnlSerial.TabStop = False
        Me.pnlSerial.Text = "License"
        '
        'grdLicenses
        '
        Me.grdLicenses.AllowUserToAddRows = False
        Me.grdLicenses.AllowUserToDeleteRows = False
        Me.grdLicenses.AllowUserToResizeRows = False
        Me.grdLicenses.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdLicenses.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdLicenses.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdLicenses.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdLicenses.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn27, Me.colLicenseUsed, Me.Column16, Me.DataGridViewButtonColumn1})
        Me.grdLicenses.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdLicenses.Location = New System.Drawing.Point(11, 94)
        Me.grdLicenses.MultiSelect = False
        Me.grdLicenses.Name = "grdLicenses"
        Me.grdLicenses.ReadOnly = True
        Me.grdLicenses.RowHeadersWidth = 15
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdLicenses.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.grdLicenses.Size = New System.Drawing.Size(456, 132)
        Me.grdLicenses.TabIndex = 37
        Me.grdLicenses.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn25.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn25.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn27.FillWeight = 25.0!
        Me.DataGridViewTextBoxColumn27.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn27.MinimumWidth = 25
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Width = 62
        '
        'colLicenseUsed
        '
        Me.colLicenseUsed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colLicenseUsed.DefaultCellStyle = DataGridViewCellStyle21
        Me.colLicenseUsed.FillWeight = 25.0!
        Me.colLicenseUsed.HeaderText = "Used"
        Me.colLicenseUsed.MinimumWidth = 25
        Me.colLicenseUsed.Name = "colLicenseUsed"
        Me.colLicenseUsed.ReadOnly = True
        Me.colLicenseUsed.Width = 63
        '
        'Column16
        '
        Me.Column16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.Column16.HeaderText = "Expires"
        Me.Column16.MinimumWidth = 75
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        Me.Column16.Width = 76
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewButtonColumn1.HeaderText = "Valid"
        Me.DataGridViewButtonColumn1.MinimumWidth = 44
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.ReadOnly = True
        Me.DataGridViewButtonColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewButtonColumn1.Width = 44
        '
        'licHelp
        '
        Me.licHelp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licHelp.Image = My.Resources.Resources.ToolbarHelp
        Me.licHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.licHelp.Location = New System.Drawing.Point(309, 23)
        Me.licHelp.Name = "licHelp"
        Me.licHelp.Size = New System.Drawing.Size(146, 24)
        Me.licHelp.TabIndex = 33
        Me.licHelp.Text = "Licensing &assistance"
        Me.licHelp.UseVisualStyleBackColor = True
        '
        'licRegisterPhone
        '
        Me.licRegisterPhone.Enabled = False
        Me.licRegisterPhone.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licRegisterPhone.Image = CType(resources.GetObject("licRegisterPhone.Image"), System.Drawing.Image)
        Me.licRegisterPhone.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.licRegisterPhone.Location = New System.Drawing.Point(160, 63)
        Me.licRegisterPhone.Name = "licRegisterPhone"
        Me.licRegisterPhone.Size = New System.Drawing.Size(146, 24)
        Me.licRegisterPhone.TabIndex = 35
        Me.licRegisterPhone.Text = "Manual &registration"
        Me.licRegisterPhone.UseVisualStyleBackColor = True
        '
        'picSerialValid
        '
        Me.picSerialValid.BackColor = System.Drawing.Color.Transparent
        Me.picSerialValid.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picSerialValid.Location = New System.Drawing.Point(288, 28)
        Me.picSerialValid.Name = "picSerialValid"
        Me.picSerialValid.Size = New System.Drawing.Size(16, 16)
        Me.picSerialValid.TabIndex = 124
        '
        'licLabSerial
        '
        Me.licLabSerial.AutoSize = True
        Me.licLabSerial.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licLabSerial.Location = New System.Drawing.Point(8, 25)
        Me.licLabSerial.Name = "licLabSerial"
        Me.licLabSerial.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.licLabSerial.Size = New System.Drawing.Size(81, 16)
        Me.licLabSerial.TabIndex = 31
        Me.licLabSerial.Text = "&Serial number:"
        '
        'licSerial
        '
        Me.licSerial.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licSerial.Location = New System.Drawing.Point(161, 25)
        Me.licSerial.Name = "licSerial"
        Me.licSerial.Size = New System.Drawing.Size(144, 22)
        Me.licSerial.TabIndex = 32
        '
        'licRegisterWeb
        '
        Me.licRegisterWeb.Enabled = False
        Me.licRegisterWeb.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licRegisterWeb.Image = CType(resources.GetObject("licRegisterWeb.Image"), System.Drawing.Image)
        Me.licRegisterWeb.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.licRegisterWeb.Location = New System.Drawing.Point(11, 63)
        Me.licRegisterWeb.Name = "licRegisterWeb"
        Me.licRegisterWeb.Size = New System.Drawing.Size(146, 24)
        Me.licRegisterWeb.TabIndex = 34
        Me.licRegisterWeb.Text = "Register &online"
        Me.licRegisterWeb.UseVisualStyleBackColor = True
        '
        'licRelease
        '
        Me.licRelease.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licRelease.Image = CType(resources.GetObject("licRelease.Image"), System.Drawing.Image)
        Me.licRelease.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.licRelease.Location = New System.Drawing.Point(309, 63)
        Me.licRelease.Name = "licRelease"
        Me.licRelease.Size = New System.Drawing.Size(146, 24)
        Me.licRelease.TabIndex = 36
        Me.licRelease.Text = "Re&lease license"
        Me.licRelease.UseVisualStyleBackColor = True
        Me.licRelease.Visible = False
        '
        'licRegisterTrial
        '
        Me.licRegisterTrial.Enabled = False
        Me.licRegisterTrial.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licRegisterTrial.Image = CType(resources.GetObject("licRegisterTrial.Image"), System.Drawing.Image)
        Me.licRegisterTrial.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.licRegisterTrial.Location = New System.Drawing.Point(309, 63)
        Me.licRegisterTrial.Name = "licRegisterTrial"
        Me.licRegisterTrial.Size = New System.Drawing.Size(146, 24)
        Me.licRegisterTrial.TabIndex = 22
        Me.licRegisterTrial.Text = "&Register for trial"
        Me.licRegisterTrial.UseVisualStyleBackColor = True
        '
        'pnlNotRegistered
        '
        Me.pnlNotRegistered.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNotRegistered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlNotRegistered.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlNotRegistered.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlNotRegistered.Controls.Add(Me.Label56)
        Me.pnlNotRegistered.Controls.Add(Me.lblNotRegistered)
        Me.pnlNotRegistered.Location = New System.Drawing.Point(12, 449)
        Me.pnlNotRegistered.Name = "pnlNotRegistered"
        Me.pnlNotRegistered.Size = New System.Drawing.Size(476, 55)
        Me.pnlNotRegistered.TabIndex = 116
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Image = CType(resources.GetObject("Label56.Image"), System.Drawing.Image)
        Me.Label56.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label56.Location = New System.Drawing.Point(3, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label56.Size = New System.Drawing.Size(31, 37)
        Me.Label56.TabIndex = 113
        '
        'lblNotRegistered
        '
        Me.lblNotRegistered.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNotRegistered.BackColor = System.Drawing.Color.Transparent
        Me.lblNotRegistered.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lblNotRegistered.ForeColor = System.Drawing.Color.Black
        Me.lblNotRegistered.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNotRegistered.Location = New System.Drawing.Point(40, 1)
        Me.lblNotRegistered.Name = "lblNotRegistered"
        Me.lblNotRegistered.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblNotRegistered.Size = New System.Drawing.Size(426, 51)
        Me.lblNotRegistered.TabIndex = 112
        Me.lblNotRegistered.Text = "This software is not registered. Please enter the information above and choose o" & _
            "ne of the registration options to complete this process. Leave the Serial number" & _
            " blank for a trial license."
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.licTown)
        Me.GroupBox1.Controls.Add(Me.licLabTown)
        Me.GroupBox1.Controls.Add(Me.licAddress2)
        Me.GroupBox1.Controls.Add(Me.licPostalcode)
        Me.GroupBox1.Controls.Add(Me.licProvince)
        Me.GroupBox1.Controls.Add(Me.licLabState)
        Me.GroupBox1.Controls.Add(Me.licLabPostcode)
        Me.GroupBox1.Controls.Add(Me.licLabAddress2)
        Me.GroupBox1.Controls.Add(Me.licPbxMac)
        Me.GroupBox1.Controls.Add(Me.licLabPbxMac)
        Me.GroupBox1.Controls.Add(Me.licEmail)
        Me.GroupBox1.Controls.Add(Me.licLabCountry)
        Me.GroupBox1.Controls.Add(Me.licTelephone)
        Me.GroupBox1.Controls.Add(Me.licLabTelephone)
        Me.GroupBox1.Controls.Add(Me.licContact)
        Me.GroupBox1.Controls.Add(Me.licMaintName)
        Me.GroupBox1.Controls.Add(Me.licLabContact)
        Me.GroupBox1.Controls.Add(Me.licLabMaintainer)
        Me.GroupBox1.Controls.Add(Me.licAddress)
        Me.GroupBox1.Controls.Add(Me.licLabAddress)
        Me.GroupBox1.Controls.Add(Me.licCustomer)
        Me.GroupBox1.Controls.Add(Me.licLabCustomer)
        Me.GroupBox1.Controls.Add(Me.licLabEmail)
        Me.GroupBox1.Controls.Add(Me.licCountry)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 51)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(475, 280)
        Me.GroupBox1.TabIndex = 127
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Registration"
        '
        'licTown
        '
        Me.licTown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.licTown.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licTown.Location = New System.Drawing.Point(131, 117)
        Me.licTown.Name = "licTown"
        Me.licTown.Size = New System.Drawing.Size(332, 22)
        Me.licTown.TabIndex = 12
        '
        'licLabTown
        '
        Me.licLabTown.AutoSize = True
        Me.licLabTown.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.licLabTown.Location = New System.Drawing.Point(7, 117)
        Me.licLabTown.Name = "licLabTown"
        Me.licLabTown.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.licLabTown.Size = New System.Drawing.Size(29, 16)
        Me.licLabTown.TabIndex = 11
        Me.licLabTown.Text = "C&ity:"
        '
        'licAddress2
        '
        Me.licAddress2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.licAddress2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licAddress2.Location = New System.Drawing.Point(131, 96)
        Me.licAddress2.Name = "licAddress2"
        Me.licAddress2.Size = New System.Drawing.Size(332, 22)
        Me.licAddress2.TabIndex = 10
        '
        'licPostalcode
        '
        Me.licPostalcode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.licPostalcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licPostalcode.Location = New System.Drawing.Point(360, 138)
        Me.licPostalcode.Name = "licPostalcode"
        Me.licPostalcode.Size = New System.Drawing.Size(103, 22)
        Me.licPostalcode.TabIndex = 16
        '
        'licProvince
        '
        Me.licProvince.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licProvince.Location = New System.Drawing.Point(131, 138)
        Me.licProvince.Name = "licProvince"
        Me.licProvince.Size = New System.Drawing.Size(129, 22)
        Me.licProvince.TabIndex = 14
        '
        'licLabState
        '
        Me.licLabState.AutoSize = True
        Me.licLabState.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.licLabState.Location = New System.Drawing.Point(8, 138)
        Me.licLabState.Name = "licLabState"
        Me.licLabState.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.licLabState.Size = New System.Drawing.Size(83, 16)
        Me.licLabState.TabIndex = 13
        Me.licLabState.Text = "Provinc&e/State:"
        '
        'licLabPostcode
        '
        Me.licLabPostcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licLabPostcode.Location = New System.Drawing.Point(263, 138)
        Me.licLabPostcode.Name = "licLabPostcode"
        Me.licLabPostcode.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.licLabPostcode.Size = New System.Drawing.Size(97, 16)
        Me.licLabPostcode.TabIndex = 15
        Me.licLabPostcode.Text = "&Postal code:"
        Me.licLabPostcode.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'licLabAddress2
        '
        Me.licLabAddress2.AutoSize = True
        Me.licLabAddress2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.licLabAddress2.Location = New System.Drawing.Point(7, 96)
        Me.licLabAddress2.Name = "licLabAddress2"
        Me.licLabAddress2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.licLabAddress2.Size = New System.Drawing.Size(60, 16)
        Me.licLabAddress2.TabIndex = 9
        Me.licLabAddress2.Text = "Address &2:"
        '
        'licPbxMac
        '
        Me.licPbxMac.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.licPbxMac.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licPbxMac.Location = New System.Drawing.Point(131, 246)
        Me.licPbxMac.Name = "licPbxMac"
        Me.licPbxMac.Size = New System.Drawing.Size(332, 22)
        Me.licPbxMac.TabIndex = 26
        Me.licPbxMac.Visible = False
        '
        'licLabPbxMac
        '
        Me.licLabPbxMac.AutoSize = True
        Me.licLabPbxMac.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.licLabPbxMac.Location = New System.Drawing.Point(8, 246)
        Me.licLabPbxMac.Name = "licLabPbxMac"
        Me.licLabPbxMac.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.licLabPbxMac.Size = New System.Drawing.Size(99, 16)
        Me.licLabPbxMac.TabIndex = 25
        Me.licLabPbxMac.Text = "&PBX MAC address:"
        Me.licLabPbxMac.Visible = False
        '
        'licEmail
        '
        Me.licEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.licEmail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licEmail.Location = New System.Drawing.Point(328, 190)
        Me.licEmail.Name = "licEmail"
        Me.licEmail.Size = New System.Drawing.Size(135, 22)
        Me.licEmail.TabIndex = 22
        '
        'licLabCountry
        '
        Me.licLabCountry.AutoSize = True
        Me.licLabCountry.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.licLabCountry.Location = New System.Drawing.Point(7, 53)
        Me.licLabCountry.Name = "licLabCountry"
        Me.licLabCountry.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.licLabCountry.Size = New System.Drawing.Size(51, 16)
        Me.licLabCountry.TabIndex = 5
        Me.licLabCountry.Text = "Co&untry:"
        '
        'licTelephone
        '
        Me.licTelephone.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licTelephone.Location = New System.Drawing.Point(131, 190)
        Me.licTelephone.Name = "licTelephone"
        Me.licTelephone.Size = New System.Drawing.Size(129, 22)
        Me.licTelephone.TabIndex = 20
        '
        'licLabTelephone
        '
        Me.licLabTelephone.AutoSize = True
        Me.licLabTelephone.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.licLabTelephone.Location = New System.Drawing.Point(8, 190)
        Me.licLabTelephone.Name = "licLabTelephone"
        Me.licLabTelephone.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.licLabTelephone.Size = New System.Drawing.Size(63, 16)
        Me.licLabTelephone.TabIndex = 19
        Me.licLabTelephone.Text = "&Telephone:"
        '
        'licContact
        '
        Me.licContact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.licContact.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licContact.Location = New System.Drawing.Point(131, 169)
        Me.licContact.Name = "licContact"
        Me.licContact.Size = New System.Drawing.Size(332, 22)
        Me.licContact.TabIndex = 18
        '
        'licMaintName
        '
        Me.licMaintName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.licMaintName.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licMaintName.Location = New System.Drawing.Point(131, 218)
        Me.licMaintName.Name = "licMaintName"
        Me.licMaintName.Size = New System.Drawing.Size(332, 22)
        Me.licMaintName.TabIndex = 24
        '
        'licLabContact
        '
        Me.licLabContact.AutoSize = True
        Me.licLabContact.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.licLabContact.Location = New System.Drawing.Point(8, 169)
        Me.licLabContact.Name = "licLabContact"
        Me.licLabContact.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.licLabContact.Size = New System.Drawing.Size(50, 16)
        Me.licLabContact.TabIndex = 17
        Me.licLabContact.Text = "C&ontact:"
        '
        'licLabMaintainer
        '
        Me.licLabMaintainer.AutoSize = True
        Me.licLabMaintainer.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.licLabMaintainer.Location = New System.Drawing.Point(8, 218)
        Me.licLabMaintainer.Name = "licLabMaintainer"
        Me.licLabMaintainer.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.licLabMaintainer.Size = New System.Drawing.Size(66, 16)
        Me.licLabMaintainer.TabIndex = 23
        Me.licLabMaintainer.Text = "&Maintainer:"
        '
        'licAddress
        '
        Me.licAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.licAddress.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licAddress.Location = New System.Drawing.Point(131, 75)
        Me.licAddress.Name = "licAddress"
        Me.licAddress.Size = New System.Drawing.Size(332, 22)
        Me.licAddress.TabIndex = 8
        '
        'licLabAddress
        '
        Me.licLabAddress.AutoSize = True
        Me.licLabAddress.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.licLabAddress.Location = New System.Drawing.Point(7, 75)
        Me.licLabAddress.Name = "licLabAddress"
        Me.licLabAddress.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.licLabAddress.Size = New System.Drawing.Size(60, 16)
        Me.licLabAddress.TabIndex = 7
        Me.licLabAddress.Text = "&Address 1:"
        '
        'licCustomer
        '
        Me.licCustomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.licCustomer.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licCustomer.Location = New System.Drawing.Point(131, 25)
        Me.licCustomer.Name = "licCustomer"
        Me.licCustomer.Size = New System.Drawing.Size(332, 22)
        Me.licCustomer.TabIndex = 4
        '
        'licLabCustomer
        '
        Me.licLabCustomer.AutoSize = True
        Me.licLabCustomer.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.licLabCustomer.Location = New System.Drawing.Point(7, 25)
        Me.licLabCustomer.Name = "licLabCustomer"
        Me.licLabCustomer.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.licLabCustomer.Size = New System.Drawing.Size(59, 16)
        Me.licLabCustomer.TabIndex = 3
        Me.licLabCustomer.Text = "&Customer:"
        '
        'licLabEmail
        '
        Me.licLabEmail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licLabEmail.Location = New System.Drawing.Point(231, 190)
        Me.licLabEmail.Name = "licLabEmail"
        Me.licLabEmail.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.licLabEmail.Size = New System.Drawing.Size(97, 16)
        Me.licLabEmail.TabIndex = 21
        Me.licLabEmail.Text = "&Email:"
        Me.licLabEmail.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'licCountry
        '
        Me.licCountry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.licCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.licCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.licCountry.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.licCountry.FormattingEnabled = True
        Me.licCountry.Location = New System.Drawing.Point(131, 53)
        Me.licCountry.Name = "licCountry"
        Me.licCountry.Size = New System.Drawing.Size(332, 23)
        Me.licCountry.TabIndex = 6
        '
        'licButtons
        '
        Me.licButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.licButtons.ColumnCount = 2
        Me.licButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.licButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.licButtons.Controls.Add(Me.licBack, 0, 0)
        Me.licButtons.Controls.Add(Me.licNext, 1, 0)
        Me.licButtons.Location = New System.Drawing.Point(304, 524)
        Me.licButtons.Name = "licButtons"
        Me.licButtons.RowCount = 1
        Me.licButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.licButtons.Size = New System.Drawing.Size(180, 25)
        Me.licButtons.TabIndex = 100
        '
        'licBack
        '
        Me.licBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.licBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.licBack.Image = CType(resources.GetObject("licBack.Image"), System.Drawing.Image)
        Me.licBack.Location = New System.Drawing.Point(0, 0)
        Me.licBack.Margin = New System.Windows.Forms.Padding(0)
        Me.licBack.Name = "licBack"
        Me.licBack.Size = New System.Drawing.Size(90, 25)
        Me.licBack.TabIndex = 100
        Me.licBack.Text = "&Back"
        Me.licBack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'licNext
        '
        Me.licNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.licNext.Image = CType(resources.GetObject("licNext.Image"), System.Drawing.Image)
        Me.licNext.Location = New System.Drawing.Point(90, 0)
        Me.licNext.Margin = New System.Windows.Forms.Padding(0)
        Me.licNext.Name = "licNext"
        Me.licNext.Size = New System.Drawing.Size(90, 25)
        Me.licNext.TabIndex = 99
        Me.licNext.Text = "&Next"
        Me.licNext.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label47
        '
        Me.Label47.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label47.Image = CType(resources.GetObject("Label47.Image"), System.Drawing.Image)
        Me.Label47.Location = New System.Drawing.Point(455, 11)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(32, 32)
        Me.Label47.TabIndex = 31
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(7, 17)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(82, 21)
        Me.Label48.TabIndex = 30
        Me.Label48.Text = "Licensing"
        '
        'pnlRegistered
        '
        Me.pnlRegistered.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRegistered.Location = New System.Drawing.Point(10, 387)
        Me.pnlRegistered.Name = "pnlRegistered"
        Me.pnlRegistered.Size = New System.Drawing.Size(477, 127)
        Me.pnlRegistered.TabIndex = 114
        Me.pnlRegistered.Visible = False
        '
        'pnlPBX
        '
        Me.pnlPBX.Controls.Add(Me.pbxLog)
        Me.pnlPBX.Controls.Add(Me.pbxWizardLabel)
        Me.pnlPBX.Controls.Add(Me.pnlPicture)
        Me.pnlPBX.Controls.Add(Me.pbxButtons)
        Me.pnlPBX.Controls.Add(Me.Label1)
        Me.pnlPBX.Controls.Add(Me.pbxStopStart)
        Me.pnlPBX.Controls.Add(Me.icnPBX)
        Me.pnlPBX.Controls.Add(Me.lblPBX)
        Me.pnlPBX.Controls.Add(Me.Label25)
        Me.pnlPBX.Controls.Add(Me.pbxStatus)
        Me.pnlPBX.Controls.Add(Me.pbxType)
        Me.pnlPBX.Controls.Add(Me.Label19)
        Me.pnlPBX.Controls.Add(Me.lConfig)
        Me.pnlPBX.Controls.Add(Me.pnlPbxProps)
        Me.pnlPBX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPBX.Location = New System.Drawing.Point(0, 0)
        Me.pnlPBX.Name = "pnlPBX"
        Me.pnlPBX.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlPBX.Size = New System.Drawing.Size(496, 558)
        Me.pnlPBX.TabIndex = 1
        Me.pnlPBX.Visible = False
        '
        'pbxLog
        '
        Me.pbxLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbxLog.FormattingEnabled = True
        Me.pbxLog.HorizontalScrollbar = True
        Me.pbxLog.IntegralHeight = False
        Me.pbxLog.Location = New System.Drawing.Point(132, 384)
        Me.pbxLog.Name = "pbxLog"
        Me.pbxLog.Size = New System.Drawing.Size(355, 135)
        Me.pbxLog.TabIndex = 57
        '
        'pbxWizardLabel
        '
        Me.pbxWizardLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbxWizardLabel.Location = New System.Drawing.Point(8, 46)
        Me.pbxWizardLabel.Name = "pbxWizardLabel"
        Me.pbxWizardLabel.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.pbxWizardLabel.Size = New System.Drawing.Size(480, 49)
        Me.pbxWizardLabel.TabIndex = 54
        Me.pbxWizardLabel.Text = "Please enter the information regarding your Telephone system below. If you don't " & _
            "know the answer to any of the questions, then leave the box blank to try the def" & _
            "ault value."
        Me.pbxWizardLabel.Visible = False
        '
        'pnlPicture
        '
        Me.pnlPicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlPicture.Controls.Add(Me.pbxPicture)
        Me.pnlPicture.Controls.Add(Me.lnkNotes)
        Me.pnlPicture.Location = New System.Drawing.Point(312, 95)
        Me.pnlPicture.Name = "pnlPicture"
        Me.pnlPicture.Size = New System.Drawing.Size(175, 185)
        Me.pnlPicture.TabIndex = 58
        '
        'pbxPicture
        '
        Me.pbxPicture.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbxPicture.Location = New System.Drawing.Point(0, 0)
        Me.pbxPicture.Name = "pbxPicture"
        Me.pbxPicture.Size = New System.Drawing.Size(175, 169)
        Me.pbxPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbxPicture.TabIndex = 56
        Me.pbxPicture.TabStop = False
        '
        'lnkNotes
        '
        Me.lnkNotes.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lnkNotes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkNotes.AutoSize = True
        Me.lnkNotes.LinkColor = System.Drawing.Color.Blue
        Me.lnkNotes.Location = New System.Drawing.Point(64, 168)
        Me.lnkNotes.Name = "lnkNotes"
        Me.lnkNotes.Size = New System.Drawing.Size(58, 13)
        Me.lnkNotes.TabIndex = 57
        Me.lnkNotes.TabStop = True
        Me.lnkNotes.Text = "view notes"
        Me.lnkNotes.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'pbxButtons
        '
        Me.pbxButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbxButtons.ColumnCount = 2
        Me.pbxButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pbxButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pbxButtons.Controls.Add(Me.pbxSave, 0, 0)
        Me.pbxButtons.Controls.Add(Me.pbxCancel, 1, 0)
        Me.pbxButtons.Location = New System.Drawing.Point(304, 524)
        Me.pbxButtons.Name = "pbxButtons"
        Me.pbxButtons.RowCount = 1
        Me.pbxButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pbxButtons.Size = New System.Drawing.Size(180, 25)
        Me.pbxButtons.TabIndex = 30
        '
        'pbxSave
        '
        Me.pbxSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbxSave.Image = CType(resources.GetObject("pbxSave.Image"), System.Drawing.Image)
        Me.pbxSave.Location = New System.Drawing.Point(0, 0)
        Me.pbxSave.Margin = New System.Windows.Forms.Padding(0)
        Me.pbxSave.Name = "pbxSave"
        Me.pbxSave.Size = New System.Drawing.Size(90, 25)
        Me.pbxSave.TabIndex = 31
        Me.pbxSave.Text = "&Save"
        Me.pbxSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'pbxCancel
        '
        Me.pbxCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.pbxCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbxCancel.Image = CType(resources.GetObject("pbxCancel.Image"), System.Drawing.Image)
        Me.pbxCancel.Location = New System.Drawing.Point(90, 0)
        Me.pbxCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.pbxCancel.Name = "pbxCancel"
        Me.pbxCancel.Size = New System.Drawing.Size(90, 25)
        Me.pbxCancel.TabIndex = 30
        Me.pbxCancel.Text = "Cancel"
        Me.pbxCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 384)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(28, 16)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Log:"
        '
        'pbxStopStart
        '
        Me.pbxStopStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbxStopStart.Image = CType(resources.GetObject("pbxStopStart.Image"), System.Drawing.Image)
        Me.pbxStopStart.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pbxStopStart.Location = New System.Drawing.Point(396, 54)
        Me.pbxStopStart.Name = "pbxStopStart"
        Me.pbxStopStart.Size = New System.Drawing.Size(90, 24)
        Me.pbxStopStart.TabIndex = 0
        Me.pbxStopStart.Text = "S&tart"
        Me.pbxStopStart.UseVisualStyleBackColor = True
        '
        'icnPBX
        '
        Me.icnPBX.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.icnPBX.Image = My.Resources.Resources.EquipmentEP32
        Me.icnPBX.Location = New System.Drawing.Point(455, 11)
        Me.icnPBX.Name = "icnPBX"
        Me.icnPBX.Size = New System.Drawing.Size(32, 32)
        Me.icnPBX.TabIndex = 51
        '
        'lblPBX
        '
        Me.lblPBX.AutoSize = True
        Me.lblPBX.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPBX.Location = New System.Drawing.Point(7, 17)
        Me.lblPBX.Name = "lblPBX"
        Me.lblPBX.Size = New System.Drawing.Size(147, 21)
        Me.lblPBX.TabIndex = 50
        Me.lblPBX.Text = "Telephone system"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label25.Size = New System.Drawing.Size(37, 16)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Status"
        '
        'pbxStatus
        '
        Me.pbxStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbxStatus.Location = New System.Drawing.Point(132, 56)
        Me.pbxStatus.Name = "pbxStatus"
        Me.pbxStatus.ReadOnly = True
        Me.pbxStatus.Size = New System.Drawing.Size(260, 20)
        Me.pbxStatus.TabIndex = 0
        '
        'pbxType
        '
        Me.pbxType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.pbxType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.pbxType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pbxType.FormattingEnabled = True
        Me.pbxType.Location = New System.Drawing.Point(132, 119)
        Me.pbxType.Name = "pbxType"
        Me.pbxType.Size = New System.Drawing.Size(150, 21)
        Me.pbxType.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 120)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label19.Size = New System.Drawing.Size(34, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "&Type:"
        '
        'lConfig
        '
        Me.lConfig.AutoSize = True
        Me.lConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfig.Location = New System.Drawing.Point(8, 94)
        Me.lConfig.Name = "lConfig"
        Me.lConfig.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lConfig.Size = New System.Drawing.Size(82, 16)
        Me.lConfig.TabIndex = 29
        Me.lConfig.Text = "Configuration"
        '
        'pnlPbxProps
        '
        Me.pnlPbxProps.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlPbxProps.Controls.Add(Me.pnlPbxExplanation)
        Me.pnlPbxProps.Controls.Add(Me.pnlPbxTrunk)
        Me.pnlPbxProps.Controls.Add(Me.pnlPbxAuto)
        Me.pnlPbxProps.Controls.Add(Me.pnlPbxFastDevices)
        Me.pnlPbxProps.Controls.Add(Me.pnlPbxTrunks)
        Me.pnlPbxProps.Controls.Add(Me.pnlPbxTrunkLength)
        Me.pnlPbxProps.Controls.Add(Me.pnlAuerswald)
        Me.pnlPbxProps.Controls.Add(Me.pnlPbxAsterisk)
        Me.pnlPbxProps.Controls.Add(Me.pnlPbxDirectory)
        Me.pnlPbxProps.Controls.Add(Me.pnlPbxPassword)
        Me.pnlPbxProps.Controls.Add(Me.pnlPbxUser)
        Me.pnlPbxProps.Controls.Add(Me.pnlPbxPort)
        Me.pnlPbxProps.Controls.Add(Me.pnlPbxIp2)
        Me.pnlPbxProps.Controls.Add(Me.pnlPbxTsapi)
        Me.pnlPbxProps.Controls.Add(Me.pnlPbxIp)
        Me.pnlPbxProps.Controls.Add(Me.pnlPBXVersion)
        Me.pnlPbxProps.Controls.Add(Me.pnlMUX)
        Me.pnlPbxProps.Controls.Add(Me.pnlPbxDemo)
        Me.pnlPbxProps.Location = New System.Drawing.Point(3, 146)
        Me.pnlPbxProps.Name = "pnlPbxProps"
        Me.pnlPbxProps.Size = New System.Drawing.Size(484, 320)
        Me.pnlPbxProps.TabIndex = 55
        '
        'pnlPbxExplanation
        '
        Me.pnlPbxExplanation.Controls.Add(Me.pbxExplanation)
        Me.pnlPbxExplanation.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPbxExplanation.Location = New System.Drawing.Point(0, 732)
        Me.pnlPbxExplanation.Name = "pnlPbxExplanation"
        Me.pnlPbxExplanation.Size = New System.Drawing.Size(484, 91)
        Me.pnlPbxExplanation.TabIndex = 27
        '
        'pbxExplanation
        '
        Me.pbxExplanation.Location = New System.Drawing.Point(5, 4)
        Me.pbxExplanation.Name = "pbxExplanation"
        Me.pbxExplanation.Size = New System.Drawing.Size(272, 87)
        Me.pbxExplanation.TabIndex = 28
        '
        'pnlPbxTrunk
        '
        Me.pnlPbxTrunk.Controls.Add(Me.pbxTrunk)
        Me.pnlPbxTrunk.Controls.Add(Me.Label18)
        Me.pnlPbxTrunk.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPbxTrunk.Location = New System.Drawing.Point(0, 708)
        Me.pnlPbxTrunk.Name = "pnlPbxTrunk"
        Me.pnlPbxTrunk.Size = New System.Drawing.Size(484, 24)
        Me.pnlPbxTrunk.TabIndex = 18
        '
        'pbxTrunk
        '
        Me.pbxTrunk.Location = New System.Drawing.Point(129, 1)
        Me.pbxTrunk.Name = "pbxTrunk"
        Me.pbxTrunk.Size = New System.Drawing.Size(150, 20)
        Me.pbxTrunk.TabIndex = 19
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(5, 1)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label18.Size = New System.Drawing.Size(75, 16)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Trunk &access:"
        '
        'pnlPbxAuto
        '
        Me.pnlPbxAuto.Controls.Add(Me.pbxBtnForceDir)
        Me.pnlPbxAuto.Controls.Add(Me.pbxAutoCreate)
        Me.pnlPbxAuto.Controls.Add(Me.Label23)
        Me.pnlPbxAuto.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPbxAuto.Location = New System.Drawing.Point(0, 684)
        Me.pnlPbxAuto.Name = "pnlPbxAuto"
        Me.pnlPbxAuto.Size = New System.Drawing.Size(484, 24)
        Me.pnlPbxAuto.TabIndex = 16
        '
        'pbxBtnForceDir
        '
        Me.pbxBtnForceDir.Location = New System.Drawing.Point(153, -1)
        Me.pbxBtnForceDir.Name = "pbxBtnForceDir"
        Me.pbxBtnForceDir.Size = New System.Drawing.Size(102, 23)
        Me.pbxBtnForceDir.TabIndex = 18
        Me.pbxBtnForceDir.Text = "&Force now"
        Me.pbxBtnForceDir.UseVisualStyleBackColor = True
        '
        'pbxAutoCreate
        '
        Me.pbxAutoCreate.AutoSize = True
        Me.pbxAutoCreate.Location = New System.Drawing.Point(129, 4)
        Me.pbxAutoCreate.Name = "pbxAutoCreate"
        Me.pbxAutoCreate.Size = New System.Drawing.Size(15, 14)
        Me.pbxAutoCreate.TabIndex = 17
        Me.pbxAutoCreate.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(5, 1)
        Me.Label23.Name = "Label23"
        Me.Label23.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label23.Size = New System.Drawing.Size(65, 16)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "Auto &create:"
        '
        'pnlPbxFastDevices
        '
        Me.pnlPbxFastDevices.Controls.Add(Me.pbxFastDevs)
        Me.pnlPbxFastDevices.Controls.Add(Me.Label191)
        Me.pnlPbxFastDevices.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPbxFastDevices.Location = New System.Drawing.Point(0, 660)
        Me.pnlPbxFastDevices.Name = "pnlPbxFastDevices"
        Me.pnlPbxFastDevices.Size = New System.Drawing.Size(484, 24)
        Me.pnlPbxFastDevices.TabIndex = 33
        '
        'pbxFastDevs
        '
        Me.pbxFastDevs.Location = New System.Drawing.Point(129, 1)
        Me.pbxFastDevs.Name = "pbxFastDevs"
        Me.pbxFastDevs.Size = New System.Drawing.Size(150, 20)
        Me.pbxFastDevs.TabIndex = 20
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(5, 1)
        Me.Label191.Name = "Label191"
        Me.Label191.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label191.Size = New System.Drawing.Size(83, 16)
        Me.Label191.TabIndex = 2
        Me.Label191.Text = "&Fastdial devices"
        '
        'pnlPbxTrunks
        '
        Me.pnlPbxTrunks.Controls.Add(Me.pbxLastTrunk)
        Me.pnlPbxTrunks.Controls.Add(Me.LabelLast)
        Me.pnlPbxTrunks.Controls.Add(Me.pbxFirstTrunk)
        Me.pnlPbxTrunks.Controls.Add(Me.LabelFirst)
        Me.pnlPbxTrunks.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPbxTrunks.Location = New System.Drawing.Point(0, 610)
        Me.pnlPbxTrunks.Name = "pnlPbxTrunks"
        Me.pnlPbxTrunks.Size = New System.Drawing.Size(484, 50)
        Me.pnlPbxTrunks.TabIndex = 20
        '
        'pbxLastTrunk
        '
        Me.pbxLastTrunk.Location = New System.Drawing.Point(129, 26)
        Me.pbxLastTrunk.Name = "pbxLastTrunk"
        Me.pbxLastTrunk.Size = New System.Drawing.Size(102, 20)
        Me.pbxLastTrunk.TabIndex = 23
        '
        'LabelLast
        '
        Me.LabelLast.AutoSize = True
        Me.LabelLast.Location = New System.Drawing.Point(5, 26)
        Me.LabelLast.Name = "LabelLast"
        Me.LabelLast.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LabelLast.Size = New System.Drawing.Size(57, 16)
        Me.LabelLast.TabIndex = 22
        Me.LabelLast.Text = "Last trunk:"
        '
        'pbxFirstTrunk
        '
        Me.pbxFirstTrunk.Location = New System.Drawing.Point(129, 1)
        Me.pbxFirstTrunk.Name = "pbxFirstTrunk"
        Me.pbxFirstTrunk.Size = New System.Drawing.Size(102, 20)
        Me.pbxFirstTrunk.TabIndex = 21
        '
        'LabelFirst
        '
        Me.LabelFirst.AutoSize = True
        Me.LabelFirst.Location = New System.Drawing.Point(5, 1)
        Me.LabelFirst.Name = "LabelFirst"
        Me.LabelFirst.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LabelFirst.Size = New System.Drawing.Size(56, 16)
        Me.LabelFirst.TabIndex = 20
        Me.LabelFirst.Text = "&First trunk:"
        '
        'pnlPbxTrunkLength
        '
        Me.pnlPbxTrunkLength.Controls.Add(Me.pbxTrunkLength)
        Me.pnlPbxTrunkLength.Controls.Add(Me.lblTrunkLength)
        Me.pnlPbxTrunkLength.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPbxTrunkLength.Location = New System.Drawing.Point(0, 586)
        Me.pnlPbxTrunkLength.Name = "pnlPbxTrunkLength"
        Me.pnlPbxTrunkLength.Size = New System.Drawing.Size(484, 24)
        Me.pnlPbxTrunkLength.TabIndex = 4
        '
        'pbxTrunkLength
        '
        Me.pbxTrunkLength.Location = New System.Drawing.Point(129, 1)
        Me.pbxTrunkLength.Name = "pbxTrunkLength"
        Me.pbxTrunkLength.Size = New System.Drawing.Size(150, 20)
        Me.pbxTrunkLength.TabIndex = 20
        '
        'lblTrunkLength
        '
        Me.lblTrunkLength.AutoSize = True
        Me.lblTrunkLength.Location = New System.Drawing.Point(5, 1)
        Me.lblTrunkLength.Name = "lblTrunkLength"
        Me.lblTrunkLength.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblTrunkLength.Size = New System.Drawing.Size(70, 16)
        Me.lblTrunkLength.TabIndex = 2
        Me.lblTrunkLength.Text = "Trunk &length:"
        '
        'pnlAuerswald
        '
        Me.pnlAuerswald.Controls.Add(Me.Label51)
        Me.pnlAuerswald.Controls.Add(Me.pbxAwPassword)
        Me.pnlAuerswald.Controls.Add(Me.Label53)
        Me.pnlAuerswald.Controls.Add(Me.pbxAwUser)
        Me.pnlAuerswald.Controls.Add(Me.Label54)
        Me.pnlAuerswald.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAuerswald.Location = New System.Drawing.Point(0, 483)
        Me.pnlAuerswald.Name = "pnlAuerswald"
        Me.pnlAuerswald.Size = New System.Drawing.Size(484, 103)
        Me.pnlAuerswald.TabIndex = 27
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(4, 53)
        Me.Label51.Name = "Label51"
        Me.Label51.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label51.Size = New System.Drawing.Size(283, 33)
        Me.Label51.TabIndex = 19
        Me.Label51.Text = "Two sets of credentials are required. The first is for the directory download. Th" & _
            "e second is for the TAPI driver."
        '
        'pbxAwPassword
        '
        Me.pbxAwPassword.Location = New System.Drawing.Point(129, 28)
        Me.pbxAwPassword.Name = "pbxAwPassword"
        Me.pbxAwPassword.Size = New System.Drawing.Size(150, 20)
        Me.pbxAwPassword.TabIndex = 17
        Me.pbxAwPassword.UseSystemPasswordChar = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(4, 28)
        Me.Label53.Name = "Label53"
        Me.Label53.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label53.Size = New System.Drawing.Size(56, 16)
        Me.Label53.TabIndex = 18
        Me.Label53.Text = "Password:"
        '
        'pbxAwUser
        '
        Me.pbxAwUser.Location = New System.Drawing.Point(129, 4)
        Me.pbxAwUser.Name = "pbxAwUser"
        Me.pbxAwUser.Size = New System.Drawing.Size(150, 20)
        Me.pbxAwUser.TabIndex = 11
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(4, 4)
        Me.Label54.Name = "Label54"
        Me.Label54.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label54.Size = New System.Drawing.Size(75, 16)
        Me.Label54.TabIndex = 10
        Me.Label54.Text = "Directory user:"
        '
        'pnlPbxAsterisk
        '
        Me.pnlPbxAsterisk.Controls.Add(Me.pbxBtnAsterisk)
        Me.pnlPbxAsterisk.Controls.Add(Me.Label65)
    End Sub

End Class
