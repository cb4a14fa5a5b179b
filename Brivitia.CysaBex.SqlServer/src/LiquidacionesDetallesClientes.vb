Imports Brivitia.Datos
Imports Brivitia.SqlServer
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' SQL of the detail per client of a settlement by client (table LiquidacionesDetallesClientes: what
''' each client is charged for each boat, rack and add-on, numbered within the period).
''' </summary>
Public Class LiquidacionesDetallesClientes
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The order here drives both the INSERT column list and the "@" parameter names, and the
    ''' insert below pairs valores(i) with Columnas(i) by position (24 entries each), so a new
    ''' column must go in at the same index in both lists.
    ''' </summary>
    Private Shared ReadOnly Columnas As String() = {"PeriodoLiquidacion", "IdLiquidacionDetalleCliente", "IdCliente", "IdEmbarcacion", "IdCama", "IdEmbarcacionAdherente",
        "IdCategoria", "CodigoCliente", "NombreCliente", "IdCategoriaEmbarcacion", "NombreCategoriaEmbarcacion", "CodigoEmbarcacion", "NombreClienteAdherente", "CodigoCama",
        "NombreCama", "NombreCategoria", "NombreEmbarcacion", "NombreEmbarcacionAdherente", "Importe", "ImporteAlquiler", "ImporteExpensaAdicionalEslora",
        "ImporteExpensaAdicionalAlturaTotal", "ImporteAdicionalCategoria", "ImporteExpensaAdicionalAlquileres"}

    ''' <summary>
    ''' The parameters typed Object let a caller pass DBNull.Value for those columns. The nullable
    ''' ones may be Nothing.
    ''' </summary>
    Public Sub LiquidacionesDetallesClientes_I(ByVal periodo As Integer, ByVal idLiquidacionDetalleCliente As Integer, ByVal idCliente As Object, ByVal idEmbarcacion As Long?,
                                               ByVal idCama As Long?, ByVal idEmbarcacionAdherente As Long?, ByVal idCategoria As Integer?, ByVal codigoCliente As Object,
                                               ByVal nombreCliente As String, ByVal idCategoriaEmbarcacion As Object, ByVal nombreCategoriaEmbarcacion As String,
                                               ByVal codigoEmbarcacion As Long?, ByVal nombreClienteAdherente As String, ByVal codigoCama As Integer?, ByVal nombreCama As String,
                                               ByVal nombreCategoria As String, ByVal nombreEmbarcacion As String, ByVal nombreEmbarcacionAdherente As String,
                                               ByVal importe As Decimal, ByVal importeAlquiler As Decimal, ByVal importeExpensaAdicionalEslora As Decimal,
                                               ByVal importeExpensaAdicionalAlturaTotal As Decimal, ByVal importeAdicionalCategoria As Decimal,
                                               ByVal importeExpensaAdicionalAlquileres As Decimal)
        ' Must follow Columnas index by index. Example: index 0 periodo goes to
        ' @PeriodoLiquidacion, and index 18 importe goes to @Importe. A shifted entry would store
        ' values under the wrong column without any error.
        Dim valores As Object() = {periodo, idLiquidacionDetalleCliente, idCliente, idEmbarcacion, idCama, idEmbarcacionAdherente, idCategoria, codigoCliente, nombreCliente,
                                   idCategoriaEmbarcacion, nombreCategoriaEmbarcacion, codigoEmbarcacion, nombreClienteAdherente, codigoCama, nombreCama, nombreCategoria,
                                   nombreEmbarcacion, nombreEmbarcacionAdherente, importe, importeAlquiler, importeExpensaAdicionalEslora, importeExpensaAdicionalAlturaTotal,
                                   importeAdicionalCategoria, importeExpensaAdicionalAlquileres}
        ' A flat list that alternates parameter name and value, the same shape the other calls
        ' here pass.
        Dim pares As New List(Of Object)
        For i As Integer = 0 To Columnas.Length - 1
            ' A DBNull.Value from the caller is turned into Nothing before it is added. Every
            ' other value is added unchanged.
            pares.AddRange({"@" & Columnas(i), If(IsDBNull(valores(i)), Nothing, valores(i))})
        Next
        ' Prefixing the join with "@" and joining with ", @" makes every name a parameter. The
        ' result reads VALUES (@PeriodoLiquidacion, @IdLiquidacionDetalleCliente, ...), which
        ' matches the names built in the loop above.
        EjecutarConParametros(_da, "INSERT INTO LiquidacionesDetallesClientes (" & String.Join(", ", Columnas) & ") VALUES (@" & String.Join(", @", Columnas) & ")", pares.ToArray())
    End Sub

    Public Function LiquidacionesDetallesClientes_GA(ByVal periodo As Integer) As DataTable
        ' Returns the period's rows in the same column order as Columnas, sorted by the detail
        ' number.
        Return ConsultarConParametros(_da, "SELECT " & String.Join(", ", Columnas) & " FROM LiquidacionesDetallesClientes WHERE PeriodoLiquidacion = @periodo" &
                                           " ORDER BY IdLiquidacionDetalleCliente", "@periodo", periodo)
    End Function

End Class
