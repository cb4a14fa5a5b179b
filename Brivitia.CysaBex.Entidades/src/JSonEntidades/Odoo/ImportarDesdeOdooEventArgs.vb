' Carries progress information for an import from the remote service through three event-argument
' classes. Each class adds fields to its base. ImportarDesdeOdooEventArgs names the endpoint, the
' method, a stage text and the uploaded total. AvanceDesdeOdooEventArgs adds the current record
' number, the success and error counts and the current record's data.
' ErrorImportarDesdeOdooEventArgs adds the exception and an identifier for the failing record.
' Each constructor passes the shared fields up to its base before setting its own.
Namespace JSonEntidades.Odoo
    Public Class ImportarDesdeOdooEventArgs
        Inherits System.EventArgs

        Public Property Endpoint As OdooEndpoints
        Public Property Metodo As OdooMetodos

        ''' <summary>
        ''' Etapa del proceso de ImportarDesdeOdoo, autoexplicable
        ''' </summary>
        Public Property EtapaProceso As String
        ''' <summary>
        ''' Kept in the base class, so every stage, progress and error event reports the same total.
        ''' </summary>
        Public Property TotalRegistrosSubidos As Long

        Public Sub New(endpoint As OdooEndpoints, metodo As OdooMetodos, etapa As String, totalRegistrosSubidos As Long)
            Me.Endpoint = endpoint
            Me.Metodo = metodo
            Me.EtapaProceso = etapa
            Me.TotalRegistrosSubidos = totalRegistrosSubidos
        End Sub
    End Class

    Public Class AvanceDesdeOdooEventArgs
        Inherits ImportarDesdeOdooEventArgs

        ''' <summary>
        ''' Numero del registro que se esta procesando actualmente
        ''' </summary>
        Public Property RegistrosActual As Long
        Public Property TotalRegistrosExitosos As Long
        Public Property TotalRegistrosError As Long
        Public Property DatosRegistrosActual As String

        Public Sub New(endpoint As OdooEndpoints, metodo As OdooMetodos, etapa As String, totalRegistrosSubidos As Long, registrosActual As Long, totalRegistrosExitosos As Long, totalRegistrosError As Long, datosRegistrosActual As String)
            MyBase.New(endpoint, metodo, etapa, totalRegistrosSubidos)
            Me.RegistrosActual = registrosActual
            Me.TotalRegistrosExitosos = totalRegistrosExitosos
            Me.TotalRegistrosError = totalRegistrosError
            Me.DatosRegistrosActual = datosRegistrosActual
        End Sub
    End Class

    Public Class ErrorImportarDesdeOdooEventArgs
        Inherits AvanceDesdeOdooEventArgs

        ''' <summary>
        ''' This is an ordinary property of this class, set only from the constructor argument, and
        ''' it is unrelated to Exception.InnerException.
        ''' </summary>
        Public Property InnerException As Exception
        Public Property IdentificacionRegistro As String

        Public Sub New(endpoint As OdooEndpoints, metodo As OdooMetodos, etapa As String, totalRegistrosSubidos As Long, totalRegistrosExitosos As Long, totalRegistrosConError As Long, registrosActual As Long, datosRegistrosActual As String, innerException As Exception, identificacionRegistro As String)
            MyBase.New(endpoint, metodo, etapa, totalRegistrosSubidos, registrosActual, totalRegistrosExitosos, totalRegistrosConError, datosRegistrosActual)
            Me.InnerException = innerException
            Me.IdentificacionRegistro = identificacionRegistro
        End Sub
    End Class
End Namespace
