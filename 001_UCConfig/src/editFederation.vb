' Edits a federation domain entry. DrawValues fills the mode combo and selects the current mode,
' the handlers copy the user's choices into m_NewValues, and SaveValues blanks whichever of Server
' or Domain the mode does not use. Selecting a cmbMode item runs cmbMode_SelectedIndexChanged,
' which enables one text box, sets Trusted and Mode, and explains the choice in txtNotes. That
' handler is also wired to both text boxes' TextChanged, so the notes refresh while the domain is
' typed. SaveValues relies on the Enabled state that handler leaves behind.
Imports UCClient

Public Class editFederation
    Private Sub editFederation_DrawValues() Handles MyBase.DrawValues
        On Error GoTo ErrHandler

        Dim myItem As dbPacket

        myItem = New dbPacket

        Dim bRequest As Boolean
        bRequest = False
        ' An entity whose Mode is REQUEST, in any case, gets a different list: a placeholder plus
        ' Accept and Reject, which map to the same Direct and Block ids.
        If m_Entity IsNot Nothing Then
            If UCase(m_Entity.Value("Mode")) = "REQUEST" Then bRequest = True
        End If
        Panel1.Parent = TabPage1
        Panel1.Location = New Point(0, 0)
        TabPage1.Text = "Federation"

        m_NewValues.Value("Type") = "FEDERATIONDOMAIN"

        cmbMode.Items.Clear()
        If bRequest Then
            myItem = New dbPacket("Item", "Id=Request")
            myItem.Value("Text") = QT("(Please select)")
            myItem.ToStringName = "Text"
            cmbMode.Items.Add(myItem)
            myItem = New dbPacket("Item", "Id=Direct")
            myItem.Value("Text") = QT("Accept")
            myItem.ToStringName = "Text"
            cmbMode.Items.Add(myItem)
            myItem = New dbPacket("Item", "Id=Block")
            myItem.Value("Text") = QT("Reject")
            myItem.ToStringName = "Text"
            cmbMode.Items.Add(myItem)
        Else
            myItem = New dbPacket("Item", "Id=Direct")
            myItem.Value("Text") = QT("Direct")
            myItem.ToStringName = "Text"
            cmbMode.Items.Add(myItem)
            myItem = New dbPacket("Item", "Id=Block")
            myItem.Value("Text") = QT("Block")
            myItem.ToStringName = "Text"
            cmbMode.Items.Add(myItem)
        End If

        ' For an existing non-request entry, the stored mode is selected. A mode missing from the
        ' list, such as Anonymous or Suspicious, is appended as its own item so it still shows and
        ' keeps its id. New entries and requests start on the first item.
        If m_Entity IsNot Nothing And bRequest = False Then
            SetComboText(cmbMode, m_Entity.Value("Mode"))
            If cmbMode.SelectedIndex = -1 Then
                myItem = New dbPacket("Item", "Id=" & m_Entity.Value("Mode"))
                myItem.Value("Text") = QT(m_Entity.Value("Mode"))
                myItem.ToStringName = "Text"
                cmbMode.Items.Add(myItem)
                SetComboText(cmbMode, m_Entity.Value("Mode"))
            End If
        Else
            ' Moving the index off -1 raises SelectedIndexChanged, so Mode and Trusted are set
            ' without user action. For a request, this is the placeholder whose id Request matches
            ' no case.
            cmbMode.SelectedIndex = 0
        End If

        Exit Sub
ErrHandler:
        DealError(Err.Description & "  @  editFederation.DrawValues")
        Resume Next
    End Sub

    Private Sub txt_TextChanged(sender As Object, e As EventArgs) Handles txtDomain.TextChanged, txtServer.TextChanged
        On Error GoTo ErrHandler

        Dim sTag As String

        ' Drops the three-letter prefix, so txtDomain writes the Domain value and txtServer writes
        ' Server.
        sTag = Mid(sender.name, 4)

        m_NewValues.Value(sTag, True) = sender.text

        Exit Sub
ErrHandler:
        DealError(Err.Description & "  @  editFederation.txt_TextChanged")
        Resume Next
    End Sub

    Private Sub cmbMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMode.SelectedIndexChanged, txtDomain.TextChanged, txtServer.TextChanged
        On Error GoTo ErrHandler

        txtDomain.Enabled = False
        txtServer.Enabled = False

        ' Trusted is reset first and becomes Yes only for Direct. Both boxes start disabled so
        ' that only the field the mode uses can be edited.
        m_NewValues.Value("Trusted", True) = "No"
        ' With nothing selected, Mode keeps its previous value.
        If cmbMode.SelectedIndex = -1 Then Exit Sub

        Select Case CType(cmbMode.SelectedItem, dbPacket).Id
            Case "Direct"
                txtServer.Enabled = True
                m_NewValues.Value("Trusted", True) = "Yes"
                txtNotes.Text = QT("Maintain a direct permanent connection to the specified server. This will automatically accept any reciprocal connections.")

            Case "Block"
                txtDomain.Enabled = True
                txtNotes.Text = QT("Deny any new attempts from either the specified server or domain.")
            Case "Anonymous"
                txtDomain.Enabled = True
                txtNotes.Text = QT("Treat any new peer attempts from domains: <1> as a standard request, but change to suspicious if users reject these requests.", False, Trim(txtDomain.Text))
            Case "Suspicious"
                txtDomain.Enabled = True
                txtNotes.Text = QT("Treat any new peer attempts from domains: <1> as suspicious.", False, Trim(txtDomain.Text))
            Case Else

        End Select

        m_NewValues.Value("Mode", True) = CType(cmbMode.SelectedItem, dbPacket).Id

        Exit Sub
ErrHandler:
        DealError(Err.Description & "  @  editFederation.cmbMode_SelectedIndexChanged")
        Resume Next
    End Sub

    Private Sub editFederation_SaveValues() Handles MyBase.SaveValues
        On Error GoTo ErrHandler

        ' Disabled boxes may still hold earlier text. Clearing their values keeps only the field
        ' the chosen mode uses, so Block saves a Domain with an empty Server.
        If txtServer.Enabled = False Then m_NewValues.Value("Server", True) = ""
        If txtDomain.Enabled = False Then m_NewValues.Value("Domain", True) = ""

        Exit Sub
ErrHandler:
        DealError(Err.Description & "  @  editFederation.SaveValues")
        Resume Next
    End Sub
End Class
