''' <summary>
''' A scheduled visit or work, its reason, dates and the people expected.
''' </summary>
<Serializable()>
Public Class VisitaTrabajo
    Inherits Entidad

    ''' <summary>
    ''' Holds per-person columns next to the visit's own, so one row carries a visit with one
    ''' expected person.
    ''' </summary>
    Public Enum Columnas
        NumeroVisitaTrabajo
        IdMotivoIngreso
        FechaIngreso
        FechaEgreso
        Comentarios
        IdUsuario
        TipoDocPersona
        NroDocPersona
        NombrePersona
    End Enum

    Public Property NumeroVisitaTrabajo As Long
    Public Property IdMotivoIngreso As String
    Public Property FechaIngreso As Date
    Public Property FechaEgreso As Date
    Public Property Comentarios As String
    Public Property IdUsuario As String
    Public Property TipoDocPersona As New Brivitia.Entidades.TipoDocumento
    Public Property NroDocPersona As Long
    Public Property NombrePersona As String
    ''' <summary>
    ''' Starts empty rather than Nothing, so a new visit can be iterated at once.
    ''' </summary>
    Public Property Personas As New List(Of Persona)

End Class
