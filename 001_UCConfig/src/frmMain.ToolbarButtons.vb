' Handles the main form's toolbar and grid clicks, the service stop/start buttons, and change
' events on the site, advanced, archive and geolocation settings panels. Grid double-clicks and
' toolbar button clicks both pass an upper-case type string such as "DEVICE_DE" to tsButtonClick2.
' That method picks the edit form and grid for the type, builds an Id filter from the selected
' rows, and then acts on the button name. The settings handlers set the shared bDirty flag and
' enable their panel's buttons, and site_Changed also re-lays out the site controls. Every handler
' sends a runtime error to DealError with its own name and then resumes at the next statement.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' pbxStopStart.Tag holds either "RESTART" or the service name sent in the Start/Stop packet,
    ''' and pbxStatus.Tag holds the last known status text.
    ''' </summary>
    Private Sub pbxStopStart_Click(sender As Object, e As System.EventArgs) Handles pbxStopStart.Click
        On Error GoTo Err_

        ' A restart is asked for by writing Restart=1 to the EQUIPMENT row whose Id is kept in
        ' pbxSave.Tag, not by a session command.
        If pbxStopStart.Tag = "RESTART" Then
            gSession.dbSet("EQUIPMENT", New UCClient.dbFilter("Id", pbxSave.Tag), New UCClient.dbValues("Restart=1"))

        ElseIf InStr("OFFLINE,UNKNOWN", pbxStatus.Tag, vbTextCompare) > 0 Then
            ' InStr does a case-insensitive substring search in "OFFLINE,UNKNOWN", so a status of
            ' "offline" or "Unknown" starts the service and any other status stops it.
            gSession.dbCommand("SESSION", "StartService", New UCClient.dbPacket("Packet", "Service=" & pbxStopStart.Tag))

        Else
            gSession.dbCommand("SESSION", "StopService", New UCClient.dbPacket("Packet", "Service=" & pbxStopStart.Tag))
        End If

        Exit Sub

Err_:
        DealError(Err.Description & "  @  frmMain.pbxStopStart _Click")
        Resume Next
    End Sub

    Private Sub recStopStart_Click(sender As Object, e As System.EventArgs) Handles recStopStart.Click
        On Error GoTo Err_
        ' Same start/stop choice as pbxStopStart_Click, but with no restart branch, and it uses
        ' recStatus.Tag and recStopStart.Tag.
        gSession.dbCommand("SESSION", IIf(InStr("OFFLINE,UNKNOWN", recStatus.Tag, vbTextCompare) > 0, "StartService", "StopService"), New UCClient.dbPacket("Packet", "Service=" & recStopStart.Tag))
        Exit Sub
Err_:
        DealError(Err.Description & "  @  frmMain.recStopStart_Click")
        Resume Next
    End Sub

    Private Sub grd_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdUser.CellDoubleClick, grdGroup.CellDoubleClick, grdPolicy.CellDoubleClick, grdDevice_DE.CellDoubleClick, grdDevice_DA.CellDoubleClick, grdDevice_DT.CellDoubleClick, grdDevice_DF.CellDoubleClick, grdComputer_PC.CellDoubleClick, grdUserProfile.CellDoubleClick, grdPackage_PC.CellDoubleClick, grdSession.CellDoubleClick, grdFederation.CellDoubleClick, grdAddressBook.CellDoubleClick, grdRule.CellDoubleClick, grdChannel.CellDoubleClick, grdDevice_DG.CellDoubleClick, grdDevice_DS.CellDoubleClick, grdComputer_PM.CellDoubleClick, grdGeoLocation.CellDoubleClick, grdAvailability.CellDoubleClick, grdTenant.CellDoubleClick, grdDevice_DV.CellDoubleClick, grdDevice_DP.CellDoubleClick
        On Error GoTo Err_
        ' A double-click on the column header row gives RowIndex -1, and that must not open an
        ' editor.
        If e.RowIndex < 0 Then Exit Sub
        ' The grid name minus its three-letter prefix gives the type, e.g. "grdDevice_DE" becomes
        ' "DEVICE_DE", which is the form tsButtonClick2 expects.
        tsButtonClick2(UCase(Mid(sender.name, 4)), "EDIT")
        Exit Sub

