' Sets up the management screen for people records, built on the shared BaseABM2 base form: it
' lists people in an Infragistics grid, opens a PersonasDetalle form to add or edit one, and
' prints the list as a report. On Shown, it closes itself if certain other MDI child forms are
' already open. To edit a person, GetDetalle calls GetEntidad, which reads the composite document
' key from the active grid row and reloads the full Persona through the Personas rules class.
' FormatearGrilla sets captions, widths, alignment and filters on the grid's first band.
Imports Brivitia.Win
Imports Brivitia.Entidades
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.SiCAP.Entidades

Namespace Brivitia.SiCAP.Win
''' <summary>
''' Form para el administracion de Personas
''' </summary>
''' <remarks>
''' </remarks>
Public Class PersonasABM
    Inherits BaseABM2

#Region "Sobrecarga de formulario"

    ''' <summary>
    ''' Sub para reemplazar al constructor y realizar las inicializaciones
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Sub New()
        ' Runs the base form's construction before the designer builds the controls, so the
        ' controls are created on an initialised BaseABM2.
        MyBase.New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Only checks when the form is an MDI child, and closes at most once, because only the first
    ''' matching condition in the If/ElseIf chain runs.
    ''' </summary>
    Private Sub Me_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If Me.MdiParent IsNot Nothing Then
            ' Matches other windows by their Name property and excludes this instance, so a second
            ' PersonasABM sees a count of 1 and closes, while the first one sees 0 and stays open.
            If Me.MdiParent.MdiChildren.Where(Function(x)
                                                  Return x.Name = "PersonasABM" And Not x.Equals(Me)
                                              End Function).Count > 0 Then
                ' In the format string, {0} is a line break used twice to leave a blank line, {1}
                ' is this form's caption, and {2} is the name shown for the conflicting screen.
                MessageBox.Show(String.Format("No se puede usar el {1} si tiene abierto el {2}.{0}{0}Por favor cierre el {2} antes de abrir el {1}", Environment.NewLine, Me.Text, "ABM de personas"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Me.Close()
            ElseIf (Me.MdiParent.MdiChildren.Where(Function(x)
                                                       ' Unlike the first check, this one does not need to
                                                       ' exclude Me, because this form's Name is never
                                                       ' "ControlIngresoEgreso".
                                                       Return x.Name = "ControlIngresoEgreso"
                                                   End Function)).Count > 0 Then
                MessageBox.Show(String.Format("No se puede usar el {1} si tiene abierto el {2}.{0}{0}Por favor cierre el {2} antes de abrir el {1}", Environment.NewLine, Me.Text, "Control de Acceso"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Me.Close()
            ElseIf (Me.MdiParent.MdiChildren.Where(Function(x)
                                                       Return x.Name = "AdministracionLectorHuellas"
                                                   End Function)).Count > 0 Then
                MessageBox.Show(String.Format("No se puede usar el {1} si tiene abierto el {2}.{0}{0}Por favor cierre el {2} antes de abrir el {1}", Environment.NewLine, Me.Text, "Administrador de Lector de Huellas"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Me.Close()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Devuelve el formulario para la ABM real
    ''' </summary>
    ''' <param name="estado">Estado del form</param>
    ''' <remarks>
    ''' Se sobrecarga porque esporádicamente usa varios form
    ''' </remarks>
    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        'Devuelve el formulario para realizar los cambios en la entidad
        If estado = StateForm.Actualizar Then
            ' For an update, the detail form gets the person reloaded from the active grid row;
            ' for any other state, it gets a new, empty Persona to fill in.
            Return New PersonasDetalle(Me.GetEntidad)
        Else
            Return New PersonasDetalle(New Brivitia.SiCAP.Entidades.Persona())
        End If
    End Function
#End Region

