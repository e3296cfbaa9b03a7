Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grdPolicy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdPolicy.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdPolicy.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdPolicy.ColumnHeadersHeight = 25
        Me.grdPolicy.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdPolicy.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn6})
        Me.grdPolicy.ContextMenuStrip = Me.mnuGrid
        Me.grdPolicy.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdPolicy.Location = New System.Drawing.Point(9, 75)
        Me.grdPolicy.m_Entities = Nothing
        Me.grdPolicy.Name = "grdPolicy"
        Me.grdPolicy.RowHeadersWidth = 15
        Me.grdPolicy.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPolicy.Size = New System.Drawing.Size(480, 474)
        Me.grdPolicy.TabIndex = 4
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 300
        '
        'pnlFeatures
        '
        Me.pnlFeatures.Controls.Add(Me.Label9)
        Me.pnlFeatures.Controls.Add(Me.Label38)
        Me.pnlFeatures.Controls.Add(Me.tsDevice_DF)
        Me.pnlFeatures.Controls.Add(Me.grdDevice_DF)
        Me.pnlFeatures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFeatures.Location = New System.Drawing.Point(0, 0)
        Me.pnlFeatures.Name = "pnlFeatures"
        Me.pnlFeatures.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlFeatures.Size = New System.Drawing.Size(496, 558)
        Me.pnlFeatures.TabIndex = 1
        Me.pnlFeatures.Visible = False
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.Location = New System.Drawing.Point(455, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 32)
        Me.Label9.TabIndex = 31
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(7, 17)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(74, 21)
        Me.Label38.TabIndex = 30
        Me.Label38.Text = "Features"
        '
        'tsDevice_DF
        '
        Me.tsDevice_DF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tsDevice_DF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tsDevice_DF.EntityType = "DEVICE_DF"
        Me.tsDevice_DF.Location = New System.Drawing.Point(9, 51)
        Me.tsDevice_DF.Name = "tsDevice_DF"
        Me.tsDevice_DF.Size = New System.Drawing.Size(480, 26)
        Me.tsDevice_DF.TabIndex = 7
        '
        'grdDevice_DF
        '
        Me.grdDevice_DF.AllowUserToAddRows = False
        Me.grdDevice_DF.AllowUserToDeleteRows = False
        Me.grdDevice_DF.AllowUserToOrderColumns = True
        Me.grdDevice_DF.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.grdDevice_DF.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdDevice_DF.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDevice_DF.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdDevice_DF.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.grdDevice_DF.ColumnHeadersHeight = 25
        Me.grdDevice_DF.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdDevice_DF.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17})
        Me.grdDevice_DF.ContextMenuStrip = Me.mnuGrid
        Me.grdDevice_DF.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.grdDevice_DF.Location = New System.Drawing.Point(9, 75)
        Me.grdDevice_DF.m_Entities = Nothing
        Me.grdDevice_DF.Name = "grdDevice_DF"
        Me.grdDevice_DF.RowHeadersWidth = 15
        Me.grdDevice_DF.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdDevice_DF.Size = New System.Drawing.Size(480, 474)
        Me.grdDevice_DF.TabIndex = 5
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Id"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "ShortName"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Number"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 200
        '
        'pnlNone
        '
        Me.pnlNone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNone.Location = New System.Drawing.Point(0, 0)
        Me.pnlNone.Name = "pnlNone"
        Me.pnlNone.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlNone.Size = New System.Drawing.Size(496, 558)
        Me.pnlNone.TabIndex = 6
        Me.pnlNone.Visible = False
        '
        'pnlArchive
        '
        Me.pnlArchive.Controls.Add(Me.Label87)
        Me.pnlArchive.Controls.Add(Me.Label78)
        Me.pnlArchive.Controls.Add(Me.Label79)
        Me.pnlArchive.Controls.Add(Me.archMessages)
        Me.pnlArchive.Controls.Add(Me.Label80)
        Me.pnlArchive.Controls.Add(Me.Label81)
        Me.pnlArchive.Controls.Add(Me.archInternalCalls)
        Me.pnlArchive.Controls.Add(Me.Label82)
        Me.pnlArchive.Controls.Add(Me.Label83)
        Me.pnlArchive.Controls.Add(Me.Label84)
        Me.pnlArchive.Controls.Add(Me.archExternalCalls)
        Me.pnlArchive.Controls.Add(Me.Label85)
        Me.pnlArchive.Controls.Add(Me.Label86)
        Me.pnlArchive.Controls.Add(Me.archButtons)
        Me.pnlArchive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlArchive.Location = New System.Drawing.Point(0, 0)
        Me.pnlArchive.Name = "pnlArchive"
        Me.pnlArchive.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlArchive.Size = New System.Drawing.Size(496, 558)
        Me.pnlArchive.TabIndex = 12
        Me.pnlArchive.Visible = False
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(8, 106)
        Me.Label87.Name = "Label87"
        Me.Label87.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label87.Size = New System.Drawing.Size(120, 16)
        Me.Label87.TabIndex = 116
        Me.Label87.Text = "Number of days to keep"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(261, 181)
        Me.Label78.Name = "Label78"
        Me.Label78.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label78.Size = New System.Drawing.Size(73, 16)
        Me.Label78.TabIndex = 115
        Me.Label78.Text = "(Default: {60})"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(8, 181)
        Me.Label79.Name = "Label79"
        Me.Label79.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label79.Size = New System.Drawing.Size(58, 16)
        Me.Label79.TabIndex = 113
        Me.Label79.Text = "Messages:"
        '
        'archMessages
        '
        Me.archMessages.Location = New System.Drawing.Point(122, 181)
        Me.archMessages.Name = "archMessages"
        Me.archMessages.Size = New System.Drawing.Size(128, 20)
        Me.archMessages.TabIndex = 114
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(261, 157)
        Me.Label80.Name = "Label80"
        Me.Label80.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label80.Size = New System.Drawing.Size(67, 16)
        Me.Label80.TabIndex = 112
        Me.Label80.Text = "(Default: {7})"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(8, 157)
        Me.Label81.Name = "Label81"
        Me.Label81.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label81.Size = New System.Drawing.Size(69, 16)
        Me.Label81.TabIndex = 110
        Me.Label81.Text = "Internal calls:"
        '
        'archInternalCalls
        '
        Me.archInternalCalls.Location = New System.Drawing.Point(122, 157)
        Me.archInternalCalls.Name = "archInternalCalls"
        Me.archInternalCalls.Size = New System.Drawing.Size(128, 20)
        Me.archInternalCalls.TabIndex = 111
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(261, 133)
        Me.Label82.Name = "Label82"
        Me.Label82.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label82.Size = New System.Drawing.Size(73, 16)
        Me.Label82.TabIndex = 109
        Me.Label82.Text = "(Default: {60})"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(8, 79)
        Me.Label83.Name = "Label83"
        Me.Label83.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label83.Size = New System.Drawing.Size(51, 16)
        Me.Label83.TabIndex = 108
        Me.Label83.Text = "Storage"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(8, 133)
        Me.Label84.Name = "Label84"
        Me.Label84.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label84.Size = New System.Drawing.Size(72, 16)
        Me.Label84.TabIndex = 106
        Me.Label84.Text = "External calls:"
        '
        'archExternalCalls
        '
        Me.archExternalCalls.Location = New System.Drawing.Point(122, 133)
        Me.archExternalCalls.Name = "archExternalCalls"
        Me.archExternalCalls.Size = New System.Drawing.Size(128, 20)
        Me.archExternalCalls.TabIndex = 107
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(7, 17)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(84, 21)
        Me.Label85.TabIndex = 30
        Me.Label85.Text = "Archiving"
        '
        'Label86
        '
        Me.Label86.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label86.Image = CType(resources.GetObject("Label86.Image"), System.Drawing.Image)
        Me.Label86.Location = New System.Drawing.Point(454, 11)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(32, 32)
        Me.Label86.TabIndex = 28
        '
        'archButtons
        '
        Me.archButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.archButtons.ColumnCount = 2
        Me.archButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.archButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.archButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.archButtons.Controls.Add(Me.archSave, 0, 0)
        Me.archButtons.Controls.Add(Me.archCancel, 1, 0)
        Me.archButtons.Enabled = False
        Me.archButtons.Location = New System.Drawing.Point(304, 524)
        Me.archButtons.Name = "archButtons"
        Me.archButtons.RowCount = 1
        Me.archButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.archButtons.Size = New System.Drawing.Size(180, 25)
        Me.archButtons.TabIndex = 98
        '
        'archSave
        '
        Me.archSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.archSave.Image = CType(resources.GetObject("archSave.Image"), System.Drawing.Image)
        Me.archSave.Location = New System.Drawing.Point(0, 0)
        Me.archSave.Margin = New System.Windows.Forms.Padding(0)
        Me.archSave.Name = "archSave"
        Me.archSave.Size = New System.Drawing.Size(90, 25)
        Me.archSave.TabIndex = 101
        Me.archSave.Text = "&Save"
        Me.archSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'archCancel
        '
        Me.archCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.archCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.archCancel.Image = CType(resources.GetObject("archCancel.Image"), System.Drawing.Image)
        Me.archCancel.Location = New System.Drawing.Point(90, 0)
        Me.archCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.archCancel.Name = "archCancel"
        Me.archCancel.Size = New System.Drawing.Size(90, 25)
        Me.archCancel.TabIndex = 100
        Me.archCancel.Text = "Cancel"
        Me.archCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Status
        '
        Me.Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.verLabel})
        Me.Status.Location = New System.Drawing.Point(0, 559)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(704, 22)
        Me.Status.TabIndex = 3
        Me.Status.Text = "{StatusStrip1}"
        '
        'verLabel
        '
        Me.verLabel.BackColor = System.Drawing.Color.Transparent
        Me.verLabel.Name = "verLabel"
        Me.verLabel.Size = New System.Drawing.Size(0, 17)
        '
        'pnlFull
        '
        Me.pnlFull.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFull.BackColor = System.Drawing.Color.White
        Me.pnlFull.Location = New System.Drawing.Point(0, 0)
        Me.pnlFull.Name = "pnlFull"
        Me.pnlFull.Size = New System.Drawing.Size(704, 570)
        Me.pnlFull.TabIndex = 1
        '
        'dlg
        '
        Me.dlg.Filter = "Package file|*.pkg"
        Me.dlg.Title = "Upload file"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(122, 171)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(174, 17)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "Use &E.164 for external numbers"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.BackColor = System.Drawing.Color.Transparent
        Me.Label163.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label163.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label163.Location = New System.Drawing.Point(7, 172)
        Me.Label163.Name = "Label163"
        Me.Label163.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label163.Size = New System.Drawing.Size(79, 13)
        Me.Label163.TabIndex = 2
        Me.Label163.Text = "Number format:"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.Label166)
        Me.Panel2.Controls.Add(Me.TextBox5)
        Me.Panel2.Controls.Add(Me.Label167)
        Me.Panel2.Controls.Add(Me.TextBox6)
        Me.Panel2.Controls.Add(Me.Label168)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Location = New System.Drawing.Point(2, 241)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(476, 58)
        Me.Panel2.TabIndex = 125
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(5, 25)
        Me.Label166.Name = "Label166"
        Me.Label166.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label166.Size = New System.Drawing.Size(57, 16)
        Me.Label166.TabIndex = 6
        Me.Label166.Text = "&Certificate:"
        '
        'TextBox5
        '
        Me.TextBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox5.Location = New System.Drawing.Point(120, 25)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(260, 20)
        Me.TextBox5.TabIndex = 7
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(218, 0)
        Me.Label167.Name = "Label167"
        Me.Label167.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label167.Size = New System.Drawing.Size(85, 16)
        Me.Label167.TabIndex = 118
        Me.Label167.Text = "(Default: {5071})"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(120, 0)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(89, 20)
        Me.TextBox6.TabIndex = 5
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(5, 0)
        Me.Label168.Name = "Label168"
        Me.Label168.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label168.Size = New System.Drawing.Size(51, 16)
        Me.Label168.TabIndex = 4
        Me.Label168.Text = "&TLS port:"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(386, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(90, 25)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Se&lect"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(7, 60)
        Me.Label169.Name = "Label169"
        Me.Label169.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label169.Size = New System.Drawing.Size(56, 16)
        Me.Label169.TabIndex = 123
        Me.Label169.Text = "Gateway"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CheckBox2)
        Me.Panel3.Controls.Add(Me.CheckBox1)
        Me.Panel3.Controls.Add(Me.Label163)
        Me.Panel3.Controls.Add(Me.Label170)
        Me.Panel3.Controls.Add(Me.ListBox1)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.Label169)
        Me.Panel3.Controls.Add(Me.Label171)
        Me.Panel3.Controls.Add(Me.Label172)
        Me.Panel3.Controls.Add(Me.Label173)
        Me.Panel3.Controls.Add(Me.TextBox7)
        Me.Panel3.Controls.Add(Me.CheckBox3)
        Me.Panel3.Controls.Add(Me.Label174)
        Me.Panel3.Controls.Add(Me.TextBox8)
        Me.Panel3.Controls.Add(Me.Label175)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 100)
        Me.Panel3.TabIndex = 0
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(122, 189)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(171, 17)
        Me.CheckBox2.TabIndex = 4
        Me.CheckBox2.Text = "Use E.164 for &internal numbers"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.Location = New System.Drawing.Point(8, 343)
        Me.Label170.Name = "Label170"
        Me.Label170.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label170.Size = New System.Drawing.Size(28, 16)
        Me.Label170.TabIndex = 127
        Me.Label170.Text = "Log:"
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.IntegralHeight = False
        Me.ListBox1.Location = New System.Drawing.Point(122, 341)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(352, 163)
        Me.ListBox1.TabIndex = 126
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(121, 301)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(143, 25)
        Me.Button3.TabIndex = 124
        Me.Button3.Text = "&View"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Label171
        '
        Me.Label171.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label171.BackColor = System.Drawing.Color.Transparent
        Me.Label171.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label171.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label171.Location = New System.Drawing.Point(7, 84)
        Me.Label171.Name = "Label171"
        Me.Label171.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label171.Size = New System.Drawing.Size(467, 32)
        Me.Label171.TabIndex = 122
        Me.Label171.Text = "Configure this section to provide a Remote Call Control (RCC) gateway to Microsof" &
    "t Office Communication Server."
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(220, 216)
        Me.Label172.Name = "Label172"
        Me.Label172.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label172.Size = New System.Drawing.Size(85, 16)
        Me.Label172.TabIndex = 117
        Me.Label172.Text = "(Default: {5070})"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(7, 144)
        Me.Label173.Name = "Label173"
        Me.Label173.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label173.Size = New System.Drawing.Size(40, 16)
        Me.Label173.TabIndex = 114
        Me.Label173.Text = "Status:"
        '
        'TextBox7
        '
        Me.TextBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox7.Location = New System.Drawing.Point(122, 144)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(352, 20)
        Me.TextBox7.TabIndex = 113
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(122, 122)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(108, 17)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "&Activate gateway"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.BackColor = System.Drawing.Color.Transparent
        Me.Label174.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label174.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label174.Location = New System.Drawing.Point(7, 123)
        Me.Label174.Name = "Label174"
        Me.Label174.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label174.Size = New System.Drawing.Size(46, 13)
        Me.Label174.TabIndex = 0
        Me.Label174.Text = "Service:"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(122, 216)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(89, 20)
        Me.TextBox8.TabIndex = 5
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(7, 216)
        Me.Label175.Name = "Label175"
        Me.Label175.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label175.Size = New System.Drawing.Size(52, 16)
        Me.Label175.TabIndex = 4
        Me.Label175.Text = "TC&P port:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button4, 0, 0)
        Me.TableLayoutPanel1.Enabled = False
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Button4
        '
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(0, 0)
        Me.Button4.Margin = New System.Windows.Forms.Padding(0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 100)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "&Save"
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(287, 122)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 200)
        Me.PictureBox1.TabIndex = 56
        Me.PictureBox1.TabStop = False
        '
        'Button5
        '
        Me.Button5.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(90, 0)
        Me.Button5.Margin = New System.Windows.Forms.Padding(0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(90, 25)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "Cancel"
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(704, 581)
        Me.Controls.Add(Me.Splitter)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.pnlFull)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(620, 558)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Go Connect - Configuration"
        Me.Splitter.Panel1.ResumeLayout(False)
        Me.Splitter.Panel2.ResumeLayout(False)
        CType(Me.Splitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Splitter.ResumeLayout(False)
        Me.pnlAdvanced.ResumeLayout(False)
        Me.pnlAdvanced.PerformLayout()
        Me.advPnlPanasonic.ResumeLayout(False)
        Me.advPnlPanasonic.PerformLayout()
        Me.advButtons.ResumeLayout(False)
        Me.pnlLicensing.ResumeLayout(False)
        Me.pnlLicensing.PerformLayout()
        Me.pnlSerial.ResumeLayout(False)
        Me.pnlSerial.PerformLayout()
        CType(Me.grdLicenses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNotRegistered.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.licButtons.ResumeLayout(False)
        Me.pnlPBX.ResumeLayout(False)
        Me.pnlPBX.PerformLayout()
        Me.pnlPicture.ResumeLayout(False)
        Me.pnlPicture.PerformLayout()
        CType(Me.pbxPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pbxButtons.ResumeLayout(False)
        Me.pnlPbxProps.ResumeLayout(False)
        Me.pnlPbxExplanation.ResumeLayout(False)
        Me.pnlPbxTrunk.ResumeLayout(False)
        Me.pnlPbxTrunk.PerformLayout()
        Me.pnlPbxAuto.ResumeLayout(False)
        Me.pnlPbxAuto.PerformLayout()
        Me.pnlPbxFastDevices.ResumeLayout(False)
        Me.pnlPbxFastDevices.PerformLayout()
        Me.pnlPbxTrunks.ResumeLayout(False)
        Me.pnlPbxTrunks.PerformLayout()
        Me.pnlPbxTrunkLength.ResumeLayout(False)
        Me.pnlPbxTrunkLength.PerformLayout()
        Me.pnlAuerswald.ResumeLayout(False)
        Me.pnlAuerswald.PerformLayout()
        Me.pnlPbxAsterisk.ResumeLayout(False)
        Me.pnlPbxAsterisk.PerformLayout()
        Me.pnlPbxDirectory.ResumeLayout(False)
        Me.pnlPbxDirectory.PerformLayout()
        Me.pnlPbxPassword.ResumeLayout(False)
        Me.pnlPbxPassword.PerformLayout()
        Me.pnlPbxUser.ResumeLayout(False)
        Me.pnlPbxUser.PerformLayout()
        Me.pnlPbxPort.ResumeLayout(False)
        Me.pnlPbxPort.PerformLayout()
        Me.pnlPbxIp2.ResumeLayout(False)
        Me.pnlPbxIp2.PerformLayout()
        Me.pnlPbxTsapi.ResumeLayout(False)
        Me.pnlPbxTsapi.PerformLayout()
        Me.pnlPbxIp.ResumeLayout(False)
        Me.pnlPbxIp.PerformLayout()
        Me.pnlPBXVersion.ResumeLayout(False)
        Me.pnlPBXVersion.PerformLayout()
        Me.pnlMUX.ResumeLayout(False)
        Me.pnlMUX.PerformLayout()
        Me.pnlPbxDemo.ResumeLayout(False)
        Me.pnlPbxDemo.PerformLayout()
        Me.pnlTapiOptions.ResumeLayout(False)
        Me.pnlTapiOptions.PerformLayout()
        Me.pnlTapiOptions1.ResumeLayout(False)
        Me.pnlTapiOptions1.PerformLayout()
        Me.pnlTapiOptions2.ResumeLayout(False)
        Me.pnlTapiOptions2.PerformLayout()
        Me.tapButtons.ResumeLayout(False)
        Me.pnlWizard.ResumeLayout(False)
        Me.pnlWizard.PerformLayout()
        Me.wizButtons.ResumeLayout(False)
        Me.wizButtons2.ResumeLayout(False)
        Me.pnlOnline.ResumeLayout(False)
        Me.pnlOnline.PerformLayout()
        Me.onlineButtons.ResumeLayout(False)
        Me.pnlCalendar.ResumeLayout(False)
        Me.pnlCalendar.PerformLayout()
        Me.calButtons.ResumeLayout(False)
        Me.pnlAD.ResumeLayout(False)
        Me.pnlAD.PerformLayout()
        Me.adButtons.ResumeLayout(False)
        Me.pnlAD2.ResumeLayout(False)
        Me.pnlAD2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.grdAD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPartner.ResumeLayout(False)
        Me.pnlPartner.PerformLayout()
        Me.parButtons.ResumeLayout(False)
        Me.pnlOCS.ResumeLayout(False)
        Me.pnlOCS.PerformLayout()
        Me.pnlTLS.ResumeLayout(False)
        Me.pnlTLS.PerformLayout()
        Me.ocsButtons.ResumeLayout(False)
        Me.pnlSite.ResumeLayout(False)
        Me.pnlSite.PerformLayout()
        Me.pnlRegion.ResumeLayout(False)
        Me.pnlRegion.PerformLayout()
        Me.siteButtons.ResumeLayout(False)
        Me.pnlExtensions.ResumeLayout(False)
        Me.pnlExtensions.PerformLayout()
        Me.extButtons.ResumeLayout(False)
        CType(Me.grdDevice_DE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCalls.ResumeLayout(False)
        Me.pnlCalls.PerformLayout()
        Me.pnlParks.ResumeLayout(False)
        Me.pnlParks.PerformLayout()
        CType(Me.grdDevice_DP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRecording.ResumeLayout(False)
        Me.pnlRecording.PerformLayout()
        Me.recButtons.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.pnlInnoventif.ResumeLayout(False)
        Me.pnlInnoventif.PerformLayout()
        Me.pnlSumi.ResumeLayout(False)
        Me.pnlSumi.PerformLayout()
        Me.pnlRetell.ResumeLayout(False)
        Me.pnlRetell.PerformLayout()
        Me.pnlCallHistory.ResumeLayout(False)
        Me.pnlCallHistory.PerformLayout()
        Me.pnlVirtuals.ResumeLayout(False)
        Me.pnlVirtuals.PerformLayout()
        CType(Me.grdDevice_DV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSpeedDials.ResumeLayout(False)
        Me.pnlSpeedDials.PerformLayout()
        CType(Me.grdDevice_DS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTenants.ResumeLayout(False)
        Me.pnlTenants.PerformLayout()
        CType(Me.grdTenant, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFederation.ResumeLayout(False)
        Me.pnlFederation.PerformLayout()
        Me.fedButtons.ResumeLayout(False)
        CType(Me.grdFederation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUsers.ResumeLayout(False)
        Me.pnlUsers.PerformLayout()
        CType(Me.grdUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAvailability.ResumeLayout(False)
        Me.pnlAvailability.PerformLayout()
        CType(Me.grdAvailability, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSessions.ResumeLayout(False)
        Me.pnlSessions.PerformLayout()
        CType(Me.grdSession, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGeoLocation.ResumeLayout(False)
        Me.pnlGeoLocation.PerformLayout()
        Me.geoButtons.ResumeLayout(False)
        CType(Me.grdGeoLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSecurity.ResumeLayout(False)
        Me.pnlSecurity.PerformLayout()
        Me.secButtons.ResumeLayout(False)
        Me.pnlMobiles.ResumeLayout(False)
        Me.pnlMobiles.PerformLayout()
        CType(Me.grdComputer_PM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlComputers.ResumeLayout(False)
        Me.pnlComputers.PerformLayout()
        CType(Me.grdComputer_PC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTrunks.ResumeLayout(False)
        Me.pnlTrunks.PerformLayout()
        CType(Me.grdDevice_DT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMatching.ResumeLayout(False)
        Me.pnlMatching.PerformLayout()
        CType(Me.grdChannel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.matchButtons.ResumeLayout(False)
        Me.pnlRules.ResumeLayout(False)
        Me.pnlRules.PerformLayout()
        CType(Me.grdRule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPackages.ResumeLayout(False)
        Me.pnlPackages.PerformLayout()
        CType(Me.grdPackage_PC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGroups2.ResumeLayout(False)
        Me.pnlGroups2.PerformLayout()
        CType(Me.grdDevice_DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAB.ResumeLayout(False)
        Me.pnlAB.PerformLayout()
        CType(Me.grdAddressBook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAgents.ResumeLayout(False)
        Me.pnlAgents.PerformLayout()
        CType(Me.grdDevice_DA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUserProfiles.ResumeLayout(False)
        Me.pnlUserProfiles.PerformLayout()
        CType(Me.grdUserProfile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGroups.ResumeLayout(False)
        Me.pnlGroups.PerformLayout()
        CType(Me.grdGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPolicies.ResumeLayout(False)
        Me.pnlPolicies.PerformLayout()
        CType(Me.grdPolicy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFeatures.ResumeLayout(False)
        Me.pnlFeatures.PerformLayout()
        CType(Me.grdDevice_DF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlArchive.ResumeLayout(False)
        Me.pnlArchive.PerformLayout()
        Me.archButtons.ResumeLayout(False)
        Me.Status.ResumeLayout(False)
        Me.Status.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
