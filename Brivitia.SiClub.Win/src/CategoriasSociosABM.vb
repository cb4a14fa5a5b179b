''' <summary>
''' Grid form for adding, editing and browsing member categories, built on the BaseABM base form. It
''' gives the base the rules object to use, the detail form to open and the entity for the selected
''' row, and it sets the grid's headers, widths and formats. For an insert, the detail form gets a
''' new empty CategoriaSocio. For any other state, it gets whatever GetEntidad reloads through the
''' Categorias rules, using the id in the first cell of the selected row. The print button is hidden
''' once the base form has loaded.
''' </summary>
Public Class CategoriasSociosABM
    Inherits Brivitia.Win.BaseABM

#Region "Atributos"

#End Region

#Region "Propiedades"

#End Region

#Region "Constructores"
#End Region

#Region "Métodos"

    Protected Overrides Sub OnLoad(e As System.EventArgs)
        ' The base load runs first, so the toolbar exists before its print button is hidden.
        MyBase.OnLoad(e)
        Me.tsbImprimir.Visible = False
    End Sub
#End Region

#Region "Overrides"

    Protected Overrides Function GetDetalle(estado As Brivitia.Win.StateForm) As Brivitia.Win.BaseDetalle

        If estado = Brivitia.Win.StateForm.Insertar Then
            Return New Brivitia.SiClub.Win.CategoriasSociosDetalle(New Brivitia.SiClub.Entidades.CategoriaSocio())
        End If

        ' The object from GetEntidad has to be a CategoriaSocio at run time, or the DirectCast
        ' throws.
        Return New Brivitia.SiClub.Win.CategoriasSociosDetalle(DirectCast(Me.GetEntidad(), Brivitia.SiClub.Entidades.CategoriaSocio))
    End Function

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Brivitia.SiClub.Reglas.CategoriasSocios()
    End Function

    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
        Dim categoria As New Brivitia.SiClub.Entidades.Categoria
        Dim fila As DataGridViewRow

        ' SelectedCells(0) needs at least one selected cell, and only the row that owns that cell
        ' is used.
        fila = Me.dgvDatos.SelectedCells(0).OwningRow

        'si mando una Categoria de socio solo me retorna una carga únicamente con la categorua de socio (Código y Nombre)
        'necesito toda la categoría
        categoria = New Brivitia.SiClub.Reglas.Categorias().GetUno(Integer.Parse(fila.Cells(0).Value.ToString()))

        Return categoria
    End Function

    Protected Overrides Sub FormatearGrilla()
        With Me.dgvDatos
            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.IdCategoriaSocio.ToString()).HeaderText = "Codigo"
            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.IdCategoriaSocio.ToString()).Width = 60
            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.IdCategoriaSocio.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.NombreCategoriaSocio.ToString()).HeaderText = "Nombre"
            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.NombreCategoriaSocio.ToString()).Width = 200

            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.ImporteCuota.ToString()).HeaderText = "Importe"
            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.ImporteCuota.ToString()).Width = 70
            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.ImporteCuota.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' With this format, an amount of 1234.5 shows as 1,234.50, using the current culture's
            ' separators.
            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.ImporteCuota.ToString()).DefaultCellStyle.Format = "##,##0.00"

            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.DetalleExtra.ToString()).HeaderText = "Extra"
            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.DetalleExtra.ToString()).Width = 250
            ' In Fill mode this column takes up whatever width the fixed-width columns leave over.
            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.DetalleExtra.ToString()).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ' The adult category's id stays in the data but is not shown; its name is.
            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.IdCategoriaMayorEdad.ToString()).Visible = False

            ' Each column is looked up by its enum member's name, so the bound data must have a
            ' column with that exact name.
            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.NombreCategoriaMayorEdad.ToString).HeaderText = "Categoria Mayor Edad"
            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.NombreCategoriaMayorEdad.ToString).Width = 200

            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.PuedeJugarGolf.ToString).HeaderText = "Puede Jugar Golf"
            .Columns(SiClub.Entidades.CategoriaSocio.Columnas.PuedeJugarGolf.ToString).Width = 50

        End With
    End Sub
#End Region
End Class
