''' <summary>
''' A share (accion) of the complex held by investors.
''' </summary>
<Serializable()>
Public Class Accion
    Inherits Entidad

    Public Property IdAccion As Integer
    Public Property CodigoAccion As String
    Public Property Nombre As String
    Public Property IdCategoriaAccion As Integer
    Public Property Estado As String
    Public Property Pies As Decimal
    Public Property Coeficiente As Decimal
    Public Property SeUtilizaEnCargos As Boolean
    ''' <summary>
    ''' Each new instance starts with an empty list, so holders can be added without a null check.
    ''' Each AccionCliente entry carries its own holder type, T or A.
    ''' </summary>
    Public Property Clientes As New List(Of AccionCliente)

    ''' <summary>
    ''' Also names columns with no property here, such as Cantidad and the per-share amounts. Values
    ''' follow position, so inserting a member shifts every value after it.
    ''' </summary>
    Public Enum Columnas
        IdAccion
        CodigoAccion
        Nombre
        NombreAccion
        IdCategoriaAccion
        IdCategoria
        Estado
        Pies
        Coeficiente
        SeUtilizaEnCargos
        Cantidad
        CantidadAcciones
        CoeficienteDistribucionExpensas
        ExpensasPorAccion
        LiquidoPorAccion
        LiquidoPorAccionCalculado
        LiquidoTotalPorPies
        NetoPorAccion
        PeriodoLiquidacion
    End Enum
End Class
