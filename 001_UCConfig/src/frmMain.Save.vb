' Handles the save button of every settings panel by copying that panel's control values into a
' dbValues packet and writing it through gSession. The database page and row id are chosen from
' the first three letters of the clicked control's name. A non-empty id updates the existing row
' with dbSet; an empty id creates a row with dbCreate and reads the new Id back. Afterwards wizard
' mode moves to the next wizard panel and normal mode redraws the page; site and PBX saves also
' call SiteRefresh. Runtime errors are passed to DealError and execution resumes at the next
' statement.
Option Explicit On

Imports System.ServiceProcess

Imports UCClient
Imports UCClientUi

Partial Public Class frmMain

#Region "Save Stuff"

  ''' <summary>
  ''' One handler serves all these buttons, so each branch below is picked only by the sender's name
  ''' prefix, for example "siteSave" gives "SIT", "licNext" gives "LIC" and "tapSave" gives "TAP"; a
  ''' new button must have a name whose first three letters match a Case, or the handler skips
  ''' straight to Done without writing anything.
  ''' </summary>
  Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles licNext.Click, _
  pbxSave.Click, _
  adsSave.Click, _
  calSave.Click, _
  matchSave.Click, _
  geoSave.Click, _
  fedSave.Click, _
  parSave.Click, _
  siteSave.Click, _
  ocsSave.Click, _
  onlineSave.Click, _
  secSave.Click, _
  archSave.Click, _
  advSave.Click, _
  recSave.Click, tapSave.Click
    ' With Resume Next a failing statement is reported and skipped, so the rest of the save still
    ' runs using whatever values were set before the failure.
    On Error GoTo ErrorHandler
    ' Jumps over the error block on normal entry; the block is reached only through On Error.
    GoTo Start
ErrorHandler:
    DealError(Err.Description & "  @  frmMain.Save_Click")
    Resume Next
