''' <summary>
''' A provider's document to control (insurance, certificates) with its validity and the people it covers.
''' </summary>
<Serializable()>
Public Class DocumentoEmpresa
    Inherits Entidad

    Public Enum Columnas
        IdDocumentoEmpresa
        IdTipoDocumentoControl
        IdProveedor
        FechaIngreso
        FechaDesde
        FechaHasta
        Detalle
        IdUsuario
    End Enum

    Public Property IdDocumentoEmpresa As Long
    Public Property IdTipoDocumentoControl As String
    Public Property Proveedor As New Brivitia.Entidades.Proveedor
    Public Property FechaIngreso As Date
    Public Property FechaDesde As Date
    Public Property FechaHasta As Date
    Public Property Detalle As String
    Public Property IdUsuario As String
    Public Property Personas As New List(Of Persona)

End Class
