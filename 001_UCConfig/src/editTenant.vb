''' <summary>
''' Shows a tenant's fields and a grid of license types, then writes edits back into m_NewValues.
''' DrawValues builds one grid row per licensable type from the main form's license grid, holding
''' the total, this tenant's share and the count already allocated. It tags each row with a cloned
''' packet whose Base is what the other tenants hold. CellEndEdit uses that Base to cap the tenant's
''' share, and SaveValues copies the capped share into m_NewValues under Allocated\ keys. The text
''' boxes and the checkbox store their values under keys taken from the control name.
''' </summary>
Public Class editTenant

    Private Sub editTenant_DrawValues() Handles Me.DrawValues
        On Error GoTo ErrorHandler

        Dim Entities As UCClient.dbResult
        Dim sType As String
        Dim nRow As Integer
        Dim nTotal, nAllocated, nUsed, nAllocation As Integer
        Dim dbo As UCClient.dbPacket

        ' Allocation records for this tenant only; their Count values are summed per license code
        ' below.
        Entities = gSession.dbGet("LICENSEALLOCATION", New UCClient.dbFilter("TenantId", m_Entity.Id))

        Panel1.Parent = Me.TabPage1
        Panel1.Location = New Point(0, 0)

        Panel2.Parent = Me.TabPage2
        Panel2.Location = New Point(0, 0)

        TabPage1.Text = QT("Tenant", False, "", "")

        For Each rowAvailable As DataGridViewRow In gfrmMain.grdLicenses.Rows

            sType = CStr(CType(rowAvailable.Tag, UCClient.dbPacket).Value("Type"))
            Select Case sType
                ' These types are skipped and get no row in this grid.
                Case "SDK", "PBX", "FED", "OCS", "DIRECTORY", "CALENDAR", "MATCHING", "VERSION", "ASSURANCE", "TENANT"
                    Continue For
            End Select

            ' Reset for each type: the sum of Count over this tenant's records whose Code matches,
            ' shown in the last column.
            nAllocated = 0
            For Each entity As UCClient.dbPacket In Entities.Entities
                If sType = entity.Value("Code") Then
                    nAllocated += entity.Value("Count", 0)
                End If
            Next

            ' Only types with a total in column 1 of the main grid get a row.
            If Len(rowAvailable.Cells(1).Value) > 0 Then

                nAllocation = Val(m_Entity.Value("Allocated\" & sType))

                nUsed = 0
                ' Sums every tenant's share of this type, this tenant included, so its own share
                ' is subtracted again for Base.
                For Each entity As UCClient.dbPacket In basUCConfig.gTenants
                    nUsed += Val(entity.Value("Allocated\" & sType))
                Next

                nRow = grdLicenses.Rows.Add( _
                    rowAvailable.Cells(0).Value, _
                    rowAvailable.Cells(1).Value, _
                    nAllocation, _
                    nAllocated)

                dbo = CType(rowAvailable.Tag, UCClient.dbPacket).Clone("")
                ' Base is what the other tenants hold: if all tenants hold 70 and this one holds
                ' 20, Base is 50.
                dbo.Value("Base") = nUsed - nAllocation
                grdLicenses.Rows(nRow).Tag = dbo

            End If

        Next

        Exit Sub
ErrorHandler:
        Common.DealError(Err.Description & "  @  editTenant.DrawValues")
        ' After reporting, execution carries on at the next statement, so one failing row doesn't
        ' stop the rest of the loop.
        Resume Next
    End Sub

    Private Sub editTenant_SaveValues() Handles Me.SaveValues
        On Error GoTo ErrorHandler

        Dim sType As String
        For Each rowAllocate As DataGridViewRow In grdLicenses.Rows
            sType = CType(rowAllocate.Tag, UCClient.dbPacket).Value("Type")
            ' Column 2 holds the tenant's share, already clamped by CellEndEdit.
            CType(m_NewValues, UCClient.dbPacket).Value("Allocated\" & sType) = rowAllocate.Cells(2).Value
        Next

        Exit Sub
ErrorHandler:
        Common.DealError(Err.Description & "  @  editTenant.SaveValues")
        Resume Next
    End Sub

    Private Sub txt_TextChanged(sender As Object, e As System.EventArgs) Handles txtDISA.TextChanged, txtName.TextChanged, txtShortName.TextChanged
        On Error GoTo ErrorHandler

        Dim sKey As String

        ' Drops the three-letter prefix, so txtShortName gives the key ShortName.
        sKey = Mid(sender.name, 4)

        CType(m_NewValues, UCClient.dbPacket).Value(sKey, True) = sender.text

        Exit Sub
ErrorHandler:
        Common.DealError(Err.Description & "  @  editTenant.txt_TextChanged")
        Resume Next
    End Sub

    Private Sub chk_CheckStateChanged(sender As Object, e As System.EventArgs) Handles chkDisabled.CheckStateChanged

        On Error GoTo ErrorHandler

        Dim sKey As String

        sKey = Mid(sender.name, 4)

        ' Checked is stored as "1" and unchecked as an empty string.
        CType(m_NewValues, UCClient.dbPacket).Value(sKey, True) = IIf(sender.checked, "1", "")

        Exit Sub
ErrorHandler:
        Common.DealError(Err.Description & "  @  editTenant.chk_CheckStateChanged")
        Resume Next
    End Sub


    Private Sub grdLicenses_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdLicenses.CellEndEdit
        On Error GoTo ErrorHandler

        If e.ColumnIndex = 2 Then

            Dim row As DataGridViewRow
            Dim nBase As Integer

            row = grdLicenses.Rows(e.RowIndex)

            nBase = CType(grdLicenses.Rows(e.RowIndex).Tag, UCClient.dbPacket).Value("Base")
            ' Clamps the share to between 0 and the total minus Base: with a total of 100 and a
            ' Base of 70, an entry of 50 becomes 30 and -5 becomes 0.
            row.Cells(2).Value = Math.Max(0, Math.Min(Val(row.Cells(1).Value) - nBase, Val(row.Cells(2).Value)))

        End If

        Exit Sub
ErrorHandler:
        Common.DealError(Err.Description & "  @  editTenant.grdLicenses_CellLeave")
        Resume Next
    End Sub

    Private Sub grdLicenses_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdLicenses.CellEnter
        On Error GoTo ErrorHandler

        If e.ColumnIndex = 2 Then
            ' Opens the share cell for editing as soon as it is entered, so the user doesn't have
            ' to click again.
            grdLicenses.BeginEdit(False)
        End If

        Exit Sub
ErrorHandler:
        Common.DealError(Err.Description & "  @  editTenant.grdLicenses_CellEnter")
        Resume Next
    End Sub


End Class
