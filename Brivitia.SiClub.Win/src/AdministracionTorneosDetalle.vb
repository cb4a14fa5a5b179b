' A detail form that registers a member in a tournament by filling a TorneoSocio entity held in
' the base field _entidad. OnLoad creates the Publicos helper, fills the combos and binds the
' controls. Choosing a member in either searcher runs CargarDatosSocio, which checks the member's
' pending fees, fills the member fields, works out the age and loads the fees that apply. Choosing
' a fee then suggests the amount. The link updates handicap and matricula through another form and
' saves the member. The searcher handlers use _publicos, so they depend on OnLoad having run
' first.
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas
Imports Brivitia.Entidades


Public Class AdministracionTorneosDetalle
    Inherits Brivitia.Win.BaseDetalle
    ''' <summary>
    ''' Created in OnLoad, not in the constructors, so it is Nothing until the form loads.
    ''' </summary>
    Private _publicos As Publicos

#Region "Constructor"
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub


    ''' <summary>
    ''' The entity is kept in the inherited _entidad field, and every handler casts that field back
    ''' to TorneoSocio.
    ''' </summary>
    Public Sub New(ByVal entidad As Entidades.TorneoSocio)
        InitializeComponent()
        _entidad = entidad
    End Sub

#End Region

#Region "Propiedades"

    Public ReadOnly Property TorneoSocio() As Entidades.TorneoSocio
        Get
            Return CType(_entidad, Entidades.TorneoSocio)
        End Get
    End Property

#End Region

#Region "Sobreescritura de Métodos"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicos = New Publicos()
            Me.CierraAutomaticamente = True
            ' The amount can be typed only when Publicos.TorneoModificaMonto is true; otherwise it
            ' comes only from the fee combo.
            txtMontoAbonado.ReadOnly = Not Publicos.TorneoModificaMonto
            _publicos.CargaComboTipoDocumento(cmbTipoDoc, Brivitia.Entidades.Publicos.SiNoTodos.Todos)
            _publicos.CargaComboCategoriasPorTorneo(cmbCategorias, CType(_entidad, Entidades.TorneoSocio).Torneo.IdTorneo)

            ' When updating, the fee combo is given every golf fee before BindearControles runs,
            ' so the stored fee has an item to show. When inserting, the combo is filled later,
            ' once a member is chosen.
            If Me.StateForm = Brivitia.Win.StateForm.Update Then
                cmbTarifa.DataSource = (New Reglas.TarifasGolf).GetTodos
                cmbTarifa.DisplayMember = Entidades.TarifaGolf.Columnas.NombreTarifaGolf.ToString
                cmbTarifa.ValueMember = Entidades.TarifaGolf.Columnas.IdTarifaGolf.ToString
            End If
            BindearControles(_entidad)
            If Me.StateForm = Brivitia.Win.StateForm.Insert Then

                ' Setting Text on an empty combo would select nothing, so the default member
                ' document type is applied only when items were loaded.
                If cmbTipoDoc.Items.Count > 0 Then
                    cmbTipoDoc.Text = Publicos.TipoDocumentoSocio
                End If

                dtpFechaInscripcion.Value = Date.Now
            Else

                ' In update mode the visitor box follows the stored member, because no searcher
                ' selection has run.
                If CType(_entidad, Entidades.TorneoSocio).Socio.EsVisitante = True Then
                    chbEsVisita.Checked = True
                End If

            End If
        Catch ex As Exception
            ' Load errors are shown but do not close the form, so it may open partly filled.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Brivitia.SiClub.Reglas.TorneosSocios()
    End Function

    Protected Overrides Function ValidarDetalle() As String
        Return MyBase.ValidarDetalle()
    End Function

#End Region

#Region "Eventos de Controles"

    ''' <summary>
    ''' Shared by both searchers. The grid row must have the columns read by name below, and the
    ''' order matters: first the fee check, then the fields, then the age, and last the fees that
    ''' depend on visitor status, age, category and tournament.
    ''' </summary>
    Private Sub CargarDatosSocio(ByVal dr As DataGridViewRow)
        Dim Edad As Integer
        ' The member chosen in the searcher is the one registered: its fees, category and age are read below.
        CType(_entidad, Entidades.TorneoSocio).Socio = (New Reglas.Socios).GetUno(Long.Parse(dr.Cells("IdCliente").Value.ToString))
        ' Only non-visitors are checked. If, for example, two pending fees are allowed, three
        ' pending rows reject the member and two are accepted.
        If CType(_entidad, Entidades.TorneoSocio).Socio.EsVisitante = False Then
            Dim dtCtas As DataTable
            dtCtas = (New Reglas.CuentasCorrientesSocios).GetCuotasPendientesAlMomento(CType(_entidad, Entidades.TorneoSocio).Socio.TipoDocSocio.TipoDocumento, CType(_entidad, Entidades.TorneoSocio).Socio.NroDocSocio)
            If dtCtas.Rows.Count > Publicos.TorneoCantidadCuotasPermitidas Then
                ' On rejection the member is cleared and the update link is hidden, so no later
                ' step uses a member who is not allowed to play.
                CType(_entidad, Entidades.TorneoSocio).Socio = Nothing
                lnkActualizarInfo.Visible = False
                MessageBox.Show("El socio no esta en condiciones de jugar este torneo. Antes debe regularizar su situación ya que adeuda " & dtCtas.Rows.Count.ToString & " Cuotas.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                bscNroDoc.Focus()
                Exit Sub
            End If
        End If

        bscSocio.Text = dr.Cells("NombreCliente").Value.ToString
        bscNroDoc.Text = dr.Cells("NroDocCliente").Value.ToString
        cmbTipoDoc.Text = dr.Cells("TipoDocCliente").Value.ToString
        txtHandicap.Text = dr.Cells("Handicap").Value.ToString
        txtMatricula.Text = dr.Cells("Matricula").Value.ToString
        chbEsVisita.Checked = CType(_entidad, Entidades.TorneoSocio).Socio.EsVisitante
        If Not String.IsNullOrEmpty(CType(_entidad, Entidades.TorneoSocio).Socio.Categoria.NombreCategoria) Then txtCategoria.Text = CType(_entidad, Entidades.TorneoSocio).Socio.Categoria.NombreCategoria
        'Obtengo la Edad.
        Edad = Integer.Parse(System.Math.Round(DateTime.Now.Subtract(CType(_entidad, Entidades.TorneoSocio).Socio.FechaNacimiento).Days / 365, 0).ToString("0"))
        ' The age is the elapsed days divided by 365, rounded to the nearest year. For example,
        ' 7482 days gives 20.498, which shows 20, and 7483 days gives 20.501, which shows 21. The
        ' result is also what GetTarifasAAplicar receives.
        txtEdad.Text = Edad.ToString
        'Una vez que identifico el Socio obtengo las tarifas que corresponden de acuerdo a su edad
        cmbTarifa.DataSource = (New Reglas.TorneosTarifasGolf).GetTarifasAAplicar(CType(_entidad, Entidades.TorneoSocio).Socio.EsVisitante, Edad, CType(_entidad, Entidades.TorneoSocio).Socio.IdCategoria, TorneoSocio.Torneo.IdTorneo).ToArray
        cmbTarifa.DisplayMember = Entidades.TarifaGolf.Columnas.NombreTarifaGolf.ToString
        cmbTarifa.ValueMember = Entidades.TarifaGolf.Columnas.IdTarifaGolf.ToString
        ' The fee combo can be used only when at least one fee applies to this member.
        If cmbTarifa.Items.Count > 0 Then cmbTarifa.Enabled = True Else cmbTarifa.Enabled = False
        lnkActualizarInfo.Visible = True
        txtMontoAbonado.Focus()
    End Sub

    Private Sub bscNroDoc_BuscadorClick() Handles bscNroDoc.BuscadorClick
        Try
            ' Long.Parse throws on non-numeric text, and the Catch shows that error as a message.
            _publicos.PreparaGrillaSocios(bscNroDoc)
            Dim socios As New Reglas.Socios
            If (bscNroDoc.Text.Trim.Length > 0) Then
                Dim Codigo As Long = Long.Parse(bscNroDoc.Text.Trim)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub bscNroDoc_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDoc.BuscadorSeleccion
        Try
            Dim dr As DataGridViewRow = e.FilaDevuelta
            ' The selected row is Nothing when the searcher closes without a choice, so no member
            ' is loaded.
            If e.FilaDevuelta Is Nothing Then Exit Sub
            CargarDatosSocio(dr)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub bscSocio_BuscadorClick() Handles bscSocio.BuscadorClick
        Try
            _publicos.PreparaGrillaSocios(bscSocio)
            Dim socios As New Reglas.Socios
            ' The trimmed text is the search term, and only golf members are returned.
            bscSocio.Datos = socios.GetSoloDeGolf(bscSocio.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub bscSocio_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscSocio.BuscadorSeleccion
        Try
            Dim dr As DataGridViewRow = e.FilaDevuelta
            If e.FilaDevuelta Is Nothing Then Exit Sub
            CargarDatosSocio(dr)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub cmbCategorias_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCategorias.SelectedIndexChanged
        Try
            ' The entity's category is replaced by one loaded from the selected id, so the saved
            ' category always follows the combo.
            CType(_entidad, Entidades.TorneoSocio).CategoriaTorneo = (New Reglas.CategoriasTorneos).GetUno(Integer.Parse(cmbCategorias.SelectedValue.ToString))
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub cmbTarifa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTarifa.SelectedIndexChanged
        Try
            If CType(cmbTarifa.SelectedItem, Entidades.TarifaGolf) IsNot Nothing Then
                ' Any fee change overwrites the amount with the suggested one, formatted with two
                ' decimals; 1500 becomes "1500.00" under the current culture.
                txtMontoAbonado.Text = CType(cmbTarifa.SelectedItem, Entidades.TarifaGolf).MontoSugerido.ToString("0.00")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub lnkActualizarInfo_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkActualizarInfo.LinkClicked
        Try
            Dim sReglaSocios As New Reglas.Socios
            Dim oSocio As Entidades.Socio = CType(_entidad, Entidades.TorneoSocio).Socio
            ' The text up to the first space is passed to the golfer form. For example, "PEREZ
            ' JUAN" gives "PEREZ", and text with no space is passed whole.
            Dim largo As Integer = bscSocio.Text.Length
            If bscSocio.Text.IndexOf(" ") <> -1 Then
                largo = bscSocio.Text.IndexOf(" ")
            End If
            Dim oFrm As New AdminTorneosGolfistas(bscSocio.Text.Substring(0, largo))
            If oFrm.ShowDialog = DialogResult.OK Then ' Devuelve un golfista
                ' The new values go both to the member and to the text boxes, and the member is
                ' then saved straight away through Actualizar, apart from saving the registration.
                oSocio.Handicap = oFrm.Golfista.Handicap
                oSocio.Matricula = oFrm.Golfista.Matricula
                txtHandicap.Text = oFrm.Golfista.Handicap.ToString
                txtMatricula.Text = oFrm.Golfista.Matricula.ToString
                sReglaSocios.Actualizar(oSocio)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub


#End Region

  
End Class
