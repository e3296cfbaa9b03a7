' Provides the device edit form, built on frmEdit, which it fills through the DrawValues event and
' checks through the SaveValues event. Each change a user makes is written into m_NewValues under
' the control's name minus its three-letter prefix, so control names must match the entity's field
' names. Saving is cancelled while the short name is blank.
Imports UCClient

Public Class editDeviceDP
    Inherits UCConfig.frmEdit

    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub editUser_DrawValues() Handles Me.DrawValues
        ' The GoTo out skips the handler on the normal path, and after DealError reports a
        ' failure, Resume Next continues with the statement after the one that failed.
        On Error GoTo ER

        GoTo out
ER:     DealError(Err.Description & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod.Name)
        Resume Next
out:

        Panel1.Parent = Me.TabPage1
        Panel1.Location = New Point(0, 0)
        Me.TabPage1.Text = "Park"

        Dim oRestriction As dbPacket
        Me.cmbDepartment.Items.Clear()
        If gDepartments IsNot Nothing Then
            For Each oRestriction In gDepartments
                oRestriction.ToStringName = "Name"
                cmbDepartment.Items.Add(oRestriction)
            Next

        End If

        Me.cmbTenantId.Items.Clear()
        ' The tenant picker is filled and shown only when gShowTenants is set and gTenantId is
        ' "*".
        If gShowTenants And gTenantId = "*" Then
            oRestriction = New dbPacket("Tenant")
            ' The first entry, "(None)", has an empty Id, so choosing it stores "" as TenantId.
            oRestriction.Value("Id") = ""
            oRestriction.Value("Name") = QT("(None)")
            oRestriction.ToStringName = "Name"
            Me.cmbTenantId.Items.Add(oRestriction)
            For Each oRestriction In gTenants
                oRestriction.ToStringName = "Name"
                cmbTenantId.Items.Add(oRestriction)
            Next
            ' The entity's tenant is preselected unless its TenantId is the "*" value.
            If Me.m_Entity.Value("TenantId") <> "*" Then SetComboId(Me.cmbTenantId, Me.m_Entity.Value("TenantId"))

            lcmbTenant.Visible = True
            cmbTenantId.Visible = True
        End If


    End Sub

    Private Sub cmb_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTenantId.SelectedIndexChanged
        On Error GoTo ER

        GoTo out
ER:     DealError(Err.Description & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod.Name)
        Resume Next
out:

        Dim sField As String

        ' Mid from position 4 drops the prefix, so "cmbTenantId" becomes "TenantId".
        sField = Mid(sender.name, 4)
        Me.m_NewValues.Value(sField) = CType((sender.SelectedItem), dbPacket).Id

    End Sub

    Private Sub txt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDepartment.TextChanged, txtName.TextChanged, txtShortName.TextChanged, txtState.TextChanged
        On Error GoTo ER

        GoTo out
ER:     DealError(Err.Description & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod.Name)
        Resume Next
out:

        Dim sField As String

        sField = Mid(sender.name, 4)
        ' The department combo box stores its displayed text here, not a packet Id.
        Me.m_NewValues.Value(sField) = sender.Text
        If chkUsePbxName.Checked And sender.name = "txtName" Then
            ' Clearing the box runs chk_CheckStateChanged, which stores "" and sets a regular
            ' font. The next line then makes it bold, so the user can see it was switched off.
            chkUsePbxName.Checked = False
            chkUsePbxName.Font = New Font(chkUsePbxName.Font, FontStyle.Bold)
        End If
    End Sub

    Private Sub chk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDontMonitor.CheckStateChanged, chkHide.CheckStateChanged, chkUsePbxName.CheckStateChanged
        On Error GoTo ER

        GoTo out
ER:     DealError(Err.Description & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod.Name)
        Resume Next
out:

        Dim sField As String

        sField = Mid(sender.name, 4)
        Me.m_NewValues.Value(sField) = IIf(sender.checked, "1", "")
        If sender.name = "chkUsePbxName" Then
            chkUsePbxName.Font = New Font(chkUsePbxName.Font, FontStyle.Regular)
        End If
    End Sub

    Private Sub editDevice_SaveValues() Handles Me.SaveValues
        On Error GoTo ER

        GoTo out
ER:     DealError(Err.Description & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod.Name)
        Resume Next
out:

        ' Trim makes a short name of only spaces count as empty.
        m_Cancel = (0 = Len(Trim(Me.txtShortName.Text)))

    End Sub

End Class
