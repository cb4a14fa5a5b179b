Imports Brivitia.Datos

''' <summary>
''' SQL of the Rutas table (a seller's delivery routes), with the seller's and the carrier's names.
''' </summary>
Public Class Rutas
    Inherits Comunes

    ''' <summary>
    ''' The seller is matched on both document type and number. Both joins are LEFT, so a route with
    ''' no seller or no carrier is still listed, with NombreVendedor or NombreTransportista as NULL.
    ''' The text stops after the joins so that callers can append a WHERE and an ORDER BY, or, in
    ''' Rutas_G with a customer, another JOIN ahead of the WHERE.
    ''' </summary>
    Private Const SelectTexto As String =
        "SELECT R.IdRuta, R.NombreRuta, R.TipoDocVendedor, R.NroDocVendedor, E.NombreEmpleado AS NombreVendedor, R.Habilitada, R.Usuario," &
        " R.IdTransportista, T.NombreTransportista, R.PuedeModificarPrecio, R.PrecioConImpuestos" &
        " FROM Rutas R" &
        " LEFT JOIN Empleados E ON E.TipoDocEmpleado = R.TipoDocVendedor AND E.NroDocEmpleado = R.NroDocVendedor" &
        " LEFT JOIN Transportistas T ON T.IdTransportista = R.IdTransportista"

    ''' <summary>
    ''' The DataAccess goes to Comunes, and every method below passes the inherited _da to its query
    ''' helpers.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The caller supplies IdRuta, and GetProximoId gives the next free one. It has the same
    ''' parameter list as Rutas_U, so both build their values through Parametros.
    ''' </summary>
    Public Sub Rutas_I(ByVal idRuta As Integer, ByVal nombreRuta As String, ByVal tipoDocVendedor As String, ByVal nroDocVendedor As Long,
                       ByVal habilitada As Boolean, ByVal usuario As String, ByVal idTransportista As Integer,
                       ByVal puedeModificarPrecio As Boolean, ByVal precioConImpuestos As Boolean)
        ' Each @name in the SQL must match the name that Parametros pairs with that value.
        EjecutarConParametros(_da, "INSERT INTO Rutas (IdRuta, NombreRuta, TipoDocVendedor, NroDocVendedor, Habilitada, Usuario, IdTransportista, PuedeModificarPrecio, PrecioConImpuestos)" &
                              " VALUES (@id, @nombre, @tipoDoc, @nroDoc, @habilitada, @usuario, @transportista, @modificaPrecio, @conImpuestos)",
                              Parametros(idRuta, nombreRuta, tipoDocVendedor, nroDocVendedor, habilitada, usuario, idTransportista, puedeModificarPrecio, precioConImpuestos))
    End Sub

    Public Sub Rutas_U(ByVal idRuta As Integer, ByVal nombreRuta As String, ByVal tipoDocVendedor As String, ByVal nroDocVendedor As Long,
                       ByVal habilitada As Boolean, ByVal usuario As String, ByVal idTransportista As Integer,
                       ByVal puedeModificarPrecio As Boolean, ByVal precioConImpuestos As Boolean)
        ' Rows are matched by IdRuta only, and all eight other columns are overwritten, Usuario
        ' included. An id with no route changes no row.
        EjecutarConParametros(_da, "UPDATE Rutas SET NombreRuta = @nombre, TipoDocVendedor = @tipoDoc, NroDocVendedor = @nroDoc, Habilitada = @habilitada, Usuario = @usuario," &
                              " IdTransportista = @transportista, PuedeModificarPrecio = @modificaPrecio, PrecioConImpuestos = @conImpuestos WHERE IdRuta = @id",
                              Parametros(idRuta, nombreRuta, tipoDocVendedor, nroDocVendedor, habilitada, usuario, idTransportista, puedeModificarPrecio, precioConImpuestos))
    End Sub

    ''' <summary>The values of insert and update; a seller or carrier left unset (0 or empty) is stored as NULL.</summary>
    Friend Shared Function Parametros(ByVal idRuta As Integer, ByVal nombreRuta As String, ByVal tipoDocVendedor As String, ByVal nroDocVendedor As Long,
                                      ByVal habilitada As Boolean, ByVal usuario As String, ByVal idTransportista As Integer,
                                      ByVal puedeModificarPrecio As Boolean, ByVal precioConImpuestos As Boolean) As Object()
        ' The array alternates name and value, e.g. {"@id", 5, "@nombre", "Norte", ...}. CObj
        ' makes each If() an Object. Without it, If(nroDocVendedor = 0, Nothing, nroDocVendedor)
        ' is typed Long, and Nothing would become 0 again. For example, idTransportista 0 gives
        ' Nothing and 7 gives 7.
        Return New Object() {"@id", idRuta, "@nombre", nombreRuta, "@tipoDoc", If(String.IsNullOrEmpty(tipoDocVendedor), Nothing, tipoDocVendedor),
                             "@nroDoc", If(nroDocVendedor = 0, Nothing, CObj(nroDocVendedor)), "@habilitada", habilitada, "@usuario", usuario,
                             "@transportista", If(idTransportista = 0, Nothing, CObj(idTransportista)),
                             "@modificaPrecio", puedeModificarPrecio, "@conImpuestos", precioConImpuestos}
    End Function

    ''' <summary>
    ''' Only the Rutas row is deleted. The route's customers and price lists are removed by
    ''' RutasClientes_D and RutasListasDePrecios_D.
    ''' </summary>
    Public Sub Rutas_D(ByVal idRuta As Integer)
        EjecutarConParametros(_da, "DELETE FROM Rutas WHERE IdRuta = @id", "@id", idRuta)
    End Sub

    Public Function Rutas_GA() As DataTable
        ' The text has no placeholders, so the plain GetDataTable is enough. Routes come back
        ' sorted by name.
        Return GetDataTable(SelectTexto & " ORDER BY R.NombreRuta")
    End Function

    Public Function Rutas_G1(ByVal idRuta As Integer) As DataTable
        ' An id with no route gives an empty table.
        Return ConsultarConParametros(_da, SelectTexto & " WHERE R.IdRuta = @id", "@id", idRuta)
    End Function

    ''' <summary>The seller's routes.</summary>
    Public Function Rutas_G(ByVal tipoDocVendedor As String, ByVal nroDocVendedor As String) As DataTable
        ' Val reads the leading number of the string, and CLng converts that Double: "20123" gives
        ' 20123, "12abc" gives 12, and "" or text gives 0.
        Return ConsultarConParametros(_da, SelectTexto & " WHERE R.TipoDocVendedor = @tipoDoc AND R.NroDocVendedor = @nroDoc ORDER BY R.IdRuta",
                                      "@tipoDoc", tipoDocVendedor, "@nroDoc", CLng(Val(nroDocVendedor)))
    End Function

    ''' <summary>The seller's routes that visit the customer; with a date, only the route of that weekday.</summary>
    Public Function Rutas_G(ByVal tipoDocVendedor As String, ByVal nroDocVendedor As String, ByVal idCliente As Long, ByVal fecha As Date) As DataTable
        ' The INNER JOIN comes after SelectTexto's LEFT JOINs and before the WHERE. It keeps only
        ' routes with a RutasClientes row for the customer, so a route that visits the customer on
        ' several days appears once per day.
        Dim sql As String = SelectTexto & " INNER JOIN RutasClientes RC ON RC.IdRuta = R.IdRuta" &
                            " WHERE R.TipoDocVendedor = @tipoDoc AND R.NroDocVendedor = @nroDoc AND RC.IdCliente = @cliente"
        ' Nothing is Date's default value, so passing Nothing or New Date skips the weekday
        ' filter.
        If fecha = Nothing Then
            Return ConsultarConParametros(_da, sql & " ORDER BY R.IdRuta", "@tipoDoc", tipoDocVendedor, "@nroDoc", CLng(Val(nroDocVendedor)), "@cliente", idCliente)
        End If
        ' DayOfWeek counts Sunday as 0 through Saturday as 6, so a Wednesday gives @dia = 3.
        ' RC.Dia must use the same numbering to match.
        Return ConsultarConParametros(_da, sql & " AND RC.Dia = @dia ORDER BY R.IdRuta", "@tipoDoc", tipoDocVendedor, "@nroDoc", CLng(Val(nroDocVendedor)),
                                      "@cliente", idCliente, "@dia", CInt(fecha.DayOfWeek))
    End Function

    Public Overloads Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        ' The inherited Buscar is given a callback that writes SelectTexto into its StringBuilder,
        ' and the alias R that SelectTexto uses for Rutas.
        Return Buscar(columna, valor, Sub(stb) stb.Append(SelectTexto), "R")
    End Function

    Public Function GetProximoId() As Integer
        ' The highest IdRuta plus one: with a highest id of 14, this returns 15.
        Return CInt(GetCodigoMaximo("IdRuta", "Rutas")) + 1
    End Function

End Class
