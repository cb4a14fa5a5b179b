''' <summary>
''' A CRM novelty: a numbered note of a type, of a company and branch.
''' </summary>
<Serializable()>
Public Class CRMNovedad
    Inherits Entidad

    Public Property IdNovedad As Long
    Public Property NumeroNovedad As Long
    Public Property IdTipoNovedad As String
    Public Property IdEmpresa As Integer
    Public Property Descripcion As String
    Public Property Fecha As Date

    Public Enum Columnas
        IdNovedad
        NumeroNovedad
        IdTipoNovedad
        IdEmpresa
        IdSucursal
        Descripcion
        Fecha
    End Enum
End Class
