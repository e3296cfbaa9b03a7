<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class editDeviceDE
    Inherits UCConfig.frmEdit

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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbTenantId = New System.Windows.Forms.ComboBox()
        Me.lcmbTenant = New System.Windows.Forms.Label()
        Me.chkPbxAvailability = New System.Windows.Forms.CheckBox()
        Me.chkPrivacy = New System.Windows.Forms.CheckBox()
        Me.txtUserId = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.lPassword = New System.Windows.Forms.Label()
        Me.chkHide = New System.Windows.Forms.CheckBox()
        Me.cmbDepartment = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDDI = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtShortName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.chkRequiresUser = New System.Windows.Forms.CheckBox()
        Me.chkUsePbxName = New System.Windows.Forms.CheckBox()
        Me.chkDontMonitor = New System.Windows.Forms.CheckBox()
        Me.chkMainNumber = New System.Windows.Forms.CheckBox()
        Me.chkIgnoreAnswer = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.chkAnalog = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.cmbTenantId)
        Me.Panel1.Controls.Add(Me.lcmbTenant)
        Me.Panel1.Controls.Add(Me.chkPbxAvailability)
        Me.Panel1.Controls.Add(Me.chkPrivacy)
        Me.Panel1.Controls.Add(Me.txtUserId)
        Me.Panel1.Controls.Add(Me.txtPassword)
        Me.Panel1.Controls.Add(Me.lPassword)
        Me.Panel1.Controls.Add(Me.chkHide)
        Me.Panel1.Controls.Add(Me.cmbDepartment)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txtDDI)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtName)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtShortName)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtState)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.chkRequiresUser)
        Me.Panel1.Controls.Add(Me.chkUsePbxName)
        Me.Panel1.Controls.Add(Me.chkDontMonitor)
        Me.Panel1.Controls.Add(Me.chkMainNumber)
        Me.Panel1.Controls.Add(Me.chkIgnoreAnswer)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtEmail)
        Me.Panel1.Controls.Add(Me.chkAnalog)
        Me.Panel1.Location = New System.Drawing.Point(8, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(467, 347)
        Me.Panel1.TabIndex = 4
        '
        'cmbTenantId
        '
        Me.cmbTenantId.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTenantId.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTenantId.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTenantId.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTenantId.FormattingEnabled = True
        Me.cmbTenantId.Location = New System.Drawing.Point(122, 169)
        Me.cmbTenantId.Name = "cmbTenantId"
        Me.cmbTenantId.Size = New System.Drawing.Size(330, 21)
        Me.cmbTenantId.TabIndex = 13
        Me.cmbTenantId.Visible = False
        '
        'lcmbTenant
        '
        Me.lcmbTenant.AutoSize = True
        Me.lcmbTenant.Location = New System.Drawing.Point(20, 172)
        Me.lcmbTenant.Name = "lcmbTenant"
        Me.lcmbTenant.Size = New System.Drawing.Size(44, 13)
        Me.lcmbTenant.TabIndex = 12
        Me.lcmbTenant.Text = "&Tenant:"
        Me.lcmbTenant.Visible = False
        '
        'chkPbxAvailability
        '
        Me.chkPbxAvailability.AutoSize = True
        Me.chkPbxAvailability.Location = New System.Drawing.Point(23, 318)
        Me.chkPbxAvailability.Name = "chkPbxAvailability"
        Me.chkPbxAvailability.Size = New System.Drawing.Size(117, 17)
        Me.chkPbxAvailability.TabIndex = 17
        Me.chkPbxAvailability.Text = "Handset a&vailability"
        Me.chkPbxAvailability.UseVisualStyleBackColor = True
        '
        'chkPrivacy
        '
        Me.chkPrivacy.AutoSize = True
        Me.chkPrivacy.Location = New System.Drawing.Point(234, 295)
        Me.chkPrivacy.Name = "chkPrivacy"
        Me.chkPrivacy.Size = New System.Drawing.Size(138, 17)
        Me.chkPrivacy.TabIndex = 21
        Me.chkPrivacy.Text = "Keep call details &private"
        Me.chkPrivacy.UseVisualStyleBackColor = True
        '
        'txtUserId
        '
        Me.txtUserId.Location = New System.Drawing.Point(122, 143)
        Me.txtUserId.Name = "txtUserId"
        Me.txtUserId.Size = New System.Drawing.Size(139, 20)
        Me.txtUserId.TabIndex = 11
        Me.txtUserId.Visible = False
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(122, 143)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(139, 20)
        Me.txtPassword.TabIndex = 11
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'lPassword
        '
        Me.lPassword.AutoSize = True
        Me.lPassword.Location = New System.Drawing.Point(20, 146)
        Me.lPassword.Name = "lPassword"
        Me.lPassword.Size = New System.Drawing.Size(56, 13)
        Me.lPassword.TabIndex = 10
        Me.lPassword.Text = "&Password:"
        '
        'chkHide
        '
        Me.chkHide.AutoSize = True
        Me.chkHide.Location = New System.Drawing.Point(23, 295)
        Me.chkHide.Name = "chkHide"
        Me.chkHide.Size = New System.Drawing.Size(79, 17)
        Me.chkHide.TabIndex = 16
        Me.chkHide.Text = "&Hide status"
        Me.chkHide.UseVisualStyleBackColor = True
        '
        'cmbDepartment
        '
        Me.cmbDepartment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbDepartment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbDepartment.FormattingEnabled = True
        Me.cmbDepartment.Location = New System.Drawing.Point(122, 90)
        Me.cmbDepartment.Name = "cmbDepartment"
        Me.cmbDepartment.Size = New System.Drawing.Size(330, 21)
        Me.cmbDepartment.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 93)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 13)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Depa&rtment:"
        '
        'txtDDI
        '
        Me.txtDDI.Location = New System.Drawing.Point(122, 117)
        Me.txtDDI.Name = "txtDDI"
        Me.txtDDI.Size = New System.Drawing.Size(139, 20)
        Me.txtDDI.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "&DDI number:"
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(122, 64)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(330, 20)
        Me.txtName.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "&Name:"
        '
        'txtShortName
        '
        Me.txtShortName.Location = New System.Drawing.Point(122, 39)
        Me.txtShortName.Name = "txtShortName"
        Me.txtShortName.Size = New System.Drawing.Size(139, 20)
        Me.txtShortName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "N&umber:"
        '
        'txtState
        '
        Me.txtState.Enabled = False
        Me.txtState.Location = New System.Drawing.Point(122, 13)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(139, 20)
        Me.txtState.TabIndex = 91
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 90
        Me.Label5.Text = "State:"
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.Image = My.Resources.Resources.DeviceDE32
        Me.Label30.Location = New System.Drawing.Point(423, 13)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(32, 32)
        Me.Label30.TabIndex = 35
        '
        'chkRequiresUser
        '
        Me.chkRequiresUser.AutoSize = True
        Me.chkRequiresUser.Location = New System.Drawing.Point(234, 272)
        Me.chkRequiresUser.Name = "chkRequiresUser"
        Me.chkRequiresUser.Size = New System.Drawing.Size(137, 17)
        Me.chkRequiresUser.TabIndex = 20
        Me.chkRequiresUser.Text = "Requires &logged in user"
        Me.chkRequiresUser.UseVisualStyleBackColor = True
        '
        'chkUsePbxName
        '
        Me.chkUsePbxName.AutoSize = True
        Me.chkUsePbxName.Checked = True
        Me.chkUsePbxName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUsePbxName.Location = New System.Drawing.Point(234, 249)
        Me.chkUsePbxName.Name = "chkUsePbxName"
        Me.chkUsePbxName.Size = New System.Drawing.Size(182, 17)
        Me.chkUsePbxName.TabIndex = 19
        Me.chkUsePbxName.Text = "Use &name from telephone system"
        Me.chkUsePbxName.UseVisualStyleBackColor = True
        '
        'chkDontMonitor
        '
        Me.chkDontMonitor.AutoSize = True
        Me.chkDontMonitor.Location = New System.Drawing.Point(234, 226)
        Me.chkDontMonitor.Name = "chkDontMonitor"
        Me.chkDontMonitor.Size = New System.Drawing.Size(95, 17)
        Me.chkDontMonitor.TabIndex = 18
        Me.chkDontMonitor.Text = "Do not &monitor"
        Me.chkDontMonitor.UseVisualStyleBackColor = True
        '
        'chkMainNumber
        '
        Me.chkMainNumber.AutoSize = True
        Me.chkMainNumber.Location = New System.Drawing.Point(23, 272)
        Me.chkMainNumber.Name = "chkMainNumber"
        Me.chkMainNumber.Size = New System.Drawing.Size(128, 17)
        Me.chkMainNumber.TabIndex = 15
        Me.chkMainNumber.Text = "&Used as main number"
        Me.chkMainNumber.UseVisualStyleBackColor = True
        '
        'chkIgnoreAnswer
        '
        Me.chkIgnoreAnswer.AutoSize = True
        Me.chkIgnoreAnswer.Location = New System.Drawing.Point(23, 226)
        Me.chkIgnoreAnswer.Name = "chkIgnoreAnswer"
        Me.chkIgnoreAnswer.Size = New System.Drawing.Size(143, 17)
        Me.chkIgnoreAnswer.TabIndex = 13
        Me.chkIgnoreAnswer.Text = "Ignore ans&wer messages"
        Me.chkIgnoreAnswer.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 205)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Options"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(122, 143)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(139, 20)
        Me.txtEmail.TabIndex = 11
        Me.txtEmail.Visible = False
        '
        'chkAnalog
        '
        Me.chkAnalog.AutoSize = True
        Me.chkAnalog.Location = New System.Drawing.Point(23, 249)
        Me.chkAnalog.Name = "chkAnalog"
        Me.chkAnalog.Size = New System.Drawing.Size(137, 17)
        Me.chkAnalog.TabIndex = 14
        Me.chkAnalog.Text = "&Analog handset/Mobex"
        Me.chkAnalog.UseVisualStyleBackColor = True
        '
        'editDeviceDE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 421)
        Me.Controls.Add(Me.Panel1)
        Me.MinimumSize = New System.Drawing.Size(350, 380)
        Me.Name = "editDeviceDE"
        Me.Text = "Extension"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtDDI As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkMainNumber As System.Windows.Forms.CheckBox
    Friend WithEvents chkIgnoreAnswer As System.Windows.Forms.CheckBox
    Friend WithEvents chkRequiresUser As System.Windows.Forms.CheckBox
    Friend WithEvents chkUsePbxName As System.Windows.Forms.CheckBox
    Friend WithEvents chkDontMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents chkAnalog As System.Windows.Forms.CheckBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cmbDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents txtShortName As System.Windows.Forms.TextBox
    Public WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents chkHide As System.Windows.Forms.CheckBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lPassword As System.Windows.Forms.Label
    Friend WithEvents txtUserId As System.Windows.Forms.TextBox
    Friend WithEvents chkPrivacy As System.Windows.Forms.CheckBox
    Friend WithEvents chkPbxAvailability As System.Windows.Forms.CheckBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents cmbTenantId As System.Windows.Forms.ComboBox
    Friend WithEvents lcmbTenant As System.Windows.Forms.Label
End Class