Err_:
        DealError(Err.Description & "  @  frmMain.grd_CellDoubleClick")
        Resume Next
    End Sub

    Private Sub tsButtonClick(sender As Object, sButton As String) Handles tsUser.ButtonClick, tsGroup.ButtonClick, tsPolicy.ButtonClick, tsDevice_DE.ButtonClick, tsDevice_DT.ButtonClick, tsDevice_DA.ButtonClick, tsComputer_PC.ButtonClick, tsPackage_PC.ButtonClick, tsUserProfile.ButtonClick, tsCall.ButtonClick, tsSession.ButtonClick, tsFederation.ButtonClick, tsAddressBook.ButtonClick, tsRule.ButtonClick, tsMatching.ButtonClick, tsDevice_DG.ButtonClick, tsDevice_DS.ButtonClick, tsComputer_PM.ButtonClick, tsGeoLocation.ButtonClick, tsAvailability.ButtonClick, tsTenant.ButtonClick, tsDevice_DV.ButtonClick, tsDevice_DP.ButtonClick, tsDevice_DF.ButtonClick
        On Error GoTo Err_
        ' Toolbar clicks pass the control's EntityType text instead of a control name; both paths
        ' end up with the same upper-case type string.
        tsButtonClick2(UCase(sender.EntityType.ToString), sButton)
        Exit Sub

