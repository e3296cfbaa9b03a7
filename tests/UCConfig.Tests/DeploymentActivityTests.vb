Imports UCConfig

' J75-J82, J85, J86: software packages, user settings, availability and sessions, in the classic layout (NoWizard).
Public Class DeploymentActivityTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Finish runs after every test in this class, so the next Start does not inherit this
        ' test's state.
        Finish()
    End Sub

    ' Answers the next modal forms in turn: a picker selects the row of that name, a text or file-name box takes the text; then OK/Open.
    Private Shared Sub Reply(ParamArray answers() As String)
        ' The answers are consumed in order, one for each dialog that is handled.
        Dim q As New Queue(Of String)(answers)
        ' Assigning OnDialog replaces any handler set earlier, so only the most recent Reply or
        ' handler applies.
        OnDialog = Function(f)
                       Dim l As List(Of Control) = All(f)
                       ' Returning False leaves the form unhandled. That happens once the answers
                       ' run out, or when the form has no buttons at all.
                       If q.Count = 0 OrElse Not l.OfType(Of Button).Any Then Return False
                       Dim s As String = q.Dequeue()
                       For Each c As Control In l
                           If TypeOf c Is ListBox Then
                               Dim lst = CType(c, ListBox)
                               ' First throws if no item has that Name, so a wrong answer fails at
                               ' the dialog itself.
                               lst.SelectedItem = lst.Items.Cast(Of dbPacket).First(Function(p) p("Name") = s)
                           ElseIf TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList) Then
                               c.Text = s
                           End If
                       Next
                       ' Only an OK or Open button is pressed. A form with neither makes First
                       ' throw.
                       l.OfType(Of Button).First(Function(b) b.Text = "OK" OrElse b.Text = "Open").PerformClick()
                       Return True
                   End Function
    End Sub

    ''' <summary>
    ''' Each row becomes its visible cell texts, trimmed and joined by "|", with rows joined by line
    ''' feeds. This lets tests look for runs such as "SP|Softphone|2.1".
    ''' </summary>
    Private Shared Function Cells(grd As DataGridView) As String
        Return Join(grd.Rows.Cast(Of DataGridViewRow).Select(Function(r) Join(r.Cells.Cast(Of DataGridViewCell).Where(Function(c) c.OwningColumn.Visible).Select(Function(c) Trim(CStr(c.Value))).ToArray, "|")).ToArray, vbLf)
    End Function

    ' A package file as editPackagePC reads it: GZip-compressed UTF-8 XML; sPad makes it larger.
    Private Shared Function PackageFile(Optional sPad As String = "") As String
        ' The file always goes beside the data file named by UCSERVER_DATA, as softphone.pkg, so
        ' each call overwrites the previous one.
        Dim sFile As String = IO.Path.Combine(IO.Path.GetDirectoryName(Environment.GetEnvironmentVariable("UCSERVER_DATA")), "softphone.pkg")
        ' UTF8Encoding(False) writes no byte-order mark. The writer is listed last, so it is
        ' disposed first and flushes its text into the GZip stream before that closes.
        Using z As New IO.Compression.GZipStream(IO.File.Create(sFile), IO.Compression.CompressionMode.Compress), w As New IO.StreamWriter(z, New Text.UTF8Encoding(False))
            ' sPad is placed inside the Pad element, so random text passed there keeps the
            ' compressed file large.
            w.Write("<?xml version=""1.0"" encoding=""utf-8""?><Package><ShortName>SP</ShortName><Name>Softphone</Name><Version>2.1</Version><Pad>" & sPad & "</Pad></Package>")
        End Using
        Return sFile
    End Function

    <Fact>
    Public Sub J75_SendPackage()
        ' NoWizard=1 selects the classic layout. NewRow returns the id of the row it creates,
        ' which is compared with the link below.
        Start("NoWizard=1")
        Dim sPc As String = NewRow("COMPUTER", "ClassType=PC,ShortName=PC1,Name=Desk one")
        Dim sPkg As String = NewRow("PACKAGE", "ClassType=PC,ShortName=SP,Name=Softphone,Version=2.1")
        gfrmMain.ItemClick("Computers")
        SelectRow(gfrmMain.grdComputer_PC, "PC1")
        ' The package picker that the task opens is answered with the Softphone row.
        Reply("Softphone")
        gfrmMain.tsComputer_PC.tsTask1.PerformClick()
        Dim xLink As dbPacket = Stored("LINKCOMPUTERPACKAGE").Single()
        ' The link stores both ids and copies the package's name and version. InstalledDate holds
        ' the text NULL because nothing has been installed yet.
        Assert.Equal({sPc, sPkg, "Softphone", "2.1", "NULL"}, {xLink("ComputerId"), xLink("PackageId"), xLink("Name"), xLink("Version"), xLink("InstalledDate")})
    End Sub

    <Fact>
    Public Sub J77_ImportPackage()
        Start("NoWizard=1")
        gfrmMain.ItemClick("Packages")
        ' The open-file dialog is answered with the package's path.
        Reply(PackageFile())
        gfrmMain.tsPackage_PC.tsTask1.PerformClick()
        Assert.EndsWith("File uploaded successfully", Dialogs.Single())
        Dim x As dbPacket = Stored("PACKAGE").Single()
        Assert.Equal({"PC", "SP", "Softphone", "2.1", "softphone.pkg"}, {x("ClassType"), x("ShortName"), x("Name"), x("Version"), x("Filename")})
        Assert.Contains("SP|Softphone|2.1", Cells(gfrmMain.grdPackage_PC))
        ' The uploaded copy lands in UCServer_files beside the data file.
        Assert.True(IO.File.Exists(IO.Path.Combine(IO.Path.GetDirectoryName(Environment.GetEnvironmentVariable("UCSERVER_DATA")), "UCServer_files", "softphone.pkg")))
    End Sub

    ' The size check comes before the save: a package over 10,000,000 bytes leaves no row.
    <Fact>
    Public Sub ImportPackage_TooLargeIsRefusedWithoutRow()
        Start("NoWizard=1")
        gfrmMain.ItemClick("Packages")
        ' Dim b(n) holds n+1 bytes, so this is 11,000,001 random bytes. As base64 that is
        ' 14,666,668 characters, which GZip cannot shrink below 10,000,000 bytes. Seed 1 makes the
        ' content repeatable.
        Dim b(11000000) As Byte
        Call New Random(1).NextBytes(b)
        Reply(PackageFile(Convert.ToBase64String(b)))
        gfrmMain.tsPackage_PC.tsTask1.PerformClick()
        Assert.EndsWith("The file is too large to upload", Dialogs.Single())
        Assert.Empty(Stored("PACKAGE"))
        ' A file that is not a package leaves no row and is not uploaded.
        Dim sFile As String = PackageFile()
        ' The fresh package is overwritten with plain text, which is neither GZip nor XML.
        IO.File.WriteAllText(sFile, "not a package")
        Reply(sFile)
        gfrmMain.tsPackage_PC.tsTask1.PerformClick()
        Assert.Empty(Stored("PACKAGE"))
        ' The same folder is checked as in the successful import, to show that nothing was
        ' uploaded.
        Assert.False(IO.File.Exists(IO.Path.Combine(IO.Path.GetDirectoryName(sFile), "UCServer_files", "softphone.pkg")))
    End Sub

    <Fact>
    Public Sub J78_EditPackageAndLinks()
        Start("NoWizard=1")
        Dim sPc As String = NewRow("COMPUTER", "ClassType=PC,ShortName=PC1,Name=Desk one")
        Dim sPkg As String = NewRow("PACKAGE", "ClassType=PC,ShortName=SP,Name=Softphone,Version=2.1")
        ' A link ties the computer to the package, so the edit form has a computer to list and
        ' delete.
        NewRow("LINKCOMPUTERPACKAGE", "ComputerId=" & sPc & ",PackageId=" & sPkg & ",Name=Softphone,Version=2.1")
        gfrmMain.ItemClick("Packages")
        SelectRow(gfrmMain.grdPackage_PC, "SP")
        gfrmMain.tsPackage_PC.tsEdit.PerformClick()
        Dim f As editPackagePC = Application.OpenForms.OfType(Of editPackagePC).Single()
        Assert.Equal("Softphone", f.txtName.Text)
        Assert.Contains("PC1|Desk one", Cells(f.grdComputer))
        f.txtVersion.Text = "2.2"
        ' Checking chkSendNew is saved as the text "Yes".
        f.chkSendNew.Checked = True
        SelectRow(f.grdComputer, "PC1")
        ' Deleting the computer in the form removes the link row only once OK is pressed.
        f.btnDelete.PerformClick()
        f.OK_Button.PerformClick()
        Assert.Empty(Stored("LINKCOMPUTERPACKAGE"))
        Dim x As dbPacket = Stored("PACKAGE").Single()
        Assert.Equal({"2.2", "Yes"}, {x("Version"), x("SendNew")})
    End Sub

    <Fact>
    Public Sub J79_RemovePackages()
        Start("NoWizard=1")
        NewRow("PACKAGE", "ClassType=PC,ShortName=SP,Name=Softphone")
        NewRow("PACKAGE", "ClassType=PC,ShortName=OA,Name=Outlook add-in")
        gfrmMain.ItemClick("Packages")
        SelectRow(gfrmMain.grdPackage_PC, "SP")
        gfrmMain.tsPackage_PC.tsRemove.PerformClick()
        Assert.EndsWith("Are you sure you want to delete these items?", Dialogs.Single())
        Assert.Equal("OA", Stored("PACKAGE").Single()("ShortName"))
        ' The stored row goes at once, but the grid may refresh later, so Pump keeps checking
        ' until the row is gone.
        Assert.True(Pump(Function() Not Cells(gfrmMain.grdPackage_PC).Contains("Softphone")))
    End Sub

    <Fact>
    Public Sub J80_EditMergeRenameRemoveSettings()
        Start("NoWizard=1")
        ' Ring\Tone is nested, so Ring shows as a branch with no "=value", while leaf settings
        ' show as Name=Value.
        NewRow("USERPROFILE", "Name=Sales,Settings\Volume=5,Settings\Ring\Tone=2,Settings\Mute=1")
        NewRow("USERPROFILE", "Name=Extra,Settings\Theme=Dark")
        gfrmMain.ItemClick("UserProfiles")
        SelectRow(gfrmMain.grdUserProfile, "Sales")
        gfrmMain.tsUserProfile.tsEdit.PerformClick()
        Dim f As editUserProfile = Application.OpenForms.OfType(Of editUserProfile).Single()
        Dim tvw As TreeView = f.tvwSettings
        ' Node finds a direct child of the root by its displayed text, and throws if there is
        ' none.
        Dim Node As Func(Of String, TreeNode) = Function(s) tvw.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = s)
        Assert.Equal({"Volume=5", "Ring", "Mute=1"}, tvw.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        tvw.SelectedNode = Node("Volume=5")
        ' The value box that Edit opens is answered with 7.
        Reply("7")
        f.btnEdit.PerformClick()
        ' Cancel in the value box leaves the setting as it was.
        Answer = DialogResult.Cancel
        tvw.SelectedNode = Node("Volume=7")
        f.btnEdit.PerformClick()
        Answer = DialogResult.OK
        tvw.SelectedNode = Node("Ring")
        Reply("Bell")
        ' Renaming keeps the branch's children, so Tone is saved under Bell with its value 2.
        f.btnRename.PerformClick()
        tvw.SelectedNode = Node("Mute=1")
        f.btnRemove.PerformClick()
        Reply("Extra")
        ' Merging with the other profile adds its Theme setting.
        f.btnMerge.PerformClick()
        Assert.Equal({"Volume=7", "Bell", "Theme=Dark"}, tvw.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        f.OK_Button.PerformClick()
        Dim x As dbPacket = Stored("USERPROFILE").First(Function(p) p("Name") = "Sales")
        ' The removed Mute setting reads back as empty text.
        Assert.Equal({"7", "2", "", "Dark"}, {x("Settings\Volume"), x("Settings\Bell\Tone"), x("Settings\Mute"), x("Settings\Theme")})
    End Sub

    <Fact>
    Public Sub J81_CreateSettingsFromUser()
        Start("NoWizard=1")
        Dim sUser As String = NewRow("USER", "ClassType=UU,ShortName=ann,Name=Ann")
        ' The profile holds the user's id both at the top level and inside Settings, along with a
        ' Name setting.
        NewRow("USERPROFILE", "UserId=" & sUser & ",Name=Ann,Settings\Volume=3,Settings\UserId=" & sUser & ",Settings\Name=Ann")
        gfrmMain.ItemClick("UserProfiles")
        ' The user picker is answered with that user's name.
        Reply("Ann")
        gfrmMain.tsUserProfile.tsTask1.PerformClick()
        Dim f As editUserProfile = Application.OpenForms.OfType(Of editUserProfile).Single()
        Assert.Equal("Profile based on Ann's settings", f.txtName.Text)
        f.OK_Button.PerformClick()
        Dim x As dbPacket = Stored("USERPROFILE").Single(Function(p) p("Name") = "Profile based on Ann's settings")
        ' The new profile keeps Volume but drops the top-level UserId, Settings\UserId and
        ' Settings\Name.
        Assert.Equal({"", "3", "", ""}, {x("UserId"), x("Settings\Volume"), x("Settings\UserId"), x("Settings\Name")})
        Assert.True(Pump(Function() Cells(gfrmMain.grdUserProfile).Contains("Profile based on Ann's settings")))
    End Sub

    <Fact>
    Public Sub J82_RemoveOrAddSettings()
        Start("NoWizard=1")
        NewRow("USERPROFILE", "Name=Old,Settings\Volume=3")
        gfrmMain.ItemClick("UserProfiles")
        ' Add opens a blank editor in which only the name is filled in.
        gfrmMain.tsUserProfile.tsAdd.PerformClick()
        Dim f As editUserProfile = Application.OpenForms.OfType(Of editUserProfile).Single()
        f.txtName.Text = "New"
        f.OK_Button.PerformClick()
        SelectRow(gfrmMain.grdUserProfile, "Old")
        gfrmMain.tsUserProfile.tsRemove.PerformClick()
        Assert.Equal("New", Stored("USERPROFILE").Single()("Name"))
        ' Trim("|"c) strips the separators left by empty visible cells, so the only row reads
        ' exactly "New".
        Assert.True(Pump(Function() Cells(gfrmMain.grdUserProfile).Trim("|"c) = "New"))
    End Sub

    <Fact>
    Public Sub J85_WatchAvailability()
        Start("NoWizard=1")
        Dim sAnn As String = NewRow("USER", "ClassType=UU,ShortName=ann,Name=Ann,Availability=Busy,DndState=1")
        ' This user is disabled and must not appear, which leaves one row.
        NewRow("USER", "ClassType=UU,ShortName=bob,Name=Bob,Disabled=1")
        gfrmMain.ItemClick("Availability")
        Dim grd As DataGridView = gfrmMain.grdAvailability
        Assert.Equal(1, grd.Rows.Count)
        Assert.Contains("Ann||", Cells(grd))
        ' DndState=1 is shown as Dnd in its own column.
        Assert.Contains("|Dnd|", Cells(grd))
        ' The change is written straight to the server, not through the page, so the grid has to
        ' follow it unprompted.
        gSession.dbSet("USER", New dbFilter("Id", sAnn), New dbValues("Availability=Holiday,DndState=0"))
        ' With DndState=0 the column shows Off, and the availability column shows Holiday.
        Assert.True(Pump(Function() Cells(grd).Contains("|Off|")))
        Assert.Contains("|Holiday", Cells(grd))
        ' A double-click on a row opens nothing and reports no error.
        Dim xErr As New IO.StringWriter, xOld As IO.TextWriter = Console.Error
        Console.SetError(xErr)
        Try
            ' OnCellDoubleClick is protected, so reflection raises it as a real double-click on
            ' column 1, row 0 would.
            grd.GetType.GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grd, {New DataGridViewCellEventArgs(1, 0)})
        Finally
            Console.SetError(xOld)
        End Try
        Assert.Equal("", xErr.ToString)
    End Sub

    <Fact>
    Public Sub J86_WatchAndResetSession()
        Start("NoWizard=1")
        gfrmMain.ItemClick("Sessions")
        ' Another program starts on the same data file (it writes its session there), then closes (its row goes): the open
        ' page follows within seconds, with no call. It starts again, and Reset removes its session.
        Dim sFile As String = Environment.GetEnvironmentVariable("UCSERVER_DATA"), sBefore As String = IO.File.ReadAllText(sFile)
        ' A second SESSION element is inserted just before the closing root tag.
        Dim sOther As String = sBefore.Replace("</UCServer>", "<SESSION><Id>s2</Id><Start>2026-01-05 09:00:00</Start><Host>PC2</Host><Application>Other client</Application></SESSION></UCServer>")
        IO.File.WriteAllText(sFile, sOther)
        Assert.True(Pump(Function() Cells(gfrmMain.grdSession).Contains("|Other client|"), 5))
        ' Restoring the original content drops the other session, leaving only this program's own
        ' row.
        IO.File.WriteAllText(sFile, sBefore)
        Assert.True(Pump(Function() gfrmMain.grdSession.Rows.Count = 1, 5))
        IO.File.WriteAllText(sFile, sOther)
        Assert.True(Pump(Function() gfrmMain.grdSession.Rows.Count = 2, 5))
        SelectRow(gfrmMain.grdSession, "Other client")
        ' Task1 on the selected session row resets it, which removes that session.
        gfrmMain.tsSession.tsTask1.PerformClick()
        ' Only this program's own session is left stored.
        Assert.Equal(gProductName, Stored("SESSION").Single()("Application"))
        Assert.True(Pump(Function() gfrmMain.grdSession.Rows.Count = 1))
        Assert.Contains("|" & gProductName & "|", Cells(gfrmMain.grdSession))
        gfrmMain.grdSession.Rows(0).Selected = True
        ' Resetting the program's own session cuts its connection, so the lost-connection message
        ' and the Disconnected title follow, and no session row is left.
        gfrmMain.tsSession.tsTask1.PerformClick()
        Assert.True(Pump(Function() Dialogs.Count > 0))
        Assert.EndsWith("Connection to the server has been lost.", Dialogs.Single())
        Assert.Equal(gProductName & ": Disconnected", gfrmMain.Text)
        Assert.Empty(Stored("SESSION"))
    End Sub
End Class
