' Supplies the customer-specific hooks of a list-and-edit form: which detail form to open, which
' rules object to use, how to prepare the loaded table, how to fetch the selected customer and how
' to lay out the grid. The overridden methods are all Protected Overrides, so the inherited form
' decides when each runs. They share the grid dgvDatos. FormatearGrilla keeps IdCliente in the
' grid but hidden, and GetEntidad reads that value from the active row. GetDetalle in update mode
' depends on GetEntidad, so editing needs a selected row.
Imports System.Windows.Forms
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.Win
Imports Brivitia.CysaBex.Entidades
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Linq

Public Class ClientesABM


#Region " Propiedades "

#End Region

#Region " Metodos "


#End Region

#Region " Eventos "

    ''' <summary>
    ''' Runs the base load first and then hides the print button, so whatever the base sets up
    ''' during load is done before printing is turned off for this screen.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.BotonImprimir.Visible = False
    End Sub

#End Region

#Region "Implementacion de Metodos Abstractos"

    ''' <summary>
    ''' Update mode opens the detail on a customer loaded fresh through GetEntidad, so it needs an
    ''' active grid row. Every other state gets a new, empty Cliente, so a new record starts blank.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        If estado = StateForm.Actualizar Then
            Return New ClientesDetalle(GetEntidad)
        Else
            Return New ClientesDetalle(New Entidades.Cliente)
        End If
    End Function

    ''' <summary>
    ''' Returns a new Clientes instance on each call rather than a shared one.
    ''' </summary>
    Protected Overrides Function GetReglas() As BaseCliente

        Return New Clientes
    End Function

    ''' <summary>
    ''' Overwrites SiMovilClave in every row with a fixed mask before the base processing sees the
    ''' table, so the grid never holds the stored value. The table needs a SiMovilClave column; an
    ''' empty table passes through unchanged.
    ''' </summary>
    Protected Overrides Function ProcesarDataTable(ByVal dt As System.Data.DataTable) As System.Data.DataTable

        ' Select() with no filter returns all rows, and All is used only to loop over them: the
        ' lambda always returns True, so All never stops early. Assigning a value moves Unchanged
        ' rows to Modified in ADO.NET.
        dt.Select().All(Function(dr)
                            ' A mask of fixed length hides both the value and its length, and
                            ' every row shows the same text.
                            dr("SiMovilClave") = "****************"
                            Return True
                        End Function)

        ' The base receives the table with the mask already applied.
        Return MyBase.ProcesarDataTable(dt)
    End Function

    ''' <summary>
    ''' The base call's result is discarded. Only the key is taken from the grid, and the entity
    ''' returned comes from Clientes.GetUno, so it reflects stored data rather than what the grid
    ''' shows.
    ''' </summary>
    Protected Overrides Function GetEntidad() As Entidades.Entidad
        MyBase.GetEntidad()
        Dim ent As New Entidades.Cliente()
        Dim row As UltraGridRow = Me.dgvDatos.ActiveRow

        ' Requires an active row in the grid. The key is read from the cell's text and parsed, so
        ' the IdCliente column must be in the data source even though it is hidden.
        ent.IdCliente = Int64.Parse(row.Cells(Entidades.Cliente.Columnas.IdCliente.ToString()).Value.ToString())
        ' The Cliente created above serves only to hold the parsed key and is replaced by the
        ' fetched one.
        ent = New Clientes().GetUno(ent.IdCliente)

        Return ent
    End Function

    ''' <summary>
    ''' Lays out band 0 column by column. The names, some from the Columnas enum and some literal,
    ''' must match columns in the loaded data. One pos variable, starting at 0, is handed to every
    ''' helper call in sequence, so the call order is what the helpers receive.
    ''' </summary>
    Protected Overrides Sub FormatearGrilla()

        ' Fixed headers must be on for the Header.Fixed = True settings on Codigo and Nombre below
        ' to pin those columns while the rest scroll sideways.
        Me.dgvDatos.DisplayLayout.UseFixedHeaders = True
        Dim band As UltraGridBand = Me.dgvDatos.DisplayLayout.Bands(0)
        Dim pos As Integer
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.CodigoCliente.ToString()), "Codigo", pos, 80).Header.Fixed = True
        ' IdCliente stays in the band but hidden, because GetEntidad parses the selected
        ' customer's key from this cell.
        Brivitia.Win.Ayudante.Grilla.OcultoPosicion(band.Columns(Entidades.Cliente.Columnas.IdCliente.ToString()), True, pos)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.NombreCliente.ToString()), "Nombre", pos, 200).Header.Fixed = True
        ' Lookup fields follow one pattern: the Id column is hidden and the matching name column
        ' is shown with a caption.
        Brivitia.Win.Ayudante.Grilla.OcultoPosicion(band.Columns("IdCategoria"), True, pos)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("NombreCategoria"), "Categoría", pos, 120)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.IdTipoPersona.ToString()), "T.P.", pos, 40, HAlign.Center)
        ' "N0" shows whole numbers with group separators and no decimals, e.g. 1500 as 1,500 under
        ' an en-US culture.
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.AccionesAdquiridas.ToString()), "Acciones", pos, 70, HAlign.Center, False, "N0")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.CamasAsignadas.ToString()), "Camas Asig.", pos, 80, HAlign.Center)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.SaldoAcciones.ToString()), "Saldo Acc.", pos, 70, HAlign.Center, False, "N0")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString()), "Firma Mandato", pos, 70, HAlign.Center, False, "dd/MM/yyyy")

        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.ApellidoMaterno.ToString()), "Apellido Materno", pos, 120)
        Brivitia.Win.Ayudante.Grilla.OcultoPosicion(band.Columns("IdCategoriaFiscal"), True, pos)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("NombreCategoriaFiscal"), "Categoría Fiscal", pos, 120)
        Brivitia.Win.Ayudante.Grilla.OcultoPosicion(band.Columns("IdTipoSociedad"), True, pos)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("NombreTipoSociedad"), "Tipo Soc.", pos, 60)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("NombreDeFantasia"), "Nombre de Fantasia", pos, 200)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("Direccion"), "Dirección", pos, 200)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("IdLocalidad"), "C.P.", pos, 40)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("NombreLocalidad"), "Localidad", pos, 100)

        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("Telefono"), "Telefono", pos, 120)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("Celular"), "Celular", pos, 120)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("CorreoElectronico"), "Correo Electronico", pos, 150)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("FechaNacimiento"), "Fecha Nac.", pos, 70, HAlign.Center, False, "dd/MM/yyyy")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("TipoDocCliente"), "Tipo Doc.", pos, 40)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("NroDocCliente"), "Nro. Doc.", pos, 80, HAlign.Center, False)

        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("SiMovilIdUsuario"), "Usuario SiMovil", pos, 80)
        ' Shows the masked value written by ProcesarDataTable, never the stored one.
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("SiMovilClave"), "Clave SiMovil", pos, 80, HAlign.Left, True)
        ' When the column is numeric, this custom format splits an 11-digit value into three
        ' groups, e.g. 20123456789 shows as 20-12345678-9.
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.Cuit.ToString()), "CUIT", pos, 100, HAlign.Center, False, "##-########-#")
        Brivitia.Win.Ayudante.Grilla.OcultoPosicion(band.Columns(Entidades.Cliente.Columnas.IdEstadoCivil.ToString()), True, pos)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.NombreEstadoCivil.ToString()), "Estado Civil", pos, 120)
        Brivitia.Win.Ayudante.Grilla.OcultoPosicion(band.Columns(Entidades.Cliente.Columnas.IdNacionalidad.ToString()), True, pos)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.NombreNacionalidad.ToString()), "Nacionalidad", pos, 120)
        Brivitia.Win.Ayudante.Grilla.OcultoPosicion(band.Columns(Entidades.Cliente.Columnas.IdClienteConyuge.ToString()), True, pos)
        ' The alignment argument is left out here, so the helper's default applies.
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString()), "Cod. Cony.", pos, 80, , False)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.NombreClienteConyuge.ToString()), "Nombre Conyuge", pos, 200)
        Brivitia.Win.Ayudante.Grilla.OcultoPosicion(band.Columns(Entidades.Cliente.Columnas.IdTipoTimonel.ToString()), True, pos)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.NombreTipoTimonel.ToString()), "Tipo Timonel", pos, 120, HAlign.Left)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString()), "Nro. Carnet", pos, 120)

        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.FechaEstatuto.ToString()), "Estatuto", pos, 70, HAlign.Center, False, "dd/MM/yyyy")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString()), "Acta D.C.", pos, 70, HAlign.Center, False, "dd/MM/yyyy")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.FechaPoder.ToString()), "Poder", pos, 70, HAlign.Center, False, "dd/MM/yyyy")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.FechaContratoSocial.ToString()), "C. Social", pos, 70, HAlign.Center, False, "dd/MM/yyyy")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString()), "D. Gerente", pos, 70, HAlign.Center, False, "dd/MM/yyyy")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.Observacion.ToString()), "Observación", pos, 200)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.Notificacion.ToString()), "Notificación", pos, 200)
        Brivitia.Win.Ayudante.Grilla.OcultoPosicion(band.Columns("IdCobrador"), True, pos)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("NombreEmpleado"), "Cobrador", pos, 100)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.Cbu.ToString()), "CBU", pos, 200)
        ' The credit limit is kept in the band but hidden rather than formatted.
        Brivitia.Win.Ayudante.Grilla.OcultoPosicion(band.Columns(Entidades.Cliente.Columnas.LimiteDeCredito.ToString()), True, pos)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.FechaAlta.ToString()), "Alta", pos, 70, HAlign.Center, False, "dd/MM/yyyy")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.Estado.ToString()), "Estado", pos, 70)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.Activo.ToString()), "Activo", pos, 40)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.PublicarEnWeb.ToString()), "Publicar en Web", pos, 40)
        Brivitia.Win.Ayudante.Grilla.OcultoPosicion(band.Columns("CodigoClienteCtaCte"), True, pos)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("CodigoClienteCtaCte"), "Cod.Cliente Cta.Cte.", pos, 100)
        Brivitia.Win.Ayudante.Grilla.OcultoPosicion(band.Columns("NombreClienteCtaCte"), True, pos)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("NombreClienteCtaCte"), "Nombre CLiente Cta.Cte.", pos, 150)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.IdentificacionCred.ToString()), "Ident. Cred.", pos, 80)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.FechaVtoCredencial.ToString()), "Vto Credencial", pos, 70, HAlign.Center, False, "dd/MM/yyyy")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.CuitCtaBancaria.ToString()), "Cuit Cta.Bancaria", pos, 80)

        ' Adds inline filtering for the listed columns: name, state, active flag, code,
        ' observation and CBU.
        Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(Me.dgvDatos, Entidades.Cliente.Columnas.NombreCliente.ToString(), Entidades.Cliente.Columnas.Estado.ToString(),
                                                           Entidades.Cliente.Columnas.Activo.ToString(), Entidades.Cliente.Columnas.CodigoCliente.ToString(), Entidades.Cliente.Columnas.Observacion.ToString(), Entidades.Cliente.Columnas.CBU.ToString())

        ' Removes the operator drop-down from these three filter cells, so users cannot pick a
        ' comparison operator there.
        With Me.dgvDatos.DisplayLayout.Bands(0)
            .Columns(Entidades.Cliente.Columnas.Activo.ToString).FilterOperandDropDownItems = FilterOperandDropDownItems.None
            .Columns(Entidades.Cliente.Columnas.IdCliente.ToString).FilterOperandDropDownItems = FilterOperandDropDownItems.None
            .Columns(Entidades.Cliente.Columnas.Estado.ToString).FilterOperandDropDownItems = FilterOperandDropDownItems.None
        End With

        ' Formatted after the filter setup, continuing the same pos sequence.
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.NivelAutorizacion.ToString()), "Nivel Autorizacion", pos, 85, HAlign.Center)

        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.Cliente.Columnas.IdCuentaContable.ToString()), "Cuenta", pos, 90)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("NombreCuentaContable"), "Nombre Cuenta", pos, 200)
        ' Both accounting columns are formatted first and then hidden when the accounting module
        ' is absent, so their setup runs the same way either way.
        If Not Publicos.TieneModuloContabilidad Then
            band.Columns(Entidades.Cliente.Columnas.IdCuentaContable.ToString()).Hidden = True
            band.Columns("NombreCuentaContable").Hidden = True
        End If

    End Sub

#End Region
End Class
