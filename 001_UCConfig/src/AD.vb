' Compares Active Directory user accounts with the application's DEVICE entries by name and builds
' change recommendations in both directions. GetADRecommendations loads the devices through
' gSession and the AD users through GetADUsers, then asks CheckMatches for each side's best
' candidate. CheckMatches scores every candidate with CheckMatch, which splits names with
' GetFirstLastName and compares nicknames with FirstNameMatch. Good matches yield "ChangeAD" items
' for the AD telephone number and, optionally, msrtcsip-line, plus "ChangeUC" items for the device
' department. SetADField writes one attribute back to a single AD entry, and the module-level
' search and user packets are replaced on each run.
Imports UCClient

Module AD
    '========================================================================================================================
    ' AD - User Synchronization
    '========================================================================================================================

    Private adDirSearch As System.DirectoryServices.DirectorySearcher = Nothing
    ''' <summary>
    ''' Cleared before each FindAll so that, if FindAll raises an error, the handler's Resume Next
    ''' leaves this as Nothing and the Nothing check that follows can report the failure.
    ''' </summary>
    Private adDirRes As System.DirectoryServices.SearchResultCollection = Nothing
    ''' <summary>
    ''' Both user lists are set by GetADRecommendations and stay in the module after it returns.
    ''' </summary>
    Private xAdUsers As dbPacket
    Private xUcUsers As dbPacket

    '========================================================================================================================
    ' AD - User Synchronisation
    '     - Match User by Name, use telephone number to match but ensure altered
    '========================================================================================================================
    Public Function GetADRecommendations(xConfig As dbPacket) As dbResult
        On Error GoTo L0
        Dim xRec As dbPacket
        Dim xResult As dbResult
        Dim xUser As dbPacket
        Dim xCheck As dbPacket
        Dim xMatch As New dbPacket
        Dim xAdResult As dbResult
        Dim iThreshold As Integer
        Dim bCheckOCS As Boolean
        Dim sOCS As String
        Dim sName As String

        xRec = New dbPacket

        iThreshold = xConfig.Value("Threshold", 0)
        bCheckOCS = IsTrue(xConfig.Value("CheckOCS", "0"))

        ' A missing or zero threshold falls back to 60, which admits surname-based tiers (70 and
        ' up) but not first-name-only tiers (40 and below).
        If iThreshold = 0 Then iThreshold = 60

        ' Devices of ClassType DA or DE stand for the UC side's users: ShortName is compared with
        ' the AD telephone number, and Department is the field that may be changed.
        xResult = gSession.dbGet("DEVICE", New dbFilter("ClassType=DA,ClassType=DE"), New dbFields("Id,ShortName,Name,Department"))
        xUcUsers = xResult.Entities.Packet

        ' The stored password is kept encoded and is decoded only for the bind.
        xAdResult = GetADUsers(xConfig.Value("Server"), xConfig.Value("Username"), DecodeText(xConfig.Value("Password")))
        If Not xAdResult.Success Then Return xAdResult
        xAdUsers = xAdResult.Packet.SubPacket("AdUsers")

        For Each xUser In xAdUsers.SubPackets

            ' Best and second-best UC device for this AD user; only Match1 is used below.
            xCheck = CheckMatches(xUser, xUcUsers)

            ' If there is a pretty good match with a confidence >= given threshold
            If Val(xCheck.Value("Match1\Percent", "0")) >= iThreshold Then

                ' Plain string comparison, so any difference in spacing or formatting between the
                ' AD number and ShortName produces a recommendation.
                If xUser.Value("Tel") <> xCheck.Value("Match1\ShortName") Then
                    sName = xUser.Value("Name")
                    ' When the two names differ beyond case, both are shown, e.g. "Smith,
                    ' John\John Smith".
                    If UCase(sName) <> UCase(xCheck.Value("Match1\Name")) Then sName = sName & "\" & xCheck.Value("Match1\Name")

                    xMatch = New dbPacket("Recommendation")

                    xMatch.Value("Action") = "ChangeAD"
                    xMatch.Value("Id") = xUser.Value("AdPath")
                    xMatch.Value("Icon") = "User"
                    xMatch.Value("Field") = "telephoneNumber"
                    xMatch.Value("Destination") = "Tel"
                    xMatch.Value("Name") = sName
                    xMatch.Value("OldValue") = xUser.Value("Tel")
                    xMatch.Value("NewValue") = xCheck.Value("Match1\ShortName")
                    xMatch.Value("Confidence") = xCheck.Value("Match1\Percent")
                    ' The <3> and <4> placeholders are filled by Replace on the text QT returns,
                    ' with the target system and the new value.
                    xMatch.Value("Description") = Replace(Replace(QT("Change the <1> for '<2>' entry in <3> to '<4>'", False, "telephone number", sName), "<3>", "Active Directory"), "<4>", xMatch.Value("NewValue"))
                    xRec.Append(xMatch)

                End If

                ' Runs independently of the telephone check, so a user whose AD number is already
                ' correct can still get an OCS recommendation.
                If bCheckOCS Then
                    sOCS = "tel:" & xCheck.Value("Match1\ShortName")
                    ' A case-insensitive prefix test: for ShortName 1234, an OcsTel of
                    ' "TEL:1234;ext=1" counts as already set.
                    If UCase(Left(xUser.Value("OcsTel"), Len(sOCS))) <> UCase(sOCS) Then
                        sName = xUser.Value("Name")
                        If UCase(sName) <> UCase(xCheck.Value("Match1\Name")) Then sName = sName & "\" & xCheck.Value("Match1\Name")

                        xMatch = New dbPacket("Recommendation")

                        xMatch.Value("Action") = "ChangeAD"
                        xMatch.Value("Id") = xUser.Value("AdPath")
                        xMatch.Value("Icon") = "User"
                        xMatch.Value("Field") = "msrtcsip-line"
                        xMatch.Value("Destination") = "OCS Tel"
                        xMatch.Value("Name") = sName
                        xMatch.Value("OldValue") = xUser.Value("OcsTel")
                        xMatch.Value("NewValue") = sOCS
                        xMatch.Value("Confidence") = xCheck.Value("Match1\Percent")
                        xMatch.Value("Description") = Replace(Replace(QT("Change the <1> for '<2>' entry in <3> to '<4>'", False, "telephone number", sName), "<3>", "Microsoft OCS"), "<4>", xMatch.Value("NewValue"))
                        xRec.Append(xMatch)

                    End If
                End If
            End If
        Next xUser

        ' Reverse direction: each UC device is matched against the AD users, and only the
        ' department is compared.
        For Each xUser In xUcUsers.SubPackets

            xCheck = CheckMatches(xUser, xAdUsers)

            If Val(xCheck.Value("Match1\Percent", "0")) >= iThreshold Then
                ' The empty branches skip devices whose department already matches or whose AD
                ' match has no department, so only a differing, non-empty AD department is
                ' recommended.
                If xUser.Value("Department") = xCheck.Value("Match1\Department") Then
                ElseIf Len(xCheck.Value("Match1\Department")) = 0 Then
                Else

                    sName = xUser.Value("Name")
                    If UCase(sName) <> UCase(xCheck.Value("Match1\Name")) Then sName = sName & "\" & xCheck.Value("Match1\Name")

                    xMatch = New dbPacket("Recommendation")

                    xMatch.Value("Action") = "ChangeUC"
                    ' The device's own Id identifies the target for a ChangeUC action, whereas
                    ' ChangeAD items carry the AD path.
                    xMatch.Value("Id") = xUser.Id
                    xMatch.Value("Icon") = "Device"
                    xMatch.Value("Field") = "Department"
                    xMatch.Value("Destination") = "Department"
                    xMatch.Value("Name") = sName
                    xMatch.Value("OldValue") = xUser.Value("Department")
                    xMatch.Value("NewValue") = xCheck.Value("Match1\Department")
                    xMatch.Value("Confidence") = xCheck.Value("Match1\Percent")
                    xMatch.Value("Description") = Replace(Replace(QT("Change the <1> for '<2>' entry in <3> to '<4>'", False, "department", sName), "<3>", gAppDisplayName), "<4>", xMatch.Value("NewValue"))

                    xRec.Append(xMatch)

                End If
            End If
        Next xUser

        If xRec.Count = 0 Then
            Return New dbResult("FAILURE", "NODATA", "The synchronization worked but there are no recommendations at this time. You could try a lower threshold to find more possible matches.")
        Else
            Return New dbResult("SUCCESS", xRec)
        End If
' Logs the error and resumes at the next statement, so one failing user leaves the previous values
' in place and the loops carry on.
L0:
        DealError(Err.Description & "  @  GetADRecommendations")
        Resume Next
    End Function

    ''' <summary>
    ''' Binds directly to the entry at sId, the AD path recorded as ADPath, and returns an empty
    ''' string on success or the error text.
    ''' </summary>
    Public Function SetADField(sUser As String, sPassword As String, sId As String, sField As String, sValue As String) As String
        Dim sError As String = ""
        On Error GoTo L0
        Dim xEntry As System.DirectoryServices.DirectoryEntry
        Dim ds As System.DirectoryServices.DirectorySearcher
        Dim sUri As String

        ds = New System.DirectoryServices.DirectorySearcher("(&(objectclass=user)(objectcategory=person))", New String() {"cn", "givenname", "initials", "sn", "displayname", "msrtcsip-PrimaryUserAddress", "msrtcsip-line", "telephoneNumber", "description"})
        xEntry = New System.DirectoryServices.DirectoryEntry(sId, sUser, sPassword)

        ' An attribute with no values must be added to; otherwise only the first value is replaced
        ' and any further values stay.
        If xEntry.Properties(sField).Count = 0 Then
            xEntry.Properties(sField).Add(sValue)

        Else
            xEntry.Properties(sField).Item(0) = sValue

        End If
        ' Nothing reaches the directory until CommitChanges runs.
        xEntry.CommitChanges()

        ' Because the handler resumes at the next statement, an earlier failure still reaches this
        ' line, and the last error's text is returned.
        Return sError
L0:
        sError = Err.Description
        Resume Next
    End Function

    Public Function GetADUsers(sServer As String, sUsername As String, sPassword As String) As dbResult
        Dim sError As String = ""
        On Error GoTo L0
        Dim sUri As String
        Dim sTel As String
        Dim sDisp As String
        Dim xPacket As dbPacket
        Dim xUsers As dbPacket
        Dim xADUser As dbPacket

        Dim xOcsDevice As dbDevice
        Dim sKey As String
        Dim sDept As String

        Dim adp As System.DirectoryServices.SearchResult
        Dim rpc As System.DirectoryServices.ResultPropertyCollection

        xPacket = New dbPacket
        xUsers = xPacket.SubPacket("ADUsers", True)

        ' Only person-category user objects are searched, and just the listed attributes are
        ' loaded for each result.
        adDirSearch = New System.DirectoryServices.DirectorySearcher("(&(objectclass=user)(objectcategory=person))", New String() {"cn", "givenname", "initials", "sn", "displayname", "msrtcsip-PrimaryUserAddress", "msrtcsip-line", "telephoneNumber", "description", "department"})
        adDirSearch.SearchRoot = New System.DirectoryServices.DirectoryEntry("LDAP://" & sServer, sUsername, sPassword)
        adDirRes = Nothing
        adDirRes = adDirSearch.FindAll

        ' Nothing here means FindAll failed; an empty sError is reported as a permission problem,
        ' otherwise the underlying message is returned.
        If adDirRes Is Nothing Then
            If Len(sError) = 0 Then
                Return New dbResult("FAILURE", "NOPERMISSION")
            Else
                Return New dbResult("FAILURE", "UNDERLYING", "Error: " & sError)
            End If

        End If

        For Each adp In adDirRes
            xADUser = New dbPacket("ADUser")
            rpc = adp.Properties

            xADUser.Value("Name") = ADValue(rpc, "cn")
            xADUser.Value("FirstName") = ADValue(rpc, "givenname")
            xADUser.Value("Initials") = ADValue(rpc, "initials")
            xADUser.Value("Surname") = ADValue(rpc, "sn")
            xADUser.Value("DisplayName") = ADValue(rpc, "displayname")
            sDept = ADValue(rpc, "department")
            If Len(sDept) = 0 Then
                ' The fallback department is the first OU in the path: "CN=John
                ' Smith,OU=sales,OU=Staff,DC=x" gives "sales" before Proper. Appending ",OU="
                ' makes a path with no OU yield an empty string instead of an error.
                sDept = Mid(adp.Path, InStr(adp.Path & ",OU=", ",OU=", CompareMethod.Text) + 4)
                sDept = Proper(Left(sDept, InStr(sDept & ",", ",") - 1), False)
            End If
            xADUser.Value("Department") = sDept
            xADUser.Value("Uri") = ADValue(rpc, "msRTCSIP-PrimaryUserAddress")
            xADUser.Value("Tel") = ADValue(rpc, "telephoneNumber")
            xADUser.Value("OcsTel") = ADValue(rpc, "msrtcsip-line")

            ' The path is later used as the Id of ChangeAD recommendations and passed to
            ' SetADField as sId.
            xADUser.Value("ADPath") = adp.Path

            xUsers.Append(xADUser)

        Next

        Return New dbResult("SUCCESS", xPacket)

L0:
        sError = Err.Description
        DealError(sError & "  @  GetADUsers")
        Resume Next
    End Function

    ''' <summary>
    ''' Returns the first value of the property as a string, or "" when the property has no values.
    ''' </summary>
    Private Function ADValue(val As System.DirectoryServices.ResultPropertyCollection, sProp As String) As String
        On Error Resume Next
        Dim sVal As String = ""

        If val(sProp).Count = 0 Then Return ""
        sVal = val(sProp).Item(0).ToString()
        Return sVal

    End Function

    ''' <summary>
    ''' Keeps the two highest-scoring candidates under Match1 and Match2. For scores 40, 90 and 70,
    ''' Match1 ends at 90 and Match2 at 70. Ties keep the earlier candidate, and a score of 0 is
    ''' never chosen, so Match1 can remain empty.
    ''' </summary>
    Public Function CheckMatches(xCheck As dbPacket, xUsers As dbPacket) As dbPacket
        On Error GoTo L0

        Dim xMatches As dbPacket
        Dim xMatch1 As dbPacket
        Dim xMatch2 As dbPacket
        Dim xCheck2 As dbPacket
        Dim xResult As dbResult
        Dim xUser As dbPacket

        Dim iMatch As Integer
        Dim iScore As Integer

        xMatches = New dbPacket
        xMatch1 = New dbPacket
        xMatch2 = New dbPacket
        For Each xUser In xUsers.SubPackets
            iMatch = CheckMatch(xCheck, xUser)
            If iMatch > xMatch1.Value("Percent", 0) Then
                ' Our chosen one is not as good as xUser, so make the old one redundant
                xMatch2 = xMatch1
                ' A clone keeps the added Percent value out of the source user packet.
                xMatch1 = xUser.Clone("")
                xMatch1.Value("Percent") = iMatch
            ElseIf iMatch > xMatch2.Value("Percent", 0) Then
                xMatch2 = xUser.Clone("")
                xMatch2.Value("Percent") = iMatch
            End If

        Next

        xMatches.SubPacket("Match1") = xMatch1
        xMatches.SubPacket("Match2") = xMatch2

        Return xMatches
L0:
        DealError(Err.Description & "  @  CheckMatches")
        Resume Next
    End Function

    Public Function CheckMatch(xUser1 As dbPacket, xUser2 As dbPacket) As Integer
        On Error GoTo L0
        Dim s1 As String
        Dim s2 As String
        Dim f1 As String
        Dim f2 As String
        Dim l1 As String
        Dim l2 As String

        s1 = UCase(xUser1.Value("Name"))
        s2 = UCase(xUser2.Value("Name"))

        ' An identical name, ignoring case, scores 100 before any parsing.
        If s1 = s2 Then
            Return 100
        End If

        f1 = ""
        f2 = ""
        l1 = ""
        l2 = ""

        ' Only the ByRef first and last names are used; the returned normalised name is discarded.
        s1 = GetFirstLastName(s1, f1, l1)
        s2 = GetFirstLastName(s2, f2, l2)
        ' Equal non-empty surnames give 95, 90, 85 or 70 depending on the first names. "SMITH,
        ' JON" against "JOHN SMITH" has equal surnames and nickname-group first names, so it
        ' scores 90.
        If Len(l1) > 0 Then
            If l1 = l2 Then
                If f1 = f2 Then
                    ' Same Surnames and First names
                    Return 95
                ElseIf FirstNameMatch(f1, f2) Then
                    ' Same Surnames and First name Matches
                    Return 90
                ElseIf Left(f1, Len(f2)) = f2 Then
                    ' One first name is a prefix of the other, e.g. "CHRIS" and "CHRISTOPHER".
                    Return 85
                ElseIf Left(f2, Len(f1)) = f1 Then
                    Return 85
                ElseIf Left(f1, 3) = Left(f2, 3) Then
                    ' Same Surname and First 3 Letters Match
                    Return 70
                End If
            End If
        End If
        ' Reached when either side lacks a surname, so only first names can be compared. "JOHN"
        ' against "JOHN SMITH" scores 40, and a one-letter first name scores 0.
        If Len(l1) = 0 Or Len(l2) = 0 Then
            If f1 = f2 Then
                ' Wildcard name of simple  firstnames
                Return 40
            ElseIf Len(f1) <= 1 Or Len(f2) <= 1 Then
                ' Name only has one piece (firstnames are short in this case)
                Return 0
            ElseIf FirstNameMatch(f1, f2) Then
                ' Same First name Matches
                Return 35
            ElseIf Left(f1, Len(f2)) = f2 Then
                Return 25
            ElseIf Left(f2, Len(f1)) = f1 Then
                Return 25
            ElseIf Left(f1, 3) = Left(f2, 3) Then
                ' First 3 Letters Match
                Return 20
            End If
        End If
        ' Both surnames are present but differ, or no tier matched.
        Return 0
L0:
        DealError(Err.Description & "  @  CheckMatch")
        Resume Next
    End Function

    Public Function GetFirstLastName(sName As String, ByRef sFirst As String, ByRef sLast As String) As String
        On Error GoTo L0
        Dim s As String

        ' Apostrophes are dropped, so "O'NEIL" compares as "ONEIL".
        sName = Replace(sName, "'", "")
        ' A bracketed part is cut out: "JOHN (IT) SMITH" becomes "JOHN  SMITH", which the later
        ' split still reads as JOHN and SMITH.
        If InStr(sName, "(") > 0 And InStr(sName, ")") > InStr(sName, "(") Then
            sName = Trim(Left(sName, InStr(sName, "(") - 1) & Mid(sName, InStr(sName, ")") + 1))
        End If

        ' The comma form "SMITH, JOHN A" gives surname SMITH and first name JOHN, with trailing
        ' initials dropped.
        If InStr(sName, ",") Then
            ' Surname, Firstname [Initials]
            sLast = Trim(Left(sName, InStr(sName, ",") - 1))
            sFirst = Trim(Mid(sName, InStr(sName, ",") + 1))
            sFirst = Trim(Left(sFirst, InStr(sFirst & " ", " ") - 1))
            Return Trim(sFirst & " " & sLast)
        End If

        ' Firstname [Initials] [Prepositions] Surname
        sFirst = Trim(Left(sName, InStr(sName & " ", " ") - 1))
        sLast = Trim(Mid(sName, InStr(sName & " ", " ") + 1))

        ' Several words remain: a leading particle joins them, so "DE LA CRUZ" becomes "DELACRUZ".
        ' Otherwise the first remaining word is dropped, so "A SMITH" becomes "SMITH".
        If InStr(sLast, " ") > 0 Then
            s = Left(sLast, InStr(sLast, " ") - 1)
            ' The ",,," delimiters make this a whole-word lookup in upper case, which matches the
            ' names CheckMatch passes in.
            If InStr(",,,DE,,,O,,,LE,,,LA,,,DU,,,", ",,," & s & ",,,") > 0 Then
                sLast = Replace(sLast, " ", "")
            Else
                sLast = Trim(Mid(sLast, InStr(sLast, " ") + 1))
            End If
        End If

        Return Trim(sFirst & " " & sLast)
L0:
        DealError(Err.Description & "  @  GetFirstLastName")
        Resume Next
    End Function

    ''' <summary>
    ''' Treats two upper-case first names as equivalent when both fall in the same nickname group;
    ''' element 0 of the array is not used.
    ''' </summary>
    Public Function FirstNameMatch(sFirst1 As String, sFirst2 As String) As Boolean
        On Error GoTo L0

        Dim sF As String
        Dim [iF](2) As Integer
        Dim i As Integer

        For i = 1 To 2
            sF = IIf(i = 1, sFirst1, sFirst2)
            Select Case sF
                Case "JON", "JOHN", "JONATHAN", "JONATHON", "JOHNATHAN", "JOHNATHON"
                    [iF](i) = 1
                Case "ANDY", "ANDREW"
                    [iF](i) = 2
                Case "CLAIRE", "CLARE", "CLAIR"
                    [iF](i) = 3
                Case "STEVE", "STEPHEN", "STEVEN"
                    [iF](i) = 4
                Case "DAVE", "DAVID"
                    [iF](i) = 5
                Case "RICHARD", "DICK", "RICK", "RIK", "RICKY"
                    [iF](i) = 6
                Case "TOM", "THOM", "THOMAS", "TOMAS"
                    [iF](i) = 7
                Case "SU", "SUE", "SUSAN", "SUZANNE", "SUSANNE"
                    [iF](i) = 8

            End Select
        Next
        ' An unrecognised first name never matches, even when the second is also unrecognised and
        ' both group numbers are 0.
        If [iF](1) = 0 Then Return False
        Return [iF](1) = [iF](2)
L0:
        DealError(Err.Description & "  @  FirstNameMatch")
        Resume Next
    End Function

End Module
