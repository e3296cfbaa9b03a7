Imports UCConfig

' An example host application: an MDI window that shows the configuration as its child, on the page named on its
' command line by -Page= (MdiHost.exe -Page=PBX). It hands its command line to MdiHelper.Initialize; UCConfig adds the
' process's own command line to it, and takes its server (the text before the first " -") and switches from both.
Public Class frmHost
    Inherits Form

    Private ReadOnly mCommand As String

    Public Sub New(sCommand As String)
        mCommand = sCommand
        IsMdiContainer = True
        Text = "MdiHost"
        Size = New Size(1000, 750)
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        If Not MdiHelper.Initialize(mCommand, "") Then Exit Sub
        ' In MDI mode UCConfig leaves the main window to the host.
        Dim f As New frmMain With {.MdiParent = Me}
        f.Show()
        Dim i As Integer = InStr(mCommand, "-Page=", CompareMethod.Text)
        If i > 0 Then f.ShowWizardPanel(Split(Mid(mCommand, i + 6))(0))
    End Sub

    Public Shared Sub Main()
        Application.Run(New frmHost(" " & Command()))
    End Sub
End Class
