' Edits the Settings packet of a user profile as a tree. ShowCreate builds a new entity from a
' given packet's Name and Settings. DrawValues then copies those Settings into m_NewValues and
' rebuilds the tree from them. Each tree node keeps its packet in Tag, so Remove, Edit and Rename
' change the packet directly and then update the node's text. Merge folds another stored profile's
' Settings into m_NewValues and redraws. Each routine reports errors through DealError and resumes
' at the statement after the failing one.
Option Explicit On

Public Class editUserProfile

	Public Sub ShowCreate(ByVal xEntity As UCClient.dbPacket)
		On Error GoTo Error_

		'Prepare for create
		m_Entity = New UCClient.dbPacket("Values")
		m_Type = "USERPROFILE"

		m_Entity.Value("Name") = xEntity.Value("Name")
		m_Entity.SubPacket("Settings", True) = xEntity.SubPacket("Settings")
		txtName.Text = xEntity.Value("Name")

		' DrawValues reads m_Entity, so m_Entity must be set before this call.
		editUserProfile_DrawValues()

		MyBase.Show()

		Exit Sub

Error_:
		DealError(Err.Description & "  @  editUserProfile.Create")
		Resume Next
	End Sub

	Private Sub editUserProfile_DrawValues() Handles Me.DrawValues
		On Error GoTo Error_

        ' Panel1 is moved onto the first tab at its top-left corner.
        Panel1.Parent = TabPage1
        Panel1.Location = New Point(0, 0)
        TabPage1.Text = "User settings"

        Me.Text = Replace(Me.Text, "Userprofile", "User settings")

		tvwSettings.Nodes.Clear()

		Dim nRoot As TreeNode = tvwSettings.Nodes.Add("Settings")
		' With no entity, an empty packet is used, so AddChildNodes still gets a packet to walk.
		If Not m_Entity Is Nothing Then
			m_NewValues.SubPacket("Settings", True) = m_Entity.SubPacket("Settings")
		Else
			m_NewValues.SubPacket("Settings", True) = New UCClient.dbPacket
		End If
		' Node Tags point at the packets reached through m_NewValues' Settings, so tree edits act
		' on those packets.
		AddChildNodes(nRoot, m_NewValues.SubPacket("Settings"))
		nRoot.Expand()

		' Each redraw removes at most one page, the one at index 1.
		If Tabs.TabPages.Count > 1 Then Tabs.TabPages.Remove(Tabs.TabPages(1))

		Exit Sub

