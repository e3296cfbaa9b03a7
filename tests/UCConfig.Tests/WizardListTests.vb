Imports UCConfig

' J02, J07, J10-J13, J15, J16: the stopped service, single pages for a host, the installation wizard and its start page,
' searching lists and showing disabled rows, against the server stand-in on a fresh copy of the seed data.
Public Class WizardListTests
    Implements IDisposable

    Private Const EP As String = "c4a7e1d0-3b6f-4e28-8f51-9d2a6b7c0e13"
    Private ReadOnly mFiles As New List(Of String)

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
        For Each s In mFiles
            IO.File.Delete(s)
        Next
    End Sub

    Private Shared Function Shown(grd As DataGridView) As String()
        Return grd.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).Select(Function(r) Trim(CStr(r.Cells(1).Value))).ToArray
    End Function

    ' A user clicks into the search box (the placeholder goes) and types.
    Private Shared Sub Search(ts As ctlToolbar, sText As String)
        ts.tsSearch.ForeColor = Color.Black
        ts.tsSearch.Text = sText
    End Sub

    ' Mono's ServiceController.Status throws; frmLoad's error handler resumes inside the Stopped branch.
    <Fact>
    Public Sub J02_StartStoppedService()
        Prepare()
        gMdiCommand = " -"  ' no server and no -noservice (the runner's own arguments follow)
        Call New frmLoad().Show()
        Assert.True(gfrmLoad.btnStart.Visible)
        Assert.Equal("The Go Connect server is not running.", gfrmLoad.Label1.Text)
        gfrmLoad.btnStart.PerformClick()
        ' "Net Start UCServer" cannot run here, so the label asks for an administrator while connecting goes on.
        Assert.EndsWith(vbCrLf & "Try again as an administrator.", gfrmLoad.Label1.Text)
        Assert.True(gfrmLoad.Progress.Visible)
        Assert.True(Pump(Function() gfrmMain.Visible))
    End Sub

    <Fact>
    Public Sub J07_HostOpensOnePage()
        Prepare()
        ' The example host (examples/MdiHost) with its page.
        Dim h As New MdiHost.frmHost(" -Page=DEVICESDG")
        h.Show()
        Assert.Same(h, gfrmMain.MdiParent)
        NewRow("DEVICE", "ClassType=DG,ShortName=600,Name=Sales,EquipmentId=" & EP)
        NewRow("DEVICE", "ClassType=DV,ShortName=700,Name=Night,EquipmentId=10000000-1000-1000-1000-100000000c06")
        Assert.True(gfrmMain.pnlFull.Visible)
        Assert.Same(gfrmMain.pnlFull, gfrmMain.pnlGroups2.Parent)
        Assert.True(Pump(Function() Shown(gfrmMain.grdDevice_DG).SequenceEqual({"600"})))
        gfrmMain.ShowWizardPanel("DEVICESDV")
        Assert.Same(gfrmMain.pnlFull, gfrmMain.pnlVirtuals.Parent)
        Assert.Equal(gfrmMain.pnlVirtuals, gfrmMain.pnlFull.Controls(0))
        Assert.Equal({"700"}, Shown(gfrmMain.grdDevice_DV))
    End Sub

    <Fact>
    Public Sub J10_InstallationWizard()
        Start()
        NewRow("DEVICE", "ClassType=DE,ShortName=201,Name=Reception,EquipmentId=" & EP)
        Assert.True(gfrmMain.pnlWizard.Visible)
        gfrmMain.btnWizardNext.PerformClick()
        Assert.True(gfrmMain.pnlLicensing.Visible)
        ' Unregistered: Yes (go back and sign up) keeps the licensing step; No moves on with no licences.
        Answer = DialogResult.Yes
        gfrmMain.licNext.PerformClick()
        Assert.Contains("You haven't registered yet", Dialogs.Single())
        Assert.False(gfrmMain.pnlSite.Visible)
        Answer = DialogResult.No
        gfrmMain.licNext.PerformClick()
        Assert.True(gfrmMain.pnlSite.Visible)
        gfrmMain.siteName.Text = "Head office"
        gfrmMain.siteSave.PerformClick()
        Assert.True(gfrmMain.pnlPBX.Visible)
        gfrmMain.pbxIP.Text = "127.0.0.1"
        gfrmMain.pbxSave.PerformClick()
        Dim x As dbPacket = Stored("EQUIPMENT").Single()
        Assert.Equal({"Head office", "127.0.0.1", "ONLINE"}, {x("Name"), x("IP"), x("State")})
        Assert.Equal("&Next", gfrmMain.pbxSave.Text)
        gfrmMain.pbxSave.PerformClick()
        Assert.True(gfrmMain.pnlExtensions.Visible)
        Assert.Equal({"201"}, Shown(gfrmMain.grdDevice_DE))
        Assert.Empty(Stored("SYSTEMPAGE").Where(Function(p) p.Id = "LICENSE"))
    End Sub

    <Fact>
    Public Sub J11_LeaveWizardForClassic()
        Start()
        gfrmMain.btnClassic.PerformClick()
        Assert.False(gfrmMain.pnlFull.Visible)
        Assert.True(gfrmMain.Splitter.Visible)
        Assert.Equal(New Size(700, 570), gfrmMain.Size)
        Assert.Same(gfrmMain.Splitter.Panel2, gfrmMain.pnlSite.Parent)
        Assert.True(gfrmMain.pnlNone.Visible)
    End Sub

    ' The buttons show only for files beside the program; a click hands the file to the shell.
    <Fact>
    Public Sub J12_EulaAndNotices()
        For Each s In {"Eula.pdf", "Notice.txt"}
            mFiles.Add(IO.Path.Combine(UCConfig.My.Application.Info.DirectoryPath, s))  ' the program's folder (the runner shadow-copies it)
            IO.File.WriteAllText(mFiles.Last, s)
        Next
        Start()
        Assert.True(gfrmMain.btnEula.Visible)
        Assert.True(gfrmMain.btnNotices.Visible)
        Dim w As New IO.StringWriter, xOld As IO.TextWriter = Console.Error
        Console.SetError(w)
        gfrmMain.btnEula.PerformClick()
        gfrmMain.btnNotices.PerformClick()
        Console.SetError(xOld)
        ' Mono's shell has no viewer and refuses a document ("Access denied"); each handler reports it and the window stays.
        Dim sErr As String = w.ToString
        Assert.True(sErr = "" OrElse (sErr.Contains("@  btnEula_Click") AndAlso sErr.Contains("@  btnNotices_Click")), sErr)
        Assert.True(gfrmMain.Visible)
    End Sub

    <Fact>
    Public Sub J13_RemoteSupport()
        Dim sTool As String = IO.Path.Combine(IO.Path.GetTempPath(), "support" & Guid.NewGuid.ToString("N"))
        mFiles.AddRange({sTool, sTool & ".ran"})
        IO.File.WriteAllText(sTool, "#!/bin/sh" & vbLf & "echo started > " & sTool & ".ran" & vbLf)
        Process.Start("chmod", "+x " & sTool).WaitForExit()
        Start("RemoteSupport=" & sTool)
        Assert.True(gfrmMain.btnSupport.Visible)
        gfrmMain.btnSupport.PerformClick()
        Assert.True(Pump(Function() IO.File.Exists(sTool & ".ran")))
    End Sub

    ' Parks and packages, the two lists whose search was not joined.
    <Fact>
    Public Sub J15_SearchList()
        Start("NoWizard=1")
        NewRow("DEVICE", "ClassType=DP,ShortName=801,Name=Lobby park,EquipmentId=" & EP)
        NewRow("DEVICE", "ClassType=DP,ShortName=802,Name=Yard park,EquipmentId=" & EP)
        NewRow("PACKAGE", "ClassType=PC,ShortName=pkg1,Name=Softphone")
        NewRow("PACKAGE", "ClassType=PC,ShortName=pkg2,Name=Headset driver")
        gfrmMain.ItemClick("DevicesDP:" & EP)
        Search(gfrmMain.tsDevice_DP, "lobby")
        Assert.Equal({"801"}, Shown(gfrmMain.grdDevice_DP))
        Search(gfrmMain.tsDevice_DP, "")
        Assert.Equal(2, Shown(gfrmMain.grdDevice_DP).Length)
        gfrmMain.ItemClick("Packages")
        Search(gfrmMain.tsPackage_PC, "headset")
        Assert.Equal({"pkg2"}, Shown(gfrmMain.grdPackage_PC))
    End Sub

    <Fact>
    Public Sub J16_ShowDisabled()
        Start("NoWizard=1")
        NewRow("USER", "ShortName=alice,Name=Alice,Disabled=0")
        NewRow("USER", "ShortName=bob,Name=Bob,Disabled=1")
        NewRow("TENANT", "ShortName=t1,Name=Old tenant,Disabled=1")
        gfrmMain.ItemClick("User")
        Assert.Equal({"alice", "bob"}, Shown(gfrmMain.grdUser))
        gfrmMain.tsUser.tsShowDisabled.PerformClick()
        Assert.Equal({"alice"}, Shown(gfrmMain.grdUser))
        gfrmMain.tsUser.tsShowDisabled.PerformClick()
        Assert.Equal({"alice", "bob"}, Shown(gfrmMain.grdUser))
        gfrmMain.ItemClick("Tenant")
        gfrmMain.tsTenant.tsShowDisabled.PerformClick()
        Assert.Empty(Shown(gfrmMain.grdTenant))
    End Sub
End Class
