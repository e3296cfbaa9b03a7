' Declares more controls for the main form and three delegate types for it. The controls include
' check boxes, text boxes, buttons, labels and a group box. They are held WithEvents, so handlers
' elsewhere in frmMain can attach to them with Handles clauses. Each delegate fixes the signature
' of a callback that takes UCClient objects.
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents parActivate As CheckBox
    ''' <summary>
    ''' Unlike most fields here, this label is Public, so code outside the assembly can reach it
    ''' too.
    ''' </summary>
    Public WithEvents Label220 As Label
    Friend WithEvents parUserIdMatch As TextBox
    Friend WithEvents Label221 As Label
    Friend WithEvents parSave As Button
    Friend WithEvents parCancel As Button
    Friend WithEvents Label223 As Label
    Friend WithEvents Label224 As Label
    Friend WithEvents parDefaultCdcWebServiceUrl As TextBox
    Friend WithEvents Label214 As Label
    Friend WithEvents parCdcSwitchWebServiceUrl As TextBox
    Friend WithEvents Label215 As Label
    Friend WithEvents Label151 As Label
    Friend WithEvents parUserIdReplace As TextBox
    Friend WithEvents Label213 As Label
    Friend WithEvents btnNotices As Button
    Friend WithEvents Label216 As Label
    Friend WithEvents advRegisterTimer As TextBox
    Friend WithEvents Label222 As Label
    Friend WithEvents Label225 As Label
    Friend WithEvents onlineKey As TextBox
    Friend WithEvents Label227 As Label
    Friend WithEvents remoteKey As TextBox
    Friend WithEvents remoteActivate As CheckBox
    Friend WithEvents Label226 As Label
    Public WithEvents Label229 As Label
    Public WithEvents Label116 As Label
    Friend WithEvents pnlTapiOptions1 As GroupBox
    Friend WithEvents Label231 As Label
    Friend WithEvents Label230 As Label
    Friend WithEvents tapiRelease As Button

    ''' <summary>
    ''' Matches a method that receives a single UCClient.dbValues set.
    ''' </summary>
    Public Delegate Sub Delegate_LicenseWebResult(ByVal xValues As UCClient.dbValues)
    ''' <summary>
    ''' Pairs a monitor name string with the UCClient.dbPacket that updated it.
    ''' </summary>
    Public Delegate Sub Delegate_State_Updated(ByVal sMonitor As String, ByVal Packet As UCClient.dbPacket)
    ''' <summary>
    ''' Private, so only frmMain itself can create instances of this delegate.
    ''' </summary>
    Private Delegate Sub Delegate_adCompare_Result(ByVal xResult As UCClient.dbResult)
End Class
