' Provides the visitor list screen on top of the shared BaseABM form. It supplies the rules object
' and the detail form, formats the visitor grid and prints it. When editing, GetDetalle calls
' GetEntidad, which reads the document type and number from the selected grid row and reloads the
' full visitor through the rules layer, so the detail form gets stored data rather than grid text.
' Creating passes a blank Visitante instead. Printing hands dtDatos to a report viewer together
' with the company name.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.Win
Imports Brivitia.Reglas
Imports Microsoft.Reporting.WinForms
Imports Brivitia.Controles

Namespace Brivitia.SiCAP.Win
Public Class VisitantesABM
    Inherits Brivitia.SiCAP.Win.BaseABM

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        ' Any state other than Actualizar is treated as a new record, so only updates depend on a
        ' grid row being selected.
        If estado = StateForm.Actualizar Then
            Return New VisitantesDetalle(GetEntidad())
        Else
            Return New VisitantesDetalle(New Visitante)
        End If
    End Function

    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        ' A new Visitantes rules object is returned on each call.
        Return New Visitantes()
    End Function

    Protected Overrides Sub Imprimir()
        ' The base printing logic runs first, then the visitor report opens in its own non-modal
        ' viewer.
        MyBase.Imprimir()

        ' With no Finally, the cursor is reset on both the success and the catch paths; any
        ' failure is shown as an information message and not rethrown.
        Try
            Cursor = Cursors.WaitCursor

            Dim parametros As New List(Of ReportParameter)
            ' The company name is the report's only parameter.
            parametros.Add(New ReportParameter("NombreEmpresa", Publicos.NombreEmpresa))

            ' The report resource and dataset are named by strings, so renaming either breaks
            ' printing only at run time.
            Dim v As New VisorReportes("Brivitia.SiCAP.Win.Visitantes.rdlc", "SistemaDataSet_Visitantes", dtDatos, parametros, True)
            v.Text = Text
            v.Show()

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Grilla"
    ''' <summary>
    ''' Obtiene la entidad de la fila seleccionada de la grilla
    ''' </summary>
    Protected Overrides Function GetEntidad() As Entidades.Entidad
        Dim ent As New Entidades.Visitante
        ' At least one cell must be selected, or SelectedCells(0) throws; the row of that first
        ' selected cell is used.
        Dim fila As DataGridViewRow = dgvDatos.SelectedCells(0).OwningRow
        Dim tds As New Brivitia.Reglas.TiposDocumento
        ' Cells are read by position, not by name: column 0 must hold the document type code and
        ' column 1 the document number.
        ent.TipoDocVisitante = tds.GetUno(fila.Cells(0).Value.ToString)
        ' Long.Parse throws if the number cell is empty or not numeric, so "30123456" parses but
        ' "" does not.
        ent.NroDocVisitante = Long.Parse(fila.Cells(1).Value.ToString)

        ' Type and number form the key that reloads the whole visitor, so edits start from current
        ' stored values rather than the grid's copies.
        Return New Brivitia.SiCAP.Reglas.Visitantes().GetUno(ent.TipoDocVisitante.TipoDocumento, ent.NroDocVisitante)
    End Function

    ''' <summary>
    ''' Establece las propiedades de formato a las columnas de la grilla
    ''' </summary>
    Protected Overrides Sub FormatearGrilla()
        ' Each column is looked up by the name of a Visitante.Columnas member, so the data's
        ' column names must equal those names; an unmatched name yields Nothing and the property
        ' access throws.
        With dgvDatos
            .Columns(Entidades.Visitante.Columnas.TipoDocVisitante.ToString).HeaderText = "Tipo"
            .Columns(Entidades.Visitante.Columnas.TipoDocVisitante.ToString).Width = 50
            .Columns(Entidades.Visitante.Columnas.NroDocVisitante.ToString).HeaderText = "Nro. Doc."
            .Columns(Entidades.Visitante.Columnas.NroDocVisitante.ToString).Width = 100
            .Columns(Entidades.Visitante.Columnas.NroDocVisitante.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(Entidades.Visitante.Columnas.NombreVisitante.ToString).HeaderText = "Nombre"
            .Columns(Entidades.Visitante.Columnas.NombreVisitante.ToString).Width = 200
            .Columns(Entidades.Visitante.Columnas.Direccion.ToString).HeaderText = "Dirección"
            .Columns(Entidades.Visitante.Columnas.Direccion.ToString).Width = 120
            ' IdLocalidad stays in the data but is hidden, and NombreLocalidad is shown in its
            ' place.
            .Columns(Entidades.Visitante.Columnas.IdLocalidad.ToString).Visible = False
            .Columns(Entidades.Visitante.Columnas.NombreLocalidad.ToString).HeaderText = "Localidad"
            .Columns(Entidades.Visitante.Columnas.NombreLocalidad.ToString).Width = 120
            .Columns(Entidades.Visitante.Columnas.Telefono.ToString).HeaderText = "Teléfono"
            .Columns(Entidades.Visitante.Columnas.Telefono.ToString).Width = 100
            .Columns(Entidades.Visitante.Columnas.Telefono.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(Entidades.Visitante.Columnas.Celular.ToString).HeaderText = "Celular"
            .Columns(Entidades.Visitante.Columnas.Celular.ToString).Width = 100
            .Columns(Entidades.Visitante.Columnas.Celular.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(Entidades.Visitante.Columnas.CorreoElectronico.ToString).HeaderText = "Correo Electronico"
            .Columns(Entidades.Visitante.Columnas.CorreoElectronico.ToString).Width = 120
            .Columns(Entidades.Visitante.Columnas.FechaNacimiento.ToString).HeaderText = "Fecha Nac."
            .Columns(Entidades.Visitante.Columnas.FechaNacimiento.ToString).Width = 90
            ' Dates are shown day first as day/month/year.
            .Columns(Entidades.Visitante.Columnas.FechaNacimiento.ToString).DefaultCellStyle.Format = "dd/MM/yyyy"
            .Columns(Entidades.Visitante.Columnas.FechaNacimiento.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Entidades.Visitante.Columnas.FechaAlta.ToString).HeaderText = "Alta"
            .Columns(Entidades.Visitante.Columnas.FechaAlta.ToString).Width = 70
            .Columns(Entidades.Visitante.Columnas.FechaAlta.ToString).DefaultCellStyle.Format = "dd/MM/yyyy"
            .Columns(Entidades.Visitante.Columnas.FechaAlta.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Entidades.Visitante.Columnas.Observacion.ToString).HeaderText = "Observacion"
            .Columns(Entidades.Visitante.Columnas.Observacion.ToString).Width = 400
            .Columns(Entidades.Visitante.Columnas.FechaUltimoAcceso.ToString).HeaderText = "Ult. Acceso"
            .Columns(Entidades.Visitante.Columnas.FechaUltimoAcceso.ToString).Width = 100
            ' The last-access column adds 24-hour time after the day/month/year date.
            .Columns(Entidades.Visitante.Columnas.FechaUltimoAcceso.ToString).DefaultCellStyle.Format = "dd/MM/yyyy HH:mm"
            .Columns(Entidades.Visitante.Columnas.FechaUltimoAcceso.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
    End Sub
#End Region
End Class
End Namespace
