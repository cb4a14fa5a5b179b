' Fills a client detail form from the client entity held by the base class and from the state the
' form was opened in. The constructor raises `_cargandoPantalla`, and `CargarPantalla` lowers it
' only as its last step, so the whole load runs with the flag set. `CargarPantalla` first fills
' every combo, then registers lookup sources and binds the entity to the controls. After that it
' branches on `StateForm`: a new client gets defaults and empty grids, while any other state pulls
' related data (linked account client, boats, actions, beds, activities) and sets controls the
' binding does not cover.
Imports Brivitia.Entidades.Extensiones

Partial Public Class ClientesDetalle
    Inherits BaseDetalle

#Region "Atributos"
#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Casts the shared `_entidad` on every read. If `_entidad` holds another type, `CType` throws
    ''' `InvalidCastException`.
    ''' </summary>
    Private ReadOnly Property Cliente() As Brivitia.CysaBex.Entidades.Cliente
        Get
            Return CType(_entidad, Brivitia.CysaBex.Entidades.Cliente)
        End Get
    End Property

#End Region

#Region "Inicialización"
    ''' <summary>
    ''' The flag is set before `InitializeComponent`, so any handler that checks it and fires during
    ''' designer initialization sees the form as loading.
    ''' </summary>
    Sub New()
        _cargandoPantalla = True

        ' Este llamado es exigido por el Diseñador.
        InitializeComponent()

        ' Agregar cualquier inicialización después del llamado a InitializeComponent().
        _cuentaCaracteres = lblCuentaCaracteres.Text
    End Sub

    ''' <summary>
    ''' Fills the screen from the client and the state it is opened in, once both are set (at load).
    ''' </summary>
    Private Sub CargarPantalla()
        ' New helper instances are created on each load. The province comes from the current
        ' user's branch commercial locality.
        _publicos = New Publicos
        _publicosBrivitia = New Brivitia.Win.Publicos
        _idProvinciaSucursal = Brivitia.Entidades.Usuario.Actual.Sucursal.LocalidadComercial.IdProvincia

        Dim usuarios As New Brivitia.Reglas.Usuarios
        ' The print-credential permission is queried once here and applied to the toolbar button
        ' further down.
        Me._MostrarImpCredencial = usuarios.TienePermisos(Brivitia.Ayudantes.Common.usuario, Brivitia.Entidades.Usuario.Actual.Sucursal.Id, "Clientes-ImprimirCredencial")

        ' Combos
        _publicosBrivitia.CargaComboTipoDocumento(cmbTipoDoc, Brivitia.Entidades.Publicos.SiNoTodos.TODOS)
        ' Tratamiendo de EMPRESA en datos generales de un parámetro
        cmbTipoDoc.SelectedValue = Publicos.TipoDocumentoCliente
        _publicos.CargaComboCategorias(cmbCategorias)
        _publicosBrivitia.CargaComboCategoriasFiscales(cmbCategoriaFiscal)
        _publicos.CargaComboCondicionesGanancias(cmbCondicionGanancias)
        _publicos.CargaComboCondicionesIngresosBrutos(cmbCondicionIngresosBrutos)
        _publicos.CargaComboEstadosCiviles(cmbEstadoCivil)
        _publicos.CargaComboNacionalidades(cmbNacionalidad)
        _publicos.CargaComboTiposTimoneles(cmbTipoTimonel)
        _publicos.CargaComboTiposSociedades(cmbTipoSociedad)
        _publicos.CargaComboBancos(cmbBanco)
        _publicos.CargaComboCuentasBancariasClase(cmbCuentaBancariaClase)
        ' Only employees of type `Vendedor` are listed as collectors.
        _publicosBrivitia.CargaComboEmpleados(cboCobrador, Brivitia.Entidades.Publicos.TiposEmpleados.Vendedor, "", False)

        _publicosBrivitia.CargaComboTiposDeExension(cmbTiposDeExension)
        ' Clears the selection so no exemption type appears chosen unless the binding below sets
        ' one.
        cmbTiposDeExension.SelectedIndex = -1
        ' The comprobante types are restricted to the `"VENTAS"` group.
        _publicosBrivitia.CargaComboTiposComprobantes(cmbTiposComprobantes, True, "VENTAS", "", "", "", False, False, False, False, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "", Nothing, "")
        _publicosBrivitia.CargaComboTarjetas(cmbTarTarjeta, False)
        ' Provincias
        cmbProvincia.DisplayMember = "NombreProvincia"
        cmbProvincia.ValueMember = "IdProvincia"
        ' Every province is listed, and the shown one defaults to the province of the company's
        ' locality parameter.
        cmbProvincia.DataSource = (New Reglas.Provincias()).GetAll()
        cmbProvincia.Text = (New Reglas.Localidades).GetUna(Publicos.LocalidadEmpresa).NombreProvincia.ToString
        ' BUSCADORES
        _liSources.Add(("Localidad"), Cliente.Localidad)
        _liSources.Add(("Categoria"), Cliente.Categoria)
        _liSources.Add(("CategoriaFiscal"), Cliente.CategoriaFiscal)
        _liSources.Add(("TipoDocCliente"), Cliente.TipoDocCliente)
        _liSources.Add(("EstadoCivil"), Cliente.EstadoCivil)
        _liSources.Add(("Nacionalidad"), Cliente.Nacionalidad)
        _liSources.Add(("TipoTimonel"), Cliente.TipoTimonel)
        _liSources.Add(("TipoSociedad"), Cliente.TipoSociedad)
        _liSources.Add(("Banco"), Cliente.Banco)
        _liSources.Add(("CuentaBancariaClase"), Cliente.CuentaBancariaClase)

        ' Se bindea los controles con la entidad
        Me.BindearControles(_entidad, _liSources)

        ' `Date.MinValue` marks a mandate date that was never set, and unchecking the picker shows
        ' it as empty.
        If Cliente.FechaFirmaMandato = Date.MinValue Then
            dtpFechaFirmaMandato.Checked = False
        End If

        ' The checkbox and picker enablement follow whether the nullable expiry date has a value.
        ' `IfNull` comes from the imported `Extensiones` and unwraps the value.
        If Not Cliente.FechaVtoCredencial.HasValue Then
            chbFechaVtoCredencial.Checked = False
            dtpFechaVtoCredencial.Enabled = False
        Else
            chbFechaVtoCredencial.Checked = True
            dtpFechaVtoCredencial.Enabled = True
            dtpFechaVtoCredencial.Value = Cliente.FechaVtoCredencial.IfNull()
        End If

        ' A nonzero id means the client is linked to another client's current account.
        If Cliente.IdClienteCtaCte <> 0 Then
            chbClienteCtaCte.Checked = True
        Else
            chbClienteCtaCte.Checked = False
        End If

        tsbImprimirCredencial.Visible = Me._MostrarImpCredencial

        ' `Alta` is a new client. Every other state falls to `Case Else`.
        Select Case StateForm
            Case Brivitia.Win.StateForm.Alta
                chbActivo.Checked = True
                ' Se carga combos vacíos
                tbcDetalle.SelectedTab = tbpCama
                ' Each tab is selected before its grid is filled, so the page has been shown when
                ' its data arrives. Passing 0 loads empty boat, action and bed lists.
                RecuperarCamas(0)
                tbcDetalle.SelectedTab = tbpAccion
                RecuperarAcciones(0)
                tbcDetalle.SelectedTab = tbpEmbarcacion
                RecuperarEmbarcaciones(0)
                tbcDetalle.SelectedTab = tbpFoto
                tbcDetalle.SelectedTab = tbpOtros
                tbcDetalle.SelectedTab = tbpUbicacion
                ' This lookup uses the branch locality, but the postal-code parameter set further
                ' down replaces it. For a new client the parameter's value is what finally shows.
                bscCodigoLocalidad.Text = Brivitia.Entidades.Usuario.Actual.Sucursal.Localidad.IdLocalidad.ToString
                bscCodigoLocalidad.PresionarBoton()
                tbcDetalle.SelectedTab = tbpTPJuridica
                dtpFechaInicioActidades.Value = Date.Now
                tbcDetalle.SelectedTab = tbpTPFisica
                dtpFechaNacimiento.Value = Date.Now
                ' Re-applies the parameter's document type after binding, which may have changed
                ' the value set before it.
                cmbTipoDoc.SelectedValue = Publicos.TipoDocumentoCliente
                tbcDetalle.SelectedTab = tbpDatos
                ' Seleccionar si sólo hay un elemento
                If cmbCategorias.Items.Count = 1 Then
                    cmbCategorias.SelectedIndex = 0
                    ' The change handler is skipped while loading: the category's visibility is set here, as an existing client's is.
                    EstablecerVisibilidadPorCategorias()
                End If
                ' A single available collector is chosen automatically, the same as a single
                ' category.
                If cboCobrador.Items.Count = 1 Then
                    cboCobrador.SelectedIndex = 0
                End If

                dtpFechaAlta.Value = Date.Now
                optTPFisica.Checked = True
                txtEstado.Text = Brivitia.CysaBex.Entidades.Cliente.Estados.Alta.ToString
                ' Proposes the next client code for the new record.
                CargarProximoCodigo()
                bscCodigoLocalidad.Text = Publicos.CodigoPostalCliente.ToString
                bscCodigoLocalidad.PresionarBoton()
                ChequeaEstructuraActividades()
                ' Without the accounting module the account group is hidden. With it, a new client
                ' starts with no account.
                If Publicos.TieneModuloContabilidad Then
                    UcCuentas1.Cuenta = Nothing
                Else
                    grpContabilidad.Visible = False
                End If

                chbRecibeNotificaciones.Checked = True

            ' The authorization-level field and its label are shown only to users with the
            ' `"Clientes-NivelAutorizacion"` permission.
            Case Else
                txtNivelAutorizacion.Visible = usuarios.TienePermisos(Brivitia.Ayudantes.Common.usuario, Brivitia.Entidades.Usuario.Actual.Sucursal.Id, "Clientes-NivelAutorizacion")
                txtNivelAutorizacion.LabelAsoc.Visible = txtNivelAutorizacion.Visible
                ' Cta Cte
                If Not Cliente.IdClienteCtaCte = 0 Then
                    ' Loads the linked account client only to display its code and name in the two
                    ' lookups.
                    Dim clienteCtaCte As Brivitia.CysaBex.Entidades.Cliente = (New Brivitia.CysaBex.Reglas.Clientes)._GetUno(Cliente.IdClienteCtaCte)
                    bscCodigoClienteCtaCte.Text = clienteCtaCte.CodigoCliente.ToString
                    bscNombreClienteCtaCte.Text = clienteCtaCte.NombreCliente
                End If
                ' Embarcación
                chkMantenerAbierta.Visible = False
                tbcDetalle.SelectedTab = tbpEmbarcacion
                RecuperarEmbarcaciones(Cliente.IdCliente)
                ' Foto
                tbcDetalle.SelectedTab = tbpFoto
                If Cliente.Foto IsNot Nothing Then
                    Me.pcbFoto.Image = Brivitia.CysaBex.Entidades.Publicos.GetFotoFromBites(Me.Cliente.Foto)
                End If
                ' Ubicación
                tbcDetalle.SelectedTab = tbpUbicacion
                bscCodigoLocalidad.Text = Cliente.Localidad.IdLocalidad.ToString
                bscCodigoLocalidad.PresionarBoton()
                'Cliente Juridico
                tbcDetalle.SelectedTab = tbpTPJuridica
                'Cliente Fisico
                tbcDetalle.SelectedTab = tbpTPFisica
                ' BUSCADOR CLIENTE CONYUGE
                If Cliente.IdClienteConyuge > 0 Then
                    bscCodigoClienteConyuge.Text = Cliente.CodigoClienteConyuge.ToString()
                    bscCodigoClienteConyuge.Tag = Cliente.IdClienteConyuge.ToString()
                    bscCodigoClienteConyuge.Selecciono = True
                    bscNombreClienteConyuge.Text = Cliente.NombreClienteConyuge
                    chbClienteConyuge.Checked = True
                Else
                    chbClienteConyuge.Checked = False
                End If
                ' Otros
                tbcDetalle.SelectedTab = tbpOtros
                ' A nonempty carnet number decides whether the skipper data is shown. The expiry
                ' date is clamped because a `DateTimePicker` throws when `Value` is outside
                ' `MinDate` to `MaxDate`. For example, an unset `Date.MinValue` (year 1) lies
                ' before `MinDate` (1753), so the picker shows `MinDate`.
                If Not String.IsNullOrEmpty(Cliente.NumeroCarnetTimonel) Then
                    chbTimonel.Checked = True
                    cmbTipoTimonel.SelectedValue = Cliente.TipoTimonel.IdTipoTimonel
                    txtNumeroCarnet.Text = Cliente.NumeroCarnetTimonel
                    dtpFechaVtoCarnet.Enabled = True
                    If Me.Cliente.FechaVtoCarnet < dtpFechaVtoCarnet.MinDate Then
                        dtpFechaVtoCarnet.Value = dtpFechaVtoCarnet.MinDate
                    ElseIf Me.Cliente.FechaVtoCarnet > dtpFechaVtoCarnet.MaxDate Then
                        dtpFechaVtoCarnet.Value = dtpFechaVtoCarnet.MaxDate
                    Else
                        dtpFechaVtoCarnet.Value = Me.Cliente.FechaVtoCarnet
                    End If
                End If

                ' Impuestos
                tbcDetalle.SelectedTab = tbpImpuestos

                ' Acciones
                tbcDetalle.SelectedTab = tbpAccion
                RecuperarAcciones(Cliente.IdCliente)

                ' Cama
                tbcDetalle.SelectedTab = tbpCama
                RecuperarCamas(Cliente.IdCliente)
                tbcDetalle.SelectedTab = tbpDatos
                If Cliente.FechaFirmaMandato = Date.MinValue Then
                    dtpFechaFirmaMandato.Checked = False
                End If
                ' Seteos manuales
                txtEstado.Text = Cliente.Estado

                ' The bank-account group is checked when the binding left any bank field filled:
                ' CBU, account number, account class or bank.
                If Not String.IsNullOrEmpty(txtCBU.Text) Or
                    Not String.IsNullOrEmpty(txtNumeroCuentaBancaria.Text) Or
                    cmbCuentaBancariaClase.SelectedIndex > -1 Or
                    cmbBanco.SelectedIndex > -1 Then
                    chkCuentaBancariaGroup.Checked = True
                End If

                EstablecerVisibilidadPorCategorias()
                ' `"F"` selects the natural-person option, and any other value selects the
                ' juridical one.
                If CType(_entidad, Brivitia.CysaBex.Entidades.Cliente).IdTipoPersona = "F" Then
                    optTPFisica.Checked = True
                Else
                    optTPJuridica.Checked = True
                End If
                ' An empty comprobante type leaves the billing checkbox as it is.
                If CType(_entidad, Brivitia.CysaBex.Entidades.Cliente).IdTipoComprobante <> "" Then
                    chbComprobanteFacturacion.Checked = True
                End If
                CargarActividades()

                ' The checkbox is enabled only long enough to set its value and then disabled, so
                ' it works as a read-only display. It is checked only when the withholding
                ' parameter is on and the fiscal category is subject to the perception.
                chbInscriptoIB.Enabled = True
                chbInscriptoIB.Checked = Publicos.RetieneIIBB AndAlso Cliente.CategoriaFiscal.EsPasiblePercIIBB
                chbInscriptoIB.Enabled = False

                If Publicos.TieneModuloContabilidad Then
                    UcCuentas1.Cuenta = Cliente.CuentaContable
                Else
                    grpContabilidad.Visible = False
                End If

                chbRecibeNotificaciones.Checked = Cliente.RecibeNotificaciones

                ' Calls `ToString` on the client's card number to put it in the text box.
                txtNroTarjeta.Text = Cliente.NroTarjeta.ToString()

        End Select
        ' Runs for both states. Only the first address row is shown, and nothing is filled when
        ' the table is `Nothing` or empty.
        If Cliente.Direcciones IsNot Nothing Then
            If Cliente.Direcciones.Rows.Count > 0 Then
                Dim fila As DataRow = CType(_entidad, Brivitia.CysaBex.Entidades.Cliente).Direcciones.Rows(0)
                txtDireccion0.Text = fila(Brivitia.CysaBex.Entidades.ClienteDireccion.Columnas.Calle.ToString).ToString
                bscCodigoLocalidad0.Text = fila(Brivitia.CysaBex.Entidades.ClienteDireccion.Columnas.IdLocalidad.ToString).ToString
                bscCodigoLocalidad0.PresionarBoton()
            End If
        End If
        ' Cleared last, so everything set during the load happens while the form still counts as
        ' loading.
        _cargandoPantalla = False
    End Sub

#End Region


End Class
