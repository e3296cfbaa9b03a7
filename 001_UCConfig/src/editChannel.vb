''' <summary>
''' On draw, moves the matching panel onto the first tab and sets the record's Type. Each edit to a
''' text box or the check box is then copied into m_NewValues under a field name taken from the
''' control's name.
''' </summary>
Public Class editChannel


    Private Sub editMatching_DrawValues() Handles MyBase.DrawValues
        On Error GoTo errHandler

        Panel1.Parent = TabPage1
        Panel1.Location = New System.Drawing.Point(0, 0)
        TabPage1.Text = "Matching"

        m_NewValues.Value("Type", Nothing) = "Channel trunk matching"

        Exit Sub

errHandler:
        DealError(Err.Description & "  @  editMatching.DrawValues")
        Resume Next
    End Sub


    Private Sub txt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTrunks.TextChanged, txtChannels.TextChanged, txtNotes.TextChanged
        On Error GoTo errHandler

        Dim field As String

        ' Mid from position 4 drops the three-letter prefix, so "txtTrunks" gives field "Trunks",
        ' and renaming a control changes the field it writes.
        field = Mid(sender.name, 4)

        m_NewValues.Value(field, True) = sender.text

        Exit Sub

errHandler:
        DealError(Err.Description & "  @  editMatching.txt_TextChanged")
        ' After logging the error, Resume Next carries on with the next statement instead of
        ' stopping.
        Resume Next
    End Sub

    Private Sub txt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExact.CheckedChanged
        On Error GoTo errHandler

        Dim field As String

        ' "chkExact" gives field "Exact", and the Boolean checked state is stored.
        field = Mid(sender.name, 4)

        m_NewValues.Value(field, True) = sender.checked

        Exit Sub

errHandler:
        DealError(Err.Description & "  @  editMatching.txt_TextChanged")
        Resume Next
    End Sub
End Class
