' Wraps a second SOAP endpoint using the same client pattern: a blocking method built on Invoke,
' an Async pair built on InvokeAsync with a cached completion callback, and a private handler that
' raises a typed event. It offers five operations, getActiveUsers, getRegisteredUserInfo,
' getSessionInfo, SaveRegistrationInfo and isValiddomain, with the same parameter lists as the
' same-named methods of credibleService. Its URL comes from its own settings entry and its SOAP
' actions use their own XML namespace, so the two clients can reach different services. Its own
' namespace lets its delegate types reuse the other client's type names without a clash.
Option Strict On
Option Explicit On

Namespace pelderixprojections_test
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="credibleServiceTestSoap", [Namespace]:="http://www.pelderix.com/projections-test/")>  _
    Partial Public Class credibleServiceTest
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' There are five callback fields, one per operation. Each is Nothing until the first Async
        ''' call of its operation and is reused after that.
        ''' </summary>
        Private getActiveUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getRegisteredUserInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getSessionInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field and the SaveRegistrationInfoCompleted event start with a capital S, unlike
        ''' their counterparts in credibleService.
        ''' </summary>
        Private SaveRegistrationInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private isValiddomainOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Sub New()
            ' The base setup runs first. Url then comes from a settings entry separate from the
            ' one credibleService reads, so changing one endpoint leaves the other alone.
            MyBase.New
            'CODEGEN: The generated WSDL does not contain all of the information from the annotations.
            'CODEGEN: Inputs parameter uses attribute: XmlArrayAttribute 
            'CODEGEN: Outputs parameter uses attribute: XmlArrayAttribute 
            Me.Url = My.MySettings.Default.GalsaVik_pelderixprojections_test_credibleServiceTest
        End Sub
        
        '''<remarks/>
        Public Event getActiveUsersCompleted As GetActiveUsersCompletedEventHandler
        
        '''<remarks/>
        Public Event getRegisteredUserInfoCompleted As GetRegisteredUserInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event getSessionInfoCompleted As GetSessionInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveRegistrationInfoCompleted As SaveRegistrationInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event isValiddomainCompleted As isValiddomainCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections-test/getActiveUsers", RequestNamespace:="http://www.pelderix.com/projections-test/", ResponseNamespace:="http://www.pelderix.com/projections-test/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getActiveUsers(ByVal uname As String, ByVal pass As String, ByVal hash As String) As <System.Xml.Serialization.XmlArrayAttribute("result")> String
            ' Invoke matches the operation by this name string and the inputs by position, then
            ' blocks until the reply arrives; a SOAP fault or network failure is thrown. The first
            ' output is cast to String.
            Dim results() As Object = Me.Invoke("getActiveUsers", New Object() {uname, pass, hash})
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getActiveUsersAsync(ByVal uname As String, ByVal pass As String, ByVal hash As String)
            ' This shorthand passes Nothing as userState, so the completion event reports
            ' UserState as Nothing.
            Me.getActiveUsersAsync(uname, pass, hash, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getActiveUsersAsync(ByVal uname As String, ByVal pass As String, ByVal hash As String, ByVal userState As Object)
            ' The delegate is created on the first asynchronous getActiveUsers call and kept for
            ' the life of this client instance.
            If (Me.getActiveUsersOperationCompleted Is Nothing) Then
                Me.getActiveUsersOperationCompleted = AddressOf Me.OngetActiveUsersOperationCompleted
            End If
            ' Returns at once. Completion is posted through the synchronization context captured
            ' here, so a caller on the UI thread receives getActiveUsersCompleted on that thread.
            Me.InvokeAsync("getActiveUsers", New Object() {uname, pass, hash}, Me.getActiveUsersOperationCompleted, userState)
        End Sub
        
        Private Sub OngetActiveUsersOperationCompleted(ByVal arg As Object)
            ' Visual Basic keeps getActiveUsersCompletedEvent for the getActiveUsersCompleted
            ' event. If no handler is attached when the call ends, the outcome is dropped.
            If (Not (Me.getActiveUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should read Error and Cancelled before the result, because Results
                ' carries no reply after a failure or a cancellation.
                RaiseEvent getActiveUsersCompleted(Me, New GetActiveUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections-test/getRegisteredUserInfo", RequestNamespace:="http://www.pelderix.com/projections-test/", ResponseNamespace:="http://www.pelderix.com/projections-test/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getRegisteredUserInfo(ByVal uname As String, ByVal pass As String, ByVal hash As String) As <System.Xml.Serialization.XmlArrayAttribute("result")> String
            ' Same three string inputs and String result as getActiveUsers; only the operation
            ' name differs.
            Dim results() As Object = Me.Invoke("getRegisteredUserInfo", New Object() {uname, pass, hash})
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getRegisteredUserInfoAsync(ByVal uname As String, ByVal pass As String, ByVal hash As String)
            Me.getRegisteredUserInfoAsync(uname, pass, hash, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getRegisteredUserInfoAsync(ByVal uname As String, ByVal pass As String, ByVal hash As String, ByVal userState As Object)
            ' This callback field is separate from the one for getActiveUsers, so each operation's
            ' completions reach only its own event.
            If (Me.getRegisteredUserInfoOperationCompleted Is Nothing) Then
                Me.getRegisteredUserInfoOperationCompleted = AddressOf Me.OngetRegisteredUserInfoOperationCompleted
            End If
            Me.InvokeAsync("getRegisteredUserInfo", New Object() {uname, pass, hash}, Me.getRegisteredUserInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetRegisteredUserInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.getRegisteredUserInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getRegisteredUserInfoCompleted(Me, New GetRegisteredUserInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections-test/getSessionInfo", RequestNamespace:="http://www.pelderix.com/projections-test/", ResponseNamespace:="http://www.pelderix.com/projections-test/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSessionInfo() As Boolean
            ' New Object(-1) {} is an empty array, used because the operation has no inputs; the
            ' Boolean comes from the first output.
            Dim results() As Object = Me.Invoke("getSessionInfo", New Object(-1) {})
            Return CType(results(0), Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getSessionInfoAsync()
            Me.getSessionInfoAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getSessionInfoAsync(ByVal userState As Object)
            If (Me.getSessionInfoOperationCompleted Is Nothing) Then
                Me.getSessionInfoOperationCompleted = AddressOf Me.OngetSessionInfoOperationCompleted
            End If
            ' The asynchronous form sends the same empty array.
            Me.InvokeAsync("getSessionInfo", New Object(-1) {}, Me.getSessionInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetSessionInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.getSessionInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getSessionInfoCompleted(Me, New GetSessionInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections-test/SaveRegistrationInfo", RequestNamespace:="http://www.pelderix.com/projections-test/", ResponseNamespace:="http://www.pelderix.com/projections-test/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveRegistrationInfo(ByVal Comp As String, ByVal fname As String, ByVal lname As String, ByVal usr As String, ByVal pwd As String, ByVal addr1 As String, ByVal city As String, ByVal st As String, ByVal Zp As String) As Boolean
            ' Nine strings are sent in declaration order. Moving one of them in the array sends
            ' its value under another parameter's element.
            Dim results() As Object = Me.Invoke("SaveRegistrationInfo", New Object() {Comp, fname, lname, usr, pwd, addr1, city, st, Zp})
            Return CType(results(0), Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveRegistrationInfoAsync(ByVal Comp As String, ByVal fname As String, ByVal lname As String, ByVal usr As String, ByVal pwd As String, ByVal addr1 As String, ByVal city As String, ByVal st As String, ByVal Zp As String)
            Me.SaveRegistrationInfoAsync(Comp, fname, lname, usr, pwd, addr1, city, st, Zp, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveRegistrationInfoAsync(ByVal Comp As String, ByVal fname As String, ByVal lname As String, ByVal usr As String, ByVal pwd As String, ByVal addr1 As String, ByVal city As String, ByVal st As String, ByVal Zp As String, ByVal userState As Object)
            ' The capital-S field is filled on first use and then reused by every later
            ' SaveRegistrationInfoAsync call.
            If (Me.SaveRegistrationInfoOperationCompleted Is Nothing) Then
                Me.SaveRegistrationInfoOperationCompleted = AddressOf Me.OnSaveRegistrationInfoOperationCompleted
            End If
            ' This nine-item array must stay identical in order to the one in the blocking
            ' SaveRegistrationInfo.
            Me.InvokeAsync("SaveRegistrationInfo", New Object() {Comp, fname, lname, usr, pwd, addr1, city, st, Zp}, Me.SaveRegistrationInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveRegistrationInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveRegistrationInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender is this client instance, so a shared handler can tell this client
                ' apart from a credibleService instance.
                RaiseEvent SaveRegistrationInfoCompleted(Me, New SaveRegistrationInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelderix.com/projections-test/isValiddomain", RequestNamespace:="http://www.pelderix.com/projections-test/", ResponseNamespace:="http://www.pelderix.com/projections-test/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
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
            ' Same lazy setup as the other operations, with its own field.
            If (Me.isValiddomainOperationCompleted Is Nothing) Then
                Me.isValiddomainOperationCompleted = AddressOf Me.OnisValiddomainOperationCompleted
            End If
            Me.InvokeAsync("isValiddomain", New Object() {domain}, Me.isValiddomainOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the last completion method; like the others, it raises nothing when no
        ''' isValiddomainCompleted handler is attached.
        ''' </summary>
        Private Sub OnisValiddomainOperationCompleted(ByVal arg As Object)
            If (Not (Me.isValiddomainCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent isValiddomainCompleted(Me, New isValiddomainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the inherited CancelAsync. Pass the userState used to start the call;
            ' its completion event then fires with Cancelled set to True.
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub GetActiveUsersCompletedEventHandler(ByVal sender As Object, ByVal e As GetActiveUsersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub GetRegisteredUserInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetRegisteredUserInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub GetSessionInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetSessionInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub SaveRegistrationInfoCompletedEventHandler(ByVal sender As Object, ByVal e As SaveRegistrationInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub isValiddomainCompletedEventHandler(ByVal sender As Object, ByVal e As isValiddomainCompletedEventArgs)
    
End Namespace
