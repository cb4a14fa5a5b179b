' Sets up how the client grid ugClientes on this form looks and filters, and changes no data.
' FormatearGrillaClientes first sets layout-wide defaults: fixed headers and a filter row. It then
' gives each column of band 0 its caption, width, display format, alignment and visibility. Most
' columns are looked up by the name of an Entidades.Cliente.Columnas member, and a few by literal
' strings. Each of these keys must exist in the grid's bound source when the method runs, so the
' grid has to be bound first.
Imports Brivitia.CysaBex.Entidades

Partial Public Class GeneracionLiquidacion
    Inherits Brivitia.CysaBex.Win.BaseForm

#Region "Metodos"

#Region "Carga Grilla"

    ''' <summary>
    ''' Settings on DisplayLayout.Override act as defaults for every column, and settings on a
    ''' single column take priority over them. So NombreCliente filters with Contains while the
    ''' other columns keep Equals. Calling the method again only reapplies the same values.
    ''' </summary>
    Private Sub FormatearGrillaClientes()
        ' Header.Fixed on IdCliente and NombreCliente has an effect only when UseFixedHeaders is
        ' on. With both set, code and name stay in view while the user scrolls the other columns
        ' sideways.
        Me.ugClientes.DisplayLayout.UseFixedHeaders = True

        ' FilterRow adds an editable row under the headers where the user types filter values
        ' column by column. FilterOperatorLocation places the operator selector above each
        ' operand.
        Me.ugClientes.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        ' Equals is the default operator for every column that does not set its own. Typing 12
        ' under Codigo keeps only code 12, not 120 or 312.
        Me.ugClientes.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Equals
        Me.ugClientes.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.AboveOperand
        ' The distinct back color keeps the filter row from being mistaken for a data row.
        Me.ugClientes.DisplayLayout.Override.FilterRowAppearance.BackColor = Color.AntiqueWhite

        ' Band 0 is the top-level band of the bound source. Columns not mentioned in this block
        ' keep the grid's default caption, width and visibility.
        With Me.ugClientes.DisplayLayout.Bands(0)
            ' Enum ToString yields the member name, so Columnas.IdCliente looks up the column
            ' "IdCliente". Renaming an enum member without renaming the source column breaks this
            ' lookup.
            .Columns(Entidades.Cliente.Columnas.IdCliente.ToString).Header.Caption = "Codigo"
            .Columns(Entidades.Cliente.Columnas.IdCliente.ToString).Width = 80
            .Columns(Entidades.Cliente.Columnas.IdCliente.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(Entidades.Cliente.Columnas.IdCliente.ToString).Header.Fixed = True

            .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).Header.Caption = "Nombre"
            .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).Width = 200
            .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).Header.Fixed = True
            ' Contains lets a partial fragment match anywhere in the name. Typing "ez" keeps every
            ' row whose name includes those letters, not only names equal to "ez".
            .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains


            ' The numeric id is hidden and the matching Nombre column is shown in its place. The
            ' same pairing is repeated for IdCategoriaFiscal, IdTipoSociedad and IdTipoTimonel.
            .Columns(Entidades.Cliente.Columnas.IdCategoria.ToString).Hidden = True
            .Columns(Entidades.Cliente.Columnas.NombreCategoria.ToString).Header.Caption = "Categoría"
            .Columns(Entidades.Cliente.Columnas.NombreCategoria.ToString).Width = 120

            .Columns(Entidades.Cliente.Columnas.IdTipoPersona.ToString).Header.Caption = "T.P."
            .Columns(Entidades.Cliente.Columnas.IdTipoPersona.ToString).Width = 40
            .Columns(Entidades.Cliente.Columnas.IdTipoPersona.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            .Columns(Entidades.Cliente.Columnas.AccionesAdquiridas.ToString).Header.Caption = "Acciones"
            .Columns(Entidades.Cliente.Columnas.AccionesAdquiridas.ToString).Width = 70
            ' "N0" is the .NET numeric format with group separators and no decimals. It follows
            ' the current culture, so 1500 shows as 1.500 under a Spanish culture.
            .Columns(Entidades.Cliente.Columnas.AccionesAdquiridas.ToString).Format = "N0"
            .Columns(Entidades.Cliente.Columnas.AccionesAdquiridas.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns(Entidades.Cliente.Columnas.CamasAsignadas.ToString).Header.Caption = "Camas Asig."
            .Columns(Entidades.Cliente.Columnas.CamasAsignadas.ToString).Width = 80
            .Columns(Entidades.Cliente.Columnas.CamasAsignadas.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns(Entidades.Cliente.Columnas.SaldoAcciones.ToString).Header.Caption = "Saldo Acc."
            .Columns(Entidades.Cliente.Columnas.SaldoAcciones.ToString).Width = 70
            .Columns(Entidades.Cliente.Columnas.SaldoAcciones.ToString).Format = "N0"
            .Columns(Entidades.Cliente.Columnas.SaldoAcciones.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).Header.Caption = "Firma Mandato"
            .Columns(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).Width = 70
            ' "dd/MM/yyyy" is a custom date format: day, then month, then four-digit year. The
            ' slash is replaced by the culture's date separator. It applies only when the column
            ' holds date values.
            .Columns(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).Format = "dd/MM/yyyy"
            .Columns(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            .Columns(Entidades.Cliente.Columnas.ApellidoMaterno.ToString).Header.Caption = "Apellido Materno"
            .Columns(Entidades.Cliente.Columnas.ApellidoMaterno.ToString).Width = 120

            .Columns(Entidades.Cliente.Columnas.IdCategoriaFiscal.ToString).Hidden = True
            .Columns(Entidades.Cliente.Columnas.NombreCategoriaFiscal.ToString).Header.Caption = "Categoría Fiscal"
            .Columns(Entidades.Cliente.Columnas.NombreCategoriaFiscal.ToString).Width = 120

            .Columns(Entidades.Cliente.Columnas.IdTipoSociedad.ToString).Hidden = True
            .Columns(Entidades.Cliente.Columnas.NombreTipoSociedad.ToString).Header.Caption = "Tipo Soc."
            .Columns(Entidades.Cliente.Columnas.NombreTipoSociedad.ToString).Width = 60

            .Columns(Entidades.Cliente.Columnas.NombreDeFantasia.ToString).Header.Caption = "Nombre de Fantasia"
            .Columns(Entidades.Cliente.Columnas.NombreDeFantasia.ToString).Width = 200

            .Columns(Entidades.Cliente.Columnas.Direccion.ToString).Header.Caption = "Dirección"
            .Columns(Entidades.Cliente.Columnas.Direccion.ToString).Width = 200

            ' This column shows the raw IdLocalidad value under the caption "C.P.". The readable
            ' name comes from NombreLocalidad.
            .Columns(Entidades.Cliente.Columnas.IdLocalidad.ToString).Header.Caption = "C.P."
            .Columns(Entidades.Cliente.Columnas.IdLocalidad.ToString).Width = 40

            ' NombreLocalidad is looked up by a literal string rather than through Columnas. A
            ' typo here is found only at run time.
            .Columns("NombreLocalidad").Header.Caption = "Localidad"
            .Columns("NombreLocalidad").Width = 100

            .Columns(Entidades.Cliente.Columnas.Telefono.ToString).Header.Caption = "Telefono"
            .Columns(Entidades.Cliente.Columnas.Telefono.ToString).Width = 120

            .Columns(Entidades.Cliente.Columnas.Celular.ToString).Header.Caption = "Celular"
            .Columns(Entidades.Cliente.Columnas.Celular.ToString).Width = 120

            .Columns(Entidades.Cliente.Columnas.CorreoElectronico.ToString).Header.Caption = "E-Mail"
            .Columns(Entidades.Cliente.Columnas.CorreoElectronico.ToString).Width = 120

            .Columns(Entidades.Cliente.Columnas.FechaNacimiento.ToString).Header.Caption = "Fecha Nac."
            .Columns(Entidades.Cliente.Columnas.FechaNacimiento.ToString).Width = 70
            .Columns(Entidades.Cliente.Columnas.FechaNacimiento.ToString).Format = "dd/MM/yyyy"
            .Columns(Entidades.Cliente.Columnas.FechaNacimiento.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            .Columns(Entidades.Cliente.Columnas.TipoDocCliente.ToString).Header.Caption = "Tipo Doc."
            .Columns(Entidades.Cliente.Columnas.TipoDocCliente.ToString).Width = 40

            .Columns(Entidades.Cliente.Columnas.NroDocCliente.ToString).Header.Caption = "Nro. Doc."
            .Columns(Entidades.Cliente.Columnas.NroDocCliente.ToString).Width = 80
            .Columns(Entidades.Cliente.Columnas.NroDocCliente.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns(Entidades.Cliente.Columnas.CUIT.ToString).Header.Caption = "CUIT"
            .Columns(Entidades.Cliente.Columnas.CUIT.ToString).Width = 100
            ' As a .NET custom numeric format, each # takes one digit, so an 11-digit number is
            ' split 2-8-1. For example, 20123456789 shows as 20-12345678-9. The mask affects
            ' numeric values only; text values are shown as they are.
            .Columns(Entidades.Cliente.Columnas.CUIT.ToString).Format = "##-########-#"
            .Columns(Entidades.Cliente.Columnas.CUIT.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center


            ' IdEstadoCivil and IdNacionalidad show their raw id values, because no companion name
            ' column is configured for them.
            .Columns(Entidades.Cliente.Columnas.IdEstadoCivil.ToString).Header.Caption = "Estado Civil"
            .Columns(Entidades.Cliente.Columnas.IdEstadoCivil.ToString).Width = 120


            .Columns(Entidades.Cliente.Columnas.IdNacionalidad.ToString).Header.Caption = "Nacionalidad"
            .Columns(Entidades.Cliente.Columnas.IdNacionalidad.ToString).Width = 120

            ' The caption, width and alignment set below stay stored on the column and apply
            ' whenever it is made visible.
            .Columns(Entidades.Cliente.Columnas.IdClienteConyuge.ToString).Hidden = True
            .Columns(Entidades.Cliente.Columnas.IdClienteConyuge.ToString).Header.Caption = "Cod. Cony."
            .Columns(Entidades.Cliente.Columnas.IdClienteConyuge.ToString).Width = 80
            .Columns(Entidades.Cliente.Columnas.IdClienteConyuge.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns(Entidades.Cliente.Columnas.NombreClienteConyuge.ToString).Header.Caption = "Nombre Conyuge"
            .Columns(Entidades.Cliente.Columnas.NombreClienteConyuge.ToString).Width = 200


            .Columns(Entidades.Cliente.Columnas.IdTipoTimonel.ToString).Hidden = True
            .Columns(Entidades.Cliente.Columnas.NombreTipoTimonel.ToString).Header.Caption = "Tipo Timonel"
            .Columns(Entidades.Cliente.Columnas.NombreTipoTimonel.ToString).Width = 120

            .Columns(Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString).Header.Caption = "Nro. Carnet"
            .Columns(Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString).Width = 120

            .Columns(Entidades.Cliente.Columnas.FechaEstatuto.ToString).Header.Caption = "Estatuto"
            .Columns(Entidades.Cliente.Columnas.FechaEstatuto.ToString).Width = 70
            .Columns(Entidades.Cliente.Columnas.FechaEstatuto.ToString).Format = "dd/MM/yyyy"
            .Columns(Entidades.Cliente.Columnas.FechaEstatuto.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            .Columns(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString).Header.Caption = "Acta D.C."
            .Columns(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString).Width = 70
            .Columns(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString).Format = "dd/MM/yyyy"
            .Columns(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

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



            ' Only the width is set for Observacion, so its header keeps the grid's default
            ' caption.
            .Columns(Entidades.Cliente.Columnas.Observacion.ToString).Width = 200




            ' FechaAlta uses the same day-month-year format and centering as the other date
            ' columns.
            .Columns(Entidades.Cliente.Columnas.FechaAlta.ToString).Header.Caption = "Alta"
            .Columns(Entidades.Cliente.Columnas.FechaAlta.ToString).Width = 70
            .Columns(Entidades.Cliente.Columnas.FechaAlta.ToString).Format = "dd/MM/yyyy"
            .Columns(Entidades.Cliente.Columnas.FechaAlta.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center


            ' The Estado column appears under the caption "Activo" in a narrow 40-pixel column.
            ' Its values are shown as the grid renders them by default.
            .Columns(Entidades.Cliente.Columnas.Estado.ToString).Header.Caption = "Activo"
            .Columns(Entidades.Cliente.Columnas.Estado.ToString).Width = 40


            ' These two columns are looked up by literal name, not through Entidades.Cliente.Columnas. The
            ' compiler cannot check these names, so they must match the column names in the bound
            ' source exactly. Hidden is set to False explicitly so they show.
            .Columns("CodigoClienteCtaCte").Hidden = False
            .Columns("CodigoClienteCtaCte").Header.Caption = "Cod.Cliente Cta.Cte."

            ' Width is assigned twice in this group, and the later value of 150 is the one that
            ' stays.
            .Columns("NombreClienteCtaCte").Width = 100
            .Columns("NombreClienteCtaCte").Hidden = False
            .Columns("NombreClienteCtaCte").Header.Caption = "Nombre CLiente Cta.Cte."
            .Columns("NombreClienteCtaCte").Width = 150

            ' The bank account class, CBU and account number columns are hidden. CuitCtaBancaria,
            ' set just below, stays visible.
            .Columns(Entidades.Cliente.Columnas.IdCuentaBancariaClase.ToString).Hidden = True
            .Columns(Entidades.Cliente.Columnas.CBU.ToString).Hidden = True
            .Columns(Entidades.Cliente.Columnas.NumeroCuentaBancaria.ToString).Hidden = True

            ' Unlike CUIT, this column gets no format mask, so its value appears without hyphens.
            .Columns(Entidades.Cliente.Columnas.CuitCtaBancaria.ToString).Header.Caption = "Cuit Cta.Bancaria"
            .Columns(Entidades.Cliente.Columnas.CuitCtaBancaria.ToString).Width = 80

        End With

    End Sub

#End Region
#End Region

End Class
