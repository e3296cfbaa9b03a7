' Lets a user create or edit one record of a type named by the caller through gSession, and can
' also create a whole range of devices in one go. ShowAdd or ShowEdit must run first: they set
' m_Type (and m_Filter when editing), prepare the tabs and raise DrawValues so handlers can fill
' the controls. In edit mode each sub-packet of the loaded entity becomes a row in the property
' grid, and the bag's GetValue/SetValue handlers read from m_Entity and write to both m_Entity and
' m_NewValues. OK raises SaveValues so handlers can add to m_NewValues or cancel. It then calls
' dbCreate when m_Filter is Nothing and dbSet otherwise.
Imports System.ComponentModel
Imports UCClient
Imports UCClientUI.UCClientUi

Public Class frmEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Record shown by the form; the text boxes, combos, check boxes and property grid all read
    ''' their values from it.
    ''' </summary>
    Friend m_Entity As dbPacket
    Friend m_Type As String
    ''' <summary>
    ''' Nothing means add mode. ShowEdit sets it, and a successful create replaces it with an Id
    ''' filter, so a later OK on the same form updates instead of creating again.
    ''' </summary>
    Friend m_Filter As dbFilter = Nothing
    ''' <summary>
    ''' Only the values to be written; this whole collection is sent to dbCreate or dbSet.
    ''' </summary>
    Friend m_NewValues As dbValues = New dbValues
    ''' <summary>
    ''' Fallback passed to DrawCheck's lookup when the entity has no value for a check box.
    ''' </summary>
    Friend m_CheckDefault As String = "0"
    ''' <summary>
    ''' SaveValues handlers set this to True to stop the save before anything is written.
    ''' </summary>
    Friend m_Cancel As Boolean = False
    ''' <summary>
    ''' Declared WithEvents so the GetValue/SetValue handlers below receive the grid's reads and
    ''' writes.
    ''' </summary>
    Friend WithEvents m_PropertyBag As New PropertyBag
    Public Event DrawValues()
    Public Event SaveValues()

    Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Any error in the body jumps to the handler, which reports it through DealError and
        ' resumes at the statement after the one that failed.
        On Error GoTo ERROR_Renamed
        GoTo EXIT_SUB
ERROR_Renamed:
        DealError(Err.Description & "  @  frmEdit.OK_Button_Click")
        Resume Next
EXIT_SUB:

        Dim NewEntity As dbResult = New dbResult
        Dim ShortName As String = ""

        Dim bIsRange As Boolean
        Dim sClassType As String = ""
        Dim sShortNameDef As String = ""

        'if saving is cancelled then stop...
        m_Cancel = False
        ' The flag is reset first so a cancel from an earlier click cannot block this one.
        RaiseEvent SaveValues()
        If (m_Cancel) Then
            Exit Sub
        End If

        ' The controls are locked while the database calls run; each early exit below unlocks them
        ' again.
        Tabs.Enabled = False
        OK_Button.Enabled = False
        Cancel_Button.Enabled = False

        If m_Filter Is Nothing Then


            'create the new user in the database...

            'for devices we need to check whether we must add a range
            'of items in one go
            On Error Resume Next
            ' The call is late-bound, and errors are ignored here, so a form without this text box
            ' leaves ShortName empty and takes the single-create path.
            ShortName = CObj(Me).txtShortName.text

            On Error GoTo ERROR_Renamed

            ' A comma or hyphen in a device short name means a list or range, for example
            ' "A10-12,L20".
            If m_Type = "DEVICE" And (InStr(ShortName, "-") > 0 Or InStr(ShortName, ",") > 0) Then
                Dim sAdd As String
                sAdd = ShortName
                ' Generated names are used only when the Name box was left empty; otherwise every
                ' device gets the typed name.
                bIsRange = (Len(CObj(Me).txtName.text) = 0)
                sClassType = m_NewValues.Value("ClassType")

                Dim sParts() As String
                ' "A10-12,L20" splits into "A10-12" and "L20", and each part is handled as its own
                ' range.
                sParts = ShortName.Split(","c)
                'in the case of local extension shortnames are formatted 
                'as S99-99 where S=##,A or L, else as 99-99
                For Each sPart As String In sParts
                    Dim lFrom As Long
                    Dim lTo As Long

                    ' Matching ignores case, and later tests win, so "##" beats "L" and "A". The
                    ' prefix is never reset, so a part with no letter reuses the prefix of the
                    ' part before it.
                    If InStr(sPart, "A", CompareMethod.Text) > 0 Then sShortNameDef = "A"
                    If InStr(sPart, "L", CompareMethod.Text) > 0 Then sShortNameDef = "L"
                    If InStr(sPart, "##", CompareMethod.Text) > 0 Then sShortNameDef = "##"

                    ' With the prefix letters removed, only the digits and the hyphen are left to
                    ' parse.
                    sPart = Replace(Replace(Replace(sPart, "L", "", , , CompareMethod.Text), "A", "", , , CompareMethod.Text), "##", "")

                    ' For "10-12", InStr("10-12-","-") is 3, so lFrom is Val("10") = 10 and lTo is
                    ' Val("12") = 12. For "20" the text after the appended hyphen is empty, so lTo
                    ' is 0 and becomes 20.
                    lFrom = Val(Mid(sPart, 1, InStr(sPart & "-", "-") - 1))
                    lTo = Val(Mid(sPart, InStr(sPart & "-", "-") + 1))
                    If lTo = 0 Then lTo = lFrom
                    ' A bad part stops the whole operation, but devices already created for
                    ' earlier parts remain.
                    If lTo < lFrom Then
                        MsgBox(QT("The range <1>-<2> is invalid. Please correct and try again.", False, lFrom, lTo), MsgBoxStyle.Exclamation)
                        Tabs.Enabled = True
                        OK_Button.Enabled = True
                        Cancel_Button.Enabled = True
                        Exit Sub
                    ElseIf (lTo - lFrom) >= 500 Then
                        MsgBox(QT("The range <1>-<2> is to large. Please limit the range to a maximum of 500 devices.", False, lFrom, lTo), MsgBoxStyle.Exclamation)
                        Tabs.Enabled = True
                        OK_Button.Enabled = True
                        Cancel_Button.Enabled = True
                        Exit Sub
                    Else
                        Dim J As Long
                        For J = lFrom To lTo
                            If sClassType = "DV" Then
                                ' For "DV" devices, the current row count of the main grid is
                                ' compared with the licensed count. Exit For leaves only this
                                ' part's loop, so the next part is still processed.
                                If gfrmMain.grdDevice_DV.Rows.Count >= Val(gfrmMain.gLicenses.Value("Licenses\Virtual\Value")) Then
                                    MsgBox(QT("Number of licenses exceeded:") & " " & Val(gfrmMain.gLicenses.Value("Licenses\Virtual\Value")), MsgBoxStyle.Exclamation, gAppDisplayName)
                                    Exit For
                                End If
                            End If
                            ' check whether the item already exists. We don't need
                            ' to create items that exist already.
                            NewEntity = gSession.dbGet("DEVICE", New dbFilter("EquipmentId=" & m_NewValues.Value("EquipmentId").ToString & ",ShortName=" & sShortNameDef & J), New dbFields("Id"))
                            ' An empty Id means the lookup found no matching device.
                            If Len(NewEntity.FirstEntity.Value("Id")) = 0 Then
                                ' The same m_NewValues is reused for every device; only ShortName
                                ' and, for generated names, Name change between creates.
                                m_NewValues.Value("ShortName") = sShortNameDef & J & ""
                                If bIsRange Then
                                    ' Example: class "DA" with J = 10 gives "Agent 10"; any class
                                    ' other than DA or DT gives "Ext 10".
                                    Select Case sClassType
                                        Case "DA"
                                            m_NewValues.Value("Name") = "Agent " & J
                                        Case "DT"
                                            m_NewValues.Value("Name") = "Trunk " & J
                                        Case Else
                                            m_NewValues.Value("Name") = "Ext " & J
                                    End Select
                                End If
                                NewEntity = gSession.dbCreate(m_Type, m_NewValues)
                                ' A failed create only shows a message; the loop moves on to the
                                ' next number.
                                If Not NewEntity.Success Then
                                    MsgBox(QT("The device <1> could not be created.", False, sShortNameDef & J), MsgBoxStyle.Exclamation)
                                End If
                                ' The box shows the number being created, and DoEvents lets the
                                ' form repaint during long ranges.
                                CObj(Me).txtshortname.text = sShortNameDef & J
                                System.Windows.Forms.Application.DoEvents()
                            End If
                        Next J
                    End If
                Next
                ' The text the user typed is put back once every part is done.
                CObj(Me).txtshortname.text = sAdd
            Else
                NewEntity = gSession.dbCreate(m_Type, m_NewValues)
            End If

            ' After a range, NewEntity holds the result of the last dbGet or dbCreate in the loop,
            ' so this check and the Id below reflect only that final step.
            If NewEntity.Success Then
                m_Filter = New dbFilter("Id=" & NewEntity.Packet.Id)
            End If

        Else

            'alter the selected user in the database...
            NewEntity = gSession.dbSet(m_Type, m_Filter, m_NewValues)

        End If

        Tabs.Enabled = True
        OK_Button.Enabled = True
        Cancel_Button.Enabled = True

        If Not NewEntity.Success Then
            MsgBox(QT("The changes could not be saved. Please correct and try again."), MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' A call with no sender saves without closing the dialog.
        If sender Is Nothing Then Exit Sub

        DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        On Error GoTo ERROR_Renamed
        GoTo EXIT_SUB
ERROR_Renamed:
        DealError(Err.Description & "  @  frmEdit.Cancel_Button_Click")
        Resume Next
EXIT_SUB:

        ' Modal callers read DialogResult Cancel; closing discards m_NewValues.
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    Sub ShowAdd(ByVal sType As String, ByVal xValues As dbValues)
        On Error GoTo ERROR_Renamed
        GoTo EXIT_SUB
ERROR_Renamed:
        DealError(Err.Description & "  @  frmEdit.ShowAdd")
        Resume Next
EXIT_SUB:

        'prepare the dialog for the creation of a new user or set of devices
        Me.MinimumSize = Me.Size

        ' The text before the first underscore is the entity type: "DEVICE_DV" gives "DEVICE", and
        ' a value with no underscore is used whole.
        m_Type = Mid(sType, 1, InStr(sType & "_", "_") - 1)

        m_Entity = New dbValues

        ' Values from the caller become the starting values for the new record; otherwise a fresh
        ' empty collection stays.
        If xValues IsNot Nothing Then

            m_NewValues = xValues

        End If

        ' The second tab is retitled for USER and TENANT and removed for every other type.
        Select Case m_Type
            Case "USER"
                Tabs.TabPages(1).Text = QT("Telephony")
            Case "TENANT"
                Tabs.TabPages(1).Text = QT("Licensing")
            Case Else
                Tabs.TabPages.RemoveAt(1)
        End Select
        'title the dialog
        Me.Text = QT(Me.Text)

        ' Handlers fill the type-specific controls before the form appears; the form is shown
        ' modeless.
        RaiseEvent DrawValues()

        MyBase.Show()
        On Error Resume Next

    End Sub

    Sub ShowEdit(ByVal sType As String, ByVal flt As dbFilter)
        On Error GoTo ERROR_Renamed
        GoTo EXIT_SUB
ERROR_Renamed:
        DealError(Err.Description & "  @  frmEdit.ShowEdit")
        Resume Next
EXIT_SUB:

        'prepare the dialog for editing an existing entry
        Dim retEntity As dbResult
        Dim sDesc As String = ""
        Dim oType As System.Type
        Dim sCategory As String = ""
        Dim sDescription As String = ""

        Me.MinimumSize = Me.Size

        ' Same type extraction as ShowAdd.
        m_Type = Mid(sType, 1, InStr(sType & "_", "_") - 1)

        m_Filter = flt

        Select Case m_Type

            Case "USERPROFILE"
                Tabs.TabPages.RemoveAt(1)
                'have to do a special merge here because of the stacked fields...
                retEntity = gSession.dbGet(m_Type, flt, New dbFields("All,Settings"), Nothing, New dbOptions("MergeValues"))

            Case "DEVICE"
                Tabs.TabPages.RemoveAt(1)
                'have to do a special merge here because of the stacked fields...
                retEntity = gSession.dbGet(m_Type, flt, New dbFields("All,State"), Nothing, New dbOptions("MergeValues"))
                ' The device's equipment is looked up, and its PBX type fields are added under
                ' underscore-prefixed names for the handlers to use.
                If Len(retEntity.FirstEntity.Value("EquipmentId")) > 0 Then
                    Dim xEquipment As Entity = gSession.dbGetEntity("EQUIPMENT", New dbFilter("Id", retEntity.FirstEntity.Value("EquipmentId")))
                    If xEquipment IsNot Nothing Then
                        retEntity.FirstEntity.Value("_PbxType") = xEquipment.Value("PbxType")
                        retEntity.FirstEntity.Value("_PbxFullType") = xEquipment.Value("PbxFullType")
                    End If
                End If
            Case "USER"
                Tabs.TabPages(1).Text = QT("Telephony")
                'have to do a special merge here because of the stacked fields...
                retEntity = gSession.dbGet(m_Type, flt, New dbFields("All,CurrentTel,State"), Nothing, New dbOptions("MergeValues"))
            Case "TENANT"
                Tabs.TabPages(1).Text = QT("Licensing")
                retEntity = gSession.dbGet(m_Type, flt, New dbFields("All,State"), Nothing, New dbOptions("MergeValues"))
            Case Else
                Tabs.TabPages.RemoveAt(1)
                retEntity = gSession.dbGet(m_Type, flt, New dbFields("All,State"), Nothing, New dbOptions("MergeValues"))

        End Select

        ' A failed load leaves an empty packet, so later Value lookups still run against an
        ' object.
        If retEntity.Success Then
            m_Entity = retEntity.FirstEntity
        Else
            m_Entity = New dbPacket
        End If

        'Create a property bag and load the entity values

        For Each xPacket As dbPacket In m_Entity.SubPackets
            sDesc = xPacket.Name
            oType = GetPropertyType(sDesc, m_Type, sCategory, sDescription)
            Dim prop As PropertySpec = New PropertySpec(sDesc, oType, sCategory, sDescription)
            prop.EditorTypeName = xPacket.Name
            m_PropertyBag.Properties.Add(prop)
        Next

        'Set the SelectedObject property to the PropertyBag object.
        grdProperties.SelectedObject = m_PropertyBag

        'title the dialog
        Me.Text = QT("Edit: <1 entry>", Nothing, retEntity.Rows("Entities").Count)

        ' Remote records are shown but the whole form is disabled.
        If IsTrue(m_Entity.Value("Remote")) Then
            Me.Text = Me.Text & " " & QT("(Remote)")
            Me.Enabled = False
        End If
        ' Controls are bound by name, and only one level deep inside containers named Panel*:
        ' txtEquipment_Name reads "Equipment.Name", and the three-letter prefix is dropped.
        For Each oControl As Control In Me.Controls
            'e.g. Panel1.Controls
            If UCase(Mid(oControl.Name, 1, 5)) = "PANEL" Then
                For Each ocontrol1 As Control In oControl.Controls
                    'e.g. txtName.text = m_Entity.Value("name")
                    If UCase(Mid(ocontrol1.Name, 1, 3)) = "TXT" Then
                        ocontrol1.Text = m_Entity.Value(Replace(Mid(ocontrol1.Name, 4), "_", "."))
                        'e.g. cmbClass.Text = m_Entity.Value("class")
                    ElseIf UCase(Mid(ocontrol1.Name, 1, 3)) = "CMB" Then
                        ' check if FK id must be used
                        If UCase(Strings.Right(ocontrol1.Name, 2)) = "ID" Then
                            SetComboId(ocontrol1, m_Entity.Value(Replace(Mid(ocontrol1.Name, 4), "_", ".")))
                        Else
                            ocontrol1.Text = m_Entity.Value(Replace(Mid(ocontrol1.Name, 4), "_", "."))
                        End If
                    ElseIf UCase(Mid(ocontrol1.Name, 1, 3)) = "CHK" Then
                        DrawCheck(ocontrol1)
                    End If
                Next
            End If
        Next

        ' This runs after the generic binding, so handlers can override what was filled in by
        ' name.
        RaiseEvent DrawValues()

        'clear the dbvalues object if we are editing a user the clear it
        'otherwise we will save duplicate directory entries
        If sType <> "USERPROFILE" Then
            m_NewValues = New dbValues
        End If

        MyBase.Show()

    End Sub
    ''' <summary>
    ''' Maps a check box to its field the same way ShowEdit does, for example chkDisabled to
    ''' "Disabled". The field value "*" shows the check box as indeterminate.
    ''' </summary>
    Friend Sub DrawCheck(ByVal chk As CheckBox)
        On Error GoTo ERROR_Renamed
        GoTo EXIT_SUB
ERROR_Renamed:
        DealError(Err.Description & "  @  frmEdit.DrawCheck")
        Resume Next
EXIT_SUB:

        Dim sName As String
        Dim bValue As String

        sName = Mid(chk.Name, 4)
        bValue = m_Entity.Value(Replace(sName, "_", "."), m_CheckDefault)
        ' we add the test for * namely accept the default
        If bValue = "*" Then
            chk.Checked = True
            ' ThreeState is switched on only here, so only a "*" value lets the box show its third
            ' state.
            chk.ThreeState = True
            chk.CheckState = CheckState.Indeterminate
        ElseIf IsTrue(bValue) Then
            chk.Checked = True
        Else
            chk.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' The lookup key is the raw packet name with spaces removed.
    ''' </summary>
    Private Sub m_PropertyBag_GetValue(ByVal sender As Object, ByVal e As PropertySpecEventArgs) Handles m_PropertyBag.GetValue
        On Error GoTo ERROR_Renamed
        GoTo EXIT_SUB
