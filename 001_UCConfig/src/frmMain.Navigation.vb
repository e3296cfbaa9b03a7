' Builds the navigation sections for each telephone site and switches the main form to the page
' that a navigation key names. SiteRefresh finds or creates a section tagged "Site:" plus the site
' id and fills it with item keys of the form "Page:id". It docks that section in the equipment
' panel or in NavPanel. ItemClick takes such a key and splits it at the first colon. It then picks
' the page's panel and optional grid, records the current page and id, and loads the grid with a
' filter built from the id. Both routines report errors through DealError and continue with the
' next statement.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Upper-cased page name from the last ItemClick, for example "DEVICESDE"; it is passed to
    ''' DrawPage.
    ''' </summary>
    Private m_CurrentPage As String
    ''' <summary>
    ''' Id from the last clicked key: the text after the first colon, or empty when the key has no
    ''' colon.
    ''' </summary>
    Private m_CurrentPageId As String
    ''' <summary>
    ''' License packet that ItemClick reads at "Licenses\PBX\Value" to limit how many sites can be
    ''' added.
    ''' </summary>
    Friend gLicenses As UCClient.dbPacket

    Friend WithEvents pnlCalls As System.Windows.Forms.Panel

    ''' <summary>
    ''' Adds or updates the navigation section for one site; sId goes into every item key, and xSite
    ''' supplies Name, Remote and DeviceClasses. An empty sId does nothing.
    ''' </summary>
    Public Sub SiteRefresh(ByVal sId As String, ByVal xSite As UCClient.dbPacket)

        On Error GoTo DoError

        Dim xSec As ctlSection = Nothing
        Dim bFound As Boolean = False
        Dim bRemote As Boolean = False
        Dim xPnl As Panel

        If Len(sId) = 0 Then Exit Sub

        ' In TAPI configuration mode no section is built; each item tag with a colon keeps the
        ' text up to the first colon and gets sId after it, so "PBX:*" becomes "PBX:" & sId.
        If gTapiConfig Then
            For Each oItem As Control In gEquipPanel.ItemPanel.Controls
                If InStr(oItem.Tag, ":") Then
                    oItem.Tag = Strings.Left(oItem.Tag, InStr(oItem.Tag, ":")) & sId
                End If
            Next
            Exit Sub
        End If

        ' The search below and the later add use the same container: the equipment item panel when
        ' it exists, otherwise NavPanel.
        xPnl = NavPanel
        If gEquipPanel IsNot Nothing Then xPnl = gEquipPanel.ItemPanel

        For Each oCtl As Control In xPnl.Controls
            If oCtl.Tag = "Site:" & sId Then
                xSec = oCtl
                bFound = True
                Exit For
            End If
        Next

        ' A new section is docked to the top and styled from branding; whether it starts expanded
        ' comes from CONFIGSECTIONSOPEN, default 0.
        If xSec Is Nothing Then
            xSec = New ctlSection
            With xSec
                .Dock = System.Windows.Forms.DockStyle.Top
                .SubSection = True
                .StartExpanded = GetBrandingInteger("CONFIGSECTIONSOPEN", 0)
                .BackColor = NavPanel.BackColor
                .ForeColor = GetBrandingColor("ConfigSectionTextColor", .ForeColor)
            End With
        End If
        ' Classes come from the site when it has them, branding text can then replace them, and
        ' beta builds append ",DV".
        If xSite.HasValue("DeviceClasses") Then xSec.Classes = xSite.Value("DeviceClasses", Nothing)
        xSec.Classes = GetBrandingText("DeviceClasses", xSec.Classes) & IIf(gBeta, ",DV", "")
        ' An existing section only gets its name refreshed and its size redrawn; its items are not
        ' rebuilt here.
        If bFound Then
            xSec.Text = xSite.Value("Name", xSec.Text)
            xSec.RedrawSize()
        Else
            ' A fresh section is cleared and filled; each item key is a page name, a colon and the
            ' site id, which ItemClick later splits.
            xSec.Clear()
            ' Site id "*" marks the unsaved new-site entry: its tag carries no id, it is
            ' remembered in gNewSite, and its picture is disabled.
            If xSite.Id = "*" Then
                xSec.Text = QT("(New site)", False, "", "")
                xSec.Tag = "Site:"
                gNewSite = xSec
                xSec.Pic.Image = My.Resources.Site16
                xSec.Pic.Enabled = False
            Else
                ' Remote sites get " (Remote)" after their name and a shorter item list.
                bRemote = IsTrue(xSite.Value("Remote", Nothing))
                xSec.Text = xSite.Value("Name", Nothing) & IIf(bRemote, " " & QT("(Remote)", False, "", ""), "")
                xSec.Tag = "Site:" & sId
                xSec.Pic.Image = IIf(xSec.StartExpanded, My.Resources.minus, My.Resources.plus)
                xSec.Add("PBX:" & sId, GetBrandingText("Config-PBX", "Telephone system"))
                If (IsTrue(GetBrandingInteger("PbxAdvanced", 1)) Or gBeta) Then xSec.Add("Advanced:" & sId, "Advanced")
                Dim sClasses As String = xSite.Value("DeviceClasses", Nothing)
                xSec.Add("DevicesDE:" & sId, "Extensions")
                ' Agents appear when branding enables them or when the site's DeviceClasses text
                ' contains "DA" anywhere.
                If IsTrue(GetBrandingInteger("PbxAgents", "0")) Or InStr(sClasses, "DA") Then xSec.Add("DevicesDA:" & sId, "Agents")
                ' Trunks, parks, ring groups, speed dials, features and virtual devices are
                ' offered only for non-remote sites; branding can turn off the first four, which
                ' are on by default.
                If Not bRemote Then
                    If IsTrue(GetBrandingInteger("PbxTrunks", "1")) Then xSec.Add("DevicesDT:" & sId, "Trunks")
                    If IsTrue(GetBrandingInteger("PbxParks", "1")) Then xSec.Add("DevicesDP:" & sId, "Parks")
                    If IsTrue(GetBrandingInteger("PbxGroups", "1")) Then xSec.Add("DevicesDG:" & sId, "Ring groups")
                    If IsTrue(GetBrandingInteger("PbxSpeeddials", "1")) Then xSec.Add("DevicesDS:" & sId, "Speed dials")
                    xSec.Add("DevicesDF:" & sId, "Features")
                    ' Virtual devices use one fixed equipment id rather than the site id;
                    ' ItemClick filters DEVICESDV on the same id.
                    If (gBeta Or IsTrue(GetBrandingInteger("PbxVirtual", "0"))) Then xSec.Add("DevicesDV:10000000-1000-1000-1000-100000000c06", "Virtual devices")
                End If

                If (gBeta Or IsTrue(GetBrandingInteger("PbxRecording", "0"))) Then
                    If Not bRemote Then
                        xSec.Add("REC:" & sId, GetBrandingText("Config-REC", "Voice recording integration"))
                        ' Call matching is added only when the CONFIGSECTIONS text, default
                        ' "SERVICES", lacks "SERVICES" in a case-sensitive search; its key has no
                        ' colon, so ItemClick gets an empty id for it.
                        If InStr(GetBrandingText("CONFIGSECTIONS", "SERVICES"), "SERVICES", CompareMethod.Binary) = 0 Then
                            xSec.Add("Matching", "Call matching")
                        End If
                    End If
                End If

            End If
            xSec.RedrawSize()
            If gEquipPanel IsNot Nothing Then gEquipPanel.Add(xSec) Else xPnl.Controls.Add(xSec)
        End If

        ' With top docking, z-order sets the stacking order, so bringing the new-site entry to the
        ' front keeps it below the other sections after each refresh.
        If gNewSite IsNot Nothing Then gNewSite.BringToFront()

        Exit Sub
