' Stand-in for the maker's client library UCClient: helper modules (Common, UCDatabase, libCommon).
Imports System.Globalization
Imports System.Windows.Forms

Public Module Common
    Public Sub DealError(sText As String)
        Console.Error.WriteLine(sText)
    End Sub
    ' Selects the first item whose packet Id (or, for plain items, text) equals sId ignoring case; none selects nothing.
    Public Sub SetComboId(cmb As Control, sId As Object)
        SelectItem(cmb, sId, Function(o) If(TypeOf o Is dbPacket, DirectCast(o, dbPacket).Id, CStr(o.ToString)))
    End Sub
    Public Sub SetComboText(cmb As Control, sText As Object)
        SelectItem(cmb, sText, Function(o) o.ToString)
    End Sub
    Private Sub SelectItem(cmb As Control, sWant As Object, fKey As Func(Of Object, String))
        Dim c As ComboBox = DirectCast(cmb, ComboBox)
        Dim s As String = If(sWant Is Nothing, "", CStr(sWant))
        For i As Integer = 0 To c.Items.Count - 1
            If String.Equals(fKey(c.Items(i)), s, StringComparison.OrdinalIgnoreCase) Then c.SelectedIndex = i : Return
        Next
        c.SelectedIndex = -1
    End Sub
End Module

Public Module UCDatabase
    ' "Language": a language id such as ENGLISHUK or EN as a name ("English (UK)"); "Availability": the code as words; else the value.
    Public Function GetText(sCategory As String, sValue As Object) As String
        Dim s As String = If(sValue Is Nothing, "", CStr(sValue))
        Select Case UCase(sCategory)
            Case "LANGUAGE"
                Dim sId As String = UCase(s), sBest As String = "", iLen As Integer = 0
                For Each c As CultureInfo In CultureInfo.GetCultures(CultureTypes.NeutralCultures)
                    Dim n As String = UCase(Replace(c.EnglishName, " ", ""))
                    If Len(c.Name) > 0 AndAlso sId = UCase(c.Name) Then Return c.EnglishName
                    If Len(n) > iLen AndAlso sId.StartsWith(n) AndAlso InStr(n, "(") = 0 Then
                        iLen = Len(n)
                        sBest = c.EnglishName & If(Len(sId) > iLen, " (" & Mid(sId, iLen + 1) & ")", "")
                    End If
                Next
                Return If(iLen > 0, sBest, s)
            Case "AVAILABILITY"
                Return Proper(Trim(Text.RegularExpressions.Regex.Replace(s.Replace("_", " "), "([a-z])([A-Z])", "$1 $2")), False)
        End Select
        Return s
    End Function
    Public Function StringToPacket(sXml As String) As dbPacket
        Dim doc As New Xml.XmlDocument
        doc.LoadXml(sXml)
        Return New dbPacket(doc.DocumentElement)
    End Function
End Module