ERROR_Renamed:
        DealError(Err.Description & "  @  frmEdit.PropertyBag_GetValue")
        Resume Next
EXIT_SUB:

        e.Value = m_Entity.Value(Replace(e.Property.EditorTypeName, " ", ""))

    End Sub

    ''' <summary>
    ''' Writing to m_Entity keeps the grid in step with the edit, and writing to m_NewValues queues
    ''' the change for OK.
    ''' </summary>
    Private Sub m_PropertyBag_SetValue(ByVal sender As Object, ByVal e As PropertySpecEventArgs) Handles m_PropertyBag.SetValue
        On Error GoTo ERROR_Renamed
        GoTo EXIT_SUB
ERROR_Renamed:
        DealError(Err.Description & "  @  frmEdit.PropertyBag_SetValue")
        Resume Next
EXIT_SUB:

        'find the item in the items data collection and change its value
        m_Entity.Value(Replace(e.Property.EditorTypeName, " ", ""), True) = e.Value
        m_NewValues.Value(Replace(e.Property.EditorTypeName, " ", ""), True) = e.Value

    End Sub
    ''' <summary>
    ''' Every property is typed as String. The name, category and description come back through the
    ''' ByRef arguments, all translated with QT. The category defaults to the text before the first
    ''' dot, for example "Settings" from "Settings.Volume", or to "Miscellaneous".
    ''' </summary>
    Public Function GetPropertyType(ByRef sName As String, ByVal sEntity As String, ByRef sCategory As String, ByRef sDescription As String) As Object
        On Error GoTo ERROR_Renamed
        GoTo EXIT_SUB
ERROR_Renamed:
        DealError(Err.Description & "  @  frmEdit.GetPropertyType")
        Resume Next
EXIT_SUB:

        GetPropertyType = GetType(String)

        sName = Proper(sName)
        sEntity = Proper(sEntity)

        sCategory = "Miscellaneous"
        sDescription = ""

        If InStr(sName, ".") > 0 Then
            sCategory = Mid(sName, 1, InStr(sName, ".") - 1)
        End If

        ' Comparison is on the uppercased name, so the casing produced by Proper does not affect
        ' matching.
        Select Case UCase(sName)

            Case "CLASSTYPE"
                sName = "Class type"
                ' The leading space makes these categories sort ahead of the others in the grid's
                ' alphabetical order.
                sCategory = " General"
                sDescription = "The class type of the <1>"
            Case "NAME"
                sCategory = " General"
                sDescription = "The name of the " & sEntity
            Case "SHORTNAME"
                sName = "Short name"
                sCategory = " General"
                sDescription = "A short name that uniquely identifies the <1>"
            Case "STATE"
                sCategory = " State values"
                sDescription = ""
            Case "CURRENTTEL"
                sName = "Current tel"
                sCategory = " State values"
                sDescription = ""
            Case "USERSTATE"
                sName = "User state"
                sCategory = " State values"
                sDescription = ""
            Case "ABSENCETEXT"
                sName = "Absence text"
                sCategory = " State values"
                sDescription = ""
            Case "NOAUTOLOGIN"
                sName = "No auto login"
                sCategory = "Hotdesking"
                sDescription = ""
            Case "PASSWORD"
                sCategory = "Security"
                sDescription = ""
            Case "POLICYID"
                sName = "Policy id"
                sCategory = "Security"
                sDescription = ""
            Case "DISABLED"
                sCategory = "Advanced"
                sDescription = ""
            Case "DEVICEID"
                sName = "Device Id"
                sCategory = "Advanced"
                sDescription = ""
            Case "ID"
                sCategory = "Advanced"
                sDescription = "A string representing the unique identity of the <1>"

        End Select

        sName = QT(sName)
        sCategory = QT(sCategory)
        ' "<1>" in a description is filled with the translated entity type; the NAME case builds
        ' its text directly.
        sDescription = QT(sDescription, False, QT(sEntity))

    End Function

    ''' <summary>
    ''' Translates the form's own controls when it loads.
    ''' </summary>
    Private Sub frmEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error GoTo ERROR_Renamed
        GoTo EXIT_SUB
ERROR_Renamed:
        DealError(Err.Description & "  @  frmEdit.Load")
        Resume Next
EXIT_SUB:

        'translate self...
        Translate(Me)

    End Sub

    Private Sub Tabs_TabIndexChanged(sender As Object, e As EventArgs) Handles Tabs.TabIndexChanged

    End Sub
End Class
