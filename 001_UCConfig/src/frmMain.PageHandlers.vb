' Event handlers and setup routines for the main configuration form. Edits on each settings page
' set the shared bDirty flag and enable that page's button panel. siteSave.Tag and pbxSave.Tag
' hold the Id of the record being shown, and the delete, command and test actions use that Id. The
' Active Directory comparison runs in three steps: adCompare_Click saves the settings and queues
' adCompare_Async on the thread pool, and that method marshals its result back to adCompare_Result
' on the UI thread. Every handler with a body sends errors to DealError and then resumes at the
' next statement, so a failing step does not stop the rest of the handler.
Imports System.Threading
Imports UCClient
Imports UCClientUI

Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Deletes the EQUIPMENT record whose Id is in siteSave.Tag. It then removes the matching
    ''' "Site:&lt;id&gt;" entry from the equipment panel and resizes the panel. The panel is changed
    ''' whatever the delete returned, but the form only moves to the "None" item when Success is
    ''' True.
    ''' </summary>
    Private Sub siteRemove_Click(sender As Object, e As EventArgs) Handles siteRemove.Click
        On Error GoTo L0

        ' DefaultButton2 makes No the default button, so pressing Enter does not delete. Any
        ' answer other than Yes leaves without doing anything.
        If MsgBox(QT("Are you sure you want to delete?", False, "", ""), MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, gAppDisplayName) <> MsgBoxResult.Yes Then Exit Sub
        With gSession.dbDelete("EQUIPMENT", New dbFilter("Id", siteSave.Tag))
            Dim x As Control
            ' Exit For after Remove stops the loop while the Controls collection is still being
            ' enumerated, so only the first control with a matching tag is removed.
            For Each x In gEquipPanel.ItemPanel.Controls
                If x.Tag = "Site:" & siteSave.Tag Then
                    gEquipPanel.ItemPanel.Controls.Remove(x)
                    Exit For
                End If
            Next
            gEquipPanel.RedrawSize()
            If .Success = True Then
                ItemClick("None")
            End If
        End With

        Exit Sub
L0:
        DealError(Err.Description & " @ frmMain.siteRemove_Click")
        Resume Next
    End Sub

    ''' <summary>
    ''' Marks the form as changed and enables the match page's buttons so the edit can be saved or
    ''' discarded. The other *_TextChanged handlers below follow the same pattern, each for its own
    ''' page's controls and button panel.
    ''' </summary>
    Private Sub match_TextChanged(sender As Object, e As EventArgs) Handles matchActivate.CheckStateChanged, matchMinimum.TextChanged
        On Error GoTo L0
        bDirty = True
        matchButtons.Enabled = True

        Exit Sub
L0:
        DealError(Err.Description & "  @  match_TextChanged")
        Resume Next
    End Sub

    Private Sub online_TextChanged(sender As Object, e As EventArgs) Handles onlineActivate.CheckStateChanged, remoteActivate.CheckStateChanged
        On Error GoTo L0
        bDirty = True
        onlineButtons.Enabled = True

        Exit Sub
L0:
        DealError(Err.Description & "  @  online_TextChanged")
        Resume Next
    End Sub

    Private Sub fed_TextChanged(sender As Object, e As EventArgs) Handles fedDomain.TextChanged, fedActivate.CheckStateChanged
        On Error GoTo L0
        bDirty = True
        fedButtons.Enabled = True

        Exit Sub
L0:
        DealError(Err.Description & "  @  fed_TextChanged")
        Resume Next
    End Sub

    Private Sub ocs_TextChanged(sender As Object, e As EventArgs) Handles ocsTlsPort.TextChanged, ocsTcpPort.TextChanged, ocsActivate.CheckStateChanged, ocsE164.CheckStateChanged, ocsI164.CheckStateChanged
        On Error GoTo L0
        bDirty = True
        ocsButtons.Enabled = True

        Exit Sub
L0:
        DealError(Err.Description & "  @  ocs_TextChanged")
        Resume Next
    End Sub

    Private Sub par_TextChanged(sender As Object, e As EventArgs) Handles parDefaultCdcWebServiceUrl.TextChanged, parCdcSwitchWebServiceUrl.TextChanged, parUserIdMatch.TextChanged, parUserIdReplace.TextChanged, parActivate.CheckStateChanged
        On Error GoTo L0
        bDirty = True
        parButtons.Enabled = True

        Exit Sub
L0:
        DealError(Err.Description & "  @  par_TextChanged")
        Resume Next
    End Sub

    ''' <summary>
    ''' Opens the certificate picker. On success the box shows the certificate's Subject and Tag
    ''' keeps its Id. If the picker fails or is cancelled, the box returns to "(Default)" with an
    ''' empty Tag.
    ''' </summary>
    Private Sub ocsCertificateSelect_Click(sender As Object, e As EventArgs) Handles ocsCertificateSelect.Click
        On Error GoTo L0
        Dim xResult As dbResult = SelectEntity("Certificate", "", Nothing)

        If xResult.Success = True Then
            ocsCertificate.Text = xResult.FirstEntity("Subject")
            ocsCertificate.Tag = xResult.FirstEntity.Id
        Else
            ocsCertificate.Text = QT("(Default)", False, "", "")
            ocsCertificate.Tag = ""
        End If
        ' ocsCertificate is not in ocs_TextChanged's Handles list, so the OCS page is marked dirty
        ' by calling the handler directly.
        ocs_TextChanged(sender, Nothing)

        Exit Sub
