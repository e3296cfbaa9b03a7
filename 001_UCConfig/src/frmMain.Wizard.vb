' Handles part of the main configuration form: filling the area list from the location database
' when a country is picked, marking the PBX and TAPI pages dirty when they are edited, and
' switching between a step-by-step wizard layout and a classic split layout. ShowWizard decides
' which container hosts the page panels and how the Save/Cancel buttons are labelled and ordered.
' ShowWizardPanel hides the page panels, shows the requested one inside pnlFull, clears bDirty and
' passes a page key to ItemClick. State_Updated takes monitor status packets, possibly from
' another thread, and writes status text and timestamped log lines to the matching page. Every
' handler sends errors to DealError and then resumes at the next statement, so a failure skips
' only the statement that failed.
Imports System.Data.OleDb
Imports System.IO
Imports System.ServiceProcess
Imports UCClient

Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In classic mode its height is stretched down to the bottom of the licensing buttons, which
    ''' are hidden in that mode.
    ''' </summary>
    Friend WithEvents pnlRegistered As Panel
    Friend WithEvents grdLicenses As DataGridView
    ''' <summary>
    ''' Receives the timestamped PBX monitor messages that State_Updated writes.
    ''' </summary>
    Friend WithEvents pbxLog As ListBox

    ''' <summary>
    ''' Rebuilds the area list for the chosen country from gLocConn. It keeps only areas that are
    ''' neither non-geographic nor mobile, sorts them by name, and puts back whatever area text the
    ''' user had typed once the list is filled.
    ''' </summary>
    Private Sub siteCountry_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles siteCountry.SelectedIndexChanged
        Dim intIndex As Integer

        On Error GoTo oops

        Dim cmd As OleDbCommand
        Dim dt As OleDbDataReader
        Dim SelCountry As New Location
        SelCountry = CType(siteCountry.SelectedItem, Location)

        cmd = New OleDbCommand("SELECT Area.* FROM Area inner join Country on Area.CountryId=Country.Id where Country.Id=? and not NonGeographic and not Mobile order by Area.Name", gLocConn)
        cmd.Parameters.AddWithValue("@Id", SelCountry.Id)
        dt = cmd.ExecuteReader
        ' Under Resume Next, a failed ExecuteReader leaves dt as Nothing, so this check stops
        ' before the loop tries to read from a null reader.
        If dt Is Nothing Then Exit Sub

        ' Both lists are disabled while the areas load, because the DoEvents calls below would
        ' otherwise let the user change the country again in the middle of the read.
        siteArea.Enabled = False
        siteCountry.Enabled = False

        Dim Loc As Location

        Dim sArea As String = siteArea.Text
        siteArea.Text = QT("Please wait", False, "", "") & "..."
        siteArea.Items.Clear()

        ' Starts with 1001 slots (0 to 1000) and grows by 1000 whenever intIndex passes the upper
        ' bound; intIndex starts at 0 by default.
        Dim Locs(1000) As Location
        While dt.Read()
            Loc = New Location()
            Loc.Id = dt.Item("Id")
            ' Replaces the country-code part of the area code with the country's dialling prefix.
            ' With country Code "33" and Prefix "0", area Code "331" is read from position 3,
            ' giving "1", so Code becomes "01".
            Loc.Code = SelCountry.Prefix & Mid(dt.Item("Code"), Len(SelCountry.Code) + 1)
            Loc.LocalName = dt.Item("LocalName") & ""
            Loc.Name = dt.Item("Name")
            ' An error reading either optional column skips only that assignment and leaves the
            ' property at its default, instead of sending the row to the error handler.
            On Error Resume Next
            Loc.DialingRule = Trim(dt.Item("DialingRule") & "")
            Loc.OverlayCode = Trim(dt.Item("OverlayCode") & "")
            On Error GoTo oops

            ' For country code "1", only the first character of the rule is kept and "X" is
            ' appended. "1NXX" becomes "1X", and an empty rule becomes " X" because the padding
            ' space is taken.
            If SelCountry.Code = "1" Then Loc.DialingRule = Mid(Loc.DialingRule & " ", 1, 1) & "X"

            If intIndex > UBound(Locs) Then ReDim Preserve Locs(intIndex + 1000)
            Locs(intIndex) = Loc
            intIndex += 1
            ' Yields to the message loop every 1000 rows so the form keeps repainting during large
            ' loads.
            If intIndex Mod 1000 = 0 Then System.Windows.Forms.Application.DoEvents()
        End While
        dt.Close()
        cmd.Dispose()
        ' Trims the array to the rows actually read so AddRange gets no Nothing entries; with zero
        ' rows the bound is -1, which gives an empty array.
        ReDim Preserve Locs(intIndex - 1)
        siteArea.Items.AddRange(Locs)

        siteArea.Enabled = True
        ' The area list and its label stay hidden unless there is a real choice; a single area is
        ' selected automatically below.
        lSiteArea.Visible = siteArea.Items.Count > 1
        siteArea.Visible = siteArea.Items.Count > 1
        siteCountry.Enabled = True
        siteArea.Text = sArea
        If siteArea.Items.Count = 1 Then siteArea.SelectedIndex = 0

        Exit Sub
