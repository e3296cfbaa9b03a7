' Lets the configuration program start inside a host window. The first Initialize call stores the
' command text, creates the load form and runs its Load handler directly. Later calls do nothing
' and return gMdiRes.Success.
Imports UCClient
Imports UCClientUI

Public Module MdiHelper

    Public gRunAsMdi As Boolean = False
    Public gMdiCommand As String = ""
    Public gMdiRes As New dbResult
    Public gFormTest As frmTest

    Public Function Initialize() As Boolean

        On Error GoTo ErrorHandler

        Return Initialize("", "")

        Exit Function

ErrorHandler:
        DealError(Err.Description & "  @  MdiHelper.Initialize")
        Resume Next

    End Function

    Public Function Initialize(ByVal sCommand As String, ByVal sLanguage As String) As Boolean

        On Error GoTo ErrorHandler

        ' A repeat call returns at once, so only one load form is created and gMdiCommand keeps
        ' the first command.
        If gRunAsMdi Then Return gMdiRes.Success

        gRunAsMdi = True
        gMdiCommand = sCommand
        gfrmLoad = New frmLoad
        gfrmLoad.frmLoad_Load(Nothing, Nothing)

        Return gMdiRes.Success

        Exit Function

ErrorHandler:
        DealError(Err.Description & "  @  MdiHelper.Initialize")
        Resume Next

    End Function

End Module
