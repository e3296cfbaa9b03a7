Imports System.Resources
Imports BrandingLib

' J87-J93: the branding library read through its own Branding class, from a .resources file the test writes.
Public Class BrandingTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temporary folder named from a fresh GUID without dashes, so
    ''' repeated or parallel runs never share a resource file; Dispose removes it.
    ''' </summary>
    Private ReadOnly mDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "brand" & Guid.NewGuid.ToString("N"))

    ''' <summary>
    ''' Writes the arguments as key/value pairs into Branding.Resources inside mDir and returns its
    ''' path. An odd number of arguments would index past the array. With no arguments, an empty
    ''' resource file is written, which the missing-file cases below build on.
    ''' </summary>
    Private Function Write(ParamArray entries() As Object) As String
        IO.Directory.CreateDirectory(mDir)
        Dim sFile As String = IO.Path.Combine(mDir, "Branding.Resources")
        Using w As New ResourceWriter(sFile)
            ' Step 2 walks the keys at even indexes. The value beside each key is added as an
            ' Object, so strings and bitmaps keep their own types in the file.
            For i As Integer = 0 To entries.Length - 1 Step 2
                w.AddResource(CStr(entries(i)), entries(i + 1))
            Next
        End Using
        ' Windows-style path: the class takes a name without a backslash as relative to the program folder.
        Return sFile.Replace("/", "\")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The delete is recursive. The Exists check covers a test that never called Write.
        If IO.Directory.Exists(mDir) Then IO.Directory.Delete(mDir, True)
    End Sub

    <Fact>
    Public Sub J87_LoadBrandingSet()
        ' With no ID entry, the id is PARTNERID and APPLICATIONDISPLAYNAME joined by a dot, giving
        ' ACME.Talk.
        Dim b As New Branding(Write("PARTNERID", "ACME", "APPLICATIONDISPLAYNAME", "Talk", "Caption", "Hello"))
        Assert.Equal("Hello", b.dic("Caption"))
        Assert.Equal("ACME.Talk", b.Id)
        ' A missing file leaves an empty set and the default id.
        Dim missing As New Branding(Write() & "x")
        Assert.Empty(missing.dic)
        Assert.Equal("unknown", missing.Id)
    End Sub

    <Fact>
    Public Sub J88_ReadBrandedText()
        ' The first key is stored in capitals but looked up in mixed case, while the second is
        ' looked up in its exact case. Both must be found, and a key that is absent returns the
        ' default.
        Dim b As New Branding(Write("SUITEDISPLAYNAME", "Upper", "ConfigCaption", "Exact"))
        Assert.Equal("Upper", b.GetText("SuiteDisplayName", "x"))
        Assert.Equal("Exact", b.GetText("ConfigCaption", "x"))
        Assert.Equal("x", b.GetText("Nothing", "x"))
    End Sub

    <Fact>
    Public Sub J89_ReadBrandedInteger()
        ' Values are stored as text. "abc" does not parse as an integer, so the default 7 comes
        ' back.
        Dim b As New Branding(Write("BRANDINGVERSION", "3", "NoWizard", "1", "Bad", "abc"))
        Assert.Equal(3, b.GetInteger("BrandingVersion", 0))
        Assert.Equal(1, b.GetInteger("NoWizard", 0))
        Assert.Equal(7, b.GetInteger("Bad", 7))
    End Sub

    <Fact>
    Public Sub J90_ReadBrandedColour()
        ' #102030 reads as 0x10, 0x20, 0x30, which is 16, 32, 48 at full alpha. The bracketed form
        ' is the text Color.ToString gives for an unnamed colour, and it is found here under the
        ' lower-case name "argb". Unparseable text yields the default.
        Dim b As New Branding(Write("Html", "#102030", "ARGB", "[A=255, R=1, G=2, B=3]", "Junk", "blue-ish"))
        ' Comparing ToArgb values checks only the numbers. A parsed colour and one built with
        ' FromArgb need not be equal as Color structures.
        Assert.Equal(Color.FromArgb(255, 16, 32, 48).ToArgb, b.GetColor("Html", Color.Red).ToArgb)
        Assert.Equal(Color.FromArgb(255, 1, 2, 3).ToArgb, b.GetColor("argb", Color.Red).ToArgb)
        Assert.Equal(Color.Red, b.GetColor("Junk", Color.Red))
    End Sub

    <Fact>
    Public Sub J91_ReadBrandedImage()
        ' The 5x4 bitmap is stored as an object resource. It is asked for as "UCCONFIG 32", so the
        ' space must be ignored for the stored key to match.
        Dim bmp As New Bitmap(5, 4)
        Dim b As New Branding(Write("UCCONFIG32", bmp, "Text", "not an image"))
        Dim img As Image = b.GetImage("UCCONFIG 32", Nothing)
        Assert.Equal(New Size(5, 4), img.Size)
        Dim fallback As New Bitmap(1, 1)
        ' A string value is not an image, so the very fallback object passed in must come back;
        ' Assert.Same checks identity, not just equal size.
        Assert.Same(fallback, b.GetImage("Text", fallback))
        ' The all-lower-case name is expected to find nothing here, unlike the text lookups, so
        ' the fallback comes back.
        Assert.Same(fallback, b.GetImage("ucconfig32", fallback))
    End Sub

    <Fact>
    Public Sub J92_BrandingIdAndDisabled()
        ' An explicit ID entry outranks the id built from PARTNERID.
        Dim b As New Branding(Write("ID", "Own", "PARTNERID", "ACME"))
        Assert.Equal("Own", b.Id)
        b.Disabled = True
        Assert.True(b.Disabled)
    End Sub

    <Fact>
    Public Sub J93_ProviderLifecycle()
        Dim b As New Branding(Write("Caption", "Hello"))
        ' Initialize and Configure are called with Nothing, and each returns a result whose
        ' Success must be True.
        Assert.True(b.Initialize(Nothing).Success)
        Assert.True(b.Configure(Nothing).Success)
        Assert.True(b.Load().Success)
        ' No picture named "x" exists, so the result is Nothing.
        Assert.Null(b.GetPicture("x"))
        Assert.True(b.Unload().Success)
        b.Dispose()
        ' Without a branding file there is nothing to release.
        Assert.True(New Branding(Write() & "x").Unload().Success)
    End Sub
End Class
