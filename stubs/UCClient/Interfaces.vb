' Stand-in for the maker's client library UCClient: the interfaces that plug-ins (branding, address-book connectors) implement.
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

