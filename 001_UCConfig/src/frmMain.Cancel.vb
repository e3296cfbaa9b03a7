' Handles every Cancel and Back button on the configuration form with one shared routine, choosing
' the action from the first three letters of the clicked control's name. In wizard mode it shows
' the previous wizard panel. Otherwise it re-selects the matching page through ItemClick and, for
' most pages, disables that page's button panel.
Imports UCClient.Utils

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Button panel for the partner page; the PAR branch below disables it.
    ''' </summary>
    Friend WithEvents parButtons As System.Windows.Forms.TableLayoutPanel


#Region "Control Change Events"
    '   Button changes
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles siteCancel.Click, pbxCancel.Click, extBack.Click, licBack.Click, matchCancel.Click, fedCancel.Click, archCancel.Click, ocsCancel.Click, recCancel.Click, adsCancel.Click, calCancel.Click, secCancel.Click, advCancel.Click, parCancel.Click, geoCancel.Click, onlineCancel.Click, tapCancel.Click
        ' Any runtime error jumps to site_error, which reports it and then continues with the
        ' statement after the one that failed.
        On Error GoTo site_error

        ' Skips over the error handler so it only runs when an error occurs.
        GoTo site_next

site_error:
        Common.DealError(Err.Description + "  @  Cancel_Click.site_Changed")
        Resume Next

site_next:
        If bWizard Then

            '-- go through wizard
            Select Case UCase(Mid(CStr(sender.name), 1, 3))
                ' The key is the upper-cased name prefix: licBack gives LIC and siteCancel gives
                ' SIT. In the wizard, each branch shows the panel one step earlier.
                Case "LIC"
                    ShowWizardPanel("WIZARD")
                Case "SIT"
                    ' When branding sets CONFIGLICENCES to NONE, the licensing step is left out,
                    ' so going back from the site panel returns to the wizard start.
                    If UCase(libBranding.GetBrandingText("CONFIGLICENCES", "*")) = "NONE" Then
                        ShowWizardPanel("WIZARD")
                    Else
                        ShowWizardPanel("LICENSING")
                    End If
                Case "PBX"
                    ShowWizardPanel("SITE")
                Case "EXT"
                    ShowWizardPanel("PBX")
                Case "MES"
            End Select
        Else
            '-- Do not go through wizard
            Select Case UCase(Mid(CStr(sender.name), 1, 3))
                Case "SIT"
                    ' Re-selects the page currently open, using its page:id key.
                    ItemClick(Me.m_CurrentPage + ":" + Me.m_CurrentPageId)
                    siteButtons.Enabled = False
                Case "TAP"
                    ItemClick("TAPIOPTIONS")
                Case "LIC"
                    ItemClick("LICENSING")
                    licButtons.Enabled = False
                Case "PBX"

                    ' The PBX key carries the current page id; for example, id 3 gives "PBX:3".
                    ItemClick("PBX:" & m_CurrentPageId)
                    pbxButtons.Enabled = False
                Case "REC"
                    ItemClick("REC:" & m_CurrentPageId)
                    recButtons.Enabled = False
                Case "ADV"
                    ItemClick("Advanced:" & m_CurrentPageId)
                    advButtons.Enabled = False
                Case "OCS"
                    ItemClick("OCS")
                    ocsButtons.Enabled = False
                Case "PAR"
                    ItemClick("PARTNER")
                    parButtons.Enabled = False
                Case "SEC"
                    ItemClick("SECURITY")
                Case "ADS"
                    ItemClick("AD")
                    adButtons.Enabled = False
                Case "CAL"
                    ItemClick("CALENDAR")
                    calButtons.Enabled = False
                Case "FED"
                    ItemClick("FEDERATION")
                    fedButtons.Enabled = False
                Case "GEO"
                    ItemClick("GEOLOCATION")
                    geoButtons.Enabled = False
                Case "MAT"
                    ItemClick("MATCHING")
                    matchButtons.Enabled = False
                Case "ONL"
                    ItemClick("ONLINE")
                    onlineButtons.Enabled = False
                Case "ARC"
                    ItemClick("ARCHIVE")
                    archButtons.Enabled = False
            End Select
        End If
    End Sub
#End Region


End Class
