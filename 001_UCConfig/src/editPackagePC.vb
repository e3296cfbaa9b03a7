' The form edits a PC package record. When values are drawn, it lists the computers linked to the
' package in a grid. Each text box edit is copied into m_NewValues under a field name derived from
' the control's name. Uploading reads a chosen file through UncompressFile, fills the fields from
' its XML, saves via OK_Button_Click and then sends the file through gSession. Deleting removes
' the selected link rows from LINKCOMPUTERPACKAGE.
Imports UCClient
Imports System.Xml


Public Class editPackagePC

    Private Sub editPackage_DrawValues() Handles Me.DrawValues

        ' GoTo Proceed skips the handler on entry; any later error is logged through DealError,
        ' and Resume Next continues at the statement after the failing one.
        On Error GoTo ErrorHandler
        GoTo Proceed
ErrorHandler:
        DealError(Err.Description & "  @  editPackage.DrawValues")
        Resume Next
Proceed:

        Dim mEntities As Entities = Nothing

        Panel1.Parent = TabPage1
        Panel1.Location = New Point(0, 0)
        TabPage1.Text = "Package"

        ' With no entity loaded, mEntities stays Nothing and the grid is initialized with Nothing.
        If m_Entity IsNot Nothing Then
            mEntities = gSession.dbGetEntities("LINKCOMPUTERPACKAGE", New dbFilter("PackageId=" & m_Entity.Id), New dbFields("All,Computer\ShortName,Computer\Name"), True)
        End If
        grdComputer.Initialize(mEntities)

    End Sub

    Private Sub txt_TextChanged(sender As Object, e As System.EventArgs) Handles txtShortName.TextChanged, txtName.TextChanged, txtFilename.TextChanged, txtVersion.TextChanged, txtSize.TextChanged

        On Error GoTo ErrorHandler
        GoTo Proceed
ErrorHandler:
        DealError(Err.Description & "  @  editPackage.txt_TextChanged")
        Resume Next
Proceed:
        Dim sField As String
        ' Mid from position 4 drops the three-letter prefix, so "txtShortName" becomes the field
        ' "ShortName"; each handled control's name must match its field after that prefix.
        sField = Mid(sender.name, 4)
        m_NewValues.Value(sField, True) = sender.text

    End Sub

    Public Sub btnUpload_Click(sender As Object, e As System.EventArgs) Handles btnUpload.Click

        On Error GoTo ErrorHandler
        GoTo Proceed
ErrorHandler:
        DealError(Err.Description & "  @  editPackage.btnUpload_Click")
        Resume Next
Proceed:

        Dim doc As New XmlDocument
        Dim dbP As dbPacket
        Dim dR As DialogResult
        Dim dbRes As dbResult

        dlg.Filter = QT("Package file") & "|*.pkg"
        dlg.Title = QT("Upload file")
        dR = dlg.ShowDialog

        If dR = DialogResult.Cancel Then Exit Sub

        If Not Exist(dlg.FileName) Then
            MsgBox(QT("Cannot find file: <1>", False, dlg.FileName), MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' While the file is read and parsed, errors jump to Failed, which logs and ends the
        ' handler instead of resuming with an unparsed packet; the next handler switch restores
        ' resume-next handling.
        On Error GoTo Failed
        doc.LoadXml(UncompressFile(dlg.FileName))
        ' Package values are read from the document's last child node.
        dbP = New dbPacket(doc.LastChild)
        On Error GoTo ErrorHandler
        txtShortName.Text = dbP.Value("ShortName")
        txtName.Text = dbP.Value("Name")
        m_NewValues.Value("ClassType") = "PC"
        m_Type = "PACKAGE"
        txtVersion.Text = dbP.Value("Version")
        txtFilename.Text = FileEnd(dlg.FileName)
        ' Size is shown in whole kilobytes, truncated: 2560 bytes gives 2.5, and Int makes it 2.
        txtSize.Text = Int(FileLen(dlg.FileName) / 1024) & QT("Kb")

        ' This check runs after the fields are filled, so a refused file still leaves its values
        ' on the form; files over 10000000 bytes are not saved or sent.
        If FileLen(dlg.FileName) > 10000000 Then
            MsgBox(QT("The file is too large to upload", False, gAppDisplayName), MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The record is saved before the file itself is uploaded.
        OK_Button_Click(Nothing, Nothing)


        On Error GoTo Failed
        dbRes = gSession.UploadFile(dlg.FileName)

        If dbRes.Success Then
            MsgBox(QT("File uploaded successfully"), MsgBoxStyle.Information)
        Else
            MsgBox(QT("Upload unsuccessful") & ": " & dbRes.ErrorText, MsgBoxStyle.Exclamation)
        End If
        ' Exit Sub keeps the normal path from falling into the Failed logging.
        Exit Sub

Failed:
        DealError(Err.Description & "  @  editPackage.btnUpload_Click")

    End Sub

    Private Sub editPackagePC_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        On Error GoTo ErrorHandler
        GoTo Proceed
ErrorHandler:
        DealError(Err.Description & "  @  editPackage.editPackagePC_Load")
        Resume Next
Proceed:

        Me.Height = 500

    End Sub

    Private Sub grdComputer_SelectionChanged(sender As Object, e As System.EventArgs) Handles grdComputer.SelectionChanged

        On Error GoTo ErrorHandler
        GoTo Proceed
ErrorHandler:
        DealError(Err.Description & "  @  editPackage.editPackagePC_Load")
        Resume Next
Proceed:

        btnDelete.Enabled = grdComputer.SelectedRows.Count > 0

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As System.EventArgs) Handles btnDelete.Click

        On Error GoTo ErrorHandler
        GoTo Proceed
ErrorHandler:
        DealError(Err.Description & "  @  editPackage.btnDelete_Click")
        Resume Next
Proceed:

        Dim sId As String

        For Each Row As DataGridViewRow In grdComputer.SelectedRows
            ' Each row's Tag holds the link record Id; rows with an empty Tag are skipped.
            sId = Row.Tag
            If Len(sId) > 0 Then
                gSession.dbDelete("LINKCOMPUTERPACKAGE", New dbFilter("Id=" & sId))
            End If
        Next

        ' Re-evaluates whether the delete button should stay enabled.
        grdComputer_SelectionChanged(Nothing, Nothing)

    End Sub

    Private Sub chkSendNew_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSendNew.CheckedChanged

        On Error GoTo ErrorHandler
        GoTo Proceed
ErrorHandler:
        DealError(Err.Description & "  @  editPackage.chkSendNew_CheckedChanged")
        Resume Next
Proceed:

        ' SendNew is stored as "Yes" when checked and as an empty string otherwise.
        If chkSendNew.Checked Then
            m_NewValues.Value("SendNew") = "Yes"
        Else
            m_NewValues.Value("SendNew") = ""
        End If

    End Sub
End Class
