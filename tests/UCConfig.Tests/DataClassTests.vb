Imports UCConfig

' The project's own code that rests on the client library's data classes: name matching, licence rows, live grids, licence entry.
Public Class DataClassTests

    ' AD.vb: CheckMatches over users built as GetADUsers and dbGet build them keeps the two best, without marking the source list.
    <Fact>
    Public Sub CheckMatches_RanksTheTwoBestUsers()
        ' The AD packet gets an ADUsers sub-packet (True creates it) holding one ADUser per name.
        Dim xAd As New dbPacket
        Dim xAdUsers As dbPacket = xAd.SubPacket("ADUsers", True)
        For Each sName In {"Smith, John", "Nobody Here"}
            Dim xAdUser As New dbPacket("ADUser")
            xAdUser("Name") = sName
            xAdUsers.Append(xAdUser)
        Next
        ' Three devices are the candidates. The closest name should score 95 and a near spelling
        ' 90.
        Dim xUc As New dbResult("SUCCESS")
        xUc.Entities.Add(New dbPacket("DEVICE", "Id=1,ShortName=100,Name=Mary Jones"))
        xUc.Entities.Add(New dbPacket("DEVICE", "Id=2,ShortName=101,Name=Jon Smith"))
        xUc.Entities.Add(New dbPacket("DEVICE", "Id=3,ShortName=102,Name=John Smith"))
        ' Wrapping xAd in a successful dbResult and reading its users back gives the same packet
        ' shape that dbGet returns.
        Dim xUsers = New dbResult("SUCCESS", xAd).Packet.SubPacket("AdUsers").SubPackets

        Dim xCheck As dbPacket = AD.CheckMatches(xUsers(0), xUc.Entities.Packet)
        ' Match1 is the best candidate (ShortName 102 at 95) and Match2 the next (101 at 90), so
        ' the third device drops out.
        Assert.Equal({"102", "95", "101", "90"}, {xCheck("Match1\ShortName"), xCheck("Match1\Percent"), xCheck("Match2\ShortName"), xCheck("Match2\Percent")})
        ' No device in the source list may be left holding a Percent value after ranking.
        Assert.False(xUc.Entities.Packet.SubPackets.Any(Function(x) x.HasValue("Percent")))
        ' A name with no resemblance leaves no Match1 percent, so the default "0" is read.
        Assert.Equal("0", AD.CheckMatches(xUsers(1), xUc.Entities.Packet).Value("Match1\Percent", "0"))
    End Sub

    ' frmMain.GetLicense.vb: GetLicense sums the allocations of its code, shows YYMMDD expiry and versions, refuses a wrong validation.
    <Fact>
    Public Sub GetLicense_RowsFromLicencePage()
        Using f As New frmMain
            ' The True argument creates any missing levels of the Licenses path.
            Dim xPage As New dbPacket("Values")
            xPage("Licenses\CLIENT\Value", True) = "25"
            xPage("Licenses\CLIENT\Expires", True) = "251231"
            xPage("Licenses\CLIENTValidation", True) = "0000"
            xPage("Licenses\VERSION\Value", True) = "412"
            Dim xAllocs As New dbResult("SUCCESS")
            ' Only CLIENT allocations count toward the total: 3 + 4 = 7. The CRM row is ignored.
            xAllocs.Entities.Add(New dbPacket("Allocation", "Code=CLIENT,Count=3"))
            xAllocs.Entities.Add(New dbPacket("Allocation", "Code=CRM,Count=9"))
            xAllocs.Entities.Add(New dbPacket("Allocation", "Code=CLIENT,Count=4"))

            Dim xRow As DataGridViewRow = f.GetLicense("CLIENT", xPage, xAllocs.Entities)
            ' The first four cells are the caption, the licensed value, the allocated total and
            ' the expiry shown as a local short date.
            Assert.Equal({"Number of clients", "25", "7", New Date(2025, 12, 31).ToShortDateString}, xRow.Cells.Cast(Of DataGridViewCell).Take(4).Select(Function(c) CStr(c.Value)))
            Assert.Equal("CLIENT", CType(xRow.Tag, dbPacket)("Type"))
            ' GetLicense writes the code back into the page as Type; it is read here through a
            ' path with different case.
            Assert.Equal("CLIENT", xPage("Licenses\Client\Type"))
            ' The version value 412 is shown as 4.12.
            Assert.Equal("4.12", f.GetLicense("VERSION", xPage, xAllocs.Entities).Cells(1).Value)
            ' An unknown code still returns a row, but with no Tag.
            Assert.Null(f.GetLicense("NOSUCH", xPage, xAllocs.Entities).Tag)
        End Using
    End Sub

    ' ctlMonitorGrid: rows follow the live list (added, updated, removed) and each kind of column is formatted from the row.
    <Fact>
    Public Sub MonitorGrid_FormatsLiveRows()
        Using g As New ctlMonitorGrid
            ' "Name,State" is a single column whose name lists two fields; the expected text shows
            ' both values joined with padding.
            For Each s In {"Name,State", "Disabled", "CurrentAvailability", "ForwardDnd", "Location"}
                g.Columns.Add(New DataGridViewTextBoxColumn With {.Name = s, .DataPropertyName = s})
            Next
            ' With no new-row placeholder, Rows.Count counts only live rows.
            g.AllowUserToAddRows = False
            Dim xLive As New Entities
            ' Initialize binds the grid to xLive, so the later Add, Update and Remove calls show
            ' in the rows directly.
            g.Initialize(xLive)
            Dim dFrom As Date = Now.Date.AddHours(9), dUntil As Date = Now.Date.AddHours(17)
            Dim xRow As New dbPacket("USER", "Id=u1,Name=Ann,State=Idle,Disabled=1,Availability=OutOfOffice,DndState=1,ForwardState=0")
            xRow("AvailabilityStart") = dFrom.ToString : xRow("AvailabilityUntil") = dUntil.ToString
            ' A LastUpdate 7230 seconds ago (2 hours and 30 seconds) is expected to read "2 hours
            ' ago".
            xRow("Location\DisplayName", True) = "Office" : xRow("Location\LastUpdate", True) = Now.AddSeconds(-7230).ToString
            xLive.Add(xRow)
            ' Disabled=1 shows as Yes, DndState=1 fills the forward column with Dnd, and the
            ' availability shows its label and time range.
            Assert.Equal({"Ann  Idle  ", "Yes", "Out of office (" & NiceDateTimeRange(dFrom, dUntil, True) & ")", "Dnd", "Office (2 hours ago)"},
                         g.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))
            ' The update names only Name and ForwardState. Afterwards Disabled reads No, the
            ' forward column shows 2001 and Location is blank.
            xLive.Update(New dbPacket("USER", "Id=u1,Name=Bo,ForwardState=2001"), "Name,ForwardState")
            Assert.Equal({1, "Bo    ", "No", "2001", ""}, {g.Rows.Count, g.Rows(0).Cells(0).Value, g.Rows(0).Cells(1).Value, g.Rows(0).Cells(3).Value, g.Rows(0).Cells(4).Value})
            ' The id is given in upper case, yet row u1 must still go.
            xLive.Remove("U1")
            Assert.Equal(0, g.Rows.Count)
        End Using
    End Sub

    ' frmLicense.ShowRegister: the serial turns 0 into O, the unlock code O (either case) into 0 and loses its dashes.
    <Fact>
    Public Sub LicenseEntry_NormalisesSerialAndUnlock()
        Using f As New frmLicense
            ' Once the form is shown, the handler fills the unlock box and presses OK, so the
            ' modal ShowRegister returns without anyone typing.
            AddHandler f.Shown, Sub()
                                    f.txtUnlock.Text = "abcd-oO12-3456-7890"
                                    f.btnOk.PerformClick()
                                End Sub
            Dim xOut As dbPacket = f.ShowRegister(New dbPacket("Values", "Serial=ab0cd0ef"))
            ' Worked example: serial "ab0cd0ef" becomes "ABOCDOEF", and unlock
            ' "abcd-oO12-3456-7890" becomes "ABCD001234567890" with dashes dropped and both o's
            ' turned to 0.
            Assert.Equal({"ABOCDOEF", "ABCD001234567890"}, {xOut("Serial"), xOut("Unlock")})
        End Using
    End Sub
End Class
