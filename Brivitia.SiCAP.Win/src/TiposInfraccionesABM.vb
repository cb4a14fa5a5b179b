' Provides the list screen for infraction types. It hides the print button and sets up the grid's
' code and name columns. It also gives the base form the TiposInfracciones rules object and the
' detail form to open. For an update, the detail receives the entity reloaded through the rules by
' the code in the selected row; otherwise it receives a new, empty TipoInfraccion.
Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas

Namespace Brivitia.SiCAP.Win
Public Class TiposInfraccionesABM

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        BotonImprimir.Visible = False
    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        If estado = StateForm.Actualizar Then
            Return New TiposInfraccionesDetalle(DirectCast(Me.GetEntidad(), Entidades.TipoInfraccion))
        Else
            Return New TiposInfraccionesDetalle(New Entidades.TipoInfraccion())
        End If
    End Function
    Protected Overrides Function GetReglas() As Reglas.Base
        Return New Reglas.TiposInfracciones
    End Function
    Protected Overrides Function GetEntidad() As Entidades.Entidad
        Dim entidad As Entidades.TipoInfraccion
        MyBase.GetEntidad()
        entidad = New TipoInfraccion()
        ' Needs at least one selected cell. Only the code is read from the row; the full entity
        ' then comes from GetUno, and the current branch's user is stamped on it.
        Dim row As DataGridViewRow = Me.dgvDatos.SelectedCells(0).OwningRow
        entidad.IdTipoInfraccion = Integer.Parse(row.Cells("IdTipoInfraccion").Value.ToString())
        Dim rules As New TiposInfracciones
        entidad = rules.GetUno(entidad.IdTipoInfraccion)
        entidad.Usuario = Brivitia.Entidades.Usuario.Actual.Sucursal.Usuario
        Return entidad
    End Function

    Protected Overrides Sub FormatearGrilla()
        With Me.dgvDatos
            ' Columns are looked up by the enum member names, so the grid's column names must
            ' match TipoInfraccion.Columnas exactly.
            .Columns(TipoInfraccion.Columnas.IdTipoInfraccion.ToString).HeaderText = "Código"
            .Columns(TipoInfraccion.Columnas.IdTipoInfraccion.ToString).Width = 70
            .Columns(TipoInfraccion.Columnas.IdTipoInfraccion.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(TipoInfraccion.Columnas.NombreTipoInfraccion.ToString).HeaderText = "Nombre"
            .Columns(TipoInfraccion.Columnas.NombreTipoInfraccion.ToString).Width = 120
            .Columns(TipoInfraccion.Columnas.NombreTipoInfraccion.ToString).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End With
    End Sub
End Class
End Namespace
