Namespace ServiciosRest.TiendasWeb

    ''' <summary>
    ''' Aviso de fin de un proceso de sincronización: su mensaje y los totales de registros
    ''' tratados, grabados y con error.
    ''' </summary>
    Public Class ProcesoFinalizadoEventArgs
        Inherits System.EventArgs

        Public Property Mensaje As String
        Public Property TotalRegistros As Integer
        Public Property TotalRegistrosExitosos As Integer
        Public Property TotalRegistrosError As Integer

        Public Sub New(ByVal mensaje As String, ByVal totalRegistros As Integer, ByVal totalRegistrosExitosos As Integer, ByVal totalRegistrosError As Integer)
            Me.Mensaje = mensaje
            Me.TotalRegistros = totalRegistros
            Me.TotalRegistrosExitosos = totalRegistrosExitosos
            Me.TotalRegistrosError = totalRegistrosError
        End Sub

    End Class

End Namespace