Public Module libCommon
    Public gAppDisplayName As String = ""
    ' Creates sClass from the assembly file sFile; Nothing when it cannot.
    Public Function CreateNetObjectFrom(sFile As String, sClass As String) As Object
        Try
            Return Reflection.Assembly.LoadFrom(LocalPath(sFile)).CreateInstance(sClass, True)
        Catch
            Return Nothing
        End Try
    End Function
    ' EncodeText/DecodeText: Base64 of the UTF-8 text (reversible, not a secret); text that is not Base64 decodes as itself.
    Public Function EncodeText(sText As Object) As String
        Return Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(If(sText Is Nothing, "", CStr(sText))))
    End Function
    Public Function DecodeText(sText As Object) As String
        Try
            Return Text.Encoding.UTF8.GetString(Convert.FromBase64String(If(sText Is Nothing, "", CStr(sText))))
        Catch
            Return CStr(sText)
        End Try
    End Function
    ' One-way: SHA-256 of the UTF-8 text, as upper-case hex.
    Public Function EncodeHash(sText As Object) As String
        Using sha As Security.Cryptography.SHA256 = Security.Cryptography.SHA256.Create()
            Return BitConverter.ToString(sha.ComputeHash(Text.Encoding.UTF8.GetBytes(If(sText Is Nothing, "", CStr(sText))))).Replace("-", "")
        End Using
    End Function
    Private Function LocalPath(sFile As String) As String
        Return CStr(sFile).Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function
    Public Function Exist(sFile As String) As Boolean
        Return Len(sFile) > 0 AndAlso IO.File.Exists(LocalPath(sFile))
    End Function
    ' The part after the last \ or /.
    Public Function FileEnd(sPath As String) As String
        Dim s As String = If(sPath, "")
        Return s.Substring(s.LastIndexOfAny({"\"c, "/"c}) + 1)
    End Function
    Public Function GetGuid() As String
        Return Guid.NewGuid.ToString
    End Function
    ' True for True, nonzero numbers ("1", "-1") and "true"/"yes" (any case); IsFalse is the opposite, so empty and Nothing are false.
    Public Function IsTrue(v As Object) As Boolean
        If v Is Nothing OrElse IsDBNull(v) Then Return False
        If TypeOf v Is Boolean Then Return CBool(v)
        Dim s As String = Trim(CStr(v))
        If IsNumeric(s) Then Return Val(s) <> 0
        Return String.Equals(s, "true", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(s, "yes", StringComparison.OrdinalIgnoreCase)
    End Function
    Public Function IsFalse(v As Object) As Boolean
        Return Not IsTrue(v)
    End Function
    ' "From - until"; the date is left out for today and the until date when it is the same day. "" when until is not after from.
    Public Function NiceDateTimeRange(dStart As Date, dEnd As Date, bShort As Boolean) As String
        If dEnd <= dStart Then Return ""
        Dim fTime As Func(Of Date, String) = Function(d) If(bShort, d.ToShortTimeString, d.ToLongTimeString)
        Dim fDay As Func(Of Date, String) = Function(d) If(d.Date = Now.Date, "", If(bShort, d.ToShortDateString, d.ToLongDateString) & " ")
        Return fDay(dStart) & fTime(dStart) & " - " & If(dEnd.Date = dStart.Date, "", fDay(dEnd)) & fTime(dEnd)
    End Function
    ' The largest iParts units of a number of seconds: "2 hours 5 minutes", or with bShort "2h 5m".
    Public Function NiceDuration(iSeconds As Integer, iParts As Integer, bShort As Boolean) As String
        Dim aUnits = {Tuple.Create(86400, "day"), Tuple.Create(3600, "hour"), Tuple.Create(60, "minute"), Tuple.Create(1, "second")}
        Dim l As New List(Of String)
        For Each u In aUnits
            Dim n As Integer = iSeconds \ u.Item1
            If n = 0 OrElse l.Count >= Math.Max(1, iParts) Then Continue For
            iSeconds -= n * u.Item1
            l.Add(If(bShort, n & Left(u.Item2, 1), n & " " & u.Item2 & If(n = 1, "", "s")))
        Next
        Return If(l.Count = 0, If(bShort, "0s", "0 seconds"), String.Join(" ", l))
    End Function
    ' Lower case with a capital at the start of each word, or with bAllWords False only at the start of the text.
    Public Function Proper(sText As Object, Optional bAllWords As Boolean = True) As String
        Dim s As String = LCase(If(sText Is Nothing, "", CStr(sText)))
        If bAllWords Then Return StrConv(s, VbStrConv.ProperCase)
        Return UCase(Left(s, 1)) & Mid(s, 2)
    End Function
    ' Package files (.pkg) are GZip-compressed XML text (UTF-8); this returns the XML.
    Public Function UncompressFile(sFile As String) As String
        Using z As New IO.Compression.GZipStream(IO.File.OpenRead(LocalPath(sFile)), IO.Compression.CompressionMode.Decompress), r As New IO.StreamReader(z, Text.Encoding.UTF8)
            Return r.ReadToEnd
        End Using
    End Function
End Module
