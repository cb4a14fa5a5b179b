' Sets up the client grid ugClientes on the GeneracionLiquidacion form. It works only on the
' grid's display layout and does not touch the data. It turns on a filter row that matches on
' Equals by default, and the name column matches on Contains instead. In band 0 each column gets a
' caption, width, display format, alignment and visibility. Every column is reached by key, so the
' grid must already be bound to a source that has each of these columns before the method runs.
Imports System.Windows.Forms
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Win.BaseDatos

Partial Public Class GeneracionLiquidacion
    Inherits BaseForm

#Region "Controles designer"
#End Region

#Region "Listas desplegables"

    ''' <summary>
    ''' Column keys come from two places: Entidades.Cliente.Columnas enum members turned into
    ''' strings with ToString, and plain string literals for joined columns such as NombreCategoria
    ''' or NombreLocalidad. Both kinds must match the column names of the bound data exactly, so
    ''' renaming an enum member or a query column means changing the key here too.
    ''' </summary>
    Private Sub FormatearGrillaClientesUltima()
        With ugClientes

            'Propiedades comunes de Displaylayout 
            .DisplayLayout.UseFixedHeaders = True

            ' The FilterRow type adds an editable row under the headers where the user types a
            ' value for each column to narrow the visible rows.
            .DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
            ' This default applies to every column unless a column overrides it, as NombreCliente
            ' does with Contains.
            .DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Equals
            ' WithOperand places the operator selector inside each filter cell next to the typed
            ' value, so the user can change Equals to another operator for each column.
            .DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
            .DisplayLayout.Override.FilterRowAppearance.BackColor = Color.AntiqueWhite

            ' Only the top band is set up here; any child band keeps the grid's default layout.
            With .DisplayLayout.Bands(0)

                .Columns("PeriodoLiquidacion").Header.Caption = "Periodo"
                .Columns("PeriodoLiquidacion").Width = 80
                ' The custom numeric format fills digits from the right around a literal slash, so
                ' a value of 202403 shows as 2024/03. It only applies when the column holds a
                ' number; a string value is shown as is.
                .Columns("PeriodoLiquidacion").Format = "0000/00"

                .Columns(Entidades.Cliente.Columnas.IdCliente.ToString).Header.Caption = "Codigo"
                .Columns(Entidades.Cliente.Columnas.IdCliente.ToString).Width = 80
                .Columns(Entidades.Cliente.Columnas.IdCliente.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                ' Code and name are the two pinned columns, so they stay on the left while the
                ' user scrolls the many columns that follow.
                .Columns(Entidades.Cliente.Columnas.IdCliente.ToString).Header.Fixed = True

                ' The internal client code is hidden, and the visible IdCliente column labelled
                ' Codigo serves as the code the user sees. The spouse columns at the end follow
                ' the same pattern.
                .Columns(Entidades.Cliente.Columnas.CodigoCliente.ToString).Hidden = True

                .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).Header.Caption = "Nombre"
                .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).Width = 200
                .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).Header.Fixed = True
                ' Contains lets a partial name typed in the filter row match anywhere in the
                ' client name, instead of needing the full name as Equals would.
                .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains

                ' Lookup columns come in id and name pairs. The id is hidden and the joined name
                ' column is shown with a readable caption; IdCategoriaFiscal and IdTipoSociedad
                ' are handled the same way.
                .Columns("IdCategoria").Hidden = True
                .Columns("NombreCategoria").Header.Caption = "Categoría"
                .Columns("NombreCategoria").Width = 120

                ' The person type is shown as its raw id in a narrow centered column, because no
                ' name column is paired with it here.
                .Columns("IdTipoPersona").Header.Caption = "T.P."
                .Columns("IdTipoPersona").Width = 40
                .Columns("IdTipoPersona").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                .Columns(Entidades.Cliente.Columnas.AccionesAdquiridas.ToString).Header.Caption = "Acciones"
                .Columns(Entidades.Cliente.Columnas.AccionesAdquiridas.ToString).Width = 70
                ' N0 rounds to whole numbers with a group separator, so 1234.5 shows as 1,235
                ' under a culture that uses a comma as the thousands separator.
                .Columns(Entidades.Cliente.Columnas.AccionesAdquiridas.ToString).Format = "N0"
                .Columns(Entidades.Cliente.Columnas.AccionesAdquiridas.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                .Columns(Entidades.Cliente.Columnas.CamasAsignadas.ToString).Header.Caption = "Camas Asig."
                .Columns(Entidades.Cliente.Columnas.CamasAsignadas.ToString).Width = 80
                .Columns(Entidades.Cliente.Columnas.CamasAsignadas.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                .Columns(Entidades.Cliente.Columnas.SaldoAcciones.ToString).Header.Caption = "Saldo Acc."
                .Columns(Entidades.Cliente.Columnas.SaldoAcciones.ToString).Width = 70
                .Columns(Entidades.Cliente.Columnas.SaldoAcciones.ToString).Format = "N0"
                .Columns(Entidades.Cliente.Columnas.SaldoAcciones.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                .Columns(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).Header.Caption = "Firma Mandato"
                .Columns(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).Width = 70
                ' In this custom date format the slash is replaced by the current culture's date
                ' separator, and any time part of the value is not shown.
                .Columns(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).Format = "dd/MM/yyyy"
                .Columns(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center


                .Columns("IdCategoriaFiscal").Hidden = True
                .Columns("NombreCategoriaFiscal").Header.Caption = "Categoría Fiscal"
                .Columns("NombreCategoriaFiscal").Width = 120

                .Columns("IdTipoSociedad").Hidden = True
                .Columns("NombreTipoSociedad").Header.Caption = "Tipo Soc."
                .Columns("NombreTipoSociedad").Width = 60

                .Columns("NombreDeFantasia").Header.Caption = "Nombre de Fantasia"
                .Columns("NombreDeFantasia").Width = 200

                .Columns("Direccion").Header.Caption = "Dirección"
                .Columns("Direccion").Width = 200

                ' The locality id is shown under the C.P. caption, with the locality name in the
                ' next column.
                .Columns("IdLocalidad").Header.Caption = "C.P."
                .Columns("IdLocalidad").Width = 40

                .Columns("NombreLocalidad").Header.Caption = "Localidad"
                .Columns("NombreLocalidad").Width = 100

                .Columns("Telefono").Header.Caption = "Telefono"
                .Columns("Telefono").Width = 120

                .Columns("Celular").Header.Caption = "Celular"
                .Columns("Celular").Width = 120

                .Columns("CorreoElectronico").Header.Caption = "E-Mail"
                .Columns("CorreoElectronico").Width = 120

                .Columns("FechaNacimiento").Header.Caption = "Fecha Nac."
                .Columns("FechaNacimiento").Width = 70
                .Columns("FechaNacimiento").Format = "dd/MM/yyyy"
                .Columns("FechaNacimiento").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                .Columns("TipoDocCliente").Header.Caption = "Tipo Doc."
                .Columns("TipoDocCliente").Width = 40

                .Columns("NroDocCliente").Header.Caption = "Nro. Doc."
                .Columns("NroDocCliente").Width = 80
                .Columns("NroDocCliente").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                .Columns(Entidades.Cliente.Columnas.CUIT.ToString).Header.Caption = "CUIT"
                .Columns(Entidades.Cliente.Columnas.CUIT.ToString).Width = 100
                ' Each # takes one digit, filled from the right, so the 11-digit value 20123456789
                ' shows as 20-12345678-9. A shorter number drops leading positions because # shows
                ' no leading zeros.
                .Columns(Entidades.Cliente.Columnas.CUIT.ToString).Format = "##-########-#"
                .Columns(Entidades.Cliente.Columnas.CUIT.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                .Columns(Entidades.Cliente.Columnas.TipoDocCliente.ToString).Hidden = True ' Tipo de Documento
                .Columns(Entidades.Cliente.Columnas.IdEstadoCivil.ToString).Header.Caption = "Estado Civil"
                .Columns(Entidades.Cliente.Columnas.IdEstadoCivil.ToString).Width = 120

                .Columns(Entidades.Cliente.Columnas.IdNacionalidad.ToString).Header.Caption = "Nacionalidad"
                .Columns(Entidades.Cliente.Columnas.IdNacionalidad.ToString).Width = 120

                .Columns(Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString).Hidden = True
                ' The spouse is shown by its visible id and name, while the spouse's internal code
                ' is hidden.
                .Columns(Entidades.Cliente.Columnas.IdClienteConyuge.ToString).Header.Caption = "Cod. Cony."
                .Columns(Entidades.Cliente.Columnas.IdClienteConyuge.ToString).Width = 80
                .Columns(Entidades.Cliente.Columnas.IdClienteConyuge.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                .Columns(Entidades.Cliente.Columnas.NombreClienteConyuge.ToString).Header.Caption = "Nombre Conyuge"
                .Columns(Entidades.Cliente.Columnas.NombreClienteConyuge.ToString).Width = 200

                .Columns(Entidades.Cliente.Columnas.IdTipoTimonel.ToString).Header.Caption = "Tipo Timonel"
                .Columns(Entidades.Cliente.Columnas.IdTipoTimonel.ToString).Width = 120

                .Columns(Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString).Header.Caption = "Nro. Carnet"
                .Columns(Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString).Width = 120

                .Columns(Entidades.Cliente.Columnas.FechaEstatuto.ToString).Header.Caption = "Estatuto"
                .Columns(Entidades.Cliente.Columnas.FechaEstatuto.ToString).Width = 70
                .Columns(Entidades.Cliente.Columnas.FechaEstatuto.ToString).Format = "dd/MM/yyyy"
                .Columns(Entidades.Cliente.Columnas.FechaEstatuto.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center


                .Columns(Entidades.Cliente.Columnas.FechaPoder.ToString).Header.Caption = "Poder"
                .Columns(Entidades.Cliente.Columnas.FechaPoder.ToString).Width = 70
                .Columns(Entidades.Cliente.Columnas.FechaPoder.ToString).Format = "dd/MM/yyyy"
                .Columns(Entidades.Cliente.Columnas.FechaPoder.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                .Columns(Entidades.Cliente.Columnas.FechaContratoSocial.ToString).Header.Caption = "C. Social"
                .Columns(Entidades.Cliente.Columnas.FechaContratoSocial.ToString).Width = 70
                .Columns(Entidades.Cliente.Columnas.FechaContratoSocial.ToString).Format = "dd/MM/yyyy"
                .Columns(Entidades.Cliente.Columnas.FechaContratoSocial.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                .Columns(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString).Header.Caption = "D. Gerente"
                .Columns(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString).Width = 70
                .Columns(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString).Format = "dd/MM/yyyy"
                .Columns(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center





                ' Registration date, in the same day/month/year display used by the other date
                ' columns.
                .Columns(Entidades.Cliente.Columnas.FechaAlta.ToString).Header.Caption = "Alta"
                .Columns(Entidades.Cliente.Columnas.FechaAlta.ToString).Width = 70
                .Columns(Entidades.Cliente.Columnas.FechaAlta.ToString).Format = "dd/MM/yyyy"
                .Columns(Entidades.Cliente.Columnas.FechaAlta.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                .Columns(Entidades.Cliente.Columnas.Activo.ToString).Header.Caption = "Activo"
                .Columns(Entidades.Cliente.Columnas.Activo.ToString).Width = 40


                .Columns("CodigoClienteCtaCte").Hidden = True
                .Columns("CodigoClienteCtaCte").Hidden = False
                .Columns("CodigoClienteCtaCte").Header.Caption = "Cod.Cliente Cta.Cte."
                .Columns("NombreClienteCtaCte").Width = 100
                .Columns("NombreClienteCtaCte").Hidden = False
                .Columns("NombreClienteCtaCte").Header.Caption = "Nombre CLiente Cta.Cte."
                .Columns("NombreClienteCtaCte").Width = 150

                ' The card number is kept out of the grid, while the CUIT tied to the bank account
                ' stays visible.
                .Columns(Entidades.Cliente.Columnas.NroTarjeta.ToString).Hidden = True
                .Columns(Entidades.Cliente.Columnas.CuitCtaBancaria.ToString).Header.Caption = "Cuit Cta.Bancaria"
                .Columns(Entidades.Cliente.Columnas.CuitCtaBancaria.ToString).Width = 80


            End With

        End With
    End Sub

#End Region

#Region "Eventos de Controles"


#End Region

End Class
