' Builds and prints a monthly summary of issued member receipts grouped by member category,
' optionally restricted to one collector and to paid receipts only. Consultar validates the
' collector filter and calls CargaGrillaDetalle. That method fetches per-category counts and
' totals plus the category catalogue from CuentasCorrientesSocios, redistributes the value of each
' category's extra charges, and binds one DataTable holding three stacked blocks to dgvDetalle.
' Imprimir later reads that same bound table back from the grid and hands it to the report viewer,
' so a query must run before printing has anything to show. Refrescar, also reached through F5,
' resets the filters and empties the bound table without rebinding it.
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas
Imports System.Windows.Forms

Public Class InfResumenRecibosEmitSocios

    ''' <summary>
    ''' Created in OnLoad and used there to fill the collector combo; it is kept for the form's
    ''' lifetime.
    ''' </summary>
    Private _publicos As Publicos

#Region "Metodos del Formulario"

    ''' <summary>
    ''' Fills cmbCobrador after the base load so the collector list is ready before the user can
    ''' query; a failure is shown as a message and the form still opens.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicos = New Publicos
            _publicos.CargaComboEmpleados(cmbCobrador, Brivitia.Entidades.Publicos.TiposEmpleados.Cobrador, "", False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' F5 reuses the toolbar refresh handler, so both paths reset the filters and update the record
    ''' counter identically.
    ''' </summary>
    Private Sub InfResumenRecibosEmitSocios_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.F5
                tsbRefrescar_Click(tsbRefrescar, New EventArgs)
        End Select
    End Sub

#End Region

#Region "Manejo de la Barra de Botones"

    ''' <summary>
    ''' Resets the filters and clears the grid's rows, then rewrites the status counter from the
    ''' grid's current row count; the wait cursor is restored in Finally even if the reset throws.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
            tssRegistros.Text = dgvDetalle.Rows.Count.ToString & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Prints what the grid currently shows, not a fresh query: it casts the grid's DataSource back
    ''' to the DataTable built by CargaGrillaDetalle and passes it with three report parameters to
    ''' VisorReportes. With no rows nothing happens.
    ''' </summary>
    Private Sub tsbImprimir_Click(sender As Object, e As EventArgs) Handles tsbImprimir.Click
        Try

            If dgvDetalle.RowCount = 0 Then
                Exit Sub
            End If

            Dim nombreFiltros As String = String.Empty
            Cursor = Cursors.WaitCursor

            ' The period part is always present, so every later filter is prefixed with the
            ' separator; a collector filter turns the text into the period, " - ", then "Cobrador:
            ' " plus the selected value.
            nombreFiltros = "Período: " + dtpPeriodo.Value.ToString("MM/yyyy")

            ' Uses the combo's Enabled state, which chbCobrador_CheckedChanged keeps in step with
            ' the checkbox, to decide whether the collector filter is active; the selected value,
            ' not the display text, is what gets printed.
            If cmbCobrador.Enabled Then
                If nombreFiltros.Length > 0 Then
                    nombreFiltros &= " - "
                End If
                nombreFiltros &= "Cobrador: " + cmbCobrador.SelectedValue.ToString()
            End If

            If chkVerSoloCobrados.Checked Then
                If nombreFiltros.Length > 0 Then
                    nombreFiltros &= " - "
                End If

                nombreFiltros &= "Ver Solo los Cobrados"
            End If

            ' This cast succeeds only because CargaGrillaDetalle binds a DataTable; binding any
            ' other kind of source would make it throw and end up in the message box.
            Dim dt As DataTable = CType(dgvDetalle.DataSource, DataTable)

            Dim repParameters As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

            repParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))

            repParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreSucursal", Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre))

            repParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Filtros", nombreFiltros))

            ' The report is looked up by this embedded resource name and the table is bound under
            ' the dataset name given second, so renaming either side requires changing both.
            Dim visor As New VisorReportes("Brivitia.SiClub.Win.InfResumenRecibosEmitSocios.rdlc", _
                                                            "DataSetSocios_InfResumenRecibosEmitSocios", dt, repParameters, True) With {.Text = Me.Text, .WindowState = FormWindowState.Maximized}
            visor.Show()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

#End Region

#Region "Grilla Detalle"

    ''' <summary>
    ''' Runs the query. When the collector checkbox is ticked a collector must be chosen first;
    ''' otherwise focus moves to the combo and nothing is loaded. Exceptions rethrown by
    ''' CargaGrillaDetalle land here, where the counter is reset to zero and the message is shown.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try

            If chbCobrador.Checked And cmbCobrador.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: Activo el filtro de Cobrador, Debe seleccionar uno.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbCobrador.Focus()
                Exit Sub
            End If

            Cursor = Cursors.WaitCursor
            CargaGrillaDetalle()

            If dgvDetalle.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Keeps cmbCobrador enabled exactly while the checkbox is ticked; CargaGrillaDetalle and the
    ''' print filter text both test Enabled rather than the checkbox.
    ''' </summary>
    Private Sub chbCobrador_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbCobrador.CheckedChanged
        If chbCobrador.Checked Then
            Me.cmbCobrador.Enabled = True
        Else
            Me.cmbCobrador.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the period to the current month and unticks the collector filter, which through
    ''' CheckedChanged disables the combo. The bound table is emptied in place, keeping its columns
    ''' and binding, so Imprimir then sees zero rows and exits.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()

        dtpPeriodo.Value = Date.Now
        chbCobrador.Checked = False

        If dgvDetalle.DataSource IsNot Nothing Then
            Dim dtDetalle As DataTable = CType(dgvDetalle.DataSource, DataTable)
            dtDetalle.Rows.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Builds the grid table in three blocks separated by blank rows. Block one has one row per
    ''' queried category with its count, total and the value of its extras, then a TOTAL row. Block
    ''' two moves each extra's value out of the owning category into the extra category, lists every
    ''' category with a count above zero and adds another TOTAL. Block three sums block-two totals
    ''' into fixed groups of category ids, and its TOTAL also goes to txtSaldo.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Dim _ctrSocios As New CuentasCorrientesSocios
        Dim periodo As Date = Date.MinValue

        Try
            periodo = dtpPeriodo.Value

            'Armé el periodo como en formato AAAAMM
            Dim vPeriodo As Integer = periodo.Year
            vPeriodo *= 100
            vPeriodo += periodo.Month

            Dim Cobrador As String = ""
            Dim VerSoloCobrados As Boolean = False

            ' An empty string means no collector filter; VerSoloCobrados carries the paid-only
            ' checkbox.
            If cmbCobrador.Enabled Then Cobrador = cmbCobrador.SelectedValue.ToString()
            If chkVerSoloCobrados.Checked Then VerSoloCobrados = True

            Dim ResumenRecibos As DataTable

            ResumenRecibos = _ctrSocios.GetResumenRecibosEmitidos(vPeriodo, Cobrador, VerSoloCobrados)

            Dim CategoriasTable As DataTable
            Dim SectorTable As DataTable
            Dim FilaSector As DataRow
            Dim SumaImportes As Decimal = 0, SumaCuotas As Integer = 0
            SectorTable = CrearDT()
            Dim ValorParcial As Decimal
            Dim ExtraGas As Decimal, ExtraGolf As Decimal, ExtraAtle As Decimal, ExtraComi As Decimal
            Dim ValorTenis As Decimal, ValorGolf As Decimal, ValorComi As Decimal, ValorGas As Decimal
            Dim ValorAtiOtro As Decimal, ValorAtle As Decimal, ValorPaleta As Decimal, ValorHockey As Decimal, ValorFutbol As Decimal
            ' All lookup arrays are indexed directly by category id, so ids must lie between 0 and
            ' 200; a larger id throws IndexOutOfRange, which the Catch below clears and rethrows.
            ' Index 0 of the second dimension is unused: in totales column 1 holds the count and
            ' column 2 the amount, and in idCatPrinc columns 1 to 3 hold up to three extra
            ' category ids, 0 meaning none.
            Dim categorias(200) As String
            Dim importes(200) As Decimal
            Dim totales(200, 2) As Decimal
            Dim idCatPrinc(200, 3) As Integer

            CategoriasTable = _ctrSocios.GetListaCategorias()

            'Cargo los Array's con los datos de las categorias existentes
            Dim idCat As Integer
            ' Loads the name, quota amount and extra ids of every category. A null extra id
            ' converts to an empty string and is skipped, leaving 0 in idCatPrinc.
            For Each CatRow As DataRow In CategoriasTable.Rows
                'Aca cargo los datos de las categorias
                idCat = Integer.Parse(CatRow.Item("idCategoriaSocio").ToString())
                categorias(idCat) = CatRow.Item("NombreCategoriaSocio").ToString()
                importes(idCat) = Decimal.Parse(CatRow.Item("ImporteCuota").ToString())

                If CatRow.Item("IdCategoriaExtra1").ToString() <> "" Then idCatPrinc(idCat, 1) = Integer.Parse(CatRow.Item("IdCategoriaExtra1").ToString())
                If CatRow.Item("IdCategoriaExtra2").ToString() <> "" Then idCatPrinc(idCat, 2) = Integer.Parse(CatRow.Item("IdCategoriaExtra2").ToString())
                If CatRow.Item("IdCategoriaExtra3").ToString() <> "" Then idCatPrinc(idCat, 3) = Integer.Parse(CatRow.Item("IdCategoriaExtra3").ToString())

            Next

            'Comienzo a cargar los datos de ResumenRecibos en SectorTable
            Dim FilaResumen As DataRow

            'En esta 1ra instancia cargo los datos que "conozco" en SectorTable
            ' (Total y Cantidad).
            For Each categoria As DataRow In ResumenRecibos.Rows
                ' First block. totales is also seeded here with each queried category's count and
                ' total; the redistribution loop after the first TOTAL depends on these values.
                FilaSector = SectorTable.NewRow

                FilaSector.Item("idCategoria") = Integer.Parse(categoria.Item("idCategoria").ToString())
                FilaSector.Item("NombreCategoria") = categoria.Item("NombreCategoriaSocio").ToString()
                FilaSector.Item("Cantidad") = Integer.Parse(categoria.Item("Cantidad").ToString())
                SumaCuotas += Integer.Parse(categoria.Item("Cantidad").ToString())
                FilaSector.Item("total") = categoria.Item("total").ToString()
                SumaImportes = SumaImportes + Decimal.Parse(categoria.Item("total").ToString())

                idCat = Integer.Parse(categoria.Item("idCategoria").ToString())
                totales(idCat, 1) = Integer.Parse(categoria.Item("Cantidad").ToString())
                totales(idCat, 2) = Decimal.Parse(categoria.Item("Total").ToString())

                ExtraAtle = 0
                ExtraComi = 0
                ExtraGas = 0
                ExtraGolf = 0

                ' The value of an extra is its own quota amount times the owning category's count.
                ' For example, 10 quotas in a category whose first extra has an ImporteCuota of
                ' 500 give 5000, which is added to whichever of Gas, Golf, Atle or Comi the
                ' extra's id falls into; an extra id outside those lists still sets Valor1 but
                ' adds to no column.
                If idCatPrinc(idCat, 1) > 0 Then
                    ValorParcial = importes(idCatPrinc(idCat, 1))
                    FilaSector.Item("Valor1") = Integer.Parse(idCatPrinc(idCat, 1).ToString())

                    ValorParcial = totales(idCat, 1) * ValorParcial

                    Select Case idCatPrinc(idCat, 1)
                        Case 27, 31
                            ExtraGas += ValorParcial
                        Case 28, 33, 34
                            ExtraGolf += ValorParcial
                        Case 35, 36
                            ExtraAtle += ValorParcial
                        Case 29, 30, 32
                            ExtraComi += ValorParcial

                    End Select
                End If

                ' Same calculation for the second and third extra slots, accumulating into the
                ' same four sums, so a category with two extras in one group shows their combined
                ' value.
                If idCatPrinc(idCat, 2) > 0 Then
                    ValorParcial = importes(idCatPrinc(idCat, 2))
                    FilaSector.Item("Valor2") = Integer.Parse(idCatPrinc(idCat, 2).ToString())

                    ValorParcial = totales(idCat, 1) * ValorParcial

                    Select Case idCatPrinc(idCat, 2)
                        Case 27, 31
                            ExtraGas += ValorParcial
                        Case 28, 33, 34
                            ExtraGolf += ValorParcial
                        Case 35, 36
                            ExtraAtle += ValorParcial
                        Case 29, 30, 32
                            ExtraComi += ValorParcial
                    End Select
                End If

                If idCatPrinc(idCat, 3) > 0 Then
                    ValorParcial = importes(idCatPrinc(idCat, 3))
                    FilaSector.Item("Valor3") = Integer.Parse(idCatPrinc(idCat, 3).ToString())

                    ValorParcial = totales(idCat, 1) * ValorParcial

                    Select Case idCatPrinc(idCat, 3)
                        Case 27, 31
                            ExtraGas += ValorParcial
                        Case 28, 33, 34
                            ExtraGolf += ValorParcial
                        Case 35, 36
                            ExtraAtle += ValorParcial
                        Case 29, 30, 32
                            ExtraComi += ValorParcial
                    End Select
                End If

                ' Columns are set only for positive sums, so categories without extras leave them
                ' null rather than zero.
                If ExtraGas > 0 Then
                    FilaSector.Item("Gas") = ExtraGas
                End If
                If ExtraGolf > 0 Then
                    FilaSector.Item("Golf") = ExtraGolf
                End If
                If ExtraAtle > 0 Then
                    FilaSector.Item("Atle") = ExtraAtle
                End If
                If ExtraComi > 0 Then
                    FilaSector.Item("Comi") = ExtraComi
                End If

                SectorTable.Rows.Add(FilaSector)
            Next

            'Comienzo a sumar los valores de las categorias primarias.
            FilaSector = SectorTable.NewRow
            ' This TOTAL adds the counts and totals exactly as the query returned them, before any
            ' redistribution.
            FilaSector.Item("NombreCategoria") = "TOTAL"
            FilaSector.Item("Cantidad") = SumaCuotas
            FilaSector.Item("total") = SumaImportes
            SectorTable.Rows.Add(FilaSector)

            ' For each category with quotas, each extra's value is subtracted from the category's
            ' amount and added to the extra category's amount, and the category's count is added
            ' to the extra's count. Continuing the example, the owner's total drops by 5000 while
            ' the extra category gains 5000 and 10 places. Ids are visited in ascending order, so
            ' an extra with a higher id than its owner is examined after it has received these
            ' amounts.
            For i As Integer = 1 To 200

                If totales(i, 1) > 0 Then
                    If idCatPrinc(i, 1) > 0 Then
                        ' Primero "calculo" el valor (ValorParcial) por cada categoria
                        ValorParcial = importes(idCatPrinc(i, 1))
                        ValorParcial = totales(i, 1) * ValorParcial

                        'Despues resto a la columna total respectiva
                        ' (total) el valor adicional por extra (ValorParcial).
                        totales(i, 2) -= ValorParcial

                        'Las tres lineas adicionales me sirven
                        ' esencialmente para calcular la cantidad
                        ' de plazas con extra.

                        'Por ej:
                        'Al calcular los totales parciales, me encontraba con 
                        ' que si tenia un grupo de 10 integrantes, donde 5 eran 
                        ' de la misma familia... el resultado de las primeras 
                        ' Cantidades estaban correctas (por ej 3 Cat.Primarias 
                        ' y 2 Cat.Extras), pero Cant.Extras es 2 y no 5 como
                        ' deberia ser.
                        totales(idCatPrinc(i, 1), 2) = totales(idCatPrinc(i, 1), 2) + ValorParcial
                        totales(idCatPrinc(i, 1), 1) += totales(i, 1) ' (no uso ValorParcial porque solo me interesa sumar cant. plazas con Extras.
                    End If

                    If idCatPrinc(i, 2) > 0 Then
                        ValorParcial = importes(idCatPrinc(i, 2))
                        ValorParcial = totales(i, 1) * ValorParcial
                        'Despues resto a la columna total respectiva
                        ' (total) el valor adicional por extra (ValorParcial).
                        totales(i, 2) -= ValorParcial

                        totales(idCatPrinc(i, 2), 2) = totales(idCatPrinc(i, 2), 2) + ValorParcial
                        totales(idCatPrinc(i, 2), 1) += totales(i, 1) ' (no uso ValorParcial porque solo me interesa sumar cant. plazas con Extras.
                    End If

                    If idCatPrinc(i, 3) > 0 Then
                        ValorParcial = importes(idCatPrinc(i, 3))
                        ValorParcial = totales(i, 1) * ValorParcial
                        'Despues resto a la columna total respectiva
                        ' (total) el valor adicional por extra (ValorParcial).
                        totales(i, 2) -= ValorParcial

                        totales(idCatPrinc(i, 3), 2) = totales(idCatPrinc(i, 3), 2) + ValorParcial
                        totales(idCatPrinc(i, 3), 1) += totales(i, 1) ' (no uso ValorParcial porque solo me interesa sumar cant. plazas con Extras.
                    End If
                End If

            Next

            ' Blank row separating the first block from the second.
            FilaSector = SectorTable.NewRow
            SectorTable.Rows.Add(FilaSector)

            'Con este calculo obtengo los importes parciales de cada categoria 
            ' a partir de los datos obtenidos del cliente.
            'Esta 2da carga la uso para poder sumar los totales de cada categoria
            ' sin tener en cuenta el fee adicional que -estos totales- ya lo
            ' hubieran cargado previamente las categorias en cuestion.
            SumaImportes = 0
            ' Lists every id whose count ended above zero, which includes extra categories that
            ' appear only because counts were moved into them. Count and total are written from
            ' the arrays as strings, the total formatted to two decimals.
            For i As Integer = 1 To 200

                If totales(i, 1) > 0 Then
                    FilaSector = SectorTable.NewRow

                    FilaSector.Item("idCategoria") = i
                    FilaSector.Item("NombreCategoria") = categorias(i)
                    FilaSector.Item("Cantidad") = totales(i, 1).ToString()
                    FilaSector.Item("total") = totales(i, 2).ToString("#,##0.00")
                    ' Each move above subtracts and adds the same amount, so this sum
                    ' redistributes the block-one amounts among categories rather than adding new
                    ' value.
                    SumaImportes = SumaImportes + totales(i, 2)

                    SectorTable.Rows.Add(FilaSector)

                    ' Assigns each category's redistributed amount to one group by id. Ids in the
                    ' first Case, and any id not listed at all, contribute to no group and are
                    ' therefore left out of the group TOTAL and txtSaldo.
                    Select Case i
                        Case 4, 6, 12, 14, 15, 16, 17, 18, 26, 37, 38, 39, 95
                            '' SI POR ALGUN MOTIVO, CAMBIAN LOS IMPORTES DE UNA CUOTA ESPECIFICA,
                            '' O SE DESACTIVA (O SE CREA UNA CAT ESPECIAL), DEBERE AGREGARLA 
                            '' O SACARLA DE ACA...

                        Case 1, 2, 3, 29, 30, 32, 40, 41, 42, 93, 96
                            ValorComi += totales(i, 2)

                        Case 27, 31
                            ValorGas += totales(i, 2)

                        Case 5, 7, 8, 97
                            ValorTenis += totales(i, 2)

                        Case 9, 10, 11, 13, 19, 25, 94, 98
                            ValorGolf += totales(i, 2)

                        Case 28, 33, 34
                            ValorAtiOtro += totales(i, 2)

                        Case 35, 36
                            ValorAtle += totales(i, 2)

                        Case 24
                            ValorPaleta += totales(i, 2)

                        Case 22, 23
                            ValorHockey += totales(i, 2)

                        Case 20, 21
                            ValorFutbol += totales(i, 2)

                    End Select
                End If

            Next

            ' TOTAL for the second block; only the amount is set, so Cantidad stays null.
            FilaSector = SectorTable.NewRow
            FilaSector.Item("NombreCategoria") = "TOTAL"
            FilaSector.Item("total") = SumaImportes
            SectorTable.Rows.Add(FilaSector)

            FilaSector = SectorTable.NewRow
            SectorTable.Rows.Add(FilaSector)

            'Ahora muestro los valores agrupados.

            FilaSector = SectorTable.NewRow
            ' Third block: one row per group in fixed order, shown even when the group's sum is
            ' zero.
            FilaSector.Item("NombreCategoria") = "Comision Directiva"
            FilaSector.Item("total") = ValorComi
            SectorTable.Rows.Add(FilaSector)

            FilaSector = SectorTable.NewRow
            FilaSector.Item("NombreCategoria") = "Gas"
            FilaSector.Item("total") = ValorGas
            SectorTable.Rows.Add(FilaSector)

            FilaSector = SectorTable.NewRow
            FilaSector.Item("NombreCategoria") = "Tenis"
            FilaSector.Item("total") = ValorTenis
            SectorTable.Rows.Add(FilaSector)

            FilaSector = SectorTable.NewRow
            FilaSector.Item("NombreCategoria") = "Golf"
            FilaSector.Item("total") = ValorGolf
            SectorTable.Rows.Add(FilaSector)

            FilaSector = SectorTable.NewRow
            FilaSector.Item("NombreCategoria") = "Adicional Golf"
            FilaSector.Item("total") = ValorAtiOtro
            SectorTable.Rows.Add(FilaSector)

            FilaSector = SectorTable.NewRow
            FilaSector.Item("NombreCategoria") = "Pro-obra Atletica"
            FilaSector.Item("total") = ValorAtle
            SectorTable.Rows.Add(FilaSector)

            FilaSector = SectorTable.NewRow
            FilaSector.Item("NombreCategoria") = "Paleta"
            FilaSector.Item("total") = ValorPaleta
            SectorTable.Rows.Add(FilaSector)

            FilaSector = SectorTable.NewRow
            FilaSector.Item("NombreCategoria") = "Hockey"
            FilaSector.Item("total") = ValorHockey
            SectorTable.Rows.Add(FilaSector)

            FilaSector = SectorTable.NewRow
            FilaSector.Item("NombreCategoria") = "Futbol"
            FilaSector.Item("total") = ValorFutbol
            SectorTable.Rows.Add(FilaSector)

            ' Reuses ValorParcial as the sum of the nine groups; it becomes the final TOTAL row
            ' and the text in txtSaldo.
            ValorParcial = ValorComi + ValorGas + ValorTenis + ValorGolf _
                            + ValorAtiOtro + ValorAtle + ValorPaleta + ValorHockey + ValorFutbol

            FilaSector = SectorTable.NewRow
            FilaSector.Item("NombreCategoria") = "TOTAL"
            FilaSector.Item("total") = ValorParcial
            SectorTable.Rows.Add(FilaSector)

            ' Binding happens only after all rows are built, so a failure part-way leaves the grid
            ' unbound through the Catch below rather than half filled.
            dgvDetalle.DataSource = SectorTable

            txtSaldo.Text = ValorParcial.ToString("#,##0.00")
            ' The record count includes TOTAL and blank separator rows, not only category rows.
            tssRegistros.Text = dgvDetalle.RowCount.ToString("#,##0") & " Registros"
        Catch ex As Exception
            ' The grid and total box are cleared and the error is passed on to the caller, which
            ' reports it.
            dgvDetalle.DataSource = Nothing
            txtSaldo.Text = String.Empty
            Throw
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Schema shared by all three blocks; each block sets only some columns, and Valor1 to Valor3
    ''' and the four extra columns are filled only in block one. Lookups elsewhere use other letter
    ''' cases, such as "total" and "Valor1", which DataTable resolves case-insensitively.
    ''' </summary>
    Private Function CrearDT() As DataTable
        Dim SectorTable As New DataTable
        SectorTable.Columns.Add("idCategoria", Type.GetType("System.Int32"))
        SectorTable.Columns.Add("NombreCategoria", Type.GetType("System.String"))
        SectorTable.Columns.Add("Cantidad", Type.GetType("System.Int32"))
        SectorTable.Columns.Add("Total", Type.GetType("System.Decimal"))
        SectorTable.Columns.Add("valor1", Type.GetType("System.Int32"))
        SectorTable.Columns.Add("valor2", Type.GetType("System.Int32"))
        SectorTable.Columns.Add("valor3", Type.GetType("System.Int32"))
        SectorTable.Columns.Add("Gas", Type.GetType("System.Decimal"))
        SectorTable.Columns.Add("Golf", Type.GetType("System.Decimal"))
        SectorTable.Columns.Add("Atle", Type.GetType("System.Decimal"))
        SectorTable.Columns.Add("Comi", Type.GetType("System.Decimal"))

        Return SectorTable
    End Function

#End Region

End Class
