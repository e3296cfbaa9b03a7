' Edit form for a virtual device. DrawValues moves the shared panel onto the first tab and fills
' the department and tenant combos. Each change handler then writes the control's value into
' m_NewValues, keyed by the control name without its three-letter prefix. SaveValues cancels the
' save when the short name is blank.
Imports UCClient

Public Class editDeviceDV
    Inherits frmEdit

    Private Sub editUser_DrawValues() Handles Me.DrawValues

        'Draws the default values
        On Error GoTo DealError

        Me.Panel1.Parent = Me.TabPage1
        Me.Panel1.Location = New Point(0, 0)
        Me.TabPage1.Text = "Virtual device"

        'Fill in the combo boxes
        Me.cmbDepartment.Items.Clear()
        ' With no department list the combo stays empty.
        If Not gDepartments Is Nothing Then
            For Each obj As dbPacket In gDepartments
                obj.ToStringName = "Name"
                Me.cmbDepartment.Items.Add(obj)
            Next
        End If
        Me.cmbTenantId.Items.Clear()
        ' The tenant picker is only made visible in this case.
        If gShowTenants And gTenantId = "*" Then
            Dim obj As New dbPacket("Tenant")
            ' The "(None)" entry carries an empty Id, so choosing it clears the tenant.
            obj.Value("Id") = ""
            obj.Value("Name") = QT("(None)")
            obj.ToStringName = "Name"
            Me.cmbTenantId.Items.Add(obj)
            For Each obj In gTenants
                obj.ToStringName = "Name"
                Me.cmbTenantId.Items.Add(obj)
            Next
            ' A tenant of "*" is left unselected.
            If m_Entity.Value("TenantId") <> "*" Then Common.SetComboId(Me.cmbTenantId, m_Entity.Value("TenantId"))
            Me.lcmbTenant.Visible = True
            Me.cmbTenantId.Visible = True
        End If

        Exit Sub
DealError:
        Common.DealError(Err.Description & "  @  editDeviceDV.DrawValues")
        ' Resume Next carries on after the failing line, so one error does not stop the rest of
        ' the form being drawn.
        Resume Next

    End Sub


    Private Sub cmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTenantId.SelectedIndexChanged
        On Error GoTo DealError

        ' Mid$ from position 4 drops the prefix, e.g. "cmbTenantId" becomes "TenantId".
        Dim s As String = Mid$(sender.name, 4)
        m_NewValues.Value(s, True) = CType(sender, ComboBox).SelectedItem.Id
        Exit Sub
DealError:
        Common.DealError(Err.Description & "  @  editDeviceDV.cmb_SelectedIndexChanged")
        Resume Next
    End Sub

    ''' <summary>
    ''' cmbDepartment is handled here, so it stores the combo's text rather than an Id.
    ''' </summary>
    Private Sub txt_TextChanged(sender As Object, e As EventArgs) Handles txtState.TextChanged, txtShortName.TextChanged, txtName.TextChanged, cmbDepartment.TextChanged
        On Error GoTo DealError

        Dim s As String = Mid$(sender.name, 4)
        m_NewValues.Value(s, True) = sender.text

        If Me.chkUsePbxName.Checked And sender.name = "txtName" Then
            ' Unticking fires chk_CheckStateChanged, which sets the font to regular first, so the
            ' bold font set next is what remains.
            Me.chkUsePbxName.Checked = False
            Me.chkUsePbxName.Font = New Font(Me.chkUsePbxName.Font, FontStyle.Bold)
        End If

        Exit Sub
DealError:
        Common.DealError(Err.Description & "  @  editDeviceDV.txt_TextChanged")
        Resume Next
    End Sub

    Private Sub chk_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDontMonitor.CheckStateChanged, chkUsePbxName.CheckStateChanged, chkHide.CheckStateChanged
        On Error GoTo DealError
        Dim s As String = Mid(sender.name, 4)
        ' Checkboxes are stored as "1" when ticked and as an empty string otherwise.
        m_NewValues.Value(s, True) = IIf(sender.checked, "1", "")

        If sender.name = "chkUsePbxName" Then
            Me.chkUsePbxName.Font = New Font(Me.chkUsePbxName.Font, FontStyle.Regular)
        End If
        Exit Sub
DealError:
        Common.DealError(Err.Description & "  @  editDeviceDV.chk_CheckStateChanged")
        Resume Next
    End Sub


    Private Sub editDevice_SaveValues() Handles Me.SaveValues
        On Error GoTo DealError

        ' Whitespace-only text also cancels, e.g. "  " trims to length 0.
        m_Cancel = (Len(Trim(Me.txtShortName.Text)) = 0)

        Exit Sub
DealError:
        Common.DealError(Err.Description & "  @  editDeviceDV.editDevice_SaveValues")
        Resume Next
    End Sub

End Class
