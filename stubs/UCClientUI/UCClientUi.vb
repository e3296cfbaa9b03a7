' Stand-in for the maker's UI library UCClientUI: the UCClientUi module, Translation, Help and the call-list controls.
Public Class CallList
    Inherits UserControl
    Public Event Updated As EventHandler
    Public ReadOnly Property Grid As DataGridView
    Public Sub Initialize(sType As String, xFilter As dbFilter)
    End Sub
End Class

Public Class CallHistory3
    Inherits UserControl
    Public Event PageChanged()
    Public Sub ConfigureFilter(sFilter As String, xOwner As Object)
    End Sub
    Public Property Filter As dbFilter
    Public ReadOnly Property Grid As DataGridView
    Public Sub Initialize(sType As String, xFilter As dbFilter)
    End Sub
    Public Property m_Device As Object
    Public Property m_Grid As Object
    Public Property NavigationVisible As Boolean
End Class

Public Class Translation
    Public Sub New()
    End Sub
    Public Sub New(sProduct As String, sLanguage As String)
    End Sub
    Public Function GetDefaultLanguage() As String
        Return "EN"
    End Function
    Public Function Translate(sText As String) As String
        Return sText
    End Function
End Class

Public Module Help
    Public Function GetHelpUrl(iTopic As Integer) As String
        Return ""
    End Function
End Module

Public Module UCClientUi
    Public gTranslate As New Translation
    Public Function AutoLogin(sServer As String, sProduct As String, s3 As String, s4 As String, s5 As String) As dbResult
        Return Nothing
    End Function
    Public Sub CheckNotTurkish()
    End Sub
    Public Function FileVersionInfo(sFile As String) As FileVersionInfo
        Return System.Diagnostics.FileVersionInfo.GetVersionInfo(sFile)
    End Function
    Public Sub InitializeLocal(sProduct As String, xConfig As dbPacket)
    End Sub
    Public Function SelectEntity(sType As String, sPrompt As String, Optional xFilter As dbFilter = Nothing) As dbResult
        Return Nothing
    End Function
    Public Property Session As New Session
    Public Function Translate(sText As String, Optional bAccelerator As Boolean = False, Optional sP1 As String = "", Optional sP2 As String = "") As String
        Return sText
    End Function
    Public Sub Translate(oControl As Control)
    End Sub
End Module
