''' <summary>
''' A dynamic field of a kind of CRM novelty: IdNombreDinamico names the control that the novelty's
''' screen shows for it (EMBARCACIONES: the boat of the novelty).
''' </summary>
<Serializable()>
Public Class CRMTipoNovedadDinamico
    Inherits Entidad

    Public Property IdTipoNovedad As String
    Public Property IdNombreDinamico As String

    Public Enum Columnas
        IdTipoNovedad
        IdNombreDinamico
    End Enum
End Class
