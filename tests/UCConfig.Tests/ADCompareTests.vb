Imports UCConfig

' J55: the AD2 compare page against the directory stand-in (stubs/ad: slapd on loopback) and the server stand-in.
Public Class ADCompareTests
    Implements IDisposable
    Private Const Port As Integer = 38911
    Private Const Admin As String = "cn=admin,dc=uc,dc=test"
    Private ReadOnly mLdap As Process

    Public Sub New()
        ' The script path is resolved five folders up from the test output folder, and the port is
        ' passed as its one argument.
        Dim sStart As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/ad/start.sh"))
        mLdap = Process.Start(New ProcessStartInfo("sh", """" & sStart & """ " & Port) With {.UseShellExecute = False})
        ' The probe opens and at once closes a TCP connection, and gives False while the
        ' connection is refused, so the test waits for slapd to listen before any search.
        Pump(Function()
                 Try
                     Using c As New Net.Sockets.TcpClient("127.0.0.1", Port)
                     End Using
                     Return True
                 Catch ex As Net.Sockets.SocketException
                     Return False
                 End Try
             End Function)
    End Sub

    ''' <summary>
    ''' The directory process is killed and then waited on, so that it has exited before the
    ''' instance is released.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
        mLdap.Kill()
        mLdap.WaitForExit()
    End Sub

    Private Function Ldap(sDn As String) As String
        ' An anonymous bind (-x and no -D) reads the entry at sDn, and -LLL prints plain LDIF with
        ' no comments or version line.
        Using p As Process = Process.Start(New ProcessStartInfo("ldapsearch", "-x -LLL -H ldap://127.0.0.1:" & Port & "/ -b """ & sDn & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return p.StandardOutput.ReadToEnd()
        End Using
    End Function

    <Fact>
    Public Sub J55_CompareActiveDirectory()
        Start("NoWizard=1", "ConfigLicences=DIRECTORY")
        ' Both devices start with an empty Department, so every department difference comes from
        ' the directory's OUs.
        gSession.dbCreate("DEVICE", New dbValues("ClassType=DE,Name=John Smith,ShortName=2001,Department="))
        gSession.dbCreate("DEVICE", New dbValues("ClassType=DA,Name=Mary Jones,ShortName=3002,Department="))
        ' The navigation item, as the program built it.
        Dim items As New List(Of Control)({gfrmMain.NavPanel}), i As Integer = 0
        ' This is a breadth-first walk: the list grows while i advances, so every descendant of
        ' NavPanel gets visited.
        Do While i < items.Count
            items.AddRange(items(i).Controls.Cast(Of Control))
            i += 1
        Loop
        ' Single throws unless exactly one ctlItem carries the tag "AD2".
        Dim item As ctlItem = items.OfType(Of ctlItem).Single(Function(x) CStr(x.Tag) = "AD2")
        gfrmMain.ItemClick(item.Tag)
        gfrmMain.adServer.Text = "127.0.0.1:" & Port
        gfrmMain.ad2Username.Text = Admin
        gfrmMain.ad2Password.Text = "secret"
        gfrmMain.adCompare.PerformClick()
        ' adCompare comes back enabled when the compare has finished, and the assert fails if that
        ' does not happen within the limit of 20.
        Assert.True(Pump(Function() gfrmMain.adCompare.Enabled, 20))
        ' John's and Mary's departments (their OUs) go to their devices; Mary's number and line go to the directory.
        Dim Rows As Func(Of String) = Function() String.Join(";", gfrmMain.grdAD.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value & "|" & r.Cells(2).Value & "|" & r.Cells(3).Value & "|" & r.Cells(4).Value)).OrderBy(Function(s) s))
        Assert.Equal("John Smith|Department||Sales;Mary Jones|Department||Support;Mary Jones|OCS Tel||tel:3002;Mary Jones|Tel|3999|3002", Rows())
        ' A click on the last row selects it alone: only that one is applied.
        gfrmMain.grdAD.CurrentCell = gfrmMain.grdAD.Rows(3).Cells(1)
        gfrmMain.tsAD.tsCustom1.PerformClick()
        ' Only Mary's Department row was applied, which leaves three rows.
        Assert.Equal(3, gfrmMain.grdAD.Rows.Count)
        Assert.Equal("John Smith=|Mary Jones=Support", String.Join("|", Stored("DEVICE").Select(Function(x) x("Name") & "=" & x("Department")).OrderBy(Function(s) s)))
        gfrmMain.grdAD.SelectAll()
        gfrmMain.tsAD.tsCustom1.PerformClick()
        Assert.Equal(0, gfrmMain.grdAD.Rows.Count)
        ' John now gets Sales, and Mary's Tel and OCS Tel rows went to her directory entry, as the
        ' two Contains checks show.
        Assert.Equal("Sales", Stored("DEVICE").Single(Function(x) x("Name") = "John Smith")("Department"))
        Dim sMary As String = Ldap("cn=Mary Jones,ou=Support,dc=uc,dc=test")
        Assert.Contains("telephoneNumber: 3002", sMary)
        Assert.Contains("msRTCSIP-Line: tel:3002", sMary)
        Assert.Empty(Dialogs)
        ' A department set in the directory is proposed before the OU's name.
        Using p As Process = Process.Start(New ProcessStartInfo("ldapmodify", "-x -H ldap://127.0.0.1:" & Port & "/ -D """ & Admin & """ -w secret") With {.UseShellExecute = False, .RedirectStandardInput = True})
            p.StandardInput.Write("dn: cn=Mary Jones,ou=Support,dc=uc,dc=test" & vbLf & "changetype: modify" & vbLf & "add: department" & vbLf & "department: Helpdesk" & vbLf)
            p.StandardInput.Close()
            p.WaitForExit()
        End Using
        gfrmMain.adCompare.PerformClick()
        Assert.True(Pump(Function() gfrmMain.adCompare.Enabled, 20))
        ' The numbers already match now, so the only difference left is Mary's device Support
        ' against the directory's Helpdesk.
        Assert.Equal("Mary Jones|Department|Support|Helpdesk", Rows())
        ' A search that fails (wrong password) is reported, and the last search's users are not shown again.
        gfrmMain.ad2Password.Text = "wrong"
        gfrmMain.adCompare.PerformClick()
        Assert.True(Pump(Function() gfrmMain.adCompare.Enabled, 20))
        Assert.Equal("", Rows())
        ' That single dialog is the one that reports the failed search.
        Assert.Single(Dialogs)
    End Sub
End Class
