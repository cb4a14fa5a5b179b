''' <summary>
''' A lot of the site: its sector, type, surface and share of the expenses.
''' </summary>
<Serializable()>
Public Class Inmueble
    Inherits Entidad

    Public Enum Columnas
        IdInmueble
        Direccion
        Superficie
        CoefParticipacion
        IdSector
        IdTipoInmueble
        PagaExpensas
        NumeroCatastro
    End Enum

    Public Property IdInmueble As Integer
    Public Property Direccion As String
    Public Property Superficie As Decimal
    Public Property CoefParticipacion As Decimal
    Public Property Sector As New Sector
    Public Property TipoInmueble As New TipoInmueble
    Public Property PagaExpensas As Boolean
    Public Property NumeroCatastro As String

End Class
