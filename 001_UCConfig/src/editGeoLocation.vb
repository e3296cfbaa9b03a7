''' <summary>
''' Lays out a location's edit page on the base's DrawValues event, moving Panel1 onto the first
''' tab, and copies the name, Wifi, latitude, longitude and radius boxes into m_NewValues as they
''' change.
''' </summary>
Public Class editGeoLocation

    Private Sub editGeoLocation_DrawValues() Handles MyBase.DrawValues
        On Error GoTo errHandler

        Panel1.Parent = TabPage1
        Panel1.Location = New System.Drawing.Point(0, 0)
        TabPage1.Text = "Location"
        Exit Sub

errHandler:
        DealError(Err.Description & "  @  editGeoLocation.DrawValues")
        Resume Next
    End Sub

    ''' <summary>
    ''' Values are kept as the typed text; txtRadius, for example, sets field Radius on each
    ''' keystroke.
    ''' </summary>
    Private Sub txt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.TextChanged, txtWifi.TextChanged, txtLatitude.TextChanged, txtLongitude.TextChanged, txtRadius.TextChanged
        On Error GoTo errHandler

        ' The field is the control name without its "txt" prefix.
        m_NewValues.Value(Mid(sender.name, 4), True) = sender.text

        Exit Sub

errHandler:
        DealError(Err.Description & "  @  editGeoLocation.txt_TextChanged")
        Resume Next
    End Sub
End Class
