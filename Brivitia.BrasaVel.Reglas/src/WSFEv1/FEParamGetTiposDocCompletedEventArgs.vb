' Carries the outcome of an asynchronous document-type query to its completion handler, keeping
' the raw reply array and exposing its first element as a typed response.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WSFEv1
    <System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Class FEParamGetTiposDocCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply values in the order the call returned them; only index 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As DocTipoResponse
            Get
                ' Throws the stored exception, wrapped, or an InvalidOperationException if the
                ' call was cancelled, before any reply is read.
                Me.RaiseExceptionIfNecessary
                ' Yields Nothing if the first element is Nothing; a differently typed element
                ' raises an InvalidCastException.
                Return CType(Me.results(0),DocTipoResponse)
            End Get
        End Property
    End Class
End Namespace
