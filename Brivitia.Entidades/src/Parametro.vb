''' <summary>
''' Parámetro del sistema (tabla Parametros): clave, descripción, valor y categoría, por empresa.
''' Todos los valores se guardan como texto.
''' </summary>
<Serializable()>
Public Class Parametro
    Inherits Entidad

    Public Property IdEmpresa As Integer
    Public Property IdParametro As String
    Public Property DescripcionParametro As String
    Public Property ValorParametro As String
    Public Property CategoriaParametro As String

    ''' <summary>
    ''' Claves de parámetros; el nombre (ToString) es la clave guardada.
    ''' </summary>
    Public Enum Parametros
        CantidadDiasParaAlertaCaidaPromesaDePago
        CantidadDiasParaAlertaReclamarPagoPromesaCaida
        DiasAlertMotivoQuiebreCP
        DiasAlertaPostVencimientoCP
        MAilRequiereAuth
        MAilRequiereSSL
        TAMANIOMAXIMOIMAGENES
        URLTeleprom
    End Enum

End Class
