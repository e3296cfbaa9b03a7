' Part of the main configuration form: it counts the sites listed in the equipment panel, relabels
' the directory sign-in fields for two sign-in modes, opens the support and notices targets, and
' checks the serial typed into tapiSerial against its check character. ServiceRelease posts the
' user id, that serial, and partner and version data to a web service, then passes the ASCII reply
' to UCDatabase.StringToPacket. Most methods share one On Error pattern: the first GoTo skips the
' error block, and any later failure is logged before Resume Next continues with the following
' statement.
Imports System.Net.Mail
Imports System.ServiceProcess
Imports Microsoft.Win32
Imports System.DirectoryServices
Imports System.Text
Imports System.Media
Imports System.Net
Imports System.Security.Cryptography.X509Certificates

Imports UCClient
Imports UCClient.libCommon
Imports UCClient.libJson
Imports UCClient.libMsg
Imports UCClient.libPci
Imports UCClient.libSip
Imports UCClient.UCDatabase
Imports UCClient.UCInternal
Imports UCClientUi.libCommonUI
Imports UCClientUi.libControls
Imports UCClientUi.libWindow

Partial Public Class frmMain
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Designer container that Dispose releases along with the form.
  ''' </summary>
  Private components As System.ComponentModel.IContainer
  Friend WithEvents tapiSerialValid As System.Windows.Forms.Label
  Friend WithEvents tapiSerial As System.Windows.Forms.TextBox

  ''' <summary>
  ''' Counts equipment-panel entries that are real local sites: the translated "(New site)"
  ''' placeholder, any entry ending in the translated "(Remote)" suffix, and any entry with no Tag
  ''' are all skipped.
  ''' </summary>
  Public Function CountSites() As Integer
    On Error GoTo Err_
    GoTo ExitHere

Err_:
    DealError(Err.Description & "  @  frmMain.CountSites")
    Resume Next