Err_:
        DealError(Err.Description & "  @  frmMain.tsButtonClick")
        Resume Next
    End Sub
    Private Sub tsButtonClick2(sType As String, sButton As String)
        On Error GoTo Err_

        Dim fEdit As frmEdit = Nothing
        Dim grd As ctlMonitorGrid = Nothing
        Dim oFilter As New UCClient.dbFilter
        Dim oValues As New UCClient.dbValues
        Dim result As UCClient.dbResult
        Dim sEntity As String

        ' The text after the first underscore is the entity code. For "DEVICE_DE",
        ' InStr("DEVICE_DE_", "_") is 7, so sEntity is "DE". For "USER" it is 5, and Mid from 6
        ' gives "".
        sEntity = UCase(Mid(sType, InStr(sType & "_", "_") + 1))
        ' Appending "_" lets a type with no underscore keep its full name: "USER" gives InStr 5,
        ' so sType is Mid(1, 4) = "USER".
        sType = Mid(sType, 1, InStr(sType & "_", "_") - 1)
        'Change Entity to Edit form and data grid view
        Select Case sType
            Case "USER"
                fEdit = New editUser : grd = grdUser
                oValues.Value("ClassType") = "UU"
            Case "TENANT"
                fEdit = New editTenant : grd = grdTenant
            Case "GROUP"
                fEdit = New editGroup : grd = grdGroup
            Case "POLICY"
                fEdit = New editPolicy : grd = grdPolicy
            Case "CHANNEL"
                fEdit = New editChannel : grd = grdChannel
            Case "RULE"
                fEdit = New editRule : grd = grdRule
            Case "GEOLOCATION"
                fEdit = New editGeoLocation : grd = grdGeoLocation
            Case "FEDERATION"
                fEdit = New editFederation : grd = grdFederation

            Case "DEVICE"
                Select Case sEntity
                    Case "DE"
                        fEdit = New editDeviceDE : grd = grdDevice_DE
                    Case "DG"
                        fEdit = New editDeviceDG : grd = grdDevice_DG
                    Case "DT"
                        fEdit = New editDeviceDT : grd = grdDevice_DT
                    Case "DP"
                        fEdit = New editDeviceDP : grd = grdDevice_DP
                    Case "DS"
                        fEdit = New editDeviceDS : grd = grdDevice_DS
                    Case "DA"
                        fEdit = New editDeviceDA : grd = grdDevice_DA
                    Case "DV"
                        fEdit = New editDeviceDV : grd = grdDevice_DV
                    Case "DF"
                        ' The DF device grid has no edit form, so fEdit stays Nothing for it; the
                        ' same holds for AVAILABILITY and SESSION.
                        grd = grdDevice_DF
                End Select
                ' Every device add is preset with its class code and with the equipment Id held in
                ' the device grid's Tag.
                oValues.Value("ClassType") = sEntity
                oValues.Value("EquipmentId") = grd.Tag

            Case "COMPUTER"
                Select Case sEntity
                    Case "PC"
                        fEdit = New editComputerPC : grd = grdComputer_PC
                    Case "PM"
                        fEdit = New editComputerPM : grd = grdComputer_PM
                End Select
                oValues.Value("ClassType") = sEntity

            Case "PACKAGE"
                fEdit = New editPackagePC : grd = grdPackage_PC
                oValues.Value("ClassType") = "PC"

            Case "ADDRESSBOOK"
                grd = grdAddressBook
                fEdit = New editAB

            Case "USERPROFILE"
                fEdit = New editUserProfile : grd = grdUserProfile
            Case "AVAILABILITY"
                grd = grdAvailability
            Case "SESSION"
                grd = grdSession
        End Select

        ' Hidden rows are skipped, and each visible selected row adds one "Id" term from its Tag.
        ' The filter is used by EDIT and REMOVE.
        For Each oRow As DataGridViewRow In grd.SelectedRows
            If oRow.Visible = True Then
                oFilter.Add("Id", oRow.Tag.ToString)
            End If
        Next

        'Change Button press functional response
        Select Case UCase(sButton)
            Case "ADD"
                If sType = "TENANT" Then
                    ' Val turns the license entry into a number. With 5 licensed tenants and 5
                    ' rows in grdTenant, 5 >= 5 refuses the add.
                    If grdTenant.Rows.Count >= Val(gLicenses.Value("Licenses\Tenant\Value")) Then
                        MsgBox(QT("Number of licenses exceeded:") & " " & Val(gLicenses.Value("Licenses\Tenant\Value")), MsgBoxStyle.Exclamation, gAppDisplayName)
                        Exit Sub
                    End If
                End If

                ' Virtual devices (DV) have their own license count, checked against grdDevice_DV
                ' in the same way.
                If sType = "DEVICE" And sEntity = "DV" Then
                    If grdDevice_DV.Rows.Count >= Val(gLicenses.Value("Licenses\Virtual\Value")) Then
                        MsgBox(QT("Number of licenses exceeded:") & " " & Val(gLicenses.Value("Licenses\Virtual\Value")), MsgBoxStyle.Exclamation, gAppDisplayName)
                        Exit Sub
                    End If
                End If

                ' oValues carries the presets chosen above, such as ClassType and EquipmentId,
                ' into the add form.
                fEdit.ShowAdd(sType, oValues)

            Case "EDIT"
                ' Types with no edit form return silently here, so a double-click on those grids
                ' does nothing.
                If fEdit Is Nothing Then Exit Sub
                If grd.SelectedRows.Count = 0 Then
                    MsgBox(QT("No items are selected"), MsgBoxStyle.Exclamation, gAppDisplayName)
                    Exit Sub
                End If
                fEdit.ShowEdit(sType, oFilter)

            Case "REMOVE" 'For multiple remove
                If grd.SelectedRows.Count = 0 Then
                    MsgBox(QT("No items are selected"), MsgBoxStyle.Exclamation, gAppDisplayName)
                    Exit Sub
                End If
                ' DefaultButton2 makes Cancel the default, so pressing Enter does not delete.
                If MsgBox(QT("Are you sure you want to delete these items?"), MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2, gAppDisplayName) = MsgBoxResult.Ok Then
                    ' One delete request covers every Id in oFilter rather than one call per row.
                    result = gSession.dbDelete(sType, oFilter)
                    ' Releasing the service per device runs only after a successful delete request.
                    ' It uses each selected row's colUserId cell.
                    If gUseServiceRelease AndAlso result IsNot Nothing AndAlso result.Success Then
                        If sType = "DEVICE" Then
                            For Each oRow As DataGridViewRow In grd.SelectedRows
                                ServiceRelease(oRow.Cells("colUserId").Value)
                            Next
                        End If
                    End If
                End If

            Case "LOGIN"
                ' This checks grdUser whatever sType is, and warns unless exactly one row is
                ' selected there.
                If grdUser.SelectedRows.Count = 1 Then
                Else
                    MsgBox(QT("You must select one user only"), MsgBoxStyle.Exclamation, gAppDisplayName)
                End If


            Case "RESET" 'For password Reset
                For Each oRow As DataGridViewRow In grd.SelectedRows
                    ' Sends one Reset command per selected row, reading the Id from the row Tag
                    ' directly rather than from oFilter.
                    gSession.dbCommand(sType, "Reset", New UCClient.dbPacket("Packet", "Id=" & oRow.Tag.ToString))
                Next

            Case "CREATEPROFILE" 'User profile based on users
                result = UCClientUI.UCClientUi.SelectEntity("USER", QT("Select a user"))
                If Not result.Success Then Exit Sub
                ' For Each evaluates this cloned collection once, so reassigning result inside the
                ' loop does not change what is enumerated.
                For Each oRow As UCClient.dbPacket In result.Packet.SubPacket("Entities").Clone.SubPackets
                    ' Packets with an empty Id are skipped.
                    If Len(oRow.Id) > 0 Then
                        result = gSession.dbGet("USERPROFILE", New UCClient.dbFilter("UserId=" & oRow.Id), New UCClient.dbFields("Id,UserId,Settings"))
                        ' Builds the new profile from a copy of the chosen user's profile.
                        Dim aPacket As UCClient.dbPacket = result.FirstEntity.Clone("")
                        aPacket.Value("Name") = QT("Profile based on <1>'s settings", False, oRow.Value("Name", oRow.Value("ShortName")), "")
                        ' Clearing Id, UserId, State and Name in Settings keeps the new profile
                        ' from pointing back at the source user's record. Each selected user opens
                        ' its own create window.
                        aPacket.Value("Settings\Id") = ""
                        aPacket.Value("Settings\UserId") = ""
                        aPacket.Value("Settings\State") = ""
                        aPacket.Value("Settings\Name") = ""
                        Dim oEdit As New editUserProfile()
                        oEdit.ShowCreate(aPacket)
                    End If
                Next

            Case "SENDSETTINGS"
                ' The UserId=Null filter limits the choice to profiles not owned by any user.
                result = UCClientUI.UCClientUi.SelectEntity("USERPROFILE", QT("Select the public user settings to send"), New UCClient.dbFilter("UserId=Null"))
                If Not result.Success Then Exit Sub
                Dim sId As String = result.FirstEntity.Id
                result = gSession.dbGet("USERPROFILE", New UCClient.dbFilter("Id", sId), New UCClient.dbFields("Settings"))
                oValues = New UCClient.dbValues
                ' The chosen profile's Settings are copied in as the value set, so every target
                ' row gets the same settings.
                oValues.XmlElement = result.FirstEntity.SubPacket("Settings").Clone("Values").XmlElement
                For Each oRow As DataGridViewRow In grd.SelectedRows
                    ' Only Name changes per row, taken from the row's third cell. CanCreate lets
                    ' dbSet add a profile for a user who has none yet.
                    oValues.Value("Name") = QT("User profile") & ": " & oRow.Cells(2).Value
                    gSession.dbSet("USERPROFILE", New UCClient.dbFilter("UserID=" & oRow.Tag.ToString), oValues, New UCClient.dbOptions("CanCreate"))
                Next

            Case "IMPORTPACKAGE"
                ' A temporary package form is created only to run its upload handler, then
                ' disposed.
                Dim oPackage As New editPackagePC
                oPackage.btnUpload_Click(Nothing, Nothing)
                oPackage.Dispose()

            Case "SENDPACKAGE"
                oValues = New UCClient.dbValues
                result = UCClientUI.UCClientUi.SelectEntity("PACKAGE", QT("Select a software package"), Nothing)
                If Not result.Success Then Exit Sub
                For Each oRow As DataGridViewRow In grd.SelectedRows
                    oValues.Value("Name") = result.FirstEntity.Value("Name")
                    oValues.Value("Version") = result.FirstEntity.Value("Version")
                    ' Each selected computer gets a link to the chosen package with InstalledDate
                    ' set to "NULL". CanCreate adds the link when the ComputerId/PackageId pair is
                    ' not there yet.
                    oValues.Value("InstalledDate") = "NULL"
                    gSession.dbSet("LINKCOMPUTERPACKAGE", New UCClient.dbFilter("ComputerId=" & oRow.Tag.ToString & ",PackageId=" & result.FirstEntity.Id), oValues, New UCClient.dbOptions("CanCreate"))
                Next

        End Select
        Exit Sub

