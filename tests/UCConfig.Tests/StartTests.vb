Imports UCConfig

' J01-J08: start-up, connection, host entry and close, against the server stand-in on a fresh copy of the seed data.
Public Class StartTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

    ' Runs the test again in a child runner with UCCONFIG_<sJob> set, for a start that ends the process (End); gives its output.
    Private Shared Function Child(sJob As String, sMethod As String) As String
        Dim p As New ProcessStartInfo(Process.GetCurrentProcess.MainModule.FileName, String.Format("""{0}"" ""{1}"" -method UCConfig.Tests.StartTests.{2}", Environment.GetCommandLineArgs()(0), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UCConfig.Tests.dll"), sMethod)) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        p.EnvironmentVariables("UCCONFIG_" & sJob) = "1"
        Using x As Process = Process.Start(p)
            Dim sOut As String = x.StandardOutput.ReadToEnd
            x.WaitForExit()
            Assert.True(x.ExitCode = 0, p.FileName & " " & p.Arguments & vbLf & sOut)
            Return sOut
        End Using
    End Function

    ' A named server that isn't this machine is refused with the program's message, and the program ends (child runner).
    <Fact>
    Public Sub J01_StartAndConnect()
        If Environment.GetEnvironmentVariable("UCCONFIG_J01") = "1" Then
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Console.WriteLine(String.Join(vbLf, Dialogs))
            Prepare()
            gMdiCommand = "otherhost -noservice"
            Call New frmLoad().Show()
            Environment.Exit(3)
        End If
        Assert.Contains("Could not connect to server: otherhost", Child("J01", "J01_StartAndConnect"))
        Start()
        Assert.Equal(gProductName, gfrmMain.Text)
        Assert.Equal(gProductName, Stored("SESSION").Single()("Application"))
        ' The wizard works on the seed's one telephone system.
        gfrmMain.ShowWizardPanel("SITE")
        Assert.Equal("Telephone system", gfrmMain.siteName.Text)
    End Sub

    <Fact>
    Public Sub J03_ConnectByTypedAddress()
        Launch("ConfigSpecial=WIZARD", "ConfigCaption=Tapi setup")
        Assert.True(gfrmLoad.pnlTapi.Visible)
        Dim iAnswers As Integer, h As Session.AsyncResponseEventHandler = Sub(s, r) iAnswers += 1
        AddHandler gSession.AsyncResponse, h
        ' A server that isn't this machine is refused with the program's message, and a retry is queued.
        gfrmLoad.txtServer.Text = "otherhost"
        gfrmLoad.btnConnect.PerformClick()
        Assert.True(Pump(Function() Dialogs.Count > 0))
        Assert.Contains("Could not connect to server: otherhost", Dialogs.Single())
        gfrmLoad.txtServer.Text = "local"
        gfrmLoad.btnConnect.PerformClick()
        Assert.True(Pump(Function() gfrmMain.Visible))
        Dim xSession As dbPacket = Stored("SESSION").Single()
        Assert.Equal("TCP 127.0.0.1", xSession("Transport"))
        gfrmMain.ItemClick("Sessions")
        ' The retry answers success too, and leaves the connected session as it is: its row, and the page's live list.
        Assert.True(Pump(Function() iAnswers = 3))
        RemoveHandler gSession.AsyncResponse, h
        Assert.Single(Dialogs)
        Assert.Equal(xSession.Id, Stored("SESSION").Single().Id)
        NewRow("SESSION", "Application=Other client")
        Assert.True(Pump(Function() gfrmMain.grdSession.Rows.Count = 2))
    End Sub

    ' Cancel ends the process (End), so a child runner runs this test again; End leaves no summary.
    <Fact>
    Public Sub J04_CancelConnecting()
        If Environment.GetEnvironmentVariable("UCCONFIG_J04") = "1" Then
            Launch()
            Assert.True(gfrmLoad.btnClose.Visible)
            gfrmLoad.btnClose.PerformClick()
            Environment.Exit(3)
        End If
        Assert.DoesNotContain("SUMMARY", Child("J04", "J04_CancelConnecting"))
    End Sub

    <Fact>
    Public Sub J05_ToldConnectionLost()
        Start()
        ' The server ends this session.
        gSession.dbCommand("SESSION", "Reset", New dbPacket("Packet", "Id=" & Stored("SESSION").Single().Id))
        Assert.True(Pump(Function() Dialogs.Count > 0))
        Assert.Equal(gProductName & ": Disconnected", gfrmMain.Text)
        Assert.EndsWith("Connection to the server has been lost.", Dialogs.Single())
        Assert.Empty(Stored("SESSION"))
        ' Connected again; another program on the same data file resets this session (its row goes): it is told within
        ' seconds, with no call of its own.
        Dim sFile As String = Environment.GetEnvironmentVariable("UCSERVER_DATA"), x As New Xml.XmlDocument
        Dim Reset As Action = Sub()
                                  gSession.AutoConnectService("", gProductName, "SVC", "")
                                  x.Load(sFile)
                                  x.DocumentElement.RemoveChild(x.DocumentElement("SESSION"))
                                  x.Save(sFile)
                              End Sub
        Reset()
        Assert.True(Pump(Function() Dialogs.Count = 2, 5))
        Assert.EndsWith("Connection to the server has been lost.", Dialogs(1))
        ' Reset again and closed at once (the watch has just told the last one): the closing session is not told.
        Reset()
        Dim iTold As Integer, h As Session.AsyncEventEventHandler = Sub(c, n, p) iTold += 1
        AddHandler gSession.AsyncEvent, h
        gfrmMain.Close()
        Assert.True(gfrmMain.IsDisposed)
        Assert.False(Pump(Function() iTold > 0, 2))
        RemoveHandler gSession.AsyncEvent, h
    End Sub

    <Fact>
    Public Sub J06_HostEntry()
        Prepare()
        ' frmLoad_Load appends the runner's command line, whose first word (the test dll) would name the server.
        Assert.True(MdiHelper.Initialize(" -noservice", ""))
        Assert.Null(gfrmMain)
        Assert.Single(Stored("SESSION"))
    End Sub

    <Fact>
    Public Sub J08_Close()
        Start()
        gfrmMain.Close()
        Assert.True(gfrmMain.IsDisposed)
        Assert.Empty(Stored("SESSION"))
    End Sub
End Class
