' Defines the client-side data types and asynchronous completion arguments for a SOAP web service
' that reports application updates and manages applications and versions. Authentication is a SOAP
' header that carries a user name and password, and UpdateInfo is the structured reply that most
' query operations return. Each completed-event arguments class holds the raw results array from
' an asynchronous call. It exposes element zero as a typed Result, and only after the base class
' confirms that the call neither failed nor was cancelled. Option Explicit On requires every
' variable to be declared, while Option Strict Off permits implicit narrowing and late binding in
' this file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelvenex.com.ar"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.pelvenex.com.ar", IsNullable:=false)>  _
Partial Public Class Authentication
    Inherits System.Web.Services.Protocols.SoapHeader
    
    ''' <summary>
    ''' Backs User and is stored exactly as assigned, with no trimming or validation, so a Nothing
    ''' value stays Nothing and the XML serializer omits that element from the header.
    ''' </summary>
    Private userField As String
    
    ''' <summary>
    ''' Backs Password, which is kept and serialized the same way as the user value; this class
    ''' applies no encoding or hashing of its own.
    ''' </summary>
    Private passwordField As String
    
    ''' <summary>
    ''' Collects any XML attributes on the header element that match no declared member, so they
    ''' survive deserialization and are written back out on serialization; Nothing means there were
    ''' none.
    ''' </summary>
    Private anyAttrField() As System.Xml.XmlAttribute
    
    '''<remarks/>
    Public Property User() As String
        Get
            Return Me.userField
        End Get
        Set
            ' Assignment has no checks, so whatever value was set last is the one that gets
            ' serialized into the header.
            Me.userField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Password() As String
        Get
            Return Me.passwordField
        End Get
        Set
            ' A plain store, so an empty string and Nothing are kept as distinct values here.
            Me.passwordField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            ' Returns the same array instance rather than a copy, so element changes made by a
            ' caller show through this header.
            Return Me.anyAttrField
        End Get
        Set
            Me.anyAttrField = value
        End Set
    End Property
End Class

