' Lists boat records in a grid and opens an edit form for them, on top of the inherited
' maintenance screen. Each override fills one hook of that screen: GetReglas supplies the boat
' client, FormatearGrilla lays out the grid columns, and GetDetalle picks the detail form for the
' requested state. For an update, GetDetalle calls GetEntidad, which reads the key from the grid's
' active row and reloads the full record through the client before the form receives it. The
' column layout and the key lookup both depend on the IdEmbarcacion column, which is hidden but
' must stay in the grid data.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.Win
Imports Brivitia.Win.Ayudante

Public Class EmbarcacionesABM
    Inherits BaseABM2

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Hiding the print button after MyBase.OnLoad means this is the last visibility setting
    ''' applied during load, so it overrides whatever the base setup or Load handlers gave the
    ''' button.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.BotonImprimir.Visible = False
    End Sub

    ''' <summary>
    ''' Only StateForm.Actualizar edits an existing boat. Every other state gets a blank
    ''' Embarcacion, so a new record starts empty rather than copying the selected row.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        Dim frmdetalle As BaseDetalle

        If estado = StateForm.Actualizar Then
            ' The cast relies on GetEntidad returning an Embarcacion, which the override below
            ' does. With no active row, GetEntidad fails before the form is built.
            frmdetalle = New EmbarcacionesDetalle(CType(Me.GetEntidad(), Brivitia.CysaBex.Entidades.Embarcacion))
        Else
            frmdetalle = New EmbarcacionesDetalle(New Brivitia.CysaBex.Entidades.Embarcacion())
        End If

        Return frmdetalle
    End Function

    ''' <summary>
    ''' Returns a new client instance on each call rather than keeping one in a field.
    ''' </summary>
    Protected Overrides Function GetReglas() As Brivitia.CysaBex.Cliente.BaseCliente
        Return New Brivitia.CysaBex.Cliente.Embarcaciones()
    End Function

    Protected Overrides Function GetEntidad() As Entidad
        ' The base result is not used, because this override builds its own entity from the grid.
        MyBase.GetEntidad()
        Dim oEmbarcacion As New Embarcacion

        ' Needs an active row in the grid, and takes the boat key from that row.
        With Me.dgvDatos.ActiveRow
            ' The cell value is turned into text and parsed as Long. A non-numeric value makes
            ' Long.Parse throw FormatException, and a Nothing value fails on ToString before that.
            ' FormatearGrilla hides this column, but it still carries the key.
            oEmbarcacion.IdEmbarcacion = Long.Parse(.Cells(Embarcacion.Columnas.IdEmbarcacion.ToString).Value.ToString)
        End With

        ' Reloads the whole boat by key through the client and replaces the one-field object. The
        ' detail form therefore gets the record as the client returns it, not values copied from
        ' grid cells.
        oEmbarcacion = New Brivitia.CysaBex.Cliente.Embarcaciones().GetUno(oEmbarcacion.IdEmbarcacion)

        Return oEmbarcacion
    End Function

    Protected Overrides Sub FormatearGrilla()
        ' With fixed headers enabled, the Header.Fixed flags set on the Código and Nombre columns
        ' below keep those two columns in view while the grid scrolls sideways.
        Me.dgvDatos.DisplayLayout.UseFixedHeaders = True
        With CType(Me.dgvDatos.DisplayLayout.Bands(0), Infragistics.Win.UltraWinGrid.UltraGridBand)
            ' col starts at 0, and the same variable is handed to every FormatearColumna call in
            ' the order the columns are listed here.
            Dim col As Integer = 0

            ' Each call passes the column, its caption, col, a width and an alignment. Some calls
            ' also pass a flag and a .NET format string for display.
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.CodigoEmbarcacion.ToString), "Código", col, 80, Infragistics.Win.HAlign.Center).Header.Fixed = True
            ' The column is hidden rather than removed, so GetEntidad can still read the key from
            ' the active row's cells.
            .Columns(Embarcacion.Columnas.IdEmbarcacion.ToString).Hidden = True
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString), "Nombre", col, 200, Infragistics.Win.HAlign.Left).Header.Fixed = True
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.NombreCategoriaEmbarcacion.ToString), "Categoría", col, 100, Infragistics.Win.HAlign.Left)
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.Matricula.ToString), "Matrícula", col, 100, Infragistics.Win.HAlign.Left)
            ' This key comes from Brivitia.Entidades.Nave rather than from the boat's column list,
            ' yet it must also exist in the grid's data for the lookup to find it.
            Grilla.FormatearColumna(.Columns(Brivitia.Entidades.Nave.Columnas.NombreNave.ToString), "Nave", col, 80, Infragistics.Win.HAlign.Center)
            .Columns(Embarcacion.Columnas.IdMarcaEmbarcacion.ToString).Hidden = True
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.NombreMarcaEmbarcacion.ToString), "Marca", col, 200, Infragistics.Win.HAlign.Left)
            .Columns(Embarcacion.Columnas.IdModeloEmbarcacion.ToString).Hidden = True
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.NombreModeloEmbarcacion.ToString), "Modelo", col, 200, Infragistics.Win.HAlign.Left)
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.Color.ToString), "Color", col, 100, Infragistics.Win.HAlign.Left)
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.Anio.ToString), "Año", col, 40, Infragistics.Win.HAlign.Center)
            ' "N2" shows the number with two decimals and culture-specific group separators, so
            ' 12.5 appears as 12.50.
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.Eslora.ToString), "Eslora", col, 50, Infragistics.Win.HAlign.Center, False, "N2")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.Manga.ToString), "Manga", col, 50, Infragistics.Win.HAlign.Center, False, "N2")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.Puntal.ToString), "Puntal", col, 50, Infragistics.Win.HAlign.Center, False, "N2")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.AlturaTotal.ToString), "Altura T", col, 50, Infragistics.Win.HAlign.Center, False, "N2")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.ImporteAdicionalEslora.ToString), "Ad. Eslora", col, 60, Infragistics.Win.HAlign.Center, False, "N2")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString), "Ad. Alt.T.", col, 60, Infragistics.Win.HAlign.Center, False, "N2")
            ' "N4" shows four decimals, so 0.15 appears as 0.1500.
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.PorcDescExpensas.ToString), "% D.Exp.", col, 70, Infragistics.Win.HAlign.Center, False, "N4")
            ' In the custom numeric format "0000/00" the slash is a literal. Digits fill from the
            ' right with zero padding, so 202403 appears as 2024/03 and 5 as 0000/05.
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.PeriodoDesdeDescExpensas.ToString), "Desc.Exp.D", col, 70, Infragistics.Win.HAlign.Right, False, "0000/00")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.PeriodoHastaDescExpensas.ToString), "Desc.Exp.H", col, 70, Infragistics.Win.HAlign.Right, False, "0000/00")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.PorcDescAlquiler.ToString), "% D.Alq.", col, 70, Infragistics.Win.HAlign.Center, False, "N4")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.PeriodoDesdeDescAlquiler.ToString), "Desc.Alq.D", col, 70, Infragistics.Win.HAlign.Right, False, "0000/00")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.PeriodoHastaDescAlquiler.ToString), "Desc.Alq.H", col, 70, Infragistics.Win.HAlign.Right, False, "0000/00")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.ImporteAlquiler.ToString), "$.Alq.", col, 70, Infragistics.Win.HAlign.Center, False, "N4")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.ValorTotalEnDolares.ToString), "Valor Total U$D.", col, 70, Infragistics.Win.HAlign.Center, False, "N4")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.PeriodoDesdeImpAlquiler.ToString), "$.Alq.D", col, 70, Infragistics.Win.HAlign.Right, False, "0000/00")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.PeriodoHastaImpAlquiler.ToString), "$.Alq.H", col, 70, Infragistics.Win.HAlign.Right, False, "0000/00")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.PorcDescExtra.ToString), "% D.Ext.", col, 70, Infragistics.Win.HAlign.Center, False, "N4")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.PeriodoDesdeDescExtra.ToString), "Desc.Ext.D", col, 70, Infragistics.Win.HAlign.Right, False, "0000/00")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.PeriodoHastaDescExtra.ToString), "Desc.Ext.H", col, 70, Infragistics.Win.HAlign.Right, False, "0000/00")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.NumeroSerieCasco.ToString), "Nro. Serie Casco", col, 150, Infragistics.Win.HAlign.Left)
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.Observacion.ToString), "Observación", col, 200, Infragistics.Win.HAlign.Left)
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.KilosEnSeco.ToString), "Kilos", col, 70, Infragistics.Win.HAlign.Center)
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.Situacion.ToString), "Situación", col, 100, Infragistics.Win.HAlign.Left)
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.UtilizaCamaDeCortesia.ToString), "Utiliza Cortesia", col, 70, Infragistics.Win.HAlign.Right)
            ' "dd/MM/yyyy" shows a two-digit day, a two-digit month and a four-digit year,
            ' separated by the culture's date separator.
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.FechaRecepcion.ToString), "Recepción", col, 80, Infragistics.Win.HAlign.Right, False, "dd/MM/yyyy")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.FechaRetiro.ToString), "Retiro", col, 80, Infragistics.Win.HAlign.Right, False, "dd/MM/yyyy")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.EnMantenimiento.ToString), "En Mantenimiento", col, 70, Infragistics.Win.HAlign.Right)
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.Estado.ToString), "Estado", col, 100, Infragistics.Win.HAlign.Left)
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.FechaAlta.ToString), "Alta", col, 70, Infragistics.Win.HAlign.Right, False, "dd/MM/yyyy")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.Activo.ToString), "Activo", col, 40, Infragistics.Win.HAlign.Left)

            ' These keys come from EmbarcacionMotor's column list, so the grid's data must carry
            ' motor columns alongside the boat's own.
            Grilla.FormatearColumna(.Columns(EmbarcacionMotor.Columnas.NombreMarcaMotor.ToString), "Motor Principal", col, 200, Infragistics.Win.HAlign.Left)
            Grilla.FormatearColumna(.Columns(EmbarcacionMotor.Columnas.PotenciaMotor.ToString), "Potencia", col, 80, Infragistics.Win.HAlign.Center)
            Grilla.FormatearColumna(.Columns(EmbarcacionMotor.Columnas.NumeroSerieMotor.ToString), "Nro. Serie", col, 130, Infragistics.Win.HAlign.Left)

            ' Datos del Responsable de Cargos
            .Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString).Hidden = True
            Grilla.FormatearColumna(.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString), "Cod.Resp. Cargos", col, 80, Infragistics.Win.HAlign.Center)
            ' These keys are string literals rather than enum names, so they must match the data
            ' source's column names exactly. If a name changes there, it must change here too.
            ' "NombreCliente" and "CorreoElectronico" are also used by the inline filter at the
            ' end.
            Grilla.FormatearColumna(.Columns("NombreCliente"), "Responsable Cargos", col, 200, Infragistics.Win.HAlign.Left)
            Grilla.FormatearColumna(.Columns("Telefono"), "Teléfono", col, 120, Infragistics.Win.HAlign.Left)
            Grilla.FormatearColumna(.Columns("Celular"), "Celular", col, 120, Infragistics.Win.HAlign.Left)
            Grilla.FormatearColumna(.Columns("CorreoElectronico"), "Correo Electrónico", col, 150, Infragistics.Win.HAlign.Left)
            Grilla.FormatearColumna(.Columns("NombreCategoria"), "Categoría Resp. Cargos", col, 120, Infragistics.Win.HAlign.Left)

            ' Datos del Seguro
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.FechaVtoMatricTramite.ToString), "F. Vto. Matric. Tramite", col, 80, Infragistics.Win.HAlign.Right, False, "dd/MM/yyyy")
            ' Like the other date columns, these expiry dates use "dd/MM/yyyy", so they line up in
            ' format with Recepción, Retiro and Alta.
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.FechaVtoElemSeguridad.ToString), "F. Vto. Elem. Seguridad", col, 80, Infragistics.Win.HAlign.Right, False, "dd/MM/yyyy")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.FechaVtoPoliza.ToString), "F. Vto. Poliza", col, 80, Infragistics.Win.HAlign.Right, False, "dd/MM/yyyy")
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.DatosSeguro.ToString), "Datos Seguro", col, 100, Infragistics.Win.HAlign.Left)
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.BotadoRestringidoPrefectura.ToString), "Restringido Prefectura", col, 80, Infragistics.Win.HAlign.Right)
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.ImporteAsegurado.ToString), "Importe Asegurado", col, 80, Infragistics.Win.HAlign.Center)
            ' The currency name is shown next to the insured amount, while the next line hides its
            ' Id column, which stays available in the row data.
            Grilla.FormatearColumna(.Columns("NombreMoneda"), "Importe Asegurado Moneda", col, 75, Infragistics.Win.HAlign.Center)
            .Columns(Embarcacion.Columnas.IdMonedaImporteAsegurado.ToString).Hidden = True
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.PeriodoContrato.ToString), "Requiere Periodo de Contrato", col, 80, Infragistics.Win.HAlign.Right)
            ' The contract period columns pass no format string, unlike the discount periods above
            ' that use "0000/00", so they display with the grid's default formatting.
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.PeriodoContratoDesde.ToString), "Periodo Contrato Desde", col, 100, Infragistics.Win.HAlign.Right)
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.PeriodoContratoHasta.ToString), "Periodo Contrato Hasta", col, 100, Infragistics.Win.HAlign.Right)
            ' The four quotation columns, like the insured amount, pass no format string. Unlike
            ' the N2 and N4 columns above, they show with default formatting.
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.CotizacionSeguroCasco.ToString), "Cotización Seguro Casco", col, 80, Infragistics.Win.HAlign.Center)
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.CotizacionSeguroMotor.ToString), "Cotización Seguro Motor", col, 80, Infragistics.Win.HAlign.Center)
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.CotizacionSeguroOtros.ToString), "Cotización Seguro Otros", col, 80, Infragistics.Win.HAlign.Center)
            Grilla.FormatearColumna(.Columns(Embarcacion.Columnas.CotizacionSeguroTotal.ToString), "Cotización Seguro Total", col, 80, Infragistics.Win.HAlign.Center)

            ' Filtro en linea
            Grilla.AgregarFiltroEnLinea(dgvDatos, {Embarcacion.Columnas.NombreEmbarcacion.ToString, "NombreCliente", "CorreoElectronico"})
        End With
    End Sub
End Class
