Imports UCConfig

' An example host application: an MDI window that shows the configuration as its child, on the page named on its
' command line by -Page= (MdiHost.exe -Page=PBX). UCConfig reads the same command line itself for its server and switches.
Public Class frmHost
    Inherits Form

    Private ReadOnly mPage As String

    Public Sub New(sPage As String)
        mPage = sPage
        IsMdiContainer = True
        Text = "MdiHost"
        Size = New Size(1000, 750)
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        If Not MdiHelper.Initialize() Then Exit Sub
        ' In MDI mode UCConfig leaves the main window to the host.
        Dim f As New frmMain With {.MdiParent = Me}
        f.Show()
        f.ShowWizardPanel(mPage)
    End Sub

    Public Shared Sub Main(args As String())
        Application.Run(New frmHost(Mid(args.FirstOrDefault(Function(a) a.StartsWith("-Page=", StringComparison.OrdinalIgnoreCase)), 7)))
    End Sub
End Class
