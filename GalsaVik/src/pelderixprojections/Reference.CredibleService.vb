' Wraps a remote SOAP web service in a client class whose endpoint comes from the application
' settings. Each operation appears three ways. A blocking method sends the arguments through
' SoapHttpClientProtocol.Invoke and casts the first result. A pair of Async overloads starts the
' same call with InvokeAsync. A private completion method turns the framework's
' InvokeCompletedEventArgs into a typed event. The short Async overload passes Nothing as
' userState, the full one creates its callback on first use and keeps it in a field, and
' CancelAsync cancels a pending call by that same userState.
Option Strict On
Option Explicit On

Namespace pelderixprojections
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="credibleServiceSoap", [Namespace]:="http://www.pelderix.com/projections/")>  _
    Partial Public Class credibleService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation has one callback field. It starts as Nothing, the full Async overload
        ''' fills it on first use, and later calls reuse the same delegate. InvokeAsync calls it
        ''' once the request ends.
        ''' </summary>
        Private activateuserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getActiveUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getRegisteredUserInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getSessionInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private loginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private saveRegistrationInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private saveRegistrationInfo_webOperationCompleted As System.Threading.SendOrPostCallback
        
        Private isValiddomainOperationCompleted As System.Threading.SendOrPostCallback
        
        Private logoutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updatetimeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The eleven callback fields match the eleven operations and the eleven Completed events
        ''' one to one.
        ''' </summary>
        Private uploadOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor runs before Url is set. Url is read from the application
            ' settings, so the endpoint is changed through that setting; it can also be reassigned
            ' on an instance before a call.
            MyBase.New
            'CODEGEN: The generated WSDL does not contain all of the information from the annotations.
            'CODEGEN: Inputs parameter uses attribute: XmlArrayAttribute 
            'CODEGEN: Outputs parameter uses attribute: XmlArrayAttribute 
            Me.Url = My.MySettings.Default.GalsaVik_pelderixprojections_credibleService
        End Sub
        
        '''<remarks/>
        Public Event activateuserCompleted As ActivateuserCompletedEventHandler
        
        '''<remarks/>
        Public Event getActiveUsersCompleted As GetActiveUsersCompletedEventHandler
        
        '''<remarks/>
        Public Event getRegisteredUserInfoCompleted As GetRegisteredUserInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event getSessionInfoCompleted As GetSessionInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event loginCompleted As LoginCompletedEventHandler
        
        '''<remarks/>
        Public Event saveRegistrationInfoCompleted As SaveRegistrationInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event saveRegistrationInfo_webCompleted As SaveRegistrationInfo_webCompletedEventHandler
        
        '''<remarks/>
        Public Event isValiddomainCompleted As isValiddomainCompletedEventHandler
        
        '''<remarks/>
        Public Event logoutCompleted As logoutCompletedEventHandler
        
        '''<remarks/>
        Public Event updatetimeCompleted As updatetimeCompletedEventHandler
        
        '''<remarks/>
        Public Event uploadCompleted As uploadCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections/activateuser", RequestNamespace:="http://www.pelderix.com/projections/", ResponseNamespace:="http://www.pelderix.com/projections/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function activateuser(ByVal uname As String, ByVal pass As String, ByVal timeout As System.Nullable(Of Double), ByVal activate As String, ByVal userHash As String) As <System.Xml.Serialization.XmlArrayAttribute("result")> String
            ' Invoke finds the operation by this name string, so the string must be spelled
            ' exactly like the method. It pairs the array items with the parameters by position,
            ' so the array must keep declaration order. The call blocks until the reply arrives
            ' and throws on a SOAP fault or a network failure. timeout is Nullable(Of Double), so
            ' Nothing is accepted here, unlike in login.
            Dim results() As Object = Me.Invoke("activateuser", New Object() {uname, pass, timeout, activate, userHash})
            ' Invoke returns every output as Object, with the return value at index 0. Option
            ' Strict On requires the explicit CType to String.
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub activateuserAsync(ByVal uname As String, ByVal pass As String, ByVal timeout As System.Nullable(Of Double), ByVal activate As String, ByVal userHash As String)
            ' This shorthand passes Nothing as userState, so the completion event reports
            ' UserState as Nothing.
            Me.activateuserAsync(uname, pass, timeout, activate, userHash, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub activateuserAsync(ByVal uname As String, ByVal pass As String, ByVal timeout As System.Nullable(Of Double), ByVal activate As String, ByVal userHash As String, ByVal userState As Object)
            ' The delegate is built once per client instance, so every activateuser completion
            ' goes through the same method.
            If (Me.activateuserOperationCompleted Is Nothing) Then
                Me.activateuserOperationCompleted = AddressOf Me.OnactivateuserOperationCompleted
            End If
            ' InvokeAsync returns at once and sends the request in the background. The callback is
            ' posted through the synchronization context that is current at this call, so a call
            ' started on a Windows Forms UI thread raises its event on that thread. Give each
            ' outstanding call its own userState if CancelAsync must pick out one of them.
            Me.InvokeAsync("activateuser", New Object() {uname, pass, timeout, activate, userHash}, Me.activateuserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each activateuserAsync call, whether the call succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Private Sub OnactivateuserOperationCompleted(ByVal arg As Object)
            ' Visual Basic keeps an activateuserCompletedEvent field for the activateuserCompleted
            ' event, holding the attached handlers. It is Nothing while no handler is attached,
            ' and then the outcome is discarded.
            If (Not (Me.activateuserCompletedEvent) Is Nothing) Then
                ' The callback receives Object; the cast recovers the framework's
                ' InvokeCompletedEventArgs with Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same output array that the blocking method reads at index 0. When
                ' Error is set or Cancelled is True, Results holds no usable reply, so handlers
                ' should check those two first.
                RaiseEvent activateuserCompleted(Me, New ActivateuserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections/getActiveUsers", RequestNamespace:="http://www.pelderix.com/projections/", ResponseNamespace:="http://www.pelderix.com/projections/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getActiveUsers(ByVal uname As String, ByVal pass As String, ByVal hash As String) As <System.Xml.Serialization.XmlArrayAttribute("result")> String
            ' Sends uname, pass and hash in that order and returns the reply's first output cast
            ' to String.
            Dim results() As Object = Me.Invoke("getActiveUsers", New Object() {uname, pass, hash})
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getActiveUsersAsync(ByVal uname As String, ByVal pass As String, ByVal hash As String)
            Me.getActiveUsersAsync(uname, pass, hash, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getActiveUsersAsync(ByVal uname As String, ByVal pass As String, ByVal hash As String, ByVal userState As Object)
            If (Me.getActiveUsersOperationCompleted Is Nothing) Then
                Me.getActiveUsersOperationCompleted = AddressOf Me.OngetActiveUsersOperationCompleted
            End If
            ' Only the operation name, the argument array and the callback field differ from
            ' activateuserAsync. Threading, userState and cancellation work the same way.
            Me.InvokeAsync("getActiveUsers", New Object() {uname, pass, hash}, Me.getActiveUsersOperationCompleted, userState)
        End Sub
        
        Private Sub OngetActiveUsersOperationCompleted(ByVal arg As Object)
            ' The check happens when the call ends, not when it starts. A handler subscribed while
            ' the request is still pending still receives the result.
            If (Not (Me.getActiveUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getActiveUsersCompleted(Me, New GetActiveUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections/getRegisteredUserInfo", RequestNamespace:="http://www.pelderix.com/projections/", ResponseNamespace:="http://www.pelderix.com/projections/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getRegisteredUserInfo(ByVal uname As String, ByVal pass As String, ByVal hash As String) As <System.Xml.Serialization.XmlArrayAttribute("result")> String
            ' Takes the same three strings and returns a String like getActiveUsers; only the
            ' operation name sent to the service differs.
            Dim results() As Object = Me.Invoke("getRegisteredUserInfo", New Object() {uname, pass, hash})
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getRegisteredUserInfoAsync(ByVal uname As String, ByVal pass As String, ByVal hash As String)
            ' Shorthand overload, so UserState in getRegisteredUserInfoCompleted will be Nothing.
            Me.getRegisteredUserInfoAsync(uname, pass, hash, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getRegisteredUserInfoAsync(ByVal uname As String, ByVal pass As String, ByVal hash As String, ByVal userState As Object)
            If (Me.getRegisteredUserInfoOperationCompleted Is Nothing) Then
                Me.getRegisteredUserInfoOperationCompleted = AddressOf Me.OngetRegisteredUserInfoOperationCompleted
            End If
            Me.InvokeAsync("getRegisteredUserInfo", New Object() {uname, pass, hash}, Me.getRegisteredUserInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetRegisteredUserInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.getRegisteredUserInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender passed to handlers is this client instance, so one handler can serve
                ' several clients and tell them apart.
                RaiseEvent getRegisteredUserInfoCompleted(Me, New GetRegisteredUserInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections/getSessionInfo", RequestNamespace:="http://www.pelderix.com/projections/", ResponseNamespace:="http://www.pelderix.com/projections/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSessionInfo() As Boolean
            ' New Object(-1) {} is an array with no elements, because an upper bound of -1 means
            ' zero items and getSessionInfo takes no inputs. The first output of the reply is cast
            ' to Boolean.
            Dim results() As Object = Me.Invoke("getSessionInfo", New Object(-1) {})
            Return CType(results(0), Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getSessionInfoAsync()
            ' Forwards to the userState overload with Nothing; getSessionInfo has no inputs of its
            ' own to pass.
            Me.getSessionInfoAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getSessionInfoAsync(ByVal userState As Object)
            If (Me.getSessionInfoOperationCompleted Is Nothing) Then
                Me.getSessionInfoOperationCompleted = AddressOf Me.OngetSessionInfoOperationCompleted
            End If
            ' The asynchronous call sends the same empty argument array as the blocking one.
            Me.InvokeAsync("getSessionInfo", New Object(-1) {}, Me.getSessionInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetSessionInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.getSessionInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getSessionInfoCompleted(Me, New GetSessionInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections/login", RequestNamespace:="http://www.pelderix.com/projections/", ResponseNamespace:="http://www.pelderix.com/projections/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function login(ByVal uname As String, ByVal pass As String, ByVal timeout As Double) As String
            ' timeout is a plain Double here, so a number is always sent. It is boxed into the
            ' Object array in third place, after uname and pass.
            Dim results() As Object = Me.Invoke("login", New Object() {uname, pass, timeout})
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub loginAsync(ByVal uname As String, ByVal pass As String, ByVal timeout As Double)
            ' The Double timeout goes unchanged to the overload that takes a userState.
            Me.loginAsync(uname, pass, timeout, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub loginAsync(ByVal uname As String, ByVal pass As String, ByVal timeout As Double, ByVal userState As Object)
            If (Me.loginOperationCompleted Is Nothing) Then
                Me.loginOperationCompleted = AddressOf Me.OnloginOperationCompleted
            End If
            Me.InvokeAsync("login", New Object() {uname, pass, timeout}, Me.loginOperationCompleted, userState)
        End Sub
        
        Private Sub OnloginOperationCompleted(ByVal arg As Object)
            If (Not (Me.loginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent loginCompleted(Me, New LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections/SaveRegistrationInfo", RequestNamespace:="http://www.pelderix.com/projections/", ResponseNamespace:="http://www.pelderix.com/projections/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveRegistrationInfo(ByVal Comp As String, ByVal fname As String, ByVal lname As String, ByVal usr As String, ByVal pwd As String, ByVal addr1 As String, ByVal city As String, ByVal st As String, ByVal Zp As String) As Boolean
            ' Nine strings are sent in the order Comp, fname, lname, usr, pwd, addr1, city, st,
            ' Zp. Swapping two of them in the array sends each value under the other's element
            ' with no error raised.
            Dim results() As Object = Me.Invoke("SaveRegistrationInfo", New Object() {Comp, fname, lname, usr, pwd, addr1, city, st, Zp})
            Return CType(results(0), Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveRegistrationInfoAsync(ByVal Comp As String, ByVal fname As String, ByVal lname As String, ByVal usr As String, ByVal pwd As String, ByVal addr1 As String, ByVal city As String, ByVal st As String, ByVal Zp As String)
            Me.SaveRegistrationInfoAsync(Comp, fname, lname, usr, pwd, addr1, city, st, Zp, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveRegistrationInfoAsync(ByVal Comp As String, ByVal fname As String, ByVal lname As String, ByVal usr As String, ByVal pwd As String, ByVal addr1 As String, ByVal city As String, ByVal st As String, ByVal Zp As String, ByVal userState As Object)
            If (Me.saveRegistrationInfoOperationCompleted Is Nothing) Then
                Me.saveRegistrationInfoOperationCompleted = AddressOf Me.OnsaveRegistrationInfoOperationCompleted
            End If
            ' The operation string matches the method name SaveRegistrationInfo, with a capital S,
            ' while the callback field and the event begin with a lowercase s.
            Me.InvokeAsync("SaveRegistrationInfo", New Object() {Comp, fname, lname, usr, pwd, addr1, city, st, Zp}, Me.saveRegistrationInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnsaveRegistrationInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.saveRegistrationInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises saveRegistrationInfoCompleted, the lowercase-s event, for calls started
                ' with SaveRegistrationInfoAsync.
                RaiseEvent saveRegistrationInfoCompleted(Me, New SaveRegistrationInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections/saveRegistrationInfo_web", RequestNamespace:="http://www.pelderix.com/projections/", ResponseNamespace:="http://www.pelderix.com/projections/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function saveRegistrationInfo_web(ByVal Comp As String, ByVal fname As String, ByVal lname As String, ByVal usr As String, ByVal pwd As String, ByVal addr1 As String, ByVal city As String, ByVal st As String, ByVal Zp As String, ByVal count As String, ByVal phone As String, ByVal language As Integer) As Boolean
            ' Adds count, phone and an Integer language to the nine inputs of
            ' SaveRegistrationInfo, twelve values in all; language is the only input that is not a
            ' string.
            Dim results() As Object = Me.Invoke("saveRegistrationInfo_web", New Object() {Comp, fname, lname, usr, pwd, addr1, city, st, Zp, count, phone, language})
            Return CType(results(0), Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub saveRegistrationInfo_webAsync(ByVal Comp As String, ByVal fname As String, ByVal lname As String, ByVal usr As String, ByVal pwd As String, ByVal addr1 As String, ByVal city As String, ByVal st As String, ByVal Zp As String, ByVal count As String, ByVal phone As String, ByVal language As Integer)
            Me.saveRegistrationInfo_webAsync(Comp, fname, lname, usr, pwd, addr1, city, st, Zp, count, phone, language, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub saveRegistrationInfo_webAsync(ByVal Comp As String, ByVal fname As String, ByVal lname As String, ByVal usr As String, ByVal pwd As String, ByVal addr1 As String, ByVal city As String, ByVal st As String, ByVal Zp As String, ByVal count As String, ByVal phone As String, ByVal language As Integer, ByVal userState As Object)
            If (Me.saveRegistrationInfo_webOperationCompleted Is Nothing) Then
                Me.saveRegistrationInfo_webOperationCompleted = AddressOf Me.OnsaveRegistrationInfo_webOperationCompleted
            End If
            ' This twelve-item array must match the one in the blocking method item for item, or
            ' the two forms send different requests.
            Me.InvokeAsync("saveRegistrationInfo_web", New Object() {Comp, fname, lname, usr, pwd, addr1, city, st, Zp, count, phone, language}, Me.saveRegistrationInfo_webOperationCompleted, userState)
        End Sub
        
        Private Sub OnsaveRegistrationInfo_webOperationCompleted(ByVal arg As Object)
            If (Not (Me.saveRegistrationInfo_webCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent saveRegistrationInfo_webCompleted(Me, New SaveRegistrationInfo_webCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections/isValiddomain", RequestNamespace:="http://www.pelderix.com/projections/", ResponseNamespace:="http://www.pelderix.com/projections/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function isValiddomain(ByVal domain As String) As <System.Xml.Serialization.XmlArrayAttribute("result")> String
            ' Sends the single domain string and returns the reply's first output as a String.
            Dim results() As Object = Me.Invoke("isValiddomain", New Object() {domain})
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub isValiddomainAsync(ByVal domain As String)
            Me.isValiddomainAsync(domain, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub isValiddomainAsync(ByVal domain As String, ByVal userState As Object)
            If (Me.isValiddomainOperationCompleted Is Nothing) Then
                Me.isValiddomainOperationCompleted = AddressOf Me.OnisValiddomainOperationCompleted
            End If
            ' Only one input is sent; userState stays on this side and comes back through the
            ' completion event.
            Me.InvokeAsync("isValiddomain", New Object() {domain}, Me.isValiddomainOperationCompleted, userState)
        End Sub
        
        Private Sub OnisValiddomainOperationCompleted(ByVal arg As Object)
            If (Not (Me.isValiddomainCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent isValiddomainCompleted(Me, New isValiddomainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections/logout", RequestNamespace:="http://www.pelderix.com/projections/", ResponseNamespace:="http://www.pelderix.com/projections/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function logout() As Boolean
            ' Like getSessionInfo, this sends no inputs and returns a Boolean. A fault or network
            ' failure is thrown here rather than returned as False.
            Dim results() As Object = Me.Invoke("logout", New Object(-1) {})
            Return CType(results(0), Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub logoutAsync()
            Me.logoutAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub logoutAsync(ByVal userState As Object)
            If (Me.logoutOperationCompleted Is Nothing) Then
                Me.logoutOperationCompleted = AddressOf Me.OnlogoutOperationCompleted
            End If
            ' The asynchronous logout reports a failure through Error in logoutCompleted instead
            ' of throwing.
            Me.InvokeAsync("logout", New Object(-1) {}, Me.logoutOperationCompleted, userState)
        End Sub
        
        Private Sub OnlogoutOperationCompleted(ByVal arg As Object)
            If (Not (Me.logoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent logoutCompleted(Me, New logoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections/updatetime", RequestNamespace:="http://www.pelderix.com/projections/", ResponseNamespace:="http://www.pelderix.com/projections/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updatetime() As Boolean
            ' Another operation without parameters that returns a Boolean; each blocking call
            ' makes its own round trip and waits for the reply.
            Dim results() As Object = Me.Invoke("updatetime", New Object(-1) {})
            Return CType(results(0), Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub updatetimeAsync()
            Me.updatetimeAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub updatetimeAsync(ByVal userState As Object)
            If (Me.updatetimeOperationCompleted Is Nothing) Then
                Me.updatetimeOperationCompleted = AddressOf Me.OnupdatetimeOperationCompleted
            End If
            Me.InvokeAsync("updatetime", New Object(-1) {}, Me.updatetimeOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdatetimeOperationCompleted(ByVal arg As Object)
            If (Not (Me.updatetimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent updatetimeCompleted(Me, New updatetimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections/upload", RequestNamespace:="http://www.pelderix.com/projections/", ResponseNamespace:="http://www.pelderix.com/projections/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function upload() As Boolean
            ' upload also sends an empty parameter list and reads only a Boolean from the reply.
            Dim results() As Object = Me.Invoke("upload", New Object(-1) {})
            Return CType(results(0), Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub uploadAsync()
            Me.uploadAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub uploadAsync(ByVal userState As Object)
            If (Me.uploadOperationCompleted Is Nothing) Then
                Me.uploadOperationCompleted = AddressOf Me.OnuploadOperationCompleted
            End If
            Me.InvokeAsync("upload", New Object(-1) {}, Me.uploadOperationCompleted, userState)
        End Sub
        
        Private Sub OnuploadOperationCompleted(ByVal arg As Object)
            ' As with every other completion method, nothing is raised when no uploadCompleted
            ' handler is attached at the time the call ends.
            If (Not (Me.uploadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent uploadCompleted(Me, New uploadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Shadows replaces the inherited CancelAsync with a public method that only forwards
            ' to it. Pass the userState given to the Async call; the cancelled call still ends in
            ' its completion event, with Cancelled set to True.
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ActivateuserCompletedEventHandler(ByVal sender As Object, ByVal e As ActivateuserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetActiveUsersCompletedEventHandler(ByVal sender As Object, ByVal e As GetActiveUsersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetRegisteredUserInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetRegisteredUserInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetSessionInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetSessionInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub LoginCompletedEventHandler(ByVal sender As Object, ByVal e As LoginCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub SaveRegistrationInfoCompletedEventHandler(ByVal sender As Object, ByVal e As SaveRegistrationInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub SaveRegistrationInfo_webCompletedEventHandler(ByVal sender As Object, ByVal e As SaveRegistrationInfo_webCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub isValiddomainCompletedEventHandler(ByVal sender As Object, ByVal e As isValiddomainCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub logoutCompletedEventHandler(ByVal sender As Object, ByVal e As logoutCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub updatetimeCompletedEventHandler(ByVal sender As Object, ByVal e As updatetimeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub uploadCompletedEventHandler(ByVal sender As Object, ByVal e As uploadCompletedEventArgs)
    
End Namespace