L0:
        DealError(Err.Description & "  @  ocsCertificateSelect_Click")
        Resume Next
    End Sub

    ''' <summary>
    ''' Saves the Active Directory fields to the ACTIVEDIRECTORY system page before the comparison.
    ''' CanCreate lets the dbSet call create that page. The password goes through EncodeText.
    ''' Threshold goes through Val, so "75%" is stored as 75 and "abc" as 0.
    ''' </summary>
    Private Sub adCompare_Click(sender As Object, e As EventArgs) Handles adCompare.Click
        On Error GoTo L0
        Dim xPacket As New dbValues()

        xPacket.Value("Server") = Trim(adServer.Text)
        xPacket.Value("Username") = Trim(ad2Username.Text)
        xPacket.Value("Password") = EncodeText(Trim(ad2Password.Text))
        xPacket.Value("Threshold") = Val(adThreshold.Text)

        gSession.dbSet("SYSTEMPAGE", New dbFilter("ID=ACTIVEDIRECTORY"), xPacket, New dbOptions("CanCreate"))

        ' The button is disabled and relabelled while the worker runs. Only adCompare_Result
        ' restores it.
        adCompare.Text = QT("Please wait", False, "", "") & "..."
        adCompare.Enabled = False

        ' CheckOCS is added after dbSet has run, so it reaches the comparison but is not saved
        ' with the page.
        xPacket.Value("CheckOCS") = "1"
        ThreadPool.QueueUserWorkItem(AddressOf adCompare_Async, xPacket)

        Exit Sub
L0:
        DealError(Err.Description & "  @  adCompare_Click")
        Resume Next
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread, so it must not touch controls. BeginInvoke queues
    ''' adCompare_Result on the form's UI thread with the result as its only argument.
    ''' </summary>
    Private Sub adCompare_Async(state As Object)
        On Error GoTo L0
        Dim xResult As dbResult = GetADRecommendations(DirectCast(state, dbPacket))

        BeginInvoke(New Delegate_adCompare_Result(AddressOf adCompare_Result), {xResult})

        Exit Sub
L0:
        DealError(Err.Description & "  @  adCompare_Async")
        Resume Next
    End Sub

    ''' <summary>
    ''' Rebuilds grdAD from the comparison result, sorted by Name. Entries whose Confidence is 0 or
    ''' not numeric (Val gives 0) are left out. The icon name is the entry's Icon value, or "User"
    ''' when that is missing, followed by "Change16". For example, "Group" gives "GroupChange16". On
    ''' success or failure, the Compare button is relabelled and enabled again.
    ''' </summary>
    Private Sub adCompare_Result(xResult As dbResult)
        On Error GoTo L0
        Dim xObject As dbPacket
        Dim lRowIndex As Integer

        grdAD.Rows.Clear()
        If xResult.Success = True Then
            xResult.Packet.Sort("Name", True)

            For Each xObject In xResult.Packet.SubPackets()
                If Val(xObject.Value("Confidence")) <> 0 Then
                    lRowIndex = gfrmMain.grdAD.Rows.Add(GetPicture(xObject.Value("Icon", "User") & "Change16"), xObject.Value("Name"), xObject.Value("Destination"), xObject.Value("OldValue"), xObject.Value("NewValue"), Val(xObject.Value("Confidence")), xObject.Value("Description"))
                    ' Each row's Tag keeps the full source packet, so code that works with a row
                    ' can reach fields that are not shown in the grid.
                    gfrmMain.grdAD.Rows.Item(lRowIndex).Tag = xObject
                End If
            Next
        Else
            MsgBox(xResult.ErrorText, MsgBoxStyle.Exclamation, gAppDisplayName)
        End If

        adCompare.Text = QT("&Compare", True, "", "")
        adCompare.Enabled = True


        Exit Sub
L0:
        DealError(Err.Description & "  @  adCompare_Result")
        Resume Next
    End Sub

    ''' <summary>
    ''' Builds the setup instructions from separate QT calls, so each step is translated on its own.
    ''' Double line breaks separate the numbered sections, and single breaks separate the lettered
    ''' sub-steps.
    ''' </summary>
    Private Sub ocsBtnInfo_Click(sender As Object, e As EventArgs) Handles ocsBtnInfo.Click
        On Error GoTo L0
        Dim sInfo As String

        sInfo = QT("The following steps are required to be configured in the Microsoft OCS MMC snapin:", False, "", "") & vbNewLine & vbNewLine
        sInfo = sInfo & QT("1) Go to the Standard Edition Server and enter the Front End Properties dialog:", False, "", "") & vbNewLine & vbNewLine
        sInfo = sInfo & QT("a) On the Routing tab add a Static Route. Choose a domain name (required later), select a protocol and enter details to match the settings for the above gateway.", False, "", "") & vbNewLine
        sInfo = sInfo & QT("b) On the Host Authorization tab, add an Authorized Host entry for the gateway and select Throttle As Server and Treat As Authenticated.", False, "", "") & vbNewLine & vbNewLine
        sInfo = sInfo & QT("2) For each User, configure the Telephony settings:", False, "", "") & vbNewLine & vbNewLine
        sInfo = sInfo & QT("a) Select Enable Remote Call Control", False, "", "") & vbNewLine
        sInfo = sInfo & QT("b) Enter the Server URI as sip:rcc@[domain name from above]", False, "", "") & vbNewLine
        sInfo = sInfo & QT("c) Enter the Line URI as tel:[extension number]", False, "", "") & vbNewLine & vbNewLine
        sInfo = sInfo & QT("3) Restart the Front Edge services", False, "", "")

        MsgBox(sInfo, MsgBoxStyle.Information, gAppDisplayName)

        Exit Sub
