' Fills and tracks a device editing form that responds to the DrawValues and SaveValues events.
' DrawValues moves Panel1 onto the first tab and fills the department and tenant combo boxes from
' global lists. Each change handler takes a field name from the sending control's name and records
' the new value in m_NewValues. SaveValues sets m_Cancel when the short name is blank.
Imports UCClient

Public Class editDeviceDG
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub editUser_DrawValues() Handles Me.DrawValues
        ' Errors go to DealError, and Resume Next continues with the statement after the failing
        ' one; GoTo ex skips the handler on normal entry.
        On Error GoTo oops
        GoTo ex
oops:
        DealError(Err.Description & "  @  editDeviceDG.DrawValues")
        Resume Next
ex:
        Panel1.Parent = Me.TabPage1
        Panel1.Location = New Point(0, 0)
        Me.TabPage1.Text = "Agent"
        Dim obj As dbPacket
        cmbDepartment.Items.Clear()
        If Not gDepartments Is Nothing Then
            For Each obj In gDepartments
                obj.ToStringName = "Name"
                cmbDepartment.Items.Add(obj)
            Next
        End If

        cmbTenantId.Items.Clear()
        ' Tenants are offered only when they are shown and the global tenant id is "*". The first
        ' entry, "(None)", has an empty Id.
        If gShowTenants And gTenantId = "*" Then
            obj = New dbPacket("Tenant")
            obj.Value("Id", Nothing) = ""
            obj.Value("Name", Nothing) = QT("(None)", False, "", "")
            obj.ToStringName = "Name"
            cmbTenantId.Items.Add(obj)
            For Each obj In gTenants
                obj.ToStringName = "Name"
                cmbTenantId.Items.Add(obj)
            Next
            If m_Entity.Value("TenantId", Nothing) <> "*" Then SetComboId(cmbTenantId, CStr(m_Entity.Value("TenantId", Nothing)))
            lcmbTenant.Visible = True
            cmbTenantId.Visible = True
        End If
    End Sub
    Private Sub cmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles _
            cmbTenantId.SelectedIndexChanged

        On Error GoTo oops
        GoTo ex
oops:
        DealError(Err.Description & "  @  editDeviceDE.cmb_SelectedIndexChanged")
        Resume Next
ex:
        ' Mid from position 4 drops the three-letter prefix, so cmbTenantId writes the TenantId
        ' field; control names must match record fields.
        Dim sFld As String = Mid(sender.name, 4)
        m_NewValues.Value(sFld, True) = CType(sender, ComboBox).SelectedItem.Id
    End Sub
    Private Sub txt_TextChanged(sender As Object, e As System.EventArgs) Handles txtState.TextChanged, cmbDepartment.TextChanged, txtName.TextChanged, txtShortName.TextChanged, txtDDI.TextChanged

        On Error GoTo oops
        GoTo ex
oops:
        DealError(Err.Description & "  @  editDeviceDG.txt_TextChanged")
        Resume Next
ex:
        Dim sFld As String = Mid(sender.name, 4)
        m_NewValues.Value(sFld, True) = sender.text
        ' Unchecking raises chk_CheckStateChanged, which sets the font to Regular, so the Bold
        ' font must be set after it.
        If chkUsePbxName.Checked And sender.name = "txtName" Then
            chkUsePbxName.Checked = False
            chkUsePbxName.Font = New Font(chkUsePbxName.Font, FontStyle.Bold)
        End If
    End Sub
    Private Sub chk_CheckStateChanged(sender As Object, e As System.EventArgs) Handles chkUsePbxName.CheckStateChanged, chkDontMonitor.CheckStateChanged, chkHide.CheckStateChanged

        On Error GoTo oops
        GoTo ex
oops:
        DealError(Err.Description & "  @  editDeviceDG.chk_CheckStateChanged")
        Resume Next
ex:
        Dim sFld As String = Mid(sender.name, 4)
        ' Checked boxes store "1" and unchecked ones an empty string, so chkHide writes Hide.
        m_NewValues.Value(sFld, True) = IIf(sender.checked, "1", "")
        If sender.name = "chkUsePbxName" Then
            chkUsePbxName.Font = New Font(chkUsePbxName.Font, FontStyle.Regular)
        End If
    End Sub
    Private Sub editDevice_SaveValues() Handles Me.SaveValues

        On Error GoTo oops
        GoTo ex
oops:
        DealError(Err.Description & "  @  editDeviceDE.editDevice_SaveValues")
        Resume Next
ex:
        ' A short name of only spaces counts as empty and cancels the save.
        m_Cancel = Len(Trim(txtShortName.Text)) = 0
    End Sub
End Class
