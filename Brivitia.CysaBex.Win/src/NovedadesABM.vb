' A maintenance form for Novedad records that overrides hooks of BaseABM2 to supply the pieces
' specific to this entity. GetReglas returns the client-side Novedades object. GetEntidad reloads
' the grid's selected record by its Id, and GetDetalle opens NovedadesDetalle either on that
' record or on a blank Novedad. FormatearGrilla sets captions, widths, formats and alignment on
' the grid columns. Imprimir passes the form's dtDatos table to a report viewer, and OnLoad hides
' the delete button.
Imports System.Collections.Generic
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Cliente
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Reporting.WinForms
Imports System.Windows.Forms
Imports Brivitia.Win

Public Class NovedadesABM
    Inherits BaseABM2

    ''' <summary>
    ''' The base load runs first, then the delete toolbar button is hidden so this form does not
    ''' offer deletion.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        tsbBorrar.Visible = False
    End Sub

    ''' <summary>
    ''' Only StateForm.Actualizar calls GetEntidad, which needs an active grid row; every other
    ''' state opens the detail on a new, empty Novedad.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        Dim detalle As BaseDetalle
        If estado = StateForm.Actualizar Then
            detalle = New NovedadesDetalle(CType(GetEntidad(), Brivitia.CysaBex.Entidades.Novedad))
        Else
            detalle = New NovedadesDetalle(New Brivitia.CysaBex.Entidades.Novedad)
        End If
        Return detalle
    End Function

    Protected Overrides Function GetReglas() As BaseCliente
        Return New Brivitia.CysaBex.Cliente.Novedades
    End Function

    ''' <summary>
    ''' The base Imprimir runs before the report is built. The embedded Novedades.rdlc receives
    ''' dtDatos under the dataset name DataSetProcesos_Novedades, so that name must match the
    ''' dataset defined in the report.
    ''' </summary>
    Protected Overrides Sub Imprimir()
        MyBase.Imprimir()
        Try
            Me.Cursor = Cursors.WaitCursor

            'Creo la lista de parametros
            Dim listadoParam As New List(Of ReportParameter)
            listadoParam.Add(New ReportParameter("NombreEmpresa", Publicos.NombreEmpresa))

            Dim visor As New VisorReportes("Brivitia.CysaBex.Win.Novedades.rdlc", "DataSetProcesos_Novedades",
                                                    dtDatos, listadoParam, True)
            visor.Text = Me.Text
            ' Show opens the viewer without blocking, so the form stays usable while the report is
            ' open.
            visor.Show()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset on both paths. Errors are reported as an information message and
            ' not rethrown.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Protected Overrides Function GetEntidad() As Brivitia.CysaBex.Entidades.Entidad
        ' This new instance is discarded, because GetUna's result replaces it.
        Dim l As New Brivitia.CysaBex.Entidades.Novedad
        Dim Cont As New Brivitia.CysaBex.Cliente.Novedades
        ' An active row is required. Only its Id is read, and the record is reloaded
        ' through GetUna, so the detail form gets the stored record rather than the grid values.
        Dim row As UltraGridRow = dgvDatos.ActiveRow
        ' Integer.Parse throws if the Id cell's text is not an integer, for example when it is
        ' empty.
        l = Cont.GetUna(Integer.Parse(row.Cells(Brivitia.CysaBex.Entidades.Novedad.Columnas.IdNovedad.ToString()).Value.ToString))
        row = Nothing
        Return l
    End Function

    Protected Overrides Sub FormatearGrilla()
        ' Only the first band is formatted. Each column key is the name of a Columnas enum member,
        ' so those names must match the grid data's column names or the lookup fails.
        Dim b As UltraGridBand = dgvDatos.DisplayLayout.Bands(0)

        'ID
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.IdNovedad.ToString).Header.Caption = "Numero"
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.IdNovedad.ToString).Width = 70
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.IdNovedad.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.FechaNovedad.ToString).Header.Caption = "Fec. Novedad"
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.FechaNovedad.ToString).Width = 100
        ' The format shows the day first with a 24-hour clock, so 2:30 pm appears as 14:30.
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.FechaNovedad.ToString).Format = "dd/MM/yyyy HH:mm"
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.FechaNovedad.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        'DESCRIPCION
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.Observacion.ToString).Header.Caption = "Observacion"
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.Observacion.ToString).Width = 400

        'USUARIO ALTA
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.FechaAlta.ToString).Header.Caption = "Fec. Alta"
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.FechaAlta.ToString).Width = 100
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.FechaAlta.ToString).Format = "dd/MM/yyyy HH:mm"
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.FechaAlta.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.Usuario.ToString).Header.Caption = "Usuario"
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.Usuario.ToString).Width = 100
        ' This column still gets a caption and width, but it is hidden, so the user never sees it
        ' unless it is unhidden.
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.Usuario.ToString).Hidden = True

        ' The raw IdEstadoNovedad column is shown under the caption Estado.
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.IdEstadoNovedad.ToString).Header.Caption = "Estado"
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.IdEstadoNovedad.ToString).Width = 120

        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.FechaEstado.ToString).Header.Caption = "Fec. Estado"
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.FechaEstado.ToString).Width = 100
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.FechaEstado.ToString).Format = "dd/MM/yyyy HH:mm"
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.FechaEstado.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.UsuarioAsignado.ToString).Header.Caption = "Asignado"
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.UsuarioAsignado.ToString).Width = 100

        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.Comentario.ToString).Header.Caption = "Comentario"
        b.Columns(Brivitia.CysaBex.Entidades.Novedad.Columnas.Comentario.ToString).Width = 200
    End Sub


End Class
