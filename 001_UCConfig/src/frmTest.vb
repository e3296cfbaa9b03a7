''' <summary>
''' Lets the user test a destination number for one equipment. TestDialog keeps the equipment id,
''' translates the form, registers it as gFormTest and shows it modeless over its owner. btnTest
''' sends an EQUIPMENT ValidateDestination command and shows a wait text. A synchronous failure
''' shows the error text at once. Otherwise the answer arrives later through UpdateSiteTestDesc.
''' Closing unregisters the form.
''' </summary>
Public Class frmTest

    Private m_EquipmentId As String

    Public Delegate Sub Delegate_UpdateSiteTestDesc(ByVal Result As dbResult)

    ''' <summary>
    ''' Opens the number test of one site. While it is open it is gFormTest, so the server's
    ''' VALIDATEDESTINATION answer reaches UpdateSiteTestDesc.
    ''' </summary>
    Public Sub TestDialog(ByVal sEquipmentId As String, ByVal fOwner As Form)
        On Error GoTo L0

        m_EquipmentId = sEquipmentId
        UCClientUI.UCClientUi.Translate(Me)
        gFormTest = Me
        Show(fOwner)
        Exit Sub
L0:
        DealError(Err.Description & "  @  frmTest.TestDialog")
        Resume Next
    End Sub

    Private Sub btnTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTest.Click
        On Error GoTo L0

        Dim xValues As New dbValues("Id=" & m_EquipmentId)
        xValues.Value("Destination", True) = Trim(txtNumber.Text)
        lblResult.Text = QT("Please wait...", False, "", "")
        With gSession.dbCommand("EQUIPMENT", "ValidateDestination", xValues)
            ' On success the wait text stays until UpdateSiteTestDesc replaces it with the
            ' server's answer.
            If Not .Success Then lblResult.Text = .ErrorText
        End With
        Exit Sub
L0:
        DealError(Err.Description & "  @  frmTest.btnTest_Click")
        Resume Next
    End Sub

    ''' <summary>
    ''' Called on the session's event thread, so it re-posts itself to the form's thread.
    ''' </summary>
    Public Sub UpdateSiteTestDesc(ByVal Result As dbResult)
        On Error GoTo L0

        If Me.InvokeRequired Then
            ' BeginInvoke queues the call without blocking the session thread. The re-entered call
            ' runs on the form's thread, where InvokeRequired is False.
            Me.BeginInvoke(New Delegate_UpdateSiteTestDesc(AddressOf UpdateSiteTestDesc), Result)
            Exit Sub
        End If
        ' IIf evaluates both branches, so FirstEntity is read even for a failed result.
        lblResult.Text = IIf(Result.Success, Result.FirstEntity("Text", ""), Result.ErrorText)
        Exit Sub
L0:
        DealError(Err.Description & "  @  frmTest.UpdateSiteTestDesc")
        Resume Next
    End Sub

    Private Sub frmTest_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The identity check keeps a test form opened after this one registered when this one
        ' closes.
        If gFormTest Is Me Then gFormTest = Nothing
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

End Class
