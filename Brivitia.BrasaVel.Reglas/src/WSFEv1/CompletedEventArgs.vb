Option Strict Off
Option Explicit On

Namespace WSFEv1
    ''' <summary>
    ''' What an asynchronous WSFEv1 call ends with: Result is the service's answer (reading it throws the
    ''' call's error, if any).
    ''' </summary>
    Public Class CompletedEventArgs(Of T)
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the values the asynchronous invoke handed back. Only element 0 is read, as the
        ''' operation's return value.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only this assembly builds these arguments. It passes in the invoke's results
        ''' together with the error, the cancel flag and the caller's state token.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the exception, the cancelled flag and userState, and
            ' RaiseExceptionIfNecessary later decides from them whether to throw.
            MyBase.New(exception, cancelled, userState)
            ' The array reference is stored as given and nothing in it is checked until Result is
            ' read.
            Me.results = results
        End Sub

        ''' <summary>
        ''' The value of a finished call, typed per operation by the subclasses below.
        ''' </summary>
        Public ReadOnly Property Result() As T
            Get
                ' Throws InvalidOperationException if the call was cancelled, or
                ' TargetInvocationException wrapping Error if it failed. Check Cancelled and Error
                ' first to read Result without a throw.
                Me.RaiseExceptionIfNecessary()
                ' CType throws InvalidCastException if element 0 is not a T, and an empty array
                ' throws IndexOutOfRangeException. A Nothing element gives Nothing.
                Return CType(Me.results(0), T)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Each subclass here only fixes T to one operation's response type and hands all four
    ''' arguments unchanged to the generic constructor, so Result behaves the same way in all of
    ''' them.
    ''' </summary>
    Public Class FECAEAConsultarCompletedEventArgs
        Inherits CompletedEventArgs(Of FECAEAGetResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Result is a FECAEAResponse, which carries only the Errors array.
    ''' </summary>
    Public Class FECAEARegInformativoCompletedEventArgs
        Inherits CompletedEventArgs(Of FECAEAResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Result is a FECAEASinMovConsResponse, holding only the service's errors.
    ''' </summary>
    Public Class FECAEASinMovimientoConsultarCompletedEventArgs
        Inherits CompletedEventArgs(Of FECAEASinMovConsResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Result is a FECAEASinMovResponse, holding only the service's errors.
    ''' </summary>
    Public Class FECAEASinMovimientoInformarCompletedEventArgs
        Inherits CompletedEventArgs(Of FECAEASinMovResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Shares FECAEAGetResponse with FECAEAConsultarCompletedEventArgs, so the two results have the
    ''' same type while the argument classes stay separate per operation.
    ''' </summary>
    Public Class FECAEASolicitarCompletedEventArgs
        Inherits CompletedEventArgs(Of FECAEAGetResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Result is the FECAEResponse of a CAE request: per-document details in FeDetResp, plus
    ''' Errors.
    ''' </summary>
    Public Class FECAESolicitarCompletedEventArgs
        Inherits CompletedEventArgs(Of FECAEResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Result is a FECompConsultaResponse, holding only the service's errors.
    ''' </summary>
    Public Class FECompConsultarCompletedEventArgs
        Inherits CompletedEventArgs(Of FECompConsultaResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Result is a FERegXReqResponse, holding only the service's errors.
    ''' </summary>
    Public Class FECompTotXRequestCompletedEventArgs
        Inherits CompletedEventArgs(Of FERegXReqResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Result is a FERecuperaLastCbteResponse, giving a number (CbteNro) for the sales point and
    ''' document type that were sent, plus Errors.
    ''' </summary>
    Public Class FECompUltimoAutorizadoCompletedEventArgs
        Inherits CompletedEventArgs(Of FERecuperaLastCbteResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Result is a DummyResponse, which holds the three server strings the connectivity check
    ''' returns.
    ''' </summary>
    Public Class FEDummyCompletedEventArgs
        Inherits CompletedEventArgs(Of DummyResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' This and the parameter classes below resolve to response types from Respuestas.vb that map
    ''' only Errors, so their Result shows nothing but the errors returned.
    ''' </summary>
    Public Class FEParamGetCotizacionCompletedEventArgs
        Inherits CompletedEventArgs(Of FECotizacionResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class FEParamGetPtosVentaCompletedEventArgs
        Inherits CompletedEventArgs(Of FEPtoVentaResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class FEParamGetTiposCbteCompletedEventArgs
        Inherits CompletedEventArgs(Of CbteTipoResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class FEParamGetTiposConceptoCompletedEventArgs
        Inherits CompletedEventArgs(Of ConceptoTipoResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class FEParamGetTiposIvaCompletedEventArgs
        Inherits CompletedEventArgs(Of IvaTipoResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class FEParamGetTiposMonedasCompletedEventArgs
        Inherits CompletedEventArgs(Of MonedaResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class FEParamGetTiposOpcionalCompletedEventArgs
        Inherits CompletedEventArgs(Of OpcionalTipoResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Class FEParamGetTiposTributosCompletedEventArgs
        Inherits CompletedEventArgs(Of FETributoResponse)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class
End Namespace
