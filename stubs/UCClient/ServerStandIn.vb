' Stand-in for the maker's UC server: an in-process store answering the Session, its rows kept by type in one XML data file.
Imports System.IO
Imports System.Xml

Friend Module ServerStandIn
    Private ReadOnly mLock As New Object
    Private mDoc As XmlDocument, mPath As String = "", mStamp As Date
    Private ReadOnly mSessions As New List(Of Session)
    Private ReadOnly mLists As New List(Of Watch)
    Private ReadOnly mMonitors As New List(Of Watch)
    ' Live-list and monitor events go out in order from one background thread, after the changing call has returned.
    Private ReadOnly mEvents As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly mPoster As Threading.Tasks.Task = Threading.Tasks.Task.Factory.StartNew(Sub()
                                                                                               For Each a In mEvents.GetConsumingEnumerable
                                                                                                   Try
                                                                                                       a()
                                                                                                   Catch ex As Exception
                                                                                                       Common.DealError(ex.Message & "  @  ServerStandIn event")
                                                                                                   End Try
                                                                                               Next
                                                                                           End Sub, Threading.Tasks.TaskCreationOptions.LongRunning)

    ' A live list (List set) or a monitor (MonitorId set) of one session.
    Private Class Watch
        Public Session As Session, Type As String, Filter As dbFilter, Fields As dbFields, Events As dbEvents
        Public List As Entities, MonitorId As String
        Public ReadOnly Ids As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    End Class

    ' The data file: UCSERVER_DATA, else UCServer.xml in the program folder.
    Friend Function DataPath() As String
        Dim s As String = Environment.GetEnvironmentVariable("UCSERVER_DATA")
        Return If(String.IsNullOrEmpty(s), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UCServer.xml"), s)
    End Function

    ' Reads the data file when it is another one or changed since it was read or written (by another client): the rows another
    ' client added, changed or removed reach the live lists and monitors, and a session of this process whose row is gone is
    ' told DISCONNECTED. Each call of a connected session comes here first, and the watch below each second.
    Friend Sub Load()
        SyncLock mLock
            Dim sPath As String = DataPath()
            Dim dStamp As Date = If(File.Exists(sPath), File.GetLastWriteTimeUtc(sPath), Date.MinValue)
            If mDoc IsNot Nothing AndAlso sPath = mPath AndAlso dStamp = mStamp Then Exit Sub
            Dim xOld As XmlDocument = If(sPath = mPath, mDoc, Nothing)
            Dim xNew As New XmlDocument
            If File.Exists(sPath) Then xNew.Load(sPath) Else xNew.LoadXml("<UCServer/>")
            mDoc = xNew
            mPath = sPath
            mStamp = dStamp
            If xOld IsNot Nothing Then Compare(xOld)
            For Each s In mSessions.Where(Function(x) Find("SESSION", New dbFilter("Id", x.RowId)).Count = 0).ToList
                Dropped(s)
            Next
        End SyncLock
    End Sub

    ' Tells the live lists and monitors of the rows that differ from the data file as it was read before.
    Private Sub Compare(xOld As XmlDocument)
        Dim Key As Func(Of XmlElement, String) = Function(x) x.LocalName & "|" & New dbPacket(x).Id
        Dim lOld = dbPacket.Elements(xOld.DocumentElement).ToLookup(Key), lNew = dbPacket.Elements(mDoc.DocumentElement).ToLookup(Key)
        For Each x In dbPacket.Elements(mDoc.DocumentElement)
            Dim xWas As XmlElement = lOld(Key(x)).FirstOrDefault
            If xWas IsNot Nothing AndAlso xWas.InnerXml = x.InnerXml Then Continue For
            Dim sNames = If(xWas Is Nothing, Enumerable.Empty(Of String), dbPacket.Elements(x).Concat(dbPacket.Elements(xWas)).Select(Function(c) c.LocalName).Distinct.Where(Function(n) x(n)?.InnerXml <> xWas(n)?.InnerXml).Select(AddressOf XmlConvert.DecodeName))
            Changed(XmlConvert.DecodeName(x.LocalName), x, Join(sNames.ToArray, ","), False)
        Next
        For Each x In dbPacket.Elements(xOld.DocumentElement).Where(Function(o) Not lNew.Contains(Key(o)))
            Changed(XmlConvert.DecodeName(x.LocalName), x, "", True)
        Next
    End Sub

    ' The watch: each second the data file is read if another client changed it, and the sessions of this machine's
    ' programs that have ended go, as a server drops a session whose connection closes.
    Private ReadOnly mWatch As New Threading.Timer(AddressOf Watch_Tick, Nothing, 1000, 1000)

    Private Sub Watch_Tick(state As Object)
        Try
            SyncLock mLock
                Load()
                For Each x In Rows("SESSION").Where(AddressOf Ended).ToList
                    Delete("SESSION", New dbFilter("Id", New dbPacket(x).Id))
                Next
            End SyncLock
        Catch ex As Exception
            Common.DealError(ex.Message & "  @  ServerStandIn watch")
        End Try
    End Sub

    ' A session row of a program on this machine (its Process id) that runs no more.
    Private Function Ended(x As XmlElement) As Boolean
        Dim p As New dbPacket(x), iProcess As Integer
        If Not String.Equals(CStr(p.Value("Host", "")), Environment.MachineName, StringComparison.OrdinalIgnoreCase) OrElse Not Integer.TryParse(CStr(p.Value("Process", "")), iProcess) Then Return False
        Try
            Return Process.GetProcessById(iProcess).HasExited
        Catch ex As ArgumentException
            Return True
        End Try
    End Function

    Private Sub Save()
        mDoc.Save(mPath)
        mStamp = File.GetLastWriteTimeUtc(mPath)
    End Sub

    Private Function Rows(sType As String) As List(Of XmlElement)
        Dim sName As String = XmlConvert.EncodeLocalName(sType)
        Return dbPacket.Elements(mDoc.DocumentElement).Where(Function(x) String.Equals(x.LocalName, sName, StringComparison.OrdinalIgnoreCase)).ToList
    End Function

    Private Function Find(sType As String, xFilter As dbFilter) As List(Of XmlElement)
        Return Rows(sType).Where(Function(x) xFilter Is Nothing OrElse xFilter.Matches(New dbPacket(x))).ToList
    End Function

    ' A copy of the row with the fields asked for (All: every field); a field "A\B" the row lacks is B of the A row named by its AId.
    Private Function Shape(x As XmlElement, xFields As dbFields) As dbPacket
        Dim p As dbPacket = New dbPacket(x).Clone
        If xFields Is Nothing OrElse xFields.Items.Count = 0 Then Return p
        Dim r As dbPacket = p
        If Not xFields.Has("All") Then
            r = New dbPacket(p.Name)
            r.Id = p.Id
            For Each s In xFields.Items.Where(Function(f) p.HasValue(f))
                r.SubPacket(s, True) = p.SubPacket(s)
            Next
        End If
        For Each s In xFields.Items.Where(Function(f) InStr(f, "\") > 0 AndAlso Not p.HasValue(f))
            Dim sJoin As String = Split(s, "\")(0), sRef As String = CStr(p.Value(sJoin & "Id", ""))
            Dim xRef = If(sRef = "", Nothing, Find(sJoin, New dbFilter("Id", sRef)).FirstOrDefault)
            If xRef IsNot Nothing Then r.Value(s, True) = New dbPacket(xRef).Value(Mid(s, Len(sJoin) + 2), "")
        Next
        Return r
    End Function

    Private Function Result(xRows As IEnumerable(Of dbPacket)) As dbResult
        Dim r As New dbResult("SUCCESS")
        For Each p In xRows
            r.Entities.Add(p)
        Next
        Return r
    End Function

    Friend Function Failure(sCode As String, sText As String) As dbResult
        Return New dbResult("FAILURE", sCode, sText)
    End Function

    ' Tells the live lists and monitors that a row was added, changed (sChanges: the field names) or removed (queued, see mEvents).
    Private Sub Changed(sType As String, x As XmlElement, sChanges As String, bGone As Boolean)
        Dim p As New dbPacket(x), sId As String = p.Id
        For Each w In mLists.ToList
            If w.List.IsDisposed Then mLists.Remove(w)
            If w.List.IsDisposed OrElse Not String.Equals(w.Type, sType, StringComparison.OrdinalIgnoreCase) Then Continue For
            Dim bMatch As Boolean = Not bGone AndAlso (w.Filter Is Nothing OrElse w.Filter.Matches(p))
            Dim xRow As dbPacket = If(bMatch, Shape(x, w.Fields), Nothing)
            If bMatch AndAlso w.Ids.Contains(sId) Then
                mEvents.Add(Sub() w.List.Update(xRow, sChanges))
            ElseIf bMatch Then
                w.Ids.Add(sId)
                mEvents.Add(Sub() w.List.Add(xRow))
            ElseIf w.Ids.Remove(sId) Then
                mEvents.Add(Sub() w.List.Remove(sId))
            End If
        Next
        If bGone Then Exit Sub
        For Each w In mMonitors.ToList
            If Not String.Equals(w.Type, sType, StringComparison.OrdinalIgnoreCase) OrElse Not (w.Filter Is Nothing OrElse w.Filter.Matches(p)) Then Continue For
            If Not Split(sChanges, ",").Any(Function(c) w.Events Is Nothing OrElse w.Events.Items.Count = 0 OrElse w.Events.Has(c)) Then Continue For
            Dim xEvent As New dbPacket(sType)
            xEvent.Id = p.Id
            xEvent.SubPacket("Values", True) = Shape(x, w.Fields)
            mEvents.Add(Sub() w.Session.RaiseMonitor(w.MonitorId, "UPDATED", xEvent))
        Next
    End Sub

    ' Writes each top-level value of xValues into the row (a sub-tree replaces the field's sub-tree); gives the changed names.
    ' A user profile keeps the values it is sent under Settings, beside its own Id, UserId and Name.
    Private Function Apply(x As XmlElement, xValues As dbPacket, bKeepId As Boolean) As String
        Dim l As New List(Of String)
        If UCase(x.LocalName) = "USERPROFILE" Then
            xValues = xValues.Clone
            For Each v In xValues.SubPackets.Where(Function(c) Array.IndexOf({"ID", "USERID", "NAME", "SETTINGS"}, UCase(c.Name)) < 0)
                v.RemoveFromParent()
                xValues.SubPacket("Settings", True).Append(v)
            Next
        End If
        For Each v In dbPacket.Elements(xValues.XmlElement)
            Dim sName As String = XmlConvert.DecodeName(v.LocalName)
            If bKeepId AndAlso String.Equals(sName, "Id", StringComparison.OrdinalIgnoreCase) Then Continue For
            Dim xOld As XmlElement = New dbPacket(x).XmlElement(sName)
            If xOld IsNot Nothing AndAlso xOld.InnerXml = v.InnerXml Then Continue For
            Dim xNew As XmlNode = mDoc.ImportNode(v, True)
            If xOld Is Nothing Then x.AppendChild(xNew) Else x.ReplaceChild(xNew, xOld)
            l.Add(sName)
        Next
        Return Join(l.ToArray, ",")
    End Function

    Private Function NewRow(sType As String, xValues As dbPacket) As XmlElement
        Dim x As XmlElement = mDoc.CreateElement(XmlConvert.EncodeLocalName(UCase(sType)))
        mDoc.DocumentElement.AppendChild(x)
        Dim p As New dbPacket(x)
        If Len(CStr(xValues.Value("Id", ""))) = 0 Then p.Id = Guid.NewGuid.ToString
        ' The types whose lists the client filters by EntityType get their type code.
        Dim iCode As Integer = Array.IndexOf({"FEDERATION", "GEOLOCATION", "CHANNEL"}, UCase(sType))
        If iCode >= 0 Then p("EntityType") = {"FD", "GL", "CM"}(iCode)
        Apply(x, xValues, Len(p.Id) > 0)
        Return x
    End Function

    ' The stand-in is this machine's server: any other server name fails as a connect to an unknown host does.
    Friend Function Connect(s As Session, sServer As String, sProduct As String) As dbResult
        If Not {"", ".", "local", "localhost", "127.0.0.1", Environment.MachineName}.Contains(sServer, StringComparer.OrdinalIgnoreCase) Then Return Failure("NOTAVAILABLE", New Net.Sockets.SocketException(11001).Message)
        SyncLock mLock
            Load()
            ' A session that is connected stays as it is.
            If mSessions.Contains(s) Then Return Result(Find("SESSION", New dbFilter("Id", s.RowId)).Select(Function(r) Shape(r, Nothing)))
            Dim xValues As New dbPacket("Values")
            xValues("Start") = Now.ToString("yyyy-MM-dd HH:mm:ss")
            xValues("Host") = Environment.MachineName
            xValues("Process") = Process.GetCurrentProcess.Id
            xValues("User\Name") = Environment.UserName
            xValues("Application") = sProduct
            xValues("Transport") = If(Len(sServer) = 0, "Local", "TCP " & sServer)
            Dim x As XmlElement = NewRow("SESSION", xValues)
            s.RowId = New dbPacket(x).Id
            s.TenantId = ""
            mSessions.Add(s)
            Save()
            Changed("SESSION", x, "", False)
            Return Result({Shape(x, Nothing)})
        End SyncLock
    End Function

    ' A session the server ended is told DISCONNECTED.
    Private Sub Dropped(s As Session)
        Dim sId As String = s.RowId
        Disconnect(s)
        s.RaiseDisconnected(New dbPacket("SESSION", "Id=" & sId))
    End Sub

    ' Ends the session: its row, live lists and monitors go. A session that is closing is not told that its row has gone.
    Friend Sub Disconnect(s As Session)
        SyncLock mLock
            If Not mSessions.Remove(s) Then Exit Sub
            Load()
            mLists.RemoveAll(Function(w) w.Session Is s)
            mMonitors.RemoveAll(Function(w) w.Session Is s)
            For Each x In Find("SESSION", New dbFilter("Id", s.RowId))
                x.ParentNode.RemoveChild(x)
                Save()
                Changed("SESSION", x, "", True)
            Next
            s.RowId = ""
        End SyncLock
    End Sub

    Friend Function Read(sType As String, xFilter As dbFilter, xFields As dbFields, xSorts As dbSorts, xOptions As dbOptions) As dbResult
        SyncLock mLock
            Dim l As List(Of dbPacket) = Find(sType, xFilter).Select(Function(x) Shape(x, xFields)).ToList
            If xOptions IsNot Nothing AndAlso xOptions.Has("MergeValues") AndAlso l.Count > 1 Then
                ' The first row becomes the merge of all: where the rows differ it keeps its own value (the edit dialogs need
                ' a short name; a save writes only the changed fields to every row), and it gains fields only others have.
                For Each p In l.Skip(1)
                    l(0).Merge(p, False)
                Next
            End If
            Dim r As dbResult = Result(l)
            If xSorts IsNot Nothing Then
                For i As Integer = xSorts.Items.Count - 1 To 0 Step -1
                    r.Entities.Packet.Sort(xSorts.Items(i), True)
                Next
            End If
            Return r
        End SyncLock
    End Function

    Friend Function ReadEntity(sType As String, xFilter As dbFilter) As Entity
        SyncLock mLock
            Dim x As XmlElement = Find(sType, xFilter).FirstOrDefault
            Return If(x Is Nothing, Nothing, New Entity(Shape(x, Nothing).XmlElement))
        End SyncLock
    End Function

    Friend Function Live(s As Session, sType As String, xFilter As dbFilter, xFields As dbFields, bMonitor As Boolean) As Entities
        SyncLock mLock
            Dim w As New Watch With {.Session = s, .Type = sType, .Filter = xFilter, .Fields = xFields, .List = New Entities}
            For Each x In Find(sType, xFilter)
                w.Ids.Add(New dbPacket(x).Id)
                w.List.Add(Shape(x, xFields))
            Next
            If bMonitor Then mLists.Add(w)
            Return w.List
        End SyncLock
    End Function

    Friend Function Monitor(s As Session, sType As String, sMonitorId As String, xFilter As dbFilter, xEvents As dbEvents, xFields As dbFields) As dbResult
        SyncLock mLock
            mMonitors.RemoveAll(Function(w) w.Session Is s AndAlso w.MonitorId = sMonitorId)
            mMonitors.Add(New Watch With {.Session = s, .Type = sType, .MonitorId = sMonitorId, .Filter = xFilter, .Events = xEvents, .Fields = xFields})
            Return Read(sType, xFilter, xFields, Nothing, Nothing)
        End SyncLock
    End Function

    ' Sets the values on every matching row; with CanCreate a row made of the filter's pairs is created when none matches.
    Friend Function Write(sType As String, xFilter As dbFilter, xValues As dbPacket, xOptions As dbOptions) As dbResult
        SyncLock mLock
            Dim l As List(Of XmlElement) = Find(sType, xFilter)
            If l.Count = 0 AndAlso xOptions IsNot Nothing AndAlso xOptions.Has("CanCreate") AndAlso xFilter IsNot Nothing Then
                Dim x As XmlElement = NewRow(sType, xFilter)
                Apply(x, xValues, True)
                Save()
                Changed(sType, x, "", False)
                Return Result({Shape(x, Nothing)})
            End If
            If l.Count = 0 Then Return Failure("NOTFOUND", "No matching " & sType & " entry")
            For Each x In l
                Dim sChanges As String = Apply(x, xValues, True)
                If Len(sChanges) = 0 Then Continue For
                Save()
                Changed(sType, x, sChanges, False)
            Next
            Return Result(l.Select(Function(x) Shape(x, Nothing)))
        End SyncLock
    End Function

    Friend Function Create(sType As String, xValues As dbPacket) As dbResult
        SyncLock mLock
            If Len(sType) = 0 Then Return Failure("INVALIDTYPE", "No entity type given")
            Dim sId As String = CStr(xValues.Value("Id", ""))
            If Len(sId) > 0 AndAlso Find(sType, New dbFilter("Id", sId)).Count > 0 Then Return Failure("EXISTS", sType & " " & sId & " already exists")
            Dim x As XmlElement = NewRow(sType, xValues)
            Save()
            Changed(sType, x, "", False)
            Dim r As dbResult = Result({Shape(x, Nothing)})
            r.Packet.Id = New dbPacket(x).Id
            Return r
        End SyncLock
    End Function

    Friend Function Delete(sType As String, xFilter As dbFilter) As dbResult
        SyncLock mLock
            Dim l As List(Of XmlElement) = Find(sType, xFilter)
            For Each x In l
                x.ParentNode.RemoveChild(x)
                Save()
                Changed(sType, x, "", True)
            Next
            Return Result(l.Select(Function(x) Shape(x, Nothing)))
        End SyncLock
    End Function

    ' Commands that would drive outside machines only set the State and Text of the stand-in's own rows.
    Friend Function Command(s As Session, sType As String, sCommand As String, xValues As dbPacket) As dbResult
        SyncLock mLock
            Dim sId As String = CStr(xValues.Value("Id", ""))
            Select Case UCase(sType) & "." & UCase(sCommand)
                Case "SESSION.STARTSERVICE", "SESSION.STOPSERVICE"
                    Dim sService As String = CStr(xValues.Value("Service", ""))
                    Dim l = Rows("EQUIPMENT").Where(Function(x) sService <> "" AndAlso (String.Equals(New dbPacket(x).Id, sService, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(CStr(New dbPacket(x).Value("Service", "")), sService, StringComparison.OrdinalIgnoreCase))).ToList
                    If l.Count = 0 Then Return Failure("NOTFOUND", "No service " & sService)
                    Dim bStart As Boolean = UCase(sCommand) = "STARTSERVICE"
                    Return Write("EQUIPMENT", New dbFilter("Id", New dbPacket(l(0)).Id), New dbPacket("Values", If(bStart, "State=ONLINE,Text=Service started", "State=OFFLINE,Text=Service stopped")), Nothing)
                Case "SESSION.RESET"
                    Dim xTarget As Session = mSessions.FirstOrDefault(Function(x) String.Equals(x.RowId, sId, StringComparison.OrdinalIgnoreCase))
                    If xTarget Is Nothing Then Return Delete("SESSION", New dbFilter("Id", sId))
                    Dropped(xTarget)
                    Return New dbResult("SUCCESS")
                Case "EQUIPMENT.DIRECTORY"
                    Return Write(sType, New dbFilter("Id", sId), New dbPacket("Values", "Text=Directory download requested at " & Now.ToString("HH:mm:ss")), Nothing)
                Case "SYSTEMPAGE.REFRESHUSERS", "SYSTEMPAGE.REFRESHAVAILABILITY"
                    Return Write(sType, New dbFilter("Id", sId), New dbPacket("Values", "Text=" & sCommand & " requested at " & Now.ToString("HH:mm:ss")), New dbOptions("CanCreate"))
                Case "EQUIPMENT.VALIDATEDESTINATION"
                    Dim x As XmlElement = Find(sType, New dbFilter("Id", sId)).FirstOrDefault
                    If x Is Nothing Then Return Failure("NOTFOUND", "No EQUIPMENT " & sId)
                    s.Respond("VALIDATEDESTINATION", Result({Dialled(New dbPacket(x), CStr(xValues.Value("Destination", "")))}))
                    Return New dbResult("SUCCESS")
            End Select
            If UCase(sCommand) = "RESET" Then Return Write(sType, New dbFilter("Id", sId), New dbPacket("Values", "State=Reset,Text=Reset requested"), Nothing)
            Return Failure("NOTSUPPORTED", "Unknown command " & sCommand & " for " & sType)
        End SyncLock
    End Function

    ' How the site would dial a number, from its stored country code, area code and outside-line digits.
    Private Function Dialled(xSite As dbPacket, sDestination As String) As dbPacket
        Dim sDigits As String = New String(sDestination.Where(Function(c) Char.IsDigit(c)).ToArray)
        Dim sCountry As String = CStr(xSite("LocationCountry", "")), sArea As String = CStr(xSite("LocationArea", "")).TrimStart("0"c)
        Dim sOut As String = CStr(xSite("TrunkAccess", "")), sNumber As String, sText As String
        If Trim(sDestination).StartsWith("+") Then
            If Len(sCountry) > 0 AndAlso sDigits.StartsWith(sCountry) Then
                Dim sNational As String = Mid(sDigits, Len(sCountry) + 1)
                If Len(sArea) > 0 AndAlso sNational.StartsWith(sArea) Then
                    sNumber = sOut & Mid(sNational, Len(sArea) + 1)
                    sText = "Local call within area code " & sArea
                Else
                    sNumber = sOut & If(sCountry = "1", "1", "0") & sNational
                    sText = "National call"
                End If
            Else
                sNumber = sOut & If(sCountry = "1", "011", "00") & sDigits
                sText = "International call"
            End If
        ElseIf Len(sDigits) <= 6 Then
            sNumber = sDigits
            sText = "Internal number"
        Else
            sNumber = sOut & sDigits
            sText = "External call"
        End If
        Dim p As New dbPacket("Result")
        p("Destination") = sDestination
        p("Number") = sNumber
        p("Text") = sText & ": " & sNumber
        Return p
    End Function

    ' Files live in a folder beside the data file.
    Private Function FileFolder() As String
        Return Path.Combine(Path.GetDirectoryName(Path.GetFullPath(mPath)), Path.GetFileNameWithoutExtension(mPath) & "_files")
    End Function

    Friend Function Upload(sFile As String) As dbResult
        SyncLock mLock
            If Not File.Exists(sFile) Then Return Failure("NOTFOUND", "No file " & sFile)
            Directory.CreateDirectory(FileFolder())
            Dim sName As String = Path.GetFileName(sFile)
            File.Copy(sFile, Path.Combine(FileFolder(), sName), True)
            Return Result({New dbPacket("File", "Filename=" & sName)})
        End SyncLock
    End Function

    Friend Sub Download(sName As String, sLocal As String)
        SyncLock mLock
            File.Copy(Path.Combine(FileFolder(), Path.GetFileName(sName)), sLocal, True)
        End SyncLock
    End Sub
End Module
