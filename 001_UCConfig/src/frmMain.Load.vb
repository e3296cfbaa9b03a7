' Sets up the configuration window when it loads. It first uses the number of EP-class equipment
' records and the branding options to choose between a setup wizard and the normal navigation
' view. It then fills the two language pickers from the .dct dictionary files next to the
' executable and stores licence, enterprise, department and tenant data in shared globals. Next it
' builds the collapsible ctlSection navigation sections chosen by the CONFIGSECTIONS branding
' list. Tenant values are settled before the sections are built because later sections read
' gTenantId and gShowTenants. Last, it fills the telephone system type list and clears the dirty
' flag.
Imports System.IO
Imports UCClient
Imports UCClientUI

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Normal entry jumps over the handler to L1. Any runtime error later in the method is
        ' passed to DealError with the description and a location suffix, and Resume Next
        ' continues at the statement after the one that failed. A failing query or control step
        ' therefore never stops the rest of the form setup.
        On Error GoTo L0
        GoTo L1
L0:
        DealError(Err.Description & "  @  frmMain.Load")
        Resume Next
L1:

        ' The form registers itself in the global here, before InitForm or any other call in this
        ' method runs.
        gfrmMain = Me

        InitForm()

        Dim uPanel As ctlSection
        Dim bOpen As Boolean
        Dim uResult As dbResult
        Dim sType As String
        ' When the ConfigSpecial branding text is not empty, the wizard is opened on that named
        ' part, both here and again at the end of the method.
        Dim sPart As String = libBranding.GetBrandingText("ConfigSpecial", "")

        ' Only the Ids of EP-class equipment are fetched here. The number of entries decides which
        ' start mode is used below.
        uResult = gSession.dbGet("EQUIPMENT", New dbFilter("ClassType", "EP"), New dbFields("Id"))

        ' In MDI mode no wizard is shown. The "None" item is selected and the wizard is tied to
        ' the first equipment Id.
        If gRunAsMdi Then
            bDirty = False
            ItemClick("None")
            gWizardEquipId = uResult.FirstEntity.Id
        ElseIf Len(sPart) > 0 Then
            ShowWizard(True)
        ElseIf uResult.Entities.Count >= 2 Or IsTrue(libBranding.GetBrandingText("NoWizard", "0")) Then
            bWizard = False
            bDirty = False
            gWizardEquipId = "*"
            ShowWizard(False)
            mainLanguage.Parent = NavPanel
            mainLanguage.Dock = DockStyle.Bottom
        Else
            ' This is the fallback for fewer than two EP entries when NoWizard is off. The wizard
            ' opens on the first entry's Id.
            gWizardEquipId = uResult.FirstEntity.Id
            ShowWizard(True)
        End If

        '// Help
        licHelp.Visible = Len(libBranding.GetBrandingText("HelpUrl", "")) > 0

        '// Status bar
        btnEula.Visible = Exist(My.Application.Info.DirectoryPath & "\Eula.pdf")
        ' The Eula and Notices buttons appear only when their files exist in the application
        ' folder.
        btnNotices.Visible = Exist(My.Application.Info.DirectoryPath & "\Notice.txt")
        btnSupport.Visible = Len(libBranding.GetBrandingText("RemoteSupport", "")) > 0

        UCClientUI.UCClientUi.FileVersionInfo(Process.GetCurrentProcess.MainModule.FileName)

        Dim sLanguages As String = libBranding.GetBrandingText("Languages", "*")
        Dim lBrandingVersion As Integer = libBranding.GetBrandingInteger("BrandingVersion", 0)
        Dim uProduct As dbPacket
        ' The branding version is added as a fourth segment only when it is greater than 0. For
        ' example, a BrandingVersion of 5 adds ".5" to the end, and 0 adds nothing.
        verLabel.Text = QT("Version:") & " 3.0." & 13 & "." & 18239 & IIf(lBrandingVersion > 0, "." & lBrandingVersion, "")
        siteLanguage.Items.Clear()
        mainLanguage.Items.Clear()

        ' The main picker starts with two fixed entries: a "Language" heading with an empty Id,
        ' and "(Auto detect)" with Id "#". Each packet shows its Name field through ToStringName.
        uProduct = New dbPacket("Language", "Id=,Name=" & QT("Language"))
        uProduct.ToStringName = "Name"
        mainLanguage.Items.Add(uProduct)

        uProduct = New dbPacket("Language", "Id=#,Name=" & QT("(Auto detect)"))
        uProduct.ToStringName = "Name"
        mainLanguage.Items.Add(uProduct)

        ' Only the top level of the application folder is searched. Left trims the 4-character
        ' ".dct" extension, so a dictionary file named ENGLISHUS.dct becomes the language Id
        ' ENGLISHUS.
        For Each Item As String In My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath, FileIO.SearchOption.SearchTopLevelOnly, "*.dct")
            Item = FileEnd(Item)
            Item = Microsoft.VisualBasic.Left(Item, Len(Item) - 4)

            ' A Languages value of "*" keeps every dictionary. Any other value is searched as a
            ' case-insensitive substring. For example, with "GERMAN,FRENCH", GERMAN is kept and
            ' ITALIAN is skipped. A name that is part of a longer listed name also passes.
            If sLanguages <> "*" And InStr(sLanguages, Item, CompareMethod.Text) = 0 Then
                Continue For
            End If

            ' The same packet object is added to both the site picker and the main picker.
            uProduct = New dbPacket("Language", "Id=" & Item & ",Name=" & UCDatabase.GetText("Language", Item))
            uProduct.ToStringName = "Name"
            siteLanguage.Items.Add(uProduct)
            mainLanguage.Items.Add(uProduct)
        Next

        ' The two fixed entries already make the count 2, so the picker is visible at this point.
        ' Only the no-dictionary branch below hides it.
        mainLanguage.Visible = mainLanguage.Items.Count > 1

        ' No dictionaries found: ENGLISHUS is appended for sites, and the main picker is
        ' hidden.
        If siteLanguage.Items.Count = 0 Then
            uProduct = New dbPacket("Language", "Id=ENGLISHUS,Name=" & UCDatabase.GetText("Language", "ENGLISHUS"))
            uProduct.ToStringName = "Name"
            siteLanguage.Items.Add(uProduct)

            mainLanguage.Visible = False
        Else
            ' Index 0 is the "Language" heading entry added first.
            mainLanguage.SelectedIndex = 0
        End If

        ' The grid column may not exist, so its header is set only when it is not Nothing.
        If Not colAvailabilityForward Is Nothing Then colAvailabilityForward.HeaderText = QT("Forward") & "/" & QT("DND")

        ' In WinForms label text, "&" makes the next digit an access key, so these labels get
        ' Alt+2 to Alt+4 shortcuts.
        lServer2.Text = QT("Server") & " &2:"
        lServer3.Text = QT("Server") & " &3:"
        lServer4.Text = QT("Server") & " &4:"

        icnCall.Image = libBranding.GetBrandingImage("Call32")
        icnExt.Image = libBranding.GetBrandingImage("DeviceDE32")
        icnPBX.Image = libBranding.GetBrandingImage("EquipmentEP32")
        icnRule.Image = libBranding.GetBrandingImage("Rule32")
        icnSession.Image = libBranding.GetBrandingImage("Session32")
        icnSite.Image = libBranding.GetBrandingImage("Site32")

        lblCalls.Text = QT(libBranding.GetBrandingText("Config-Calls", "Calls"))
        lblPBX.Text = QT(libBranding.GetBrandingText("Config-PBX", "Telephone System"))
        lblRules.Text = QT(libBranding.GetBrandingText("Config-Rules", "Rules"))

        lblAdUser.Text = QT("Enter credentials for a user that has sufficient rights to read and write from AD.", True, QT("Active Directory"))

        licLabPbxMac.Visible = IsTrue(libBranding.GetBrandingInteger("ShowPbxMac", 0))
        licPbxMac.Visible = IsTrue(libBranding.GetBrandingInteger("ShowPbxMac", 0))

        ' The current panel colour is passed as the fallback, so the colour stays unchanged when
        ' no branding colour is set.
        Splitter.Panel1.BackColor = libBranding.GetBrandingColor("ConfigMainBackgroundColor", Splitter.Panel1.BackColor)

        ' These globals are filled once here: licence settings, the local enterprise Id, the
        ' groups under one fixed parent group Id, and all tenants.
        gLicenses = gSession.dbGet("SYSTEMPAGE", New dbFilter("Id", "LICENSE")).FirstEntity
        gEnterpriseId = gSession.dbGet("ENTERPRISE", New dbFilter("Local", "True"), New dbFields("Id")).FirstEntity.Id
        gDepartments = gSession.dbGetEntities("GROUP", New dbFilter("ParentGroupId", "10000000-1000-1000-1000-100000000c02"), Nothing, True)
        gTenants = gSession.dbGetEntities("TENANT", Nothing, Nothing, True)
        ' Tenant features count as licensed when the numeric value of the Tenant licence entry is
        ' above 0. Val turns a missing or non-numeric value into 0.
        gShowTenants = Val(gLicenses("Licenses\Tenant\Value")) > 0
        gTenantId = gSession.TenantId
        ' When tenants were found but the session has no tenant Id, both the global and the
        ' session switch to "*", meaning all tenants. If no tenants were found, an empty Id stays
        ' empty.
        If Not gTenants Is Nothing AndAlso Len(gTenantId) = 0 Then
            gTenantId = "*"
            gSession.TenantId = "*"
        End If
        ' Once a single tenant is chosen, the tenant list is never offered.
        If gTenantId <> "*" Then
            gShowTenants = False
        End If

        ' Both "" and "*" have a length of 1 or less, so any longer value means one specific
        ' tenant. The Len(gTenantId) <= 1 tests below use this same rule to mean "not limited to
        ' one tenant".
        If Len(gTenantId) > 1 Then
            gHasCalendar = False
        End If

        ' The branding integer becomes a Boolean here: any value other than zero opens the
        ' sections expanded.
        bOpen = libBranding.GetBrandingInteger("CONFIGSECTIONSOPEN", 0)
        ' Section keywords are found in this upper-cased list with InStr, which returns a
        ' position. In the Or tests below, any value other than zero counts as True. The default
        ' "*" turns on every standard section.
        sType = UCase(libBranding.GetBrandingText("CONFIGSECTIONS", "*"))

        ' TAPI mode needs an exact "TAPI" value. It builds a single expanded Configuration
        ' section, and that section also becomes the global equipment panel. Because "TAPI"
        ' contains no other keyword, none of the later section blocks replace it.
        If sType = "TAPI" Then
            gTapiConfig = True

            pnlRegion.Top = 50

            uPanel = New ctlSection
            uPanel.Dock = DockStyle.Top
            uPanel.StartExpanded = True

            gEquipPanel = uPanel

            uPanel.ForeColor = libBranding.GetBrandingColor("ConfigSectionTextColor", uPanel.ForeColor)
            uPanel.Text = QT("Configuration")
            uPanel.Pic.Image = My.Resources.Enterprise24
            uPanel.Add("TapiOptions", "Options")

            DrawPage("TAPIOPTIONS", "")

            lSite.Text = QT("Location")

            With gSession.dbGet("EQUIPMENT", New dbFilter("ClassType", "EP"), New dbFields("Id,Name,DeviceClasses"), New dbSorts("Name"))
                ' When no EP equipment exists, a placeholder entry with an empty Id is added, so
                ' the per-equipment items are still created once.
                If .Entities.Count = 0 Then .Entities.Add(New dbPacket("Entity", "Id=,Name="))
                ' Item keys take the form Kind:EquipmentId, for example "PBX:" plus the entity Id.
                ' Each equipment entry therefore gets its own set of items.
                For Each Entity As dbPacket In .Entities
                    Dim sDeviceClasses As String = Entity.Value("DeviceClasses")

                    If IsFalse(libBranding.GetBrandingText("DeviceLocation", "0")) Then uPanel.Add("Site:" & Entity.Id, "Location")
                    uPanel.Add("PBX:" & Entity.Id, libBranding.GetBrandingText("Config-PBX", "Telephone system"))

                    If IsTrue(libBranding.GetBrandingInteger("PbxAdvanced", "1")) Or gBeta Then uPanel.Add("Advanced:" & Entity.Id, "Advanced")

                    uPanel.Add("DevicesDE:" & Entity.Id, "Extensions")
                    ' Each optional device list appears when its branding flag is true or when the
                    ' equipment's DeviceClasses text contains the class code. For example,
                    ' DeviceClasses "DE,DT" adds Trunks even when PbxTrunks is 0.
                    If IsTrue(libBranding.GetBrandingInteger("PbxAgents", "0")) Or InStr(sDeviceClasses, "DA") > 0 Then uPanel.Add("DevicesDA:" & Entity.Id, "Agents")
                    If IsTrue(libBranding.GetBrandingInteger("PbxTrunks", "0")) Or InStr(sDeviceClasses, "DT") > 0 Then uPanel.Add("DevicesDT:" & Entity.Id, "Trunks")
                    If IsTrue(libBranding.GetBrandingInteger("PbxParks", "0")) Or InStr(sDeviceClasses, "DP") > 0 Then uPanel.Add("DevicesDP:" & Entity.Id, "Parks")
                    If IsTrue(libBranding.GetBrandingInteger("PbxGroups", "0")) Or InStr(sDeviceClasses, "DG") > 0 Then uPanel.Add("DevicesDG:" & Entity.Id, "Ring groups")
                    ' The Virtual devices key uses a fixed Id instead of the entity Id, so every
                    ' equipment entry that meets the condition adds the same key.
                    If gBeta Or IsTrue(libBranding.GetBrandingInteger("PbxVirtual", "0")) Or InStr(sDeviceClasses, "DV") > 0 Then uPanel.Add("DevicesDV:10000000-1000-1000-1000-100000000c06", "Virtual devices")
                Next

                uPanel.Add("Calls", "Calls")
                uPanel.Add("Rules", libBranding.GetBrandingText("Config-Rules", "Rules"))

                ' Top-docked controls are laid out in reverse z-order. BringToFront puts each new
                ' section below the ones added before it, so sections appear top to bottom in the
                ' order they are created.
                NavPanel.Controls.Add(uPanel)
                uPanel.BringToFront()
            End With
        End If

        If InStr(sType, "ACTIVITY") Or sType = "*" Then
            uPanel = New ctlSection
            uPanel.Dock = DockStyle.Top
            uPanel.StartExpanded = bOpen

            uPanel.ForeColor = libBranding.GetBrandingColor("ConfigSectionTextColor", uPanel.ForeColor)
            uPanel.Text = QT("Activity")
            uPanel.Pic.Image = My.Resources.Activity24
            ' Call History is only offered in beta, and Availability can be turned off with the
            ' HasAvailability branding flag.
            uPanel.Add("Calls", "Calls")
            If gBeta Then uPanel.Add("CallHistory", "Call History")
            If IsTrue(libBranding.GetBrandingInteger("HasAvailability", 1)) Then uPanel.Add("Availability", "Availability")
            uPanel.Add("Sessions", "Sessions")

            NavPanel.Controls.Add(uPanel)
            uPanel.BringToFront()
        End If

        ' The plain keyword needs a trailing comma, so it does not match ENTERPRISE1 to
        ' ENTERPRISE4. Because of the ElseIf chain, at most one Enterprise variant is built. For
        ' example, "ACTIVITY,ENTERPRISE2" builds variant 2.
        If InStr(sType, "ENTERPRISE,") Or sType = "*" Then
            uPanel = New ctlSection
            uPanel.Dock = DockStyle.Top
            uPanel.StartExpanded = bOpen

            uPanel.ForeColor = libBranding.GetBrandingColor("ConfigSectionTextColor", uPanel.ForeColor)
            uPanel.Text = QT("Enterprise")
            uPanel.Pic.Image = My.Resources.Enterprise24
            uPanel.Add("Licensing", "Licensing")
            uPanel.Add("Security", "Client security")
            uPanel.Add("User", "Users")
            ' The Tenants item needs both the tenant licence and the all-tenants scope "*".
            If gShowTenants And gTenantId = "*" Then uPanel.Add("Tenant", "Tenants")
            uPanel.Add("Policy", "Security policies")
            uPanel.Add("Group", "Groups")

            NavPanel.Controls.Add(uPanel)
            uPanel.BringToFront()
        ElseIf InStr(sType, "ENTERPRISE1") Then
            uPanel = New ctlSection
            uPanel.Dock = DockStyle.Top
            uPanel.StartExpanded = bOpen

            uPanel.ForeColor = libBranding.GetBrandingColor("ConfigSectionTextColor", uPanel.ForeColor)
            uPanel.Text = QT("Enterprise")
            uPanel.Pic.Image = My.Resources.Enterprise24
            uPanel.Add("Licensing", "Licensing")
            uPanel.Add("Security", "Client security")
            uPanel.Add("User", "Users")
            If gShowTenants And gTenantId = "*" Then uPanel.Add("Tenant", "Tenants")
            uPanel.Add("Policy", "Security policies")
            uPanel.Add("Group", "Groups")

            NavPanel.Controls.Add(uPanel)
            uPanel.BringToFront()
        ElseIf InStr(sType, "ENTERPRISE2") Then
            uPanel = New ctlSection
            uPanel.Dock = DockStyle.Top
            uPanel.StartExpanded = bOpen

            uPanel.ForeColor = libBranding.GetBrandingColor("ConfigSectionTextColor", uPanel.ForeColor)
            uPanel.Text = QT("Enterprise")
            uPanel.Pic.Image = My.Resources.Enterprise24
            ' In this variant, Tenants also needs beta mode. A CONFIGLICENCES value of NONE hides
            ' Licensing.
            If gShowTenants And gTenantId = "*" And gBeta Then uPanel.Add("Tenant", "Tenants")
            If UCase(libBranding.GetBrandingText("CONFIGLICENCES", "*")) <> "NONE" Then uPanel.Add("Licensing", "Licensing")
            uPanel.Add("User", "Users")
            uPanel.Add("Rules", libBranding.GetBrandingText("Config-Rules", "Rules"))
            uPanel.Add("Calls", libBranding.GetBrandingText("Config-Calls", "Calls"))
            If IsTrue(libBranding.GetBrandingInteger("HasAvailability", 1)) Then uPanel.Add("Availability", "Availability")
            uPanel.Add("Sessions", "Sessions")

            ' Partner Gateway appears for one particular PartnerId, or when the MDI command text
            ' contains -ucpg, checked without regard to case.
            If UCase(libBranding.GetBrandingText("PartnerId", "")) = "MIRAGE" Or InStr(gMdiCommand, "-ucpg", CompareMethod.Text) > 0 Then
                uPanel.Add("Partner", "Partner Gateway")
            End If

            NavPanel.Controls.Add(uPanel)
            uPanel.BringToFront()
        ElseIf InStr(sType, "ENTERPRISE3") Then
            uPanel = New ctlSection
            uPanel.Dock = DockStyle.Top
            uPanel.StartExpanded = bOpen

            uPanel.ForeColor = libBranding.GetBrandingColor("ConfigSectionTextColor", uPanel.ForeColor)
            uPanel.Text = QT("Enterprise")
            uPanel.Pic.Image = My.Resources.Enterprise24
            ' This variant adds Remote Call Control and Call History, and it has no Users or
            ' Sessions items.
            If gShowTenants And gTenantId = "*" Then uPanel.Add("Tenant", "Tenants")
            If UCase(libBranding.GetBrandingText("CONFIGLICENCES", "*")) <> "NONE" Then uPanel.Add("Licensing", "Licensing")
            uPanel.Add("Rules", libBranding.GetBrandingText("Config-Rules", "Rules"))
            uPanel.Add("Calls", libBranding.GetBrandingText("Config-Calls", "Calls"))
            uPanel.Add("CallHistory", "Call History")
            If IsTrue(libBranding.GetBrandingInteger("HasAvailability", 1)) Then uPanel.Add("Availability", "Availability")
            uPanel.Add("OCS", "Remote Call Control")

            NavPanel.Controls.Add(uPanel)
            uPanel.BringToFront()
        ElseIf InStr(sType, "ENTERPRISE4") Then
            uPanel = New ctlSection
            uPanel.Dock = DockStyle.Top
            uPanel.StartExpanded = bOpen

            uPanel.ForeColor = libBranding.GetBrandingColor("ConfigSectionTextColor", uPanel.ForeColor)
            uPanel.Text = QT("Enterprise")
            uPanel.Pic.Image = My.Resources.Enterprise24
            ' The smallest variant offers only Licensing, Rules and Calls.
            If UCase(libBranding.GetBrandingText("CONFIGLICENCES", "*")) <> "NONE" Then uPanel.Add("Licensing", "Licensing")
            uPanel.Add("Rules", libBranding.GetBrandingText("Config-Rules", "Rules"))
            uPanel.Add("Calls", libBranding.GetBrandingText("Config-Calls", "Calls"))

            NavPanel.Controls.Add(uPanel)
            uPanel.BringToFront()
        End If

        ' This query is separate from the one at the start and also reads Remote and DeviceClasses
        ' for each equipment entry.
        If InStr(sType, "EQUIPMENT") Or sType = "*" Then
            uResult = gSession.dbGet("EQUIPMENT", New dbFilter("ClassType", "EP"), New dbFields("Id,Name,Remote,DeviceClasses"), New dbSorts("Name"))

            ' Outside EQUIPMENT2 mode, and when no single tenant is set, an extra "*" entry is
            ' added so that an all-equipment branch is built too. Otherwise, the remove-site
            ' control is hidden.
            If InStr(sType, "EQUIPMENT2") = 0 AndAlso Len(gTenantId) <= 1 Then
                uResult.Entities.Add(New dbPacket("Entity", "Id=*,Name="))
            Else
                siteRemove.Visible = False
            End If

            ' SiteRefresh runs while this panel has not yet been added to the navigation panel.
            ' The panel joins NavPanel only after the loop finishes.
            gEquipPanel = New ctlSection
            gEquipPanel.Dock = DockStyle.Top
            gEquipPanel.StartExpanded = bOpen
            gEquipPanel.BackColor = NavPanel.BackColor
            gEquipPanel.ForeColor = libBranding.GetBrandingColor("ConfigSectionTextColor", gEquipPanel.ForeColor)
            gEquipPanel.Text = QT("Equipment")
            gEquipPanel.Pic.Image = libBranding.GetBrandingImage("EquipmentEP24")

            If Len(gTenantId) <= 1 Then
                ' Entries are sorted on Remote before their items are built, which sets their
                ' order in the section.
                uResult.Entities.Packet.Sort("Remote", True)

                For Each Entity As dbPacket In uResult.Entities
                    SiteRefresh(Entity.Id, Entity)
                    ' This is cleared after each entry, so the Services and Deployment sections
                    ' built later start collapsed whenever at least one equipment entry was
                    ' processed.
                    bOpen = False
                Next
            Else
                ' A single tenant gets only the all-equipment device lists, not per-site branches.
                ' Agents follows the same flag-or-class-code rule as above, but uses the branding
                ' DeviceClasses text.
                gEquipPanel.Add("DevicesDE:*", "Extensions")
                If IsTrue(libBranding.GetBrandingInteger("PbxAgents", "0")) Or InStr(libBranding.GetBrandingText("DeviceClasses", ""), "DA") > 0 Then gEquipPanel.Add("DevicesDA:*", "Agents")
            End If

            NavPanel.Controls.Add(gEquipPanel)
            gEquipPanel.BringToFront()
        End If

        Dim bHas As Boolean = False

        ' Services is only built when no single tenant is set. "SERVICES," needs its comma, and
        ' the SERVICES2 and SERVICESBT variants are alternatives in the ElseIf chain.
        If ((InStr(sType, "SERVICES,") Or sType = "*")) And Len(gTenantId) <= 1 Then
            uPanel = New ctlSection
            uPanel.Dock = DockStyle.Top
            uPanel.StartExpanded = bOpen

            uPanel.BackColor = NavPanel.BackColor
            uPanel.ForeColor = libBranding.GetBrandingColor("ConfigSectionTextColor", uPanel.ForeColor)
            uPanel.Text = QT("Services")
            uPanel.Pic.Image = My.Resources.Services24

            ' And binds tighter than Or, so this reads as (Not bHas And keyword found) Or gBeta.
            ' Beta mode always adds the item. The DIRECTORY licence keyword adds both Active
            ' Directory items.
            If Not bHas And InStr(libBranding.GetBrandingText("ConfigLicences", ""), "DIRECTORY", CompareMethod.Text) > 0 Or gBeta Then uPanel.Add("AD", "Active Directory")
            If Not bHas And InStr(libBranding.GetBrandingText("ConfigLicences", ""), "DIRECTORY", CompareMethod.Text) > 0 Or gBeta Then uPanel.Add("AD2", "Active Directory compare")
            If Not bHas And InStr(libBranding.GetBrandingText("ConfigLicences", ""), "CALENDAR", CompareMethod.Text) > 0 Or gBeta Then uPanel.Add("Calendar", "Calendar integration")
            If Not bHas And InStr(libBranding.GetBrandingText("ConfigLicences", ""), "FED", CompareMethod.Text) > 0 Or gBeta Then uPanel.Add("Federation", "Federation")

            If gBeta Then
                uPanel.Add("Geolocation", "Location identification")
                uPanel.Add("AB", "Address books")
                uPanel.Add("Online", "Online services")
            End If

            uPanel.Add("Archive", "Archiving")
            ' Call matching needs the MATCHING keyword in ConfigLicences, matched without regard
            ' to case, or beta mode.
            If InStr(libBranding.GetBrandingText("ConfigLicences", ""), "MATCHING", CompareMethod.Text) > 0 Or gBeta Then
                uPanel.Add("Matching", "Call matching")
            End If

            If Not bHas And InStr(libBranding.GetBrandingText("ConfigLicences", ""), "OCS", CompareMethod.Text) > 0 Or gBeta Then uPanel.Add("OCS", "Remote Call Control")
            uPanel.Add("Rules", "Rules")

            NavPanel.Controls.Add(uPanel)
            uPanel.BringToFront()
        ElseIf InStr(sType, "SERVICES2") > 0 And Len(gTenantId) <= 1 Then
            uPanel = New ctlSection
            uPanel.Dock = DockStyle.Top
            uPanel.StartExpanded = bOpen

            uPanel.BackColor = NavPanel.BackColor
            uPanel.ForeColor = libBranding.GetBrandingColor("ConfigSectionTextColor", uPanel.ForeColor)
            uPanel.Text = QT("Services")
            uPanel.Pic.Image = My.Resources.Services24

            If Not bHas And InStr(libBranding.GetBrandingText("ConfigLicences", ""), "DIRECTORY", CompareMethod.Text) > 0 Or gBeta Then uPanel.Add("AD", "Active Directory")
            If Not bHas And InStr(libBranding.GetBrandingText("ConfigLicences", ""), "DIRECTORY", CompareMethod.Text) > 0 Or gBeta Then uPanel.Add("AD2", "Active Directory compare")
            If Not bHas And InStr(libBranding.GetBrandingText("ConfigLicences", ""), "CALENDAR", CompareMethod.Text) > 0 Or gBeta Then uPanel.Add("Calendar", "Calendar integration")
            If Not bHas And InStr(libBranding.GetBrandingText("ConfigLicences", ""), "FED", CompareMethod.Text) > 0 Or gBeta Then uPanel.Add("Federation", "Federation")
            If InStr(libBranding.GetBrandingText("ConfigLicences", ""), "MATCHING", CompareMethod.Text) > 0 Or gBeta Then uPanel.Add("Matching", "Call matching")

            If gBeta Then
                uPanel.Add("Geolocation", "Location identification")
                uPanel.Add("AB", "Address books")
                uPanel.Add("Online", "Online services")
            End If

            ' This PartnerId test is an exact, case-sensitive match, unlike the InStr licence
            ' tests around it.
            If libBranding.GetBrandingText("PartnerId", "") = "SNOM" Then
                uPanel.Add("AB", "Address books")
            End If

            uPanel.Add("Archive", "Archiving")
            ' In this variant, Remote Call Control depends only on the OCS keyword and is not
            ' forced on by beta mode.
            If Not bHas And InStr(libBranding.GetBrandingText("ConfigLicences", ""), "OCS", CompareMethod.Text) > 0 Then uPanel.Add("OCS", "Remote Call Control")
            uPanel.Add("Rules", "Rules")

            NavPanel.Controls.Add(uPanel)
            uPanel.BringToFront()
        ElseIf InStr(sType, "SERVICESBT") > 0 And Len(gTenantId) <= 1 Then
            uPanel = New ctlSection
            uPanel.Dock = DockStyle.Top
            uPanel.StartExpanded = bOpen

            uPanel.BackColor = NavPanel.BackColor
            uPanel.ForeColor = libBranding.GetBrandingColor("ConfigSectionTextColor", uPanel.ForeColor)
            uPanel.Text = QT("Services")
            uPanel.Pic.Image = My.Resources.Services24

            ' This variant offers only Call matching and Rules, with no licence checks.
            uPanel.Add("MATCHING", "Call matching")
            uPanel.Add("Rules", "Rules")

            NavPanel.Controls.Add(uPanel)
            uPanel.BringToFront()
        End If

        If InStr(sType, "DEPLOYMENT") Or sType = "*" Then
            uPanel = New ctlSection
            uPanel.Dock = DockStyle.Top
            uPanel.BackColor = NavPanel.BackColor
            uPanel.StartExpanded = bOpen
            uPanel.ForeColor = libBranding.GetBrandingColor("ConfigSectionTextColor", uPanel.ForeColor)
            uPanel.Text = QT("Deployment")
            uPanel.Pic.Image = My.Resources.Deployment24

            uPanel.Add("Computers", "Computers")
            If InStr(libBranding.GetBrandingText("ConfigLicences", ""), "Mobile", CompareMethod.Text) > 0 Or gBeta Then uPanel.Add("Mobiles", "Mobile handsets")
            ' Software packages is added only when SoftwarePackages is true and no VersionUrl is
            ' configured.
            If IsTrue(libBranding.GetBrandingText("SoftwarePackages", "1")) Then
                If Len(libBranding.GetBrandingText("VersionUrl", "")) = 0 Then uPanel.Add("Packages", "Software packages")
            End If
            uPanel.Add("UserProfiles", "User settings")

            NavPanel.Controls.Add(uPanel)
            uPanel.BringToFront()
        End If

        grdPolicy.Initialize("Policy", "")

        ' The "(None)" and "Demonstration" entries come first in the list by default, unless
        ' DemoPbx is turned off.
        If IsTrue(libBranding.GetBrandingText("DemoPbx", "1")) Then
            pbxType.Items.AddRange({QT("(None)"), QT("Demonstration")})
        End If

        Dim ListTypes As String = libBranding.GetBrandingText("CONFIGPBXTYPES", "*")

        ' And binds tighter than Or, so this reads as ListTypes = "*" Or (gBeta And partner
        ' found). The partner test adds a comma to PartnerId, so a PartnerId listed in the string,
        ' such as its first name, matches case-insensitively. The default "xxx," matches nothing.
        If ListTypes = "*" Or gBeta And InStr("Adp,Qgate,Sage,Plus,", libBranding.GetBrandingText("PartnerId", "xxx") & ",", CompareMethod.Text) > 0 Then
            pbxType.Items.AddRange({
                "3Com NBX",
                           "3CX",
                            "Aastra 800",
                                    "Aastra Intelligate",
                                    "Aastra OpenCom",
                                    "Alcatel OmniPCX Office",
                                    "Alcatel OmniPCX Enterprise",
                                    "Auerswald COMmander",
                                    "Auerswald COMpact",
                            "Avaya BCM",
                            "Avaya TSAPI",
                                    "Avaya IP Office",
                                    "BroadWorks XSI-CTI",
                           "BroadWorks XSI-TLS",
                          "BroadWorks XSI-HTTP",
                                    "Cisco CME",
                                    "Cisco UC500",
                                    "Cisco UCM",
                                    "Cisco CSTA",
                                    "elmeg hybird",
                                    "Gigaset hybird",
                                    "Gigaset T640",
                                    "InterTel Axxess",
                                    "IPFX",
                                    "LG iPECS",
                                    "LG iPECS Cloud",
                                    "LG ipLDK",
                                    "LG LDK",
                                    "LG eMG80",
                                    "LG UCP",
                                    "M5",
                                    "Mitel 3000",
                                    "Mitel 5000",
                                    "Mitel MiVoice Business",
                                    "Mitel MiVoice Office 250",
                                    "Mitel MiVoice Office 400",
                                    "NEC Aspire",
                                    "NEC SL1100",
                                    "NEC SV8100",
                                    "NEC SV9100",
                                    "NEC XN120",
                           "Panasonic KX",
                            "Panasonic NS",
                                    "Quantum",
                                    "Samsung OfficeServ",
                                    "Samsung SCM",
                                    "ShoreTel ShoreGear",
                                    "Snom ONE",
                                    "SpliceCom Maximiser OS",
                                    "Tapi (Generic)",
                                    "Toshiba Strata CIX",
                                    "Toshiba IPedge",
                                    "Unify 3000",
                                    "Unify 4000",
                                    "Unify OpenScape Business",
                                    "Unify OpenScape Office",
                                    "Versatility",
                                    "Vodia",
                                    "Voicenet"})

            ' In beta mode, a "--Beta--" separator entry and the beta-only types are added after
            ' the standard list.
            If gBeta Then
                pbxType.Items.Add("--Beta--")
                pbxType.Items.Add("4PSA")
                pbxType.Items.Add("Aastra Application Link")
                pbxType.Items.Add("Aastra MX")
                pbxType.Items.Add("Allworx")
                pbxType.Items.Add("Altigen")
                pbxType.Items.Add("Asterisk")
                pbxType.Items.Add("Avaya CCT")
                pbxType.Items.Add("Avaya CS1000")
                pbxType.Items.Add("Axeos")
                pbxType.Items.Add("Broadsoft M6")
                pbxType.Items.Add("Centile Istra")
                pbxType.Items.Add("ClearVox")
                pbxType.Items.Add("Digium Switchvox")
                pbxType.Items.Add("Fonality")
                pbxType.Items.Add("FreePBX")
                pbxType.Items.Add("Genband A2")
                pbxType.Items.Add("Genband Nuvia")
                pbxType.Items.Add("Grandstream UCM")
                pbxType.Items.Add("HTTP Handsets")
                pbxType.Items.Add("Innovaphone")
                pbxType.Items.Add("Intelbras Impacta")
                pbxType.Items.Add("IP Cortex")
                pbxType.Items.Add("IQPBX")
                pbxType.Items.Add("LCC")
                pbxType.Items.Add("Metaswitch")
                pbxType.Items.Add("MyPBX")
                pbxType.Items.Add("MDS Cloud")
                pbxType.Items.Add("NEC SV8300")
                pbxType.Items.Add("NEC SV8500")
                pbxType.Items.Add("NEC SV9500")
                pbxType.Items.Add("NetSapiens")
                pbxType.Items.Add("Nfon")
                pbxType.Items.Add("NTA")
                pbxType.Items.Add("PortaOne")
                pbxType.Items.Add("Sangoma FreePBX")
                pbxType.Items.Add("Skype For Business")
                pbxType.Items.Add("Tadiran Aeonix")
                pbxType.Items.Add("Tadiran Coral")
                pbxType.Items.Add("Telepo")
                pbxType.Items.Add("Tiptel Cloud")
                pbxType.Items.Add("uaCSTA Handsets")
                pbxType.Items.Add("Unify 5000")
                pbxType.Items.Add("Unify 8000")
                pbxType.Items.Add("Unify Realitis")
                pbxType.Items.Add("Universe")
                pbxType.Items.Add("Zultys MX")
                pbxType.Items.Add("Zycoo CooVox")
            End If
        Else
            ' A custom CONFIGPBXTYPES value is a comma-separated list, one item per part. For
            ' example, "A,B" gives two entries.
            pbxType.Items.AddRange(ListTypes.Split(","c))
        End If

        ' Command() returns the full command line, so the -Relay switch is found anywhere in it,
        ' in any case.
        If InStr(Command(), "-Relay", CompareMethod.Text) Then
            pbxType.Items.Add(QT("Relay Connection"))
        End If

        ' The two InStr positions are combined with Or. The result is not zero, and so True, when
        ' either -beta or -help appears.
        Dim bBeta As Boolean = InStr(Command(), "-beta", CompareMethod.Text) Or InStr(Command(), "-help", CompareMethod.Text)

        If Len(sPart) > 0 Then
            ' The named wizard part opens only after all sections and lists have been built. The
            ' button strip is hidden while it shows.
            ShowWizardPanel(sPart)
            licButtons.Visible = False
        End If

        ' The dirty flag is cleared once more as the last step, so bDirty is always False when
        ' loading finishes, whatever was set earlier in the method.
        bDirty = False
    End Sub

End Class
