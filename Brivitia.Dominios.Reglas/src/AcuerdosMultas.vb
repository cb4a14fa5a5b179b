Imports Brivitia.Dominios.Entidades
Imports Brivitia.Datos

''' <summary>
''' Payment agreements of a traffic fine (AcuerdosMultas and their instalments in
''' AcuerdosMultasDetalle), as Acuerdos does them for accounts: creating one writes its
''' instalments, a reminder alert per instalment and a gestión; breaking one records the reason,
''' a recall alert and a gestión.
''' </summary>
Public Class AcuerdosMultas
    Inherits Reglas.Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    ''' <summary>
    ''' Shares the caller's DataAccess, so this instance and the Multas lookup in GetUno work on the
    ''' same connection object as the caller.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        MyBase.NombreEntidad = "AcuerdosMultas"
        MyBase.da = accesoDatos
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        ' Insertar, Actualizar and both Borrar overloads all go through EjecutaSP. This one leaves
        ' MotivoQuiebre at -1, so a plain Borrar takes the lack-of-payment branch.
        Me.EjecutaSP(entidad, TipoSP.Insertar)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP.Actualizar)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP.Borrar)
    End Sub

    ''' <summary>Breaks the agreement for the reason chosen (-1: none chosen, lack of payment).</summary>
    Public Overloads Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad, ByVal MotivoQuiebre As Integer)
        ' Any value other than -1 is looked up in MotivosQuiebres, and its name goes into the
        ' gestión text.
        Me.EjecutaSP(entidad, TipoSP.Borrar, MotivoQuiebre)
    End Sub

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New Dominios.SqlServer.AcuerdosMultas(da).AcuerdosMultas_GA())
    End Function

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        ' Valor is turned into text with ToString, so a search without a Valor throws
        ' NullReferenceException before any query runs.
        Return EjecutaConConexion(Function() New Dominios.SqlServer.AcuerdosMultas(da).Buscar(entidad.Columna, entidad.Valor.ToString))
    End Function

    ''' <summary>The id of the fine's latest agreement, or -1 when it has none.</summary>
    Public Function GetPromesaActiva(ByVal idMulta As Integer) As Long
        Return EjecutaConConexion(Function() New Dominios.SqlServer.AcuerdosMultas(da).GetPromesaActiva(idMulta))
    End Function

    ''' <summary>The agreement with its instalments; an unknown one gives an empty agreement.</summary>
    Public Function GetUno(ByVal idPromesaDePago As Long, ByVal idMulta As Integer) As AcuerdoMulta
        Return EjecutaConConexion(Function()
                                      Dim o As New AcuerdoMulta
                                      Dim dt As DataTable = New Dominios.SqlServer.AcuerdosMultas(da).AcuerdosMultas_G1(idPromesaDePago, idMulta, "")
                                      ' With no row, the caller gets a new AcuerdoMulta with
                                      ' default values, no Multa and no Detalle, instead of
                                      ' Nothing.
                                      If dt.Rows.Count = 0 Then Return o
                                      Dim dr As DataRow = dt.Rows(0)
                                      o.IdPromesaDePago = CLng(dr("IdPromesaDePago"))
                                      o.FechaCreacion = CDate(dr("FechaCreacion"))
                                      o.IdUsuario = dr("IdUsuario").ToString
                                      ' The fine is loaded from the idMulta argument, not from the
                                      ' row, through another rules class on the same da.
                                      o.Multa = New Multas(da).GetUno(idMulta)
                                      o.Estado = dr("Estado").ToString
                                      o.CantidadCuotas = CShort(dr("CantidadCuotas"))
                                      o.CantidadPeriodos = CShort(dr("CantidadPeriodos"))
                                      o.FormaVencimiento = dr("FormaVencimiento").ToString
                                      o.importeTotal = CDec(dr("ImporteTotal"))
                                      o.TipoPromesa = dr("TipoPromesa").ToString
                                      o.PrimerVencimiento = CDate(dr("PrimerVencimiento"))
                                      ' CargaLista gets a factory for each new instalment and
                                      ' CargarUnoDetalle to fill it from each row of the detail
                                      ' query.
                                      o.Detalle = CargaLista(Of AcuerdoMultaDetalle)(New Dominios.SqlServer.AcuerdosMultasDetalles(da).AcuerdosMultasDetalles_G1(idPromesaDePago, idMulta),
                                                                                   AddressOf CargarUnoDetalle, Function() New AcuerdoMultaDetalle)
                                      Return o
                                  End Function)
    End Function

    Private Sub CargarUnoDetalle(ByVal o As AcuerdoMultaDetalle, ByVal dr As DataRow)
        o.Periodo = dr("Periodo").ToString
        o.importe = CDec(dr("Importe"))
        o.NumeroCuota = CShort(dr("NumeroCuota"))
        o.FechaCuota = CDate(dr("FechaCuota"))
        ' FechaPago and IdAlerta may be null in the table, and then keep the new object's default.
        ' The other columns are converted with no null check, so a null there throws.
        If Not IsDBNull(dr("FechaPago")) Then o.FechaPago = CDate(dr("FechaPago"))
        o.IdUsuario = dr("IdUsuario").ToString
        If Not IsDBNull(dr("IdAlerta")) Then o.IdAlerta = CLng(dr("IdAlerta"))
    End Sub

    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP, Optional ByVal MotivoQuiebre As Integer = -1)
        ' CType throws InvalidCastException unless entidad is an AcuerdoMulta. The next lines read
        ' o.Multa.IdMulta, so Multa must be set for every operation.
        Dim o As AcuerdoMulta = CType(entidad, AcuerdoMulta)
        ' The helper is built from the entity before the transaction starts, but only the insert
        ' branch reads its CrearAlertas.
        Dim detHelper As New DetalleHelperAcuerdoMulta(o, tipo)
        Dim idMulta As Integer = o.Multa.IdMulta
        ' Payment plans through the bank ("P") log as type 10, the others as 11, as for accounts.
        Dim codTipoGestion As Integer = If(o.TipoPromesa = "P", 10, 11)
        EjecutaConTransaccion(
            Sub()
                Dim daoAcuerdos As New Dominios.SqlServer.AcuerdosMultas(da)
                Dim daoDetalles As New Dominios.SqlServer.AcuerdosMultasDetalles(da)
                Dim daoAlertas As New Dominios.SqlServer.AlertasMultas(da)
                Dim daoGestiones As New Dominios.SqlServer.GestionesMultas(da)
                Dim texto As String = String.Empty
                Select Case tipo
                    Case TipoSP.Insertar
                        ' The code is taken per fine and written back to o before the insert. If a
                        ' later step fails, o still holds a code that was never saved.
                        Dim codigo As Long = daoAcuerdos.GetProximoCodigoPromesaDePago(idMulta)
                        o.IdPromesaDePago = codigo
                        daoAcuerdos.AcuerdosMultas_I(codigo, o.FechaCreacion, o.IdUsuario, idMulta, o.PatenteVehiculo, o.Estado, o.CantidadCuotas, o.CantidadPeriodos,
                                                     o.FormaVencimiento, o.importeTotal, o.TipoPromesa, o.PrimerVencimiento)
                        For Each det As AcuerdoMultaDetalle In o.Detalle
                            daoDetalles.AcuerdosMultasDetalles_I(codigo, idMulta, det.Periodo, det.importe, det.NumeroCuota, det.FechaCuota, det.FechaPago, det.IdUsuario, det.NumeroCuota)
                        Next
                        ' The parameter is parsed with Integer.Parse, so a non-numeric value
                        ' throws inside the transaction after the agreement and its instalments
                        ' were written.
                        Dim dias As Integer = Integer.Parse(New Parametros().GetValor(Parametro.Parametros.CantidadDiasParaAlertaCaidaPromesaDePago.ToString))
                        ' Each entry gives one alert, dated that many days after its due date. For
                        ' example, with dias = 3, a due date on the 10th gives an alert on the
                        ' 13th. Its text reads "PROMESA C.2 V." plus the due-date text for
                        ' instalment 2.
                        For Each c As DetalleHelperAcuerdoMulta.ClassCrearAlerta In detHelper.CrearAlertas.Values
                            Dim idAlerta As Long = daoAlertas.GetProximoId
                            daoAlertas.AlertasMultas_I(idAlerta, c.Vencimiento().AddDays(dias), "PROMESA C." & c.NroCuota().ToString & " V." & c.VencimientoString & " [" & c.Mensaje & "]",
                                                       False, idMulta, False, codTipoGestion)
                            ' One alert may cover several periods, so every period it lists has
                            ' its instalment row pointed at the same idAlerta.
                            For Each p As String In c.Periodos
                                daoAlertas.AddAlertaToDetalle(codigo, p, idAlerta)
                            Next
                        Next
                        texto = "GENERACION PROMESA DE PAGO."
                    Case TipoSP.Actualizar
                        daoAcuerdos.AcuerdosMultas_U(o.IdPromesaDePago, o.FechaCreacion, o.IdUsuario, idMulta, o.PatenteVehiculo, o.Estado, o.CantidadCuotas, o.CantidadPeriodos,
                                                     o.FormaVencimiento, o.importeTotal, o.TipoPromesa, o.PrimerVencimiento)
                        ' Return leaves the delegate early, so an update writes no gestión.
                        Return
                    Case TipoSP.Borrar
                        ' The current user's name is stored with the broken agreement, and later
                        ' also with the gestión.
                        daoAcuerdos.AcuerdosMultas_Q(o.IdPromesaDePago, idMulta, Brivitia.Entidades.Usuario.Actual.Nombre)
                        daoAlertas.BorrarAlertasProximas(idMulta, DateTime.MinValue)
                        ' For -1, a recall alert is created dias days from now. Its text carries
                        ' today's date as day, two-digit month and year.
                        If MotivoQuiebre = -1 Then
                            Dim dias As Integer = Integer.Parse(New Parametros().GetValor(Parametro.Parametros.CantidadDiasParaAlertaReclamarPagoPromesaCaida.ToString))
                            daoAlertas.AlertasMultas_I(daoAlertas.GetProximoId, DateTime.Now.AddDays(dias), "VOLVER A LLAMAR. PROMESA QUEBRADA EL " & DateTime.Now.ToString("d/MM/yyyy") & ").",
                                                       False, idMulta, False, codTipoGestion)
                            texto = "QUEBRADO. Motivo: Falta de pago."
                            daoAcuerdos.setMotivoQuiebre(o.IdPromesaDePago, idMulta, 100L)
                        Else
                            texto = "QUEBRADO. Motivo: " & New MotivosQuiebres(da).GetUno(MotivoQuiebre).NombreMotivoQuiebre
                            daoAcuerdos.setMotivoQuiebre(o.IdPromesaDePago, idMulta, MotivoQuiebre)
                        End If
                End Select
                ' Only the insert and break branches reach this line, each with its own texto. The
                ' gestión is logged with the same codTipoGestion chosen from TipoPromesa.
                daoGestiones.GestionesMultas_I(daoGestiones.GetProximoId, idMulta, DateTime.Now, Brivitia.Entidades.Usuario.Actual.Nombre, texto, DateTime.Now, codTipoGestion)
            End Sub)
    End Sub

End Class
