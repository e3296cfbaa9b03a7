Public Class ctlSection

    Private m_Expanded As Boolean = False
    Private m_SubSection As Boolean = False
    Private m_Classes As String = ""

    ''' <summary>
    ''' Text is routed to the header label, so CountSites reads the shown caption.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return Label.Text
        End Get
        Set(ByVal value As String)
            Label.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The site's device classes, e.g. "DE,DT,DG". Items whose page is Devices&lt;CC&gt; show only
    ''' when CC is in the list. A list with no first entry (a site without classes; beta adds ",DV") shows
    ''' them all.
    ''' </summary>
    Public Property Classes() As String
        Get
            Return m_Classes
        End Get
        Set(ByVal value As String)
            m_Classes = value & ""
        End Set
    End Property

    Public Property StartExpanded() As Boolean
        Get
            Return m_Expanded
        End Get
        Set(ByVal value As Boolean)
            m_Expanded = value
            RedrawSize()
        End Set
    End Property

    ''' <summary>
    ''' A sub-section (a site inside Equipment) has a smaller header and indented items.
    ''' </summary>
    Public Property SubSection() As Boolean
        Get
            Return m_SubSection
        End Get
        Set(ByVal value As Boolean)
            m_SubSection = value
            pnlHeader.Height = IIf(value, 23, 30)
            Pic.Size = IIf(value, New Size(16, 16), New Size(24, 24))
            Pic.Location = New Point(IIf(value, 10, 4), 3)
            Label.Location = New Point(IIf(value, 32, 34), IIf(value, 5, 8))
            Label.Font = New Font(Font, IIf(value, FontStyle.Regular, FontStyle.Bold))
            ItemPanel.Padding = New Padding(IIf(value, 12, 0), 0, 0, 0)
            RedrawSize()
        End Set
    End Property

    ''' <summary>
    ''' Adds a navigation item; its tag is "Page[:Id]" and its picture is the page's.
    ''' </summary>
    Public Sub Add(ByVal sTag As String, ByVal sText As String)
        On Error GoTo L0

        Dim xItem As New ctlItem
        xItem.Tag = sTag
        xItem.Text = QT(sText, False, "", "")
        xItem.PictureName = Mid(sTag, 1, InStr(sTag & ":", ":") - 1)
        Add(xItem)
        Exit Sub
L0:
        DealError(Err.Description & "  @  ctlSection.Add")
        Resume Next
    End Sub

    Public Sub Add(ByVal xControl As Control)
        On Error GoTo L0

        xControl.Dock = DockStyle.Top
        ItemPanel.Controls.Add(xControl)
        ' With Top docking the front-most control docks last, so each new one goes below the others.
        xControl.BringToFront()
        RedrawSize()
        Exit Sub
L0:
        DealError(Err.Description & "  @  ctlSection.Add")
        Resume Next
    End Sub

    Public Sub Clear()
        ItemPanel.Controls.Clear()
        RedrawSize()
    End Sub

    ''' <summary>
    ''' Shows or hides items by Classes and sizes the section (and the section holding it) to fit.
    ''' </summary>
    Public Sub RedrawSize()
        On Error GoTo L0

        Dim iHeight As Integer = 0
        For Each xControl As Control In ItemPanel.Controls
            Dim bShow As Boolean = ItemShown(CStr(xControl.Tag) & "")
            xControl.Visible = bShow
            If bShow Then iHeight += xControl.Height
        Next
        Height = pnlHeader.Height + IIf(m_Expanded, iHeight, 0)
        If TypeOf Parent Is Panel AndAlso TypeOf Parent.Parent Is ctlSection Then CType(Parent.Parent, ctlSection).RedrawSize()
        Exit Sub
L0:
        DealError(Err.Description & "  @  ctlSection.RedrawSize")
        Resume Next
    End Sub

    Private Function ItemShown(ByVal sTag As String) As Boolean
        Dim sPage As String = UCase(Mid(sTag, 1, InStr(sTag & ":", ":") - 1))
        If Mid(sPage, 1, 7) <> "DEVICES" Or Len(Trim(Split(m_Classes, ",")(0))) = 0 Then Return True
        Return InStr("," & UCase(Replace(m_Classes, " ", "")) & ",", "," & Mid(sPage, 8) & ",") > 0
    End Function

    ''' <summary>
    ''' The picture toggles the section; the caption opens the header's page when it has a Tag
    ''' (a site), otherwise it toggles too.
    ''' </summary>
    Private Sub Header_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlHeader.MouseClick, Pic.MouseClick, Label.MouseClick
        On Error GoTo L0

        If Len(CStr(Tag) & "") > 0 And sender IsNot Pic Then
            gfrmMain.ItemClick(CStr(Tag))
            If m_Expanded Then Exit Sub
        End If
        m_Expanded = Not m_Expanded
        If m_SubSection And Pic.Enabled Then Pic.Image = IIf(m_Expanded, My.Resources.minus, My.Resources.plus)
        RedrawSize()
        Exit Sub
L0:
        DealError(Err.Description & "  @  ctlSection.Header_MouseClick")
        Resume Next
    End Sub

End Class
