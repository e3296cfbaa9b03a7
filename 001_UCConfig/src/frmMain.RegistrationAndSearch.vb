' Handles licence registration, bulk actions on the AD grid and live filtering of the form's list
' grids. Online registration runs in three steps: licRegisterWeb_Click validates the fields and
' packs them into a dbValues. LicenseWeb then runs on a thread-pool thread and calls the
' registration service, and LicenseWebResult restores the UI on the form's thread through
' BeginInvoke. Phone registration instead takes an unlock code from a dialog and checks it locally
' with ValidateLicense. ts_SearchChanged serves every toolbar search box and finds the grid to
' filter from the sender's name.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub licRegisterWeb_Click(sender As Object, e As EventArgs) Handles licRegisterWeb.Click
        On Error GoTo ErrHandler
        Dim sMsg As String
        Dim oValues As New UCClient.dbValues

        ' The serial is upper-cased before it is read into oValues and before the "TRIAL" checks
        ' in this method and in LicenseWebResult.
        licSerial.Text = UCase(licSerial.Text)

        ' In TAPI configuration every address field gets the same placeholder, so
        ' ValidateLicenseFields and the confirmation prompt are skipped.
        If (gTapiConfig = True) Then
            licCustomer.Text = "TAPI Trial"
            licAddress.Text = "TAPI Trial"
            licAddress2.Text = "TAPI Trial"
            licTown.Text = "TAPI Trial"
            licProvince.Text = "TAPI Trial"
            licAddress.Text = "TAPI Trial"
            licCustomer.Text = "TAPI Trial"
            licPostalcode.Text = "TAPI Trial"
            licCountry.Text = "TAPI Trial"
            licTelephone.Text = "TAPI Trial"
            licEmail.Text = "TAPI Trial"
        Else
            If ValidateLicenseFields() = False Then
                Exit Sub
            End If

            ' The confirmation appears only while the product is unregistered. Once registered,
            ' the button refreshes licences without asking.
            If m_Registered = False Then
                sMsg = QT("You are about to register. It is essential that the registration information is correct.  Please confirm this information or press 'Cancel' and correct it:")
                sMsg = sMsg & Chr(13) & Chr(10) & Chr(13) & Chr(10) & QT("Customer name") & ": " & vbTab & licCustomer.Text
                sMsg = sMsg & Chr(13) & Chr(10) & QT("Contact") & ": " & vbTab & vbTab & licContact.Text
                sMsg = sMsg & Chr(13) & Chr(10) & QT("Telephone") & ": " & vbTab & licTelephone.Text

                If MsgBox(sMsg, MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2, gAppDisplayName) <> MsgBoxResult.Ok Then
                    ' A cancelled trial registration clears the "TRIAL" serial so the field
                    ' returns to empty.
                    If licSerial.Text = "TRIAL" Then licSerial.Text = ""
                    Exit Sub
                End If

                licRegisterPhone.Enabled = False
                licRegisterTrial.Enabled = False
            End If
        End If

        ' The serial stays locked while the request is in flight. LicenseWebResult unlocks it only
        ' when the request fails.
        licSerial.ReadOnly = True

        ' The button is disabled here and re-enabled by LicenseWebResult, which stops a second
        ' request starting while one is pending.
        sender.Enabled = False
        sender.Text = QT("Please wait") & "..."

        oValues.Value("Customer") = Trim(licCustomer.Text)
        oValues.Value("Address") = Trim(licAddress.Text)
        oValues.Value("Address2") = Trim(licAddress2.Text)
        oValues.Value("Town") = Trim(licTown.Text)
        oValues.Value("Province") = Trim(licProvince.Text)
        oValues.Value("PostalCode") = Trim(licPostalcode.Text)
        ' Country is sent from Tag rather than Text, so the server receives the code stored there,
        ' not the displayed name.
        oValues.Value("Country") = licCountry.Tag
        oValues.Value("Contact") = Trim(licContact.Text)
        oValues.Value("Telephone") = Trim(licTelephone.Text)
        oValues.Value("Email") = Trim(licEmail.Text)
        oValues.Value("Serial") = Trim(licSerial.Text)
        oValues.Value("Maintainer") = Trim(licMaintName.Text)
        oValues.Value("PbxMac") = Trim(licPbxMac.Text)

        ' oValues is handed to the worker and not touched again here. The worker adds Result and
        ' Description and passes the same object back to LicenseWebResult.
        System.Threading.ThreadPool.QueueUserWorkItem(AddressOf LicenseWeb, oValues)

        Exit Sub

