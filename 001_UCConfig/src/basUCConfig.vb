' Holds the configuration program's shared state: the session, feature flags, product caption and
' main forms. InitVars should run first. It builds the caption and flags from branding text and
' the command lines, then assigns gSession, which attaches the session event handlers below.
' GetPicture turns a node name into an icon: a branding image of that name first, then a fixed
' table, then the embedded resources. The session handlers pass disconnect notices, state updates
' and request results to the load, main and test forms, using BeginInvoke where a form's thread
' matters.
Option Explicit On
Imports System.IO
Imports UCClient
Imports UCClient.Interfaces
Imports UCClientUI

Module basUCConfig

    ''' <summary>
    ''' Because this is declared WithEvents, the Handles clauses below take effect only once
    ''' InitVars assigns the session object.
    ''' </summary>
    Public WithEvents gSession As Session

    Public gEnterpriseId As String = ""

    Public gxABs As dbPacket = Nothing


    Public Const MaxNameLen = 255
    Public gProductName As String = "Go Connect - Configuration"
    Public gServer As String = "127.0.0.1"

    Public gLocConn As OleDb.OleDbConnection
    Public gDefaultCountry As String = ""
    Public gDefaultLanguage As String = ""
    Public gDepartments As Entities
    Public gTenants As Entities


    ''' <summary>
    ''' InitVars overwrites this value from gMdiCommand, so it is False unless "-beta" was passed
    ''' through MdiHelper.Initialize.
    ''' </summary>
    Public gBeta As Boolean = False          ' Set to true in the beta release
    Public gHasCalendar As Boolean = False
    Public gHasPresence As Boolean = True
    Public gHasMessaging As Boolean = True
    Public gShowTenants As Boolean = False
    Public gTenantId As String = ""
    Public gTapiConfig As Boolean = False
    Public gUseServiceRelease As Boolean = False

