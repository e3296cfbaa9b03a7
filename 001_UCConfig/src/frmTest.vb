Public Class frmTest
    Public Sub TestDialog(ByVal sEquipmentId As String, ByVal fOwner As Form)
    End Sub
    Public Sub UpdateSiteTestDesc(ByVal Result As dbResult)
    End Sub
End Class