ErrHandler:
        DealError(Err.Description & "  @  licRegisterWeb_Click")
        Resume Next
    End Sub

    ''' <summary>
    ''' Gets an unlock code through frmLicense.ShowRegister and checks it locally, with no network
    ''' call.
    ''' </summary>
    Private Sub licRegisterPhone_Click(sender As Object, e As EventArgs) Handles licRegisterPhone.Click
        On Error GoTo ErrHandler
        Dim sMsg As String
        Dim oParams As New UCClient.dbPacket
        Dim oDlg As New frmLicense

        If gTapiConfig = False Then
            If ValidateLicenseFields = False Then
                Exit Sub
            End If

            licSerial.Text = UCase(licSerial.Text)

            ' The confirmation prompt depends on the sender's name, so it appears only when this
            ' button raised the event.
            If (UCase(sender.name) = "LICREGISTERPHONE") Then
                sMsg = QT("You are about to register. It is essential that the registration information is correct.  Please confirm this information or press 'Cancel' and correct it:")
                sMsg = sMsg & Chr(13) & Chr(10) & Chr(13) & Chr(10) & QT("Customer name") & ": " & vbTab & licCustomer.Text
                sMsg = sMsg & Chr(13) & Chr(10) & QT("Contact") & ": " & vbTab & vbTab & licContact.Text
                sMsg = sMsg & Chr(13) & Chr(10) & QT("Telephone") & ": " & vbTab & licTelephone.Text

                If MsgBox(sMsg, MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2, gAppDisplayName) <> MsgBoxResult.Ok Then
                    Exit Sub
                End If
            End If
        End If

        oParams.Value("Serial") = licSerial.Text

        ' ShowRegister returns Nothing when the dialog is cancelled. Otherwise it returns a packet
        ' holding Serial and Unlock, and the serial may have been edited in the dialog.
        oParams = oDlg.ShowRegister(oParams)
        If oParams Is Nothing Then Exit Sub

        If ValidateLicense(oParams.Value("Serial"), oParams.Value("Unlock")) = False Then
            ' A rejected code writes the dialog's serial back to the form so the user can retry
            ' without typing it again.
            licSerial.Text = oParams.Value("Serial")
            MsgBox(QT("An invalid unlock code was entered. Please try again."), MsgBoxStyle.Exclamation, gAppDisplayName)
        Else
            MsgBox(QT("License code accepted"), MsgBoxStyle.Information, gAppDisplayName)
            bDirty = False
            ' Clearing bDirty before ItemClick lets the current page reload from the new licence
            ' state.
            ItemClick(m_CurrentPage)
        End If

        Exit Sub

