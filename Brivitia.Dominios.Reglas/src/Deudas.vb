' Business rules for debt records (Deuda), each identified by account, tax type, municipality and
' period. Every operation goes through the `da` DataAccess instance, which is handed to the
' Dominios.SqlServer gateways (Deudas, AcuerdosDetalles, AlertasCuentas, Pagos) that run the
' database calls. Public wrappers open the connection and a transaction, call a gateway or
' EjecutaSP, commit, roll back on error and always close. Lower-level members such as Inserta,
' Actualiza, ExistePeriodo and GetUno do no connection work, so they must run inside a transaction
' a caller has already opened; the import routines do this through a second Deudas built on the
' same `da`. Rows read from gateway tables become Deuda objects through CargarUno.
Imports System.Windows.Forms
Imports Brivitia.Datos
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.SqlServer
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports System.Text

''' <summary>
''' Rules object for the debt table; NombreEntidad also names the table that Buscar queries
''' directly.
''' </summary>
Public Class Deudas
    Inherits Base

#Region "Constructores"

    ''' <summary>
    ''' Builds its own DataAccess, so this instance owns its connection and transaction lifecycle.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.NombreEntidad = "Deudas"
        Me.da = New DataAccess()
    End Sub

    ''' <summary>
    ''' Shares the caller's DataAccess, so calls on this instance join the connection and
    ''' transaction the caller already opened. The import routines rely on this.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        Me.NombreEntidad = "Deudas"
        Me.da = accesoDatos
    End Sub

#End Region

#Region "Metodos CRUD default"

    ''' <summary>
    ''' Self-contained insert: EjecutaSP runs inside its own transaction. Any exception rolls back
    ''' and is rethrown, and Finally closes the connection on both paths.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Insertar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Insert with no connection or transaction handling. `da` must already be open, as it is
    ''' inside GrabarPeriodosTasa and GrabarPeriodosCartaGenerica, so the work commits or rolls back
    ''' with the caller.
    ''' </summary>
    Public Sub Inserta(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            EjecutaSP(entidad, TipoSP.Insertar)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Update with no connection handling. Through EjecutaSP it can also update an agreement
    ''' detail, all within the caller's open transaction.
    ''' </summary>
    Public Sub Actualiza(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            EjecutaSP(entidad, TipoSP.Actualizar)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Deletes by the four-part key (account, tax type, municipality, period) inside its own
    ''' transaction.
    ''' </summary>
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Borrar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Transactional update. Besides the debt row, EjecutaSP may touch AcuerdosDetalles, and both
    ''' writes commit or roll back together.
    ''' </summary>
    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Actualizar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Ad-hoc substring search on one column of the table named by NombreEntidad. For example,
    ''' Columna "Periodo" and Valor "2020" give SELECT * FROM Deudas WHERE [Periodo] LIKE '%2020%'.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Dim sbSql As StringBuilder = New StringBuilder()
        With sbSql
            .Append(" SELECT ")
            .Append(" * ")
            .Append("FROM  ")
            .Append(Me.NombreEntidad)
            .Append("  WHERE ")
            .Append("[")
            ' Doubling ']' keeps the column name inside its bracketed identifier. For example, a]b
            ' becomes [a]]b].
            .Append(entidad.Columna.ToString().Replace("]", "]]"))
            .Append("]")
            .Append(" LIKE '%")
            ' Doubling single quotes keeps the value inside the string literal. For example,
            ' O'Hara becomes '%O''Hara%'. '%' and '_' in Valor are left as they are, so they still
            ' act as LIKE wildcards.
            .Append(entidad.Valor.ToString().Replace("'", "''"))
            .Append("%'")
        End With
        Return da.GetDataTable(sbSql.ToString())
    End Function

    ''' <summary>
    ''' Reads every debt row through the gateway's Deudas_GA. No connection or transaction is opened
    ''' here.
    ''' </summary>
    Public Overrides Function GetAll() As DataTable
        Dim daent As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
        Return daent.Deudas_GA()
    End Function

    ''' <summary>
    ''' Shared write path for Insertar, Inserta, Actualiza, Actualizar and Borrar. DirectCast throws
    ''' InvalidCastException when the entity is not a Deuda.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim o As Deuda = DirectCast(entidad, Deuda)
        Dim ent As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
        Select Case tipo
            Case TipoSP.Insertar
                ' The insert passes only the key, the twelve Actualizacion/Importe pairs and
                ' FechaUltimaModificacion. Collection, payment, letter and liquidation fields are
                ' not sent on insert.
                ent.Deudas_I(o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio, o.Periodo, o.Actualizacion1, o.Importe1, o.Actualizacion2, o.Importe2, o.Actualizacion3, o.Importe3, o.Actualizacion4, o.Importe4, o.Actualizacion5, o.Importe5, o.Actualizacion6, o.Importe6, o.Actualizacion7, o.Importe7, o.Actualizacion8, o.Importe8, o.Actualizacion9, o.Importe9, o.Actualizacion10, o.Importe10, o.Actualizacion11, o.Importe11, o.Actualizacion12, o.Importe12, o.FechaUltimaModificacion)
            Case TipoSP.Actualizar
                ' The update sends the full record but stamps DateTime.Now in the position where
                ' GrabarDeudas passes o.FechaUltimaModificacion. Any value set on the entity is
                ' ignored here.
                ent.Deudas_U(o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio, o.Periodo, o.Actualizacion1, o.Importe1, o.Actualizacion2, o.Importe2, o.Actualizacion3, o.Importe3, o.Actualizacion4, o.Importe4, o.Actualizacion5, o.Importe5, o.Actualizacion6, o.Importe6, o.Actualizacion7, o.Importe7, o.Actualizacion8, o.Importe8, o.Actualizacion9, o.Importe9, o.Actualizacion10, o.Importe10, o.Actualizacion11, o.Importe11, o.Actualizacion12, o.Importe12, o.FechaCobro, o.FechaPago, o.ImporteAproximado, o.ImporteCobrado, o.DarDeBaja, o.FechaActualizadoAl, DateTime.Now, o.FechaCarta1, o.FechaCarta2, o.FechaCarta3, o.FechaLiquidacion, o.Importa)
                ' Only a positive collected amount links the debt to an agreement. Zero or
                ' negative skips the AcuerdosDetalles work entirely.
                If o.ImporteCobrado > 0 Then
                    Dim append As Dominios.SqlServer.AcuerdosDetalles = New Dominios.SqlServer.AcuerdosDetalles(Me.da)
                    ' AcuerdosDetalles_U returns a Long that is then used as the agreement id for
                    ' ControlarCumplida. A result of zero or less means there is nothing to check.
                    Dim implementacion As Long = append.AcuerdosDetalles_U(o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio, o.Periodo, o.FechaCobro)

                    If implementacion > 0 Then
                        append.ControlarCumplida(implementacion, o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio)
                    End If
                End If
            ' Delete uses only the key fields; the rest of the entity is ignored.
            Case TipoSP.Borrar
                ent.Deudas_D(o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio, o.Periodo)
        End Select
    End Sub

    ''' <summary>
    ''' Copies one result row into a Deuda, looking columns up by the names in Deuda.Columnas. The
    ''' key columns are parsed unconditionally, so a null or non-numeric key throws. Every other
    ''' column is parsed only when its string form is non-empty. DBNull.ToString() is empty, so a
    ''' null column leaves the property at its default. Importa is not read here.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Deuda, dr As DataRow)
        With o
            ' Values are converted to text and parsed back with the current culture's rules. Date
            ' and decimal text must therefore match the machine's culture.
            .Cuenta = Long.Parse(dr(Deuda.Columnas.Cuenta.ToString()).ToString())
            .IdTipoImpuesto = Int32.Parse(dr(Deuda.Columnas.IdTipoImpuesto.ToString()).ToString())
            .IdMunicipio = Int32.Parse(dr(Deuda.Columnas.IdMunicipio.ToString()).ToString())

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Periodo.ToString()).ToString()) = False Then
                .Periodo = dr(Deuda.Columnas.Periodo.ToString()).ToString()
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Actualizacion1.ToString()).ToString()) = False Then
                .Actualizacion1 = DateTime.Parse(dr(Deuda.Columnas.Actualizacion1.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Importe1.ToString()).ToString()) = False Then
                .Importe1 = Decimal.Parse(dr(Deuda.Columnas.Importe1.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Actualizacion2.ToString()).ToString()) = False Then
                .Actualizacion2 = DateTime.Parse(dr(Deuda.Columnas.Actualizacion2.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Importe2.ToString()).ToString()) = False Then
                .Importe2 = Decimal.Parse(dr(Deuda.Columnas.Importe2.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Actualizacion3.ToString()).ToString()) = False Then
                .Actualizacion3 = DateTime.Parse(dr(Deuda.Columnas.Actualizacion3.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Importe3.ToString()).ToString()) = False Then
                .Importe3 = Decimal.Parse(dr(Deuda.Columnas.Importe3.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Actualizacion4.ToString()).ToString()) = False Then
                .Actualizacion4 = DateTime.Parse(dr(Deuda.Columnas.Actualizacion4.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Importe4.ToString()).ToString()) = False Then
                .Importe4 = Decimal.Parse(dr(Deuda.Columnas.Importe4.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Actualizacion5.ToString()).ToString()) = False Then
                .Actualizacion5 = DateTime.Parse(dr(Deuda.Columnas.Actualizacion5.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Importe5.ToString()).ToString()) = False Then
                .Importe5 = Decimal.Parse(dr(Deuda.Columnas.Importe5.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Actualizacion6.ToString()).ToString()) = False Then
                .Actualizacion6 = DateTime.Parse(dr(Deuda.Columnas.Actualizacion6.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Importe6.ToString()).ToString()) = False Then
                .Importe6 = Decimal.Parse(dr(Deuda.Columnas.Importe6.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Actualizacion7.ToString()).ToString()) = False Then
                .Actualizacion7 = DateTime.Parse(dr(Deuda.Columnas.Actualizacion7.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Importe7.ToString()).ToString()) = False Then
                .Importe7 = Decimal.Parse(dr(Deuda.Columnas.Importe7.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Actualizacion8.ToString()).ToString()) = False Then
                .Actualizacion8 = DateTime.Parse(dr(Deuda.Columnas.Actualizacion8.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Importe8.ToString()).ToString()) = False Then
                .Importe8 = Decimal.Parse(dr(Deuda.Columnas.Importe8.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Actualizacion9.ToString()).ToString()) = False Then
                .Actualizacion9 = DateTime.Parse(dr(Deuda.Columnas.Actualizacion9.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Importe9.ToString()).ToString()) = False Then
                .Importe9 = Decimal.Parse(dr(Deuda.Columnas.Importe9.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Actualizacion10.ToString()).ToString()) = False Then
                .Actualizacion10 = DateTime.Parse(dr(Deuda.Columnas.Actualizacion10.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Importe10.ToString()).ToString()) = False Then
                .Importe10 = Decimal.Parse(dr(Deuda.Columnas.Importe10.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Actualizacion11.ToString()).ToString()) = False Then
                .Actualizacion11 = DateTime.Parse(dr(Deuda.Columnas.Actualizacion11.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Importe11.ToString()).ToString()) = False Then
                .Importe11 = Decimal.Parse(dr(Deuda.Columnas.Importe11.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Actualizacion12.ToString()).ToString()) = False Then
                .Actualizacion12 = DateTime.Parse(dr(Deuda.Columnas.Actualizacion12.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.Importe12.ToString()).ToString()) = False Then
                .Importe12 = Decimal.Parse(dr(Deuda.Columnas.Importe12.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.FechaCobro.ToString()).ToString()) = False Then
                .FechaCobro = DateTime.Parse(dr(Deuda.Columnas.FechaCobro.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.FechaPago.ToString()).ToString()) = False Then
                .FechaPago = DateTime.Parse(dr(Deuda.Columnas.FechaPago.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.ImporteAproximado.ToString()).ToString()) = False Then
                .ImporteAproximado = Decimal.Parse(dr(Deuda.Columnas.ImporteAproximado.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.ImporteCobrado.ToString()).ToString()) = False Then
                .ImporteCobrado = Decimal.Parse(dr(Deuda.Columnas.ImporteCobrado.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.DarDeBaja.ToString()).ToString()) = False Then
                ' Boolean.Parse accepts "True" or "False" in any case, which is the text a bit
                ' column produces. Other text throws FormatException.
                .DarDeBaja = Boolean.Parse(dr(Deuda.Columnas.DarDeBaja.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.FechaUltimaModificacion.ToString()).ToString()) = False Then
                .FechaUltimaModificacion = DateTime.Parse(dr(Deuda.Columnas.FechaUltimaModificacion.ToString()).ToString())
            End If

            ' Read by position 33, not by name. Every query whose rows pass through CargarUno must
            ' keep this column at that index.
            If String.IsNullOrEmpty(dr(33).ToString()) = False Then
                .FechaActualizadoAl = DateTime.Parse(dr(33).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.FechaCarta1.ToString()).ToString()) = False Then
                .FechaCarta1 = DateTime.Parse(dr(Deuda.Columnas.FechaCarta1.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.FechaCarta2.ToString()).ToString()) = False Then
                .FechaCarta2 = DateTime.Parse(dr(Deuda.Columnas.FechaCarta2.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.FechaCarta3.ToString()).ToString()) = False Then
                .FechaCarta3 = DateTime.Parse(dr(Deuda.Columnas.FechaCarta3.ToString()).ToString())
            End If

            If String.IsNullOrEmpty(dr(Deuda.Columnas.FechaLiquidacion.ToString()).ToString()) = False Then
                .FechaLiquidacion = DateTime.Parse(dr(Deuda.Columnas.FechaLiquidacion.ToString()).ToString())
            End If

        End With
    End Sub

    ''' <summary>
    ''' One Deuda per row of GetAll, in the order the gateway returns them. An empty table gives an
    ''' empty list. Like GetAll, it assumes `da` is usable.
    ''' </summary>
    Public Function GetTodos() As List(Of Deuda)
        Dim dt As DataTable = Me.GetAll()
        Dim o As Deuda
        Dim lst As List(Of Deuda) = New List(Of Deuda)()
        For Each dr As DataRow In dt.Rows
            o = New Deuda()
            CargarUno(o, dr)
            lst.Add(o)
        Next

        Return lst
    End Function

    ''' <summary>
    ''' Loads a single debt by its full key. If the query returns several rows, only the first is
    ''' used; no rows throws a generic Exception. It does no connection handling, so it works inside
    ''' the import transactions.
    ''' </summary>
    Public Function GetUno(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32, ByVal Periodo As String) As Deuda
        Dim e As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
        Dim dt As DataTable = e.Deudas_G1(Cuenta, IdTipoImpuesto, IdMunicipio, Periodo)
        Dim o As Deuda = New Deuda()
        If dt.Rows.Count > 0 Then
            CargarUno(o, dr:=dt.Rows(0))
        Else
            Throw New Exception("No existe la Deuda.")
        End If

        Return o
    End Function

    ''' <summary>
    ''' Read wrapper: opens the connection and a transaction around Deudas_GetDeuda. On failure it
    ''' rolls back and rethrows, and the connection is always closed.
    ''' </summary>
    Public Function GetDeuda(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32, ByVal Periodo As String) As DataTable
        Dim dt As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim appendPago As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
            dt = appendPago.Deudas_GetDeuda(Cuenta, IdTipoImpuesto, IdMunicipio, Periodo)
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Same pattern as GetDeuda, filtered only by tax type and municipality.
    ''' </summary>
    Public Function GetDeudaXTipoYMunicipio(ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32) As DataTable
        Dim dt As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim appendPago As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
            dt = appendPago.Deudas_GetDeudaXImpuestoYMunicipio(IdTipoImpuesto, IdMunicipio)
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Same pattern, passing the date range, tax type, municipality and holder name to the export
    ''' query.
    ''' </summary>
    Public Function GetDeudaExportacion(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32, ByVal Titular As String) As DataTable
        Dim dt As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim appendPago As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
            dt = appendPago.Deudas_GetDeudaExportacion(FechaDesde, FechaHasta, IdTipoImpuesto, IdMunicipio, Titular)
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
        Return dt
    End Function

    Public Function GetMultaxDeuda(ByVal IdOrigen As String, ByVal NumeroActa As Int32) As DataTable
        Dim dt As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

        Return dt
    End Function

