' Loads the club member detail form, either for a new member or for an existing one passed to the
' constructor. OnLoad fills the lookup combos, binds the controls to the entity, and then branches
' on StateForm. On insert it sets default values. On edit it restores the controls the binding
' does not cover: sex, the link to an account holder, the family group, the checkboxes and the
' photo. The family group table is rebuilt from the rules layer, and is given a fixed empty
' structure when nothing comes back.
Imports Brivitia.Win
Imports Brivitia.Reglas
Imports Brivitia.SiClub.Reglas
Imports Brivitia.SiClub.Entidades
Imports Brivitia.Entidades

Partial Public Class SociosDetalle
    Inherits Brivitia.Win.BaseDetalle

    ''' <summary>
    ''' Stays True from construction until the last step of OnLoad, so it covers the whole time the
    ''' controls are being filled and bound.
    ''' </summary>
    Private _estaCargando As Boolean = True
    Private _estaGrabando As Boolean = False
    Private _estaModificando As Boolean = False

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Stores the given member as the entity that OnLoad binds; the parameterless constructor
    ''' assigns nothing to _entidad.
    ''' </summary>
    Public Sub New(ByVal entidad As Socio)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _entidad = entidad

    End Sub

    ''' <summary>
    ''' Builds an empty five-column table only when _grupoFamiliar is Nothing, so the family grid
    ''' always has the expected columns; an existing table is left unchanged.
    ''' </summary>
    Private Sub ChequeaEstructuraFamiliar()
        If _grupoFamiliar Is Nothing Then
            _grupoFamiliar = New DataTable
            _grupoFamiliar.Columns.Add("IdSocio", GetType(Long))
            _grupoFamiliar.Columns.Add("CodigoSocio", GetType(Long))
            _grupoFamiliar.Columns.Add("TipoDocSocio", GetType(String))
            _grupoFamiliar.Columns.Add("NroDocSocio", GetType(Long))
            _grupoFamiliar.Columns.Add("NombreSocio", GetType(String))
        End If

    End Sub

    Private Sub CargaGrupoFamiliar()
        Dim idClienteGrupo As Long
        Dim sociosReglas As Brivitia.SiClub.Reglas.Socios

        ' When chbTitular is checked, the group is looked up by the member's IdClienteCtaCte;
        ' otherwise by its own IdCliente.
        If chbTitular.Checked Then
            idClienteGrupo = Long.Parse(CType(_entidad, Socio).IdClienteCtaCte.ToString)
        Else
            idClienteGrupo = Long.Parse(CType(_entidad, Socio).IdCliente.ToString)
        End If

        sociosReglas = New Brivitia.SiClub.Reglas.Socios
        ' Recupero los socios familiares
        _grupoFamiliar = sociosReglas.GetSociosFamiliares(idClienteGrupo)
        ' Covers the case where GetSociosFamiliares returns Nothing, so the grid is bound to an
        ' empty table rather than to nothing.
        ChequeaEstructuraFamiliar()
        ' Detallo la grilla de grupo familiar
        dgvGrupoFamiliar.DataSource = _grupoFamiliar

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)


        _publicos = New Publicos
        _publicos.CargaComboTipoDocumento(cmbTipoDoc, Brivitia.Entidades.Publicos.SiNoTodos.TODOS)

        If Publicos.SocioMultiplesCategorias = False Then
            grbCategorias.Enabled = False
        End If
        _publicos.CargaComboEmpleados(Me.cboCobrador, Brivitia.Entidades.Publicos.TiposEmpleados.COBRADOR, "", False)

        ' Motivo de baja
        Dim motivosBajas As New Brivitia.SiClub.Reglas.MotivosBaja
        With cboMotivoBaja
            .DisplayMember = "NombreMotivoBaja"
            .ValueMember = "IdMotivoBaja"
            .DataSource = motivosBajas.GetAll
            ' Setting -1 after binding clears the first item the combo selects automatically, so
            ' no motive appears preset.
            .SelectedIndex = -1
        End With

        ' Profesion
        _Publicos.CargaComboProfesiones(cboProfesion)

        ' Bancos
        Dim clasesCuentas As New Brivitia.Reglas.CuentasBancariasClase
        With cmbClaseCuenta
            .DisplayMember = "NombreCuentaBancariaClase"
            .ValueMember = "IdCuentaBancariaClase"
            .DataSource = clasesCuentas.GetTodos
            .SelectedIndex = -1
        End With

        _Publicos.CargaComboActividades(cboActividad)
        _Publicos.CargaComboCategoriasSocios(cmbCategoriaPrincipal)

        ' The category collection is registered before BindearControles runs.
        _liSources.Add("Categoria", CType(_entidad, Socio).Categoria)
        BindearControles(_entidad)

        ' Showing tbpOtros and tbpFoto once before ending on tbpDatos gets their controls created
        ' and bound, while the user is left on tbpDatos.
        tbcDetalle.SelectedTab = tbpOtros
        tbcDetalle.SelectedTab = tbpFoto
        tbcDetalle.SelectedTab = tbpDatos
        If StateForm = Brivitia.Win.StateForm.Insert Then
            ChequeaEstructuraCategorias()
            ChequeaEstructuraFamiliar()
            dtpFechaAlta.Value = System.DateTime.Now
            CType(_entidad, Socio).FechaAlta = dtpFechaAlta.Value
            CType(_entidad, Socio).FechaNacimiento = dtpFechaNacimiento.Value
            ' Valores por defecto para el combo de sexo
            CType(_entidad, Socio).Sexo = "F"

            ' Uses the current user's branch locality as the default, and PresionarBoton runs the
            ' search as if it were clicked.
            bscCodigoLocalidad.Text = Brivitia.Entidades.Usuario.Actual.Sucursal.Localidad.IdLocalidad.ToString
            bscCodigoLocalidad.PresionarBoton()
            Me.cmbTipoDoc.Text = Publicos.TipoDocumentoSocio
            cmbClaseCuenta.SelectedIndex = -1
            CargarProximoNumero()
        Else
            CargarActividades()
            bscCodigoLocalidad.PresionarBoton()
            If CType(_entidad, Socio).Sexo = "F" Then
                optSexoF.Checked = True
            Else
                optSexoM.Checked = True
            End If
            ' A nonzero IdClienteCtaCte links the member to an account holder, whose client code
            ' is loaded into the holder search.
            If CType(_entidad, Socio).IdClienteCtaCte <> 0 Then
                chbTitular.Checked = True
                Dim Cliente As ClienteLiviano = New Brivitia.Reglas.Clientes().GetUnoLiviando(CType(_entidad, Socio).IdClienteCtaCte)
                bscCodigoTitular.Text = Cliente.CodigoCliente.ToString
                ' The search runs while tbpFamiliar is shown, and the form then returns to
                ' tbpDatos.
                tbcDetalle.SelectedTab = tbpFamiliar
                'agrego esto xq sino no me busca el titular
                bscCodigoTitular.PresionarBoton()
                tbcDetalle.SelectedTab = tbpDatos
            End If
            ' Runs after chbTitular is set, because that checkbox decides which id keys the family
            ' lookup.
            CargaGrupoFamiliar()
            ' A CBU of 0 means no direct debit, and an inactive member shows the removal-date
            ' checkbox checked.
            chbDebitoDirecto.Checked = (CType(_entidad, Socio).CBU <> 0)
            chbProfesion.Checked = CType(_entidad, Socio).Profesion.IdProfesion > 0
            chbFechaBaja.Checked = Not CType(_entidad, Socio).Activo
            pcbFoto.Image = CType(_entidad, Socio).Foto
        End If
        _estaCargando = False

    End Sub

    ''' <summary>
    ''' Supplies the member rules object the base form works with.
    ''' </summary>
    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Brivitia.SiClub.Reglas.Socios
    End Function
End Class