Error_:
		DealError(Err.Description & "  @  editUserProfile.DrawValues")
		Resume Next
	End Sub

	''' <summary>
	''' Walks recursively: a packet with Count = 0 is a leaf shown as Name=value, and any other
	''' packet becomes a branch whose children are added the same way. For a 45-character value, "="
	''' plus the value is 46 characters, so the label keeps the first 40 (the "=" and 39 value
	''' characters) followed by "...".
	''' </summary>
	Sub AddChildNodes(ByVal tn As TreeNode, ByVal xSettings As UCClient.dbPacket)
		On Error GoTo Error_

		For Each pSetting As UCClient.dbPacket In xSettings.SubPackets

			Dim xValue As String
			Dim xNode As TreeNode

			If pSetting.Count = 0 Then 'this is a setting value
				xValue = "=" & pSetting.ToString
				If Len(xValue) > 40 Then xValue = Mid(xValue, 1, 40) & "..."
				xNode = tn.Nodes.Add(pSetting.Name & xValue)
			Else 'this is a subsetting
				xNode = tn.Nodes.Add(pSetting.Name)
				AddChildNodes(xNode, pSetting)
			End If
			' The Tag lets the button handlers reach the packet behind the selected node.
			xNode.Tag = pSetting

		Next

		Exit Sub

Error_:
		DealError(Err.Description & "  @  editUserProfile.AddChildNodes")
		Resume Next
	End Sub

	Private Sub txt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
		On Error GoTo Error_

		' Drops the first three characters of the control's name to get the key, so "txtName"
		' gives "Name".
		Dim xname As String = Mid(sender.name, 4)

		m_NewValues.Value(xname, True) = sender.text

		Exit Sub

Error_:
		DealError(Err.Description & "  @  editUserProfile.txt_TextChanged")
		Resume Next
	End Sub

	Private Sub btnMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMerge.Click
		On Error GoTo Error_

		Dim xResult As UCClient.dbResult = UCClientUI.UCClientUi.SelectEntity("USERPROFILE", "Select a profile to merge with", Nothing)
		' A cancelled or failed selection leaves the settings untouched.
		If Not xResult.Success Then Exit Sub

		Dim xId As String = xResult.FirstEntity.Id
		xResult = gSession.dbGet("USERPROFILE", New UCClient.dbFilter("Id", xId), New UCClient.dbFields("Settings"))
		If Not xResult.Success Then
			MsgBox(QT("Could not merge profiles", False, "", ""), MsgBoxStyle.Exclamation)
		Else
			m_NewValues.SubPacket("Settings", True).Merge(xResult.FirstEntity.SubPacket("Settings"), False)
			' Copied back into m_Entity because DrawValues rebuilds from m_Entity and would
			' otherwise drop the merged result.
			m_Entity.SubPacket("Settings", True) = m_NewValues.SubPacket("Settings")
			editUserProfile_DrawValues()
		End If

		Exit Sub

Error_:
		DealError(Err.Description & "  @  editUserProfile.btnMerge_Click")
		Resume Next
	End Sub

	Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
		On Error GoTo Error_

		' Disabled before any check, so the button stays off when nothing is selected.
		btnRemove.Enabled = False

		If tvwSettings.SelectedNode Is Nothing Then Exit Sub
		Dim pSetting As UCClient.dbPacket = CType(tvwSettings.SelectedNode.Tag, UCClient.dbPacket)

		' The packet and the node are removed together to keep the data and the tree in step.
		pSetting.RemoveFromParent()
		tvwSettings.SelectedNode.Remove()

		Exit Sub

Error_:
		DealError(Err.Description & "  @  editUserProfile.btnRemove_Click")
		Resume Next

	End Sub

	Private Sub tvwSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tvwSettings.Click, tvwSettings.AfterSelect
		On Error GoTo Error_

		btnRemove.Enabled = False
		btnEdit.Enabled = False

		If Not (tvwSettings.SelectedNode Is Nothing) AndAlso Not (tvwSettings.SelectedNode.Tag Is Nothing) Then

			btnRemove.Enabled = True

			' Only leaves can be edited. The root "Settings" node has no Tag, so for it only
			' Rename is enabled.
			btnEdit.Enabled = CType(tvwSettings.SelectedNode.Tag, UCClient.dbPacket).Count = 0
		End If

		btnRename.Enabled = Not (tvwSettings.SelectedNode Is Nothing)


		Exit Sub

Error_:
		DealError(Err.Description & "  @  editUserProfile.tvwSettings_Click")
		Resume Next
	End Sub

	Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
		On Error GoTo Error_

		Dim pSetting As UCClient.dbPacket = Nothing

		pSetting = CType(tvwSettings.SelectedNode.Tag, UCClient.dbPacket)
		If pSetting Is Nothing Then Exit Sub

		Dim xValue As String = pSetting.ToString

		xValue = InputBox(pSetting.Name, QT("Enter new value for <1>", False, pSetting.Name, ""), xValue)
		' An empty value, which is also what a cancelled InputBox returns, leaves the setting
		' unchanged.
		If Len(xValue) = 0 Then Exit Sub

		pSetting.InnerText = xValue
		' The label is rebuilt in full here, without the 40-character cut that AddChildNodes
		' applies.
		tvwSettings.SelectedNode.Text = pSetting.Name & "=" & xValue

		Exit Sub

Error_:
		DealError(Err.Description & "  @  editUserProfile.btnEdit_Click")
		Resume Next
	End Sub

	Private Sub tvwSettings_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvwSettings.DoubleClick
		On Error GoTo Error_

		' Double-click edits only when a leaf is selected.
		If btnEdit.Enabled Then btnEdit_Click(Nothing, Nothing)

		Exit Sub

Error_:
		DealError(Err.Description & "  @  editUserProfile.btnEdit_DoubleClick")
		Resume Next
	End Sub

	Private Sub btnRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRename.Click
		On Error GoTo Error_

		Dim pSetting As UCClient.dbPacket = Nothing

		pSetting = CType(tvwSettings.SelectedNode.Tag, UCClient.dbPacket)
		' The root node has no Tag, so renaming it is refused and the button is turned off.
		If pSetting Is Nothing Then
			btnRename.Enabled = False
			Exit Sub
		End If

		Dim xName As String = InputBox(pSetting.Name, QT("Enter new name for <1>", False, pSetting.Name, ""), pSetting.Name)
		If Len(xName) = 0 Then Exit Sub
		pSetting.Rename(xName)
		' Keeps the labels consistent with AddChildNodes: branches show the name only, leaves show
		' Name=value.
		If pSetting.SubPackets.Count <> 0 Then
			tvwSettings.SelectedNode.Text = pSetting.Name
		Else
			tvwSettings.SelectedNode.Text = pSetting.Name & "=" & pSetting.ToString
		End If

		Exit Sub

Error_:
		DealError(Err.Description & "  @  editUserProfile.btnRename_Click")
		Resume Next
	End Sub

End Class
