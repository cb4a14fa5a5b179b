''' <summary>
''' A gross-income-tax condition.
''' </summary>
<Serializable()>
Public Class CondicionIngBrutos
    Inherits Entidad

    Public Property IdCondicionIngresosBrutos As Short
    Public Property NombreCondicionIngresosBrutos As String
    Public Property NombreCondicionIngresosBrutosAbrev As String
    Public Property Activo As Boolean

    ''' <summary>
    ''' The members mirror the four properties in order, so Activo is 3; inserting a member mid-list
    ''' renumbers every later one.
    ''' </summary>
    Public Enum Columnas
        IdCondicionIngresosBrutos
        NombreCondicionIngresosBrutos
        NombreCondicionIngresosBrutosAbrev
        Activo
    End Enum
End Class
