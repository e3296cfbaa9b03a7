' Stand-in for the maker's UI library UCClientUI: the call-list controls CallList and CallHistory3.

' A UserControl around a DataGridView showing the session's live rows of one entity type, a column for each value the rows hold.
Public Class LiveList
    Inherits UserControl
    Public ReadOnly Property Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
        .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Protected WithEvents m_Entities As Entities
    Protected m_Type As String

    Public Sub New()
        Controls.Add(Grid)
    End Sub

    Public Overridable Sub Initialize(sType As String, xFilter As dbFilter)
        m_Type = sType
        If m_Entities IsNot Nothing Then m_Entities.Dispose()
        Grid.Columns.Clear()
        m_Entities = UCClientUi.Session.dbGetEntities(sType, xFilter, Nothing, True)
        Fill()
    End Sub

    Protected Overridable Function Shown(xRows As List(Of dbPacket)) As IEnumerable(Of dbPacket)
        Return xRows
    End Function

    Protected Overridable Sub Fill()
        Grid.Rows.Clear()
        For Each xRow As dbPacket In Shown(If(m_Entities, New Entities).ToList())
            Dim xValues = xRow.SubPackets.Where(Function(x) x.Count = 0 AndAlso Not String.Equals(x.Name, "Id", StringComparison.OrdinalIgnoreCase)).ToList()
            For Each x As dbPacket In xValues
                If Grid.Columns(x.Name) Is Nothing Then Grid.Columns.Add(x.Name, Translate(x.Name))
            Next
            If Grid.ColumnCount = 0 Then Continue For
            Dim r As DataGridViewRow = Grid.Rows(Grid.Rows.Add())
            r.Tag = xRow.Id
            For Each x As dbPacket In xValues
                r.Cells(x.Name).Value = x.InnerText
            Next
        Next
    End Sub

    ' The list's events come from the session's event thread: the grid is filled on its own.
    Private Sub m_Entities_Changed() Handles m_Entities.Added, m_Entities.Removed, m_Entities.Updated
        If InvokeRequired Then BeginInvoke(New Action(AddressOf Fill)) Else Fill()
    End Sub
End Class

Public Class CallList
    Inherits LiveList
    Public Event Updated As EventHandler

    Protected Overrides Sub Fill()
        MyBase.Fill()
        RaiseEvent Updated(Me, EventArgs.Empty)
    End Sub
End Class

' Keeps its filter, and pages its rows with a navigation bar when NavigationVisible.
Public Class CallHistory3
    Inherits LiveList
    Private Const PageSize As Integer = 50
    Private mPage As Integer
    Private mNavigation As Boolean
    Private ReadOnly pnlNav As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 30, .Visible = False}
    Private ReadOnly lblPage As New Label With {.AutoSize = True, .Anchor = AnchorStyles.Left}
    Private WithEvents btnPrev As New Button With {.Text = "<", .Width = 30}
    Private WithEvents btnNext As New Button With {.Text = ">", .Width = 30}
    Public Event PageChanged()
    Public Property Filter As dbFilter
    Public Property m_Device As Object
    Public Property m_Grid As Object

    Public Sub New()
        pnlNav.Controls.AddRange({btnPrev, lblPage, btnNext})
        Controls.Add(pnlNav)
    End Sub

    Public Property NavigationVisible As Boolean
        Get
            Return mNavigation
        End Get
        Set(value As Boolean)
            mNavigation = value
            pnlNav.Visible = value
        End Set
    End Property

    Public Overrides Sub Initialize(sType As String, xFilter As dbFilter)
        Filter = xFilter
        mPage = 0
        MyBase.Initialize(sType, xFilter)
    End Sub

    ' Lets the user change the filter (Key=Value,Key=Value) and reloads with it.
    Public Sub ConfigureFilter(sFilter As String, xOwner As Object)
        Using f As New Form With {.Name = "frmFilter", .Text = Translate("Filter"), .Size = New Size(420, 120), .StartPosition = FormStartPosition.CenterParent, .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
            Dim txt As New TextBox With {.Name = "txtFilter", .Dock = DockStyle.Top, .Text = If(Len(sFilter) > 0, sFilter, FilterText())}
            Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
            Dim btnCancel As New Button With {.Text = Translate("Cancel"), .DialogResult = DialogResult.Cancel}
            Dim btnOk As New Button With {.Name = "btnOk", .Text = Translate("OK"), .DialogResult = DialogResult.OK}
            pnl.Controls.AddRange({btnCancel, btnOk})
            f.Controls.AddRange({txt, pnl})
            f.AcceptButton = btnOk : f.CancelButton = btnCancel
            If f.ShowDialog(TryCast(xOwner, IWin32Window)) = DialogResult.OK Then Initialize(m_Type, New dbFilter(If(Len(Trim(txt.Text)) > 0, Trim(txt.Text), "All")))
        End Using
    End Sub

    Private Function FilterText() As String
        If Filter Is Nothing Then Return ""
        Return String.Join(",", Filter.SubPackets.Select(Function(x) x.Name & "=" & x.InnerText))
    End Function

    Protected Overrides Function Shown(xRows As List(Of dbPacket)) As IEnumerable(Of dbPacket)
        If Not mNavigation Then Return xRows
        Dim iPages As Integer = Math.Max(1, (xRows.Count + PageSize - 1) \ PageSize)
        mPage = Math.Min(mPage, iPages - 1)
        lblPage.Text = Translate("Page <1> of <2>", False, CStr(mPage + 1), CStr(iPages))
        btnPrev.Enabled = mPage > 0
        btnNext.Enabled = mPage < iPages - 1
        Return xRows.Skip(mPage * PageSize).Take(PageSize)
    End Function

    Protected Overrides Sub Fill()
        MyBase.Fill()
        RaiseEvent PageChanged()
    End Sub

    Private Sub btnPrev_Click(sender As Object, e As EventArgs) Handles btnPrev.Click, btnNext.Click
        mPage += If(sender Is btnNext, 1, -1)
        Fill()
    End Sub
End Class
