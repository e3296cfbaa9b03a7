''' <summary>
''' One titled block of a connector's options in editAB: a caption over the connector's own control.
''' </summary>
Public Class ctlConfigPanel
    Inherits UserControl

    Private lblTitle As New Label

    ''' <summary>
    ''' The connector control is added as the last child, where editAB.GetCrmConfig reads it back,
    ''' and is given the saved Configuration values through its SetValues.
    ''' </summary>
    Public Sub SetConfigControl(ByVal sTitle As String, ByVal xControl As Control, ByVal xConfig As dbPacket)
        On Error GoTo L0

        lblTitle.Text = sTitle
        lblTitle.Font = New Font(Font, FontStyle.Bold)
        lblTitle.SetBounds(0, 0, Width, 18)
        Controls.Add(lblTitle)
        xControl.Location = New Point(0, lblTitle.Height)
        xControl.Width = Width
        Controls.Add(xControl)
        Height = lblTitle.Height + xControl.Height + 6
        If xConfig IsNot Nothing Then CObj(xControl).SetValues(xConfig)
        Exit Sub
L0:
        DealError(Err.Description & "  @  ctlConfigPanel.SetConfigControl")
        Resume Next
    End Sub

End Class