Err_:
        DealError(Err.Description & "  @  frmMain.tsButtonClick2")
        ' Resume Next goes on after the failing statement, so later steps in the same case can
        ' still run.
        Resume Next
    End Sub

    Private Sub site_Changed(sender As Object, e As EventArgs) Handles siteCountry.TextChanged, siteArea.TextChanged, siteLanguage.TextChanged, siteName.TextChanged, siteTapi.CheckedChanged, siteLocal.TextChanged, siteInter.TextChanged, siteTenantId.SelectedIndexChanged
        On Error GoTo Err_
        Dim oLocation As basUCConfig.Location
        ' Any site field change marks the form dirty. It also disables siteTest and siteLocal
        ' until the dialing rule below enables siteLocal again.
        bDirty = True
        siteTest.Enabled = False
        siteLocal.Enabled = False
        siteButtons.Enabled = True

        ' The TAPI option is shown only for the country whose Code is "1".
        If siteCountry.SelectedItem IsNot Nothing Then siteTapi.Visible = (siteCountry.SelectedItem.Code = "1")

        If siteArea.SelectedItem IsNot Nothing Then
            oLocation = siteArea.SelectedItem
            If oLocation Is Nothing OrElse Len(oLocation.DialingRule) = 0 Then
                siteDialExplain.Text = ""
            Else
                Dim sExplain As String = ""
                ' The first character of DialingRule sets the in-area text. For example, rule "7D"
                ' explains in-area calls dialed without the area code.
                If Strings.Left(oLocation.DialingRule, 1) = "7" Then
                    sExplain = QT("Calls to numbers within this area code will be dialed without the area code.")
                ElseIf Strings.Left(oLocation.DialingRule, 1) = "D" Then
                    sExplain = QT("Calls to numbers within this area code will be dialed with the area code but without the leading 1.")
                ElseIf Strings.Left(oLocation.DialingRule, 1) = "X" Then
                    sExplain = QT("Calls will be dialed as full national numbers except numbers that begin with entries in the 'Local numbers' box. These will be dialed as a seven digit number.") & " " & QT("For example, to make calls to <1> as local then enter <2>. You can seperate with commas.", False, "[" & oLocation.Code & "] 123 xxxx", oLocation.Code & "123")
                End If
                sExplain = sExplain & " "
                If Len(oLocation.OverlayCode) > 0 Then
                    ' The second character covers overlay codes, which are only mentioned when
                    ' OverlayCode is set. Under "7D" they are dialed with the area code but
                    ' without the leading 1.
                    If Mid(oLocation.DialingRule, 2, 1) = "7" Then
                        sExplain = sExplain & QT("Calls to numbers within adjacent area codes (<1>) will be dialed without the area code.", False, Replace(oLocation.OverlayCode, ",", ", ", 1, -1, vbBinaryCompare), "")
                    ElseIf Mid(oLocation.DialingRule, 2, 1) = "D" Then
                        sExplain = sExplain & QT("Calls to numbers within adjacent area codes (<1>) will be dialed with the area code but without the leading 1.", False, Replace(oLocation.OverlayCode, ",", ", ", 1, -1, vbBinaryCompare), "")
                    End If
                End If
                ' A second character of "X" replaces all text built so far, and it is the only
                ' case that enables siteLocal. For area code 212 the example reads "[212] 123
                ' xxxx" and "212123".
                If Mid(oLocation.DialingRule, 2, 1) = "X" Then
                    sExplain = QT("Calls will be dialed with the leading 1 except to numbers that begin with entries in the 'Local numbers' box. For example, to make calls to <1> as local then enter <2>. You can seperate with commas.", False, "[" & oLocation.Code & "] 123 xxxx", oLocation.Code & "123")
                    siteLocal.Enabled = True
                End If
                siteDialExplain.Text = Trim(sExplain)
            End If
        End If
        ' When TAPI config or tenants are in use, the inter-site field is hidden and the
        ' local-numbers row moves up into its place.
        If gTapiConfig Or gTenants.Count > 0 Then
            lsiteInter.Visible = False
            siteInter.Visible = False
            lSiteLocal.Top = lsiteInter.Top
            siteLocal.Top = siteInter.Top
        Else
            ' Otherwise inter-site is shown only when the equipment panel has more than three
            ' controls and branding allows it. Each shown row pushes the next one down by 27
            ' pixels.
            If gEquipPanel.ItemPanel.Controls.Count - 2 > 1 And IsTrue(GetBrandingInteger("ShowIntersite", "1")) Then
                lsiteInter.Visible = True
                siteInter.Visible = True
                lSiteLocal.Top = lsiteInter.Top + 27
                siteLocal.Top = siteInter.Top + 27
            Else
                lsiteInter.Visible = False
                siteInter.Visible = False
                lSiteLocal.Top = lsiteInter.Top
                siteLocal.Top = siteInter.Top
            End If
        End If
        ' The local-numbers row takes space only when the dialing rule enabled it; otherwise
        ' siteTapi moves up into its slot.
        If siteLocal.Enabled Then
            siteTapi.Top = siteLocal.Top + 27
            siteLocal.Visible = True
            lSiteLocal.Visible = True
        Else
            siteLocal.Visible = False
            lSiteLocal.Visible = False
            siteTapi.Top = siteLocal.Top
        End If

        ' The explanation text always sits 22 pixels below siteTapi, wherever siteTapi ended up.
        siteDialExplain.Top = siteTapi.Top + 22
        ' Disabling siteLocal at the top of this handler takes focus away from it while the user
        ' types, so focus is given back here.
        If sender Is siteLocal Then siteLocal.Focus()

        Exit Sub

