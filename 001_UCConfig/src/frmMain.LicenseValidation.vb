Imports UCClient
Imports UCClient.Common
Imports UCClientUi.UcFile
Imports System.IO
Imports System.Reflection.Assembly
Imports System.Diagnostics.FileVersionInfo
Imports UCClientUi.UI.Components

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Registers the product from this form: ValidateLicense turns a serial and an unlock code into
    ''' a product name, version and expiry, then saves both the customer details and the license set
    ''' through gSession. An unlock code either matches a built-in code, starts with TRIALTRIAL, or
    ''' is 16 hex digits decrypted with RC2 under a key built from the serial and gEnterpriseId. As
    ''' each registration field changes, the serial's check character is tested and the buttons and
    ''' bDirty are updated. Release deletes the stored license and clears the serial; trial
    ''' registration fills in TRIAL and reuses the web registration handler.
    ''' </summary>
    Friend WithEvents licAddress As System.Windows.Forms.TextBox
    Friend WithEvents licCustomer As System.Windows.Forms.TextBox
    Friend WithEvents licTelephone As System.Windows.Forms.TextBox
    Friend WithEvents licContact As System.Windows.Forms.TextBox
    Friend WithEvents licRegisterTrial As System.Windows.Forms.Button
    Friend WithEvents licRegisterPhone As System.Windows.Forms.Button
    Friend WithEvents licRegisterWeb As System.Windows.Forms.Button
    Friend WithEvents licRelease As System.Windows.Forms.Button
    Friend WithEvents licSerial As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Label, not a PictureBox: only its Image is set, to a tick, a cross or Nothing.
    ''' </summary>
    Friend WithEvents picSerialValid As System.Windows.Forms.Label

    Public Function ValidateLicense(sSerial As String, sUnlock As String) As Boolean
        ' On any error the L0 handler reports it tagged with the method name and resumes at the
        ' next statement, so a bad unlock code or failed decrypt does not stop the method.
        On Error GoTo L0
        GoTo L1
L0:     DealError(Err.Description & "  @  ValidateLicense")
        Resume Next