oops:
        DealError(Err.Description & "  @  siteCountry_SelectedValueChanged")
        Resume Next
    End Sub

    ''' <summary>
    ''' Any edit on the PBX page marks the form dirty and enables the PBX button panel. A change of
    ''' pbxDirMode also runs pbxDirMode_SelectedIndexChanged, so both handlers fire for that event.
    ''' </summary>
    Private Sub pbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbxVersion.SelectedIndexChanged,
        pbxPort.TextChanged, pbxMUX.CheckedChanged, pbxUser.TextChanged, pbxAutoCreate.CheckedChanged, pbxPassword.TextChanged,
        pbxLastTrunk.TextChanged, pbxFirstTrunk.TextChanged, pbxIP.TextChanged, pbxTrunk.TextChanged, pbxIP2.TextChanged,
        pbxTsapiServer.TextChanged, pbxTsapiStream.TextChanged, pbxTsapiPassword.TextChanged, pbxTsapiUser.TextChanged, pbxTrunkLength.TextChanged,
        pbxDemoAuto.CheckedChanged, pbxDemoDuration.TextChanged, pbxDemoNumbers.TextChanged, pbxDemoExts.TextChanged,
        pbxFastDevs.TextChanged, pbxAwUser.TextChanged, pbxAwPassword.TextChanged,
        pbxDirectoryUser.TextChanged, pbxDirMode.SelectedIndexChanged
        ' Allow the save button...
        On Error GoTo oops
        bDirty = True
        pbxButtons.Enabled = True
        Exit Sub
oops:
        DealError(Err.Description & "  @  pbx_TextChanged")
        Resume Next
    End Sub

    ''' <summary>
    ''' The directory user box is enabled for every mode whose Id is not "SINGLE", compared
    ''' case-insensitively. Id is read late-bound from SelectedItem; with no item selected the read
    ''' fails and the error goes to DealError.
    ''' </summary>
    Sub pbxDirMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbxDirMode.SelectedIndexChanged
        On Error GoTo oops
        pbxDirectoryUser.Enabled = UCase(pbxDirMode.SelectedItem.Id) <> "SINGLE"
        Exit Sub
oops:
        DealError(Err.Description & "  @  pbxDirMode_SelectedIndexChanged")
        Resume Next
    End Sub

    ''' <summary>
    ''' Runs when a TAPI option check box changes.
    ''' </summary>
    Private Sub tapi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tapNumberName.CheckedChanged, tapRepresentTransfer.CheckedChanged
        ' Allow the save button...
        On Error GoTo oops
        ' Marks unsaved TAPI changes and enables the TAPI button panel so they can be saved.
        bDirty = True
        tapButtons.Enabled = True
        Exit Sub
