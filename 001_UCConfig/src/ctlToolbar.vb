''' <summary>
''' A toolbar user control that shows or hides its buttons according to an entity-type string and
''' reports user actions to its host through two events. The standard buttons report their own
''' control name minus the first two characters, in upper case. Task and custom buttons report their
''' Tag in upper case. The search box and the Show disabled toggle both report through
''' SearchChanged, so the host receives the search text, an empty string or "ENABLED". When the
''' search box is empty it shows an italic, light-gray placeholder, and the code checks those font
''' and colour settings to tell a placeholder from typed text.
''' </summary>
Public Class ctlToolbar

#Region "Subs and controls"

    Public Event ButtonClick(sender As Object, sButton As String)
    Public Event SearchChanged(sender As Object, sText As String)
    ''' <summary>
    ''' Stored in upper case, so the Select Case below treats "user" and "USER" the same.
    ''' </summary>
    Private m_EntityType As String
    ''' <summary>
    ''' Shared by the USER and TENANT cases, so the toggle is forced only once for each control
    ''' instance, whichever of the two is set first.
    ''' </summary>
    Private m_ShowDisabledInit As Boolean

    <System.ComponentModel.Browsable(True)> Public Property EntityType As String
        Get
            Return m_EntityType
        End Get
        Set
            m_EntityType = UCase(value)
            ' Every setting first resets all items to the same defaults, so a case only lists how
            ' it differs and no visibility from an earlier entity type carries over.
            tsAdd.Visible = True
            tsDuplicate.Visible = False
            tsEdit.Visible = True
            tsRemove.Visible = True
            tsShowDisabled.Visible = False
            tsPrint.Visible = False
            tsTasks.Visible = True
            tsTask1.Visible = True
            tsTask2.Visible = False
            tsTask3.Visible = False
            tsTask4.Visible = False
            tsCustom1.Visible = False
            tsCustom2.Visible = False
            tsSearch.Visible = True
            tsLabel.Visible = True
            Select Case m_EntityType
                Case "USER"
                    tsTask1.Text = "Apply user settings"
                    tsTask1.Tag = "SendSettings"
                    tsShowDisabled.Visible = True
                    ' Calling the click handler flips the Show disabled toggle and raises
                    ' SearchChanged. It is called only the first time USER or TENANT is set, so
                    ' later settings keep the toggle's current state.
                    If Not m_ShowDisabledInit Then tsShowDisabled_Click(Nothing, Nothing)
                    m_ShowDisabledInit = True
                Case "TENANT"
                    tsTasks.Visible = False
                    tsShowDisabled.Visible = True
                    If Not m_ShowDisabledInit Then tsShowDisabled_Click(Nothing, Nothing)
                    m_ShowDisabledInit = True
                Case "COMPUTER_PC"
                    ' The package task appears only when the ShowPackages branding value tests
                    ' true through IsTrue; otherwise the whole task dropdown is hidden.
                    If IsTrue(libBranding.GetBrandingText("ShowPackages", "1")) Then
                        tsTask1.Text = "Send software package"
                        tsTask1.Tag = "SendPackage"
                    Else
                        tsTasks.Visible = False
                    End If
                Case "PACKAGE_PC"
                    tsTask1.Text = "Import package"
                    tsTask1.Tag = "ImportPackage"
                Case "USERPROFILE"
                    tsTask1.Text = "Create new settings from user"
                    tsTask1.Tag = "CreateProfile"
                Case "DEVICE_DE", "DEVICE_DT", "DEVICE_DS"
                    tsTask1.Text = "Reset"
                    tsTask1.Tag = "Reset"
                Case "DEVICE_DF"
                    tsAdd.Visible = False
                    tsEdit.Visible = False
                    tsTasks.Visible = False
                Case "CALL"
                    tsAdd.Visible = False
                    tsEdit.Visible = False
                    tsRemove.Visible = False
                    tsTasks.Visible = False
                Case "AVAILABILITY"
                    tsAdd.Visible = False
                    tsEdit.Visible = False
                    tsRemove.Visible = False
                    tsTasks.Visible = False
                    tsCustom1.Visible = False
                Case "CALLHISTORY"
                    tsAdd.Visible = False
                    tsEdit.Visible = False
                    tsRemove.Visible = False
                    tsTasks.Visible = False
                    tsCustom1.Visible = True
                    ' tsTask_Click raises this Tag in upper case, so the host receives "FILTER".
                    tsCustom1.Tag = "FILTER"
                    tsCustom1.Text = QT("&Filter", True, "", "")
                    tsCustom1.Image = My.Resources.Resources.Filter
                Case "SESSION"
                    tsAdd.Visible = False
                    tsEdit.Visible = False
                    tsRemove.Visible = False
                    tsTask1.Text = "Reset"
                    tsTask1.Tag = "Reset"
                Case "ADRECOMMENDATION"
                    tsAdd.Visible = False
                    tsEdit.Visible = False
                    tsRemove.Visible = True
                    tsTasks.Visible = False
                    tsCustom1.Visible = True
                    ' tsCustom2 is made visible, but its text, tag and image are not set here.
                    tsCustom2.Visible = True
                    tsCustom1.Text = "Do recommendation"
                    tsCustom1.Tag = "DoSelected"
                    tsCustom1.Image = My.Resources.Resources.ActionSel16
                Case "MATCHING"
                    tsSearch.Visible = False
                    tsLabel.Visible = False
                    tsTasks.Visible = False
                ' Any entity type not listed keeps the defaults, except that the task dropdown is
                ' hidden.
                Case Else
                    tsTasks.Visible = False
            End Select
        End Set
    End Property

    Private Sub tsButton_Click(sender As Object, e As System.EventArgs) Handles tsAdd.Click, tsEdit.Click, tsDuplicate.Click, tsRemove.Click, tsPrint.Click
        On Error GoTo Err_
        ' The late-bound name loses its first two characters and is then upper-cased, so tsAdd
        ' gives "ADD" and tsRemove gives "REMOVE".
        RaiseEvent ButtonClick(Me, UCase(Mid(sender.name, 3)))
        Exit Sub
