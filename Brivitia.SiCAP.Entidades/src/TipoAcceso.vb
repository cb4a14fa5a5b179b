''' <summary>
''' An access type (owner, employee, contractor, visitor...) and what an entry of that type asks for.
''' </summary>
<Serializable()>
Public Class TipoAcceso
    Inherits Entidad

    Public Enum Columnas
        IdTipoAcceso
        NombreTipoAcceso
        NecesitaAutorizacion
        NecesitaEntrevista
        SolicitaDatosCarga
        IndicaProveedor
        EsEmpleado
        ImprimePaseVisita
        ControlaVtoInduccSeg
    End Enum

    Public Property IdTipoAcceso As String
    Public Property NombreTipoAcceso As String
    Public Property NecesitaAutorizacion As Boolean
    Public Property NecesitaEntrevista As Boolean
    Public Property SolicitaDatosCarga As Boolean
    Public Property IndicaProveedor As Boolean
    Public Property EsEmpleado As Boolean
    Public Property ImprimePaseVisita As Boolean
    Public Property ControlaVtoInduccSeg As Boolean

End Class