oops:
        DealError(Err.Description & "  @  tap_TextChanged")
        Resume Next
    End Sub

    ''' <summary>
    ''' Both classic buttons leave the wizard and rebuild the classic split layout.
    ''' </summary>
    Private Sub btnClassic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClassic.Click, btnClassic2.Click
        On Error GoTo oops
        ShowWizard(False)
        Exit Sub

oops:
        DealError(Err.Description & "  @  btnClassic_Click")
        Resume Next
    End Sub

    ''' <summary>
    ''' True hosts the pages in pnlFull at 600x620 with Back/Next buttons. False moves the page
    ''' panels back into the splitter's right pane at 700x570, uses Save/Cancel buttons, and calls
    ''' ItemClick("None").
    ''' </summary>
    Sub ShowWizard(ByVal bShow As Boolean)
        On Error GoTo oops

        bWizard = bShow
        pnlFull.Visible = bWizard
        Splitter.Visible = Not bWizard
        ' The button panels are emptied and refilled so the column order follows the mode: Back
        ' then Next in the wizard, Save then Cancel in classic.
        siteButtons.Controls.Clear()
        pbxButtons.Controls.Clear()
        If bWizard Then
            pbxSave.Text = QT("&Next", True, "", "")
            pbxCancel.Text = QT("&Back", True, "", "")
            pbxSave.Image = My.Resources.Next16
            pbxCancel.Image = My.Resources.Back16
            pnlWizard.Parent = pnlFull
            ShowWizardPanel("WIZARD")
            Me.MinimumSize = New System.Drawing.Size(600, 620)
            Me.Size = New System.Drawing.Size(600, 620)
            ' In the wizard the grids are 30 pixels shorter to leave room for the extension and
            ' licensing buttons, which are only visible in this mode.
            grdDevice_DE.Height = pnlExtensions.Height - 84 - 30
            grdLicenses.Height = licButtons.Top - grdLicenses.Top - 30
            licButtons.Visible = True
            extButtons.Visible = True
            pbxButtons.Controls.Add(pbxCancel, 0, 0)
            pbxButtons.Controls.Add(pbxSave, 1, 0)
            siteButtons.Controls.Add(siteCancel, 0, 0)
            siteButtons.Controls.Add(siteSave, 1, 0)
        Else
            pbxSave.Text = QT("&Save", True, "", "")
            pbxCancel.Text = QT("&Cancel", True, "", "")
            pbxSave.Image = My.Resources.Save16
            pbxCancel.Image = My.Resources.Cancel16
            pnlSite.Parent = Splitter.Panel2
            pnlLicensing.Parent = Splitter.Panel2
            pnlPBX.Parent = Splitter.Panel2
            pnlExtensions.Parent = Splitter.Panel2
            pnlWizard.Parent = Splitter.Panel2
            ItemClick("None")
            grdDevice_DE.Height = pnlExtensions.Height - 84
            pnlRegistered.Height = licButtons.Bottom - pnlRegistered.Top
            licButtons.Visible = False
            extButtons.Visible = False
            Me.MinimumSize = New System.Drawing.Size(700, 570)
            Me.Size = New System.Drawing.Size(700, 570)
            pbxButtons.Controls.Add(pbxSave, 0, 0)
            pbxButtons.Controls.Add(pbxCancel, 1, 0)
            siteButtons.Controls.Add(siteSave, 0, 0)
            siteButtons.Controls.Add(siteCancel, 1, 0)
        End If
        ' The site page buttons copy whatever text and image the PBX buttons now carry, so both
        ' pages always match.
        siteSave.Text = pbxSave.Text
        siteCancel.Text = pbxCancel.Text
        siteSave.Image = pbxSave.Image
        siteCancel.Image = pbxCancel.Image
        Exit Sub
