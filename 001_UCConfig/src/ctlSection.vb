Public Class ctlSection
    Inherits UserControl
    Public Property Classes As String
    Public Property StartExpanded As Boolean
    Public Property SubSection As Boolean
    Public ReadOnly Property ItemPanel As New Panel
    Public ReadOnly Property Pic As New PictureBox
    Public Sub Add(ByVal sTag As String, ByVal sText As String)
    End Sub
    Public Sub Add(ByVal xSection As ctlSection)
    End Sub
    Public Sub Clear()
    End Sub
    Public Sub RedrawSize()
    End Sub
End Class
