''' <summary>
''' Holds version constants and joins them into short or full dotted version strings.
''' </summary>
Public Module modVersion
    Public Const Major As String = "3.0"
    Public Const Minor As Integer = 13
    Public Const Revision As Integer = 18239

    Public Function GetVersion() As String
        ' Yields "3.0.13", since Major already contains a dot.
        Return Major & "." & Minor
    End Function

    Public Function GetVersionFull() As String
        ' Yields "3.0.13.18239", four dotted parts in all.
        Return Major & "." & Minor & "." & Revision
    End Function

End Module