#Region "Sobrecarga de metodos del sistema"

    ''' <summary>
    ''' Devuelve la referencia a la clase para administrar la lógica del negocio
    ''' </summary>
    ''' <remarks>
    ''' Se redefine el metodo para forzar el tipo de 
    ''' dato que devuelve
    ''' </remarks>
    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        ' The base implementation still runs, but the caller receives a new Personas rules
        ' instance on each call.
        MyBase.GetReglas()
        Return New Brivitia.SiCAP.Reglas.Personas
    End Function

    ''' <summary>
    ''' Imprimir un reporte
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Sub Imprimir()
        MyBase.Imprimir()
        Try
            ' The wait cursor is set back to Default on both the success path and the exception
            ' path, so a failed report does not leave the cursor stuck.
            Me.Cursor = Cursors.WaitCursor
            'toma los parametros requeridos por el reporte
            'en este caso solo necesita el nombre de la empresa
            Dim p As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            ' The report receives only the company name as a parameter; the rows come from
            ' dtDatos, the table already loaded into the grid.
            p.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))
            'Crea el reporte y lo muestra
            Dim reporte As New VisorReportes("Brivitia.SiCAP.Win.Personas.rdlc", "SistemaDataSet_Personas", Me.dtDatos, p, True)
            ' The report window takes this form's caption and is shown non-modally, so the user
            ' can keep working in this screen while it is open.
            reporte.Text = Me.Text
            reporte.Show()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Any failure while building or showing the report ends here, and the user sees only
            ' the exception message.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Trae la entidad seleccionada en la grilla
    ''' </summary>
    ''' <remarks>
    ''' Se sobrecarga el metodo porque la clave del 
    ''' objeto es un valor compuesto 
    ''' </remarks>
    Protected Overrides Function GetEntidad() As Brivitia.SiCAP.Entidades.Entidad
        ' The base call runs first; the entity returned below always comes from a fresh lookup,
        ' not from the base call.
        MyBase.GetEntidad()
        Dim oEntidad As Brivitia.SiCAP.Entidades.Entidad = Nothing
        Dim oPersona As New Persona
        ' Requires an active row in the grid; the whole row is used.
        Dim registro As UltraGridRow = Me.dgvDatos.ActiveRow

        ' The code assumes the first grid cell holds the document-type code and the second holds
        ' the document number, so reordering the grid's data columns would break this lookup; for
        ' example, a number cell of "30123456" is parsed to the Long 30123456.
        oPersona.TipoDocPersona = New Brivitia.Reglas.TiposDocumento().GetUno(registro.Cells(0).Value.ToString)
        oPersona.NroDocPersona = Long.Parse(registro.Cells(1).Value.ToString)

        ' The grid row supplies only the composite key of document type plus number; the complete
        ' Persona is loaded again through the rules class with that key.
        oEntidad = New Reglas.Personas().GetUno(oPersona.TipoDocPersona.TipoDocumento, oPersona.NroDocPersona)
        Return oEntidad
    End Function

#End Region

