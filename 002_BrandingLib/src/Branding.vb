Imports System.Drawing
Imports UCClient
Imports UCClient.Interfaces

Public Class Branding
    Implements IBranding

    ''' <summary>
    ''' Resource key whose value, when present, becomes the branding id outright; the company and
    ''' brand keys are then ignored.
    ''' </summary>
    Dim Logid As String = "ID"
    ''' <summary>
    ''' Stays "unknown" when the constructor finds none of the id keys or fails to load; Id also
    ''' prefixes every error message passed to DealError.
    ''' </summary>
    Dim _brandingId As String = "unknown"
    ''' <summary>
    ''' Its ASCII bytes serve as both DES key and IV in DecryptFile, and DES accepts only an 8-byte
    ''' key, so this string must encode to exactly eight bytes.
    ''' </summary>
    Dim sKey As String = "CHANGEME"


#Region "Variables"

    ''' <summary>
    ''' Opened by the constructor and kept open so GetImage can read raw resource bytes later;
    ''' Unload and Dispose close it.
    ''' </summary>
    Dim rr As Resources.ResourceReader
    ''' <summary>
    ''' Holds every resource as text (Value.ToString). The default comparer is case-sensitive, so
    ''' the getters look up both the given name and its uppercase form.
    ''' </summary>
    Public dic As Dictionary(Of String, String) = New Dictionary(Of String, String)
    Private _disabled As Boolean
    ''' <summary>
    ''' When Logid is absent, the id is built from this key's value plus the brand value below.
    ''' </summary>
    Private Shared company As String = "PARTNERID"
    Private Shared brand As String = "APPLICATIONDISPLAYNAME"

#End Region

#Region "Properties"

    Public Property Disabled As Boolean Implements IBranding.Disabled
        Get
            Return _disabled
        End Get
        Set(value As Boolean)
            _disabled = value
        End Set
    End Property

    Public Property Id As String Implements IBranding.Id
        Get
            Return _brandingId
        End Get
        Set(value As String)
            _brandingId = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Resolves the bare name against the application base directory in the overload below.
    ''' </summary>
    Public Sub New()
        MyClass.New("Branding.Resources")
    End Sub

    ''' <summary>
    ''' A name without a backslash is joined to BaseDirectory. A path with one is used only if it
    ''' exists, otherwise file stays "", no stream is produced, and the reader fails in the second
    ''' Try, leaving dic empty and Id "unknown".
    ''' </summary>
    Public Sub New(ByVal resfile As String, Optional encryted As Boolean = False)
        ' Constructor

        Dim file As String = ""

        Try
            ' Try to determine resource file using execution path
            If Not resfile.Contains("\") Then
                file = AppDomain.CurrentDomain.BaseDirectory & "\" & resfile
            ElseIf IO.File.Exists(resfile) Then
                file = resfile
            End If
        Catch ex As Exception
            ' Id still holds its default here, because derivation happens later.
            DealError($"@ {Id}.Constructor {ex.Message}")
        End Try

        Try
            If encryted Then
                ' Both helpers return Nothing on failure, which makes the ResourceReader
                ' constructor throw into the catch below.
                rr = New Resources.ResourceReader(DecryptFile(file))
            Else
                rr = New Resources.ResourceReader(GetMemoryStream(file))
            End If

            ' Load into the dictionary
            Dim dicEnum As IDictionaryEnumerator = rr.GetEnumerator()
            Dim count As Int32 = 0
            While dicEnum.MoveNext
                count = count + 1
                Dim key As String = dicEnum.Key.ToString
                Dim value As String = dicEnum.Value.ToString
                ' A duplicate key throws here, which aborts the loop and skips id derivation, but
                ' entries already added remain usable.
                dic.Add(key, value)
            End While

            Dim brandingValue As String = ""
            ' Example: with no ID key, PARTNERID="P1" and APPLICATIONDISPLAYNAME="App" give
            ' "P1.App"; with only the display name present the result is "unknown.App".
            If dic.TryGetValue(Logid, brandingValue) Then
                ' Override id with BrandingID in logs lines
                _brandingId = brandingValue
            Else
                If dic.TryGetValue(company, brandingValue) Then
                    ' Override id with BrandingID in logs lines
                    _brandingId = brandingValue
                End If
                Dim brandname As String = ""
                If dic.TryGetValue(brand, brandname) Then
                    ' Append brand name to branding id
                    _brandingId = _brandingId & "." & brandname
                End If
            End If

        Catch ex As Exception
            DealError($"@ {Id}.Constructor {ex.Message}")
        End Try

    End Sub

    ''' <summary>
    ''' Reads key=value lines from Branding.ovr. Each key's existing entry, under either its given
    ''' or uppercase spelling, is removed before the new value is added, so a later line wins. A
    ''' value of *delete* in any case only removes the key.
    ''' </summary>
    Private Sub LoadBrandingOverrides()

        Try

            Dim ovr As String = AppDomain.CurrentDomain.BaseDirectory & "\Branding.ovr"

            If IO.File.Exists(ovr) Then

                Dim lines() As String = IO.File.ReadAllLines(ovr)
                Dim lineCount As Int32 = lines.Length
                Dim key As String
                Dim value As String
                Dim delete As String = "*delete*"

                For Each line As String In lines

                    If Not String.IsNullOrWhiteSpace(line) Then

                        ' A non-blank line without "=" makes IndexOf return -1 and Substring
                        ' throw, so the catch stops processing all remaining lines.
                        key = line.Substring(0, line.IndexOf("=")).Trim
                        value = line.Substring(line.IndexOf("=") + 1).Trim

                        GetText(key, "*none*")

                        dic.Remove(key)
                        dic.Remove(key.ToUpper)

                        If value.ToLower <> delete Then
                            dic.Add(key, value)
                        End If

                    End If

                Next

            End If

        Catch ex As Exception
            DealError($"@ {Id}.LoadOverrides {ex.Message}")
        End Try

    End Sub

