''' <summary>
''' A person's document to control with its validity.
''' </summary>
<Serializable()>
Public Class DocumentoPersona
    Inherits Entidad

    ''' <summary>
    ''' Column names of the record differ from the properties: the person is stored as the
    ''' TipoDocumento and NroDocPersona pair.
    ''' </summary>
    Public Enum Columnas
        IdDocumentoPersona
        IdTipoDocumentoControl
        TipoDocumento
        NroDocPersona
        FechaIngreso
        FechaDesde
        FechaHasta
        Detalle
        IdUsuario
    End Enum

    Public Property IdDocumentoPersona As Long
    Public Property IdTipoDocumentoControl As String
    Public Property Persona As New Persona
    Public Property FechaIngreso As Date
    Public Property FechaDesde As Date
    Public Property FechaHasta As Date
    Public Property Detalle As String
    Public Property IdUsuario As String
    ''' <summary>
    ''' Separate from Persona, which holds the one person the document belongs to; starts as an
    ''' empty list.
    ''' </summary>
    Public Property Personas As New List(Of Persona)

End Class
