' Tracks the main form's page and wizard state in fields, and when the form closes it closes
' gSession and reports any error through DealError.
Imports UCConfig.Utility
Imports UCClient
Imports UCClient.Constants
Imports UCClient.Elem

Partial Public Class frmMain
  ' -- module-level variables
  ' -- for configuration wizard only
  Public gEquipPanel As ctlSection = Nothing
  Private gNewSite As ctlSection = Nothing
  Private gWizardEquipId As String = ""

  Private m_Registered As Boolean = False

  Private pnlLast As Panel = Nothing
  Private sLastPage As String = ""
  Private bDirty As Boolean = False
  Private bWizard As Boolean = False

  Public Sub New()
    InitializeComponent()
  End Sub

  Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    On Error GoTo errHandler

    gSession.Close()
Exit Sub
' Resume Next after reporting means a failed close is only logged and never blocks the form from
' closing.
errHandler:
    DealError(Err.Description & "  @  frmMain.FormClosed")
    Resume Next
  End Sub
End Class
