Imports UCConfig

' J14, J34, J35, J39, J40, J61, J73, J74, J76: the navigation sections, the number test, the notes window and the edit dialogs.
Public Class OwnFormsTests
    Implements IDisposable

    ''' <summary>
    ''' Site id placed after the "DevicesDE:", "Site:" and "PBX:" prefixes to build navigation tags;
    ''' J14 expects the device grid's Tag to hold it unchanged.
    ''' </summary>
    Private Const Site As String = "c4a7e1d0-3b6f-4e28-8f51-9d2a6b7c0e13"

    ''' <summary>
    ''' xUnit builds a new instance for each test and disposes it afterwards, so Finish runs after
    ''' every test, whether it passed or failed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

    ' Clicks the navigation item with that tag (or that section's caption), as the mouse does.
    Private Sub Click(sTag As String)
        ' Breadth-first walk: the list grows while i moves through it, so every descendant of
        ' NavPanel is visited once; a For Each over the list would throw when AddRange changes it.
        Dim items As New List(Of Control)({gfrmMain.NavPanel}), i As Integer = 0
        Do While i < items.Count
            items.AddRange(items(i).Controls.Cast(Of Control))
            i += 1
        Loop
        ' Single throws unless exactly one item or section carries the tag, so a duplicate or
        ' missing tag fails the test here.
        Dim item As Control = items.Single(Function(x) CStr(x.Tag) = sTag AndAlso (TypeOf x Is ctlItem Or TypeOf x Is ctlSection))
        ' A section reacts to clicks on its caption label, so the click is sent to the label.
        If TypeOf item Is ctlSection Then item = CType(item, ctlSection).Label
        ' OnMouseClick is protected, so it is invoked by reflection; it raises MouseClick for a
        ' single left click at (5, 5) inside the control, which runs the same handlers as the
        ' mouse.
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(item, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    ' Fills the open edit dialog's boxes ("txtName=x", ...) and saves it.
    Private Sub Save(Of T As frmEdit)(ParamArray values() As String)
        ' Exactly one dialog of type T must be open; T is limited to frmEdit so OK_Button is
        ' reachable.
        Dim f As T = Application.OpenForms.OfType(Of T).Single()
        For Each s In values
            ' The control name is the text before the first "=" and the value is everything after
            ' it, so "txtA=x=y" sets txtA to "x=y"; Find searches nested containers, and Single
            ' needs exactly one matching control.
            f.Controls.Find(Split(s, "=")(0), True).Single().Text = Mid(s, InStr(s, "=") + 1)
        Next
        f.OK_Button.PerformClick()
        ' A dialog still open after OK fails the test here rather than in a later step.
        Assert.True(f.IsDisposed)
    End Sub

    Private Function Names(grd As DataGridView) As String
        ' Joins, in row order, the trimmed value of the one cell per row bound to "Name"; rows
        ' "Sales " and "HR" give "Sales,HR", and an empty grid gives an empty string.
        Return String.Join(",", grd.Rows.Cast(Of DataGridViewRow).Select(Function(r) Trim(r.Cells.Cast(Of DataGridViewCell).Single(Function(c) c.OwningColumn.DataPropertyName = "Name").Value)))
    End Function

    <Fact>
    Public Sub J14_OpenPageFromNavigation()
        Start("NoWizard=1")
        Click("User")
        Assert.True(gfrmMain.pnlUsers.Visible)
        Click("DevicesDE:" & Site)
        Assert.True(gfrmMain.pnlExtensions.Visible)
        ' Opening a site's device page tags the grid with that site's id.
        Assert.Equal(Site, gfrmMain.grdDevice_DE.Tag)
        Click("Site:" & Site)
        Assert.True(gfrmMain.pnlSite.Visible)
        Assert.Equal("Telephone system", gfrmMain.siteName.Text)
    End Sub

    <Fact>
    Public Sub J34_Policies()
        Start("NoWizard=1")
        Click("Policy")
        gfrmMain.tsPolicy.tsAdd.PerformClick()
        Save(Of editPolicy)("txtName=Staff")
        ' Single proves the add created exactly one row.
        Assert.Equal("Staff", Stored("POLICY").Single()("Name"))
        Assert.True(Pump(Function() gfrmMain.grdPolicy.Rows.Count = 1))
        gfrmMain.grdPolicy.Rows(0).Selected = True
        gfrmMain.tsPolicy.tsEdit.PerformClick()
        ' Edit must reopen the dialog with the stored name before it is changed.
        Assert.Equal("Staff", Application.OpenForms.OfType(Of editPolicy).Single().txtName.Text)
        Save(Of editPolicy)("txtName=Managers")
        ' There is still a single row, so editing updated the record instead of adding one.
        Assert.Equal("Managers", Stored("POLICY").Single()("Name"))
        Assert.True(Pump(Function() Names(gfrmMain.grdPolicy) = "Managers"))
    End Sub

    <Fact>
    Public Sub J35_Groups()
        Start("NoWizard=1")
        Click("Group")
        Assert.True(gfrmMain.pnlGroups.Visible)
        gfrmMain.tsGroup.tsAdd.PerformClick()
        Save(Of editGroup)("txtShortName=SAL", "txtName=Sales")
        Assert.True(Pump(Function() Names(gfrmMain.grdGroup) = "Sales"))
        ' The new group is a department that the user and device dialogs offer.
        Assert.Equal("Sales", gDepartments.Cast(Of dbPacket).Single()("Name"))
    End Sub

    <Fact>
    Public Sub J39_NumberTest()
        Start("NoWizard=1")
        ' ItemClick takes the tag directly, without the navigation walk that Click does.
        gfrmMain.ItemClick("Site:" & Site)
        gfrmMain.siteTest.PerformClick()
        gFormTest.txtNumber.Text = "2001"
        gFormTest.btnTest.PerformClick()
        ' The label's current text becomes the assertion message if the expected result never
        ' appears.
        Assert.True(Pump(Function() gFormTest.lblResult.Text = "Internal number: 2001"), gFormTest.lblResult.Text)
        gFormTest.btnClose.PerformClick()
        ' Closing clears the global reference to the test form.
        Assert.Null(gFormTest)
    End Sub

    <Fact>
    Public Sub J40_PbxNotes()
        Start("NoWizard=1", "HelpUrl=http://127.0.0.1:47911/help/")
        gfrmMain.ItemClick("PBX:" & Site)
        gfrmMain.pbxType.SelectedItem = "Gigaset T640"
        ' OnLinkClicked is protected, so reflection raises LinkClicked for the label's first link
        ' as a click would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(gfrmMain.lnkNotes, {New LinkLabelLinkClickedEventArgs(gfrmMain.lnkNotes.Links(0))})
        Assert.True(gfrmWeb.Visible)
        ' The title carries the selected model with its space removed.
        Assert.Equal("Notes: GigasetT640", gfrmWeb.Text)
    End Sub

    ' The page's navigation item needs beta; the page itself is opened as its item would.
    <Fact>
    Public Sub J61_GeolocationLocations()
        Start("NoWizard=1")
        gfrmMain.ItemClick("Geolocation")
        gfrmMain.tsGeoLocation.tsAdd.PerformClick()
        Save(Of editGeoLocation)("txtName=Office", "txtWifi=HQ", "txtLatitude=51.5", "txtLongitude=-0.12", "txtRadius=200")
        Dim x As dbPacket = Stored("GEOLOCATION").Single()
        ' The five fields are read in a fixed order and joined by "|", so one assert checks all of
        ' them: "Office|HQ|51.5|-0.12|200".
        Assert.Equal("Office|HQ|51.5|-0.12|200", String.Join("|", {"Name", "Wifi", "Latitude", "Longitude", "Radius"}.Select(Function(s) CStr(x(s)))))
        Assert.True(Pump(Function() Names(gfrmMain.grdGeoLocation) = "Office"))
    End Sub

    <Fact>
    Public Sub J73_Rules()
        Start("NoWizard=1")
        Click("Rules")
        gfrmMain.tsRule.tsAdd.PerformClick()
        Save(Of editRule)("txtName=Night", "txtType=Divert")
        Assert.Equal("Divert", Stored("RULE").Single()("Type"))
        Assert.True(Pump(Function() Names(gfrmMain.grdRule) = "Night"))
    End Sub

    <Fact>
    Public Sub J74_Computers()
        Start("NoWizard=1")
        ' The computer is created through the session before the page opens, so row 0 exists for
        ' the edit.
        gSession.dbCreate("COMPUTER", New dbValues("ClassType=PC,ShortName=PC-01,Name=Reception"))
        Click("Computers")
        gfrmMain.grdComputer_PC.Rows(0).Selected = True
        gfrmMain.tsComputer_PC.tsEdit.PerformClick()
        ' The edit dialog opens loaded with the stored short name.
        Assert.Equal("PC-01", Application.OpenForms.OfType(Of editComputerPC).Single().txtShortName.Text)
        Save(Of editComputerPC)("txtName=Front desk")
        ' Only txtName was filled, and Single shows the edit changed the existing row instead of
        ' adding one.
        Assert.Equal("Front desk", Stored("COMPUTER").Single()("Name"))
    End Sub

    ' The Mobile handsets item needs the Mobile licence or beta; the page is opened as its item would.
    <Fact>
    Public Sub J76_Mobiles()
        Start("NoWizard=1")
        gfrmMain.ItemClick("Mobiles")
        gfrmMain.tsComputer_PM.tsAdd.PerformClick()
        Save(Of editComputerPM)("txtShortName=0770", "txtName=Sales phone")
        ' The record gets ClassType PM although the dialog is given only a short name and a name;
        ' Single also requires it to be the only computer.
        Assert.Equal("PM|Sales phone", Stored("COMPUTER").Select(Function(x) x("ClassType") & "|" & x("Name")).Single())
        Assert.True(Pump(Function() Names(gfrmMain.grdComputer_PM) = "Sales phone"))
    End Sub
End Class
