' Stand-in for the maker's client library UCClient: the session, answered by the in-process server stand-in.
Public Class Session
    Public Event AsyncEvent(sEventCategory As String, sEventName As String, xPacket As dbPacket)
    Public Event AsyncMonitor(sMonitorId As String, sEventName As String, xPacket As dbPacket)
    Public Event AsyncResponse(sRequestId As String, Result As dbResult)
    Public Sub AutoConnect(sServer As String, sProduct As String, s3 As String, s4 As String, s5 As String, sRequestId As String)
    End Sub
    Public Function AutoConnectService(sServer As String, sProduct As String, s3 As String, s4 As String, Optional s5 As String = "") As dbResult
        Return Nothing
    End Function
    Public Sub Close()
    End Sub
    Public Function dbCommand(sType As String, sCommand As String, xValues As dbPacket) As dbResult
        Return Nothing
    End Function
    Public Function dbCreate(sType As String, xValues As dbValues) As dbResult
        Return Nothing
    End Function
    Public Function dbDelete(sType As String, xFilter As dbFilter) As dbResult
        Return Nothing
    End Function
    Public Function dbGet(sType As String, xFilter As dbFilter, Optional xFields As dbFields = Nothing, Optional xSorts As dbSorts = Nothing, Optional xOptions As dbOptions = Nothing) As dbResult
        Return Nothing
    End Function
    Public Function dbGetEntities(sType As String, xFilter As dbFilter, xFields As dbFields, bMonitor As Boolean) As Entities
        Return Nothing
    End Function
    Public Function dbGetEntity(sType As String, xFilter As dbFilter) As Entity
        Return Nothing
    End Function
    Public Function dbMonitor(sType As String, sMonitorId As String, xFilter As dbFilter, xEvents As dbEvents, xFields As dbFields, x6 As Object) As dbResult
        Return Nothing
    End Function
    Public Function dbSet(sType As String, xFilter As dbFilter, xValues As Object, Optional xOptions As dbOptions = Nothing) As dbResult
        Return Nothing
    End Function
    Public Sub DownloadFile(sRemote As String, sLocal As String)
    End Sub
    Public Property TenantId As String
    Public Function UploadFile(sFile As String, Optional bReplace As Boolean = False) As dbResult
        Return Nothing
    End Function
End Class