'''<remarks/>
<Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelvenex.com.ar")>  _
Partial Public Class UpdateInfo
    
    ''' <summary>
    ''' Backs AppUrl; like every field in this class it is filled independently by deserialization,
    ''' and nothing here ties it to Url.
    ''' </summary>
    Private appUrlField As String
    
    ''' <summary>
    ''' Backs Url, a separate string from AppUrl, and neither property reads or changes the other.
    ''' </summary>
    Private urlField As String
    
    ''' <summary>
    ''' Defaults to False, so a response that omits this element deserializes as not available.
    ''' </summary>
    Private isAvailableField As Boolean
    
    ''' <summary>
    ''' Kept as a string, so any ordering or comparison of versions has to be done by the caller.
    ''' </summary>
    Private newVersionField As String
    
    ''' <summary>
    ''' A DataSet serializes its own schema along with its rows, so the tables in a reply can be
    ''' rebuilt without a matching typed class on this side.
    ''' </summary>
    Private dsUpgradesField As System.Data.DataSet
    
    ''' <summary>
    ''' Backs ErrorMessage; no rule here links it to IsAvailable, so callers must check each value
    ''' on its own.
    ''' </summary>
    Private errorMessageField As String
    
    '''<remarks/>
    Public Property AppUrl() As String
        Get
            Return Me.appUrlField
        End Get
        Set
            ' Stores the value without validating it as a URL.
            Me.appUrlField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Url() As String
        Get
            Return Me.urlField
        End Get
        Set
            Me.urlField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IsAvailable() As Boolean
        Get
            Return Me.isAvailableField
        End Get
        Set
            ' A plain flag with no side effects, so setting it does not alter the other fields.
            Me.isAvailableField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NewVersion() As String
        Get
            Return Me.newVersionField
        End Get
        Set
            Me.newVersionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property dsUpgrades() As System.Data.DataSet
        Get
            ' Returns the held DataSet reference itself, so edits to its tables change the data
            ' this object carries.
            Return Me.dsUpgradesField
        End Get
        Set
            Me.dsUpgradesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ErrorMessage() As String
        Get
            Return Me.errorMessageField
        End Get
        Set
            ' Stores Nothing as-is, which the serializer then leaves out of the XML.
            Me.errorMessageField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetUpdateInfoHHCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the decoded return values of the finished call; only index zero is ever read, as the
    ''' operation's single return value.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code inside this assembly can construct it; it simply keeps the array for
    ''' later reads of Result.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class keeps Error, Cancelled and UserState, which later decide whether Result
        ' may be read at all.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As UpdateInfo
        Get
            ' Throws InvalidOperationException if the call was cancelled, or a
            ' TargetInvocationException wrapping Error if it failed, so results is touched only
            ' after success.
            Me.RaiseExceptionIfNecessary
            ' CType on Nothing yields Nothing for a class type; an empty array would raise
            ' IndexOutOfRangeException here instead.
            Return CType(Me.results(0),UpdateInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetUpgradesInfoHHCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Receives the results array as passed in, without copying it.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As UpdateInfo
        Get
            ' Must run before the array is indexed, because a failed or cancelled call may have
            ' left results unusable.
            Me.RaiseExceptionIfNecessary
            ' Returns the reply as an UpdateInfo, so a handler reads IsAvailable or ErrorMessage
            ' from it rather than from the event arguments.
            Return CType(Me.results(0),UpdateInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetApplicationsHHCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The userState handed in here comes back unchanged through UserState, letting one handler
    ''' tell concurrent calls apart.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As UpdateInfo
        Get
            ' Reading Result from a failed call surfaces its error as an exception, so handlers
            ' that only want to log the failure should check Error first.
            Me.RaiseExceptionIfNecessary
            ' Element zero of the results is cast to UpdateInfo, the same reply type used by the
            ' other query operations.
            Return CType(Me.results(0),UpdateInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetAppModulesHHCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Keeps the array reference as given; any later change to that array by its creator would also
    ''' be seen here.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As UpdateInfo
        Get
            ' Guards the read the same way as the other completion classes, throwing for cancelled
            ' or failed calls.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),UpdateInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetUpgradeDscHHCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Ensures the string is read only from a call that completed successfully.
            Me.RaiseExceptionIfNecessary
            ' Casting Nothing to String gives Nothing, so a missing reply reads as Nothing rather
            ' than an empty string.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetUpdateInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same layout as the other completion classes: one results array with the return value at
    ''' index zero.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As UpdateInfo
        Get
            ' Throws before indexing when Cancelled is True, even if a result had been stored.
            Me.RaiseExceptionIfNecessary
            ' An element that holds some other type would throw InvalidCastException here.
            Return CType(Me.results(0),UpdateInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetUpgradesInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As UpdateInfo
        Get
            ' Checks the outcome of the call before results is read.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),UpdateInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetApplicationsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As UpdateInfo
        Get
            ' Raises the stored failure to the caller of Result rather than returning a partial
            ' value.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),UpdateInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetAppModulesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As UpdateInfo
        Get
            ' The same guard as the other completion classes, so a cancelled call never yields an
            ' UpdateInfo.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),UpdateInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetUpgradeDscCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Reading Result inside a handler for a cancelled call throws, so check Cancelled
            ' first when that case is expected.
            Me.RaiseExceptionIfNecessary
            ' Returns the string at index zero unchanged.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AddApplicationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the results of a call whose return value is a Boolean.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for failed or cancelled calls, so a handler never confuses a transport error
            ' with a False reply.
            Me.RaiseExceptionIfNecessary
            ' Converting Nothing to Boolean gives False, so an absent value reads as False rather
            ' than throwing.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AddVersionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' The check must come first, because once a call fails the array may not hold a
            ' Boolean at index zero.
            Me.RaiseExceptionIfNecessary
            ' With Option Strict Off this conversion can also accept non-Boolean objects that
            ' convert, such as the string "True".
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class EditVersionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Reads the outcome only after confirming the call succeeded.
            Me.RaiseExceptionIfNecessary
            ' The Boolean at index zero is the service's success flag for this operation.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class EditApplicationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' A failed call surfaces here as an exception wrapping Error, not as a False result.
            Me.RaiseExceptionIfNecessary
            ' Nothing in the array converts to False here.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class DeleteVersionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Guards against reading results from a cancelled or failed call.
            Me.RaiseExceptionIfNecessary
            ' Returns the Boolean reply; the cast is the only processing done on it.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class DeleteApplicationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' This last completion class uses the same guard as the others, so its handlers follow
            ' the same rule: inspect Error and Cancelled, or expect an exception from Result.
            Me.RaiseExceptionIfNecessary
            ' Index zero again holds the single Boolean return value, and Nothing converts to
            ' False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub GetUpdateInfoHHCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdateInfoHHCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub GetUpgradesInfoHHCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpgradesInfoHHCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub GetApplicationsHHCompletedEventHandler(ByVal sender As Object, ByVal e As GetApplicationsHHCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub GetAppModulesHHCompletedEventHandler(ByVal sender As Object, ByVal e As GetAppModulesHHCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub GetUpgradeDscHHCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpgradeDscHHCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub GetUpdateInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdateInfoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub GetUpgradesInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpgradesInfoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub GetApplicationsCompletedEventHandler(ByVal sender As Object, ByVal e As GetApplicationsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub GetAppModulesCompletedEventHandler(ByVal sender As Object, ByVal e As GetAppModulesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub GetUpgradeDscCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpgradeDscCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub AddApplicationCompletedEventHandler(ByVal sender As Object, ByVal e As AddApplicationCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub AddVersionCompletedEventHandler(ByVal sender As Object, ByVal e As AddVersionCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub EditVersionCompletedEventHandler(ByVal sender As Object, ByVal e As EditVersionCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub EditApplicationCompletedEventHandler(ByVal sender As Object, ByVal e As EditApplicationCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub DeleteVersionCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteVersionCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
Public Delegate Sub DeleteApplicationCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteApplicationCompletedEventArgs)
