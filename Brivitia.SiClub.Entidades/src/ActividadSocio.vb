Imports Brivitia.Entidades
''' <summary>
''' An activity a member can take part in (table ActividadesSocios), with the ledger accounts its
''' charges go to.
''' </summary>
<Serializable()>
Public Class ActividadSocio
    Inherits Entidad

    Public Property IdActividad As Integer
    Public Property NombreActividad As String
    Public Property Cuenta As ContabilidadCuenta
    Public Property CuentaSecundaria As ContabilidadCuenta

    Public Enum Columnas
        IdActividad
        NombreActividad
        IdCuenta
        NombreCuenta
        IdCuentaSecundaria
        NombreCuentaSecundaria
    End Enum
End Class
