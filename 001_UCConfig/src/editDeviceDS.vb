' Edit form for a device record, built on frmEdit. On DrawValues it fills the department combo
' and, only when tenants are shown and the current tenant is "*", the tenant combo. Each control
' event writes its value into m_NewValues, keyed by the control name minus its three-letter
' prefix. SaveValues sets m_Cancel when the short name is blank.
Imports UCClient

Public Class editDeviceDS
    Inherits frmEdit

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub editUser_DrawValues() Handles Me.DrawValues
        ' Any error is passed to DealError, and Resume Next carries on with the following
        ' statement, so one failing step does not stop the rest.
        On Error GoTo err_
        GoTo skip_err_
err_:
        DealError(Err.Description & "  @  editDeviceDE.DrawValues")
        Resume Next
skip_err_:

        Panel1.Parent = TabPage1
        Panel1.Location = New Point(0, 0)
        TabPage1.Text = "Speed dial"

        cmbDepartment.Items.Clear()
        If Not gDepartments Is Nothing Then
            With gDepartments
                For Each o As dbPacket In gDepartments
                    o.ToStringName = "Name"
                    cmbDepartment.Items.Add(o)
                Next
            End With
        End If
        cmbTenantId.Items.Clear()
        ' In any other case the tenant combo is left empty and its visibility is not changed here.
        If gShowTenants And gTenantId = "*" Then
            ' add the default blank
            Dim o As New dbPacket("Tenant")
            ' A first entry with Id "" lets the user choose "(None)".
            o.Value("Id", Nothing) = ""
            o.Value("Name", Nothing) = QT("(None)", False, "", "")
            o.ToStringName = "Name"
            cmbTenantId.Items.Add(o)

            With gTenants
                For Each o In gTenants
                    o.ToStringName = "Name"
                    cmbTenantId.Items.Add(o)
                Next
            End With
            ' A record whose tenant is "*" gets no preselected tenant.
            If m_Entity.Value("TenantId", Nothing) <> "*" Then
                SetComboId(cmbTenantId, m_Entity.Value("TenantId", Nothing))
            End If
            lcmbTenant.Visible = True
            cmbTenantId.Visible = True
        End If
    End Sub

    Private Sub cmb_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbTenantId.SelectedIndexChanged
        On Error GoTo err_
        GoTo skip_err_
err_:
        DealError(Err.Description & "  @  editDeviceDE.cmb_SelectedIndexChanged")
        Resume Next
skip_err_:

        ' Mid from position 4 drops the prefix, so "cmbTenantId" becomes the key "TenantId".
        Dim strName As String = Mid(sender.name, 4)
        m_NewValues.Value(strName, True) = CType(sender, ComboBox).SelectedItem.Id
    End Sub

    Private Sub txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtState.TextChanged, txtShortName.TextChanged, txtName.TextChanged, cmbDepartment.TextChanged
        On Error GoTo err_
        GoTo skip_err_
err_:
        DealError(Err.Description & "  @  editDeviceDE.txt_TextChanged")
        Resume Next
skip_err_:

        Dim strName As String = Mid(sender.name, 4)
        m_NewValues.Value(strName, True) = sender.text
        ' Unchecking runs chk_CheckStateChanged at once, which stores "" and sets the font to
        ' Regular; the Bold on the next line comes after that, so the bold font stays.
        If chkUsePbxName.Checked And sender.name = "txtName" Then
            chkUsePbxName.Checked = False
            chkUsePbxName.Font = New Font(chkUsePbxName.Font, FontStyle.Bold)
        End If
    End Sub

    Private Sub chk_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUsePbxName.CheckStateChanged, chkDontMonitor.CheckStateChanged, chkHide.CheckStateChanged
        On Error GoTo err_
        GoTo skip_err_
err_:
        DealError(Err.Description & "  @  editDeviceDA.chk_CheckStateChanged")
        Resume Next
skip_err_:

        Dim strName As String = Mid(sender.name, 4)
        ' Checked is stored as "1" and unchecked as "".
        m_NewValues.Value(strName, True) = IIf(sender.checked, "1", "")
        If sender.name = "chkUsePbxName" Then
            chkUsePbxName.Font = New Font(chkUsePbxName.Font, FontStyle.Regular)
        End If
    End Sub

    Private Sub editDevice_SaveValues() Handles Me.SaveValues
        On Error GoTo err_
        GoTo skip_err_
err_:
        DealError(Err.Description & "  @  editDeviceDE.editDevice_SaveValues")
        Resume Next
skip_err_:

        ' Whitespace counts as empty, so "  " trims to length 0 and cancels the save.
        m_Cancel = (Len(Trim(txtShortName.Text)) = 0)
    End Sub
End Class
