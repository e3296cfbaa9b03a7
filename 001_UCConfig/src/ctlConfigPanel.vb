Public Class ctlConfigPanel
    Inherits UserControl
    Public Sub SetConfigControl(ByVal sTitle As String, ByVal xControl As Control, ByVal xConfig As dbPacket)
    End Sub
End Class