ExitHere:

    Dim iSiteCount = 0
    Dim sLocal = QT("(Remote)", False, "", "")
    For Each cLabel As Control In gEquipPanel.ItemPanel.Controls
      If cLabel.Text = QT("(New site)", False, "", "") Then
        Continue For
      End If

      If Strings.Right(cLabel.Text, Len(sLocal)) = sLocal Then
        Continue For
      End If

      ' Concatenating with "" turns a Nothing Tag into an empty string, so untagged controls are
      ' skipped instead of raising an error.
      If Len(cLabel.Tag & "") = 0 Then
        Continue For
      End If

      iSiteCount += 1
    Next

    Return iSiteCount
  End Function

  ''' <summary>
  ''' The first radio option shows domain, username and password captions; the other reuses the same
  ''' three fields for tenant, application id and secret. The ampersand keeps each caption's access
  ''' key.
  ''' </summary>
  Private Sub adMode_CheckedChanged(sender As Object, e As EventArgs) Handles adMode1.CheckedChanged, adMode2.CheckedChanged
    On Error GoTo Err_
    GoTo ExitHere

Err_:
    Common.DealError(Err.Description & "  @  frmMain.adMode_CheckedChanged")
    Resume Next
ExitHere:

    If adMode1.Checked Then
      lAdDomain.Text = QT("&Domain:", True, "", "")
      lAdUsername.Text = QT("&Username:", True, "", "")
      lAdPassword.Text = QT("&Password:", True, "", "")
    Else
      lAdDomain.Text = QT("&Tenant:", True, "", "")
      lAdUsername.Text = QT("&Application Id:", True, "", "")
      lAdPassword.Text = QT("&Secret:", True, "", "")
    End If

  End Sub

  Private Sub btnSupport_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
    On Error GoTo Err_
    GoTo ExitHere

Err_:
    DealError(Err.Description & "  @  btnSupport_Click")
    Resume Next
ExitHere:

    ' Process.Start hands the branding value to the shell, so it opens with whatever handler that
    ' value maps to.
    Process.Start(GetBrandingText("RemoteSupport", ""))
  End Sub

  Private Sub btnNotices_Click(sender As Object, e As EventArgs) Handles btnNotices.Click
    On Error GoTo Err_
    GoTo ExitHere

Err_:
    DealError(Err.Description & "  @  btnNotices_Click")
    Resume Next
ExitHere:

    ' Notice.txt is looked up in the application's own folder and opened with the system's default
    ' viewer.
    Process.Start(My.Application.Info.DirectoryPath & "\Notice.txt")
  End Sub

  Private Sub tapiSerial_TextChanged(sender As Object, e As EventArgs) Handles tapiSerial.TextChanged
    On Error GoTo Err_
    GoTo ExitHere

Err_:
    DealError(Err.Description & "  @  tapiSerial_TextChanged")
    Resume Next
ExitHere:

    ' Only an 8-character trimmed entry is checked. Any shorter or longer non-empty entry clears
    ' the icon, while an empty box leaves the icon as it was.
    If Len(Trim(tapiSerial.Text)) = 8 Then
      tapButtons.Enabled = True

      ' Each of the first seven characters is looked up case-insensitively in a 35-character
      ' alphabet, with weights alternating 1 and 3. A character outside the alphabet, such as "0",
      ' adds 0.
      Dim iCheck As Integer = InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(tapiSerial.Text, 1, 1), CompareMethod.Text)
      iCheck = iCheck + (InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(tapiSerial.Text, 2, 1), CompareMethod.Text) * 3)
      iCheck = iCheck + InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(tapiSerial.Text, 3, 1), CompareMethod.Text)
      iCheck = iCheck + (InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(tapiSerial.Text, 4, 1), CompareMethod.Text) * 3)
      iCheck = iCheck + InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(tapiSerial.Text, 5, 1), CompareMethod.Text)
      iCheck = iCheck + (InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(tapiSerial.Text, 6, 1), CompareMethod.Text) * 3)
      iCheck = iCheck + InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(tapiSerial.Text, 7, 1), CompareMethod.Text)

      ' The result always falls between 1 and 35, so it always names a valid character. For
      ' example, with "1111111?" the sum is 1+3+1+3+1+3+1=13, then 13 mod 35 + 1 = 14, so the
      ' eighth character must be "E".
      iCheck = (iCheck Mod 35) + 1
      If iCheck = InStr("123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(tapiSerial.Text, 8, 1), CompareMethod.Text) Then
        tapiSerialValid.Image = My.Resources.Tick16
      Else
        tapiSerialValid.Image = My.Resources.Cross16
      End If
    Else
      If Len(Trim(tapiSerial.Text)) > 0 Then
        tapiSerialValid.Image = Nothing
      End If
    End If

  End Sub

  ''' <summary>
  ''' Returns FAILURE/MISSINGPARAMETER when the trimmed user or serial is empty, and FAILURE/TIMEOUT
  ''' with sMsg when the upload yields no bytes.
  ''' </summary>
  Friend Function ServiceRelease(sUser As String) As dbResult
    Dim sMsg As String = ""
    On Error GoTo Err_
    GoTo ExitHere

Err_:
    ' The listed socket codes get readable messages without being logged. Resume Next then leaves
    ' bbytes as Nothing, which leads to the TIMEOUT result.
    Select Case Err.LastDllError
      Case 10060
        sMsg = "<1> can't connect to the server. Please check your internet connection. If your connection is fine, please contact your maintainer."
      Case 11004
        sMsg = "<1> has no internet access. Please check your internet connection."
      Case 11001
        sMsg = "<1> has no internet access. Please check your internet connection."
      Case Else
        sMsg = Err.Description
        DealError(sMsg & "  @  ServiceRelease")
    End Select
    Resume Next

ExitHere:
    sUser = Trim(sUser)
    If Len(sUser) = 0 Then
      Return New dbResult("FAILURE", "MISSINGPARAMETER")
    End If

    ' Writing the trimmed serial back raises tapiSerial_TextChanged, which re-checks it.
    tapiSerial.Text = Trim(tapiSerial.Text)
    If Len(tapiSerial.Text) = 0 Then
      Return New dbResult("FAILURE", "MISSINGPARAMETER")
    End If

    Dim cWebs = New WebClient()

    Dim cParam = New Specialized.NameValueCollection()

    If Len(sUser) > 0 Then
      cParam.Add("UserId", sUser)
    End If
    cParam.Add("PartnerId", GetBrandingText("PartnerId", ""))
    cParam.Add("Server", "")
    cParam.Add("LocationCountry", "")
    cParam.Add("LocationArea", "")
    cParam.Add("Serial", tapiSerial.Text)
    ' The version is sent as "Major.Minor", with the revision number sent as its own field.
    cParam.Add("Version", My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor)
    cParam.Add("Revision", CStr(My.Application.Info.Version.Revision))
    cParam.Add("Release", "1")


    Dim bbytes() As Byte = cWebs.UploadValues("https://www.service-host.example/servicecheck.ws", cParam)
    If bbytes Is Nothing Then Return New dbResult("FAILURE", "TIMEOUT", sMsg)
    UCDatabase.StringToPacket(Encoding.ASCII.GetString(bbytes))

  End Function

  ''' <summary>
  ''' Disposes the designer components first, and the Finally block makes sure the base form is
  ''' disposed even if that throws.
  ''' </summary>
  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

End Class
