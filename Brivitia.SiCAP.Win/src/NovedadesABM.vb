' A list form for Novedad records that fills in the hooks its base form exposes. It supplies the
' rules object, builds a detail window for a new or selected record, reloads the selected record
' by the id in its first grid cell, sets the grid's column headers, widths and formats, and prints
' the grid data through a report viewer. OnLoad hides the delete button, so this form does not
' offer deletion.
Imports Brivitia.SiCAP.Win
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.Controles


Namespace Brivitia.SiCAP.Win
Public Class NovedadesABM

    ''' <summary>
    ''' The base load runs first, so the toolbar exists before the delete button is hidden.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        'Oculta el Boton BORRAR
        Me.tsbBorrar.Visible = False
    End Sub

    '#########################################################################################################################################################################
    ' Crea la ventana que muestra los Datos Detallados de una ENTIDAD seleccionada en el Grid
    '#########################################################################################################################################################################
    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        ' Only the update state opens an existing record, which is reloaded through GetEntidad
        ' from the current grid selection. Every other state opens the detail window on an empty
        ' Novedad.
        If estado = StateForm.Actualizar Then
            Return New NovedadesDetalle(CType(GetEntidad(), Novedad))

        Else
            Return New NovedadesDetalle(New Novedad)

        End If
    End Function

    '#########################################################################################################################################################################
    ' Instancia la Entidad asociada al Formulario
    '#########################################################################################################################################################################
    Protected Overrides Function GetReglas() As Base

        ' A new rules object is returned on each call, so nothing is shared between callers.
        Return New Brivitia.SiCAP.Reglas.Novedades

    End Function

    '#########################################################################################################################################################################
    ' Imprime los datos de la grilla
    '#########################################################################################################################################################################
    Protected Overrides Sub Imprimir()
        ' The base printing step runs before this report is built. An exception thrown by the base
        ' step is not caught by the Try below.
        MyBase.Imprimir()

        Try
            ' The wait cursor is reset on both the success path and the error path, so a failed
            ' report does not leave the form busy.
            Me.Cursor = Cursors.WaitCursor

            Dim RepParam As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            ' The company name is passed as the report parameter NombreEmpresa, alongside the
            ' grid's data.
            RepParam.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))

            ' The viewer is given the embedded report definition, the dataset name the report
            ' expects, and dtDatos, which is the table behind the grid.
            Dim visor As New VisorReportes("Brivitia.SiCAP.Win.Novedades.rdlc", "SistemaDataSet_Novedades", Me.dtDatos, RepParam, True)
            visor.Text = Me.Text
            visor.Show()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Errors are shown to the user as an information message and are not rethrown, so
            ' printing fails quietly for the caller.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    '#########################################################################################################################################################################
    ' Devuelve la Entidad seleccionada en el Grid
    '#########################################################################################################################################################################
    Protected Overrides Function GetEntidad() As Entidad

        'Crea una Instancia a la Entidad
        Dim ent As New Novedad()
        ' Aplicar Algunas reglas para pasar la entidad (sino, no aplica)
        Dim obj As New Brivitia.SiCAP.Reglas.Novedades

        ' Llena el Objeto en las reglas
        Dim row As DataGridViewRow = Me.dgvDatos.SelectedCells(0).OwningRow
        ' The id comes from cell 0 of the row that owns the first selected cell. This needs at
        ' least one selected cell and a value in cell 0 that parses as an Integer. With no
        ' selection, or a null or non-numeric value, an exception is thrown. The record is fetched
        ' again through GetUna instead of being read from the grid.
        ent = obj.GetUna(Integer.Parse(row.Cells(0).Value.ToString()))

        ' Retorna el objeto lleno
        Return ent
    End Function

    '#########################################################################################################################################################################
    ' Formatea las columnas de la grilla segun los datos funcionales
    '#########################################################################################################################################################################
    Protected Overrides Sub FormatearGrilla()

        ' Columns are looked up by the text of the Novedad.Columnas enum members. The grid's
        ' column names must match that text, or the lookup returns nothing and the property access
        ' fails.
        With dgvDatos

            .Columns(Novedad.Columnas.IdNovedad.ToString()).HeaderText = "Numero"
            .Columns(Novedad.Columnas.IdNovedad.ToString()).Width = 70
            .Columns(Novedad.Columnas.IdNovedad.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(Novedad.Columnas.FechaNovedad.ToString()).HeaderText = "Fec. Novedad"
            .Columns(Novedad.Columnas.FechaNovedad.ToString()).Width = 100
            ' Dates are shown day first with a 24-hour time and no seconds. The same format is
            ' used for FechaAlta and FechaEstado.
            .Columns(Novedad.Columnas.FechaNovedad.ToString()).DefaultCellStyle.Format = "dd/MM/yyyy HH:mm"
            .Columns(Novedad.Columnas.FechaNovedad.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Each Id column is hidden while its matching Nombre column is shown. The ids stay in
            ' the grid's data but are not displayed.
            .Columns(Novedad.Columnas.IdAreaComun.ToString()).Visible = False

            .Columns(Novedad.Columnas.NombreAreaComun.ToString()).HeaderText = "Area Común"
            .Columns(Novedad.Columnas.NombreAreaComun.ToString()).Width = 120

            .Columns(Novedad.Columnas.IdPorteria.ToString()).Visible = False

            .Columns(Novedad.Columnas.NombrePorteria.ToString()).HeaderText = "Porteria"
            .Columns(Novedad.Columnas.NombrePorteria.ToString()).Width = 120

            .Columns(Novedad.Columnas.Observacion.ToString()).HeaderText = "Observacion"
            .Columns(Novedad.Columnas.Observacion.ToString()).Width = 400

            .Columns(Novedad.Columnas.FechaAlta.ToString()).HeaderText = "Fec. Alta"
            .Columns(Novedad.Columnas.FechaAlta.ToString()).Width = 100
            .Columns(Novedad.Columnas.FechaAlta.ToString()).DefaultCellStyle.Format = "dd/MM/yyyy HH:mm"
            .Columns(Novedad.Columnas.FechaAlta.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(Novedad.Columnas.Usuario.ToString()).HeaderText = "Usuario"
            .Columns(Novedad.Columnas.Usuario.ToString()).Width = 100

            ' The state id is hidden in the same way, and the state name and its date are shown in
            ' the next columns.
            .Columns(Novedad.Columnas.IdEstadoNovedad.ToString()).Visible = False

            .Columns(Novedad.Columnas.NombreEstadoNovedad.ToString()).HeaderText = "Estado"
            .Columns(Novedad.Columnas.NombreEstadoNovedad.ToString()).Width = 120

            .Columns(Novedad.Columnas.FechaEstado.ToString()).HeaderText = "Fec. Estado"
            .Columns(Novedad.Columnas.FechaEstado.ToString()).Width = 100
            .Columns(Novedad.Columnas.FechaEstado.ToString()).DefaultCellStyle.Format = "dd/MM/yyyy HH:mm"
            .Columns(Novedad.Columnas.FechaEstado.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(Novedad.Columnas.UsuarioAsignado.ToString()).HeaderText = "Asignado"
            .Columns(Novedad.Columnas.UsuarioAsignado.ToString()).Width = 100

            .Columns(Novedad.Columnas.Comentario.ToString()).HeaderText = "Comentario"
            .Columns(Novedad.Columnas.Comentario.ToString()).Width = 200

        End With

    End Sub

End Class
End Namespace