#Region "Metodos/Funciones propias"
    ''' <summary>
    ''' Every column named here must exist in band 0, including the ones looked up by a literal
    ''' string, or the Columns indexer fails.
    ''' </summary>
    Protected Overrides Sub FormatearGrilla()
        Dim band As UltraGridBand = Me.dgvDatos.DisplayLayout.Bands(0)
        band.Columns(Persona.Columnas.TipoDocPersona.ToString).Header.Caption = "Tipo"
        band.Columns(Persona.Columnas.TipoDocPersona.ToString).Width = 50

        band.Columns(Persona.Columnas.NroDocPersona.ToString).Header.Caption = "Nro. Doc."
        band.Columns(Persona.Columnas.NroDocPersona.ToString).Width = 100
        band.Columns(Persona.Columnas.NroDocPersona.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        band.Columns(Persona.Columnas.NombrePersona.ToString).Header.Caption = "Nombre"
        band.Columns(Persona.Columnas.NombrePersona.ToString).Width = 200

        band.Columns(Persona.Columnas.Direccion.ToString).Header.Caption = "Dirección"
        band.Columns(Persona.Columnas.Direccion.ToString).Width = 120

        ' The column stays in the bound data so its value can still be read, but the user does not
        ' see it.
        band.Columns(Persona.Columnas.IdLocalidad.ToString).Hidden = True 'Se oculta para no perder el dato

        band.Columns(Persona.Columnas.NombreLocalidad.ToString).Header.Caption = "Localidad"
        band.Columns(Persona.Columnas.NombreLocalidad.ToString).Width = 120

        band.Columns(Persona.Columnas.Telefono.ToString).Header.Caption = "Teléfono"
        band.Columns(Persona.Columnas.Telefono.ToString).Width = 100
        band.Columns(Persona.Columnas.Telefono.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        band.Columns(Persona.Columnas.Celular.ToString).Header.Caption = "Celular"
        band.Columns(Persona.Columnas.Celular.ToString).Width = 100
        band.Columns(Persona.Columnas.Celular.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        band.Columns(Persona.Columnas.CorreoElectronico.ToString).Header.Caption = "Correo Electronico"
        band.Columns(Persona.Columnas.CorreoElectronico.ToString).Width = 120

        band.Columns(Persona.Columnas.FechaNacimiento.ToString).Header.Caption = "Fecha Nac."
        band.Columns(Persona.Columnas.FechaNacimiento.ToString).Width = 90
        ' Dates are shown day-first with a four-digit year; this changes only how the value is
        ' displayed, not the stored value.
        band.Columns(Persona.Columnas.FechaNacimiento.ToString).Format = "dd/MM/yyyy"
        band.Columns(Persona.Columnas.FechaNacimiento.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        band.Columns(Persona.Columnas.FechaAlta.ToString).Header.Caption = "Alta"
        band.Columns(Persona.Columnas.FechaAlta.ToString).Width = 70
        band.Columns(Persona.Columnas.FechaAlta.ToString).Format = "dd/MM/yyyy"
        band.Columns(Persona.Columnas.FechaAlta.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        band.Columns(Persona.Columnas.Observacion.ToString).Header.Caption = "Observacion"
        band.Columns(Persona.Columnas.Observacion.ToString).Width = 400

        band.Columns(Persona.Columnas.Activo.ToString).Header.Caption = "Activo"
        band.Columns(Persona.Columnas.Activo.ToString).Width = 40

        band.Columns(Persona.Columnas.NombreTipoAcceso.ToString).Header.Caption = "Acceso"
        band.Columns(Persona.Columnas.NombreTipoAcceso.ToString).Width = 100

        band.Columns(Persona.Columnas.TipoDocProveedor.ToString).Header.Caption = "Tipo Doc. Prov."
        band.Columns(Persona.Columnas.TipoDocProveedor.ToString).Width = 50

        band.Columns(Persona.Columnas.NroDocProveedor.ToString).Header.Caption = "Nro. Doc. Prov."
        band.Columns(Persona.Columnas.NroDocProveedor.ToString).Width = 100

        ' This column is looked up by literal name rather than through Persona.Columnas, so it
        ' depends on the data table containing a column called NombreProveedor.
        band.Columns("NombreProveedor").Header.Caption = "Proveedor"
        band.Columns("NombreProveedor").Width = 200

        ' Hidden for the same reason as IdLocalidad: the value stays available while
        ' NombreAreaComun is shown instead.
        band.Columns(Persona.Columnas.IdAreaComun.ToString).Hidden = True 'Se oculta para no perder el dato

        band.Columns("NombreAreaComun").Header.Caption = "Area Común"
        band.Columns("NombreAreaComun").Width = 80

        band.Columns(Persona.Columnas.FechaVtoInduccSeguridad.ToString).Header.Caption = "Vto. Inducc. Seg."
        band.Columns(Persona.Columnas.FechaVtoInduccSeguridad.ToString).Width = 70
        band.Columns(Persona.Columnas.FechaVtoInduccSeguridad.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        'Aplica los filtros en linea
        Ayudante.Grilla.AgregarFiltroEnLinea(dgvDatos, {Persona.Columnas.NroDocPersona.ToString, _
                                                        Persona.Columnas.NombrePersona.ToString})
    End Sub
#End Region

End Class
End Namespace