ErrHandler:
        DealError(Err.Description & "  @  licRegisterPhone_Click")
        Resume Next
    End Sub

    ''' <summary>
    ''' Runs off the UI thread, so it must not touch controls directly. Its result reaches the UI
    ''' only through BeginInvoke.
    ''' </summary>
    Public Sub LicenseWeb(ByVal state As Object)
        On Error GoTo ErrHandler
        Dim oManager As New GalnotecReg.GalnotecReg
        Dim aResult() As String
        Dim sLicense As String
        Dim oValues As UCClient.dbValues = state
        ' The reseller id is gEnterpriseId with its hyphens removed, cut to 12 characters and
        ' upper-cased, e.g. "1234-5678-9abc-def0" becomes "123456789ABC".
        Dim sReseller As String = UCase(Mid(Replace(gEnterpriseId, "-", ""), 1, 12))
        Dim sPartner As String = GetBrandingText("PartnerId")

        oManager.AllowAutoRedirect = True

        ReDim aResult(0)
        aResult = oManager.RegisterUC(oValues.Value("Serial"), oValues.Value("Customer"), oValues.Value("Contact"), oValues.Value("Address"), oValues.Value("Address2"), oValues.Value("Town"), oValues.Value("PostalCode"), oValues.Value("Country"), oValues.Value("Telephone"), oValues.Value("Email"), oValues.Value("Maintainer"), sReseller, sPartner, "3.0." & 13 & "." & 18239 & "", oValues.Value("Province"), oValues.Value("PbxMac"))

        ' Each 16-character entry is treated as a licence code and must pass ValidateLicense
        ' against the serial. One failure replaces the whole array with a single "#"-prefixed
        ' message.
        For Each sLicense In aResult
            If Len(sLicense) = 16 Then
                If ValidateLicense(oValues.Value("Serial"), sLicense) = False Then
                    ReDim aResult(0)
                    aResult(0) = "#" & QT("There was a problem.") & " " & QT("Please use one of the other registration methods instead.")
                End If
            End If
        Next

        ' Success means the first element is a 16-character code. Any other first element is taken
        ' as a message, with "#" removed, and a missing or empty array is treated as an
        ' unreachable server.
        If aResult.Length >= 1 AndAlso aResult(0) Is Nothing = False Then
            If Len(aResult(0)) = 16 Then
                oValues.Value("Result") = "SUCCESS"
            Else
                oValues.Value("Result") = "FAIL"
                oValues.Value("Description") = QT(Replace(aResult(0), "#", ""))
            End If
        Else
            oValues.Value("Result") = "FAIL"
            oValues.Value("Description") = QT("There was a problem contacting the registration server.")
        End If

        ' BeginInvoke marshals LicenseWebResult onto the form's thread without blocking this
        ' worker.
        Me.BeginInvoke(New Delegate_LicenseWebResult(AddressOf LicenseWebResult), oValues)

        Exit Sub

ErrHandler:
        DealError(Err.Description & "  @  LicenseWeb")
        Resume Next
    End Sub

    Public Sub LicenseWebResult(ByVal xValues As UCClient.dbValues)
        On Error GoTo ErrHandler

        ' The final text is "Register &online", the last value assigned to the button.
        licRegisterWeb.Text = QT("&Refresh licenses", True)
        licRegisterWeb.Enabled = True
        licRegisterWeb.Text = QT("Register &online", True)
        licRegisterTrial.Text = QT("&Register for trial", True)

        If xValues.Value("Result") <> "SUCCESS" Then
            ' Calling lic_TextChanged with Nothing arguments re-runs its handling for the restored
            ' fields after a failure.
            lic_TextChanged(Nothing, Nothing)

            MsgBox(xValues.Value("Description") & Chr(13) & Chr(10) & Chr(13) & Chr(10) & QT("Please use one of the other registration methods instead."), MsgBoxStyle.Exclamation, gAppDisplayName)
            licSerial.ReadOnly = False

            If licSerial.Text = "TRIAL" Then licSerial.Text = ""
            Exit Sub
        Else
            bDirty = False
            ItemClick(m_CurrentPage)
        End If

        Exit Sub

ErrHandler:
        DealError(Err.Description & "  @  LicenseWebResult")
        Resume Next
    End Sub

    Private Sub pbxPicture_Resize(sender As Object, e As EventArgs) Handles pbxPicture.Resize
        On Error GoTo ErrHandler
        ' Images shrink to fit below 200 pixels of width and are centred without scaling above
        ' that, e.g. a width of 150 gives Zoom.
        pbxPicture.SizeMode = IIf(pbxPicture.Width < 200, PictureBoxSizeMode.Zoom, PictureBoxSizeMode.CenterImage)
        Exit Sub