L0:
        DealError(Err.Description & "  @  ocsBtnInfo_Click")
        Resume Next
    End Sub

    Private Sub lnkNotes_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkNotes.LinkClicked
        On Error GoTo L0
        ' lnkNotes.Tag holds the value that gfrmWeb.ShowPbxNotes uses to choose which notes to
        ' show.
        gfrmWeb.ShowPbxNotes(lnkNotes.Tag)

        Exit Sub
L0:
        DealError(Err.Description & "  @  lnkNotes_LinkClicked")
        Resume Next
    End Sub

    Private Sub pbxBtnForceDir_Click(sender As Object, e As EventArgs) Handles pbxBtnForceDir.Click
        On Error GoTo L0
        ' Sends the "Directory" command for the PBX whose Id is in pbxSave.Tag. The command's
        ' result is not checked.
        gSession.dbCommand("EQUIPMENT", "Directory", New dbValues("Id=" & pbxSave.Tag))

        Exit Sub
L0:
        DealError(Err.Description & "  @  pbxBtnForceDir_Click")
        Resume Next
    End Sub

    Private Sub pbxLog_DoubleClick(sender As Object, e As EventArgs) Handles pbxLog.DoubleClick
        On Error GoTo L0
        pbxLog.Items.Clear()
        ' Double-clicking clears the log and writes a new first line, for example "14:03:27.5
        ' Logging started...". The HH:mm:ss.f format shows tenths of a second.
        pbxLog.Items.Add(Format(Now, "HH:mm:ss.f") & "  " & QT("Logging started", False, "", "") & "...")

        Exit Sub
