' Lays out and loads the grids of a settlement-generation form: two methods style the boats grid
' and the boat–client grid, and three loaders fill the clients, boats and boat–client grids for a
' period range. Each loader builds an optional settlement type and passes it with the range to a
' rules class. It binds the returned data, then calls its own grid-formatting routine. The two
' column-formatting methods look up columns by key in band 0, so they expect a bound data source
' that already exposes every key they name.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.CysaBex.Entidades.Liquidacion
Imports Infragistics.Win

Partial Public Class GeneracionLiquidacion
    Inherits Brivitia.CysaBex.Win.BaseForm

#Region "Metodos Privados"
    ''' <summary>
    ''' Sets filtering for the whole layout first, then gives each boat column a caption, width,
    ''' alignment and display format. Columns in the bound data that are not named here keep the
    ''' grid's defaults.
    ''' </summary>
    Private Sub FormatearGrillaEmbarcaciones()

        ' Header.Fixed on the Codigo and Nombre columns below only takes effect with fixed headers
        ' enabled. Those columns then stay pinned while the user scrolls horizontally.
        ugEmbarcaciones.DisplayLayout.UseFixedHeaders = True

        'Permitir Filtros
        ugEmbarcaciones.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        'por default toma Contains
        ugEmbarcaciones.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        ' Filter icons appear in the headers, with Contains as the default operator for every
        ' column. Individual columns can override it, as Nombre does below.
        ugEmbarcaciones.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithInput
        'color de la fila de filtro
        ugEmbarcaciones.DisplayLayout.Override.FilterRowAppearance.BackColor = Color.AntiqueWhite

        ' Band 0 is the top-level band, holding the rows of the bound table itself. Column keys
        ' come from enum members via ToString, so renaming an enum member changes the key looked
        ' up here.
        With ugEmbarcaciones.DisplayLayout.Bands(0)

            With .Columns(Embarcacion.Columnas.IdEmbarcacion.ToString)
                .Header.Caption = "Codigo"
                .Width = 80
                .CellAppearance.TextHAlign = HAlign.Center
                .Header.Fixed = True
            End With


            With .Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString)
                .Header.Caption = "Nombre"
                .Width = 200
                .Header.Fixed = True
                ' Replaces the layout-wide Contains default with StartsWith for this column only.
                ' Typing "Mar" then matches names beginning with those letters rather than
                ' containing them.
                .FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.StartsWith
            End With

            ' Uses a literal key instead of an enum member. The column is hidden but stays in the
            ' data, so code reading row values can still use it.
            With .Columns("IdCliente")
                .Hidden = True
            End With

            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.IdCategoriaEmbarcacion.ToString)
                .Header.Caption = "Categoria"
                .Width = 100
            End With

            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.Matricula.ToString)
                .Header.Caption = "Matricula"
                .Width = 100
            End With


            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.CodigoCama.ToString)
                .Header.Caption = "Cama"
                .Width = 80
                .CellAppearance.TextHAlign = HAlign.Center
            End With

            ' Nave comes from a different entity namespace, so the data returned by the rules
            ' class must carry its NombreNave column alongside the boat columns.
            With .Columns(Brivitia.Entidades.Nave.Columnas.NombreNave.ToString)
                .Header.Caption = "Nave"
                .Width = 70
            End With

            'Marca, Modelo y color
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.IdMarcaEmbarcacion.ToString)
                ' The marca and modelo ids are hidden and only the matching name columns below are
                ' shown. The same pattern applies to IdModeloEmbarcacion.
                .Hidden = True
            End With

            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.NombreMarcaEmbarcacion.ToString)
                .Header.Caption = "Marca"
                .Width = 200
            End With

            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.IdModeloEmbarcacion.ToString)
                .Hidden = True
            End With

            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.NombreModeloEmbarcacion.ToString)
                .Header.Caption = "Modelo"
                .Width = 200
            End With

            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.Color.ToString)
                .Header.Caption = "Color"
                .Width = 100
            End With

            'Dimensiones
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.Anio.ToString)
                .Header.Caption = "Año"
                .Width = 40
                .CellAppearance.TextHAlign = HAlign.Center
            End With

            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.Eslora.ToString)
                .Header.Caption = "Eslora"
                .Width = 50
                .CellAppearance.TextHAlign = HAlign.Center
                ' N2 shows two decimals with culture-dependent separators, e.g. 12.5 displays as
                ' "12.50". The other dimension and surcharge columns use the same format.
                .Format = "N2"
            End With
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.Manga.ToString)
                .Header.Caption = "Manga"
                .Width = 50
                .CellAppearance.TextHAlign = HAlign.Center
                .Format = "N2"
            End With
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.Puntal.ToString)
                .Header.Caption = "Puntal"
                .Width = 50
                .CellAppearance.TextHAlign = HAlign.Center
                .Format = "N2"
            End With
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.AlturaTotal.ToString)
                .Header.Caption = "Altura T"
                .Width = 50
                .CellAppearance.TextHAlign = HAlign.Center
                .Format = "N2"
            End With
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.ImporteAdicionalEslora.ToString)
                .Header.Caption = "Ad. Eslora"
                .Width = 60
                .CellAppearance.TextHAlign = HAlign.Center
                .Format = "N2"
            End With
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString)
                .Header.Caption = "Ad. Alt.T."
                .Width = 60
                .CellAppearance.TextHAlign = HAlign.Center
                .Format = "N2"
            End With

            'CANALES EXPENSAS
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.PorcDescExpensas.ToString)
                .Header.Caption = "% D.Exp."
                .Width = 70
                .CellAppearance.TextHAlign = HAlign.Center
                ' N4 keeps four decimals for the discount percentage, e.g. 0.15 displays as
                ' "0.1500". The alquiler and extra percentages use the same format.
                .Format = "N4"
            End With

            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.PeriodoDesdeDescExpensas.ToString)
                .Header.Caption = "Desc.Exp.D"
                .Width = 70
                .CellAppearance.TextHAlign = HAlign.Left
                ' "0000/00" is a numeric custom format in which "/" is a literal. An integer
                ' period such as 202403 therefore displays as "2024/03", and 5 would display as
                ' "0000/05".
                .Format = "0000/00"
            End With
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.PeriodoHastaDescExpensas.ToString)
                .Header.Caption = "Desc.Exp.H"
                .Width = 70
                .CellAppearance.TextHAlign = HAlign.Left
                .Format = "0000/00"
            End With

            'CANALES ALQUILER
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.PorcDescAlquiler.ToString)
                .Header.Caption = "% D.Alq."
                .Width = 70
                .CellAppearance.TextHAlign = HAlign.Center
                .Format = "N4"
            End With

            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.PeriodoDesdeDescAlquiler.ToString)
                .Header.Caption = "Desc.Alq.D"
                .Width = 70
                .CellAppearance.TextHAlign = HAlign.Left
                .Format = "0000/00"
            End With
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.PeriodoHastaDescAlquiler.ToString)
                .Header.Caption = "Desc.Alq.H"
                .Width = 70
                .CellAppearance.TextHAlign = HAlign.Left
                .Format = "0000/00"
            End With

            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.ImporteAlquiler.ToString)
                .Header.Caption = "$.Alq."
                .Width = 70
                .CellAppearance.TextHAlign = HAlign.Center
                ' The rent amount uses N4 like the percentages around it, not N2 like the
                ' surcharge amounts.
                .Format = "N4"
            End With
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.PeriodoDesdeImpAlquiler.ToString)
                .Header.Caption = "$.Alq.D"
                .Width = 70
                .CellAppearance.TextHAlign = HAlign.Left
                .Format = "0000/00"
            End With
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.PeriodoHastaImpAlquiler.ToString)
                .Header.Caption = "$.Alq.H"
                .Width = 70
                .CellAppearance.TextHAlign = HAlign.Left
                .Format = "0000/00"
            End With

            'CANALES EXTRAORD
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.PorcDescExtra.ToString)
                .Header.Caption = "% D.Ext."
                .Width = 70
                .CellAppearance.TextHAlign = HAlign.Center
                .Format = "N4"
            End With

            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.PeriodoDesdeDescExtra.ToString)
                .Header.Caption = "Desc.Ext.D"
                .Width = 70
                .CellAppearance.TextHAlign = HAlign.Left
                .Format = "0000/00"
            End With
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.PeriodoHastaDescExtra.ToString)
                .Header.Caption = "Desc.Ext.H"
                .Width = 70
                .CellAppearance.TextHAlign = HAlign.Left
                .Format = "0000/00"
            End With

            'Serie Casco
            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.NumeroSerieCasco.ToString)
                .Header.Caption = "Nro. Serie Casco"
                .Width = 150
            End With

            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.KilosEnSeco.ToString)
                .Header.Caption = "Kilos"
                .Width = 70
                .CellAppearance.TextHAlign = HAlign.Center
            End With


            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.FechaRecepcion.ToString)
                .Header.Caption = "Recepcion"
                .Width = 80
                ' In a date format "/" is the culture's date separator, so the displayed separator
                ' can differ from a slash on machines with other regional settings.
                .Format = "dd/MM/yyyy"
                .CellAppearance.TextHAlign = HAlign.Center
            End With

            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.FechaRetiro.ToString)
                .Header.Caption = "Retiro"
                .Width = 80
                .Format = "dd/MM/yyyy"
                .CellAppearance.TextHAlign = HAlign.Center
            End With


            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.FechaAlta.ToString)
                .Header.Caption = "Alta"
                .Width = 70
                .Format = "dd/MM/yyyy"
                .CellAppearance.TextHAlign = HAlign.Center
            End With

            With .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.Activo.ToString)
                .Header.Caption = "Activo"
                .Width = 40
            End With

            'Responsable de Cargos
            With .Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString)
                ' Cliente.Columnas.IdCliente.ToString yields "IdCliente", the same key hidden
                ' earlier in this method. This caption and width therefore go to that same column,
                ' and Hidden stays True.
                .Header.Caption = "Cod.Resp.Cargos"
                .Width = 80
                .CellAppearance.TextHAlign = HAlign.Center
            End With

            ' Like NombreCategoria below, this column is found by a literal name, so the data
            ' source must supply exactly these column names.
            With .Columns("NombreCliente")
                .Header.Caption = "Responsable Cargos"
                .Width = 200
            End With

            With .Columns("NombreCategoria")
                .Header.Caption = "Categoría Resp. Cargos"
                .Width = 120
            End With

        End With

    End Sub

    ''' <summary>
    ''' Uses the same filter setup as the boats grid, but formats only the boat, client and link
    ''' columns of the boat–client grid.
    ''' </summary>
    Private Sub FormatearGrillaEmbarcacionesClientes()

        ugEmbarcacionesClientes.DisplayLayout.UseFixedHeaders = True

        'Permitir Filtros
        ugEmbarcacionesClientes.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        'por default toma Contains
        ugEmbarcacionesClientes.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        ugEmbarcacionesClientes.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithInput
        'color de la fila de filtro
        ugEmbarcacionesClientes.DisplayLayout.Override.FilterRowAppearance.BackColor = Color.AntiqueWhite

        With ugEmbarcacionesClientes.DisplayLayout.Bands(0)

            With .Columns(Embarcacion.Columnas.IdEmbarcacion.ToString)
                .Header.Caption = "Codigo"
                .Width = 80
                .CellAppearance.TextHAlign = HAlign.Center
                .Header.Fixed = True
            End With


            With .Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString)
                .Header.Caption = "Nombre"
                .Width = 200
                .Header.Fixed = True
                .FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.StartsWith
            End With

            ' The client code reuses the caption "Codigo" and is also fixed. Four columns are
            ' pinned here: two for the boat and two for the client.
            With .Columns(Entidades.Cliente.Columnas.IdCliente.ToString)
                .Header.Caption = "Codigo"
                .Width = 80
                .CellAppearance.TextHAlign = HAlign.Center
                .Header.Fixed = True
            End With


            With .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString)
                .Header.Caption = "Nombre"
                .Width = 200
                .Header.Fixed = True
                .FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.StartsWith
            End With

            ' Tipo and ResponsableCargos come from the link entity itself rather than from the
            ' boat or the client.
            With .Columns(EmbarcacionCliente.Columnas.Tipo.ToString)
                .Header.Caption = "Tipo"
                .Width = 100
            End With

            With .Columns(EmbarcacionCliente.Columnas.ResponsableCargos.ToString)
                .Header.Caption = "Resp.Cargos"
                .Width = 100
            End With


        End With

    End Sub

    ''' <summary>
    ''' Loads the clients grid for the inclusive range of integer periods in the same yyyymm-style
    ''' form shown by the "0000/00" formats, then formats it. The other two loaders follow the same
    ''' steps with their own rules class and grid.
    ''' </summary>
    Private Sub CargarCLientesUltima(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer)
        ' Tipo stays Nothing unless settings require separate settlements for rent and expenses.
        ' Only then is the type read from cmbTipo.
        Dim Tipo As TipoLiquidacion? = Nothing
        If Publicos.LiquidaAlquilerExpensasSeparado Then
            ' CType on a SelectedValue of Nothing gives the enum's zero value, not Nothing. With
            ' no selection, a concrete type is still passed.
            Tipo = CType(cmbTipo.SelectedValue, TipoLiquidacion)
        End If
        Dim hEntidades As New Brivitia.CysaBex.Reglas.Clientes
        ' Setting DataSource replaces the grid's rows and columns. Any formatting applied before
        ' this line would be lost, so formatting follows it.
        ugClientes.DataSource = hEntidades.GetLiquidacionesClientes("Clientes", PeriodoDesde, PeriodoHasta, Tipo)
        ' Runs after binding, because the columns it configures exist only once the new data
        ' source is in place.
        FormatearGrillaClientesUltima()
    End Sub

    ''' <summary>
    ''' Uses the same type selection as the clients loader, but reads from the boats rules class and
    ''' fills ugEmbarcaciones.
    ''' </summary>
    Private Sub CargarEmbarcacionesUltima(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer)
        Dim Tipo As TipoLiquidacion? = Nothing
        If Publicos.LiquidaAlquilerExpensasSeparado Then
            Tipo = CType(cmbTipo.SelectedValue, TipoLiquidacion)
        End If
        Dim hEntidades As New Brivitia.CysaBex.Reglas.Embarcaciones
        ' The bound result replaces whatever the boats grid showed before, including any data used
        ' by FormatearGrillaEmbarcaciones.
        ugEmbarcaciones.DataSource = hEntidades.GetLiquidacionesEmbarcaciones("Embarcaciones", PeriodoDesde, PeriodoHasta, Tipo)
        ' Calls the formatting routine paired with this load rather than
        ' FormatearGrillaEmbarcaciones. Changing which routine runs changes how the same grid
        ' looks.
        FormatearGrillaEmbarcacionesUltima()
    End Sub

    ''' <summary>
    ''' Fills the boat–client grid for the same period range and optional type as the other loaders.
    ''' </summary>
    Private Sub CargarEmbarcacionesClientesUltima(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer)
        Dim Tipo As TipoLiquidacion? = Nothing
        If Publicos.LiquidaAlquilerExpensasSeparado Then
            Tipo = CType(cmbTipo.SelectedValue, TipoLiquidacion)
        End If
        Dim hEntidades As New Brivitia.CysaBex.Reglas.EmbarcacionesClientes
        ' The first argument is a fixed string matching the grid's subject, as in the other two
        ' loaders.
        ugEmbarcacionesClientes.DataSource = hEntidades.GetLiquidacionesEmbarcacionesClientes("EmbarcacionesClientes", PeriodoDesde, PeriodoHasta, Tipo)
        ' Formats only after the new data is bound, for the same reason as in the clients loader.
        FormatearGrillaEmbarcacionesClientesUltima()
    End Sub

#End Region

End Class
