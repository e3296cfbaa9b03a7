' Stand-in for the maker's client library UCClient (skeleton: signatures only, filled in by Data.vb/Session.vb).
Imports System.Xml

Namespace Interfaces
    Public Interface IBranding
        Inherits IDisposable
        Function Configure(Config As UCClient.dbPacket) As UCClient.dbResult
        Property Disabled As Boolean
        Function GetColor(sName As String, cDefault As System.Drawing.Color) As System.Drawing.Color
        Function GetImage(sName As String, iDefault As System.Drawing.Image) As System.Drawing.Image
        Function GetInteger(sName As String, iDefault As Integer) As Integer
        Function GetPicture(sPicture As String) As System.Drawing.Image
        Function GetProperty(sProperty As String) As Object
        Function GetText(sName As String, sDefault As String) As String
        Property Id As String
        Function Initialize(Config As UCClient.dbPacket) As UCClient.dbResult
        Function Load() As UCClient.dbResult
        Function Unload() As UCClient.dbResult
    End Interface

    Public Interface IDeviceContacts
        Function GetProperty(sName As String) As Object
    End Interface
End Namespace

Public Class dbPacket
    Public Sub New()
    End Sub
    Public Sub New(sName As String)
    End Sub
    Public Sub New(sName As String, sValues As Object)
    End Sub
    Public Sub New(xNode As XmlNode)
    End Sub
    Public Sub Append(xPacket As dbPacket)
    End Sub
    Public Property Attribute(sName As String) As Object
        Get
            Return Nothing
        End Get
        Set(value As Object)
        End Set
    End Property
    Public Function Clone(Optional sName As String = "") As dbPacket
        Return Nothing
    End Function
    Public ReadOnly Property Count As Integer
    Public Function HasSubPacket(sName As String) As Boolean
        Return False
    End Function
    Public Function HasValue(sName As String) As Boolean
        Return False
    End Function
    Public Property Id As String
    Public Property InnerText As String
    Public Sub Merge(xPacket As dbPacket, Optional bOverwrite As Boolean = True)
    End Sub
    Public Property Name As String
    Public Sub RemoveFromParent()
    End Sub
    Public Sub Rename(sName As String)
    End Sub
    Public Sub Sort(sField As String, Optional bAscending As Boolean = True)
    End Sub
    Public Property SubPacket(sName As String, Optional bCreate As Boolean = False) As dbPacket
        Get
            Return Nothing
        End Get
        Set(value As dbPacket)
        End Set
    End Property
    Public ReadOnly Property SubPackets As List(Of dbPacket)
    Public Property ToStringName As String
    Public ReadOnly Property Valid As Boolean
    Default Public Property Value(sName As String, Optional vDefault As Object = Nothing) As Object
        Get
            Return vDefault
        End Get
        Set(value As Object)
        End Set
    End Property
    Public Property XmlElement(Optional sName As String = "") As XmlElement
        Get
            Return Nothing
        End Get
        Set(value As XmlElement)
        End Set
    End Property
End Class

Public Class dbValues
    Inherits dbPacket
    Public Sub New()
    End Sub
    Public Sub New(sValues As String)
    End Sub
End Class

Public Class dbFilter
    Inherits dbPacket
    Public Sub New()
    End Sub
    Public Sub New(sFilter As String)
    End Sub
    Public Sub New(sKey As String, sValue As Object)
    End Sub
    Public Sub Add(sName As String, sValue As Object)
    End Sub
    Public Property Data As Byte()
End Class

Public Class dbFields
    Public Sub New(sList As String)
    End Sub
End Class
Public Class dbOptions
    Public Sub New(sList As String)
    End Sub
End Class
Public Class dbEvents
    Public Sub New(sList As String)
    End Sub
End Class
Public Class dbSorts
    Public Sub New(sList As String)
    End Sub
End Class
Public Class dbDevice
End Class

Public Class Entity
    Inherits dbPacket
End Class

Public Class Entities
    Implements IEnumerable(Of dbPacket), IDisposable
    Public Event Added(sEntityId As String, _Entity As Entity)
    Public Event Removed(sEntityId As String)
    Public Event Updated(sEntityId As String, _Entity As Entity, sChanges As String)
    Public ReadOnly Property Count As Integer
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
    Public Function GetEnumerator() As IEnumerator(Of dbPacket) Implements IEnumerable(Of dbPacket).GetEnumerator
        Return New List(Of dbPacket)().GetEnumerator()
    End Function
    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function
End Class