Err_:
        DealError(Err.Description & "  @  frmMain.site_Changed")
        Resume Next
    End Sub
    ''' <summary>
    ''' Changes on the advanced panel only mark the form dirty and enable that panel's buttons.
    ''' </summary>
    Private Sub adv_Changed(sender As Object, e As EventArgs) Handles advDISA.TextChanged, advPublicIP.TextChanged, advRegisterTimer.TextChanged, advAAMode.CheckedChanged, advDomain.TextChanged
        On Error GoTo Err_

        bDirty = True
        advButtons.Enabled = True
        Exit Sub

Err_:
        DealError(Err.Description & "  @  frmMain.adv_Changed")
        Resume Next
    End Sub
    ''' <summary>
    ''' Same dirty and button handling for the archive settings.
    ''' </summary>
    Private Sub arch_Changed(sender As Object, e As EventArgs) Handles archMessages.TextChanged, archInternalCalls.TextChanged, archExternalCalls.TextChanged
        On Error GoTo Err_

        bDirty = True
        archButtons.Enabled = True
        Exit Sub

Err_:
        DealError(Err.Description & "  @  frmMain.arch_Changed")
        Resume Next
    End Sub
    ''' <summary>
    ''' Same dirty and button handling for the geolocation settings.
    ''' </summary>
    Private Sub geo_Changed(sender As Object, e As EventArgs) Handles geoCheckbox.CheckedChanged, geoTextbox.TextChanged
        On Error GoTo Err_
        bDirty = True
        geoButtons.Enabled = True
        Exit Sub

Err_:
        DealError(Err.Description & "  @  frmMain.geo_Changed")
        Resume Next
    End Sub
End Class