#Region "Pictures"
    ''' <summary>
    ''' InitVars sets this with a trailing backslash, so callers can append a file name directly.
    ''' </summary>
    Public gCurrPath As String
#End Region

    Public gfrmLoad As frmLoad
    Public gfrmMain As frmMain
    Public gfrmWeb As New frmWeb
    Public Branding As IBranding = Nothing

    Public Sub InitVars()
        On Error GoTo ErrorHandler

        gAppDisplayName = GetBrandingText("SuiteDisplayName", "Go Connect")


        ' A display name ending in "+" gets a space, any other gets " - ". For example, "Abc+"
        ' gives "Abc+ Configuration" and "Abc" gives "Abc - Configuration", with the last word
        ' translated. Branding "ConfigCaption" then replaces the whole caption if present.
        gProductName = gAppDisplayName & IIf(Right(gAppDisplayName, 1) = "+", " ", " - ") & QT("Configuration")
        gProductName = GetBrandingText("ConfigCaption", gProductName)

        ' The search ignores case. gMdiCommand is set only by MdiHelper.Initialize, so when that
        ' is never called this stays False.
        gBeta = InStr(gMdiCommand, "-beta", vbTextCompare) > 0

        ' Flags change only in this block and the tenant check below. gHasPresence and
        ' gHasMessaging start True and are turned off only for one partner id. Listed partners
        ' always get the calendar, and all others get it only in beta.
        Select Case UCase(libBranding.GetBrandingText("PartnerId", ""))
            Case "PANASONIC", "SAMSUNG", "AASTRA", "PLUS", "SPLICECOM", "LG", "ZYCOO", "CONNECTX"
                gHasCalendar = True
            Case "XARIOS"
                gHasMessaging = False
                gHasPresence = False
            Case Else
                gHasCalendar = gBeta
        End Select

        ' This reads the process command line, not gMdiCommand. Because it runs after the partner
        ' switch, tenant-master mode always ends with the calendar off, even for partners that
        ' enabled it.
        If InStr(Command(), "-TenantMaster", vbTextCompare) > 0 Then
            gTenantId = "*"
            gHasCalendar = False
        End If

        ' The load form may not exist yet when InitVars runs, so the caption update is guarded.
        If gfrmLoad IsNot Nothing Then gfrmLoad.Text = gProductName & ": " & QT("Loading")


        ' Connect
        gSession = UCClientUI.UCClientUi.Session

        ' Get current path
        gCurrPath = My.Application.Info.DirectoryPath & "\"

        Exit Sub

' Resume Next continues at the statement after the failing one, so a single failed step is
' reported and the rest of the setup still runs.
ErrorHandler:
        DealError(Err.Description & "  @  basUCConfig.InitVars")
        Resume Next

    End Sub

    Public Function GetPicture(ByVal sName As String) As Bitmap

        On Error GoTo ErrorHandler
        ' An empty name returns Nothing before any branding lookup.
        If Len(sName) = 0 Then Return Nothing

        ' A branding image with the requested name takes priority over every entry in the table
        ' below, so branding can replace any icon.
        Dim bmp As Bitmap = CType(GetBrandingImage(sName), Bitmap)
        If bmp IsNot Nothing Then Return bmp

        ' Names are matched without regard to case. Some entries, such as "PBX" and "CALLS", map
        ' to other branding image names rather than embedded resources.
        Select Case UCase(sName)
            Case "ENTERPRISE"
                Return Global.UCConfig.My.Resources.Resources.Enterprise24
            Case "SITE"
                Return CType(GetBrandingImage("Site16"), Bitmap)
            Case "LICENSING"
                Return Global.UCConfig.My.Resources.Resources.License16
            Case "TAPIOPTIONS"
                Return Global.UCConfig.My.Resources.Resources.License16
            Case "SECURITY"
                Return Global.UCConfig.My.Resources.Resources.ClientSecurity24
            Case "TENANT"
                Return Global.UCConfig.My.Resources.Resources.Tenant32
            Case "USER"
                Return Global.UCConfig.My.Resources.Resources.User24
            Case "GROUP"
                Return Global.UCConfig.My.Resources.Resources.Group24
            Case "POLICY"
                Return Global.UCConfig.My.Resources.Resources.Policy24
            Case "EQUIPMENT"
                Return Global.UCConfig.My.Resources.Resources.Services24
            Case "PBX"
                Return CType(GetBrandingImage("EquipmentEP24"), Bitmap)
            Case "ADVANCED"
                Return Global.UCConfig.My.Resources.Resources.EquipmentEP24A
            Case "REC"
                Return CType(GetBrandingImage("EquipmentER24"), Bitmap)
            Case "DEVICESDE"
                Return CType(GetBrandingImage("DeviceDE16"), Bitmap)
            Case "DEVICESDP"
                Return Global.UCConfig.My.Resources.Resources.DeviceDP16
            Case "DEVICESDT"
                Return Global.UCConfig.My.Resources.Resources.DeviceDT16
            Case "DEVICESDG"
                Return Global.UCConfig.My.Resources.Resources.DeviceDG16
            Case "DEVICESDA"
                Return Global.UCConfig.My.Resources.Resources.DeviceDA16
            Case "DEVICESDS"
                Return Global.UCConfig.My.Resources.Resources.DeviceDS16
            Case "DEVICESDV"
                Return Global.UCConfig.My.Resources.Resources.DeviceDV16
            Case "DEVICESDF"
                Return Global.UCConfig.My.Resources.Resources.DeviceDF16
            Case "AB"
                Return Global.UCConfig.My.Resources.Resources.ServiceSA24
            Case "MESSAGING"
                Return Global.UCConfig.My.Resources.Resources.ServiceSM24
            Case "FEDERATION"
                Return Global.UCConfig.My.Resources.Resources.ServiceSF24
            Case "GEOLOCATION"
                Return Global.UCConfig.My.Resources.Resources.GeoLocation24
            Case "AVAILABILITY"
                Return Global.UCConfig.My.Resources.Resources.Availability24
            Case "ONLINE"
                Return Global.UCConfig.My.Resources.Resources.ServiceSO24
            Case "OCS"
                Return Global.UCConfig.My.Resources.Resources.ServiceSG24
            Case "PARTNER"
                Return Global.UCConfig.My.Resources.Resources.Services24
            Case "AD"
                Return Global.UCConfig.My.Resources.Resources.ServiceSD24
            Case "CALENDAR"
                Return Global.UCConfig.My.Resources.Resources.CalendarInt24
            Case "RULES"
                Return CType(GetBrandingImage("Rule16"), Bitmap)
            Case "MATCHING"
                Return Global.UCConfig.My.Resources.Resources.ServiceSC24
            Case "ARCHIVE"
                Return Global.UCConfig.My.Resources.Resources.ServiceSB24
            Case "DEPLOYMENT"
                Return Global.UCConfig.My.Resources.Resources.Deployment24
            Case "COMPUTERS"
                Return Global.UCConfig.My.Resources.Resources.Computer16
            Case "MOBILES"
                Return Global.UCConfig.My.Resources.Resources.Mobile16
            Case "PACKAGES"
                Return Global.UCConfig.My.Resources.Resources.Software16
            Case "USERPROFILES"
                Return Global.UCConfig.My.Resources.Resources.UserProfile16
            Case "ACTIVITY"
                Return Global.UCConfig.My.Resources.Resources.Activity24
            Case "CALLS"
                Return CType(GetBrandingImage("Call16"), Bitmap)
            Case "CALLHISTORY"
                Return CType(GetBrandingImage("CallHistory16"), Bitmap)
            Case "SESSIONS"
                Return CType(GetBrandingImage("Session16"), Bitmap)
        End Select

        ' Names not in the table are looked up in the resources by their exact text. If that
        ' lookup or the cast fails, the handler resumes at Exit Function, and the caller receives
        ' Nothing.
        Return CType(My.Resources.ResourceManager.GetObject(sName), Bitmap)

        Exit Function

ErrorHandler:
        DealError(Err.Description & "  @  basUCConfig.GetPicture")
        Resume Next

    End Function

    ''' <summary>
    ''' Session events may arrive on a thread other than the UI thread. A "DISCONNECTED" event is
    ''' posted back to this same handler on the main form's thread, and on that second pass it
    ''' updates the caption and shows the message. All other event names are ignored.
    ''' </summary>
    Private Sub gSession_AsyncEvent(ByVal sEventCategory As String, ByVal sEventName As String, ByVal xPacket As dbPacket) Handles gSession.AsyncEvent

        On Error GoTo ErrorHandler

        Select Case sEventName
            Case "DISCONNECTED"
                If gfrmMain.InvokeRequired Then
                    gfrmMain.BeginInvoke(New gSession_AsyncEvent_Delegate(AddressOf gSession_AsyncEvent), New Object() {sEventCategory, sEventName, xPacket})
                Else
                    gfrmMain.Text = gProductName & ": " & QT("Disconnected")
                    MsgBox(QT("Connection to the server has been lost."), vbOKOnly, gAppDisplayName)
                End If
        End Select

        Exit Sub

