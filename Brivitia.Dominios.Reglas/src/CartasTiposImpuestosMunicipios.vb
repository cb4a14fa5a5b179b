' Holds the business rules for letter templates tied to a municipality and tax type, and the batch
' operations that record letters being sent or cancelled. Insert, update and delete go through
' EjecutaSP inside a transaction on the da field. Reads go to the SQL Server domain class of the
' same name, and CargarUno maps the returned rows onto entity objects. The EnvioCartas methods
' walk a list of debtor, account or property keys in one transaction: they stamp letter dates on
' debts, log a management record, deactivate open "ENVIAR CARTA" alerts and schedule follow-up
' alerts. The Cancelar methods undo one letter and clear its matching alerts.
Imports Brivitia.Entidades
Imports Brivitia.Datos

''' <summary>
''' Every method builds its domain helpers on the inherited da, so all of them work through the same
''' DataAccess instance that the write methods open and put in a transaction.
''' </summary>
Public Class CartasTiposImpuestosMunicipios
    Inherits Base

    ''' <summary>
    ''' Default construction sets the entity name and creates a fresh DataAccess, so a standalone
    ''' instance opens, commits and closes its own connection.
    ''' </summary>
    Public Sub New()
        NombreEntidad = "CartaTiposImpuestoMunicipio"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' Chains to the default constructor and then replaces the DataAccess it created with the
    ''' caller's, so this object and the caller share one DataAccess instance. Friend limits this
    ''' sharing to code in the same assembly.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Open, begin, write, commit. Any exception triggers a rollback and is rethrown, and Finally
    ''' closes the connection on both paths. Borrar and Actualizar follow the same shape and differ
    ''' only in the TipoSP passed.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Entidad)
        Try
            da.OpenConection()

            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Insertar)
            da.CommitTransaction()
        Catch ex As Exception
            ' The rollback happens before the rethrow, so the changes made through da during this
            ' call are undone before the caller sees the error.
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' EjecutaSP uses only the three key fields (IdCarta, IdMunicipio, IdTipoImpuesto) for a
    ''' delete; the other fields of the entity are ignored.
    ''' </summary>
    Public Overrides Sub Borrar(ByVal entidad As Entidad)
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
    ''' Sends every template field and locates the row by the same three-part key used for deletion.
    ''' </summary>
    Public Overrides Sub Actualizar(ByVal entidad As Entidad)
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
    ''' Forwards the column name and the string form of the value to the domain search. A Nothing
    ''' Valor raises NullReferenceException at ToString, before any query runs.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Dim reglas As New Dominios.SqlServer.CartasTiposImpuestosMunicipios(da)
        Dim ds As New DataSet
        Return reglas.Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function
    ''' <summary>
    ''' Returns the raw table of all templates; GetTodos turns this same table into entity objects.
    ''' </summary>
    Public Overrides Function GetAll() As System.Data.DataTable
        Dim dom As New Dominios.SqlServer.CartasTiposImpuestosMunicipios(da)
        Return dom.CartasTiposImpuestosMunicipios_GA()
    End Function
    ''' <summary>
    ''' IdMunicipio, IdTipoImpuesto and Orden are passed through unchanged; none of them is checked
    ''' here.
    ''' </summary>
    Public Function GetxTipo(ByVal IdMunicipio As Integer, ByVal IdTipoImpuesto As Integer, ByVal Orden As String) As System.Data.DataTable
        Dim dom As New Dominios.SqlServer.CartasTiposImpuestosMunicipios(da)
        Return dom.CartasTiposImpuestosMunicipios_GxTipo(IdMunicipio, IdTipoImpuesto, Orden)
    End Function
    ''' <summary>
    ''' Dispatches the three writes. DirectCast throws InvalidCastException unless entidad is a
    ''' CartaTipoImpuestoMunicipio, so Insertar, Actualizar and Borrar accept only that type. This
    ''' method handles no transaction itself; it depends on its caller having begun one on da.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Entidad, ByVal tipo As TipoSP)
        Dim enti As Dominios.Entidades.CartaTipoImpuestoMunicipio = DirectCast(entidad, Dominios.Entidades.CartaTipoImpuestoMunicipio)
        Dim dom As New Dominios.SqlServer.CartasTiposImpuestosMunicipios(da)
        Select Case tipo
            Case TipoSP.Insertar
                ' Insert and update pass the same 27 values in the same order. A field added to
                ' the entity has to be added to both calls and to CargarUno to round-trip.
                dom.CartasTiposImpuestosMunicipios_I(enti.IdCarta, enti.IdMunicipio, enti.IdTipoImpuesto, enti.NombreCarta, enti.DiasDefault, enti.ProximaCarta, enti.Encabezado, enti.LabelDeudor, enti.LabelDomicilioDeudor, enti.LabelLocalidadDeudor, enti.LabelNomCatastral, enti.Texto, enti.TextoRTF, enti.TipoCuentaDescripcion, enti.Texto2, enti.Texto2RTF, enti.Firma, enti.LugaresCobro, enti.PiePagina, enti.MiraAnoEnCurso, enti.EsHTML, enti.NumeroCuenta, enti.UbicacionCuenta, enti.LocalidadCuenta, enti.Recuadro, enti.MuestraLogoSIAP, enti.MuestraLogoMunicipio)
            Case TipoSP.Actualizar
                dom.CartasTiposImpuestosMunicipios_U(enti.IdCarta, enti.IdMunicipio, enti.IdTipoImpuesto, enti.NombreCarta, enti.DiasDefault, enti.ProximaCarta, enti.Encabezado, enti.LabelDeudor, enti.LabelDomicilioDeudor, enti.LabelLocalidadDeudor, enti.LabelNomCatastral, enti.Texto, enti.TextoRTF, enti.TipoCuentaDescripcion, enti.Texto2, enti.Texto2RTF, enti.Firma, enti.LugaresCobro, enti.PiePagina, enti.MiraAnoEnCurso, enti.EsHTML, enti.NumeroCuenta, enti.UbicacionCuenta, enti.LocalidadCuenta, enti.Recuadro, enti.MuestraLogoSIAP, enti.MuestraLogoMunicipio)
            Case TipoSP.Borrar
                dom.CartasTiposImpuestosMunicipios_D(enti.IdCarta, enti.IdMunicipio, enti.IdTipoImpuesto)
        End Select
    End Sub
    ''' <summary>
    ''' Fills an existing entity from one row. Column names come from the Columnas enum's ToString,
    ''' so renaming an enum member changes which column is read. DBNull becomes an empty string
    ''' through ToString. The three keys and the four Boolean flags are parsed unconditionally, so a
    ''' null in any of them throws FormatException. The remaining columns are skipped when empty and
    ''' keep the entity's initial value.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Dominios.Entidades.CartaTipoImpuestoMunicipio, ByVal dr As DataRow)
        With o
            ' The key columns must hold integers; an empty or non-numeric value makes
            ' Integer.Parse throw, and the mapping stops partway.
            .IdCarta = Integer.Parse(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.Idcarta.ToString).ToString)
            .IdTipoImpuesto = Integer.Parse(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.idtipoimpuesto.ToString).ToString)
            .IdMunicipio = Integer.Parse(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.idmunicipio.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.nombrecarta.ToString).ToString) Then
                .NombreCarta = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.nombrecarta.ToString).ToString
            End If
            ' The empty check also protects the numeric fields, so a NULL DiasDefault or
            ' ProximaCarta leaves the property at its initial value instead of failing the parse.
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.DiasDefault.ToString).ToString) Then
                .DiasDefault = Integer.Parse(dr(Entidades.Carta.Columnas.DiasDefault.ToString).ToString)
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.ProximaCarta.ToString).ToString) Then
                .ProximaCarta = Integer.Parse(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.ProximaCarta.ToString).ToString)
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.encabezado.ToString).ToString) Then
                .Encabezado = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.encabezado.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.labeldeudor.ToString).ToString) Then
                .LabelDeudor = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.labeldeudor.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.labeldomiciliodeudor.ToString).ToString) Then
                .LabelDomicilioDeudor = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.labeldomiciliodeudor.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.labellocalidaddeudor.ToString).ToString) Then
                .LabelLocalidadDeudor = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.labellocalidaddeudor.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.labelnomcatastral.ToString).ToString) Then
                .LabelNomCatastral = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.labelnomcatastral.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.texto.ToString).ToString) Then
                .Texto = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.texto.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.textoRTF.ToString).ToString) Then
                .TextoRTF = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.textoRTF.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.tipocuentadescripcion.ToString).ToString) Then
                .TipoCuentaDescripcion = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.tipocuentadescripcion.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.texto2.ToString).ToString) Then
                .Texto2 = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.texto2.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.texto2rtf.ToString).ToString) Then
                .Texto2RTF = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.texto2rtf.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.firma.ToString).ToString) Then
                .Firma = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.firma.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.lugarescobro.ToString).ToString) Then
                .LugaresCobro = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.lugarescobro.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.piepagina.ToString).ToString) Then
                .PiePagina = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.piepagina.ToString).ToString
            End If
            ' Boolean.Parse accepts "True" or "False" in any case, which is the string a bit
            ' column's value gives through ToString; an empty string from a NULL throws.
            .MiraAnoEnCurso = Boolean.Parse(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.MiraAnoEnCurso.ToString).ToString)
            .EsHTML = Boolean.Parse(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.EsHTML.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.NumeroCuenta.ToString).ToString) Then
                .NumeroCuenta = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.NumeroCuenta.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.UbicacionCuenta.ToString).ToString) Then
                .UbicacionCuenta = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.UbicacionCuenta.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.LocalidadCuenta.ToString).ToString) Then
                .LocalidadCuenta = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.LocalidadCuenta.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.Recuadro.ToString).ToString) Then
                .Recuadro = dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.Recuadro.ToString).ToString
            End If
            ' The logo flags follow the same rule: they must be non-null in the row.
            .MuestraLogoSIAP = Boolean.Parse(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.MuestraLogoSIAP.ToString).ToString)
            .MuestraLogoMunicipio = Boolean.Parse(dr(Entidades.CartaTipoImpuestoMunicipio.Columnas.MuestraLogoMunicipio.ToString).ToString)
        End With
    End Sub
    ''' <summary>
    ''' Builds one new entity per row of GetAll. An empty table yields an empty list, not Nothing.
    ''' </summary>
    Public Function GetTodos() As System.Collections.Generic.List(Of Dominios.Entidades.CartaTipoImpuestoMunicipio)
        Dim dt As DataTable = GetAll()
        Dim o As Dominios.Entidades.CartaTipoImpuestoMunicipio
        Dim col As New List(Of Dominios.Entidades.CartaTipoImpuestoMunicipio)
        For Each dr As DataRow In dt.Rows
            o = New Dominios.Entidades.CartaTipoImpuestoMunicipio
            CargarUno(o, dr)
            col.Add(o)
        Next
        Return col
    End Function
    ''' <summary>
    ''' Looks up by the full three-part key and maps only the first returned row. When nothing
    ''' matches it throws instead of returning Nothing, so callers that only check for existence
    ''' have to catch the exception.
    ''' </summary>
    Public Function GetUno(ByVal idCarta As Integer, ByVal IdMunicipio As Integer, ByVal IdTipoImpuesto As Integer) As Dominios.Entidades.CartaTipoImpuestoMunicipio
        Dim dt As System.Data.DataTable = New Dominios.SqlServer.CartasTiposImpuestosMunicipios(da).CartasTiposImpuestosMunicipios_G1(idCarta, IdMunicipio, IdTipoImpuesto)
        Dim c As New Dominios.Entidades.CartaTipoImpuestoMunicipio
        If dt.Rows.Count > 0 Then
            CargarUno(c, dt.Rows(0))
        Else
            Throw New Exception("No existe la Carta para el Tipo de Cuenta y Municipio.")
        End If
        Return c
    End Function
    ''' <summary>
    ''' Records the sending of letter numeroCarta to every debtor id in colDatos as a single
    ''' transaction, so a failure on any id rolls back the whole batch. Letters 1 to 4 stamp a date
    ''' on each of the debtor's payments and log their summed amount. Letter 5 logs the amount of
    ''' the next pending promise instalment instead. For each id, open letter-request alerts are
    ''' then deactivated and new call and next-letter alerts are added.
    ''' </summary>
    Public Sub EnvioCartas(ByVal colDatos As List(Of Long), ByVal numeroCarta As Integer, ByVal usuario As String, ByVal proximaCarta As Integer, ByVal fechaLiquidacion As Date, ByVal fechaAlerta As Date, ByVal fechaLLamadasPrevias As Date)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim repo As New Pagos(da)
            ' Dates that the Select below does not set stay at Nothing, which is Date.MinValue,
            ' and are passed as such to the payment update. Only the slot for the current letter
            ' receives Date.Now.
            Dim fechaC1 As Date = Nothing
            Dim fechaC2 As Date = Nothing
            Dim fechaC3 As Date = Nothing
            Dim fechaLiq As Date = Nothing
            Dim dompago As New Dominios.SqlServer.Pagos(da)
            Dim domDatos As New Dominios.SqlServer.Datos(da)
            Dim domGestiones As New Dominios.SqlServer.Gestiones(da)
            Dim domAlertas As New Dominios.SqlServer.Alertas(da)
            Dim dt As DataTable
            Dim idGestion As Long
            Dim motivo As String = String.Empty
            Dim motivoLlamadas As String = String.Empty
            Dim motivoLlamadasPago As String = String.Empty
            Dim motivoCartaBusqueda As String = "ENVIAR CARTA"
            ' Nothing for a Decimal is 0. importe accumulates the amounts for one debtor and is
            ' reset at the bottom of each loop iteration.
            Dim importe As Decimal = Nothing
            ' Letter 4 is the B variant of letter 1: it stamps the same C1 date and appends " B"
            ' to every motive. For example, numeroCarta=4 with proximaCarta=2 gives "ENVIO CARTA 1
            ' B", "LLAMADA POSTERIOR CARTA 1 B" and "ENVIAR CARTA 2 B". A number outside 1 to 5
            ' leaves every motive empty and every date at Date.MinValue.
            Select Case numeroCarta
                Case 1, 4
                    fechaC1 = Date.Now
                    motivo = "ENVIO CARTA 1"
                    motivoLlamadasPago = "LLAMADA POSTERIOR CARTA 1"
                    motivoLlamadas = "ENVIAR CARTA " & proximaCarta.ToString
                    If numeroCarta = 4 Then
                        motivo = motivo & " B"
                        motivoLlamadasPago = motivoLlamadasPago & " B"
                        motivoLlamadas = motivoLlamadas & " B"
                    End If
                Case 2
                    fechaC2 = Date.Now
                    motivo = "ENVIO CARTA " & numeroCarta.ToString
                    motivoLlamadasPago = "LLAMADA POSTERIOR CARTA " & numeroCarta.ToString
                    motivoLlamadas = "ENVIAR CARTA " & proximaCarta.ToString
                Case 3
                    fechaC3 = Date.Now
                    motivo = "ENVIO CARTA " & numeroCarta.ToString
                    motivoLlamadasPago = "LLAMADA POSTERIOR CARTA " & numeroCarta.ToString
                    motivoLlamadas = "ENVIAR CARTA " & proximaCarta.ToString
                ' Letter 5 sets no motivoLlamadas, so when proximaCarta is nonzero the next-letter
                ' alert is inserted with an empty motive.
                Case 5
                    fechaLiq = Date.Now
                    motivo = "ENVIO CARTA LIQUIDACION "
                    motivoLlamadasPago = "LLAMADA POSTERIOR ENVIO LIQUIDACION "
            End Select
            ' The base motive is kept so that motivo can be restored at the top of each iteration.
            ' The letter-5 path may append to motivo, and without the reset that suffix would
            ' carry over to the next debtor.
            Dim motivoEnvio As String = motivo
            For Each idDato As Long In colDatos
                motivo = motivoEnvio
                ' An id is fetched for each debtor before the branches. On the letter-5 paths that
                ' insert no gestion, the id goes unused.
                idGestion = domGestiones.GetProximoId
                If numeroCarta <> 5 Then
                    dt = domDatos.Datos_GPagos(idDato)
                    For Each dr As DataRow In dt.Rows
                        ' Every payment of the debtor receives the new letter date in its slot
                        ' together with the caller's fechaLiquidacion, and its ImporteAproximado
                        ' is added to the total. For example, payments of 1200.50 and 300 log
                        ' 1500.50.
                        dompago.Pagos_UFechasCartas(Long.Parse(dr("IdPago").ToString), fechaC1, fechaC2, fechaC3, fechaLiquidacion, fechaLiq)
                        importe = importe + Decimal.Parse(dr("ImporteAproximado").ToString)
                    Next
                    ' A gestion of type 1 records the letter number and the amount summed for this
                    ' debtor.
                    domGestiones.Gestiones_I(idGestion, idDato, Date.Now, usuario, motivo, Date.Now, 1, numeroCarta, importe)
                Else
                    ' The active promise is read through PromesasDePagos objects built without da.
                    Dim lc As New PromesasDePagos
                    Dim idprom As Long = New PromesasDePagos().GetPromesaActiva(idDato)
                    Dim tipoGestión As Integer = 10
                    ' A promise of type "O" sets the gestion type to 11, and that type records
                    ' nothing here. Only type 10 goes on to compute an instalment amount.
                    If lc.GetUno(idprom).TipoPromesa = "O" Then
                        tipoGestión = 11
                    End If
                    If tipoGestión = 10 Then
                        Dim dt2 As DataTable = New PromesasDePagosDetalles().GetCuotasPendientes(idprom)
                        If dt2.Rows.Count > 0 Then
                            ' Sums only the leading rows that share the first row's NumeroCuota
                            ' and stops at the first different number, so the order of the
                            ' returned rows matters. For example, rows (3, 400), (3, 100), (4,
                            ' 400) give importe 500.
                            Dim numeroCuota As Integer = Integer.Parse(dt2.Rows(0)("NumeroCuota").ToString)
                            For Each dr As DataRow In dt2.Rows
                                If numeroCuota <> Integer.Parse(dr("NumeroCuota").ToString) Then
                                    Exit For
                                End If
                                importe = importe + Decimal.Parse(dr("Importe").ToString)
                            Next
                            domGestiones.Gestiones_I(idGestion, idDato, Date.Now, usuario, motivo, Date.Now, tipoGestión, numeroCarta, importe)
                        Else
                            ' When no instalment is pending, no gestion is inserted and only the
                            ' local motive changes.
                            motivo = motivo & "Ninguna Pendiente"
                        End If
                    End If
                End If
                ' Deactivation runs before the new alerts are inserted below; fetching after the
                ' inserts could pick up and deactivate the "ENVIAR CARTA" alert this call creates.
                dt = domAlertas.Alertas_GDeUnDatoActivas(idDato)
                For Each dr As DataRow In dt.Rows
                    ' Motives shorter than 12 characters are skipped before Substring, which would
                    ' otherwise throw. The first 12 characters are uppercased and compared with
                    ' "ENVIAR CARTA", so "Enviar carta 3" and "ENVIAR CARTA 2 B" both match. Rows
                    ' already flagged Desactivar are left untouched.
                    If dr("MotivoAlerta").ToString.Length >= 12 Then
                        If dr("MotivoAlerta").ToString.Substring(0, 12).ToUpper = motivoCartaBusqueda Then
                            If Not Boolean.Parse(dr("Desactivar").ToString) Then
                                domAlertas.Alertas_UDesactivar(Long.Parse(dr("IdAlerta").ToString))
                            End If
                        End If
                    End If
                Next
                ' Adds a type-2 call alert dated fechaLLamadasPrevias. This is skipped only when
                ' numeroCarta matched none of the cases. idGestion is reused to hold the alert id.
                If Not String.IsNullOrEmpty(motivoLlamadasPago) Then
                    idGestion = domAlertas.GetProximoId()
                    domAlertas.Alertas_I(idGestion, fechaLLamadasPrevias, motivoLlamadasPago, False, idDato, False, 2)
                End If
                ' A proximaCarta of 0 means no further letter, so no type-1 alert is scheduled.
                If proximaCarta <> 0 Then
                    idGestion = domAlertas.GetProximoId()
                    domAlertas.Alertas_I(idGestion, fechaAlerta, motivoLlamadas, False, idDato, False, 1)
                End If
                importe = Nothing
            Next
            ' The commit comes only after every debtor has been processed, which makes the batch
            ' all-or-nothing.
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Account-level sending for one tax type and municipality; each element of colDatos is an
    ''' account number. Letters 1 and 2 stamp the C1 or C2 date on the account's debts. Letters 500
    ''' and 704 record a liquidation letter for instalment Cuota without stamping a letter date. The
    ''' debts are updated through the generic-debt domain or the regular-debt domain, depending on
    ''' the tax type's EsGenerico flag.
    ''' </summary>
    Public Sub EnvioCartasTasa(ByVal colDatos As List(Of Long), ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal numeroCarta As Integer, ByVal usuario As String, ByVal proximaCarta As Integer, ByVal fechaLiquidacion As Date, ByVal fechaAlerta As Date, ByVal fechaLLamadasPrevias As Date, ByVal Cuota As Integer, ByVal Postal As Boolean)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim repo As New Pagos(da)
            Dim fechaC1 As Date = Nothing
            Dim fechaC2 As Date = Nothing
            ' fechaLiq keeps its default of Date.MinValue throughout this method, and the caller's
            ' fechaLiquidacion is passed next to it in each debt update.
            Dim fechaLiq As Date = Nothing
            Dim domdeudas As New Dominios.SqlServer.Deudas(da)
            Dim domDeudasGenericas As New Dominios.SqlServer.DeudasGenericas(da)
            Dim doCuentas As New Dominios.SqlServer.Cuentas(da)
            Dim domGestionesCuenta As New Dominios.SqlServer.GestionesCuentas(da)
            Dim domAlertas As New Dominios.SqlServer.AlertasCuentas(da)
            Dim dt As DataTable
            Dim idGestion As Long
            Dim motivo As String = String.Empty
            Dim motivoLlamadasPago As String = String.Empty
            Dim motivoLlamadas As String = String.Empty
            Dim motivoCartaBusqueda As String = "ENVIAR CARTA"
            ' For example, 500 with Cuota=3 gives "ENVIO CARTA LIQUIDACION CUOTA 3". An unlisted
            ' number leaves all motives empty: the gestion is still inserted with an empty motive,
            ' but no call alert is created.
            Select Case numeroCarta

                Case 1
                    fechaC1 = Date.Now
                    motivo = "ENVIO CARTA 1"
                    motivoLlamadasPago = "LLAMADA POSTERIOR CARTA 1"
                    motivoLlamadas = "ENVIAR CARTA " & proximaCarta.ToString
                    If numeroCarta = 703 Then
                        motivo = motivo & " B"
                        motivoLlamadasPago = motivoLlamadasPago & " B"
                        motivoLlamadas = motivoLlamadas & " B"
                    End If
                Case 2
                    fechaC2 = Date.Now
                    motivo = "ENVIO CARTA 2"
                    motivoLlamadasPago = "LLAMADA POSTERIOR CARTA 2"
                    motivoLlamadas = "ENVIAR CARTA " & proximaCarta.ToString
                Case 500, 704
                    motivo = "ENVIO CARTA LIQUIDACION CUOTA " & Cuota.ToString
                    motivoLlamadasPago = "LLAMADA POSTERIOR ENVIO LIQUIDACION CUOTA " & Cuota.ToString
            End Select

            For Each idDato As Long In colDatos
                Dim tiposimpuesto As New TiposImpuestos
                ' The tax type is looked up on every iteration with the same IdTipoImpuesto,
                ' through a TiposImpuestos object built without da.
                Dim tipo As Dominios.Entidades.TipoImpuesto = tiposimpuesto.GetUno(IdTipoImpuesto)
                If tipo.EsGenerico Then
                    ' Generic debts carry IdDeuda, so each returned row updates one specific debt.
                    ' The regular path updates by account, tax type and municipality only.
                    dt = doCuentas.Cuentas_GPagosGenericos(idDato, IdTipoImpuesto, IdMunicipio)
                    For Each dr As DataRow In dt.Rows
                        domDeudasGenericas.DeudasGenericas_UFechasCartas(Long.Parse(dr("Cuenta").ToString), Integer.Parse(dr("IdTipoImpuesto").ToString), Integer.Parse(dr("IdMunicipio").ToString), Long.Parse(dr("IdDeuda").ToString), fechaC1, fechaC2, fechaLiq, fechaLiquidacion)
                    Next
                Else
                    dt = doCuentas.Cuentas_GPagos(idDato, IdTipoImpuesto, IdMunicipio)
                    For Each dr As DataRow In dt.Rows
                        domdeudas.Deudas_UFechasCartas(Long.Parse(dr("Cuenta").ToString), Integer.Parse(dr("IdTipoImpuesto").ToString), Integer.Parse(dr("IdMunicipio").ToString), fechaC1, fechaC2, fechaLiq, fechaLiquidacion)
                    Next
                End If
                ' Both branches insert the same type-1 account gestion with the motive chosen
                ' above.
                If numeroCarta = 500 Then
                    idGestion = domGestionesCuenta.GetProximoId
                    domGestionesCuenta.GestionesCuentas_I(idGestion, idDato, IdTipoImpuesto, IdMunicipio, Date.Now, usuario, motivo, Date.Now, 1)
                Else
                    idGestion = domGestionesCuenta.GetProximoId
                    domGestionesCuenta.GestionesCuentas_I(idGestion, idDato, IdTipoImpuesto, IdMunicipio, Date.Now, usuario, motivo, Date.Now, 1)
                End If
                ' Uses the same prefix rule as EnvioCartas, applied to the account's active
                ' alerts: the first 12 characters, uppercased, must equal "ENVIAR CARTA", and rows
                ' already flagged Desactivar are skipped.
                dt = domAlertas.AlertasCuentas_GDeUnaCuentaActivas(idDato, IdTipoImpuesto, IdMunicipio)
                For Each dr As DataRow In dt.Rows
                    If dr("MotivoAlerta").ToString.Length >= 12 Then
                        If dr("MotivoAlerta").ToString.Substring(0, 12).ToUpper = motivoCartaBusqueda Then
                            If Not Boolean.Parse(dr("Desactivar").ToString) Then
                                domAlertas.AlertasCuentas_UDesactivar(Long.Parse(dr("IdAlerta").ToString))
                            End If
                        End If
                    End If
                Next
                ' Both branches add a type-2 call alert dated fechaLLamadasPrevias, keyed by
                ' account, tax type and municipality.
                If Not String.IsNullOrEmpty(motivoLlamadasPago) Then
                    If numeroCarta = 500 Then
                        idGestion = domAlertas.GetProximoId()
                        domAlertas.AlertasCuentas_I(idGestion, fechaLLamadasPrevias, motivoLlamadasPago, False, idDato, IdTipoImpuesto, IdMunicipio, False, 2)
                    Else
                        idGestion = domAlertas.GetProximoId()
                        domAlertas.AlertasCuentas_I(idGestion, fechaLLamadasPrevias, motivoLlamadasPago, False, idDato, IdTipoImpuesto, IdMunicipio, False, 2)
                    End If
                End If
                ' Adds a type-1 next-letter alert at fechaAlerta only when a following letter
                ' exists.
                If proximaCarta <> 0 Then
                    idGestion = domAlertas.GetProximoId()
                    domAlertas.AlertasCuentas_I(idGestion, fechaAlerta, motivoLlamadas, False, idDato, IdTipoImpuesto, IdMunicipio, False, 1)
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
    ''' A variant of EnvioCartasTasa that always uses the regular debts domain, with letters 50
    ''' (first), 51 (second) and 52 (liquidation for Cuota). For 52, the gestion and the call alert
    ''' are written only when Postal is True. Debt dates, alert deactivation and the next-letter
    ''' alert run regardless of Postal.
    ''' </summary>
    Public Sub EnvioCartasCuentas(ByVal colDatos As List(Of Long), ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal numeroCarta As Integer, ByVal usuario As String, ByVal proximaCarta As Integer, ByVal fechaLiquidacion As Date, ByVal fechaAlerta As Date, ByVal fechaLLamadasPrevias As Date, ByVal Cuota As Integer, ByVal Postal As Boolean)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim repo As New Pagos(da)
            Dim fechaC1 As Date = Nothing
            Dim fechaC2 As Date = Nothing
            Dim fechaLiq As Date = Nothing
            Dim domdeudas As New Dominios.SqlServer.Deudas(da)
            Dim doCuentas As New Dominios.SqlServer.Cuentas(da)
            Dim domGestionesCuenta As New Dominios.SqlServer.GestionesCuentas(da)
            Dim domAlertas As New Dominios.SqlServer.AlertasCuentas(da)
            Dim dt As DataTable
            Dim idGestion As Long
            Dim motivo As String = String.Empty
            Dim motivoLlamadasPago As String = String.Empty
            Dim motivoLlamadas As String = String.Empty
            Dim motivoCartaBusqueda As String = "ENVIAR CARTA"
            ' For example, 51 with proximaCarta=52 gives the motives "ENVIO CARTA 2", "LLAMADA
            ' POSTERIOR CARTA 2" and "ENVIAR CARTA 52". For 52, no letter date is set, so all
            ' three date slots stay at Date.MinValue.
            Select Case numeroCarta
                Case 50
                    fechaC1 = Date.Now
                    motivo = "ENVIO CARTA 1"
                    motivoLlamadasPago = "LLAMADA POSTERIOR CARTA 1"
                    motivoLlamadas = "ENVIAR CARTA " & proximaCarta.ToString
                Case 51
                    fechaC2 = Date.Now
                    motivo = "ENVIO CARTA 2"
                    motivoLlamadasPago = "LLAMADA POSTERIOR CARTA 2"
                    motivoLlamadas = "ENVIAR CARTA " & proximaCarta.ToString
                Case 52
                    motivo = "ENVIO CARTA LIQUIDACION CUOTA " & Cuota.ToString
                    motivoLlamadasPago = "LLAMADA POSTERIOR ENVIO LIQUIDACION CUOTA " & Cuota.ToString
            End Select
            For Each idDato As Long In colDatos
                ' Each debt row returned for the account gets the letter date for its slot plus
                ' the caller's fechaLiquidacion.
                dt = doCuentas.Cuentas_GPagos(idDato, IdTipoImpuesto, IdMunicipio)
                For Each dr As DataRow In dt.Rows
                    domdeudas.Deudas_UFechasCartas(Long.Parse(dr("Cuenta").ToString), Integer.Parse(dr("IdTipoImpuesto").ToString), Integer.Parse(dr("IdMunicipio").ToString), fechaC1, fechaC2, fechaLiq, fechaLiquidacion)
                Next
                ' A non-postal liquidation send leaves no gestion entry; every other accepted
                ' letter always logs a type-1 gestion.
                If numeroCarta = 52 Then
                    If Postal Then
                        idGestion = domGestionesCuenta.GetProximoId
                        domGestionesCuenta.GestionesCuentas_I(idGestion, idDato, IdTipoImpuesto, IdMunicipio, Date.Now, usuario, motivo, Date.Now, 1)
                    End If
                Else
                    idGestion = domGestionesCuenta.GetProximoId
                    domGestionesCuenta.GestionesCuentas_I(idGestion, idDato, IdTipoImpuesto, IdMunicipio, Date.Now, usuario, motivo, Date.Now, 1)
                End If
                ' Deactivates open letter-request alerts by the 12-character uppercase prefix,
                ' whether or not Postal is set.
                dt = domAlertas.AlertasCuentas_GDeUnaCuentaActivas(idDato, IdTipoImpuesto, IdMunicipio)
                For Each dr As DataRow In dt.Rows
                    If dr("MotivoAlerta").ToString.Length >= 12 Then
                        If dr("MotivoAlerta").ToString.Substring(0, 12).ToUpper = motivoCartaBusqueda Then
                            If Not Boolean.Parse(dr("Desactivar").ToString) Then
                                domAlertas.AlertasCuentas_UDesactivar(Long.Parse(dr("IdAlerta").ToString))
                            End If
                        End If
                    End If
                Next
                If Not String.IsNullOrEmpty(motivoLlamadasPago) Then
                    ' Follows the same Postal rule as the gestion above: a non-postal letter 52
                    ' gets no call alert.
                    If numeroCarta = 52 Then
                        If Postal Then
                            idGestion = domAlertas.GetProximoId()
                            domAlertas.AlertasCuentas_I(idGestion, fechaLLamadasPrevias, motivoLlamadasPago, False, idDato, IdTipoImpuesto, IdMunicipio, False, 2)
                        End If
                    Else
                        idGestion = domAlertas.GetProximoId()
                        domAlertas.AlertasCuentas_I(idGestion, fechaLLamadasPrevias, motivoLlamadasPago, False, idDato, IdTipoImpuesto, IdMunicipio, False, 2)
                    End If
                End If
                ' Adds a type-1 next-letter alert only when proximaCarta is nonzero.
                If proximaCarta <> 0 Then
                    idGestion = domAlertas.GetProximoId()
                    domAlertas.AlertasCuentas_I(idGestion, fechaAlerta, motivoLlamadas, False, idDato, IdTipoImpuesto, IdMunicipio, False, 1)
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
    ''' Property-level sending, where colDatos holds partida values as strings. 70 is the first
    ''' letter and 73 its B variant, which is stamped in the C2 slot. 71 is a postal liquidation
    ''' promise, and any other number is treated as an online promise. proxy holds the gestion type:
    ''' 1 for the letters, 10 for 71 and 11 otherwise.
    ''' </summary>
    Public Sub EnvioCartasCuentasInmobiliario(ByVal colDatos As List(Of String), ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal numeroCarta As Integer, ByVal usuario As String, ByVal proximaCarta As Integer, ByVal fechaLiquidacion As Date, ByVal fechaAlerta As Date, ByVal fechaLLamadasPrevias As Date, ByVal Cuota As Integer, ByVal Postal As Boolean)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim fechaC1 As Date = Nothing
            Dim fechaC2 As Date = Nothing
            Dim fechaLiq As Date = Nothing
            Dim domdeudas As New Dominios.SqlServer.InmobiliarioDeuda(da)
            Dim doCuentas As New Dominios.SqlServer.Inmobiliario(da)
            Dim domGestionesCuenta As New Dominios.SqlServer.GestionesInmobiliario(da)
            Dim domAlertas As New Dominios.SqlServer.AlertasInmobiliario(da)
            Dim dt As DataTable
            Dim idGestion As Long
            Dim motivo As String = String.Empty
            Dim motivoLlamadasPago As String = String.Empty
            Dim motivoLlamadas As String = String.Empty
            Dim motivoCartaBusqueda As String = "ENVIAR CARTA"
            ' proxy starts at 1 so that letters 70 and 73, which don't assign it, are logged as
            ' type-1 gestions.
            Dim proxy As Integer = 1
            Select Case numeroCarta
                Case 70
                    fechaC1 = Date.Now
                    motivo = "ENVIO CARTA 1"
                    motivoLlamadasPago = "LLAMADA POSTERIOR CARTA 1"
                    motivoLlamadas = "ENVIAR CARTA " & proximaCarta.ToString
                Case 73
                    fechaC2 = Date.Now
                    motivo = "ENVIO CARTA 1 B"
                    motivoLlamadasPago = "LLAMADA POSTERIOR CARTA 1 B"
                    motivoLlamadas = "ENVIAR CARTA " & proximaCarta.ToString
                Case 71
                    motivo = "ENVIO CARTA LIQUIDACION"
                    motivoLlamadasPago = "CORROBORAR PAGO PROMESA POSTAL"
                    proxy = 10
                Case Else
                    motivo = "ENVIO PROMESA ON LINE  "
                    motivoLlamadasPago = "CORROBORAR PAGO PROMESA ON LINE"
                    proxy = 11
            End Select
            ' The For Each declaration converts each string in colDatos to Long. A non-numeric
            ' entry throws InvalidCastException and rolls back the whole batch.
            For Each idDato As Long In colDatos
                dt = doCuentas.Inmobiliario_GPagos(idDato, IdTipoImpuesto, IdMunicipio)
                For Each dr As DataRow In dt.Rows
                    ' The Partida column of each returned row identifies the property debt that
                    ' receives the letter dates.
                    domdeudas.InmobiliarioDeuda_UFechasCartas(Long.Parse(dr("Partida").ToString), Integer.Parse(dr("IdTipoImpuesto").ToString), Integer.Parse(dr("IdMunicipio").ToString), fechaC1, fechaC2, fechaLiq, fechaLiquidacion)
                Next

                idGestion = domGestionesCuenta.GetProximoId
                ' Exactly one gestion is logged per property, with the type held in proxy and the
                ' motive chosen above.
                domGestionesCuenta.GestionesInmobiliario_I(idGestion, idDato, IdTipoImpuesto, IdMunicipio, Date.Now, usuario, motivo, Date.Now, proxy)


                ' Uses the same 12-character uppercase "ENVIAR CARTA" prefix rule to deactivate
                ' the property's open alerts.
                dt = domAlertas.AlertasInmobiliario_GDeUnaPartidaActivas(idDato, IdTipoImpuesto, IdMunicipio)
                For Each dr As DataRow In dt.Rows
                    If dr("MotivoAlerta").ToString.Length >= 12 Then
                        If dr("MotivoAlerta").ToString.Substring(0, 12).ToUpper = motivoCartaBusqueda Then
                            If Not Boolean.Parse(dr("Desactivar").ToString) Then
                                domAlertas.AlertasInmobiliario_UDesactivar(Long.Parse(dr("IdAlerta").ToString))
                            End If
                        End If
                    End If
                Next

                ' Every case above sets motivoLlamadasPago, so this check always passes. Letters
                ' 70 and 73 create a type-2 call alert; the promise paths use type 14.
                If Not String.IsNullOrEmpty(motivoLlamadasPago) Then
                    If numeroCarta = 70 Or numeroCarta = 73 Then
                        idGestion = domAlertas.GetProximoId()
                        domAlertas.AlertasInmobiliario_I(idGestion, fechaLLamadasPrevias, motivoLlamadasPago, False, idDato, IdTipoImpuesto, IdMunicipio, False, 2)
                    Else
                        idGestion = domAlertas.GetProximoId()
                        domAlertas.AlertasInmobiliario_I(idGestion, fechaLLamadasPrevias, motivoLlamadasPago, False, idDato, IdTipoImpuesto, IdMunicipio, False, 14)
                    End If
                End If

                ' The next-letter alert is type 1 and is added only when proximaCarta is nonzero.
                If proximaCarta <> 0 Then
                    idGestion = domAlertas.GetProximoId()
                    domAlertas.AlertasInmobiliario_I(idGestion, fechaAlerta, motivoLlamadas, False, idDato, IdTipoImpuesto, IdMunicipio, False, 1)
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
    ''' Undoes a sent letter for one debtor. Only letters 1, 2 and 3 are accepted. The check runs
    ''' inside the Try after the transaction has begun, so a rejected number still rolls back and
    ''' closes the connection before the exception reaches the caller.
    ''' </summary>
    Public Sub CancelarCarta(ByVal idDato As Long, ByVal numeroCarta As Integer, ByVal usuario As String, ByVal proximaCarta As Integer)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim repo As New Pagos(da)
            Dim dompago As New Dominios.SqlServer.Pagos(da)
            Dim domDatos As New Dominios.SqlServer.Datos(da)
            Dim domGestiones As New Dominios.SqlServer.Gestiones(da)
            Dim domAlertas As New Dominios.SqlServer.Alertas(da)
            Dim importe As Decimal = Nothing
            If numeroCarta <> 1 And numeroCarta <> 2 And numeroCarta <> 3 Then
                Throw New Exception("Este nro. de carta no se puede Cancelar")
            End If
            ' Clears the letter date for numeroCarta on each of the debtor's payments and totals
            ' ImporteAproximado for the log entry.
            Dim dt As DataTable = domDatos.Datos_GPagos(idDato)
            For Each dr As DataRow In dt.Rows
                dompago.Pagos_UCancelaFechaCarta(Long.Parse(dr("IdPago").ToString), numeroCarta)
                importe = importe + Decimal.Parse(dr("ImporteAproximado").ToString)
            Next
            ' Logs a type-1 gestion "CANCELO CARTA n" with the letter number and the total amount.
            domGestiones.Gestiones_I(domGestiones.GetProximoId, idDato, Date.Now, usuario, "CANCELO CARTA " & numeroCarta.ToString, Date.Now, 1, numeroCarta, importe)
            dt = domAlertas.Alertas_GDeUnDatoActivas(idDato)
            For Each dr As DataRow In dt.Rows
                ' Uses an exact, case-sensitive match instead of the prefix rule used when
                ' sending. For numeroCarta=2 and proximaCarta=3, only "ENVIAR CARTA 3" and
                ' "LLAMADA POSTERIOR CARTA 2" are deactivated, so the " B" variants and
                ' differently cased motives stay active.
                If dr("MotivoAlerta").ToString = "ENVIAR CARTA " & proximaCarta.ToString Or dr("MotivoAlerta").ToString = "LLAMADA POSTERIOR CARTA " & numeroCarta.ToString Then
                    If Not Boolean.Parse(dr("Desactivar").ToString) Then
                        domAlertas.Alertas_UDesactivar(Long.Parse(dr("IdAlerta").ToString))
                    End If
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
    ''' Account-level cancellation. The accepted numbers depend on the tax type: type 2 accepts 50,
    ''' 51, 52, 100, 200 and 300, and any other type accepts 100, 200 and 500. A rejected number
    ''' throws inside the Try, so the transaction is rolled back.
    ''' </summary>
    Public Sub CancelarCartaCuenta(ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal numeroCarta As Integer, ByVal usuario As String, ByVal proximaCarta As Integer)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim repo As New Deudas(da)
            Dim dompago As New Dominios.SqlServer.Deudas(da)
            Dim domDatos As New Dominios.SqlServer.Cuentas(da)
            Dim domGestiones As New Dominios.SqlServer.GestionesCuentas(da)
            Dim domAlertas As New Dominios.SqlServer.AlertasCuentas(da)
            If IdTipoImpuesto = 2 Then
                '50, 51,52
                If numeroCarta <> 50 And numeroCarta <> 51 And numeroCarta <> 52 And numeroCarta <> 100 And numeroCarta <> 200 And numeroCarta <> 300 Then
                    Throw New Exception("Este nro. de carta no se puede Cancelar")
                End If
            Else
                If numeroCarta <> 100 And numeroCarta <> 200 And numeroCarta <> 500 Then
                    Throw New Exception("Este nro. de carta no se puede Cancelar")
                End If

            End If
            ' The debt update receives the original numeroCarta, not the mapped carta computed
            ' below.
            Dim dt As DataTable = domDatos.Cuentas_GPagos(cuenta, IdTipoImpuesto, IdMunicipio)
            For Each dr As DataRow In dt.Rows
                dompago.Deudas_UCancelaFechaCarta(Long.Parse(dr("Cuenta").ToString), CType(dr("IdTipoImpuesto").ToString, Integer), CType(dr("IdMunicipio").ToString, Integer), numeroCarta)
            Next
            ' 100 and 50 map to 1, 200 and 51 to 2, and 300 to 3. Any other accepted number leaves carta at 0,
            ' so the log reads "CANCELO CARTA 0" and the call alert searched for is "LLAMADA
            ' POSTERIOR CARTA 0".
            Dim carta As Integer = 0
            If numeroCarta = 100 Or numeroCarta = 50 Then
                carta = 1
            ElseIf numeroCarta = 200 Or numeroCarta = 51 Then
                carta = 2
            ElseIf numeroCarta = 300 Then
                carta = 3
            End If
            ' The log entry uses the mapped letter number and, unlike CancelarCarta, records no
            ' amount.
            domGestiones.GestionesCuentas_I(domGestiones.GetProximoId, cuenta, IdTipoImpuesto, IdMunicipio, Date.Now, usuario, "CANCELO CARTA " & carta.ToString, Date.Now, 1)
            dt = domAlertas.AlertasCuentas_GDeUnaCuentaActivas(cuenta, IdTipoImpuesto, IdMunicipio)
            For Each dr As DataRow In dt.Rows
                ' Uses an exact match built from proximaCarta and the mapped carta. For example,
                ' numeroCarta=51 with proximaCarta=52 deactivates "ENVIAR CARTA 52" and "LLAMADA
                ' POSTERIOR CARTA 2".
                If dr("MotivoAlerta").ToString = "ENVIAR CARTA " & proximaCarta.ToString Or dr("MotivoAlerta").ToString = "LLAMADA POSTERIOR CARTA " & carta.ToString Then
                    If Not Boolean.Parse(dr("Desactivar").ToString) Then
                        domAlertas.AlertasCuentas_UDesactivar(Long.Parse(dr("IdAlerta").ToString))
                    End If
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
End Class