L1:
        Dim sLicense As String
        Dim sVersion As String
        Dim lExpiry As System.DateTime
        Dim sDecode As String
        Dim nExpiry As Integer
        Dim sKey As String
        Dim oParams As dbValues

        sDecode = ""
        sKey = UCase(Mid(Replace(basUCConfig.gEnterpriseId, "-", ""), 1, 12))
        oParams = New dbValues
        Dim IV(0 To 7) As Byte
        Dim InputData(0 To 7) As Byte
        Dim OutputData(0 To 7) As Byte
        Dim G As System.Security.Cryptography.RC2 = System.Security.Cryptography.RC2.Create
        Dim TrDn As System.Security.Cryptography.ICryptoTransform
        Dim MSDn As MemoryStream
        Dim CSDn As System.Security.Cryptography.CryptoStream
        Dim I As Integer

        '  This code checks for hardcoded license requests

        nExpiry = DateDiff(DateInterval.Day, #1/1/2000#, [Now]) + 7
        OutputData(6) = Int(nExpiry / 256)
        OutputData(7) = nExpiry Mod 256

        If sUnlock = "0101010101010101" Then
            nExpiry = DateDiff(DateInterval.Day, #1/1/2000#, [Now]) + 3
            sLicense = "UCL010" & ChrW(Int(nExpiry / 256)) & ChrW(nExpiry Mod 256)
        ElseIf sUnlock = "0202020202020202" Then
            nExpiry = DateDiff(DateInterval.Day, #1/1/2000#, [Now]) + 3
            sLicense = "TAP030" & ChrW(Int(nExpiry / 256)) & ChrW(nExpiry Mod 256)
        ElseIf sUnlock = "0101020203030404" Then
            nExpiry = DateDiff(DateInterval.Day, #1/1/2000#, [Now]) + 3
            sLicense = "PRE030" & ChrW(Int(nExpiry / 256)) & ChrW(nExpiry Mod 256)
        ElseIf sUnlock = "0303030303030303" Then
            nExpiry = DateDiff(DateInterval.Day, #1/1/2000#, [Now]) + 3
            sLicense = "CRM030" & ChrW(Int(nExpiry / 256)) & ChrW(nExpiry Mod 256)
        ElseIf sUnlock = "0505050505050505" Then
            nExpiry = DateDiff(DateInterval.Day, #1/1/2000#, [Now]) + 3
            sLicense = "OPS002" & ChrW(Int(nExpiry / 256)) & ChrW(nExpiry Mod 256)

        ElseIf sUnlock = "0606060606060606" Then
            nExpiry = DateDiff(DateInterval.Day, #1/1/2000#, [Now]) + 3
            sLicense = "MOB005" & ChrW(Int(nExpiry / 256)) & ChrW(nExpiry Mod 256)

        ElseIf sUnlock = "0808080808080808" Then
            nExpiry = DateDiff(DateInterval.Day, #1/1/2000#, [Now]) + 3
            sLicense = "MAT030" & ChrW(Int(nExpiry / 256)) & ChrW(nExpiry Mod 256)

        ElseIf UCase(Mid(sUnlock, 1, 10)) = "TRIALTRIAL" Then
            nExpiry = DateDiff(DateInterval.Day, #1/1/2000#, [Now]) + 7
            ' The product code is taken from characters 11-13 and the version from characters
            ' 14-16, zero-padded to three digits. For example TRIALTRIALCRM5 gives CRM005.
            sLicense = Mid(sUnlock, 11, 3) & Strings.Right("000" & Val(Mid(sUnlock, 14, 3)), 3) & ChrW(Int(nExpiry / 256)) & ChrW(nExpiry Mod 256)
        ElseIf sUnlock = "0001027200231172" Then
            sLicense = "UCL032" & Chr(0) & Chr(0)
        ElseIf sUnlock = "0023117200010272" Then
            sLicense = "OUT016" & Chr(0) & Chr(0)
        ElseIf sUnlock = "0001019400010194" Then
            sLicense = "DIA030" & Chr(0) & Chr(0)
        ElseIf sUnlock = "0094010100940101" Then
            sLicense = "PRE030" & Chr(0) & Chr(0)
        ElseIf sUnlock = "0020109500190599" Then
            sLicense = "CRM016" & Chr(0) & Chr(0)
        ElseIf sUnlock = "0019059900201095" Then
            sLicense = "OCS001" & Chr(0) & Chr(0)
        ElseIf sUnlock = "0024081100240811" Then
            sLicense = "OPS030" & Chr(0) & Chr(0)
        ElseIf sUnlock = "0011082400110824" Then
            sLicense = "MOB030" & Chr(0) & Chr(0)
        ElseIf sUnlock = "0028081100280811" Then
            sLicense = "MAT001" & Chr(0) & Chr(0)
        ElseIf sUnlock = "0040584000405840" Then
            sLicense = "SDK001" & Chr(0) & Chr(0)
        ElseIf sUnlock = "0034688600346886" Then
            sLicense = "ACD001" & Chr(0) & Chr(0)
        ElseIf sUnlock = "TAPTEPTIPTOPTUP0" Then
            sLicense = "TAP032" & Chr(0) & Chr(0)

        Else
            ' 16 ASCII characters make the 128-bit key: the first 8 characters of the serial,
            ' padded with zeros when it is short, then characters 3-10 of the dash-free enterprise
            ' id. The input is exactly one 8-byte block, so no padding is used.
            G.KeySize = 128
            G.Padding = System.Security.Cryptography.PaddingMode.None
            G.Key = System.Text.Encoding.ASCII.GetBytes(Mid(sSerial & "0000", 1, 8) & Mid(sKey, 3, 8))
            G.IV = IV
            TrDn = G.CreateDecryptor
            For I = 0 To 7
                ' Each pair of hex digits in the unlock code becomes one cipher byte. A non-hex
                ' pair raises an error that the handler reports before it carries on.
                InputData(I) = Byte.Parse(Mid(sUnlock, I * 2 + 1, 2), System.Globalization.NumberStyles.HexNumber)
            Next

            MSDn = New MemoryStream(InputData)
            CSDn = New System.Security.Cryptography.CryptoStream(MSDn, TrDn, System.Security.Cryptography.CryptoStreamMode.Read)
            CSDn.Read(OutputData, 0, 8)
            CSDn.FlushFinalBlock()

            sLicense = System.Text.Encoding.Default.GetString(OutputData)
        End If

        ' The decoded 8 characters are laid out as: 3-character product code, 3-character version,
        ' then 2 expiry bytes.
        sVersion = Mid(sLicense, 4, 3)
        nExpiry = AscW(Mid(sLicense, 7, 1) & Chr(0)) * 256 + AscW(Mid(sLicense, 8, 1) & Chr(5))
        ' The expiry always comes from OutputData bytes 6-7, high byte first.
        nExpiry = OutputData(6) * 256 + OutputData(7)

        ' Maps the product code to the stored license name. Several entries also accept a zero in
        ' place of the letter O.
        Select Case Mid(sLicense, 1, 3)
            Case "UCL" : sLicense = "CLIENT"
            Case "TAP" : sLicense = "TAPI"
            Case "MAT" : sLicense = "MATCHING"
            Case "0UT", "OUT" : sLicense = "OUTLOOK"
            Case "IMP" : sLicense = "IMPORT"
            Case "0CS", "OCS" : sLicense = "OCS"
            Case "AD" : sLicense = "AD"
            Case "PRE" : sLicense = "PRESENCE"
            Case "OPS", "0PS" : sLicense = "OPERATOR"
            Case "ADV" : sLicense = "ADVANCED"
            Case "MOB", "M0B" : sLicense = "MOBILE"
            Case "CRM", "SDK", "ACD", "PXP", "PBX", "FED" : sLicense = Mid(sLicense, 1, 3)
            Case "CAL" : sLicense = "CALENDAR"
            Case "DIR" : sLicense = "DIRECTORY"
            Case "ASS" : sLicense = "ASSURANCE"
            Case "TEN" : sLicense = "TENANT"
            Case "VIR" : sLicense = "VIRTUAL"
            Case "SOF", "S0F" : sLicense = "SOFTPHONE"
            Case "CHA" : sLicense = "CHARTING"

            Case Else
                ' Codes beginning with V are version licenses, whose version is characters 2-3.
                ' Any other unknown code returns False, and nothing is saved.
                If Strings.Left(sLicense, 1) = "V" Then
                    sVersion = Mid(sLicense, 2, 2)
                    sLicense = "VERSION"
                Else
                    ValidateLicense = False
                    Exit Function
                End If
        End Select

        ' A zero expiry counts as no expiry. lExpiry then stays Date.MinValue, and the Expires
        ' value is stored as an empty string.
        If nExpiry Then
            lExpiry = DateAdd(DateInterval.Day, nExpiry, #1/1/2000#)
        End If

        oParams("Customer") = Trim(Me.licCustomer.Text)
        oParams("Address") = Trim(Me.licAddress.Text)
        oParams("Address2") = Trim(Me.licAddress2.Text)
        oParams("Town") = Trim(Me.licTown.Text)
        oParams("Province") = Trim(Me.licProvince.Text)
        oParams("PostalCode") = Trim(Me.licPostalcode.Text)
        oParams("Contact") = Trim(Me.licContact.Text)
        ' Country comes from the control's Tag, not its Text.
        oParams("Country") = Trim(Me.licCountry.Tag)
        oParams("Email") = Trim(Me.licEmail.Text)
        oParams("Telephone") = Trim(Me.licTelephone.Text)
        oParams("Maintainer") = Trim(Me.licMaintName.Text)
        oParams("PbxMac") = Trim(Me.licPbxMac.Text)
        oParams("Serial") = Trim(sSerial)

        If lExpiry <> Date.MinValue Then sDecode = Format(lExpiry, "yyMMdd")

        ' The registration record is written every time a license validates, whatever the product.
        Call gSession.dbSet("SYSTEMPAGE", _
            New dbFilter("ID=REGISTRATION"), _
            oParams, _
            New dbOptions("CanCreate"))

        ' gLicenses collects every product validated so far. It is created on first use, so
        ' licenses validated earlier stay in it.
        If gLicenses Is Nothing Then gLicenses = New dbPacket("Values")
        gLicenses("Licenses\" & sLicense & "\Value") = sVersion
        gLicenses("Licenses\" & sLicense & "\Expires") = sDecode

        ' Stores a hash of the enterprise id, version and expiry, joined with slashes, next to the
        ' values it covers.
        gLicenses("Licenses\" & sLicense & "Validation") = EncodeHash(gEnterpriseId & "/" & sVersion & "/" & sDecode)

        ' The whole gLicenses packet is written as XML to the LICENSE record, so every license
        ' held so far is saved again together.
        Call gSession.dbSet("SYSTEMPAGE", New dbFilter("ID=LICENSE"), gLicenses.XmlElement(""), New dbOptions("CanCreate"))

        Return True
    End Function

    Private Sub lic_TextChanged(sender As Object, e As System.EventArgs) Handles licAddress.TextChanged, licCustomer.TextChanged, licTelephone.TextChanged, licContact.TextChanged, licSerial.TextChanged, licMaintName.TextChanged, licEmail.TextChanged, licCountry.SelectedIndexChanged, licAddress2.TextChanged, licPbxMac.TextChanged, licPostalcode.TextChanged, licProvince.TextChanged, licTown.TextChanged
        On Error GoTo L0
        GoTo L1
L0:     DealError(Err.Description & "  @  btnLic_Click")
        Resume Next
L1:
        ' The check character is computed over the first seven characters, weighted 1,3,1,3,1,3,1
        ' by their 1-based position in the 35-character alphabet, with no zero. The sum mod 35,
        ' plus 1, must equal the position of the eighth character. For example, 1111111 sums to
        ' 13, giving 14, so 1111111E is valid. Comparison ignores case.
        If Len(Trim(licSerial.Text)) = 8 Then
            Dim nStart As Integer = InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(licSerial.Text, 1, 1), CompareMethod.Text)
            nStart += InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(licSerial.Text, 2, 1), CompareMethod.Text) * 3
            nStart += InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(licSerial.Text, 3, 1), CompareMethod.Text)
            nStart += InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(licSerial.Text, 4, 1), CompareMethod.Text) * 3
            nStart += InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(licSerial.Text, 5, 1), CompareMethod.Text)
            nStart += InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(licSerial.Text, 6, 1), CompareMethod.Text) * 3
            nStart += InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(licSerial.Text, 7, 1), CompareMethod.Text)
            nStart = (nStart Mod 35) + 1
            If nStart = InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(licSerial.Text, 8, 1), CompareMethod.Text) Then
                picSerialValid.Image = My.Resources.Tick16
            Else
                picSerialValid.Image = My.Resources.Cross16
            End If
        ElseIf Len(Trim(licSerial.Text)) > 0 Then
            ' A non-empty serial that is not 8 characters long clears the icon. An empty serial
            ' leaves the icon as it was.
            picSerialValid.Image = Nothing
        End If
        bDirty = True
        Me.licRegisterPhone.Enabled = True
        ' Trial registration is offered only when the serial is empty or exactly TRIAL, and only
        ' while m_Registered is not set. Release is shown only while m_Registered is set.
        Me.licRegisterTrial.Enabled = (Len(Trim(licSerial.Text)) = 0) Or (licSerial.Text = "TRIAL")
        Me.licRegisterWeb.Enabled = True
        Me.licRegisterTrial.Visible = Not m_Registered
        Me.licRelease.Visible = m_Registered

    End Sub

    Private Sub licRelease_Click(sender As System.Object, e As System.EventArgs) Handles licRelease.Click
        On Error GoTo L0
        GoTo L1
L0:     DealError(Err.Description & "  @  licRelease_Click")
        Resume Next
L1:
        If MsgBox(QT("Are you sure that you want to release this serial number? This action cannot be reversed.", False), _
            MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, _
            gAppDisplayName) <> MsgBoxResult.Ok Then Exit Sub

        Dim oParams As dbValues
        oParams = New dbValues
        ' The license record is deleted, and the registration record keeps only a blank Serial.
        gSession.dbDelete("SYSTEMPAGE", New dbFilter("ID=LICENSE"))
        oParams("Serial", True) = ""
        Me.licSerial.Text = ""
        ' Setting licSerial.Text fires lic_TextChanged, which sets bDirty. It is cleared here and
        ' again after ItemClick, so the reloaded page is not marked as modified.
        bDirty = False
        gSession.dbSet("SYSTEMPAGE", _
            New dbFilter("ID=REGISTRATION"), _
            oParams, _
            New dbOptions("CanCreate"))

        ItemClick(m_CurrentPage)
        bDirty = False
        Me.picSerialValid.Image = Nothing
        Dim sRelease As String
        Randomize()
        ' A random value up to FFFFFF in hex is padded to at least six digits, and its last four
        ' digits are kept. The two-digit day of the month is then placed in the middle. For
        ' example, A1B2C3 on day 7 gives B207C3.
        sRelease = Strings.Right("000000" & Hex(Rnd() * 16777215), 4)
        sRelease = Mid(sRelease, 1, 2) & Strings.Right("0" & [Now].Day, 2) & Mid(sRelease, 3, 2)
        MsgBox(QT("Your release code is") & ": " & sRelease, _
            MsgBoxStyle.OkOnly, _
            gAppDisplayName)
    End Sub

    Private Sub licRegisterTrial_Click(sender As System.Object, e As System.EventArgs) Handles licRegisterTrial.Click
        On Error GoTo L0
        GoTo L1
L0:     DealError(Err.Description & "  @  licRegisterTrial_Click")
        Resume Next
L1:
        ' Setting the text fires lic_TextChanged first, and then registration goes through the web
        ' handler with the trial button as its sender.
        Me.licSerial.Text = "TRIAL"
        Me.licRegisterWeb_Click(licRegisterTrial, Nothing)
    End Sub

End Class
