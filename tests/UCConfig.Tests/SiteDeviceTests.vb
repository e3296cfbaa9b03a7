Imports UCConfig

' J36-J38, J41-J52: sites, the telephone system, recording and devices, in the classic layout (NoWizard), on the seed's site.
Public Class SiteDeviceTests
    Implements IDisposable

    ''' <summary>
    ''' The Id of the seed's site. J37 shows its name is "Telephone system", and J38 shows that
    ''' removing it leaves no EQUIPMENT rows. Page items are addressed by a kind, a colon and this
    ''' Id, as in "PBX:" &amp; EP.
    ''' </summary>
    Private Const EP As String = "c4a7e1d0-3b6f-4e28-8f51-9d2a6b7c0e13"

    ''' <summary>
    ''' xUnit makes a new instance for each test and disposes it afterwards. So Finish runs after
    ''' every test: it closes the forms and session, resets the globals and deletes that test's copy
    ''' of the data file.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

    ''' <summary>
    ''' Reads the data file as it is on disk through Stored. Single needs exactly one row of that
    ''' type with the Id, so a missing or duplicated row fails the test here rather than later.
    ''' </summary>
    Private Shared Function Row(sType As String, sId As String) As dbPacket
        Return Stored(sType).Single(Function(p) p.Id = sId)
    End Function

    ''' <summary>
    ''' Finds the equipment panel's section whose Tag is "Site:" plus the Id. SingleOrDefault gives
    ''' Nothing once the site is gone, which J38 relies on.
    ''' </summary>
    Private Shared Function Site(sId As String) As ctlSection
        Return gfrmMain.gEquipPanel.ItemPanel.Controls.OfType(Of ctlSection).SingleOrDefault(Function(s) CStr(s.Tag) = "Site:" & sId)
    End Function

    <Fact>
    Public Sub SiteLicence_RefusesSecondSite()
        ' Clicking "Site:" with an empty Id takes the add path. The licence check refuses it with
        ' a single dialog and leaves the site panel hidden.
        Start("NoWizard=1")
        gfrmMain.ItemClick("Site:")
        Assert.EndsWith("Number of licenses exceeded: 0", Dialogs.Single())
        Assert.False(gfrmMain.pnlSite.Visible)
    End Sub

    ' Behind the licence check: the rest of ItemClick("Site:"), then Save. Without Areas.lib the country list is empty.
    <Fact>
    Public Sub J36_AddSite()
        Start("NoWizard=1")
        ' The test shows the panel and draws the SITE page itself, doing what ItemClick would do
        ' without the licence check.
        gfrmMain.pnlSite.Visible = True
        gfrmMain.DrawPage("SITE", "")
        gfrmMain.siteName.Text = "Branch"
        ' Save creates a new EQUIPMENT row. Its Id is assigned on create, so the row is found by
        ' its Name instead.
        gfrmMain.siteSave.PerformClick()
        Dim x As dbPacket = Stored("EQUIPMENT").Single(Function(p) p("Name") = "Branch")
        Assert.Equal("EP", x("ClassType"))
        Assert.Equal("Branch", Site(x.Id).Text)
        ' The new site's section gets its own telephone-system item, tagged with the new row's Id.
        Assert.Contains("PBX:" & x.Id, Site(x.Id).ItemPanel.Controls.Cast(Of Control).Select(Function(c) CStr(c.Tag)))
    End Sub

    <Fact>
    Public Sub J37_EditSite()
        Start("NoWizard=1")
        ' The site page opens with its buttons disabled. Typing enables them, and a save disables
        ' them again.
        gfrmMain.ItemClick("Site:" & EP)
        Assert.Equal("Telephone system", gfrmMain.siteName.Text)
        Assert.False(gfrmMain.siteButtons.Enabled)
        gfrmMain.siteName.Text = "Head office"
        gfrmMain.siteLocal.Text = "0123"
        gfrmMain.siteSave.PerformClick()
        Assert.Equal("Head office", Row("EQUIPMENT", EP)("Name"))
        Assert.Equal("Head office", Site(EP).Text)
        Assert.False(gfrmMain.siteButtons.Enabled)
    End Sub

    <Fact>
    Public Sub J38_RemoveSite()
        Start("NoWizard=1")
        gfrmMain.ItemClick("Site:" & EP)
        ' Answer is set before the click, so the dialog timer closes the delete confirmation with
        ' Yes. Dialogs.Single also proves that only one dialog appeared.
        Answer = DialogResult.Yes
        gfrmMain.siteRemove.PerformClick()
        Assert.EndsWith("Are you sure you want to delete?", Dialogs.Single())
        Assert.Empty(Stored("EQUIPMENT"))
        Assert.Null(Site(EP))
        Assert.True(gfrmMain.pnlNone.Visible)
    End Sub

    ' Every type sets its panels and a device-class list; a saved type's classes decide the site's device pages.
    <Fact>
    Public Sub J41_ConfigurePbx()
        Start("NoWizard=1")
        gfrmMain.ItemClick("PBX:" & EP)
        ' The seed's stored Version is selected when the page opens.
        Assert.Equal("4", gfrmMain.pbxVersion.SelectedItem.Id)
        ' Each type selection writes lConfig.Tag as a run of codes matched by the pattern, for
        ' example "DE" or "DE,DT". The + needs at least one code, so a type that leaves Tag empty
        ' fails here.
        For i As Integer = 0 To gfrmMain.pbxType.Items.Count - 1
            gfrmMain.pbxType.SelectedIndex = i
            Assert.Matches("^(D[EADTPGS],?)+$", CStr(gfrmMain.lConfig.Tag))
        Next
        gfrmMain.pbxType.SelectedItem = "Cisco CME"
        Assert.True(gfrmMain.pnlPbxUser.Visible And gfrmMain.pnlPbxPassword.Visible)
        ' This first Save has no IP address and is refused with one dialog. Nothing is written,
        ' and the second Save below stores the row.
        gfrmMain.pbxSave.PerformClick()
        Assert.EndsWith("Please enter an IP address for the telephone system.", Dialogs.Single())
        gfrmMain.pbxIP.Text = "127.0.0.1"
        gfrmMain.pbxUser.Text = "cti"
        gfrmMain.pbxSave.PerformClick()
        Dim x As dbPacket = Row("EQUIPMENT", EP)
        ' PbxType is stored without the space, while PbxFullType keeps the shown name.
        ' DeviceClasses comes from the chosen type, and Version is left at the seed's "4".
        Assert.Equal({"CiscoCME", "Cisco CME", "127.0.0.1", "cti", "DE", "4"}, {x("PbxType"), x("PbxFullType"), x("IP"), x("User"), x("DeviceClasses"), x("Version")})
        ' Takes the kind before the colon of each visible item in the site section. With
        ' DeviceClasses "DE", only the DE device page stays visible, next to Advanced and PBX, in
        ' control order.
        Dim l = Site(EP).ItemPanel.Controls.Cast(Of Control).Where(Function(c) c.Visible).Select(Function(c) Split(CStr(c.Tag), ":")(0))
        Assert.Equal({"DevicesDE", "Advanced", "PBX"}, l.ToArray)
    End Sub

    ' In the TAPI layout a save deletes every device only when the directory mode or user changed.
    <Fact>
    Public Sub J41_TapiSaveKeepsDevicesUnlessDirectoryModeChanges()
        ' The CONFIGSECTIONS=TAPI branding value gives the TAPI layout, where a save can delete
        ' the site's devices.
        Start("CONFIGSECTIONS=TAPI", "NoWizard=1")
        NewRow("DEVICE", "ClassType=DE,ShortName=201,EquipmentId=" & EP)
        gfrmMain.ItemClick("PBX:" & EP)
        gfrmMain.pbxType.SelectedItem = "Cisco CME"
        gfrmMain.pbxIP.Text = "127.0.0.1"
        ' This save changes the type and IP, but not the directory mode or user, so the device
        ' created above survives.
        gfrmMain.pbxSave.PerformClick()
        Assert.Single(Stored("DEVICE"))
        ' Only the directory mode changes here, and that is enough for the next save to delete
        ' every device.
        gfrmMain.pbxDirMode.SelectedIndex = 1
        gfrmMain.pbxSave.PerformClick()
        Assert.Empty(Stored("DEVICE"))
    End Sub

    <Fact>
    Public Sub J42_StartStopPbxService()
        Start("NoWizard=1")
        gfrmMain.ItemClick("PBX:" & EP)
        ' Replace drops the mnemonic ampersand, so the check does not depend on the button's
        ' access key.
        Assert.Equal("Start", gfrmMain.pbxStopStart.Text.Replace("&", ""))
        gfrmMain.pbxStopStart.PerformClick()
        ' The click writes State to the row at once. The button text only follows when the page is
        ' refreshed, so the next check pumps until it changes.
        Assert.Equal("ONLINE", Row("EQUIPMENT", EP)("State"))
        Assert.True(Pump(Function() gfrmMain.pbxStopStart.Text.Replace("&", "") = "Stop"))
        gfrmMain.pbxStopStart.PerformClick()
        Assert.Equal("OFFLINE", Row("EQUIPMENT", EP)("State"))
        ' Pump waits at most 10 seconds by default and returns False on timeout, which fails the
        ' assert.
        Assert.True(Pump(Function() gfrmMain.pbxStatus.Text = "OFFLINE"))
    End Sub

    <Fact>
    Public Sub J43_PbxStatusAndLog()
        Start("NoWizard=1")
        gfrmMain.ItemClick("PBX:" & EP)
        ' Directory download stays disabled while the telephone system is not online.
        Assert.False(gfrmMain.pbxBtnForceDir.Enabled)
        ' The row is changed through the session, as a running service would change it. The page
        ' picks up the new State, appends Text to the log and enables the download button.
        gSession.dbSet("EQUIPMENT", New dbFilter("Id", EP), New dbValues("State=ONLINE,Text=Linked to the telephone system"))
        Assert.True(Pump(Function() gfrmMain.pbxStatus.Text = "ONLINE"))
        Assert.EndsWith("Linked to the telephone system", CStr(gfrmMain.pbxLog.Items(gfrmMain.pbxLog.Items.Count - 1)))
        Assert.True(gfrmMain.pbxBtnForceDir.Enabled)
        ' Raise calls the list's protected OnDoubleClick. This clears the log and restarts it, so
        ' exactly one line is left.
        Raise(gfrmMain.pbxLog, "OnDoubleClick", EventArgs.Empty)
        Assert.EndsWith("Logging started...", CStr(gfrmMain.pbxLog.Items.Cast(Of Object).Single()))
    End Sub

    <Fact>
    Public Sub J44_ForceDirectoryDownload()
        Start("NoWizard=1")
        gfrmMain.ItemClick("PBX:" & EP)
        ' Starting the service sets State to ONLINE, which enables the download button once the
        ' page has caught up.
        gfrmMain.pbxStopStart.PerformClick()
        Assert.True(Pump(Function() gfrmMain.pbxBtnForceDir.Enabled))
        gfrmMain.pbxBtnForceDir.PerformClick()
        ' The request is written to the row's Text, and the page then shows it as the log's last
        ' line.
        Assert.StartsWith("Directory download requested", Row("EQUIPMENT", EP)("Text"))
        Assert.True(Pump(Function() CStr(gfrmMain.pbxLog.Items(gfrmMain.pbxLog.Items.Count - 1)).Contains("Directory download requested")))
    End Sub

    ' Domain and the AA box alone enable Save; Cancel reloads the stored values.
    <Fact>
    Public Sub J45_AdvancedSettings()
        Start("NoWizard=1")
        gfrmMain.ItemClick("Advanced:" & EP)
        ' The Advanced page opens with its buttons disabled until a field changes.
        Assert.False(gfrmMain.advButtons.Enabled)
        gfrmMain.advDomain.Text = "example.test"
        gfrmMain.advAAMode.Checked = True
        gfrmMain.advSave.PerformClick()
        ' A checked AA box is stored as "1".
        Assert.Equal({"example.test", "1"}, {Row("EQUIPMENT", EP)("Domain"), Row("EQUIPMENT", EP)("AAMode")})
        gfrmMain.advDomain.Text = "other.test"
        ' Cancel throws away the typed domain, shows the stored value again and disables the
        ' buttons.
        gfrmMain.advCancel.PerformClick()
        Assert.Equal("example.test", gfrmMain.advDomain.Text)
        Assert.False(gfrmMain.advButtons.Enabled)
    End Sub

    <Fact>
    Public Sub J46_VoiceRecording()
        ' PbxRecording=1 adds the recording item to the site, and RecordingType sets the recorder
        ' types offered. The entry at index 3 is the one the asserts below show stored as SENSE,
        ' and it shows pnlRetell.
        Start("NoWizard=1", "PbxRecording=1", "RecordingType=IRL,HYPER,SENSE")
        Assert.Contains("REC:" & EP, Site(EP).ItemPanel.Controls.Cast(Of Control).Select(Function(c) CStr(c.Tag)))
        gfrmMain.ItemClick("REC:" & EP)
        gfrmMain.recType.SelectedIndex = 3
        Assert.True(gfrmMain.pnlRetell.Visible)
        gfrmMain.recRetServer.Text = "127.0.0.1"
        gfrmMain.recRetPort.Text = "8080"
        gfrmMain.recSave.PerformClick()
        ' The recorder is saved as its own EQUIPMENT row with ClassType ER, linked to the site by
        ' PbxEquipmentId. Its server and port are stored under DriverSettings using backslash
        ' paths.
        Dim x As dbPacket = Stored("EQUIPMENT").Single(Function(p) p("ClassType") = "ER")
        Assert.Equal({"SENSE", "Sense recorder", EP, "127.0.0.1", "8080"}, {x("Recorder"), x("Name"), x("PbxEquipmentId"), x("DriverSettings\SenseIp"), x("DriverSettings\SensePort")})
        ' Cancel reloads the site's recorder and keeps the site id for the next save.
        gfrmMain.recRetPort.Text = "9090"
        gfrmMain.recCancel.PerformClick()
        Assert.Equal("8080", gfrmMain.recRetPort.Text)
        Assert.Equal(EP, CStr(gfrmMain.recType.Tag))
        gfrmMain.ItemClick("REC:" & EP)
        Assert.True(gfrmMain.recButtons.Enabled)
    End Sub

    <Fact>
    Public Sub J47_StartStopRecorder()
        Start("NoWizard=1", "PbxRecording=1", "RecordingType=SENSE")
        ' A stopped recorder is created up front. NewRow returns its Id so the test can read its
        ' State after each click.
        Dim sId As String = NewRow("EQUIPMENT", "ClassType=ER,Name=Sense recorder,Recorder=SENSE,Service=REC1,State=OFFLINE,PbxEquipmentId=" & EP)
        gfrmMain.ItemClick("REC:" & EP)
        Assert.Equal("Start", gfrmMain.recStopStart.Text.Replace("&", ""))
        gfrmMain.recStopStart.PerformClick()
        Assert.Equal("ONLINE", Row("EQUIPMENT", sId)("State"))
        Assert.True(Pump(Function() gfrmMain.recStopStart.Text.Replace("&", "") = "Stop"))
        gfrmMain.recStopStart.PerformClick()
        Assert.Equal("OFFLINE", Row("EQUIPMENT", sId)("State"))
    End Sub

    ' Each class's page lists only that class's devices of the site; the Features page has its navigation item.
    <Fact>
    Public Sub J48_ListDevicesOfEachClass()
        Start("NoWizard=1")
        ' The DV devices belong to the equipment sV rather than to the site, so their page is
        ' opened under sV.
        Dim sV As String = "10000000-1000-1000-1000-100000000c06", l As ctlMonitorGrid()
        For Each c In "DE,DA,DT,DP,DG,DS,DF,DV".Split(","c)
            ' For c = "DT" this creates ShortName "1DT" with Name "DT one" on the site.
            NewRow("DEVICE", "ClassType=" & c & ",ShortName=1" & c & ",Name=" & c & " one,EquipmentId=" & If(c = "DV", sV, EP))
        Next
        ' This device belongs to other equipment. The Single in the loop fails if it shows up in
        ' the DE grid.
        NewRow("DEVICE", "ClassType=DE,ShortName=999,EquipmentId=other")
        Assert.Contains("DevicesDF:" & EP, Site(EP).ItemPanel.Controls.Cast(Of Control).Where(Function(x) x.Visible).Select(Function(x) CStr(x.Tag)))
        With gfrmMain
            l = {.grdDevice_DE, .grdDevice_DA, .grdDevice_DT, .grdDevice_DP, .grdDevice_DG, .grdDevice_DS, .grdDevice_DF, .grdDevice_DV}
        End With
        For Each grd In l
            ' Mid from the 11th character strips the ten-character grid name prefix. For example,
            ' "grdDevice_DE" gives "DE".
            Dim c As String = Mid(grd.Name, 11)
            gfrmMain.ItemClick("Devices" & c & ":" & If(c = "DV", sV, EP))
            Assert.True(grd.Visible, c)
            ' Each grid must hold exactly the one device of its class. The Name cell is trimmed
            ' because the grid may pad it.
            Assert.Equal(c & " one", Trim(grd.Rows.Cast(Of DataGridViewRow).Single().Cells.Cast(Of DataGridViewCell).Single(Function(x) x.OwningColumn.DataPropertyName = "Name").Value))
        Next
    End Sub

    ' A range creates one device per number, named after the class, and skips numbers that exist.
    <Fact>
    Public Sub J49_AddDeviceRange()
        Start("NoWizard=1")
        NewRow("DEVICE", "ClassType=DE,ShortName=101,Name=Reception,EquipmentId=" & EP)
        gfrmMain.ItemClick("DevicesDE:" & EP)
        gfrmMain.tsDevice_DE.tsAdd.PerformClick()
        Dim f As editDeviceDE = Dialog(Of editDeviceDE)()
        ' For the range 100-102, 100 and 102 are created as "Ext 100" and "Ext 102". Number 101
        ' already exists, so it keeps its name "Reception".
        f.txtShortName.Text = "100-102"
        f.OK_Button.PerformClick()
        Assert.Equal({"100 Ext 100", "101 Reception", "102 Ext 102"}, Stored("DEVICE").Select(Function(p) p("ShortName") & " " & p("Name")).OrderBy(Function(s) s).ToArray)
        Assert.True(Stored("DEVICE").All(Function(p) p("ClassType") = "DE" And p("EquipmentId") = EP))
        Assert.Equal(3, gfrmMain.grdDevice_DE.Rows.Count)
        ' A prefix letter typed in lower case is taken off the numbers too.
        gfrmMain.tsDevice_DE.tsAdd.PerformClick()
        f = Dialog(Of editDeviceDE)()
        ' The stored numbers come back as L200 and L201, so a lower-case prefix is upper-cased on
        ' each number.
        f.txtShortName.Text = "l200-201"
        f.OK_Button.PerformClick()
        Assert.Equal({"L200", "L201"}, Stored("DEVICE").Select(Function(p) CStr(p("ShortName"))).Where(Function(s) s.StartsWith("L")).OrderBy(Function(s) s).ToArray)
    End Sub

    <Fact>
    Public Sub DeviceRange_RefusesReversedAndTooLarge()
        Start("NoWizard=1")
        gfrmMain.ItemClick("DevicesDT:" & EP)
        gfrmMain.tsDevice_DT.tsAdd.PerformClick()
        Dim f As editDeviceDT = Dialog(Of editDeviceDT)()
        ' A reversed range is refused. Then 100-700, which is 601 devices and over the limit of
        ' 500, is refused too. Each refusal adds one dialog and keeps the form open.
        f.txtShortName.Text = "120-110"
        f.OK_Button.PerformClick()
        f.txtShortName.Text = "100-700"
        f.OK_Button.PerformClick()
        ' The dialog timer stores each entry as caption, ": " and text. Mid keeps only the text
        ' after the first ": ".
        Assert.Equal({"The range 120-110 is invalid. Please correct and try again.", "The range 100-700 is to large. Please limit the range to a maximum of 500 devices."}, Dialogs.Select(Function(s) Mid(s, InStr(s, ": ") + 2)).ToArray)
        Assert.Empty(Stored("DEVICE"))
        Assert.True(f.OK_Button.Enabled)
    End Sub

    ' Virtual devices: the licence refuses the Add; behind the check the dialog the Add opens creates one.
    <Fact>
    Public Sub VirtualDevices_LicenceRefusesAdd()
        Start("NoWizard=1")
        Dim sV As String = "10000000-1000-1000-1000-100000000c06"
        gfrmMain.ItemClick("DevicesDV:" & sV)
        gfrmMain.tsDevice_DV.tsAdd.PerformClick()
        Assert.EndsWith("Number of licenses exceeded: 0", Dialogs.Single())
        Assert.Empty(Application.OpenForms.OfType(Of editDeviceDV))
        ' Opens the add dialog directly with the class and equipment preset, so the licence check
        ' on the toolbar's Add is not involved.
        Call New editDeviceDV().ShowAdd("DEVICE", New dbValues("ClassType=DV,EquipmentId=" & sV))
        Dim f As editDeviceDV = Dialog(Of editDeviceDV)()
        f.txtShortName.Text = "900"
        f.OK_Button.PerformClick()
        Assert.Equal("900", Stored("DEVICE").Single(Function(p) p("ClassType") = "DV" And p("EquipmentId") = sV)("ShortName"))
    End Sub

    ' Parks open their own dialog from the grid (double-click joined).
    <Fact>
    Public Sub J50_EditDevice()
        Start("NoWizard=1")
        Dim sId As String = NewRow("DEVICE", "ClassType=DP,ShortName=70,Name=Park 70,EquipmentId=" & EP)
        gfrmMain.ItemClick("DevicesDP:" & EP)
        ' SelectRow clears the selection and then selects the first row with a cell whose trimmed
        ' text is "70".
        SelectRow(gfrmMain.grdDevice_DP, "70")
        ' Raises the grid's protected OnCellDoubleClick for column 1 of row 0, as a user's
        ' double-click would.
        Raise(gfrmMain.grdDevice_DP, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 0))
        Dim f As editDeviceDP = Dialog(Of editDeviceDP)()
        Assert.StartsWith("Edit:", f.Text)
        Assert.Equal("Park 70", f.txtName.Text)
        f.txtName.Text = "Car park"
        f.OK_Button.PerformClick()
        Assert.Equal("Car park", Row("DEVICE", sId)("Name"))
        ' Column 2 holds the name in this grid. Pump waits for the grid to refresh from the saved
        ' row.
        Assert.True(Pump(Function() Trim(CStr(gfrmMain.grdDevice_DP.Rows(0).Cells(2).Value)) = "Car park"))
        ' Two parks edited together: the changed department is saved to both.
        NewRow("DEVICE", "ClassType=DP,ShortName=71,Name=Park 71,EquipmentId=" & EP)
        ' The new row reaches the grid through the session, not through the dialog, so the test
        ' waits for it.
        Assert.True(Pump(Function() gfrmMain.grdDevice_DP.Rows.Count = 2))
        gfrmMain.grdDevice_DP.SelectAll()
        Raise(gfrmMain.grdDevice_DP, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 0))
        f = Dialog(Of editDeviceDP)()
        ' With both rows selected, the dialog title counts the entries being edited.
        Assert.Equal("Edit: 2 entries", f.Text)
        f.cmbDepartment.Text = "Sales"
        f.OK_Button.PerformClick()
        ' Stored returns the rows in file order, and both carry the department set in the shared
        ' dialog.
        Assert.Equal({"Sales", "Sales"}, Stored("DEVICE").Select(Function(x) CStr(x("Department"))))
        ' The entry is deleted while its dialog is open: OK says the save failed and keeps the dialog.
        SelectRow(gfrmMain.grdDevice_DP, "70")
        gfrmMain.tsDevice_DP.tsEdit.PerformClick()
        f = Dialog(Of editDeviceDP)()
        ' The row is deleted behind the open dialog, so the save on OK has no row to update.
        gSession.dbDelete("DEVICE", New dbFilter("Id", sId))
        f.txtName.Text = "Gone"
        f.OK_Button.PerformClick()
        Assert.EndsWith("The changes could not be saved. Please correct and try again.", Dialogs.Single())
        Assert.True(f.Visible)
    End Sub

    ' Speed dials open the speed-dial dialog; an agent's DDI is saved.
    <Fact>
    Public Sub DeviceDialogs_SpeedDialAndAgentDdi()
        Start("NoWizard=1")
        gfrmMain.ItemClick("DevicesDS:" & EP)
        gfrmMain.tsDevice_DS.tsAdd.PerformClick()
        Dim s As editDeviceDS = Dialog(Of editDeviceDS)()
        ' Closed here so the next dialog lookup finds only the form it expects.
        Assert.Equal("Speed dial", s.TabPage1.Text)
        s.Close()
        Dim sId As String = NewRow("DEVICE", "ClassType=DA,ShortName=300,Name=Agent 300,EquipmentId=" & EP)
        gfrmMain.ItemClick("DevicesDA:" & EP)
        SelectRow(gfrmMain.grdDevice_DA, "300")
        gfrmMain.tsDevice_DA.tsEdit.PerformClick()
        Dim f As editDeviceDA = Dialog(Of editDeviceDA)()
        f.txtDDI.Text = "0201234300"
        f.OK_Button.PerformClick()
        Assert.Equal("0201234300", Row("DEVICE", sId)("DDI"))
    End Sub

    ' Feature devices are removed from their own page (toolbar joined); with no dialog for them it offers no Add or Edit.
    <Fact>
    Public Sub J51_RemoveDevices()
        Start("NoWizard=1")
        NewRow("DEVICE", "ClassType=DF,ShortName=*8,Name=Pickup,EquipmentId=" & EP)
        Dim sKeep As String = NewRow("DEVICE", "ClassType=DF,ShortName=*9,Name=Forward,EquipmentId=" & EP)
        gfrmMain.ItemClick("DevicesDF:" & EP)
        With gfrmMain.tsDevice_DF
            ' The Features toolbar keeps only Remove visible.
            Assert.Equal({False, False, True}, {.tsAdd, .tsEdit, .tsRemove}.Select(Function(b) b.Visible))
        End With
        SelectRow(gfrmMain.grdDevice_DF, "*8")
        ' The confirmation is closed with the default Answer of OK, and the deletion goes ahead.
        gfrmMain.tsDevice_DF.tsRemove.PerformClick()
        Assert.EndsWith("Are you sure you want to delete these items?", Dialogs.Single())
        Assert.Equal(sKeep, Stored("DEVICE").Single().Id)
        Assert.True(Pump(Function() gfrmMain.grdDevice_DF.Rows.Count = 1))
        ' Column 1 holds the short number in this grid, so the remaining row is the one kept.
        Assert.Equal("*9", Trim(CStr(gfrmMain.grdDevice_DF.Rows(0).Cells(1).Value)))
    End Sub

    <Fact>
    Public Sub J52_ResetDevices()
        Start("NoWizard=1")
        Dim sId As String = NewRow("DEVICE", "ClassType=DT,ShortName=801,Name=Trunk 801,State=Idle,EquipmentId=" & EP)
        Dim sOther As String = NewRow("DEVICE", "ClassType=DT,ShortName=802,Name=Trunk 802,State=Idle,EquipmentId=" & EP)
        gfrmMain.ItemClick("DevicesDT:" & EP)
        SelectRow(gfrmMain.grdDevice_DT, "801")
        ' The first task button resets only the selected device: 801 becomes "Reset" while 802
        ' stays "Idle", and no dialog is shown.
        gfrmMain.tsDevice_DT.tsTask1.PerformClick()
        Assert.Equal({"Reset", "Idle"}, {Row("DEVICE", sId)("State"), Row("DEVICE", sOther)("State")})
        Assert.Empty(Dialogs)
    End Sub

    ' Cancel on the telephone-system page reloads that site's stored values.
    <Fact>
    Public Sub PbxCancel_ReloadsTheSite()
        Start("NoWizard=1")
        ' The row is changed before the page opens, so Cancel must reload these values rather than
        ' the seed's.
        gSession.dbSet("EQUIPMENT", New dbFilter("Id", EP), New dbValues("PbxName=Cisco CME,IP=127.0.0.1,Version=5"))
        gfrmMain.ItemClick("PBX:" & EP)
        gfrmMain.pbxIP.Text = "127.0.0.2"
        gfrmMain.pbxCancel.PerformClick()
        ' After Cancel, pbxSave.Tag still holds the site Id, so a later save goes to the same row.
        Assert.Equal({"127.0.0.1", EP, "5"}, {gfrmMain.pbxIP.Text, CStr(gfrmMain.pbxSave.Tag), gfrmMain.pbxVersion.SelectedItem.Id})
        Assert.False(gfrmMain.pbxButtons.Enabled)
    End Sub
End Class
