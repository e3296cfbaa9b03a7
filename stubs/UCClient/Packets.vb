' Stand-in for the maker's client library UCClient: the data classes (packets, filters, results, live lists, property bag).
Imports System.Xml

' A tree of named values kept in an XmlElement; names match without regard to case, "A\B" walks children, "#n" is the n-th child.
Public Class dbPacket
    Protected m_El As XmlElement
    Public Property ToStringName As String = ""

    Public Sub New()
        Me.New("Packet")
    End Sub
    Public Sub New(sName As String)
        If InStr(sName, "=") > 0 Then
            m_El = NewElement("Packet")
            SetValues(sName)
        Else
            m_El = NewElement(sName)
        End If
    End Sub
    Public Sub New(sName As String, sValues As Object)
        m_El = NewElement(sName)
        SetValues(sValues)
    End Sub
    Public Sub New(xNode As XmlNode)
        If TypeOf xNode Is XmlDocument Then xNode = DirectCast(xNode, XmlDocument).DocumentElement
        m_El = If(TryCast(xNode, XmlElement), NewElement("Packet"))
    End Sub

    Protected Shared Function NewElement(sName As String) As XmlElement
        Return New XmlDocument().CreateElement(XmlConvert.EncodeLocalName(If(Len(sName) = 0, "Packet", sName)))
    End Function
    ' "Key=Value,Key=Value": each pair through AddPair (a value for a packet, an added child for a filter).
    Protected Sub SetValues(sValues As Object)
        For Each sPair As String In CStr(If(sValues, "")).Split(","c)
            Dim i As Integer = InStr(sPair, "=")
            If i > 0 Then AddPair(Trim(Left(sPair, i - 1)), Mid(sPair, i + 1))
        Next
    End Sub
    Protected Overridable Sub AddPair(sKey As String, sValue As String)
        Value(sKey, True) = sValue
    End Sub
    Friend Shared Function Elements(x As XmlElement) As List(Of XmlElement)
        Return x.ChildNodes.OfType(Of XmlElement).ToList
    End Function
    Private Shared Function Child(x As XmlElement, sPart As String) As XmlElement
        Dim l = Elements(x)
        If sPart.StartsWith("#") Then
            Dim i As Integer = CInt(Val(Mid(sPart, 2)))
            Return If(i >= 1 AndAlso i <= l.Count, l(i - 1), Nothing)
        End If
        Dim sEnc As String = XmlConvert.EncodeLocalName(sPart)
        Return l.FirstOrDefault(Function(c) String.Equals(c.LocalName, sEnc, StringComparison.OrdinalIgnoreCase))
    End Function
    Protected Function Walk(sPath As String, bCreate As Boolean) As XmlElement
        Dim x As XmlElement = m_El
        For Each sPart As String In CStr(If(sPath, "")).Split("\"c)
            If Len(sPart) = 0 Then Continue For
            Dim xNext As XmlElement = Child(x, sPart)
            If xNext Is Nothing Then
                If Not bCreate Then Return Nothing
                xNext = CType(x.AppendChild(x.OwnerDocument.CreateElement(XmlConvert.EncodeLocalName(sPart))), XmlElement)
            End If
            x = xNext
        Next
        Return x
    End Function

    ' Reads give vDefault when the value is missing or empty; writes always create the path (vDefault True or not).
    Default Public Property Value(sName As String, Optional vDefault As Object = "") As Object
        Get
            Dim x As XmlElement = Walk(sName, False)
            If x Is Nothing OrElse (Len(x.InnerText) = 0 AndAlso Not x.HasChildNodes) Then Return vDefault
            Return x.InnerText
        End Get
        Set(value As Object)
            Walk(sName, True).InnerText = If(value Is Nothing, "", CStr(value))
        End Set
    End Property
    Public Property Attribute(sName As String) As Object
        Get
            Dim a As XmlAttribute = m_El.Attributes.OfType(Of XmlAttribute).FirstOrDefault(Function(x) String.Equals(x.Name, sName, StringComparison.OrdinalIgnoreCase))
            Return If(a Is Nothing, "", a.Value)
        End Get
        Set(value As Object)
            m_El.SetAttribute(sName, If(value Is Nothing, "", CStr(value)))
        End Set
    End Property
    ' A missing sub-packet reads as an empty packet that belongs to nothing; setting one stores a copy under that name.
    Public Property SubPacket(sName As String, Optional bCreate As Boolean = False) As dbPacket
        Get
            Dim x As XmlElement = Walk(sName, bCreate)
            Return If(x Is Nothing, New dbPacket(CStr(sName).Split("\"c).Last), New dbPacket(x))
        End Get
        Set(value As dbPacket)
            Dim x As XmlElement = Walk(sName, True)
            Dim xNew As XmlElement = x.OwnerDocument.CreateElement(x.Name)
            If value IsNot Nothing Then
                For Each a As XmlAttribute In value.m_El.Attributes
                    xNew.SetAttribute(a.Name, a.Value)
                Next
                For Each n As XmlNode In value.m_El.ChildNodes
                    xNew.AppendChild(x.OwnerDocument.ImportNode(n, True))
                Next
            End If
            x.ParentNode.ReplaceChild(xNew, x)
        End Set
    End Property
    Public ReadOnly Property SubPackets As List(Of dbPacket)
        Get
            Return Elements(m_El).Select(Function(x) New dbPacket(x)).ToList
        End Get
    End Property
    Public Function HasValue(sName As String) As Boolean
        Return Walk(sName, False) IsNot Nothing
    End Function
    Public Function HasSubPacket(sName As String) As Boolean
        Dim x As XmlElement = Walk(sName, False)
        Return x IsNot Nothing AndAlso Elements(x).Count > 0
    End Function
    ' Appends a copy of the packet as the last child.
    Public Sub Append(xPacket As dbPacket)
        m_El.AppendChild(m_El.OwnerDocument.ImportNode(xPacket.m_El, True))
    End Sub
    ' A detached deep copy; sName "" keeps the name.
    Public Function Clone(Optional sName As String = "") As dbPacket
        Dim p As New dbPacket(New XmlDocument().ImportNode(m_El, True)) With {.ToStringName = ToStringName}
        If Len(sName) > 0 Then p.Rename(sName)
        Return p
    End Function
    ' Adds what this packet lacks; with bOverwrite the other packet's values replace ours.
    Public Sub Merge(xPacket As Object, Optional bOverwrite As Boolean = True)
        If TypeOf xPacket Is dbPacket Then MergeInto(m_El, DirectCast(xPacket, dbPacket).m_El, bOverwrite)
    End Sub
    Private Shared Sub MergeInto(xTo As XmlElement, xFrom As XmlElement, bOverwrite As Boolean)
        For Each a As XmlAttribute In xFrom.Attributes
            If bOverwrite OrElse Not xTo.HasAttribute(a.Name) Then xTo.SetAttribute(a.Name, a.Value)
        Next
        For Each n As XmlElement In Elements(xFrom)
            Dim xMine As XmlElement = Child(xTo, XmlConvert.DecodeName(n.LocalName))
            If xMine Is Nothing Then
                xTo.AppendChild(xTo.OwnerDocument.ImportNode(n, True))
            ElseIf Elements(n).Count > 0 OrElse Elements(xMine).Count > 0 Then
                MergeInto(xMine, n, bOverwrite)
            ElseIf bOverwrite Then
                xMine.InnerText = n.InnerText
            End If
        Next
    End Sub
    Public Sub Rename(sName As String)
        Dim xNew As XmlElement = m_El.OwnerDocument.CreateElement(XmlConvert.EncodeLocalName(sName))
        For Each a As XmlAttribute In m_El.Attributes
            xNew.SetAttribute(a.Name, a.Value)
        Next
        While m_El.HasChildNodes
            xNew.AppendChild(m_El.FirstChild)
        End While
        If m_El.ParentNode IsNot Nothing Then m_El.ParentNode.ReplaceChild(xNew, m_El)
        m_El = xNew
    End Sub
    Public Sub RemoveFromParent()
        If m_El.ParentNode IsNot Nothing Then m_El.ParentNode.RemoveChild(m_El)
    End Sub
    ' Orders the child packets by a field (a path allowed): numerically when both are numbers, else as text ignoring case.
    Public Sub Sort(sField As String, Optional bAscending As Boolean = True)
        Dim cmp = Comparer(Of String).Create(Function(a, b) If(IsNumeric(a) AndAlso IsNumeric(b), Val(a).CompareTo(Val(b)), String.Compare(a, b, StringComparison.OrdinalIgnoreCase)))
        Dim l = Elements(m_El)
        Dim key As Func(Of XmlElement, String) = Function(x) CStr(New dbPacket(x).Value(sField, ""))
        For Each x In If(bAscending, l.OrderBy(key, cmp), l.OrderByDescending(key, cmp)).ToList
            m_El.AppendChild(x)
        Next
    End Sub
    Public ReadOnly Property Count As Integer
        Get
            Return Elements(m_El).Count
        End Get
    End Property
    Public Property Id As String
        Get
            Return CStr(Value("Id", ""))
        End Get
        Set(value As String)
            Me.Value("Id") = value
        End Set
    End Property
    Public Property Name As String
        Get
            Return XmlConvert.DecodeName(m_El.LocalName)
        End Get
        Set(value As String)
            Rename(value)
        End Set
    End Property
    Public Property InnerText As String
        Get
            Return m_El.InnerText
        End Get
        Set(value As String)
            m_El.InnerText = value
        End Set
    End Property
    ' XmlElement("") is the packet's own element; a name gives that child element (or Nothing).
    Public Property XmlElement(Optional sName As String = "") As XmlElement
        Get
            Return Walk(sName, False)
        End Get
        Set(value As XmlElement)
            If Len(sName) = 0 Then m_El = value Else SubPacket(sName, True) = New dbPacket(value)
        End Set
    End Property
    ' False for a packet holding nothing (an empty result row or a missing sub-packet).
    Public ReadOnly Property Valid As Boolean
        Get
            Return m_El IsNot Nothing AndAlso (m_El.HasChildNodes OrElse m_El.HasAttributes)
        End Get
    End Property
    ' Shows the field named by ToStringName (combo boxes hold packets), else the packet's text.
    Public Overrides Function ToString() As String
        Return If(Len(ToStringName) > 0, CStr(Value(ToStringName, "")), m_El.InnerText)
    End Function
End Class

Public Class dbValues
    Inherits dbPacket
    Public Sub New()
        MyBase.New("Values")
    End Sub
    Public Sub New(sValues As Object)
        MyBase.New("Values", sValues)
    End Sub
End Class

' Filter text "Key=Value,...": each pair is a child element (repeats allowed). Matches: same key = any, different keys = all, "All"/empty = everything.
Public Class dbFilter
    Inherits dbPacket
    Public Sub New()
        MyBase.New("Filter")
    End Sub
    Public Sub New(sFilter As String)
        MyBase.New("Filter", sFilter)
    End Sub
    Public Sub New(sKey As String, sValue As Object)
        MyBase.New("Filter")
        Add(sKey, sValue)
    End Sub
    Protected Overrides Sub AddPair(sKey As String, sValue As String)
        Add(sKey, sValue)
    End Sub
    Public Sub Add(sName As String, sValue As Object)
        m_El.AppendChild(m_El.OwnerDocument.CreateElement(XmlConvert.EncodeLocalName(sName))).InnerText = If(sValue Is Nothing, "", CStr(sValue))
    End Sub
    ' The pairs as XML text (UTF-8), for the designer.
    Public Property Data As Byte()
        Get
            Return Text.Encoding.UTF8.GetBytes(m_El.InnerXml)
        End Get
        Set(value As Byte())
            m_El.InnerXml = Text.Encoding.UTF8.GetString(If(value, New Byte() {}))
        End Set
    End Property
    ' A key may be a path into the row; "Null" matches an empty value.
    Public Function Matches(xRow As dbPacket) As Boolean
        Dim keys As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)
        For Each x As dbPacket In SubPackets
            Dim sWant As String = x.InnerText, sHave As String = CStr(xRow.Value(x.Name, ""))
            Dim bOk As Boolean = String.Equals(sHave, sWant, StringComparison.OrdinalIgnoreCase) OrElse (Len(sHave) = 0 AndAlso String.Equals(sWant, "Null", StringComparison.OrdinalIgnoreCase))
            keys(x.Name) = bOk OrElse (keys.ContainsKey(x.Name) AndAlso keys(x.Name))
        Next
        Return keys.Values.All(Function(b) b)
    End Function
End Class

' A comma list of names (fields, sorts, options, events).
Public Class dbList
    Public ReadOnly Property Items As New List(Of String)
    Public Sub New(sList As String)
        Items.AddRange(CStr(If(sList, "")).Split(","c).Select(Function(s) Trim(s)).Where(Function(s) Len(s) > 0))
    End Sub
    Public Function Has(sName As String) As Boolean
        Return Items.Contains(sName, StringComparer.OrdinalIgnoreCase)
    End Function
End Class
Public Class dbFields
    Inherits dbList
    Public Sub New(sList As String)
        MyBase.New(sList)
    End Sub
End Class
Public Class dbOptions
    Inherits dbList
    Public Sub New(sList As String)
        MyBase.New(sList)
    End Sub
End Class
Public Class dbEvents
    Inherits dbList
    Public Sub New(sList As String)
        MyBase.New(sList)
    End Sub
End Class
Public Class dbSorts
    Inherits dbList
    Public Sub New(sList As String)
        MyBase.New(sList)
    End Sub
End Class
Public Class dbDevice
End Class

Public Class Entity
    Inherits dbPacket
    Public Sub New()
        MyBase.New("Entity")
    End Sub
    Public Sub New(xNode As XmlNode)
        MyBase.New(xNode)
    End Sub
End Class

' Live list of rows. The server stand-in fills it with Add(row), Update(row, sChanges) and Remove(sId), which raise the events.
Public Class Entities
    Implements IEnumerable(Of dbPacket), IDisposable
    Private ReadOnly m_Rows As New List(Of Entity)
    Public Event Added(sEntityId As String, _Entity As Entity)
    Public Event Removed(sEntityId As String)
    Public Event Updated(sEntityId As String, _Entity As Entity, sChanges As String)
    Public ReadOnly Property IsDisposed As Boolean
    Private Function Find(sId As String) As Entity
        SyncLock m_Rows
            Return m_Rows.FirstOrDefault(Function(x) String.Equals(x.Id, sId, StringComparison.OrdinalIgnoreCase))
        End SyncLock
    End Function
    Public Sub Add(xRow As dbPacket)
        Dim e As New Entity(xRow.Clone.XmlElement)
        SyncLock m_Rows
            m_Rows.Add(e)
        End SyncLock
        RaiseEvent Added(e.Id, e)
    End Sub
    Public Sub Update(xRow As dbPacket, sChanges As String)
        Dim e As Entity = Find(xRow.Id)
        If e Is Nothing Then Return
        e.XmlElement = xRow.Clone.XmlElement
        RaiseEvent Updated(e.Id, e, sChanges)
    End Sub
    Public Sub Remove(sId As String)
        Dim e As Entity = Find(sId)
        If e Is Nothing Then Return
        SyncLock m_Rows
            m_Rows.Remove(e)
        End SyncLock
        RaiseEvent Removed(e.Id)
    End Sub
    Public ReadOnly Property Count As Integer
        Get
            Return m_Rows.Count
        End Get
    End Property
    Public Sub Dispose() Implements IDisposable.Dispose
        _IsDisposed = True
        SyncLock m_Rows
            m_Rows.Clear()
        End SyncLock
    End Sub
    Public Function GetEnumerator() As IEnumerator(Of dbPacket) Implements IEnumerable(Of dbPacket).GetEnumerator
        SyncLock m_Rows
            Return m_Rows.Cast(Of dbPacket).ToList.GetEnumerator()
        End SyncLock
    End Function
    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function
End Class

' The rows of a result: the child packets of Packet\Entities (created on the first Add).
Public Class dbPacketList
    Implements IEnumerable(Of dbPacket)
    Private ReadOnly m_Parent As dbPacket, m_Name As String
    Friend Sub New(xParent As dbPacket, sName As String)
        m_Parent = xParent
        m_Name = sName
    End Sub
    Public ReadOnly Property Packet As dbPacket
        Get
            Return m_Parent.SubPacket(m_Name)
        End Get
    End Property
    Public Sub Add(xPacket As dbPacket)
        m_Parent.SubPacket(m_Name, True).Append(xPacket)
    End Sub
    Public ReadOnly Property Count As Integer
        Get
            Return Packet.Count
        End Get
    End Property
    ' 0-based; past the end an empty packet, as FirstEntity gives for no rows.
    Default Public ReadOnly Property Item(i As Integer) As dbPacket
        Get
            Dim l = Packet.SubPackets
            Return If(i >= 0 AndAlso i < l.Count, l(i), New dbPacket("Entity"))
        End Get
    End Property
    Public Function GetEnumerator() As IEnumerator(Of dbPacket) Implements IEnumerable(Of dbPacket).GetEnumerator
        Return Packet.SubPackets.GetEnumerator()
    End Function
    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function
End Class

' A reply: code "SUCCESS"/"FAILURE", error code and text, and Packet; the rows are the children of Packet\Entities.
Public Class dbResult
    Private ReadOnly m_Code As String
    Public Property ErrorCode As String = ""
    Public Property ErrorText As String = ""
    Public ReadOnly Property Packet As dbPacket
    Public Sub New()
        Me.New("", New dbPacket("Result"))
    End Sub
    Public Sub New(sCode As String)
        Me.New(sCode, New dbPacket("Result"))
    End Sub
    Public Sub New(sCode As String, sErrorCode As String, Optional sErrorText As String = "")
        Me.New(sCode)
        ErrorCode = sErrorCode
        ErrorText = sErrorText
    End Sub
    Public Sub New(sCode As String, xPacket As dbPacket)
        m_Code = UCase(sCode)
        Packet = If(xPacket, New dbPacket("Result"))
        If Success Then ErrorCode = "NOERROR"
    End Sub
    Public ReadOnly Property Success As Boolean
        Get
            Return m_Code = "SUCCESS"
        End Get
    End Property
    Public ReadOnly Property Entities As dbPacketList
        Get
            Return New dbPacketList(Packet, "Entities")
        End Get
    End Property
    Public ReadOnly Property FirstEntity As dbPacket
        Get
            Return Entities(0)
        End Get
    End Property
    Public Function Rows(sName As String) As Object
        Return New dbPacketList(Packet, sName)
    End Function
    Public Function Value(sName As String) As Object
        Return FirstEntity.Value(sName)
    End Function
End Class
Public Class PropertySpec
    Public ReadOnly Property Name As String
    Public ReadOnly Property Type As Type
    Public ReadOnly Property Category As String
    Public ReadOnly Property Description As String
    Public Property EditorTypeName As String
    Public Sub New(sName As String, oType As Type, sCategory As String, sDescription As String)
        Name = sName : Type = If(oType, GetType(String)) : Category = sCategory : Description = sDescription
    End Sub
End Class
Public Class PropertySpecEventArgs
    Inherits EventArgs
    Public ReadOnly Property [Property] As PropertySpec
    Public Property Value As Object
    Public Sub New(oSpec As PropertySpec, oValue As Object)
        [Property] = oSpec : Value = oValue
    End Sub
End Class
' A PropertyGrid object showing one row per PropertySpec; reading and writing a row raise GetValue and SetValue.
Public Class PropertyBag
    Implements ComponentModel.ICustomTypeDescriptor
    Public Event GetValue(sender As Object, e As PropertySpecEventArgs)
    Public Event SetValue(sender As Object, e As PropertySpecEventArgs)
    Public ReadOnly Property Properties As New List(Of PropertySpec)
    Private Sub Raise(bGet As Boolean, e As PropertySpecEventArgs)
        If bGet Then RaiseEvent GetValue(Me, e) Else RaiseEvent SetValue(Me, e)
    End Sub

    Private Class SpecDescriptor
        Inherits ComponentModel.PropertyDescriptor
        Private ReadOnly m_Bag As PropertyBag, m_Spec As PropertySpec
        Public Sub New(oBag As PropertyBag, oSpec As PropertySpec)
            MyBase.New(oSpec.Name, {New ComponentModel.CategoryAttribute(oSpec.Category), New ComponentModel.DescriptionAttribute(oSpec.Description)})
            m_Bag = oBag : m_Spec = oSpec
        End Sub
        Public Overrides ReadOnly Property ComponentType As Type = GetType(PropertyBag)
        Public Overrides ReadOnly Property IsReadOnly As Boolean = False
        Public Overrides ReadOnly Property PropertyType As Type
            Get
                Return m_Spec.Type
            End Get
        End Property
        Public Overrides Function CanResetValue(component As Object) As Boolean
            Return False
        End Function
        Public Overrides Sub ResetValue(component As Object)
        End Sub
        Public Overrides Function ShouldSerializeValue(component As Object) As Boolean
            Return False
        End Function
        Public Overrides Function GetValue(component As Object) As Object
            Dim e As New PropertySpecEventArgs(m_Spec, Nothing)
            m_Bag.Raise(True, e)
            Return e.Value
        End Function
        Public Overrides Sub SetValue(component As Object, value As Object)
            m_Bag.Raise(False, New PropertySpecEventArgs(m_Spec, value))
        End Sub
    End Class

    Public Function GetProperties(attributes() As Attribute) As ComponentModel.PropertyDescriptorCollection Implements ComponentModel.ICustomTypeDescriptor.GetProperties
        Return New ComponentModel.PropertyDescriptorCollection(Properties.Select(Function(p) New SpecDescriptor(Me, p)).ToArray)
    End Function
    Public Function GetProperties() As ComponentModel.PropertyDescriptorCollection Implements ComponentModel.ICustomTypeDescriptor.GetProperties
        Return GetProperties(Nothing)
    End Function
    Public Function GetAttributes() As ComponentModel.AttributeCollection Implements ComponentModel.ICustomTypeDescriptor.GetAttributes
        Return ComponentModel.TypeDescriptor.GetAttributes(Me, True)
    End Function
    Public Function GetClassName() As String Implements ComponentModel.ICustomTypeDescriptor.GetClassName
        Return ComponentModel.TypeDescriptor.GetClassName(Me, True)
    End Function
    Public Function GetComponentName() As String Implements ComponentModel.ICustomTypeDescriptor.GetComponentName
        Return ComponentModel.TypeDescriptor.GetComponentName(Me, True)
    End Function
    Public Function GetConverter() As ComponentModel.TypeConverter Implements ComponentModel.ICustomTypeDescriptor.GetConverter
        Return ComponentModel.TypeDescriptor.GetConverter(Me, True)
    End Function
    Public Function GetDefaultEvent() As ComponentModel.EventDescriptor Implements ComponentModel.ICustomTypeDescriptor.GetDefaultEvent
        Return ComponentModel.TypeDescriptor.GetDefaultEvent(Me, True)
    End Function
    Public Function GetDefaultProperty() As ComponentModel.PropertyDescriptor Implements ComponentModel.ICustomTypeDescriptor.GetDefaultProperty
        Return Nothing
    End Function
    Public Function GetEditor(editorBaseType As Type) As Object Implements ComponentModel.ICustomTypeDescriptor.GetEditor
        Return ComponentModel.TypeDescriptor.GetEditor(Me, editorBaseType, True)
    End Function
    Public Function GetEvents(attributes() As Attribute) As ComponentModel.EventDescriptorCollection Implements ComponentModel.ICustomTypeDescriptor.GetEvents
        Return ComponentModel.TypeDescriptor.GetEvents(Me, attributes, True)
    End Function
    Public Function GetEvents() As ComponentModel.EventDescriptorCollection Implements ComponentModel.ICustomTypeDescriptor.GetEvents
        Return ComponentModel.TypeDescriptor.GetEvents(Me, True)
    End Function
    Public Function GetPropertyOwner(pd As ComponentModel.PropertyDescriptor) As Object Implements ComponentModel.ICustomTypeDescriptor.GetPropertyOwner
        Return Me
    End Function
End Class
