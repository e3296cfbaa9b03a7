Imports System.Net
Imports UCConfig

' J17-J33: licensing and registration (no licence server answers yes), TAPI options, security, users and tenants.
Public Class LicensingUserTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Finish runs first; the two globals are then cleared so a later test does not inherit
        ' them.
        Finish()
        gTapiConfig = False
        gUseServiceRelease = False
    End Sub

    ' The registration fields as a user fills them in, with the serial given.
    Private Shared Sub FillRegistration(sSerial As String)
        ' Every registration box is filled in. Only the serial varies, and it is empty for a
        ' trial.
        With gfrmMain
            .licCustomer.Text = "Test Customer" : .licAddress.Text = "1 High Street" : .licTown.Text = "Sometown"
            .licContact.Text = "Ann Contact" : .licCountry.Text = "United Kingdom" : .licEmail.Text = "ann@example.test"
            .licTelephone.Text = "0123456789" : .licSerial.Text = sSerial
        End With
    End Sub

    ' A registered server: the registration row with a serial (its check character is right), and a licence row the
    ' test writes without a valid hash.
    <Fact>
    Public Sub J17_LicencesAndRegistration()
        Start("NoWizard=1")
        ' CanCreate lets dbSet create the row if it is missing. AAAAAAAQ is the serial used
        ' throughout as one whose check character is right.
        gSession.dbSet("SYSTEMPAGE", New dbFilter("Id=REGISTRATION"), New dbValues("Customer=Test Customer,Town=Sometown,Serial=AAAAAAAQ"), New dbOptions("CanCreate"))
        ' The licence row stores only CLIENT=5.
        gSession.dbSet("SYSTEMPAGE", New dbFilter("Id=LICENSE"), New dbValues("Licenses\CLIENT\Value=5"), New dbOptions("CanCreate"))
        gfrmMain.ItemClick("Licensing")
        Assert.True(gfrmMain.pnlLicensing.Visible)
        Assert.Equal({"Test Customer", "Sometown", "AAAAAAAQ"}, {gfrmMain.licCustomer.Text, gfrmMain.licTown.Text, gfrmMain.licSerial.Text})
        ' Once a serial is registered, the customer and serial boxes become read-only.
        Assert.True(gfrmMain.licCustomer.ReadOnly And gfrmMain.licSerial.ReadOnly)
        Assert.True(gfrmMain.grdLicenses.Visible And gfrmMain.licRelease.Visible)
        Dim r = gfrmMain.grdLicenses.Rows.Cast(Of DataGridViewRow).ToList
        ' All eight licence rows appear in this order, even though only CLIENT is stored.
        Assert.Equal({"Number of clients", "CRM integration", "TAPI monitor licenses", "Server Application license", "Additional PBX license", "Version", "Software assurance", "Tenant licenses"}, r.Select(Function(x) CStr(x.Cells(0).Value)).ToArray)
        Assert.Equal("5", CStr(r(0).Cells(1).Value))
    End Sub

    ' Each registration box marks the page changed, so leaving the page asks first.
    <Fact>
    Public Sub RegistrationBoxes_MarkPageChanged()
        ' ShowPbxMac=1 makes the PBX MAC box one of the boxes tested.
        Start("NoWizard=1", "ShowPbxMac=1")
        ' Each pass opens Licensing, types into one box and then moves to Security. That move must
        ' raise the lose-changes warning.
        For Each t As TextBox In {gfrmMain.licAddress2, gfrmMain.licTown, gfrmMain.licProvince, gfrmMain.licPostalcode, gfrmMain.licPbxMac}
            gfrmMain.ItemClick("Licensing")
            t.Text = "x"
            gfrmMain.ItemClick("Security")
        Next
        ' Five boxes are changed, so exactly five warnings are expected.
        Assert.Equal(5, Dialogs.Where(Function(s) s.EndsWith("If you change page then you will lose changes. Are you sure you want to continue?")).Count)
    End Sub

    <Fact>
    Public Sub J18_RegisterOnline()
        Start("NoWizard=1")
        gfrmMain.ItemClick("Licensing")
        ' A two-character serial fails validation before anything is sent.
        gfrmMain.licSerial.Text = "AB"
        gfrmMain.licRegisterWeb.PerformClick()
        Assert.EndsWith("Please correct the information that is marked in red and try again.", Dialogs.Single())
        ' The label beside the rejected field turns red.
        Assert.Equal(Color.Red, gfrmMain.licLabSerial.ForeColor)
        FillRegistration("AAAAAAAQ")
        gfrmMain.licRegisterWeb.PerformClick()
        ' Three dialogs are expected in order: the validation error, the register confirmation and
        ' the failure to reach the server.
        Assert.True(Pump(Function() Dialogs.Count = 3, 30))
        Assert.Contains("You are about to register.", Dialogs(1))
        Assert.EndsWith("There was a problem contacting the registration server." & vbCrLf & vbCrLf & "Please use one of the other registration methods instead.", Dialogs(2))
        ' After the failure the button is enabled again, the serial stays editable and nothing is
        ' saved.
        Assert.True(gfrmMain.licRegisterWeb.Enabled)
        Assert.False(gfrmMain.licSerial.ReadOnly)
        Assert.Empty(Stored("SYSTEMPAGE"))
    End Sub

    ' The registration service's own refusal, from a listener at the configured loopback address: its message is shown.
    <Fact>
    Public Sub RegisterOnline_ServiceRefuses()
        ' The listener callback fills sBody on another thread. It is read only after Using has
        ' closed the listener.
        Dim sBody As String = Nothing
        Using l As New HttpListener
            l.Prefixes.Add("http://127.0.0.1:47911/")
            l.Start()
            ' BeginGetContext is called once, so only the first request is answered.
            l.BeginGetContext(Sub(a)
                                  Dim c = l.EndGetContext(a)
                                  sBody = New IO.StreamReader(c.Request.InputStream).ReadToEnd()
                                  ' The result string starts with "#". The expected dialog below
                                  ' shows the text after it, prefixed by ": ".
                                  Dim b = Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><RegisterUC_4Response xmlns=""http://www.galnotec.com/GalnotecRegistrationService""><RegisterUC_4Result><string>#Serial number not recognised</string></RegisterUC_4Result></RegisterUC_4Response></soap:Body></soap:Envelope>")
                                  c.Response.ContentType = "text/xml; charset=utf-8"
                                  c.Response.OutputStream.Write(b, 0, b.Length)
                                  c.Response.Close()
                              End Sub, Nothing)
            Start("NoWizard=1")
            gfrmMain.ItemClick("Licensing")
            FillRegistration("AAAAAAAQ")
            gfrmMain.licRegisterWeb.PerformClick()
            ' Two dialogs are expected: the confirmation and the service's refusal.
            Assert.True(Pump(Function() Dialogs.Count = 2, 30))
        End Using
        ' The request body must carry the serial and the site id as elements.
        Assert.Contains("<serial>AAAAAAAQ</serial>", sBody)
        Assert.Contains("<siteid>5B0E3C527D2A</siteid>", sBody)
        Assert.EndsWith(": Serial number not recognised" & vbCrLf & vbCrLf & "Please use one of the other registration methods instead.", Dialogs(1))
        Assert.Empty(Stored("SYSTEMPAGE"))
    End Sub

    <Fact>
    Public Sub J19_RegisterForTrial()
        Start("NoWizard=1")
        gfrmMain.ItemClick("Licensing")
        ' With an empty serial the trial button is enabled.
        FillRegistration("")
        Assert.True(gfrmMain.licRegisterTrial.Enabled)
        gfrmMain.licRegisterTrial.PerformClick()
        Assert.True(Pump(Function() Dialogs.Count = 2, 30))
        Assert.Contains("There was a problem contacting the registration server.", Dialogs(1))
        ' The failed trial leaves the serial empty and stores nothing.
        Assert.Equal("", gfrmMain.licSerial.Text)
        Assert.Empty(Stored("SYSTEMPAGE"))
    End Sub

    <Fact>
    Public Sub J20_RegisterByPhone()
        Start("NoWizard=1")
        gfrmMain.ItemClick("Licensing")
        FillRegistration("AAAAAAAQ")
        Dim sSite As String = ""
        ' Only frmLicense is handled. The handler records the site id it shows, enters an unlock
        ' code and presses OK.
        OnDialog = Function(f)
                       Dim d = TryCast(f, frmLicense)
                       If d Is Nothing Then Return False
                       sSite = d.txtSite.Text
                       d.txtUnlock.Text = "1234-5678-9ABC-DEF1"
                       d.btnOk.PerformClick()
                       Return True
                   End Function
        gfrmMain.licRegisterPhone.PerformClick()
        Assert.Equal("5B0E3C527D2A", sSite)
        ' That unlock code is rejected, so nothing is stored.
        Assert.EndsWith("An invalid unlock code was entered. Please try again.", Dialogs.Last())
        Assert.Empty(Stored("SYSTEMPAGE"))
    End Sub

    <Fact>
    Public Sub J21_ReleaseSerial()
        Start("NoWizard=1")
        ' With a serial stored, the Release button is available.
        gSession.dbSet("SYSTEMPAGE", New dbFilter("Id=REGISTRATION"), New dbValues("Customer=Test Customer,Serial=AAAAAAAQ"), New dbOptions("CanCreate"))
        gfrmMain.ItemClick("Licensing")
        gfrmMain.licRelease.PerformClick()
        Assert.Contains("This action cannot be reversed.", Dialogs(0))
        ' The release code is two hex digits, the two-digit day of the month, then two more hex
        ' digits, at the end of the message.
        Assert.Matches(": Your release code is: [0-9A-F]{2}" & Format(Now.Day, "00") & "[0-9A-F]{2}$", Dialogs(1))
        ' Releasing clears the stored serial, hides Release and shows the trial button again.
        Assert.Equal("", Stored("SYSTEMPAGE").Single()("Serial"))
        Assert.False(gfrmMain.licRelease.Visible)
        Assert.True(gfrmMain.licRegisterTrial.Visible)
    End Sub

    ' Mono opens no URL (its shell-execute never reaches an opener), so the branded help address is a program the
    ' test makes, named after the help topic; it notes that it ran.
    <Fact>
    Public Sub J22_LicensingHelp()
        Dim sDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "help" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(sDir)
        ' A shell script named topic1023 touches "opened" in the same folder when it runs.
        IO.File.WriteAllText(IO.Path.Combine(sDir, "topic1023"), "#!/bin/sh" & vbLf & "touch """ & sDir & "/opened""" & vbLf)
        ' chmod makes the script executable, and WaitForExit ensures that has finished before the
        ' program can launch it.
        Process.Start("chmod", "+x " & IO.Path.Combine(sDir, "topic1023")).WaitForExit()
        Try
            ' The help address must become the script's path, with topic1023 in place of
            ' "topic<1>".
            Start("NoWizard=1", "HelpUrl=" & sDir & "/topic<1>")
            gfrmMain.ItemClick("Licensing")
            gfrmMain.licHelp.PerformClick()
            Assert.True(Pump(Function() IO.File.Exists(IO.Path.Combine(sDir, "opened"))))
        Finally
            ' The folder is removed even when an assertion fails.
            IO.Directory.Delete(sDir, True)
        End Try
    End Sub

    <Fact>
    Public Sub J23_TapiOptions()
        ' CONFIGSECTIONS=TAPI must add a TapiOptions item to the equipment panel.
        Start("CONFIGSECTIONS=TAPI", "NoWizard=1")
        Assert.Contains("TapiOptions", gfrmMain.gEquipPanel.ItemPanel.Controls.Cast(Of Control).Select(Function(c) CStr(c.Tag)))
        gfrmMain.ItemClick("TapiOptions")
        Assert.True(gfrmMain.pnlTapiOptions.Visible)
        ' The buttons option stays disabled until number-as-name is checked.
        Assert.False(gfrmMain.tapButtons.Enabled)
        gfrmMain.tapNumberName.Checked = True
        Assert.True(gfrmMain.tapButtons.Enabled)
        gfrmMain.tapiSerial.Text = "AAAAAAAQ"
        gfrmMain.tapSave.PerformClick()
        ' Save writes a TAPIOPTIONS row with NumberAsName 1, NewTransfer 0 and the serial.
        Dim x As dbPacket = Stored("SYSTEMPAGE").Single()
        Assert.Equal({"TAPIOPTIONS", "1", "0", "AAAAAAAQ"}, {x.Id, x("NumberAsName"), x("NewTransfer"), x("Serial")})
        gfrmMain.tapRepresentTransfer.Checked = True
        ' Cancel returns the boxes to the saved values, dropping the unsaved RepresentTransfer
        ' tick.
        gfrmMain.tapCancel.PerformClick()
        Assert.False(gfrmMain.tapRepresentTransfer.Checked)
        Assert.True(gfrmMain.tapNumberName.Checked)
        Assert.False(gfrmMain.tapButtons.Enabled)
    End Sub

    ' Saving an extension marked "Don't monitor" in the service-check layout posts the release, and so does removing
    ' extensions (one for each); a loopback proxy refuses each.
    <Fact>
    Public Sub J24_ServiceRelease()
        ' Port 0 lets the system choose a free port.
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim lRequests As New Concurrent.ConcurrentQueue(Of String)
        ' A background loop answers every connection with 403 and records its first request line,
        ' ending only when the listener stops.
        Threading.Tasks.Task.Run(Sub()
                                     Do
                                         Using c = l.AcceptTcpClient(), s = c.GetStream(), r As New IO.StreamReader(s)
                                             lRequests.Enqueue(r.ReadLine())
                                             Dim b = Text.Encoding.ASCII.GetBytes("HTTP/1.1 403 Forbidden" & vbCrLf & "Content-Length: 0" & vbCrLf & vbCrLf)
                                             s.Write(b, 0, b.Length)
                                         End Using
                                     Loop
                                 End Sub)
        ' The default proxy applies to the whole process, so the original is restored in Finally.
        Dim oProxy As IWebProxy = WebRequest.DefaultWebProxy
        Try
            ' Every WebRequest now goes through the local proxy. For an HTTPS address it sees only
            ' a CONNECT line.
            WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & CType(l.LocalEndpoint, IPEndPoint).Port)
            Start("CONFIGSECTIONS=TAPI", "NoWizard=1", "Licensing=SERVICECHECK")
            Const EP As String = "c4a7e1d0-3b6f-4e28-8f51-9d2a6b7c0e13"
            gSession.dbCreate("DEVICE", New dbValues("ClassType=DE,ShortName=201,Name=Ext 201,UserId=user201,EquipmentId=" & EP))
            gSession.dbCreate("DEVICE", New dbValues("ClassType=DE,ShortName=202,Name=Ext 202,UserId=user202,EquipmentId=" & EP))
            gfrmMain.tapiSerial.Text = "AAAAAAAQ"
            ' The page key joins DevicesDE with the equipment id that both devices carry.
            gfrmMain.ItemClick("DevicesDE:" & EP)
            SelectRow(gfrmMain.grdDevice_DE, "201")
            gfrmMain.tsDevice_DE.tsEdit.PerformClick()
            Dim d = Dialog(Of editDeviceDE)()
            Assert.Equal("user201", d.txtUserId.Text)
            d.chkDontMonitor.CheckState = CheckState.Checked
            d.OK_Button.PerformClick()
            ' Exactly one request is made, a CONNECT to port 443. The 403 shows no dialog and the
            ' form still closes.
            Assert.Equal({"CONNECT www.service-host.example:443 HTTP/1.1"}, lRequests)
            Assert.True(d.IsDisposed)
            Assert.Empty(Dialogs)
            gfrmMain.grdDevice_DE.SelectAll()
            gfrmMain.tsDevice_DE.tsRemove.PerformClick()
            Assert.Empty(Stored("DEVICE"))
            ' Removing both extensions adds two more requests, one for each, making three in all.
            Assert.Equal(3, lRequests.Count)
        Finally
            WebRequest.DefaultWebProxy = oProxy
            l.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub J25_SecurityOptions()
        Start("NoWizard=1")
        gfrmMain.ItemClick("Security")
        ' These are the default security settings before anything is saved.
        Assert.Equal({True, True, False, False}, {gfrmMain.secDynamicCreateLocal.Checked, gfrmMain.secAnonymousLocal.Checked, gfrmMain.secDynamicCreateWan.Checked, gfrmMain.secAnonymousWan.Checked})
        gfrmMain.secAnonymousLocal.Checked = False
        gfrmMain.secAnonymousWan.Checked = True
        gfrmMain.secSave.PerformClick()
        Dim x As dbPacket = Stored("SYSTEMPAGE").Single()
        ' The checkboxes are saved as "1" and "0" text.
        Assert.Equal({"SECURITY", "1", "0", "0", "1"}, {x.Id, x("DynamicCreateLocal"), x("AnonymousLocal"), x("DynamicCreateWan"), x("AnonymousWan")})
        gfrmMain.secDynamicCreateWan.Checked = True
        ' Cancel discards the unsaved WAN change and restores the saved state.
        gfrmMain.secCancel.PerformClick()
        Assert.Equal({True, False, False, True}, {gfrmMain.secDynamicCreateLocal.Checked, gfrmMain.secAnonymousLocal.Checked, gfrmMain.secDynamicCreateWan.Checked, gfrmMain.secAnonymousWan.Checked})
        gfrmMain.secSave.PerformClick()
        ' Saving again updates the same row instead of adding another.
        Assert.Single(Stored("SYSTEMPAGE"))
    End Sub

    ' A user without a short name is not saved and the dialog stays open.
    <Fact>
    Public Sub J26_AddUser()
        Start("NoWizard=1")
        gfrmMain.ItemClick("User")
        gfrmMain.tsUser.tsAdd.PerformClick()
        Dim d = Dialog(Of editUser)()
        d.txtName.Text = "Jane Doe"
        ' With no short name the save is refused, the dialog stays open and nothing is stored.
        d.OK_Button.PerformClick()
        Assert.True(d.Visible)
        Assert.Empty(Stored("USER"))
        d.txtShortName.Text = "jdoe"
        d.txtEmail.Text = "jane@example.test"
        d.chkPrivacy.CheckState = CheckState.Checked ' as a click does (under Mono, setting Checked raises no CheckStateChanged)
        d.OK_Button.PerformClick()
        Assert.True(d.IsDisposed)
        Dim x As dbPacket = Stored("USER").Single()
        Assert.Equal({"UU", "jdoe", "Jane Doe", "jane@example.test", "1"}, {x("ClassType"), x("ShortName"), x("Name"), x("Email"), x("Privacy")})
        Assert.True(Pump(Function() gfrmMain.grdUser.Rows.Count = 1))
        ' The grid refreshes later, so Pump waits for the row before its cells are checked.
        Assert.Contains("jdoe", gfrmMain.grdUser.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) Trim(CStr(c.Value))))
    End Sub

    ' An existing user; the Advanced grid changes a field the form has no box for.
    <Fact>
    Public Sub J27_EditUser()
        Start("NoWizard=1")
        gSession.dbCreate("USER", New dbValues("ClassType=UU,ShortName=jdoe,Name=Jane Doe,Mobile=0700"))
        gfrmMain.ItemClick("User")
        SelectRow(gfrmMain.grdUser, "jdoe")
        gfrmMain.tsUser.tsEdit.PerformClick()
        Dim d = Dialog(Of editUser)()
        ' The title counts the entries being edited.
        Assert.Equal("Edit: 1 entry", d.Text)
        Assert.Equal("Jane Doe", d.txtName.Text)
        d.txtName.Text = "Jane Smith"
        ' Mobile has no box on the form. It is set through the property descriptor of the grid's
        ' selected object, as an edit in the grid would set it.
        Dim p = ComponentModel.TypeDescriptor.GetProperties(d.grdProperties.SelectedObject).Cast(Of ComponentModel.PropertyDescriptor).Single(Function(q) q.Name = "Mobile")
        p.SetValue(d.grdProperties.SelectedObject, "0711")
        d.OK_Button.PerformClick()
        Dim x As dbPacket = Stored("USER").Single()
        Assert.Equal({"Jane Smith", "0711"}, {x("Name"), x("Mobile")})
        Assert.True(Pump(Function() gfrmMain.grdUser.Rows(0).Cells.Cast(Of DataGridViewCell).Any(Function(c) Trim(CStr(c.Value)) = "Jane Smith")))
        ' Two users edited together: the changed department is saved to both.
        gSession.dbCreate("USER", New dbValues("ClassType=UU,ShortName=jbloggs,Name=Joe Bloggs"))
        Assert.True(Pump(Function() gfrmMain.grdUser.Rows.Count = 2))
        ' With both rows selected, the department typed once is saved to each.
        gfrmMain.grdUser.SelectAll()
        gfrmMain.tsUser.tsEdit.PerformClick()
        d = Dialog(Of editUser)()
        Assert.Equal("Edit: 2 entries", d.Text)
        d.cmbDepartment.Text = "Sales"
        d.OK_Button.PerformClick()
        Assert.True(d.IsDisposed)
        Assert.Equal({"Sales", "Sales"}, Stored("USER").Select(Function(u) CStr(u("Department"))))
    End Sub

    ' The file picker is answered with a picture the test writes; the photo is saved at once and the dialog stays open.
    <Fact>
    Public Sub J28_UserPhoto()
        Start("NoWizard=1")
        gSession.dbCreate("USER", New dbValues("ClassType=UU,ShortName=jdoe,Name=Jane Doe"))
        ' The picture is written beside the data file, where the file dialog is pointed.
        Dim sFile As String = IO.Path.Combine(IO.Path.GetDirectoryName(Environment.GetEnvironmentVariable("UCSERVER_DATA")), "jane.png")
        Using b As New Bitmap(8, 8)
            b.Save(sFile, Imaging.ImageFormat.Png)
        End Using
        gfrmMain.ItemClick("User")
        SelectRow(gfrmMain.grdUser, "jdoe")
        gfrmMain.tsUser.tsEdit.PerformClick()
        Dim d = Dialog(Of editUser)()
        OnDialog = Function(f)
                       Dim l = All(f)
                       ' The file dialog's name box is the editable combo box, and Open then
                       ' accepts it.
                       Dim t = l.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList)
                       If t Is Nothing Then Return False
                       t.Text = sFile
                       l.OfType(Of Button).First(Function(c) c.Text = "Open").PerformClick()
                       Return True
                   End Function
        ' OnLinkClicked is protected, so reflection raises it as a click on the link would.
        d.btnSelectImage.GetType.GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.btnSelectImage, {New LinkLabelLinkClickedEventArgs(d.btnSelectImage.Links(0))})
        Dim sPhoto As String = Stored("USER").Single()("Photo")
        ' The photo is stored on the row at once, without OK.
        Assert.NotEmpty(sPhoto)
        Assert.NotNull(d.picImage.Image)
        Assert.True(d.Visible)
        ' Reopened, the user shows the stored photo again (8x8; the placeholder is 16x16).
        d.Close()
        gfrmMain.tsUser.tsEdit.PerformClick()
        ' The reopened editor shows the 8x8 stored image, not the 16x16 placeholder.
        Assert.Equal(New Size(8, 8), Dialog(Of editUser)().picImage.Image.Size)
    End Sub

    <Fact>
    Public Sub J29_RemoveUsers()
        Start("NoWizard=1")
        gSession.dbCreate("USER", New dbValues("ClassType=UU,ShortName=jdoe,Name=Jane Doe"))
        gSession.dbCreate("USER", New dbValues("ClassType=UU,ShortName=jbloggs,Name=Joe Bloggs"))
        gfrmMain.ItemClick("User")
        SelectRow(gfrmMain.grdUser, "jdoe")
        gfrmMain.tsUser.tsRemove.PerformClick()
        ' A single confirmation is shown, and only the other user remains.
        Assert.EndsWith("Are you sure you want to delete these items?", Dialogs.Single())
        Assert.Equal("jbloggs", Stored("USER").Single()("ShortName"))
        Assert.True(Pump(Function() gfrmMain.grdUser.Rows.Count = 1))
    End Sub

    <Fact>
    Public Sub J30_ApplyUserSettings()
        Start("NoWizard=1")
        gSession.dbCreate("USERPROFILE", New dbValues("Name=Office,Settings\Volume=5"))
        ' Packet.Id of the created row is used to find the profile sent to this user.
        Dim sUser As String = gSession.dbCreate("USER", New dbValues("ClassType=UU,ShortName=jdoe,Name=Jane Doe")).Packet.Id
        gfrmMain.ItemClick("User")
        SelectRow(gfrmMain.grdUser, "jdoe")
        ' The first dialog with a list box gets Office selected, then its AcceptButton is pressed.
        OnDialog = Function(f)
                       Dim lst = All(f).OfType(Of ListBox).FirstOrDefault()
                       If lst Is Nothing Then Return False
                       lst.SelectedItem = lst.Items.Cast(Of dbPacket).Single(Function(p) p("Name") = "Office")
                       f.AcceptButton.PerformClick()
                       Return True
                   End Function
        gfrmMain.tsUser.tsTask1.PerformClick()
        ' The profile sent to the user copies Volume and is named "User profile: " plus the text
        ' in the grid's third cell.
        Dim x As dbPacket = Stored("USERPROFILE").Single(Function(p) p("UserId") = sUser)
        Assert.Equal({"5", "User profile: " & CStr(gfrmMain.grdUser.Rows(0).Cells(2).Value)}, {x("Settings\Volume"), x("Name")})
        ' The user's profile editor shows the sent settings.
        gfrmMain.ItemClick("UserProfiles")
        SelectRow(gfrmMain.grdUserProfile, "User profile: Jane Doe")
        gfrmMain.tsUserProfile.tsEdit.PerformClick()
        Assert.Equal({"Volume=5"}, Dialog(Of editUserProfile)().tvwSettings.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
    End Sub

    ' No Tenant licence: Add on the Tenant page is refused and no dialog opens.
    <Fact>
    Public Sub TenantLicence_RefusesAdd()
        Start("NoWizard=1")
        gfrmMain.ItemClick("Tenant")
        gfrmMain.tsTenant.tsAdd.PerformClick()
        ' With no Tenant licence the count is 0, so Add is refused before any dialog opens.
        Assert.EndsWith("Number of licenses exceeded: 0", Dialogs.Single())
        Assert.False(Application.OpenForms.OfType(Of editTenant).Any)
    End Sub

    ' Behind the licence check: what Add does after it (frmEdit.ShowAdd of the tenant dialog).
    <Fact>
    Public Sub J31_AddTenant()
        Start("NoWizard=1")
        gfrmMain.ItemClick("Tenant")
        ' ShowAdd is called directly, skipping the licence check that the toolbar Add performs.
        Dim d As New editTenant
        d.ShowAdd("TENANT", New dbValues)
        d.txtName.Text = "Tenant One"
        d.txtShortName.Text = "T1"
        d.txtDISA.Text = "200"
        d.OK_Button.PerformClick()
        Dim x As dbPacket = Stored("TENANT").Single()
        Assert.Equal({"Tenant One", "T1", "200"}, {x("Name"), x("ShortName"), x("DISA")})
        Assert.True(Pump(Function() gfrmMain.grdTenant.Rows.Count = 1))
    End Sub

    ' The allocation is capped at the total less what the other tenants hold; the licence row the test writes has no
    ' valid hash.
    <Fact>
    Public Sub J32_EditTenant()
        Start("NoWizard=1")
        ' CLIENT totals 10, and the other tenant already holds 4.
        gSession.dbSet("SYSTEMPAGE", New dbFilter("Id=LICENSE"), New dbValues("Licenses\CLIENT\Value=10"), New dbOptions("CanCreate"))
        gSession.dbCreate("TENANT", New dbValues("Name=Tenant One,ShortName=T1"))
        gSession.dbCreate("TENANT", New dbValues("Name=Tenant Two,ShortName=T2,Allocated\CLIENT=4"))
        gfrmMain.ItemClick("Tenant")
        SelectRow(gfrmMain.grdTenant, "T1")
        gfrmMain.tsTenant.tsEdit.PerformClick()
        Dim d = Dialog(Of editTenant)()
        Dim r As DataGridViewRow = d.grdLicenses.Rows.Cast(Of DataGridViewRow).Single()
        Assert.Equal({"Number of clients", "10"}, {CStr(r.Cells(0).Value), CStr(r.Cells(1).Value)})
        d.txtName.Text = "Tenant First"
        ' Typing 8 into the allocation cell and ending the edit runs the cap.
        d.grdLicenses.CurrentCell = r.Cells(2)
        d.grdLicenses.EditingControl.Text = "8"
        d.grdLicenses.EndEdit()
        ' The cap is 10 minus the 4 held elsewhere, which is 6, so 8 is cut to 6.
        Assert.Equal("6", CStr(r.Cells(2).Value))
        d.OK_Button.PerformClick()
        Dim x As dbPacket = Stored("TENANT").Single(Function(p) p("ShortName") = "T1")
        Assert.Equal({"Tenant First", "6"}, {x("Name"), x("Allocated\CLIENT")})
    End Sub

    <Fact>
    Public Sub J33_RemoveTenants()
        Start("NoWizard=1")
        gSession.dbCreate("TENANT", New dbValues("Name=Tenant One,ShortName=T1"))
        gSession.dbCreate("TENANT", New dbValues("Name=Tenant Two,ShortName=T2"))
        gfrmMain.ItemClick("Tenant")
        ' SelectAll selects both tenants, so one removal takes both after a single confirmation.
        gfrmMain.grdTenant.SelectAll()
        gfrmMain.tsTenant.tsRemove.PerformClick()
        Assert.EndsWith("Are you sure you want to delete these items?", Dialogs.Single())
        Assert.Empty(Stored("TENANT"))
        Assert.True(Pump(Function() gfrmMain.grdTenant.Rows.Count = 0))
    End Sub
End Class
