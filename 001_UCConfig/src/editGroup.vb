Public Class editGroup

    Private Sub editGroup_DrawValues() Handles MyBase.DrawValues
        On Error GoTo errHandler

        ' The panel is moved into the inherited first tab at runtime.
        Panel1.Parent = TabPage1
        Panel1.Location = New System.Drawing.Point(0, 0)
        TabPage1.Text = "Group"

        ' A new group is a department, the list the user and device dialogs offer.
        If m_Filter Is Nothing Then m_NewValues.Value("ParentGroupId", True) = "10000000-1000-1000-1000-100000000c02"

        Exit Sub

errHandler:
        DealError(Err.Description & "  @  editGroup.DrawValues")
        Resume Next
    End Sub

    Private Sub txt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShortName.TextChanged, txtName.TextChanged
        On Error GoTo errHandler

        ' The field is the control name without its "txt" prefix.
        m_NewValues.Value(Mid(sender.name, 4), True) = sender.text

        Exit Sub

errHandler:
        DealError(Err.Description & "  @  editGroup.txt_TextChanged")
        Resume Next
    End Sub
End Class
