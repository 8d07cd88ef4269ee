' Wraps a SOAP registration web service. The pelderixprojections namespace holds
' completion-argument classes for asynchronous calls. The pelderixprojections_test namespace holds
' the client wsHydraReg and its own copies of the argument classes it raises. A synchronous call
' goes through Invoke and returns element 0 of the reply array, cast to the operation's type. An
' asynchronous call creates a per-operation SendOrPostCallback on first use and hands it to
' InvokeAsync; that callback wraps the InvokeCompletedEventArgs in a typed argument object and
' raises the matching event, whose Result property rethrows any failure. The Url and
' UseDefaultCredentials shadows share one flag, so default credentials picked automatically for a
' local endpoint are dropped when the client is pointed elsewhere, unless the caller set them
' explicitly.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pelderixprojections
    
    ''' <summary>
    ''' Carries the outcome of an asynchronous upload call. The base class holds the error,
    ''' cancellation flag and user state; this class adds only the reply array and a typed view of
    ''' its first element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class uploadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply values from the SOAP response, of which only index 0, the operation's return
        ''' value, is read. The array reference is kept as given, so later changes to that array
        ''' show through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build one. The arguments are the reply array,
        ''' the error, the cancellation flag and the user state, in that order, which matches how
        ''' the completion callbacks below pass InvokeCompletedEventArgs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before touching results when the call failed or was cancelled. If Error
                ' is set, it throws a TargetInvocationException wrapping Error; otherwise, if
                ' Cancelled is True, it throws InvalidOperationException. Handlers that want no
                ' exception must check Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' With Option Strict Off this cast is checked at run time. A Nothing element comes
                ' back as Nothing, and a results array of Nothing throws NullReferenceException
                ' here.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class logoutCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for the logout call; its first element is read as a Boolean.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' CType of Nothing to Boolean yields False, so an empty reply element reads the
                ' same as a False answer from the service.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class isValiddomainCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for the domain check; only its first element is used.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' A failed or cancelled domain check throws here rather than reporting False, so
                ' False from Result always means the call completed.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class updatetimeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for updatetime; element 0 is the text result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The text passes through unchanged, including Nothing when the reply element is
                ' empty.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetRegisteredUserInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Filled by the completion path with the reply to a user-info lookup.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws on failure or cancellation first, then returns the reply text as is.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveRegistrationInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same contract as the other argument classes: the reply array plus the base class's
        ''' error, cancellation and state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The text returned by the save call, once the error and cancellation checks have
                ' passed.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActivateuserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Built with the reply to an activation call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Any error or cancellation surfaces here as an exception, not as a Nothing
                ' result.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveRegistrationInfo_webCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Holds the reply to the web variant of the registration save.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Runs the base-class check and then casts the first reply element to String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Holds the reply to a login call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading this on a failed login throws instead of returning text.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSessionInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Holds the reply to a session-info request.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the session-info text after the error and cancellation checks.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetActiveUsersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Holds the reply to an active-users request.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the active-users text; a cancelled request throws
                ' InvalidOperationException here.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace

Namespace pelderixprojections_test
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsHydraRegSoap", [Namespace]:="http://registration.example/")>  _
    Public Class wsHydraReg
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these callback fields serves one operation and stays Nothing until the first
        ''' asynchronous call of that operation creates it. Later calls reuse the same delegate.
        ''' </summary>
        Private isValiddomainOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRegisteredUserInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveRegistrationInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSessionInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetActiveUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set True once a caller assigns UseDefaultCredentials, or when the constructor's URL is
        ''' not local. While it is False, moving Url from a local endpoint to a remote one clears
        ''' the automatically set default credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor runs first, so the protocol's defaults exist before Url is
            ' assigned through the shadowed setter.
            MyBase.New
            ' The endpoint comes from the application settings. The check just below passes it to
            ' the Uri constructor, which throws UriFormatException for a relative or malformed
            ' value, so a bad setting fails construction.
            Me.Url = My.MySettings.Default.GalsaVik_pelderixprojections_test_wsHydraReg
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed setter, which also marks the flag
                ' True.
                Me.UseDefaultCredentials = true
                ' This must follow the assignment above, which marked the flag True. Resetting it
                ' makes the credentials count as automatic, so a later move to a remote Url can
                ' switch them off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local start is treated as an explicit choice, so the Url setter never
                ' changes credentials for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows, not Overrides: code that holds this object as SoapHttpClientProtocol or another
        ''' base type reaches the base Url directly and skips the credential adjustment.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase directly so the explicit flag stays False. Going through
                    ' Me would mark the credentials as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new URL is stored only after the credential decision, because that decision
                ' reads the old value from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment, even of the current value, marks the choice as explicit and stops the
        ''' Url setter from changing it afterwards.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Like Url, this is a shadow, so an assignment through a base-typed reference
                ' skips the flag update below.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event isValiddomainCompleted As isValiddomainCompletedEventHandler
        
        '''<remarks/>
        Public Event GetRegisteredUserInfoCompleted As GetRegisteredUserInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveRegistrationInfoCompleted As SaveRegistrationInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSessionInfoCompleted As GetSessionInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event GetActiveUsersCompleted As GetActiveUsersCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/isValiddomain", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function isValiddomain(ByVal domainname As String) As Boolean
            ' Blocks until the reply arrives; a SOAP fault or transport error is thrown from
            ' Invoke rather than returned. The string names this method so Invoke can find its
            ' SOAP attribute, so renaming one without the other breaks the call.
            Dim results() As Object = Me.Invoke("isValiddomain", New Object() {domainname})
            ' Element 0 is the service's Boolean answer; an empty element becomes False under
            ' CType.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub isValiddomainAsync(ByVal domainname As String)
            ' Passes Nothing as userState, so this call cannot be singled out later by CancelAsync
            ' with its own token.
            Me.isValiddomainAsync(domainname, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub isValiddomainAsync(ByVal domainname As String, ByVal userState As Object)
            ' The delegate is created once and reused, so every pending domain check shares one
            ' callback and the event fires for each completion.
            If (Me.isValiddomainOperationCompleted Is Nothing) Then
                Me.isValiddomainOperationCompleted = AddressOf Me.OnisValiddomainOperationCompleted
            End If
            ' Returns at once. userState travels with the call and comes back in the event
            ' arguments, which lets one handler tell concurrent calls apart.
            Me.InvokeAsync("isValiddomain", New Object() {domainname}, Me.isValiddomainOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Invoked through the SendOrPostCallback, so it runs on the synchronization context
        ''' captured when the call started, such as a UI thread. arg is the InvokeCompletedEventArgs
        ''' that InvokeAsync supplies.
        ''' </summary>
        Private Sub OnisValiddomainOperationCompleted(ByVal arg As Object)
            ' isValiddomainCompletedEvent is the hidden field that Visual Basic creates for the
            ' event. With no handler attached, the completion, including any error, is dropped
            ' silently.
            If (Not (Me.isValiddomainCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the argument class from this namespace, which is what the event's
                ' handlers receive, and passes Results through unchanged.
                RaiseEvent isValiddomainCompleted(Me, New isValiddomainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/GetRegisteredUserInfo", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRegisteredUserInfo(ByVal email As String) As String
            ' The email is sent as the single wrapped parameter, and the blocking call throws on
            ' any fault.
            Dim results() As Object = Me.Invoke("GetRegisteredUserInfo", New Object() {email})
            ' The reply text is returned as is; CType passes Nothing through.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRegisteredUserInfoAsync(ByVal email As String)
            ' Without a token, this call shares the Nothing userState with any other untagged
            ' call.
            Me.GetRegisteredUserInfoAsync(email, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRegisteredUserInfoAsync(ByVal email As String, ByVal userState As Object)
            If (Me.GetRegisteredUserInfoOperationCompleted Is Nothing) Then
                ' Created on the first asynchronous lookup and kept for the life of the client.
                Me.GetRegisteredUserInfoOperationCompleted = AddressOf Me.OnGetRegisteredUserInfoOperationCompleted
            End If
            Me.InvokeAsync("GetRegisteredUserInfo", New Object() {email}, Me.GetRegisteredUserInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRegisteredUserInfoOperationCompleted(ByVal arg As Object)
            ' Without subscribers, the lookup's result and any error are discarded.
            If (Not (Me.GetRegisteredUserInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRegisteredUserInfoCompleted(Me, New GetRegisteredUserInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/SaveRegistrationInfo", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveRegistrationInfo(ByVal data As String) As String
            ' The whole payload travels as one string parameter named data; the blocking call
            ' throws on any fault.
            Dim results() As Object = Me.Invoke("SaveRegistrationInfo", New Object() {data})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveRegistrationInfoAsync(ByVal data As String)
            ' Delegates to the overload below with no user state.
            Me.SaveRegistrationInfoAsync(data, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveRegistrationInfoAsync(ByVal data As String, ByVal userState As Object)
            If (Me.SaveRegistrationInfoOperationCompleted Is Nothing) Then
                ' Created only once; every later save reuses this callback.
                Me.SaveRegistrationInfoOperationCompleted = AddressOf Me.OnSaveRegistrationInfoOperationCompleted
            End If
            Me.InvokeAsync("SaveRegistrationInfo", New Object() {data}, Me.SaveRegistrationInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveRegistrationInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveRegistrationInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets the save reply through Result, which rethrows any error raised
                ' during the call.
                RaiseEvent SaveRegistrationInfoCompleted(Me, New SaveRegistrationInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/GetSessionInfo", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSessionInfo(ByVal programkey As String, ByVal sessionkey As String) As String
            ' Arguments go in programkey, sessionkey order to match the method's parameters.
            ' Swapping them in the array would send each value under the other's name.
            Dim results() As Object = Me.Invoke("GetSessionInfo", New Object() {programkey, sessionkey})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSessionInfoAsync(ByVal programkey As String, ByVal sessionkey As String)
            ' Delegates to the overload below with no user state.
            Me.GetSessionInfoAsync(programkey, sessionkey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSessionInfoAsync(ByVal programkey As String, ByVal sessionkey As String, ByVal userState As Object)
            If (Me.GetSessionInfoOperationCompleted Is Nothing) Then
                ' Created on the first asynchronous session request.
                Me.GetSessionInfoOperationCompleted = AddressOf Me.OnGetSessionInfoOperationCompleted
            End If
            ' Uses the same two-value argument order as the blocking call.
            Me.InvokeAsync("GetSessionInfo", New Object() {programkey, sessionkey}, Me.GetSessionInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSessionInfoOperationCompleted(ByVal arg As Object)
            ' Without subscribers, the session reply is dropped.
            If (Not (Me.GetSessionInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSessionInfoCompleted(Me, New GetSessionInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/GetActiveUsers", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetActiveUsers(ByVal programkey As String, ByVal sessionkey As String) As String
            ' Takes the same two keys in the same order as GetSessionInfo, but calls a different
            ' operation.
            Dim results() As Object = Me.Invoke("GetActiveUsers", New Object() {programkey, sessionkey})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetActiveUsersAsync(ByVal programkey As String, ByVal sessionkey As String)
            ' Delegates to the overload below with no user state.
            Me.GetActiveUsersAsync(programkey, sessionkey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetActiveUsersAsync(ByVal programkey As String, ByVal sessionkey As String, ByVal userState As Object)
            If (Me.GetActiveUsersOperationCompleted Is Nothing) Then
                ' Created on the first asynchronous active-users request and reused afterwards.
                Me.GetActiveUsersOperationCompleted = AddressOf Me.OnGetActiveUsersOperationCompleted
            End If
            Me.InvokeAsync("GetActiveUsers", New Object() {programkey, sessionkey}, Me.GetActiveUsersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetActiveUsersOperationCompleted(ByVal arg As Object)
            ' Without subscribers, the reply and any error go nowhere.
            If (Not (Me.GetActiveUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the text through Result after checking Error and Cancelled.
                RaiseEvent GetActiveUsersCompleted(Me, New GetActiveUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call registered under this userState. If that call completes as
            ' cancelled, its Result getter throws InvalidOperationException.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint counts as local: the host must be the literal name
        ''' localhost, in any letter case, and the port must be at least 1024.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the String.Empty instance count as not local, without parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws UriFormatException for a relative or malformed URL, and the exception
            ' propagates to the constructor or to the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class isValiddomainCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same shape as the class of this name in GalsaVik.pelderixprojections. wsHydraReg raises
        ''' this one, from its own namespace, so handlers must use the matching type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built by wsHydraReg's domain-check callback from the InvokeCompletedEventArgs fields.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' A failed or cancelled check throws here before the Boolean cast.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetRegisteredUserInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Built by the user-info lookup callback in this namespace.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows any error or cancellation before returning the text.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveRegistrationInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Built by the save callback in this namespace.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows any failure of the save before returning the reply.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSessionInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Built by the session-info callback in this namespace.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows any failure of the session request before returning the text.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetActiveUsersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Built by the active-users callback in this namespace.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows any error or cancellation, then returns the first reply element as
                ' text.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