Start:
    ' setValues gathers the fields for the single row written at Save; options stays Nothing for
    ' every branch except TAP, and an empty sId selects the create path.
    Dim setValues As New dbValues
    Dim options As dbOptions = Nothing
    Dim sResult As dbResult
    Dim sPage, sId As String
    sPage = ""
    sId = ""
    Dim sClasstype As String = ""

    ' Case-insensitive because of UCase, so "matchSave" and "MATCHSAVE" both give "MAT".
    Select Case UCase(Mid(sender.name, 1, 3))
      Case "SIT"
        '-------------------------------------------------------------------------------
        'Site Save
        '-------------------------------------------------------------------------------
        sPage = "EQUIPMENT"
        sId = siteSave.Tag
        sClasstype = "EP"
        If siteCountry.SelectedItem IsNot Nothing Then
          setValues.Value("LocationCountryId", True) = siteCountry.SelectedItem.Id
          ' The appended space makes InStr always find a space, so the text is cut at its first
          ' space: "GB United Kingdom" gives "GB", "GB" alone gives InStr("GB ", " ") = 3 and so
          ' "GB", and empty text gives "".
          setValues.Value("LocationCountry", True) = Mid(siteCountry.Text, 1, InStr(siteCountry.Text & " ", " ") - 1)
        End If
        If siteArea.SelectedItem IsNot Nothing Then
          setValues.Value("LocationAreaId", True) = siteArea.SelectedItem.Id
          setValues.Value("LocationArea", True) = Mid(siteArea.Text, 1, InStr(siteArea.Text & " ", " ") - 1)
        End If
        ' Location is written even when no area is selected, taken from whatever text the area box
        ' holds.
        setValues.Value("Location", True) = Mid(siteArea.Text, 1, InStr(siteArea.Text & " ", " ") - 1)
        ' The name is cut to at most MaxNameLen characters before it is stored.
        setValues.Value("Name", True) = Mid(siteName.Text, 1, MaxNameLen)

        If siteTenantId.SelectedItem IsNot Nothing Then
          setValues.Value("TenantId", True) = siteTenantId.SelectedItem.Id
        End If


        setValues.Value("Intersite", True) = siteInter.Text
        setValues.Value("LocalAreas", True) = siteLocal.Text
        If siteLanguage.SelectedIndex <> -1 Then
          setValues.Value("Language", True) = siteLanguage.SelectedItem.id
        End If
        ' Check boxes are stored as the strings "1" and "0", as in every other branch.
        setValues.Value("TapiRules", True) = IIf(siteTapi.Checked, "1", "0")
        siteButtons.Enabled = False

        Exit Select
      Case "ADV"
        '-------------------------------------------------------------------------------
        'Advanced Save
        '-------------------------------------------------------------------------------
        sPage = "EQUIPMENT"
        sId = advSave.Tag
        sClasstype = "EP"
        setValues.Value("DISA", True) = advDISA.Text
        setValues.Value("PublicIP", True) = advPublicIP.Text
        setValues.Value("Domain", True) = advDomain.Text
        setValues.Value("RegisterTimer", True) = advRegisterTimer.Text
        setValues.Value("AAMode", True) = IIf(advAAMode.Checked, "1", "0")
        advButtons.Enabled = False
        Exit Select
      Case "TAP"
        '-------------------------------------------------------------------------------
        'Tapi Save
        '-------------------------------------------------------------------------------
        sPage = "SYSTEMPAGE"
        ' A fixed id means TAPI options always take the dbSet path, and it is the only branch that
        ' passes the CanCreate option to that final dbSet.
        sId = "TAPIOPTIONS"
        setValues.Value("NumberAsName", True) = IIf(tapNumberName.Checked, "1", "0")
        setValues.Value("NewTransfer", True) = IIf(tapRepresentTransfer.Checked, "1", "0")
        setValues.Value("Serial", True) = Trim(tapiSerial.Text)
        tapButtons.Enabled = False
        options = New dbOptions("CanCreate")
        Exit Select
      Case "ARC"
        '-------------------------------------------------------------------------------
        'Archive Save
        '-------------------------------------------------------------------------------
        sPage = "SYSTEMPAGE"
        sId = archSave.Tag
        ' System page rows carry their Id inside the values as well; sClasstype stays empty for
        ' these pages, so a row created here gets an empty ClassType.
        setValues.Value("Id") = "ARCHIVE"
        setValues.Value("KeepExternalCalls", True) = archExternalCalls.Text
        setValues.Value("KeepInternalCalls", True) = archInternalCalls.Text
        setValues.Value("KeepMessages", True) = archMessages.Text
        archButtons.Enabled = False
        Exit Select
      Case "OCS"
        '-------------------------------------------------------------------------------
        'OCS Save
        '-------------------------------------------------------------------------------
        sPage = "SYSTEMPAGE"
        sId = ocsSave.Tag
        setValues.Value("Id") = "OCS"
        setValues.Value("Active", True) = IIf(ocsActivate.Checked, "1", "0")
        setValues.Value("E164", True) = IIf(ocsE164.Checked, "1", "0")
        setValues.Value("I164", True) = IIf(ocsI164.Checked, "1", "0")
        ' Val keeps only a leading number, so "5061abc" becomes "5061" and non-numeric text
        ' becomes "0"; the appended "" turns the result back into a string.
        setValues.Value("TcpPort", True) = Val(ocsTcpPort.Text) & ""
        setValues.Value("TlsPort", True) = Val(ocsTlsPort.Text) & ""
        ' Concatenating "" turns a Tag of Nothing into an empty string.
        setValues.Value("CertificateId", True) = ocsCertificate.Tag & ""
        setValues.Value("Certificate", True) = ocsCertificate.Text & ""
        ocsButtons.Enabled = False
        Exit Select
      Case "PAR"
        '-------------------------------------------------------------------------------
        'Partner gateway save
        '-------------------------------------------------------------------------------
        sPage = "SYSTEMPAGE"
        sId = parSave.Tag
        setValues.Value("Id") = "PARTNERGATEWAY"
        setValues.Value("Active", True) = IIf(parActivate.Checked, "1", "0")
        setValues.Value("UserIdMatch", True) = parUserIdMatch.Text & ""
        setValues.Value("UserIdReplace", True) = parUserIdReplace.Text & ""
        setValues.Value("CdcSwitchWebServiceUrl", True) = parCdcSwitchWebServiceUrl.Text & ""
        setValues.Value("DefaultCdcWebServiceUrl", True) = parDefaultCdcWebServiceUrl.Text & ""
        parButtons.Enabled = False
        Exit Select
      Case "SEC"
        '-------------------------------------------------------------------------------
        'Security Save
        '-------------------------------------------------------------------------------
        sPage = "SYSTEMPAGE"
        sId = secSave.Tag
        setValues.Value("Id") = "SECURITY"
        setValues.Value("DynamicCreateLocal", True) = IIf(secDynamicCreateLocal.Checked, "1", "0")
        setValues.Value("AnonymousLocal", True) = IIf(secAnonymousLocal.Checked, "1", "0")
        setValues.Value("DynamicCreateWan", True) = IIf(secDynamicCreateWan.Checked, "1", "0")
        setValues.Value("AnonymousWan", True) = IIf(secAnonymousWan.Checked, "1", "0")
        Exit Select

      Case "ADS"
        '-------------------------------------------------------------------------------
        'Directory Save
        '-------------------------------------------------------------------------------
        sResult = gSession.dbSet("SYSTEMPAGE", New dbFilter("Id", "CALENDAR"), New dbValues("Ignore="), New dbOptions("CanCreate"))
        sPage = "SYSTEMPAGE"
        sId = adsSave.Tag
        setValues.Value("Id") = "USERSYNC"
        setValues.Value("Active", True) = IIf(adActivate.Checked, "1", "0")
        ' Active and EnableADSync always follow the same check box.
        setValues.Value("EnableADSync", True) = IIf(adActivate.Checked, "1", "0")
        setValues.Value("ADAzure", True) = IIf(adMode2.Checked, "1", "0")
        setValues.Value("ADDomain", True) = adDomain.Text & ""
        setValues.Value("ADUsername", True) = adUsername.Text & ""
        setValues.Value("ADPassword", True) = adPassword.Text & ""
        setValues.Value("ADContainer", True) = adContainer.Text & ""
        setValues.Value("ADGroup", True) = adGroup.Text & ""
        Exit Select

      Case "CAL"
        '-------------------------------------------------------------------------------
        'Calendar
        '-------------------------------------------------------------------------------
        sResult = gSession.dbSet("SYSTEMPAGE", New dbFilter("Id", "USERSYNC"), New dbValues("Ignore="), New dbOptions("CanCreate"))
        sPage = "SYSTEMPAGE"
        sId = calSave.Tag
        setValues.Value("Id") = "CALENDAR"
        setValues.Value("Active", True) = IIf(excActivate.Checked, "1", "0")
        setValues.Value("EnableAvailability", True) = IIf(excActivate.Checked, "1", "0")
        setValues.Value("EWSURL", True) = excServer.Text & ""
        setValues.Value("EWSUsername", True) = excUsername.Text & ""
        setValues.Value("EWSPassword", True) = excPassword.Text & ""
        Exit Select
      Case "FED"
        '-------------------------------------------------------------------------------
        'Federation
        '-------------------------------------------------------------------------------
        sPage = "SYSTEMPAGE"
        sId = fedSave.Tag
        setValues.Value("Id") = "FEDERATION"
        setValues.Value("EnterpriseId") = gEnterpriseId
        setValues.Value("Active", True) = IIf(fedActivate.Checked, "1", "0")
        setValues.Value("Domain", True) = Trim(fedDomain.Text)
        fedButtons.Enabled = False
        Exit Select
      Case "GEO"
        '-------------------------------------------------------------------------------
        'Geolocation
        '-------------------------------------------------------------------------------
        sPage = "SYSTEMPAGE"
        sId = geoSave.Tag
        setValues.Value("Id") = "GEOLOCATION"
        setValues.Value("Checkbox", True) = IIf(geoCheckbox.Checked, "1", "0")
        setValues.Value("Textbox", True) = Trim(geoTextbox.Text)
        geoButtons.Enabled = False
        Exit Select
      Case "MAT"
        '-------------------------------------------------------------------------------
        'Matching
        '-------------------------------------------------------------------------------
        sPage = "SYSTEMPAGE"
        sId = matchSave.Tag
        ' Name is written together with Id, so a row created through this branch starts with a
        ' display name.
        setValues.Value("Name") = "Call matching"
        setValues.Value("Id") = "MATCHING"
        setValues.Value("Active", True) = IIf(matchActivate.Checked, "1", "0")
        setValues.Value("MinimumMatch", True) = Val(matchMinimum.Text) & ""
        matchButtons.Enabled = False
        Exit Select
      Case "ONL"
        '-------------------------------------------------------------------------------
        'OnlineServices
        '-------------------------------------------------------------------------------
        sPage = "SYSTEMPAGE"
        sId = onlineSave.Tag
        setValues.Value("Name") = "Online services"
        setValues.Value("Id") = "ONLINE"
        setValues.Value("Active", True) = IIf(onlineActivate.Checked, "1", "0")
        setValues.Value("RemoteActive", True) = IIf(remoteActivate.Checked, "1", "0")
        onlineButtons.Enabled = False
        Exit Select
      Case "LIC"
        '-------------------------------------------------------------------------------
        'License save stuff
        '-------------------------------------------------------------------------------
        If Len(licSerial.Text) = 0 Then
          If MsgBox(QT("You haven't registered yet. There will be no client licenses until you register.") & vbCrLf & _
                    QT("Would you like to go back and sign up for a trial?"), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, gAppDisplayName) = MsgBoxResult.Yes Then
            Exit Sub
          End If
        End If

        Exit Select
      Case "PBX"
        '-------------------------------------------------------------------------------
        'PBX save stuff
        '-------------------------------------------------------------------------------
        If (pbxType.Tag = "Broadsoft2" Or pbxType.Tag = "Broadsoft3") AndAlso Len(libBranding.GetBrandingText("Xsi")) > 0 Then
          If InStr(pbxUser.Text, "lab:", CompareMethod.Text) > 0 Then
            pbxIP.Text = Trim(libBranding.GetBrandingText("Lab-Xsi"))
          Else
            pbxIP.Text = Trim(libBranding.GetBrandingText("Xsi"))
          End If
        End If
        ' The IP address is only required while its box is visible; otherwise an empty IP is saved
        ' as is.
        If pbxIP.Visible And (Len(pbxIP.Text) = 0) Then
          MsgBox(QT("Please enter an IP address for the telephone system."), MsgBoxStyle.Exclamation, gAppDisplayName)
          Exit Sub
        End If
        sPage = "EQUIPMENT"
        sId = pbxSave.Tag
        sClasstype = "EP"
        setValues.Value("PBXName", True) = pbxType.Text
        ' IP Office type 3 is kept only with a password and type 1 only without one: type 3 with
        ' an empty password becomes type 1, and type 1 with a password becomes type 3. Because 267
        ' needs a password, a tag just set to type 1 is not turned back; the Tag itself is
        ' changed, so PBXType stores the adjusted value.
        If UCase(pbxType.Tag.ToString) = "IPOFFICE3" And Len(pbxPassword.Text) = 0 Then pbxType.Tag = "IPOffice1"
        If UCase(pbxType.Tag.ToString) = "IPOFFICE1" And Len(pbxPassword.Text) > 0 Then pbxType.Tag = "IPOffice3"
        setValues.Value("PBXType", True) = pbxType.Tag.ToString
        setValues.Value("PBXFullType", True) = pbxType.Text
        setValues.Value("AutoCreate", True) = IIf(pbxAutoCreate.Checked, "1", "0")
        setValues.Value("UseMux", True) = IIf(pbxMUX.Checked, "1", "0")
        setValues.Value("IP", True) = pbxIP.Text
        setValues.Value("IP2", True) = pbxIP2.Text
        setValues.Value("Port", True) = pbxPort.Text
        setValues.Value("TrunkAccess", True) = pbxTrunk.Text
        setValues.Value("TrunkLength", True) = pbxTrunkLength.Text
        setValues.Value("FirstTrunk", True) = pbxFirstTrunk.Text
        setValues.Value("LastTrunk", True) = pbxLastTrunk.Text
        setValues.Value("User", True) = pbxUser.Text
        setValues.Value("Password", True) = pbxPassword.Text
        setValues.Value("AdminUser", True) = pbxAwUser.Text
        setValues.Value("AdminPassword", True) = pbxAwPassword.Text
        setValues.Value("TsapiServer", True) = pbxTsapiServer.Text
        setValues.Value("TsapiStream", True) = pbxTsapiStream.Text
        setValues.Value("TsapiUser", True) = pbxTsapiUser.Text
        setValues.Value("TsapiPassword", True) = pbxTsapiPassword.Text
        setValues.Value("Duration", True) = pbxDemoDuration.Text
        setValues.Value("DemoExts", True) = pbxDemoExts.Text
        setValues.Value("DemoNumbers", True) = pbxDemoNumbers.Text
        setValues.Value("FastcallDevices", True) = pbxFastDevs.Text
        setValues.Value("UseGenerator", True) = IIf(pbxDemoAuto.Checked, "1", "0")
        setValues.Value("DeviceClasses") = lConfig.Tag
        ' This comparison is case-sensitive, unlike the IP Office checks above, so only the exact
        ' tags "3CX" and "CSTAX" give "1".
        setValues.Value("Use64") = IIf(pbxType.Tag = "3CX" Or pbxType.Tag = "CSTAX", "1", "0")
        ' Version and directory mode are stored by the Id of the selected dbPacket, not by the
        ' displayed text, and are left out when nothing is selected.
        If pbxVersion.SelectedItem IsNot Nothing Then setValues.Value("Version", True) = DirectCast(pbxVersion.SelectedItem, dbPacket).Id
        If pbxDirMode.SelectedItem IsNot Nothing Then setValues.Value("DirectoryMode", True) = DirectCast(pbxDirMode.SelectedItem, dbPacket).Id
        setValues.Value("DirectoryUser", True) = pbxDirectoryUser.Text
        ' For TAPI branding a restart is requested, and when the directory mode or user differs
        ' from the value held in its control's Tag, every DEVICE row is deleted.
        If libBranding.GetBrandingText("ConfigSections") = "TAPI" Then
          setValues.Value("Restart") = "1"
          If UCase(pbxDirMode.SelectedItem.Id) <> UCase(pbxDirMode.Tag) Or pbxUser.Text <> pbxUser.Tag Then
            sResult = gSession.dbDelete("DEVICE", New dbFilter("All"))
            ' Service release runs only when it is enabled globally and the delete reported
            ' success; it uses the user ids still listed in the device grid, which the delete does
            ' not change.
            If gUseServiceRelease AndAlso sResult IsNot Nothing AndAlso sResult.Success Then
              For Each OneRow As DataGridViewRow In grdDevice_DE.Rows
                ServiceRelease(OneRow.Cells("colUserId").Value)
              Next
            End If
          End If
        End If

        pbxButtons.Enabled = False
        Exit Select
      Case "REC"
        '-------------------------------------------------------------------------------
        'Recorder save stuff
        '-------------------------------------------------------------------------------
        sPage = "EQUIPMENT"
        sId = recSave.Tag
        sClasstype = "ER"
        setValues.Value("Name", True) = recType.Text
        setValues.Value("Recorder", True) = recType.SelectedItem.Id
        setValues.Value("ClassType") = "ER"
        setValues.Value("PbxEquipmentId") = recType.Tag
        ' Before the chosen recorder is written, the values "Recorder=,Name=" are applied to every
        ' row with ClassType ER; the final save then writes Recorder and Name to the selected row
        ' only.
        sResult = gSession.dbSet(sPage, _
            New dbFilter("ClassType", "ER"), _
            New dbValues("Recorder=,Name="))
        '-------------------------------------------------------------------------------
        'Sort out the recorder specific options
        '-------------------------------------------------------------------------------
        Dim iOrder As Integer
        ' Recorder-specific driver settings are added to the same setValues packet that the final
        ' save writes.
        Select Case recType.SelectedItem.Id
          Case "HYPER"
            '-------------------------------------------------------------------------------
            sId = recSumServer2.Tag
            ' Each extra Hyper server has its own row whose id is in its server box Tag: a
            ' non-empty IP updates that row or creates one, and an empty IP deletes an existing
            ' row. Because setValues is shared, each extra row also receives the Name, Recorder,
            ' ClassType and PbxEquipmentId set above.
            setValues.Value("DriverSettings\HyperIp") = recSumServer2.Text
            setValues.Value("DriverSettings\HyperPort") = recSumPort2.Text
            setValues.Value("DriverSettings\HyperUnitOffset") = recSumUnit2.Text
            ' Len is used as a Boolean here: any non-zero length counts as True.
            If Len(setValues.Value("DriverSettings\HyperIp")) Then
              If Len(sId) > 0 Then
                sResult = gSession.dbSet(sPage, New dbFilter("Id", sId), setValues)
              Else
                sResult = gSession.dbCreate(sPage, setValues)
                ' The created id is kept only in sId, which the next block replaces with the next
                ' server Tag.
                sId = sResult.Value("Id")
              End If
            ElseIf Len(sId) > 0 Then
              sResult = gSession.dbDelete(sPage, New dbFilter("Id", sId))
            End If
            '-------------------------------------------------------------------------------
            sId = recSumServer3.Tag
            setValues.Value("DriverSettings\HyperIp") = recSumServer3.Text
            setValues.Value("DriverSettings\HyperPort") = recSumPort3.Text
            setValues.Value("DriverSettings\HyperUnitOffset") = recSumUnit3.Text
            If Len(setValues.Value("DriverSettings\HyperIp")) Then
              If Len(sId) > 0 Then
                sResult = gSession.dbSet(sPage, New dbFilter("Id", sId), setValues)
              Else
                sResult = gSession.dbCreate(sPage, setValues)
                sId = sResult.Value("Id")
              End If
            ElseIf Len(sId) > 0 Then
              sResult = gSession.dbDelete(sPage, New dbFilter("Id", sId))
            End If
            '-------------------------------------------------------------------------------
            sId = recSumServer4.Tag
            setValues.Value("DriverSettings\HyperIp") = recSumServer4.Text
            setValues.Value("DriverSettings\HyperPort") = recSumPort4.Text
            setValues.Value("DriverSettings\HyperUnitOffset") = recSumUnit4.Text
            If Len(setValues.Value("DriverSettings\HyperIp")) Then
              If Len(sId) > 0 Then
                sResult = gSession.dbSet(sPage, New dbFilter("Id", sId), setValues)
              Else
                sResult = gSession.dbCreate(sPage, setValues)
                sId = sResult.Value("Id")
              End If
            ElseIf Len(sId) > 0 Then
              sResult = gSession.dbDelete(sPage, New dbFilter("Id", sId))
            End If
            '-------------------------------------------------------------------------------
            sId = recSave.Tag
            ' sId returns to the main recorder row, and the primary server values overwrite the
            ' Hyper keys before the final save.
            setValues.Value("DriverSettings\HyperIp") = recSumServer.Text
            setValues.Value("DriverSettings\HyperPort") = recSumPort.Text
            setValues.Value("DriverSettings\HyperUnitOffset") = recSumUnit.Text
          Case "SENSE"
            '-------------------------------------------------------------------------------
            setValues.Value("DriverSettings\SenseIp") = recRetServer.Text
            setValues.Value("DriverSettings\SensePort") = recRetPort.Text
            setValues.Value("DriverSettings\SenseUser") = recRetUser.Text
            setValues.Value("DriverSettings\SensePassword") = recRetPassword.Text
          Case "EYESDN"
            '-------------------------------------------------------------------------------
            iOrder = 1
            setValues.Value("DriverSettings\RecPath") = recInnPath.Text
            setValues.Value("DriverSettings\FilenameFormat") = recInnFormat.Text
            '-------------------------------------------------------------------------------
            If Len(recInnChannels.Text) > 0 Then
              setValues.SubPacket("DriverSettings\Boxes\Box1", True).Attribute("Box") = iOrder
              iOrder = iOrder + 1
              setValues.SubPacket("DriverSettings\Boxes\Box1", True).Attribute("Channels") = recInnChannels.Text
            End If
            If Len(recInnChannels2.Text) > 0 Then
              setValues.SubPacket("DriverSettings\Boxes\Box2", True).Attribute("Box") = iOrder
              iOrder = iOrder + 1
              setValues.SubPacket("DriverSettings\Boxes\Box2", True).Attribute("Channels") = recInnChannels2.Text
            End If
            If Len(recInnChannels3.Text) > 0 Then
              setValues.SubPacket("DriverSettings\Boxes\Box3", True).Attribute("Box") = iOrder
              iOrder = iOrder + 1
              setValues.SubPacket("DriverSettings\Boxes\Box3", True).Attribute("Channels") = recInnChannels3.Text
            End If
            If Len(recInnChannels4.Text) > 0 Then
              setValues.SubPacket("DriverSettings\Boxes\Box4", True).Attribute("Box") = iOrder
              iOrder = iOrder + 1
              setValues.SubPacket("DriverSettings\Boxes\Box4", True).Attribute("Channels") = recInnChannels4.Text
            End If
            ' A new GUID is written on every save, so this driver value differs each time.
            setValues.Value("DriverSettings\Random") = GetGuid()
        End Select
      ' Unknown senders skip the database write but still run the wizard or redraw steps under
      ' Done.
      Case Else
        GoTo Done
    End Select