ErrHandler:
        DealError(Err.Description & "  @  pbxPicture_Resize")
        Resume Next
    End Sub

    Private Sub tsAD_ButtonClick(ByVal sender As Object, ByVal sButton As String) Handles tsAD.ButtonClick
        On Error GoTo ErrHandler
        Dim oAction As UCClient.dbPacket
        tsAD.Enabled = False
        ' Walks backwards because RemoveAt shifts the rows above the removed index down by one.
        ' The selection is taken first: removing a row moves the current row, and its selection.
        Dim bSelected() As Boolean = grdAD.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Selected).ToArray
        For i As Integer = grdAD.Rows.Count - 1 To 0 Step -1
            If grdAD.Rows(i).Visible = False Then Continue For
            If bSelected(i) = False Then Continue For

            ' REMOVE just drops selected visible rows. DOSELECTED runs each row's Tag packet
            ' through DoAction.
            Select Case UCase(sButton)
                Case "REMOVE"
                    grdAD.Rows.RemoveAt(i)

                Case "DOSELECTED"
                    oAction = grdAD.Rows(i).Tag
                    Dim sResult As String = DoAction(oAction)
                    ' A non-empty DoAction result is shown in the last column and the row stays
                    ' for review. An empty result counts as done and the row is removed.
                    If Len(sResult) > 0 Then
                        grdAD.Rows(i).Cells(grdAD.ColumnCount - 1).Value = sResult
                        grdAD.Rows(i).Selected = False
                    Else
                        grdAD.Rows.RemoveAt(i)
                    End If

            End Select

            ' DoEvents keeps the form repainting between row actions. tsAD stays disabled
            ' meanwhile, so the toolbar cannot start another run.
            Application.DoEvents()
        Next
        grdAD.ClearSelection()
        tsAD.Enabled = True

        Exit Sub
ErrHandler:
        DealError(Err.Description & "  @  tsAD_ButtonClick")
        Resume Next
    End Sub

    ''' <summary>
    ''' Returns an empty string on success and a message otherwise, which is the contract
    ''' tsAD_ButtonClick relies on to keep or remove rows.
    ''' </summary>
    Public Function DoAction(ByVal xAction As UCClient.dbPacket) As String
        On Error GoTo ErrHandler
        Dim sObjectID As String = xAction.Value("Id")
        Dim sField As String = xAction.Value("Field")

        ' A packet without an Id, or with an unknown Action, returns the localized "Error" text,
        ' so the row stays in the grid.
        If Len(sObjectID) = 0 Then
            Return QT("Error", False)
        End If

        Select Case UCase(xAction.Value("Action"))
            Case "CHANGEAD"
                ' The AD change uses the credentials currently typed in ad2Username and
                ' ad2Password. Whatever SetADField returns becomes the row's result.
                Return AD.SetADField(ad2Username.Text, ad2Password.Text, sObjectID, sField, xAction.Value("NewValue"))

            Case "CHANGEUC"
                ' The UC change writes the single named field on the DEVICE record whose Id
                ' matches, and then reports success.
                Dim oValues As New UCClient.dbValues
                oValues.Value(sField) = xAction.Value("NewValue")
                gSession.dbSet("DEVICE", New UCClient.dbFilter("Id", sObjectID), oValues)
                Return ""
        End Select

        Return QT("Error", False)