ErrorHandler:
        DealError(Err.Description & "  @  basUCConfig.gSession_AsyncEvent")
        Resume Next

    End Sub
    ''' <summary>
    ''' Its signature matches the handler, so BeginInvoke can call the handler again with the same
    ''' three arguments.
    ''' </summary>
    Private Delegate Sub gSession_AsyncEvent_Delegate(ByVal sEventCategory As String, ByVal sEventName As String, ByVal xPacket As dbPacket)

    Private Sub gSession_AsyncMonitor(ByVal sMonitorId As String, ByVal sEventName As String, ByVal xPacket As dbPacket) Handles gSession.AsyncMonitor

        On Error GoTo ErrorHandler

        ' Monitor state
        If Right(sMonitorId, 6) = "-STATE" Then
            ' The id is cut at the first hyphen, not at the "-STATE" suffix. For example,
            ' "AB-7-STATE" has its first "-" at position 3, so the form receives "AB" and the
            ' "Values" subpacket.
            gfrmMain.State_Updated(Left(sMonitorId, InStr(sMonitorId, "-", vbBinaryCompare) - 1), xPacket.SubPacket("Values", True))
        End If

        Exit Sub

ErrorHandler:
        DealError(Err.Description & "  @  basUCConfig.gSession_AsyncMonitor")
        Resume Next

    End Sub

    ''' <summary>
    ''' Used to post the connect result to frmLoad.Connected on the load form's thread.
    ''' </summary>
    Public Delegate Sub Delegate_Connected(ByVal Result As dbResult)

    Private Sub gSession_AsyncResponse(ByVal sRequestId As String, ByVal Result As dbResult) Handles gSession.AsyncResponse

        On Error GoTo ErrorHandler

        ' BeginInvoke needs a window handle, so a connect result that arrives before the load
        ' form's handle exists is not passed on.
        If sRequestId = "CONNECT" AndAlso gfrmLoad.IsHandleCreated Then
            gfrmLoad.BeginInvoke(New Delegate_Connected(AddressOf gfrmLoad.Connected), New Object() {Result})
        End If

        ' The validation result is passed to the test form without marshalling, and only while
        ' gFormTest holds a form.
        If sRequestId = "VALIDATEDESTINATION" Then
            If gFormTest IsNot Nothing Then
                gFormTest.UpdateSiteTestDesc(Result)
            End If

        End If

        Exit Sub

ErrorHandler:
        DealError(Err.Description & "  @  basUCConfig.gSession_AsyncResponse")
        Resume Next

    End Sub

    ' in order to find other dlls in the startup directory
    Public Function CurrentDomain_AssemblyResolve(ByVal sender As Object, ByVal args As System.ResolveEventArgs) As Reflection.Assembly

        ' Any failure here falls through, and the function returns Nothing, so the runtime's
        ' normal failure handling continues.
        On Error Resume Next

        Dim sFile As String = Mid(args.Name, 1, InStr(args.Name & ",", ",", vbTextCompare) - 1)
        ' Only a DLL of that name in the program's own directory is loaded.
        If Not Exist(My.Application.Info.DirectoryPath & "\" & sFile & ".dll") Then Return Nothing

        Return Reflection.Assembly.LoadFile(My.Application.Info.DirectoryPath & "\" & sFile & ".dll")

    End Function

    ''' <summary>
    ''' Every caption and message in this module passes through here. The accelerator flag and the
    ''' two parameters go to the shared translator unchanged.
    ''' </summary>
    Public Function QT(ByVal sText As String, Optional ByVal bAccelerator As Boolean = False, Optional ByVal sP1 As String = "", Optional ByVal sP2 As String = "") As String
        Return UCClientUI.UCClientUi.Translate(sText, bAccelerator, sP1, sP2)
    End Function

    ''' <summary>
    ''' Plain data holder. Only Name does any work on assignment, and ToString builds the display
    ''' text.
    ''' </summary>
    Public Class Location

        Public Id As Integer
        Public Code As String
        Public LocalName As String
        Public Prefix As String
        Public DialingRule As String
        Public OverlayCode As String

        Private m_Name As String

        Public Property Name()
            Get
                Return m_Name
            End Get
            Set(ByVal Value)
                ' The value is translated under a "Location:" key. If the 9-character prefix comes
                ' back unchanged, the raw value is stored. For example, "Paris" stays "Paris"
                ' unless a translation for "Location:Paris" exists. The property is untyped, so
                ' any assigned value is joined as text.
                m_Name = QT("Location:" & Value)
                ' valid only if not translated or no : in the sentence
                If Left(m_Name, 9) = "Location:" Then m_Name = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns the code and name joined by " - ". For example, Code "33" and name "Paris" give
        ''' "33 - Paris".
        ''' </summary>
        Public Overrides Function ToString() As String

            If Len(LocalName) > 0 AndAlso LocalName <> m_Name Then
                ToString = Code & " - " & m_Name
            Else
                ToString = Code & " - " & m_Name
            End If


        End Function

    End Class

End Module
