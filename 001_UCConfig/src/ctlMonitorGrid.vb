' Shows a live list of entities in a DataGridView, one row per packet, with the packet Id kept in
' the row Tag. Either Initialize overload binds an entity collection and then calls Redraw, which
' fills the rows before the grid is sorted by its second column. The string overload builds that
' collection through gSession.dbGetEntities. It fetches only the fields the columns name, unless
' the type calls for all fields. After that, the collection's Added, Updated and Removed events
' drive RedrawRow and RemoveRow, which move to the UI thread with BeginInvoke. m_Entities and
' m_Filter are the shared state that decides whether a later Initialize reloads.
Imports UCClient
Imports System.Windows.Forms
Partial Public Class ctlMonitorGrid
    Inherits DataGridView
    Delegate Sub Delegate_RemoveRow(ByVal sEntityId As String)
    Delegate Sub Delegate_RedrawRow(ByVal e As dbPacket)
    ''' <summary>
    ''' Upper-cased entity type; once a collection is loaded through the string overload it may hold
    ''' only the part before an underscore.
    ''' </summary>
    Public m_EntityType As String
    ''' <summary>
    ''' Declared WithEvents so the handlers at the bottom follow whichever collection is currently
    ''' assigned.
    ''' </summary>
    Public WithEvents m_Entities As Entities = Nothing
    ''' <summary>
    ''' Filter text from the last string-overload call; a different filter forces a reload.
    ''' </summary>
    Dim m_Filter As String = ""

    ''' <summary>
    ''' Binds an existing collection without reloading; if it is Nothing the grid is left empty.
    ''' </summary>
    Public Sub Initialize(ByVal _Entities As Entities)
        ' Every method here reports errors through DealError with its own name, then Resume Next
        ' continues at the following statement. GoTo skip jumps past the handler on normal entry.
        On Error GoTo eh

        GoTo skip
eh:
        DealError(Err.Description & "  @  ctlMonitorGrid.Initialize")
        Resume Next
skip:
        m_Entities = _Entities

        Me.Rows.Clear()
        If m_Entities Is Nothing Then Exit Sub
        Redraw()
        Sort(Columns(1), System.ComponentModel.ListSortDirection.Ascending)

    End Sub
    Public Sub Initialize(ByVal sEntityType As String, ByVal sFilter As String)
        On Error GoTo eh

        GoTo skip
eh:
        DealError(Err.Description & "  @  ctlMonitorGrid.Initialize")
        Resume Next
skip:
        Dim _dbFilter As New dbFilter(sFilter)

        ' Joins each column's DataPropertyName with commas; for example, columns "Name" and
        ' "State" give "Name,State" once Left$ drops the trailing comma.
        Dim sFields As String = ""
        Dim col As DataGridViewColumn
        For Each col In Columns
            sFields = sFields & col.DataPropertyName & ","
        Next
        sFields = Microsoft.VisualBasic.Left$(sFields, Len(sFields) - 1)

        m_EntityType = UCase(sEntityType)
        ' These types ask for all fields. AVAILABILITY loads USER entities and replaces the
        ' caller's filter with a fixed Disabled filter.
        Select Case m_EntityType
            Case "PACKAGE_PC", "COMPUTER_PC", "COMPUTER_PM", "TENANT"
                sFields = "All"
            Case "ADDRESSBOOK", "CHANNEL", "RULE", "FEDERATION", "GEOLOCATION"
                sFields = "All"
            Case "AVAILABILITY"
                m_EntityType = "USER"
                sFields = "All"
                _dbFilter = New dbFilter("Disabled", "")
        End Select

        ' When gTenantId is "*" and the type is in this list, a tenant column is added. Wrapping
        ' the type in commas makes the match whole-word, and CompareMethod.Text makes it
        ' case-insensitive. The colTenant check keeps repeated calls from adding the column twice.
        If (gTenantId = "*" And InStr(",Call,CallHistory,User,Session,User,Policy,Device_DE,Device_DT,Device_DA,Device_DG,Device_DS,AddressBook,Computer_PC,Computer_PM,", "," & m_EntityType & ",", CompareMethod.Text) > 0) Then
            If InStr(sFields, "Tenant\Name") = 0 Then
                If Columns("colTenant") Is Nothing Then
                    sFields = sFields & ",TenantId,Tenant\Name"
                    Dim col2 As New DataGridViewTextBoxColumn
                    col2.Name = "colTenant"
                    col2.DataPropertyName = "Tenant\Name"
                    col2.HeaderText = basUCConfig.QT("Tenant")
                    Columns.Add(col2)

                End If

            End If
        End If

        ' A reload happens only when nothing is loaded or the filter text differs; a new type with
        ' the same filter keeps the old collection.
        If m_Entities Is Nothing Or m_Filter <> sFilter Then
            If Not m_Entities Is Nothing Then m_Entities.Dispose()
            m_Entities = Nothing
            ' Splits a type such as "COMPUTER_PC" into the type "COMPUTER" plus a ClassType filter
            ' of "PC".
            If InStr(m_EntityType, "_") > 0 Then
                Dim sClassType As String = Mid(m_EntityType, InStr(m_EntityType, "_") + 1)
                m_EntityType = Mid(m_EntityType, 1, InStr(m_EntityType, "_") - 1)
                _dbFilter.Add("ClassType", sClassType)
            End If
            m_Entities = gSession.dbGetEntities(m_EntityType, _dbFilter, New dbFields(sFields), True)
        End If

        ' The filter is recorded even when the load returned Nothing.
        Rows.Clear()
        m_Filter = sFilter
        If m_Entities Is Nothing Then Exit Sub
        Redraw()
        Sort(Columns(1), System.ComponentModel.ListSortDirection.Ascending)

    End Sub
    ''' <summary>
    ''' Does not clear the rows, so packets already shown are updated in place by Id rather than
    ''' duplicated.
    ''' </summary>
    Public Sub Redraw()
        On Error GoTo eh

        GoTo skip
