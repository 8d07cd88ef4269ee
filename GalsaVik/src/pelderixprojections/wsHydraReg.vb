' Wraps a SOAP registration service behind SoapHttpClientProtocol, offering eleven operations,
' each as a blocking function built on Invoke and as a pair of asynchronous overloads built on
' InvokeAsync. For each async call, a completion delegate is created once and kept in a field.
' That delegate unpacks InvokeCompletedEventArgs into a per-operation event-args object and raises
' that operation's event. The constructor reads the endpoint from application settings. The
' shadowed Url and UseDefaultCredentials properties share a flag recording whether default
' credentials were chosen by the caller or switched on automatically for a localhost endpoint.
' Each response arrives as an object array whose first element is cast to the return type.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace pelderixprojections
    
    ''' <summary>
    ''' The binding name and namespace in these attributes must match the service description.
    ''' DebuggerStepThrough makes the debugger step over every member here, so breakpoints are
    ''' needed to stop inside this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsHydraRegSoap", [Namespace]:="http://registration.example/")>  _
    Public Class wsHydraReg
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds the completion delegate for the upload call, and each of the following fields does
        ''' the same for its own operation. It stays Nothing until the first async call to that
        ''' operation, then is reused for every later call on this instance.
        ''' </summary>
        Private uploadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private logoutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private isValiddomainOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updatetimeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRegisteredUserInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveRegistrationInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivateuserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveRegistrationInfo_webOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSessionInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetActiveUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Is False only while default credentials were switched on automatically by the
        ''' constructor for a localhost endpoint. Any assignment through the shadowed
        ''' UseDefaultCredentials property sets it True, and so does the constructor for non-local
        ''' endpoints. Once True, changing Url never touches the credentials again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter, so the localhost credential-reset check also
            ' runs on this first assignment.
            Me.Url = Global.GalsaVik.My.MySettings.Default.GalsaVik_pelderixprojections_wsHydraReg
            ' Only a localhost endpoint on port 1024 or above gets default credentials
            ' automatically. Order matters here: the assignment on the next line passes through
            ' the shadowed setter, which sets the flag True, so the flag has to be cleared after
            ' it to mark the choice as automatic.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint the flag is set True, so the credential setting is
                ' treated as the caller's and later Url changes leave it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Replaces the base Url so that moving from a local endpoint to a remote one can undo
        ''' automatically enabled default credentials. This works only through a reference typed as
        ''' this class, because Shadows is not virtual and assignments through a base-typed
        ''' reference skip this setter.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold for the reset: the old URL is local, the
                ' credentials were not set explicitly, and the new URL is not local. For example,
                ' after construction with localhost on port 8080, assigning a remote host on port
                ' 80 clears default credentials. Assigning localhost on port 5000 keeps them. The
                ' test reads MyBase.Url before it is overwritten below; swapping the order would
                ' compare the new value with itself.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, so the flag stays False and the shadowed
                    ' setter's bookkeeping is not triggered.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment here counts as an explicit choice, even one that repeats the current
        ''' value, so later Url changes will never reset it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised from OnuploadOperationCompleted when an async upload finishes, failures and
        ''' cancellations included. The events below follow the same pattern, each fed only by its
        ''' own callback.
        ''' </summary>
        Public Event uploadCompleted As uploadCompletedEventHandler
        
        Public Event logoutCompleted As logoutCompletedEventHandler
        
        Public Event isValiddomainCompleted As isValiddomainCompletedEventHandler
        
        Public Event updatetimeCompleted As updatetimeCompletedEventHandler
        
        Public Event GetRegisteredUserInfoCompleted As GetRegisteredUserInfoCompletedEventHandler
        
        Public Event SaveRegistrationInfoCompleted As SaveRegistrationInfoCompletedEventHandler
        
        Public Event ActivateuserCompleted As ActivateuserCompletedEventHandler
        
        Public Event SaveRegistrationInfo_webCompleted As SaveRegistrationInfo_webCompletedEventHandler
        
        Public Event LoginCompleted As LoginCompletedEventHandler
        
        Public Event GetSessionInfoCompleted As GetSessionInfoCompletedEventHandler
        
        Public Event GetActiveUsersCompleted As GetActiveUsersCompletedEventHandler
        
        ''' <summary>
        ''' Literal use with wrapped parameters puts the arguments inside an element named after the
        ''' operation in the request namespace. The action URI must match the one the service
        ''' expects, or the call fails on the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/upload", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function upload() As String
            ' New Object(-1) {} has an upper bound of -1, so it is a zero-length argument array,
            ' which matches an operation with no parameters. Invoke blocks until the response
            ' arrives and throws on a SOAP fault or transport error.
            Dim results() As Object = Me.Invoke("upload", New Object(-1) {})
            ' Only the first element of the result array is used. A Nothing result casts to
            ' Nothing for String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so a caller using this overload has no token to match the
        ''' completion event or to target with CancelAsync.
        ''' </summary>
        Public Overloads Sub uploadAsync()
            Me.uploadAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is created lazily on the first async call and kept in the field.
        ''' InvokeAsync returns at once, and the result arrives later through
        ''' OnuploadOperationCompleted.
        ''' </summary>
        Public Overloads Sub uploadAsync(ByVal userState As Object)
            If (Me.uploadOperationCompleted Is Nothing) Then
                Me.uploadOperationCompleted = AddressOf Me.OnuploadOperationCompleted
            End If
            Me.InvokeAsync("upload", New Object(-1) {}, Me.uploadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Checks the event's hidden backing field, uploadCompletedEvent, so that no event-args
        ''' object is built when nobody is subscribed. The arg parameter is the
        ''' InvokeCompletedEventArgs supplied by the base class, and its results, error,
        ''' cancellation flag and user state are passed on unchanged.
        ''' </summary>
        Private Sub OnuploadOperationCompleted(ByVal arg As Object)
            If (Not (Me.uploadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent uploadCompleted(Me, New uploadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the user name as the only wrapped parameter and expects a Boolean reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/logout", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function logout(ByVal username As String) As Boolean
            Dim results() As Object = Me.Invoke("logout", New Object() {username})
            ' Under Option Strict Off, a Nothing result converts to False here, so a missing value
            ' looks the same as a negative reply.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub logoutAsync(ByVal username As String)
            Me.logoutAsync(username, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate setup as the other async methods. The single-element array carries
        ''' the user name in the position Invoke expects.
        ''' </summary>
        Public Overloads Sub logoutAsync(ByVal username As String, ByVal userState As Object)
            If (Me.logoutOperationCompleted Is Nothing) Then
                Me.logoutOperationCompleted = AddressOf Me.OnlogoutOperationCompleted
            End If
            Me.InvokeAsync("logout", New Object() {username}, Me.logoutOperationCompleted, userState)
        End Sub
        
        Private Sub OnlogoutOperationCompleted(ByVal arg As Object)
            ' Nothing is built or raised unless logoutCompleted has at least one handler.
            If (Not (Me.logoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent logoutCompleted(Me, New logoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a domain name and returns the server's Boolean verdict. As with logout, an empty
        ''' reply becomes False.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/isValiddomain", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function isValiddomain(ByVal domainname As String) As Boolean
            Dim results() As Object = Me.Invoke("isValiddomain", New Object() {domainname})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub isValiddomainAsync(ByVal domainname As String)
            Me.isValiddomainAsync(domainname, Nothing)
        End Sub
        
        Public Overloads Sub isValiddomainAsync(ByVal domainname As String, ByVal userState As Object)
            If (Me.isValiddomainOperationCompleted Is Nothing) Then
                Me.isValiddomainOperationCompleted = AddressOf Me.OnisValiddomainOperationCompleted
            End If
            Me.InvokeAsync("isValiddomain", New Object() {domainname}, Me.isValiddomainOperationCompleted, userState)
        End Sub
        
        Private Sub OnisValiddomainOperationCompleted(ByVal arg As Object)
            If (Not (Me.isValiddomainCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent isValiddomainCompleted(Me, New isValiddomainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an e-mail address and returns whatever string the service replies with. Its
        ''' content is not inspected here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/updatetime", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updatetime(ByVal email As String) As String
            Dim results() As Object = Me.Invoke("updatetime", New Object() {email})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub updatetimeAsync(ByVal email As String)
            Me.updatetimeAsync(email, Nothing)
        End Sub
        
        ''' <summary>
        ''' The lazy delegate means a second call before the first completes reuses the same
        ''' callback; the calls are told apart only by userState.
        ''' </summary>
        Public Overloads Sub updatetimeAsync(ByVal email As String, ByVal userState As Object)
            If (Me.updatetimeOperationCompleted Is Nothing) Then
                Me.updatetimeOperationCompleted = AddressOf Me.OnupdatetimeOperationCompleted
            End If
            Me.InvokeAsync("updatetime", New Object() {email}, Me.updatetimeOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdatetimeOperationCompleted(ByVal arg As Object)
            If (Not (Me.updatetimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent updatetimeCompleted(Me, New updatetimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an e-mail address and returns the service's string reply as is, with no parsing on
        ''' this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/GetRegisteredUserInfo", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRegisteredUserInfo(ByVal email As String) As String
            Dim results() As Object = Me.Invoke("GetRegisteredUserInfo", New Object() {email})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetRegisteredUserInfoAsync(ByVal email As String)
            Me.GetRegisteredUserInfoAsync(email, Nothing)
        End Sub
        
        Public Overloads Sub GetRegisteredUserInfoAsync(ByVal email As String, ByVal userState As Object)
            If (Me.GetRegisteredUserInfoOperationCompleted Is Nothing) Then
                Me.GetRegisteredUserInfoOperationCompleted = AddressOf Me.OnGetRegisteredUserInfoOperationCompleted
            End If
            Me.InvokeAsync("GetRegisteredUserInfo", New Object() {email}, Me.GetRegisteredUserInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRegisteredUserInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRegisteredUserInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRegisteredUserInfoCompleted(Me, New GetRegisteredUserInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one opaque string and passes it through unchanged. It differs from
        ''' SaveRegistrationInfo_web only in operation name and action URI, so that name alone
        ''' selects the server-side handler.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/SaveRegistrationInfo", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveRegistrationInfo(ByVal data As String) As String
            Dim results() As Object = Me.Invoke("SaveRegistrationInfo", New Object() {data})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveRegistrationInfoAsync(ByVal data As String)
            Me.SaveRegistrationInfoAsync(data, Nothing)
        End Sub
        
        Public Overloads Sub SaveRegistrationInfoAsync(ByVal data As String, ByVal userState As Object)
            If (Me.SaveRegistrationInfoOperationCompleted Is Nothing) Then
                Me.SaveRegistrationInfoOperationCompleted = AddressOf Me.OnSaveRegistrationInfoOperationCompleted
            End If
            Me.InvokeAsync("SaveRegistrationInfo", New Object() {data}, Me.SaveRegistrationInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveRegistrationInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveRegistrationInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveRegistrationInfoCompleted(Me, New SaveRegistrationInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same one-string shape as the save calls. Any encoding of data is up to the caller and
        ''' the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/Activateuser", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Activateuser(ByVal data As String) As String
            Dim results() As Object = Me.Invoke("Activateuser", New Object() {data})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ActivateuserAsync(ByVal data As String)
            Me.ActivateuserAsync(data, Nothing)
        End Sub
        
        Public Overloads Sub ActivateuserAsync(ByVal data As String, ByVal userState As Object)
            If (Me.ActivateuserOperationCompleted Is Nothing) Then
                Me.ActivateuserOperationCompleted = AddressOf Me.OnActivateuserOperationCompleted
            End If
            Me.InvokeAsync("Activateuser", New Object() {data}, Me.ActivateuserOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivateuserOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivateuserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivateuserCompleted(Me, New ActivateuserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Identical in arguments and return type to SaveRegistrationInfo. Swapping the two names
        ''' would silently call the other server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/SaveRegistrationInfo_web", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveRegistrationInfo_web(ByVal data As String) As String
            Dim results() As Object = Me.Invoke("SaveRegistrationInfo_web", New Object() {data})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SaveRegistrationInfo_webAsync(ByVal data As String)
            Me.SaveRegistrationInfo_webAsync(data, Nothing)
        End Sub
        
        Public Overloads Sub SaveRegistrationInfo_webAsync(ByVal data As String, ByVal userState As Object)
            If (Me.SaveRegistrationInfo_webOperationCompleted Is Nothing) Then
                Me.SaveRegistrationInfo_webOperationCompleted = AddressOf Me.OnSaveRegistrationInfo_webOperationCompleted
            End If
            Me.InvokeAsync("SaveRegistrationInfo_web", New Object() {data}, Me.SaveRegistrationInfo_webOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveRegistrationInfo_webOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveRegistrationInfo_webCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveRegistrationInfo_webCompleted(Me, New SaveRegistrationInfo_webCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The argument array order must match the parameter order of this method, because Invoke
        ''' serializes array positions against this method's parameter list. Swapping username and
        ''' pwd in the array would send each value under the other's element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/Login", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login(ByVal username As String, ByVal pwd As String) As String
            Dim results() As Object = Me.Invoke("Login", New Object() {username, pwd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LoginAsync(ByVal username As String, ByVal pwd As String)
            Me.LoginAsync(username, pwd, Nothing)
        End Sub
        
        ''' <summary>
        ''' The two values travel in the same positional order as in Login, and userState is held by
        ''' the base class until completion.
        ''' </summary>
        Public Overloads Sub LoginAsync(ByVal username As String, ByVal pwd As String, ByVal userState As Object)
            If (Me.LoginOperationCompleted Is Nothing) Then
                Me.LoginOperationCompleted = AddressOf Me.OnLoginOperationCompleted
            End If
            Me.InvokeAsync("Login", New Object() {username, pwd}, Me.LoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LoginCompleted(Me, New LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same two keys as GetActiveUsers and differs only in the operation invoked.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/GetSessionInfo", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSessionInfo(ByVal programkey As String, ByVal sessionkey As String) As String
            Dim results() As Object = Me.Invoke("GetSessionInfo", New Object() {programkey, sessionkey})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetSessionInfoAsync(ByVal programkey As String, ByVal sessionkey As String)
            Me.GetSessionInfoAsync(programkey, sessionkey, Nothing)
        End Sub
        
        ''' <summary>
        ''' Both keys are packed in declaration order, programkey first, for the base class to
        ''' serialize.
        ''' </summary>
        Public Overloads Sub GetSessionInfoAsync(ByVal programkey As String, ByVal sessionkey As String, ByVal userState As Object)
            If (Me.GetSessionInfoOperationCompleted Is Nothing) Then
                Me.GetSessionInfoOperationCompleted = AddressOf Me.OnGetSessionInfoOperationCompleted
            End If
            Me.InvokeAsync("GetSessionInfo", New Object() {programkey, sessionkey}, Me.GetSessionInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSessionInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSessionInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSessionInfoCompleted(Me, New GetSessionInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the reply string unchanged. Checking the keys happens only on the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://registration.example/GetActiveUsers", RequestNamespace:="http://registration.example/", ResponseNamespace:="http://registration.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetActiveUsers(ByVal programkey As String, ByVal sessionkey As String) As String
            Dim results() As Object = Me.Invoke("GetActiveUsers", New Object() {programkey, sessionkey})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetActiveUsersAsync(ByVal programkey As String, ByVal sessionkey As String)
            Me.GetActiveUsersAsync(programkey, sessionkey, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern: the delegate is stored on first use, then the call is queued
        ''' with the caller's userState.
        ''' </summary>
        Public Overloads Sub GetActiveUsersAsync(ByVal programkey As String, ByVal sessionkey As String, ByVal userState As Object)
            If (Me.GetActiveUsersOperationCompleted Is Nothing) Then
                Me.GetActiveUsersOperationCompleted = AddressOf Me.OnGetActiveUsersOperationCompleted
            End If
            Me.InvokeAsync("GetActiveUsers", New Object() {programkey, sessionkey}, Me.GetActiveUsersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards Results, Error, Cancelled and UserState so handlers can tell success, failure
        ''' and cancellation apart.
        ''' </summary>
        Private Sub OnGetActiveUsersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetActiveUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetActiveUsersCompleted(Me, New GetActiveUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending async call that was started with the same userState object. Calls
        ''' started through the overloads without userState pass Nothing as their state.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Null or empty input returns False before any URI is built.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw UriFormatException,
            ' which passes out through the Url setter and the constructor. When no port is
            ' written, Port reports the scheme default, such as 80 or 443.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
