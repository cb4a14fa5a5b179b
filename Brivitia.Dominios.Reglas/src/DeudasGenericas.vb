' Business rules for generic debts: they turn DeudaGenerica entities and DataRows into calls on
' the SqlServer DeudasGenericas data class, all through the single DataAccess instance da.
' Insertar, Actualizar and Borrar open the connection and a transaction, then route through
' EjecutaSP, which picks the insert, update or delete call. Inserta, Actualiza and EliminarDeudas
' do no connection or transaction handling of their own, so they run in whatever state da is in,
' as inside GrabarPeriodos. Reads rebuild entities row by row through CargarUno. Recording a
' payment also updates payment agreement details through AcuerdosDetalles, and payment reports can
' deactivate account alerts.
Imports Brivitia.Datos
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.SqlServer
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports System.Text
Imports System.Windows.Forms

''' <summary>
''' Every method works through the one da instance, so connection and transaction state is shared by
''' all calls made on the same object.
''' </summary>
Public Class DeudasGenericas

    Inherits Base

#Region " Constructores "

    ''' <summary>
    ''' Constructor de la Clase
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' NombreEntidad is used by Buscar as the table name in its FROM clause.
        MyBase.NombreEntidad = "DeudasGenericas"
        ' A fresh DataAccess per instance means transactions begun here are not shared with other
        ' rule objects.
        da = New DataAccess

    End Sub

    ''' <summary>
    ''' Constructor de la Clase. Recibe como parámetro acceso a datos.
    ''' </summary>
    ''' <param name="accesoDatos"></param>
    ''' <remarks></remarks>
    Friend Sub New(ByVal accesoDatos As DataAccess)

        ' Sharing the caller's DataAccess lets this object's calls join a transaction the caller
        ' has already begun, as GrabarPeriodos does when it builds its second DeudasGenericas.
        MyBase.NombreEntidad = "DeudasGenericas"
        da = accesoDatos

    End Sub

#End Region

#Region " Implementación Abstracta "

    ''' <summary>
    ''' Opens, begins a transaction, inserts through EjecutaSP (which first fetches a new IdDeuda)
    ''' and commits. Any failure rolls back both the id lookup and the insert and rethrows, and the
    ''' Finally closes the connection on both paths.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)

        Try

            da.OpenConection()
            da.BeginTransaction()
            Me.EjecutaSP(entidad, Base.TipoSP.Insertar)
            da.CommitTransaction()

        Catch ex As Exception

            da.RollbakTransaction()
            Throw ex

        Finally

            da.CloseConection()

        End Try

    End Sub

    ''' <summary>
    ''' Same insert path as Insertar without opening or transaction control, so it only works when a
    ''' caller has already opened da; GrabarPeriodos calls it per row so all inserts share its
    ''' transaction.
    ''' </summary>
    Public Sub Inserta(ByVal entidad As Brivitia.Entidades.Entidad)

        Try

            Me.EjecutaSP(entidad, Base.TipoSP.Insertar)

        Catch ex As Exception

            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' Update counterpart of Inserta, including the agreement follow-up EjecutaSP runs when
    ''' ImporteCobrado is above zero, all inside the caller's open connection.
    ''' </summary>
    Public Sub Actualiza(ByVal entidad As Brivitia.Entidades.Entidad)

        Try

            Me.EjecutaSP(entidad, Base.TipoSP.Actualizar)

        Catch ex As Exception

            Throw ex

        End Try

    End Sub

    ''' <summary>
    ''' Deletes by the four-part key Cuenta, IdTipoImpuesto, IdMunicipio, IdDeuda inside its own
    ''' transaction.
    ''' </summary>
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)

        Try

            da.OpenConection()
            da.BeginTransaction()
            Me.EjecutaSP(entidad, Base.TipoSP.Borrar)
            da.CommitTransaction()

        Catch ex As Exception

            da.RollbakTransaction()
            Throw ex

        Finally

            da.CloseConection()

        End Try

    End Sub

    ''' <summary>
    ''' The debt update and any agreement changes EjecutaSP makes are committed or rolled back
    ''' together.
    ''' </summary>
    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)

        Try

            da.OpenConection()
            da.BeginTransaction()
            Me.EjecutaSP(entidad, Base.TipoSP.Actualizar)
            da.CommitTransaction()

        Catch ex As Exception

            da.RollbakTransaction()
            Throw ex

        Finally

            da.CloseConection()

        End Try

    End Sub

    ''' <summary>
    ''' Builds SELECT * FROM DeudasGenericas WHERE [Columna] LIKE '%Valor%', a substring match on
    ''' any one column, and runs it through da.GetDataTable.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable

        Dim SQL As New StringBuilder("")
        With SQL
            .Append(" SELECT ")
            .Append(" * ")
            .Append("FROM  ")
            .Append(MyBase.NombreEntidad)
            .Append("  WHERE ")
            ' Doubling ']' keeps the column name inside its brackets: a Columna of a]b becomes
            ' [a]]b].
            .Append("[" & entidad.Columna.Replace("]", "]]") & "]")
            .Append(" LIKE '%")
            ' Doubling single quotes keeps the value inside the literal: O'Neil becomes LIKE
            ' '%O''Neil%'.
            .Append(entidad.Valor.ToString().Replace("'", "''"))
            .Append("%'")
        End With

        Return da.GetDataTable(SQL.ToString)

    End Function

    ''' <summary>
    ''' Returns the raw table from DeudasGenericas_GA; GetTodos turns it into entities.
    ''' </summary>
    Public Overrides Function GetAll() As System.Data.DataTable

        Return New Dominios.SqlServer.DeudasGenericas(da).DeudasGenericas_GA()

    End Function

    ''' <summary>
    ''' The CType cast means any Entidad that is not a DeudaGenerica fails with InvalidCastException
    ''' before any database call.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Brivitia.Reglas.Base.TipoSP)

        ' Mapeamos la entidad
        Dim o As DeudaGenerica = CType(entidad, DeudaGenerica)
        Dim DeudasGenericas As New Dominios.SqlServer.DeudasGenericas(da)

        ' Accion a realizar
        Select Case tipo

            Case Base.TipoSP.Insertar

                ' Obtenemos el proximo Id. de la tabla si es una inserción.
                Dim IdDeuda As Long = DeudasGenericas.GetProximoId(o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio)
                ' The new id comes from GetProximoId for the Cuenta, IdTipoImpuesto and
                ' IdMunicipio triple and is set on the entity before the insert, so the row is
                ' written with it.
                o.IdDeuda = IdDeuda

                ' Insertamos la DEUDA 
                DeudasGenericas.DeudasGenericas_I(o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio, o.IdDeuda, o.Periodo, o.Importe, o.ImporteActual, o.FechaUltimaModificacion, o.Observaciones)

            ' Date.Now goes in the slot where GrabarDeudasGenericas passes the entity's
            ' FechaUltimaModificacion, so this path stamps the current time instead.
            Case Base.TipoSP.Actualizar

                ' Actualizamos los datos de la DEUDA 
                DeudasGenericas.DeudasGenericas_U(o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio, o.IdDeuda, o.Periodo, o.FechaCobro, o.FechaPago, o.ImporteAproximado, o.ImporteCobrado, o.DarDeBaja, o.FechaActualizadoAl, Date.Now, o.FechaCarta1, o.FechaCarta2, o.FechaCarta3, o.FechaLiquidacion, o.Importa, o.Importe, o.ImporteActual, o.Observaciones, o.FechaVencimiento)

                ' Only a positive ImporteCobrado triggers the agreement check; zero or a negative
                ' amount leaves agreements untouched.
                If o.ImporteCobrado > 0 Then

                    ' Si la modificación es un Pago controlamos si la deuda para actualizar el acuerdo de pago que la tenía considerada Incumplida.
                    ' Cuando se intenta cobrar una Cuota de Acuerdo y el titular no está al Día o la cuota ya fue cobrada se guarda como
                    ' Incumplida. Si días más tarde adeudaba y se adhirió a la moratoria ingresa el Cobro en este Proceso.

                    Dim AcuerdosDetalles As New Dominios.SqlServer.AcuerdosDetalles(da)

                    Dim IdAcuerdoPago As Long

                    ' AcuerdosDetalles_U is keyed by account, tax type, municipality, Periodo and
                    ' FechaCobro; the code treats a result above zero as an agreement id to pass
                    ' to ControlarCumplida and skips it otherwise.
                    IdAcuerdoPago = AcuerdosDetalles.AcuerdosDetalles_U(o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio, o.Periodo, o.FechaCobro)

                    If IdAcuerdoPago > 0 Then

                        AcuerdosDetalles.ControlarCumplida(IdAcuerdoPago, o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio)

                    End If

                End If

            Case Base.TipoSP.Borrar

                ' Eliminamos la DEUDA
                DeudasGenericas.DeudasGenericas_D(o.Cuenta, o.IdTipoImpuesto, o.IdMunicipio, o.IdDeuda)

            ' The methods here only pass Insertar, Actualizar or Borrar; any other TipoSP would
            ' return without touching the database.
            Case Else

                Return

        End Select

    End Sub

    ''' <summary>
    ''' The four key columns are parsed with no empty check, so a null or non-numeric key makes
    ''' Parse throw. Every other column is read only when its text is not empty, and since
    ''' DBNull.ToString gives an empty string, a null cell leaves that property at its default.
    ''' </summary>
    Private Sub CargarUno(ByVal o As DeudaGenerica, ByVal dr As DataRow)

        With o
            .Cuenta = Long.Parse(dr(DeudaGenerica.Columnas.Cuenta.ToString).ToString)
            .IdTipoImpuesto = Integer.Parse(dr(DeudaGenerica.Columnas.IdTipoImpuesto.ToString).ToString)
            .IdMunicipio = Integer.Parse(dr(DeudaGenerica.Columnas.IdMunicipio.ToString).ToString)
            .IdDeuda = Long.Parse(dr(DeudaGenerica.Columnas.IdDeuda.ToString).ToString)

            ' Pattern for each optional column: a NULL Importe skips the assignment, while a
            ' stored 150.5 becomes Decimal 150.5 through a text round trip that uses the current
            ' culture.
            If Not String.IsNullOrEmpty(dr(DeudaGenerica.Columnas.Periodo.ToString).ToString) Then
                .Periodo = dr(DeudaGenerica.Columnas.Periodo.ToString).ToString
            End If

            If Not String.IsNullOrEmpty(dr(DeudaGenerica.Columnas.Importe.ToString).ToString) Then
                .Importe = Decimal.Parse(dr(DeudaGenerica.Columnas.Importe.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(DeudaGenerica.Columnas.ImporteActual.ToString).ToString) Then
                .ImporteActual = Decimal.Parse(dr(DeudaGenerica.Columnas.ImporteActual.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(DeudaGenerica.Columnas.FechaCobro.ToString).ToString) Then
                .FechaCobro = Date.Parse(dr(DeudaGenerica.Columnas.FechaCobro.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(DeudaGenerica.Columnas.FechaPago.ToString).ToString) Then
                .FechaPago = Date.Parse(dr(DeudaGenerica.Columnas.FechaPago.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(DeudaGenerica.Columnas.ImporteAproximado.ToString).ToString) Then
                .ImporteAproximado = Decimal.Parse(dr(DeudaGenerica.Columnas.ImporteAproximado.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(DeudaGenerica.Columnas.ImporteCobrado.ToString).ToString) Then
                .ImporteCobrado = Decimal.Parse(dr(DeudaGenerica.Columnas.ImporteCobrado.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(DeudaGenerica.Columnas.DarDeBaja.ToString).ToString) Then
                .DarDeBaja = Boolean.Parse(dr(DeudaGenerica.Columnas.DarDeBaja.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(DeudaGenerica.Columnas.FechaUltimaModificacion.ToString).ToString) Then
                .FechaUltimaModificacion = Date.Parse(dr(DeudaGenerica.Columnas.FechaUltimaModificacion.ToString).ToString)
            End If

            ' This column is read by ordinal position 12 rather than by name, so it depends on the
            ' column order of the result set.
            If Not String.IsNullOrEmpty(dr(12).ToString) Then
                .FechaActualizadoAl = Date.Parse(dr(12).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(DeudaGenerica.Columnas.FechaCarta1.ToString).ToString) Then
                .FechaCarta1 = Date.Parse(dr(DeudaGenerica.Columnas.FechaCarta1.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(DeudaGenerica.Columnas.FechaCarta2.ToString).ToString) Then
                .FechaCarta2 = Date.Parse(dr(DeudaGenerica.Columnas.FechaCarta2.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(DeudaGenerica.Columnas.FechaCarta3.ToString).ToString) Then
                .FechaCarta3 = Date.Parse(dr(DeudaGenerica.Columnas.FechaCarta3.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(DeudaGenerica.Columnas.FechaLiquidacion.ToString).ToString) Then
                .FechaLiquidacion = Date.Parse(dr(DeudaGenerica.Columnas.FechaLiquidacion.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(DeudaGenerica.Columnas.Observaciones.ToString).ToString) Then
                .Observaciones = dr(DeudaGenerica.Columnas.Observaciones.ToString).ToString
            End If

            If Not String.IsNullOrEmpty(dr(DeudaGenerica.Columnas.FechaVencimiento.ToString).ToString) Then
                .FechaVencimiento = Date.Parse(dr(DeudaGenerica.Columnas.FechaVencimiento.ToString).ToString)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Loads all rows through GetAll and maps each with CargarUno into a new DeudaGenerica; an
    ''' empty table gives an empty list.
    ''' </summary>
    Public Function GetTodos() As List(Of DeudaGenerica)

        Dim dt As DataTable = Me.GetAll()
        Dim o As DeudaGenerica
        Dim lista As New List(Of DeudaGenerica)

        For Each dr As DataRow In dt.Rows
            o = New DeudaGenerica
            CargarUno(o, dr)
            lista.Add(o)
        Next

        Return lista

    End Function

    ''' <summary>
    ''' Looks up by the four-part key; only the first row is used, and no row at all throws "No
    ''' existe la Deuda." instead of returning Nothing.
    ''' </summary>
    Public Function GetUno(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal IdDeuda As Long) As DeudaGenerica

        Dim dt As DataTable = New Dominios.SqlServer.DeudasGenericas(da).DeudasGenericas_G1(Cuenta, IdTipoImpuesto, IdMunicipio, IdDeuda)
        Dim o As New DeudaGenerica

        If dt.Rows.Count > 0 Then

            CargarUno(o, dt.Rows(0))

        Else

            Throw New Exception("No existe la Deuda.")

        End If

        Return o

    End Function

    ''' <summary>
    ''' Goes through GetDeuda, which opens and closes the connection itself, then applies the same
    ''' first-row-or-throw rule as GetUno.
    ''' </summary>
    Public Function GetUnoxPeriodo(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String, ByVal Importe As Decimal) As DeudaGenerica

        Dim dt As DataTable = GetDeuda(Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe)
        Dim o As New DeudaGenerica

        If dt.Rows.Count > 0 Then

            CargarUno(o, dt.Rows(0))

        Else

            Throw New Exception("No existe la Deuda.")

        End If

        Return o

    End Function

    ''' <summary>
    ''' Opens the connection and begins a transaction before the query; the Finally closes the
    ''' connection on both paths, and the filled DataTable is still returned to the caller.
    ''' </summary>
    Public Function GetDeuda(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String, ByVal Importe As Decimal) As DataTable

        Try

            da.OpenConection()
            da.BeginTransaction()

            Dim dt As DataTable
            dt = New Dominios.SqlServer.DeudasGenericas(da).DeudasGenericas_GetDeuda(Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe)

            Return dt

        Catch ex As Exception

            da.RollbakTransaction()
            Throw ex

        Finally

            da.CloseConection()

        End Try

    End Function

    ''' <summary>
    ''' Same open, query and close pattern as GetDeuda, filtered by tax type and municipality only.
    ''' </summary>
    Public Function GetDeudaXTipoYMunicipio(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable

        Try

            da.OpenConection()
            da.BeginTransaction()

            Dim dt As DataTable
            dt = New Dominios.SqlServer.DeudasGenericas(da).DeudasGenericas_GetDeudaXImpuestoYMunicipio(IdTipoImpuesto, IdMunicipio)

            Return dt

        Catch ex As Exception

            da.RollbakTransaction()
            Throw ex

        Finally

            da.CloseConection()

        End Try

    End Function

    ''' <summary>
    ''' Same pattern, passing the date range, tax type, municipality and Titular straight to the
    ''' export query.
    ''' </summary>
    Public Function GetDeudaExportacion(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Titular As String) As DataTable

        Try

            da.OpenConection()
            da.BeginTransaction()

            Dim dt As DataTable
            dt = New Dominios.SqlServer.DeudasGenericas(da).DeudasGenericas_GetDeudaExportacion(FechaDesde, FechaHasta, IdTipoImpuesto, IdMunicipio, Titular)

            Return dt

        Catch ex As Exception

            da.RollbakTransaction()
            Throw ex

        Finally

            da.CloseConection()

        End Try

    End Function

    Public Function GetMultaxDeuda(ByVal IdOrigen As String, ByVal NumeroActa As Integer) As DataTable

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

    End Function

    ''' <summary>
    ''' Saves the whole list in one transaction, so one failing entity rolls back every insert and
    ''' update before it.
    ''' </summary>
    Public Sub GrabarDeudasGenericas(ByVal DeudasGenericas As List(Of DeudaGenerica))

        Try

            da.OpenConection()
            da.BeginTransaction()

            Dim DeudasGenericasSub As New Dominios.SqlServer.DeudasGenericas(da)
            For Each EntidadL As DeudaGenerica In DeudasGenericas

                ' Accion "A" inserts with whatever IdDeuda the entity already has, with no
                ' GetProximoId call; any other value, including an empty one, updates using the
                ' entity's own FechaUltimaModificacion.
                If EntidadL.Accion = "A" Then
                    DeudasGenericasSub.DeudasGenericas_I(EntidadL.Cuenta, EntidadL.IdTipoImpuesto, EntidadL.IdMunicipio, EntidadL.IdDeuda, EntidadL.Periodo, EntidadL.Importe, EntidadL.ImporteActual, EntidadL.FechaUltimaModificacion, EntidadL.Observaciones)
                Else
                    DeudasGenericasSub.DeudasGenericas_U(EntidadL.Cuenta, EntidadL.IdTipoImpuesto, EntidadL.IdMunicipio, EntidadL.IdDeuda, EntidadL.Periodo, EntidadL.FechaCobro, EntidadL.FechaPago, EntidadL.ImporteAproximado, EntidadL.ImporteCobrado, EntidadL.DarDeBaja, EntidadL.FechaActualizadoAl, EntidadL.FechaUltimaModificacion, EntidadL.FechaCarta1, EntidadL.FechaCarta2, EntidadL.FechaCarta3, EntidadL.FechaLiquidacion, EntidadL.Importa, EntidadL.Importe, EntidadL.ImporteActual, EntidadL.Observaciones, EntidadL.FechaVencimiento)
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
    ''' Replaces the debts for an import: deletes existing debts, then inserts each marked row, all
    ''' in one transaction on da while driving the ProgressBar.
    ''' </summary>
    Public Sub GrabarPeriodos(ByVal IdSucursal As Integer, ByVal datos As DataTable, ByVal usuario As String, ByRef BarraProg As ProgressBar)

        Try

            da.OpenConection()
            da.BeginTransaction()

            Dim Detalle As New System.Text.StringBuilder
            Dim dtImportar As DataTable = datos
            ' Built on the same da so its EliminarDeudas and Inserta calls run inside this
            ' method's transaction.
            Dim Oficial As New DeudasGenericas(da)
            Dim EntidadLocal As New Dominios.Entidades.DeudaGenerica
            Dim i As Integer = 0
            ' Maximum equals the row count and i is raised before being assigned, so the bar
            ' reaches Maximum on the last row; an empty table leaves it at 0.
            BarraProg.Maximum = dtImportar.Rows.Count
            BarraProg.Minimum = 0
            BarraProg.Value = 0

            'Primero borramos las deudas del titular
            If datos.Rows.Count > 0 Then
                ' Only the first row's IdTipoImpuesto and IdMunicipio choose what is deleted, so
                ' rows carrying other values would not have their old debts removed; being in the
                ' transaction, a later rollback restores the deleted debts.
                Oficial.EliminarDeudas(Integer.Parse(datos.Rows(0)("IdTipoImpuesto").ToString), Integer.Parse(datos.Rows(0)("IdMunicipio").ToString))
            End If

            For Each MyRow As DataRow In dtImportar.Rows
                i += 1
                BarraProg.Value = i

                ' Importa must parse as Boolean text such as True or False; any other text throws
                ' out of the loop and rolls back everything. Rows with False are skipped but still
                ' advance the bar.
                If Boolean.Parse(MyRow("Importa").ToString) Then
                    ' A single EntidadLocal is reused for every row; each insert overwrites its
                    ' fields, and EjecutaSP assigns a fresh IdDeuda each time.
                    EntidadLocal.Cuenta = Long.Parse(MyRow("Cuenta").ToString)
                    EntidadLocal.IdTipoImpuesto = Integer.Parse(MyRow("IdTipoImpuesto").ToString)
                    EntidadLocal.IdMunicipio = Integer.Parse(MyRow("IdMunicipio").ToString)
                    EntidadLocal.Periodo = MyRow("Periodo").ToString
                    EntidadLocal.Importe = Decimal.Parse(MyRow("Importe").ToString)
                    EntidadLocal.ImporteActual = Decimal.Parse(MyRow("ImporteActual").ToString)
                    EntidadLocal.Observaciones = MyRow("Observaciones").ToString

                    ' A failing insert is caught so the remaining rows continue: the message goes
                    ' into the row's RowError and into Detalle, e.g. the third row with Cuenta
                    ' 1500 gives "ERROR - Linea: 3 - Id: 1500 - Mensaje: ...".
                    Try
                        Oficial.Inserta(EntidadLocal)
                    Catch ex As Exception
                        MyRow.RowError = ex.Message
                        Detalle.AppendLine(String.Format("ERROR - Linea: {0} - Id: {1} - Mensaje: {2}.", MyRow.Table.Rows.IndexOf(MyRow) + 1, Long.Parse(MyRow("Cuenta").ToString), ex.Message))
                    End Try

                End If

            Next

            ' The commit covers the deletion and every insert that did not throw.
            da.CommitTransaction()

        Catch ex As Exception

            da.RollbakTransaction()
            Throw ex

        Finally

            da.CloseConection()

        End Try

    End Sub

    ''' <summary>
    ''' Applies a payment report in one transaction: marks each debt as reported, deactivates alerts
    ''' once an account owes nothing, and re-checks payment agreements.
    ''' </summary>
    Public Sub ActualizaInformeDeudasGenericas(ByVal DeudasGenericas As List(Of Deuda))

        Try

            da.OpenConection()
            da.BeginTransaction()

            Dim DeudasGenericasSub As New Dominios.SqlServer.DeudasGenericas(da)
            Dim Alertas As New Dominios.SqlServer.AlertasCuentas(da)

            ' DeudasGenericas_UInforme runs first, so the total-debt check that follows already
            ' sees this payment.
            For Each EntidadL As Deuda In DeudasGenericas

                'Marcamos la deuda como Informada y determinamos el estado de la deuda, si es pago:
                DeudasGenericasSub.DeudasGenericas_UInforme(EntidadL.Cuenta, EntidadL.IdTipoImpuesto, EntidadL.IdMunicipio, EntidadL.Periodo, EntidadL.ImporteCobrado, EntidadL.FechaPago)

                'Chequeamos si no hay Deuda de la cuenta, eliminamos las Alertas
                If DeudasGenericasSub.DeudasGenericas_GTotalDeuda(EntidadL.Cuenta, EntidadL.IdTipoImpuesto, EntidadL.IdMunicipio).Rows.Count = 0 Then

                    ' An empty GTotalDeuda result is taken as no remaining debt, and only then are
                    ' the account's active alerts loaded.
                    Dim dt As DataTable = Alertas.AlertasCuentas_GDeUnaCuentaActivas(EntidadL.Cuenta, EntidadL.IdTipoImpuesto, EntidadL.IdMunicipio)
                    For Each dr As DataRow In dt.Rows
                        ' Only alerts whose MotivoAlerta has at least 12 characters and whose
                        ' Desactivar is False get deactivated; shorter motives are left as they
                        ' are.
                        If dr("MotivoAlerta").ToString.Length >= 12 Then
                            If Not Boolean.Parse(dr("Desactivar").ToString) Then
                                'Eliminamos la alerta.
                                Alertas.AlertasCuentas_UDesactivar(Long.Parse(dr("IdAlerta").ToString))
                            End If
                        End If
                    Next

                End If

                ' Chequeamos si tiene Acuerdo de Pago a Cumplida.
                Dim AcuerdosDetalles As New Dominios.SqlServer.AcuerdosDetalles(da)

                Dim IdAcuerdoPago As Long

                ' Same agreement check as EjecutaSP but keyed by FechaPago instead of FechaCobro,
                ' and it runs for every reported debt whatever the amount.
                IdAcuerdoPago = AcuerdosDetalles.AcuerdosDetalles_U(EntidadL.Cuenta, EntidadL.IdTipoImpuesto, EntidadL.IdMunicipio, EntidadL.Periodo, EntidadL.FechaPago)

                If IdAcuerdoPago > 0 Then

                    AcuerdosDetalles.ControlarCumplida(IdAcuerdoPago, EntidadL.Cuenta, EntidadL.IdTipoImpuesto, EntidadL.IdMunicipio)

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
    ''' Opens, begins a transaction, returns the filtered table, and closes the connection in the
    ''' Finally.
    ''' </summary>
    Public Function ConsultarDeudasGenericas(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Pagos As String, ByVal FechaPagoDesde As Date, ByVal FechaPagoHasta As Date) As DataTable

        Try

            da.OpenConection()
            da.BeginTransaction()

            Dim Solicitudes As New Dominios.SqlServer.DeudasGenericas(da)
            Return Solicitudes.GetDeudasGenericas(IdTipoImpuesto, IdMunicipio, Pagos, FechaPagoDesde, FechaPagoHasta)

        Catch ex As Exception

            da.RollbakTransaction()
            Throw ex

        Finally

            da.CloseConection()

        End Try

    End Function

    ''' <summary>
    ''' Returns the rows from DeudasGenericas_GTotalDeuda; callers such as GetPrimerPeriodoPendiente
    ''' read its first row, and an empty table is treated as no debt.
    ''' </summary>
    Public Function GetTotalDeuda(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable

        Try

            da.OpenConection()
            da.BeginTransaction()

            Return New Dominios.SqlServer.DeudasGenericas(da).DeudasGenericas_GTotalDeuda(Cuenta, IdTipoImpuesto, IdMunicipio)

        Catch ex As Exception

            da.RollbakTransaction()
            Throw ex

        Finally

            da.CloseConection()

        End Try

    End Function

    Public Function ConsultarDeudasGenericasCartas(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Origen As String, ByVal NroActa As Integer, ByVal Rebeldia As Integer, ByVal Dominio As String, ByVal Infractor As String) As DataTable

        Try

            da.OpenConection()
            da.BeginTransaction()

            Dim Solicitudes As New Dominios.SqlServer.DeudasGenericas(da)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Function

    ''' <summary>
    ''' Lists every debt of one account for a tax type and municipality, each row mapped through
    ''' CargarUno.
    ''' </summary>
    Public Function GetDeUnDato(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As List(Of DeudaGenerica)

        Dim dt As DataTable = New Dominios.SqlServer.DeudasGenericas(da).DeudasGenericas_GDesdeCuenta(Cuenta, IdTipoImpuesto, IdMunicipio)
        Dim o As DeudaGenerica
        Dim lista As New List(Of DeudaGenerica)

        For Each dr As DataRow In dt.Rows
            o = New DeudaGenerica
            CargarUno(o, dr)
            lista.Add(o)
        Next

        Return lista

    End Function

    ''' <summary>
    ''' Returns the Long from DeudasGenericas_Existe; Throw without an argument rethrows with the
    ''' original stack trace.
    ''' </summary>
    Public Function Existe(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String, ByVal IdDeuda As Long) As Long

        Try

            Return New Dominios.SqlServer.DeudasGenericas(da).DeudasGenericas_Existe(Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, IdDeuda)

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' Boolean existence check by account, tax type, municipality, Periodo and Importe, with no
    ''' connection handling of its own.
    ''' </summary>
    Public Function ExistePeriodo(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String, ByVal Importe As Decimal) As Boolean

        Try

            Return New Dominios.SqlServer.DeudasGenericas(da).DeudasGenericas_ExistePeriodo(Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe)

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' Uses the Pagos data class rather than DeudasGenericas, passing Localidad straight through.
    ''' </summary>
    Public Function GetPeriodosDeDeuda(ByVal Localidad As Integer) As DataTable

        Return New Dominios.SqlServer.Pagos(da).Pagos_GPeriodosDeDeuda(Localidad)

    End Function

    ''' <summary>
    ''' Opens the connection without a transaction and returns the Periodo of the first row of
    ''' GTotalDeuda, read by the Pago column name.
    ''' </summary>
    Public Function GetPrimerPeriodoPendiente(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As String

        Try

            da.OpenConection()

            ' Fallback text returned when the first row exists but its Periodo is empty, e.g. a
            ' NULL Periodo gives this message instead of a period.
            Dim Periodo As String = "No existe Periodo pendiente de Cobro."

            Dim dtPeriodos As DataTable = New Dominios.SqlServer.DeudasGenericas(da).DeudasGenericas_GTotalDeuda(Cuenta, IdTipoImpuesto, IdMunicipio)

            If dtPeriodos.Rows.Count > 0 Then

                Dim dr As DataRow = dtPeriodos.Rows(0)

                If Not String.IsNullOrEmpty(dr(Pago.Columnas.Periodo.ToString).ToString) Then
                    Periodo = dr(Pago.Columnas.Periodo.ToString).ToString
                End If

                Return Periodo

            Else

                ' With no rows the same text is thrown as an exception rather than returned, so
                ' callers must handle both outcomes.
                Throw New Exception("No existe Periodo pendiente de Cobro.")

            End If

        Catch ex As Exception

            Throw

        Finally

            da.CloseConection()

        End Try

    End Function

    ''' <summary>
    ''' Opens the connection without a transaction and deletes the payments of one account and
    ''' period through DeudasGenericas_DPagos.
    ''' </summary>
    Public Sub EliminarPagos(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String)

        Try

            da.OpenConection()

            Call New Dominios.SqlServer.DeudasGenericas(da).DeudasGenericas_DPagos(Cuenta, IdTipoImpuesto, IdMunicipio, Periodo)

        Catch ex As Exception

            Throw

        Finally

            da.CloseConection()

        End Try

    End Sub

    ''' <summary>
    ''' Deletes every debt for a tax type and municipality with no connection or transaction
    ''' handling, so it relies on the caller's open da; inside GrabarPeriodos a rollback restores
    ''' them.
    ''' </summary>
    Public Sub EliminarDeudas(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer)

        Try

            Call New Dominios.SqlServer.DeudasGenericas(da).DeudasGenericas_DDeudas(IdTipoImpuesto, IdMunicipio)

        Catch ex As Exception

            Throw

        End Try

    End Sub

#End Region

End Class
