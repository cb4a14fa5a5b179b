' Lists infractions in a grid, hands the base form a detail form for adding or editing, and
' formats the grid's columns. In update mode GetDetalle uses GetEntidad, which reads the id from
' the selected row and reloads the full record through the Infracciones rules.
Imports Brivitia.Entidades
Imports Brivitia.Win

Namespace Brivitia.SiCAP.Win
Public Class InfraccionesABM

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' Set after the base load has run, so this is the last value applied while loading.
        Me.BotonImprimir.Visible = False
    End Sub

    Protected Overloads Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        Dim detalle As BaseDetalle
        ' Only the update state edits an existing record; any other state, such as Alta, gets a
        ' new empty Infraccion.
        If estado = StateForm.Actualizar Then
            detalle = New InfraccionesDetalle(CType(Me.GetEntidad(), SiCAP.Entidades.Infraccion))
        Else
            detalle = New InfraccionesDetalle(New SiCAP.Entidades.Infraccion())
        End If

        Return detalle
    End Function
    Protected Overrides Function GetReglas() As Reglas.Base
        Return New SiCAP.Reglas.Infracciones
    End Function

    Protected Overrides Function GetEntidad() As Entidades.Entidad
        MyBase.GetEntidad()
        Dim infraccion As New Entidades.Infraccion
        Dim row As DataGridViewRow
        ' Needs at least one selected cell; the row owning the first selected cell is the record
        ' edited.
        row = dgvDatos.SelectedCells(0).OwningRow
        infraccion.IdInfraccion = Int32.Parse(row.Cells("IdInfraccion").Value.ToString())
        ' The object created above only carries the parsed id; it is replaced by the record GetUno
        ' returns for that id.
        infraccion = New SiCAP.Reglas.Infracciones().GetUno(infraccion.IdInfraccion)
        ' Stamps the record with the user of the current user's branch before it reaches the
        ' detail form.
        infraccion.Usuario = Brivitia.Entidades.Usuario.Actual.Sucursal.Usuario
        row = Nothing
        Return infraccion
    End Function

    Protected Overrides Sub FormatearGrilla()
        With Me.dgvDatos
            ' Columns are addressed by the names of the Infraccion.Columnas values, so those names
            ' must match the grid's column names.
            .Columns(SiCAP.Entidades.Infraccion.Columnas.IdInfraccion.ToString).HeaderText = "Código"
            .Columns(SiCAP.Entidades.Infraccion.Columnas.IdInfraccion.ToString).Width = 50
            .Columns(SiCAP.Entidades.Infraccion.Columnas.IdInfraccion.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(SiCAP.Entidades.Infraccion.Columnas.NombreInfraccion.ToString).HeaderText = "Nombre"
            .Columns(SiCAP.Entidades.Infraccion.Columnas.NombreInfraccion.ToString).Width = 250
            .Columns(SiCAP.Entidades.Infraccion.Columnas.IdTipoInfraccion.ToString).Visible = False
            .Columns(SiCAP.Entidades.Infraccion.Columnas.NombreTipoInfraccion.ToString).HeaderText = "Tipo"
            .Columns(SiCAP.Entidades.Infraccion.Columnas.NombreTipoInfraccion.ToString).Width = 250
            .Columns(SiCAP.Entidades.Infraccion.Columnas.Precio.ToString).HeaderText = "Precio"
            .Columns(SiCAP.Entidades.Infraccion.Columnas.Precio.ToString).Width = 70
            ' N2 shows two decimals, e.g. 1234.5 appears as 1,234.50 under an English culture.
            .Columns(SiCAP.Entidades.Infraccion.Columnas.Precio.ToString).DefaultCellStyle.Format = "N2"
            .Columns(SiCAP.Entidades.Infraccion.Columnas.Precio.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(SiCAP.Entidades.Infraccion.Columnas.Activo.ToString).HeaderText = "Activo"
            .Columns(SiCAP.Entidades.Infraccion.Columnas.Activo.ToString).Width = 50
        End With
    End Sub
End Class
End Namespace
