Imports UCConfig

' J01-J08: start-up, connection, host entry and close, against the server stand-in on a fresh copy of the seed data.
Public Class StartTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

    <Fact>
    Public Sub J01_StartAndConnect()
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
        gfrmLoad.txtServer.Text = "local"
        gfrmLoad.btnConnect.PerformClick()
        Assert.True(Pump(Function() gfrmMain.Visible))
        Assert.Equal("TCP 127.0.0.1", Stored("SESSION").Single()("Transport"))
    End Sub

    ' Cancel ends the process (End), so a child runner runs this test again with UCCONFIG_J04 set; End leaves no summary.
    <Fact>
    Public Sub J04_CancelConnecting()
        If Environment.GetEnvironmentVariable("UCCONFIG_J04") = "1" Then
            Launch()
            Assert.True(gfrmLoad.btnClose.Visible)
            gfrmLoad.btnClose.PerformClick()
            Environment.Exit(3)
        End If
        Dim p As New ProcessStartInfo(Process.GetCurrentProcess.MainModule.FileName, String.Format("""{0}"" ""{1}"" -method UCConfig.Tests.StartTests.J04_CancelConnecting", Environment.GetCommandLineArgs()(0), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UCConfig.Tests.dll"))) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        p.EnvironmentVariables("UCCONFIG_J04") = "1"
        Using x As Process = Process.Start(p)
            Dim sOut As String = x.StandardOutput.ReadToEnd
            x.WaitForExit()
            Assert.True(x.ExitCode = 0, p.FileName & " " & p.Arguments & vbLf & sOut)
            Assert.DoesNotContain("SUMMARY", sOut)
        End Using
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
    End Sub

    <Fact>
    Public Sub J06_HostEntry()
        Prepare()
        Assert.True(MdiHelper.Initialize())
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