oops:
        DealError(Err.Description & "  @  ShowWizard")
        Resume Next
    End Sub

    Sub ShowWizardPanel(ByVal sPage As String)
        ' Show a specific Wizard panel when we are in Classic mode

        On Error GoTo oops

        If Not Me.Visible Then Me.Show()

        Dim pnlPage As Panel

        ' The listed pages are hidden first. The match below is case-insensitive because sPage is
        ' upper-cased.
        pnlWizard.Visible = False
        pnlSite.Visible = False
        pnlLicensing.Visible = False
        pnlRules.Visible = False
        pnlSessions.Visible = False
        pnlCalls.Visible = False
        pnlPBX.Visible = False
        pnlExtensions.Visible = False
        pnlTrunks.Visible = False
        pnlGroups.Visible = False
        pnlAgents.Visible = False
        pnlCallHistory.Visible = False
        pnlAvailability.Visible = False
        pnlParks.Visible = False

        Select Case UCase(sPage)
            ' The wizard start page returns early, so bDirty is left as it was and ItemClick is
            ' not called.
            Case "WIZARD"
                pnlWizard.Visible = True
                pnlWizard.BringToFront()
                pnlWizard.BackColor = GetBrandingColor("ConfigSectionBackgroundColor", pnlWizard.BackColor)
                Exit Sub
            Case "SITE"
                pnlPage = pnlSite
                ' Device and site pages append the current equipment id to the key given to
                ' ItemClick, as in "SITE:" & gWizardEquipId. The other pages pass their name
                ' unchanged, in the casing the caller used.
                sPage = "SITE:" & gWizardEquipId
                ' If we are in MDI mode, we have a chicken and egg problem
                ' There is no point choosing the language at this point...
                ' Normally, choosing the country would set the language but
                ' we can't do that because in MDI mode we aren't reading the
                ' Config file until after this sub...
                If gRunAsMdi Then
                    lLanguage.Visible = False
                    siteLanguage.Visible = False
                End If
            Case "LICENSING"
                pnlPage = pnlLicensing
            Case "PBX"
                pnlPage = pnlPBX
                sPage = "PBX:" & gWizardEquipId
                ' Replaces the wizard's "&Next" caption, so the PBX page offers Save even during
                ' the wizard.
                pbxSave.Text = QT("Sa&ve", True, "", "")
                pbxSave.Image = My.Resources.Save16
            Case "DEVICESDE"
                pnlPage = pnlExtensions
                sPage = "DEVICESDE:" & gWizardEquipId
            Case "CALLS"
                pnlPage = pnlCalls
            Case "CALLHISTORY"
                pnlPage = pnlCallHistory
            Case "AVAILABILITY"
                pnlPage = pnlAvailability
            Case "SESSIONS"
                pnlPage = pnlSessions
            Case "DEVICESDP"
                pnlPage = pnlParks
                sPage = "DEVICESDP:" & gWizardEquipId
            Case "DEVICESDT"
                pnlPage = pnlTrunks
                sPage = "DEVICESDT:" & gWizardEquipId
            Case "DEVICESDG"
                pnlPage = pnlGroups2
                sPage = "DEVICESDG:" & gWizardEquipId
            Case "DEVICESDA"
                pnlPage = pnlAgents
                sPage = "DEVICESDA:" & gWizardEquipId
            Case "DEVICESDV"
                pnlPage = pnlVirtuals
                sPage = "DEVICESDV:" & gWizardEquipId
            Case "RULES"
                pnlPage = pnlRules
            Case Else
                ' An unknown page name returns with the listed pages hidden and without calling
                ' ItemClick.
                sPage = ""
                Exit Sub
        End Select
        pnlPage.Visible = True
        pnlPage.BringToFront()
        ' Moving the page into pnlFull lets one container host any page, in both wizard and MDI
        ' use.
        pnlPage.Parent = pnlFull

        ' In MDI mode the page is shown on its own in pnlFull with wizard mode turned off. PBX
        ' pages also get a smaller 550x550 window, because the first three letters of "PBX:..."
        ' are "PBX".
        If gRunAsMdi Then
            bWizard = False

            pnlFull.Visible = True
            Splitter.Visible = False

            If Microsoft.VisualBasic.Left(sPage, 3) = "PBX" Then
                Me.MinimumSize = New System.Drawing.Size(500, 500)
                Me.Size = New System.Drawing.Size(550, 550)
            End If
        End If

        ' Cleared before ItemClick, so a newly opened page starts with no unsaved changes.
        bDirty = False

        ItemClick(sPage)

        Exit Sub
oops:
        DealError(Err.Description & "  @  ShowWizardPanel")
        Resume Next

    End Sub

    ''' <summary>
    ''' If the branding text CONFIGLICENCES equals "NONE" in any case, the wizard goes straight to
    ''' Site; the default "*" keeps the Licensing step.
    ''' </summary>
    Private Sub btnWizardNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWizardNext.Click, btnWizardNext2.Click
        ' If we DON'T have a license request module, skip to Site...
        On Error GoTo oops
        If UCase(GetBrandingText("CONFIGLICENCES", "*")) = "NONE" Then
            ShowWizardPanel("Site")
        Else
            ShowWizardPanel("Licensing")
        End If
        Exit Sub
oops:
        DealError(Err.Description & "  @  btnWizardNext_Click")
        Resume Next
    End Sub

    Private Sub extClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles extClose.Click
        On Error GoTo oops

        Close()
        Exit Sub
