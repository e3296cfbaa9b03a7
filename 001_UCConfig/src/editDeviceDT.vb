' Edit form for a device record, shown on a tab titled "Trunk". DrawValues fills the department
' and tenant lists. Each control's change handler then records its value into m_NewValues, keyed
' by the control name with its three-letter prefix removed. SaveValues cancels the save when the
' short name is blank.
Imports UCClient

Public Class editDeviceDT

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub editUser_DrawValues() Handles MyBase.DrawValues
        ' Any error is reported through DealError, and Resume Next then continues with the
        ' statement after the one that failed.
        On Error GoTo perror

        GoTo skipError
perror:
        DealError(Err.Description & "  @  editDeviceDE.DrawValues")
        Resume Next
skipError:

        Panel1.Parent = TabPage1
        Panel1.Location = New Point(0, 0)
        TabPage1.Text = "Trunk"

        cmbDepartment.Items.Clear()
        If Not gDepartments Is Nothing Then
            For Each dbp As dbPacket In gDepartments
                dbp.ToStringName = "Name"
                cmbDepartment.Items.Add(dbp)
            Next
        End If

        cmbTenantId.Items.Clear()
        ' The tenant picker appears only when tenants are shown and gTenantId is "*". The first
        ' item, "(None)", has an empty Id.
        If gShowTenants And gTenantId = "*" Then
            Dim dbpTenant As dbPacket = New dbPacket("Tenant")
            dbpTenant.Value("Id") = ""
            dbpTenant.Value("Name") = QT("(None)")
            dbpTenant.ToStringName = "Name"
            cmbTenantId.Items.Add(dbpTenant)

            For Each dbp As dbPacket In gTenants
                dbp.ToStringName = "Name"
                cmbTenantId.Items.Add(dbp)
            Next

            ' A stored TenantId of "*" selects nothing, so the combo starts with no selection.
            If m_Entity.Value("TenantId") <> "*" Then SetComboId(cmbTenantId, CStr(m_Entity.Value("TenantId")))

            lcmbTenant.Visible = True
            cmbTenantId.Visible = True
        End If
    End Sub

    Private Sub cmb_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTenantId.SelectedIndexChanged
        On Error GoTo perror
        GoTo skipError
perror:
        DealError(Err.Description & "  @  editDeviceDE.cmb_SelectedIndexChanged")
        Resume Next
skipError:

        ' Mid from position 4 drops the prefix, so cmbTenantId becomes "TenantId". Choosing
        ' "(None)" stores an empty Id.
        Dim s As String = Mid(sender.name, 4)
        m_NewValues.Value(s, True) = CType(sender, ComboBox).SelectedItem.Id

    End Sub

    Private Sub txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtState.TextChanged, txtName.TextChanged, txtShortName.TextChanged, cmbDepartment.TextChanged
        On Error GoTo perror
        GoTo skipError
perror:
        DealError(Err.Description & "  @  editDeviceDE.txt_TextChanged")
        Resume Next
skipError:

        Dim s As String = Mid(sender.name, 4)
        m_NewValues.Value(s, True) = sender.text

        ' Unchecking here fires chk_CheckStateChanged straight away, which sets the font to
        ' Regular. The Bold on the next line is applied after that, so it stays.
        If chkUsePbxName.Checked And sender.name = "txtName" Then
            chkUsePbxName.Checked = False
            chkUsePbxName.Font = New Font(chkUsePbxName.Font, FontStyle.Bold)
        End If
    End Sub

    Private Sub chk_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDontMonitor.CheckStateChanged, chkUsePbxName.CheckStateChanged, chkHide.CheckStateChanged, chkInternal.CheckStateChanged
        On Error GoTo perror
        GoTo skipError
perror:
        DealError(Err.Description & "  @  editDeviceDA.chk_CheckStateChanged")
        Resume Next
skipError:

        Dim s As String = Mid(sender.name, 4)
        ' Checked is stored as "1" and unchecked as "".
        m_NewValues.Value(s, True) = IIf(sender.checked, "1", "")

        If sender.name = "chkUsePbxName" Then
            chkUsePbxName.Font = New Font(chkUsePbxName.Font, FontStyle.Regular)
        End If
    End Sub

    Private Sub editDevice_SaveValues() Handles MyBase.SaveValues
        On Error GoTo perror
        GoTo skipError
perror:
        DealError(Err.Description & "  @  editDeviceDE.editDevice_SaveValues")
        Resume Next
skipError:

        ' A short name that is empty or only spaces sets m_Cancel to True.
        m_Cancel = (Len(Trim(txtShortName.Text)) = 0)
    End Sub

End Class
