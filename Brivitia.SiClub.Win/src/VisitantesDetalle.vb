Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades

''' <summary>
''' Detail of a visitor, opened by VisitantesABM for a new or the selected Visitante. The controls
''' are bound to the entity by BindearControles and the rules save it on accept.
''' </summary>
Public Class VisitantesDetalle

    ''' <summary>
    ''' Stays Nothing until OnLoad creates it, and every lookup handler below calls it, so those
    ''' handlers rely on the form having loaded.
    ''' </summary>
    Private _publicos As Publicos

#Region " Constructores "

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Keeps the visitor in _entidad, which OnLoad binds to the controls and which CargarLocalidad
    ''' later updates.
    ''' </summary>
    Public Sub New(ByVal entidad As Visitante)
        InitializeComponent()
        Me._entidad = entidad
    End Sub

#End Region

#Region " Metodos "

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.TryCatched(Sub()
                          _publicos = New Publicos
                          ' The document-type combo is filled before BindearControles, so the
                          ' bound document type has items to match, and the Insert branch can set
                          ' its text.
                          _publicos.CargaComboTipoDocumento(Me.cmbTipoDoc, Brivitia.Entidades.Publicos.SiNoTodos.No)
                          Me.BindearControles(Me._entidad)
                          ' For Insert the defaults are written after binding, so they replace
                          ' whatever binding put in. Otherwise the name lookup is filled from the
                          ' visitor's Localidad, which must not be Nothing.
                          If StateForm = StateForm.Insert Then
                              ' A new visitor starts with the members' document type and today's date.
                              If cmbTipoDoc.Items.Count > 0 Then cmbTipoDoc.Text = Publicos.TipoDocumentoSocio
                              dtpFechaAlta.Value = DateTime.Today
                          Else
                              bscNombreLocalidad.Text = CType(_entidad, Visitante).Localidad.NombreLocalidad
                          End If
                      End Sub)
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Reglas.Visitantes
    End Function

#End Region

#Region " Private "

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' When HayError is True the form stays open and focus goes back to the name box.
        If Not HayError Then Me.Close()
        txtNombreVisitante.Focus()
    End Sub

    Private Sub bscCodigoLocalidad_BuscadorClick() Handles bscCodigoLocalidad.BuscadorClick
        Me.TryCatched(Sub()
                          _publicos.PreparaGrillaLocalidades(bscCodigoLocalidad)
                          ' Prefixing "0" makes an empty code parse as 0 and "12" as 12 (from
                          ' "012"). Non-numeric text still throws, and TryCatched handles it.
                          bscCodigoLocalidad.Datos = New Brivitia.Reglas.Localidades().GetPorCodigo(Integer.Parse("0" & bscCodigoLocalidad.Text))
                      End Sub)
    End Sub

    Private Sub bscCodigoLocalidad_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoLocalidad.BuscadorSeleccion
        ' The selected data row is turned into a grid row, so picks by code and by name both go
        ' through CargarLocalidad.
        Me.TryCatched(Sub() CargarLocalidad(_publicos.DataGridViewRowFromDataRow(e.Fila)))
    End Sub

    Private Sub bscNombreLocalidad_BuscadorClick() Handles bscNombreLocalidad.BuscadorClick
        Me.TryCatched(Sub()
                          _publicos.PreparaGrillaLocalidades(bscNombreLocalidad)
                          bscNombreLocalidad.Datos = New Brivitia.Reglas.Localidades().GetPorNombre(bscNombreLocalidad.Text.Trim)
                      End Sub)
    End Sub

    Private Sub bscNombreLocalidad_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreLocalidad.BuscadorSeleccion
        Me.TryCatched(Sub() CargarLocalidad(_publicos.DataGridViewRowFromDataRow(e.Fila)))
    End Sub

    Private Sub CargarLocalidad(ByVal dr As DataGridViewRow)
        ' Needs columns named IdLocalidad and NombreLocalidad in the row. The entity gets the id,
        ' and both lookups show the same locality, so code and name never disagree after a pick.
        CType(_entidad, Visitante).Localidad.IdLocalidad = Integer.Parse(dr.Cells("IdLocalidad").Value.ToString)
        bscCodigoLocalidad.Text = dr.Cells("IdLocalidad").Value.ToString
        bscNombreLocalidad.Text = dr.Cells("NombreLocalidad").Value.ToString
    End Sub

#End Region

End Class