' Reports the error with the routine name, then resumes at the statement after the one that
' failed.
DoError:
        DealError(Err.Description & "  @  frmMain.SiteRefresh")
        Resume Next

    End Sub

    ''' <summary>
    ''' Shows the page named by a navigation key; the text before the first colon picks the page,
    ''' without regard to case, and the rest is the id.
    ''' </summary>
    Public Sub ItemClick(ByVal sPage As String)

        On Error GoTo DoError

        Dim xPnl As Panel = Nothing
        Dim xGrid As ctlMonitorGrid = Nothing
        Dim sCriteria As String = ""
        ' The id is everything after the first colon: "PBX:abc" gives "abc". For "LICENSING" the
        ' appended colon is at position 10, so Mid starts at 11 and yields an empty id.
        Dim sId As String = Mid(sPage, InStr(sPage & ":", ":") + 1)

        Dim iResult As MsgBoxResult

        ' Unsaved changes prompt before anything else; Cancel leaves the current page and bDirty
        ' as they were.
        If bDirty Then
            iResult = MsgBox(QT("If you change page then you will lose changes. Are you sure you want to continue?", False, "", ""), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, gAppDisplayName)
            If iResult = vbCancel Then Exit Sub
        End If

        ' The page name is the text before the first colon, so "PBX:abc" gives "PBX".
        sPage = Mid(sPage, 1, InStr(sPage & ":", ":") - 1)

        Select Case UCase(sPage)
            Case "SITE"
                xPnl = pnlSite
                ' Adding a site (an empty id, with the equipment panel present and TAPI mode off)
                ' is refused once CountSites reaches one more than the licensed PBX count. For
                ' example, with a licence value of 2, a count of 3 stops it.
                If Len(sId) = 0 And gEquipPanel IsNot Nothing And Not gTapiConfig Then
                    If CountSites() >= 1 + Val(gLicenses.Value("Licenses\PBX\Value", Nothing)) Then
                        MsgBox(QT("Number of licenses exceeded:", False, "", "") & " " & Val(gLicenses.Value("Licenses\PBX\Value", Nothing)), vbExclamation, gAppDisplayName)
                        Exit Sub
                    End If
                End If
            Case "TAPIOPTIONS"
                xPnl = pnlTapiOptions
            Case "LICENSING"
                xPnl = pnlLicensing
            Case "SECURITY"
                xPnl = pnlSecurity
            Case "USER"
                xPnl = pnlUsers
                xGrid = grdUser
            Case "TENANT"
                xPnl = pnlTenants
                xGrid = grdTenant
            Case "GROUP"
                xPnl = pnlGroups
                xGrid = grdGroup
            Case "POLICY"
                xPnl = pnlPolicies
                xGrid = grdPolicy
            Case "ADVANCED"
                xPnl = pnlAdvanced
            Case "PBX"
                xPnl = pnlPBX
                pbxWizardLabel.Visible = bWizard
            Case "REC"
                xPnl = pnlRecording

            Case "DEVICESDE"
                xPnl = pnlExtensions
                xGrid = grdDevice_DE
                ' Id "*" lists extensions from every site with no filter and hides the add and
                ' remove buttons.
                If sId = "*" Then
                    sCriteria = ""
                    tsDevice_DE.tsAdd.Visible = False
                    tsDevice_DE.tsRemove.Visible = False
                Else
                    sCriteria = "EquipmentId=" & sId
                End If
            Case "DEVICESDA"
                xPnl = pnlAgents
                xGrid = grdDevice_DA
                sCriteria = "EquipmentId=" & sId
                If sId = "*" Then
                    sCriteria = ""
                    tsDevice_DA.tsAdd.Visible = False
                    tsDevice_DA.tsRemove.Visible = False
                Else
                    sCriteria = "EquipmentId=" & sId
                End If
            Case "DEVICESDS"
                xPnl = pnlSpeedDials
                xGrid = grdDevice_DS
                sCriteria = "EquipmentId=" & sId
            Case "DEVICESDP"
                xPnl = pnlParks
                xGrid = grdDevice_DP
                sCriteria = "EquipmentId=" & sId
            Case "DEVICESDT"
                xPnl = pnlTrunks
                xGrid = grdDevice_DT
                sCriteria = "EquipmentId=" & sId
            Case "DEVICESDG"
                xPnl = pnlGroups2
                xGrid = grdDevice_DG
                sCriteria = "EquipmentId=" & sId
            Case "DEVICESDV"
                xPnl = pnlVirtuals
                xGrid = grdDevice_DV
                sCriteria = "EquipmentId=10000000-1000-1000-1000-100000000c06"
            Case "DEVICESDF"
                xPnl = pnlFeatures
                xGrid = grdDevice_DF
                sCriteria = "EquipmentId=" & sId

            Case "AB"
                xPnl = pnlAB
                xGrid = grdAddressBook
            Case "AD"
                xPnl = pnlAD
            Case "CALENDAR"
                xPnl = pnlCalendar
            Case "AD2"
                xPnl = pnlAD2
            Case "ARCHIVE"
                xPnl = pnlArchive
            Case "FEDERATION"
                xPnl = pnlFederation
                xGrid = grdFederation
                ' Federation, geolocation and matching grids filter by entity type instead of by
                ' site id.
                sCriteria = "EntityType=FD"
            Case "GEOLOCATION"
                xPnl = pnlGeoLocation
                xGrid = grdGeoLocation
                sCriteria = "EntityType=GL"
            Case "ONLINE"
                xPnl = pnlOnline
            Case "OCS"
                xPnl = pnlOCS
            Case "PARTNER"
                xPnl = pnlPartner
            Case "RULES"
                xPnl = pnlRules
                xGrid = grdRule
            Case "MATCHING"
                xPnl = pnlMatching
                xGrid = grdChannel
                sCriteria = "EntityType=CM"

            Case "COMPUTERS"
                xPnl = pnlComputers
                xGrid = grdComputer_PC
            Case "MOBILES"
                xPnl = pnlMobiles
                xGrid = grdComputer_PM
            Case "PACKAGES"
                xPnl = pnlPackages
                xGrid = grdPackage_PC
            Case "USERPROFILES"
                xPnl = pnlUserProfiles
                xGrid = grdUserProfile

            Case "CALLS"
                xPnl = pnlCalls
            Case "CALLHISTORY"
                xPnl = pnlCallHistory
            Case "AVAILABILITY"
                xPnl = pnlAvailability
                xGrid = grdAvailability
                sCriteria = "Disabled="
            Case "SESSIONS"
                xPnl = pnlSessions
                xGrid = grdSession

            ' Unknown page names show pnlNone.
            Case Else
                xPnl = pnlNone
        End Select

        ' Stored in upper case, so DrawPage and later checks see one spelling.
        m_CurrentPage = UCase(sPage)
        m_CurrentPageId = sId

        ' The panel is made visible and drawn before its grid loads, and it is brought to the
        ' front only at the end.
        xPnl.Visible = True
        DrawPage(m_CurrentPage, sId)

        If xGrid IsNot Nothing Then
            ' The grid's name without its first three letters is its key, so grdDevice_DE
            ' initializes as "Device_DE" with the page's criteria; the tag keeps the id.
            xGrid.Initialize(Mid(xGrid.Name, 4), sCriteria)
            xGrid.Tag = sId
            If UCase(sPage) = "USER" Then
                ' While the show-disabled toggle is off, the list is narrowed to enabled entries.
                If IsFalse(tsUser.tsShowDisabled.Tag) Then
                    ts_SearchChanged(tsUser, "ENABLED")
                End If
            ElseIf UCase(sPage) = "DEVICESDE" Then
                ' Hidden handset and user-id columns are shown as soon as any loaded row has a
                ' non-blank value in them; the scan stops once both columns are visible.
                If Not colHandset.Visible Or Not colUserId.Visible Then
                    For Each oRow As DataGridViewRow In xGrid.Rows
                        If Len(Trim(oRow.Cells("colHandset").Value)) > 0 Then colHandset.Visible = True
                        If Len(Trim(oRow.Cells("colUserId").Value)) > 0 Then colUserId.Visible = True
                        If colHandset.Visible And colUserId.Visible Then Exit For
                    Next
                End If
            ElseIf UCase(sPage) = "TENANT" Then
                If IsFalse(tsTenant.tsShowDisabled.Tag) Then
                    ts_SearchChanged(tsTenant, "ENABLED")
                End If
            End If
        End If

        xPnl.BackColor = GetBrandingColor("ConfigSectionBackgroundColor", xPnl.BackColor)
        xPnl.BringToFront()
        ' Cleared after the page is drawn and loaded, so values set while loading do not trigger
        ' the next leave prompt.
        bDirty = False

        Exit Sub
DoError:
        DealError(Err.Description & "  @  frmMain.ItemClick")
        Resume Next

    End Sub

End Class
