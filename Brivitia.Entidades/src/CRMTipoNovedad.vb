''' <summary>
''' A kind of CRM novelty (table CRMTiposNovedades) and the extra data its novelties carry, each one
''' a dynamic field of the novelty's screen (table CRMTiposNovedadesDinamicos).
''' </summary>
<Serializable()>
Public Class CRMTipoNovedad
    Inherits Entidad

    Public Property IdTipoNovedad As String
    Public Property NombreTipoNovedad As String
    Public Property Dinamicos As New List(Of CRMTipoNovedadDinamico)

    Public Enum Columnas
        IdTipoNovedad
        NombreTipoNovedad
    End Enum
End Class
