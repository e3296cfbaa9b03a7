' Stand-in for the maker's client library UCClient: the data classes (packets, filters, results, live lists, property bag).
Imports System.Xml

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

