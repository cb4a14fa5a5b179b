' Shows vehicle access records in a grid and drives entry and exit through the base form's New and
' Edit actions, which are relabelled "Ingreso" and "Salida". On load, the Delete button is hidden
' and the toolbar gains a "Meses" label and text box. GetAll and Buscar read that box on every
' query, and pressing Enter in it calls Buscar. Editar asks for confirmation before acting on a
' row that already has an exit. GetDetalle opens either a new Acceso or the entity that GetEntidad
' loads from the grid's active row. Imprimir sends a copy of the data to a report viewer.
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades

Namespace Brivitia.SiCAP.Win
Public Class ControlAccesosABM
    Inherits BaseABM2

    ''' <summary>
    ''' Starts as True and is set to False only after the base OnLoad has returned.
    ''' </summary>
    Private _estaCargando As Boolean = True

#Region "Eventos del formulario"

    Protected Overrides Sub OnLoad(e As System.EventArgs)
        ' The months box is created here, before the base load runs, because GetAll and Buscar
        ' read tsTxtFecha.Text.
        Extensiones.FormExtensions.TryCatched(Me, Sub()
                                                      Me.tsbBorrar.Visible = False
                                                      Me.ArmaMenu()

                                                  End Sub)
        MyBase.OnLoad(e)
        ' The inline filter is added after the base load, and it covers only plate, owner name,
        ' visitor name and comments.
        Extensiones.FormExtensions.TryCatched(Me, Sub()
                                                      _estaCargando = False
                                                      Ayudante.Grilla.AgregarFiltroEnLinea(Me.dgvDatos, _
                                                                                           New String() {"PatenteVehiculo", "NombreCliente", "NombreVisitante", "Comentarios"})
                                                  End Sub)
    End Sub

#End Region

    ''' <summary>
    ''' With no selected row, the base edit runs without a prompt. The prompt appears only when
    ''' IdPorteriaEgreso is not blank.
    ''' </summary>
    Protected Overrides Sub Editar()
        Dim reg As DataRow = dgvDatos.FilaSeleccionada(Of DataRow)()
        If reg IsNot Nothing Then
            If Not String.IsNullOrWhiteSpace(reg.Field(Of String)("IdPorteriaEgreso")) Then
                ' In the message, {0} is a line break, {1} is the plate and {2} is the recorded
                ' exit date. Only a Yes answer continues to the base edit.
                If Me.ShowPregunta(String.Format("El Vehiculo {1} tiene el Egreso {2}{0}{0}¿ Está seguro de volver a marcarle el Egreso ?", Environment.NewLine, reg.Field(Of String)("PatenteVehiculo"), reg.Field(Of Date?)("FechaEgreso").Value)) = Windows.Forms.DialogResult.Yes Then
                    MyBase.Editar()
                End If
            Else
                MyBase.Editar()
            End If
        Else
            MyBase.Editar()
        End If

    End Sub

    ''' <summary>
    ''' Only the Actualizar state loads the existing record through GetEntidad. Every other state
    ''' gets an empty Acceso.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        Dim det As BaseDetalle
        If estado = StateForm.Actualizar Then
            det = New ControlAccesosDetalle(DirectCast(Me.GetEntidad, Acceso))
        Else
            det = New ControlAccesosDetalle(New Acceso)
        End If
        Return det
    End Function


    ''' <summary>
    ''' Besides returning a new Accesos each time, this also resets the two button captions to the
    ''' same text that ArmaMenu sets.
    ''' </summary>
    Protected Overrides Function GetReglas() As SICAP.Reglas.Base
        Me.tsbNuevo.Text = "&Ingreso"
        Me.tsbEditar.Text = "&Salida"
        Return New Accesos
    End Function

    Protected Overrides Sub Imprimir()
        ' The base print runs first. The report below is then built from the form's own data.
        MyBase.Imprimir()

        Extensiones.FormExtensions.TryCatched(Me, Sub()
                                                      Dim listaParam As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
                                                      listaParam.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Global.Brivitia.Reglas.Publicos.NombreEmpresa))
                                                      ' The table is copied so the added column never
                                                      ' reaches dtDatos. NombrePropietario is an
                                                      ' expression column that mirrors NombreCliente,
                                                      ' giving the report the field name it binds to.
                                                      Dim dtregistro As DataTable = dtDatos.Copy
                                                      dtregistro.Columns.Add("NombrePropietario", GetType(String), "NombreCliente")
                                                      ' The report is loaded by its embedded resource
                                                      ' name, and the table is bound to the data set name
                                                      ' that the report expects.
                                                      Dim rep As New VisorReportes("Brivitia.SiCAP.Win.ControlAccesos.rdlc", "SistemaDataSet_Accesos", dtregistro, listaParam, True) With {
                                                        .Text = Me.Text}
                                                      rep.ShowDialog()
                                                  End Sub)
    End Sub

    Protected Overrides Function GetEntidad() As Entidades.Entidad
        ' The base result is discarded. Only the NumeroAcceso of the active row decides which
        ' record is loaded.
        MyBase.GetEntidad()
        ' Long.Parse throws if the cell text is not a whole number, for example an empty string.
        Dim id As Long = Long.Parse(dgvDatos.ActiveRow.Cells("NumeroAcceso").Value.ToString)
        Return DirectCast(Me.GetReglas(), Accesos).GetUno(id)
    End Function

    Protected Overrides Sub FormatearGrilla()
        'Seteo las columnas
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = Me.dgvDatos.DisplayLayout.Bands(0)
        ' The same pos variable is passed to every call below, in the order the columns are
        ' listed.
        Dim pos As Integer = 0

        'NumeroAcceso,PatenteVehiculo,FechaIngreso,FechaEgreso,IdPorteriaIngreso,NombrePorteriaIngreso,IdTipoAcceso,NombreTipoAcceso,IdCliente,NombreCliente,
        'TipoDocVisitante,NroDocVisitante,NombreVisitante,Direccion,Telefono,CantidadPersonas,Comentarios,IdAreaComun, NombreAreaComun,IdPorteriaEgreso,NombrePorteriaEgreso

        Ayudante.Grilla.OcultoPosicion(band.Columns("NumeroAcceso"), True, pos)
        Ayudante.Grilla.FormatearColumna(band.Columns("PatenteVehiculo"), "Patente", pos, 65, Infragistics.Win.HAlign.Left, False)
        Ayudante.Grilla.FormatearColumna(band.Columns("FechaIngreso"), "Ingreso", pos, 100, Infragistics.Win.HAlign.Right, False, "dd/MM/yyyy HH:mm")
        Ayudante.Grilla.FormatearColumna(band.Columns("FechaEgreso"), "Egreso", pos, 100, Infragistics.Win.HAlign.Right, False, "dd/MM/yyyy HH:mm")
        Ayudante.Grilla.OcultoPosicion(band.Columns("IdPorteriaIngreso"), True, pos)
        Ayudante.Grilla.FormatearColumna(band.Columns("NombrePorteriaIngreso"), "Porteria", pos, 80, Infragistics.Win.HAlign.Left, False)
        Ayudante.Grilla.OcultoPosicion(band.Columns("IdTipoAcceso"), True, pos)
        Ayudante.Grilla.FormatearColumna(band.Columns("NombreTipoAcceso"), "Tipo", pos, 80, Infragistics.Win.HAlign.Left, False)
        Ayudante.Grilla.OcultoPosicion(band.Columns("IdCliente"), True, pos)
        Ayudante.Grilla.FormatearColumna(band.Columns("NombreCliente"), "Propietario", pos, 150, Infragistics.Win.HAlign.Left, False)
        Ayudante.Grilla.OcultoPosicion(band.Columns("TipoDocVisitante"), True, pos)
        Ayudante.Grilla.OcultoPosicion(band.Columns("NroDocVisitante"), True, pos)
        Ayudante.Grilla.FormatearColumna(band.Columns("NombreVisitante"), "Visitante", pos, 150, Infragistics.Win.HAlign.Left, False)
        Ayudante.Grilla.OcultoPosicion(band.Columns("Celular"), True, pos)
        Ayudante.Grilla.OcultoPosicion(band.Columns("Direccion"), True, pos)
        Ayudante.Grilla.OcultoPosicion(band.Columns("Telefono"), True, pos)
        Ayudante.Grilla.FormatearColumna(band.Columns("CantidadPersonas"), "Personas", pos, 60, Infragistics.Win.HAlign.Right, False)
        Ayudante.Grilla.FormatearColumna(band.Columns("Comentarios"), "Comentarios", pos, 200, Infragistics.Win.HAlign.Left, False)
        Ayudante.Grilla.OcultoPosicion(band.Columns("IdAreaComun"), True, pos)
        Ayudante.Grilla.OcultoPosicion(band.Columns("NombreAreaComun"), True, pos)
        Ayudante.Grilla.OcultoPosicion(band.Columns("IdPorteriaEgreso"), True, pos)
        Ayudante.Grilla.OcultoPosicion(band.Columns("NombrePorteriaEgreso"), True, pos)
        ' Color is the only column here whose final argument is True.
        Ayudante.Grilla.FormatearColumna(band.Columns("Color"), "Color", pos, 150, Infragistics.Win.HAlign.Left, True)
        Ayudante.Grilla.OcultoPosicion(band.Columns("FechaUltimoIngreso"), True, pos)
        Ayudante.Grilla.OcultoPosicion(band.Columns("VencimientoSeguro"), True, pos)
        Ayudante.Grilla.FormatearColumna(band.Columns("NombreMarcaVehiculo"), "Marca Vehiculo", pos, 150, Infragistics.Win.HAlign.Left, False)
        Ayudante.Grilla.FormatearColumna(band.Columns("NombreModeloVehiculo"), "Modelo Vehiculo", pos, 150, Infragistics.Win.HAlign.Left, False)
        Ayudante.Grilla.OcultoPosicion(band.Columns("Carga"), True, pos)
        Ayudante.Grilla.OcultoPosicion(band.Columns("NroRemito"), True, pos)
        Ayudante.Grilla.OcultoPosicion(band.Columns("IdClienteAutorizante"), True, pos)
        Ayudante.Grilla.OcultoPosicion(band.Columns("TipoDocVisitanteEntrevistante"), True, pos)
        Ayudante.Grilla.OcultoPosicion(band.Columns("NroDocVisitanteEntrevistante"), True, pos)
        Ayudante.Grilla.OcultoPosicion(band.Columns("Kilos"), True, pos)
    End Sub

    Protected Overrides Function GetAll(ByVal rg As Reglas.Base) As DataTable
        ' The months text is converted by ValorNumericoPorDefecto with 0 as its argument, and the
        ' result is passed to GetAll2 for the unfiltered list.
        Return DirectCast(rg, Reglas.Accesos).GetAll2(Me.tsTxtFecha.Text.ValorNumericoPorDefecto(0))
    End Function

    Protected Overrides Function Buscar(ByVal rg As Reglas.Base, ByVal bus As Entidades.Buscar) As DataTable
        ' This takes the same months value as GetAll, so searches and the full list use the same
        ' span.
        Return DirectCast(rg, Reglas.Accesos).Buscar2(bus, Me.tsTxtFecha.Text.ValorNumericoPorDefecto(0))
    End Function

