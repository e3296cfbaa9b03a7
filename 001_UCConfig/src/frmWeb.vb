Public Class frmWeb

    ''' <summary>
    ''' Shows the integration notes of a telephone-system type, e.g. "Asterisk", found under the
    ''' branding help address. With no help address there are no notes to show.
    ''' </summary>
    Public Sub ShowPbxNotes(ByVal sTag As String)
        On Error GoTo L0

        Dim sUrl As String = GetBrandingText("HelpUrl", "")
        If Len(sUrl) = 0 Or Len(sTag) = 0 Then Exit Sub
        Text = QT("Notes", False, "", "") & ": " & sTag
        Browser.Navigate(sUrl.TrimEnd("/"c) & "/" & sTag)
        Show()
        BringToFront()
        Exit Sub
L0:
        DealError(Err.Description & "  @  frmWeb.ShowPbxNotes")
        Resume Next
    End Sub

    ''' <summary>
    ''' gfrmWeb is one form for the whole run, so closing only hides it.
    ''' </summary>
    Private Sub frmWeb_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub

End Class