#End Region

#Region "Metodos Automaticos"

    ''' <summary>
    ''' Saves a batch in one transaction, so a failure on any item rolls back the whole list. Accion
    ''' exactly "A" (case-sensitive) inserts. Any other value, including Nothing, updates. Unlike
    ''' EjecutaSP, updates here keep the entity's own FechaUltimaModificacion and never touch
    ''' AcuerdosDetalles.
    ''' </summary>
    Public Sub GrabarDeudas(ByVal Deudas As List(Of Deuda))
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim appendDeuda As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
            For Each o As Deuda In Deudas
                If o.Accion = "A" Then
                    appendDeuda.Deudas_I(o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio, o.Periodo, o.Actualizacion1, o.Importe1, o.Actualizacion2, o.Importe2, o.Actualizacion3, o.Importe3, o.Actualizacion4, o.Importe4, o.Actualizacion5, o.Importe5, o.Actualizacion6, o.Importe6, o.Actualizacion7, o.Importe7, o.Actualizacion8, o.Importe8, o.Actualizacion9, o.Importe9, o.Actualizacion10, o.Importe10, o.Actualizacion11, o.Importe11, o.Actualizacion12, o.Importe12, o.FechaUltimaModificacion)
                Else
                    appendDeuda.Deudas_U(o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio, o.Periodo, o.Actualizacion1, o.Importe1, o.Actualizacion2, o.Importe2, o.Actualizacion3, o.Importe3, o.Actualizacion4, o.Importe4, o.Actualizacion5, o.Importe5, o.Actualizacion6, o.Importe6, o.Actualizacion7, o.Importe7, o.Actualizacion8, o.Importe8, o.Actualizacion9, o.Importe9, o.Actualizacion10, o.Importe10, o.Actualizacion11, o.Importe11, o.Actualizacion12, o.Importe12, o.FechaCobro, o.FechaPago, o.ImporteAproximado, o.ImporteCobrado, o.DarDeBaja, o.FechaActualizadoAl, o.FechaUltimaModificacion, o.FechaCarta1, o.FechaCarta2, o.FechaCarta3, o.FechaLiquidacion, o.Importa)
                End If
            Next
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Imports periods from a table that must have the columns Importa, Cuenta, IdTipoImpuesto,
    ''' IdMunicipio, Periodo and Importe. Every existing period is updated and every missing one
    ''' inserted, all in one transaction.
    ''' </summary>
    Public Sub GrabarPeriodosTasa(ByVal IdSucursal As Integer, ByVal datos As DataTable, ByVal usuario As String, ByRef BarraProg As ProgressBar)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim sb As StringBuilder = New StringBuilder
            Dim dt As DataTable = datos
            ' This second instance shares `da`, so its ExistePeriodo, GetUno, Inserta and
            ' Actualiza run on the connection and transaction opened just above.
            Dim appendDeuda As Deudas = New Deudas(da)
            Dim ex As Boolean
            Dim Deuda As Deuda = New Deuda()
            Dim render As Integer = 0

            ' Maximum is the total row count, and the counter below advances for every row,
            ' including skipped ones. For example, 3 rows with one skipped still end at Value 3 of
            ' 3.
            BarraProg.Maximum = dt.Rows.Count
            BarraProg.Minimum = 0
            BarraProg.Value = 0

            For Each drDatos As DataRow In dt.Rows
                render = render + 1
                BarraProg.Value = render
                ' Rows with Importa false are skipped. Text that Boolean.Parse rejects here, or an
                ' unparseable key, escapes to the outer handler and rolls back every row.
                If Boolean.Parse(drDatos("Importa").ToString()) Then
                    ex = appendDeuda.ExistePeriodo(Long.Parse(drDatos("Cuenta").ToString()), Int32.Parse(drDatos("IdTipoImpuesto").ToString()), Int32.Parse(drDatos("IdMunicipio").ToString()), drDatos("Periodo").ToString())

                    If ex = True Then
                        ' For an existing period the whole stored record is loaded, so the update
                        ' keeps its other fields and replaces only Periodo and Importe1.
                        Deuda = appendDeuda.GetUno(Long.Parse(drDatos("Cuenta").ToString()), Int32.Parse(drDatos("IdTipoImpuesto").ToString()), Int32.Parse(drDatos("IdMunicipio").ToString()), drDatos("Periodo").ToString())
                    Else
                        Deuda = New Deuda()
                        Deuda.Cuenta = Long.Parse(drDatos("Cuenta").ToString())
                        Deuda.IdTipoImpuesto = Integer.Parse(drDatos("IdTipoImpuesto").ToString())
                        Deuda.IdMunicipio = Integer.Parse(drDatos("IdMunicipio").ToString())
                    End If

                    Deuda.Periodo = drDatos("Periodo").ToString()
                    ' The row's single Importe goes only into the first amount slot; slots 2 to 12
                    ' keep what was loaded, or their defaults for new records.
                    Deuda.Importe1 = Decimal.Parse(drDatos("Importe").ToString())

                    Try
                        ' New records get today's date in all twelve Actualizacion slots. Updates
                        ' keep their stored dates.
                        If ex = False Then
                            Deuda.Actualizacion1 = Date.Today
                            Deuda.Actualizacion2 = Date.Today
                            Deuda.Actualizacion3 = Date.Today
                            Deuda.Actualizacion4 = Date.Today
                            Deuda.Actualizacion5 = Date.Today
                            Deuda.Actualizacion6 = Date.Today
                            Deuda.Actualizacion7 = Date.Today
                            Deuda.Actualizacion8 = Date.Today
                            Deuda.Actualizacion9 = Date.Today
                            Deuda.Actualizacion10 = Date.Today
                            Deuda.Actualizacion11 = Date.Today
                            Deuda.Actualizacion12 = Date.Today
                            appendDeuda.Inserta(Deuda)
                        Else
                            appendDeuda.Actualiza(Deuda)
                        End If
                    Catch ex1 As Exception
                        ' A failure on one row is recorded on that row and in `sb`, and the loop
                        ' moves on. The outer transaction is still committed. The message uses the
                        ' 1-based row position; for example, the third row of the table reports
                        ' "Linea: 3".
                        drDatos.RowError = ex1.Message
                        sb.AppendLine(String.Format("ERROR - Linea: {0} - Id: {1} - Mensaje: {2}.", drDatos.Table.Rows.IndexOf(drDatos) + 1, Long.Parse(drDatos("Cuenta").ToString()), ex1.Message))
                    End Try
                End If
            Next

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Same per-row import as GrabarPeriodosTasa, wrapped by two bulk updates keyed on the
    ''' IdTipoImpuesto and idMunicipio parameters. The per-row keys still come from each row's own
    ''' columns, so the table may hold other combinations.
    ''' </summary>
    Public Sub GrabarPeriodosCartaGenerica(ByVal IdSucursal As Integer, ByVal IdTipoImpuesto As Int32, ByVal idMunicipio As Int32, ByVal datos As DataTable, ByVal usuario As String, ByRef BarraProg As ProgressBar)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim sb As StringBuilder = New StringBuilder
            Dim dt As DataTable = datos
            Dim appendDeuda As Deudas = New Deudas(da)
            Dim ex As Boolean
            Dim Deuda As Deuda = New Deuda()

            ' Runs before the loop and on the same open transaction, so this bulk update commits
            ' or rolls back together with the imported rows.
            ActualizarFechaUltimaModificacion(IdTipoImpuesto, idMunicipio)

            Dim render As Integer = 0

            BarraProg.Maximum = dt.Rows.Count
            BarraProg.Minimum = 0
            BarraProg.Value = 0

            For Each drDatos As DataRow In dt.Rows
                render = render + 1
                BarraProg.Value = render
                If Boolean.Parse(drDatos("Importa").ToString()) Then
                    ex = appendDeuda.ExistePeriodo(Long.Parse(drDatos("Cuenta").ToString()), Int32.Parse(drDatos("IdTipoImpuesto").ToString()), Int32.Parse(drDatos("IdMunicipio").ToString()), drDatos("Periodo").ToString())

                    If ex = True Then
                        Deuda = appendDeuda.GetUno(Long.Parse(drDatos("Cuenta").ToString()), Int32.Parse(drDatos("IdTipoImpuesto").ToString()), Int32.Parse(drDatos("IdMunicipio").ToString()), drDatos("Periodo").ToString())
                    Else
                        Deuda = New Deuda()
                        Deuda.Cuenta = Long.Parse(drDatos("Cuenta").ToString())
                        Deuda.IdTipoImpuesto = Integer.Parse(drDatos("IdTipoImpuesto").ToString())
                        Deuda.IdMunicipio = Integer.Parse(drDatos("IdMunicipio").ToString())
                    End If

                    Deuda.Periodo = drDatos("Periodo").ToString()
                    Deuda.Importe1 = Decimal.Parse(drDatos("Importe").ToString())
                    ' Each imported row also gets the current time as FechaUltimaModificacion, set
                    ' before the insert or update.
                    Deuda.FechaUltimaModificacion = DateTime.Now

                    Try
                        If ex = False Then
                            Deuda.Actualizacion1 = Date.Today
                            Deuda.Actualizacion2 = Date.Today
                            Deuda.Actualizacion3 = Date.Today
                            Deuda.Actualizacion4 = Date.Today
                            Deuda.Actualizacion5 = Date.Today
                            Deuda.Actualizacion6 = Date.Today
                            Deuda.Actualizacion7 = Date.Today
                            Deuda.Actualizacion8 = Date.Today
                            Deuda.Actualizacion9 = Date.Today
                            Deuda.Actualizacion10 = Date.Today
                            Deuda.Actualizacion11 = Date.Today
                            Deuda.Actualizacion12 = Date.Today
                            appendDeuda.Inserta(Deuda)
                        Else
                            appendDeuda.Actualiza(Deuda)
                        End If
                    Catch ex1 As Exception
                        ' As in GrabarPeriodosTasa, a per-row error is kept on the row and in `sb`
                        ' without stopping the import.
                        drDatos.RowError = ex1.Message
                        sb.AppendLine(String.Format("ERROR - Linea: {0} - Id: {1} - Mensaje: {2}.", drDatos.Table.Rows.IndexOf(drDatos) + 1, Long.Parse(drDatos("Cuenta").ToString()), ex1.Message))
                    End Try
                End If
            Next

            ' Runs after all rows are written and before the commit, through the instance that
            ' shares `da`.
            appendDeuda.ActualizarFechaPago(IdTipoImpuesto, idMunicipio)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Bulk update on the current `da` with no connection handling, so it must be called while a
    ''' connection is open, as GrabarPeriodosCartaGenerica does.
    ''' </summary>
    Public Sub ActualizarFechaUltimaModificacion(ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32)
        Try
            Dim append As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
            append.ActualizarFechaUltimaModificacion(IdTipoImpuesto, IdMunicipio)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Like ActualizarFechaUltimaModificacion, it needs an already open `da`.
    ''' </summary>
    Public Sub ActualizarFechaPago(ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32)
        Try
            Dim append As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
            append.ActualizarFechaPago(IdTipoImpuesto, IdMunicipio)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Records payments for a list of debts in one transaction, so any failure undoes all of them.
    ''' For each debt it writes the collected amount and payment date, then may deactivate alerts,
    ''' then updates agreement details.
    ''' </summary>
    Public Sub ActualizaInformeDeudas(ByVal Deudas As List(Of Deuda))
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim appendDeuda As New Dominios.SqlServer.Deudas(da)
            Dim appendAlertasCuentas As New Dominios.SqlServer.AlertasCuentas(da)
            For Each o As Deuda In Deudas
                appendDeuda.Deudas_UInforme(o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio, o.Periodo, o.ImporteCobrado, o.FechaPago)
                ' Alerts are touched only when Deudas_GTotalDeuda returns no rows for the account,
                ' tax type and municipality after this payment is written.
                If appendDeuda.Deudas_GTotalDeuda(o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio).Rows.Count = 0 Then
                    Dim daAlertas As DataTable = appendAlertasCuentas.AlertasCuentas_GDeUnaCuentaActivas(o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio)
                    For Each drAlertas As DataRow In daAlertas.Rows
                        ' An alert is deactivated only when its MotivoAlerta text has at least 12
                        ' characters and its Desactivar flag parses as false. Other alerts are
                        ' left as they are.
                        If drAlertas("MotivoAlerta").ToString().Length >= 12 Then
                            If Boolean.Parse(drAlertas("Desactivar").ToString()) = False Then
                                appendAlertasCuentas.AlertasCuentas_UDesactivar(Long.Parse(drAlertas("IdAlerta").ToString()))
                            End If
                        End If
                    Next
                End If

                ' Unlike EjecutaSP, the agreement detail is updated whatever the value of
                ' ImporteCobrado. A positive returned id triggers ControlarCumplida.
                Dim appendAcuerdos As Dominios.SqlServer.AcuerdosDetalles = New Dominios.SqlServer.AcuerdosDetalles(Me.da)
                Dim idAcuerdo As Long = appendAcuerdos.AcuerdosDetalles_U(o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio, o.Periodo, o.FechaPago)
                If idAcuerdo > 0 Then
                    appendAcuerdos.ControlarCumplida(idAcuerdo, o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio)
                End If

            Next
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Read wrapper for the gateway's GetDeudas. Pagos and the payment-date range are passed
    ''' through without checks.
    ''' </summary>
    Public Function ConsultarDeudas(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Int32, ByVal Pagos As String, ByVal FechaPagoDesde As Date, ByVal FechaPagoHasta As Date) As DataTable
        Dim dt As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim appendDeuda As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
            dt = appendDeuda.GetDeudas(IdTipoImpuesto, IdMunicipio, Pagos, FechaPagoDesde, FechaPagoHasta)
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Same wrapper pattern around the payments report query.
    ''' </summary>
    Public Function InformeDePagos(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Int32, ByVal Pagos As String, ByVal FechaPagoDesde As Date, ByVal FechaPagoHasta As Date) As DataTable
        Dim dt As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim appendDeuda As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
            dt = appendDeuda.InformeDePagos(IdTipoImpuesto, IdMunicipio, Pagos, FechaPagoDesde, FechaPagoHasta)
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Runs Deudas_GTotalDeuda inside its own connection. ActualizaInformeDeudas and
    ''' GetPrimerPeriodoPendiente call the same query directly.
    ''' </summary>
    Public Function GetTotalDeuda(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim dt As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim daDeuda As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
            dt = daDeuda.Deudas_GTotalDeuda(Cuenta, IdTipoImpuesto, IdMunicipio)
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Wrapper for Deudas_GTotalDeudaPagos; GetDeudasConPagos maps the same query into Deuda
    ''' objects.
    ''' </summary>
    Public Function GetTotalDeudaPagos(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim dt As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim daDeuda As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
            dt = daDeuda.Deudas_GTotalDeudaPagos(Cuenta, IdTipoImpuesto, IdMunicipio)
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
        Return dt
    End Function

    Public Function ConsultarDeudasCartas(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Origen As String, ByVal NroActa As Integer, ByVal Rebeldia As Integer, ByVal Dominio As String, ByVal Infractor As String) As DataTable
        Dim dt As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim daDeudas As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Maps the rows of Deudas_GDesdeCuenta into Deuda objects. There is no connection handling,
    ''' and the result must carry every column CargarUno reads, including position 33.
    ''' </summary>
    Public Function GetDeUnDato(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As List(Of Deuda)
        Dim dt As DataTable = New Dominios.SqlServer.Deudas(da).Deudas_GDesdeCuenta(Cuenta, IdTipoImpuesto, IdMunicipio)
        Dim deuda As Deuda
        Dim lst As List(Of Deuda) = New List(Of Deuda)()
        For Each dr As DataRow In dt.Rows
            deuda = New Deuda()
            CargarUno(deuda, dr)
            lst.Add(deuda)
        Next

        Return lst
    End Function

    ''' <summary>
    ''' Same mapping as GetDeUnDato over Deudas_GTotalDeudaPagos. The same column-shape requirement
    ''' applies.
    ''' </summary>
    Public Function GetDeudasConPagos(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As List(Of Deuda)
        Dim dt As DataTable = New Dominios.SqlServer.Deudas(da).Deudas_GTotalDeudaPagos(Cuenta, IdTipoImpuesto, IdMunicipio)
        Dim deuda As Deuda
        Dim lst As List(Of Deuda) = New List(Of Deuda)()
        For Each dr As DataRow In dt.Rows
            deuda = New Deuda()
            CargarUno(deuda, dr)
            lst.Add(deuda)
        Next

        Return lst
    End Function

    ''' <summary>
    ''' Returns the gateway's Long for the key. Bare Throw rethrows with the original stack, and it
    ''' needs an open `da`.
    ''' </summary>
    Public Function Existe(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32, ByVal Periodo As String) As Long
        Dim id As Long
        Try
            Dim appendDeuda As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
            id = appendDeuda.Deudas_Existe(Cuenta, IdTipoImpuesto, IdMunicipio, Periodo)
        Catch ex As Exception
            Throw
        End Try
        Return id
    End Function

    ''' <summary>
    ''' Boolean existence test used by the import routines to choose between insert and update. It
    ''' needs an open `da`.
    ''' </summary>
    Public Function ExistePeriodo(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32, ByVal Periodo As String) As Boolean
        Dim ex As Boolean
        Try
            Dim appendDeuda As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
            ex = appendDeuda.Deudas_ExistePeriodo(Cuenta, IdTipoImpuesto, IdMunicipio, Periodo)
        Catch ex1 As Exception
            Throw
        End Try
        Return ex
    End Function

    ''' <summary>
    ''' Delegates to the Pagos gateway, filtered by Localidad, on the current `da`.
    ''' </summary>
    Public Function GetPeriodosDeDeuda(ByVal Localidad As Int32) As DataTable
        Return (New Dominios.SqlServer.Pagos(da)).Pagos_GPeriodosDeDeuda(Localidad)
    End Function

    ''' <summary>
    ''' Opens the connection without a transaction and reads only the first row of
    ''' Deudas_GTotalDeuda.
    ''' </summary>
    Public Function GetPrimerPeriodoPendiente(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32) As String
        Try
            da.OpenConection()
            ' The same text is returned when the first row's Periodo is empty and thrown when
            ' there are no rows. A caller that gets a return value cannot tell a real period from
            ' that message without comparing the text.
            Dim strPeriodo As String = "No existe Periodo pendiente de Cobro."
            Dim dt As DataTable = (New Dominios.SqlServer.Deudas(da)).Deudas_GTotalDeuda(Cuenta, IdTipoImpuesto, IdMunicipio)
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                ' The column is looked up by the Pago column name for Periodo, so the query must
                ' expose a column with that name.
                If String.IsNullOrEmpty(dr(Pago.Columnas.Periodo.ToString()).ToString()) = False Then
                    strPeriodo = dr(Pago.Columnas.Periodo.ToString()).ToString()
                End If
                Return strPeriodo
            Else
                Throw New Exception("No existe Periodo pendiente de Cobro.")
            End If
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Runs Deudas_DPagos for the full key on an open connection without a transaction. The
    ''' connection is closed in Finally whether or not the call fails.
    ''' </summary>
    Public Sub EliminarPagos(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32, ByVal Periodo As String)
        Try
            da.OpenConection()
            Dim appendPagos As Dominios.SqlServer.Deudas = New Dominios.SqlServer.Deudas(da)
            appendPagos.Deudas_DPagos(Cuenta, IdTipoImpuesto, IdMunicipio, Periodo)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Sub

#End Region

End Class