L0:
        DealError(Err.Description & "  @  pbxLog_DoubleClick")
        Resume Next
    End Sub

    ''' <summary>
    ''' Switches the UI language by restarting the application. The selected item's id is
    ''' uppercased. An empty id is ignored, and "#" becomes an empty string, which stands for no
    ''' specific language. Choosing the language already in use does nothing.
    ''' </summary>
    Private Sub mainLanguage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles mainLanguage.SelectedIndexChanged
        On Error GoTo L0
        Dim sCurrenctLanguage As String
        Dim xTranslation As Translation

        sCurrenctLanguage = UCase(mainLanguage.SelectedItem.id)
        If Len(sCurrenctLanguage) = 0 Then Exit Sub
        If sCurrenctLanguage = "#" Then sCurrenctLanguage = ""
        If UCase(gDefaultLanguage) = sCurrenctLanguage Then Exit Sub
        xTranslation = New Translation(gAppDisplayName, sCurrenctLanguage)

        ' If the restart notice reads differently in the new language, both versions are shown so
        ' the user can read at least one. Otherwise the notice is shown once.
        If QT("Changing language requires an application restart. The application will now unload.", False, "", "") <> xTranslation.Translate("Changing language requires an application restart. The application will now unload.") Then
            MsgBox(QT("Changing language requires an application restart. The application will now unload.", False, "", "") & vbNewLine & vbNewLine & xTranslation.Translate("Changing language requires an application restart. The application will now unload."), MsgBoxStyle.Exclamation, gAppDisplayName)
        Else
            MsgBox(QT("Changing language requires an application restart. The application will now unload.", False, "", ""), MsgBoxStyle.Exclamation, gAppDisplayName)
        End If

        ' The choice is written under HKEY_CURRENT_USER before the new instance is started.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Language", "UC", sCurrenctLanguage)

        ' Starts this executable again with the current command line. Any existing "-Language="
        ' switch is renamed to "-Not=" and the new switch is appended. For example, "-Mdi
        ' -Language=EN" with choice "de" becomes "-Mdi -Not=EN -Language=DE". End closes this
        ' instance only if Process.Start returned a process.
        If Process.Start(IO.Path.Combine(My.Application.Info.DirectoryPath, My.Application.Info.AssemblyName & ".exe"), Replace(gMdiCommand, "-Language=", "-Not=") & " -Language=" & sCurrenctLanguage) IsNot Nothing Then End 'Restart

        Exit Sub
L0:
        DealError(Err.Description & "  @  mainLanguage_SelectedIndexChanged")
        Resume Next
    End Sub

    ''' <summary>
    ''' Prepares the form once: it sets the license grid fonts, fills the whole window in MDI mode,
    ''' and sets the wizard titles. The "+" check gives "App+ Installation Wizard" but "App -
    ''' Installation Wizard". In the welcome text, &lt;1&gt; is filled with gAppDisplayName.
    ''' </summary>
    Public Sub InitForm()
        On Error GoTo L0
        Dim sCmd As System.Data.OleDb.OleDbCommand
        Dim xReader As System.Data.OleDb.OleDbDataReader
        Dim xCountry As Location
        Dim xPacket As dbPacket

        Me.grdLicenses.ColumnHeadersDefaultCellStyle.Font = New Font("Segoe UI", 8.25!, FontStyle.Regular)
        Me.grdLicenses.DefaultCellStyle.Font = New Font("Segoe UI", 8.25!, FontStyle.Regular)

        If gRunAsMdi = True Then
            Status.Visible = False
            pnlFull.Dock = DockStyle.Fill
            Splitter.Visible = False
        End If

        gfrmMain.Text = gProductName
        gfrmMain.lblWizardTitle.Text = gAppDisplayName & IIf(Strings.Right(gAppDisplayName, 1) = "+", " ", " - ") & QT("Installation Wizard", False, "", "")
        gfrmMain.lblWizardText.Text = QT("Welcome to the <1> installation wizard", False, gAppDisplayName, "")

        ' The country list is only loaded when Areas.lib exists beside the program. Otherwise both
        ' country lists stay empty.
        If Exist(gCurrPath & "Areas.lib") = True Then
            gLocConn = New System.Data.OleDb.OleDbConnection()
            ' The Jet 4.0 OLE DB provider exists only for 32-bit processes, so a 64-bit process
            ' opens the same file through the ACE provider. Both connections are read-only.
            If Environment.Is64BitProcess = True Then
                gLocConn.ConnectionString = "Provider=Microsoft.Ace.Oledb.12.0;Mode=Read;Data source=" & gCurrPath & "Areas.lib"
            Else
                gLocConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Mode=Read;Data source=" & gCurrPath & "Areas.lib"
            End If
            gLocConn.Open()
            ' Reads countries in name order and adds each one to two lists: siteCountry gets a
            ' Location and licCountry gets a dbPacket. Appending "" turns null text columns into
            ' empty strings.
            sCmd = New System.Data.OleDb.OleDbCommand("SELECT * FROM Country order by name", gLocConn)
            xReader = sCmd.ExecuteReader
            If xReader Is Nothing = False Then
                Do While xReader.Read = True
                    xCountry = New Location
                    xCountry.Id = xReader.Item("Id")
                    xCountry.Name = xReader.Item("Name") & ""
                    xCountry.LocalName = xReader.Item("LocalName") & ""
                    xCountry.Code = xReader.Item("Code") & ""
                    ' A StdAccess value of "1" is stored as no prefix. Any other value, such as
                    ' "00", is kept as it is.
                    xCountry.Prefix = IIf(xReader.Item("StdAccess") & "" <> "1", xReader.Item("StdAccess") & "", "")
                    siteCountry.Items.Add(xCountry)

                    xPacket = New dbPacket()
                    xPacket.Value("Id") = xReader.Item("Id")
                    ' The name is translated with "Location:" in front of it as a context key, and
                    ' the key is then stripped. An untranslated "France" goes through as
                    ' "Location:France" and comes back as "France".
                    xPacket.Value("Name") = Replace(QT("Location:" & xReader.Item("Name"), False, "", ""), "Location:", "")
                    ' ToStringName makes the packet show its Name value when the combo box lists
                    ' it.
                    xPacket.ToStringName = "Name"

                    licCountry.Items.Add(xPacket)
                Loop
                xReader.Close()
            End If
        End If

        Exit Sub
