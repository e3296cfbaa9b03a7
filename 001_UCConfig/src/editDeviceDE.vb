' Lays out and binds the device edit form. When the base form raises DrawValues, the code moves
' Panel1 onto the first tab, shows or hides controls by branding text and by the PBX type of the
' linked equipment, and fills the department and tenant combos. The text, checkbox and
' tenant-combo change handlers each write the control's value into m_NewValues, keyed by the
' control name without its three-letter prefix. SaveValues sets m_Cancel when the short name is
' blank, and can call ServiceRelease for a device that is not monitored.
Imports UCClient

Partial Public Class editDeviceDE
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub editUser_DrawValues() Handles MyBase.DrawValues
        ' Any error is passed to DealError, and Resume Next then carries on with the statement
        ' after the one that failed, so one bad value does not stop the rest of the layout.
        On Error GoTo eh
        GoTo proc_exit

eh:
        DealError(Err.Description & "  @  editDeviceDE.DrawValues")
        Resume Next
proc_exit:
        Panel1.Parent = TabPage1
        Panel1.Location = New Point(0, 0)
        TabPage1.Text = QT("Extension")

        If GetBrandingText("SuiteShortName", "") = "TAPI" Then
            chkMainNumber.Visible = False
            chkHide.Visible = False
            chkPbxAvailability.Visible = False
            chkRequiresUser.Visible = False
            chkPrivacy.Visible = False
        Else
            chkPbxAvailability.Visible = IsTrue(GetBrandingInteger("PbxAvailability"))
            chkPbxAvailability.Checked = IsTrue(m_NewValues.Value("PbxAvailability", "1"))
        End If

        lPassword.Visible = False
        txtPassword.Visible = False
        txtUserId.Visible = False
        ' The equipment's PbxType and PbxFullType are copied into the underscore fields of
        ' m_Entity, which the two Select Case blocks below read. If no equipment id is set or no
        ' record is found, the values already in m_Entity are used.
        If Len(m_NewValues.Value("EquipmentId")) > 0 Then
            Dim mEntity As Entity = gSession.dbGetEntity("EQUIPMENT", New dbFilter("Id", m_NewValues.Value("EquipmentId")))
            If mEntity IsNot Nothing Then
                m_Entity.Value("_PbxType") = mEntity.Value("PbxType")
                m_Entity.Value("_PbxFullType") = mEntity.Value("PbxFullType")
            End If
        End If
        ' The full-type block runs after this one and can change the same label again. When both
        ' blocks match, txtPassword and txtUserId can both end up visible.
        Select Case UCase(m_Entity.Value("_PbxType"))
            Case "IPOFFICE1", "BROADSOFT", "BROADSOFTM6", "ALLWORX"
                lPassword.Visible = True
                txtPassword.Visible = True
            Case "BROADSOFT2", "BROADSOFT3"
                lPassword.Visible = True
                txtUserId.Visible = True
                lPassword.Text = QT("&User Id:", True)
        End Select
        Select Case UCase(m_Entity.Value("_PbxFullType"))
            Case "HTTP HANDSETS"
                lPassword.Visible = True
                txtUserId.Visible = True
                lPassword.Text = QT("&User Id:", True)
            Case "ASTERISK", "LCC"
                lPassword.Visible = True
                txtUserId.Visible = True
                lPassword.Text = QT("&User Id:", True)
            Case "GENBAND A2"
                lPassword.Visible = True
                txtPassword.Visible = True
            Case "UACSTA HANDSETS", "NFON"
                lPassword.Visible = True
                txtUserId.Visible = True
                lPassword.Text = QT("&User Id:", True)
                txtUserId.Width = cmbTenantId.Width
        End Select
        ' The NoUsers branding is checked last, so it overrides both PBX blocks: the label becomes
        ' Email and only txtEmail stays visible.
        If IsTrue(GetBrandingText("NoUsers", "0")) Then
            lPassword.Visible = True
            txtEmail.Visible = True
            txtPassword.Visible = False
            txtUserId.Visible = False
            lPassword.Text = QT("&Email:", True)
        End If
        cmbDepartment.Items.Clear()
        If gDepartments IsNot Nothing Then
            For Each mUser As dbPacket In gDepartments
                mUser.ToStringName = "Name"
                cmbDepartment.Items.Add(mUser)
            Next
        End If

        cmbTenantId.Items.Clear()

        ' The tenant list is filled only when tenants are shown and the session tenant is "*". Its
        ' first item, (None), has an empty Id. If the entity's tenant is "*", no item is selected.
        If gShowTenants And gTenantId = "*" Then
            Dim mUser = New dbPacket("Tenant")
            mUser.Value("Id") = ""
            mUser.Value("Name") = QT("(None)")
            mUser.ToStringName = "Name"
            cmbTenantId.Items.Add(mUser)
            For Each mUser In gTenants
                mUser.ToStringName = "Name"
                cmbTenantId.Items.Add(mUser)
            Next
            If m_Entity.Value("TenantId") <> "*" Then
                SetComboId(cmbTenantId, m_Entity.Value("TenantId"))
            End If
            lcmbTenant.Visible = True
            cmbTenantId.Visible = True
        End If
    End Sub

    Private Sub cmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTenantId.SelectedIndexChanged
        On Error GoTo eh
        GoTo proc_exit