eh:
        DealError(Err.Description & "  @  ctlMonitorGrid.Redraw")
        Resume Next
skip:
        Dim _dbPacket As dbPacket
        For Each _dbPacket In m_Entities
            RedrawRow(_dbPacket)
        Next

    End Sub

    ''' <summary>
    ''' Scans the rows for a Tag equal to the packet Id. If none matches, it builds a new row with
    ''' one cell per grid column. A column's DataPropertyName may list several comma-separated
    ''' fields, and their formatted values are joined into one cell.
    ''' </summary>
    Public Sub RedrawRow(ByVal e As dbPacket)
        On Error GoTo eh

        GoTo skip
eh:
        DealError(Err.Description & "  @  ctlMonitorGrid.RedrawRow")
        Resume Next
skip:
        ' Off the UI thread, this call queues itself and returns at once; the work happens later
        ' on the UI thread.
        If Me.InvokeRequired Then
            Dim d As New Delegate_RedrawRow(AddressOf RedrawRow)
            Me.BeginInvoke(d, New Object() {e})
        Else
            Dim bNew As Boolean = True
            Dim Row As DataGridViewRow = Nothing
            For Each Row In Rows
                If Row.Tag = e.Id Then
                    bNew = False
                    Exit For
                End If
            Next
            If Columns.Count = 0 Then Exit Sub
            If bNew Then
                Row = New DataGridViewRow()
                Row.CreateCells(Me)
            End If
            Row.Tag = e.Id
            Dim col As DataGridViewColumn
            For Each col In Columns
                Dim sValue As String = ""
                Dim sName As String
                For Each sName In Split(col.DataPropertyName, ",")
                    Select Case UCase(sName)
                        Case "START"
                            ' Converted to local time and shown as a time if it falls today,
                            ' otherwise as a short date.
                            Dim dt As Date = CDate(e.Value(sName)) : dt = dt.ToLocalTime
                            If dt.Date = Now.Date Then
                                sValue = sValue & dt.ToLongTimeString & " "
                            Else
                                sValue = sValue & dt.ToShortDateString & " "
                            End If

                        Case "STATE", "USERSTATE", "AGENTSTATE"
                            sValue = sValue & QT(CStr(e.Value(sName))) & "  "
                        Case "EXACT", "DISABLED"
                            sValue = sValue & QT(CStr(IIf(IsTrue(CStr(e.Value(sName))), "Yes", "No")))
                        ' This case and the later ones assign rather than append, discarding text
                        ' built from earlier names in the same column.
                        Case "LATLONG"
                            sValue = e.Value("Latitude") & ", " & e.Value("Longitude")
                        Case "DEVICES"
                            sValue = ""
                        Case "AVAILABILITY"
                            sValue = QT(UCDatabase.GetText("Availability", e.Value(sName)))
                        ' Uses the current or "Next"-prefixed fields. An empty start or until
                        ' falls back to midnight before conversion. sPrefix is reused to hold the
                        ' range, which is shown in parentheses only when non-empty.
                        Case "CURRENTAVAILABILITY", "NEXTAVAILABILITY"
                            Dim sPrefix As String = CType(IIf(UCase(sName) = "CURRENTAVAILABILITY", "", "Next"), String)
                            sValue = QT(UCDatabase.GetText("Availability", e.Value(sPrefix & "Availability")))
                            Dim sAbsenceText As String = Trim(CStr(e.Value(sPrefix & "AbsenceText")))
                            Dim sAvailabilityStart As String = CStr(e.Value(sPrefix & "AvailabilityStart", Date.MinValue))
                            Dim sAvailabilityUntil As String = CStr(e.Value(sPrefix & "AvailabilityUntil", Date.MinValue))
                            If (Len(sAvailabilityStart) = 0) Then sAvailabilityStart = "12:00:00 AM"
                            If (Len(sAvailabilityUntil) = 0) Then sAvailabilityUntil = "12:00:00 AM"
                            sPrefix = NiceDateTimeRange(CDate(sAvailabilityStart), CDate(sAvailabilityUntil), True)
                            sValue = sValue & (" " & IIf(Len(sPrefix) > 0, "(" & sPrefix & ")", ""))
                        ' ForwardState is checked last, so when both states are true the forward
                        ' value is shown.
                        Case "FORWARDDND"
                            sValue = QT("Off")
                            If IsTrue(CStr(e.Value("DndState"))) Then sValue = QT("Dnd")
                            If IsTrue(CStr(e.Value("ForwardState"))) Then sValue = CType(e.Value("ForwardState"), String)
                        Case "LOCATION"
                            If e.HasSubPacket("Location") Then
                                ' With no LastUpdate the cell is empty. Otherwise the age is at
                                ' least 60 seconds: an update 10 seconds old is passed to
                                ' NiceDuration as 60.
                                Dim dt As Date = CDate(e.Value("Location\LastUpdate", Date.MinValue))
                                If dt = Date.MinValue Then
                                    sValue = ""
                                Else
                                    sValue = e.Value("Location\DisplayName") & " (" & QT("<1> ago", False, NiceDuration(CInt(Math.Max(60, DateDiff(DateInterval.Second, dt, Now))), 1, False)) & ")"
                                End If
                            End If
                        Case Else
                            sValue = sValue & (e.Value(sName) & "  ")
                    End Select
                Next
                Row.Cells(col.Index).Value = sValue
            Next
            ' A new row is added only after all its cells are filled.
            If bNew Then Rows.Add(Row)
        End If
    End Sub

    ''' <summary>
    ''' Removes the first row whose Tag matches; Exit For stops enumeration right after the
    ''' collection changes. Nothing happens if no row matches.
    ''' </summary>
    Public Sub RemoveRow(ByVal sEntityId As String)
        On Error GoTo eh

        GoTo skip
eh:
        DealError(Err.Description & "  @  ctlMonitorGrid.RemoveRow")
        Resume Next
skip:
        If Me.InvokeRequired Then
            Dim d As New Delegate_RemoveRow(AddressOf RemoveRow)
            Me.BeginInvoke(d, New Object() {sEntityId})
        Else
            Dim row As DataGridViewRow
            For Each row In Rows
                If row.Tag = sEntityId Then
                    Rows.Remove(row)
                    Exit For
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Added and Updated both go through RedrawRow, which updates a row when the Id is already
    ''' shown and inserts one otherwise.
    ''' </summary>
    Private Sub m_Entities_Added(ByVal sEntityId As String, ByVal _Entity As Entity) Handles m_Entities.Added
        On Error GoTo eh

        GoTo skip
eh:
        DealError(Err.Description & "  @  ctlMonitorGrid.m_Entities_Added")
        Resume Next
skip:
        RedrawRow(_Entity)

    End Sub

    Private Sub m_Entities_Removed(ByVal sEntityId As String) Handles m_Entities.Removed
        On Error GoTo eh

        GoTo skip
eh:
        DealError(Err.Description & "  @  ctlMonitorGrid.m_Entities_Removed")
        Resume Next
skip:
        RemoveRow(sEntityId)

    End Sub

    Private Sub m_Entities_Updated(ByVal sEntityId As String, ByVal _Entity As Entity, ByVal sChanges As String) Handles m_Entities.Updated
        On Error GoTo eh

        GoTo skip
eh:
        DealError(Err.Description & "  @  ctlMonitorGrid.m_Entities_Updated")
        Resume Next
skip:
        RedrawRow(_Entity)

    End Sub

End Class
