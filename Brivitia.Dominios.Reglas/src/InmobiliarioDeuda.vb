' Business rules for real-estate tax debt records: each record is keyed by Partida,
' IdTipoImpuesto, IdMunicipio and Periodo. The class turns entity objects into calls on the
' matching SqlServer data class. It also maps result rows back into entity objects and runs
' payment posting, alert deactivation and agreement checks. Every operation goes through the one
' DataAccess held in da. Methods that open the connection themselves always close it in Finally.
' Inserta and Actualiza open nothing and depend on the caller to have opened the connection on
' that shared DataAccess.
Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports Brivitia.Dominios.Entidades.InmobiliarioDeuda
Imports Brivitia.Reglas
Imports System.Text

Public Class InmobiliarioDeuda
    Inherits Base

    ''' <summary>
    ''' Builds its own DataAccess, so every call on this instance uses a connection owned by this
    ''' object alone.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.NombreEntidad = "InmobiliarioDeuda"
        da = New DataAccess
    End Sub
    ''' <summary>
    ''' Takes the caller's DataAccess so the operations here can run on a connection and transaction
    ''' the caller has already opened.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        Me.NombreEntidad = "InmobiliarioDeuda"
        da = accesoDatos
    End Sub
    ''' <summary>
    ''' Opens the connection and runs the insert inside its own transaction. Any exception rolls it
    ''' back and is rethrown. Finally closes the connection whether or not the insert worked.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()

            EjecutaSP(entidad, TipoSP.Insert)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Runs the insert without opening, committing or closing anything. The caller must already
    ''' have da open, as with an instance made through the Friend constructor.
    ''' </summary>
    Public Sub Inserta(ByVal entidad As Brivitia.Entidades.Entidad)
        Try

            EjecutaSP(entidad, TipoSP.Insert)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Same as Actualizar but with no connection or transaction handling, so it joins whatever the
    ''' caller has open on da.
    ''' </summary>
    Public Sub Actualiza(ByVal entidad As Brivitia.Entidades.Entidad)
        Try

            EjecutaSP(entidad, TipoSP.Update)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Deletes by the four key fields only; other entity values are ignored. Uses the same open,
    ''' begin, commit or roll back, close pattern as Insertar.
    ''' </summary>
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()

            EjecutaSP(entidad, TipoSP.Delete)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Stores every editable field and sets the modification timestamp to the current time (see
    ''' EjecutaSP). Each call is its own transaction.
    ''' </summary>
    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()

            EjecutaSP(entidad, TipoSP.Update)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Builds a substring search over one column. For Columna "Periodo" and Valor "O'Brien" the
    ''' text becomes SELECT * FROM InmobiliarioDeuda WHERE [Periodo] LIKE '%O''Brien%'. The column
    ''' name is bracket-quoted and single quotes in the value are doubled. NombreEntidad, set by the
    ''' constructors, supplies the table name.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Dim sql As New StringBuilder("")
        With sql
            .Append(" SELECT ")
            .Append(" * ")
            .Append("FROM  ")
            .Append(NombreEntidad)
            .Append("  WHERE ")
            .Append(CitarIdentificador(entidad.Columna))
            .Append(" LIKE '%")
            .Append(entidad.Valor.ToString.Replace("'", "''"))
            .Append("%'")
        End With

        Return da.GetDataTable(sql.ToString())
    End Function
    ''' <summary>
    ''' Returns the name wrapped in square brackets, with any inner ] doubled. A name that already
    ''' comes bracketed is first unwrapped and un-escaped so it is not quoted twice. Examples:
    ''' "Deuda" gives "[Deuda]", "[a]]b]" gives "a]b" and then "[a]]b]", and Nothing or blank gives
    ''' "[]".
    ''' </summary>
    Private Shared Function CitarIdentificador(ByVal nombre As String) As String
        Dim columna As String = If(nombre, String.Empty).Trim()
        If columna.StartsWith("[") AndAlso columna.EndsWith("]") AndAlso columna.Length >= 2 Then
            columna = columna.Substring(1, columna.Length - 2).Replace("]]", "]")
        End If
        Return "[" & columna.Replace("]", "]]") & "]"
    End Function
    ''' <summary>
    ''' Opens no connection itself. The read runs on whatever state da is in, and GetTodos builds on
    ''' it.
    ''' </summary>
    Public Overrides Function GetAll() As System.Data.DataTable
        Return (New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)).InmobiliarioDeuda_GA()
    End Function
    ''' <summary>
    ''' The incoming Entidad is converted implicitly to the debt entity, so any other entity type
    ''' fails with a cast exception here. Insert sends only the key plus Deuda. Update sends every
    ''' stored field and uses Date.Now as the modification timestamp. Delete sends only the four key
    ''' fields.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Brivitia.Reglas.Base.TipoSP)
        Dim oT As Brivitia.Dominios.Entidades.InmobiliarioDeuda = entidad

        Dim oTCD As New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)
        Select Case tipo
            Case Base.TipoSP.Insert
                oTCD.InmobiliarioDeuda_I(oT.Partida, oT.IdTipoImpuesto, oT.IdMunicipio, oT.Periodo, oT.Deuda)
            Case Base.TipoSP.Update
                oTCD.InmobiliarioDeuda_U(oT.Partida, oT.IdTipoImpuesto, oT.IdMunicipio, oT.Periodo, oT.Deuda, oT.FechaCobro, oT.FechaPago, oT.ImporteAproximado, oT.ImporteCobrado, oT.DarDeBaja, oT.FechaActualizadoAl, Date.Now(), oT.FechaCarta1, oT.FechaCarta2, oT.FechaCarta3, oT.FechaLiquidacion, oT.Importa)
                If oT.ImporteCobrado > 0 Then
                    Dim oTCD1 As New Brivitia.Dominios.SqlServer.AcuerdosDetalles(da)

                End If
            Case Base.TipoSP.Delete
                oTCD.InmobiliarioDeuda_D(oT.Partida, oT.IdTipoImpuesto, oT.IdMunicipio, oT.Periodo)
        End Select
    End Sub


    ''' <summary>
    ''' Copies one result row into the entity. The three numeric key columns are parsed with no
    ''' check, so a null there throws FormatException, because a DBNull's text is empty. Every other
    ''' column is checked first: a null gives an empty string and the property keeps its default.
    ''' Dates and decimals are parsed from their text form, so they follow the current culture.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Brivitia.Dominios.Entidades.InmobiliarioDeuda, ByVal dr As DataRow)

        With o
            .Partida = Long.Parse(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.Partida.ToString).ToString)
            .IdTipoImpuesto = Integer.Parse(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.IdTipoImpuesto.ToString).ToString)
            .IdMunicipio = Integer.Parse(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.IdMunicipio.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.Periodo.ToString).ToString) Then
                .Periodo = dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.Periodo.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.Deuda.ToString).ToString) Then
                .Deuda = Decimal.Parse(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.Deuda.ToString).ToString)
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.FechaCobro.ToString).ToString) Then
                .FechaCobro = Date.Parse(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.FechaCobro.ToString).ToString)
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.FechaPago.ToString).ToString) Then
                .FechaPago = Date.Parse(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.FechaPago.ToString).ToString)
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.ImporteAproximado.ToString).ToString) Then
                .ImporteAproximado = Decimal.Parse(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.ImporteAproximado.ToString).ToString)
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.ImporteCobrado.ToString).ToString) Then
                .ImporteCobrado = Decimal.Parse(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.ImporteCobrado.ToString).ToString)
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.DarDeBaja.ToString).ToString) Then
                .DarDeBaja = Boolean.Parse(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.DarDeBaja.ToString).ToString)
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.FechaUltimaModificacion.ToString).ToString) Then
                .FechaUltimaModificacion = Date.Parse(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.FechaUltimaModificacion.ToString).ToString)
            End If
            ' FechaActualizadoAl is read by column position 14, not by name. Changing the column
            ' order of the result set changes what is read here.
            If Not String.IsNullOrEmpty(dr.Item(14).ToString) Then
                .FechaActualizadoAl = Date.Parse(dr.Item(14).ToString)
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.FechaCarta1.ToString).ToString) Then
                .FechaCarta1 = Date.Parse(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.FechaCarta1.ToString).ToString)
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.FechaCarta2.ToString).ToString) Then
                .FechaCarta2 = Date.Parse(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.FechaCarta2.ToString).ToString)
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.FechaCarta3.ToString).ToString) Then
                .FechaCarta3 = Date.Parse(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.FechaCarta3.ToString).ToString)
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.FechaLiquidacion.ToString).ToString) Then
                .FechaLiquidacion = Date.Parse(dr(Brivitia.Dominios.Entidades.InmobiliarioDeuda.Columnas.FechaLiquidacion.ToString).ToString)
            End If


        End With
    End Sub
    ''' <summary>
    ''' Loads every record through GetAll and maps each row with CargarUno. An empty table gives an
    ''' empty list, not an error.
    ''' </summary>
    Public Function GetTodos() As List(Of Brivitia.Dominios.Entidades.InmobiliarioDeuda)
        Dim dt As DataTable = Me.GetAll()
        Dim lista As New List(Of Brivitia.Dominios.Entidades.InmobiliarioDeuda)
        Dim o As Brivitia.Dominios.Entidades.InmobiliarioDeuda

        For Each dr As DataRow In dt.Rows
            o = New Brivitia.Dominios.Entidades.InmobiliarioDeuda
            CargarUno(o, dr)
            lista.Add(o)
        Next

        Return lista
    End Function
    ''' <summary>
    ''' Reads by full key. If no row comes back it throws "No existe la Deuda." instead of returning
    ''' an empty entity. If more than one row comes back, only the first is mapped.
    ''' </summary>
    Public Function GetUno(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String) As Brivitia.Dominios.Entidades.InmobiliarioDeuda
        Dim dt As DataTable = (New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)).InmobiliarioDeuda_G1(Partida, IdTipoImpuesto, IdMunicipio, Periodo)
        Dim o As New Brivitia.Dominios.Entidades.InmobiliarioDeuda
        If dt.Rows.Count > 0 Then
            Me.CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la Deuda.")
        End If

        Return o
    End Function
    ''' <summary>
    ''' Opens the connection and starts a transaction before the read. Return gets the DataTable
    ''' from the data class before Finally closes the connection, so the returned table is usable
    ''' after closing.
    ''' </summary>
    Public Function GetDeuda(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Return (New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)).InmobiliarioDeuda_GetDeuda(Cuenta, IdTipoImpuesto, IdMunicipio, Periodo)
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Filters only by tax type and municipality, so the result can cover many accounts and
    ''' periods.
    ''' </summary>
    Public Function GetDeudaXTipoYMunicipio(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Return (New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)).InmobiliarioDeuda_GetDeudaXImpuestoYMunicipio(IdTipoImpuesto, IdMunicipio)
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Passes the date range, tax type, municipality and Titular to the export query as they are;
    ''' no checks are made here.
    ''' </summary>
    Public Function GetDeudaExportacion(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Titular As String) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Return (New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)).InmobiliarioDeuda_GetDeudaExportacion(FechaDesde, FechaHasta, IdTipoImpuesto, IdMunicipio, Titular)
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
    ''' Inserts, in one transaction, only the entries whose Accion is "A"; all others are skipped.
    ''' One failed insert rolls back the ones already made in the same call. Only the key fields and
    ''' Deuda are stored.
    ''' </summary>
    Public Sub GrabarInmobiliarioDeuda(ByVal InmobiliarioDeuda As List(Of Brivitia.Dominios.Entidades.InmobiliarioDeuda))
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim oTCD As New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)
            For Each oT As Brivitia.Dominios.Entidades.InmobiliarioDeuda In InmobiliarioDeuda
                If oT.Accion = "A" Then
                    oTCD.InmobiliarioDeuda_I(oT.Partida, oT.IdTipoImpuesto, oT.IdMunicipio, oT.Periodo, oT.Deuda)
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
    ''' Posts a batch of payments in a single transaction. A failure on any entry, including a parse
    ''' error on an alert row, rolls back every payment and alert change in the batch.
    ''' </summary>
    Public Sub ActualizaInformeInmobiliarioDeuda(ByVal InmobiliarioDeuda As List(Of Brivitia.Dominios.Entidades.InmobiliarioDeuda))
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim oTCD As New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)
            Dim oTCA As New Brivitia.Dominios.SqlServer.AlertasCuentas(da)

            ' For each entry, the payment is stored first. The order matters: the pending-debt
            ' check that follows must already see this payment to decide whether the account is
            ' fully paid.
            For Each oT As Brivitia.Dominios.Entidades.InmobiliarioDeuda In InmobiliarioDeuda
                'GRABO EL PAGO
                oTCD.InmobiliarioDeuda_UInforme(oT.Partida, oT.IdTipoImpuesto, oT.IdMunicipio, oT.Periodo, oT.ImporteCobrado, oT.FechaPago)
                'CONTROLO SI YA PAGO TODO
                If oTCD.InmobiliarioDeuda_GTotalDeuda(oT.Partida, oT.IdTipoImpuesto, oT.IdMunicipio).Rows.Count = 0 Then
                    'SACO TODAS LAS ALERTAS DE NO ENVIO DE LIQUIDACION Y CARTAS
                    Dim DTa As DataTable = oTCA.AlertasCuentas_GDeUnaCuentaActivas(oT.Partida, oT.IdTipoImpuesto, oT.IdMunicipio)
                    ' Runs only when GTotalDeuda returned no rows for the account, which is the
                    ' same query GetPrimerPeriodoPendiente uses to find periods left to pay.
                    For Each dr As DataRow In DTa.Rows
                        ' Only alerts whose MotivoAlerta has at least 12 characters and that are
                        ' not yet deactivated are switched off. Desactivar must hold "True" or
                        ' "False" text, otherwise Boolean.Parse throws.
                        If dr.Item("MotivoAlerta").ToString.Length >= 12 AndAlso Not Boolean.Parse(dr.Item("Desactivar").ToString) Then
                            oTCA.AlertasCuentas_UDesactivar(Long.Parse(dr.Item("IdAlerta").ToString))
                        End If
                    Next
                End If
                'CONTROLAR SI TIENE ACUERDO Y NO ESTA CUMPLIDO PARA PONERLO A CUMPLIDO
                Dim odcv As New Brivitia.Dominios.SqlServer.AcuerdosDetalles(da)
                ' The agreement update returns an ID. Only a value above zero triggers
                ' ControlarCumplida with that ID and the account key. Zero or less leaves
                ' agreements untouched.
                Dim ID As Long = odcv.AcuerdosDetalles_U(oT.Partida, oT.IdTipoImpuesto, oT.IdMunicipio, oT.Periodo, oT.FechaPago)
                If ID > 0 Then
                    odcv.ControlarCumplida(ID, oT.Partida, oT.IdTipoImpuesto, oT.IdMunicipio)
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
    ''' Pagos and the payment date range go straight to the data class. How Pagos filters is decided
    ''' there.
    ''' </summary>
    Public Function ConsultarInmobiliarioDeuda(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Pagos As String, ByVal FechaPagoDesde As Date, ByVal FechaPagoHasta As Date) As DataTable

        Try
            da.OpenConection()
            da.BeginTransaction()

            Return (New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)).GetInmobiliarioDeuda(IdTipoImpuesto, IdMunicipio, Pagos, FechaPagoDesde, FechaPagoHasta)
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Returns the account's pending periods, the same rows ActualizaInformeInmobiliarioDeuda
    ''' counts to decide if everything is paid. An empty table means nothing is pending.
    ''' </summary>
    Public Function GetTotalDeuda(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()

            Return (New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)).InmobiliarioDeuda_GTotalDeuda(Cuenta, IdTipoImpuesto, IdMunicipio)
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function
    Public Function ConsultarInmobiliarioDeudaCartas(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Origen As String, ByVal NroActa As Integer, ByVal Rebeldia As Integer, ByVal Dominio As String, ByVal Infractor As String) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim oTCD As New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Loads every debt row of one account through InmobiliarioDeuda_GDesdeCuenta and maps each one
    ''' with CargarUno. An account with no rows gives an empty list.
    ''' </summary>
    Public Function GetDeUnDato(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As List(Of Brivitia.Dominios.Entidades.InmobiliarioDeuda)
        Dim dt As DataTable = (New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)).InmobiliarioDeuda_GDesdeCuenta(Partida, IdTipoImpuesto, IdMunicipio)
        Dim lista As New List(Of Brivitia.Dominios.Entidades.InmobiliarioDeuda)
        Dim o As Brivitia.Dominios.Entidades.InmobiliarioDeuda

        For Each dr As DataRow In dt.Rows
            o = New Brivitia.Dominios.Entidades.InmobiliarioDeuda
            CargarUno(o, dr)
            lista.Add(o)
        Next

        Return lista
    End Function


    ''' <summary>
    ''' Passes the stored procedure's Long result straight through with no connection handling, so
    ''' da must already be open. Throw rethrows the original exception unchanged.
    ''' </summary>
    Public Function Existe(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String) As Long
        Try
            Return (New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)).InmobiliarioDeuda_Existe(Cuenta, IdTipoImpuesto, IdMunicipio, Periodo)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Delegates to the Pagos data class by Localidad and opens no connection here.
    ''' </summary>
    Public Function GetPeriodosDeDeuda(ByVal Localidad As Integer) As DataTable
        Return (New Brivitia.Dominios.SqlServer.Pagos(da)).Pagos_GPeriodosDeDeuda(Localidad)
    End Function
    ''' <summary>
    ''' Devuelve el primer periodo Pendiente de cobro para ingresar el pago
    ''' </summary>
    ''' <param name="Cuenta">Numero de PARTIDA  de la Cuenta</param>
    ''' <param name="IdTipoImpuesto">Tipo de Impuesto de la cuenta</param>
    ''' <param name="IdMunicipio">Codigo de Municipio de la cuenta</param>
    ''' <returns>Devuelve el periodo</returns>
    ''' <remarks></remarks>
    Public Function GetPrimerPeriodoPendiente(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As String
        ' Opens the connection without a transaction, since the method only reads.
        Try

            da.OpenConection()
            Dim Periodo As String = "No existe Periodo pendiente de Cobro."
            ' The account's periods neither written off nor paid, in period order: the first row
            ' returned is the one used.
            Dim dt As DataTable = (New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)).InmobiliarioDeuda_GTotalDeuda(Cuenta, IdTipoImpuesto, IdMunicipio)
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Pago.Columnas.Periodo.ToString).ToString) Then
                    Periodo = dr(Brivitia.Dominios.Entidades.Pago.Columnas.Periodo.ToString).ToString
                End If
                ' If the first pending row has an empty Periodo, the method returns the message
                ' text set above as if it were a period. Callers should not assume the result is
                ' always a real period.
                Return Periodo
            Else
                ' When no period is pending the same text is thrown as an exception, not returned.
                ' Callers must handle both outcomes.
                Throw New Exception("No existe Periodo pendiente de Cobro.")
            End If

        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Runs one delete of the payments for the given key with no transaction of its own. The
    ''' connection is closed in Finally even on failure.
    ''' </summary>
    Public Sub EliminarPagos(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String)
        Try
            da.OpenConection()
            Dim oTCD As New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)
            oTCD.InmobiliarioDeuda_DPagos(Cuenta, IdTipoImpuesto, IdMunicipio, Periodo)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Sub

End Class