L0:
        DealError(Err.Description & "  @  frmMain.InitForm")
        Resume Next
    End Sub

    Private Sub ocsLog_DoubleClick(sender As Object, e As EventArgs) Handles ocsLog.DoubleClick
        On Error GoTo L0
        ocsLog.Items.Clear()

        Exit Sub
L0:
        DealError(Err.Description & "  @  frmMain.ocsLog_DoubleClick")
        Resume Next
    End Sub

    Private Sub parLog_DoubleClick(sender As Object, e As EventArgs) Handles parLog.DoubleClick
        On Error GoTo L0
        parLog.Items.Clear()

        Exit Sub
L0:
        DealError(Err.Description & "  @  frmMain.parLog_DoubleClick")
        Resume Next
    End Sub

    Private Sub tsCallHistory_ButtonClick(sender As System.Object, sButton As String) Handles tsCallHistory.ButtonClick
        On Error GoTo L0

        ' Button names are compared in upper case. Only FILTER is handled, and it opens the call
        ' history filter set-up. Other buttons are ignored.
        Select Case UCase(sButton)
            Case "FILTER"
                Me.lstCallHistory.ConfigureFilter("", Nothing)
        End Select

        Exit Sub
L0:
        DealError(Err.Description & "  @  frmMain.tsCallHistory_ButtonClick")
        Resume Next
    End Sub

    Private Sub lstCallHistory_PageChanged() Handles lstCallHistory.PageChanged
        On Error GoTo L0
        ' Applies the uppercased search text again to the page that has just loaded.
        ts_SearchChanged(tsCallHistory, UCase(tsCallHistory.tsSearch.Text))

        Exit Sub
