Imports Brivitia.Entidades
''' <summary>
''' A member category (table CategoriasSocios): its monthly fee, the category a member moves to when
''' coming of age, and whether its members may play golf.
''' </summary>
<Serializable()>
Public Class CategoriaSocio
    Inherits Entidad

    Public Property IdCategoriaSocio As Integer
    Public Property NombreCategoriaSocio As String
    Public Property ImporteCuota As Decimal
    Public Property DetalleExtra As String
    Public Property IdCategoriaMayorEdad As Integer
    Public Property PuedeJugarGolf As Boolean
    Public Property IdCategoriaTitular As Integer
    Public Property NombreCategoriaTitular As String
    Public Property Obsoleto As Boolean
    Public Property IdSocioTitular As Long
    Public Property IdTipoCuota As Integer

    Public Enum Columnas
        IdCategoriaSocio
        NombreCategoriaSocio
        ImporteCuota
        DetalleExtra
        IdCategoriaMayorEdad
        NombreCategoriaMayorEdad
        PuedeJugarGolf
        IdCategoriaTitular
        NombreCategoriaTitular
        Obsoleto
        IdSocioTitular
        IdTipoCuota
    End Enum
End Class
