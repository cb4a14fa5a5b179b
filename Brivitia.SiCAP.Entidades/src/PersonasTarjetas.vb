''' <summary>
''' An identification card of a person, valid from one date to another. Activa_Actual keeps the
''' Activa read from the database, to tell a deactivation on update.
''' </summary>
Public Class PersonasTarjetas
    Inherits Entidad

    Public Enum Columnas
        TipoDocPersona
        NroDocPersona
        IdTarjetaIdentificacion
        FechaValidaDesde
        FechaValidaHasta
        Activa
        IdUsuarioAlta
        IdUsuarioBaja
        Observacion
    End Enum

    Public Property TipoDocPersona As String
    Public Property NroDocPersona As Long
    Public Property IdTarjetaIdentificacion As String
    Public Property FechaValidaDesde As Date
    Public Property FechaValidaHasta As Date
    Public Property Activa As Boolean
    Public Property Activa_Actual As Boolean
    Public Property IdUsuarioAlta As String
    Public Property IdUsuarioBaja As String
    Public Property Observacion As String

End Class
