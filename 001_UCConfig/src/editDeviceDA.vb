''' <summary>
''' Edit form for a device record that fills the department and tenant combo boxes when values are
''' drawn, then records each user edit in m_NewValues. Every change handler derives the field name
''' by dropping the control's three-letter prefix, so control names must match field names. Errors
''' in any handler go to DealError and execution resumes at the next statement.
''' </summary>
Public Class editDeviceDA
    Inherits frmEdit


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    Private Sub editUser_DrawValues() Handles Me.DrawValues
        On Error GoTo ErrorHandler

        ' Moves Panel1 onto TabPage1 at its top-left corner.
        Me.Panel1.Parent = Me.TabPage1
        Me.Panel1.Location = New Point(0, 0)
        Me.TabPage1.Text = "Agent"

        Me.cmbDepartment.Items.Clear()
        If gDepartments IsNot Nothing Then
            Dim d As UCClient.dbPacket
            For Each d In gDepartments
                ' Makes the combo show each packet's Name field.
                d.ToStringName = "Name"
                Me.cmbDepartment.Items.Add(d)
            Next
        End If

        Me.cmbTenantId.Items.Clear()
        If gShowTenants And gTenantId = "*" Then
            ' Adds a "(None)" entry with an empty Id, but only when tenants are shown and
            ' gTenantId is "*".
            Dim d As UCClient.dbPacket = New UCClient.dbPacket("Tenant")
            d.Value("Id", Nothing) = ""
            d.Value("Name", Nothing) = QT("(None)", False, "", "")
            d.ToStringName = "Name"
            Me.cmbTenantId.Items.Add(d)
            For Each d In gTenants
                d.ToStringName = "Name"
                Me.cmbTenantId.Items.Add(d)
            Next
            ' A TenantId of "*" leaves no tenant selected.
            If m_Entity.Value("TenantId", Nothing) <> "*" Then SetComboId(cmbTenantId, m_Entity.Value("TenantId", Nothing))
            lcmbTenant.Visible = True
            cmbTenantId.Visible = True
        End If

        Exit Sub
ErrorHandler:
        DealError(Err.Description & "  @  editDeviceDA.DrawValues")
        Resume Next
    End Sub
    Private Sub cmb_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTenantId.SelectedIndexChanged
        On Error GoTo ErrorHandler
        ' For example, "cmbTenantId" becomes "TenantId".
        Dim n As String = Mid(sender.name, 4)
        ' Stores the tenant's Id, not its displayed text.
        m_NewValues.Value(n, True) = CType(sender, ComboBox).SelectedItem.Id
        Exit Sub
ErrorHandler:
        DealError(Err.Description & "  @  editDeviceDE.cmb_SelectedIndexChanged")
        Resume Next
    End Sub
    ''' <summary>
    ''' cmbDepartment is handled here, so the department is saved as text.
    ''' </summary>
    Private Sub txt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.TextChanged, txtShortName.TextChanged, cmbDepartment.TextChanged, txtState.TextChanged, txtDDI.TextChanged
        On Error GoTo ErrorHandler
        Dim n As String = Mid(sender.name, 4)
        m_NewValues.Value(n, True) = sender.text
        ' Unchecking fires chk_CheckStateChanged, which sets a regular font, so the bold must be
        ' applied afterwards.
        If chkUsePbxName.Checked And sender.name = "txtName" Then
            chkUsePbxName.Checked = False
            chkUsePbxName.Font = New System.Drawing.Font(chkUsePbxName.Font, System.Drawing.FontStyle.Bold)
        End If
        Exit Sub
ErrorHandler:
        DealError(Err.Description & "  @  editDeviceDA.txt_TextChanged")
        Resume Next
    End Sub
    Private Sub chk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUsePbxName.CheckStateChanged, chkDontMonitor.CheckStateChanged, chkHide.CheckStateChanged
        On Error GoTo ErrorHandler
        Dim n As String = Mid(sender.name, 4)
        ' Checked is saved as "1" and unchecked as an empty string.
        m_NewValues.Value(n, True) = IIf(sender.checked, "1", "")
        If sender.name = "chkUsePbxName" Then
            chkUsePbxName.Font = New System.Drawing.Font(chkUsePbxName.Font, System.Drawing.FontStyle.Regular)
        End If
        Exit Sub
ErrorHandler:
        DealError(Err.Description & "  @  editDeviceDA.chk_CheckStateChanged")
        Resume Next
    End Sub
End Class
