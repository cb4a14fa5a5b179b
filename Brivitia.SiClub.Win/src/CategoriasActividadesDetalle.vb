' Edits a single activity category through a detail form whose save, binding and error handling
' come from the base detail class. Loading fills the activity combo and binds the controls to the
' entity. When editing, the stored product code is looked up again. Two product searchers, one by
' code and one by name, both end in CargarProducto, which fills both boxes. On a new category,
' choosing an activity proposes the next number. On accept, the chosen product code is copied into
' the entity before the base save.
Imports Brivitia.Win.Extensiones
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Controles
Imports Brivitia.SiClub.Reglas
Imports Brivitia.SiClub.Entidades

Public Class CategoriasActividadesDetalle
    Inherits Brivitia.Win.BaseDetalle

#Region "Propiedades"
    ''' <summary>
    ''' Typed access to the entity that the base class holds in _entidad.
    ''' </summary>
    Public ReadOnly Property CategoriaActividad() As CategoriaActividad
        Get
            Return _entidad
        End Get
    End Property
#End Region

#Region "Variables Privadas"
    ''' <summary>
    ''' Created in OnLoad; the searcher handlers use it to prepare their grids, so they rely on
    ''' loading having finished.
    ''' </summary>
    Private _Publicos As Publicos
    ''' <summary>
    ''' Stays True until OnLoad ends, so combo changes raised while the combo is filled and bound do
    ''' not overwrite the number field.
    ''' </summary>
    Private _estaCargando As Boolean = True
#End Region

#Region "Constructores"
    ''' <summary>
    ''' Opened from the menu (no list screen opens it), the form holds a new category.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        _entidad = New CategoriaActividad
    End Sub

    ''' <summary>
    ''' Used to edit an existing category; the given entity is bound as is.
    ''' </summary>
    Public Sub New(ByVal entidad As CategoriaActividad)
        InitializeComponent()
        _entidad = entidad
    End Sub
#End Region

#Region "Inicialización"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Me.TryCatched(Sub()
                           ' Carga de Clases de Soporte
                           _Publicos = New Publicos()
                           ' Acciones de Inicio
                           _Publicos.CargaComboActividades(cboActividad)
                           Me.BindearControles(_entidad)

                           ' In update mode the saved product code is put into the code searcher
                           ' and its button action is triggered, so the product can be found and
                           ' shown again.
                           If StateForm = StateForm.Actualizacion Then
                               If Not String.IsNullOrEmpty(Me.CategoriaActividad.IdProducto) Then
                                   bscCodigoProducto2.Text = Me.CategoriaActividad.IdProducto
                                   bscCodigoProducto2.PresionarBoton()
                               End If
                           End If
                           ' Finalización de Carga
                           _estaCargando = False
                       End Sub)
    End Sub
#End Region

#Region "Sobrecargas Protegidas"
    ''' <summary>
    ''' Supplies the base class with the rules object for activity categories.
    ''' </summary>
    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New CategoriasActividades
    End Function

    ''' <summary>
    ''' Returns no message, so this form adds no checks of its own.
    ''' </summary>
    Protected Overrides Function ValidarDetalle() As String
        Return String.Empty
    End Function
#End Region

    Protected Overrides Sub Aceptar()
        ' IdProducto is not bound to a control, so it is taken from the code searcher just before
        ' saving; an empty box stores an empty code.
        Me.CategoriaActividad.IdProducto = bscCodigoProducto2.Text
        MyBase.Aceptar()
    End Sub

#Region "Eventos de Formularios"

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Closes only when the base save reported no error; otherwise focus goes back to the
        ' number field.
        If Not HayError Then Me.Close()
        txtIdCobrador.Focus()
    End Sub
#End Region

#Region "Eventos Buscadores"
    Private Sub bscCodigoProducto2_BuscadorClick() Handles bscCodigoProducto2.BuscadorClick
        Me.TryCatched(Sub()
                           Dim _reglasProd = New Productos

                           _Publicos.PreparaGrillaProductos2(bscCodigoProducto2)
                           ' Searches by the trimmed code within the current user's branch; the
                           ' other arguments are fixed search options.
                           bscCodigoProducto2.Datos = _reglasProd.GetPorCodigo(bscCodigoProducto2.Text.Trim, Usuario.Actual.Sucursal.Id, 0, "TODOS", False, "NORMAL", False, Producto.TiposOperaciones.NORMAL, Nothing, Nothing, Nothing, 0, 0L, False, False, 0L, False)
                       End Sub)
    End Sub
    Private Sub bscCodigoProducto2_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscCodigoProducto2.BuscadorSeleccion
        Me.TryCatched(Sub()
                           If Not e.FilaDevuelta Is Nothing Then
                               CargarProducto(e.FilaDevuelta)
                               btnAceptar.Focus()
                           End If
                       End Sub)
    End Sub
    Private Sub bscProducto2_BuscadorClick() Handles bscProducto2.BuscadorClick
        Me.TryCatched(Sub()
                           Dim _reglasProd = New Productos

                           _Publicos.PreparaGrillaProductos2(bscProducto2)
                           ' Same as the code search but by name, with its own fixed options.
                           bscProducto2.Datos = _reglasProd.GetPorNombre(bscProducto2.Text.Trim, Usuario.Actual.Sucursal.Id, 0, "TODOS", False, False, Producto.TiposOperaciones.NORMAL, Nothing, Nothing, Nothing, 0, 0L, 0L, False)
                       End Sub)
    End Sub
    Private Sub bscProducto2_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscProducto2.BuscadorSeleccion

        Me.TryCatched(Sub()
                           If Not e.FilaDevuelta Is Nothing Then
                               CargarProducto(e.FilaDevuelta)
                               btnAceptar.Focus()
                           End If
                       End Sub)
    End Sub
#End Region

#Region "Eventos Combos"
    Private Sub cboActividad_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboActividad.SelectedIndexChanged
        Me.TryCatched(Sub()
                           ' The number is proposed only for new categories, after loading, and
                           ' when an activity is actually selected.
                           If Not _estaCargando AndAlso StateForm = StateForm.Alta And cboActividad.SelectedIndex <> -1 Then
                               CargarProximoNumero(Int32.Parse(cboActividad.SelectedValue.ToString))
                           End If
                       End Sub)
    End Sub
#End Region

#Region "Metodos Privados"
    Private Sub CargarProximoNumero(ByVal idActividad As Integer)
        Dim reglas As CategoriasActividades = New CategoriasActividades()
        ' Next number is the activity's current maximum plus one, e.g. a maximum of 41 gives "42";
        ' the format adds no padding.
        txtIdCobrador.Text = (reglas.GetIdMaximo(idActividad) + 1).ToString("####0")
    End Sub
    ''' <summary>
    ''' Shared by both searchers, so picking a product in either one fills the name and the trimmed
    ''' code.
    ''' </summary>
    Private Sub CargarProducto(ByVal dr As DataGridViewRow)
        bscProducto2.Text = dr.Cells("NombreProducto").Value.ToString
        bscCodigoProducto2.Text = dr.Cells("IdProducto").Value.ToString.Trim
    End Sub
#End Region

End Class
