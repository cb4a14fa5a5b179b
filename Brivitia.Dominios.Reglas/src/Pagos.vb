' Applies business rules to rows of the Pagos table. Writes go through EjecutaSP inside a single
' transaction on the DataAccess object da. Reads wrap the Brivitia.Dominios.SqlServer.Pagos data
' class and return DataTables, or Pago entities built by CargarUno. An update does more than
' rewrite the row: it may mark a payment-promise detail, always adjusts the Dato's total debt,
' and, when DarDeBaja is set, copies the row to the history table and deletes it. Some readers
' open and close da themselves and others leave that to the caller, so one da can be shared across
' rule objects through the Friend constructor.
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Entidades
Imports Brivitia.Dominios.SqlServer
Public Class Pagos
    Inherits Base

#Region "Constructores"
    ''' <summary>
    ''' Creates its own DataAccess instance, so this object does not share da with any other rule
    ''' object.
    ''' </summary>
    Sub New()
        NombreEntidad = "Pagos"
        da = New Brivitia.Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Replaces the DataAccess created by Me.New with the caller's one, so this object's calls run
    ''' on the caller's connection and inside any transaction it has begun; NombreEntidad is still
    ''' set by Me.New.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        Me.New()
        da = accesoDatos
    End Sub
#End Region

#Region "Metodos generador"
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        ' Open, begin, execute, commit: if EjecutaSP or the commit throws, the transaction is
        ' rolled back and the exception is thrown again, and Finally closes the connection in
        ' every case. Borrar and Actualizar follow the same pattern.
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

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            ' Delete removes only the Pagos row; unlike Update it changes neither the Dato's total
            ' debt nor the history table.
            EjecutaSP(entidad, TipoSP.Delete)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            ' Update is the path with side effects beyond the Pagos row, all inside this one
            ' transaction, so a failure in the debt update or the history copy also undoes the row
            ' update.
            EjecutaSP(entidad, TipoSP.Update)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        ' Passes the column name and the value as text to the data class; da is not opened or
        ' closed here, unlike GetDeUnDato_DataTable.
        Dim dt As New Brivitia.Dominios.SqlServer.Pagos(da)
        Dim ds As New DataSet
        Return dt.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        ' As in Buscar, da is neither opened nor closed here; GetTodos builds its list from this
        ' table.
        Dim dt As New Brivitia.Dominios.SqlServer.Pagos(da)
        Return dt.Pagos_GA
    End Function

    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Brivitia.Reglas.Base.TipoSP)
        ' The conversion requires entidad to be a Pago, so any other Entidad fails here before any
        ' database call. o.Dato, o.Localidad and o.Localidad2 are dereferenced on every insert and
        ' update, so they must be set; CargarUno always fills the two localities but not Dato.
        Dim o As Brivitia.Dominios.Entidades.Pago = entidad
        'Aquí tengo que saber cuál método voy a ejecutar y pasarle los valores.
        'Recuerden en una capa anterior (interface de usuario) se asignan los valores de las propiedades del objeto a las cajas de texto.
        Dim metodos As New Brivitia.Dominios.SqlServer.Pagos(da)
        ' Every data class here is built on the same da, so each call below joins the transaction
        ' begun by the caller.
        Dim mPagosHistorico As New Brivitia.Dominios.SqlServer.PagosHistorico(da)
        Select Case tipo
            Case TipoSP.Insert
                ' Insert stores the entity's own FechaUltimaModificacion, whereas Update below
                ' passes DateTime.Now in that position.
                metodos.Pagos_I(o.IdPago, o.Dato.IdDato, o.Periodo, o.FechaCobro, o.FechaPago, o.ImporteAproximado, o.ImporteCobrado, o.DarDeBaja, o.FechaActualizadoAl, o.FechaUltimaModificacion, o.Documento, o.FechaVencimiento, o.FechaCarta1, o.FechaCarta2, o.FechaCarta3, o.Localidad.IdLocalidad, o.Localidad2.IdLocalidad, o.FechaLiquidacion, o.FechaCartaLiqParcial)
            Case TipoSP.Update
                metodos.Pagos_U(o.IdPago, o.Dato.IdDato, o.Periodo, o.FechaCobro, o.FechaPago, o.ImporteAproximado, o.ImporteCobrado, o.DarDeBaja, o.FechaActualizadoAl, DateTime.Now, o.Documento, o.FechaVencimiento, o.FechaCarta1, o.FechaCarta2, o.FechaCarta3, o.Localidad.IdLocalidad, o.Localidad2.IdLocalidad, o.FechaLiquidacion, o.FechaCartaLiqParcial)
                If o.ImporteCobrado > 0 Then ' Es Pago y se tiene que controlar si estaba en una promesa de pago
                    Dim metodosDetallesPromesas As New Brivitia.Dominios.SqlServer.PromesasDePagosDetalles(da)
                    ' The detail is matched by Dato, Periodo and FechaCobro, and its id is
                    ' returned; a result of 0 or less means no match, so ControlarCumplida is
                    ' skipped.
                    Dim idPromesaDetalle As Long = metodosDetallesPromesas.PromesasDePagosDetalles_U(o.Dato.IdDato, o.Periodo, o.FechaCobro)
                    If idPromesaDetalle > 0 Then
                        metodosDetallesPromesas.ControlarCumplida(idPromesaDetalle)
                    End If
                End If
                Dim metodosDatos As New Brivitia.Dominios.SqlServer.Datos(da)
                ' Runs on every update, not only when ImporteCobrado > 0: the debt changes by
                ' minus the collected amount, e.g. ImporteCobrado 150 passes -150 and 0 passes 0.
                ' The full ImporteCobrado is applied, not the difference from the value stored
                ' before.
                metodosDatos.ActualizarDeudaTotal(o.Dato.IdDato, -1 * o.ImporteCobrado)
                If o.DarDeBaja Then
                    ' The history copy is written before Pagos_D, so the row's data is kept after
                    ' its deletion; it records the entity's FechaUltimaModificacion, not the
                    ' DateTime.Now just written by Pagos_U.
                    mPagosHistorico.PagosHistorico_I(o.IdPago, o.Dato.IdDato, o.Periodo, o.FechaCobro, o.FechaPago, o.ImporteAproximado, o.ImporteCobrado, o.DarDeBaja, o.FechaActualizadoAl, o.FechaUltimaModificacion, o.Documento, o.FechaVencimiento, o.FechaCarta1, o.FechaCarta2, o.FechaCarta3, o.Localidad.IdLocalidad, o.Localidad2.IdLocalidad, o.FechaLiquidacion, o.FechaCartaLiqParcial)
                    metodos.Pagos_D(o.IdPago)
                End If
            Case TipoSP.Delete
                metodos.Pagos_D(o.IdPago)
        End Select

    End Sub

    ''' <summary>
    ''' Fills o from one row. Every column except IdPago is read only when its text form is
    ''' non-empty; DBNull converts to an empty string, so null columns leave the property at its
    ''' current value. Dates and decimals are parsed with the current culture.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Brivitia.Dominios.Entidades.Pago, ByVal dr As System.Data.DataRow)
        With o
            ' IdPago is parsed without a check, so a row with a null IdPago throws here.
            .IdPago = Long.Parse(dr(Pago.Columnas.IdPago.ToString).ToString)
            ' Dato
            If (Not String.IsNullOrEmpty(dr(Pago.Columnas.IdDato.ToString).ToString)) AndAlso .Dato Is Nothing Then
                ' Dato is loaded with a further query only when the row has an IdDato and the
                ' entity has no Dato yet, so a Dato assigned beforehand is kept.
                .Dato = (New Datos(da)).GetUno(Long.Parse(dr(Pago.Columnas.IdDato.ToString).ToString))
            End If
            ' Periodo
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.Periodo.ToString).ToString) Then
                .Periodo = dr(Pago.Columnas.Periodo.ToString).ToString
            End If
            ' FechaCobro
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.FechaCobro.ToString).ToString) Then
                .FechaCobro = DateTime.Parse(dr(Pago.Columnas.FechaCobro.ToString).ToString)
            End If
            ' FechaPago
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.FechaPago.ToString).ToString) Then
                .FechaPago = DateTime.Parse(dr(Pago.Columnas.FechaPago.ToString).ToString)
            End If
            ' ImporteAproximado
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.ImporteAproximado.ToString).ToString) Then
                .ImporteAproximado = Decimal.Parse(dr(Pago.Columnas.ImporteAproximado.ToString).ToString)
            End If
            ' ImporteCobrado
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.ImporteCobrado.ToString).ToString) Then
                .ImporteCobrado = Decimal.Parse(dr(Pago.Columnas.ImporteCobrado.ToString).ToString)
            End If
            ' DarDeBaja
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.DarDeBaja.ToString).ToString) Then
                ' Boolean.Parse accepts the texts "True" and "False", which is what a bit column
                ' converts to.
                .DarDeBaja = Boolean.Parse(dr(Pago.Columnas.DarDeBaja.ToString).ToString)
            End If
            ' FechaUltimaModificacion
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.FechaUltimaModificacion.ToString).ToString) Then
                .FechaUltimaModificacion = DateTime.Parse(dr(Pago.Columnas.FechaUltimaModificacion.ToString).ToString)
            End If
            ' FechaActualizadoAl
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.FechaActualizadoAl).ToString) Then
                .FechaActualizadoAl = DateTime.Parse(dr(Pago.Columnas.FechaActualizadoAl).ToString)
            End If
            ' Documento
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.Documento.ToString).ToString) Then
                .Documento = dr(Pago.Columnas.Documento.ToString).ToString
            End If
            ' FechaVencimiento
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.FechaVencimiento.ToString).ToString) Then
                .FechaVencimiento = DateTime.Parse(dr(Pago.Columnas.FechaVencimiento.ToString).ToString)
            End If
            ' FechaCarta1
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.FechaCarta1.ToString).ToString) Then
                .FechaCarta1 = DateTime.Parse(dr(Pago.Columnas.FechaCarta1.ToString).ToString)
            End If
            ' FechaCarta2
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.FechaCarta2.ToString).ToString) Then
                .FechaCarta2 = DateTime.Parse(dr(Pago.Columnas.FechaCarta2.ToString).ToString)
            End If
            ' FechaCarta3
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.FechaCarta3.ToString).ToString) Then
                .FechaCarta3 = DateTime.Parse(dr(Pago.Columnas.FechaCarta3.ToString).ToString)
            End If
            ' IdLocalidad
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.IdLocalidad.ToString).ToString) Then
                ' Each locality is fetched through Localidades on the same da. When the column is
                ' empty, an empty Localidad is assigned instead of Nothing, which keeps the
                ' .IdLocalidad accesses in EjecutaSP from failing.
                .Localidad = (New Brivitia.Reglas.Localidades(da)).GetUna(Integer.Parse(dr(Pago.Columnas.IdLocalidad.ToString).ToString))
            Else
                .Localidad = New Localidad
            End If
            ' IdLocalidad2
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.IdLocalidad2.ToString).ToString) Then
                .Localidad2 = (New Brivitia.Reglas.Localidades(da)).GetUna(Integer.Parse(dr(Pago.Columnas.IdLocalidad2.ToString).ToString))
            Else
                .Localidad2 = New Localidad
            End If
            ' FechaLiquidacion
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.FechaLiquidacion.ToString).ToString) Then
                .FechaLiquidacion = DateTime.Parse(dr(Pago.Columnas.FechaLiquidacion.ToString).ToString)
            End If
            ' FechaCartaLiqParcial
            If Not String.IsNullOrEmpty(dr(Pago.Columnas.FechaCartaLiqParcial.ToString).ToString) Then
                .FechaCartaLiqParcial = DateTime.Parse(dr(Pago.Columnas.FechaCartaLiqParcial.ToString).ToString)
            End If

        End With
    End Sub

    Public Function GetTodos() As System.Collections.Generic.List(Of Brivitia.Dominios.Entidades.Pago)
        Dim dt As DataTable = GetAll()
        Dim mc As New List(Of Brivitia.Dominios.Entidades.Pago)
        Dim m As Brivitia.Dominios.Entidades.Pago
        ' An empty table yields an empty list; each row costs further queries for its Dato and its
        ' two localities.
        For Each dr As DataRow In dt.Rows 'Se realiza una barrida por cada fila de la tabla
            m = New Brivitia.Dominios.Entidades.Pago
            CargarUno(m, dr) 'Se llama al método que carga una sola fila
            mc.Add(m)
        Next
        Return mc
    End Function
