Public Class frmWeb
    Public Sub ShowPbxNotes(ByVal sTag As String)
    End Sub
End Class