#Region "Configuracion Menu"

    Private Sub ArmaMenu()
        Me.tsbNuevo.Text = "&Ingreso"
        Me.tsbEditar.Text = "&Salida"
        Me.tsbImprimir.Text = "Im&primir"

        Me.tsLblFecha = New System.Windows.Forms.ToolStripLabel()
        Me.tsLblFecha.Text = "Meses"
        Me.tsLblFecha.Name = "tsLblFecha"
        Me.tsLblFecha.Size = New System.Drawing.Size(140, 25)

        ' The label goes at index 8 and the text box at index 9, directly after it. Insert throws
        ' if the toolbar has fewer than 8 items at this point.
        Me.tstBarra.Items.Insert(8, tsLblFecha)

        Me.tsTxtFecha = New System.Windows.Forms.ToolStripTextBox()
        ' The initial number of months comes from Publicos.AccesosMesesDeConsulta. The user can
        ' then change it.
        Me.tsTxtFecha.Text = Publicos.AccesosMesesDeConsulta.ToString()
        Me.tsTxtFecha.Name = "tsTxtFecha"
        Me.tsTxtFecha.Size = New System.Drawing.Size(40, 25)
        Me.tstBarra.Items.Insert(9, Me.tsTxtFecha)
    End Sub

    Friend WithEvents tsLblFecha As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsTxtFecha As System.Windows.Forms.ToolStripTextBox
    Private Sub tsTxtFecha_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tsTxtFecha.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            ' Enter calls the parameterless Buscar. The overrides above read the months box at
            ' that moment, so the new value is used.
            Buscar()
        End If
    End Sub

#End Region

End Class
End Namespace
