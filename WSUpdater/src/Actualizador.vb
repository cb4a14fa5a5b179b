' Calls a remote SOAP web service over HTTP to query applications, their modules, update and
' upgrade information and upgrade texts, and to add, edit and delete applications and versions.
' Each of the sixteen operations comes in four forms that all go through the base protocol: a
' blocking call through Invoke, a Begin/End pair, and an event-based Async method whose cached
' completion delegate raises a matching Completed event. The endpoint comes from application
' settings at construction. Url and UseDefaultCredentials share a flag, so a local endpoint gets
' default credentials until either property is changed.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Binds the class to the SOAP binding named ActualizadorSoap in the service namespace. The
''' debugger steps over this type's members, and the designer category makes it open as code rather
''' than as a design surface.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="ActualizadorSoap", [Namespace]:="http://www.pelvenex.com.ar")>  _
Public Class Actualizador
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Holds one completion delegate per operation. Each stays Nothing until the matching Async
    ''' method first runs, then that delegate is reused for every later Async call of the same
    ''' operation.
    ''' </summary>
    Private GetUpdateInfoHHOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUpgradesInfoHHOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetApplicationsHHOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAppModulesHHOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUpgradeDscHHOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The fields for operations without the HH suffix follow the same lazy pattern as the HH
    ''' fields above.
    ''' </summary>
    Private GetUpdateInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUpgradesInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetApplicationsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAppModulesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUpgradeDscOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Backing store for AuthenticationValue. It stays Nothing until the caller assigns it, and it
    ''' is the only per-instance data this class sends besides the call arguments.
    ''' </summary>
    Private authenticationValueField As Authentication
    
    ''' <summary>
    ''' Completion delegates for the operations that change data on the server. They are created
    ''' lazily by their Async methods, like the query delegates.
    ''' </summary>
    Private AddApplicationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddVersionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private EditVersionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private EditApplicationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteVersionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteApplicationOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' True once the caller assigns UseDefaultCredentials, or right after construction with a
    ''' non-local endpoint. While it is False, moving Url from a local endpoint to a non-local one
    ''' switches default credentials back off.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    ''' <summary>
    ''' Assigns the configured endpoint through this class's shadowed Url setter, then chooses the
    ''' credential default for that endpoint. Because the shadowed setter is used, the credential
    ''' logic in Url also runs during construction.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.Url = Global.WSUpdater.My.MySettings.Default.Actualizador_WSUpdater_Actualizador
        ' A localhost endpoint on port 1024 or higher turns on default credentials automatically.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            ' The flag is cleared after the assignment above, because the shadowed
            ' UseDefaultCredentials setter has just set it to True. Clearing it marks the choice
            ' as automatic, so a later Url change may undo it. Swapping these two lines would
            ' leave the flag True and stop that reset.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' For any other endpoint the credential choice counts as already made, so later Url
            ' changes never touch UseDefaultCredentials.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' SOAP header value sent with AddApplication, EditVersion, EditApplication, DeleteVersion and
    ''' DeleteApplication, whose SoapHeaderAttribute names this property. The protocol finds the
    ''' property by that string, so renaming it breaks those five calls. Assign it before calling
    ''' them.
    ''' </summary>
    Public Property AuthenticationValue() As Authentication
        Get
            Return Me.authenticationValueField
        End Get
        Set
            Me.authenticationValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Hides the base Url so that a change of endpoint can also adjust credentials. Reads pass
    ''' straight through to the base.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' The old value is tested before it is overwritten. Default credentials are turned off
            ' only when three things hold: the current endpoint is local, the credential choice
            ' was automatic, and the new endpoint is not local. Example: built with localhost on
            ' port 8080 (credentials on, flag False), then Url set to another host on port 80, so
            ' the base UseDefaultCredentials becomes False. If the caller had set
            ' UseDefaultCredentials itself, it would stay as set.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Writes the base property directly rather than through this class's setter, so
                ' the flag stays False and the choice is still treated as automatic.
                MyBase.UseDefaultCredentials = false
            End If
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows the base property so that every assignment by the caller is recorded as explicit.
    ''' From then on, Url changes never override the caller's choice.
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
    ''' Raised by OnGetUpdateInfoHHOperationCompleted when a GetUpdateInfoHHAsync call finishes,
    ''' fails or is cancelled. Handlers receive the results, the error, the cancel flag and the
    ''' userState given to the Async call.
    ''' </summary>
    Public Event GetUpdateInfoHHCompleted As GetUpdateInfoHHCompletedEventHandler
    
    Public Event GetUpgradesInfoHHCompleted As GetUpgradesInfoHHCompletedEventHandler
    
    Public Event GetApplicationsHHCompleted As GetApplicationsHHCompletedEventHandler
    
    Public Event GetAppModulesHHCompleted As GetAppModulesHHCompletedEventHandler
    
    Public Event GetUpgradeDscHHCompleted As GetUpgradeDscHHCompletedEventHandler
    
    ''' <summary>
    ''' The events from here on mirror the HH events for the operations without that suffix. Each is
    ''' raised only by its own On...OperationCompleted method.
    ''' </summary>
    Public Event GetUpdateInfoCompleted As GetUpdateInfoCompletedEventHandler
    
    Public Event GetUpgradesInfoCompleted As GetUpgradesInfoCompletedEventHandler
    
    Public Event GetApplicationsCompleted As GetApplicationsCompletedEventHandler
    
    Public Event GetAppModulesCompleted As GetAppModulesCompletedEventHandler
    
    Public Event GetUpgradeDscCompleted As GetUpgradeDscCompletedEventHandler
    
    ''' <summary>
    ''' Completion events for the data-changing operations. Their results are the Boolean values
    ''' returned by the server.
    ''' </summary>
    Public Event AddApplicationCompleted As AddApplicationCompletedEventHandler
    
    Public Event AddVersionCompleted As AddVersionCompletedEventHandler
    
    Public Event EditVersionCompleted As EditVersionCompletedEventHandler
    
    Public Event EditApplicationCompleted As EditApplicationCompletedEventHandler
    
    Public Event DeleteVersionCompleted As DeleteVersionCompletedEventHandler
    
    Public Event DeleteApplicationCompleted As DeleteApplicationCompletedEventHandler
    
    ''' <summary>
    ''' Document/literal, wrapped: the four arguments travel as child elements named appName,
    ''' moduleName, numeroVersion and architecture inside a GetUpdateInfoHH element, and the reply
    ''' is read from the matching response element. Renaming a parameter therefore changes the
    ''' request the server receives. The first attribute argument is sent as the SOAPAction.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/GetUpdateInfoHH", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUpdateInfoHH(ByVal appName As String, ByVal moduleName As String, ByVal numeroVersion As String, ByVal architecture As String) As UpdateInfo
        ' Invoke finds this method's SOAP attributes through the name string and serializes the
        ' array in order. The string must equal the method name, and the array must follow the
        ' parameter order. The call blocks until the reply arrives and throws on a SOAP fault or a
        ' transport error.
        Dim results() As Object = Me.Invoke("GetUpdateInfoHH", New Object() {appName, moduleName, numeroVersion, architecture})
        ' results(0) holds the deserialized return value. Under Option Strict Off the CType
        ' narrows it from Object, and a nil reply comes back as Nothing.
        Return CType(results(0),UpdateInfo)
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking. callback runs when the call completes, and
    ''' asyncState comes back on the IAsyncResult. Each Begin call should be paired with one
    ''' EndGetUpdateInfoHH.
    ''' </summary>
    Public Function BeginGetUpdateInfoHH(ByVal appName As String, ByVal moduleName As String, ByVal numeroVersion As String, ByVal architecture As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUpdateInfoHH", New Object() {appName, moduleName, numeroVersion, architecture}, callback, asyncState)
    End Function
    
    Public Function EndGetUpdateInfoHH(ByVal asyncResult As System.IAsyncResult) As UpdateInfo
        ' EndInvoke waits if the call is still running and throws any fault the request produced,
        ' so errors surface here rather than in the Begin method.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateInfo)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState, so the Completed event arrives with UserState set to Nothing.
    ''' </summary>
    Public Overloads Sub GetUpdateInfoHHAsync(ByVal appName As String, ByVal moduleName As String, ByVal numeroVersion As String, ByVal architecture As String)
        Me.GetUpdateInfoHHAsync(appName, moduleName, numeroVersion, architecture, Nothing)
    End Sub
    
    Public Overloads Sub GetUpdateInfoHHAsync(ByVal appName As String, ByVal moduleName As String, ByVal numeroVersion As String, ByVal architecture As String, ByVal userState As Object)
        ' The completion delegate is built on the first Async call and cached in its field, so
        ' repeated calls share one delegate instead of allocating a new one each time.
        If (Me.GetUpdateInfoHHOperationCompleted Is Nothing) Then
            Me.GetUpdateInfoHHOperationCompleted = AddressOf Me.OnGetUpdateInfoHHOperationCompleted
        End If
        ' InvokeAsync returns at once. When the reply, a fault or a cancellation arrives, the base
        ' protocol calls the cached delegate with an InvokeCompletedEventArgs, posted through the
        ' SynchronizationContext that was current when this method ran, so in a UI app the event
        ' fires on the UI thread.
        Me.InvokeAsync("GetUpdateInfoHH", New Object() {appName, moduleName, numeroVersion, architecture}, Me.GetUpdateInfoHHOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base protocol's untyped completion into this operation's typed event.
    ''' </summary>
    Private Sub OnGetUpdateInfoHHOperationCompleted(ByVal arg As Object)
        ' GetUpdateInfoHHCompletedEvent is the hidden delegate field that Visual Basic creates for
        ' the event. When no handler is attached, the typed args are never built.
        If (Not (Me.GetUpdateInfoHHCompletedEvent) Is Nothing) Then
            ' The argument is the InvokeCompletedEventArgs supplied by InvokeAsync. Results
            ' carries the return array, Error the exception if the call failed, and Cancelled
            ' whether CancelAsync stopped the call.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUpdateInfoHHCompleted(Me, New GetUpdateInfoHHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same wrapped literal shape, with only appName and moduleName. Unlike GetUpdateInfoHH, it
    ''' sends no version or architecture, and the reply is still an UpdateInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/GetUpgradesInfoHH", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUpgradesInfoHH(ByVal appName As String, ByVal moduleName As String) As UpdateInfo
        ' The array order appName, moduleName must match the parameter list, and the name string
        ' must match the method name.
        Dim results() As Object = Me.Invoke("GetUpgradesInfoHH", New Object() {appName, moduleName})
        Return CType(results(0),UpdateInfo)
    End Function
    
    Public Function BeginGetUpgradesInfoHH(ByVal appName As String, ByVal moduleName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUpgradesInfoHH", New Object() {appName, moduleName}, callback, asyncState)
    End Function
    
    Public Function EndGetUpgradesInfoHH(ByVal asyncResult As System.IAsyncResult) As UpdateInfo
        ' EndInvoke rethrows any failure of the call begun by BeginGetUpgradesInfoHH. Otherwise
        ' results(0) is the reply object.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateInfo)
    End Function
    
    Public Overloads Sub GetUpgradesInfoHHAsync(ByVal appName As String, ByVal moduleName As String)
        Me.GetUpgradesInfoHHAsync(appName, moduleName, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is returned in the event args and is the key that CancelAsync uses to stop this
    ''' call.
    ''' </summary>
    Public Overloads Sub GetUpgradesInfoHHAsync(ByVal appName As String, ByVal moduleName As String, ByVal userState As Object)
        If (Me.GetUpgradesInfoHHOperationCompleted Is Nothing) Then
            Me.GetUpgradesInfoHHOperationCompleted = AddressOf Me.OnGetUpgradesInfoHHOperationCompleted
        End If
        Me.InvokeAsync("GetUpgradesInfoHH", New Object() {appName, moduleName}, Me.GetUpgradesInfoHHOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUpgradesInfoHHOperationCompleted(ByVal arg As Object)
        ' Skips building the typed args when nobody listens for GetUpgradesInfoHHCompleted.
        If (Not (Me.GetUpgradesInfoHHCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUpgradesInfoHHCompleted(Me, New GetUpgradesInfoHHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends only architecture, and the reply uses the same UpdateInfo type as the update queries.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/GetApplicationsHH", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetApplicationsHH(ByVal architecture As String) As UpdateInfo
        ' A one-element array, since the operation takes a single argument.
        Dim results() As Object = Me.Invoke("GetApplicationsHH", New Object() {architecture})
        Return CType(results(0),UpdateInfo)
    End Function
    
    Public Function BeginGetApplicationsHH(ByVal architecture As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetApplicationsHH", New Object() {architecture}, callback, asyncState)
    End Function
    
    Public Function EndGetApplicationsHH(ByVal asyncResult As System.IAsyncResult) As UpdateInfo
        ' Blocks until the call begun by BeginGetApplicationsHH ends, then casts the first result
        ' to UpdateInfo.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateInfo)
    End Function
    
    Public Overloads Sub GetApplicationsHHAsync(ByVal architecture As String)
        Me.GetApplicationsHHAsync(architecture, Nothing)
    End Sub
    
    ''' <summary>
    ''' Caches OnGetApplicationsHHOperationCompleted on first use, then starts the non-blocking
    ''' request.
    ''' </summary>
    Public Overloads Sub GetApplicationsHHAsync(ByVal architecture As String, ByVal userState As Object)
        If (Me.GetApplicationsHHOperationCompleted Is Nothing) Then
            Me.GetApplicationsHHOperationCompleted = AddressOf Me.OnGetApplicationsHHOperationCompleted
        End If
        Me.InvokeAsync("GetApplicationsHH", New Object() {architecture}, Me.GetApplicationsHHOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetApplicationsHHOperationCompleted(ByVal arg As Object)
        ' The event field check means a completion with no subscriber is dropped silently,
        ' including an error result.
        If (Not (Me.GetApplicationsHHCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetApplicationsHHCompleted(Me, New GetApplicationsHHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends appName alone. The reply comes back as UpdateInfo like the other HH queries.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/GetAppModulesHH", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAppModulesHH(ByVal appName As String) As UpdateInfo
        ' The element name in the request comes from the parameter name appName, not from the
        ' array position.
        Dim results() As Object = Me.Invoke("GetAppModulesHH", New Object() {appName})
        Return CType(results(0),UpdateInfo)
    End Function
    
    Public Function BeginGetAppModulesHH(ByVal appName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetAppModulesHH", New Object() {appName}, callback, asyncState)
    End Function
    
    Public Function EndGetAppModulesHH(ByVal asyncResult As System.IAsyncResult) As UpdateInfo
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateInfo)
    End Function
    
    Public Overloads Sub GetAppModulesHHAsync(ByVal appName As String)
        Me.GetAppModulesHHAsync(appName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Same lazy delegate setup as the other Async methods, keyed to the GetAppModulesHH field.
    ''' </summary>
    Public Overloads Sub GetAppModulesHHAsync(ByVal appName As String, ByVal userState As Object)
        If (Me.GetAppModulesHHOperationCompleted Is Nothing) Then
            Me.GetAppModulesHHOperationCompleted = AddressOf Me.OnGetAppModulesHHOperationCompleted
        End If
        Me.InvokeAsync("GetAppModulesHH", New Object() {appName}, Me.GetAppModulesHHOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAppModulesHHOperationCompleted(ByVal arg As Object)
        ' Raises GetAppModulesHHCompleted only when at least one handler is attached.
        If (Not (Me.GetAppModulesHHCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetAppModulesHHCompleted(Me, New GetAppModulesHHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the other HH queries, this one returns a plain String read from the response element.
    ''' version is sent as a string here, not as numbers.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/GetUpgradeDscHH", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUpgradeDscHH(ByVal appName As String, ByVal moduleName As String, ByVal version As String) As String
        Dim results() As Object = Me.Invoke("GetUpgradeDscHH", New Object() {appName, moduleName, version})
        ' CType to String leaves a nil reply as Nothing, so callers should handle Nothing as well
        ' as empty text.
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetUpgradeDscHH(ByVal appName As String, ByVal moduleName As String, ByVal version As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUpgradeDscHH", New Object() {appName, moduleName, version}, callback, asyncState)
    End Function
    
    Public Function EndGetUpgradeDscHH(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetUpgradeDscHHAsync(ByVal appName As String, ByVal moduleName As String, ByVal version As String)
        Me.GetUpgradeDscHHAsync(appName, moduleName, version, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState flows back unchanged in GetUpgradeDscHHCompletedEventArgs for matching replies to
    ''' requests.
    ''' </summary>
    Public Overloads Sub GetUpgradeDscHHAsync(ByVal appName As String, ByVal moduleName As String, ByVal version As String, ByVal userState As Object)
        If (Me.GetUpgradeDscHHOperationCompleted Is Nothing) Then
            Me.GetUpgradeDscHHOperationCompleted = AddressOf Me.OnGetUpgradeDscHHOperationCompleted
        End If
        Me.InvokeAsync("GetUpgradeDscHH", New Object() {appName, moduleName, version}, Me.GetUpgradeDscHHOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUpgradeDscHHOperationCompleted(ByVal arg As Object)
        ' As in the other completion methods, the args are only built when a handler is attached.
        If (Not (Me.GetUpgradeDscHHCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUpgradeDscHHCompleted(Me, New GetUpgradeDscHHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Counterpart of GetUpdateInfoHH without the suffix. The version travels as three Integers,
    ''' maj, min and bld, instead of the numeroVersion string, and no architecture is sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/GetUpdateInfo", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUpdateInfo(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer) As UpdateInfo
        ' The Integers are boxed into the Object array and serialized as int elements. The order
        ' appName, moduleName, maj, min, bld must match the parameters.
        Dim results() As Object = Me.Invoke("GetUpdateInfo", New Object() {appName, moduleName, maj, min, bld})
        Return CType(results(0),UpdateInfo)
    End Function
    
    Public Function BeginGetUpdateInfo(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUpdateInfo", New Object() {appName, moduleName, maj, min, bld}, callback, asyncState)
    End Function
    
    Public Function EndGetUpdateInfo(ByVal asyncResult As System.IAsyncResult) As UpdateInfo
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateInfo)
    End Function
    
    Public Overloads Sub GetUpdateInfoAsync(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer)
        Me.GetUpdateInfoAsync(appName, moduleName, maj, min, bld, Nothing)
    End Sub
    
    ''' <summary>
    ''' Lazily creates the GetUpdateInfo completion delegate, then sends the five values in the same
    ''' order as the blocking call.
    ''' </summary>
    Public Overloads Sub GetUpdateInfoAsync(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer, ByVal userState As Object)
        If (Me.GetUpdateInfoOperationCompleted Is Nothing) Then
            Me.GetUpdateInfoOperationCompleted = AddressOf Me.OnGetUpdateInfoOperationCompleted
        End If
        Me.InvokeAsync("GetUpdateInfo", New Object() {appName, moduleName, maj, min, bld}, Me.GetUpdateInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUpdateInfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUpdateInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUpdateInfoCompleted(Me, New GetUpdateInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same two arguments as GetUpgradesInfoHH but uses its own SOAPAction and element
    ''' name, so the server receives it as a separate operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/GetUpgradesInfo", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUpgradesInfo(ByVal appName As String, ByVal moduleName As String) As UpdateInfo
        Dim results() As Object = Me.Invoke("GetUpgradesInfo", New Object() {appName, moduleName})
        Return CType(results(0),UpdateInfo)
    End Function
    
    Public Function BeginGetUpgradesInfo(ByVal appName As String, ByVal moduleName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUpgradesInfo", New Object() {appName, moduleName}, callback, asyncState)
    End Function
    
    Public Function EndGetUpgradesInfo(ByVal asyncResult As System.IAsyncResult) As UpdateInfo
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateInfo)
    End Function
    
    Public Overloads Sub GetUpgradesInfoAsync(ByVal appName As String, ByVal moduleName As String)
        Me.GetUpgradesInfoAsync(appName, moduleName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Reuses the cached GetUpgradesInfo delegate after the first call.
    ''' </summary>
    Public Overloads Sub GetUpgradesInfoAsync(ByVal appName As String, ByVal moduleName As String, ByVal userState As Object)
        If (Me.GetUpgradesInfoOperationCompleted Is Nothing) Then
            Me.GetUpgradesInfoOperationCompleted = AddressOf Me.OnGetUpgradesInfoOperationCompleted
        End If
        Me.InvokeAsync("GetUpgradesInfo", New Object() {appName, moduleName}, Me.GetUpgradesInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUpgradesInfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUpgradesInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUpgradesInfoCompleted(Me, New GetUpgradesInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no arguments. The request is the bare GetApplications element, and the reply is an
    ''' UpdateInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/GetApplications", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetApplications() As UpdateInfo
        ' New Object(-1) {} is a zero-length array in Visual Basic (upper bound -1), so the
        ' request element is sent with no children.
        Dim results() As Object = Me.Invoke("GetApplications", New Object(-1) {})
        Return CType(results(0),UpdateInfo)
    End Function
    
    Public Function BeginGetApplications(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetApplications", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetApplications(ByVal asyncResult As System.IAsyncResult) As UpdateInfo
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateInfo)
    End Function
    
    Public Overloads Sub GetApplicationsAsync()
        Me.GetApplicationsAsync(Nothing)
    End Sub
    
    Public Overloads Sub GetApplicationsAsync(ByVal userState As Object)
        If (Me.GetApplicationsOperationCompleted Is Nothing) Then
            Me.GetApplicationsOperationCompleted = AddressOf Me.OnGetApplicationsOperationCompleted
        End If
        ' The same empty argument array is used for the non-blocking form.
        Me.InvokeAsync("GetApplications", New Object(-1) {}, Me.GetApplicationsOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetApplicationsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetApplicationsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetApplicationsCompleted(Me, New GetApplicationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends appName to the operation without the suffix. It mirrors GetAppModulesHH, but with its
    ''' own SOAPAction.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/GetAppModules", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetAppModules(ByVal appName As String) As UpdateInfo
        Dim results() As Object = Me.Invoke("GetAppModules", New Object() {appName})
        Return CType(results(0),UpdateInfo)
    End Function
    
    Public Function BeginGetAppModules(ByVal appName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetAppModules", New Object() {appName}, callback, asyncState)
    End Function
    
    Public Function EndGetAppModules(ByVal asyncResult As System.IAsyncResult) As UpdateInfo
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UpdateInfo)
    End Function
    
    Public Overloads Sub GetAppModulesAsync(ByVal appName As String)
        Me.GetAppModulesAsync(appName, Nothing)
    End Sub
    
    Public Overloads Sub GetAppModulesAsync(ByVal appName As String, ByVal userState As Object)
        If (Me.GetAppModulesOperationCompleted Is Nothing) Then
            Me.GetAppModulesOperationCompleted = AddressOf Me.OnGetAppModulesOperationCompleted
        End If
        ' Starts the non-blocking GetAppModules request with the cached delegate.
        Me.InvokeAsync("GetAppModules", New Object() {appName}, Me.GetAppModulesOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetAppModulesOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAppModulesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetAppModulesCompleted(Me, New GetAppModulesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns a String like GetUpgradeDscHH, sending appName, moduleName and version as three
    ''' string elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/GetUpgradeDsc", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUpgradeDsc(ByVal appName As String, ByVal moduleName As String, ByVal version As String) As String
        Dim results() As Object = Me.Invoke("GetUpgradeDsc", New Object() {appName, moduleName, version})
        Return CType(results(0),String)
    End Function
    
    Public Function BeginGetUpgradeDsc(ByVal appName As String, ByVal moduleName As String, ByVal version As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUpgradeDsc", New Object() {appName, moduleName, version}, callback, asyncState)
    End Function
    
    Public Function EndGetUpgradeDsc(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A nil reply becomes Nothing after the String cast.
        Return CType(results(0),String)
    End Function
    
    Public Overloads Sub GetUpgradeDscAsync(ByVal appName As String, ByVal moduleName As String, ByVal version As String)
        Me.GetUpgradeDscAsync(appName, moduleName, version, Nothing)
    End Sub
    
    Public Overloads Sub GetUpgradeDscAsync(ByVal appName As String, ByVal moduleName As String, ByVal version As String, ByVal userState As Object)
        If (Me.GetUpgradeDscOperationCompleted Is Nothing) Then
            Me.GetUpgradeDscOperationCompleted = AddressOf Me.OnGetUpgradeDscOperationCompleted
        End If
        Me.InvokeAsync("GetUpgradeDsc", New Object() {appName, moduleName, version}, Me.GetUpgradeDscOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetUpgradeDscOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetUpgradeDscCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetUpgradeDscCompleted(Me, New GetUpgradeDscCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' SoapHeaderAttribute makes the protocol read AuthenticationValue and write it into the SOAP
    ''' header of this request. The method returns the server's Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/AddApplication", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AddApplication(ByVal appName As String, ByVal pathSetup As String) As Boolean
        Dim results() As Object = Me.Invoke("AddApplication", New Object() {appName, pathSetup})
        ' CType of a nil result to Boolean yields False, so a False return looks the same whether
        ' the server answered False or sent no value.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginAddApplication(ByVal appName As String, ByVal pathSetup As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddApplication", New Object() {appName, pathSetup}, callback, asyncState)
    End Function
    
    Public Function EndAddApplication(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub AddApplicationAsync(ByVal appName As String, ByVal pathSetup As String)
        Me.AddApplicationAsync(appName, pathSetup, Nothing)
    End Sub
    
    Public Overloads Sub AddApplicationAsync(ByVal appName As String, ByVal pathSetup As String, ByVal userState As Object)
        If (Me.AddApplicationOperationCompleted Is Nothing) Then
            Me.AddApplicationOperationCompleted = AddressOf Me.OnAddApplicationOperationCompleted
        End If
        ' The Async form sends the same header, because the attribute sits on the method that
        ' InvokeAsync looks up by name.
        Me.InvokeAsync("AddApplication", New Object() {appName, pathSetup}, Me.AddApplicationOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddApplicationOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddApplicationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddApplicationCompleted(Me, New AddApplicationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends eight values in this order: application and module names, maj, min and bld, then
    ''' subject, description and setupPath. The reply is the server's Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/AddVersion", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AddVersion(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer, ByVal subject As String, ByVal description As String, ByVal setupPath As String) As Boolean
        ' The array must keep the parameter order. The three Integers sit between the names and
        ' the three strings.
        Dim results() As Object = Me.Invoke("AddVersion", New Object() {appName, moduleName, maj, min, bld, subject, description, setupPath})
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginAddVersion(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer, ByVal subject As String, ByVal description As String, ByVal setupPath As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AddVersion", New Object() {appName, moduleName, maj, min, bld, subject, description, setupPath}, callback, asyncState)
    End Function
    
    Public Function EndAddVersion(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub AddVersionAsync(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer, ByVal subject As String, ByVal description As String, ByVal setupPath As String)
        Me.AddVersionAsync(appName, moduleName, maj, min, bld, subject, description, setupPath, Nothing)
    End Sub
    
    Public Overloads Sub AddVersionAsync(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer, ByVal subject As String, ByVal description As String, ByVal setupPath As String, ByVal userState As Object)
        If (Me.AddVersionOperationCompleted Is Nothing) Then
            Me.AddVersionOperationCompleted = AddressOf Me.OnAddVersionOperationCompleted
        End If
        ' The Async form uses the same eight-value order, with userState passed separately.
        Me.InvokeAsync("AddVersion", New Object() {appName, moduleName, maj, min, bld, subject, description, setupPath}, Me.AddVersionOperationCompleted, userState)
    End Sub
    
    Private Sub OnAddVersionOperationCompleted(ByVal arg As Object)
        If (Not (Me.AddVersionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AddVersionCompleted(Me, New AddVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Names the existing version by maj, min and bld and gives its replacement as newMaj, newMin
    ''' and newBld, plus subject, description and setupPath. It carries the AuthenticationValue
    ''' header. The order of the two attributes does not matter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/EditVersion", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function EditVersion(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer, ByVal newMaj As Integer, ByVal newMin As Integer, ByVal newBld As Integer, ByVal subject As String, ByVal description As String, ByVal setupPath As String) As Boolean
        ' Eleven values. The old triple must come before the new triple, as in the parameter list,
        ' because both are Integers and a swap would still serialize without complaint.
        Dim results() As Object = Me.Invoke("EditVersion", New Object() {appName, moduleName, maj, min, bld, newMaj, newMin, newBld, subject, description, setupPath})
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginEditVersion(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer, ByVal newMaj As Integer, ByVal newMin As Integer, ByVal newBld As Integer, ByVal subject As String, ByVal description As String, ByVal setupPath As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("EditVersion", New Object() {appName, moduleName, maj, min, bld, newMaj, newMin, newBld, subject, description, setupPath}, callback, asyncState)
    End Function
    
    Public Function EndEditVersion(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub EditVersionAsync(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer, ByVal newMaj As Integer, ByVal newMin As Integer, ByVal newBld As Integer, ByVal subject As String, ByVal description As String, ByVal setupPath As String)
        Me.EditVersionAsync(appName, moduleName, maj, min, bld, newMaj, newMin, newBld, subject, description, setupPath, Nothing)
    End Sub
    
    Public Overloads Sub EditVersionAsync(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer, ByVal newMaj As Integer, ByVal newMin As Integer, ByVal newBld As Integer, ByVal subject As String, ByVal description As String, ByVal setupPath As String, ByVal userState As Object)
        If (Me.EditVersionOperationCompleted Is Nothing) Then
            Me.EditVersionOperationCompleted = AddressOf Me.OnEditVersionOperationCompleted
        End If
        ' Sends the same eleven values without blocking. The outcome arrives through
        ' EditVersionCompleted.
        Me.InvokeAsync("EditVersion", New Object() {appName, moduleName, maj, min, bld, newMaj, newMin, newBld, subject, description, setupPath}, Me.EditVersionOperationCompleted, userState)
    End Sub
    
    Private Sub OnEditVersionOperationCompleted(ByVal arg As Object)
        If (Not (Me.EditVersionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent EditVersionCompleted(Me, New EditVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Renames appName to newAppName and sends setupURL, with the AuthenticationValue header
    ''' attached. It returns the server's Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/EditApplication", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function EditApplication(ByVal appName As String, ByVal newAppName As String, ByVal setupURL As String) As Boolean
        ' The order appName, newAppName, setupURL must match the parameters, because all three are
        ' strings and a swap would go unnoticed here.
        Dim results() As Object = Me.Invoke("EditApplication", New Object() {appName, newAppName, setupURL})
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginEditApplication(ByVal appName As String, ByVal newAppName As String, ByVal setupURL As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("EditApplication", New Object() {appName, newAppName, setupURL}, callback, asyncState)
    End Function
    
    Public Function EndEditApplication(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub EditApplicationAsync(ByVal appName As String, ByVal newAppName As String, ByVal setupURL As String)
        Me.EditApplicationAsync(appName, newAppName, setupURL, Nothing)
    End Sub
    
    Public Overloads Sub EditApplicationAsync(ByVal appName As String, ByVal newAppName As String, ByVal setupURL As String, ByVal userState As Object)
        If (Me.EditApplicationOperationCompleted Is Nothing) Then
            Me.EditApplicationOperationCompleted = AddressOf Me.OnEditApplicationOperationCompleted
        End If
        Me.InvokeAsync("EditApplication", New Object() {appName, newAppName, setupURL}, Me.EditApplicationOperationCompleted, userState)
    End Sub
    
    Private Sub OnEditApplicationOperationCompleted(ByVal arg As Object)
        If (Not (Me.EditApplicationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent EditApplicationCompleted(Me, New EditApplicationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Names the version to remove by application, module, maj, min and bld. It sends the
    ''' AuthenticationValue header.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/DeleteVersion", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
    Public Function DeleteVersion(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer) As Boolean
        ' Five values in parameter order. The cast turns a nil reply into False.
        Dim results() As Object = Me.Invoke("DeleteVersion", New Object() {appName, moduleName, maj, min, bld})
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteVersion(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteVersion", New Object() {appName, moduleName, maj, min, bld}, callback, asyncState)
    End Function
    
    Public Function EndDeleteVersion(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub DeleteVersionAsync(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer)
        Me.DeleteVersionAsync(appName, moduleName, maj, min, bld, Nothing)
    End Sub
    
    Public Overloads Sub DeleteVersionAsync(ByVal appName As String, ByVal moduleName As String, ByVal maj As Integer, ByVal min As Integer, ByVal bld As Integer, ByVal userState As Object)
        If (Me.DeleteVersionOperationCompleted Is Nothing) Then
            Me.DeleteVersionOperationCompleted = AddressOf Me.OnDeleteVersionOperationCompleted
        End If
        Me.InvokeAsync("DeleteVersion", New Object() {appName, moduleName, maj, min, bld}, Me.DeleteVersionOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteVersionOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteVersionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteVersionCompleted(Me, New DeleteVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Removes the named application. AuthenticationValue goes in the SOAP header.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pelvenex.com.ar/DeleteApplication", RequestNamespace:="http://www.pelvenex.com.ar", ResponseNamespace:="http://www.pelvenex.com.ar", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteApplication(ByVal appName As String) As Boolean
        ' The single appName element makes up the entire request body.
        Dim results() As Object = Me.Invoke("DeleteApplication", New Object() {appName})
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteApplication(ByVal appName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteApplication", New Object() {appName}, callback, asyncState)
    End Function
    
    Public Function EndDeleteApplication(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    Public Overloads Sub DeleteApplicationAsync(ByVal appName As String)
        Me.DeleteApplicationAsync(appName, Nothing)
    End Sub
    
    Public Overloads Sub DeleteApplicationAsync(ByVal appName As String, ByVal userState As Object)
        If (Me.DeleteApplicationOperationCompleted Is Nothing) Then
            Me.DeleteApplicationOperationCompleted = AddressOf Me.OnDeleteApplicationOperationCompleted
        End If
        ' Starts the delete without blocking. The result, fault or cancellation comes back through
        ' DeleteApplicationCompleted.
        Me.InvokeAsync("DeleteApplication", New Object() {appName}, Me.DeleteApplicationOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteApplicationOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteApplicationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DeleteApplicationCompleted(Me, New DeleteApplicationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Stops a pending Async call that was started with the same userState. Its Completed event
    ''' then fires with Cancelled set to True. Calls made through Invoke or Begin/End are not
    ''' tracked by userState.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Treats an endpoint as local only when its host is localhost, compared without regard to
    ''' case, and its port is 1024 or higher. Example: localhost on port 8080 gives True. localhost
    ''' on the default port 80 gives False, and so does any other host on any port.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Nothing or the empty string counts as not local, which also keeps them away from the Uri
        ' constructor below.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' A relative or malformed string makes the Uri constructor throw UriFormatException. The
        ' Url setter parses the new value only when the old endpoint is local and the credential
        ' choice was automatic, because AndAlso stops at the first False.
        Dim wsUri As System.Uri = New System.Uri(url)
        ' Port reports the scheme's default when the URL names none, 80 for http, so a localhost
        ' URL without a port is not treated as local.
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class