L0:
        DealError(Err.Description & "  @  frmMain.lstCallHistory_PageChanged")
        Resume Next
    End Sub

    Private Sub recType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles recType.SelectedIndexChanged
        On Error GoTo L0
        Me.pnlRetell.Visible = False
        Me.pnlSumi.Visible = False
        Me.pnlInnoventif.Visible = False

        ' All three recorder panels are hidden first, and then only the one matching the chosen
        ' type is shown. An unknown type leaves all three hidden.
        Select Case Me.recType.SelectedItem.Id
            Case "SENSE"
                Me.pnlRetell.Visible = True
            Case "EYESDN"
                Me.pnlInnoventif.Visible = True
            Case "HYPER"
                Me.pnlSumi.Visible = True
        End Select

        Exit Sub
L0:
        DealError(Err.Description & "  @  frmMain.recType_SelectedIndexChanged")
        Resume Next
    End Sub

    Private Sub lstCalls_Updated(sender As Object, e As EventArgs) Handles lstCalls.Updated
        On Error GoTo L0

        ' Len is used as a Boolean here. Any non-empty search text is applied again to the updated
        ' call list, and empty text skips the search.
        If Len(tsCall.SearchText) Then ts_SearchChanged(tsCall, tsCall.SearchText)

        Exit Sub
L0:
        DealError(Err.Description & "  @  frmMain.lstCalls_Updated")
        Resume Next
    End Sub

    ''' <summary>
    ''' Checks every license field before returning, so all the bad fields are marked at once and
    ''' only one message is shown. Labels are reset to black first. Each failing field gets a red
    ''' label and is unlocked, so a pre-filled read-only field can be corrected. The country list is
    ''' unlocked through Enabled rather than ReadOnly.
    ''' </summary>
    Public Function ValidateLicenseFields() As Boolean
        On Error GoTo L0
        ValidateLicenseFields = True

        licLabAddress.ForeColor = Color.Black
        licLabTown.ForeColor = Color.Black
        licLabContact.ForeColor = Color.Black
        licLabCountry.ForeColor = Color.Black
        licLabCustomer.ForeColor = Color.Black
        licLabEmail.ForeColor = Color.Black
        licLabTelephone.ForeColor = Color.Black
        licLabSerial.ForeColor = Color.Black

        ' Minimum trimmed lengths are: address 5, town 3, contact 4, country 2, customer 2 and
        ' telephone 8. For example, a town of "Ay" fails and "Ayr" passes.
        If Len(Trim(licAddress.Text)) < 5 Then
            licLabAddress.ForeColor = Color.Red
            ValidateLicenseFields = False
            licAddress.ReadOnly = False
        End If
        If Len(Trim(licTown.Text)) < 3 Then
            licLabTown.ForeColor = Color.Red
            ValidateLicenseFields = False
            licTown.ReadOnly = False
        End If
        If Len(Trim(licContact.Text)) < 4 Then
            licLabContact.ForeColor = Color.Red
            ValidateLicenseFields = False
            licContact.ReadOnly = False
        End If
        If Len(Trim(licCountry.Text)) < 2 Then
            licLabCountry.ForeColor = Color.Red
            ValidateLicenseFields = False
            licCountry.Enabled = True
        End If
        If Len(Trim(licCustomer.Text)) < 2 Then
            licLabCustomer.ForeColor = Color.Red
            ValidateLicenseFields = False
            licCustomer.ReadOnly = False
        End If
        If InStr(Trim(licEmail.Text), "@") = 0 Or InStr(Trim(licEmail.Text), ".") = 0 Then
            licLabEmail.ForeColor = Color.Red
            ValidateLicenseFields = False
            licEmail.ReadOnly = False
        End If
        If Len(Trim(licTelephone.Text)) < 8 Then
            licLabTelephone.ForeColor = Color.Red
            ValidateLicenseFields = False
            licTelephone.ReadOnly = False
        End If
        ' The serial must be exactly 8 trimmed characters, such as "ABCD1234", or the literal
        ' "TRIAL". "ABC123" fails.
        If Len(Trim(licSerial.Text)) <> 8 And licSerial.Text <> "TRIAL" Then
            licLabSerial.ForeColor = Color.Red
            ValidateLicenseFields = False
            licSerial.ReadOnly = False
        End If

        If ValidateLicenseFields = False Then
            MsgBox(QT("Please correct the information that is marked in red and try again.", False, "", ""), MsgBoxStyle.Exclamation, gAppDisplayName)
        End If

        Exit Function
