' Sets the on-screen layout of two Infragistics UltraWinGrid grids on the settlement-generation
' form: a grid of boats and a grid of boat–client links. Each method works only on band 0 of its
' grid. It first enables a filter row and sets its defaults, then sets the caption, width,
' alignment, display format and hidden or fixed state of each column. Columns are found by key
' strings, mostly built with ToString on members of the Columnas enums, so each key must match a
' column of the source already bound to the grid. Neither method reads or changes row data; the
' formatting touches display only.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.CysaBex.Cliente

Partial Public Class GeneracionLiquidacion
    Inherits BaseForm

#Region "Formato de las grillas"

    ''' <summary>
    ''' Lays out ugEmbarcaciones: the filter row, then each column in the order the code lists them.
    ''' Columns not named here keep the grid's default caption and width.
    ''' </summary>
    Private Sub FormatearGrillaEmbarcacionesUltima()

        ' With UseFixedHeaders set to False, the Header.Fixed flags set below on the code and name
        ' columns do not pin those columns while the grid scrolls sideways. The clients grid sets
        ' this to True, so its fixed columns do stay in place.
        ugEmbarcaciones.DisplayLayout.UseFixedHeaders = False
        ' FilterRow shows an editable row under the headers where the user types a value for each
        ' column to filter the rows.
        ugEmbarcaciones.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        ' Equals is the default operator, so a typed value must match the whole cell. Only columns
        ' given their own FilterOperatorDefaultValue below, such as the name column, match
        ' differently.
        ugEmbarcaciones.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Equals
        ' Places each column's operator selector above the filter value instead of beside it.
        ugEmbarcaciones.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.AboveOperand
        ugEmbarcaciones.DisplayLayout.Override.FilterRowAppearance.BackColor = Color.AntiqueWhite

        ' Band 0 is the top-level band. Only its columns are formatted here, so any child band
        ' keeps the grid's default layout.
        Dim band = ugEmbarcaciones.DisplayLayout.Bands(0)

        ' This column is looked up by a literal key rather than a Columnas enum member, so the
        ' source must expose a column with exactly this name. "0000/00" is a custom numeric
        ' format, so a numeric value such as 202403 displays as 2024/03; the slash is printed as a
        ' literal character.
        band.Columns("PeriodoLiquidacion").Header.Caption = "Periodo"
        band.Columns("PeriodoLiquidacion").Width = 80
        band.Columns("PeriodoLiquidacion").Format = "0000/00"

        ' Codes are right-aligned so numbers of different lengths line up by their last digit.
        band.Columns(Embarcacion.Columnas.CodigoEmbarcacion.ToString).Header.Caption = "Codigo"
        band.Columns(Embarcacion.Columnas.CodigoEmbarcacion.ToString).Width = 80
        band.Columns(Embarcacion.Columnas.CodigoEmbarcacion.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(Embarcacion.Columnas.CodigoEmbarcacion.ToString).Header.Fixed = True

        band.Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString).Header.Caption = "Nombre"
        band.Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString).Width = 200
        band.Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString).Header.Fixed = True
        ' Contains lets a typed fragment such as "mar" match any name that includes it, overriding
        ' the band-wide Equals default.
        band.Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString).FilterOperatorDefaultValue =
            Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains

        ' The id column is hidden but stays in the band, so code can still read it from a row
        ' while the user sees only the category name.
        band.Columns(Embarcacion.Columnas.IdCategoriaEmbarcacion.ToString).Hidden = True

        band.Columns(Embarcacion.Columnas.NombreCategoriaEmbarcacion.ToString).Header.Caption = "Categoria"
        band.Columns(Embarcacion.Columnas.NombreCategoriaEmbarcacion.ToString).Width = 100

        band.Columns(Embarcacion.Columnas.Matricula.ToString).Header.Caption = "Matricula"
        band.Columns(Embarcacion.Columnas.Matricula.ToString).Width = 100



        ' This key comes from the Nave.Columnas enum rather than Embarcacion.Columnas, so the
        ' bound source must combine columns from both.
        band.Columns(Brivitia.Entidades.Nave.Columnas.NombreNave.ToString).Header.Caption = "Nave"
        band.Columns(Brivitia.Entidades.Nave.Columnas.NombreNave.ToString).Width = 70

        ' Brand and model follow the same pattern as category: the id column is hidden and only
        ' the name is shown.
        band.Columns(Embarcacion.Columnas.IdMarcaEmbarcacion.ToString).Hidden = True
        band.Columns(Embarcacion.Columnas.NombreMarcaEmbarcacion.ToString).Header.Caption = "Marca"
        band.Columns(Embarcacion.Columnas.NombreMarcaEmbarcacion.ToString).Width = 200

        band.Columns(Embarcacion.Columnas.IdModeloEmbarcacion.ToString).Hidden = True
        band.Columns(Embarcacion.Columnas.NombreModeloEmbarcacion.ToString).Header.Caption = "Modelo"
        band.Columns(Embarcacion.Columnas.NombreModeloEmbarcacion.ToString).Width = 200

        band.Columns(Embarcacion.Columnas.Color.ToString).Header.Caption = "Color"
        band.Columns(Embarcacion.Columnas.Color.ToString).Width = 100

        ' Year gets a narrow 40-pixel column and is right-aligned like the other numeric columns.
        band.Columns(Embarcacion.Columnas.Anio.ToString).Header.Caption = "Año"
        band.Columns(Embarcacion.Columnas.Anio.ToString).Width = 40
        band.Columns(Embarcacion.Columnas.Anio.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        band.Columns(Embarcacion.Columnas.Eslora.ToString).Header.Caption = "Eslora"
        band.Columns(Embarcacion.Columnas.Eslora.ToString).Width = 50
        band.Columns(Embarcacion.Columnas.Eslora.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' N2 shows two decimals with the current culture's group separator, so 12.5 displays as
        ' 12.50. The size columns and the two surcharge amounts below use the same format.
        band.Columns(Embarcacion.Columnas.Eslora.ToString).Format = "N2"

        band.Columns(Embarcacion.Columnas.Manga.ToString).Header.Caption = "Manga"
        band.Columns(Embarcacion.Columnas.Manga.ToString).Width = 50
        band.Columns(Embarcacion.Columnas.Manga.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(Embarcacion.Columnas.Manga.ToString).Format = "N2"

        band.Columns(Embarcacion.Columnas.Puntal.ToString).Header.Caption = "Puntal"
        band.Columns(Embarcacion.Columnas.Puntal.ToString).Width = 50
        band.Columns(Embarcacion.Columnas.Puntal.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(Embarcacion.Columnas.Puntal.ToString).Format = "N2"

        band.Columns(Embarcacion.Columnas.AlturaTotal.ToString).Header.Caption = "Altura T"
        band.Columns(Embarcacion.Columnas.AlturaTotal.ToString).Width = 50
        band.Columns(Embarcacion.Columnas.AlturaTotal.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(Embarcacion.Columnas.AlturaTotal.ToString).Format = "N2"

        ' Surcharge amounts are also shown with two decimals, matching the size columns above.
        band.Columns(Embarcacion.Columnas.ImporteAdicionalEslora.ToString).Header.Caption = "Ad. Eslora"
        band.Columns(Embarcacion.Columnas.ImporteAdicionalEslora.ToString).Width = 60
        band.Columns(Embarcacion.Columnas.ImporteAdicionalEslora.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(Embarcacion.Columnas.ImporteAdicionalEslora.ToString).Format = "N2"

        band.Columns(Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString).Header.Caption = "Ad. Alt.T."
        band.Columns(Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString).Width = 60
        band.Columns(Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString).Format = "N2"

        ' Discount percentages use N4, four decimals, so 12.5 displays as 12.5000. This keeps
        ' fractional rates from being rounded on screen.
        band.Columns(Embarcacion.Columnas.PorcDescExpensas.ToString).Header.Caption = "% D.Exp."
        band.Columns(Embarcacion.Columnas.PorcDescExpensas.ToString).Width = 70
        band.Columns(Embarcacion.Columnas.PorcDescExpensas.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(Embarcacion.Columnas.PorcDescExpensas.ToString).Format = "N4"

        ' Each discount or amount has a pair of from/to period columns. They are centered and use
        ' the same "0000/00" year/month format as the first column.
        band.Columns(Embarcacion.Columnas.PeriodoDesdeDescExpensas.ToString).Header.Caption = "Desc.Exp.D"
        band.Columns(Embarcacion.Columnas.PeriodoDesdeDescExpensas.ToString).Width = 70
        band.Columns(Embarcacion.Columnas.PeriodoDesdeDescExpensas.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        band.Columns(Embarcacion.Columnas.PeriodoDesdeDescExpensas.ToString).Format = "0000/00"

        band.Columns(Embarcacion.Columnas.PeriodoHastaDescExpensas.ToString).Header.Caption = "Desc.Exp.H"
        band.Columns(Embarcacion.Columnas.PeriodoHastaDescExpensas.ToString).Width = 70
        band.Columns(Embarcacion.Columnas.PeriodoHastaDescExpensas.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        band.Columns(Embarcacion.Columnas.PeriodoHastaDescExpensas.ToString).Format = "0000/00"

        band.Columns(Embarcacion.Columnas.PorcDescAlquiler.ToString).Header.Caption = "% D.Alq."
        band.Columns(Embarcacion.Columnas.PorcDescAlquiler.ToString).Width = 70
        band.Columns(Embarcacion.Columnas.PorcDescAlquiler.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(Embarcacion.Columnas.PorcDescAlquiler.ToString).Format = "N4"

        band.Columns(Embarcacion.Columnas.PeriodoDesdeDescAlquiler.ToString).Header.Caption = "Desc.Alq.D"
        band.Columns(Embarcacion.Columnas.PeriodoDesdeDescAlquiler.ToString).Width = 70
        band.Columns(Embarcacion.Columnas.PeriodoDesdeDescAlquiler.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        band.Columns(Embarcacion.Columnas.PeriodoDesdeDescAlquiler.ToString).Format = "0000/00"

        band.Columns(Embarcacion.Columnas.PeriodoHastaDescAlquiler.ToString).Header.Caption = "Desc.Alq.H"
        band.Columns(Embarcacion.Columnas.PeriodoHastaDescAlquiler.ToString).Width = 70
        band.Columns(Embarcacion.Columnas.PeriodoHastaDescAlquiler.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        band.Columns(Embarcacion.Columnas.PeriodoHastaDescAlquiler.ToString).Format = "0000/00"

        ' The rent amount is shown with four decimals (N4), unlike the two-decimal surcharge
        ' amounts, so sub-cent values stay visible.
        band.Columns(Embarcacion.Columnas.ImporteAlquiler.ToString).Header.Caption = "$.Alq."
        band.Columns(Embarcacion.Columnas.ImporteAlquiler.ToString).Width = 70
        band.Columns(Embarcacion.Columnas.ImporteAlquiler.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(Embarcacion.Columnas.ImporteAlquiler.ToString).Format = "N4"

        band.Columns(Embarcacion.Columnas.PeriodoDesdeImpAlquiler.ToString).Header.Caption = "$.Alq.D"
        band.Columns(Embarcacion.Columnas.PeriodoDesdeImpAlquiler.ToString).Width = 70
        band.Columns(Embarcacion.Columnas.PeriodoDesdeImpAlquiler.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        band.Columns(Embarcacion.Columnas.PeriodoDesdeImpAlquiler.ToString).Format = "0000/00"

        band.Columns(Embarcacion.Columnas.PeriodoHastaImpAlquiler.ToString).Header.Caption = "$.Alq.H"
        band.Columns(Embarcacion.Columnas.PeriodoHastaImpAlquiler.ToString).Width = 70
        band.Columns(Embarcacion.Columnas.PeriodoHastaImpAlquiler.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        band.Columns(Embarcacion.Columnas.PeriodoHastaImpAlquiler.ToString).Format = "0000/00"

        ' The extra discount repeats the percentage-plus-period pattern of the expenses and rent
        ' discounts: N4 for the rate and "0000/00" for its from/to columns.
        band.Columns(Embarcacion.Columnas.PorcDescExtra.ToString).Header.Caption = "% D.Ext."
        band.Columns(Embarcacion.Columnas.PorcDescExtra.ToString).Width = 70
        band.Columns(Embarcacion.Columnas.PorcDescExtra.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(Embarcacion.Columnas.PorcDescExtra.ToString).Format = "N4"

        band.Columns(Embarcacion.Columnas.PeriodoDesdeDescExtra.ToString).Header.Caption = "Desc.Ext.D"
        band.Columns(Embarcacion.Columnas.PeriodoDesdeDescExtra.ToString).Width = 70
        band.Columns(Embarcacion.Columnas.PeriodoDesdeDescExtra.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        band.Columns(Embarcacion.Columnas.PeriodoDesdeDescExtra.ToString).Format = "0000/00"

        band.Columns(Embarcacion.Columnas.PeriodoHastaDescExtra.ToString).Header.Caption = "Desc.Ext.H"
        band.Columns(Embarcacion.Columnas.PeriodoHastaDescExtra.ToString).Width = 70
        band.Columns(Embarcacion.Columnas.PeriodoHastaDescExtra.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        band.Columns(Embarcacion.Columnas.PeriodoHastaDescExtra.ToString).Format = "0000/00"

        ' The hull serial number is text, so it keeps the default left alignment and has no
        ' format.
        band.Columns(Embarcacion.Columnas.NumeroSerieCasco.ToString).Header.Caption = "Nro. Serie Casco"
        band.Columns(Embarcacion.Columnas.NumeroSerieCasco.ToString).Width = 150

        ' Observacion gets only a width, so its header shows the column key as the caption.
        ' Situacion and Estado below are handled the same way.
        band.Columns(Embarcacion.Columnas.Observacion.ToString).Width = 200
        ' The dry weight is captioned "Kilos" and right-aligned, with no numeric format, so it
        ' displays as stored.
        band.Columns(Embarcacion.Columnas.KilosEnSeco.ToString).Header.Caption = "Kilos"
        band.Columns(Embarcacion.Columnas.KilosEnSeco.ToString).Width = 70
        band.Columns(Embarcacion.Columnas.KilosEnSeco.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        band.Columns(Embarcacion.Columnas.Situacion.ToString).Width = 100

        ' The date columns use "dd/MM/yyyy", which shows day, month and four-digit year with no
        ' time part, and are centered.
        band.Columns(Embarcacion.Columnas.FechaRecepcion.ToString).Header.Caption = "Recepcion"
        band.Columns(Embarcacion.Columnas.FechaRecepcion.ToString).Width = 80
        band.Columns(Embarcacion.Columnas.FechaRecepcion.ToString).Format = "dd/MM/yyyy"
        band.Columns(Embarcacion.Columnas.FechaRecepcion.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        band.Columns(Embarcacion.Columnas.FechaRetiro.ToString).Header.Caption = "Retiro"
        band.Columns(Embarcacion.Columnas.FechaRetiro.ToString).Width = 80
        band.Columns(Embarcacion.Columnas.FechaRetiro.ToString).Format = "dd/MM/yyyy"
        band.Columns(Embarcacion.Columnas.FechaRetiro.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ' Estado gets only a width, so its header shows the column key as the caption.
        band.Columns(Embarcacion.Columnas.Estado.ToString).Width = 100

        band.Columns(Embarcacion.Columnas.FechaAlta.ToString).Header.Caption = "Alta"
        band.Columns(Embarcacion.Columnas.FechaAlta.ToString).Width = 70
        band.Columns(Embarcacion.Columnas.FechaAlta.ToString).Format = "dd/MM/yyyy"
        band.Columns(Embarcacion.Columnas.FechaAlta.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ' Activo keeps the default editor for its data type; only the caption and a narrow width
        ' are set.
        band.Columns(Embarcacion.Columnas.Activo.ToString).Header.Caption = "Activo"
        band.Columns(Embarcacion.Columnas.Activo.ToString).Width = 40

    End Sub
    ''' <summary>
    ''' Lays out ugEmbarcacionesClientes, where each row pairs a boat with a client. It uses the
    ''' same filter-row settings as the boats grid, but with fixed headers turned on.
    ''' </summary>
    Private Sub FormatearGrillaEmbarcacionesClientesUltima()

        ' True here, so the Header.Fixed flags below keep the boat code and name and the client
        ' code and name pinned on the left while the other columns scroll.
        ugEmbarcacionesClientes.DisplayLayout.UseFixedHeaders = True
        ugEmbarcacionesClientes.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        ugEmbarcacionesClientes.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Equals
        ugEmbarcacionesClientes.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.AboveOperand
        ugEmbarcacionesClientes.DisplayLayout.Override.FilterRowAppearance.BackColor = Color.AntiqueWhite

        Dim band = ugEmbarcacionesClientes.DisplayLayout.Bands(0)

        ' The boat and client columns both use the captions "Codigo" and "Nombre". In this grid
        ' the user tells them apart only by position.
        band.Columns(Embarcacion.Columnas.CodigoEmbarcacion.ToString).Header.Caption = "Codigo"
        band.Columns(Embarcacion.Columnas.CodigoEmbarcacion.ToString).Width = 80
        band.Columns(Embarcacion.Columnas.CodigoEmbarcacion.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(Embarcacion.Columnas.CodigoEmbarcacion.ToString).Header.Fixed = True

        band.Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString).Header.Caption = "Nombre"
        band.Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString).Width = 200
        band.Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString).Header.Fixed = True
        ' As in the boats grid, the boat name filters with Contains instead of the band-wide
        ' Equals default.
        band.Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString).FilterOperatorDefaultValue =
            Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains

        ' The client columns come from the Cliente.Columnas enum, so this band mixes keys from
        ' three enums. The bound source must expose all of them, or the lookup for a missing key
        ' fails.
        band.Columns(Entidades.Cliente.Columnas.CodigoCliente.ToString).Header.Caption = "Codigo"
        band.Columns(Entidades.Cliente.Columnas.CodigoCliente.ToString).Width = 80
        band.Columns(Entidades.Cliente.Columnas.CodigoCliente.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(Entidades.Cliente.Columnas.CodigoCliente.ToString).Header.Fixed = True
        ' The client id is hidden but stays available to code, while the visible client code is
        ' right-aligned and fixed.
        band.Columns(Entidades.Cliente.Columnas.IdCliente.ToString).Hidden = True

        band.Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).Header.Caption = "Nombre"
        band.Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).Width = 200
        band.Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).Header.Fixed = True
        ' The client name also filters with Contains, so a partial name finds matching clients.
        band.Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).FilterOperatorDefaultValue =
            Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains

        ' Tipo and ResponsableCargos come from EmbarcacionCliente.Columnas and describe the link
        ' itself rather than the boat or the client. They get captions and widths only.
        band.Columns(EmbarcacionCliente.Columnas.Tipo.ToString).Header.Caption = "Tipo"
        band.Columns(EmbarcacionCliente.Columnas.Tipo.ToString).Width = 100
        band.Columns(EmbarcacionCliente.Columnas.ResponsableCargos.ToString).Header.Caption = "Resp.Cargos"
        band.Columns(EmbarcacionCliente.Columnas.ResponsableCargos.ToString).Width = 100

    End Sub

#End Region

End Class
