' Builds one DataGridView row describing a single license held in the page packet: it maps the
' license code to display text (with branding overrides), checks a stored validation hash, formats
' the expiry date, and totals how many are in use. Errors are reported through DealError and
' execution resumes at the next statement.
Option Explicit On
Imports System.DirectoryServices
Imports System.Security.Principal
Imports System.IO
Imports System.ServiceProcess

Imports UCClient
Imports UCClientUI
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Net.Mail
Imports System.Globalization
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Function GetLicense(ByVal sLicense As String, ByVal xPage As dbPacket, ByVal xAllocs As dbPacketList) As DataGridViewRow
        On Error GoTo ErrorHandler

        Dim sExpires As String, sValue As String, sText As String
        Dim xLicense As dbPacket
        Dim xRow As New DataGridViewRow
        Dim iCount As Integer
        Dim bValidated As Boolean = False
        Dim bPxp As Boolean

        ' An Advanced PBX license value above zero makes the LICENSEPLUS branding key apply after
        ' the normal one.
        bPxp = (Val(xPage.Value("Licenses\PXP\Value")) > 0)

        xLicense = xPage.SubPacket("Licenses\" & sLicense, True)

        With xLicense
            ' A numeric value such as "25" shows as 25, while text such as "Yes" gives Val 0, so
            ' the raw text is shown instead.
            iCount = Val(.Value("Value", 0))
            sValue = IIf(iCount = 0, .Value("Value"), iCount)

            Select Case UCase(sLicense)
                Case "CLIENT" : sText = "Number of clients"
                Case "OUTLOOK" : sText = "Outlook integration"
                Case "PRESENCE" : sText = "Presence"
                Case "CRM" : sText = "CRM integration"
                Case "ADVANCED" : sText = "Advanced client"
                Case "OPERATOR" : sText = "Operator"
                Case "MOBILE" : sText = "Mobile clients"
                Case "SOFTPHONE" : sText = "Softphone"
                Case "VIRTUAL" : sText = "Virtual device"
                Case "OCS" : sText = "Remote Call Control"
                Case "DIRECTORY" : sText = "Active Directory integration"
                Case "CALENDAR" : sText = "Calendar integration"
                Case "MATCHING" : sText = "Call matching"
                Case "SDK" : sText = "Server Application license"
                Case "PXP" : sText = "Advanced PBX license"
                Case "PBX" : sText = "Additional PBX license"
                Case "ACD" : sText = "Call Center integration"
                Case "FED" : sText = "Federation"
                Case "TAPI" : sText = "TAPI monitor licenses"
                Case "ASSURANCE" : sText = "Software assurance"
                Case "TENANT" : sText = "Tenant licenses"
                Case "CHARTING" : sText = "Charting - HTML"

                Case "VERSION"
                    sText = "Version"
                    ' Inserts a dot after the first digit, so "52" becomes "5.2".
                    sValue = Mid(sValue, 1, 1) & "." & Mid(sValue, 2)

                Case Else
                    ' Unknown codes get a blank row with no Tag.
                    xRow.CreateCells(grdLicenses, "", "", "", "", My.Resources.Blank1)
                    Return xRow
            End Select

            sText = GetBrandingText("LICENSE-" & sLicense, sText)
            If bPxp Then sText = GetBrandingText("LICENSEPLUS-" & sLicense, sText)

            ' The validation value is stored under the code with "Validation" appended and no
            ' separator, and must equal a hash of enterprise id, value and expiry joined by "/".
            If xPage.Value("Licenses\" & sLicense & "Validation") = EncodeHash(gEnterpriseId & "/" & .Value("Value") & "/" & .Value("Expires")) Then
                bValidated = True
            End If

            sExpires = .Value("Expires")

            If Len(sExpires) > 0 Then
                ' Expiry is read as six digits: the first two are added to 2000 for the year, then
                ' month, then day.
                sExpires = New Date(2000 + Val(Mid(sExpires, 1, 2)), Val(Mid(sExpires, 3, 2)), Val(Mid(sExpires, 5, 2))).ToShortDateString
            End If

            iCount = 0

            If gShowTenants Then
                For Each xTenant As dbPacket In gTenants
                    iCount += Val(xTenant.Value("Allocated\" & sLicense))
                Next

            Else
                For Each xAlloc As dbPacket In xAllocs
                    ' Codes are matched by exact string comparison against the passed-in name.
                    If sLicense = xAlloc.Value("Code") Then iCount += xAlloc.Value("Count", 0)
                Next
            End If

            If UCase(sLicense) = "PBX" Then
                ' The first site is not counted, so 3 sites gives 2 and no sites gives 0.
                iCount = Math.Max(0, CountSites() - 1)

                If UCase(GetBrandingText("PartnerId", "")) = "TOSHIBA" Then
                    ' For this partner both the licensed value and the used count go up by one, so
                    ' "2" becomes 3.
                    sValue = Val(sValue) + 1
                    iCount += 1
                End If

            ElseIf UCase(sLicense) = "TENANT" Then
                iCount = gTenants.Count
            End If

            ' Type and Name are written back so the packet stored in the row Tag carries them.
            .Value("Type") = sLicense
            .Value("Name") = sText

            ' The used column is blank only when the count is 0 and there is no value.
            xRow.CreateCells(grdLicenses, .Value("Name"), sValue, IIf((iCount = 0) And (Len(sValue) = 0), "", iCount & ""), sExpires, IIf(bValidated, My.Resources.Tick16, My.Resources.Cross16))
            xRow.Tag = xLicense
        End With

        Return xRow

ErrorHandler:
        DealError(Err.Description & "  @  GetLicense")
        Resume Next
    End Function

End Class
