' Exposes a remote SOAP customer-account service as a client proxy class. Each operation has three
' parts: a blocking method that calls Invoke and unpacks the first element of the returned object
' array; a pair of Async overloads that call InvokeAsync with a completion callback cached on
' first use; and a private handler that wraps the library's InvokeCompletedEventArgs in a typed
' event-args class and raises the matching Completed event. That class's Result property rethrows
' any error or cancellation before unpacking the value. The shadowed Url and UseDefaultCredentials
' properties share one flag, so default credentials switched on for a localhost endpoint are
' switched off again when the endpoint moves elsewhere, unless a caller chose them explicitly.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Namespace TigerAccountService
    
    ''' <summary>
    ''' The binding attribute ties every operation below to the TigerAccountServiceSoap binding.
    ''' DebuggerStepThrough makes the debugger step over these members instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="TigerAccountServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class TigerAccountService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The completion callbacks are cached per operation. Each is created on the first Async
        ''' call and reused for every later one, so one delegate serves all outstanding calls of
        ''' that operation, and those calls are told apart only by their userState.
        ''' </summary>
        Private GetCustomerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivateCustomerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveCustomerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteModuleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteCustomerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAllCustomersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCustomersByModuleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EmailPasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller, or the constructor for a non-local endpoint, has decided the
        ''' credential setting. While it is False, the Url setter may turn default credentials off
        ''' when the endpoint leaves localhost.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint from application settings through the shadowed Url setter, so the
        ''' local-endpoint check below already sees the configured value.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.AlneLio_RealEstate_BelnoZo_com_privaropro_www_TigerAccountService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed setter, which sets the flag to True.
                ' The next line must come after it to put the flag back to False; swapped, the
                ' flag would stay True and Url would never reset the credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the choice counts as made, so later Url assignments
                ' leave the credentials as the base class has them.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base Url, so the check runs only for assignments made through this
        ''' class type. Code holding a SoapHttpClientProtocol reference sets the base property
        ''' directly and skips it.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: the constructor set a localhost URL on port 1234 and no caller touched
                ' the credentials. Assigning a URL on another host then turns default credentials
                ' off, while assigning localhost on port 5678 keeps them on. The base property is
                ' written directly so the explicit flag stays False.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The value is stored only after the check, because the check compares the old
                ' MyBase.Url with the new value.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment here, even of the current value, marks the choice as explicit, so the Url
        ''' setter no longer resets it. Like Url, this is bypassed when the proxy is reached through
        ''' a base-class reference.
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
        ''' Each Public Event also declares a hidden field named after the event plus "Event" (here
        ''' GetCustomerCompletedEvent). The completion handlers test that field for Nothing before
        ''' raising.
        ''' </summary>
        Public Event GetCustomerCompleted As GetCustomerCompletedEventHandler
        
        Public Event ActivateCustomerCompleted As ActivateCustomerCompletedEventHandler
        
        Public Event SaveCustomerCompleted As SaveCustomerCompletedEventHandler
        
        Public Event DeleteModuleCompleted As DeleteModuleCompletedEventHandler
        
        Public Event DeleteCustomerCompleted As DeleteCustomerCompletedEventHandler
        
        Public Event GetAllCustomersCompleted As GetAllCustomersCompletedEventHandler
        
        Public Event GetCustomersByModuleCompleted As GetCustomersByModuleCompletedEventHandler
        
        Public Event EmailPasswordCompleted As EmailPasswordCompletedEventHandler
        
        ''' <summary>
        ''' The wrapped document/literal style names the request element after the operation and
        ''' sends each argument as a child element named after its parameter. Renaming Email or
        ''' password therefore changes the message the service receives. The first attribute
        ''' argument is the SOAPAction value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCustomer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomer(ByVal Email As String, ByVal password As String) As String
            ' Invoke looks up this method's attributes by the name it is given, so the string must
            ' equal the method name. The call blocks until the reply arrives, a SOAP fault
            ' surfaces as a thrown exception, and the return value sits at index 0.
            Dim results() As Object = Me.Invoke("GetCustomer", New Object() {Email, password})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Shorthand that passes Nothing as userState, so the completion event cannot tell this
        ''' call apart from others started the same way.
        ''' </summary>
        Public Overloads Sub GetCustomerAsync(ByVal Email As String, ByVal password As String)
            Me.GetCustomerAsync(Email, password, Nothing)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync returns at once. When the request finishes it calls
        ''' OnGetCustomerOperationCompleted through the cached SendOrPostCallback, on the
        ''' synchronization context captured when the call started, for example the UI thread in a
        ''' Windows Forms app.
        ''' </summary>
        Public Overloads Sub GetCustomerAsync(ByVal Email As String, ByVal password As String, ByVal userState As Object)
            If (Me.GetCustomerOperationCompleted Is Nothing) Then
                Me.GetCustomerOperationCompleted = AddressOf Me.OnGetCustomerOperationCompleted
            End If
            Me.InvokeAsync("GetCustomer", New Object() {Email, password}, Me.GetCustomerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The argument is the InvokeCompletedEventArgs that InvokeAsync posts. With no handler
        ''' attached, the result and any error are discarded. Its Results array is passed on
        ''' uninspected, so unpacking and error checks happen only when a handler reads Result.
        ''' </summary>
        Private Sub OnGetCustomerOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCustomerCompleted(Me, New GetCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the GetCustomer pattern with a single argument. The reply is cast with CType to
        ''' String, so an absent value arrives as Nothing rather than as an error.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivateCustomer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateCustomer(ByVal Email As String) As String
            Dim results() As Object = Me.Invoke("ActivateCustomer", New Object() {Email})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ActivateCustomerAsync(ByVal Email As String)
            Me.ActivateCustomerAsync(Email, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Nothing-test and the cached delegate mean only the first call of this operation
        ''' allocates a callback; later calls reuse it.
        ''' </summary>
        Public Overloads Sub ActivateCustomerAsync(ByVal Email As String, ByVal userState As Object)
            If (Me.ActivateCustomerOperationCompleted Is Nothing) Then
                Me.ActivateCustomerOperationCompleted = AddressOf Me.OnActivateCustomerOperationCompleted
            End If
            Me.InvokeAsync("ActivateCustomer", New Object() {Email}, Me.ActivateCustomerOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivateCustomerOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivateCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivateCustomerCompleted(Me, New ActivateCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The customer travels as a single string, so the proxy imposes no structure on it. The
        ''' Boolean reply is the service's own verdict, while transport errors and SOAP faults are
        ''' thrown instead.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveCustomer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCustomer(ByVal Customer As String) As Boolean
            Dim results() As Object = Me.Invoke("SaveCustomer", New Object() {Customer})
            ' The deserializer has already produced a Boolean, so CType only unboxes it.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SaveCustomerAsync(ByVal Customer As String)
            Me.SaveCustomerAsync(Customer, Nothing)
        End Sub
        
        Public Overloads Sub SaveCustomerAsync(ByVal Customer As String, ByVal userState As Object)
            If (Me.SaveCustomerOperationCompleted Is Nothing) Then
                Me.SaveCustomerOperationCompleted = AddressOf Me.OnSaveCustomerOperationCompleted
            End If
            Me.InvokeAsync("SaveCustomer", New Object() {Customer}, Me.SaveCustomerOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveCustomerOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveCustomerCompleted(Me, New SaveCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The argument travels as a child element named ModuleType, because the wrapped style uses
        ''' the parameter name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteModule", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteModule(ByVal ModuleType As String) As Boolean
            Dim results() As Object = Me.Invoke("DeleteModule", New Object() {ModuleType})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub DeleteModuleAsync(ByVal ModuleType As String)
            Me.DeleteModuleAsync(ModuleType, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns before the request completes; the outcome arrives only through
        ''' DeleteModuleCompleted.
        ''' </summary>
        Public Overloads Sub DeleteModuleAsync(ByVal ModuleType As String, ByVal userState As Object)
            If (Me.DeleteModuleOperationCompleted Is Nothing) Then
                Me.DeleteModuleOperationCompleted = AddressOf Me.OnDeleteModuleOperationCompleted
            End If
            Me.InvokeAsync("DeleteModule", New Object() {ModuleType}, Me.DeleteModuleOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteModuleOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteModuleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteModuleCompleted(Me, New DeleteModuleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A False reply comes from the service. Network failures and SOAP faults are thrown, not
        ''' returned as False.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteCustomer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteCustomer(ByVal Customer As String) As Boolean
            Dim results() As Object = Me.Invoke("DeleteCustomer", New Object() {Customer})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub DeleteCustomerAsync(ByVal Customer As String)
            Me.DeleteCustomerAsync(Customer, Nothing)
        End Sub
        
        Public Overloads Sub DeleteCustomerAsync(ByVal Customer As String, ByVal userState As Object)
            If (Me.DeleteCustomerOperationCompleted Is Nothing) Then
                Me.DeleteCustomerOperationCompleted = AddressOf Me.OnDeleteCustomerOperationCompleted
            End If
            Me.InvokeAsync("DeleteCustomer", New Object() {Customer}, Me.DeleteCustomerOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteCustomerOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteCustomerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteCustomerCompleted(Me, New DeleteCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAllCustomers", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllCustomers() As String
            ' New Object(-1) {} is an empty array (upper bound -1, zero elements), so the request
            ' element carries no parameters.
            Dim results() As Object = Me.Invoke("GetAllCustomers", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetAllCustomersAsync()
            Me.GetAllCustomersAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetAllCustomersAsync(ByVal userState As Object)
            If (Me.GetAllCustomersOperationCompleted Is Nothing) Then
                Me.GetAllCustomersOperationCompleted = AddressOf Me.OnGetAllCustomersOperationCompleted
            End If
            ' Uses the same empty argument array as the blocking call, since the operation takes
            ' no inputs.
            Me.InvokeAsync("GetAllCustomers", New Object(-1) {}, Me.GetAllCustomersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAllCustomersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllCustomersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAllCustomersCompleted(Me, New GetAllCustomersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter name modulename becomes the request element name exactly as written, lower
        ''' case included.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCustomersByModule", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomersByModule(ByVal modulename As String) As String
            Dim results() As Object = Me.Invoke("GetCustomersByModule", New Object() {modulename})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetCustomersByModuleAsync(ByVal modulename As String)
            Me.GetCustomersByModuleAsync(modulename, Nothing)
        End Sub
        
        Public Overloads Sub GetCustomersByModuleAsync(ByVal modulename As String, ByVal userState As Object)
            If (Me.GetCustomersByModuleOperationCompleted Is Nothing) Then
                Me.GetCustomersByModuleOperationCompleted = AddressOf Me.OnGetCustomersByModuleOperationCompleted
            End If
            ' The cached callback routes the reply to OnGetCustomersByModuleOperationCompleted,
            ' which packs the reply into GetCustomersByModuleCompletedEventArgs.
            Me.InvokeAsync("GetCustomersByModule", New Object() {modulename}, Me.GetCustomersByModuleOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCustomersByModuleOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCustomersByModuleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCustomersByModuleCompleted(Me, New GetCustomersByModuleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Boolean reply, cast from results(0) as in SaveCustomer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/EmailPassword", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EmailPassword(ByVal Email As String) As Boolean
            Dim results() As Object = Me.Invoke("EmailPassword", New Object() {Email})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub EmailPasswordAsync(ByVal Email As String)
            Me.EmailPasswordAsync(Email, Nothing)
        End Sub
        
        Public Overloads Sub EmailPasswordAsync(ByVal Email As String, ByVal userState As Object)
            If (Me.EmailPasswordOperationCompleted Is Nothing) Then
                Me.EmailPasswordOperationCompleted = AddressOf Me.OnEmailPasswordOperationCompleted
            End If
            ' The async result reaches callers only through EmailPasswordCompleted; reading its
            ' Result throws if the call failed or was cancelled.
            Me.InvokeAsync("EmailPassword", New Object() {Email}, Me.EmailPasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnEmailPasswordOperationCompleted(ByVal arg As Object)
            If (Not (Me.EmailPasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EmailPasswordCompleted(Me, New EmailPasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the outstanding asynchronous call that was started with this userState object.
        ''' Shadows only re-exposes the base method under this class.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes the Uri constructor throw UriFormatException, and
            ' that exception propagates from the constructor or from the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Carries the outcome of an asynchronous GetCustomer call. The base class holds the error, the
    ''' cancelled flag and the user state, and this class adds the raw results array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCustomerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, here the completion handler, creates these
        ''' objects. The array reference is stored as given, without checking.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when
                ' the call failed, or an InvalidOperationException when it was cancelled. As a
                ' result, results(0) is read only after a successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of ActivateCustomerAsync. Result is a String and is guarded like the other Result
    ''' properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActivateCustomerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of SaveCustomerAsync. Result unboxes the service's Boolean verdict.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaveCustomerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Reading Result after a failed save throws instead of returning False, so
                ' handlers should check Error or Cancelled first if they must not throw.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of DeleteModuleAsync, with a Boolean Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteModuleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of DeleteCustomerAsync, with a Boolean Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DeleteCustomerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of GetAllCustomersAsync. Result is the single string returned for the whole customer
    ''' list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAllCustomersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of GetCustomersByModuleAsync. Result is a String read from results(0).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCustomersByModuleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of EmailPasswordAsync, with a Boolean Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EmailPasswordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Same guard as the other Result properties: an error or cancellation throws
                ' before results(0) is touched.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for GetCustomerCompleted. The sender is the proxy instance that started
    ''' the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub GetCustomerCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub ActivateCustomerCompletedEventHandler(ByVal sender As Object, ByVal e As ActivateCustomerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub SaveCustomerCompletedEventHandler(ByVal sender As Object, ByVal e As SaveCustomerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub DeleteModuleCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteModuleCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub DeleteCustomerCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteCustomerCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for GetAllCustomersCompleted. It receives the typed args whose Result
    ''' holds the string reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub GetAllCustomersCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllCustomersCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub GetCustomersByModuleCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomersByModuleCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for EmailPasswordCompleted. The sender is the proxy, and e.UserState is
    ''' the object passed to EmailPasswordAsync.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub EmailPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As EmailPasswordCompletedEventArgs)
    
End Namespace