#End Region

#Region "GetDeUnDato"
    Public Function GetDeUnDato_DataTable(ByVal idDato As Long) As DataTable
        Try
            ' Opens da only for this query and closes it in Finally, which runs after the table
            ' has been obtained.
            da.OpenConection()
            Return (New Brivitia.Dominios.SqlServer.Pagos(da)).Pagos_GDesdeDato(idDato)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetPrimerPeriodoPendiente(ByVal idDato As Long) As String
        Try
            da.OpenConection()
            ' Default result, returned when the first pending row has an empty Periodo.
            Dim res As String = "No existe Periodo pendiente de Cobro."
            Dim metodos As New Brivitia.Dominios.SqlServer.Pagos(da)
            Dim dt As DataTable = metodos.Pagos_GPeriodosPendientes(idDato)
            ' Only the first row of Pagos_GPeriodosPendientes is used. The same text is returned
            ' as a value when that row's Periodo is empty but thrown as an exception when there
            ' are no rows at all, so callers must handle both.
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                ' Periodo
                If Not String.IsNullOrEmpty(dr(Pago.Columnas.Periodo.ToString).ToString) Then
                    res = dr(Pago.Columnas.Periodo.ToString).ToString
                End If
                Return res
            Else
                Throw New Exception("No existe Periodo pendiente de Cobro.")
            End If
        Catch ex As Exception
            ' Throw without an argument keeps the original stack trace while Finally still closes
            ' da.
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetDeUnDato(ByVal idDato As Long) As DataTable
        Dim metodos As New Brivitia.Dominios.SqlServer.Pagos(da)
        ' Same query as GetDeUnDato_DataTable but with no OpenConection or CloseConection, leaving
        ' the state of da to the caller.
        Return metodos.Pagos_GDesdeDato(idDato)
    End Function