#End Region

#Region "Functions"

    ''' <summary>
    ''' The decrypted content is copied fully into memory and rewound, so the reader starts at
    ''' offset zero independent of the file stream.
    ''' </summary>
    Private Function DecryptFile(ByVal resfile As String) As IO.Stream
        Try
            Dim provider As New Security.Cryptography.DESCryptoServiceProvider
            provider.Key = System.Text.ASCIIEncoding.ASCII.GetBytes(sKey)
            provider.IV = System.Text.ASCIIEncoding.ASCII.GetBytes(sKey)

            Dim fStream As New IO.FileStream(resfile, IO.FileMode.Open, IO.FileAccess.Read)
            Dim decryptor As Security.Cryptography.ICryptoTransform = provider.CreateDecryptor
            Dim crStream As New Security.Cryptography.CryptoStream(fStream, decryptor, Security.Cryptography.CryptoStreamMode.Read)

            Dim ms As New IO.MemoryStream
            crStream.CopyTo(ms)
            ms.Seek(0, IO.SeekOrigin.Begin)

            Return ms

        Catch ex As Exception
            DealError($"@{Id}.{ NameOf(DecryptFile)} {ex.Message}")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads the whole file into memory and rewinds it; a missing or unreadable file yields
    ''' Nothing.
    ''' </summary>
    Private Function GetMemoryStream(ByVal resfile As String) As IO.Stream
        Try
            Dim msResult As New IO.MemoryStream(IO.File.ReadAllBytes(resfile))
            msResult.Seek(0, IO.SeekOrigin.Begin)
            Return msResult
        Catch ex As Exception
            DealError($"@{Id}.{ NameOf(GetMemoryStream)} {ex.Message}")
            Return Nothing
        End Try
    End Function

#End Region

