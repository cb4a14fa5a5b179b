Imports System.Text
Imports Brivitia.Datos

''' <summary>
''' SQL of the vehicle entry log (table Accesos): a vehicle's entry through a gatehouse, its exit, and the
''' lists of the gatehouse screens (vehicles inside, the day's exits, the query by dates).
''' </summary>
Public Class Accesos
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The columns of the lists: the access with its gatehouses, access type, owner, the last visitor on board,
    ''' the vehicle's make and model, and the person interviewed.
    ''' </summary>
    Private Const SelectLista As String = "SELECT A.NumeroAcceso, A.PatenteVehiculo, A.FechaIngreso, A.PorteriaIngreso AS IdPorteriaIngreso," &
        " PI.NombrePorteria AS NombrePorteriaIngreso, A.TipoAcceso AS IdTipoAcceso, TA.NombreTipoAcceso, A.IdCliente, C.CodigoCliente, C.NombreCliente," &
        " VI.TipoDocVisitante, VI.NroDocVisitante, VI.NombreVisitante, C.Celular, C.Direccion, C.Telefono, A.CantidadPersonas, A.Comentarios," &
        " A.IdAreaComun, AC.NombreAreaComun, A.IdPorteriaEgreso, PE.NombrePorteria AS NombrePorteriaEgreso, V.Color, V.FechaUltimoIngreso," &
        " V.VencimientoSeguro, MA.NombreMarcaVehiculo, MO.NombreModeloVehiculo, A.Carga, A.NroRemito, A.Kilos, A.TipoDocVisitanteEntrevistante," &
        " A.NroDocVisitanteEntrevistante, A.IdPropietarioAutorizante AS IdClienteAutorizante, A.FechaEgreso" &
        " FROM Accesos A" &
        " LEFT JOIN Porterias PI ON PI.IdPorteria = A.PorteriaIngreso" &
        " LEFT JOIN Porterias PE ON PE.IdPorteria = A.IdPorteriaEgreso" &
        " LEFT JOIN TiposAccesos TA ON TA.IdTipoAcceso = A.TipoAcceso" &
        " LEFT JOIN Clientes C ON C.IdCliente = A.IdCliente" &
        " LEFT JOIN AreasComunes AC ON AC.IdAreaComun = A.IdAreaComun" &
        " LEFT JOIN Vehiculos V ON V.PatenteVehiculo = A.PatenteVehiculo" &
        " LEFT JOIN ModelosVehiculos MO ON MO.IdModeloVehiculo = V.IdModeloVehiculo" &
        " LEFT JOIN MarcasVehiculos MA ON MA.IdMarcaVehiculo = MO.IdMarcaVehiculo" &
        " LEFT JOIN Visitantes VI ON VI.TipoDocVisitante + ' ' + CAST(VI.NroDocVisitante AS varchar(20)) =" &
        " (SELECT MAX(AV.TipoDocVisitante + ' ' + CAST(AV.NroDocVisitante AS varchar(20))) FROM AccesosVisitantes AV WHERE AV.NumeroAcceso = A.NumeroAcceso)"

    ''' <summary>The accesses whose column holds the value, entered in the last meses months.</summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String, ByVal meses As Integer) As DataTable
        Return Consultar(_da, SelectLista & " WHERE CAST(A.[" & If(columna, "").Replace("]", "]]") & "] AS varchar(200)) LIKE @valor" &
                         " AND A.FechaIngreso >= @desde ORDER BY A.FechaIngreso DESC", "@valor", "%" & valor & "%", "@desde", Date.Today.AddMonths(-meses))
    End Function

    ''' <summary>The accesses entered in the last meses months, newest first.</summary>
    Public Function Accesos_GA(ByVal meses As Integer) As DataTable
        Return Consultar(_da, SelectLista & " WHERE A.FechaIngreso >= @desde ORDER BY A.FechaIngreso DESC", "@desde", Date.Today.AddMonths(-meses))
    End Function

    Public Sub Accesos_I(ByVal numeroAcceso As Long, ByVal porteriaIngreso As String, ByVal fechaIngreso As Date, ByVal fechaEgreso As Date,
                         ByVal comentarios As String, ByVal idAreaComun As String, ByVal patenteVehiculo As String, ByVal cantidadPersonas As Integer,
                         ByVal idPorteriaEgreso As String, ByVal tipoAcceso As String, ByVal idCliente As Long, ByVal carga As String,
                         ByVal nroRemito As Long, ByVal tipoDocVisitanteEntrevistante As String, ByVal nroDocVisitanteEntrevistante As Long,
                         ByVal idPropietarioAutorizante As Long, ByVal kilos As Decimal)
        Ejecutar(_da, "INSERT INTO Accesos (NumeroAcceso, PorteriaIngreso, FechaIngreso, FechaEgreso, Comentarios, IdAreaComun, PatenteVehiculo," &
                 " CantidadPersonas, IdPorteriaEgreso, TipoAcceso, IdCliente, Carga, NroRemito, TipoDocVisitanteEntrevistante," &
                 " NroDocVisitanteEntrevistante, IdPropietarioAutorizante, Kilos) VALUES (@numero, @porteria, @ingreso, @egreso, @comentarios," &
                 " @area, @patente, @personas, @porteriaEgreso, @tipo, @cliente, @carga, @remito, @tipoDocEntrevistante, @nroDocEntrevistante," &
                 " @autorizante, @kilos)",
                 "@numero", numeroAcceso, "@porteria", porteriaIngreso, "@ingreso", fechaIngreso, "@egreso", FechaONulo(fechaEgreso),
                 "@comentarios", comentarios, "@area", idAreaComun, "@patente", patenteVehiculo, "@personas", cantidadPersonas,
                 "@porteriaEgreso", TextoONulo(idPorteriaEgreso), "@tipo", tipoAcceso, "@cliente", NumeroONulo(idCliente), "@carga", carga,
                 "@remito", NumeroONulo(nroRemito), "@tipoDocEntrevistante", TextoONulo(tipoDocVisitanteEntrevistante),
                 "@nroDocEntrevistante", NumeroONulo(nroDocVisitanteEntrevistante), "@autorizante", NumeroONulo(idPropietarioAutorizante),
                 "@kilos", kilos)
    End Sub

    ''' <summary>Marks the exit of an access: the gatehouse, the time and the comments.</summary>
    Public Sub Accesos_Salida(ByVal numeroAcceso As Long, ByVal comentarios As String, ByVal idPorteriaEgreso As String, ByVal fechaEgreso As Date)
        Ejecutar(_da, "UPDATE Accesos SET Comentarios = @comentarios, IdPorteriaEgreso = @porteria, FechaEgreso = @egreso WHERE NumeroAcceso = @numero",
                 "@comentarios", comentarios, "@porteria", idPorteriaEgreso, "@egreso", fechaEgreso, "@numero", numeroAcceso)
    End Sub

    Public Sub Accesos_D(ByVal numeroAcceso As Long)
        Ejecutar(_da, "DELETE FROM Accesos WHERE NumeroAcceso = @numero", "@numero", numeroAcceso)
    End Sub

    ''' <summary>The highest access number, 0 when there is none.</summary>
    Public Function Accesos_GetIdMaximo() As Long
        Dim valor As Object = Consultar(_da, "SELECT MAX(NumeroAcceso) AS Maximo FROM Accesos").Rows(0)("Maximo")
        Return If(IsDBNull(valor), 0L, CLng(valor))
    End Function

    ''' <summary>
    ''' The vehicles inside (no exit yet) in the common areas. areasIN is the rule's list of quoted area ids
    ''' (each quote doubled), spliced into the IN.
    ''' </summary>
    Public Function GetTodosEnElInterior(ByVal areasIN As String) As DataTable
        Return Consultar(_da, SelectLista & " WHERE A.FechaEgreso IS NULL AND A.IdAreaComun IN (" & If(String.IsNullOrEmpty(areasIN), "''", areasIN) & ")" &
                         " ORDER BY A.FechaIngreso DESC")
    End Function

    ''' <summary>The accesses of the common areas (areasIN as in GetTodosEnElInterior) whose exit was on that day.</summary>
    Public Function GetEgresosPorDiaYArea(ByVal dia As Date, ByVal areasIN As String) As DataTable
        Return Consultar(_da, SelectLista & " WHERE A.FechaEgreso >= @desde AND A.FechaEgreso < @hasta AND A.IdAreaComun IN (" &
                         If(String.IsNullOrEmpty(areasIN), "''", areasIN) & ") ORDER BY A.FechaEgreso DESC", "@desde", dia.Date, "@hasta", dia.Date.AddDays(1))
    End Function

    ''' <summary>The row of one access with the columns of Acceso.Columnas.</summary>
    Public Function Accesos_G1(ByVal numeroAcceso As Long) As DataTable
        Return Consultar(_da, "SELECT * FROM Accesos WHERE NumeroAcceso = @numero", "@numero", numeroAcceso)
    End Function

    Public Function Accesos_GUltimoAccesoVehiculo(ByVal patenteVehiculo As String) As DataTable
        Return Consultar(_da, "SELECT TOP 1 * FROM Accesos WHERE PatenteVehiculo = @patente ORDER BY FechaIngreso DESC", "@patente", patenteVehiculo)
    End Function

    Public Function Accesos_GUltimoAccesoVisitantePorFecha(ByVal tipoDocVisitante As String, ByVal nroDocVisitante As Long) As DataTable
        Return Consultar(_da, "SELECT TOP 1 A.* FROM Accesos A INNER JOIN AccesosVisitantes AV ON AV.NumeroAcceso = A.NumeroAcceso" &
                         " WHERE AV.TipoDocVisitante = @tipo AND AV.NroDocVisitante = @nro ORDER BY A.FechaIngreso DESC",
                         "@tipo", tipoDocVisitante, "@nro", nroDocVisitante)
    End Function

    ''' <summary>The last access of the plate that has no exit yet.</summary>
    Public Function Accesos_GVehiculoSinEgreso(ByVal patenteVehiculo As String) As DataTable
        Return Consultar(_da, "SELECT TOP 1 * FROM Accesos WHERE PatenteVehiculo = @patente AND FechaEgreso IS NULL ORDER BY FechaIngreso DESC",
                         "@patente", patenteVehiculo)
    End Function

    ''' <summary>
    ''' The accesses entered between the dates; each filter that is empty (or 0) is left out: plate, gatehouse,
    ''' access type, a visitor on board, owner and owner's name.
    ''' </summary>
    Public Function Accesos_GPorRangoFechas(ByVal desde As Date, ByVal hasta As Date, ByVal patenteVehiculo As String, ByVal porteria As String,
                                            ByVal tipoAcceso As String, ByVal tipoDocVisitante As String, ByVal nroDocVisitante As Long,
                                            ByVal idCliente As Long, ByVal nombrePropietario As String) As DataTable
        Dim sql As New StringBuilder(SelectLista)
        sql.Append(" WHERE A.FechaIngreso >= @desde AND A.FechaIngreso <= @hasta")
        If Not String.IsNullOrEmpty(patenteVehiculo) Then sql.Append(" AND A.PatenteVehiculo LIKE @patente")
        If Not String.IsNullOrEmpty(porteria) Then sql.Append(" AND A.PorteriaIngreso = @porteria")
        If Not String.IsNullOrEmpty(tipoAcceso) Then sql.Append(" AND A.TipoAcceso = @tipo")
        If nroDocVisitante <> 0 Then sql.Append(" AND EXISTS (SELECT 1 FROM AccesosVisitantes AV WHERE AV.NumeroAcceso = A.NumeroAcceso" &
                                                " AND AV.TipoDocVisitante = @tipoDoc AND AV.NroDocVisitante = @nroDoc)")
        If idCliente <> 0 Then sql.Append(" AND A.IdCliente = @cliente")
        If Not String.IsNullOrEmpty(nombrePropietario) Then sql.Append(" AND C.NombreCliente LIKE @nombre")
        sql.Append(" ORDER BY A.FechaIngreso DESC")
        Return Consultar(_da, sql.ToString, "@desde", desde, "@hasta", hasta, "@patente", "%" & patenteVehiculo & "%", "@porteria", porteria,
                         "@tipo", tipoAcceso, "@tipoDoc", tipoDocVisitante, "@nroDoc", nroDocVisitante, "@cliente", idCliente,
                         "@nombre", "%" & nombrePropietario & "%")
    End Function

End Class