#End Region

    Public Function GetParaCarta1(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer) As DataTable
        Try
            ' The Carta methods below share one shape: open da, run the matching query with the
            ' vehicle type and locality filters, and close da in Finally.
            da.OpenConection()
            Dim metodos As New Brivitia.Dominios.SqlServer.Pagos(da)
            Return metodos.Pagos_GParaCarta1(idTipoVehiculo, idLocalidad)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetParaCarta2(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer) As DataTable
        Try
            da.OpenConection()
            Dim metodos As New Brivitia.Dominios.SqlServer.Pagos(da)
            Return metodos.Pagos_GParaCarta2(idTipoVehiculo, idLocalidad)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetParaCarta3(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer) As DataTable
        Try
            da.OpenConection()
            Dim metodos As New Brivitia.Dominios.SqlServer.Pagos(da)
            Return metodos.Pagos_GParaCarta3(idTipoVehiculo, idLocalidad)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetParaCarta1B(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer) As DataTable
        Try
            da.OpenConection()
            Dim metodos As New Brivitia.Dominios.SqlServer.Pagos(da)
            Return metodos.Pagos_GParaCarta1B(idTipoVehiculo, idLocalidad)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetParaCartaLiqParcial(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer) As DataTable
        Try
            da.OpenConection()
            Dim metodos As New Brivitia.Dominios.SqlServer.Pagos(da)
            Return metodos.Pagos_GParaCartaLiqParcial(idTipoVehiculo, idLocalidad)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetParaInformeGestiones(ByVal idLocalidad As Integer, ByVal FechaCarta1Desde As Date, ByVal FechaCarta1Hasta As Date, ByVal IncluyeCobrado As Boolean, ByVal FechaCobradoDesde As Date, ByVal FechaCobradoHasta As Date, ByVal IncluyeFacturados As Boolean) As DataTable
        Try
            da.OpenConection()
            Dim metodos As New Brivitia.Dominios.SqlServer.Pagos(da)
            ' Date ranges and inclusion flags are passed through unchanged; this method does no
            ' checking of them.
            Return metodos.Pagos_GParaInformeGestiones(idLocalidad, FechaCarta1Desde, FechaCarta1Hasta, IncluyeCobrado, FechaCobradoDesde, FechaCobradoHasta, IncluyeFacturados)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetUno(ByVal idPago As Long) As Brivitia.Dominios.Entidades.Pago
        Dim t As DataTable
        ' Returns a fully loaded Pago, using only the first row, or throws "No existe el Pago."
        ' when Pagos_G1 finds no row; da is not opened here.
        t = (New Brivitia.Dominios.SqlServer.Pagos(da)).Pagos_G1(idPago)
        Dim mc As New Brivitia.Dominios.Entidades.Pago
        If t.Rows.Count > 0 Then
            CargarUno(mc, t.Rows(0))
        Else
            Throw New Exception("No existe el Pago.")
        End If
        Return mc
    End Function

    Public Function GetMaximo() As Long
        Dim metodos As New Brivitia.Dominios.SqlServer.Pagos(da)
        ' Returns whatever Pagos_GMaximo yields, without opening or closing da.
        Return metodos.Pagos_GMaximo
    End Function

    Public Sub EliminarPagos(ByVal IdDato As Long)
        Try
            da.OpenConection()
            Dim metodos As New Brivitia.Dominios.SqlServer.Pagos(da)
            ' Deletes by IdDato through Pagos_DPagos; unlike Borrar it starts no transaction, so
            ' nothing here rolls it back on failure.
            metodos.Pagos_DPagos(IdDato)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Function Existe(ByVal IdDato As Long, ByVal Periodo As String) As Long
        Try
            Dim metodos As New Brivitia.Dominios.SqlServer.Pagos(da)
            ' The Long from Pagos_Existe is returned as is; da is not opened, and the Catch only
            ' throws again.
            Return metodos.Pagos_Existe(IdDato, Periodo)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetPeriodosDeDeuda(ByVal Localidad As Integer) As DataTable
        Dim metodos As New Brivitia.Dominios.SqlServer.Pagos(da)
        ' Filters by locality id only; opening and closing da is left to the caller.
        Return metodos.Pagos_GPeriodosDeDeuda(Localidad)
    End Function

End Class