' Reached by falling out of the Select; nothing jumps to this label.
Save:
    '-------------------------------------------------------------------------------
    'Save the results
    '-------------------------------------------------------------------------------
    If Len(sId) > 0 Then
      '-------------------------------------------------------------------------------
      'The result of setting an existing database row
      '-------------------------------------------------------------------------------
      sResult = gSession.dbSet(sPage, New dbFilter("Id", sId), setValues, options)
    Else
      '-------------------------------------------------------------------------------
      'The result of adding a new database entry
      '-------------------------------------------------------------------------------
      setValues.Value("ClassType") = sClasstype
      ' The new row's ClassType is "EP" for site, advanced and PBX saves, "ER" for recorders and
      ' empty for system pages.
      sResult = gSession.dbCreate(sPage, setValues)
      sId = sResult.Value("Id")
      ' Only the first created row becomes the wizard's equipment id; later creates leave it
      ' unchanged.
      If Len(gWizardEquipId) = 0 Then gWizardEquipId = sId
      '-------------------------------------------------------------------------------
    End If
' Reached after a save or directly from Case Else.
Done:
    '-------------------------------------------------------------------------------
    If bWizard Then
      '-------------------------------------------------------------------------------
      bDirty = False
      '-------------------------------------------------------------------------------
      If UCase(sender.name) = "PBXSAVE" And sender.text <> QT("&Next", True) Then
        ' On the first wizard PBX save (button not yet labelled Next) the service is started with
        ' the row id, the PBX panel stays shown and the button is relabelled Next with new images,
        ' so the following click falls through to the DEVICESDE step.
        sResult = gSession.dbCommand("SESSION", "StartService", _
                                        New dbPacket("Packet", "Service=" & sId))
        '-------------------------------------------------------------------------------
        ShowWizardPanel("PBX")
        pbxSave.Text = QT("&Next", True)
        pbxSave.Image = My.Resources.Next16
        pbxCancel.Image = My.Resources.Back16
        Exit Sub
        '-------------------------------------------------------------------------------
      End If
      ' Wizard order is license to SITE, site to PBX, then PBX to DEVICESDE; "MES" and every other
      ' prefix leave the current panel shown.
      Select Case UCase(Mid(sender.name, 1, 3))
        Case "LIC"
          '-------------------------------------------------------------------------------
          ShowWizardPanel("SITE")
        ' Also covers a site row that was updated rather than created, where the create path did
        ' not set the wizard id.
        Case "SIT"
          '-------------------------------------------------------------------------------
          If Len(gWizardEquipId) = 0 Then gWizardEquipId = sId
          '-------------------------------------------------------------------------------
          ShowWizardPanel("PBX")
        Case "PBX"
          '-------------------------------------------------------------------------------
          ShowWizardPanel("DEVICESDE")
          '-------------------------------------------------------------------------------
        Case "MES"
          '-------------------------------------------------------------------------------
      End Select
      '-------------------------------------------------------------------------------
    Else
      '-------------------------------------------------------------------------------
      DrawPage("", sId)
      '-------------------------------------------------------------------------------
      bDirty = False
      '-------------------------------------------------------------------------------
    End If
    '-------------------------------------------------------------------------------
    If UCase(sender.name) = "SITESAVE" Or UCase(sender.name) = "PBXSAVE" Then
      ' Sender is added only after the database write, so it reaches SiteRefresh but is never
      ' stored.
      setValues.Value("Sender") = sender.name
      SiteRefresh(sId, setValues)
    End If
    '-------------------------------------------------------------------------------
  End Sub

#End Region

End Class
