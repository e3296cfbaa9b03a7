Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Label195.Text = "Calendar integration"
        Me.pnlAD.Controls.Add(Me.adMode2)
        Me.pnlAD.Controls.Add(Me.adMode1)
        Me.pnlAD.Controls.Add(Me.Label147)
        Me.pnlAD.Controls.Add(Me.adGroup)
        Me.pnlAD.Controls.Add(Me.Label144)
        Me.pnlAD.Controls.Add(Me.adContainer)
        Me.pnlAD.Controls.Add(Me.Label131)
        Me.pnlAD.Controls.Add(Me.Label59)
        Me.pnlAD.Controls.Add(Me.adForceNow)
        Me.pnlAD.Controls.Add(Me.adUsername)
        Me.pnlAD.Controls.Add(Me.Label177)
        Me.pnlAD.Controls.Add(Me.adLog)
        Me.pnlAD.Controls.Add(Me.adButtons)
        Me.pnlAD.Controls.Add(Me.adActivate)
        Me.pnlAD.Controls.Add(Me.Label183)
        Me.pnlAD.Controls.Add(Me.adPassword)
        Me.pnlAD.Controls.Add(Me.lAdPassword)
        Me.pnlAD.Controls.Add(Me.lAdUsername)
        Me.pnlAD.Controls.Add(Me.adDomain)
        Me.pnlAD.Controls.Add(Me.lAdDomain)
        Me.pnlAD.Controls.Add(Me.Label164)
        Me.pnlAD.Controls.Add(Me.Label165)
        Me.pnlAD.Controls.Add(Me.Label160)
        Me.pnlAD.Controls.Add(Me.lblAdUser)
        Me.pnlAD.Controls.Add(Me.Label182)
        Me.pnlAD.Controls.Add(Me.adStatus)
        Me.pnlAD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAD.Location = New System.Drawing.Point(0, 0)
        Me.pnlAD.Name = "pnlAD"
        Me.pnlAD.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlAD.Size = New System.Drawing.Size(496, 558)
        Me.pnlAD.TabIndex = 22
        Me.pnlAD.Visible = False
        '
        'adMode2
        '
        Me.adMode2.AutoSize = True
        Me.adMode2.Location = New System.Drawing.Point(236, 194)
        Me.adMode2.Name = "adMode2"
        Me.adMode2.Size = New System.Drawing.Size(52, 17)
        Me.adMode2.TabIndex = 105
        Me.adMode2.TabStop = True
        Me.adMode2.Text = "A&zure"
        Me.adMode2.UseVisualStyleBackColor = True
        '
        'adMode1
        '
        Me.adMode1.AutoSize = True
        Me.adMode1.Checked = True
        Me.adMode1.Location = New System.Drawing.Point(123, 194)
        Me.adMode1.Name = "adMode1"
        Me.adMode1.Size = New System.Drawing.Size(100, 17)
        Me.adMode1.TabIndex = 104
        Me.adMode1.TabStop = True
        Me.adMode1.Text = "Acti&ve Directory"
        Me.adMode1.UseVisualStyleBackColor = True
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(8, 192)
        Me.Label147.Name = "Label147"
        Me.Label147.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label147.Size = New System.Drawing.Size(37, 16)
        Me.Label147.TabIndex = 103
        Me.Label147.Text = "&Mode:"
        '
        'adGroup
        '
        Me.adGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.adGroup.Location = New System.Drawing.Point(123, 288)
        Me.adGroup.Name = "adGroup"
        Me.adGroup.Size = New System.Drawing.Size(362, 20)
        Me.adGroup.TabIndex = 115
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(8, 288)
        Me.Label144.Name = "Label144"
        Me.Label144.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label144.Size = New System.Drawing.Size(39, 16)
        Me.Label144.TabIndex = 114
        Me.Label144.Text = "&Group:"
        '
        'adContainer
        '
        Me.adContainer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.adContainer.Location = New System.Drawing.Point(123, 264)
        Me.adContainer.Name = "adContainer"
        Me.adContainer.Size = New System.Drawing.Size(362, 20)
        Me.adContainer.TabIndex = 113
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(8, 264)
        Me.Label131.Name = "Label131"
        Me.Label131.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label131.Size = New System.Drawing.Size(55, 16)
        Me.Label131.TabIndex = 112
        Me.Label131.Text = "&Container:"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(7, 62)
        Me.Label59.Name = "Label59"
        Me.Label59.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label59.Size = New System.Drawing.Size(82, 16)
        Me.Label59.TabIndex = 151
        Me.Label59.Text = "Configuration"
        '
        'adForceNow
        '
        Me.adForceNow.Location = New System.Drawing.Point(304, 139)
        Me.adForceNow.Name = "adForceNow"
        Me.adForceNow.Size = New System.Drawing.Size(102, 23)
        Me.adForceNow.TabIndex = 102
        Me.adForceNow.Text = "&Force now"
        Me.adForceNow.UseVisualStyleBackColor = True
        '
        'adUsername
        '
        Me.adUsername.Location = New System.Drawing.Point(123, 240)
        Me.adUsername.Name = "adUsername"
        Me.adUsername.Size = New System.Drawing.Size(149, 20)
        Me.adUsername.TabIndex = 109
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.Location = New System.Drawing.Point(8, 359)
        Me.Label177.Name = "Label177"
        Me.Label177.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label177.Size = New System.Drawing.Size(28, 16)
        Me.Label177.TabIndex = 109
        Me.Label177.Text = "Log:"
        '
        'adLog
        '
        Me.adLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.adLog.FormattingEnabled = True
        Me.adLog.IntegralHeight = False
        Me.adLog.Location = New System.Drawing.Point(123, 357)
        Me.adLog.Name = "adLog"
        Me.adLog.Size = New System.Drawing.Size(362, 153)
        Me.adLog.TabIndex = 110
        '
        'adButtons
        '
        Me.adButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.adButtons.ColumnCount = 2
        Me.adButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.adButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.adButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.adButtons.Controls.Add(Me.adsSave, 0, 0)
        Me.adButtons.Controls.Add(Me.adsCancel, 1, 0)
        Me.adButtons.Enabled = False
        Me.adButtons.Location = New System.Drawing.Point(304, 524)
        Me.adButtons.Name = "adButtons"
        Me.adButtons.RowCount = 1
        Me.adButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.adButtons.Size = New System.Drawing.Size(180, 25)
        Me.adButtons.TabIndex = 144
        '
        'adsSave
        '
        Me.adsSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.adsSave.Image = CType(resources.GetObject("adsSave.Image"), System.Drawing.Image)
        Me.adsSave.Location = New System.Drawing.Point(0, 0)
        Me.adsSave.Margin = New System.Windows.Forms.Padding(0)
        Me.adsSave.Name = "adsSave"
        Me.adsSave.Size = New System.Drawing.Size(90, 25)
        Me.adsSave.TabIndex = 116
        Me.adsSave.Text = "&Save"
        Me.adsSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'adsCancel
        '
        Me.adsCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.adsCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.adsCancel.Image = CType(resources.GetObject("adsCancel.Image"), System.Drawing.Image)
        Me.adsCancel.Location = New System.Drawing.Point(90, 0)
        Me.adsCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.adsCancel.Name = "adsCancel"
        Me.adsCancel.Size = New System.Drawing.Size(90, 25)
        Me.adsCancel.TabIndex = 117
        Me.adsCancel.Text = "Cancel"
        Me.adsCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'adActivate
        '
        Me.adActivate.AutoSize = True
        Me.adActivate.Location = New System.Drawing.Point(123, 143)
        Me.adActivate.Name = "adActivate"
        Me.adActivate.Size = New System.Drawing.Size(159, 17)
        Me.adActivate.TabIndex = 101
        Me.adActivate.Text = "&Activate AD synchronization"
        Me.adActivate.UseVisualStyleBackColor = True
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.BackColor = System.Drawing.Color.Transparent
        Me.Label183.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label183.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label183.Location = New System.Drawing.Point(8, 144)
        Me.Label183.Name = "Label183"
        Me.Label183.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label183.Size = New System.Drawing.Size(46, 13)
        Me.Label183.TabIndex = 100
        Me.Label183.Text = "Service:"
        '
        'adPassword
        '
        Me.adPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.adPassword.Location = New System.Drawing.Point(360, 240)
        Me.adPassword.Name = "adPassword"
        Me.adPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.adPassword.Size = New System.Drawing.Size(125, 20)
        Me.adPassword.TabIndex = 111
        Me.adPassword.UseSystemPasswordChar = True
        '
        'lAdPassword
        '
        Me.lAdPassword.Location = New System.Drawing.Point(251, 240)
        Me.lAdPassword.Name = "lAdPassword"
        Me.lAdPassword.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lAdPassword.Size = New System.Drawing.Size(103, 16)
        Me.lAdPassword.TabIndex = 110
        Me.lAdPassword.Text = "&Password:"
        Me.lAdPassword.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lAdUsername
        '
        Me.lAdUsername.AutoSize = True
        Me.lAdUsername.Location = New System.Drawing.Point(8, 240)
        Me.lAdUsername.Name = "lAdUsername"
        Me.lAdUsername.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lAdUsername.Size = New System.Drawing.Size(58, 16)
        Me.lAdUsername.TabIndex = 108
        Me.lAdUsername.Text = "&Username:"
        '
        'adDomain
        '
        Me.adDomain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.adDomain.Location = New System.Drawing.Point(123, 216)
        Me.adDomain.Name = "adDomain"
        Me.adDomain.Size = New System.Drawing.Size(362, 20)
        Me.adDomain.TabIndex = 107
        '
        'lAdDomain
        '
        Me.lAdDomain.AutoSize = True
        Me.lAdDomain.Location = New System.Drawing.Point(8, 216)
        Me.lAdDomain.Name = "lAdDomain"
        Me.lAdDomain.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lAdDomain.Size = New System.Drawing.Size(46, 16)
        Me.lAdDomain.TabIndex = 106
        Me.lAdDomain.Text = "&Domain:"
        '
        'Label164
        '
        Me.Label164.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label164.Image = CType(resources.GetObject("Label164.Image"), System.Drawing.Image)
        Me.Label164.Location = New System.Drawing.Point(455, 11)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(32, 32)
        Me.Label164.TabIndex = 31
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(7, 17)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(224, 21)
        Me.Label165.TabIndex = 30
        Me.Label165.Text = "Active Directory integration"
        '
        'Label160
        '
        Me.Label160.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label160.Location = New System.Drawing.Point(7, 86)
        Me.Label160.Name = "Label160"
        Me.Label160.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label160.Size = New System.Drawing.Size(477, 43)
        Me.Label160.TabIndex = 111
        Me.Label160.Text = "Active Directory integration provides the ability to synchronize data with Active " &
    "Directory (AD). This offers the ability to 'push' telephony data into AD and pul" &
    "l directory information from AD."
        '
        'lblAdUser
        '
        Me.lblAdUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAdUser.Location = New System.Drawing.Point(123, 307)
        Me.lblAdUser.Name = "lblAdUser"
        Me.lblAdUser.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblAdUser.Size = New System.Drawing.Size(361, 48)
        Me.lblAdUser.TabIndex = 114
        Me.lblAdUser.Text = "Enter credentials for a user that has sufficient rights to read and write from <1" &
    ">."
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(8, 168)
        Me.Label182.Name = "Label182"
        Me.Label182.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label182.Size = New System.Drawing.Size(40, 16)
        Me.Label182.TabIndex = 111
        Me.Label182.Text = "Status:"
        '
        'adStatus
        '
        Me.adStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.adStatus.Location = New System.Drawing.Point(123, 168)
        Me.adStatus.Name = "adStatus"
        Me.adStatus.ReadOnly = True
        Me.adStatus.Size = New System.Drawing.Size(362, 20)
        Me.adStatus.TabIndex = 112
        '
        'pnlAD2
        '
        Me.pnlAD2.Controls.Add(Me.Label120)
        Me.pnlAD2.Controls.Add(Me.adThreshold)
        Me.pnlAD2.Controls.Add(Me.Label119)
        Me.pnlAD2.Controls.Add(Me.tsAD)
        Me.pnlAD2.Controls.Add(Me.adCompare)
        Me.pnlAD2.Controls.Add(Me.Panel1)
        Me.pnlAD2.Controls.Add(Me.Label102)
        Me.pnlAD2.Controls.Add(Me.ad2Password)
        Me.pnlAD2.Controls.Add(Me.Label103)
        Me.pnlAD2.Controls.Add(Me.Label101)
        Me.pnlAD2.Controls.Add(Me.ad2Username)
        Me.pnlAD2.Controls.Add(Me.Label99)
        Me.pnlAD2.Controls.Add(Me.adServer)
        Me.pnlAD2.Controls.Add(Me.Label100)
        Me.pnlAD2.Controls.Add(Me.Label24)
        Me.pnlAD2.Controls.Add(Me.Label29)
        Me.pnlAD2.Controls.Add(Me.Label46)
        Me.pnlAD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAD2.Location = New System.Drawing.Point(0, 0)
        Me.pnlAD2.Name = "pnlAD2"
        Me.pnlAD2.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlAD2.Size = New System.Drawing.Size(496, 558)
        Me.pnlAD2.TabIndex = 13
        Me.pnlAD2.Visible = False
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(254, 181)
        Me.Label120.Name = "Label120"
        Me.Label120.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label120.Size = New System.Drawing.Size(73, 16)
        Me.Label120.TabIndex = 119
        Me.Label120.Text = "(Default: {60})"
        '
        'adThreshold
        '
        Me.adThreshold.Location = New System.Drawing.Point(122, 181)
        Me.adThreshold.Name = "adThreshold"
        Me.adThreshold.Size = New System.Drawing.Size(125, 20)
        Me.adThreshold.TabIndex = 5
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(7, 181)
        Me.Label119.Name = "Label119"
        Me.Label119.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label119.Size = New System.Drawing.Size(97, 16)
        Me.Label119.TabIndex = 5
        Me.Label119.Text = "&Match threshold %:"
        '
        'tsAD
        '
        Me.tsAD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsAD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsAD.EntityType = "ADRECOMMENDATION"
        Me.tsAD.Location = New System.Drawing.Point(7, 290)
        Me.tsAD.Name = "tsAD"
        Me.tsAD.Size = New System.Drawing.Size(478, 26)
        Me.tsAD.TabIndex = 7
        '
        'adCompare
        '
        Me.adCompare.Image = CType(resources.GetObject("adCompare.Image"), System.Drawing.Image)
        Me.adCompare.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.adCompare.Location = New System.Drawing.Point(122, 209)
        Me.adCompare.Margin = New System.Windows.Forms.Padding(0)
        Me.adCompare.Name = "adCompare"
        Me.adCompare.Size = New System.Drawing.Size(125, 25)
        Me.adCompare.TabIndex = 6
        Me.adCompare.Text = "&Compare"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Controls.Add(Me.grdAD)
        Me.Panel1.Location = New System.Drawing.Point(7, 314)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(478, 233)
        Me.Panel1.TabIndex = 116
        '
        'grdAD
        '
        Me.grdAD.AllowUserToAddRows = False
        Me.grdAD.AllowUserToDeleteRows = False
        Me.grdAD.AllowUserToResizeRows = False
        Me.grdAD.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdAD.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdAD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdAD.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdAD.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.grdAD.ColumnHeadersHeight = 25
        Me.grdAD.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdAD.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewImageColumn1, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn42, Me.Column27, Me.Column28, Me.Column29, Me.Column33})
        Me.grdAD.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdAD.Location = New System.Drawing.Point(1, 1)
        Me.grdAD.Name = "grdAD"
        Me.grdAD.ReadOnly = True
        Me.grdAD.RowHeadersWidth = 15
        Me.grdAD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdAD.Size = New System.Drawing.Size(476, 231)
        Me.grdAD.TabIndex = 8
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.Frozen = True
        Me.DataGridViewImageColumn1.HeaderText = ""
        Me.DataGridViewImageColumn1.MinimumWidth = 20
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.Width = 20
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.Frozen = True
        Me.DataGridViewTextBoxColumn43.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn43.MinimumWidth = 25
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Width = 120
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Field"
        Me.DataGridViewTextBoxColumn42.MinimumWidth = 25
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Width = 70
        '
        'Column27
        '
        Me.Column27.HeaderText = "Old value"
        Me.Column27.MinimumWidth = 25
        Me.Column27.Name = "Column27"
        Me.Column27.ReadOnly = True
        Me.Column27.Width = 80
        '
        'Column28
        '
        Me.Column28.HeaderText = "New value"
        Me.Column28.MinimumWidth = 25
        Me.Column28.Name = "Column28"
        Me.Column28.ReadOnly = True
        Me.Column28.Width = 80
        '
        'Column29
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column29.DefaultCellStyle = DataGridViewCellStyle22
        Me.Column29.HeaderText = "% Confidence"
        Me.Column29.Name = "Column29"
        Me.Column29.ReadOnly = True
        Me.Column29.Width = 56
        '
        'Column33
        '
        Me.Column33.HeaderText = "Description"
        Me.Column33.Name = "Column33"
        Me.Column33.ReadOnly = True
        Me.Column33.Width = 500
        '
        'Label102
        '
        Me.Label102.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label102.Location = New System.Drawing.Point(253, 131)
        Me.Label102.Name = "Label102"
        Me.Label102.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label102.Size = New System.Drawing.Size(233, 48)
        Me.Label102.TabIndex = 114
        Me.Label102.Text = "Enter credentials for a user that has sufficient rights to read and write from AD" &
    "."
        '
        'ad2Password
        '
        Me.ad2Password.Location = New System.Drawing.Point(122, 156)
        Me.ad2Password.Name = "ad2Password"
        Me.ad2Password.Size = New System.Drawing.Size(125, 20)
        Me.ad2Password.TabIndex = 5
        Me.ad2Password.UseSystemPasswordChar = True
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(7, 156)
        Me.Label103.Name = "Label103"
        Me.Label103.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label103.Size = New System.Drawing.Size(56, 16)
        Me.Label103.TabIndex = 4
        Me.Label103.Text = "&Password:"
        '
        'Label101
        '
        Me.Label101.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label101.Location = New System.Drawing.Point(7, 54)
        Me.Label101.Name = "Label101"
        Me.Label101.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label101.Size = New System.Drawing.Size(477, 43)
        Me.Label101.TabIndex = 111
        Me.Label101.Text = "Active Directory integration provides the ability to synchronize data with Active " &
    "Directory (AD). This offers the ability to 'push' telephony data into AD and pul" &
    "l directory information from AD."
        '
        'ad2Username
        '
        Me.ad2Username.Location = New System.Drawing.Point(122, 132)
        Me.ad2Username.Name = "ad2Username"
        Me.ad2Username.Size = New System.Drawing.Size(125, 20)
        Me.ad2Username.TabIndex = 3
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(7, 132)
        Me.Label99.Name = "Label99"
        Me.Label99.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label99.Size = New System.Drawing.Size(58, 16)
        Me.Label99.TabIndex = 2
        Me.Label99.Text = "&Username:"
        '
        'adServer
        '
        Me.adServer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.adServer.Location = New System.Drawing.Point(122, 107)
        Me.adServer.Name = "adServer"
        Me.adServer.Size = New System.Drawing.Size(362, 20)
        Me.adServer.TabIndex = 1
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(7, 107)
        Me.Label100.Name = "Label100"
        Me.Label100.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label100.Size = New System.Drawing.Size(57, 16)
        Me.Label100.TabIndex = 0
        Me.Label100.Text = "AD &server:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(8, 267)
        Me.Label24.Name = "Label24"
        Me.Label24.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label24.Size = New System.Drawing.Size(110, 16)
        Me.Label24.TabIndex = 33
        Me.Label24.Text = "Recommendations"
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.Image = CType(resources.GetObject("Label29.Image"), System.Drawing.Image)
        Me.Label29.Location = New System.Drawing.Point(455, 11)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 32)
        Me.Label29.TabIndex = 31
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(7, 17)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(224, 21)
        Me.Label46.TabIndex = 30
        Me.Label46.Text = "Active Directory integration"
        '
        'pnlPartner
        '
        Me.pnlPartner.Controls.Add(Me.parDefaultCdcWebServiceUrl)
        Me.pnlPartner.Controls.Add(Me.Label214)
        Me.pnlPartner.Controls.Add(Me.parCdcSwitchWebServiceUrl)
        Me.pnlPartner.Controls.Add(Me.Label215)
        Me.pnlPartner.Controls.Add(Me.Label151)
        Me.pnlPartner.Controls.Add(Me.parUserIdReplace)
        Me.pnlPartner.Controls.Add(Me.Label213)
        Me.pnlPartner.Controls.Add(Me.Label209)
        Me.pnlPartner.Controls.Add(Me.parLog)
        Me.pnlPartner.Controls.Add(Me.Label217)
        Me.pnlPartner.Controls.Add(Me.Label218)
        Me.pnlPartner.Controls.Add(Me.Label219)
        Me.pnlPartner.Controls.Add(Me.parStatus)
        Me.pnlPartner.Controls.Add(Me.parActivate)
        Me.pnlPartner.Controls.Add(Me.Label220)
        Me.pnlPartner.Controls.Add(Me.parUserIdMatch)
        Me.pnlPartner.Controls.Add(Me.Label221)
        Me.pnlPartner.Controls.Add(Me.parButtons)
        Me.pnlPartner.Controls.Add(Me.Label223)
        Me.pnlPartner.Controls.Add(Me.Label224)
        Me.pnlPartner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPartner.Location = New System.Drawing.Point(0, 0)
        Me.pnlPartner.Name = "pnlPartner"
        Me.pnlPartner.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlPartner.Size = New System.Drawing.Size(496, 558)
        Me.pnlPartner.TabIndex = 31
        Me.pnlPartner.Visible = False
        '
        'parDefaultCdcWebServiceUrl
        '
        Me.parDefaultCdcWebServiceUrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.parDefaultCdcWebServiceUrl.Location = New System.Drawing.Point(122, 240)
        Me.parDefaultCdcWebServiceUrl.Name = "parDefaultCdcWebServiceUrl"
        Me.parDefaultCdcWebServiceUrl.Size = New System.Drawing.Size(362, 20)
        Me.parDefaultCdcWebServiceUrl.TabIndex = 134
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(7, 240)
        Me.Label214.Name = "Label214"
        Me.Label214.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label214.Size = New System.Drawing.Size(106, 16)
        Me.Label214.TabIndex = 133
        Me.Label214.Text = "&Default service URL:"
        '
        'parCdcSwitchWebServiceUrl
        '
        Me.parCdcSwitchWebServiceUrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.parCdcSwitchWebServiceUrl.Location = New System.Drawing.Point(122, 214)
        Me.parCdcSwitchWebServiceUrl.Name = "parCdcSwitchWebServiceUrl"
        Me.parCdcSwitchWebServiceUrl.Size = New System.Drawing.Size(362, 20)
        Me.parCdcSwitchWebServiceUrl.TabIndex = 132
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(7, 214)
        Me.Label215.Name = "Label215"
        Me.Label215.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label215.Size = New System.Drawing.Size(71, 16)
        Me.Label215.TabIndex = 131
        Me.Label215.Text = "Service &URL:"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(282, 188)
        Me.Label151.Name = "Label151"
        Me.Label151.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label151.Size = New System.Drawing.Size(59, 16)
        Me.Label151.TabIndex = 130
        Me.Label151.Text = "Default: $1"
        '
        'parUserIdReplace
        '
        Me.parUserIdReplace.Location = New System.Drawing.Point(122, 188)
        Me.parUserIdReplace.Name = "parUserIdReplace"
        Me.parUserIdReplace.Size = New System.Drawing.Size(153, 20)
        Me.parUserIdReplace.TabIndex = 129
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(7, 188)
        Me.Label213.Name = "Label213"
        Me.Label213.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label213.Size = New System.Drawing.Size(84, 16)
        Me.Label213.TabIndex = 128
        Me.Label213.Text = "User ID &replace:"
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label209.Location = New System.Drawing.Point(8, 282)
        Me.Label209.Name = "Label209"
        Me.Label209.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label209.Size = New System.Drawing.Size(28, 16)
        Me.Label209.TabIndex = 127
        Me.Label209.Text = "Log:"
        '
        'parLog
        '
        Me.parLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.parLog.FormattingEnabled = True
        Me.parLog.IntegralHeight = False
        Me.parLog.Location = New System.Drawing.Point(122, 286)
        Me.parLog.Name = "parLog"
        Me.parLog.Size = New System.Drawing.Size(362, 227)
        Me.parLog.TabIndex = 126
        '
        'Label217
        '
        Me.Label217.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label217.BackColor = System.Drawing.Color.Transparent
        Me.Label217.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label217.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label217.Location = New System.Drawing.Point(7, 60)
        Me.Label217.Name = "Label217"
        Me.Label217.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label217.Size = New System.Drawing.Size(477, 32)
        Me.Label217.TabIndex = 122
        Me.Label217.Text = "Configure this section to provide the remote partner gateway."
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(282, 162)
        Me.Label218.Name = "Label218"
        Me.Label218.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label218.Size = New System.Drawing.Size(66, 16)
        Me.Label218.TabIndex = 117
        Me.Label218.Text = "Default: ^(.*)"
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(7, 116)
        Me.Label219.Name = "Label219"
        Me.Label219.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label219.Size = New System.Drawing.Size(40, 16)
        Me.Label219.TabIndex = 114
        Me.Label219.Text = "Status:"
        '
        'parStatus
        '
        Me.parStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.parStatus.Location = New System.Drawing.Point(122, 116)
        Me.parStatus.Name = "parStatus"
        Me.parStatus.ReadOnly = True
        Me.parStatus.Size = New System.Drawing.Size(362, 20)
        Me.parStatus.TabIndex = 113
        '
        'parActivate
        '
        Me.parActivate.AutoSize = True
        Me.parActivate.Location = New System.Drawing.Point(122, 94)
        Me.parActivate.Name = "parActivate"
        Me.parActivate.Size = New System.Drawing.Size(108, 17)
        Me.parActivate.TabIndex = 1
        Me.parActivate.Text = "&Activate gateway"
        Me.parActivate.UseVisualStyleBackColor = True
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.BackColor = System.Drawing.Color.Transparent
        Me.Label220.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label220.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label220.Location = New System.Drawing.Point(7, 95)
        Me.Label220.Name = "Label220"
        Me.Label220.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label220.Size = New System.Drawing.Size(46, 13)
        Me.Label220.TabIndex = 0
        Me.Label220.Text = "Service:"
        '
        'parUserIdMatch
        '
        Me.parUserIdMatch.Location = New System.Drawing.Point(122, 162)
        Me.parUserIdMatch.Name = "parUserIdMatch"
        Me.parUserIdMatch.Size = New System.Drawing.Size(153, 20)
        Me.parUserIdMatch.TabIndex = 5
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(7, 162)
        Me.Label221.Name = "Label221"
        Me.Label221.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label221.Size = New System.Drawing.Size(78, 16)
        Me.Label221.TabIndex = 4
        Me.Label221.Text = "User ID &match:"
        '
        'parButtons
        '
        Me.parButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.parButtons.ColumnCount = 2
        Me.parButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.parButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.parButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.parButtons.Controls.Add(Me.parSave, 0, 0)
        Me.parButtons.Controls.Add(Me.parCancel, 1, 0)
        Me.parButtons.Enabled = False
        Me.parButtons.Location = New System.Drawing.Point(304, 524)
        Me.parButtons.Name = "parButtons"
        Me.parButtons.RowCount = 1
        Me.parButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.parButtons.Size = New System.Drawing.Size(180, 25)
        Me.parButtons.TabIndex = 106
        '
        'parSave
        '
        Me.parSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.parSave.Image = CType(resources.GetObject("parSave.Image"), System.Drawing.Image)
        Me.parSave.Location = New System.Drawing.Point(0, 0)
        Me.parSave.Margin = New System.Windows.Forms.Padding(0)
        Me.parSave.Name = "parSave"
        Me.parSave.Size = New System.Drawing.Size(90, 25)
        Me.parSave.TabIndex = 10
        Me.parSave.Text = "&Save"
        Me.parSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'parCancel
        '
        Me.parCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.parCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.parCancel.Image = CType(resources.GetObject("parCancel.Image"), System.Drawing.Image)
        Me.parCancel.Location = New System.Drawing.Point(90, 0)
        Me.parCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.parCancel.Name = "parCancel"
        Me.parCancel.Size = New System.Drawing.Size(90, 25)
        Me.parCancel.TabIndex = 9
        Me.parCancel.Text = "Cancel"
        Me.parCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label223
        '
        Me.Label223.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label223.Image = My.Resources.Resources.Services24
        Me.Label223.Location = New System.Drawing.Point(455, 11)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(32, 32)
        Me.Label223.TabIndex = 31
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label224.Location = New System.Drawing.Point(7, 17)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(136, 21)
        Me.Label224.TabIndex = 30
        Me.Label224.Text = "Partner Gateway"
        '
        'pnlOCS
        '
        Me.pnlOCS.Controls.Add(Me.ocsI164)
        Me.pnlOCS.Controls.Add(Me.ocsE164)
        Me.pnlOCS.Controls.Add(Me.Label22)
        Me.pnlOCS.Controls.Add(Me.Label121)
        Me.pnlOCS.Controls.Add(Me.ocsLog)
        Me.pnlOCS.Controls.Add(Me.pnlTLS)
        Me.pnlOCS.Controls.Add(Me.ocsBtnInfo)
        Me.pnlOCS.Controls.Add(Me.Label98)
        Me.pnlOCS.Controls.Add(Me.Label97)
        Me.pnlOCS.Controls.Add(Me.Label95)
        Me.pnlOCS.Controls.Add(Me.Label92)
        Me.pnlOCS.Controls.Add(Me.ocsStatus)
        Me.pnlOCS.Controls.Add(Me.ocsActivate)
        Me.pnlOCS.Controls.Add(Me.Label90)
        Me.pnlOCS.Controls.Add(Me.ocsTcpPort)
        Me.pnlOCS.Controls.Add(Me.Label91)
        Me.pnlOCS.Controls.Add(Me.ocsButtons)
        Me.pnlOCS.Controls.Add(Me.Label73)
        Me.pnlOCS.Controls.Add(Me.Label74)
        Me.pnlOCS.Controls.Add(Me.Label76)
        Me.pnlOCS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOCS.Location = New System.Drawing.Point(0, 0)
        Me.pnlOCS.Name = "pnlOCS"
        Me.pnlOCS.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlOCS.Size = New System.Drawing.Size(496, 558)
        Me.pnlOCS.TabIndex = 14
        Me.pnlOCS.Visible = False
        '
        'ocsI164
        '
        Me.ocsI164.AutoSize = True
        Me.ocsI164.Location = New System.Drawing.Point(122, 189)
        Me.ocsI164.Name = "ocsI164"
        Me.ocsI164.Size = New System.Drawing.Size(171, 17)
        Me.ocsI164.TabIndex = 4
        Me.ocsI164.Text = "Use E.164 for &internal numbers"
        Me.ocsI164.UseVisualStyleBackColor = True
        '
        'ocsE164
        '
        Me.ocsE164.AutoSize = True
        Me.ocsE164.Location = New System.Drawing.Point(122, 171)
        Me.ocsE164.Name = "ocsE164"
        Me.ocsE164.Size = New System.Drawing.Size(174, 17)
        Me.ocsE164.TabIndex = 3
        Me.ocsE164.Text = "Use &E.164 for external numbers"
        Me.ocsE164.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label22.Location = New System.Drawing.Point(7, 172)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(79, 13)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Number format:"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(8, 343)
        Me.Label121.Name = "Label121"
        Me.Label121.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label121.Size = New System.Drawing.Size(28, 16)
        Me.Label121.TabIndex = 127
        Me.Label121.Text = "Log:"
        '
        'ocsLog
        '
        Me.ocsLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ocsLog.FormattingEnabled = True
        Me.ocsLog.IntegralHeight = False
        Me.ocsLog.Location = New System.Drawing.Point(122, 341)
        Me.ocsLog.Name = "ocsLog"
        Me.ocsLog.Size = New System.Drawing.Size(362, 172)
        Me.ocsLog.TabIndex = 126
        '
        'pnlTLS
        '
        Me.pnlTLS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTLS.Controls.Add(Me.Label96)
        Me.pnlTLS.Controls.Add(Me.ocsCertificate)
        Me.pnlTLS.Controls.Add(Me.Label94)
        Me.pnlTLS.Controls.Add(Me.ocsTlsPort)
        Me.pnlTLS.Controls.Add(Me.Label93)
        Me.pnlTLS.Controls.Add(Me.ocsCertificateSelect)
        Me.pnlTLS.Location = New System.Drawing.Point(2, 241)
        Me.pnlTLS.Name = "pnlTLS"
        Me.pnlTLS.Size = New System.Drawing.Size(486, 58)
        Me.pnlTLS.TabIndex = 125
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(5, 25)
        Me.Label96.Name = "Label96"
        Me.Label96.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label96.Size = New System.Drawing.Size(57, 16)
        Me.Label96.TabIndex = 6
        Me.Label96.Text = "&Certificate:"
        '
        'ocsCertificate
        '
        Me.ocsCertificate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ocsCertificate.Location = New System.Drawing.Point(120, 25)
        Me.ocsCertificate.Name = "ocsCertificate"
        Me.ocsCertificate.ReadOnly = True
        Me.ocsCertificate.Size = New System.Drawing.Size(270, 20)
        Me.ocsCertificate.TabIndex = 7
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(218, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label94.Size = New System.Drawing.Size(85, 16)
        Me.Label94.TabIndex = 118
        Me.Label94.Text = "(Default: {5071})"
        '
        'ocsTlsPort
        '
        Me.ocsTlsPort.Location = New System.Drawing.Point(120, 0)
        Me.ocsTlsPort.Name = "ocsTlsPort"
        Me.ocsTlsPort.Size = New System.Drawing.Size(89, 20)
        Me.ocsTlsPort.TabIndex = 5
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(5, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label93.Size = New System.Drawing.Size(51, 16)
        Me.Label93.TabIndex = 4
        Me.Label93.Text = "&TLS port:"
        '
        'ocsCertificateSelect
        '
        Me.ocsCertificateSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ocsCertificateSelect.Image = CType(resources.GetObject("ocsCertificateSelect.Image"), System.Drawing.Image)
        Me.ocsCertificateSelect.Location = New System.Drawing.Point(396, 22)
        Me.ocsCertificateSelect.Name = "ocsCertificateSelect"
        Me.ocsCertificateSelect.Size = New System.Drawing.Size(90, 25)
        Me.ocsCertificateSelect.TabIndex = 8
        Me.ocsCertificateSelect.Text = "Se&lect"
        Me.ocsCertificateSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ocsCertificateSelect.UseVisualStyleBackColor = True
        '
        'ocsBtnInfo
        '
        Me.ocsBtnInfo.Image = CType(resources.GetObject("ocsBtnInfo.Image"), System.Drawing.Image)
        Me.ocsBtnInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ocsBtnInfo.Location = New System.Drawing.Point(121, 301)
        Me.ocsBtnInfo.Name = "ocsBtnInfo"
        Me.ocsBtnInfo.Size = New System.Drawing.Size(143, 25)
        Me.ocsBtnInfo.TabIndex = 124
        Me.ocsBtnInfo.Text = "&View"
        Me.ocsBtnInfo.UseVisualStyleBackColor = True
        Me.ocsBtnInfo.Visible = False
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(7, 60)
        Me.Label98.Name = "Label98"
        Me.Label98.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label98.Size = New System.Drawing.Size(56, 16)
        Me.Label98.TabIndex = 123
        Me.Label98.Text = "Gateway"
        '
        'Label97
        '
        Me.Label97.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label97.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label97.Location = New System.Drawing.Point(7, 84)
        Me.Label97.Name = "Label97"
        Me.Label97.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label97.Size = New System.Drawing.Size(477, 32)
        Me.Label97.TabIndex = 122
        Me.Label97.Text = "Configure this section to provide a Remote Call Control (RCC) gateway to Microsof" &
    "t Lync or Microsoft Office Communication Server."
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(220, 216)
        Me.Label95.Name = "Label95"
        Me.Label95.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label95.Size = New System.Drawing.Size(85, 16)
        Me.Label95.TabIndex = 117
        Me.Label95.Text = "(Default: {5070})"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(7, 144)
        Me.Label92.Name = "Label92"
        Me.Label92.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label92.Size = New System.Drawing.Size(40, 16)
        Me.Label92.TabIndex = 114
        Me.Label92.Text = "Status:"
        '
        'ocsStatus
        '
        Me.ocsStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ocsStatus.Location = New System.Drawing.Point(122, 144)
        Me.ocsStatus.Name = "ocsStatus"
        Me.ocsStatus.ReadOnly = True
        Me.ocsStatus.Size = New System.Drawing.Size(362, 20)
        Me.ocsStatus.TabIndex = 113
        '
        'ocsActivate
        '
        Me.ocsActivate.AutoSize = True
        Me.ocsActivate.Location = New System.Drawing.Point(122, 122)
        Me.ocsActivate.Name = "ocsActivate"
        Me.ocsActivate.Size = New System.Drawing.Size(108, 17)
        Me.ocsActivate.TabIndex = 1
        Me.ocsActivate.Text = "&Activate gateway"
        Me.ocsActivate.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label90.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label90.Location = New System.Drawing.Point(7, 123)
        Me.Label90.Name = "Label90"
        Me.Label90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label90.Size = New System.Drawing.Size(46, 13)
        Me.Label90.TabIndex = 0
        Me.Label90.Text = "Service:"
        '
        'ocsTcpPort
        '
        Me.ocsTcpPort.Location = New System.Drawing.Point(122, 216)
        Me.ocsTcpPort.Name = "ocsTcpPort"
        Me.ocsTcpPort.Size = New System.Drawing.Size(89, 20)
        Me.ocsTcpPort.TabIndex = 5
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(7, 216)
        Me.Label91.Name = "Label91"
        Me.Label91.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label91.Size = New System.Drawing.Size(52, 16)
        Me.Label91.TabIndex = 4
        Me.Label91.Text = "TC&P port:"
        '
        'ocsButtons
        '
        Me.ocsButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ocsButtons.ColumnCount = 2
        Me.ocsButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.ocsButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.ocsButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.ocsButtons.Controls.Add(Me.ocsSave, 0, 0)
        Me.ocsButtons.Controls.Add(Me.ocsCancel, 1, 0)
        Me.ocsButtons.Enabled = False
        Me.ocsButtons.Location = New System.Drawing.Point(304, 524)
        Me.ocsButtons.Name = "ocsButtons"
        Me.ocsButtons.RowCount = 1
        Me.ocsButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ocsButtons.Size = New System.Drawing.Size(180, 25)
        Me.ocsButtons.TabIndex = 106
        '
        'ocsSave
        '
        Me.ocsSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ocsSave.Image = CType(resources.GetObject("ocsSave.Image"), System.Drawing.Image)
        Me.ocsSave.Location = New System.Drawing.Point(0, 0)
        Me.ocsSave.Margin = New System.Windows.Forms.Padding(0)
        Me.ocsSave.Name = "ocsSave"
        Me.ocsSave.Size = New System.Drawing.Size(90, 25)
        Me.ocsSave.TabIndex = 10
        Me.ocsSave.Text = "&Save"
        Me.ocsSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'ocsCancel
        '
        Me.ocsCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ocsCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ocsCancel.Image = CType(resources.GetObject("ocsCancel.Image"), System.Drawing.Image)
        Me.ocsCancel.Location = New System.Drawing.Point(90, 0)
        Me.ocsCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.ocsCancel.Name = "ocsCancel"
        Me.ocsCancel.Size = New System.Drawing.Size(90, 25)
        Me.ocsCancel.TabIndex = 9
        Me.ocsCancel.Text = "Cancel"
        Me.ocsCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(7, 307)
        Me.Label73.Name = "Label73"
        Me.Label73.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label73.Size = New System.Drawing.Size(53, 16)
        Me.Label73.TabIndex = 33
        Me.Label73.Text = "Checklist:"
        Me.Label73.Visible = False
        '
        'Label74
        '
        Me.Label74.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label74.Image = My.Resources.Resources.ServiceSG24
        Me.Label74.Location = New System.Drawing.Point(455, 11)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(32, 32)
        Me.Label74.TabIndex = 31
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(7, 17)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(163, 21)
        Me.Label76.TabIndex = 30
        Me.Label76.Text = "Remote Call Control"
        '
        'pnlSite
        '
        Me.pnlSite.Controls.Add(Me.siteTenantId)
        Me.pnlSite.Controls.Add(Me.lcmbTenant)
        Me.pnlSite.Controls.Add(Me.pnlRegion)
        Me.pnlSite.Controls.Add(Me.siteTest)
        Me.pnlSite.Controls.Add(Me.siteRemove)
        Me.pnlSite.Controls.Add(Me.lSite)
        Me.pnlSite.Controls.Add(Me.icnSite)
        Me.pnlSite.Controls.Add(Me.Label14)
        Me.pnlSite.Controls.Add(Me.siteName)
        Me.pnlSite.Controls.Add(Me.siteButtons)
        Me.pnlSite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSite.Location = New System.Drawing.Point(0, 0)
        Me.pnlSite.Name = "pnlSite"
        Me.pnlSite.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlSite.Size = New System.Drawing.Size(496, 558)
        Me.pnlSite.TabIndex = 0
        Me.pnlSite.Visible = False
        '
        'siteTenantId
        '
        Me.siteTenantId.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.siteTenantId.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.siteTenantId.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.siteTenantId.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.siteTenantId.FormattingEnabled = True
        Me.siteTenantId.Location = New System.Drawing.Point(122, 89)
        Me.siteTenantId.Name = "siteTenantId"
        Me.siteTenantId.Size = New System.Drawing.Size(363, 21)
        Me.siteTenantId.TabIndex = 112
        Me.siteTenantId.Visible = False
        '
        'lcmbTenant
        '
        Me.lcmbTenant.AutoSize = True
        Me.lcmbTenant.Location = New System.Drawing.Point(8, 92)
        Me.lcmbTenant.Name = "lcmbTenant"
        Me.lcmbTenant.Size = New System.Drawing.Size(44, 13)
        Me.lcmbTenant.TabIndex = 111
        Me.lcmbTenant.Text = "&Tenant:"
        Me.lcmbTenant.Visible = False
        '
        'pnlRegion
        '
        Me.pnlRegion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRegion.Controls.Add(Me.siteDialExplain)
        Me.pnlRegion.Controls.Add(Me.lsiteInter)
        Me.pnlRegion.Controls.Add(Me.siteInter)
        Me.pnlRegion.Controls.Add(Me.lSiteLocal)
        Me.pnlRegion.Controls.Add(Me.siteLocal)
        Me.pnlRegion.Controls.Add(Me.siteTapi)
        Me.pnlRegion.Controls.Add(Me.siteLanguage)
        Me.pnlRegion.Controls.Add(Me.lLanguage)
        Me.pnlRegion.Controls.Add(Me.siteArea)
        Me.pnlRegion.Controls.Add(Me.lSiteArea)
        Me.pnlRegion.Controls.Add(Me.siteCountry)
        Me.pnlRegion.Controls.Add(Me.Label16)
        Me.pnlRegion.Controls.Add(Me.Label15)
        Me.pnlRegion.Location = New System.Drawing.Point(0, 122)
        Me.pnlRegion.Name = "pnlRegion"
        Me.pnlRegion.Size = New System.Drawing.Size(497, 399)
        Me.pnlRegion.TabIndex = 109
        '
        'siteDialExplain
        '
        Me.siteDialExplain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.siteDialExplain.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.siteDialExplain.Location = New System.Drawing.Point(122, 186)
        Me.siteDialExplain.Name = "siteDialExplain"
        Me.siteDialExplain.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.siteDialExplain.Size = New System.Drawing.Size(360, 95)
        Me.siteDialExplain.TabIndex = 106
        '
        'lsiteInter
        '
        Me.lsiteInter.AutoSize = True
        Me.lsiteInter.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsiteInter.Location = New System.Drawing.Point(8, 112)
        Me.lsiteInter.Name = "lsiteInter"
        Me.lsiteInter.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lsiteInter.Size = New System.Drawing.Size(81, 18)
        Me.lsiteInter.TabIndex = 21
        Me.lsiteInter.Text = "&Intersite code:"
        '
        'siteInter
        '
        Me.siteInter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.siteInter.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.siteInter.Location = New System.Drawing.Point(122, 112)
        Me.siteInter.Name = "siteInter"
        Me.siteInter.Size = New System.Drawing.Size(368, 23)
        Me.siteInter.TabIndex = 22
        '
        'lSiteLocal
        '
        Me.lSiteLocal.AutoSize = True
        Me.lSiteLocal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lSiteLocal.Location = New System.Drawing.Point(8, 139)
        Me.lSiteLocal.Name = "lSiteLocal"
        Me.lSiteLocal.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lSiteLocal.Size = New System.Drawing.Size(88, 18)
        Me.lSiteLocal.TabIndex = 23
        Me.lSiteLocal.Text = "L&ocal numbers:"
        '
        'siteLocal
        '
        Me.siteLocal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.siteLocal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.siteLocal.Location = New System.Drawing.Point(122, 139)
        Me.siteLocal.Name = "siteLocal"
        Me.siteLocal.Size = New System.Drawing.Size(368, 23)
        Me.siteLocal.TabIndex = 24
        '
        'siteTapi
        '
        Me.siteTapi.AutoSize = True
        Me.siteTapi.Location = New System.Drawing.Point(123, 166)
        Me.siteTapi.Name = "siteTapi"
        Me.siteTapi.Size = New System.Drawing.Size(237, 17)
        Me.siteTapi.TabIndex = 25
        Me.siteTapi.Text = "Use Windows settings (&TAPI) for dialing rules"
        Me.siteTapi.UseVisualStyleBackColor = True
        '
        'siteLanguage
        '
        Me.siteLanguage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.siteLanguage.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.siteLanguage.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.siteLanguage.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.siteLanguage.FormattingEnabled = True
        Me.siteLanguage.Location = New System.Drawing.Point(122, 31)
        Me.siteLanguage.Name = "siteLanguage"
        Me.siteLanguage.Size = New System.Drawing.Size(368, 23)
        Me.siteLanguage.TabIndex = 3
        '
        'lLanguage
        '
        Me.lLanguage.AutoSize = True
        Me.lLanguage.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLanguage.Location = New System.Drawing.Point(8, 31)
        Me.lLanguage.Name = "lLanguage"
        Me.lLanguage.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lLanguage.Size = New System.Drawing.Size(62, 18)
        Me.lLanguage.TabIndex = 2
        Me.lLanguage.Text = "&Language:"
        '
        'siteArea
        '
        Me.siteArea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.siteArea.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.siteArea.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    End Sub

End Class
