Imports UCConfig

' J09, J83, J84 and J01's branding: the UI library stand-in (translation, branding, call lists) as the program joins it.
Public Class UiLibraryTests
    Implements IDisposable

    Private Shared ReadOnly Base As String = AppDomain.CurrentDomain.BaseDirectory

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

    ' The handler restarts the program and Ends the process, so a child runner runs this test again with UCCONFIG_J09
    ' naming a report file for the message shown; this runner then finds the restarted program by its command line.
    <Fact>
    Public Sub J09_ChangeLanguage()
        Const sNotice As String = "Changing language requires an application restart. The application will now unload."
        Dim sReport As String = Environment.GetEnvironmentVariable("UCCONFIG_J09")
        If Len(sReport) > 0 Then
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() IO.File.WriteAllText(sReport, String.Join(vbLf, Dialogs))
            ' No language chosen yet (a user's own choice of German would make the pick a no-op).
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Language", "UC", "")
            Start()
            ' The three dictionaries shipped beside the program, after the picker's two fixed entries.
            Assert.Equal({"English (US)", "French", "German"}, gfrmMain.mainLanguage.Items.Cast(Of dbPacket).Skip(2).Select(Function(x) CStr(x("Name"))).OrderBy(Function(n) n))
            gfrmMain.mainLanguage.SelectedItem = gfrmMain.mainLanguage.Items.Cast(Of dbPacket).Single(Function(x) x.Id = "GERMAN")
            Return
        End If
        sReport = IO.Path.GetTempFileName()
        Dim sOld As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Language", "UC", "")
        Dim xRestart As Process = Nothing, sData As String = Nothing
        Try
            Dim p As New ProcessStartInfo(Process.GetCurrentProcess.MainModule.FileName, String.Format("""{0}"" ""{1}"" -noshadow -method UCConfig.Tests.UiLibraryTests.J09_ChangeLanguage", Environment.GetCommandLineArgs()(0), IO.Path.Combine(Base, "UCConfig.Tests.dll"))) With {.UseShellExecute = False}
            p.EnvironmentVariables("UCCONFIG_J09") = sReport
            Using x As Process = Process.Start(p)
                Assert.True(x.WaitForExit(60000))
            End Using
            ' The notice in the language in use and in the new one.
            Assert.EndsWith(sNotice & vbNewLine & vbNewLine & "Zum Wechseln der Sprache muss das Programm neu starten. Es wird jetzt beendet.", IO.File.ReadAllText(sReport))
            xRestart = Process.GetProcesses().FirstOrDefault(Function(x) ProcFile(x.Id, "cmdline").EndsWith(" -Language=GERMAN"))
            Assert.NotNull(xRestart)
            ' The child's data folder, which the restarted program uses too.
            sData = ProcFile(xRestart.Id, "environ").Split(" "c).First(Function(s) s.StartsWith("UCSERVER_DATA=")).Substring(14)
            Assert.Contains("UCConfig.exe", ProcFile(xRestart.Id, "cmdline"))
            ' The ended program's session goes, as a server drops one whose connection closes: one session, the restart's.
            Assert.True(Pump(Function()
                                 Dim sText As String = IO.File.ReadAllText(sData)
                                 Return Split(sText, "<SESSION>").Length = 2 AndAlso sText.Contains("<Process>" & xRestart.Id & "</Process>")
                             End Function, 30))
        Finally
            If xRestart IsNot Nothing Then
                xRestart.Kill()
                xRestart.WaitForExit(5000)
                IO.Directory.Delete(IO.Path.GetDirectoryName(sData), True)
            End If
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Language", "UC", If(sOld, ""))
            IO.File.Delete(sReport)
        End Try
    End Sub

    Private Shared Function ProcFile(iPid As Integer, sName As String) As String
        Dim sFile As String = "/proc/" & iPid & "/" & sName
        Return If(IO.File.Exists(sFile), IO.File.ReadAllText(sFile).Replace(ChrW(0), " ").Trim(), "")
    End Function

    <Fact>
    Public Sub J83_WatchCurrentCalls()
        Start()
        gSession.dbCreate("CallConnection", New dbValues("Caller=201,Called=301"))
        gfrmMain.ItemClick("Calls")
        gSession.dbCreate("CallConnection", New dbValues("Caller=202,Called=302"))
        ' The row in the data before the page opened, and the one added while it shows.
        Assert.True(Pump(Function() gfrmMain.lstCalls.Grid.Rows.Count = 2))
        Assert.Equal({"201", "202"}, gfrmMain.lstCalls.Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Caller").Value)))
    End Sub

    <Fact>
    Public Sub J84_BrowseCallHistoryWithFilter()
        Start()
        For i As Integer = 1 To 60
            gSession.dbCreate("CallHistory", New dbValues("Caller=" & (100 + i) & ",Direction=" & If(i Mod 3 = 0, "In", "Out")))
        Next
        gfrmMain.ItemClick("CallHistory")
        ' A page of 50 rows.
        Assert.Equal(50, gfrmMain.lstCallHistory.Grid.Rows.Count)
        OnDialog = Function(f)
                       f.Controls("txtFilter").Text = "Direction=In"
                       Return False
                   End Function
        gfrmMain.tsCallHistory.tsCustom1.PerformClick()
        Assert.Equal(20, gfrmMain.lstCallHistory.Grid.Rows.Count)
        Assert.Equal("In", gfrmMain.lstCallHistory.Filter("Direction"))
    End Sub

    <Fact>
    Public Sub J01_StartTextsAndImagesFromBranding()
        Dim sFile As String = IO.Path.Combine(Base, "Branding.Resources")
        Using w As New Resources.ResourceWriter(sFile)
            w.AddResource("SUITEDISPLAYNAME", "Acme Talk")
            w.AddResource("UCCONFIG32", New Bitmap(24, 24))
        End Using
        Try
            Start()
            Assert.Equal("Acme Talk - Installation Wizard", gfrmMain.lblWizardTitle.Text)
            Assert.Equal(24, gfrmMain.Icon.Width)
        Finally
            IO.File.Delete(sFile)
        End Try
    End Sub
End Class
