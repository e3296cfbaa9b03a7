Imports System.Resources
Imports UCConfig

' What the job tests share. A test calls Start (or Launch, or Prepare) and its class calls Finish in Dispose.
'  Prepare(branding "Key=Value"...): a fresh copy of the seed data file (UCSERVER_DATA) and, when branding is given, a
'    Branding.Resources file in the program folder. Launch = Prepare, then frmLoad is shown as the program shows it;
'    gMdiCommand " -noservice" stands in for the -noservice switch (frmLoad_Load adds the real command line to it).
'    Start = Launch, then pumps until gfrmMain is shown (connected).
'  Pump(until[, seconds]): Application.DoEvents until the condition holds; False on timeout.
'  Modal forms (message boxes, dialogs) are handled by a timer: OnDialog(form) first when set (return True when handled),
'    else the form is closed with Answer and its caption and text are added to Dialogs.
'  Stored(type): the rows of that type in the data file as it is on disk.  Finish: closes the forms and session, deletes the files.
'  NewRow(type, "Key=Value,..."): creates a row through the session, returns its Id.  Dialog(Of T): the form of that type once it shows.
'  All(control): every control under it.  SelectRow(grid, text): selects the first row having a cell with that text.
'  Raise(control, "OnX", e): raises a control's own event as Windows Forms would (OnDoubleClick, OnCellDoubleClick).
Friend Module TestSupport
    Friend Dialogs As New List(Of String)
    Friend Answer As DialogResult = DialogResult.OK
    Friend OnDialog As Func(Of Form, Boolean)
    Private mDir As String, mBranding As String, mBusy As Boolean
    Private WithEvents mTimer As Timer

    Friend Sub Prepare(ParamArray branding() As String)
        mDir = IO.Path.Combine(IO.Path.GetTempPath(), "ucserver" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(mDir)
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UCServer.xml"), IO.Path.Combine(mDir, "UCServer.xml"))
        Environment.SetEnvironmentVariable("UCSERVER_DATA", IO.Path.Combine(mDir, "UCServer.xml"))
        If branding.Length > 0 Then
            mBranding = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Branding.Resources")
            Using w As New ResourceWriter(mBranding)
                For Each s In branding
                    w.AddResource(Split(s, "=")(0), Mid(s, InStr(s, "=") + 1))
                Next
            End Using
        End If
        Dialogs.Clear()
        mTimer = New Timer With {.Interval = 50, .Enabled = True}
    End Sub

    Friend Sub Launch(ParamArray branding() As String)
        Prepare(branding)
        gMdiCommand = " -noservice"
        Call New frmLoad().Show()
    End Sub

    Friend Sub Start(ParamArray branding() As String)
        Launch(branding)
        If Not Pump(Function() gfrmMain IsNot Nothing AndAlso gfrmMain.Visible) Then Throw New TimeoutException("The main window did not open")
    End Sub

    Friend Function Pump(until As Func(Of Boolean), Optional seconds As Double = 10) As Boolean
        Dim t As Date = Now.AddSeconds(seconds)
        Do Until until()
            If Now > t Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    Private Sub mTimer_Tick(sender As Object, e As EventArgs) Handles mTimer.Tick
        If mBusy Then Exit Sub
        mBusy = True
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList
            If OnDialog IsNot Nothing AndAlso OnDialog(f) Then Continue For
            ' Mono's message box keeps its text in a private field.
            Dim xText = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dialogs.Add(f.Text & ": " & If(xText Is Nothing, "", CStr(xText.GetValue(f))))
            f.DialogResult = Answer
        Next
        mBusy = False
    End Sub

    Friend Function Stored(sType As String) As List(Of dbPacket)
        Dim x As New Xml.XmlDocument
        x.Load(Environment.GetEnvironmentVariable("UCSERVER_DATA"))
        Return New dbPacket(x).SubPackets.Where(Function(p) String.Equals(p.Name, sType, StringComparison.OrdinalIgnoreCase)).ToList
    End Function

    Friend Function NewRow(sType As String, sValues As String) As String
        Return gSession.dbCreate(sType, New dbValues(sValues)).Packet.Id
    End Function

    Friend Function Dialog(Of T As Form)() As T
        Assert.True(Pump(Function() Application.OpenForms.OfType(Of T).Any))
        Return Application.OpenForms.OfType(Of T).Single()
    End Function

    Friend Function All(c As Control) As List(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x))).ToList
    End Function

    Friend Sub SelectRow(grd As DataGridView, sText As String)
        grd.ClearSelection()
        grd.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(c) Trim(CStr(c.Value)) = sText)).Selected = True
    End Sub

    Friend Sub Raise(c As Control, sOn As String, e As EventArgs)
        c.GetType.GetMethod(sOn, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType}, Nothing).Invoke(c, {e})
    End Sub

    Friend Sub Finish()
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            f.Close()
        Next
        If gfrmLoad IsNot Nothing Then gfrmLoad.Dispose()
        If gSession IsNot Nothing Then gSession.Close()
        Pump(Function() False, 0.3)
        If mTimer IsNot Nothing Then mTimer.Dispose()
        OnDialog = Nothing
        Answer = DialogResult.OK
        gfrmMain = Nothing
        gfrmLoad = Nothing
        gRunAsMdi = False
        gTapiConfig = False
        gMdiCommand = ""
        gMdiRes = New dbResult
        gTenantId = ""
        gServer = "127.0.0.1"
        If mBranding IsNot Nothing Then IO.File.Delete(mBranding)
        mBranding = Nothing
        libBranding.LoadBranding()
        Environment.SetEnvironmentVariable("UCSERVER_DATA", Nothing)
        If mDir IsNot Nothing Then IO.Directory.Delete(mDir, True)
        mDir = Nothing
    End Sub
End Module