ErrHandler:
        DealError(Err.Description & "  @  DoAction")
        Resume Next
    End Function
    Private Sub ts_SearchChanged(ByVal sender As Object, ByVal sText As String) Handles tsComputer_PM.SearchChanged, tsCall.SearchChanged, tsDevice_DA.SearchChanged, tsDevice_DE.SearchChanged, tsDevice_DF.SearchChanged, tsDevice_DG.SearchChanged, tsDevice_DS.SearchChanged, tsDevice_DT.SearchChanged, tsDevice_DP.SearchChanged, tsDevice_DV.SearchChanged, tsGroup.SearchChanged, tsPackage_PC.SearchChanged, tsPolicy.SearchChanged, tsUserProfile.SearchChanged, tsSession.SearchChanged, tsAvailability.SearchChanged, tsUser.SearchChanged, tsComputer_PC.SearchChanged, tsFederation.SearchChanged, tsAddressBook.SearchChanged, tsTenant.SearchChanged, tsMatching.SearchChanged, tsGeoLocation.SearchChanged, tsRule.SearchChanged, tsCallHistory.SearchChanged, tsAD.SearchChanged
        On Error GoTo ErrHandler
        Dim oGrid As DataGridView
        Dim bMatch As Boolean

        ' The grid is picked from the sender's name minus its two-character prefix, e.g.
        ' tsDevice_DA gives "DEVICE_DA". MATCHING maps to grdChannel, and the call lists use their
        ' controls' inner grids.
        Select Case UCase(Mid(sender.name, 3))
            Case "USER" : oGrid = grdUser
            Case "TENANT" : oGrid = grdTenant
            Case "GROUP" : oGrid = grdGroup
            Case "POLICY" : oGrid = grdPolicy
            Case "DEVICE_DA" : oGrid = grdDevice_DA
            Case "DEVICE_DE" : oGrid = grdDevice_DE
            Case "DEVICE_DF" : oGrid = grdDevice_DF
            Case "DEVICE_DG" : oGrid = grdDevice_DG
            Case "DEVICE_DS" : oGrid = grdDevice_DS
            Case "DEVICE_DT" : oGrid = grdDevice_DT
            Case "DEVICE_DP" : oGrid = grdDevice_DP
            Case "DEVICE_DV" : oGrid = grdDevice_DV
            Case "COMPUTER_PC" : oGrid = grdComputer_PC
            Case "COMPUTER_PM" : oGrid = grdComputer_PM
            Case "PACKAGE_PC" : oGrid = grdPackage_PC
            Case "USERPROFILE" : oGrid = grdUserProfile
            Case "CALL" : oGrid = lstCalls.Grid
            Case "CALLHISTORY" : oGrid = lstCallHistory.Grid
            Case "AVAILABILITY" : oGrid = grdAvailability
            Case "SESSION" : oGrid = grdSession
            Case "ADDRESSBOOK" : oGrid = grdAddressBook
            Case "MATCHING" : oGrid = grdChannel
            Case "FEDERATION" : oGrid = grdFederation
            Case "GEOLOCATION" : oGrid = grdGeoLocation
            Case "RULE" : oGrid = grdRule
            Case "AD" : oGrid = grdAD
        End Select

        ' A sender that matches no case leaves oGrid unset, and the method exits without
        ' filtering.
        If oGrid Is Nothing Then Exit Sub

        For Each oRow As DataGridViewRow In oGrid.Rows
            ' Empty text and the upper-cased placeholder prompt both show every row.
            If Len(sText) = 0 Or sText = UCase(QT("(ENTER SEARCH TEXT)")) Then
                oRow.Visible = True
            ElseIf sText = "ENABLED" Then
                ' The ENABLED keyword filters on a column named from the same suffix, e.g. tsUser
                ' reads colUSERDisabled, and shows rows where IsFalse holds for it.
                oRow.Visible = IsFalse(oRow.Cells("col" & UCase(Mid(sender.name, 3)) & "Disabled").Value)
            Else
                bMatch = False
                For iField As Integer = 0 To oGrid.ColumnCount - 1
                    If oGrid.Columns(iField).Visible = False Then Continue For
                    If oRow.Cells(iField).Value Is Nothing Then Continue For
                    ' Matching is a case-insensitive substring test over visible, non-empty cells
                    ' only. The first hit ends the column scan.
                    If InStr(oRow.Cells(iField).Value.ToString, sText, CompareMethod.Text) Then bMatch = True : Exit For
                Next
                oRow.Visible = bMatch
            End If

            ' Hidden rows are deselected so the selection-based actions in tsAD_ButtonClick never
            ' act on rows the user cannot see.
            If oRow.Visible = False Then oRow.Selected = False
        Next

        Exit Sub

ErrHandler:
        DealError(Err.Description & "  @  ts_SearchChanged")
        Resume Next
    End Sub

End Class
