Imports Brivitia.Datos

''' <summary>
''' SQL of ClientesDescuentosSubRubros: a customer's discount (or surcharge) on a product sub-category.
''' </summary>
Public Class ClientesDescuentosSubRubros
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Sub ClientesDescuentosSubRubros_I(ByVal idCliente As Long, ByVal idSubRubro As Integer, ByVal descuentoRecargo As Decimal)
        ' The insert does not check for an existing row, so a repeated customer and sub-category
        ' is left to the table's constraints.
        EjecutarConParametros(_da, "INSERT INTO ClientesDescuentosSubRubros (IdCliente, IdSubRubro, DescuentoRecargo) VALUES (@cliente, @subRubro, @descuento)",
                              "@cliente", idCliente, "@subRubro", idSubRubro, "@descuento", descuentoRecargo)
    End Sub

    Public Sub ClientesDescuentosSubRubros_D(ByVal idCliente As Long, ByVal idSubRubro As Integer)
        ' Matches customer and sub-category together, so the customer's other discounts stay.
        EjecutarConParametros(_da, "DELETE FROM ClientesDescuentosSubRubros WHERE IdCliente = @cliente AND IdSubRubro = @subRubro",
                              "@cliente", idCliente, "@subRubro", idSubRubro)
    End Sub

    Public Function Get1(ByVal idCliente As Long, ByVal idSubRubro As Integer) As DataTable
        ' INNER JOIN drops a discount whose sub-category is missing from SubRubros, so the table
        ' can come back empty even when the row exists.
        Return ConsultarConParametros(_da, "SELECT CD.IdCliente, CD.IdSubRubro, S.NombreSubRubro, CD.DescuentoRecargo FROM ClientesDescuentosSubRubros CD" &
                                      " INNER JOIN SubRubros S ON S.IdSubRubro = CD.IdSubRubro WHERE CD.IdCliente = @cliente AND CD.IdSubRubro = @subRubro",
                                      "@cliente", idCliente, "@subRubro", idSubRubro)
    End Function

    ''' <summary>The customer's discounts with the given columns of the sub-category and what it joins.</summary>
    Friend Shared Function GetDescuentos(ByVal da As DataAccess, ByVal columnas As String, ByVal joins As String, ByVal idCliente As Long) As DataTable
        ' columnas goes between two commas, so it must be non-empty. For example,
        ' ClientesDescuentosMarcas passes "S.IdMarca, M.NombreMarca" with a LEFT JOIN on Marcas,
        ' while an empty joins only leaves a space. Only idCliente is a parameter, so both texts
        ' enter the SQL as written.
        Return ConsultarConParametros(da, "SELECT CD.IdCliente, CD.IdSubRubro, S.NombreSubRubro, " & columnas & ", CD.DescuentoRecargo" &
                                      " FROM ClientesDescuentosSubRubros CD INNER JOIN SubRubros S ON S.IdSubRubro = CD.IdSubRubro " & joins &
                                      " WHERE CD.IdCliente = @cliente ORDER BY CD.IdSubRubro", "@cliente", idCliente)
    End Function

End Class
