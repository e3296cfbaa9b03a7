' Stand-in for the maker's client library UCClient: the session, answered by the in-process server stand-in (ServerStandIn.vb).
Public Class Session
    Public Event AsyncEvent(sEventCategory As String, sEventName As String, xPacket As dbPacket)
    Public Event AsyncMonitor(sMonitorId As String, sEventName As String, xPacket As dbPacket)
    Public Event AsyncResponse(sRequestId As String, Result As dbResult)
    Public Property TenantId As String = ""
    ' The Id of this session's SESSION row; empty while not connected.
    Friend RowId As String = ""

    ' This machine's names connect to the stand-in, others fail (ServerStandIn.Connect); with a request id the answer also comes as AsyncResponse from a pool thread.
    Public Sub AutoConnect(sServer As String, sProduct As String, s3 As String, s4 As String, s5 As String, sRequestId As String)
        Respond(sRequestId, ServerStandIn.Connect(Me, sServer, sProduct))
    End Sub
    Public Function AutoConnectService(sServer As String, sProduct As String, s3 As String, s4 As String, Optional sRequestId As String = "") As dbResult
        Dim r As dbResult = ServerStandIn.Connect(Me, sServer, sProduct)
        Respond(sRequestId, r)
        Return r
    End Function
    Friend Sub Respond(sRequestId As String, r As dbResult)
        If Len(sRequestId) > 0 Then Threading.ThreadPool.QueueUserWorkItem(Sub() RaiseEvent AsyncResponse(sRequestId, r))
    End Sub
    Friend Sub RaiseMonitor(sMonitorId As String, sEventName As String, xPacket As dbPacket)
        RaiseEvent AsyncMonitor(sMonitorId, sEventName, xPacket)
    End Sub
    Friend Sub RaiseDisconnected(xPacket As dbPacket)
        Threading.ThreadPool.QueueUserWorkItem(Sub() RaiseEvent AsyncEvent("SESSION", "DISCONNECTED", xPacket))
    End Sub
    Public Sub Close()
        ServerStandIn.Disconnect(Me)
    End Sub

    Private Function Connected() As Boolean
        ServerStandIn.Load()
        Return Len(RowId) > 0
    End Function
    Private Shared Function NotConnected() As dbResult
        Return ServerStandIn.Failure("NOTCONNECTED", "Not connected to the server")
    End Function

    Public Function dbCommand(sType As String, sCommand As String, xValues As dbPacket) As dbResult
        If Not Connected() Then Return NotConnected()
        Return ServerStandIn.Command(Me, sType, sCommand, xValues)
    End Function
    Public Function dbCreate(sType As String, xValues As dbValues) As dbResult
        If Not Connected() Then Return NotConnected()
        Return ServerStandIn.Create(sType, xValues)
    End Function
    Public Function dbDelete(sType As String, xFilter As dbFilter) As dbResult
        If Not Connected() Then Return NotConnected()
        Return ServerStandIn.Delete(sType, xFilter)
    End Function
    Public Function dbGet(sType As String, xFilter As dbFilter, Optional xFields As dbFields = Nothing, Optional xSorts As dbSorts = Nothing, Optional xOptions As dbOptions = Nothing) As dbResult
        If Not Connected() Then Return NotConnected()
        Return ServerStandIn.Read(sType, xFilter, xFields, xSorts, xOptions)
    End Function
    ' With bMonitor the list stays live: Added/Updated/Removed come in order from the stand-in's event thread, after the changing call.
    Public Function dbGetEntities(sType As String, xFilter As dbFilter, xFields As dbFields, bMonitor As Boolean) As Entities
        If Not Connected() Then Return Nothing
        Return ServerStandIn.Live(Me, sType, xFilter, xFields, bMonitor)
    End Function
    Public Function dbGetEntity(sType As String, xFilter As dbFilter) As Entity
        If Not Connected() Then Return Nothing
        Return ServerStandIn.ReadEntity(sType, xFilter)
    End Function
    ' AsyncMonitor(sMonitorId, "UPDATED", packet whose "Values" hold xFields) follows each change of a watched field, as list events do.
    Public Function dbMonitor(sType As String, sMonitorId As String, xFilter As dbFilter, xEvents As dbEvents, xFields As dbFields, x6 As Object) As dbResult
        If Not Connected() Then Return NotConnected()
        Return ServerStandIn.Monitor(Me, sType, sMonitorId, xFilter, xEvents, xFields)
    End Function
    ' xValues is a dbPacket or an XmlElement.
    Public Function dbSet(sType As String, xFilter As dbFilter, xValues As Object, Optional xOptions As dbOptions = Nothing) As dbResult
        If Not Connected() Then Return NotConnected()
        Return ServerStandIn.Write(sType, xFilter, If(TryCast(xValues, dbPacket), New dbPacket(TryCast(xValues, Xml.XmlNode))), xOptions)
    End Function
    Public Sub DownloadFile(sRemote As String, sLocal As String)
        If Connected() Then ServerStandIn.Download(sRemote, sLocal)
    End Sub
    Public Function UploadFile(sFile As String, Optional bReplace As Boolean = False) As dbResult
        If Not Connected() Then Return NotConnected()
        Return ServerStandIn.Upload(sFile)
    End Function
End Class
