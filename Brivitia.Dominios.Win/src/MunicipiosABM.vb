' Customizes a generic list-and-edit form for municipalities. On load it hides the print button
' and adds inline filtering on the locality and mayor columns. The overrides give the base form a
' detail form, a rules object and the selected record. That record is found by reading the
' municipality id from the grid's active row and reloading it through the rules class, so edit
' mode needs a selected row.
Imports Brivitia.Win
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Reglas

Namespace Brivitia.Dominios.Win
Public Class MunicipiosABM

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Me.tsbImprimir.Visible = False
        ' The filter keys are plain strings and must stay equal to the NombreLocalidad and
        ' NombreIntendente member names that key the grid columns below.
        Ayudante.Grilla.AgregarFiltroEnLinea(Me.dgvDatos, New String() {"NombreLocalidad", "NombreIntendente"})

    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As Brivitia.Win.BaseDetalle
        ' Edit opens the detail loaded with the selected municipality; any other state opens an
        ' empty detail, as for a new record.
        If estado = StateForm.Edit Then
            Return New MunicipiosDetalle(CType(GetEntidad(), Municipio))
        Else
            Return New MunicipiosDetalle()
        End If
    End Function

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        ' The same rules class is used by GetEntidad below to load a single record by id.
        Return New Municipios()
    End Function

    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad

        MyBase.GetEntidad()

        Dim Mun As Municipio
        Dim Mnp As Municipios


        Mun = New Municipio
        Mnp = New Municipios

        ' Reads the active row's id cell as text and parses it: a cell holding 12 becomes "12",
        ' then 12, and GetUno(12) loads that record. A row must be active and the cell must hold
        ' integer text, otherwise the row access or Integer.Parse throws.
        Return Mnp.GetUno(Integer.Parse(Me.dgvDatos.ActiveRow.Cells(Municipio.Columnas.IdMunicipio.ToString).Value.ToString))


    End Function

    ''' <summary>
    ''' Only the base behavior runs; the print button is hidden in OnLoad.
    ''' </summary>
    Protected Overrides Sub Imprimir()
        MyBase.Imprimir()



    End Sub

    Protected Overrides Sub FormatearGrilla()

        Dim _banda As Infragistics.Win.UltraWinGrid.UltraGridBand

        ' Band 0 is the grid's top-level band.
        _banda = Me.dgvDatos.DisplayLayout.Bands(0)


        ' Each column is found by the ToString of its Columnas member, so renaming a member
        ' without renaming the bound column makes the lookup fail.
        _banda.Columns(Municipio.Columnas.IdMunicipio.ToString()).Header.Caption = "Id"
        _banda.Columns(Municipio.Columnas.IdMunicipio.ToString()).Width = 45
        _banda.Columns(Municipio.Columnas.IdMunicipio.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        _banda.Columns(Municipio.Columnas.IdLocalidad.ToString()).Header.Caption = "CP"
        _banda.Columns(Municipio.Columnas.IdLocalidad.ToString()).Width = 70
        _banda.Columns(Municipio.Columnas.IdLocalidad.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        _banda.Columns(Municipio.Columnas.NombreLocalidad.ToString()).Header.Caption = "Localidad"
        _banda.Columns(Municipio.Columnas.NombreLocalidad.ToString()).Width = 130

        _banda.Columns(Municipio.Columnas.CuitMunicipio.ToString()).Header.Caption = "C.U.I.T."
        _banda.Columns(Municipio.Columnas.CuitMunicipio.ToString()).Width = 90
        _banda.Columns(Municipio.Columnas.CuitMunicipio.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        _banda.Columns(Municipio.Columnas.NombreIntendente.ToString()).Header.Caption = "Intendente"
        _banda.Columns(Municipio.Columnas.NombreIntendente.ToString()).Width = 120

        _banda.Columns(Municipio.Columnas.NombreContacto.ToString()).Header.Caption = "Contacto"
        _banda.Columns(Municipio.Columnas.NombreContacto.ToString()).Width = 120

        _banda.Columns(Municipio.Columnas.MailContacto.ToString()).Header.Caption = "Mail"
        _banda.Columns(Municipio.Columnas.MailContacto.ToString()).Width = 120

        _banda.Columns(Municipio.Columnas.TelefonoContacto.ToString()).Header.Caption = "Telefono Contacto"
        _banda.Columns(Municipio.Columnas.TelefonoContacto.ToString()).Width = 120

        _banda.Columns(Municipio.Columnas.FechaVencimientoContrato.ToString()).Header.Caption = "Fecha venc. Contrato"
        _banda.Columns(Municipio.Columnas.FechaVencimientoContrato.ToString()).Width = 120
        ' Date columns are right-aligned, while the id and numeric columns are centered.
        _banda.Columns(Municipio.Columnas.FechaVencimientoContrato.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        _banda.Columns(Municipio.Columnas.FechaInicioContrato.ToString()).Header.Caption = "Fecha inicio Contrato"
        _banda.Columns(Municipio.Columnas.FechaInicioContrato.ToString()).Width = 120
        _banda.Columns(Municipio.Columnas.FechaInicioContrato.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        _banda.Columns(Municipio.Columnas.Prorroga.ToString()).Header.Caption = "Prórroga Meses"
        _banda.Columns(Municipio.Columnas.Prorroga.ToString()).Width = 90
        _banda.Columns(Municipio.Columnas.Prorroga.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        _banda.Columns(Municipio.Columnas.PorcentajeFacturacion.ToString()).Header.Caption = "% Facturación"
        _banda.Columns(Municipio.Columnas.PorcentajeFacturacion.ToString()).Width = 90
        _banda.Columns(Municipio.Columnas.PorcentajeFacturacion.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        _banda.Columns(Municipio.Columnas.PromedioFacturacion.ToString()).Header.Caption = "Promedio Fact."
        _banda.Columns(Municipio.Columnas.PromedioFacturacion.ToString()).Width = 90
        _banda.Columns(Municipio.Columnas.PromedioFacturacion.ToString()).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

    End Sub

End Class
End Namespace
