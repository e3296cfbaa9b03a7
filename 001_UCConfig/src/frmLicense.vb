''' <summary>
''' A modal registration dialog: ShowRegister fills in a site code and the packet's serial, shows
''' either a web link or phone instructions from branding text, and then blocks in ShowDialog. The
''' OK button can be used only after txt_TextChanged enables it. On OK the normalised Serial and
''' Unlock values are written back into the same packet, which is returned; on any other result
''' Nothing is returned.
''' </summary>
Public Class frmLicense

  Public Function ShowRegister(xLicense As UCClient.dbPacket) As UCClient.dbPacket

    On Error GoTo ErrorTrap

    Dim l As String = libBranding.GetBrandingText("LicensingWeb", "")

    ' The site code is the enterprise id with hyphens removed, cut to 12 characters and
    ' upper-cased, so "ab-cd" gives "ABCD".
    txtSite.Text = UCase(Mid(Replace(basUCConfig.gEnterpriseId, "-", ""), 1, 12))
    txtSerial.Text = xLicense.Value("Serial")

    ' An 8-character serial is locked; any other length stays editable.
    txtSerial.ReadOnly = (Len(txtSerial.Text) = 8)
    ' A non-empty LicensingWeb branding value selects the link; otherwise the phone text is built,
    ' with defaults for the number and hours.
    If Len(l) > 0 Then
      Label1.Text = QT("For instructions on how to register please visit:")
      Link.Text = l
    Else
      l = libBranding.GetBrandingText("SupportTel", "+44 20 7946 0000")
      Label1.Text = QT("Please telephone the registration hotline on <1>. Operating hours are <2>.",
                       False,
                       l,
                       libBranding.GetBrandingText("SupportHours", "Monday to Friday 9h00 to 17h00"))
      Link.Text = ""
    End If
    ShowDialog()

    If DialogResult <> Windows.Forms.DialogResult.OK Then
      Return Nothing
    End If

    ' Text comparison makes both replacements case-insensitive. Zeros in the serial become the
    ' letter O.
    xLicense.Value("Serial") = UCase(Replace(txtSerial.Text, "0", "O", 1, -1, CompareMethod.Text))
    ' Hyphens are stripped and any O becomes zero, so "abo-1o" gives "AB010".
    xLicense.Value("Unlock") = UCase(Replace(Replace(txtUnlock.Text, "-", ""), "O", "0", 1, -1, CompareMethod.Text))

    Return xLicense

ErrorTrap:
    Common.DealError(Err.Description + "  @  frmLicense.ShowUpgrade")
    Resume Next
  End Function

  Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
    On Error GoTo ErrorTrap

    DialogResult = DialogResult.OK
    Me.Close()

    Exit Sub
ErrorTrap:
    Common.DealError(Err.Description + "  @  frmLicense.OK_Button_Click")
    Resume Next
  End Sub

  Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
    On Error GoTo ErrorTrap

    DialogResult = DialogResult.Cancel
    Me.Close()

    Exit Sub
ErrorTrap:
    Common.DealError(Err.Description + "  @  frmLicense.Cancel_Button_Click")
    Resume Next
  End Sub

  Private Sub txt_TextChanged(sender As Object, e As System.EventArgs) Handles txtSerial.TextChanged, txtUnlock.TextChanged
    On Error GoTo ErrorTrap

    ' The hyphens count towards the 19 characters, because they are only stripped after OK.
    If (UCase(txtSerial.Text) = "TRIAL" Or (Len(txtSerial.Text) = 8)) And Len(txtUnlock.Text) = 19 Then
      btnOk.Enabled = True
    Else
      btnOk.Enabled = False
    End If

    Exit Sub
ErrorTrap:
    Common.DealError(Err.Description + "  @  frmLicense.txt_TextChanged")
    Resume Next
  End Sub

  Private Sub frmLicense_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
    On Error GoTo ErrorTrap

    Me.Text = QT(Me.Text)
    UCClientUI.UCClientUi.Translate(Panel1)

    Exit Sub
ErrorTrap:
    Common.DealError(Err.Description + "  @  frmLicense.Load")
    Resume Next
  End Sub

  Private Sub Link_Click(sender As System.Object, e As System.EventArgs) Handles Link.Click
    On Error GoTo ErrorTrap

    Process.Start(Link.Text)

    Exit Sub
ErrorTrap:
    Common.DealError(Err.Description + "  @  frmLicense.Link_Click")
    Resume Next
  End Sub

End Class
