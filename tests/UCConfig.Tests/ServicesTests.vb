Imports UCConfig

' J53-J54, J56-J60, J62-J72: the services pages, reached in a -beta run (-ucpg for the partner gateway) in the classic layout.
Public Class ServicesTests
    Implements IDisposable

    ''' <summary>
    ''' Finish runs after every test because xUnit disposes each test's instance.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

    ' Starts the program with these switches on its command line (frmLoad_Load appends the real one to gMdiCommand).
    Private Shared Sub Run(sSwitches As String, ParamArray branding() As String)
        ' Without branding arguments the default is just "NoWizard=1"; any list that is given
        ' replaces it, which is why the partner tests pass NoWizard=1 again themselves.
        Prepare(If(branding.Length > 0, branding, {"NoWizard=1"}))
        ' The switches follow " -noservice " in gMdiCommand; an empty string gives a run with
        ' -noservice alone.
        gMdiCommand = " -noservice " & sSwitches
        ' Call lets the method run on the new form without a variable.
        Call New frmLoad().Show()
        ' The run counts as started only once gfrmMain exists and is visible.
        Assert.True(Pump(Function() gfrmMain IsNot Nothing AndAlso gfrmMain.Visible))
    End Sub

    Private Shared Function NavTags() As List(Of String)
        ' This is the same breadth-first walk over a list that grows while it is indexed; only
        ' ctlItem tags are returned, so section tags are never listed.
        Dim l As New List(Of Control)({gfrmMain.NavPanel}), i As Integer = 0
        Do While i < l.Count
            l.AddRange(l(i).Controls.Cast(Of Control))
            i += 1
        Loop
        Return l.OfType(Of ctlItem).Select(Function(x) CStr(x.Tag)).ToList
    End Function

    ' Opens the page through its navigation item, as a click on it does; the page's panel comes to the front.
    Private Shared Sub Open(sTag As String, pnl As Panel)
        ' Checking first that the tag is offered makes a page hidden from navigation, for example
        ' without -beta, fail here, even though ItemClick could still open it.
        Assert.Contains(sTag, NavTags())
        gfrmMain.ItemClick(sTag)
        Assert.True(Shown(pnl))
    End Sub

    Private Shared Function Shown(pnl As Panel) As Boolean
        ' Child index 0 is the front of the z-order; Visible alone would also hold for a panel
        ' covered by another.
        Return pnl.Visible AndAlso pnl.Parent.Controls.GetChildIndex(pnl) = 0
    End Function

    Private Shared Function Page(sId As String) As dbPacket
        ' Throws unless exactly one SYSTEMPAGE row has this Id.
        Return Stored("SYSTEMPAGE").Single(Function(p) p.Id = sId)
    End Function

    Private Shared Function LastLine(lst As ListBox) As String
        ' Throws on an empty list, since the index is then -1.
        Return CStr(lst.Items(lst.Items.Count - 1))
    End Function

    <Fact>
    Public Sub LicensedServices_NotInNavigationWithoutLicenceOrBeta()
        ' No -beta here: Archive stays listed while every licensed service in the loop is absent.
        Run("")
        Dim l As List(Of String) = NavTags()
        Assert.Contains("Archive", l)
        For Each s In {"AD", "Calendar", "Federation", "Geolocation", "AB", "Online", "Matching", "OCS"}
            Assert.DoesNotContain(s, l)
        Next
    End Sub

    <Fact>
    Public Sub J53_ActiveDirectorySettings()
        Run("-beta")
        Open("AD", gfrmMain.pnlAD)
        ' The buttons start disabled and only the mode change enables them; that mode also
        ' relabels the domain field as the tenant.
        Assert.False(gfrmMain.adButtons.Enabled)
        gfrmMain.adMode2.Checked = True
        Assert.True(gfrmMain.adButtons.Enabled)
        Assert.Equal("&Tenant:", gfrmMain.lAdDomain.Text)
        gfrmMain.adActivate.Checked = True
        gfrmMain.adDomain.Text = "tenant.example.test"
        gfrmMain.adContainer.Text = "OU=Staff"
        gfrmMain.adGroup.Text = "Phones"
        gfrmMain.adsSave.PerformClick()
        Dim x As dbPacket = Page("USERSYNC")
        ' The fields are joined in this order: sync on, ADAzure 1 from adMode2, then domain,
        ' container and group as typed.
        Assert.Equal("1|1|tenant.example.test|OU=Staff|Phones", String.Join("|", {"EnableADSync", "ADAzure", "ADDomain", "ADContainer", "ADGroup"}.Select(Function(s) CStr(x(s)))))
        ' Saving the AD page leaves exactly one CALENDAR row next to it.
        Assert.Single(Stored("SYSTEMPAGE"), Function(p) p.Id = "CALENDAR")
        ' Cancel reloads the AD page from the server.
        gfrmMain.adGroup.Text = "Other"
        gfrmMain.adsCancel.PerformClick()
        Assert.True(Shown(gfrmMain.pnlAD))
        Assert.Equal("Phones", gfrmMain.adGroup.Text)
        Assert.False(gfrmMain.adButtons.Enabled)
    End Sub

    <Fact>
    Public Sub J54_ForceSynchronisation()
        Run("-beta")
        ' The USERSYNC row is created before the page opens so that its status reads ONLINE.
        gSession.dbCreate("SYSTEMPAGE", New dbValues("Id=USERSYNC,State=ONLINE"))
        Open("AD", gfrmMain.pnlAD)
        Assert.Equal("ONLINE", gfrmMain.adStatus.Text)
        gfrmMain.adForceNow.PerformClick()
        ' Force now writes a request text into the page row; the log's last line must end with
        ' that same text.
        Assert.StartsWith("RefreshUsers requested", CStr(Page("USERSYNC")("Text")))
        Assert.True(Pump(Function() LastLine(gfrmMain.adLog).EndsWith(CStr(Page("USERSYNC")("Text")))))
    End Sub

    <Fact>
    Public Sub J56_CalendarIntegration()
        Run("-beta")
        Open("Calendar", gfrmMain.pnlCalendar)
        ' Cancel disables the buttons; the changes after it enable Save again.
        gfrmMain.calCancel.PerformClick()
        Assert.False(gfrmMain.calButtons.Enabled)
        gfrmMain.excActivate.Checked = True
        gfrmMain.excServer.Text = "https://mail.example.test/ews"
        gfrmMain.excUsername.Text = "svc"
        gfrmMain.excPassword.Text = "pw"
        Assert.True(gfrmMain.calButtons.Enabled)
        gfrmMain.calSave.PerformClick()
        Dim x As dbPacket = Page("CALENDAR")
        ' The checkbox is stored as 1, and the server, user name and password are stored as typed.
        Assert.Equal("1|https://mail.example.test/ews|svc|pw", String.Join("|", {"EnableAvailability", "EWSURL", "EWSUsername", "EWSPassword"}.Select(Function(s) CStr(x(s)))))
        ' Exactly one USERSYNC row exists after the calendar save.
        Assert.Single(Stored("SYSTEMPAGE"), Function(p) p.Id = "USERSYNC")
    End Sub

    <Fact>
    Public Sub J57_ForceAvailabilityRefresh()
        Run("-beta")
        ' Same pattern as J54, for the CALENDAR row and RefreshAvailability.
        gSession.dbCreate("SYSTEMPAGE", New dbValues("Id=CALENDAR,State=ONLINE"))
        Open("Calendar", gfrmMain.pnlCalendar)
        gfrmMain.calForceNow.PerformClick()
        Assert.StartsWith("RefreshAvailability requested", CStr(Page("CALENDAR")("Text")))
        Assert.True(Pump(Function() LastLine(gfrmMain.calLog).EndsWith(CStr(Page("CALENDAR")("Text")))))
    End Sub

    <Fact>
    Public Sub J58_FederationService()
        Run("-beta")
        Open("Federation", gfrmMain.pnlFederation)
        gfrmMain.fedActivate.Checked = True
        gfrmMain.fedDomain.Text = "example.test"
        Assert.True(gfrmMain.fedButtons.Enabled)
        gfrmMain.fedSave.PerformClick()
        Dim x As dbPacket = Page("FEDERATION")
        ' EnterpriseId must be the Id of the ENTERPRISE row, and Single requires there to be
        ' exactly one.
        Assert.Equal("1|example.test|" & Stored("ENTERPRISE").Single().Id, String.Join("|", {"Active", "Domain", "EnterpriseId"}.Select(Function(s) CStr(x(s)))))
        ' A successful save disables the buttons again.
        Assert.False(gfrmMain.fedButtons.Enabled)
    End Sub

    <Fact>
    Public Sub J59_FederationDomainRules()
        Run("-beta")
        Open("Federation", gfrmMain.pnlFederation)
        gfrmMain.tsFederation.tsAdd.PerformClick()
        Dim f As editFederation = Dialog(Of editFederation)()
        ' A server typed for Direct is not kept once the mode is Block.
        f.cmbMode.SelectedIndex = 0
        f.txtServer.Text = "peer.example.test"
        f.cmbMode.SelectedIndex = 1
        f.txtDomain.Text = "spam.example.test"
        ' Block mode puts a text containing "Deny" into the notes.
        Assert.Contains("Deny", f.txtNotes.Text)
        f.OK_Button.PerformClick()
        Dim x As dbPacket = Stored("FEDERATION").Single()
        ' Server comes last and is empty, which gives the trailing "|"; Trusted is stored as "No".
        Assert.Equal("FEDERATIONDOMAIN|Block|No|spam.example.test|", String.Join("|", {"Type", "Mode", "Trusted", "Domain", "Server"}.Select(Function(s) CStr(x(s)))))
        Assert.True(Pump(Function() gfrmMain.grdFederation.Rows.Count = 1))
        gfrmMain.grdFederation.Rows(0).Selected = True
        gfrmMain.tsFederation.tsRemove.PerformClick()
        ' Remove deletes the stored row as well as the grid row.
        Assert.Empty(Stored("FEDERATION"))
        Assert.True(Pump(Function() gfrmMain.grdFederation.Rows.Count = 0))
    End Sub

    <Fact>
    Public Sub J60_LocationIdentification()
        Run("-beta")
        Open("Geolocation", gfrmMain.pnlGeoLocation)
        Assert.False(gfrmMain.geoButtons.Enabled)
        gfrmMain.geoCheckbox.Checked = True
        gfrmMain.geoTextbox.Text = "office"
        Assert.True(gfrmMain.geoButtons.Enabled)
        gfrmMain.geoSave.PerformClick()
        ' The checkbox is stored as 1 and the text as typed.
        Assert.Equal("1|office", Page("GEOLOCATION")("Checkbox") & "|" & Page("GEOLOCATION")("Textbox"))
        gfrmMain.geoTextbox.Text = "other"
        gfrmMain.geoCancel.PerformClick()
        ' Cancel restores the saved "office" and disables the buttons.
        Assert.Equal("office", gfrmMain.geoTextbox.Text)
        Assert.False(gfrmMain.geoButtons.Enabled)
    End Sub

    ' The connector stand-in is offered; choosing it shows its option, which OK saves into the row's Configuration.
    <Fact>
    Public Sub J62_AddressBookConnectors()
        Dim sAddin As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(editAB).Assembly.Location), "addinCsvContacts.dll")  ' beside the program (the runner shadow-copies it)
        ' Copies the connector from the test output folder only when it is missing beside the
        ' program.
        If Not IO.File.Exists(sAddin) Then IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "addinCsvContacts.dll"), sAddin)
        Run("-beta")
        Open("AB", gfrmMain.pnlAB)
        gfrmMain.tsAddressBook.tsAdd.PerformClick()
        Dim f As editAB = Dialog(Of editAB)()
        Assert.True(Pump(Function() f.cmbType.Enabled))
        ' The list holds a placeholder entry and then the one connector, so index 1 picks the CSV
        ' connector.
        Assert.Equal("(Please select)|CSV file", String.Join("|", f.cmbType.Items.Cast(Of Object)))
        f.cmbType.SelectedIndex = 1
        ' The chosen connector's option appears as the only TextBox among pnlCRMOptions' controls.
        All(f.pnlCRMOptions).OfType(Of TextBox).Single().Text = "/data/contacts.csv"
        f.txtName.Text = "Contacts"
        f.cmbMode.SelectedIndex = 1
        f.OK_Button.PerformClick()
        Dim x As dbPacket = Stored("ADDRESSBOOK").Single()
        ' Mode index 1 is stored as "Cached"; Filename is the connector file, and
        ' "Configuration\File" reads the option that OK saved into Configuration.
        Assert.Equal("Contacts|Cached|CSV file|addinCsvContacts.dll|/data/contacts.csv", String.Join("|", {"Name", "Mode", "Type", "Filename", "Configuration\File"}.Select(Function(s) CStr(x(s)))))
        Assert.True(Pump(Function() gfrmMain.grdAddressBook.Rows.Count = 1))
    End Sub

    <Fact>
    Public Sub J63_OnlineServices()
        Run("-beta")
        Open("Online", gfrmMain.pnlOnline)
        ' Only remote access is turned on, so Active stays 0 and RemoteActive is 1.
        gfrmMain.remoteActivate.CheckState = CheckState.Checked
        Assert.True(gfrmMain.onlineButtons.Enabled)
        gfrmMain.onlineSave.PerformClick()
        Dim x As dbPacket = Page("ONLINE")
        Assert.Equal("Online services|0|1", String.Join("|", {"Name", "Active", "RemoteActive"}.Select(Function(s) CStr(x(s)))))
        gfrmMain.onlineActivate.CheckState = CheckState.Checked
        ' Cancel discards the unsaved onlineActivate change.
        gfrmMain.onlineCancel.PerformClick()
        Assert.False(gfrmMain.onlineActivate.Checked)
        Assert.False(gfrmMain.onlineButtons.Enabled)
    End Sub

    <Fact>
    Public Sub J64_Archiving()
        ' Archiving is reached without -beta.
        Run("")
        Open("Archive", gfrmMain.pnlArchive)
        gfrmMain.archExternalCalls.Text = "365"
        gfrmMain.archInternalCalls.Text = "30"
        gfrmMain.archMessages.Text = "90"
        Assert.True(gfrmMain.archButtons.Enabled)
        gfrmMain.archSave.PerformClick()
        Dim x As dbPacket = Page("ARCHIVE")
        Assert.Equal("365|30|90", String.Join("|", {"KeepExternalCalls", "KeepInternalCalls", "KeepMessages"}.Select(Function(s) CStr(x(s)))))
        Assert.False(gfrmMain.archButtons.Enabled)
    End Sub

    <Fact>
    Public Sub J65_CallMatching()
        Run("-beta")
        Open("Matching", gfrmMain.pnlMatching)
        gfrmMain.matchActivate.Checked = True
        gfrmMain.matchMinimum.Text = "80"
        gfrmMain.matchSave.PerformClick()
        Dim x As dbPacket = Page("MATCHING")
        ' Name is stored as "Call matching" although no name was typed.
        Assert.Equal("Call matching|1|80", String.Join("|", {"Name", "Active", "MinimumMatch"}.Select(Function(s) CStr(x(s)))))
    End Sub

    <Fact>
    Public Sub J66_ChannelTrunkRules()
        Run("-beta")
        Open("Matching", gfrmMain.pnlMatching)
        gfrmMain.tsMatching.tsAdd.PerformClick()
        Dim f As editChannel = Dialog(Of editChannel)()
        f.txtChannels.Text = "1-4"
        f.txtTrunks.Text = "801-804"
        f.chkExact.Checked = True
        f.OK_Button.PerformClick()
        Dim x As dbPacket = Stored("CHANNEL").Single()
        ' Exact is stored as "True", unlike the 1/0 flags of the pages.
        Assert.Equal("Channel trunk matching|1-4|801-804|True", String.Join("|", {"Type", "Channels", "Trunks", "Exact"}.Select(Function(s) CStr(x(s)))))
        Assert.True(Pump(Function() gfrmMain.grdChannel.Rows.Count = 1))
        gfrmMain.grdChannel.Rows(0).Selected = True
        gfrmMain.tsMatching.tsRemove.PerformClick()
        Assert.Empty(Stored("CHANNEL"))
    End Sub

    <Fact>
    Public Sub J67_RemoteCallControl()
        Run("-beta")
        Open("OCS", gfrmMain.pnlOCS)
        gfrmMain.ocsE164.CheckState = CheckState.Checked
        Assert.True(gfrmMain.ocsButtons.Enabled)
        gfrmMain.ocsActivate.Checked = True
        gfrmMain.ocsTcpPort.Text = "5060"
        gfrmMain.ocsTlsPort.Text = "5061x"
        gfrmMain.ocsSave.PerformClick()
        Dim x As dbPacket = Page("OCS")
        ' Trace: E164 was checked, giving 1; I164 was untouched, giving 0; "5061x" is stored as
        ' 5061; with no certificate chosen, Certificate reads "(Default)".
        Assert.Equal("1|1|0|5060|5061|(Default)", String.Join("|", {"Active", "E164", "I164", "TcpPort", "TlsPort", "Certificate"}.Select(Function(s) CStr(x(s)))))
    End Sub

    <Fact>
    Public Sub J68_ChooseCertificate()
        Run("-beta")
        Dim c As New dbValues("Name=UC server")
        c("Subject") = "CN=ucserver.test"
        ' The certificate row is created first so the chooser lists it; its Id is what the OCS
        ' page must save.
        Dim sId As String = gSession.dbCreate("Certificate", c).Packet.Id
        Open("OCS", gfrmMain.pnlOCS)
        ' The handler receives the dialog, selects the first list entry, sets OK and returns True.
        OnDialog = Function(f)
                       Dim lst As ListBox = f.Controls.OfType(Of ListBox).Single()
                       lst.SelectedIndex = 0
                       f.DialogResult = DialogResult.OK
                       Return True
                   End Function
        gfrmMain.ocsCertificateSelect.PerformClick()
        ' The text box shows the certificate's Subject, while the page stores its Id.
        Assert.Equal("CN=ucserver.test", gfrmMain.ocsCertificate.Text)
        Assert.True(gfrmMain.ocsButtons.Enabled)
        gfrmMain.ocsSave.PerformClick()
        Assert.Equal(sId, Page("OCS")("CertificateId"))
    End Sub

    <Fact>
    Public Sub J69_SetupInstructions()
        Run("-beta")
        Open("OCS", gfrmMain.pnlOCS)
        ' Raise calls the button's protected OnClick; exactly one message must be recorded,
        ' holding the instructions.
        Raise(gfrmMain.ocsBtnInfo, "OnClick", EventArgs.Empty)
        Assert.Contains("sip:rcc@", Dialogs.Single())
    End Sub

    <Fact>
    Public Sub J70_ClearLog()
        Run("-beta")
        Open("OCS", gfrmMain.pnlOCS)
        ' The log starts with one line, and a double-click clears it.
        Assert.Equal(1, gfrmMain.ocsLog.Items.Count)
        Raise(gfrmMain.ocsLog, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(0, gfrmMain.ocsLog.Items.Count)
    End Sub

    ' The status and log follow the server's PARTNERGATEWAY row through the monitor.
    <Fact>
    Public Sub J71_PartnerGateway()
        ' Passing branding replaces Run's default, so NoWizard=1 is repeated next to the
        ' CONFIGSECTIONS entry.
        Run("-ucpg", "NoWizard=1", "CONFIGSECTIONS=ENTERPRISE2")
        Open("Partner", gfrmMain.pnlPartner)
        gfrmMain.parActivate.Checked = True
        gfrmMain.parUserIdMatch.Text = "^(\d+)$"
        gfrmMain.parUserIdReplace.Text = "ext$1"
        gfrmMain.parCdcSwitchWebServiceUrl.Text = "http://127.0.0.1:47912/switch"
        gfrmMain.parSave.PerformClick()
        Dim x As dbPacket = Page("PARTNERGATEWAY")
        ' The regex pattern and its replacement are stored literally.
        Assert.Equal("1|^(\d+)$|ext$1|http://127.0.0.1:47912/switch", String.Join("|", {"Active", "UserIdMatch", "UserIdReplace", "CdcSwitchWebServiceUrl"}.Select(Function(s) CStr(x(s)))))
        ' The row is changed through the session to ONLINE with a text; the page's status and its
        ' last log line must follow it.
        gSession.dbSet("SYSTEMPAGE", New dbFilter("Id", "PARTNERGATEWAY"), New dbValues("State=ONLINE,Text=Gateway connected"))
        Assert.True(Pump(Function() gfrmMain.parStatus.Text = "ONLINE"))
        Assert.EndsWith("Gateway connected", LastLine(gfrmMain.parLog))
    End Sub

    <Fact>
    Public Sub J72_ClearPartnerLog()
        Run("-ucpg", "NoWizard=1", "CONFIGSECTIONS=ENTERPRISE2")
        Open("Partner", gfrmMain.pnlPartner)
        ' As on the OCS page, the log starts with one line, and a double-click clears it.
        Assert.Equal(1, gfrmMain.parLog.Items.Count)
        Raise(gfrmMain.parLog, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(0, gfrmMain.parLog.Items.Count)
    End Sub
End Class
