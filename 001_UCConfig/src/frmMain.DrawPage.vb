' Fills one page of the main configuration form from records read through the shared session, with
' the page picked by a key such as SITE, PBX, LICENSING or one of the system pages. For each page
' it reads records with gSession.dbGet and copies their fields into controls. Several pages first
' register a dbMonitor for State and Text, then read all fields plus State. Record ids go into the
' Tag of that page's save button, and a static variable remembers the last page so an empty key
' redraws it. Branding text and form-wide flags such as bWizard and gShowTenants decide what is
' visible, and bDirty is cleared once the page is filled.
Imports System.IO
Imports UCClient

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' sPage picks the page. sId is the equipment record id used by SITE, ADVANCED and PBX, and is
    ''' stored as a Tag on REC. The other system pages read records by fixed ids and ignore it. An
    ''' empty sPage redraws whichever page was drawn last.
    ''' </summary>
    Sub DrawPage(ByVal sPage As String, ByVal sId As String)
Begin:

        ' With Resume Next in the handler below, a statement that fails is reported and skipped
        ' rather than ending the draw. A page can therefore end up partly filled, while the later
        ' steps, including clearing bDirty, still run.
        On Error GoTo ErrorHandler

        'Displays a page for configuration or entry

        Static sPrimary As String = ""
        ' hResponse is reused by every page. On pages that call dbMonitor and then dbGet, only the
        ' second result is read.
        Dim hResponse As dbResult
        ' elThis is a scratch packet, used both to build combo items and to hold the entity being
        ' read.
        Dim elThis As dbPacket

        ' sPrimary is Static, so it survives between calls. An empty key, such as a plain refresh,
        ' falls back to it, and it is then set to the page now being drawn.
        If Len(sPage) = 0 Then sPage = sPrimary
        sPrimary = sPage

        Select Case sPage
            Case "TENANT"
                ' Controls for tenant are on LICENCING page
                DrawPage("LICENSING", "")
                ' The recursive LICENSING draw sets sPrimary to LICENSING, so it is reset here. A
                ' later empty-key redraw then returns to TENANT, which again routes through
                ' LICENSING.
                sPrimary = "TENANT"

            Case "SITE"
                ' The test button is hidden while the wizard is running.
                siteTest.Visible = Not bWizard
                ' When no record matches sId, FirstEntity with a default argument supplies the
                ' fallback values, such as gDefaultCountry and the (New site) name used below.
                hResponse = gSession.dbGet("EQUIPMENT", New dbFilter("Id", sId))
                ' The site id kept in the save button's Tag tells the save code which equipment
                ' record to write.
                siteSave.Tag = sId

                ' A stored country id is matched by id. Only when there is none is the combo
                ' matched by the stored country text, which falls back to gDefaultCountry.
                Dim siteCountryID As String = hResponse.FirstEntity("LocationCountryId")
                If Len(siteCountryID) > 0 Then
                    SetComboId(siteCountry, siteCountryID)
                Else
                    SetComboText(siteCountry, hResponse.FirstEntity("LocationCountry", gDefaultCountry))
                End If

                ' When the area list holds exactly one entry, it is selected before the stored
                ' area id or text is applied.
                If siteArea.SelectedIndex <> 0 AndAlso siteArea.Items.Count = 1 Then
                    siteArea.SelectedIndex = 0
                End If
                ' The area follows the same order as the country: match the id when one is stored,
                ' otherwise match by the stored area text.
                Dim siteAreaID As String = hResponse.FirstEntity("LocationAreaId")
                If Len(siteAreaID) > 0 Then
                    SetComboId(siteArea, siteAreaID)
                Else
                    SetComboText(siteArea, hResponse.FirstEntity("LocationArea", ""))
                End If

                ' The language falls through three levels. First the stored Language or
                ' gDefaultLanguage, then the fixed id ENGLISHUK, then the text of the first item
                ' in the list.
                SetComboId(siteLanguage, hResponse.FirstEntity("Language", gDefaultLanguage))
                If siteLanguage.SelectedIndex = -1 Then
                    SetComboId(siteLanguage, "ENGLISHUK")
                    If siteLanguage.SelectedIndex = -1 Then siteLanguage.Text = siteLanguage.Items(0).ToString
                End If
                siteName.Text = hResponse.FirstEntity("Name", QT("(New site)"))
                siteInter.Text = hResponse.FirstEntity("Intersite")
                siteLocal.Text = hResponse.FirstEntity("LocalAreas")
                siteTapi.Checked = IsTrue(hResponse.FirstEntity("TapiRules", "0"))
                ' Remove is enabled only when sId is longer than one character, so an empty or
                ' one-character id cannot be removed.
                siteRemove.Enabled = (Len(sId) > 1)
                ' Remove is hidden in the wizard, when running as MDI and in TAPI configuration
                ' mode, whatever its Enabled state.
                siteRemove.Visible = (Not bWizard And Not gRunAsMdi And Not gTapiConfig)

                lcmbTenant.Text = QT("&Tenant", True) & " " & QT("(Default)") & ":"
                ' The tenant combo is cleared on every draw, so drawing again does not duplicate
                ' its items.
                siteTenantId.Items.Clear()
                If Not gShowTenants Then
                    lcmbTenant.Visible = False
                    siteTenantId.Visible = False
                Else
                    ' A first item with an empty Id and the name (None) is built here. A site
                    ' whose TenantId is empty then has an entry to match.
                    elThis = New dbPacket("Tenant")
                    elThis.Value("Id") = ""
                    elThis.Value("Name") = QT("(None)")
                    elThis.ToStringName = "Name"
                    siteTenantId.Items.Add(elThis)

                    ' ToStringName is set to Name on each shared gTenants packet before it is
                    ' added, as it is for the (None) item, so all tenant items are listed the same
                    ' way.
                    For Each elThis In gTenants
                        elThis.ToStringName = "Name"
                        siteTenantId.Items.Add(elThis)
                    Next
                    ' The stored TenantId is applied only after every item has been added, so
                    ' SetComboId can find it.
                    SetComboId(siteTenantId, hResponse.FirstEntity("TenantId"))
                    lcmbTenant.Visible = True
                    siteTenantId.Visible = True
                End If

                ' Outside the wizard the site button panel starts disabled after a draw. The test
                ' button is enabled in both cases.
                siteButtons.Enabled = bWizard
                siteTest.Enabled = True
                siteName.Focus()

            Case "ADVANCED"
                ' ADVANCED reads the same EQUIPMENT record as SITE and stores sId in its own save
                ' button's Tag.
                hResponse = gSession.dbGet("EQUIPMENT", New dbFilter("Id", sId))
                advSave.Tag = sId
                advDISA.Text = hResponse.FirstEntity("DISA")
                advPublicIP.Text = hResponse.FirstEntity("PublicIP")
                advRegisterTimer.Text = hResponse.FirstEntity("RegisterTimer")
                advDomain.Text = hResponse.FirstEntity("Domain")
                ' AAMode defaults to the number 0, which is passed to IsTrue when the field is
                ' missing.
                advAAMode.Checked = IsTrue(hResponse.FirstEntity("AAMode", 0))
                ' The vendor panel shows only when PbxType contains that name, compared
                ' case-insensitively. InStr returns 0 when the name is absent or PbxType is empty,
                ' which hides the panel.
                advPnlPanasonic.Visible = InStr(hResponse.FirstEntity("PbxType"), "Panasonic", CompareMethod.Text) <> 0
                advDISA.Focus()

            Case "TAPIOPTIONS"
                sPrimary = sPage
                ' TAPIOPTIONS reads a fixed system page, and that id doubles as the save button's
                ' Tag.
                hResponse = gSession.dbGet("SYSTEMPAGE", New dbFilter("Id", "TAPIOPTIONS"))
                tapSave.Tag = "TAPIOPTIONS"
                tapiSerial.Text = hResponse.FirstEntity("Serial", "")
                tapNumberName.Checked = IsTrue(hResponse.FirstEntity("NumberAsName"))
                tapRepresentTransfer.Checked = IsTrue(hResponse.FirstEntity("NewTransfer"))

                ' Only the SERVICECHECK branding value keeps the first options panel and sets
                ' gUseServiceRelease. Any other value hides that panel and moves the second panel
                ' up to the first panel's Top. gUseServiceRelease is not set back to False here.
                Select Case GetBrandingText("Licensing")
                    Case "SERVICECHECK"
                        gUseServiceRelease = True
                    Case Else
                        pnlTapiOptions1.Visible = False
                        pnlTapiOptions2.Top = pnlTapiOptions1.Top
                End Select
                ' The TAPI button panel starts disabled after every draw.
                tapButtons.Enabled = False

            Case "LICENSING"
                ' Three reads: the registration details, the license packet, and all license
                ' allocations. The allocation entities are passed to GetLicense for every grid
                ' row.
                hResponse = gSession.dbGet("SYSTEMPAGE", New dbFilter("Id", "REGISTRATION"))
                Dim hLicense = gSession.dbGet("SYSTEMPAGE", New dbFilter("Id", "LICENSE"))
                Dim hAllocation = gSession.dbGet("LICENSEALLOCATION", New dbFilter("All"))

                If hResponse.Success Then
                    ' Registration is judged only by a non-empty Serial. If the read fails,
                    ' m_Registered keeps its previous value, and that value still drives the
                    ' visibility and read-only settings below.
                    m_Registered = Len(hResponse.FirstEntity("Serial")) > 0

                    licCustomer.Text = hResponse.FirstEntity("Customer")
                    Dim sAddress As String = hResponse.FirstEntity("Address")
                    ' The address is split on CRLF, and vbCrLf is appended so a string without a
                    ' break still ends the search. For "1 High St" + CRLF + "Town" + CRLF + "PC1":
                    ' this line gets "1 High St", the town fallback is "Town" (the next line only),
                    ' and the postcode fallback is "PC1". A single-line address
                    ' leaves both fallbacks empty.
                    licAddress.Text = Strings.Left(sAddress, InStr(sAddress & vbCrLf, vbCrLf) - 1)
                    ' Address2 is a separate stored field and is not taken from the split address.
                    licAddress2.Text = hResponse.FirstEntity("Address2", "")
                    ' Mid from the break position plus 2 skips the CR and LF. With no break, for
                    ' "abc" InStr gives 4, and Mid from position 6 returns an empty string.
                    sAddress = Mid(sAddress, InStr(sAddress & vbCrLf, vbCrLf) + 2)
                    ' A stored Town wins. The line split from the address is used only when Town
                    ' is missing.
                    licTown.Text = hResponse.FirstEntity("Town", Strings.Left(sAddress, InStr(sAddress & vbCrLf, vbCrLf) - 1))
                    licProvince.Text = hResponse.FirstEntity("Province")
                    sAddress = Mid(sAddress, InStr(sAddress & vbCrLf, vbCrLf) + 2)
                    licPostalcode.Text = hResponse.FirstEntity("PostalCode", sAddress)
                    licCountry.Text = hResponse.FirstEntity("Country")

                    licContact.Text = hResponse.FirstEntity("Contact")
                    licEmail.Text = hResponse.FirstEntity("Email")
                    licTelephone.Text = hResponse.FirstEntity("Telephone")
                    licSerial.Text = hResponse.FirstEntity("Serial")
                    licMaintName.Text = hResponse.FirstEntity("Maintainer")
                    licPbxMac.Text = hResponse.FirstEntity("PbxMac")
                End If

                grdLicenses.Visible = m_Registered
                ' Release is offered only when registered and a serial number is shown.
                licRelease.Visible = m_Registered And Len(licSerial.Text) > 0

                pnlRegistered.Visible = m_Registered
                pnlNotRegistered.Visible = Not m_Registered

                ' Once registered, every contact and licence field becomes read-only and the
                ' country combo is disabled. Unregistered, they stay editable so the details can
                ' be entered for registration.
                licAddress.ReadOnly = m_Registered
                licAddress2.ReadOnly = m_Registered
                licTown.ReadOnly = m_Registered
                licProvince.ReadOnly = m_Registered
                licPostalcode.ReadOnly = m_Registered
                licContact.ReadOnly = m_Registered
                licCustomer.ReadOnly = m_Registered
                licTelephone.ReadOnly = m_Registered
                licCountry.Enabled = Not m_Registered

                licEmail.ReadOnly = m_Registered
                licSerial.ReadOnly = m_Registered
                licMaintName.ReadOnly = m_Registered
                licPbxMac.ReadOnly = m_Registered

                If m_Registered Then
                    licRegisterWeb.Text = QT("&Refresh licenses", True)
                    ' The registered layout stretches the serial panel toward the form bottom,
                    ' leaving 90 pixels in the wizard or 76 otherwise, and the grid takes the
                    ' panel height less 104. For a form 600 high with the panel top at 200 outside
                    ' the wizard, the panel is 324 and the grid 220.
                    pnlSerial.Height = Me.Height - pnlSerial.Top - IIf(bWizard, 90, 76)
                    grdLicenses.Height = pnlSerial.Height - 104
                    ' The bottom anchor lets the panel, and so the room for the grid, grow with
                    ' the form.
                    pnlSerial.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom

                    ToolTip1.SetToolTip(licRegisterWeb, QT("Use this option if your serial number has been upgraded to include additional licenses and you have a working internet connection."))
                    ToolTip1.SetToolTip(licRelease, QT("Use this option if you want to move the licenses to a new server."))
                    ToolTip1.SetToolTip(licRegisterPhone, QT("Use this option if your serial number has been upgraded to include additional licenses but you do not have a working internet connection."))

                Else
                    licRegisterWeb.Text = QT("Register &online", True)
                    ' Unregistered, the panel is a fixed 98 pixels high and is not anchored to the
                    ' bottom, because the grid is hidden.
                    pnlSerial.Height = 98
                    pnlSerial.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right

                    ToolTip1.SetToolTip(licRegisterWeb, QT("Use this option if you have received a serial number and you have a working internet connection."))
                    ToolTip1.SetToolTip(licRegisterTrial, QT("Use this option if you do not have a serial number but would like to try the software."))
                    ToolTip1.SetToolTip(licRegisterPhone, QT("Use this option if you have received a serial number but do not have a working internet connection."))
                End If
                licRegisterPhone.Text = QT("Manual &registration", True)

                ' The text-changed handler is called directly, with Nothing for sender and
                ' arguments. Whatever it derives from the licence fields is then refreshed after
                ' they were filled programmatically.
                lic_TextChanged(Nothing, Nothing)

                ' The license rows are rebuilt from scratch on every draw.
                grdLicenses.Rows.Clear()

                ' If the license read fails, gLicenses keeps whatever it held before.
                If hLicense.Success Then
                    gLicenses = hLicense.FirstEntity
                End If

                ' For tenant id "*", the used column is relabelled Allocated.
                If gTenantId = "*" Then
                    colLicenseUsed.HeaderText = QT("Allocated")
                End If
                ' A missing or invalid license packet is replaced by an empty Values packet, so
                ' GetLicense always receives a packet.
                If gLicenses Is Nothing OrElse Not gLicenses.Valid Then gLicenses = New dbPacket("Values")

                ' Branding lists which license rows to show, upper-cased, and the shown default
                ' list applies when none is set. A value of "*" shows every row.
                Dim strVisible = UCase(GetBrandingText("CONFIGLICENCES", "CLIENT,CRM,TAPI,SDK,PBX,VERSION,ASSURANCE,TENANT"))
                ' The packet is renamed to Values whatever name it arrived with.
                gLicenses.Rename("Values")
                ' Each test is a substring match. Any list entry that contains a name also selects
                ' it, so TAP in the TAPI entry adds the TAPI row. A non-zero InStr position
                ' combined with Or counts as true, and rows appear in the order of these lines.
                If InStr(strVisible, "CLIENT") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("CLIENT", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "OUTLOOK") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("OUTLOOK", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "PRESENCE") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("PRESENCE", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "CRM") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("CRM", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "ADVANCED") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("ADVANCED", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "OPERATOR") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("OPERATOR", gLicenses, hAllocation.Entities))
                ' SOFTPHONE and CHARTING rows are also added whenever gBeta is set, whatever the
                ' branding list says.
                If InStr(strVisible, "SOFTPHONE") Or strVisible = "*" Or gBeta Then grdLicenses.Rows.Add(GetLicense("SOFTPHONE", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "VIRTUAL") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("VIRTUAL", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "MOBILE") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("MOBILE", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "OCS") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("OCS", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "PXP") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("PXP", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "DIRECTORY") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("DIRECTORY", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "CALENDAR") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("CALENDAR", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "TAP") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("TAPI", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "SDK") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("SDK", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "MATCHING") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("MATCHING", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "PBX") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("PBX", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "FED") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("FED", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "ACD") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("ACD", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "VERSION") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("VERSION", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "ASSURANCE") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("ASSURANCE", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "TENANT") Or strVisible = "*" Then grdLicenses.Rows.Add(GetLicense("TENANT", gLicenses, hAllocation.Entities))
                If InStr(strVisible, "CHARTING") Or strVisible = "*" Or gBeta Then grdLicenses.Rows.Add(GetLicense("CHARTING", gLicenses, hAllocation.Entities))

            Case "PBX"
                ' The monitor is registered before the read and its response is discarded. The
                ' full read, with State added, then seeds State_Updated with the current PBX
                ' state.
                hResponse = gSession.dbMonitor("EQUIPMENT", "PBX-STATE", New dbFilter("Id", sId), New dbEvents("State,Text"), New dbFields("State,Text"), Nothing)
                hResponse = gSession.dbGet("EQUIPMENT", New dbFilter("Id", sId), New dbFields("All,State"))
                State_Updated("PBX", hResponse.FirstEntity)

                Dim bRemote As Boolean = IsTrue(hResponse.FirstEntity("Remote"))
                ' A remote PBX leaves its whole panel disabled.
                pnlPBX.Enabled = Not bRemote

                ' When a different PBX is drawn than the one in pbxSave.Tag, the log double-click
                ' handler runs before the Tag is updated. Appending an empty string turns a
                ' Nothing Tag into text for the comparison.
                If pbxSave.Tag & "" <> sId Then pbxLog_DoubleClick(Nothing, Nothing)
                pbxSave.Tag = sId
                ' The service name is kept in the Tag, and stop/start is enabled only when there
                ' is one.
                pbxStopStart.Tag = hResponse.FirstEntity("Service")
                pbxStopStart.Enabled = Len(pbxStopStart.Tag) > 0

                ' With TAPI branding, the button becomes a restart, whatever service is stored.
                Select Case GetBrandingText("ConfigSections")
                    Case "TAPI"
                        pbxStopStart.Tag = "RESTART"
                        pbxStopStart.Enabled = True
                        pbxStopStart.Text = QT("&Restart", True)
                End Select

                ' AutoCreate is on by default when missing, but it is forced off whenever its
                ' checkbox is disabled.
                pbxAutoCreate.Checked = IsTrue(hResponse.FirstEntity("AutoCreate", "1"))
                If Not pbxAutoCreate.Enabled Then pbxAutoCreate.Checked = False

                pbxMUX.Checked = IsTrue(hResponse.FirstEntity("UseMux", ""))
                ' The raw UseMux text is kept in the Tag next to the checked state.
                pbxMUX.Tag = hResponse.FirstEntity("UseMux", "")

                pbxIP.Text = hResponse.FirstEntity("IP")
                pbxIP2.Text = hResponse.FirstEntity("IP2")
                pbxPort.Text = hResponse.FirstEntity("Port")
                pbxTrunk.Text = hResponse.FirstEntity("TrunkAccess")
                pbxTrunkLength.Text = hResponse.FirstEntity("TrunkLength")

                pbxUser.Text = hResponse.FirstEntity("User")
                pbxPassword.Text = hResponse.FirstEntity("Password")
                pbxAwUser.Text = hResponse.FirstEntity("AdminUser")
                pbxAwPassword.Text = hResponse.FirstEntity("AdminPassword")

                ' A ConfigPbxType branding value overrides the stored PbxName. When it is set, the
                ' type combo and its label are hidden.
                SetComboText(pbxType, GetBrandingText("ConfigPbxType", hResponse.FirstEntity("PbxName")))
                pbxType.Visible = (Len(GetBrandingText("ConfigPbxType")) = 0)
                Label19.Visible = (Len(GetBrandingText("ConfigPbxType")) = 0)
                ' When the stored name matched no item, two known names are mapped to list entries
                ' by an upper-case comparison.
                If pbxType.SelectedIndex = -1 And Len(hResponse.FirstEntity("PbxName")) > 0 Then
                    Select Case UCase(hResponse.FirstEntity("PbxName"))
                        Case "TOSHIBA CIX" : SetComboText(pbxType, "Toshiba Strata CIX")
                        Case "TOSHIBA IP EDGE" : SetComboText(pbxType, "Toshiba IPedge")
                    End Select
                End If
                ' A name that is still unmatched is appended and selected, so it is shown rather
                ' than lost. An empty PbxName adds an empty item.
                If pbxType.SelectedIndex = -1 Then
                    pbxType.Items.Add(hResponse.FirstEntity("PbxName"))
                    pbxType.SelectedIndex = pbxType.Items.Count - 1
                End If

                pbxFirstTrunk.Text = hResponse.FirstEntity("FirstTrunk")
                pbxLastTrunk.Text = hResponse.FirstEntity("LastTrunk")

                pbxTsapiServer.Text = hResponse.FirstEntity("TsapiServer")
                pbxTsapiStream.Text = hResponse.FirstEntity("TsapiStream")
                pbxTsapiUser.Text = hResponse.FirstEntity("TsapiUser")
                pbxTsapiPassword.Text = hResponse.FirstEntity("TsapiPassword")

                pbxDemoAuto.Checked = IsTrue(hResponse.FirstEntity("UseGenerator", "0"))
                pbxDemoDuration.Text = hResponse.FirstEntity("Duration")
                pbxDemoExts.Text = hResponse.FirstEntity("DemoExts")
                pbxDemoNumbers.Text = hResponse.FirstEntity("DemoNumbers")
                pbxFastDevs.Text = hResponse.FirstEntity("FastcallDevices")

                pbxVersion.Items.Clear()
                ' The version combo is rebuilt with two items whose Id is 4 or 5. The same number
                ' is passed to QT with the <1> text.
                elThis = New dbPacket("Item", "Id=" & 4 & ",Name=" & QT("Version <1> or earlier", False, 4))
                elThis.ToStringName = "Name"
                pbxVersion.Items.Add(elThis)

                elThis = New dbPacket("Item", "Id=" & 5 & ",Name=" & QT("Version <1> or later", False, 5))
                elThis.ToStringName = "Name"
                pbxVersion.Items.Add(elThis)

                ' The stored Version selects one of the two items, and 4 is used when the field is
                ' missing.
                SetComboId(pbxVersion, hResponse.FirstEntity("Version", "4"))

                pbxDirMode.Items.Clear()
                ' Branding supplies the comma-separated directory modes, defaulting to Group and
                ' Enterprise.
                Dim sDirModes = GetBrandingText("DirectoryModes", "Group,Enterprise")
                Dim bSingle As Boolean
                ' bSingle is set once any mode is single. The directory panels are hidden whenever
                ' "Single" appears in the branding list.
                For Each sMode In sDirModes.Split(",")
                    ' Each mode's raw text becomes the item Id, and any mode other than Single is
                    ' named through Proper.
                    elThis = New dbPacket("Item", "Id=" & sMode)
                    If UCase(sMode) = "SINGLE" Then
                        lPbxDirMode.Text = QT("&Mode:", True)
                        elThis.Value("Name") = QT("Single user")
                        bSingle = True

                    Else
                        elThis.Value("Name") = QT(Proper(sMode))
                    End If
                    elThis.ToStringName = "Name"
                    pbxDirMode.Items.Add(elThis)
                Next

                ' A DirectoryMode branding value overrides the stored mode. If nothing matches,
                ' SelectedIndex stays -1 and Math.Max moves it to 0, selecting the first mode.
                SetComboId(pbxDirMode, GetBrandingText("DirectoryMode", hResponse.FirstEntity("DirectoryMode", "xxx")))
                pbxDirMode.SelectedIndex = Math.Max(pbxDirMode.SelectedIndex, 0)

                ' The combo shows only when there is more than one mode.
                pbxDirMode.Visible = pbxDirMode.Items.Count > 1
                ' The selected mode Id and the user text as drawn are kept in Tags.
                pbxDirMode.Tag = pbxDirMode.SelectedItem.Id
                pbxUser.Tag = pbxUser.Text

                If bSingle Then
                    pnlPbxDirectory.Visible = False
                    pnlPbxAuto.Visible = False
                    pnlPbxExplanation.Visible = False
                End If
                pbxDirectoryUser.Text = hResponse.FirstEntity("DirectoryUser")

                pbxButtons.Enabled = bWizard

            Case "REC"
                ' The REC page keeps sId in the type combo's Tag, while the records below are
                ' found by class type.
                recType.Tag = sId

                ' Recorder records are chosen by ClassType ER, not by sId, and the same filter
                ' feeds both the monitor and the read.
                Dim pfRO As New dbFilter("ClassType", "ER")
                hResponse = gSession.dbMonitor("EQUIPMENT", "REC-STATE", pfRO, New dbEvents("State,Text"), New dbFields("State,Text"), Nothing)
                hResponse = gSession.dbGet("EQUIPMENT", pfRO, New dbFields("All,State"))
                State_Updated("REC", hResponse.FirstEntity)

                Dim sTypes As String = GetBrandingText("RecordingType")
                recType.Items.Clear()
                ' A first item with an empty Id is named (None).
                elThis = New dbPacket("Item", "Id=")
                elThis.Value("Name") = "(" & QT("None") & ")"
                elThis.ToStringName = "Name"
                recType.Items.Add(elThis)

                For Each sThis In sTypes.Split(",")
                    ' Empty entries, such as those left by a trailing comma or an empty branding
                    ' value, are skipped.
                    If Len(sThis) = 0 Then Continue For
                    elThis = New dbPacket("Item", "Id=" & sThis)
                    elThis.ToStringName = "Name"
                    ' Only the listed type codes get a named item. Any other code is dropped
                    ' without being added.
                    Select Case UCase(sThis)
                        Case "IRL" : elThis.Value("Name") = "4record" : recType.Items.Add(elThis)
                        Case "HYPER" : elThis.Value("Name") = "HyperEngine" : recType.Items.Add(elThis)
                        Case "EYESDN" : elThis.Value("Name") = "BT EVR Lite" : recType.Items.Add(elThis)
                        Case "ONSOFT" : elThis.Value("Name") = "BT Enterprise Voice Recording" : recType.Items.Add(elThis)
                        Case "SENSE" : elThis.Value("Name") = "Sense recorder" : recType.Items.Add(elThis)
                    End Select
                Next


                ' Entities are sorted by HyperUnitOffset before reading, so the first entity and
                ' the next three fill the unit rows in that order.
                hResponse.Packet.SubPacket("Entities").Sort("DriverSettings\HyperUnitOffset", True)
                elThis = hResponse.FirstEntity
                ' With no recorder record, an empty packet is used instead. The field reads below
                ' then give empty text, and recSave.Tag takes its Id.
                If elThis Is Nothing OrElse Not elThis.Valid Then elThis = New dbPacket()
                recSave.Tag = elThis.Id
                recStopStart.Tag = elThis("Service")
                ' Stop/start is enabled only when the record names a service.
                recStopStart.Enabled = Len(recStopStart.Tag) > 0
                recButtons.Enabled = True

                SetComboId(recType, elThis("Recorder"))
                recRetServer.Text = elThis("DriverSettings\SenseIp")
                recRetPort.Text = elThis("DriverSettings\SensePort")
                recRetUser.Text = elThis("DriverSettings\SenseUser")
                recRetPassword.Text = elThis("DriverSettings\SensePassword")

                recInnPath.Text = elThis("DriverSettings\RecPath")
                recInnFormat.Text = elThis("DriverSettings\FilenameFormat")
                ' Channel counts come from the Channels attribute of boxes #1 to #4 under
                ' DriverSettings.
                recInnChannels.Text = elThis.SubPacket("DriverSettings\Boxes\#1").Attribute("Channels")
                recInnChannels2.Text = elThis.SubPacket("DriverSettings\Boxes\#2").Attribute("Channels")
                recInnChannels3.Text = elThis.SubPacket("DriverSettings\Boxes\#3").Attribute("Channels")
                recInnChannels4.Text = elThis.SubPacket("DriverSettings\Boxes\#4").Attribute("Channels")

                recSumServer.Text = elThis("DriverSettings\HyperIp")
                recSumPort.Text = elThis("DriverSettings\HyperPort")
                recSumUnit.Text = elThis("DriverSettings\HyperUnitOffset")

                ' Entities(1) to Entities(3) fill the second to fourth unit rows. Each record's Id
                ' is kept in its server box's Tag so that record can be written on its own.
                elThis = hResponse.Entities(1)
                recSumServer2.Text = elThis("DriverSettings\HyperIp")
                recSumServer2.Tag = elThis.Id
                recSumPort2.Text = elThis("DriverSettings\HyperPort")
                recSumUnit2.Text = elThis("DriverSettings\HyperUnitOffset")

                elThis = hResponse.Entities(2)
                recSumServer3.Text = elThis("DriverSettings\HyperIp")
                recSumServer3.Tag = elThis.Id
                recSumPort3.Text = elThis("DriverSettings\HyperPort")
                recSumUnit3.Text = elThis("DriverSettings\HyperUnitOffset")

                elThis = hResponse.Entities(3)
                recSumServer4.Text = elThis("DriverSettings\HyperIp")
                recSumServer4.Tag = elThis.Id
                recSumPort4.Text = elThis("DriverSettings\HyperPort")
                recSumUnit4.Text = elThis("DriverSettings\HyperUnitOffset")

            Case "FEDERATION"
                ' The federation page follows the monitor-then-read pattern, and its save button
                ' keeps the record Id.
                hResponse = gSession.dbMonitor("SYSTEMPAGE", "FEDERATION-STATE", New dbFilter("Id", "FEDERATION"), New dbEvents("State,Text"), New dbFields("State,Text"), Nothing)
                hResponse = gSession.dbGet("SYSTEMPAGE", New dbFilter("Id", "FEDERATION"), New dbFields("All,State"))
                fedSave.Tag = hResponse.FirstEntity.Id
                ' The State text from the read is shown as the status.
                fedStatus.Text = hResponse.FirstEntity("State", "")
                fedDomain.Text = hResponse.FirstEntity("Domain", "")
                fedActivate.Checked = IsTrue(hResponse.FirstEntity("Active"))

            Case "GEOLOCATION"
                hResponse = gSession.dbGet("SYSTEMPAGE", New dbFilter("Id", "GEOLOCATION"), New dbFields("All"))
                geoSave.Tag = hResponse.FirstEntity.Id
                geoTextbox.Text = hResponse.FirstEntity("Textbox", "")
                geoCheckbox.Checked = IsTrue(hResponse.FirstEntity("Checkbox"))

            Case "MATCHING"
                hResponse = gSession.dbMonitor("SYSTEMPAGE", "MATCHING-STATE", New dbFilter("Id", "MATCHING"), New dbEvents("State,Text"), New dbFields("State,Text"), Nothing)
                hResponse = gSession.dbGet("SYSTEMPAGE", New dbFilter("Id", "MATCHING"), New dbFields("All,State"))
                matchSave.Tag = hResponse.FirstEntity.Id
                matchStatus.Text = hResponse.FirstEntity("State", "")
                matchActivate.Checked = IsTrue(hResponse.FirstEntity("Active"))
                matchMinimum.Text = hResponse.FirstEntity("MinimumMatch", "")
                ' Val returns 0 for "0", for an empty string and for text such as "abc", so each
                ' of these shows as a blank box.
                If Val(matchMinimum.Text) = 0 Then matchMinimum.Text = ""
                matchMinimum.Focus()
                matchLog.Items.Clear()
                ' The log is cleared and starts with a timestamp line such as 14:05:09.3, built
                ' from Now with format HH:mm:ss.f.
                matchLog.Items.Add(Format(Now, "HH:mm:ss.f") & "  " & QT("Logging started") & "...")

            Case "ARCHIVE"
                hResponse = gSession.dbGet("SYSTEMPAGE", New dbFilter("Id", "ARCHIVE"), New dbFields("All,State"))
                archSave.Tag = hResponse.FirstEntity.Id
                archExternalCalls.Text = hResponse.FirstEntity("KeepExternalCalls", "")
                archInternalCalls.Text = hResponse.FirstEntity("KeepInternalCalls", "")
                archMessages.Text = hResponse.FirstEntity("KeepMessages", "")
                archExternalCalls.Focus()

            Case "ONLINE"
                hResponse = gSession.dbMonitor("SYSTEMPAGE", "ONLINE-STATE", New dbFilter("Id", "ONLINE"), New dbEvents("State,Text"), New dbFields("State,Text"), Nothing)
                hResponse = gSession.dbGet("SYSTEMPAGE", New dbFilter("Id", "ONLINE"), New dbFields("All,State"))
                onlineSave.Tag = hResponse.FirstEntity.Id
                onlineStatus.Text = hResponse.FirstEntity("State", "")
                onlineActivate.Checked = IsTrue(hResponse.FirstEntity("Active"))
                ' Online and remote access settings come from the same ONLINE record.
                onlineKey.Text = hResponse.FirstEntity("OnlineKey", "")

                remoteActivate.Checked = IsTrue(hResponse.FirstEntity("RemoteActive"))
                remoteKey.Text = hResponse.FirstEntity("RemoteKey", "")
                onlineStatus.Focus()

            Case "OCS"
                hResponse = gSession.dbMonitor("SYSTEMPAGE", "OCS-STATE", New dbFilter("Id", "OCS"), New dbEvents("State,Text"), New dbFields("State,Text"), Nothing)
                hResponse = gSession.dbGet("SYSTEMPAGE", New dbFilter("Id", "OCS"), New dbFields("All,State"))
                ocsSave.Tag = hResponse.FirstEntity.Id
                ocsStatus.Text = hResponse.FirstEntity("State", "")
                ocsActivate.Checked = IsTrue(hResponse.FirstEntity("Active"))
                ocsE164.Checked = IsTrue(hResponse.FirstEntity("E164"))
                ocsI164.Checked = IsTrue(hResponse.FirstEntity("I164"))
                ocsTcpPort.Text = hResponse.FirstEntity("TcpPort", "")
                ocsTlsPort.Text = hResponse.FirstEntity("TlsPort", "")
                ' The certificate id is kept in the Tag, and the text shows its name or (Default).
                ocsCertificate.Tag = hResponse.FirstEntity("CertificateId", "")
                ocsCertificate.Text = hResponse.FirstEntity("Certificate", QT("(Default)"))
                ' Zero or non-numeric ports show as blank, the same as the matching minimum.
                If Val(ocsTcpPort.Text) = 0 Then ocsTcpPort.Text = ""
                If Val(ocsTlsPort.Text) = 0 Then ocsTlsPort.Text = ""
                ocsTcpPort.Focus()
                ocsLog.Items.Clear()
                ocsLog.Items.Add(Format(Now, "HH:mm:ss.f") & "  " & QT("Logging started") & "...")

            Case "PARTNER"
                hResponse = gSession.dbMonitor("SYSTEMPAGE", "PARTNERGATEWAY-STATE", New dbFilter("Id", "PARTNERGATEWAY"), New dbEvents("State,Text"), New dbFields("State,Text"), Nothing)
                hResponse = gSession.dbGet("SYSTEMPAGE", New dbFilter("Id", "PARTNERGATEWAY"), New dbFields("All,State"))
                parSave.Tag = hResponse.FirstEntity.Id
                parStatus.Text = hResponse.FirstEntity("State", "")
                parActivate.Checked = IsTrue(hResponse.FirstEntity("Active"))
                parUserIdMatch.Text = hResponse.FirstEntity("UserIdMatch")
                parUserIdReplace.Text = hResponse.FirstEntity("UserIdReplace")
                parCdcSwitchWebServiceUrl.Text = hResponse.FirstEntity("CdcSwitchWebServiceUrl")
                parDefaultCdcWebServiceUrl.Text = hResponse.FirstEntity("DefaultCdcWebServiceUrl")

                parUserIdMatch.Focus()
                parLog.Items.Clear()
                parLog.Items.Add(Format(Now, "HH:mm:ss.f") & "  " & QT("Logging started") & "...")

            Case "SECURITY"
                hResponse = gSession.dbGet("SYSTEMPAGE", New dbFilter("Id", "SECURITY"), New dbFields("All"))
                secSave.Tag = hResponse.FirstEntity.Id
                ' The stored text is assigned straight to Checked. "1" converts to True and "0" to
                ' False as numbers, with the defaults giving both local options on and both WAN
                ' options off.
                secDynamicCreateLocal.Checked = hResponse.FirstEntity("DynamicCreateLocal", "1")
                secAnonymousLocal.Checked = hResponse.FirstEntity("AnonymousLocal", "1")
                secDynamicCreateWan.Checked = hResponse.FirstEntity("DynamicCreateWan", "0")
                secAnonymousWan.Checked = hResponse.FirstEntity("AnonymousWan", "0")

            Case "AD"
                ' The AD page reads the USERSYNC record and passes its State through QT before
                ' display.
                hResponse = gSession.dbMonitor("SYSTEMPAGE", "AD-STATE", New dbFilter("Id", "USERSYNC"), New dbEvents("State,Text"), New dbFields("State,Text"), Nothing)
                hResponse = gSession.dbGet("SYSTEMPAGE", New dbFilter("Id", "USERSYNC"), New dbFields("All,State"))
                adsSave.Tag = hResponse.FirstEntity.Id
                adStatus.Text = QT(hResponse.FirstEntity("State", ""))
                adActivate.Checked = IsTrue(hResponse.FirstEntity("EnableADSync"))
                ' The AdAzure flag decides whether the second mode option is checked.
                adMode2.Checked = IsTrue(hResponse.FirstEntity("AdAzure"))
                adDomain.Text = hResponse.FirstEntity("ADDomain", "")
                adUsername.Text = hResponse.FirstEntity("ADUsername", "")
                adPassword.Text = hResponse.FirstEntity("ADPassword", "")
                adContainer.Text = hResponse.FirstEntity("ADContainer", "")
                adGroup.Text = hResponse.FirstEntity("ADGroup", "")
                adDomain.Focus()
                adLog.Items.Clear()
                adLog.Items.Add(Format(Now, "HH:mm:ss.f") & "  " & QT("Logging started") & "...")

            Case "CALENDAR"
                hResponse = gSession.dbMonitor("SYSTEMPAGE", "CALENDAR-STATE", New dbFilter("Id", "CALENDAR"), New dbEvents("State,Text"), New dbFields("State,Text"), Nothing)
                hResponse = gSession.dbGet("SYSTEMPAGE", New dbFilter("Id", "CALENDAR"), New dbFields("All,State"))
                calStatus.Text = QT(hResponse.FirstEntity("State", ""))
                calSave.Tag = hResponse.FirstEntity.Id
                excActivate.Checked = IsTrue(hResponse.FirstEntity("EnableAvailability"))
                excServer.Text = hResponse.FirstEntity("EWSURL", "")
                excUsername.Text = hResponse.FirstEntity("EWSUsername", "")
                excPassword.Text = hResponse.FirstEntity("EWSPassword", "")
                excServer.Focus()
                calLog.Items.Clear()
                calLog.Items.Add(Format(Now, "HH:mm:ss.f") & "  " & QT("Logging started") & "...")

            Case "AD2"
                ' AD2 reads the ACTIVEDIRECTORY record with the key written as ID, and it sets no
                ' save Tag.
                hResponse = gSession.dbGet("SYSTEMPAGE", New dbFilter("ID", "ACTIVEDIRECTORY"))
                adServer.Text = hResponse.FirstEntity("Server", "")
                ad2Username.Text = hResponse.FirstEntity("Username", "")
                ' The stored password goes through DecodeText before it is shown.
                ad2Password.Text = DecodeText(hResponse.FirstEntity("Password", ""))
                ' Appending an empty string yields text even when the value is Nothing.
                adThreshold.Text = hResponse.FirstEntity("Threshold", "") & ""
                adCompare.Focus()

            Case "CALLS"
                ' The call list is initialized with its record class and an All filter.
                lstCalls.Initialize("CallConnection", New dbFilter("All"))

            Case "CALLHISTORY"
                ' The call history list is initialized the same way with its own record class.
                lstCallHistory.Initialize("CallHistory", New dbFilter("All"))

        End Select

        ' bDirty is cleared last, after every assignment above, so a freshly drawn page starts
        ' unmodified.
        bDirty = False

        Exit Sub

ErrorHandler:
        ' The error text is tagged with the method name, and Resume Next continues at the
        ' statement after the failing one.
        Call DealError(Err.Description & "  @  frmMain.DrawPage")
        Resume Next

    End Sub

End Class