Err_:
        ' Resume Next continues at Exit Sub, so the error is reported and no event is raised.
        DealError(Err.Description & "  @  ctlToolbar.GetPropertyType")
        Resume Next
    End Sub


    Private Sub tsTask_Click(sender As Object, e As System.EventArgs) Handles tsTask1.Click, tsTask2.Click, tsTask3.Click, tsTask4.Click, tsCustom1.Click, tsCustom2.Click
        On Error GoTo Err_
        ' The Tag is set per entity type by EntityType, so for USER, tsTask1 raises
        ' "SENDSETTINGS".
        RaiseEvent ButtonClick(Me, UCase(sender.tag))
        Exit Sub
Err_:
        DealError(Err.Description & "  @  ctlToolbar.GetPropertyType")
        Resume Next
    End Sub


    Private Sub tsSearch_Enter(sender As Object, e As System.EventArgs) Handles tsSearch.Enter
        On Error GoTo Err_
        ' An italic font marks the placeholder. The colour is set to black before the text is
        ' cleared, so the TextChanged event that follows raises SearchChanged with an empty
        ' string, not the placeholder text.
        If tsSearch.Font.Italic = True Then
            tsSearch.Font = New Font(tsSearch.Font, FontStyle.Regular)
            tsSearch.ForeColor = Color.Black
            tsSearch.Text = ""
        End If
        Exit Sub
Err_:
        DealError(Err.Description & "  @  ctlToolbar.tsSearch_Enter")
        Resume Next
    End Sub


    Private Sub tsSearch_Leave(sender As Object, e As System.EventArgs) Handles tsSearch.Leave
        On Error GoTo Err_
        ' The font and colour are changed before the placeholder text is set. When TextChanged
        ' then fires, it sees LightGray and reports "" instead of the placeholder.
        If Len(tsSearch.Text) = 0 Then
            tsSearch.Font = New Font(tsSearch.Font, FontStyle.Italic)
            tsSearch.ForeColor = Color.LightGray
            tsSearch.Text = QT("(Enter search text)", False, "", "")
        End If
        Exit Sub
Err_:
        DealError(Err.Description & "  @  ctlToolbar.tsSearch_Leave")
        Resume Next
    End Sub


    Private Sub tsSearch_TextChanged(sender As Object, e As System.EventArgs) Handles tsSearch.TextChanged
        On Error GoTo Err_
        ' This handler detects the placeholder by its colour, while SearchText uses the italic
        ' font. Enter and Leave always change both together.
        If tsSearch.ForeColor = Color.LightGray Then
            RaiseEvent SearchChanged(Me, "")
        Else
            RaiseEvent SearchChanged(Me, UCase(sender.text))
        End If
        Exit Sub
Err_:
        DealError(Err.Description & "  @  ctlToolbar.tsSearch_TextChanged")
        Resume Next
    End Sub

    Public Sub Translate()
        On Error GoTo Err_
        UCClientUI.UCClientUi.Translate(tsTools)
        ' Whatever the box currently holds, placeholder or typed text, is passed through
        ' translation.
        tsSearch.Text = UCClientUI.UCClientUi.Translate(tsSearch.Text, False, "", "")
        Exit Sub
Err_:
        DealError(Err.Description & "  @  ctlToolbar.Translate")
        Resume Next
    End Sub

    Public ReadOnly Property SearchText As String
        Get
            ' Returns "" while the placeholder is shown. Unlike SearchChanged, the text is not
            ' converted to upper case.
            If tsSearch.Font.Italic Then
                Return ""
            Else
                Return tsSearch.Text
            End If
        End Get
    End Property

    Private Sub tsShowDisabled_Click(sender As Object, e As EventArgs) Handles tsShowDisabled.Click
        On Error GoTo Err_
        ' The Tag holds the toggle state as "1" or "0". If the Tag does not start as true, the
        ' first call made from EntityType sets it to "1", shows CheckOn and raises "". A later
        ' click sets it to "0" and raises "ENABLED" through the same event used for search text.
        If IsTrue(tsShowDisabled.Tag) Then
            tsShowDisabled.Tag = "0"
            tsShowDisabled.Image = My.Resources.Resources.CheckOff
            RaiseEvent SearchChanged(Me, "ENABLED")
        Else
            tsShowDisabled.Tag = "1"
            tsShowDisabled.Image = My.Resources.Resources.CheckOn
            RaiseEvent SearchChanged(Me, "")
        End If
        Exit Sub
Err_:
        DealError(Err.Description & "  @  ctlToolbar.tsShowDisabled_Click")
        Resume Next
    End Sub

    ''' <summary>
    ''' Apart from the error trap, this handler does nothing.
    ''' </summary>
    Private Sub ctlToolbar_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        On Error GoTo Err_
        Exit Sub
Err_:
        DealError(Err.Description & "  @  ctlToolbar.ctlToolbar_Resize")
        Resume Next
    End Sub

#End Region

End Class
