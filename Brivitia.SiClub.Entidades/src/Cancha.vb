Imports System.ComponentModel
Imports Brivitia.Entidades
''' <summary>
''' A court (table Canchas): its type, capacity, whether it can be booked and its hours of use
''' as 'hh:mm' text.
''' </summary>
<Serializable()>
<DescriptionAttribute("Cancha")>
Public Class Cancha
    Inherits Entidad

    Public Property idCancha As Integer
    Public Property NombreCancha As String
    Public Property capacidad As Integer
    Public Property habilitada As Boolean
    Public Property idTipoCancha As Integer
    Public Property NombreTipoCancha As String
    Public Property horausoDesde As String
    Public Property horausoHasta As String

    Public Shadows Enum Columnas
        idCancha
        NombreCancha
        capacidad
        habilitada
        idTipoCancha
        NombreTipoCancha
        horausoDesde
        horausoHasta
    End Enum
End Class
