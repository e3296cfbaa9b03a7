' Edits one user record: the DrawValues handler fills the controls from m_Entity and from global
' lists, and each change handler writes the edited field into m_NewValues under a key taken from
' the control name. The SaveValues handler sets m_Cancel when the short name is blank. The image
' link uploads a picture, stores the returned filename as Photo and then runs the OK button
' handler. m_Entity is read when the form is drawn, while m_NewValues collects every edit, so each
' combo is filled before SetComboId selects an entry in it.
Imports System.Windows.Forms
Imports System.Xml

Public Class editUser
    Inherits UCConfig.frmEdit

    ''' <summary>
    ''' Every error jumps to Do_Error, which reports it and resumes at the following statement, so
    ''' one failing step does not stop the rest of the form from being filled.
    ''' </summary>
    Private Sub editUser_DrawValues() Handles Me.DrawValues
        Dim objItem As UCClient.dbPacket
        On Error GoTo Do_Error

        ' The panels are moved into the tab pages and placed at each page's top-left corner.
        Panel1.Parent = Me.TabPage1
        Panel1.Location = New Point(0, 0)
        Panel2.Parent = Me.TabPage2
        Panel2.Location = New Point(0, 0)

        Me.TabPage1.Text = "User"

        ' The AD sync and calendar controls appear only when gHasCalendar is set.
        lcmbADSync.Visible = gHasCalendar
        cmbADSync.Visible = gHasCalendar
        chkCalendar.Visible = gHasCalendar

        lSecondDevice.Text = QT("Deskpho&ne", True) & " 2:"

        ' The list starts with an empty entry so that no current number can be chosen. After that,
        ' each device number that is non-empty and differs from the current text is added.
        txtCurrentTel.Items.Clear()
        txtCurrentTel.Items.Add("")
        txtDeskDevice.Text = m_Entity.Value("DeskDevice")
        txtSecondDevice.Text = m_Entity.Value("SecondDevice")
        txtMobileDevice.Text = m_Entity.Value("MobileDevice")

        ' The panel is shown only when both branding flags are false, and "0" is the default when
        ' a flag is unset.
        pnlExtraTel.Visible = IsFalse(GetBrandingText("NoUsers", "0")) And IsFalse(GetBrandingText("NoExtraTel", "0"))

        If Len(txtCurrentTel.Text) > 0 Then txtCurrentTel.Items.Add(txtCurrentTel.Text)
        If Len(txtDeskDevice.Text) > 0 And txtDeskDevice.Text <> txtCurrentTel.Text Then txtCurrentTel.Items.Add(txtDeskDevice.Text)
        If Len(txtSecondDevice.Text) > 0 And txtSecondDevice.Text <> txtCurrentTel.Text Then txtCurrentTel.Items.Add(txtSecondDevice.Text)
        If Len(txtMobileDevice.Text) > 0 And txtMobileDevice.Text <> txtCurrentTel.Text Then txtCurrentTel.Items.Add(txtMobileDevice.Text)

        If Len(txtSoftPassword.Text) > 0 Then txtSoftPassword.Text = "*"

        Me.cmbDepartment.Items.Clear()

        If gDepartments IsNot Nothing Then
            For Each objItem In gDepartments
                objItem.ToStringName = "Name"
                Me.cmbDepartment.Items.Add(objItem)
            Next
        End If

        Me.cmbDepartment.Text = m_Entity.Value("Department")

        cmbPolicyId.Items.Clear()

        ' A policy of "*" gets a blank-named entry with Id "*" at the top, so that SetComboId can
        ' match it.
        If m_Entity.Value("PolicyId") = "*" Then
            objItem = New UCClient.dbPacket("Item")
            objItem.Value("Id") = "*"
            objItem.Value("Name") = ""
            objItem.ToStringName = "Name"

            cmbPolicyId.Items.Add(objItem)
        End If

        For Each objItem In gfrmMain.grdPolicy.m_Entities
            objItem.ToStringName = "Name"
            cmbPolicyId.Items.Add(objItem)
        Next

        cmbADSync.Items.Clear()

        If m_Entity.Value("PolicyId") = "*" Then
            objItem = New UCClient.dbPacket("Item")
            objItem.Value("Id") = "*"
            objItem.Value("Name") = ""
            objItem.ToStringName = "Name"

            cmbADSync.Items.Add(objItem)
        End If

        ' The three sync modes come from fixed XML, and an empty Id stands for no integration.
        ' Each name goes through QT before it is shown.
        For Each objItem In UCClient.UCDatabase.StringToPacket("<AD>" _
            & "<Item><Id></Id><Name>No integration</Name></Item>" _
            & "<Item><Id>FromAD</Id><Name>Fetch data from Active Directory</Name></Item>" _
            & "<Item><Id>ToAD</Id><Name>Send data to Active Directory</Name></Item></AD>").SubPackets
            objItem.ToStringName = "Name"
            objItem.Value("Name") = QT(objItem.Value("Name"))
            cmbADSync.Items.Add(objItem)
        Next

        ' Selection by Id has to follow the filling of the lists, because SetComboId can only pick
        ' an item that is already present.
        If m_Entity Is Nothing Then
            SetComboId(cmbPolicyId, "")
            SetComboId(cmbADSync, "")
        Else
            SetComboId(cmbPolicyId, m_Entity.Value("PolicyId"))
            SetComboId(cmbADSync, m_Entity.Value("ADSync"))
        End If

        cmbDepartment.Items.Clear()
        If gDepartments IsNot Nothing Then
            For Each objItem In gDepartments
                objItem.ToStringName = "Name"
                cmbDepartment.Items.Add(objItem)
            Next
        End If

        cmbTenantId.Items.Clear()
        ' The tenant combo is used only when gShowTenants is set. Its first entry has an empty Id
        ' and the name "(None)", and a TenantId of "*" leaves the selection unset.
        If gShowTenants Then
            objItem = New UCClient.dbPacket("Tenant")
            objItem.Value("Id") = ""
            objItem.Value("Name") = QT("(None)")
            objItem.ToStringName = "Name"
            cmbTenantId.Items.Add(objItem)

            For Each objItem In gTenants
                objItem.ToStringName = "Name"
                cmbTenantId.Items.Add(objItem)
            Next
            If m_Entity.Value("TenantId") <> "*" Then
                SetComboId(cmbTenantId, m_Entity.Value("TenantId"))
            End If
            lcmbTenant.Visible = True
            cmbTenantId.Visible = True
        End If

        ' When this condition holds, the image panel is hidden and Panel3 is widened to reach the
        ' right edge of Panel1.
        If Major <= "2.6" And InStr(Command, "-beta") = 0 Then
            Panel3.Width = Panel1.Width - Panel3.Left
            pnlImage.Visible = False
        End If

        If Len(m_Entity.Value("Photo")) > 1 Then
            Dim sFilename As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) _
                            & "\UC\" _
                            & m_Entity.Value("Photo")
            Dim bInFolder As Boolean = IsInFolder(sFilename, Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\UC")
            If bInFolder Then
                If Not Exist(sFilename) Then
                    ' Errors from MkDir are ignored so that an existing folder does not report a
                    ' failure.
                    On Error Resume Next
                    MkDir(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\UC")
                    On Error GoTo Do_Error
                    gSession.DownloadFile(m_Entity.Value("Photo"), sFilename)
                End If
                picImage.Image = Image.FromFile(System.IO.Path.GetFullPath(sFilename))
            End If

        End If

        Exit Sub
Do_Error:
        DealError(Err.Description & "  @  editUser.DrawValues")
        Resume Next
    End Sub

    ''' <summary>
    ''' Returns False whenever GetFullPath throws, for example on a path with invalid characters.
    ''' </summary>
    Private Function IsInFolder(ByVal sPath As String, ByVal sFolder As String) As Boolean
        Try
            ' The trailing separator keeps sibling folders out: with base "C:\ProgramData\UC\",
            ' the path "C:\ProgramData\UC2\a.png" does not match.
            Dim sBase As String = System.IO.Path.GetFullPath(sFolder).TrimEnd(System.IO.Path.DirectorySeparatorChar) & System.IO.Path.DirectorySeparatorChar
            Return System.IO.Path.GetFullPath(sPath).StartsWith(sBase, StringComparison.OrdinalIgnoreCase)
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The image is copied into a new Bitmap so that the image read from disk is disposed at End
    ''' Using, and the copy no longer depends on the source file.
    ''' </summary>
    Private Function LoadImageCopy(ByVal sPath As String) As Image
        Using img As Image = Image.FromFile(sPath)
            Return New Bitmap(img)
        End Using
    End Function

    Private Sub cmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTenantId.SelectedIndexChanged
        Dim sKey As String

        On Error GoTo Do_Error

        ' Mid from position 4 drops the three-letter prefix, so "cmbTenantId" gives the key
        ' "TenantId".
        sKey = Mid(sender.name, 4)
        m_NewValues.Value(sKey, True) = CType(sender, ComboBox).SelectedItem.Id

        Exit Sub
Do_Error:
        DealError(Err.Description & "  @  editUser.cmb_SelectedIndexChanged")
        Resume Next
    End Sub

    Private Sub txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmail.TextChanged, txtName.TextChanged, txtShortName.TextChanged, txtPassword.TextChanged, cmbDepartment.TextChanged, txtDeskDevice.TextChanged, txtSecondDevice.TextChanged, txtMobileDevice.TextChanged, txtSoftPassword.TextChanged, txtDDI.TextChanged, txtCurrentTel.TextChanged, txtHome.TextChanged, txtMobile.TextChanged
        Dim sKey As String

        On Error GoTo Do_Error

        ' For example, "txtEmail" gives "Email" and "cmbDepartment" gives "Department", so typed
        ' department text is stored as it is. UCase makes the soft password check
        ' case-insensitive, and that value is stored only after EncodeText.
        sKey = Mid(sender.name, 4)
        If UCase(sKey) = "SOFTPASSWORD" Then
            m_NewValues.Value(sKey, True) = EncodeText(sender.text)
        Else
            m_NewValues.Value(sKey, True) = sender.text
        End If

        Exit Sub
Do_Error:
        DealError(Err.Description & "  @  editUser.txt_TextChanged")
        Resume Next
    End Sub

    Private Sub cmb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPolicyId.SelectedIndexChanged, cmbADSync.SelectedIndexChanged
        Dim sKey As String

        On Error GoTo Do_Error

        ' After the Id is stored, the enabled state of all six number fields is worked out again
        ' from the ADSync selection. Nothing selected counts as not "FromAD".
        sKey = Mid(sender.name, 4)
        m_NewValues.Value(sKey, True) = CType(sender, ComboBox).SelectedItem.id

        ' The number fields are locked when the "FromAD" entry is selected.
        txtDeskDevice.Enabled = cmbADSync.SelectedItem Is Nothing OrElse CType(cmbADSync.SelectedItem, UCClient.dbPacket).Value("Id") <> "FromAD"
        txtSecondDevice.Enabled = txtDeskDevice.Enabled
        txtMobileDevice.Enabled = txtDeskDevice.Enabled
        txtDDI.Enabled = txtDeskDevice.Enabled
        txtHome.Enabled = txtDeskDevice.Enabled
        txtMobile.Enabled = txtDeskDevice.Enabled

        Exit Sub
Do_Error:
        DealError(Err.Description & "  @  editUser.cmb_TextChanged")
        Resume Next
    End Sub

    Private Sub chk_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrivacy.CheckStateChanged, chkHide.CheckStateChanged, chkDisabled.CheckStateChanged, chkCalendar.CheckStateChanged, chkSelMobile.CheckStateChanged, chkSelSoftphone.CheckStateChanged, chkSelDeskphone.CheckStateChanged
        Dim sKey As String

        On Error GoTo Do_Error

        sKey = Mid(sender.name, 4)  'Remove preceding "chk" from control name to get id
        ' A checked box stores "1" and an unchecked one stores "". For example, chkHide writes the
        ' key "Hide".
        m_NewValues.Value(sKey, True) = IIf(sender.checked, "1", "")

        Exit Sub
Do_Error:
        DealError(Err.Description & "  @  editUser.chk_CheckStateChanged")
        Resume Next
    End Sub

    Private Sub editUser_SaveValues() Handles Me.SaveValues
        On Error GoTo Do_Error

        ' Trim means a short name made only of spaces also cancels the save.
        m_Cancel = Len(Trim(txtShortName.Text)) = 0

        Exit Sub
Do_Error:
        DealError(Err.Description & "  @  editUser.editUser_SaveValues")
        Resume Next
    End Sub

    Private Sub btnSelectImage_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSelectImage.LinkClicked
        Dim flag As DialogResult
        Dim oDocument As New XmlDocument
        Dim objReply As UCClient.dbResult
        On Error GoTo Do_Error

        dlg.Filter = QT("Picture file") & "|*.png;*.jpg;*.jpeg;*.bmp"
        dlg.Title = QT("Upload file")
        flag = dlg.ShowDialog()
        ' Cancelling the dialog leaves the photo and the form unchanged.
        If flag = DialogResult.Cancel Then Exit Sub

        If Not Exist(dlg.FileName) Then
            MsgBox(QT("Cannot find file: <1>", False, dlg.FileName), MsgBoxStyle.Exclamation, gAppDisplayName)
            Exit Sub
        End If

        ' FileLen reports bytes, so anything over 2,000,000 bytes is refused before the upload.
        If FileLen(dlg.FileName) > 2000000 Then
            MsgBox(QT("The file is too large to upload"), MsgBoxStyle.Exclamation, gAppDisplayName)
            Exit Sub
        End If

        objReply = gSession.UploadFile(dlg.FileName, True)
        If Not objReply.Success Then
            MsgBox(QT("Upload unsuccessful") & ": " & objReply.ErrorText, MsgBoxStyle.Exclamation, gAppDisplayName)
            Exit Sub
        End If

        ' The server's reply, not the local path, supplies the Photo value.
        m_NewValues.Value("Photo") = objReply.Value("Filename")
        ' The old image is disposed only after the new copy is shown, so the picture box never
        ' holds a disposed image.
        Dim oldImage As Image = picImage.Image
        picImage.Image = LoadImageCopy(dlg.FileName)
        If oldImage IsNot Nothing Then oldImage.Dispose()

        ' The OK handler is called directly, so choosing an image also commits the form.
        OK_Button_Click(Nothing, Nothing)


        Exit Sub
Do_Error:
        DealError(Err.Description & "  @  editUser.btnSelectImage_LinkClicked")
        Resume Next
    End Sub

End Class
