' Wraps a SOAP registration web service so the program can create serials and register records
' over HTTP. The service's operations are CreateSerial, four RegisterUC variants and Register. For
' each operation, a blocking method passes its arguments to Invoke and returns the first element
' of the reply. An async pair caches a completion callback, starts InvokeAsync, and relays the
' outcome through a typed event whose args class rethrows any failure when Result is read. The
' endpoint comes from application settings at construction. A private flag links the constructor,
' Url and UseDefaultCredentials so that default credentials turned on for a localhost endpoint are
' turned off again when the URL moves away from localhost.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace GalnotecReg
    
    ''' <summary>
    ''' Client proxy bound to the service's SOAP binding; every public call goes through the base
    ''' Invoke or InvokeAsync, which serialize the argument array into a document/literal wrapped
    ''' SOAP message in the service namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="GalnotecRegSoap", [Namespace]:="http://www.galnotec.com/GalnotecRegistrationService")>  _
    Public Class GalnotecReg
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for async CreateSerial calls; it stays Nothing until the first
        ''' CreateSerialAsync call and is then reused for every later call on this instance.
        ''' </summary>
        Private CreateSerialOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for the partner overload of CreateSerial, filled lazily by
        ''' CreateSerial1Async in the same way.
        ''' </summary>
        Private CreateSerial1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for the base RegisterUC call; each callback field below is paired
        ''' with exactly one On...OperationCompleted method.
        ''' </summary>
        Private RegisterUCOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for the RegisterUC1 message (siteid and partnerid added).
        ''' </summary>
        Private RegisterUC1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for the RegisterUC2 message (version added).
        ''' </summary>
        Private RegisterUC2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for the RegisterUC3 message (province and pbxmac added).
        ''' </summary>
        Private RegisterUC3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for the Register operation.
        ''' </summary>
        Private RegisterOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while the constructor's own localhost default is in force; once it is true,
        ''' the Url setter never touches UseDefaultCredentials again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor runs first, so the base Url is still unset when the line below
            ' assigns it.
            MyBase.New
            ' This assignment goes through the shadowed Url setter, but the previous base Url is
            ' empty, so its credential reset cannot fire here.
            Me.Url = My.MySettings.Default.UCConfig_GalnotecReg_GalnotecReg
            ' A localhost endpoint on port 1024 or above gets the current Windows credentials by
            ' default, and the flag stays false so that this default counts as automatic rather
            ' than chosen.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Goes through the shadowed property, which sets the flag to true; the next line
                ' must therefore run after it to put the flag back to false.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint, the credential setting is treated as already decided,
                ' which disables the automatic reset in the Url setter.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Because this is Shadows, the credential logic runs only when the object is used through
        ''' this type; code that holds it as SoapHttpClientProtocol sets the base Url directly.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so that the flag stays false and a later
                    ' move back to localhost does not count as an explicit choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base URL changes only after the check, since the check must read the old
                ' value.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment made through this type is recorded as
        ''' deliberate.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Setting any value, even the current one, marks the choice as explicit and stops
                ' later Url changes from overriding it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event CreateSerialCompleted As CreateSerialCompletedEventHandler
        
        '''<remarks/>
        Public Event CreateSerial1Completed As CreateSerial1CompletedEventHandler
        
        '''<remarks/>
        Public Event RegisterUCCompleted As RegisterUCCompletedEventHandler
        
        '''<remarks/>
        Public Event RegisterUC1Completed As RegisterUC1CompletedEventHandler
        
        '''<remarks/>
        Public Event RegisterUC2Completed As RegisterUC2CompletedEventHandler
        
        '''<remarks/>
        Public Event RegisterUC3Completed As RegisterUC3CompletedEventHandler
        
        '''<remarks/>
        Public Event RegisterCompleted As RegisterCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.galnotec.com/GalnotecRegistrationService/CreateSerial", RequestNamespace:="http://www.galnotec.com/GalnotecRegistrationService", ResponseNamespace:="http://www.galnotec.com/GalnotecRegistrationService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateSerial(ByVal username As String, ByVal password As String, ByVal products() As String, ByVal note As String) As String
            ' The array order must match the operation's parameter order (username, password,
            ' products, note), because Invoke maps the values to request elements by position.
            ' results(0) holds the single return value.
            Dim results() As Object = Me.Invoke("CreateSerial", New Object() {username, password, products, note})
            ' With Option Strict Off this CType converts the late-bound object; a missing or
            ' non-string result would fail here rather than at the call site.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateSerialAsync(ByVal username As String, ByVal password As String, ByVal products() As String, ByVal note As String)
            ' Forwards with a Nothing userState, so a call started this way cannot be told apart
            ' from other such calls in the completion event.
            Me.CreateSerialAsync(username, password, products, note, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateSerialAsync(ByVal username As String, ByVal password As String, ByVal products() As String, ByVal note As String, ByVal userState As Object)
            ' The delegate is built once and cached; concurrent async calls share it and are told
            ' apart only by their userState.
            If (Me.CreateSerialOperationCompleted Is Nothing) Then
                Me.CreateSerialOperationCompleted = AddressOf Me.OnCreateSerialOperationCompleted
            End If
            ' InvokeAsync returns at once; the callback later runs on the context captured when
            ' the call started, for example the UI thread in a forms app.
            Me.InvokeAsync("CreateSerial", New Object() {username, password, products, note}, Me.CreateSerialOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateSerialOperationCompleted(ByVal arg As Object)
            ' CreateSerialCompletedEvent is the backing field VB creates for the event; with no
            ' handler attached, the result and any error of the call are dropped silently.
            If (Not (Me.CreateSerialCompletedEvent) Is Nothing) Then
                ' The base class always passes InvokeCompletedEventArgs to this callback, so the
                ' cast carries the results, error, cancel flag and userState of the finished call.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw results in the typed args; the error is not thrown here, but only
                ' when a handler reads Result.
                RaiseEvent CreateSerialCompleted(Me, New CreateSerialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.WebMethodAttribute(MessageName:="CreateSerial1"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.galnotec.com/GalnotecRegistrationService/CreateSerial_Partner", RequestElementName:="CreateSerial_Partner", RequestNamespace:="http://www.galnotec.com/GalnotecRegistrationService", ResponseElementName:="CreateSerial_PartnerResponse", ResponseNamespace:="http://www.galnotec.com/GalnotecRegistrationService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateSerial(ByVal username As String, ByVal password As String, ByVal products() As String, ByVal note As String, ByVal partner As String) As <System.Xml.Serialization.XmlElementAttribute("CreateSerial_PartnerResult")> String
            ' "CreateSerial1" must equal the MessageName above, because Invoke finds the method by
            ' that name; on the wire the request element is CreateSerial_Partner and the reply
            ' element is CreateSerial_PartnerResult.
            Dim results() As Object = Me.Invoke("CreateSerial1", New Object() {username, password, products, note, partner})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateSerial1Async(ByVal username As String, ByVal password As String, ByVal products() As String, ByVal note As String, ByVal partner As String)
            ' Same as the four-argument async form, plus partner; the userState is left as
            ' Nothing.
            Me.CreateSerial1Async(username, password, products, note, partner, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateSerial1Async(ByVal username As String, ByVal password As String, ByVal products() As String, ByVal note As String, ByVal partner As String, ByVal userState As Object)
            ' Separate cache from CreateSerialOperationCompleted, so each overload raises its own
            ' event.
            If (Me.CreateSerial1OperationCompleted Is Nothing) Then
                Me.CreateSerial1OperationCompleted = AddressOf Me.OnCreateSerial1OperationCompleted
            End If
            ' The argument order must match CreateSerial_Partner's parameters, with partner last.
            Me.InvokeAsync("CreateSerial1", New Object() {username, password, products, note, partner}, Me.CreateSerial1OperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateSerial1OperationCompleted(ByVal arg As Object)
            ' Handlers of CreateSerialCompleted are not raised for this overload; callers must
            ' attach to CreateSerial1Completed.
            If (Not (Me.CreateSerial1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The partner overload returns a single string, the same as the base operation, so
                ' its args class mirrors CreateSerialCompletedEventArgs.
                RaiseEvent CreateSerial1Completed(Me, New CreateSerial1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.galnotec.com/GalnotecRegistrationService/RegisterUC", RequestNamespace:="http://www.galnotec.com/GalnotecRegistrationService", ResponseNamespace:="http://www.galnotec.com/GalnotecRegistrationService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterUC(ByVal serial As String, ByVal company As String, ByVal name As String, ByVal addr1 As String, ByVal addr2 As String, ByVal town As String, ByVal zip As String, ByVal country As String, ByVal tel As String, ByVal email As String, ByVal engineer As String) As String()
            ' Eleven fields are sent in this exact order. Unlike CreateSerial, the reply is a
            ' string array, and CType fails if the reply holds some other type.
            Dim results() As Object = Me.Invoke("RegisterUC", New Object() {serial, company, name, addr1, addr2, town, zip, country, tel, email, engineer})
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub RegisterUCAsync(ByVal serial As String, ByVal company As String, ByVal name As String, ByVal addr1 As String, ByVal addr2 As String, ByVal town As String, ByVal zip As String, ByVal country As String, ByVal tel As String, ByVal email As String, ByVal engineer As String)
            ' Forwards to the overload taking userState, with Nothing.
            Me.RegisterUCAsync(serial, company, name, addr1, addr2, town, zip, country, tel, email, engineer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RegisterUCAsync(ByVal serial As String, ByVal company As String, ByVal name As String, ByVal addr1 As String, ByVal addr2 As String, ByVal town As String, ByVal zip As String, ByVal country As String, ByVal tel As String, ByVal email As String, ByVal engineer As String, ByVal userState As Object)
            ' Lazily binds the base RegisterUC completion handler the first time an async base
            ' registration is made.
            If (Me.RegisterUCOperationCompleted Is Nothing) Then
                Me.RegisterUCOperationCompleted = AddressOf Me.OnRegisterUCOperationCompleted
            End If
            ' The field order here must match the blocking RegisterUC call above; a swap would
            ' send values under the wrong element names.
            Me.InvokeAsync("RegisterUC", New Object() {serial, company, name, addr1, addr2, town, zip, country, tel, email, engineer}, Me.RegisterUCOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterUCOperationCompleted(ByVal arg As Object)
            ' No subscribers means nothing is raised and any service fault goes unseen.
            If (Not (Me.RegisterUCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The array result stays boxed in Results until Result is read.
                RaiseEvent RegisterUCCompleted(Me, New RegisterUCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.WebMethodAttribute(MessageName:="RegisterUC1"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.galnotec.com/GalnotecRegistrationService/RegisterUC_Site", RequestElementName:="RegisterUC_Site", RequestNamespace:="http://www.galnotec.com/GalnotecRegistrationService", ResponseElementName:="RegisterUC_SiteResponse", ResponseNamespace:="http://www.galnotec.com/GalnotecRegistrationService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterUC(ByVal serial As String, ByVal company As String, ByVal name As String, ByVal addr1 As String, ByVal addr2 As String, ByVal town As String, ByVal zip As String, ByVal country As String, ByVal tel As String, ByVal email As String, ByVal engineer As String, ByVal siteid As String, ByVal partnerid As String) As <System.Xml.Serialization.XmlArrayAttribute("RegisterUC_SiteResult")> String()
            ' MessageName RegisterUC1 maps to the RegisterUC_Site operation: the eleven base
            ' fields, then siteid and partnerid, with the array read from RegisterUC_SiteResult.
            Dim results() As Object = Me.Invoke("RegisterUC1", New Object() {serial, company, name, addr1, addr2, town, zip, country, tel, email, engineer, siteid, partnerid})
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub RegisterUC1Async(ByVal serial As String, ByVal company As String, ByVal name As String, ByVal addr1 As String, ByVal addr2 As String, ByVal town As String, ByVal zip As String, ByVal country As String, ByVal tel As String, ByVal email As String, ByVal engineer As String, ByVal siteid As String, ByVal partnerid As String)
            ' Passes Nothing as userState, so this call cannot be cancelled selectively by key.
            Me.RegisterUC1Async(serial, company, name, addr1, addr2, town, zip, country, tel, email, engineer, siteid, partnerid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RegisterUC1Async(ByVal serial As String, ByVal company As String, ByVal name As String, ByVal addr1 As String, ByVal addr2 As String, ByVal town As String, ByVal zip As String, ByVal country As String, ByVal tel As String, ByVal email As String, ByVal engineer As String, ByVal siteid As String, ByVal partnerid As String, ByVal userState As Object)
            ' Each RegisterUC variant keeps its own callback so completions are routed to the
            ' matching event.
            If (Me.RegisterUC1OperationCompleted Is Nothing) Then
                Me.RegisterUC1OperationCompleted = AddressOf Me.OnRegisterUC1OperationCompleted
            End If
            ' Thirteen arguments in the order declared by RegisterUC_Site.
            Me.InvokeAsync("RegisterUC1", New Object() {serial, company, name, addr1, addr2, town, zip, country, tel, email, engineer, siteid, partnerid}, Me.RegisterUC1OperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterUC1OperationCompleted(ByVal arg As Object)
            ' Raised only through RegisterUC1Completed; handlers on RegisterUCCompleted never see
            ' this result.
            If (Not (Me.RegisterUC1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error and cancel flag are carried into the args so that Result can rethrow
                ' them.
                RaiseEvent RegisterUC1Completed(Me, New RegisterUC1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.WebMethodAttribute(MessageName:="RegisterUC2"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.galnotec.com/GalnotecRegistrationService/RegisterUC_Version", RequestElementName:="RegisterUC_Version", RequestNamespace:="http://www.galnotec.com/GalnotecRegistrationService", ResponseElementName:="RegisterUC_VersionResponse", ResponseNamespace:="http://www.galnotec.com/GalnotecRegistrationService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterUC(ByVal serial As String, ByVal company As String, ByVal name As String, ByVal addr1 As String, ByVal addr2 As String, ByVal town As String, ByVal zip As String, ByVal country As String, ByVal tel As String, ByVal email As String, ByVal engineer As String, ByVal siteid As String, ByVal partnerid As String, ByVal version As String) As <System.Xml.Serialization.XmlArrayAttribute("RegisterUC_VersionResult")> String()
            ' MessageName RegisterUC2 maps to RegisterUC_Version, which adds version after
            ' partnerid to the thirteen site fields.
            Dim results() As Object = Me.Invoke("RegisterUC2", New Object() {serial, company, name, addr1, addr2, town, zip, country, tel, email, engineer, siteid, partnerid, version})
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub RegisterUC2Async(ByVal serial As String, ByVal company As String, ByVal name As String, ByVal addr1 As String, ByVal addr2 As String, ByVal town As String, ByVal zip As String, ByVal country As String, ByVal tel As String, ByVal email As String, ByVal engineer As String, ByVal siteid As String, ByVal partnerid As String, ByVal version As String)
            ' Forwards with Nothing as userState.
            Me.RegisterUC2Async(serial, company, name, addr1, addr2, town, zip, country, tel, email, engineer, siteid, partnerid, version, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RegisterUC2Async(ByVal serial As String, ByVal company As String, ByVal name As String, ByVal addr1 As String, ByVal addr2 As String, ByVal town As String, ByVal zip As String, ByVal country As String, ByVal tel As String, ByVal email As String, ByVal engineer As String, ByVal siteid As String, ByVal partnerid As String, ByVal version As String, ByVal userState As Object)
            ' Lazily binds the RegisterUC2 completion handler.
            If (Me.RegisterUC2OperationCompleted Is Nothing) Then
                Me.RegisterUC2OperationCompleted = AddressOf Me.OnRegisterUC2OperationCompleted
            End If
            ' Fourteen arguments; version must stay last.
            Me.InvokeAsync("RegisterUC2", New Object() {serial, company, name, addr1, addr2, town, zip, country, tel, email, engineer, siteid, partnerid, version}, Me.RegisterUC2OperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterUC2OperationCompleted(ByVal arg As Object)
            ' Checks the backing field of RegisterUC2Completed before casting.
            If (Not (Me.RegisterUC2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds RegisterUC2CompletedEventArgs from the finished call's data.
                RaiseEvent RegisterUC2Completed(Me, New RegisterUC2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.WebMethodAttribute(MessageName:="RegisterUC3"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.galnotec.com/GalnotecRegistrationService/RegisterUC_4", RequestElementName:="RegisterUC_4", RequestNamespace:="http://www.galnotec.com/GalnotecRegistrationService", ResponseElementName:="RegisterUC_4Response", ResponseNamespace:="http://www.galnotec.com/GalnotecRegistrationService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterUC(ByVal serial As String, ByVal company As String, ByVal name As String, ByVal addr1 As String, ByVal addr2 As String, ByVal town As String, ByVal zip As String, ByVal country As String, ByVal tel As String, ByVal email As String, ByVal engineer As String, ByVal siteid As String, ByVal partnerid As String, ByVal version As String, ByVal province As String, ByVal pbxmac As String) As <System.Xml.Serialization.XmlArrayAttribute("RegisterUC_4Result")> String()
            ' MessageName RegisterUC3 maps to RegisterUC_4: sixteen fields, with province and
            ' pbxmac appended after version, and the array read from RegisterUC_4Result.
            Dim results() As Object = Me.Invoke("RegisterUC3", New Object() {serial, company, name, addr1, addr2, town, zip, country, tel, email, engineer, siteid, partnerid, version, province, pbxmac})
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub RegisterUC3Async(ByVal serial As String, ByVal company As String, ByVal name As String, ByVal addr1 As String, ByVal addr2 As String, ByVal town As String, ByVal zip As String, ByVal country As String, ByVal tel As String, ByVal email As String, ByVal engineer As String, ByVal siteid As String, ByVal partnerid As String, ByVal version As String, ByVal province As String, ByVal pbxmac As String)
            ' Forwards with Nothing as userState.
            Me.RegisterUC3Async(serial, company, name, addr1, addr2, town, zip, country, tel, email, engineer, siteid, partnerid, version, province, pbxmac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RegisterUC3Async(ByVal serial As String, ByVal company As String, ByVal name As String, ByVal addr1 As String, ByVal addr2 As String, ByVal town As String, ByVal zip As String, ByVal country As String, ByVal tel As String, ByVal email As String, ByVal engineer As String, ByVal siteid As String, ByVal partnerid As String, ByVal version As String, ByVal province As String, ByVal pbxmac As String, ByVal userState As Object)
            ' Lazily binds the RegisterUC3 completion handler.
            If (Me.RegisterUC3OperationCompleted Is Nothing) Then
                Me.RegisterUC3OperationCompleted = AddressOf Me.OnRegisterUC3OperationCompleted
            End If
            ' Sixteen arguments in the RegisterUC_4 order; adding or removing one here must be
            ' matched in the blocking overload.
            Me.InvokeAsync("RegisterUC3", New Object() {serial, company, name, addr1, addr2, town, zip, country, tel, email, engineer, siteid, partnerid, version, province, pbxmac}, Me.RegisterUC3OperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterUC3OperationCompleted(ByVal arg As Object)
            ' Checks that RegisterUC3Completed has a subscriber.
            If (Not (Me.RegisterUC3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Relays the result through RegisterUC3CompletedEventArgs.
                RaiseEvent RegisterUC3Completed(Me, New RegisterUC3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.galnotec.com/GalnotecRegistrationService/Register", RequestNamespace:="http://www.galnotec.com/GalnotecRegistrationService", ResponseNamespace:="http://www.galnotec.com/GalnotecRegistrationService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Register(ByVal serial As String, ByVal custName As String, ByVal custAddr1 As String, ByVal custAddr2 As String, ByVal custTown As String, ByVal custZip As String, ByVal custCountry As String, ByVal custEmail As String, ByVal custTel As String, ByVal custFax As String) As String
            ' A separate operation with its own field set (custName, custFax and so on); it
            ' returns a single string rather than an array.
            Dim results() As Object = Me.Invoke("Register", New Object() {serial, custName, custAddr1, custAddr2, custTown, custZip, custCountry, custEmail, custTel, custFax})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RegisterAsync(ByVal serial As String, ByVal custName As String, ByVal custAddr1 As String, ByVal custAddr2 As String, ByVal custTown As String, ByVal custZip As String, ByVal custCountry As String, ByVal custEmail As String, ByVal custTel As String, ByVal custFax As String)
            ' Forwards with Nothing as userState.
            Me.RegisterAsync(serial, custName, custAddr1, custAddr2, custTown, custZip, custCountry, custEmail, custTel, custFax, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RegisterAsync(ByVal serial As String, ByVal custName As String, ByVal custAddr1 As String, ByVal custAddr2 As String, ByVal custTown As String, ByVal custZip As String, ByVal custCountry As String, ByVal custEmail As String, ByVal custTel As String, ByVal custFax As String, ByVal userState As Object)
            ' Lazily binds the Register completion handler.
            If (Me.RegisterOperationCompleted Is Nothing) Then
                Me.RegisterOperationCompleted = AddressOf Me.OnRegisterOperationCompleted
            End If
            ' Ten arguments in the order of the blocking Register call.
            Me.InvokeAsync("Register", New Object() {serial, custName, custAddr1, custAddr2, custTown, custZip, custCountry, custEmail, custTel, custFax}, Me.RegisterOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegisterOperationCompleted(ByVal arg As Object)
            ' Checks that RegisterCompleted has a subscriber.
            If (Not (Me.RegisterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Relays the result through RegisterCompletedEventArgs.
                RaiseEvent RegisterCompleted(Me, New RegisterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending async call that was started with this same userState object; the
            ' completion event then reports Cancelled and Result throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint is a local development service: host localhost
        ''' (case-insensitive) and a port of 1024 or above.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing or String.Empty URL counts as not local, so the Url setter treats an unset
            ' URL as remote.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws on a relative or malformed string, so a bad URL in settings fails
            ' the constructor itself.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateSerialCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The raw results array from the finished call; element 0 is the operation's return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly (the proxy's completion handler) creates these
        ''' args; the base class stores the error, cancel flag and userState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The base class throws here if the call was cancelled or failed, so a handler
                ' that reads Result without checking Error gets an exception rather than Nothing.
                Me.RaiseExceptionIfNecessary
                ' Reached only for a successful call; it unboxes the single serial string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateSerial1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results of a CreateSerial_Partner call for Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Called only from OnCreateSerial1OperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows the call's failure or cancellation before any result is read.
                Me.RaiseExceptionIfNecessary
                ' Returns the CreateSerial_PartnerResult string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterUCCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results of a base RegisterUC call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Called only from OnRegisterUCOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String()
            Get
                ' Rethrows on error or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Returns the whole reply array as received; this class checks neither its length
                ' nor its contents.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterUC1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results of a RegisterUC_Site call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Called only from OnRegisterUC1OperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String()
            Get
                ' Rethrows on error or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Returns the RegisterUC_SiteResult array.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    Public Delegate Sub CreateSerialCompletedEventHandler(ByVal sender As Object, ByVal e As CreateSerialCompletedEventArgs)
    
    '''<remarks/>
    Public Delegate Sub CreateSerial1CompletedEventHandler(ByVal sender As Object, ByVal e As CreateSerial1CompletedEventArgs)
    
    '''<remarks/>
    Public Delegate Sub RegisterUCCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterUCCompletedEventArgs)
    
    '''<remarks/>
    Public Delegate Sub RegisterUC1CompletedEventHandler(ByVal sender As Object, ByVal e As RegisterUC1CompletedEventArgs)
    
    '''<remarks/>
    Public Delegate Sub RegisterUC2CompletedEventHandler(ByVal sender As Object, ByVal e As RegisterUC2CompletedEventArgs)
    
    '''<remarks/>
    Public Delegate Sub RegisterUC3CompletedEventHandler(ByVal sender As Object, ByVal e As RegisterUC3CompletedEventArgs)
    
    '''<remarks/>
    Public Delegate Sub RegisterCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterCompletedEventArgs)
    
    '''<remarks/>
    Public Class RegisterUC2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results of a RegisterUC_Version call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Called only from OnRegisterUC2OperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String()
            Get
                ' Rethrows on error or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Returns the RegisterUC_VersionResult array.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    Public Class RegisterUC3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results of a RegisterUC_4 call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Called only from OnRegisterUC3OperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String()
            Get
                ' Rethrows on error or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Returns the RegisterUC_4Result array.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    Public Class RegisterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results of a Register call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Called only from OnRegisterOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows on error or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Returns Register's single string reply.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