Public Class dbPacketList
    Implements IEnumerable(Of dbPacket)
    Public Sub Add(xPacket As dbPacket)
    End Sub
    Public ReadOnly Property Count As Integer
    Default Public ReadOnly Property Item(i As Integer) As dbPacket
        Get
            Return Nothing
        End Get
    End Property
    Public ReadOnly Property Packet As dbPacket
    Public Function GetEnumerator() As IEnumerator(Of dbPacket) Implements IEnumerable(Of dbPacket).GetEnumerator
        Return New List(Of dbPacket)().GetEnumerator()
    End Function
    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function
End Class

Public Class dbResult
    Public Sub New()
    End Sub
    Public Sub New(sCode As String)
    End Sub
    Public Sub New(sCode As String, sErrorCode As String, Optional sErrorText As String = "")
    End Sub
    Public Sub New(sCode As String, xPacket As dbPacket)
    End Sub
    Public ReadOnly Property Entities As dbPacketList
    Public Property ErrorCode As String
    Public Property ErrorText As String
    Public ReadOnly Property FirstEntity As dbPacket
    Public ReadOnly Property Packet As dbPacket
    Public Function Rows(sName As String) As Object
        Return Nothing
    End Function
    Public ReadOnly Property Success As Boolean
    Public Function Value(sName As String) As Object
        Return Nothing
    End Function
End Class

Public Class PropertySpec
    Public Sub New(sName As String, oType As Type, sCategory As String, sDescription As String)
    End Sub
    Public Property EditorTypeName As String
End Class
Public Class PropertySpecEventArgs
    Inherits EventArgs
    Public ReadOnly Property [Property] As PropertySpec
    Public Property Value As Object
End Class
Public Class PropertyBag
    Public Event GetValue(sender As Object, e As PropertySpecEventArgs)
    Public Event SetValue(sender As Object, e As PropertySpecEventArgs)
    Public ReadOnly Property Properties As New List(Of PropertySpec)
End Class

Public Class Session
    Public Event AsyncEvent(sEventCategory As String, sEventName As String, xPacket As dbPacket)
    Public Event AsyncMonitor(sMonitorId As String, sEventName As String, xPacket As dbPacket)
    Public Event AsyncResponse(sRequestId As String, Result As dbResult)
    Public Sub AutoConnect(sServer As String, sProduct As String, s3 As String, s4 As String, s5 As String, sRequestId As String)
    End Sub
    Public Function AutoConnectService(sServer As String, sProduct As String, s3 As String, s4 As String, Optional s5 As String = "") As dbResult
        Return Nothing
    End Function
    Public Sub Close()
    End Sub
    Public Function dbCommand(sType As String, sCommand As String, xValues As dbPacket) As dbResult
        Return Nothing
    End Function
    Public Function dbCreate(sType As String, xValues As dbValues) As dbResult
        Return Nothing
    End Function
    Public Function dbDelete(sType As String, xFilter As dbFilter) As dbResult
        Return Nothing
    End Function
    Public Function dbGet(sType As String, xFilter As dbFilter, Optional xFields As dbFields = Nothing, Optional xSorts As dbSorts = Nothing, Optional xOptions As dbOptions = Nothing) As dbResult
        Return Nothing
    End Function
    Public Function dbGetEntities(sType As String, xFilter As dbFilter, xFields As dbFields, bMonitor As Boolean) As Entities
        Return Nothing
    End Function
    Public Function dbGetEntity(sType As String, xFilter As dbFilter) As Entity
        Return Nothing
    End Function
    Public Function dbMonitor(sType As String, sMonitorId As String, xFilter As dbFilter, xEvents As dbEvents, xFields As dbFields, x6 As Object) As dbResult
        Return Nothing
    End Function
    Public Function dbSet(sType As String, xFilter As dbFilter, xValues As Object, Optional xOptions As dbOptions = Nothing) As dbResult
        Return Nothing
    End Function
    Public Sub DownloadFile(sRemote As String, sLocal As String)
    End Sub
    Public Property TenantId As String
    Public Function UploadFile(sFile As String, Optional bReplace As Boolean = False) As dbResult
        Return Nothing
    End Function
End Class

Public Module Common
    Public Sub DealError(sText As String)
        Console.Error.WriteLine(sText)
    End Sub
    Public Sub SetComboId(cmb As System.Windows.Forms.Control, sId As Object)
    End Sub
    Public Sub SetComboText(cmb As System.Windows.Forms.Control, sText As Object)
    End Sub
End Module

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
