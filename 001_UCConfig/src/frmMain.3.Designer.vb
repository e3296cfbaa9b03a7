Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.pnlPbxAsterisk.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPbxAsterisk.Location = New System.Drawing.Point(0, 456)
        Me.pnlPbxAsterisk.Name = "pnlPbxAsterisk"
        Me.pnlPbxAsterisk.Size = New System.Drawing.Size(484, 27)
        Me.pnlPbxAsterisk.TabIndex = 28
        '
        'pbxBtnAsterisk
        '
        Me.pbxBtnAsterisk.Location = New System.Drawing.Point(129, 2)
        Me.pbxBtnAsterisk.Name = "pbxBtnAsterisk"
        Me.pbxBtnAsterisk.Size = New System.Drawing.Size(102, 24)
        Me.pbxBtnAsterisk.TabIndex = 9
        Me.pbxBtnAsterisk.Text = "&Advanced"
        Me.pbxBtnAsterisk.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(5, 4)
        Me.Label65.Name = "Label65"
        Me.Label65.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label65.Size = New System.Drawing.Size(55, 16)
        Me.Label65.TabIndex = 8
        Me.Label65.Text = "Licensing:"
        '
        'pnlPbxDirectory
        '
        Me.pnlPbxDirectory.Controls.Add(Me.pbxDirectoryUser)
        Me.pnlPbxDirectory.Controls.Add(Me.Label152)
        Me.pnlPbxDirectory.Controls.Add(Me.pbxDirMode)
        Me.pnlPbxDirectory.Controls.Add(Me.lPbxDirMode)
        Me.pnlPbxDirectory.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPbxDirectory.Location = New System.Drawing.Point(0, 399)
        Me.pnlPbxDirectory.Name = "pnlPbxDirectory"
        Me.pnlPbxDirectory.Size = New System.Drawing.Size(484, 57)
        Me.pnlPbxDirectory.TabIndex = 32
        '
        'pbxDirectoryUser
        '
        Me.pbxDirectoryUser.Location = New System.Drawing.Point(129, 30)
        Me.pbxDirectoryUser.Name = "pbxDirectoryUser"
        Me.pbxDirectoryUser.Size = New System.Drawing.Size(150, 20)
        Me.pbxDirectoryUser.TabIndex = 13
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(5, 30)
        Me.Label152.Name = "Label152"
        Me.Label152.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label152.Size = New System.Drawing.Size(75, 16)
        Me.Label152.TabIndex = 12
        Me.Label152.Text = "Directory &user:"
        '
        'pbxDirMode
        '
        Me.pbxDirMode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.pbxDirMode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.pbxDirMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pbxDirMode.FormattingEnabled = True
        Me.pbxDirMode.Location = New System.Drawing.Point(129, 3)
        Me.pbxDirMode.Name = "pbxDirMode"
        Me.pbxDirMode.Size = New System.Drawing.Size(150, 21)
        Me.pbxDirMode.TabIndex = 9
        '
        'lPbxDirMode
        '
        Me.lPbxDirMode.AutoSize = True
        Me.lPbxDirMode.Location = New System.Drawing.Point(5, 4)
        Me.lPbxDirMode.Name = "lPbxDirMode"
        Me.lPbxDirMode.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lPbxDirMode.Size = New System.Drawing.Size(81, 16)
        Me.lPbxDirMode.TabIndex = 8
        Me.lPbxDirMode.Text = "&Directory mode:"
        '
        'pnlPbxPassword
        '
        Me.pnlPbxPassword.Controls.Add(Me.pbxPassword)
        Me.pnlPbxPassword.Controls.Add(Me.lblPassword)
        Me.pnlPbxPassword.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPbxPassword.Location = New System.Drawing.Point(0, 375)
        Me.pnlPbxPassword.Name = "pnlPbxPassword"
        Me.pnlPbxPassword.Size = New System.Drawing.Size(484, 24)
        Me.pnlPbxPassword.TabIndex = 14
        '
        'pbxPassword
        '
        Me.pbxPassword.Location = New System.Drawing.Point(129, 1)
        Me.pbxPassword.Name = "pbxPassword"
        Me.pbxPassword.Size = New System.Drawing.Size(150, 20)
        Me.pbxPassword.TabIndex = 15
        Me.pbxPassword.UseSystemPasswordChar = True
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(5, 1)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblPassword.Size = New System.Drawing.Size(56, 16)
        Me.lblPassword.TabIndex = 14
        Me.lblPassword.Text = "&Password:"
        '
        'pnlPbxUser
        '
        Me.pnlPbxUser.Controls.Add(Me.pbxUser)
        Me.pnlPbxUser.Controls.Add(Me.lblPbxUser)
        Me.pnlPbxUser.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPbxUser.Location = New System.Drawing.Point(0, 351)
        Me.pnlPbxUser.Name = "pnlPbxUser"
        Me.pnlPbxUser.Size = New System.Drawing.Size(484, 24)
        Me.pnlPbxUser.TabIndex = 12
        '
        'pbxUser
        '
        Me.pbxUser.Location = New System.Drawing.Point(129, 1)
        Me.pbxUser.Name = "pbxUser"
        Me.pbxUser.Size = New System.Drawing.Size(150, 20)
        Me.pbxUser.TabIndex = 13
        '
        'lblPbxUser
        '
        Me.lblPbxUser.AutoSize = True
        Me.lblPbxUser.Location = New System.Drawing.Point(5, 1)
        Me.lblPbxUser.Name = "lblPbxUser"
        Me.lblPbxUser.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblPbxUser.Size = New System.Drawing.Size(58, 16)
        Me.lblPbxUser.TabIndex = 12
        Me.lblPbxUser.Text = "&Username:"
        '
        'pnlPbxPort
        '
        Me.pnlPbxPort.Controls.Add(Me.pbxPort)
        Me.pnlPbxPort.Controls.Add(Me.Label58)
        Me.pnlPbxPort.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPbxPort.Location = New System.Drawing.Point(0, 327)
        Me.pnlPbxPort.Name = "pnlPbxPort"
        Me.pnlPbxPort.Size = New System.Drawing.Size(484, 24)
        Me.pnlPbxPort.TabIndex = 10
        '
        'pbxPort
        '
        Me.pbxPort.Location = New System.Drawing.Point(129, 1)
        Me.pbxPort.Name = "pbxPort"
        Me.pbxPort.Size = New System.Drawing.Size(86, 20)
        Me.pbxPort.TabIndex = 11
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(5, 1)
        Me.Label58.Name = "Label58"
        Me.Label58.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label58.Size = New System.Drawing.Size(29, 16)
        Me.Label58.TabIndex = 10
        Me.Label58.Text = "P&ort:"
        '
        'pnlPbxIp2
        '
        Me.pnlPbxIp2.Controls.Add(Me.pbxIP2)
        Me.pnlPbxIp2.Controls.Add(Me.lblIP2)
        Me.pnlPbxIp2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPbxIp2.Location = New System.Drawing.Point(0, 303)
        Me.pnlPbxIp2.Name = "pnlPbxIp2"
        Me.pnlPbxIp2.Size = New System.Drawing.Size(484, 24)
        Me.pnlPbxIp2.TabIndex = 4
        '
        'pbxIP2
        '
        Me.pbxIP2.Location = New System.Drawing.Point(129, 1)
        Me.pbxIP2.Name = "pbxIP2"
        Me.pbxIP2.Size = New System.Drawing.Size(150, 20)
        Me.pbxIP2.TabIndex = 5
        '
        'lblIP2
        '
        Me.lblIP2.AutoSize = True
        Me.lblIP2.Location = New System.Drawing.Point(5, 1)
        Me.lblIP2.Name = "lblIP2"
        Me.lblIP2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblIP2.Size = New System.Drawing.Size(60, 16)
        Me.lblIP2.TabIndex = 4
        Me.lblIP2.Text = "I&P address:"
        '
        'pnlPbxTsapi
        '
        Me.pnlPbxTsapi.Controls.Add(Me.pbxTsapiStream)
        Me.pnlPbxTsapi.Controls.Add(Me.Label115)
        Me.pnlPbxTsapi.Controls.Add(Me.Label62)
        Me.pnlPbxTsapi.Controls.Add(Me.pbxTsapiPassword)
        Me.pnlPbxTsapi.Controls.Add(Me.Label57)
        Me.pnlPbxTsapi.Controls.Add(Me.pbxTsapiUser)
        Me.pnlPbxTsapi.Controls.Add(Me.Label60)
        Me.pnlPbxTsapi.Controls.Add(Me.pbxTsapiServer)
        Me.pnlPbxTsapi.Controls.Add(Me.Label61)
        Me.pnlPbxTsapi.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPbxTsapi.Location = New System.Drawing.Point(0, 183)
        Me.pnlPbxTsapi.Name = "pnlPbxTsapi"
        Me.pnlPbxTsapi.Size = New System.Drawing.Size(484, 120)
        Me.pnlPbxTsapi.TabIndex = 26
        '
        'pbxTsapiStream
        '
        Me.pbxTsapiStream.Location = New System.Drawing.Point(129, 24)
        Me.pbxTsapiStream.Name = "pbxTsapiStream"
        Me.pbxTsapiStream.Size = New System.Drawing.Size(326, 20)
        Me.pbxTsapiStream.TabIndex = 9
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(5, 24)
        Me.Label115.Name = "Label115"
        Me.Label115.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label115.Size = New System.Drawing.Size(75, 16)
        Me.Label115.TabIndex = 8
        Me.Label115.Text = "TSAPI strea&m:"
        '
        'Label62
        '
        Me.Label62.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label62.Location = New System.Drawing.Point(5, 71)
        Me.Label62.Name = "Label62"
        Me.Label62.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label62.Size = New System.Drawing.Size(480, 34)
        Me.Label62.TabIndex = 19
        Me.Label62.Text = "Two sets of credentials are required. The first is for the telephone system. The " & _
    "second is for the TSAPI server."
        '
        'pbxTsapiPassword
        '
        Me.pbxTsapiPassword.Location = New System.Drawing.Point(350, 47)
        Me.pbxTsapiPassword.Name = "pbxTsapiPassword"
        Me.pbxTsapiPassword.Size = New System.Drawing.Size(95, 20)
        Me.pbxTsapiPassword.TabIndex = 17
        Me.pbxTsapiPassword.UseSystemPasswordChar = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(287, 47)
        Me.Label57.Name = "Label57"
        Me.Label57.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label57.Size = New System.Drawing.Size(56, 16)
        Me.Label57.TabIndex = 18
        Me.Label57.Text = "Password:"
        '
        'pbxTsapiUser
        '
        Me.pbxTsapiUser.Location = New System.Drawing.Point(129, 47)
        Me.pbxTsapiUser.Name = "pbxTsapiUser"
        Me.pbxTsapiUser.Size = New System.Drawing.Size(150, 20)
        Me.pbxTsapiUser.TabIndex = 11
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(5, 47)
        Me.Label60.Name = "Label60"
        Me.Label60.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label60.Size = New System.Drawing.Size(90, 16)
        Me.Label60.TabIndex = 10
        Me.Label60.Text = "TSAPI username:"
        '
        'pbxTsapiServer
        '
        Me.pbxTsapiServer.Location = New System.Drawing.Point(129, 1)
        Me.pbxTsapiServer.Name = "pbxTsapiServer"
        Me.pbxTsapiServer.Size = New System.Drawing.Size(150, 20)
        Me.pbxTsapiServer.TabIndex = 7
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(4, 2)
        Me.Label61.Name = "Label61"
        Me.Label61.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label61.Size = New System.Drawing.Size(73, 16)
        Me.Label61.TabIndex = 6
        Me.Label61.Text = "&TSAPI server:"
        '
        'pnlPbxIp
        '
        Me.pnlPbxIp.Controls.Add(Me.pbxIP)
        Me.pnlPbxIp.Controls.Add(Me.lblIP)
        Me.pnlPbxIp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPbxIp.Location = New System.Drawing.Point(0, 159)
        Me.pnlPbxIp.Name = "pnlPbxIp"
        Me.pnlPbxIp.Size = New System.Drawing.Size(484, 24)
        Me.pnlPbxIp.TabIndex = 2
        '
        'pbxIP
        '
        Me.pbxIP.Location = New System.Drawing.Point(129, 1)
        Me.pbxIP.Name = "pbxIP"
        Me.pbxIP.Size = New System.Drawing.Size(150, 20)
        Me.pbxIP.TabIndex = 3
        '
        'lblIP
        '
        Me.lblIP.AutoSize = True
        Me.lblIP.Location = New System.Drawing.Point(5, 1)
        Me.lblIP.Name = "lblIP"
        Me.lblIP.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.lblIP.Size = New System.Drawing.Size(60, 16)
        Me.lblIP.TabIndex = 2
        Me.lblIP.Text = "&IP address:"
        '
        'pnlPBXVersion
        '
        Me.pnlPBXVersion.Controls.Add(Me.pbxVersion)
        Me.pnlPBXVersion.Controls.Add(Me.Label117)
        Me.pnlPBXVersion.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPBXVersion.Location = New System.Drawing.Point(0, 133)
        Me.pnlPBXVersion.Name = "pnlPBXVersion"
        Me.pnlPBXVersion.Size = New System.Drawing.Size(484, 26)
        Me.pnlPBXVersion.TabIndex = 29
        '
        'pbxVersion
        '
        Me.pbxVersion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.pbxVersion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.pbxVersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pbxVersion.FormattingEnabled = True
        Me.pbxVersion.Location = New System.Drawing.Point(129, 1)
        Me.pbxVersion.Name = "pbxVersion"
        Me.pbxVersion.Size = New System.Drawing.Size(150, 21)
        Me.pbxVersion.TabIndex = 3
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(5, 1)
        Me.Label117.Name = "Label117"
        Me.Label117.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label117.Size = New System.Drawing.Size(45, 16)
        Me.Label117.TabIndex = 2
        Me.Label117.Text = "&Version:"
        '
        'pnlMUX
        '
        Me.pnlMUX.Controls.Add(Me.pbxMUX)
        Me.pnlMUX.Controls.Add(Me.labelMUX)
        Me.pnlMUX.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMUX.Location = New System.Drawing.Point(0, 109)
        Me.pnlMUX.Name = "pnlMUX"
        Me.pnlMUX.Size = New System.Drawing.Size(484, 24)
        Me.pnlMUX.TabIndex = 30
        '
        'pbxMUX
        '
        Me.pbxMUX.AutoSize = True
        Me.pbxMUX.Location = New System.Drawing.Point(129, 4)
        Me.pbxMUX.Name = "pbxMUX"
        Me.pbxMUX.Size = New System.Drawing.Size(15, 14)
        Me.pbxMUX.TabIndex = 3
        Me.pbxMUX.UseVisualStyleBackColor = True
        '
        'labelMUX
        '
        Me.labelMUX.AutoSize = True
        Me.labelMUX.Location = New System.Drawing.Point(5, 1)
        Me.labelMUX.Name = "labelMUX"
        Me.labelMUX.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.labelMUX.Size = New System.Drawing.Size(89, 16)
        Me.labelMUX.TabIndex = 2
        Me.labelMUX.Text = "Connect to MU&X:"
        '
        'pnlPbxDemo
        '
        Me.pnlPbxDemo.Controls.Add(Me.pbxDemoAuto)
        Me.pnlPbxDemo.Controls.Add(Me.Label67)
        Me.pnlPbxDemo.Controls.Add(Me.pbxDemoNumbers)
        Me.pnlPbxDemo.Controls.Add(Me.Label26)
        Me.pnlPbxDemo.Controls.Add(Me.pbxDemoDuration)
        Me.pnlPbxDemo.Controls.Add(Me.Label127)
        Me.pnlPbxDemo.Controls.Add(Me.pbxDemoExts)
        Me.pnlPbxDemo.Controls.Add(Me.Label128)
        Me.pnlPbxDemo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPbxDemo.Location = New System.Drawing.Point(0, 0)
        Me.pnlPbxDemo.Name = "pnlPbxDemo"
        Me.pnlPbxDemo.Size = New System.Drawing.Size(484, 109)
        Me.pnlPbxDemo.TabIndex = 31
        '
        'pbxDemoAuto
        '
        Me.pbxDemoAuto.AutoSize = True
        Me.pbxDemoAuto.Location = New System.Drawing.Point(129, 11)
        Me.pbxDemoAuto.Name = "pbxDemoAuto"
        Me.pbxDemoAuto.Size = New System.Drawing.Size(15, 14)
        Me.pbxDemoAuto.TabIndex = 20
        Me.pbxDemoAuto.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(4, 8)
        Me.Label67.Name = "Label67"
        Me.Label67.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label67.Size = New System.Drawing.Size(75, 16)
        Me.Label67.TabIndex = 19
        Me.Label67.Text = "Call &generator:"
        '
        'pbxDemoNumbers
        '
        Me.pbxDemoNumbers.Location = New System.Drawing.Point(129, 53)
        Me.pbxDemoNumbers.Name = "pbxDemoNumbers"
        Me.pbxDemoNumbers.Size = New System.Drawing.Size(326, 20)
        Me.pbxDemoNumbers.TabIndex = 9
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(5, 53)
        Me.Label26.Name = "Label26"
        Me.Label26.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label26.Size = New System.Drawing.Size(91, 16)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "External &numbers:"
        '
        'pbxDemoDuration
        '
        Me.pbxDemoDuration.Location = New System.Drawing.Point(129, 76)
        Me.pbxDemoDuration.Name = "pbxDemoDuration"
        Me.pbxDemoDuration.Size = New System.Drawing.Size(150, 20)
        Me.pbxDemoDuration.TabIndex = 11
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(5, 76)
        Me.Label127.Name = "Label127"
        Me.Label127.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label127.Size = New System.Drawing.Size(90, 16)
        Me.Label127.TabIndex = 10
        Me.Label127.Text = "Call &length (secs):"
        '
        'pbxDemoExts
        '
        Me.pbxDemoExts.Location = New System.Drawing.Point(129, 30)
        Me.pbxDemoExts.Name = "pbxDemoExts"
        Me.pbxDemoExts.Size = New System.Drawing.Size(326, 20)
        Me.pbxDemoExts.TabIndex = 7
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(4, 31)
        Me.Label128.Name = "Label128"
        Me.Label128.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label128.Size = New System.Drawing.Size(61, 16)
        Me.Label128.TabIndex = 6
        Me.Label128.Text = "&Extensions:"
        '
        'pnlTapiOptions
        '
        Me.pnlTapiOptions.Controls.Add(Me.pnlTapiOptions1)
        Me.pnlTapiOptions.Controls.Add(Me.pnlTapiOptions2)
        Me.pnlTapiOptions.Controls.Add(Me.Label210)
        Me.pnlTapiOptions.Controls.Add(Me.Label211)
        Me.pnlTapiOptions.Controls.Add(Me.tapButtons)
        Me.pnlTapiOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTapiOptions.Location = New System.Drawing.Point(0, 0)
        Me.pnlTapiOptions.Name = "pnlTapiOptions"
        Me.pnlTapiOptions.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlTapiOptions.Size = New System.Drawing.Size(496, 558)
        Me.pnlTapiOptions.TabIndex = 29
        Me.pnlTapiOptions.Visible = False
        '
        'pnlTapiOptions1
        '
        Me.pnlTapiOptions1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTapiOptions1.Controls.Add(Me.Label231)
        Me.pnlTapiOptions1.Controls.Add(Me.tapiSerialValid)
        Me.pnlTapiOptions1.Controls.Add(Me.Label230)
        Me.pnlTapiOptions1.Controls.Add(Me.tapiSerial)
        Me.pnlTapiOptions1.Controls.Add(Me.tapiRelease)
        Me.pnlTapiOptions1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlTapiOptions1.Location = New System.Drawing.Point(9, 52)
        Me.pnlTapiOptions1.Name = "pnlTapiOptions1"
        Me.pnlTapiOptions1.Size = New System.Drawing.Size(475, 86)
        Me.pnlTapiOptions1.TabIndex = 104
        Me.pnlTapiOptions1.TabStop = False
        Me.pnlTapiOptions1.Text = "License"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label231.Location = New System.Drawing.Point(8, 24)
        Me.Label231.Name = "Label231"
        Me.Label231.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label231.Size = New System.Drawing.Size(285, 16)
        Me.Label231.TabIndex = 125
        Me.Label231.Text = "Enter your serial number below (leave blank for a trial)"
        '
        'tapiSerialValid
        '
        Me.tapiSerialValid.BackColor = System.Drawing.Color.Transparent
        Me.tapiSerialValid.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tapiSerialValid.Location = New System.Drawing.Point(288, 58)
        Me.tapiSerialValid.Name = "tapiSerialValid"
        Me.tapiSerialValid.Size = New System.Drawing.Size(16, 16)
        Me.tapiSerialValid.TabIndex = 124
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label230.Location = New System.Drawing.Point(8, 55)
        Me.Label230.Name = "Label230"
        Me.Label230.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label230.Size = New System.Drawing.Size(81, 16)
        Me.Label230.TabIndex = 31
        Me.Label230.Text = "&Serial number:"
        '
        'tapiSerial
        '
        Me.tapiSerial.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tapiSerial.Location = New System.Drawing.Point(161, 55)
        Me.tapiSerial.Name = "tapiSerial"
        Me.tapiSerial.Size = New System.Drawing.Size(144, 22)
        Me.tapiSerial.TabIndex = 32
        '
        'tapiRelease
        '
        Me.tapiRelease.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tapiRelease.Image = CType(resources.GetObject("tapiRelease.Image"), System.Drawing.Image)
        Me.tapiRelease.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tapiRelease.Location = New System.Drawing.Point(309, 54)
        Me.tapiRelease.Name = "tapiRelease"
        Me.tapiRelease.Size = New System.Drawing.Size(146, 24)
        Me.tapiRelease.TabIndex = 36
        Me.tapiRelease.Text = "Re&lease license"
        Me.tapiRelease.UseVisualStyleBackColor = True
        Me.tapiRelease.Visible = False
        '
        'pnlTapiOptions2
        '
        Me.pnlTapiOptions2.Controls.Add(Me.tapMode2)
        Me.pnlTapiOptions2.Controls.Add(Me.tapRepresentTransfer)
        Me.pnlTapiOptions2.Controls.Add(Me.tapMode1)
        Me.pnlTapiOptions2.Controls.Add(Me.Label208)
        Me.pnlTapiOptions2.Controls.Add(Me.tapNumberName)
        Me.pnlTapiOptions2.Controls.Add(Me.Label212)
        Me.pnlTapiOptions2.Location = New System.Drawing.Point(9, 155)
        Me.pnlTapiOptions2.Name = "pnlTapiOptions2"
        Me.pnlTapiOptions2.Size = New System.Drawing.Size(477, 159)
        Me.pnlTapiOptions2.TabIndex = 103
        '
        'tapMode2
        '
        Me.tapMode2.AutoSize = True
        Me.tapMode2.Location = New System.Drawing.Point(181, 131)
        Me.tapMode2.Name = "tapMode2"
        Me.tapMode2.Size = New System.Drawing.Size(114, 17)
        Me.tapMode2.TabIndex = 105
        Me.tapMode2.Text = "Multiple extensions"
        Me.tapMode2.UseVisualStyleBackColor = True
        Me.tapMode2.Visible = False
        '
        'tapRepresentTransfer
        '
        Me.tapRepresentTransfer.AutoSize = True
        Me.tapRepresentTransfer.Location = New System.Drawing.Point(8, 67)
        Me.tapRepresentTransfer.Name = "tapRepresentTransfer"
        Me.tapRepresentTransfer.Size = New System.Drawing.Size(185, 17)
        Me.tapRepresentTransfer.TabIndex = 10
        Me.tapRepresentTransfer.Text = "&Present calls as new after transfer"
        Me.tapRepresentTransfer.UseVisualStyleBackColor = True
        '
        'tapMode1
        '
        Me.tapMode1.AutoSize = True
        Me.tapMode1.Checked = True
        Me.tapMode1.Location = New System.Drawing.Point(8, 131)
        Me.tapMode1.Name = "tapMode1"
        Me.tapMode1.Size = New System.Drawing.Size(102, 17)
        Me.tapMode1.TabIndex = 104
        Me.tapMode1.TabStop = True
        Me.tapMode1.Text = "Single extension"
        Me.tapMode1.UseVisualStyleBackColor = True
        Me.tapMode1.Visible = False
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label208.Location = New System.Drawing.Point(3, 10)
        Me.Label208.Name = "Label208"
        Me.Label208.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label208.Size = New System.Drawing.Size(127, 18)
        Me.Label208.TabIndex = 99
        Me.Label208.Text = "Number presentation"
        '
        'tapNumberName
        '
        Me.tapNumberName.AutoSize = True
        Me.tapNumberName.Location = New System.Drawing.Point(8, 44)
        Me.tapNumberName.Name = "tapNumberName"
        Me.tapNumberName.Size = New System.Drawing.Size(193, 17)
        Me.tapNumberName.TabIndex = 9
        Me.tapNumberName.Text = "Use extension &number as line name"
        Me.tapNumberName.UseVisualStyleBackColor = True
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label212.Location = New System.Drawing.Point(3, 104)
        Me.Label212.Name = "Label212"
        Me.Label212.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label212.Size = New System.Drawing.Size(39, 18)
        Me.Label212.TabIndex = 20
        Me.Label212.Text = "Mode"
        Me.Label212.Visible = False
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label210.Location = New System.Drawing.Point(7, 17)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(70, 21)
        Me.Label210.TabIndex = 30
        Me.Label210.Text = "Options"
        '
        'Label211
        '
        Me.Label211.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label211.Image = CType(resources.GetObject("Label211.Image"), System.Drawing.Image)
        Me.Label211.Location = New System.Drawing.Point(454, 11)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(32, 32)
        Me.Label211.TabIndex = 28
        '
        'tapButtons
        '
        Me.tapButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tapButtons.ColumnCount = 2
        Me.tapButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tapButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tapButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tapButtons.Controls.Add(Me.tapSave, 0, 0)
        Me.tapButtons.Controls.Add(Me.tapCancel, 1, 0)
        Me.tapButtons.Enabled = False
        Me.tapButtons.Location = New System.Drawing.Point(304, 524)
        Me.tapButtons.Name = "tapButtons"
        Me.tapButtons.RowCount = 1
        Me.tapButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tapButtons.Size = New System.Drawing.Size(180, 25)
        Me.tapButtons.TabIndex = 98
        '
        'tapSave
        '
        Me.tapSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tapSave.Image = CType(resources.GetObject("tapSave.Image"), System.Drawing.Image)
        Me.tapSave.Location = New System.Drawing.Point(0, 0)
        Me.tapSave.Margin = New System.Windows.Forms.Padding(0)
        Me.tapSave.Name = "tapSave"
        Me.tapSave.Size = New System.Drawing.Size(90, 25)
        Me.tapSave.TabIndex = 109
        Me.tapSave.Text = "&Save"
        Me.tapSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'tapCancel
        '
        Me.tapCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.tapCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tapCancel.Image = CType(resources.GetObject("tapCancel.Image"), System.Drawing.Image)
        Me.tapCancel.Location = New System.Drawing.Point(90, 0)
        Me.tapCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.tapCancel.Name = "tapCancel"
        Me.tapCancel.Size = New System.Drawing.Size(90, 25)
        Me.tapCancel.TabIndex = 110
        Me.tapCancel.Text = "Cancel"
        Me.tapCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'pnlWizard
        '
        Me.pnlWizard.Controls.Add(Me.mainLanguage)
        Me.pnlWizard.Controls.Add(Me.Label118)
        Me.pnlWizard.Controls.Add(Me.wizButtons)
        Me.pnlWizard.Controls.Add(Me.wizButtons2)
        Me.pnlWizard.Controls.Add(Me.Label44)
        Me.pnlWizard.Controls.Add(Me.lblWizardTitle)
        Me.pnlWizard.Controls.Add(Me.lblWizardText)
        Me.pnlWizard.Controls.Add(Me.Label89)
        Me.pnlWizard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWizard.Location = New System.Drawing.Point(0, 0)
        Me.pnlWizard.Name = "pnlWizard"
        Me.pnlWizard.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlWizard.Size = New System.Drawing.Size(496, 558)
        Me.pnlWizard.TabIndex = 2
        Me.pnlWizard.Visible = False
        '
        'mainLanguage
        '
        Me.mainLanguage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mainLanguage.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.mainLanguage.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.mainLanguage.BackColor = System.Drawing.Color.White
        Me.mainLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mainLanguage.FormattingEnabled = True
        Me.mainLanguage.Location = New System.Drawing.Point(358, 512)
        Me.mainLanguage.Name = "mainLanguage"
        Me.mainLanguage.Size = New System.Drawing.Size(126, 21)
        Me.mainLanguage.TabIndex = 101
        '
        'Label118
        '
        Me.Label118.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label118.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label118.Location = New System.Drawing.Point(8, 120)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(481, 45)
        Me.Label118.TabIndex = 38
        Me.Label118.Text = "Press 'Installation Wizard' to proceed. This will allow you to enter informatio" & _
    "n about your site, telephone system and extensions."
        '
        'wizButtons
        '
        Me.wizButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wizButtons.BackColor = System.Drawing.Color.Transparent
        Me.wizButtons.ColumnCount = 1
        Me.wizButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.wizButtons.Controls.Add(Me.btnWizardNext, 0, 0)
        Me.wizButtons.Controls.Add(Me.btnClassic, 0, 1)
        Me.wizButtons.Controls.Add(Me.btnEula, 0, 2)
        Me.wizButtons.Controls.Add(Me.btnSupport, 0, 3)
        Me.wizButtons.Controls.Add(Me.btnNotices, 0, 4)
        Me.wizButtons.Location = New System.Drawing.Point(94, 251)
        Me.wizButtons.Name = "wizButtons"
        Me.wizButtons.RowCount = 5
        Me.wizButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.wizButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.wizButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.wizButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.wizButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.wizButtons.Size = New System.Drawing.Size(316, 150)
        Me.wizButtons.TabIndex = 36
        '
        'btnWizardNext
        '
        Me.btnWizardNext.BackColor = System.Drawing.SystemColors.Window
        Me.btnWizardNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnWizardNext.Image = CType(resources.GetObject("btnWizardNext.Image"), System.Drawing.Image)
        Me.btnWizardNext.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWizardNext.Location = New System.Drawing.Point(1, 1)
        Me.btnWizardNext.Margin = New System.Windows.Forms.Padding(1)
        Me.btnWizardNext.Name = "btnWizardNext"
        Me.btnWizardNext.Size = New System.Drawing.Size(314, 28)
        Me.btnWizardNext.TabIndex = 0
        Me.btnWizardNext.Text = "I&nstallation wizard"
        Me.btnWizardNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWizardNext.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnWizardNext.UseVisualStyleBackColor = False
        '
        'btnClassic
        '
        Me.btnClassic.BackColor = System.Drawing.SystemColors.Window
        Me.btnClassic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClassic.Image = CType(resources.GetObject("btnClassic.Image"), System.Drawing.Image)
        Me.btnClassic.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClassic.Location = New System.Drawing.Point(1, 31)
        Me.btnClassic.Margin = New System.Windows.Forms.Padding(1)
        Me.btnClassic.Name = "btnClassic"
        Me.btnClassic.Size = New System.Drawing.Size(314, 28)
        Me.btnClassic.TabIndex = 1
        Me.btnClassic.Text = "&Classic menu"
        Me.btnClassic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClassic.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClassic.UseVisualStyleBackColor = False
        '
        'btnEula
        '
        Me.btnEula.BackColor = System.Drawing.SystemColors.Window
        Me.btnEula.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEula.Image = My.Resources.Resources.License16
        Me.btnEula.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEula.Location = New System.Drawing.Point(1, 61)
        Me.btnEula.Margin = New System.Windows.Forms.Padding(1)
        Me.btnEula.Name = "btnEula"
        Me.btnEula.Size = New System.Drawing.Size(314, 28)
        Me.btnEula.TabIndex = 2
        Me.btnEula.Text = "&End User License Agreement (EULA)"
        Me.btnEula.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEula.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEula.UseVisualStyleBackColor = False
        Me.btnEula.Visible = False
        '
        'btnSupport
        '
        Me.btnSupport.BackColor = System.Drawing.SystemColors.Window
        Me.btnSupport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSupport.Image = CType(resources.GetObject("btnSupport.Image"), System.Drawing.Image)
        Me.btnSupport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSupport.Location = New System.Drawing.Point(1, 91)
        Me.btnSupport.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSupport.Name = "btnSupport"
        Me.btnSupport.Size = New System.Drawing.Size(314, 28)
        Me.btnSupport.TabIndex = 3
        Me.btnSupport.Text = "&Remote support"
        Me.btnSupport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSupport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSupport.UseVisualStyleBackColor = False
        '
        'btnNotices
        '
        Me.btnNotices.BackColor = System.Drawing.SystemColors.Window
        Me.btnNotices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNotices.Image = My.Resources.Resources.information
        Me.btnNotices.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNotices.Location = New System.Drawing.Point(1, 121)
        Me.btnNotices.Margin = New System.Windows.Forms.Padding(1)
        Me.btnNotices.Name = "btnNotices"
        Me.btnNotices.Size = New System.Drawing.Size(314, 28)
        Me.btnNotices.TabIndex = 4
        Me.btnNotices.Text = "&Notices"
        Me.btnNotices.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNotices.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnNotices.UseVisualStyleBackColor = False
        '
        'wizButtons2
        '
        Me.wizButtons2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wizButtons2.ColumnCount = 2
        Me.wizButtons2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.wizButtons2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.wizButtons2.Controls.Add(Me.btnClassic2, 0, 0)
        Me.wizButtons2.Controls.Add(Me.btnWizardNext2, 1, 0)
        Me.wizButtons2.Location = New System.Drawing.Point(304, 524)
        Me.wizButtons2.Name = "wizButtons2"
        Me.wizButtons2.RowCount = 1
        Me.wizButtons2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.wizButtons2.Size = New System.Drawing.Size(180, 25)
        Me.wizButtons2.TabIndex = 35
        Me.wizButtons2.Visible = False
        '
        'btnClassic2
        '
        Me.btnClassic2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClassic2.Image = CType(resources.GetObject("btnClassic2.Image"), System.Drawing.Image)
        Me.btnClassic2.Location = New System.Drawing.Point(0, 0)
        Me.btnClassic2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClassic2.Name = "btnClassic2"
        Me.btnClassic2.Size = New System.Drawing.Size(90, 25)
        Me.btnClassic2.TabIndex = 34
        Me.btnClassic2.Text = "&Classic menu"
        Me.btnClassic2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnWizardNext2
        '
        Me.btnWizardNext2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnWizardNext2.Image = CType(resources.GetObject("btnWizardNext2.Image"), System.Drawing.Image)
        Me.btnWizardNext2.Location = New System.Drawing.Point(90, 0)
        Me.btnWizardNext2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnWizardNext2.Name = "btnWizardNext2"
        Me.btnWizardNext2.Size = New System.Drawing.Size(90, 25)
        Me.btnWizardNext2.TabIndex = 32
        Me.btnWizardNext2.Text = "&Next"
        Me.btnWizardNext2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.Image = CType(resources.GetObject("Label44.Image"), System.Drawing.Image)
        Me.Label44.Location = New System.Drawing.Point(455, 11)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(32, 32)
        Me.Label44.TabIndex = 31
        '
        'lblWizardTitle
        '
        Me.lblWizardTitle.AutoSize = True
        Me.lblWizardTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWizardTitle.Location = New System.Drawing.Point(7, 17)
        Me.lblWizardTitle.Name = "lblWizardTitle"
        Me.lblWizardTitle.Size = New System.Drawing.Size(257, 21)
        Me.lblWizardTitle.TabIndex = 30
        Me.lblWizardTitle.Text = "Go Connect - Installation Wizard"
        '
        'lblWizardText
        '
        Me.lblWizardText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWizardText.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblWizardText.Location = New System.Drawing.Point(8, 84)
        Me.lblWizardText.Name = "lblWizardText"
        Me.lblWizardText.Size = New System.Drawing.Size(481, 35)
        Me.lblWizardText.TabIndex = 33
        Me.lblWizardText.Text = "Welcome to the Go Connect installation wizard."
        '
        'Label89
        '
        Me.Label89.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label89.Image = CType(resources.GetObject("Label89.Image"), System.Drawing.Image)
        Me.Label89.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label89.Location = New System.Drawing.Point(7, 167)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(481, 386)
        Me.Label89.TabIndex = 37
        Me.Label89.Text = "Press 'Classic menu' to enter the full configuration program. This will allow you" & _
    " to configure a greater range of options."
        '
        'pnlOnline
        '
        Me.pnlOnline.Controls.Add(Me.Label227)
        Me.pnlOnline.Controls.Add(Me.remoteKey)
        Me.pnlOnline.Controls.Add(Me.remoteActivate)
        Me.pnlOnline.Controls.Add(Me.Label229)
        Me.pnlOnline.Controls.Add(Me.Label226)
        Me.pnlOnline.Controls.Add(Me.Label225)
        Me.pnlOnline.Controls.Add(Me.onlineKey)
        Me.pnlOnline.Controls.Add(Me.Label106)
        Me.pnlOnline.Controls.Add(Me.Label112)
        Me.pnlOnline.Controls.Add(Me.onlineStatus)
        Me.pnlOnline.Controls.Add(Me.onlineActivate)
        Me.pnlOnline.Controls.Add(Me.Label116)
        Me.pnlOnline.Controls.Add(Me.onlineButtons)
        Me.pnlOnline.Controls.Add(Me.Label124)
        Me.pnlOnline.Controls.Add(Me.Label125)
        Me.pnlOnline.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOnline.Location = New System.Drawing.Point(0, 0)
        Me.pnlOnline.Name = "pnlOnline"
        Me.pnlOnline.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlOnline.Size = New System.Drawing.Size(496, 558)
        Me.pnlOnline.TabIndex = 17
        Me.pnlOnline.Visible = False
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(8, 243)
        Me.Label227.Name = "Label227"
        Me.Label227.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label227.Size = New System.Drawing.Size(74, 16)
        Me.Label227.TabIndex = 149
        Me.Label227.Text = "Support code:"
        '
        'remoteKey
        '
        Me.remoteKey.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.remoteKey.Location = New System.Drawing.Point(122, 243)
        Me.remoteKey.Name = "remoteKey"
        Me.remoteKey.ReadOnly = True
        Me.remoteKey.Size = New System.Drawing.Size(363, 20)
        Me.remoteKey.TabIndex = 150
        '
        'remoteActivate
        '
        Me.remoteActivate.AutoSize = True
        Me.remoteActivate.Location = New System.Drawing.Point(122, 221)
        Me.remoteActivate.Name = "remoteActivate"
        Me.remoteActivate.Size = New System.Drawing.Size(139, 17)
        Me.remoteActivate.TabIndex = 146
        Me.remoteActivate.Text = "Enable &Remote Support"
        Me.remoteActivate.UseVisualStyleBackColor = True
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.BackColor = System.Drawing.Color.Transparent
        Me.Label229.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label229.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label229.Location = New System.Drawing.Point(8, 219)
        Me.Label229.Name = "Label229"
        Me.Label229.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label229.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label229.Size = New System.Drawing.Size(46, 16)
        Me.Label229.TabIndex = 145
        Me.Label229.Text = "Service:"
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label226.Location = New System.Drawing.Point(8, 194)
        Me.Label226.Name = "Label226"
        Me.Label226.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label226.Size = New System.Drawing.Size(98, 16)
        Me.Label226.TabIndex = 144
        Me.Label226.Text = "Remote Support"
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(8, 153)
        Me.Label225.Name = "Label225"
        Me.Label225.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label225.Size = New System.Drawing.Size(65, 16)
        Me.Label225.TabIndex = 140
        Me.Label225.Text = "Access key:"
        '
        'onlineKey
        '
        Me.onlineKey.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.onlineKey.Location = New System.Drawing.Point(122, 153)
        Me.onlineKey.Name = "onlineKey"
        Me.onlineKey.ReadOnly = True
        Me.onlineKey.Size = New System.Drawing.Size(363, 20)
        Me.onlineKey.TabIndex = 141
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(8, 82)
        Me.Label106.Name = "Label106"
        Me.Label106.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label106.Size = New System.Drawing.Size(82, 16)
        Me.Label106.TabIndex = 143
        Me.Label106.Text = "Configuration"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(8, 105)
        Me.Label112.Name = "Label112"
        Me.Label112.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label112.Size = New System.Drawing.Size(40, 16)
        Me.Label112.TabIndex = 138
        Me.Label112.Text = "Status:"
        '
        'onlineStatus
        '
        Me.onlineStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.onlineStatus.Location = New System.Drawing.Point(122, 105)
        Me.onlineStatus.Name = "onlineStatus"
        Me.onlineStatus.ReadOnly = True
        Me.onlineStatus.Size = New System.Drawing.Size(363, 20)
        Me.onlineStatus.TabIndex = 139
        '
        'onlineActivate
        '
        Me.onlineActivate.AutoSize = True
        Me.onlineActivate.Location = New System.Drawing.Point(122, 131)
        Me.onlineActivate.Name = "onlineActivate"
        Me.onlineActivate.Size = New System.Drawing.Size(136, 17)
        Me.onlineActivate.TabIndex = 137
        Me.onlineActivate.Text = "Enable &Online Services"
        Me.onlineActivate.UseVisualStyleBackColor = True
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Label116.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label116.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label116.Location = New System.Drawing.Point(8, 129)
        Me.Label116.Name = "Label116"
        Me.Label116.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label116.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label116.Size = New System.Drawing.Size(46, 16)
        Me.Label116.TabIndex = 136
        Me.Label116.Text = "Service:"
        '
        'onlineButtons
        '
        Me.onlineButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.onlineButtons.ColumnCount = 2
        Me.onlineButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.onlineButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.onlineButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.onlineButtons.Controls.Add(Me.onlineSave, 0, 0)
        Me.onlineButtons.Controls.Add(Me.onlineCancel, 1, 0)
        Me.onlineButtons.Enabled = False
        Me.onlineButtons.Location = New System.Drawing.Point(304, 524)
        Me.onlineButtons.Name = "onlineButtons"
        Me.onlineButtons.RowCount = 1
        Me.onlineButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.onlineButtons.Size = New System.Drawing.Size(180, 25)
        Me.onlineButtons.TabIndex = 106
        '
        'onlineSave
        '
        Me.onlineSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.onlineSave.Image = CType(resources.GetObject("onlineSave.Image"), System.Drawing.Image)
        Me.onlineSave.Location = New System.Drawing.Point(0, 0)
        Me.onlineSave.Margin = New System.Windows.Forms.Padding(0)
        Me.onlineSave.Name = "onlineSave"
        Me.onlineSave.Size = New System.Drawing.Size(90, 25)
        Me.onlineSave.TabIndex = 150
        Me.onlineSave.Text = "&Save"
        Me.onlineSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'onlineCancel
        '
        Me.onlineCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.onlineCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.onlineCancel.Image = CType(resources.GetObject("onlineCancel.Image"), System.Drawing.Image)
        Me.onlineCancel.Location = New System.Drawing.Point(90, 0)
        Me.onlineCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.onlineCancel.Name = "onlineCancel"
        Me.onlineCancel.Size = New System.Drawing.Size(90, 25)
        Me.onlineCancel.TabIndex = 149
        Me.onlineCancel.Text = "Cancel"
        Me.onlineCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label124
        '
        Me.Label124.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label124.Image = CType(resources.GetObject("Label124.Image"), System.Drawing.Image)
        Me.Label124.Location = New System.Drawing.Point(455, 11)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(32, 32)
        Me.Label124.TabIndex = 31
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(7, 17)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(128, 21)
        Me.Label125.TabIndex = 30
        Me.Label125.Text = "Online Services"
        '
        'pnlCalendar
        '
        Me.pnlCalendar.Controls.Add(Me.Label190)
        Me.pnlCalendar.Controls.Add(Me.excUsername)
        Me.pnlCalendar.Controls.Add(Me.calStatus)
        Me.pnlCalendar.Controls.Add(Me.calForceNow)
        Me.pnlCalendar.Controls.Add(Me.Label180)
        Me.pnlCalendar.Controls.Add(Me.calLog)
        Me.pnlCalendar.Controls.Add(Me.calButtons)
        Me.pnlCalendar.Controls.Add(Me.excPassword)
        Me.pnlCalendar.Controls.Add(Me.Label181)
        Me.pnlCalendar.Controls.Add(Me.Label184)
        Me.pnlCalendar.Controls.Add(Me.excServer)
        Me.pnlCalendar.Controls.Add(Me.Label185)
        Me.pnlCalendar.Controls.Add(Me.excActivate)
        Me.pnlCalendar.Controls.Add(Me.Label186)
        Me.pnlCalendar.Controls.Add(Me.Label187)
        Me.pnlCalendar.Controls.Add(Me.Label188)
        Me.pnlCalendar.Controls.Add(Me.Label194)
        Me.pnlCalendar.Controls.Add(Me.Label195)
        Me.pnlCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCalendar.Location = New System.Drawing.Point(0, 0)
        Me.pnlCalendar.Name = "pnlCalendar"
        Me.pnlCalendar.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlCalendar.Size = New System.Drawing.Size(496, 558)
        Me.pnlCalendar.TabIndex = 23
        Me.pnlCalendar.Visible = False
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(8, 162)
        Me.Label190.Name = "Label190"
        Me.Label190.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label190.Size = New System.Drawing.Size(40, 16)
        Me.Label190.TabIndex = 114
        Me.Label190.Text = "Status:"
        '
        'excUsername
        '
        Me.excUsername.Location = New System.Drawing.Point(123, 210)
        Me.excUsername.Name = "excUsername"
        Me.excUsername.Size = New System.Drawing.Size(149, 20)
        Me.excUsername.TabIndex = 115
        '
        'calStatus
        '
        Me.calStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.calStatus.Location = New System.Drawing.Point(123, 162)
        Me.calStatus.Name = "calStatus"
        Me.calStatus.ReadOnly = True
        Me.calStatus.Size = New System.Drawing.Size(362, 20)
        Me.calStatus.TabIndex = 115
        '
        'calForceNow
        '
        Me.calForceNow.Location = New System.Drawing.Point(304, 132)
        Me.calForceNow.Name = "calForceNow"
        Me.calForceNow.Size = New System.Drawing.Size(102, 23)
        Me.calForceNow.TabIndex = 111
        Me.calForceNow.Text = "&Force now"
        Me.calForceNow.UseVisualStyleBackColor = True
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.Location = New System.Drawing.Point(8, 349)
        Me.Label180.Name = "Label180"
        Me.Label180.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label180.Size = New System.Drawing.Size(28, 16)
        Me.Label180.TabIndex = 116
        Me.Label180.Text = "Log:"
        '
        'calLog
        '
        Me.calLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.calLog.FormattingEnabled = True
        Me.calLog.IntegralHeight = False
        Me.calLog.Location = New System.Drawing.Point(123, 347)
        Me.calLog.Name = "calLog"
        Me.calLog.Size = New System.Drawing.Size(362, 168)
        Me.calLog.TabIndex = 117
        '
        'calButtons
        '
        Me.calButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.calButtons.ColumnCount = 2
        Me.calButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.calButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.calButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.calButtons.Controls.Add(Me.calSave, 0, 0)
        Me.calButtons.Controls.Add(Me.calCancel, 1, 0)
        Me.calButtons.Location = New System.Drawing.Point(304, 524)
        Me.calButtons.Name = "calButtons"
        Me.calButtons.RowCount = 1
        Me.calButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.calButtons.Size = New System.Drawing.Size(180, 25)
        Me.calButtons.TabIndex = 144
        '
        'calSave
        '
        Me.calSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.calSave.Image = CType(resources.GetObject("calSave.Image"), System.Drawing.Image)
        Me.calSave.Location = New System.Drawing.Point(0, 0)
        Me.calSave.Margin = New System.Windows.Forms.Padding(0)
        Me.calSave.Name = "calSave"
        Me.calSave.Size = New System.Drawing.Size(90, 25)
        Me.calSave.TabIndex = 116
        Me.calSave.Text = "&Save"
        Me.calSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'calCancel
        '
        Me.calCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.calCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.calCancel.Image = CType(resources.GetObject("calCancel.Image"), System.Drawing.Image)
        Me.calCancel.Location = New System.Drawing.Point(90, 0)
        Me.calCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.calCancel.Name = "calCancel"
        Me.calCancel.Size = New System.Drawing.Size(90, 25)
        Me.calCancel.TabIndex = 117
        Me.calCancel.Text = "Cancel"
        Me.calCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'excPassword
        '
        Me.excPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.excPassword.Location = New System.Drawing.Point(360, 210)
        Me.excPassword.Name = "excPassword"
        Me.excPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.excPassword.Size = New System.Drawing.Size(125, 20)
        Me.excPassword.TabIndex = 117
        Me.excPassword.UseSystemPasswordChar = True
        '
        'Label181
        '
        Me.Label181.Location = New System.Drawing.Point(251, 210)
        Me.Label181.Name = "Label181"
        Me.Label181.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label181.Size = New System.Drawing.Size(103, 16)
        Me.Label181.TabIndex = 116
        Me.Label181.Text = "Pass&word:"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(8, 210)
        Me.Label184.Name = "Label184"
        Me.Label184.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label184.Size = New System.Drawing.Size(58, 16)
        Me.Label184.TabIndex = 114
        Me.Label184.Text = "User&name:"
        '
        'excServer
        '
        Me.excServer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.excServer.Location = New System.Drawing.Point(123, 186)
        Me.excServer.Name = "excServer"
        Me.excServer.Size = New System.Drawing.Size(362, 20)
        Me.excServer.TabIndex = 113
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(8, 186)
        Me.Label185.Name = "Label185"
        Me.Label185.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label185.Size = New System.Drawing.Size(92, 16)
        Me.Label185.TabIndex = 112
        Me.Label185.Text = "Exchange Ser&ver:"
        '
        'excActivate
        '
        Me.excActivate.AutoSize = True
        Me.excActivate.Location = New System.Drawing.Point(123, 137)
        Me.excActivate.Name = "excActivate"
        Me.excActivate.Size = New System.Drawing.Size(168, 17)
        Me.excActivate.TabIndex = 110
        Me.excActivate.Text = "Activate &Exchange integration"
        Me.excActivate.UseVisualStyleBackColor = True
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.BackColor = System.Drawing.Color.Transparent
        Me.Label186.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label186.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label186.Location = New System.Drawing.Point(8, 138)
        Me.Label186.Name = "Label186"
        Me.Label186.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label186.Size = New System.Drawing.Size(46, 13)
        Me.Label186.TabIndex = 135
        Me.Label186.Text = "Service:"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.Location = New System.Drawing.Point(8, 57)
        Me.Label187.Name = "Label187"
        Me.Label187.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label187.Size = New System.Drawing.Size(119, 16)
        Me.Label187.TabIndex = 133
        Me.Label187.Text = "Microsoft Exchange"
        '
        'Label188
        '
        Me.Label188.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label188.BackColor = System.Drawing.Color.Transparent
        Me.Label188.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label188.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label188.Location = New System.Drawing.Point(8, 81)
        Me.Label188.Name = "Label188"
        Me.Label188.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label188.Size = New System.Drawing.Size(477, 32)
        Me.Label188.TabIndex = 132
        Me.Label188.Text = "Configure this section to integrate to users' calendars in Microsoft Exchange. Th" & _
    "is will use appointments and Out-Of-Office settings to manage users availability" & _
    "."
        '
        'Label194
        '
        Me.Label194.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label194.Image = My.Resources.Resources.CalendarInt32
        Me.Label194.Location = New System.Drawing.Point(455, 11)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(32, 32)
        Me.Label194.TabIndex = 31
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.Location = New System.Drawing.Point(7, 17)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(168, 21)
        Me.Label195.TabIndex = 30
    End Sub
End Class
