' Edits a golf fee record and the member categories attached to it. On load the form binds the
' entity to its controls, proposes the next id when inserting, and takes the entity's
' CategoriasSocios list as the working list. A lookup control finds categories by name; picking a
' row puts the name in its text and the id in its Tag, and the add button reads both. Each add or
' remove ends by rebinding the grid through RefresarDatosCategorias.
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas

Public Class TarifasGolfDetalle
    Inherits Brivitia.Win.BaseDetalle

#Region "Constructores"

    Public Sub New()

        'Llamada necesaria para el diseñador.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Stores the entity in _Entidad so OnLoad can bind it; the parameterless constructor leaves it
    ''' unset.
    ''' </summary>
    Public Sub New(ByVal entidad As TarifaGolf)

        'Llamada necesaria para el diseñador.
        InitializeComponent()

        Me._Entidad = entidad

        'Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' Created in OnLoad, so the category search handler depends on the form having loaded first.
    ''' </summary>
    Private _publicos As Publicos

    ''' <summary>
    ''' Working list of categories shown in the grid; it stays Nothing until OnLoad assigns it.
    ''' </summary>
    Dim _categorias As List(Of CategoriaSocio)

#End Region

#Region "Metodos"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        MyBase.OnLoad(e)

        _publicos = New Publicos()
        ' Binding runs before CargarProximoNumero, so the proposed id is written after binding and
        ' is the value txtId shows.
        Me.BindearControles(Me._Entidad)

        If StateForm = Brivitia.Win.StateForm.Insertar Then

            Me.CargarProximoNumero()

        End If
        ' Must be assigned before RefresarDatosCategorias, which calls ToArray on this list.
        _categorias = CType(_Entidad, TarifaGolf).CategoriasSocios

        RefresarDatosCategorias()
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base

        Return New Brivitia.SiClub.Reglas.TarifasGolf()

    End Function

    Private Sub CargarProximoNumero()

        Dim Club As New Brivitia.SiClub.Reglas.TarifasGolf

        ' The "####0" format prints the id with at least one digit and no group separators, e.g. 0
        ' gives "0" and 1250 gives "1250".
        Me.txtId.Text = Club.GetProximoId.ToString("####0")

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The form closes only when HayError is False; focus moves to the id box in either case.
        If Not HayError Then Me.Close()

        Me.txtId.Focus()
    End Sub

    Private Sub bscCategoriaSocio_BuscadorClick() Handles bscCategoriaSocio.BuscadorClick
        Try
            Dim Categorias As New Brivitia.SiClub.Reglas.CategoriasSocios

            _publicos.PreparaGrillaCategoriasSocios(bscCategoriaSocio)

            ' The search uses the trimmed text typed in the lookup control as a name filter.
            bscCategoriaSocio.Datos = Categorias.GetPorNombre(bscCategoriaSocio.Text.Trim)

        Catch ex As Exception

            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    Private Sub bscCategoriaSocio_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCategoriaSocio.BuscadorSeleccion

        Try

            If e.FilaDevuelta IsNot Nothing Then

                bscCategoriaSocio.Text = e.FilaDevuelta.Cells("NombreCategoriaSocio").Value.ToString

                ' The id is kept as a string in Tag and is parsed back with Integer.Parse when the
                ' category is added.
                bscCategoriaSocio.Tag = e.FilaDevuelta.Cells("IdCategoriaSocio").Value.ToString

                btnAgregarCategoria.Focus()

            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnAgregarCategoria_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAgregarCategoria.Click
        Try
            If bscCategoriaSocio.Selecciono Then
                Dim esta As Boolean = True
                Dim CategoriaNueva As New CategoriaSocio()

                CategoriaNueva.IdCategoriaSocio = Integer.Parse(bscCategoriaSocio.Tag.ToString())
                CategoriaNueva.NombreCategoriaSocio = bscCategoriaSocio.Text

                ' esta stays True unless an existing category has the same id, e.g. with ids 3 and
                ' 7 listed, adding 7 shows the message and leaves the list unchanged.
                For Each categoria As CategoriaSocio In _categorias
                    If CategoriaNueva.IdCategoriaSocio = categoria.IdCategoriaSocio Then
                        esta = False
                    End If
                Next
                If esta Then
                    _categorias.Add(CategoriaNueva)
                    RefresarDatosCategorias()
                    bscCategoriaSocio.Text = String.Empty
                    bscCategoriaSocio.Focus()
                Else
                    MessageBox.Show("Ya existe la categoria.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    bscCategoriaSocio.Text = String.Empty
                    bscCategoriaSocio.Focus()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnEliminarCategoria_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarCategoria.Click

        Try

            If (Me.dgvCategorias.SelectedCells IsNot Nothing) Then

                ' The list is matched as text against the id cell in the row of the first selected
                ' cell. Exit For follows Remove because continuing a For Each over a List after
                ' removing from it throws.
                For Each categoria As CategoriaSocio In _categorias
                    If categoria.IdCategoriaSocio.ToString = Me.dgvCategorias.SelectedCells(0).OwningRow.Cells("IdCategoriaSocio").Value.ToString Then
                        _categorias.Remove(categoria)
                        Exit For
                    End If
                Next

            End If
            ' The grid is rebound even when no category matched.
            RefresarDatosCategorias()
            bscCategoriaSocio.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub RefresarDatosCategorias()

        ' The grid is bound to an array snapshot, so each change to _categorias needs this method
        ' again, and column settings are reapplied after every rebind.
        Me.dgvCategorias.DataSource = _categorias.ToArray()

        Me.dgvCategorias.Columns(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.IdCategoriaSocio.ToString).Width = 35
        Me.dgvCategorias.Columns(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.IdCategoriaSocio.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.dgvCategorias.Columns(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.NombreCategoriaSocio.ToString).Width = 150


        ' Columns are looked up by name, and a name that no bound column has returns Nothing, so
        ' setting Visible on it throws.
        Me.dgvCategorias.Columns(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.IdCategoriaTitular.ToString).Visible = False
        Me.dgvCategorias.Columns(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.NombreCategoriaTitular.ToString).Visible = False
        Me.dgvCategorias.Columns("IdSucursal").Visible = False
        Me.dgvCategorias.Columns(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.Obsoleto.ToString).Visible = False
        Me.dgvCategorias.Columns(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.IdSocioTitular.ToString).Visible = False
        Me.dgvCategorias.Columns("Password").Visible = False
        Me.dgvCategorias.Columns(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.IdTipoCuota.ToString).Visible = False
        Me.dgvCategorias.Columns("Usuario").Visible = False

        dgvCategorias.Refresh()

    End Sub
#End Region

End Class
