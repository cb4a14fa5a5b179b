''' <summary>
''' A visitor: document, contact data, photo and last access.
''' </summary>
<Serializable()>
Public Class Visitante
    Inherits Entidad

    ''' <summary>
    ''' Names Documento and ID_VISITANTE, which no property here carries, and has no entry for
    ''' Activo.
    ''' </summary>
    Public Enum Columnas
        TipoDocVisitante
        NroDocVisitante
        NombreVisitante
        Direccion
        IdLocalidad
        NombreLocalidad
        Telefono
        Celular
        CorreoElectronico
        FechaNacimiento
        FechaAlta
        Observacion
        Foto
        FechaUltimoAcceso
        Documento
        ID_VISITANTE
    End Enum

    ''' <summary>
    ''' Created with the visitor; Accesos sends its TipoDocumento with NroDocVisitante as the
    ''' visitor's key when linking it to an access.
    ''' </summary>
    Public Property TipoDocVisitante As New Brivitia.Entidades.TipoDocumento
    Public Property NroDocVisitante As Long
    Public Property NombreVisitante As String
    Public Property Direccion As String
    Public Property Localidad As New Brivitia.Entidades.Localidad
    Public Property Telefono As String
    Public Property Celular As String
    Public Property CorreoElectronico As String
    Public Property FechaNacimiento As Date
    Public Property FechaAlta As Date
    Public Property Observacion As String
    Public Property Foto As System.Drawing.Image
    Public Property FechaUltimoAcceso As Date
    Public Property Activo As Boolean

    ''' <summary>The visitor's document type (of TipoDocVisitante).</summary>
    Public ReadOnly Property TipoDocumento As String
        Get
            ' Reads through TipoDocVisitante, so it throws NullReferenceException if that property
            ' was set to Nothing.
            Return TipoDocVisitante.TipoDocumento
        End Get
    End Property

End Class
