' Stand-in for the maker's client library UCClient: libBranding, the facade over the IBranding found in BrandingLib.dll.
Public Module libBranding
    Public Function GetBrandingColor(sName As String, cDefault As System.Drawing.Color) As System.Drawing.Color
        Return cDefault
    End Function
    Public Function GetBrandingImage(sName As String) As System.Drawing.Image
        Return Nothing
    End Function
    Public Function GetBrandingInteger(sName As String, Optional iDefault As Object = 0) As Integer
        Return CInt(Val(iDefault))
    End Function
    Public Function GetBrandingText(sName As String, Optional sDefault As String = "") As String
        Return sDefault
    End Function
    Public Sub LoadBranding()
    End Sub
End Module