L0:
        DealError(Err.Description & "  @  frmMain.ValidateLicenseFields")
        Resume Next
    End Function

    Private Sub licCountry_TextChanged(sender As Object, e As EventArgs) Handles licCountry.TextChanged
        On Error GoTo L0
        ' Tag mirrors the typed or selected text, so it always matches what the box currently
        ' shows.
        licCountry.Tag = licCountry.Text

        Exit Sub
L0:
        DealError(Err.Description & "  @  frmMain.licCountry_TextChanged")
        Resume Next
    End Sub

    Private Sub siteLocGuess_Click(sender As Object, e As EventArgs)
        On Error GoTo L0

        Exit Sub
L0:
        DealError(Err.Description & "  @  frmMain.siteLocGuess_Click")
        Resume Next
    End Sub

    Private Sub btnEula_Click(sender As Object, e As EventArgs) Handles btnEula.Click
        On Error GoTo L0

        ' Opens Eula.pdf from the program folder with whatever application the shell has
        ' registered for PDF files.
        Process.Start(My.Application.Info.DirectoryPath & "\Eula.pdf")

        Exit Sub
L0:
        DealError(Err.Description & "  @  btnEula_Click")
        Resume Next
    End Sub

    Private Sub licHelp_Click(sender As Object, e As EventArgs) Handles licHelp.Click
        On Error GoTo L0
        Dim sHelp As String = UCClientUI.Help.GetHelpUrl(1023)

        ' An empty help URL means no help page is set up, so nothing is opened.
        If Len(sHelp) > 0 Then Process.Start(sHelp)

        Exit Sub
L0:
        DealError(Err.Description & "  @  licHelp_Click")
        Resume Next
    End Sub

    Private Sub ad_TextChanged(sender As Object, e As EventArgs) Handles adActivate.CheckedChanged, adUsername.TextChanged, adPassword.TextChanged, adDomain.TextChanged, adContainer.TextChanged, adGroup.TextChanged, adMode1.CheckedChanged, adMode2.CheckedChanged
        On Error GoTo L0
        bDirty = True
        adButtons.Enabled = True

        Exit Sub
L0:
        DealError(Err.Description & "  @  ad_TextChanged")
        Resume Next
    End Sub

    Private Sub cal_TextChanged(sender As Object, e As EventArgs) Handles excActivate.CheckedChanged, excServer.TextChanged, excUsername.TextChanged, excPassword.TextChanged
        On Error GoTo L0
        bDirty = True
        calButtons.Enabled = True

        Exit Sub
L0:
        DealError(Err.Description & "  @  cal_TextChanged")
        Resume Next
    End Sub

    Private Sub adForceNow_Click(sender As Object, e As EventArgs) Handles adForceNow.Click
        On Error GoTo L0
        ' Asks the service to resynchronise users for the USERSYNC page. It does not wait for or
        ' check the result.
        gSession.dbCommand("SYSTEMPAGE", "RefreshUsers", New dbValues("Id=USERSYNC"))

        Exit Sub
L0:
        DealError(Err.Description & "  @  adForceNow_Click")
        Resume Next
    End Sub

    Private Sub calForceNow_Click(sender As Object, e As EventArgs) Handles calForceNow.Click
        On Error GoTo L0
        ' Asks the service to refresh calendar availability for the CALENDAR page. It does not
        ' wait for or check the result.
        gSession.dbCommand("SYSTEMPAGE", "RefreshAvailability", New dbValues("Id=CALENDAR"))

        Exit Sub
L0:
        DealError(Err.Description & "  @  calForceNow_Click")
        Resume Next
    End Sub

    Private Sub siteDialExplain_Click(sender As Object, e As EventArgs) Handles siteDialExplain.Click
    End Sub

    Private Sub siteTest_Click(sender As Object, e As EventArgs) Handles siteTest.Click
        On Error GoTo L0
        Dim xDialog As New frmTest

        ' Opens the test dialog for the site whose Id is in siteSave.Tag, passing this form along
        ' with it.
        xDialog.TestDialog(siteSave.Tag, Me)

        Exit Sub
L0:
        DealError(Err.Description & "  @  adForceNow_Click")
        Resume Next
    End Sub

End Class
