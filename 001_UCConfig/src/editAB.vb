' Edits an address-book entry. The user picks a contacts connector type, a mode and, in some
' cases, a tenant, and the chosen connector's own configuration controls are hosted in
' pnlCRMOptions. When the editor draws its values it fills the fixed combos and queues LoadAb on
' the thread pool. LoadAb scans add-in assemblies in the application folder for types implementing
' IDeviceContacts, stores the sorted list in gxABs and re-enters itself on the UI thread to fill
' cmbType. Selecting a type creates that connector and stacks its controls; on save, GetCrmConfig
' reads them back into a Configuration packet that is merged into m_NewValues.
Imports System.Threading
Imports UCClient
Imports ucclientui
Imports UCConfig.Common

Public Class editAB
    ''' <summary>
    ''' Set to True once RenderSettingsCrm has filled cmbType on the UI thread.
    ''' </summary>
    Private m_CrmReady As Boolean = False
    Private m_CrmPendingId As String = ""


    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Every handler here uses On Error with Resume Next, so a failing statement is reported
    ''' through DealError and execution carries on with the next statement.
    ''' </summary>
    Private Sub editAB_DrawValues() Handles Me.DrawValues
        On Error GoTo ET
        Panel1.Parent = TabPage1
        Panel1.Location = New Point(0, 0)
        TabPage1.Text = "Address book"

        If Not m_Entity Is Nothing Then
            txtState.Text = QT(m_Entity.Value("State", "UNKNOWN"), False)
        End If

        '*DEVICE
        cmbMode.Items.Clear()
        Dim xApp As New dbPacket("Mode", "Id=Live,Description=" & QT("Live"))
        xApp.ToStringName = "Description"
        cmbMode.Items.Add(xApp)
        xApp = New dbPacket("Mode", "Id=Cached,Description=" & QT("Cached"))
        xApp.ToStringName = "Description"
        cmbMode.Items.Add(xApp)
        Common.SetComboId(cmbMode, m_Entity.Value("Mode", "Live"))

        '*DEVICE
        cmbType.Items.Clear()
        ' Placeholder that stays shown, with the combo disabled, until the UI branch of LoadAb
        ' replaces the list.
        xApp = New dbPacket("App", "Description=" & QT("Please wait") & "...")
        xApp.ToStringName = "Description"
        cmbType.Items.Add(xApp)
        cmbType.SelectedIndex = 0
        cmbType.Enabled = False

        ' gxABs is cleared first so the queued call receives Nothing as its state and takes the
        ' scanning branch of LoadAb rather than the UI branch.
        gxABs = Nothing
        ThreadPool.QueueUserWorkItem(AddressOf LoadAb, gxABs)

        '*TENANT
        cmbTenantId.Items.Clear()
        ' The tenant picker appears only when tenants are enabled and the current tenant is the
        ' wildcard "*"; the first entry, with an empty Id, stands for no tenant.
        If gShowTenants And gTenantId = "*" Then
            xApp = New dbPacket("Tenant")
            xApp.Value("Id") = ""
            xApp.Value("Name") = QT("(None)")
            xApp.ToStringName = "Name"
            cmbTenantId.Items.Add(xApp)
            For Each item As dbPacket In gTenants
                item.ToStringName = "Name"
                cmbTenantId.Items.Add(item)
            Next
            ' An entity whose tenant is "*" leaves the tenant combo unselected.
            If m_Entity.Value("TenantId") <> "*" Then
                Common.SetComboId(cmbTenantId, m_Entity.Value("TenantId"))
            End If
            lcmbTenant.Visible = True
            cmbTenantId.Visible = True
        End If
        Exit Sub

ET:
        DealError(Err.Description & "  @  editAB.DrawValues")
        Resume Next
    End Sub

    Private Sub cmb_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTenantId.SelectedIndexChanged, cmbMode.SelectedIndexChanged
        On Error GoTo ET
        ' The value key is the control name from its fourth character onward, so "cmbTenantId"
        ' records under "TenantId" and "cmbMode" under "Mode"; the selected packet's Id is what
        ' gets stored.
        Dim x As String = Mid(sender.name, 4)
        m_NewValues.Value(x, True) = DirectCast(sender, ComboBox).SelectedItem.Id
        Exit Sub
ET:
        DealError(Err.Description & "  @  editDeviceDE.cmb_SelectedIndexChanged")
        Resume Next
    End Sub

    Private Sub txt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.TextChanged, cmbType.SelectedIndexChanged
        On Error GoTo ET
        ' Uses the same naming rule, so "txtName" records under "Name" and "cmbType" under "Type",
        ' but stores the control's text rather than an Id.
        Dim x As String = Mid(sender.name, 4)
        m_NewValues.Value(x, True) = sender.text
        Exit Sub
ET:
        DealError(Err.Description & "  @  editAB.txt_TextChanged")
        Resume Next
    End Sub

    ''' <summary>
    ''' Works in two phases: with state Nothing it runs on a pool thread and scans the add-ins, and
    ''' with a dbPacket as state it fills cmbType on the UI thread.
    ''' </summary>
    Public Sub LoadAb(ByVal state As Object)
        On Error GoTo ET
        Dim xApp As dbPacket
        ' The branding lists are wrapped in commas so whole names can be matched with InStr; the
        ' default "*" gives ",*,", whose length of 3 turns off the include filter below.
        Dim sInclude As String = "," & GetBrandingText("AddinInclude", "*") & ","
        Dim sExclude As String = "," & GetBrandingText("AddinExclude", "*") & ","
        If state Is Nothing Then

            Dim mScan As New dbPacket
            Dim mAss As Reflection.Assembly
            For Each sFile As String In My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath, FileIO.SearchOption.SearchTopLevelOnly, "addin*.dll", "devOutlook.dll")

                'Load Assembly and Start Scan
                mAss = Reflection.Assembly.LoadFile(sFile)
                'Get Exported Types
                Dim mType As Type() = Nothing
                ' If listing the types fails, Resume Next skips this assignment, so mType stays
                ' Nothing and the file is listed as not installed.
                mType = mAss.GetExportedTypes
                'Check if Error Loading Assembly
                If mType Is Nothing Then
                    ' Takes the text after "addin" up to the first dot, so "addinFoo.dll" yields
                    ' "Foo".
                    Dim s As String = Mid(sFile, InStr(sFile, "addin", vbTextCompare) + 5)
                    s = Strings.Left(s, InStr(s & ".", ".") - 1)
                    xApp = New dbPacket("App", "Name=" & s & ",Filename=" & IO.Path.GetFileName(sFile))
                    xApp.Value("Description") = s & " - not installed"
                    mScan.Append(xApp)

                Else
                    'Enum Types
                    For Each ass As Type In mType
                        'Add Type Only if IDeviceContacts Interface is Implemented
                        If Not ass.GetInterface("IDeviceContacts", True) Is Nothing Then
                            ' Types named ContactsBase in any case, and types starting with an
                            ' underscore, are skipped.
                            If UCase(ass.Name) = "CONTACTSBASE" Then Continue For
                            If Strings.Left(ass.Name, 1) = "_" Then Continue For

                            'Check Negative INCLUDE
                            If InStr(sExclude, "," & ass.Name & ",") > 0 Then Continue For
                            'Check Positive INCLUDE
                            If Len(sInclude) > 3 Then
                                ' With an include list such as ",Foo,Bar," only those type names
                                ' pass, compared without regard to case.
                                If InStr(sInclude, "," & ass.Name & ",", CompareMethod.Text) = 0 Then Continue For
                            End If

                            ' A type is listed only if an instance can be created; Name holds the
                            ' full type name, which is used later to recreate the connector.
                            Dim xObj As Interfaces.IDeviceContacts = CreateNetObjectFrom(sFile, ass.FullName)
                            If xObj Is Nothing Then Continue For
                            xApp = New dbPacket("App", "Name=" & ass.FullName & ",Filename=" & IO.Path.GetFileName(sFile))
                            Dim s As String = xObj.GetProperty("Name")
                            ' A connector that reports an empty name falls back to its type name.
                            If Len(s) = 0 Then s = ass.Name
                            xApp.Value("Description") = s
                            mScan.Append(xApp)
                        End If
                    Next
                End If

            Next
            ' The result is stored in gxABs and sorted by Description before it is handed to the
            ' UI branch.
            gxABs = mScan
            gxABs.Sort("Description", True)
            ' The scan starts before the dialog is shown; wait until it has a window (or is gone).
            Do Until IsHandleCreated Or IsDisposed
                Thread.Sleep(20)
            Loop
            ' If the editor is hidden, nothing is posted back and the list stays only in gxABs.
            If Me.Visible Then
                Me.BeginInvoke(New Delegate_LoadAb(AddressOf LoadAb), gxABs)
            End If

        Else
            ' Marshals to the UI thread when called from elsewhere, passing gxABs as the state.
            If Me.InvokeRequired Then
                Me.BeginInvoke(New Delegate_LoadAb(AddressOf LoadAb), gxABs)
            Else
                Dim mScan As dbPacket = state
                cmbType.Items.Clear()
                ' This index 0 entry has no Name, and cmbType_SelectedIndexChanged ignores it, so
                ' it acts as the empty choice.
                xApp = New dbPacket("App")
                xApp.Value("Description") = "(" & QT("Please select") & ")"
                xApp.ToStringName = "Description"
                cmbType.Items.Add(xApp)

                For Each item As dbPacket In mScan.SubPackets
                    item.Value("Id") = item.Value("Name")
                    item.Value("Description") = QT(item.Value("Description"))
                    item.ToStringName = "Description"
                    cmbType.Items.Add(item)
                Next

                ' Selecting 0 and then -1 leaves no selection, so the entity's stored Type is
                ' matched by text; if nothing matches, the placeholder is selected.
                cmbType.SelectedIndex = 0
                cmbType.Enabled = True
                cmbType.SelectedIndex = -1
                If Not m_Entity Is Nothing Then
                    Common.SetComboText(cmbType, m_Entity.Value("Type", QT("(None")))
                End If
                If cmbType.SelectedIndex = -1 Then cmbType.SelectedIndex = 0
                ' A fresh dbValues is started here, so everything recorded in m_NewValues before
                ' this point, including the programmatic selections above, is discarded.
                m_NewValues = New dbValues
            End If
        End If
        Exit Sub
ET:
        DealError(Err.Description & " @ editAb.LoadAb")
        Resume Next
    End Sub

    Public Delegate Sub Delegate_LoadAb(ByVal state As Object)

    ''' <summary>
    ''' Rebuilds the connector options panel for the chosen type; it also runs when cmbType is
    ''' filled by code.
    ''' </summary>
    Private Sub cmbType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbType.SelectedIndexChanged
        On Error GoTo ET
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Delegate_cmbType_SelectedIndexChanged(AddressOf cmbType_SelectedIndexChanged), sender, e)
            Exit Sub
        End If
        lblOptions.Visible = False
        ' Disposing a child removes it from the collection, so the loop walks backwards to keep
        ' the indexes valid.
        For i As Integer = pnlCRMOptions.Controls.Count - 1 To 0 Step -1
            pnlCRMOptions.Controls(i).Dispose()
        Next
        pnlCRMOptions.Controls.Clear()
        Dim xSelectedApp As dbPacket = cmbType.SelectedItem
        If xSelectedApp Is Nothing Then Exit Sub
        ' The placeholder has no Name, so choosing it leaves the options panel empty.
        If Len(xSelectedApp.Value("Name")) = 0 Then Exit Sub

        ' Tag "#" marks the name as filled in from a type description; while it is set, each new
        ' type choice replaces the name again.
        If Len(txtName.Text) = 0 OrElse txtName.Tag = "#" Then
            txtName.Text = xSelectedApp.Value("Description")
            txtName.Tag = "#"
        End If

        '1. Create Connector
        Dim m_CrmConnector As Interfaces.IDeviceContacts = CreateNetObjectFrom(My.Application.Info.DirectoryPath & "\" & xSelectedApp.Value("Filename"), xSelectedApp.Value("Name"))
        ' The connector is recreated from its stored file name in the application folder and its
        ' full type name; if creation fails, no options are shown.
        If m_CrmConnector Is Nothing Then Exit Sub
        '2. Load Required Controls
        Dim xContainer As dbPacket = m_CrmConnector.GetProperty("ConfigurationControls")
        Dim xCrmControl As ctlConfigPanel
        Dim xCtrl As Control
        Dim Y As Integer = 0
        ' Each sub-packet names a control by Id, which the connector returns. The control is
        ' wrapped in a ctlConfigPanel and placed under the previous one by adding that panel's
        ' height to Y.
        For Each item As dbPacket In xContainer.SubPackets
            xCrmControl = New ctlConfigPanel
            xCtrl = Nothing
            xCtrl = m_CrmConnector.GetProperty(item.Value("Id"))
            If xCtrl Is Nothing Then Continue For
            xCrmControl.Visible = True
            xCtrl.Visible = True
            xCrmControl.Parent = pnlCRMOptions
            xCrmControl.Location = New Point(0, Y)
            xCrmControl.Width = pnlCRMOptions.Width - 8
            Application.DoEvents()
            ' The label is the translated Name, and existing values come from the entity's
            ' Configuration sub-packet.
            xCrmControl.SetConfigControl(QT(item.Value("Name")), xCtrl, m_Entity.SubPacket("Configuration", False))
            Y += xCrmControl.Height
        Next
        lblOptions.Visible = True
        Exit Sub
ET:
        DealError(Err.Description & " @ editAb.cmbType_SelectedIndexChanged")
        Resume Next
    End Sub

    Public Delegate Sub Delegate_cmbType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Merges the connector configuration into the pending changes and always writes the current
    ''' name text.
    ''' </summary>
    Private Sub editAB_SaveValues() Handles Me.SaveValues
        On Error GoTo ET
        m_NewValues.Merge(GetCrmConfig, False)
        m_NewValues.Value("Name") = txtName.Text
        Exit Sub
ET:
        DealError(Err.Description & " @ editAb.SaveValues")
        Resume Next
    End Sub

    ''' <summary>
    ''' Runs the same two-phase scan as LoadAb, but it neither sorts the list nor keeps it in gxABs,
    ''' and in beta mode it clears both branding lists.
    ''' </summary>
    Public Sub RenderSettingsCrm(ByVal state As Object)
        On Error GoTo ET
        Dim xApp As dbPacket
        Dim sInclude As String = "," & GetBrandingText("AddinInclude", "*") & ","
        Dim sExclude As String = "," & GetBrandingText("AddinExclude", "*") & ","
        Dim xServices As String = ""
        If state Is Nothing Then

            ' Empty lists turn off both checks, because InStr on an empty string returns 0 and a
            ' length of 0 fails the length test.
            If gBeta Then
                sInclude = ""
                sExclude = ""
            End If
            Dim xScan As New dbPacket
            Dim mAss As Reflection.Assembly
            For Each sFile As String In My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath, FileIO.SearchOption.SearchTopLevelOnly, "addin*.dll", "devOutlook.dll")

                'Load Assembly and Start Scan
                mAss = Reflection.Assembly.LoadFile(sFile)
                'Get Exported Types
                Dim mType As Type() = Nothing
                mType = mAss.GetExportedTypes
                'Check if Error Loading Assembly
                If mType Is Nothing Then
                    Dim s As String = Mid(sFile, InStr(sFile, "addin", vbTextCompare) + 5)
                    s = Strings.Left(s, InStr(s & ".", ".") - 1)
                    xApp = New dbPacket("App", "Name=" & s & ",Filename=" & IO.Path.GetFileName(sFile))
                    xApp.Value("Description") = s & " - not installed"
                    xScan.Append(xApp)

                Else
                    'Enum Types
                    For Each ass As Type In mType
                        'Add Type Only if IDeviceContacts Interface is Implemented
                        If Not ass.GetInterface("IDeviceContacts", True) Is Nothing Then
                            If UCase(ass.Name) = "CONTACTSBASE" Then Continue For
                            If Strings.Left(ass.Name, 1) = "_" Then Continue For

                            'Check Negative INCLUDE
                            If InStr(sExclude, "," & ass.Name & ",") > 0 Then Continue For
                            xServices += ass.Name & ","
                            'Check Positive INCLUDE
                            If Len(sInclude) > 3 Then
                                If InStr(sInclude, "," & ass.Name & ",", CompareMethod.Text) = 0 Then Continue For
                            End If

                            Dim xObj As Interfaces.IDeviceContacts = CreateNetObjectFrom(sFile, ass.FullName)
                            If xObj Is Nothing Then Continue For
                            xApp = New dbPacket("App", "Name=" & ass.FullName & ",Filename=" & IO.Path.GetFileName(sFile))
                            Dim s As String = xObj.GetProperty("Name")
                            If Len(s) = 0 Then s = ass.Name
                            xApp.Value("Description") = s
                            xScan.Append(xApp)
                        End If
                    Next
                End If

            Next
            ' Posts the result back through BeginInvoke; the UI branch below does not check
            ' InvokeRequired itself.
            If Me.Visible Then
                Me.BeginInvoke(New Delegate_RenderSettingsCrm(AddressOf RenderSettingsCrm), xScan)
            End If

        Else
            Dim mScan As dbPacket = state
            cmbType.Items.Clear()
            xApp = New dbPacket("App")
            xApp.Value("Description") = "(" & QT("Please select") & ")"
            xApp.ToStringName = "Description"
            cmbType.Items.Add(xApp)

            For Each item As dbPacket In mScan.SubPackets
                item.Value("Id") = item.Value("Name")
                item.Value("Description") = QT(item.Value("Description"))
                item.ToStringName = "Description"
                cmbType.Items.Add(item)
            Next

            ' The placeholder is selected, and m_CrmReady records that the list is ready.
            cmbType.SelectedIndex = 0
            m_CrmReady = True
        End If
        Exit Sub
ET:
        DealError(Err.Description & " @ frmConfig.RenderSettingsCrm")
        Resume Next
    End Sub

    Public Delegate Sub Delegate_RenderSettingsCrm(ByVal state As Object)


    ''' <summary>
    ''' Gathers the values of each hosted connector control into a Values packet with a
    ''' Configuration sub-packet, along with the selected type and file name; it returns Nothing
    ''' when no type is selected.
    ''' </summary>
    Public Function GetCrmConfig()
        On Error GoTo ET
        Dim mValues As New dbPacket("Values")
        Dim mConfig As dbPacket = mValues.SubPacket("Configuration", True)
        If cmbType.SelectedItem Is Nothing Then Return Nothing
        Dim mValuesTemp As dbPacket
        Dim mCtl As Control
        For Each ctlPanel As Windows.Forms.Control In pnlCRMOptions.Controls
            ' Relies on each ctlConfigPanel keeping the connector's control as its last child;
            ' GetValues is late-bound and must return a packet whose sub-packets are appended to
            ' Configuration.
            mCtl = ctlPanel.Controls(ctlPanel.Controls.Count - 1)
            mValuesTemp = Nothing
            mValuesTemp = CObj(mCtl).GetValues
            For Each item As dbPacket In mValuesTemp.SubPackets
                mConfig.Append(item)
            Next
        Next
        ' ShortName receives the full type name from the combo item, while Name receives the
        ' displayed description text.
        mValues.Value("ShortName") = cmbType.SelectedItem("Name")
        mValues.Value("Filename") = cmbType.SelectedItem("Filename")
        mValues.Value("Name") = cmbType.Text

        Return mValues
ET:
        DealError(Err.Description & " @ frmConfig.GetCrmConfig")
        Resume Next
    End Function

End Class