eh:
        DealError(Err.Description & "  @  editDeviceDE.cmb_SelectedIndexChanged")
        Resume Next
proc_exit:
        ' Mid from position 4 drops the prefix, for example "cmbTenantId" becomes the key
        ' "TenantId".
        Dim mText As String = Mid(sender.name, 4)
        m_NewValues.Value(mText, True) = CType(sender, ComboBox).SelectedItem.Id
    End Sub
    Private Sub txt_TextChanged(sender As Object, e As EventArgs) Handles txtDDI.TextChanged, txtEmail.TextChanged, txtPassword.TextChanged, txtShortName.TextChanged, cmbDepartment.TextChanged, txtState.TextChanged, txtUserId.TextChanged, txtName.TextChanged
        On Error GoTo eh
        GoTo proc_exit
eh:
        DealError(Err.Description & "  @  editDeviceDE.txt_TextChanged")
        Resume Next
proc_exit:
        Dim mText As String = Mid(sender.name, 4)
        If sender.name = "txtName" Then
            txtName.Text = Strings.Left(txtName.Text, MaxNameLen)
            Select Case UCase(GetBrandingText("PartnerId"))
                Case "SAMSUNG", "4COM"
                Case Else
                    If chkUsePbxName.Checked Then
                        chkUsePbxName.Checked = False
                        chkUsePbxName.Font = New Font(chkUsePbxName.Font, FontStyle.Bold)
                    End If
            End Select
        End If
        m_NewValues.Value(mText, True) = sender.text
    End Sub
    Private Sub chk_CheckStateChanged(sender As Object, e As EventArgs) Handles chkAnalog.CheckStateChanged, chkIgnoreAnswer.CheckStateChanged, chkMainNumber.CheckStateChanged, chkHide.CheckStateChanged, chkDontMonitor.CheckStateChanged, chkPrivacy.CheckStateChanged, chkRequiresUser.CheckStateChanged, chkPbxAvailability.CheckStateChanged, chkUsePbxName.CheckStateChanged
        On Error GoTo eh
        GoTo proc_exit
eh:
        DealError(Err.Description & "  @  editDeviceDE.chk_CheckStateChanged")
        Resume Next
proc_exit:
        Dim mText As String = Mid(sender.name, 4)
        ' A checked box is stored as "1" and an unchecked one as an empty string, under the name
        ' without "chk".
        m_NewValues.Value(mText, True) = IIf(sender.checked, "1", "")
        If sender.name = "chkUsePbxName" Then chkUsePbxName.Font = New Font(chkUsePbxName.Font, FontStyle.Regular)
    End Sub

    Private Sub editDevice_SaveValues() Handles MyBase.SaveValues
        On Error GoTo eh
        GoTo proc_exit

eh:
        DealError(Err.Description & "  @  editDeviceDE.editDevice_SaveValues")
        Resume Next
proc_exit:
        ' A short name that is empty or only spaces sets m_Cancel.
        m_Cancel = (Len(Trim(txtShortName.Text)) = 0)
        ' ServiceRelease is called with the user id text only when service release is on and Don't
        ' Monitor is fully checked.
        If gUseServiceRelease And chkDontMonitor.CheckState = CheckState.Checked Then
            gfrmMain.ServiceRelease(txtUserId.Text)
        End If
    End Sub

End Class
