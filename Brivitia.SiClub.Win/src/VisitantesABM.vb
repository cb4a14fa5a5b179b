' Drives the visitor list screen on top of a shared list/ABM base form. The base form calls these
' overrides to get the rules object that loads `dtDatos`, to lay out the grid columns, and to open
' a detail form. For the modify case, the selected grid row is turned back into a full visitor
' through the document type and number it shows. A print action passes the same `dtDatos` table to
' an RDLC report viewer, with the company name as a parameter.
Imports Brivitia.Reglas
Imports Brivitia.Reglas.Extensiones
Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Entidades.Visitante
Imports Brivitia.SiClub.Reglas

Public Class VisitantesABM

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Only `Modificar` loads the selected visitor. Every other state, such as a new record, gets
    ''' an empty `Visitante`, so the detail form starts blank.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As Brivitia.Win.StateForm) As Brivitia.Win.BaseDetalle
        If estado = Brivitia.Win.StateForm.Modificar Then
            Return New VisitantesDetalle(CType(GetEntidad(), Visitante))
        Else
            Return New VisitantesDetalle(New Visitante())
        End If
    End Function

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Brivitia.SiClub.Reglas.Visitantes
    End Function
    ''' <summary>
    ''' The base print runs first, and then the local report is built.
    ''' </summary>
    Protected Overrides Sub Imprimir()
        MyBase.Imprimir()

        Try
            Cursor = Cursors.WaitCursor
            ' `NombreEmpresa` must match a parameter declared in the RDLC. The viewer takes the
            ' list as its report parameters.
            Dim parametros As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

            parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))

            ' The embedded resource name and the dataset name must both match what the report file
            ' declares. The viewer receives the table already loaded in the grid, so the report
            ' shows the same rows the list holds.
            Dim fichero As New VisorReportes("Brivitia.SiClub.Win.Visitantes.rdlc", "SistemaDataSet_Visitantes", dtDatos, parametros, True)
            fichero.Text = Me.Text
            ' `Show` is non-modal, so the cursor is reset as soon as the viewer opens, not when it
            ' closes.
            fichero.Show()
            Cursor = Cursors.Default

        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#Region "Metodos Generados"

    ''' <summary>
    ''' Reads the row of the first selected cell, so it needs at least one selected cell. Only the
    ''' document type and number are taken from the grid. The full visitor is then reloaded from the
    ''' rules layer, which means changes made since the grid was filled are picked up.
    ''' </summary>
    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
        Dim ent As New Brivitia.SiClub.Entidades.Visitante, row As DataGridViewRow = dgvDatos.SelectedCells(0).OwningRow, tiposDocumento As New Brivitia.Reglas.TiposDocumento
        ' Column 0 holds the document type code. `GetUno` turns it into the document type object
        ' whose `TipoDocumento` key feeds the lookup below.
        ent.TipoDocVisitante = tiposDocumento.GetUno(row.Cells(0).Value.ToString)
        ' Column 1 must hold an integer. For example, a cell showing 30123456 becomes `30123456L`,
        ' and any non-numeric value throws.
        ent.NroDocVisitante = Long.Parse(row.Cells(1).Value.ToString)
        Dim visitantes As New Brivitia.SiClub.Reglas.Visitantes
        Return visitantes.GetUno(ent.TipoDocVisitante.TipoDocumento, ent.NroDocVisitante)
    End Function

    ''' <summary>
    ''' Columns are looked up by the `Columnas` enum names. Each name must therefore match a column
    ''' produced by the data source. If a column is missing, `Columns(name)` returns Nothing and the
    ''' property access throws.
    ''' </summary>
    Protected Overrides Sub FormatearGrilla()
        With dgvDatos
            .Columns(Visitante.Columnas.TipoDocVisitante.ToString).HeaderText = "Tipo"
            .Columns(Visitante.Columnas.TipoDocVisitante.ToString).Width = 50

            .Columns(Visitante.Columnas.NroDocVisitante.ToString).HeaderText = "Nro. Doc."
            .Columns(Visitante.Columnas.NroDocVisitante.ToString).Width = 100
            .Columns(Visitante.Columnas.NroDocVisitante.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(Visitante.Columnas.NombreVisitante.ToString).HeaderText = "Nombre"
            .Columns(Visitante.Columnas.NombreVisitante.ToString).Width = 200

            .Columns(Visitante.Columnas.Direccion.ToString).HeaderText = "Dirección"
            .Columns(Visitante.Columnas.Direccion.ToString).Width = 120

            ' The locality id is kept but hidden, because `NombreLocalidad` shows the readable
            ' value.
            .Columns(Visitante.Columnas.IdLocalidad.ToString).Visible = False

            .Columns(Visitante.Columnas.NombreLocalidad.ToString).HeaderText = "Localidad"
            .Columns(Visitante.Columnas.NombreLocalidad.ToString).Width = 120

            .Columns(Visitante.Columnas.Telefono.ToString).HeaderText = "Teléfono"
            .Columns(Visitante.Columnas.Telefono.ToString).Width = 100
            .Columns(Visitante.Columnas.Telefono.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


            .Columns(Visitante.Columnas.Celular.ToString).HeaderText = "Celular"
            .Columns(Visitante.Columnas.Celular.ToString).Width = 100
            .Columns(Visitante.Columnas.Celular.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(Visitante.Columnas.CorreoElectronico.ToString).HeaderText = "Correo Electronico"
            .Columns(Visitante.Columnas.CorreoElectronico.ToString).Width = 120

            .Columns(Visitante.Columnas.FechaNacimiento.ToString).HeaderText = "Fecha Nac."
            .Columns(Visitante.Columnas.FechaNacimiento.ToString).Width = 90
            .Columns(Visitante.Columnas.FechaNacimiento.ToString).DefaultCellStyle.Format = "dd/MM/yyyy"
            .Columns(Visitante.Columnas.FechaNacimiento.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(Visitante.Columnas.FechaAlta.ToString).HeaderText = "Alta"
            .Columns(Visitante.Columnas.FechaAlta.ToString).Width = 70
            .Columns(Visitante.Columnas.FechaAlta.ToString).DefaultCellStyle.Format = "dd/MM/yyyy"
            .Columns(Visitante.Columnas.FechaAlta.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(Visitante.Columnas.Observacion.ToString).HeaderText = "Observacion"
            .Columns(Visitante.Columnas.Observacion.ToString).Width = 400

            ' The photo column is hidden, so binary data is not rendered in the list.
            .Columns(Visitante.Columnas.Foto.ToString).Visible = False

            .Columns(Visitante.Columnas.FechaUltimoAcceso.ToString).HeaderText = "Ult. Acceso"
            .Columns(Visitante.Columnas.FechaUltimoAcceso.ToString).Width = 100
            ' This column shows both the date and a 24-hour time, unlike the date-only birth and
            ' sign-up columns.
            .Columns(Visitante.Columnas.FechaUltimoAcceso.ToString).DefaultCellStyle.Format = "dd/MM/yyyy HH:mm"
            .Columns(Visitante.Columnas.FechaUltimoAcceso.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
    End Sub
#End Region

End Class
