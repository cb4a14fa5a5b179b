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
    Public Property IdEstadoNovedad As Integer
    Public Property FechaEstadoNovedad As Date?
    Public Property Interlocutor As String
    Public Property IdCliente As Long

    Public Enum Columnas
        IdNovedad
        NumeroNovedad
        IdTipoNovedad
        IdEmpresa
        IdSucursal
        Descripcion
        Fecha
        IdEstadoNovedad
        FechaEstadoNovedad
        Interlocutor
        IdCliente
    End Enum
End Class
