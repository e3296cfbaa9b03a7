''' <summary>
''' Displays a picture and a caption as one list item, and forwards clicks to the main form. It
''' paints a hover highlight while the mouse is over the item and clears it when the mouse leaves.
''' The m_Hover flag is set on the first move and cleared on leave, so the highlight images are
''' assigned only once per hover. Every handler also listens to the Pic and Label children and
''' reports errors to DealError with its own name, then resumes at the next statement.
''' </summary>
Public Class ctlItem

    Private m_Picture As String
    Private m_Hover As Boolean = False

    Public Overrides Property Text() As String
        Get
            Return Label.Text
        End Get
        Set(ByVal value As String)
            Label.Text = value
        End Set
    End Property

    Public Property PictureName() As String
        Get
            Return (m_Picture)
        End Get
        Set(ByVal value As String)
            m_Picture = value
            ' The image is fetched by name on every set, so assigning the same name again reloads
            ' it.
            Pic.Image = GetPicture(value)
        End Set
    End Property

    Private Sub Item_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick, Pic.MouseClick, Label.MouseClick
        On Error GoTo L0

        ' Tag carries the key passed to the main form, so it must be set to something CStr can
        ' convert for a click to be useful.
        gfrmMain.ItemClick(CStr(Tag))
        Exit Sub
L0:
        DealError(Err.Description & "  @  ctlItem.Item_MouseClick")
        Resume Next

    End Sub

    Private Sub Item_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, Pic.MouseLeave, Label.MouseLeave
        On Error GoTo L0

        ' Moving from the item onto its own Pic or Label raises a leave here, which clears the
        ' highlight before the child's MouseMove paints it again.
        BackgroundImage = Nothing
        picL.Image = Nothing
        picR.Image = Nothing
        m_Hover = False
        Exit Sub
L0:
        DealError(Err.Description & "  @  ctlItem.Item_MouseLeave")
        Resume Next

    End Sub

    Private Sub Item_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, Pic.MouseMove, Label.MouseMove
        On Error GoTo L0

        '** This sub will redraw the image effect under
        '** the current mouse listitem.
        '**
        If m_Hover Then Exit Sub

        BackgroundImage = My.Resources.Item
        picL.Image = My.Resources.ItemL
        picR.Image = My.Resources.ItemR
        m_Hover = True
        Exit Sub

L0:
        DealError(Err.Description & "  @  ctlItem.Item_MouseMove")
        Resume Next
    End Sub

End Class
