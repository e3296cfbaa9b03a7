' Stand-in for the maker's client library UCClient: helper modules (Common, UCDatabase, libCommon).
Public Module Common
    Public Sub DealError(sText As String)
        Console.Error.WriteLine(sText)
    End Sub
    Public Sub SetComboId(cmb As System.Windows.Forms.Control, sId As Object)
    End Sub
    Public Sub SetComboText(cmb As System.Windows.Forms.Control, sText As Object)
    End Sub
End Module

Public Module UCDatabase
    Public Function GetText(sCategory As String, sValue As Object) As String
        Return CStr(sValue)
    End Function
    Public Function StringToPacket(sXml As String) As dbPacket
        Return Nothing
    End Function
End Module

Public Module libCommon
    Public gAppDisplayName As String
    Public Function CreateNetObjectFrom(sFile As String, sClass As String) As Object
        Return Nothing
    End Function
    Public Function DecodeText(sText As String) As String
        Return sText
    End Function
    Public Function EncodeHash(sText As String) As String
        Return sText
    End Function
    Public Function EncodeText(sText As String) As String
        Return sText
    End Function
    Public Function Exist(sFile As String) As Boolean
        Return IO.File.Exists(sFile)
    End Function
    Public Function FileEnd(sPath As String) As String
        Return sPath
    End Function
    Public Function GetGuid() As String
        Return Guid.NewGuid.ToString
    End Function
    Public Function IsFalse(v As Object) As Boolean
        Return Not IsTrue(v)
    End Function
    Public Function IsTrue(v As Object) As Boolean
        Return False
    End Function
    Public Function NiceDateTimeRange(dStart As Date, dEnd As Date, bShort As Boolean) As String
        Return ""
    End Function
    Public Function NiceDuration(iSeconds As Integer, iParts As Integer, bShort As Boolean) As String
        Return ""
    End Function
    Public Function Proper(sText As String, Optional bAllWords As Boolean = True) As String
        Return sText
    End Function
    Public Function UncompressFile(sFile As String) As String
        Return ""
    End Function
End Module