oops:
        DealError(Err.Description & "  @  extClose_Click")
        Resume Next
    End Sub

    ''' <summary>
    ''' Called with a monitor name and a packet holding State and Text. A call from a thread other
    ''' than the UI thread is re-posted with BeginInvoke and returns at once, so controls are only
    ''' touched on the UI thread.
    ''' </summary>
    Public Sub State_Updated(ByVal sMonitor As String, ByVal Packet As dbPacket)
        ' A new state is available for this monitor
        On Error GoTo oops

        If InvokeRequired Then
            BeginInvoke(New Delegate_State_Updated(AddressOf State_Updated), sMonitor, Packet)
            Exit Sub
        End If

        ' Static keeps the last Text for each monitor name across calls. A repeat of the same text
        ' is blanked, so it still updates the status but is not logged twice.
        Static OldMsg As New dbPacket()
        Dim Msg As String = Packet.Value("Text", Nothing)
        If Msg = OldMsg.Value(sMonitor, Nothing) Then
            Msg = ""
        Else
            OldMsg.Value(sMonitor, Nothing) = Msg
        End If
        ' For monitor names not listed here, only the message is recorded. FEDERATION and ONLINE
        ' update their status without writing a log line.
        Select Case sMonitor
            Case "OCS"
                ocsStatus.Text = QT(CStr(Packet.Value("State", Nothing)), False, "", "")
                If Len(Msg) > 0 Then ocsLog.Items.Add(Format(Now, "HH:mm:ss.f") & "  " & Msg)
            Case "PARTNERGATEWAY"
                parStatus.Text = QT(CStr(Packet.Value("State", Nothing)), False, "", "")
                If Len(Msg) > 0 Then parLog.Items.Add(Format(Now, "HH:mm:ss.f") & "  " & Msg)
            Case "AD"
                adStatus.Text = QT(CStr(Packet.Value("State", Nothing)), False, "", "")
                If Len(Msg) > 0 Then adLog.Items.Add(Format(Now, "HH:mm:ss.f") & "  " & Msg)
            Case "CALENDAR"
                calStatus.Text = QT(CStr(Packet.Value("State", Nothing)), False, "", "")
                If Len(Msg) > 0 Then calLog.Items.Add(Format(Now, "HH:mm:ss.f") & "  " & Msg)
            Case "FEDERATION"
                fedStatus.Text = QT(CStr(Packet.Value("State", Nothing)), False, "", "")
            Case "MATCHING"
                matchStatus.Text = QT(CStr(Packet.Value("State", Nothing)), False, "", "")
                If Len(Msg) > 0 Then matchLog.Items.Add(Format(Now, "HH:mm:ss.f") & "  " & Msg)
            Case "ONLINE"
                onlineStatus.Text = QT(CStr(Packet.Value("State", Nothing)), False, "", "")
            Case "PBX"
                ' The raw state is kept in Tag while Text shows the translated form, so the
                ' start/stop test uses the untranslated value.
                pbxStatus.Tag = Packet.Value("State", Nothing)
                pbxStatus.Text = QT(CStr(pbxStatus.Tag), False, "", "")
                ' Under TAPI branding, the start/stop and force-directory buttons are left as they
                ' are.
                If GetBrandingText("ConfigSections", "") = "TAPI" Then
                    ' No start/stop in setup UI
                ElseIf InStr("OFFLINE,UNKNOWN", CType(pbxStatus.Tag, String), CompareMethod.Text) > 0 Then
                    pbxStopStart.Text = QT("S&tart", True, "", "")
                    pbxStopStart.Image = My.Resources.Play16
                    pbxBtnForceDir.Enabled = False
                Else
                    pbxStopStart.Text = QT("S&top", True, "", "")
                    pbxStopStart.Image = My.Resources.Stop16
                    pbxBtnForceDir.Enabled = True
                End If
                If Len(Msg) > 0 Then pbxLog.Items.Add(Format(Now, "HH:mm:ss.f") & "  " & Msg)

            Case "REC"
                recStatus.Tag = Packet.Value("State", Nothing)
                recStatus.Text = QT(CStr(recStatus.Tag), False, "", "")
                ' Uses the same stopped-state test as the PBX case, but without the TAPI exception
                ' or the force-directory button.
                If InStr("OFFLINE,UNKNOWN", CType(recStatus.Tag, String), CompareMethod.Text) > 0 Then
                    recStopStart.Text = QT("S&tart", True, "", "")
                    recStopStart.Image = My.Resources.Play16
                Else
                    recStopStart.Text = QT("S&top", True, "", "")
                    recStopStart.Image = My.Resources.Stop16
                End If
        End Select

        Exit Sub
oops:
        DealError(Err.Description & "  @  State_Updated")
        Resume Next
    End Sub

End Class
