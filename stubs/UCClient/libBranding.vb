' Stand-in for the maker's client library UCClient: libBranding, the facade over the IBranding found in BrandingLib.dll.
Public Module libBranding
    Private mBranding As Interfaces.IBranding
    Private mLoaded As Boolean

    ' Creates the IBranding class of BrandingLib.dll in the program folder; the getters load it on first use.
    Public Sub LoadBranding()
        mLoaded = True
        mBranding = Nothing
        Dim sFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BrandingLib.dll")
        If Not IO.File.Exists(sFile) Then Exit Sub
        Try
            For Each t As Type In Reflection.Assembly.LoadFrom(sFile).GetExportedTypes()
                If GetType(Interfaces.IBranding).IsAssignableFrom(t) AndAlso Not t.IsAbstract Then
                    mBranding = CType(Activator.CreateInstance(t), Interfaces.IBranding)
                    Exit For
                End If
            Next
        Catch ex As Exception
            DealError(ex.Message & "  @  libBranding.LoadBranding")
        End Try
    End Sub

    Private Function Brand() As Interfaces.IBranding
        If Not mLoaded Then LoadBranding()
        Return mBranding
    End Function

    Public Function GetBrandingColor(sName As String, cDefault As System.Drawing.Color) As System.Drawing.Color
        Return If(Brand() Is Nothing, cDefault, mBranding.GetColor(sName, cDefault))
    End Function
    Public Function GetBrandingImage(sName As String) As System.Drawing.Image
        Return If(Brand() Is Nothing, Nothing, mBranding.GetImage(sName, Nothing))
    End Function
    Public Function GetBrandingInteger(sName As String, Optional iDefault As Object = 0) As Integer
        Dim i As Integer = CInt(Val(iDefault))
        Return If(Brand() Is Nothing, i, mBranding.GetInteger(sName, i))
    End Function
    Public Function GetBrandingText(sName As String, Optional sDefault As String = "") As String
        Return If(Brand() Is Nothing, sDefault, mBranding.GetText(sName, sDefault))
    End Function
End Module