#Region "IDisposable Support"

    ''' <summary>
    ''' Only the managed reader is released; with disposing False nothing is done.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            Try
                If rr IsNot Nothing Then
                    rr.Close()
                End If
            Catch ex As Exception
                DealError($"@ {Id}.{ NameOf(Dispose)} {ex}")
            End Try
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Tries the exact name, then uppercase. Values containing "#" go through ColorConverter, and
    ''' values containing "[" are parsed as the Color.ToString form. Anything else, an empty value
    ''' or any parse failure returns cDefault.
    ''' </summary>
    Public Function GetColor(sName As String, cDefault As Color) As Color Implements IBranding.GetColor

        Try

            Dim sColor As String = ""
            Dim cBranded As Color = cDefault

            If dic.TryGetValue(sName, sColor) OrElse dic.TryGetValue(sName.ToUpper, sColor) Then

                If sColor <> "" Then
                    ' Get HTML formatted color
                    If sColor.Contains("#") Then
                        ' Convert from string to color
                        Dim colorout As Object = New ColorConverter().ConvertFromString(sColor)
                        ' A Nothing result from the converter becomes an empty Color rather than
                        ' the default.
                        Dim colorBranding As Color = If(colorout Is Nothing, New Color, CType(colorout, Color))
                        cBranded = colorBranding
                    ElseIf sColor.Contains("[") Then
                        ' Example: "Color [A=255, R=10, G=20, B=30]" splits into "Color [A=255", "
                        ' R=10", " G=20", " B=30", "", and the text after each "=" gives 255, 10,
                        ' 20, 30.
                        Dim parts() As String = sColor.Split(","c, "]"c)
                        Dim apart As Int32 = Convert.ToInt32(parts(0).Substring(parts(0).IndexOf("=") + 1))
                        Dim rpart As Int32 = Convert.ToInt32(parts(1).Substring(parts(1).IndexOf("=") + 1))
                        Dim gpart As Int32 = Convert.ToInt32(parts(2).Substring(parts(2).IndexOf("=") + 1))
                        Dim bpart As Int32 = Convert.ToInt32(parts(3).Substring(parts(3).IndexOf("=") + 1))
                        ' Components outside 0 to 255 make FromArgb throw, and the catch returns
                        ' cDefault.
                        cBranded = Color.FromArgb(apart, rpart, gpart, bpart)
                    End If
                End If

            End If

            Return cBranded

        Catch ex As Exception
            ' Ignore error, fallback to default and return
            Return cDefault
        End Try

    End Function

    ''' <summary>
    ''' Spaces are stripped and only the exact name is checked; dic serves just as an existence
    ''' test, while the bytes come from rr. After Unload closes rr, the read throws and the default
    ''' is returned.
    ''' </summary>
    Public Function GetImage(sName As String, iDefault As Image) As Image Implements IBranding.GetImage

        Try

            ' Check icon exists the cultures resources
            sName = sName.Replace(" ", "")
            Dim sIcon As String = ""
            If Not dic.TryGetValue(sName, sIcon) Then Return iDefault

            ' Resource exists, so get branded image
            Dim bytes() As Byte = Nothing
            ' sIcon is overwritten with the resource type name; bytes receives the serialized
            ' payload.
            rr.GetResourceData(sName, sIcon, bytes)
            Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
            ' The binder makes deserialization throw for any type except Bitmap, which ends in the
            ' catch and the default image.
            bf.Binder = New BitmapBinder()
            Dim ms As New IO.MemoryStream(bytes)
            Dim iImage As Image = DirectCast(bf.Deserialize(ms), Bitmap)

            If Not iImage.Equals(Nothing) Then
                Return iImage
            Else
                Return iDefault
            End If

        Catch ex As Exception

            ' Ignore error and return default
            Return iDefault

        End Try

    End Function

    Private Class BitmapBinder
        Inherits System.Runtime.Serialization.SerializationBinder

        ''' <summary>
        ''' Only the type name is compared; the assembly name is not checked.
        ''' </summary>
        Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
            ' Only bitmaps may be read from the resources
            If typeName = GetType(Bitmap).FullName Then Return GetType(Bitmap)
            Throw New System.Runtime.Serialization.SerializationException("Unexpected type " & typeName)
        End Function
    End Class

    ''' <summary>
    ''' Checks the uppercase key first, then the exact one. An empty or non-numeric value falls
    ''' through to the next lookup, so {"WIDTH":"abc","Width":"12"} yields 12 for "Width".
    ''' </summary>
    Public Function GetInteger(sName As String, iDefault As Integer) As Integer Implements IBranding.GetInteger

        Try

            Dim sValue As String = ""
            Dim iValue As Integer
            If dic.TryGetValue(sName.ToUpper, sValue) AndAlso sValue <> "" AndAlso Integer.TryParse(sValue, iValue) Then
                Return iValue
            ElseIf dic.TryGetValue(sName, sValue) AndAlso sValue <> "" AndAlso Integer.TryParse(sValue, iValue) Then
                Return iValue
            Else
                Return iDefault
            End If

        Catch ex As Exception
            ' Ignore error, fallback to default and return
            Return iDefault
        End Try

    End Function

    ''' <summary>
    ''' Uppercase key first, then exact; unlike GetInteger, an empty stored value is returned as is
    ''' rather than replaced by sDefault.
    ''' </summary>
    Public Function GetText(sName As String, sDefault As String) As String Implements IBranding.GetText

        Try

            Dim sText As String = ""

            If dic.TryGetValue(sName.ToUpper(), sText) Then
                Return sText
            ElseIf dic.TryGetValue(sName, sText) Then
                Return sText
            Else
                Return sDefault
            End If

        Catch ex As Exception
            ' Ignore error, fallback to default and return
            Return sDefault
        End Try

    End Function

    ''' <summary>
    ''' Always reports SUCCESS; all loading happens in the constructor.
    ''' </summary>
    Public Function Configure(Config As dbPacket) As dbResult Implements IBranding.Configure

        Try

            ' No need to configure


            Return New UCClient.dbResult("SUCCESS")

        Catch ex As Exception
            DealError($"@ {Id}.{ NameOf(Configure)} {ex.Message}")
            Return New UCClient.dbResult("SUCCESS")
        End Try


    End Function

    ''' <summary>
    ''' Always returns Nothing whatever the name.
    ''' </summary>
    Public Function GetPicture(sPicture As String) As Image Implements IBranding.GetPicture

        Return Nothing

    End Function

    ''' <summary>
    ''' Always returns Nothing whatever the name.
    ''' </summary>
    Public Function GetProperty(sProperty As String) As Object Implements IBranding.GetProperty

        Return Nothing

    End Function

    ''' <summary>
    ''' Reports SUCCESS on both paths.
    ''' </summary>
    Public Function Initialize(Config As dbPacket) As dbResult Implements IBranding.Initialize

        Try

            Return New dbResult("SUCCESS")

        Catch ex As Exception
            DealError($"@ {Id}.{ NameOf(Initialize)} {ex.Message}")
            Return New dbResult("SUCCESS")
        End Try


    End Function

    ''' <summary>
    ''' Does not reload; dic and rr are already filled by the constructor.
    ''' </summary>
    Public Function Load() As dbResult Implements IBranding.Load

        Try

            Return New UCClient.dbResult("SUCCESS")

        Catch ex As Exception
            DealError($"@ {Id}.{ NameOf(Load)} {ex.Message}")
            Return New UCClient.dbResult("SUCCESS")
        End Try

    End Function

    ''' <summary>
    ''' Closing rr stops image reads but leaves dic intact, so text, colour and integer lookups keep
    ''' working afterwards.
    ''' </summary>
    Public Function Unload() As dbResult Implements IBranding.Unload

        If rr Is Nothing Then
            Return New dbResult("SUCCESS")
        Else
            Try
                rr.Close()
                Return New dbResult("SUCCESS")
            Catch ex As Exception
                DealError($"@ {Id}.{ NameOf(Unload)} {ex.Message}")
            End Try
        End If

        Return New dbResult("SUCCESS")

    End Function

    'IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Suppressing finalisation follows the standard dispose pattern, since cleanup has already
        ' run.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
